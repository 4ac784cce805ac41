' Checks what App.Start does with the files it finds. Settings given as text are saved to
' RRHATXSYS.MDB, and later starts read them from there. Legacy project and tenant databases are
' converted. A tenant database at version 2011-1 is upgraded, and the old file is kept with an
' .OLD extension.
Imports System.IO

Public Class StartTests
    Implements IDisposable
    Private ReadOnly App As New Support

    <Fact>
    Public Sub Settings_come_from_FHASYS_DLL_and_load_on_the_next_start()
        ' The text holds the LAN and then eight flags in setup order, SOLRITRO to FHA.
        App.Start("LAN-77,1,0,1,0,0,1,0,1")
        Assert.True(File.Exists(Path.Combine(App.Dir, "RRHATXSYS.MDB")))
        ' Deleting FHASYS.DLL shows that the next load reads only the saved database.
        File.Delete(Path.Combine(App.Dir, "FHASYS.DLL"))
        LAN = "" : R_SOLRITRO = 0 : R_Pet = 0
        Chk_Sys_File()
        Assert.Equal("LAN-77", LAN)
        Assert.Equal({1, 0, 1, 0, 0, 1, 0, 1}, {R_SOLRITRO, R_Sec8, R_Pet, R_Rnt, R_Emp, R_Bank, R_SS, R_FHA})
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub Projects_and_tenants_are_converted_from_the_legacy_databases()
        App.Legacy("TNTINFO.MDB")
        App.Start()
        Proj_ID = 2
        Load_Project_info()
        Assert.Equal("Cedar Ridge Apartments", Proj_Name)
        Assert.Equal("Cedar Ridge Apartments", Support.Lease.Lbl1.Text)
        ' The converted project carries its charges and its other utility, with the description of
        ' that utility.
        Assert.Equal({30.0, 20.0, 1.0}, {NSF_Chg, Key_Chg, U_Oth})
        Assert.Equal("Pest control", U_OthDesc)
        Assert.Equal("CEDAR", FHA)
        Assert.Equal("80", CC_Kitchen)

        Proj_ID = 1 : Tnt_ID = 1
        Load_Tnt()
        Assert.Equal({"A-103", "Rosa Diaz", "Luis Diaz", "", "01012024"}, {Unit_No, Tnt1, Tnt2, Tnt9, Eff_Dt})
        Assert.Equal({1, 1, 0, 0}, {Tnt1A, Tnt2A, Tnt3A, Tnt10A})
        Assert.Equal(690.0, Mkt)
        Assert.Equal("Rosa Diaz", Support.Lease.Txt9.Text)
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub Tenant_database_of_version_2011_1_is_upgraded()
        ' The file is written as SQL text, which becomes a database the first time it is opened.
        ' Its table has only members 1 to 8 and is marked version 2011-1.
        File.WriteAllText(Path.Combine(App.Dir, "RRHATXTNTINFO.MDB"),
            "CREATE TABLE Tnt_Info (Tnt_ID INTEGER PRIMARY KEY, Proj_ID INTEGER, Unit_No TEXT, Unit_Add TEXT, " &
            String.Join(", ", Enumerable.Range(1, 8).Select(Function(I) "Tnt" & I & " TEXT, Tnt" & I & "A INTEGER")) &
            ", Lease_Eff TEXT, Lease_End TEXT, GMC DOUBLE, TMR DOUBLE, UR DOUBLE, SD DOUBLE, Bas DOUBLE, Note_Rate DOUBLE, Cnt DOUBLE, UA DOUBLE, Con_Per TEXT, Con_Add TEXT, Con_Fon TEXT);" &
            "INSERT INTO Tnt_Info VALUES (4, 1, 'B-2', '5 Oak St', 'Ann Lee', 1, 'Bo Lee', 0, '', 0, '', 0, '', 0, '', 0, '', 0, '', 0, " &
            "'03012025', '02282026', 100, 200, 0, 300, 400, 500, 0, 60, 'Al Lee', '1 Elm St', '555-0100');" &
            "CREATE TABLE Updt (Ver TEXT); INSERT INTO Updt VALUES ('2011-1');")
        App.Start()
        Assert.True(File.Exists(Path.Combine(App.Dir, "RRHATXTNTINFO.OLD")))
        ' The upgrade raises the version to 2011-2, adds empty members 9 and 10 with a 0 flag, and
        ' keeps the old Note_Rate of 500.
        Assert.Equal("2011-2", App.Rows("RRHATXTNTINFO.MDB", "Select Ver From Updt")(0)(0))
        Dim Row As DataRow = App.Rows("RRHATXTNTINFO.MDB", "Select * From Tnt_Info")(0)
        Assert.Equal({"Ann Lee", "Bo Lee", "", ""}, {Row("Tnt1"), Row("Tnt2"), Row("Tnt9"), Row("Tnt10")})
        Assert.Equal(500.0, Row("Note_Rate"))
        Assert.Equal(0L, Row("Tnt10A"))
        Assert.Empty(App.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
