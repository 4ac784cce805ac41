Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing

Friend Class miroren_prt
	Inherits System.Windows.Forms.Form
	Private Sub miroren_prt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The wait cursor covers the checkbox reset and Set_Screen; the default cursor comes back
		' once the defaults are in place.
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Every dialog opens with only the SOLRITRO lease ticked (when it was chosen at setup, as
        ' Set_Screen then enables it) and every other form cleared, so choices from an earlier
        ' showing are never kept.
        Chk_SOLRITRO.Checked = (R_SOLRITRO = 1)
        Chk_Sec8.Checked = False
        Chk_Pet.Checked = False
        Chk_Rnt.Checked = False
        Chk_Emp.Checked = False
        Chk_Bank.Checked = False
        Chk_Ver.Checked = False
        Des = 1
        ' An empty RPT_MDB means no report database has been copied yet in this showing, so Cancel
        ' and Save_Report_Data skip their delete step.
        RPT_MDB = ""
		' Output starts on the monitor, so Cmd_OK applies the one-report limit until the user
		' picks Printer.
		Sel_Monitor.Checked = True
		Sel_Printer.Checked = False
		Set_Screen()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Enables each form's checkbox from its R_ flag; only a value of exactly 1 enables, and any
	''' other value (0, 2, -1) disables. Only Enabled changes here, never Checked.
	''' </summary>
	Private Sub Set_Screen()
		If R_SOLRITRO = 1 Then
			Chk_SOLRITRO.Enabled = True
		Else
			Chk_SOLRITRO.Enabled = False
		End If
		
		If R_Sec8 = 1 Then
			Chk_Sec8.Enabled = True
		Else
			Chk_Sec8.Enabled = False
		End If
		
		If R_Pet = 1 Then
			Chk_Pet.Enabled = True
		Else
			Chk_Pet.Enabled = False
		End If
		
		If R_Rnt = 1 Then
			Chk_Rnt.Enabled = True
		Else
			Chk_Rnt.Enabled = False
		End If
		
		If R_Emp = 1 Then
			Chk_Emp.Enabled = True
		Else
			Chk_Emp.Enabled = False
		End If
		
		If R_Bank = 1 Then
			Chk_Bank.Enabled = True
		Else
			Chk_Bank.Enabled = False
		End If
		
		If R_SS = 1 Then
			Chk_Ver.Enabled = True
		Else
			Chk_Ver.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Removes the temporary report database before closing, so each cancelled print leaves no
	''' time-stamped .MDB in the application folder.
	''' </summary>
	Private Sub Cmd_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
		If RPT_MDB.Trim <> "" Then
			If System.IO.File.Exists(RPT_MDB) = True Then
				' DeletePermanently skips the Recycle Bin; OnlyErrorDialogs shows UI only if the
				' delete fails.
				My.Computer.FileSystem.DeleteFile(RPT_MDB, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
			End If
		End If
		Me.Close()
	End Sub

	''' <summary>
	''' The window's close button closes the dialog without Cmd_Cancel, so the temporary report
	''' database is removed here as well.
	''' </summary>
	Private Sub miroren_prt_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
		If RPT_MDB.Trim <> "" AndAlso System.IO.File.Exists(RPT_MDB) Then
			My.Computer.FileSystem.DeleteFile(RPT_MDB, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
		End If
	End Sub

	''' <summary>
	''' Starts the help viewer at the Print Options topic.
	''' </summary>
	Private Sub Cmd_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
		' Only the /PRJ argument is URL-like, so its spaces become %20; the executable path keeps
		' its spaces because Process.Start takes it as a file name.
		Dim Help_Path As String = Replace(App_Path.Trim(), " ", "%20")
		System.Diagnostics.Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Help_Path & "\help\index.html?Help_Print_Options.HTM")
	End Sub

	''' <summary>
	''' Validates the selection, checks lease data when a lease form is chosen, then builds the
	''' report database and prints. Save_Report_Data must run before Print_Reports, because the
	''' reports read the RPT_MDB path it creates.
	''' </summary>
	Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
		' With no box ticked there is nothing to print, so the method stops before any file is
		' copied.
		If Chk_SOLRITRO.Checked = False And Chk_Sec8.Checked = False And Chk_Pet.Checked = False And Chk_Rnt.Checked = False And Chk_Emp.Checked = False And Chk_Bank.Checked = False And Chk_Ver.Checked = False Then
			MsgBox("No Report(s) have been selected!", MsgBoxStyle.Exclamation, " Report Selection ...")
			Exit Sub
		Else
			Dim Item_Count As Integer = 0
			' The viewer shows one report per run, so monitor output allows only one ticked form;
			' printer output skips this count and prints every ticked form.
			If Sel_Monitor.Checked = True Then
				If Chk_SOLRITRO.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Sec8.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Pet.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Rnt.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Emp.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Bank.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				If Chk_Ver.Checked = True Then
					Item_Count = Item_Count + 1
				End If
				' For example, a lease plus a pet policy gives Item_Count 2 on monitor output, so
				' nothing is shown until one box is cleared.
				If Item_Count > 1 Then
					MsgBox("Only one Report can be selected for monitor display", MsgBoxStyle.Exclamation, " Report Selection ...")
					Exit Sub
				End If
			End If
			' Only the two lease forms go through miroren_Verify.Varify_Info; the pet,
			' application and verification forms print without it.
			If Chk_SOLRITRO.Checked = True Or Chk_Sec8.Checked = True Then
				Call miroren_Verify.Varify_Info()
				' Cncl equal to 1 after the check ends the click without writing data, and it is
				' reset to 0 so the next click is not blocked by a stale value.
				If Cncl = 1 Then
					Cncl = 0
					Exit Sub
				End If
			End If
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Call Save_Report_Data()
			Call Print_Reports()
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End If
	End Sub
	
	''' <summary>
	''' Copies the template database Lse_Data.M03 to a new file named after the current time, then
	''' writes one row of lease, unit, utility, tenant and rent values from shared variables into
	''' its Rpt table. RPT_MDB is left pointing at that copy for Print_Reports and Cmd_Cancel.
	''' </summary>
	Private Sub Save_Report_Data()
		Dim AppMDB As String
		Dim Rpt_Hour As String
		Dim Rpt_Min As String
		Dim Rpt_Sec As String
		Dim Rpt_Stamp As String
		Dim R_Time As Date = TimeOfDay
        Try
			' Each click replaces the copy from the previous click, so at most one temporary
			' database per dialog exists at a time.
			If RPT_MDB.Trim <> "" Then
				If System.IO.File.Exists(RPT_MDB) = True Then
					My.Computer.FileSystem.DeleteFile(RPT_MDB, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
				End If
			End If
            ' The Hour, Minute and Second integers become strings; the <= 9 tests convert them
            ' back to numbers, and single digits get a leading zero.
            Rpt_Hour = R_Time.Hour
            Rpt_Min = R_Time.Minute
            Rpt_Sec = R_Time.Second
            If Rpt_Hour <= 9 Then
                Rpt_Hour = "0" & Rpt_Hour
            End If
            If Rpt_Min <= 9 Then
                Rpt_Min = "0" & Rpt_Min
            End If
            If Rpt_Sec <= 9 Then
                Rpt_Sec = "0" & Rpt_Sec
            End If
			' For example, 9:05:07 gives "09", "05" and "07", so the file becomes 090507.MDB in
			' the application folder.
			Rpt_Stamp = Rpt_Hour & Rpt_Min & Rpt_Sec
			AppMDB = App_Path & "\Lse_Data.M03"
			RPT_MDB = App_Path & "\" & Rpt_Stamp & ".MDB"
            ' The template itself is never opened for writing; all inserts go to the copy.
            FileCopy(AppMDB, RPT_MDB)
            SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RPT_MDB & ";Jet OLEDB:Database Password=<db-password>;"
            Using SQL_Con = New OleDbConnection(SQL)
                Dim SQL_Rec = New OleDbDataAdapter
                SQL = "Select * From Rpt"
                SQL_Rec.SelectCommand = New OleDbCommand(SQL, SQL_Con)
                ' The command builder derives the INSERT that SQL_Rec.Update runs from the Select
                ' * query, so it must exist before Update is called.
                Dim SQL_Build = New OleDbCommandBuilder(SQL_Rec)
                SQL_Con.Open()
                Dim SQL_DS = New DataSet
                ' Fill loads the Rpt table's columns so NewRow has every field named below; an
                ' unknown column name makes the indexer throw, and the Catch reports it.
                SQL_Rec.Fill(SQL_DS, "Rpt")
                Dim SQL_DT = SQL_DS.Tables("Rpt")
                Dim SQL_DR As DataRow = SQL_DT.NewRow
                SQL_DR("LAN") = LAN
                SQL_DR("Project") = Proj_Name
                SQL_DR("P_Addr") = P_Addr
                SQL_DR("P_CSZ") = P_CSZ
                SQL_DR("Owner") = Own_Name
                SQL_DR("O_Rep") = Own_Rep
                SQL_DR("Del_Day") = Del_Day
                SQL_DR("NSF_Chg") = NSF_Chg
                SQL_DR("Key_Chg") = Key_Chg
                SQL_DR("Heat") = U_Heat
                SQL_DR("Ele") = U_Ele
                SQL_DR("Cook") = U_Cook
                SQL_DR("Wat") = U_Wat
                SQL_DR("Oth") = U_Oth
                SQL_DR("Sew") = U_Sew
                SQL_DR("Gar") = U_Gar
                SQL_DR("Cab") = U_Cab
                SQL_DR("Mast") = U_Mast
                SQL_DR("Oth_Desc") = U_OthDesc
                SQL_DR("CC_Kitchen") = CC_Kitchen
                SQL_DR("CC_Refrig") = CC_Refrig
                SQL_DR("CC_Range") = CC_Range
                SQL_DR("CC_Hood") = CC_Hood
                SQL_DR("CC_Patio") = CC_Patio
                SQL_DR("CC_Bedroom") = CC_Bedroom
                SQL_DR("CC_Entry") = CC_Entry
                SQL_DR("CC_Wall") = CC_Wall
                SQL_DR("CC_Drapes") = CC_Drapes
                SQL_DR("CC_Carpet") = CC_Carpet
                SQL_DR("CC_Door") = CC_Door
                SQL_DR("CC_Bath") = CC_Bath
                SQL_DR("U_No") = Unit_No
                SQL_DR("U_Add") = Unit_Add
                ' Eff_Dt is split by position as MMDDYYYY, for example "12345678" becomes
                ' "12/34/5678"; a shorter string yields empty or short parts instead of an error.
                SQL_DR("L_Beg") = Mid(Eff_Dt, 1, 2) & "/" & Mid(Eff_Dt, 3, 2) & "/" & Mid(Eff_Dt, 5, 4)
                SQL_DR("L_End") = Mid(End_Dt, 1, 2) & "/" & Mid(End_Dt, 3, 2) & "/" & Mid(End_Dt, 5, 4)
                SQL_DR("Head") = Tnt1
                SQL_DR("Mbr2") = Tnt2
                SQL_DR("Mbr3") = Tnt3
                SQL_DR("Mbr4") = Tnt4
                SQL_DR("Mbr5") = Tnt5
                SQL_DR("Mbr6") = Tnt6
                SQL_DR("Mbr7") = Tnt7
                SQL_DR("Mbr8") = Tnt8
                SQL_DR("Mbr9") = Tnt9
                SQL_DR("Mbr10") = Tnt10
                SQL_DR("Mbr1A") = Tnt1A
                SQL_DR("Mbr2A") = Tnt2A
                SQL_DR("Mbr3A") = Tnt3A
                SQL_DR("Mbr4A") = Tnt4A
                SQL_DR("Mbr5A") = Tnt5A
                SQL_DR("Mbr6A") = Tnt6A
                SQL_DR("Mbr7A") = Tnt7A
                SQL_DR("Mbr8A") = Tnt8A
                SQL_DR("Mbr9A") = Tnt9A
                SQL_DR("Mbr10A") = Tnt10A
                SQL_DR("Gross") = GMC
                SQL_DR("T_Rent") = Tnt_Rnt
                SQL_DR("UR") = Utl_Ref
                SQL_DR("SecDep") = Sec_Dep
                SQL_DR("Basic") = Bas
                SQL_DR("Note_Rate") = Mkt
                SQL_DR("Contract") = Con
                SQL_DR("UA") = Utl
                SQL_DR("C_Name") = Con_Per
                SQL_DR("C_Add") = Con_Add
                SQL_DR("C_Phone") = Con_Fon
                ' The row only joins the table here; Update then sends it to the copied file as an
                ' insert.
                SQL_DS.Tables("Rpt").Rows.Add(SQL_DR)
                SQL_Rec.Update(SQL_DT)
                SQL_Con.Close()
            End Using
        Catch ex As Exception
            ' Errors are shown with the method name in front, and nothing is thrown on to Cmd_OK.
            MsgBox("Save_Report_Data " & ex.Message)
        End Try
    End Sub

	''' <summary>
	''' Points the shared CryRpt at one or more .RPT files and binds every table to RPT_MDB so the
	''' reports read the row just saved. Monitor output shows one report in the MIROREN_Rpt_View
	''' dialog; printer output prints each ticked form in a fixed order.
	''' </summary>
	Private Sub Print_Reports()
		Try
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If Sel_Monitor.Checked = True Then
				' The ElseIf chain takes the first ticked box in this order; the count in Cmd_OK
				' makes sure only one is ticked.
				If Chk_SOLRITRO.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_RDLSE.RPT"
				ElseIf Chk_Sec8.Checked = True Then
					' MIROREN_LIHTCLSE.RPT is used whenever it is present in the application
					' folder; MIROREN_S8LSE.RPT is used only when it is not.
					If System.IO.File.Exists(App_Path & "\MIROREN_LIHTCLSE.RPT") = True Then
						Rpt_Name = App_Path & "\MIROREN_LIHTCLSE.RPT"
					Else
						Rpt_Name = App_Path & "\MIROREN_S8LSE.RPT"
					End If
				ElseIf Chk_Pet.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_PET.RPT"
				ElseIf Chk_Rnt.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_APPL.RPT"
				ElseIf Chk_Emp.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_EMPLOY.RPT"
				ElseIf Chk_Bank.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_BANK.RPT"
				ElseIf Chk_Ver.Checked = True Then
					Rpt_Name = App_Path & "\MIROREN_SOCSEC.RPT"
				End If
				CryRpt.Load(Rpt_Name)
                With CrConnectionInfo
                    .DatabaseName = RPT_MDB
                    .UserID = "admin"
                    .Password = "<db-password>"
                End With
                CrTables = CryRpt.Database.Tables
                ' Logon info is applied to every table, so each one reads the time-stamped copy
                ' and not the database path saved in the .RPT file.
                For Each CrTable In CrTables
                    CrTableLogonInfo = CrTable.LogOnInfo
                    CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                    CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                Next
				MIROREN_Rpt_View.CRViewer1.ReportSource = CryRpt
				MIROREN_Rpt_View.CRViewer1.Refresh()
				' ShowDialog blocks until the viewer closes, so the cursor reset below waits for
				' the user.
				MIROREN_Rpt_View.ShowDialog()
			ElseIf Sel_Printer.Checked = True Then
				' The print dialog only collects printer name, copies and page range;
				' PrintDocument1 is never printed itself, and Crystal does the printing with these
				' values.
				PrintDialog1.AllowPrintToFile = False
				Dim PrintDocument1 As New Printing.PrintDocument
				PrintDialog1.Document = PrintDocument1
				Dim result As DialogResult = PrintDialog1.ShowDialog()
				If (result = DialogResult.OK) Then
					Dim Copies As Integer = PrintDocument1.PrinterSettings.Copies
					' From_Page gets the first page and To_Page the last, matching the start and end
					' page order of PrintToPrinter. Both stay 0 unless a range is chosen, and 0 to
					' 0 prints every page.
					Dim From_Page As Integer = PrintDocument1.PrinterSettings.FromPage
					Dim To_Page As Integer = PrintDocument1.PrinterSettings.ToPage
					Dim PrtName As String = PrintDocument1.PrinterSettings.PrinterName
					' Each ticked form is loaded into the same CryRpt in turn, so one loaded
					' report replaces the one before it; the order here is the order the forms
					' print.
					If Chk_SOLRITRO.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_RDLSE.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        ' True asks for collated copies; the same copy count and page range apply
                        ' to every form printed in this loop.
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Sec8.Checked = True Then
						If System.IO.File.Exists(App_Path & "\MIROREN_LIHTCLSE.RPT") = True Then
							Rpt_Name = App_Path & "\MIROREN_LIHTCLSE.RPT"
						Else
							Rpt_Name = App_Path & "\MIROREN_S8LSE.RPT"
						End If
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Pet.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_PET.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Rnt.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_APPL.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Emp.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_EMPLOY.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Bank.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_BANK.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
					If Chk_Ver.Checked = True Then
                        Rpt_Name = App_Path & "\MIROREN_SOCSEC.RPT"
                        CryRpt.Load(Rpt_Name)
                        With CrConnectionInfo
                            .DatabaseName = RPT_MDB
                            .UserID = "admin"
                            .Password = "<db-password>"
                        End With
                        CrTables = CryRpt.Database.Tables
                        For Each CrTable In CrTables
                            CrTableLogonInfo = CrTable.LogOnInfo
                            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
                            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
                        Next
                        CryRpt.PrintOptions.PrinterName = PrtName
                        CryRpt.PrintToPrinter(Copies, True, From_Page, To_Page)
                    End If
                    ' CryRpt is closed only after printer output; after monitor output it stays
                    ' loaded in the viewer until the next Load.
                    CryRpt.Close()
				End If
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' Any load, logon or print error ends the remaining printing and is shown to the user;
            ' reports printed before it are not undone.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
