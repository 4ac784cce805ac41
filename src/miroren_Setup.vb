''' <summary>
''' First-time setup (Setup = 1, from Chk_Sys_File) and user registration (Setup = 2, from the About
''' box): the Lease Authorization No. and the R_ settings that enable each form of miroren_prt and
''' the FHA software link. OK writes them into a fresh RRHATXSYS.MDB; Cancel changes nothing.
''' </summary>
Public Class miroren_Setup

    Private Sub miroren_Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Setup = 1 Then Me.Text = " First-Time Setup ..." Else Me.Text = " User Registration ..."
        Txt_LAN.Text = LAN
        Chk_SOLRITRO.Checked = (R_SOLRITRO = 1)
        Chk_Sec8.Checked = (R_Sec8 = 1)
        Chk_Pet.Checked = (R_Pet = 1)
        Chk_Rnt.Checked = (R_Rnt = 1)
        Chk_Emp.Checked = (R_Emp = 1)
        Chk_Bank.Checked = (R_Bank = 1)
        Chk_SS.Checked = (R_SS = 1)
        Chk_FHA.Checked = (R_FHA = 1)
    End Sub

    ''' <summary>
    ''' Load_SYS_File reads only the first Sys_Info row, so the settings go into a fresh copy of
    ''' the template rather than being added behind the old row.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        LAN = Txt_LAN.Text.Trim
        R_SOLRITRO = If(Chk_SOLRITRO.Checked, 1, 0)
        R_Sec8 = If(Chk_Sec8.Checked, 1, 0)
        R_Pet = If(Chk_Pet.Checked, 1, 0)
        R_Rnt = If(Chk_Rnt.Checked, 1, 0)
        R_Emp = If(Chk_Emp.Checked, 1, 0)
        R_Bank = If(Chk_Bank.Checked, 1, 0)
        R_SS = If(Chk_SS.Checked, 1, 0)
        R_FHA = If(Chk_FHA.Checked, 1, 0)
        IO.File.Copy(App_Path & "\RRHATXSYS.M03", App_Path & "\RRHATXSYS.MDB", True)
        Save_SYS_File()
        Me.Close()
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

End Class
