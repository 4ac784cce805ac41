Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Module miroren_Var
    ''' <summary>
    ''' Created once when the module is first used and shared by every caller for the life of the
    ''' process, so each report load reuses this same ReportDocument instead of getting a fresh one.
    ''' </summary>
    Public CryRpt As New ReportDocument
    ''' <summary>
    ''' Declared without New, so CrTables and CrTable stay Nothing until a caller assigns them.
    ''' </summary>
    Public CrTables As Tables
    Public CrTable As Table

    ''' <summary>
    ''' The three logon objects are created once and shared, so settings written into them by one
    ''' report carry over to the next unless overwritten.
    ''' </summary>
    Public CrTableLogonInfos As New TableLogOnInfos
    Public CrTableLogonInfo As New TableLogOnInfo
    Public CrConnectionInfo As New ConnectionInfo

    '============================================================================================= Project Variables
    Public Const Key_P = 38
    Public Const Key_N = 40
    Public Const Key_L = 37
    Public Const Key_R = 39

    ''' <summary>
    ''' Neither clearing routine touches these settings, so they keep whatever value was last
    ''' assigned; strings never assigned are Nothing rather than "".
    ''' </summary>
    Public App_Path As String
    Public P_Ver1 As String
    Public P_Ver2 As String
    Public LAN As String
    Public Setup As Integer
    Public Save_Chk As Integer

    Public FHA As String
    ''' <summary>
    ''' Clr_Proj_Var leaves Proj_ID and Proj_Name unchanged, so they keep the current selection
    ''' while the other property fields are blanked.
    ''' </summary>
    Public Proj_ID As Double
    Public Proj_Name As String
    Public P_Addr As String
    Public P_CSZ As String
    Public Own_Name As String 'Owner Name
    Public Own_Rep As String 'Owner Representive
    Public Del_Day As String 'Delivery Day
    Public NSF_Chg As Double
    Public Key_Chg As Double

    '----Utilities
    Public U_Heat As Double
    ''' <summary>
    ''' The utility amounts and U_OthDesc are not reset by Clr_Proj_Var, so they keep the previous
    ''' property's values until reassigned.
    ''' </summary>
    Public U_Ele As Double
    Public U_Cook As Double
    Public U_Wat As Double
    Public U_Oth As Double
    Public U_Sew As Double
    Public U_Gar As Double
    Public U_Cab As Double
    Public U_Mast As Double
    Public U_OthDesc As String

    '----Condition     
    Public CC_Kitchen As String
    Public CC_Refrig As String
    Public CC_Range As String
    Public CC_Hood As String
    Public CC_Patio As String
    Public CC_Bedroom As String
    Public CC_Entry As String
    Public CC_Wall As String
    Public CC_Drapes As String
    Public CC_Carpet As String
    Public CC_Door As String
    Public CC_Bath As String

    '============================================================================================= Tenant Variables
    Public Tnt_ID As Double
    Public Unit_No As String
    Public Unit_Add As String
    Public Eff_Dt As String
    ''' <summary>
    ''' C_Ent, C_Act and Cert_ID are not reset by Clr_Tnt_Var, so they carry over from the previous
    ''' tenant until assigned.
    ''' </summary>
    Public C_Ent As Integer
    Public C_Act As Integer
    Public Cert_ID As String

    Public End_Dt As String
    ''' <summary>
    ''' Tnt1 to Tnt10 form ten household slots, each paired by number with the Integer of the same
    ''' number and an A suffix (Tnt3 with Tnt3A).
    ''' </summary>
    Public Tnt1 As String
    Public Tnt2 As String
    Public Tnt3 As String
    Public Tnt4 As String
    Public Tnt5 As String
    Public Tnt6 As String
    Public Tnt7 As String
    Public Tnt8 As String
    Public Tnt9 As String
    Public Tnt10 As String
    Public Tnt1A As Integer
    Public Tnt2A As Integer
    Public Tnt3A As Integer
    Public Tnt4A As Integer
    Public Tnt5A As Integer
    Public Tnt6A As Integer
    Public Tnt7A As Integer
    Public Tnt8A As Integer
    Public Tnt9A As Integer
    Public Tnt10A As Integer


    Public GMC As Double
    Public Tnt_Rnt As Double
    Public Utl_Ref As Double
    Public Sec_Dep As Double
    Public Bas As Double
    Public Mkt As Double
    Public Con As Double
    Public Utl As Double
    Public Con_Per As String
    Public Con_Add As String
    Public Con_Fon As String

    '--------Tenant Edit use Variables
    Public T_Unit_No As String
    Public T_Unit_Add As String
    Public T_Eff_Dt As String
    Public T_C_Ent As Integer
    Public T_C_Act As Integer
    Public T_Cert_ID As String
    Public T_End_Dt As String

    Public T_Tnt1 As String
    Public T_Tnt2 As String
    Public T_Tnt3 As String
    Public T_Tnt4 As String
    Public T_Tnt5 As String
    Public T_Tnt6 As String
    Public T_Tnt7 As String
    Public T_Tnt8 As String
    Public T_Tnt9 As String
    Public T_Tnt10 As String
    Public T_Tnt1A As Integer
    Public T_Tnt2A As Integer
    Public T_Tnt3A As Integer
    Public T_Tnt4A As Integer
    Public T_Tnt5A As Integer
    Public T_Tnt6A As Integer
    Public T_Tnt7A As Integer
    Public T_Tnt8A As Integer
    Public T_Tnt9A As Integer
    Public T_Tnt10A As Integer

    Public T_GMC As Double
    Public T_Tnt_Rnt As Double
    Public T_Utl_Ref As Double
    Public T_Sec_Dep As Double
    Public T_Bas As Double
    Public T_Mkt As Double
    Public T_Con As Double
    Public T_Utl As Double
    Public T_Con_Per As String
    Public T_Con_Add As String
    Public T_Con_Fon As String

    '============================================================================================= Common Use Variables
    '==== Response to Form_Welcome Common Use
    Public Cncl As Integer
    Public Old_ID As Double
    Public Des As Integer
    Public Copies As Integer

    '==== Reports
    Public RPT_MDB As String 'MDB 
    Public Rpt_Name As String 'Report name
    Public SQL As String 'Special Sort  
    ''' <summary>
    ''' These Integer settings start at 0 and keep their last assigned value, because neither
    ''' routine resets them.
    ''' </summary>
    Public R_SOLRITRO As Integer
    Public R_Sec8 As Integer
    Public R_Pet As Integer
    Public R_Rnt As Integer
    Public R_Emp As Integer
    Public R_Bank As Integer
    Public R_SS As Integer
    Public R_FHA As Integer

    '============================================================================================= Clear Project Relative Variables
    Sub Clr_Proj_Var()
        FHA = ""
        P_Addr = ""
        P_CSZ = ""
        Own_Name = ""
        Own_Rep = ""
        Del_Day = ""
        NSF_Chg = 0.0
        Key_Chg = 0.0
        '--- Condition 
        CC_Kitchen = ""
        CC_Refrig = ""
        CC_Range = ""
        CC_Hood = ""
        CC_Patio = ""
        CC_Bedroom = ""
        CC_Entry = ""
        CC_Wall = ""
        CC_Drapes = ""
        CC_Carpet = ""
        CC_Door = ""
        CC_Bath = ""

    End Sub
    '============================================================================================= Clear Tenant Relative Variables
    Sub Clr_Tnt_Var()
        Tnt_ID = 0
        Unit_No = ""
        Unit_Add = ""
        Eff_Dt = ""
        End_Dt = ""
        Tnt1 = ""
        Tnt2 = ""
        Tnt3 = ""
        Tnt4 = ""
        Tnt5 = ""
        Tnt6 = ""
        Tnt7 = ""
        Tnt8 = ""
        Tnt9 = ""
        Tnt10 = ""
        ' Only the first slot's Integer starts at 1. Slots 2 to 10 start at 0, so after a reset
        ' only slot 1 is nonzero.
        Tnt1A = 1
        Tnt2A = 0
        Tnt3A = 0
        Tnt4A = 0
        Tnt5A = 0
        Tnt6A = 0
        Tnt7A = 0
        Tnt8A = 0
        Tnt9A = 0
        Tnt10A = 0

        GMC = 0.0
        Tnt_Rnt = 0.0
        Utl_Ref = 0.0
        Sec_Dep = 0.0
        Bas = 0.0
        Mkt = 0.0
        Con = 0.0
        Utl = 0.0


        Con_Per = ""
        Con_Add = ""
        Con_Fon = ""

        ' The edit copies get the same reset values as the working fields above, including T_Tnt1A
        ' = 1, so both groups match right after the call.
        T_Unit_No = ""
        T_Unit_Add = ""
        T_Eff_Dt = ""
        T_End_Dt = ""
        T_Tnt1 = ""
        T_Tnt2 = ""
        T_Tnt3 = ""
        T_Tnt4 = ""
        T_Tnt5 = ""
        T_Tnt6 = ""
        T_Tnt7 = ""
        T_Tnt8 = ""
        T_Tnt9 = ""
        T_Tnt10 = ""
        T_Tnt1A = 1
        T_Tnt2A = 0
        T_Tnt3A = 0
        T_Tnt4A = 0
        T_Tnt5A = 0
        T_Tnt6A = 0
        T_Tnt7A = 0
        T_Tnt8A = 0
        T_Tnt9A = 0
        T_Tnt10A = 0
        T_GMC = 0.0
        T_Tnt_Rnt = 0.0
        T_Utl_Ref = 0.0
        T_Sec_Dep = 0.0
        T_Bas = 0.0
        T_Mkt = 0.0
        T_Con = 0.0
        T_Utl = 0.0
        T_Con_Per = ""
        T_Con_Add = ""
        T_Con_Fon = ""

        ' RPT_MDB is the only report setting this routine clears.
        RPT_MDB = ""

    End Sub

End Module
