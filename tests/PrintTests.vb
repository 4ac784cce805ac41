' Drives the report options form for a typed, unsaved lease of project 1. Reports shown on the
' monitor are caught when their viewer opens: the viewer's text is stored in Shown and the viewer
' is closed. Printed output is read back from PRINTOUT.TXT. Rpt_Row reads the single Rpt row that
' is written to the report database before a report is shown.
Imports System.IO

Public Class PrintTests
    Implements IDisposable
    Private ReadOnly App As New Support
    ''' <summary>
    ''' F is the form's default instance, the same one that the program itself opens.
    ''' </summary>
    Private ReadOnly F As miroren_prt = Global.MIROREN.My.MyProject.Forms.miroren_prt
    Private Shown As String

    Public Sub New()
        App.Start()
        Proj_ID = 1
        Load_Project_info()
        Support.Lease.Show()
        LeaseTests.Type_Lease(Support.Lease)
        App.On_Dialog(Of MIROREN_Rpt_View)(Sub(V)
                                               Shown = V.CRViewer1.Text
                                               V.Close()
                                           End Sub)
    End Sub

    Private Function Rpt_Row() As DataRow
        ' RPT_MDB holds a full path. Skipping the length of App_Path plus one separator leaves the
        ' file name that App.Rows expects.
        Return App.Rows(Mid(RPT_MDB, Len(App_Path) + 2), "Select * From Rpt")(0)
    End Function

    <Fact>
    Public Sub The_lease_is_shown_on_the_monitor_from_the_saved_Rpt_row()
        F.Show()
        F.Cmd_OK.PerformClick()
        Dim Row As DataRow = Rpt_Row()
        ' The Rpt row joins project values, such as the owner's representative and the charge for
        ' a bath, with the lease values, and the dates are given slashes.
        Assert.Equal({"LAN-1", "Maple Court Apartments", "Jane Owens", "A-1", "03/01/2026", "02/28/2027", "Ann Lee", "Bo Lee", "Cy Lee", "Al Lee", "80"},
                     {Row("LAN"), Row("Project"), Row("O_Rep"), Row("U_No"), Row("L_Beg"), Row("L_End"), Row("Head"), Row("Mbr2"), Row("Mbr3"), Row("C_Name"), Row("CC_Bath")})
        Assert.Equal({25.0, 1.0, 21500.0, 690.0}, {Row("NSF_Chg"), Row("Heat"), Row("Gross"), Row("Note_Rate")})
        Assert.Equal({1L, 0L, 1L}, {Row("Mbr1A"), Row("Mbr2A"), Row("Mbr3A")})
        Assert.StartsWith("SOLRITRO Apartment Lease", Shown)
        ' The viewer lists each column as "name: value", so the head tenant appears as "Head: Ann
        ' Lee".
        Assert.Contains("Head: Ann Lee", Shown)
        Assert.Contains("T_Rent: 410", Shown)
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub Print_options_refuse_none_two_on_the_monitor_and_an_incomplete_lease()
        ' With R_Emp set to 0 the employment form is disabled, while a form chosen at setup, such
        ' as Bank, stays enabled.
        R_Emp = 0
        F.Show()
        Assert.False(F.Chk_Emp.Enabled)
        Assert.True(F.Chk_Bank.Enabled)
        F.Chk_SOLRITRO.Checked = False
        F.Cmd_OK.PerformClick()
        F.Chk_SOLRITRO.Checked = True
        F.Chk_Pet.Checked = True
        F.Cmd_OK.PerformClick()
        F.Chk_Pet.Checked = False
        Con_Fon = ""
        F.Cmd_OK.PerformClick()
        Assert.Equal({"No Report(s) have been selected!", "Only one Report can be selected for monitor display", "Contact Phone Number has not been entered!"}, App.Messages)
        ' A refused choice must make no report database and open no viewer.
        Assert.Equal("", RPT_MDB)
        Assert.Null(Shown)

        F.Chk_SOLRITRO.Checked = False
        F.Chk_Pet.Checked = True
        F.Cmd_OK.PerformClick()
        Assert.StartsWith("Pet Policy & Rules", Shown)
    End Sub

    <Fact>
    Public Sub A_lease_form_not_chosen_at_setup_starts_unticked()
        R_SOLRITRO = 0
        F.Show()
        ' Or is true if the box is either enabled or ticked, so this checks that it is neither.
        Assert.False(F.Chk_SOLRITRO.Enabled Or F.Chk_SOLRITRO.Checked)
        F.Chk_Pet.Checked = True
        F.Cmd_OK.PerformClick()
        Assert.StartsWith("Pet Policy & Rules", Shown)
    End Sub

    <Fact>
    Public Sub Chk_Reports_wants_a_form_and_only_one_for_the_monitor()
        F.Show()
        F.Chk_SOLRITRO.Checked = False
        Cncl = 0
        Chk_Reports()
        Assert.Equal(1, Cncl)
        F.Chk_SOLRITRO.Checked = True
        F.Chk_Bank.Checked = True
        ' With Des set to 1, two ticked forms are accepted. With Des set to 0, the same two are
        ' refused.
        Des = 1
        Cncl = 0
        Chk_Reports()
        Assert.Equal(0, Cncl)
        Des = 0
        Chk_Reports()
        Assert.Equal(1, Cncl)
        Assert.Equal({"No Report(s) have been selected!", "Only one Report can been selected for monitor display!"}, App.Messages)
    End Sub

    <Fact>
    Public Sub Ticked_forms_go_to_the_printer_in_order_and_Cancel_removes_the_data()
        F.Show()
        F.Sel_Printer.Checked = True
        F.Chk_Bank.Checked = True
        F.Chk_Pet.Checked = True
        ' The dialog that opens before printing is answered with OK, so the print can go on.
        App.OK_On("DialogForm")
        F.Cmd_OK.PerformClick()
        Dim Printed As String = File.ReadAllText(Path.Combine(App.Dir, "PRINTOUT.TXT"))
        Dim Titles As String() = {"SOLRITRO Apartment Lease", "Pet Policy & Rules", "Bank Verification"}
        ' Sorting the titles by where they appear in the output gives the list back unchanged only
        ' if the forms were printed in this order.
        Assert.Equal(Titles, Titles.OrderBy(Function(T) Printed.IndexOf(T)))
        ' Splitting on the header and subtracting one counts its occurrences: one copy of each of
        ' the three forms.
        Assert.Equal(3, Printed.Split({"Copies: 1  Pages: 0-0"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("Head: Ann Lee", Printed)
        Assert.True(File.Exists(RPT_MDB))
        F.Cmd_Cancel.PerformClick()
        ' Cancel deletes the report database that the print left behind.
        Assert.False(File.Exists(RPT_MDB))
        Assert.Empty(App.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
