Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Shows the LAN value in Lbl1 when the form loads and again after the modal registration dialog
''' returns. The Help button starts HM2GO.EXE from App_Path with a /PRJ argument pointing at this
''' window's help page.
''' </summary>
Friend Class miroren_about
    Inherits System.Windows.Forms.Form

    Private Sub miroren_about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lbl1.Text = LAN
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        Me.Close()
    End Sub

    Private Sub Cmd_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Reg.Click
        Me.Cursor = Cursors.WaitCursor
        Setup = 2
        miroren_Setup.ShowDialog()
        ' Read LAN again after the modal dialog closes, so the label shows any value set during
        ' registration.
        Lbl1.Text = LAN
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Help.Click
        Dim Help_Path As String
        ' Spaces become %20 only in the URL-style /PRJ argument; the executable path keeps
        ' App_Path unchanged.
        Help_Path = Replace(App_Path.Trim, " ", "%20")
        Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Help_Path & "\help\index.html?Help_About.HTM")
    End Sub

    Private Sub Lbl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl2.Click

    End Sub
End Class
