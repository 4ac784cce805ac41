Imports System.IO

''' <summary>
''' Checks the first start without settings, when the setup dialog must ask for the LAN and the
''' forms. The dialog's answers are saved to RRHATXSYS.MDB and read back by Chk_Sys_File.
''' Registering again from the about box replaces the saved settings instead of adding to them.
''' Cancel on the first start must save nothing.
''' </summary>
Public Class SetupTests
    Implements IDisposable
    Private ReadOnly App As New Support

    <Fact>
    Public Sub First_start_asks_for_the_settings_and_registration_replaces_them()
        App.On_Dialog(Of miroren_Setup)(Sub(S)
                                           S.Txt_LAN.Text = "LAN-500"
                                           S.Chk_SOLRITRO.Checked = True : S.Chk_Pet.Checked = True : S.Chk_SS.Checked = True
                                           S.Cmd_OK.PerformClick()
                                       End Sub)
        App.Start(Settings:=Nothing)
        ' The globals are cleared first, so the values that follow can only come from the saved
        ' file.
        LAN = "" : R_Pet = 0
        Chk_Sys_File()
        Assert.Equal("LAN-500", LAN)
        ' The flags are in the order SOLRITRO, Sec8, Pet, Rnt, Emp, Bank, SS, FHA, and the ticks
        ' made in the dialog become 1.
        Assert.Equal({1, 0, 1, 0, 0, 0, 1, 0}, {R_SOLRITRO, R_Sec8, R_Pet, R_Rnt, R_Emp, R_Bank, R_SS, R_FHA})

        Dim About As New miroren_about
        About.Show()
        Assert.Equal("LAN-500", About.Lbl1.Text)
        App.On_Dialog(Of miroren_Setup)(Sub(S)
                                           ' The dialog reopened from Cmd_Reg starts from the
                                           ' saved choices.
                                           Assert.True(S.Chk_Pet.Checked)
                                           S.Txt_LAN.Text = "LAN-600"
                                           S.Chk_Pet.Checked = False : S.Chk_Bank.Checked = True
                                           S.Cmd_OK.PerformClick()
                                       End Sub)
        About.Cmd_Reg.PerformClick()
        Assert.Equal("LAN-600", About.Lbl1.Text)
        LAN = "" : R_Bank = 0
        Chk_Sys_File()
        Assert.Equal("LAN-600", LAN)
        Assert.Equal({1, 0, 0, 0, 0, 1, 1, 0}, {R_SOLRITRO, R_Sec8, R_Pet, R_Rnt, R_Emp, R_Bank, R_SS, R_FHA})
        ' After registering twice, Sys_Info still holds a single row.
        Assert.Equal(1, App.Rows("RRHATXSYS.MDB", "Select * From Sys_Info").Count)
        Assert.Empty(App.Messages)
    End Sub

    <Fact>
    Public Sub Cancel_on_the_first_start_saves_nothing_so_the_next_start_asks_again()
        App.On_Dialog(Of miroren_Setup)(Sub(S) S.Cmd_Cancel.PerformClick())
        App.Start(Settings:=Nothing)
        Assert.False(File.Exists(Path.Combine(App.Dir, "RRHATXSYS.MDB")))
        Assert.Equal("", LAN)
        Assert.Empty(App.Messages)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Dispose()
    End Sub
End Class
