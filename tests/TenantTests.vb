' Two tests drive the tenant selection dialogs against the temporary App_Path that a fresh Support
' builds per test and deletes in Dispose. The first saves a lease typed on the lease form, refills
' the tenant info and checks that choosing a listed tenant fills the lease form and tenant
' globals. The second copies the FHA data stubs, tries a bad then a good data path, filters by
' year and checks the globals a chosen FHA tenant sets.
Imports System.IO

Public Class TenantTests
    Implements IDisposable
    Private ReadOnly App As New Support

    <Fact>
    Public Sub The_selection_lists_the_projects_tenants_and_loads_the_chosen_one()
        App.Legacy("TNTINFO.MDB")
        App.Start()
        Proj_ID = 1
        Support.Lease.Show()
        LeaseTests.Type_Lease(Support.Lease)
        ' The typed lease is stored, the tenant variables are cleared and filled again, so the
        ' selection that follows starts from saved data.
        Save_Tnt_Info()
        Clr_Tnt_Var()
        Fill_Tnt_Info()

        Dim F As New miroren_tensel
        F.Show()
        Assert.Equal(2, F.List1.Items.Count)
        ' OK with no selection only raises a message box, which the Support timer answers and
        ' records.
        F.Cmd_OK.PerformClick()
        Assert.Equal({"Tenant has not been selected!"}, App.Messages)
        F.List1.SelectedIndex = 0
        Assert.StartsWith("A-1         Ann Lee", F.List1.Text)
        Assert.Contains("03/01/2026 - 02/28/2027", F.List1.Text)
        F.Cmd_OK.PerformClick()
        Assert.Equal(3.0, Tnt_ID)
        Assert.Equal({"A-1", "Ann Lee", "Bo Lee", "03/01/2026", "690", "555-0100"}, {Support.Lease.Txt5.Text, Support.Lease.Txt9.Text, Support.Lease.Txt10.Text, Support.Lease.Txt7.Text, Support.Lease.Txt22.Text, Support.Lease.Txt27.Text})
        Assert.True(Support.Lease.Chk3.Checked)
        Assert.Equal("Cy Lee", T_Tnt3)
    End Sub

    <Fact>
    Public Sub A_tenant_is_taken_from_the_FHA_software()
        App.Start()
        Dim Data As String = Path.Combine(App.Dir, "FHADATA")
        Directory.CreateDirectory(Data)
        For Each F_Name As String In Directory.GetFiles(Path.Combine(Support.Build, "stubs", "FHADATA"))
            File.Copy(F_Name, Path.Combine(Data, Path.GetFileName(F_Name)))
        Next
        FHA = "MAPLE"
        Dim F As New miroren_FHAtensel
        F.Show()
        F.Text1.Text = Path.Combine(App.Dir, "nowhere")
        Support.Leave(F.Text1)
        Assert.Equal({"Either the Data Path or FHA Project File Name is invalid!"}, App.Messages)
        F.Text1.Text = Data
        Support.Leave(F.Text1)
        ' Each list row is fixed-width text; its 22 characters from column 44, trimmed, hold the
        ' certification label.
        Dim Label As Func(Of Object, String) = Function(Row) Mid(Row.ToString(), 44, 22).Trim()
        Assert.Equal({"Annual", "Transfer(1)", "Modify T/I(2)", "Recertification"}, F.List1.Items.Cast(Of Object)().Select(Label))
        F.Cbo_LYr.SelectedIndex = 0
        Assert.Equal({"Move-In", "Initial"}, F.List1.Items.Cast(Of Object)().Select(Label))
        F.Cbo_LYr.SelectedIndex = 1
        F.List1.SelectedIndex = 0
        F.Cmd_OK.PerformClick()
        Dim Y As Integer = Year(Now)
        ' The end date is the day before March 1 of the next year; for 2026 that gives 02282027.
        Assert.Equal({"A-101", "100 Maple Street #101,Austin,TX 78701", "0301" & Y, Format(New Date(Y + 1, 3, 1).AddDays(-1), "MMddyyyy")}, {Unit_No, Unit_Add, Eff_Dt, End_Dt})
        Assert.Equal({"Mary Ann Jones", "Tom Jones", "Lily Rose Jones", ""}, {Tnt1, Tnt2, Tnt3, Tnt4})
        Assert.Equal({18500.0, 395.0, 0.0, 450.0, 520.0, 690.0, 0.0, 85.0}, {GMC, Tnt_Rnt, Utl_Ref, Sec_Dep, Bas, Mkt, Con, Utl})
        Assert.Equal({"Paul Jones", "12 Pine Street, Austin, TX 78702", "512-555-0188"}, {Con_Per, Con_Add, Con_Fon})
        Assert.Equal("Mary Ann Jones", Support.Lease.Txt9.Text)

        ' The path saved in FHAPATH.TXT opens the next selection; a negative rent is a reimbursement.
        F = New miroren_FHAtensel
        F.Show()
        Assert.Equal(Data, F.Text1.Text)
        F.List1.SelectedIndex = 1
        F.Cmd_OK.PerformClick()
        Assert.Equal({0.0, -35.0}, {Tnt_Rnt, Utl_Ref})
        Assert.Equal("", Con_Add)
        ' Only the bad-path message appeared across both selections.
        Assert.Single(App.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
