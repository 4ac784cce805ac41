''' <summary>
''' Checks the project picker and the project editor against the sample projects: 1, Maple Court,
''' and 2, Cedar Ridge. The first test widens project 1's city to the full 46 characters of its
''' column. It then checks that a project can still be chosen by position and that Cancel restores
''' Old_ID. The second test checks that the editor refuses non-numeric input, and that a good save
''' writes only its own row and reloads the project globals.
''' </summary>
Public Class ProjectTests
    Implements IDisposable
    Private ReadOnly App As New Support

    Public Sub New()
        App.Start()
    End Sub

    <Fact>
    Public Sub Choosing_a_project_loads_it_and_Cancel_puts_back_the_one_before()
        ' A city that fills its whole column (46 characters) runs right up to the ID.
        Proj_ID = 1
        Load_Project_info()
        Dim Editor As New miroren_projinfo
        Editor.Show()
        Editor.Txt_P_CSZ.Text = "Austin Travis County Northwest Hills, TX 78701"
        ' Saving the city before listing makes the row text run right up to the ID, which must
        ' still be read correctly.
        Editor.Cmd_OK.PerformClick()
        Proj_ID = 0

        Dim F As New miroren_projsel
        F.Show()
        Assert.Equal(2, F.List1.Items.Count)
        Assert.StartsWith("Cedar Ridge Apartments", F.List1.Items(0).ToString())
        ' OK with no row selected must only warn.
        F.Cmd_OK.PerformClick()
        Assert.Equal({"Project has not been selected!"}, App.Messages)
        F.List1.SelectedIndex = 1
        F.Cmd_OK.PerformClick()
        Assert.Equal(1.0, Proj_ID)
        Assert.Equal("Maple Court Apartments", Support.Lease.Lbl1.Text)
        Assert.Equal({"MAPLE", "Jane Owens", "350"}, {FHA, Own_Rep, CC_Range})
        Assert.Equal(25.0, NSF_Chg)

        Old_ID = Proj_ID
        F = New miroren_projsel
        F.Show()
        F.List1.SelectedIndex = 0
        ' The editor opened from the picker is cancelled at once, yet the row chosen in the picker
        ' has already been taken as Proj_ID 2.
        App.On_Dialog(Of miroren_projinfo)(Sub(P) P.Cmd_Cancel.PerformClick())
        F.Cmd_Proj.PerformClick()
        Assert.Equal(2.0, Proj_ID)
        F.Cmd_Cancel.PerformClick()
        ' Cancel on the picker returns to Old_ID, which was set to 1 before the picker opened.
        Assert.Equal(1.0, Proj_ID)
    End Sub

    <Fact>
    Public Sub The_editor_saves_the_project_and_loads_it_again()
        Proj_ID = 1
        Load_Project_info()
        Dim F As New miroren_projinfo
        F.Show()
        Assert.Equal({"Jane Owens", "25", "MAPLE"}, {F.Txt_O_Rep.Text, F.Txt_NSF_Chg.Text, F.Txt_FHA.Text})
        F.Txt_O_Nm.Text = "Maple Owners LLC"
        ' A letter o in place of a zero makes the charge non-numeric, so the whole save is refused
        ' and the owner's name stays as it is in the database.
        F.Txt_NSF_Chg.Text = "4o"
        F.Cmd_OK.PerformClick()
        Assert.Equal({"Entry must be numeric!"}, App.Messages)
        Assert.Equal("Maple Court Ltd.", App.Rows("PROJECTINFO.MDB", "Select O_Nm From Proj Where ID = 1")(0)(0))

        F.Txt_NSF_Chg.Text = "40"
        F.Txt_Heat.Text = ""
        F.Cmd_OK.PerformClick()
        Dim Row As DataRow = App.Rows("PROJECTINFO.MDB", "Select * From Proj Where ID = 1")(0)
        ' An empty box is saved as 0, and fields left untouched, such as Refrig, keep their
        ' values.
        Assert.Equal({"Maple Owners LLC", 40.0, 0L, 450.0}, {Row("O_Nm"), Row("NSF_Chg"), Row("Heat"), Row("Refrig")})
        Assert.Equal("Cedar Ridge LP", App.Rows("PROJECTINFO.MDB", "Select O_Nm From Proj Where ID = 2")(0)(0))
        Assert.Equal("Maple Owners LLC", Own_Name)
        Assert.Equal(40.0, NSF_Chg)
        Assert.True(F.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
