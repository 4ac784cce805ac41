''' <summary>
''' Saves and loads single records of the Tnt_Info table in the Access file under App_Path. All
''' values pass to and from the rest of the program through shared module-level variables, not
''' parameters. To save, a caller fills those variables and calls Save_Tnt_Info, which validates and
''' then inserts when Tnt_ID is 0 or updates the row with that key otherwise. To load, the caller
''' sets Proj_ID and Tnt_ID and calls Load_Tnt, which copies the matching row into the variables,
''' keeps a T_ copy of them and then pushes them onto the miroren_lease form through Fill_Tnt_Info.
''' Each method opens its own connection.
''' </summary>
Module miroren_Tnt
    '---------------------------------------------------------------------
    'This Module Save - and Load the Tenant Data
    '---------------------------------------------------------------------
    Public Sub Save_Tnt_Info()

        ' Cncl is cleared first so that a flag left by an earlier call cannot cancel this save.
        Cncl = 0

        Varify_Info()
        ' Varify_Info reports a rejected record by leaving Cncl at 1, and the flag is reset before
        ' leaving so later calls start clear.
        If Cncl = 1 Then Cncl = 0 : Exit Sub
        ' A Tnt_ID of 0 marks a record not yet in the table, so it gets a new key and is inserted;
        ' any other value is taken as the key of an existing row to update.
        If Tnt_ID = 0 Then
            Get_Tnt_ID()
            ' Get_Tnt_ID leaves Tnt_ID at 0 when the table has no rows, so the first record gets
            ' key 1.
            If Tnt_ID = 0 Then Tnt_ID = 1
            Save_Add_Tnt()
        Else
            Save_Edit_Tnt()

        End If

    End Sub
    Private Sub Get_Tnt_ID()
        '-------------------------
        'Get Tenant ID
        '-------------------------
        SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim A_Cn As New OleDb.OleDbConnection(SQL)
        ' Sorting by Tnt_ID descending puts the largest key in the first row, so a single Read is
        ' enough; with keys 3, 7 and 41 the next key is 42.
        SQL = "Select * From [Tnt_Info] "
        SQL += "Order by Tnt_ID DESC "
        Dim A_Cm As New OleDb.OleDbCommand(SQL, A_Cn)
        A_Cn.Open()
        Dim A_Dr As OleDb.OleDbDataReader = A_Cm.ExecuteReader(CommandBehavior.CloseConnection)
        ' Val turns the field into a number before 1 is added; when Read finds no row, Tnt_ID is
        ' left unchanged.
        If A_Dr.Read Then Tnt_ID = Val(A_Dr("Tnt_ID")) + 1
        A_Cn.Close()

    End Sub
    Private Sub Save_Add_Tnt()
        '----------------------------------------
        'Add Tenant
        '----------------------------------------
        Try
            SQL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using A_Cn As New OleDb.OleDbConnection(SQL)
                Dim A_Da As New OleDb.OleDbDataAdapter
                SQL = "Select * From Tnt_Info"
                A_Da.SelectCommand = New OleDb.OleDbCommand(SQL, A_Cn)
                ' The command builder derives the INSERT that Update needs from the select
                ' command, so no insert command is written by hand.
                Dim A_Cb As New OleDb.OleDbCommandBuilder(A_Da)
                A_Cn.Open()
                Dim A_Ds As New DataSet
                ' The fill gives A_Dta the table's columns so that NewRow has the right shape;
                ' only the added row is written back.
                A_Da.Fill(A_Ds, "Tnt_Info")
                Dim A_Dta As DataTable = A_Ds.Tables("Tnt_Info")
                Dim A_Dtw As DataRow = A_Dta.NewRow
                ' The key comes from Get_Tnt_ID, so it is fixed before the insert rather than
                ' assigned by the database.
                A_Dtw("Tnt_ID") = Tnt_ID
                A_Dtw("Proj_ID") = Proj_ID
                A_Dtw("Unit_No") = Unit_No
                A_Dtw("Unit_Add") = Unit_Add
                A_Dtw("Tnt1") = Tnt1
                A_Dtw("Tnt1A") = Tnt1A
                A_Dtw("Tnt2") = Tnt2
                A_Dtw("Tnt2A") = Tnt2A
                A_Dtw("Tnt3") = Tnt3
                A_Dtw("Tnt3A") = Tnt3A
                A_Dtw("Tnt4") = Tnt4
                A_Dtw("Tnt4A") = Tnt4A
                A_Dtw("Tnt5") = Tnt5
                A_Dtw("Tnt5A") = Tnt5A
                A_Dtw("Tnt6") = Tnt6
                A_Dtw("Tnt6A") = Tnt6A
                A_Dtw("Tnt7") = Tnt7
                A_Dtw("Tnt7A") = Tnt7A
                A_Dtw("Tnt8") = Tnt8
                A_Dtw("Tnt8A") = Tnt8A
                A_Dtw("Tnt9") = Tnt9
                A_Dtw("Tnt9A") = Tnt9A
                A_Dtw("Tnt10") = Tnt10
                A_Dtw("Tnt10A") = Tnt10A
                A_Dtw("Lease_Eff") = Eff_Dt
                A_Dtw("Lease_End") = End_Dt
                A_Dtw("GMC") = GMC
                A_Dtw("TMR") = Tnt_Rnt
                A_Dtw("UR") = Utl_Ref
                A_Dtw("SD") = Sec_Dep
                A_Dtw("Bas") = Bas
                A_Dtw("Note_Rate") = Mkt
                A_Dtw("Cnt") = Con
                A_Dtw("UA") = Utl
                A_Dtw("Con_Per") = Con_Per
                A_Dtw("Con_Add") = Con_Add
                A_Dtw("Con_Fon") = Con_Fon
                A_Ds.Tables("Tnt_Info").Rows.Add(A_Dtw)
                ' Update sends only rows in the Added state, here the single new row, as an
                ' INSERT.
                A_Da.Update(A_Dta)
                A_Cn.Close()
            End Using
        Catch ex As Exception
            ' Any failure is shown with the method name in front. Cncl = 1 tells the caller that
            ' nothing was saved, and Tnt_ID goes back to 0 so that the next save inserts again.
            MsgBox("Save_Add_Tnt " & ex.Message)
            Tnt_ID = 0 : Cncl = 1
        End Try
    End Sub
    Private Sub Save_Edit_Tnt()
        'edits  tenant data
        Try
            Dim Str_SQL As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using A_Cn As New OleDb.OleDbConnection(Str_SQL)
                Dim A_Da As New OleDb.OleDbDataAdapter
                Str_SQL = "Select * From Tnt_Info"
                A_Da.SelectCommand = New OleDb.OleDbCommand(Str_SQL, A_Cn)
                Dim A_Cb As New OleDb.OleDbCommandBuilder(A_Da)
                A_Cn.Open()
                Dim A_Ds As New DataSet
                ' FillSchema loads the table's primary key, which Rows.Find needs; without a key,
                ' Find throws.
                A_Da.FillSchema(A_Ds, SchemaType.Source, "Tnt_Info")
                A_Da.Fill(A_Ds, "Tnt_Info")
                Dim S_Dta As DataTable = A_Ds.Tables("Tnt_Info")
                ' Find looks the row up by its primary key value; when no row has that key it
                ' returns Nothing, so the next line raises an exception that the Catch shows.
                Dim A_Dtw As DataRow = S_Dta.Rows.Find(Tnt_ID)
                A_Dtw.BeginEdit()
                ' Tnt_ID is not assigned, because it is the key that located this row.
                A_Dtw("Proj_ID") = Proj_ID
                A_Dtw("Unit_No") = Unit_No
                A_Dtw("Unit_Add") = Unit_Add
                A_Dtw("Tnt1") = Tnt1
                A_Dtw("Tnt1A") = Tnt1A
                A_Dtw("Tnt2") = Tnt2
                A_Dtw("Tnt2A") = Tnt2A
                A_Dtw("Tnt3") = Tnt3
                A_Dtw("Tnt3A") = Tnt3A
                A_Dtw("Tnt4") = Tnt4
                A_Dtw("Tnt4A") = Tnt4A
                A_Dtw("Tnt5") = Tnt5
                A_Dtw("Tnt5A") = Tnt5A
                A_Dtw("Tnt6") = Tnt6
                A_Dtw("Tnt6A") = Tnt6A
                A_Dtw("Tnt7") = Tnt7
                A_Dtw("Tnt7A") = Tnt7A
                A_Dtw("Tnt8") = Tnt8
                A_Dtw("Tnt8A") = Tnt8A
                A_Dtw("Tnt9") = Tnt9
                A_Dtw("Tnt9A") = Tnt9A
                A_Dtw("Tnt10") = Tnt10
                A_Dtw("Tnt10A") = Tnt10A
                A_Dtw("Lease_Eff") = Eff_Dt
                A_Dtw("Lease_End") = End_Dt
                A_Dtw("GMC") = GMC
                A_Dtw("TMR") = Tnt_Rnt
                A_Dtw("UR") = Utl_Ref
                A_Dtw("SD") = Sec_Dep
                A_Dtw("Bas") = Bas
                A_Dtw("Note_Rate") = Mkt
                A_Dtw("Cnt") = Con
                A_Dtw("UA") = Utl
                A_Dtw("Con_Per") = Con_Per
                A_Dtw("Con_Add") = Con_Add
                A_Dtw("Con_Fon") = Con_Fon
                ' EndEdit commits the changes and marks the row Modified, so Update sends it as an
                ' UPDATE built by A_Cb.
                A_Dtw.EndEdit()
                A_Da.Update(S_Dta)
                A_Cn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            Cncl = 1
        End Try
    End Sub
    Public Sub Load_Tnt()
        '----------------------------------
        'LOAD TENANT INFO
        '----------------------------------
        'load the tenant data
        Try
            ' The list on the miroren_tensel form is cleared before the record is read.
            miroren_tensel.List1.Items.Clear()
            Dim Str_SQL As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim A_Cn As New OleDb.OleDbConnection(Str_SQL)
            Str_SQL = "Select * From [Tnt_Info] "
            ' OLE DB binds the ? markers by position, so the parameters must be added in this
            ' order, Proj_ID then Tnt_ID; their names are not used for matching.
            Str_SQL += "Where Proj_ID = ? "
            Str_SQL += "And Tnt_ID = ? "
            Dim A_Cm As New OleDb.OleDbCommand(Str_SQL, A_Cn)
            A_Cm.Parameters.AddWithValue("@Proj_ID", Proj_ID)
            A_Cm.Parameters.AddWithValue("@Tnt_ID", Tnt_ID)
            A_Cn.Open()
            Dim A_Dr As OleDb.OleDbDataReader = A_Cm.ExecuteReader(CommandBehavior.CloseConnection)
            ' When no row matches both keys, the shared variables are cleared as for a new
            ' tenant, so no earlier tenant's values are copied and shown under this key.
            If A_Dr.Read Then
                Unit_No = A_Dr("Unit_No")
                Unit_Add = A_Dr("Unit_Add").ToString
                ' ToString turns a null text column into an empty string, so blank tenant slots
                ' load as empty text.
                Tnt1 = A_Dr("Tnt1").ToString
                Tnt1A = A_Dr("Tnt1A")
                Tnt2 = A_Dr("Tnt2").ToString
                Tnt2A = A_Dr("Tnt2A")
                Tnt3 = A_Dr("Tnt3").ToString
                Tnt3A = A_Dr("Tnt3A")
                Tnt4 = A_Dr("Tnt4").ToString
                Tnt4A = A_Dr("Tnt4A")
                Tnt5 = A_Dr("Tnt5").ToString
                Tnt5A = A_Dr("Tnt5A")
                Tnt6 = A_Dr("Tnt6").ToString
                Tnt6A = A_Dr("Tnt6A")
                Tnt7 = A_Dr("Tnt7").ToString
                Tnt7A = A_Dr("Tnt7A")
                Tnt8 = A_Dr("Tnt8").ToString
                Tnt8A = A_Dr("Tnt8A")
                Tnt9 = A_Dr("Tnt9").ToString
                Tnt9A = A_Dr("Tnt9A")
                Tnt10 = A_Dr("Tnt10").ToString
                Tnt10A = A_Dr("Tnt10A")
                Eff_Dt = A_Dr("Lease_Eff").ToString
                End_Dt = A_Dr("Lease_End").ToString
                GMC = A_Dr("GMC")
                Tnt_Rnt = A_Dr("TMR")
                Utl_Ref = A_Dr("UR")
                Sec_Dep = A_Dr("SD")
                Bas = A_Dr("Bas")
                Mkt = A_Dr("Note_Rate")
                Con = A_Dr("Cnt")
                Utl = A_Dr("UA")
                Con_Per = A_Dr("Con_Per").ToString
                Con_Add = A_Dr("Con_Add").ToString
                Con_Fon = A_Dr("Con_Fon").ToString
            Else
                Clr_Tnt_Var()
            End If
            A_Cn.Close()
            'populate the vars so the can be used in the edit form
            T_Unit_No = Unit_No
            T_Unit_Add = Unit_Add
            T_Eff_Dt = Eff_Dt
            T_End_Dt = End_Dt

            T_Tnt1 = Tnt1
            T_Tnt2 = Tnt2
            T_Tnt3 = Tnt3
            T_Tnt4 = Tnt4
            T_Tnt5 = Tnt5
            T_Tnt6 = Tnt6
            T_Tnt7 = Tnt7
            T_Tnt8 = Tnt8
            T_Tnt9 = Tnt9
            T_Tnt10 = Tnt10

            T_Tnt1A = Tnt1A
            T_Tnt2A = Tnt2A
            T_Tnt3A = Tnt3A
            T_Tnt4A = Tnt4A
            T_Tnt5A = Tnt5A
            T_Tnt6A = Tnt6A
            T_Tnt7A = Tnt7A
            T_Tnt8A = Tnt8A
            T_Tnt9A = Tnt9A
            T_Tnt10A = Tnt10A

            T_GMC = GMC
            T_Tnt_Rnt = Tnt_Rnt
            T_Utl_Ref = Utl_Ref
            T_Sec_Dep = Sec_Dep
            T_Bas = Bas
            T_Mkt = Mkt
            T_Con = Con
            T_Utl = Utl

            T_Con_Per = Con_Per
            T_Con_Add = Con_Add
            T_Con_Fon = Con_Fon
        Catch ex As Exception
            MsgBox(ex.Message)
            Clr_Tnt_Var()
        End Try

        ' This call sits after the Try, so the form is filled even when the read failed, then
        ' with the cleared values.
        Fill_Tnt_Info()
    End Sub
    Public Sub Fill_Tnt_Info()
        'populate the tenant form
        miroren_lease.Txt5.Text = Unit_No
        miroren_lease.Txt6.Text = Unit_Add

        ' Lease dates are held as character strings, and positions 1-2, 3-4 and 5-8 are joined
        ' with slashes; "12345678" shows as "12/34/5678", and a shorter value gives shorter or
        ' empty pieces.
        miroren_lease.Txt7.Text = Mid(Eff_Dt, 1, 2) & "/" & Mid(Eff_Dt, 3, 2) & "/" & Mid(Eff_Dt, 5, 4)
        miroren_lease.Txt8.Text = Mid(End_Dt, 1, 2) & "/" & Mid(End_Dt, 3, 2) & "/" & Mid(End_Dt, 5, 4)

        miroren_lease.Txt9.Text = Tnt1
        miroren_lease.Txt10.Text = Tnt2
        miroren_lease.Txt11.Text = Tnt3
        miroren_lease.Txt12.Text = Tnt4
        miroren_lease.Txt13.Text = Tnt5
        miroren_lease.Txt14.Text = Tnt6
        miroren_lease.Txt15.Text = Tnt7
        miroren_lease.Txt16.Text = Tnt8
        miroren_lease.Txt28.Text = Tnt9
        miroren_lease.Txt29.Text = Tnt10

        ' Each tenant's A value sets whether the matching box is ticked, pairing Tnt1 to Tnt10
        ' with Chk1 to Chk10, while the text boxes above jump from Txt16 to Txt28 for the ninth
        ' tenant.
        miroren_lease.Chk1.Checked = Tnt1A
        miroren_lease.Chk2.Checked = Tnt2A
        miroren_lease.Chk3.Checked = Tnt3A
        miroren_lease.Chk4.Checked = Tnt4A
        miroren_lease.Chk5.Checked = Tnt5A
        miroren_lease.Chk6.Checked = Tnt6A
        miroren_lease.Chk7.Checked = Tnt7A
        miroren_lease.Chk8.Checked = Tnt8A
        miroren_lease.Chk9.Checked = Tnt9A
        miroren_lease.Chk10.Checked = Tnt10A

        ' The format shows a whole number with thousands separators and no decimals, so 1234.6
        ' appears as "1,235" and 0 as "0".
        miroren_lease.Txt17.Text = Format(GMC, "##,##0")
        miroren_lease.Txt18.Text = Format(Tnt_Rnt, "##,##0")
        miroren_lease.Txt19.Text = Format(Utl_Ref, "##,##0")
        miroren_lease.Txt20.Text = Format(Sec_Dep, "##,##0")
        miroren_lease.Txt21.Text = Format(Bas, "##,##0")
        miroren_lease.Txt22.Text = Format(Mkt, "##,##0")
        miroren_lease.Txt23.Text = Format(Con, "##,##0")
        miroren_lease.Txt24.Text = Format(Utl, "##,##0")

        ' The contact fields are shown as plain text, without the number format used for the
        ' amounts.
        miroren_lease.Txt25.Text = Con_Per
        miroren_lease.Txt26.Text = Con_Add
        miroren_lease.Txt27.Text = Con_Fon

    End Sub

End Module
