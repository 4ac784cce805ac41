Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class miroren_projsel
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows the wait cursor while Set_Screen reads the database, then restores the default cursor.
    ''' </summary>
    Private Sub miroren_projsel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Set_Screen()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Fills List1 with one fixed-width row per project. The name is padded or cut to 52
    ''' characters, city/state/zip to 46 and ID to 20, so the ID starts at character 99. Because
    ''' List1 is sorted, rows order by project name.
    ''' </summary>
    Private Sub Set_Screen()
        Dim ConStr As String
        Dim Pnm$, CSZ$, ID$
        Dim BLK$ = ""

        Pnm$ = ""
        CSZ$ = ""
        ID$ = ""
        ' Holds 64 spaces, more than the widest field, so Mid always returns a full-width column
        ' even when a value is empty.
        BLK$ = "                                                                "
        Try
            List1.Items.Clear()

            'Connect to Access Project Information Database
            ConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=<DB_PASSWORD>;"
            Dim Proj_Con As New OleDb.OleDbConnection(ConStr)
            ConStr = "Select * From [Proj]"
            Dim Proj_Cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(ConStr, Proj_Con)
            Proj_Con.Open()
            ' CommandBehavior.CloseConnection makes closing the reader also close Proj_Con.
            Dim Proj_Read As OleDb.OleDbDataReader = Proj_Cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While Proj_Read.Read
                Pnm$ = Proj_Read.Item("P_Nm").ToString
                CSZ$ = Proj_Read.Item("P_CSZ").ToString
                ID$ = Proj_Read.Item("ID")
                Pnm$ = Mid(Pnm$ & BLK$, 1, 52)
                CSZ$ = Mid(CSZ$ & BLK$, 1, 46)
                ID$ = Mid(ID$ & BLK$, 1, 20)
                List1.Items.Add(Pnm$ & CSZ$ & ID$)
            Loop
            Proj_Con.Close()
        Catch ex As Exception
            ' Any failure, such as a missing file, a wrong password or a missing column, is only
            ' shown in a message box. The list keeps whatever rows were added before the error.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Cancel.Click

        ' Puts back the project that was current before the dialog opened, undoing any selection
        ' made through the Edit button.
        Proj_ID = Old_ID

        Me.Close()

    End Sub

    Private Sub Cmd_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_OK.Click

        If List1.SelectedIndex < 0 Then
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")
        Else
            Me.Cursor = Cursors.WaitCursor
            ' Takes 20 characters from position 99 and trims the padding to get the ID. Proj_ID
            ' must be set before Load_Project_info runs.
            Proj_ID = Trim(Mid(Me.List1.Text, 99, 20))
            Load_Project_info()
            Me.Close()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub Cmd_Help_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Help.Click
        Dim appExe$
        Dim Help_Path$

        ' Only the help-project argument gets spaces encoded as %20; the executable path keeps its
        ' spaces.
        Help_Path$ = Replace(App_Path.Trim, " ", "%20")
        appExe$ = App_Path & "\HM2GO.EXE"
        Process.Start(appExe$, " /P:8811 /T:0 /PRJ:" & Help_Path$ & "\help\index.html?Help_Project_Selection.HTM")
    End Sub

    Private Sub Cmd_Proj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Proj.Click

        If List1.SelectedIndex < 0 Then
            MsgBox("Project has not been selected!", MsgBoxStyle.Information, " Project Selection ...")
        Else
            Proj_ID = Trim(Mid(Me.List1.Text, 99, 20))
            Load_Project_info()
            ' Opens the editor modally, which changes Proj_ID without closing this dialog.
            miroren_projinfo.ShowDialog()
        End If

    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged

    End Sub

    Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick

        ' Works like OK, but does nothing silently when no row is selected.
        If List1.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Proj_ID = Trim(Mid(Me.List1.Text, 99, 20))
        Load_Project_info()
        Me.Close()
        Me.Cursor = Cursors.Default

    End Sub

End Class
