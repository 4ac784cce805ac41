Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Holds the startup checks and conversions for the system, project and tenant databases. It also
''' holds validation and change checks on the lease entry kept in shared variables. Results go back
''' to callers through the shared flags Cncl and Save_Chk rather than through return values.
''' </summary>
Module miroren_Verify
    ''' <summary>
    ''' Used for both connection strings and query text; each method overwrites it before use, so
    ''' its value between calls carries no meaning.
    ''' </summary>
    Dim Sql As String
    ''' <summary>
    ''' The Buf_ arrays are column buffers for the tenant conversions, each named after the shared
    ''' variable of its field: index N of every array holds one field of the Nth tenant row read,
    ''' with indexes 0 to 200000 available.
    ''' </summary>
    Dim Buf_Tnt_ID(200000) As Double
    Dim Buf_Proj_ID(200000) As Double
    Dim Buf_Unit_No(200000) As String
    Dim Buf_Unit_Add(200000) As String
    Dim Buf_Tnt1(200000) As String
    Dim Buf_Tnt1A(200000) As Integer
    Dim Buf_Tnt2(200000) As String
    Dim Buf_Tnt2A(200000) As Integer
    Dim Buf_Tnt3(200000) As String
    Dim Buf_Tnt3A(200000) As Integer
    Dim Buf_Tnt4(200000) As String
    Dim Buf_Tnt4A(200000) As Integer
    Dim Buf_Tnt5(200000) As String
    Dim Buf_Tnt5A(200000) As Integer
    Dim Buf_Tnt6(200000) As String
    Dim Buf_Tnt6A(200000) As Integer
    Dim Buf_Tnt7(200000) As String
    Dim Buf_Tnt7A(200000) As Integer
    Dim Buf_Tnt8(200000) As String
    Dim Buf_Tnt8A(200000) As Integer
    Dim Buf_Eff_Dt(200000) As String
    Dim Buf_End_Dt(200000) As String
    Dim Buf_GMC(200000) As Double
    Dim Buf_Tnt_Rnt(200000) As Double
    Dim Buf_Utl_Ref(200000) As Double
    Dim Buf_Sec_Dep(200000) As Double
    Dim Buf_Bas(200000) As Double
    Dim Buf_Mkt(200000) As Double
    Dim Buf_Con(200000) As Double
    Dim Buf_Utl(200000) As Double
    Dim Buf_Con_Per(200000) As String
    Dim Buf_Con_Add(200000) As String
    Dim Buf_Con_Fon(200000) As String
    ''' <summary>
    ''' Number of tenant rows buffered so far and the exclusive bound of the insert loops; it lives
    ''' at module level and is only ever incremented, never reset here.
    ''' </summary>
    Dim A_Cnt As Double = 0

    ''' <summary>
    ''' Startup entry point that makes sure the system, project and tenant databases exist in
    ''' App_Path in the current layout. Each one is built from older files or from an .M03 template
    ''' when missing. A required source file that is missing stops the application through End.
    ''' </summary>
    Public Sub Chk_Sys_File()

        ' Clears the cancel flag and the report options before anything is loaded, so a path that
        ' loads nothing leaves them empty and zero.
        Cncl = 0
        LAN = ""
        R_SOLRITRO = 0
        R_Sec8 = 0
        R_Pet = 0
        R_Rnt = 0
        R_Emp = 0
        R_Bank = 0
        R_SS = 0
        R_FHA = 0

        ' No current system database: first-time setup runs when the legacy FHASYS.DLL is also
        ' absent; otherwise a database is built from the template and the legacy settings.
        IF NOT IO.File.Exists(App_Path & "\RRHATXSYS.MDB") THEN
            IF NOT IO.File.Exists(App_Path & "\FHASYS.DLL") THEN
                ' Setup is a shared flag for the setup form; the dialog is modal, so the project
                ' and tenant checks below run only after it closes.
                Setup = 1
                miroren_Setup.ShowDialog()
            Else
                IF NOT IO.File.Exists(App_Path & "\RRHATXSYS.M03") THEN
                    ' End after this message terminates the whole application at once, because
                    ' without the template there is nothing to copy.
                    MessageBox.Show("Master files are missing!", " Converting SYS ...", MessageBoxButtons.OK)
                    End
                END IF
                ' The template must be in place before Save_SYS_File, which opens RRHATXSYS.MDB
                ' and appends to its Sys_Info table.
                Call IO.File.Copy(App_Path & "\RRHATXSYS.M03", App_Path & "\RRHATXSYS.MDB")
                ' Read_Dll_File fills LAN and the R_ flags from the legacy file; Save_SYS_File
                ' then writes them as a new row.
                Call Read_Dll_File() 
                Call Save_SYS_File()
            End If
        Else
            ' Existing database: only the first Sys_Info row it returns is loaded.
            Call Load_SYS_File()
        End If

       'Create DB for Project
        IF NOT IO.File.Exists(App_Path & "\PROJECTINFO.MDB") Then
            ' PROJINFO.MDB is the older project database; without it there is no source to convert
            ' from, so the application stops.
            If NOT IO.File.Exists(App_Path & "\PROJINFO.MDB") Then
                MessageBox.Show("Master files are missing!", " Converting Project ...", MessageBoxButtons.OK)
                End
            Else
                ' Builds PROJECTINFO.MDB and fills it with every project read from the older file.
                Call Conv_Proj_Info() 
            End If
        End If

        ' Three cases for the tenant database. Missing with no legacy TNTINFO.MDB gives an empty
        ' copy of the template, and missing with the legacy file present converts that file. An
        ' existing file is version-checked and upgraded when Chk_Tnt_DB_Ver sets Cncl to 1.
        IF NOT IO.File.Exists(App_Path & "\RRHATXTNTINFO.MDB") THEN
            If NOT IO.File.Exists(App_Path & "\TNTINFO.MDB") then
                Call IO.File.Copy(App_Path & "\RRHATXTNTINFO.M03", App_Path & "\RRHATXTNTINFO.MDB")
            Else
                Call Conv_Tnt_Info_0_1()  
            End If
        Else
            Call Chk_Tnt_DB_Ver() 
            IF Cncl = 1 THEN
                Call Conv_Tnt_Info_1_2() 
                ' Cncl served as the upgrade signal here, so it is put back to 0 so that callers
                ' do not read it as a cancel.
                Cncl = 0
            End If      
        End If
    End Sub
    ''' <summary>
    ''' Parses FHASYS.DLL as comma-separated text. Every row overwrites the same shared values, so
    ''' the last row parsed wins. A row that throws partway, for example one with only four fields,
    ''' still leaves LAN and the first three flags set from it before the exception is caught and
    ''' the row dropped.
    ''' </summary>
    Private Sub Read_Dll_File()

        Using MyReader As New FileIO.TextFieldParser(App_Path & "\FHASYS.DLL")
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRow As String()
            'Loop through all fields in the file.
            'Lines that cannot be parsed are skipped.
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    LAN = currentRow(0)
                    R_SOLRITRO = currentRow(1)
                    R_Sec8 = currentRow(2)
                    R_Pet = currentRow(3)
                    R_Rnt = currentRow(4)
                    R_Emp = currentRow(5)
                    R_Bank = currentRow(6)
                    R_SS = currentRow(7)
                    R_FHA = currentRow(8)
                Catch ex As Exception
                End Try
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Appends LAN and the R_ flags as a new Sys_Info row; it never updates or deletes existing
    ''' rows, while Load_SYS_File reads only the first row returned. Cncl ends as 1 after any
    ''' failure and 0 otherwise.
    ''' </summary>
    Public Sub Save_SYS_File()

        Cncl = 0
        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXSYS.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using A_Con As New OleDbConnection(Sql)

                Dim A_Da As New OleDbDataAdapter()
                Sql = "Select * From Sys_Info"

                A_Da.SelectCommand = New OleDbCommand(Sql, A_Con)
                ' The command builder derives the INSERT used by Update from the SELECT; without
                ' it Update has no insert command for the added row.
                Dim A_Cb As New OleDbCommandBuilder(A_Da)

                A_Con.Open()
                Dim A_Ds As New DataSet()
                ' Existing rows are loaded only so the table carries the right columns for NewRow.
                A_Da.Fill(A_Ds, "Sys_Info")

                Dim A_Dt As DataTable = A_Ds.Tables("Sys_Info")
                Dim A_Dr As DataRow = A_Dt.NewRow()

                A_Dr("LAN") = LAN.Trim()
                A_Dr("R_SOLRITRO") = R_SOLRITRO
                A_Dr("R_Sec8") = R_Sec8
                A_Dr("R_Pet") = R_Pet
                A_Dr("R_Rnt") = R_Rnt
                A_Dr("R_Emp") = R_Emp
                A_Dr("R_Bank") = R_Bank
                A_Dr("R_SS") = R_SS
                A_Dr("R_FHA") = R_FHA

                A_Ds.Tables("Sys_Info").Rows.Add(A_Dr)

                ' Update sends only rows in the Added state, so rows that came from the database
                ' are not written again.
                A_Da.Update(A_Dt)
                A_Con.Close()
            End Using

        Catch E As Exception
            MsgBox(E.Message)
            Cncl = 1
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first Sys_Info row into LAN and the R_ flags; an empty table leaves the values
    ''' Chk_Sys_File cleared. Errors are only shown in a message box.
    ''' </summary>
    Private Sub Load_SYS_File()

        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXSYS.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim A_Con As New OleDbConnection(Sql)
            Sql = "Select * From [Sys_Info]"
            Dim A_Cmd As New OleDbCommand(Sql, A_Con)

            A_Con.Open()
            Dim A_Read As OleDbDataReader = A_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If A_Read.Read Then
                LAN = A_Read("LAN").ToString
                ' Reader values are assigned as they come, so a null column throws here; the catch
                ' shows the message and the flags after it keep their earlier values.
                R_SOLRITRO = A_Read("R_SOLRITRO")
                R_Sec8 = A_Read("R_SEC8")
                R_Pet = A_Read("R_Pet")
                R_Rnt = A_Read("R_Rnt")
                R_Emp = A_Read("R_Emp")
                R_Bank = A_Read("R_Bank")
                R_SS = A_Read("R_SS")
                R_FHA = A_Read("R_FHA")
            End If
            A_Con.Close()

        Catch E As Exception
            MsgBox(E.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every row of the Proj table in the older PROJINFO.MDB into a fresh PROJECTINFO.MDB
    ''' made from the .M03 template. All rows are read into local arrays before the template is
    ''' copied, so a failure while reading leaves no new database behind.
    ''' </summary>
    Private Sub Conv_Proj_Info()

        ' These arrays hold 201 projects at indexes 0 to 200; a 202nd row throws on assignment,
        ' the catch reports it, and no new file is created.
        Dim Proj_ID(200) As Double
        Dim Proj_Name(200) As String
        Dim Proj_Address(200) As String
        Dim Proj_CSZ(200) As String
        Dim O_Nm(200) As String
        Dim O_Rep(200) As String
        Dim Del_Day(200) As String
        Dim NSF_Chg(200) As Double
        Dim Key_Chg(200) As Double
        Dim Heat(200) As Integer
        Dim Ele(200) As Integer
        Dim Cook(200) As Integer
        Dim Wat(200) As Integer
        Dim Oth(200) As Integer
        Dim Sew(200) As Integer
        Dim Gar(200) As Integer
        Dim Cab(200) As Integer
        Dim Mast(200) As Integer
        Dim Oth_Desc(200) As String
        Dim Kitchen(200) As Double
        Dim Refrig(200) As Double
        Dim Range(200) As Double
        Dim Hood(200) As Double
        Dim Patio(200) As Double
        Dim Bedroom(200) As Double
        Dim Entry(200) As Double
        Dim Wall(200) As Double
        Dim Drapes(200) As Double
        Dim Carpet(200) As Double
        Dim Door(200) As Double
        Dim Bath(200) As Double
        Dim FHA(200) As String
        ' Number of project rows read, which becomes the exclusive bound of the insert loop.
        Dim I As Integer = 0

        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "PROJINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim C_Con As New OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            Dim C_Cmd As New OleDbCommand(Sql, C_Con)

            C_Con.Open()
            Dim C_Read As OleDbDataReader = C_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While C_Read.Read
                ' Val parses the leading number of the value's text, so text "12abc" gives 12 and
                ' text with no leading number gives 0 instead of throwing.
                Proj_ID(I) = Val(C_Read("ID"))
                Proj_Name(I) = C_Read("P_Nm").ToString
                Proj_Address(I) = C_Read("P_Addr").ToString
                Proj_CSZ(I) = C_Read("P_CSZ").ToString
                O_Nm(I) = C_Read("O_Nm").ToString
                O_Rep(I) = C_Read("O_Rep").ToString
                Del_Day(I) = C_Read("Del_Day").ToString
                NSF_Chg(I) = Val(C_Read("NSF_Chg"))
                Key_Chg(I) = Val(C_Read("Key_Chg"))
                ' CInt rounds to the nearest integer, with halves going to the even neighbour, so
                ' a value of 2.5 is stored as 2 and 3.5 as 4.
                Heat(I) = CInt(Val(C_Read("Heat")))
                Ele(I) = CInt(Val(C_Read("Ele")))
                Cook(I) = CInt(Val(C_Read("Cook")))
                Wat(I) = CInt(Val(C_Read("Wat")))
                Oth(I) = CInt(Val(C_Read("Oth")))
                Sew(I) = CInt(Val(C_Read("Sew")))
                Gar(I) = CInt(Val(C_Read("Gar")))
                Cab(I) = CInt(Val(C_Read("Cab")))
                Mast(I) = CInt(Val(C_Read("Mast")))
                Oth_Desc(I) = C_Read("Oth_Desc").ToString
                Kitchen(I) = Val(C_Read("Kitchen"))
                Refrig(I) = Val(C_Read("Refrig"))
                Range(I) = Val(C_Read("Range"))
                Hood(I) = Val(C_Read("Hood"))
                Patio(I) = Val(C_Read("Patio"))
                Bedroom(I) = Val(C_Read("Bedroom"))
                Entry(I) = Val(C_Read("Entry"))
                Wall(I) = Val(C_Read("Wall"))
                Drapes(I) = Val(C_Read("Drapes"))
                Carpet(I) = Val(C_Read("Carpet"))
                Door(I) = Val(C_Read("Door"))
                Bath(I) = Val(C_Read("Bath"))
                FHA(I) = C_Read("FHA").ToString
                I = I + 1
            End While
            C_Con.Close()

            'Create DB for Project
            IF NOT IO.File.Exists(App_Path & "\PROJECTINFO.M03") THEN
                MessageBox.Show("Project Master files are missing!", " Converting SYS ...", MessageBoxButtons.OK)
                End
            End If
            ' File.Copy without an overwrite argument throws when PROJECTINFO.MDB already exists;
            ' Chk_Sys_File calls this only when it does not.
            Call IO.File.Copy(App_Path & "\PROJECTINFO.M03", App_Path & "\PROJECTINFO.MDB")

            Dim J As Integer
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Proj_Con As New OleDbConnection(Sql)

                Dim D_Da As New OleDbDataAdapter()
                Sql = "Select * From Proj"

                D_Da.SelectCommand = New OleDbCommand(Sql, Proj_Con)
                Dim P_Cb As New OleDbCommandBuilder(D_Da)

                Proj_Con.Open()

                Dim Proj_Ds As New DataSet()
                ' FillSchema loads the key and column constraints from the template table before
                ' Fill, so added rows are checked against them as they are set.
                D_Da.FillSchema(Proj_Ds, SchemaType.Source, "Proj")
                D_Da.Fill(Proj_Ds, "Proj")

                Dim Proj_Dt As DataTable = Proj_Ds.Tables("Proj")
                Dim Proj_Dr As DataRow
                For J = 0 To I - 1
                    Proj_Dr = Proj_Dt.NewRow()
                    Proj_Dr("ID") = Proj_ID(J)
                    Proj_Dr("P_Nm") = Proj_Name(J)
                    Proj_Dr("P_Addr") = Proj_Address(J)
                    Proj_Dr("P_CSZ") = Proj_CSZ(J)
                    Proj_Dr("O_Nm") = O_Nm(J)
                    Proj_Dr("O_Rep") = O_Rep(J)
                    Proj_Dr("Del_Day") = Del_Day(J)
                    Proj_Dr("NSF_Chg") = NSF_Chg(J)
                    Proj_Dr("Key_Chg") = Key_Chg(J)
                    Proj_Dr("Heat") = Heat(J)
                    Proj_Dr("Ele") = Ele(J)
                    Proj_Dr("Cook") = Cook(J)
                    Proj_Dr("Wat") = Wat(J)
                    Proj_Dr("Oth") = Oth(J)
                    Proj_Dr("Sew") = Sew(J)
                    Proj_Dr("Gar") = Gar(J)
                    Proj_Dr("Cab") = Cab(J)
                    Proj_Dr("Mast") = Mast(J)
                    Proj_Dr("Oth_Desc") = Oth_Desc(J)
                    Proj_Dr("Kitchen") = Kitchen(J)
                    Proj_Dr("Refrig") = Refrig(J)
                    Proj_Dr("Range") = Range(J)
                    Proj_Dr("Hood") = Hood(J)
                    Proj_Dr("Patio") = Patio(J)
                    Proj_Dr("Bedroom") = Bedroom(J)
                    Proj_Dr("Entry") = Entry(J)
                    Proj_Dr("Wall") = Wall(J)
                    Proj_Dr("Drapes") = Drapes(J)
                    Proj_Dr("Carpet") = Carpet(J)
                    Proj_Dr("Door") = Door(J)
                    Proj_Dr("Bath") = Bath(J)
                    Proj_Dr("FHA") = FHA(J)

                    Proj_Ds.Tables("Proj").Rows.Add(Proj_Dr)
                    D_Da.Update(Proj_Dt)
                Next J
                Proj_Con.Close()

            End Using
        Catch F As Exception
            MsgBox("Conv Proj " & F.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the first tenant layout, table Tnt in TNTINFO.MDB, into RRHATXTNTINFO.MDB. It reads
    ''' all rows into the module arrays, copies the template, then inserts one Tnt_Info row per
    ''' buffered tenant. The old layout has eight household members, so Tnt9 and Tnt10 start empty
    ''' with their values at 0.
    ''' </summary>
    Private Sub Conv_Tnt_Info_0_1()
        Try

            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "TNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim Tnt_I As New OleDbConnection(Sql)

            Sql = "Select * From [Tnt]"

            Dim Tnt_Cmd As New OleDbCommand(Sql, Tnt_I)
            Tnt_I.Open()
            Dim Tnt_Read As OleDbDataReader = Tnt_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While Tnt_Read.Read

                ' A_Cnt is not reset before reading, so these rows go after any already buffered
                ' in this session.
                Buf_Tnt_ID(A_Cnt) = Val(Tnt_Read("Tnt_ID"))
                Buf_Proj_ID(A_Cnt) = Val(Tnt_Read("Proj_ID"))
                Buf_Unit_No(A_Cnt) = Tnt_Read("Unit_No").ToString
                Buf_Unit_Add(A_Cnt) = Tnt_Read("Unit_Add").ToString
                Buf_Tnt1(A_Cnt) = Tnt_Read("Tnt1").ToString
                Buf_Tnt1A(A_Cnt) = CInt(Val(Tnt_Read("Tnt1A")))
                Buf_Tnt2(A_Cnt) = Tnt_Read("Tnt2").ToString
                Buf_Tnt2A(A_Cnt) = CInt(Val(Tnt_Read("Tnt2A")))
                Buf_Tnt3(A_Cnt) = Tnt_Read("Tnt3").ToString
                Buf_Tnt3A(A_Cnt) = CInt(Val(Tnt_Read("Tnt3A")))
                Buf_Tnt4(A_Cnt) = Tnt_Read("Tnt4").ToString
                Buf_Tnt4A(A_Cnt) = CInt(Val(Tnt_Read("Tnt4A")))
                Buf_Tnt5(A_Cnt) = Tnt_Read("Tnt5").ToString
                Buf_Tnt5A(A_Cnt) = CInt(Val(Tnt_Read("Tnt5A")))
                Buf_Tnt6(A_Cnt) = Tnt_Read("Tnt6").ToString
                Buf_Tnt6A(A_Cnt) = CInt(Val(Tnt_Read("Tnt6A")))
                Buf_Tnt7(A_Cnt) = Tnt_Read("Tnt7").ToString
                Buf_Tnt7A(A_Cnt) = CInt(Val(Tnt_Read("Tnt7A")))
                Buf_Tnt8(A_Cnt) = Tnt_Read("Tnt8").ToString
                Buf_Tnt8A(A_Cnt) = CInt(Val(Tnt_Read("Tnt8A")))
                Buf_Eff_Dt(A_Cnt) = Tnt_Read("Lease_Eff").ToString
                Buf_End_Dt(A_Cnt) = Tnt_Read("Lease_End").ToString
                Buf_GMC(A_Cnt) = Val(Tnt_Read("GMC"))
                Buf_Tnt_Rnt(A_Cnt) = Val(Tnt_Read("TMR"))
                Buf_Utl_Ref(A_Cnt) = Val(Tnt_Read("UR"))
                Buf_Sec_Dep(A_Cnt) = Val(Tnt_Read("SD"))
                Buf_Bas(A_Cnt) = Val(Tnt_Read("Bas"))
                ' The old Note column is carried into the Note_Rate column on write.
                Buf_Mkt(A_Cnt) = Val(Tnt_Read("Note"))                              'Rate
                Buf_Con(A_Cnt) = Val(Tnt_Read("Cnt"))
                Buf_Utl(A_Cnt) = Val(Tnt_Read("UA"))
                Buf_Con_Per(A_Cnt) = Tnt_Read("Con_Per").ToString
                Buf_Con_Add(A_Cnt) = Tnt_Read("Con_Add").ToString
                Buf_Con_Fon(A_Cnt) = Tnt_Read("Con_Fon").ToString
                A_Cnt = A_Cnt + 1

            End While
            Tnt_I.Close()

            ' Copy throws if RRHATXTNTINFO.MDB exists; this runs only on the path where
            ' Chk_Sys_File found it missing.
            Call IO.File.Copy(App_Path & "\RRHATXTNTINFO.M03", App_Path & "\RRHATXTNTINFO.MDB")
               
            Dim I As Integer
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Tnt_Con As New OleDbConnection(Sql)

                Dim Tnt_Da As New OleDbDataAdapter()
                Sql = "Select * From Tnt_Info"

                Tnt_Da.SelectCommand = New OleDbCommand(Sql, Tnt_Con)
                Dim Tnt_Cb As New OleDbCommandBuilder(Tnt_Da)

                Tnt_Con.Open()

                Dim Tnt_Ds As New DataSet()
                Tnt_Da.Fill(Tnt_Ds, "Tnt_Info")

                Dim Tnt_Dt As DataTable = Tnt_Ds.Tables("Tnt_Info")
                Dim Tnt_Dr As DataRow
                ' With no rows read A_Cnt - 1 is -1 and nothing is inserted; the Double count is
                ' converted for the Integer loop variable.
                For I = 0 To A_Cnt - 1
                    Tnt_Dr = Tnt_Dt.NewRow()

                    Tnt_Dr("Tnt_ID") = Buf_Tnt_ID(I)
                    Tnt_Dr("Proj_ID") = Buf_Proj_ID(I)
                    Tnt_Dr("Unit_No") = Buf_Unit_No(I)
                    Tnt_Dr("Unit_Add") = Buf_Unit_Add(I)
                    Tnt_Dr("Tnt1") = Buf_Tnt1(I)
                    Tnt_Dr("Tnt1A") = Buf_Tnt1A(I)
                    Tnt_Dr("Tnt2") = Buf_Tnt2(I)
                    Tnt_Dr("Tnt2A") = Buf_Tnt2A(I)
                    Tnt_Dr("Tnt3") = Buf_Tnt3(I)
                    Tnt_Dr("Tnt3A") = Buf_Tnt3A(I)
                    Tnt_Dr("Tnt4") = Buf_Tnt4(I)
                    Tnt_Dr("Tnt4A") = Buf_Tnt4A(I)
                    Tnt_Dr("Tnt5") = Buf_Tnt5(I)
                    Tnt_Dr("Tnt5A") = Buf_Tnt5A(I)
                    Tnt_Dr("Tnt6") = Buf_Tnt6(I)
                    Tnt_Dr("Tnt6A") = Buf_Tnt6A(I)
                    Tnt_Dr("Tnt7") = Buf_Tnt7(I)
                    Tnt_Dr("Tnt7A") = Buf_Tnt7A(I)
                    Tnt_Dr("Tnt8") = Buf_Tnt8(I)
                    Tnt_Dr("Tnt8A") = Buf_Tnt8A(I)
                    Tnt_Dr("Tnt9") = ""
                    Tnt_Dr("Tnt9A") = 0
                    Tnt_Dr("Tnt10") = ""
                    Tnt_Dr("Tnt10A") = 0
                    Tnt_Dr("Lease_Eff") = Buf_Eff_Dt(I)
                    Tnt_Dr("Lease_End") = Buf_End_Dt(I)
                    Tnt_Dr("GMC") = Buf_GMC(I)
                    Tnt_Dr("TMR") = Buf_Tnt_Rnt(I)
                    Tnt_Dr("UR") = Buf_Utl_Ref(I)
                    Tnt_Dr("SD") = Buf_Sec_Dep(I)
                    Tnt_Dr("Bas") = Buf_Bas(I)
                    Tnt_Dr("Note_Rate") = Buf_Mkt(I)
                    Tnt_Dr("Cnt") = Buf_Con(I)
                    Tnt_Dr("UA") = Buf_Utl(I)
                    Tnt_Dr("Con_Per") = Buf_Con_Per(I)
                    Tnt_Dr("Con_Add") = Buf_Con_Add(I)
                    Tnt_Dr("Con_Fon") = Buf_Con_Fon(I)

                    Tnt_Ds.Tables("Tnt_Info").Rows.Add(Tnt_Dr)
                    ' Update inside the loop writes each tenant as soon as it is added, so a
                    ' failure partway leaves earlier tenants in the new file and the rest
                    ' unwritten, reported only by a message box.
                    Tnt_Da.Update(Tnt_Dt)

                Next I
                Tnt_Con.Close()
            End Using
        Catch G As Exception
            ' The exception's hash code only tells one instance from another; it is not an error
            ' code.
            MsgBox("Conv_Tenant " & G.Message & " : " & G.GetHashCode)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the required lease fields in a fixed order, reports only the first one missing and
    ''' sets Cncl to 1. A text field counts as missing when it is blank after trimming. When
    ''' everything passes, Cncl stays 0 and Sort_Tenant compacts the household member names.
    ''' </summary>
    Public Sub Varify_Info()

        Cncl = 0
        If Trim(Unit_No) = "" THEN
            MsgBox("Unit Number has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Unit_Add) = ""
            MsgBox("Unit Address has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Eff_Dt) = ""
            MsgBox("Lease Effective Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(End_Dt) = ""
           MsgBox("Lease Ending Date has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Tnt1) = ""
            MsgBox("Head Tenant Name has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Con_Per) = ""
            MsgBox("Person to Contact has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Con_Add) = ""
            MsgBox("Contact Address has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        ElseIf Trim(Con_Fon) = ""
            MsgBox("Contact Phone Number has not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1

        Elseif Bas + Mkt + Con + Utl = 0.0
            MsgBox("Rent Rates have not been entered!", MsgBoxStyle.Information, " Entry Validation ...")
            Cncl = 1
        Else
            Call Sort_Tenant() 
        End If
    End Sub
    ''' <summary>
    ''' Moves nonblank names up so no gaps remain. Example: Tnt1 "X", Tnt2 blank and Tnt3 "Y" become
    ''' Tnt1 "X", Tnt2 "Y" and Tnt3 to Tnt10 blank. Only the names move; Tnt1A to Tnt10A are not
    ''' touched here.
    ''' </summary>
    Private Sub Sort_Tenant()

        Dim I As Integer
        ' Slot 0 of both arrays is unused; indexes 1 to 10 line up with Tnt1 to Tnt10.
        Dim Tnt(10) As String
        Dim Tnt_New(10) As String
        ' J is the next free slot and never passes I, so clearing Tnt_New(I) before writing slot J
        ' can't wipe a name placed earlier.
        Dim J As Integer = 1
        Tnt(1) = Tnt1.Trim()
        Tnt(2) = Tnt2.Trim()
        Tnt(3) = Tnt3.Trim()
        Tnt(4) = Tnt4.Trim()
        Tnt(5) = Tnt5.Trim()
        Tnt(6) = Tnt6.Trim()
        Tnt(7) = Tnt7.Trim()
        Tnt(8) = Tnt8.Trim()
        Tnt(9) = Tnt9.Trim()
        Tnt(10) = Tnt10.Trim()

        For I = 1 To 10
            Tnt_New(I) = ""
            If Tnt(I).Trim() <> "" Then
                Tnt_New(J) = Tnt(I)
                J = J + 1
            End If
        Next I

        Tnt1 = Tnt_New(1).Trim()
        Tnt2 = Tnt_New(2).Trim()
        Tnt3 = Tnt_New(3).Trim()
        Tnt4 = Tnt_New(4).Trim()
        Tnt5 = Tnt_New(5).Trim()
        Tnt6 = Tnt_New(6).Trim()
        Tnt7 = Tnt_New(7).Trim()
        Tnt8 = Tnt_New(8).Trim()
        Tnt9 = Tnt_New(9).Trim()
        Tnt10 = Tnt_New(10).Trim() 

    End Sub

    ''' <summary>
    ''' Counts the nine items that Varify_Info requires and sets Cncl to 1 only when all nine are
    ''' present, showing no messages. Example: all text filled but every rate 0 gives a count of 8,
    ''' so Cncl is 0.
    ''' </summary>
    Public Sub Varify_Info_Exit()

        Dim I As Integer = 0
        Cncl = 0
        If Unit_No.Trim() <> "" Then I = I + 1
        If Unit_Add.Trim() <> "" Then I = I + 1
        If Eff_Dt.Trim() <> "" Then I = I + 1
        If End_Dt.Trim() <> "" Then I = I + 1
        If Tnt1.Trim() <> "" Then I = I + 1
        If Con_Per.Trim() <> "" Then I = I + 1
        If Con_Add.Trim() <> "" Then I = I + 1
        If Con_Fon.Trim() <> "" Then I = I + 1
        If Bas + Mkt + Con + Utl <> 0.0 Then I = I + 1

        ' A count of exactly nine means every item is present; anything lower means at least one
        ' is still missing.
        IF I = 9 Then
            Cncl = 1
        Else
            Cncl = 0
        End If

    End Sub

    ''' <summary>
    ''' Sets Cncl to 1 when no report box on miroren_prt is checked, or when Des is 0 and more than
    ''' one box is checked. It never sets Cncl to 0, so a 1 left from earlier stays in place.
    ''' </summary>
    Public Sub Chk_Reports()

        Dim I_Sts As short = 0
        ' All seven boxes, Chk_Ver included, must be unchecked for this error.
        If miroren_prt.Chk_SOLRITRO.CheckState = CheckState.Unchecked And miroren_prt.Chk_Sec8.CheckState = CheckState.Unchecked And _
           miroren_prt.Chk_Pet.CheckState = CheckState.Unchecked And miroren_prt.Chk_Rnt.CheckState = CheckState.Unchecked And _
           miroren_prt.Chk_Emp.CheckState = CheckState.Unchecked And miroren_prt.Chk_Bank.CheckState = CheckState.Unchecked And _
           miroren_prt.Chk_Ver.CheckState = CheckState.Unchecked Then
            MsgBox("No Report(s) have been selected!", MsgBoxStyle.Exclamation, " Report Selection ...")
            Cncl = 1
        Else
            ' With Des at 0 the selection is limited to one report, per the message below; other
            ' Des values accept any number of boxes.
            IF Des = 0 
                IF miroren_prt.Chk_SOLRITRO.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Sec8.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Pet.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Rnt.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Emp.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Bank.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If
                IF miroren_prt.Chk_Ver.CheckState = CheckState.Checked Then
                    I_Sts = I_Sts + 1
                End If

                ' Example: Sec8 and Pet checked give I_Sts 2, so the selection is refused.
                If I_Sts > 1 Then
                    MsgBox("Only one Report can been selected for monitor display!", MsgBoxStyle.Exclamation, " Report Selection ...")
                    Cncl = 1
                End If    
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the project whose ID matches Proj_ID into the shared project variables and shows its
    ''' name on miroren_lease. Clr_Proj_Var runs first, so an unmatched ID, or an error partway
    ''' through the row, leaves the fields not yet reached at the values it set.
    ''' </summary>
    Public Sub Load_Project_info()

        Call Clr_Proj_Var() 

        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim C_Con As New OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            ' OLE DB binds ? parameters by position, so the name passed to AddWithValue is not
            ' what links the value to the query.
            Sql = Sql & "Where ID = ? "
            Dim C_Cmd As New OleDbCommand(Sql, C_Con)
            C_Cmd.Parameters.AddWithValue("ID", Proj_ID)

            C_Con.Open()
            Dim C_Read As OleDbDataReader = C_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If C_Read.Read Then
                Proj_Name = C_Read("P_Nm").ToString
                P_Addr = C_Read("P_Addr").ToString
                P_CSZ = C_Read("P_CSZ").ToString
                Own_Name = C_Read("O_Nm").ToString
                Own_Rep = C_Read("O_Rep").ToString
                Del_Day = C_Read("Del_Day").ToString
                ' CDbl of the text throws for empty text; the catch reports it and the remaining
                ' fields are skipped.
                NSF_Chg = CDbl(C_Read("NSF_Chg").ToString)
                Key_Chg = CDbl(C_Read("Key_Chg").ToString)
                U_Heat = CDbl(C_Read("Heat"))
                U_Ele = CDbl(C_Read("Ele"))
                U_Cook = CDbl(C_Read("Cook"))
                U_Wat = CDbl(C_Read("Wat"))
                U_Oth = CDbl(C_Read("Oth"))
                U_Sew = CDbl(C_Read("Sew"))
                U_Gar = CDbl(C_Read("Gar"))
                U_Cab = CDbl(C_Read("Cab"))
                U_Mast = CDbl(C_Read("Mast"))

                If IsDBNull(C_Read("Oth_Desc").ToString) = True Then
                    U_OthDesc = ""
                Else
                    U_OthDesc = C_Read("Oth_Desc").ToString
                End If
                CC_Kitchen = C_Read("Kitchen")
                CC_Refrig = C_Read("Refrig")
                CC_Range = C_Read("Range")
                CC_Hood = C_Read("Hood")
                CC_Patio = C_Read("Patio")
                CC_Bedroom = C_Read("Bedroom")
                CC_Entry = C_Read("Entry")
                CC_Wall = C_Read("Wall")
                CC_Drapes = C_Read("Drapes")
                CC_Carpet = C_Read("Carpet")
                CC_Door = C_Read("Door")
                CC_Bath = C_Read("Bath")
                FHA = C_Read("FHA")
            End If
            C_Con.Close()

        Catch E As Exception
            MsgBox(E.Message)
        End Try

        ' Runs after the Try even when loading failed, so the label then shows whatever Proj_Name
        ' holds at that point.
        miroren_lease.Lbl1.Text = Proj_Name
    End Sub

    ''' <summary>
    ''' Reads Ver from the first Updt row. The newer value sets Cncl to 0, and the older one sets it
    ''' to 1 to request Conv_Tnt_Info_1_2. Any other value or an empty table leaves Cncl unchanged.
    ''' There is no error handling here, so a missing table or file raises to Chk_Sys_File.
    ''' </summary>
    Private Sub Chk_Tnt_DB_Ver()

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim T_Con As New OleDbConnection(Sql)
        Sql = "Select * From [Updt]"
        Dim T_Cmd As New OleDbCommand(Sql, T_Con)
        T_Con.Open()

        Dim T_Read As OleDbDataReader = T_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If T_Read.Read Then
            If T_Read("Ver") = "2011-2" Then
                Cncl = 0
            ElseIf T_Read("Ver") = "2011-1" Then
                Cncl = 1
            End If
        End If
        T_Con.Close()

    End Sub

    ''' <summary>
    ''' Upgrades tenant data to the ten-member layout. It buffers every Tnt_Info row in Tnt_ID order
    ''' and keeps the current file as RRHATXTNTINFO.OLD. It then replaces that file with the
    ''' template and reinserts each tenant, with Tnt9 and Tnt10 blank and their values at 0.
    ''' </summary>
    Private Sub Conv_Tnt_Info_1_2()

        Try

            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Dim Tnt_Con As New OleDbConnection(Sql)
            Sql = "Select * From [Tnt_Info] "
            ' The ordering makes tenants go into the new file in ascending ID order.
            Sql = Sql & "Order by Tnt_ID ASC "

            Dim Tnt_Cmd As New OleDbCommand(Sql, Tnt_Con)
            Tnt_Con.Open()
            Dim Tnt_Read As OleDbDataReader = Tnt_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While Tnt_Read.Read

                Buf_Tnt_ID(A_Cnt) = Val(Tnt_Read("Tnt_ID"))
                Buf_Proj_ID(A_Cnt) = Val(Tnt_Read("Proj_ID"))
                Buf_Unit_No(A_Cnt) = Tnt_Read("Unit_No").ToString
                Buf_Unit_Add(A_Cnt) = Tnt_Read("Unit_Add").ToString
                Buf_Tnt1(A_Cnt) = Tnt_Read("Tnt1").ToString
                Buf_Tnt1A(A_Cnt) = CInt(Val(Tnt_Read("Tnt1A")))
                Buf_Tnt2(A_Cnt) = Tnt_Read("Tnt2").ToString
                Buf_Tnt2A(A_Cnt) = CInt(Val(Tnt_Read("Tnt2A")))
                Buf_Tnt3(A_Cnt) = Tnt_Read("Tnt3").ToString
                Buf_Tnt3A(A_Cnt) = CInt(Val(Tnt_Read("Tnt3A")))
                Buf_Tnt4(A_Cnt) = Tnt_Read("Tnt4").ToString
                Buf_Tnt4A(A_Cnt) = CInt(Val(Tnt_Read("Tnt4A")))
                Buf_Tnt5(A_Cnt) = Tnt_Read("Tnt5").ToString
                Buf_Tnt5A(A_Cnt) = CInt(Val(Tnt_Read("Tnt5A")))
                Buf_Tnt6(A_Cnt) = Tnt_Read("Tnt6").ToString
                Buf_Tnt6A(A_Cnt) = CInt(Val(Tnt_Read("Tnt6A")))
                Buf_Tnt7(A_Cnt) = Tnt_Read("Tnt7").ToString
                Buf_Tnt7A(A_Cnt) = CInt(Val(Tnt_Read("Tnt7A")))
                Buf_Tnt8(A_Cnt) = Tnt_Read("Tnt8").ToString
                Buf_Tnt8A(A_Cnt) = CInt(Val(Tnt_Read("Tnt8A")))
                Buf_Eff_Dt(A_Cnt) = Tnt_Read("Lease_Eff").ToString
                Buf_End_Dt(A_Cnt) = Tnt_Read("Lease_End").ToString
                Buf_GMC(A_Cnt) = Val(Tnt_Read("GMC"))
                Buf_Tnt_Rnt(A_Cnt) = Val(Tnt_Read("TMR"))
                Buf_Utl_Ref(A_Cnt) = Val(Tnt_Read("UR"))
                Buf_Sec_Dep(A_Cnt) = Val(Tnt_Read("SD"))
                Buf_Bas(A_Cnt) = Val(Tnt_Read("Bas"))
                Buf_Mkt(A_Cnt) = Val(Tnt_Read("Note_Rate"))
                Buf_Con(A_Cnt) = Val(Tnt_Read("Cnt"))
                Buf_Utl(A_Cnt) = Val(Tnt_Read("UA"))
                Buf_Con_Per(A_Cnt) = Tnt_Read("Con_Per").ToString
                Buf_Con_Add(A_Cnt) = Tnt_Read("Con_Add").ToString
                Buf_Con_Fon(A_Cnt) = Tnt_Read("Con_Fon").ToString
                A_Cnt = A_Cnt + 1

            End While
            Tnt_Con.Close()

            ' File.Copy won't overwrite, so a .OLD file from an earlier run is removed first; only
            ' one backup is ever kept.
            If IO.File.Exists(App_Path & "\RRHATXTNTINFO.OLD") Then
                My.Computer.FileSystem.DeleteFile(App_Path & "\RRHATXTNTINFO.OLD", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
            End If

            Call IO.File.Copy(App_Path & "\RRHATXTNTINFO.MDB", App_Path & "\RRHATXTNTINFO.OLD")
            ' The current file has to be gone before the template copy, which would otherwise
            ' throw. If any step here fails, the catch reports it and the later steps do not run.
            My.Computer.FileSystem.DeleteFile(App_Path & "\RRHATXTNTINFO.MDB", UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently)
            Call IO.File.Copy(App_Path & "\RRHATXTNTINFO.M03", App_Path & "\RRHATXTNTINFO.MDB")

            Dim I As Integer
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\" & "RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Using Tnt_Con1 As New OleDbConnection(Sql)

                Dim Tnt_Da As New OleDbDataAdapter()
                Sql = "Select * From Tnt_Info"

                Tnt_Da.SelectCommand = New OleDbCommand(Sql, Tnt_Con1)
                Dim Tnt_Cb As New OleDbCommandBuilder(Tnt_Da)

                Tnt_Con1.Open()

                Dim Tnt_Ds As New DataSet()
                Tnt_Da.Fill(Tnt_Ds, "Tnt_Info")

                Dim Tnt_Dt As DataTable = Tnt_Ds.Tables("Tnt_Info")
                Dim Tnt_Dr As DataRow
                For I = 0 To A_Cnt - 1
                    Tnt_Dr = Tnt_Dt.NewRow()

                    Tnt_Dr("Tnt_ID") = Buf_Tnt_ID(I)
                    Tnt_Dr("Proj_ID") = Buf_Proj_ID(I)
                    Tnt_Dr("Unit_No") = Buf_Unit_No(I)
                    Tnt_Dr("Unit_Add") = Buf_Unit_Add(I)
                    Tnt_Dr("Tnt1") = Buf_Tnt1(I)
                    Tnt_Dr("Tnt1A") = Buf_Tnt1A(I)
                    Tnt_Dr("Tnt2") = Buf_Tnt2(I)
                    Tnt_Dr("Tnt2A") = Buf_Tnt2A(I)
                    Tnt_Dr("Tnt3") = Buf_Tnt3(I)
                    Tnt_Dr("Tnt3A") = Buf_Tnt3A(I)
                    Tnt_Dr("Tnt4") = Buf_Tnt4(I)
                    Tnt_Dr("Tnt4A") = Buf_Tnt4A(I)
                    Tnt_Dr("Tnt5") = Buf_Tnt5(I)
                    Tnt_Dr("Tnt5A") = Buf_Tnt5A(I)
                    Tnt_Dr("Tnt6") = Buf_Tnt6(I)
                    Tnt_Dr("Tnt6A") = Buf_Tnt6A(I)
                    Tnt_Dr("Tnt7") = Buf_Tnt7(I)
                    Tnt_Dr("Tnt7A") = Buf_Tnt7A(I)
                    Tnt_Dr("Tnt8") = Buf_Tnt8(I)
                    Tnt_Dr("Tnt8A") = Buf_Tnt8A(I)
                    ' Old rows carry only eight members, so the two new slots start empty.
                    Tnt_Dr("Tnt9") = ""
                    Tnt_Dr("Tnt9A") = 0
                    Tnt_Dr("Tnt10") = ""
                    Tnt_Dr("Tnt10A") = 0
                    Tnt_Dr("Lease_Eff") = Buf_Eff_Dt(I)
                    Tnt_Dr("Lease_End") = Buf_End_Dt(I)
                    Tnt_Dr("GMC") = Buf_GMC(I)
                    Tnt_Dr("TMR") = Buf_Tnt_Rnt(I)
                    Tnt_Dr("UR") = Buf_Utl_Ref(I)
                    Tnt_Dr("SD") = Buf_Sec_Dep(I)
                    Tnt_Dr("Bas") = Buf_Bas(I)
                    Tnt_Dr("Note_Rate") = Buf_Mkt(I)
                    Tnt_Dr("Cnt") = Buf_Con(I)
                    Tnt_Dr("UA") = Buf_Utl(I)
                    Tnt_Dr("Con_Per") = Buf_Con_Per(I)
                    Tnt_Dr("Con_Add") = Buf_Con_Add(I)
                    Tnt_Dr("Con_Fon") = Buf_Con_Fon(I)

                    Tnt_Ds.Tables("Tnt_Info").Rows.Add(Tnt_Dr)
                    Tnt_Da.Update(Tnt_Dt)

                Next I
                Tnt_Con1.Close()
            End Using

        Catch G As Exception
            MsgBox("Update_Tenant " & G.Message & " : " & G.GetHashCode)
        End Try
    End Sub

    ''' <summary>
    ''' Compares the current lease values with their T_ copies and sets Save_Chk to 1 at the first
    ''' difference, or leaves it 0 when none is found. Text is compared after trimming, so spacing
    ''' changes at the ends don't count, while numbers must match exactly.
    ''' </summary>
    Public Sub Check_If_Saved()

        ' Cleared first so that a 1 from an earlier check does not survive when everything
        ' matches.
        Save_Chk = 0
        If T_Unit_No.Trim() <> Unit_No.Trim() Then
            Save_Chk = 1
        ElseIf T_Unit_Add.Trim() <> Unit_Add.Trim()
            Save_Chk = 1
        ElseIf T_Eff_Dt.Trim() <> Eff_Dt.Trim()
            Save_Chk = 1
        ElseIf T_End_Dt.Trim() <> End_Dt.Trim()
            Save_Chk = 1
        ElseIf T_Tnt1.Trim() <> Tnt1.Trim()
            Save_Chk = 1
        ElseIf T_Tnt2.Trim() <> Tnt2.Trim()
            Save_Chk = 1
        ElseIf T_Tnt3.Trim() <> Tnt3.Trim()
            Save_Chk = 1
        ElseIf T_Tnt4.Trim() <> Tnt4.Trim()
            Save_Chk = 1
        ElseIf T_Tnt5.Trim() <> Tnt5.Trim()
            Save_Chk = 1
        ElseIf T_Tnt6.Trim() <> Trim(Tnt6)
            Save_Chk = 1
        ElseIf T_Tnt7.Trim() <> Tnt7.Trim()
            Save_Chk = 1
        ElseIf T_Tnt8.Trim() <> Tnt8.Trim()
            Save_Chk = 1
        ElseIf T_Tnt9.Trim() <> Tnt9.Trim()
            Save_Chk = 1
        ElseIf T_Tnt10.Trim() <> Tnt10.Trim() 
            Save_Chk = 1
        ElseIf T_Tnt1A <> Tnt1A 
            Save_Chk = 1
        ElseIf T_Tnt2A <> Tnt2A 
            Save_Chk = 1
        ElseIf T_Tnt3A <> Tnt3A 
            Save_Chk = 1
        ElseIf T_Tnt4A <> Tnt4A
            Save_Chk = 1
        ElseIf T_Tnt5A <> Tnt5A
            Save_Chk = 1
        ElseIf T_Tnt6A <> Tnt6A
            Save_Chk = 1
        ElseIf T_Tnt7A <> Tnt7A
            Save_Chk = 1
        ElseIf T_Tnt8A <> Tnt8A
            Save_Chk = 1
        ElseIf T_Tnt9A <> Tnt9A
            Save_Chk = 1
        ElseIf T_Tnt10A <> Tnt10A
            Save_Chk = 1
        ElseIf T_GMC <> GMC
            Save_Chk = 1
        ElseIf T_Tnt_Rnt <> Tnt_Rnt
            Save_Chk = 1
        ElseIf T_Utl_Ref <> Utl_Ref
            Save_Chk = 1
        ElseIf T_Sec_Dep <> Sec_Dep
            Save_Chk = 1

        ElseIf T_Bas <> Bas
            Save_Chk = 1

        ElseIf T_Mkt <> Mkt
            Save_Chk = 1

        ElseIf T_Con <> Con
            Save_Chk = 1

        ElseIf T_Utl <> Utl
            Save_Chk = 1

        ElseIf T_Con_Per.Trim() <> Con_Per.Trim()
            Save_Chk = 1
        ElseIf T_Con_Add.Trim() <> Con_Add.Trim()
            Save_Chk = 1
        ElseIf T_Con_Fon.Trim() <> Con_Fon.Trim() 
            Save_Chk = 1
        End If
    End Sub
End Module
