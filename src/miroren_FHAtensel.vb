Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.IO


''' <summary>
''' Holds the tenant-selection dialog's logic. Load reads the saved data folder and fills the year
''' box and certification list. Choosing a row with OK or a double-click parses the fixed-width row
''' back into miroren_Var fields. Load_Tnt_Cert then fills the remaining shared miroren_Var fields
''' from the Cert, mbr and Unit_Data tables before miroren_Tnt.Fill_Tnt_Info runs.
''' </summary>
Public Class miroren_FHAtensel
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Folder that must contain C&lt;miroren_Var.FHA&gt;.MDB and U&lt;miroren_Var.FHA&gt;.MDB. While
    ''' it is blank, Set_Screen is never called and the list stays empty.
    ''' </summary>
    Dim FHA_Path As String
    ''' <summary>
    ''' Year text that Set_Screen turns into a 1 January to 31 December range. It is set by
    ''' Fill_Combo at load and by the year box afterwards.
    ''' </summary>
    Dim FHA_YR As String
    ''' <summary>
    ''' Guard flag: 1 while the form is loading, 0 afterwards. Only the year box handler reads it.
    ''' </summary>
    Dim St As Integer

    Private Sub miroren_FHAtensel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Steps run in a fixed order: the path is read before Text1 shows it, and the year is set
        ' by Fill_Combo before Set_Screen reads FHA_YR.
        Me.Cursor = Cursors.WaitCursor
        ' Setting Cbo_LYr.SelectedIndex in Fill_Combo raises SelectedIndexChanged. With St = 1
        ' that handler does nothing, so the list is built only once, by the Set_Screen call below.
        St = 1
        Lbl1.Text = miroren_Var.Proj_Name
        FHA_Path = ""
        Get_FHAPath()
        ' Assigning Text1.Text here does not raise Validating, so the loaded path is not
        ' re-checked or rewritten to FHAPATH.TXT.
        Text1.Text = FHA_Path
        Fill_Combo()
        ' With no saved path the list stays empty until the user types a folder into Text1 and
        ' leaves it, which triggers Text1_Validating.
        If Len(Trim(FHA_Path)) > 0 Then
            Set_Screen()
        End If
        St = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Always offers exactly two years and preselects the second. FHA_YR is assigned directly
    ''' because the change handler is muted during load.
    ''' </summary>
    Private Sub Fill_Combo()

        Cbo_LYr.Items.Clear()
        Cbo_LYr.Items.Add(miroren_Var.P_Ver1)
        Cbo_LYr.Items.Add(miroren_Var.P_Ver2)
        Cbo_LYr.SelectedIndex = 1
        FHA_YR = miroren_Var.P_Ver2

    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Help.Click

        Dim Help_Path As String
        ' Only the copy of the path inside the /PRJ argument has its spaces turned into %20. The
        ' executable path on the next line is passed as it is.
        Help_Path = Replace(miroren_Var.App_Path.Trim, " ", "%20")
        Process.Start(miroren_Var.App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Help_Path & "\help\index.html?Help_FHASoftware.HTM")

    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_OK.Click

        ' SelectedIndex is -1 when nothing is selected, so no shared fields change and the dialog
        ' stays open.
        If List1.SelectedIndex >= 0 Then
            Me.Cursor = Cursors.WaitCursor
            miroren_Var.Tnt_ID = 0
            ' The slices rely on the column widths built in Set_Screen: unit 1–12, name 13–43,
            ' lease label 44–65, date 66–80, C_Ent 81–95, Cert_ID 96–110 and Act_Pro 111–125.
            ' Changing any width in Set_Screen shifts every later start position here and in
            ' List1_DoubleClick.
            miroren_Var.Unit_No = Trim(Mid(List1.Text, 1, 12))
            miroren_Var.Eff_Dt = Trim(Mid(List1.Text, 66, 15))
            ' Removes the slashes Set_Screen inserted, turning MM/DD/YYYY back into MMDDYYYY.
            ' Load_Tnt_Cert compares this value with Eff_Date.
            miroren_Var.Eff_Dt = Mid(miroren_Var.Eff_Dt, 1, 2) & Mid(miroren_Var.Eff_Dt, 4, 2) & Mid(miroren_Var.Eff_Dt, 7, 4)

            ' Val returns 0 for a blank column, so an empty C_Ent or Act_Pro cell becomes 0 rather
            ' than raising an error.
            miroren_Var.C_Ent = Val(Trim(Mid(List1.Text, 81, 15)))
            miroren_Var.Cert_ID = Trim(Mid(List1.Text, 96, 15))
            miroren_Var.C_Act = Val(Trim(Mid(List1.Text, 111, 15)))
            ' Load_Tnt_Cert has to finish filling the miroren_Var fields before
            ' miroren_Tnt.Fill_Tnt_Info is called.
            Call Load_Tnt_Cert()
            miroren_Tnt.Fill_Tnt_Info()
            Me.Close()
            Me.Cursor = Cursors.Default
        Else
            MsgBox("No Tenant has been selected!", MsgBoxStyle.Information, " Tenant Selection...")
        End If
    End Sub

    Private Sub Cbo_LYr_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Cbo_LYr.SelectedIndexChanged

        ' St is 0 only after Load has finished, so only year changes made by the user reload the
        ' list.
        If St = 0 Then
            FHA_YR = Cbo_LYr.Text
            If Len(Trim(FHA_Path)) > 0 Then
                Call Set_Screen()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads every Cert row, keeps those whose Eff_Date falls inside FHA_YR, and writes one
    ''' fixed-width text line per kept row into List1. List1 uses Courier New, so the columns line
    ''' up on screen.
    ''' </summary>
    Private Sub Set_Screen()
        Dim TUnit_No, TF_Name, TEff_Dt As String
        Dim TC_Ent, TC_Act, Cert_ID As String
        Dim YrData As String
        Dim YrSTR As String
        Dim YrEnd As String
        Dim Lease As String
        Dim Bl As String


        TC_Ent = ""
        Lease = ""
        Cert_ID = ""
        TC_Act = ""
        ' Sixty-four spaces, more than the widest column (31). Appending Bl and then taking Mid
        ' from position 1 pads short values and cuts long ones to an exact width.
        Bl = "                                                                "
        ' Builds "YYYY,01,01" and "YYYY,12,31". DateDiff converts these text values to dates when
        ' it compares them.
        YrSTR = Trim(FHA_YR) & ",01,01"
        YrEnd = Trim(FHA_YR) & ",12,31"

        List1.Items.Clear()
        Try
            ' Opens C<miroren_Var.FHA>.MDB in FHA_Path. miroren_Var.SQL holds the connection string
            ' first and is then reused for the query text.
            miroren_Var.SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FHA_Path & "\C" & miroren_Var.FHA & ".MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim Cert_Con As New OleDbConnection(miroren_Var.SQL)

            ' The query has no WHERE clause. Every certification is read, and the year filter is
            ' applied row by row below.
            miroren_Var.SQL = "Select * From [Cert] "
            ' Rows come back sorted by Unit_No first, so the list is grouped by unit.
            miroren_Var.SQL = miroren_Var.SQL & "Order by Unit_No ASC, Eff_Date ASC, C_Ent DESC "

            Dim Cert_Cmd As OleDbCommand = New OleDbCommand(miroren_Var.SQL, Cert_Con)

            Cert_Con.Open()
            Dim RSMem As OleDbDataReader
            RSMem = Cert_Cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Do While RSMem.Read

                ' Eff_Date is stored as MMDDYYYY and is reordered to YYYY,MM,DD. For example,
                ' MMDDYYYY becomes YYYY,MM,DD, matching the layout of YrSTR and YrEnd.
                YrData = Mid(RSMem.Item("Eff_Date").ToString, 5, 4) & "," & Mid(RSMem.Item("Eff_Date").ToString, 1, 2) & "," & Mid(RSMem.Item("Eff_Date").ToString, 3, 2)
                ' Both bounds are inclusive: a row dated 31 December of FHA_YR gives 0 against
                ' YrEnd and is kept. If an Eff_Date cannot be read as a date, DateDiff throws, the
                ' Catch shows the message, and the list keeps only the rows added so far.
                If DateDiff("d", YrSTR, YrData) >= 0 And DateDiff("d", YrEnd, YrData) <= 0 Then
                    TUnit_No = RSMem.Item("Unit_No").ToString
                    TF_Name = RSMem.Item("F_Name").ToString.Trim & " " & RSMem.Item("L_Name").ToString.Trim
                    TEff_Dt = RSMem.Item("Eff_Date").ToString
                    ' Inserts slashes for display, giving MM/DD/YYYY. The 15-character column then
                    ' holds these 10 characters plus padding.
                    TEff_Dt = Mid(TEff_Dt, 1, 2) & "/" & Mid(TEff_Dt, 3, 2) & "/" & Mid(TEff_Dt, 5, 4)
                    TC_Ent = RSMem.Item("C_Ent")
                    Cert_ID = RSMem.Item("Cert_ID").ToString
                    TC_Act = RSMem.Item("Act_Pro")
                    ' TC_Typ selects which table of Act_Pro codes applies. The same code can mean
                    ' different actions under HUD, FmHA and S42.
                    Select Case RSMem.Item("TC_Typ").ToString
                        Case "HUD"
                            Select Case RSMem.Item("Act_Pro").ToString
                                Case 0  'Move_In
                                    Lease = "Move-In"
                                Case 1  'Initial
                                    Lease = "Initial"
                                Case 2  'Annual
                                    Lease = "Annual"
                                Case 3  'Interim
                                    Lease = "Interim"
                                Case 7  'Transfer
                                    ' Under Option Strict Off, TC_Ent + 1 adds numerically before
                                    ' the concatenation. A C_Ent of "0" therefore shows as
                                    ' "Transfer(1)", while the corrected cases below show C_Ent
                                    ' unchanged.
                                    Lease = "Transfer" & "(" & TC_Ent + 1 & ")"
                                Case 8  'GRC
                                    Lease = "GRC" & "(" & TC_Ent + 1 & ")"
                                Case 10 'Corrected Move_In
                                    Lease = "Corrected Move-In" & "(" & TC_Ent & ")"
                                Case 11 'Corrected Initial
                                    Lease = "Corrected Initial" & "(" & TC_Ent & ")"
                                Case 12 'Corrected Annual
                                    Lease = "Corrected Annual" & "(" & TC_Ent & ")"
                                Case 13 'Corrected Interim
                                    Lease = "Corrected Interim" & "(" & TC_Ent & ")"
                            End Select
                        Case "FmHA"
                            Select Case RSMem.Item("Act_Pro").ToString
                                Case 0  'Initial
                                    Lease = "Initial"
                                Case 1  'Recertification
                                    Lease = "Recertification"
                                Case 2  'Assign/Remove RA
                                    Lease = "Assign/Remove RA"
                                Case 3  'Modify  T/I
                                    ' For FmHA, only code 3 shows C_Ent in its label, and it shows
                                    ' it without adding 1.
                                    Lease = "Modify T/I" & "(" & TC_Ent & ")"
                                Case 7  'CoTenant to Tenant
                                    Lease = "Co-Tenant to Tenant"
                                Case 8  'Transfer
                                    Lease = "Transfer"
                            End Select
                        Case "S42"
                            Select Case RSMem.Item("Act_Pro").ToString
                                Case 0  'Initial
                                    Lease = "Initial"
                                Case 1  'Recertification
                                    Lease = "Recertification"
                            End Select

                    End Select
                    ' Widths 12, 31, 22, 15, 15, 15 and 15 make each row 125 characters.
                    ' Cmd_OK_Click and List1_DoubleClick read the row back by these offsets.
                    TUnit_No = Mid(TUnit_No & Bl, 1, 12)
                    ' A full name longer than 31 characters is cut here. The cut affects only the
                    ' display, because the name is not parsed back from the row.
                    TF_Name = Mid(TF_Name & Bl, 1, 31)
                    Lease = Mid(Lease & Bl, 1, 22)
                    TEff_Dt = Mid(TEff_Dt & Bl, 1, 15)
                    TC_Ent = Mid(TC_Ent & Bl, 1, 15)

                    Cert_ID = Mid(Cert_ID & Bl, 1, 15)
                    TC_Act = Mid(TC_Act & Bl, 1, 15)
                    List1.Items.Add(TUnit_No & TF_Name & Lease & TEff_Dt & TC_Ent & Cert_ID & TC_Act)
                End If
            Loop
            Cert_Con.Close()
        Catch ex As Exception
            ' Any database or date error is reported here. List1 keeps whatever rows were added
            ' before the failure.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles List1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Repeats the Cmd_OK_Click steps apart from the Tnt_ID reset, and like it does nothing while no
    ''' row is selected. Clr_Tnt, run inside Load_Tnt_Cert, sets Tnt_ID to 0 anyway, so both paths
    ''' leave the same shared values.
    ''' </summary>
    Private Sub List1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles List1.DoubleClick
        If List1.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        miroren_Var.Unit_No = Trim(Mid(List1.Text, 1, 12))
        miroren_Var.Eff_Dt = Trim(Mid(List1.Text, 66, 15))
        miroren_Var.Eff_Dt = Mid(miroren_Var.Eff_Dt, 1, 2) & Mid(miroren_Var.Eff_Dt, 4, 2) & Mid(miroren_Var.Eff_Dt, 7, 4)

        miroren_Var.C_Ent = Val(Trim(Mid(List1.Text, 81, 15)))
        miroren_Var.Cert_ID = Trim(Mid(List1.Text, 96, 15))
        miroren_Var.C_Act = Val(Trim(Mid(List1.Text, 111, 15)))
        Call Load_Tnt_Cert()
        miroren_Tnt.Fill_Tnt_Info()
        Me.Close()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reads FHAPATH.TXT as comma-delimited text and keeps the first field of the last row. A
    ''' folder name containing a comma is therefore cut at the comma. If the file is missing or
    ''' cannot be read, FHA_Path keeps the value Load set before the call.
    ''' </summary>
    Private Sub Get_FHAPath()

        Try
            If System.IO.File.Exists(miroren_Var.App_Path & "\FHAPATH.TXT") Then
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(miroren_Var.App_Path & "\FHAPATH.TXT")
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters(",")
                    Dim currentRow As String()
                    'Loop through rows in the file until the end
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        'Process current row 
                        FHA_Path = currentRow(0)
                    End While
                End Using
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Text1.TextChanged

    End Sub

    ''' <summary>
    ''' Selecting all the text lets a new path replace the old one as the user types. Blue marks the
    ''' box as being edited until a successful Validating sets it back to black.
    ''' </summary>
    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Enter
        Text1.ForeColor = System.Drawing.Color.Blue
        Text1.SelectionStart = 0
        Text1.SelectionLength = Len(Text1.Text)
    End Sub

    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Text1.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Moving focus to List1 makes Text1 raise Validating. Pressing Return therefore checks
            ' and saves the path without leaving the box with the mouse.
            If List1.CanFocus Then List1.Focus()
        End If
    End Sub

    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
    End Sub

    ''' <summary>
    ''' Runs when focus leaves Text1. A blank entry is ignored and FHA_Path keeps its old value. A
    ''' folder is accepted only if C&lt;miroren_Var.FHA&gt;.MDB exists in it.
    ''' </summary>
    Private Sub Text1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Text1.Validating
        Try

            If Text1.Text.Trim <> "" Then
                If System.IO.File.Exists(Text1.Text.Trim & "\C" & miroren_Var.FHA & ".MDB") Then
                    If System.IO.File.Exists(miroren_Var.App_Path & "\FHAPATH.TXT") Then
                        ' The old file is deleted first, so the append-mode writer below creates a
                        ' fresh file holding only the new path. Get_FHAPath then reads that single
                        ' line as its last row.
                        My.Computer.FileSystem.DeleteFile(miroren_Var.App_Path & "\FHAPATH.TXT", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    End If
                    Dim MySaveFile As New StreamWriter(miroren_Var.App_Path & "\FHAPATH.TXT", True)
                    FHA_Path = Text1.Text.Trim
                    MySaveFile.WriteLine(FHA_Path)
                    MySaveFile.Close()
                    Text1.ForeColor = System.Drawing.Color.Black
                    ' Rebuilds the list for the current FHA_YR from the newly accepted folder.
                    Call Set_Screen()
                    List1.Focus()
                Else
                    MsgBox("Either the Data Path or FHA Project File Name is invalid!", MsgBoxStyle.Information, " Entry Validation ...")
                    ' On a bad path the box is cleared and focus is sent back with Text1.Focus.
                    ' The event is not cancelled.
                    Text1.Text = ""
                    Text1.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Starts with Clr_Tnt, so no value from an earlier selection survives if a query finds
    ''' nothing. It then reads the matching Cert row, every mbr row for the same key, and the unit's
    ''' Unit_Data row, writing all results into miroren_Var.
    ''' </summary>
    Private Sub Load_Tnt_Cert()
        Dim Tempdate As String
        Dim lstdate As DateTime
        Dim newDate As String
        Call Clr_Tnt()
        Try
            miroren_Var.SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FHA_Path & "\C" & miroren_Var.FHA & ".MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim Cert_Con As New OleDbConnection(miroren_Var.SQL)

            miroren_Var.SQL = "Select * from Cert "
            miroren_Var.SQL = miroren_Var.SQL & "Where Unit_No = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Eff_Date = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Act_pro = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And C_Ent = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Cert_ID = ? "

            ' OLE DB fills ? placeholders by position and ignores the parameter names. The
            ' AddWithValue calls must stay in the same order as the placeholders: Unit_No,
            ' Eff_Date, Act_pro, C_Ent, Cert_ID.
            Dim Cert_Cmd As OleDbCommand = New OleDbCommand(miroren_Var.SQL, Cert_Con)
            Cert_Cmd.Parameters.AddWithValue("@Unit_No", miroren_Var.Unit_No)
            Cert_Cmd.Parameters.AddWithValue("@Eff_Date", miroren_Var.Eff_Dt)
            Cert_Cmd.Parameters.AddWithValue("@Act_pro", miroren_Var.C_Act)
            Cert_Cmd.Parameters.AddWithValue("@C_Ent", miroren_Var.C_Ent)
            Cert_Cmd.Parameters.AddWithValue("@Cert_ID", miroren_Var.Cert_ID)

            Cert_Con.Open()
            Dim RSMem As OleDbDataReader
            RSMem = Cert_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If RSMem.Read Then

                ' N_Recert is stored as MMDDYYYY. It is reordered to YYYY,MM,DD, and DateAdd
                ' subtracts one day to get the lease end. A next recertification on the 1st of
                ' March gives the last day of February, and the 1st of January gives 31 December
                ' of the year before.
                Tempdate = RSMem.Item("N_Recert")
                Tempdate = Mid(Tempdate, 5, 4) & "," & Mid(Tempdate, 1, 2) & "," & Mid(Tempdate, 3, 2)
                lstdate = DateAdd("d", -1, Tempdate)
                ' Pads month and day to two digits, so End_Dt is always MMDDYYYY, the same form as
                ' Eff_Dt.
                If lstdate.Month < 10 Then
                    newDate = "0" & lstdate.Month
                Else
                    newDate = lstdate.Month
                End If
                If lstdate.Day < 10 Then
                    newDate = newDate & "0" & lstdate.Day
                Else
                    newDate = newDate & lstdate.Day
                End If
                newDate = newDate & lstdate.Year
                miroren_Var.End_Dt = newDate
                miroren_Var.GMC = RSMem.Item("Gross_TntCnt")
                ' A positive Tnt_Rnt is the tenant's rent. A zero or negative value goes to
                ' Utl_Ref with Tnt_Rnt left at 0; for example, -35 gives Tnt_Rnt 0 and Utl_Ref
                ' -35.
                If RSMem.Item("Tnt_Rnt") > 0 Then
                    miroren_Var.Tnt_Rnt = RSMem.Item("Tnt_Rnt")
                    miroren_Var.Utl_Ref = 0
                Else
                    miroren_Var.Tnt_Rnt = 0
                    miroren_Var.Utl_Ref = RSMem.Item("Tnt_Rnt")
                End If
                miroren_Var.Sec_Dep = RSMem.Item("Sec_Dep")
                miroren_Var.Bas = RSMem.Item("Bas_Rnt")
                miroren_Var.Mkt = RSMem.Item("Mkt_Rnt")
                miroren_Var.Con = RSMem.Item("Ctr_Rnt")
                miroren_Var.Utl = RSMem.Item("Ut_al")

                miroren_Var.Con_Per = RSMem.Item("Emrg_Name").ToString
                ' The emergency contact's name, address and phone are capped at 30, 50 and 15
                ' characters.
                miroren_Var.Con_Per = Mid(miroren_Var.Con_Per, 1, 30)
                ' When both address lines are blank, Con_Add stays empty instead of becoming a
                ' lone ", ".
                If RSMem.Item("Emrg_Add1").ToString.Trim = "" And RSMem.Item("Emrg_Add2").ToString.Trim = "" Then
                    miroren_Var.Con_Add = ""
                Else
                    miroren_Var.Con_Add = RSMem.Item("Emrg_Add1").ToString & ", " & RSMem.Item("Emrg_Add2").ToString()
                    miroren_Var.Con_Add = Mid(miroren_Var.Con_Add, 1, 50)
                End If
                miroren_Var.Con_Fon = RSMem.Item("Emrg_Fon").ToString
                miroren_Var.Con_Fon = Mid(miroren_Var.Con_Fon, 1, 15)

            End If
            ' The same connection object is closed here and reopened for the member query, using
            ' the same connection string.
            Cert_Con.Close()

            miroren_Var.SQL = "Select * from mbr "
            miroren_Var.SQL = miroren_Var.SQL & "Where Unit_No = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Eff_Date = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Act_pro = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And C_Ent = ? "
            miroren_Var.SQL = miroren_Var.SQL & "And Cert_ID = ? "
            ' Mbr_No values 1 to 10 fill Tnt1 to Tnt10. Rows with any other number are ignored.
            ' Slots with no matching row keep the empty string set by Clr_Tnt.
            miroren_Var.SQL = miroren_Var.SQL & "Order by Mbr_No ASC "

            Cert_Cmd = New OleDbCommand(miroren_Var.SQL, Cert_Con)
            Cert_Cmd.Parameters.AddWithValue("@Unit_No", miroren_Var.Unit_No)
            Cert_Cmd.Parameters.AddWithValue("@Eff_Date", miroren_Var.Eff_Dt)
            Cert_Cmd.Parameters.AddWithValue("@Act_pro", miroren_Var.C_Act)
            Cert_Cmd.Parameters.AddWithValue("@C_Ent", miroren_Var.C_Ent)
            Cert_Cmd.Parameters.AddWithValue("@Cert_ID", miroren_Var.Cert_ID)
            Cert_Con.Open()
            RSMem = Cert_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Each name is first, optional middle and last name joined by single spaces and cut to
            ' 30 characters. A blank M_Name is left out rather than leaving a double space.
            Do While RSMem.Read
                'Tenant Name
                If RSMem.Item("Mbr_No") = 1 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt1 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt1 = Mid(miroren_Var.Tnt1, 1, 30)
                    Else
                        miroren_Var.Tnt1 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt1 = Mid(miroren_Var.Tnt1, 1, 30)
                    End If
                End If
                'Tenant Name
                If RSMem.Item("Mbr_No") = 2 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt2 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt2 = Mid(miroren_Var.Tnt2, 1, 30)
                    Else
                        miroren_Var.Tnt2 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt2 = Mid(miroren_Var.Tnt2, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 3 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt3 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt3 = Mid(miroren_Var.Tnt3, 1, 30)
                    Else
                        miroren_Var.Tnt3 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt3 = Mid(miroren_Var.Tnt3, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 4 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt4 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt4 = Mid(miroren_Var.Tnt4, 1, 30)
                    Else
                        miroren_Var.Tnt4 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt4 = Mid(miroren_Var.Tnt4, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 5 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt5 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt5 = Mid(miroren_Var.Tnt5, 1, 30)
                    Else
                        miroren_Var.Tnt5 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt5 = Mid(miroren_Var.Tnt5, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 6 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt6 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt6 = Mid(miroren_Var.Tnt6, 1, 30)
                    Else
                        miroren_Var.Tnt6 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt6 = Mid(miroren_Var.Tnt6, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 7 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt7 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt7 = Mid(miroren_Var.Tnt7, 1, 30)
                    Else
                        miroren_Var.Tnt7 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt7 = Mid(miroren_Var.Tnt7, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 8 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt8 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt8 = Mid(miroren_Var.Tnt8, 1, 30)
                    Else
                        miroren_Var.Tnt8 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt8 = Mid(miroren_Var.Tnt8, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 9 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt9 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt9 = Mid(miroren_Var.Tnt9, 1, 30)
                    Else
                        miroren_Var.Tnt9 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt9 = Mid(miroren_Var.Tnt9, 1, 30)
                    End If
                End If
                If RSMem.Item("Mbr_No") = 10 Then
                    If RSMem.Item("M_Name").ToString.Trim = "" Then
                        miroren_Var.Tnt10 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt10 = Mid(miroren_Var.Tnt10, 1, 30)
                    Else
                        miroren_Var.Tnt10 = Trim(RSMem.Item("F_Name").ToString) & " " & Trim(RSMem.Item("M_Name").ToString) & " " & Trim(RSMem.Item("L_Name").ToString)
                        miroren_Var.Tnt10 = Mid(miroren_Var.Tnt10, 1, 30)
                    End If
                End If
            Loop
            Cert_Con.Close()

            ' Unit addresses come from a second database, U<miroren_Var.FHA>.MDB, in the same
            ' folder.
            miroren_Var.SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FHA_Path & "\U" & miroren_Var.FHA & ".MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim Unit_Con As New OleDbConnection(miroren_Var.SQL)

            miroren_Var.SQL = "Select * From [Unit_Data]"
            miroren_Var.SQL = miroren_Var.SQL & "Where Unit_No = ? "
            Dim Unit_Cmd As OleDbCommand = New OleDbCommand(miroren_Var.SQL, Unit_Con)
            Unit_Cmd.Parameters.AddWithValue("@Unit_No", miroren_Var.Unit_No)

            Unit_Con.Open()
            Dim RSm As OleDbDataReader
            RSm = Unit_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first row found for the unit is used. Unit_Add is built as
            ' street,city,state zip and cut to 50 characters.
            If RSm.Read Then
                miroren_Var.Unit_Add = RSm.Item("U_Add").ToString.Trim & "," & RSm.Item("U_City").ToString.Trim & "," & RSm.Item("U_St").ToString.Trim & " " & RSm.Item("U_Zip").ToString.Trim
                miroren_Var.Unit_Add = Mid(miroren_Var.Unit_Add, 1, 50)
            End If
            Unit_Con.Close()
        Catch ex As Exception
            ' On any error, fields already filled keep their new values and the rest keep the
            ' values from Clr_Tnt. The caller still runs Fill_Tnt_Info and closes the form.
            MsgBox("Load_Cert " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Resets every shared field that Load_Tnt_Cert may fill. Tnt1A starts at 1 and Tnt2A to Tnt10A
    ''' at 0. Nothing in this class sets the Tnt*A fields or RPT_MDB again, so they keep these reset
    ''' values after a selection.
    ''' </summary>
    Private Sub Clr_Tnt()
        miroren_Var.Tnt_ID = 0
        miroren_Var.Unit_Add = ""
        miroren_Var.End_Dt = ""
        miroren_Var.Tnt1 = ""
        miroren_Var.Tnt2 = ""
        miroren_Var.Tnt3 = ""
        miroren_Var.Tnt4 = ""
        miroren_Var.Tnt5 = ""
        miroren_Var.Tnt6 = ""
        miroren_Var.Tnt7 = ""
        miroren_Var.Tnt8 = ""
        miroren_Var.Tnt9 = ""
        miroren_Var.Tnt10 = ""
        miroren_Var.Tnt1A = 1
        miroren_Var.Tnt2A = 0
        miroren_Var.Tnt3A = 0
        miroren_Var.Tnt4A = 0
        miroren_Var.Tnt5A = 0
        miroren_Var.Tnt6A = 0
        miroren_Var.Tnt7A = 0
        miroren_Var.Tnt8A = 0
        miroren_Var.Tnt9A = 0
        miroren_Var.Tnt10A = 0
        miroren_Var.GMC = 0
        miroren_Var.Tnt_Rnt = 0
        miroren_Var.Utl_Ref = 0
        miroren_Var.Sec_Dep = 0
        miroren_Var.Bas = 0
        miroren_Var.Mkt = 0
        miroren_Var.Con = 0
        miroren_Var.Utl = 0
        miroren_Var.Con_Per = ""
        miroren_Var.Con_Add = ""
        miroren_Var.Con_Fon = ""
        miroren_Var.RPT_MDB = ""
    End Sub
End Class
