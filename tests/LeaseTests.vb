''' <summary>
''' Checks the lease window of project 1 against the lease globals, the tenant table and the
''' messages. xUnit builds a new instance for each test, so each one starts from App.Start with
''' project 1 loaded, and Dispose ends it. Type_Lease gives most tests one complete lease to save,
''' check or clear: the second member box is left empty, and the phone can be blanked.
''' </summary>
Public Class LeaseTests
    Implements IDisposable
    Private ReadOnly App As New Support

    Public Sub New()
        App.Start()
        Proj_ID = 1
        Load_Project_info()
    End Sub

    ''' <summary>Types a complete lease into the main window's boxes and leaves them.</summary>
    Public Shared Sub Type_Lease(ByVal F As miroren_lease, Optional ByVal Phone As String = "555-0100")
        F.Txt5.Text = "A-1" : F.Txt6.Text = "1 Main St"
        F.Txt7.Text = "03012026" : F.Txt8.Text = "02282027"
        ' Txt10 is left empty on purpose, so that saving has a gap between members to close.
        F.Txt9.Text = "Ann Lee" : F.Txt10.Text = "" : F.Txt11.Text = "Bo Lee" : F.Txt28.Text = "Cy Lee"
        F.Chk3.Checked = True
        F.Txt17.Text = "21500" : F.Txt18.Text = "410" : F.Txt21.Text = "520" : F.Txt22.Text = "690"
        F.Txt25.Text = "Al Lee" : F.Txt26.Text = "2 Elm St" : F.Txt27.Text = Phone
        Support.Validate(F)
    End Sub

    <Fact>
    Public Sub Typing_into_the_boxes_sets_the_lease_values()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        ' Dates are typed as eight digits, month first. The globals keep them as typed, while the
        ' box shows them with slashes.
        Assert.Equal({"A-1", "1 Main St", "03012026", "02282027", "Ann Lee", "Bo Lee", "Cy Lee", "555-0100"}, {Unit_No, Unit_Add, Eff_Dt, End_Dt, Tnt1, Tnt3, Tnt9, Con_Fon})
        Assert.Equal({"03/01/2026", "21,500"}, {F.Txt7.Text, F.Txt17.Text})
        Assert.Equal({21500.0, 410.0, 520.0, 690.0}, {GMC, Tnt_Rnt, Bas, Mkt})
        ' Only the first and third flags are expected to be set: the head tenant and the member
        ' whose Chk3 is ticked.
        Assert.Equal({1, 0, 1}, {Tnt1A, Tnt2A, Tnt3A})
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub Going_back_into_a_grouped_amount_keeps_its_value()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Dim Boxes As TextBox() = {F.Txt17, F.Txt18, F.Txt19, F.Txt20, F.Txt21, F.Txt22, F.Txt23, F.Txt24}
        ' Each pass types, for example, "3,234" into the third box. Leaving it should store 3234,
        ' entering it should show "3234" without the comma, and leaving again should keep 3234.
        For I As Integer = 0 To 7
            ' Typed with its grouping, shown grouped, then entered and left again unchanged.
            Boxes(I).Text = (I + 1) & ",234"
            Support.Leave(Boxes(I))
            Support.Enter(Boxes(I))
            Assert.Equal((I + 1) & "234", Boxes(I).Text)
            Support.Leave(Boxes(I))
        Next
        Assert.Equal({1234.0, 2234.0, 3234.0, 4234.0, 5234.0, 6234.0, 7234.0, 8234.0}, {GMC, Tnt_Rnt, Utl_Ref, Sec_Dep, Bas, Mkt, Con, Utl})
        Assert.Equal("8,234", F.Txt24.Text)
    End Sub

    <Fact>
    Public Sub A_wrong_date_or_amount_gives_the_message_and_empties_the_box()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        ' Month 13 and 30 February are not dates, and "12a" is not a number. Each of these gives
        ' its own message.
        F.Txt7.Text = "13012026" : F.Txt8.Text = "02302027" : F.Txt18.Text = "12a"
        Support.Leave(F.Txt7) : Support.Leave(F.Txt8) : Support.Leave(F.Txt18)
        Assert.Equal({"Lease Effective Date must be a valid Date!", "Lease Ending Date must be a valid Date!", "Entry must be numeric!"}, App.Messages)
        ' The amount box is emptied and takes the focus back, where its Enter shows the 0 to edit.
        Assert.Equal({"", "", "0"}, {F.Txt7.Text, F.Txt8.Text, F.Txt18.Text})
        ' Emptied date boxes leave the globals with the dates that were typed before.
        Assert.Equal({"03012026", "02282027"}, {Eff_Dt, End_Dt})
        Assert.Equal(410.0, Tnt_Rnt)
    End Sub

    <Fact>
    Public Sub Save_adds_the_tenant_then_edits_the_same_row()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        Save_Tnt_Info()
        Assert.Equal(1.0, Tnt_ID)
        ' The empty second member is closed up, so the third member moves into Tnt2, and the saved
        ' row has Cy Lee in Tnt3 and nothing in Tnt9.
        Assert.Equal("Bo Lee", Tnt2)
        Con_Fon = "555-0199"
        ' With Tnt_ID already 1, this second save has to update the same row, so the count stays
        ' 1.
        Save_Tnt_Info()
        Dim Rows As DataRowCollection = App.Rows("RRHATXTNTINFO.MDB", "Select * From Tnt_Info")
        Assert.Equal(1, Rows.Count)
        Assert.Equal({"Ann Lee", "Bo Lee", "Cy Lee", "", "555-0199"}, {Rows(0)("Tnt1"), Rows(0)("Tnt2"), Rows(0)("Tnt3"), Rows(0)("Tnt9"), Rows(0)("Con_Fon")})
        ' Note_Rate is saved from Mkt, the 690 typed into Txt22.
        Assert.Equal({1L, 1L, 690.0}, {Rows(0)("Proj_ID"), Rows(0)("Tnt3A"), Rows(0)("Note_Rate")})

        Clr_Tnt_Var()
        Type_Lease(F)
        Save_Tnt_Info()
        ' Clr_Tnt_Var clears the ID, so the next save adds a second row with ID 2.
        Assert.Equal(2.0, Tnt_ID)
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub A_failed_insert_is_reported_and_the_next_save_adds_the_tenant()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        ' The trigger makes every insert fail, which shows how the save behaves when the database
        ' refuses it.
        App.Rows("RRHATXTNTINFO.MDB", "Create Trigger Full Before Insert On Tnt_Info Begin Select Raise(Abort, 'disk full'); End")
        Save_Tnt_Info()
        Assert.Single(App.Messages)
        ' A failed insert must not take an ID, and it sets Cncl.
        Assert.Equal({0.0, 1.0}, {Tnt_ID, CDbl(Cncl)})
        App.Rows("RRHATXTNTINFO.MDB", "Drop Trigger Full")
        Save_Tnt_Info()
        Assert.Equal(1.0, Tnt_ID)
        Assert.Equal(1, App.Rows("RRHATXTNTINFO.MDB", "Select * From Tnt_Info").Count)
    End Sub

    <Fact>
    Public Sub Save_of_an_incomplete_lease_gives_the_message_and_saves_nothing()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F, Phone:="")
        Save_Tnt_Info()
        ' With the phone filled in, zero base and market rents give the second message instead.
        Con_Fon = "555-0100" : Bas = 0 : Mkt = 0
        Save_Tnt_Info()
        Assert.Equal({"Contact Phone Number has not been entered!", "Rent Rates have not been entered!"}, App.Messages)
        Assert.Equal(0, App.Rows("RRHATXTNTINFO.MDB", "Select * From Tnt_Info").Count)
        ' Refused saves write no row and leave Cncl at 0.
        Assert.Equal(0, Cncl)
    End Sub

    <Fact>
    Public Sub Exit_checks_see_a_complete_entry_and_unsaved_changes()
        Dim F As miroren_lease = Support.Lease
        Varify_Info_Exit()
        Assert.Equal(0, Cncl)
        F.Show()
        Type_Lease(F)
        Varify_Info_Exit()
        Assert.Equal(1, Cncl)
        ' Save_Chk is 1 while the window differs from what was last saved or loaded, and 0 after
        ' Save_Tnt_Info and Load_Tnt.
        Check_If_Saved()
        Assert.Equal(1, Save_Chk)
        Save_Tnt_Info()
        Load_Tnt()
        Check_If_Saved()
        Assert.Equal(0, Save_Chk)
        F.Txt29.Text = "Di Lee"
        Support.Validate(F)
        Check_If_Saved()
        Assert.Equal(1, Save_Chk)
    End Sub

    <Fact>
    Public Sub New_tenant_empties_the_window()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        F.NewTenantToolStripMenuItem.PerformClick()
        Assert.Equal({"", "", "0", ""}, {F.Txt5.Text, F.Txt9.Text, F.Txt17.Text, Unit_No})
        Assert.False(F.Chk3.Checked)
        Assert.Equal(0, Tnt3A)
    End Sub

    <Fact>
    Public Sub Save_from_the_menu_counts_the_box_that_has_the_focus()
        Dim F As miroren_lease = Support.Lease
        F.Show()
        Type_Lease(F)
        ' DoEvents lets the focus move. The new phone is then typed without leaving the box, so
        ' the menu save has to take it in.
        F.Txt27.Focus()
        Application.DoEvents()
        F.Txt27.Text = "555-0123"
        F.SaveTenantToolStripMenuItem.PerformClick()
        Assert.Equal("555-0123", App.Rows("RRHATXTNTINFO.MDB", "Select Con_Fon From Tnt_Info")(0)(0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
