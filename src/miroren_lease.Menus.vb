Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Partial Public Class miroren_lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt29 As System.Windows.Forms.TextBox

	''' <summary>
	''' Blank input becomes "0", so clearing the field stores zero rather than failing the numeric
	''' test. For example, "1234567" sets Utl to 1234567 and redisplays as "1,234,567". The
	''' MaxLength of 11 fits the widest nine-digit value, "999,999,999" (nine digits plus two
	''' commas). Non-numeric text shows a warning, empties the box and puts focus back on it.
	''' </summary>
	Private Sub Txt24_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt24.Validating
		
		If Trim(Txt24.Text) = "" Then
			Txt24.Text = "0"
		End If
		If IsNumeric(Txt24.Text) = True Then
            Utl = Val(Replace(Txt24.Text, ",", ""))
			Txt24.MaxLength = 11
			Txt24.Text = Format(Val(Replace(Txt24.Text, ",", "")), "###,###,##0")
			Txt24.ForeColor = System.Drawing.Color.Black
		Else
			MsgBox("Entry must be numeric! ", MsgBoxStyle.Exclamation, " Entry Validation ...")
			Txt24.Text = ""
			Txt24.Focus()
        End If
    End Sub
    Private Sub Txt25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt25.TextChanged

    End Sub
    ''' <summary>
    ''' Selecting the whole text on entry means typing replaces the old value instead of adding to
    ''' it. The blue colour marks the field being edited until Validating turns it black.
    ''' </summary>
    Private Sub Txt25_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt25.Enter
        Txt25.ForeColor = System.Drawing.Color.Blue
        Txt25.SelectionStart = 0
        Txt25.SelectionLength = Len(Txt25.Text)
    End Sub
    ''' <summary>
    ''' The Up and Down arrows step between Txt24, Txt25 and Txt26 in form order.
    ''' </summary>
    Private Sub Txt25_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt25.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt24.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt26.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt26. KeyAscii is then zeroed so the handler writes Chr(0) back and
    ''' sets Handled, which stops the Enter character from reaching the text box. Every other key
    ''' passes through unchanged.
    ''' </summary>
    Private Sub Txt25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt25.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt26.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The trimmed contact name is stored in Con_Per. The stored value is only refreshed when this
    ''' field is validated, so text typed here is not in Con_Per until focus leaves the box.
    ''' </summary>
    Private Sub Txt25_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt25.Validating
        Con_Per = Trim(Txt25.Text)
        Txt25.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt26.TextChanged

    End Sub
    Private Sub Txt26_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt26.Enter
        Txt26.ForeColor = System.Drawing.Color.Blue
        Txt26.SelectionStart = 0
        Txt26.SelectionLength = Len(Txt26.Text)
    End Sub
    ''' <summary>
    ''' Same arrow navigation, linking Txt25 above and Txt27 below.
    ''' </summary>
    Private Sub Txt26_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt26.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt25.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt27.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to Txt27 and the key is swallowed, as in Txt25_KeyPress.
    ''' </summary>
    Private Sub Txt26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt26.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt27.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The trimmed address is kept in Con_Add.
    ''' </summary>
    Private Sub Txt26_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt26.Validating
        Con_Add = Trim(Txt26.Text)
        Txt26.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt27.TextChanged

    End Sub
    Private Sub Txt27_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt27.Enter
        Txt27.ForeColor = System.Drawing.Color.Blue
        Txt27.SelectionStart = 0
        Txt27.SelectionLength = Len(Txt27.Text)
    End Sub
    ''' <summary>
    ''' Down leaves this group and jumps to Txt5, so Txt27 is the last field of the contact chain.
    ''' </summary>
    Private Sub Txt27_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt27.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt26.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt5.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter also continues to Txt5, matching the Down arrow.
    ''' </summary>
    Private Sub Txt27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt27.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt5.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The trimmed phone is kept in Con_Fon.
    ''' </summary>
    Private Sub Txt27_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt27.Validating
        Con_Fon = Trim(Txt27.Text)
        Txt27.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt28.TextChanged

    End Sub
    Private Sub Txt28_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt28.Enter
        Txt28.ForeColor = System.Drawing.Color.Blue
        Txt28.SelectionStart = 0
        Txt28.SelectionLength = Len(Txt28.Text)
    End Sub
    ''' <summary>
    ''' Up returns to Txt16 and Down goes on to Txt29, placing this field between those two.
    ''' </summary>
    Private Sub Txt28_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt28.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt16.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt29.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter advances to Txt29, and the Enter key itself is suppressed.
    ''' </summary>
    Private Sub Txt28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt29.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The trimmed text is stored in Tnt9.
    ''' </summary>
    Private Sub Txt28_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt28.Validating
        Tnt9 = Trim(Txt28.Text)
        Txt28.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt29.TextChanged

    End Sub
    Private Sub Txt29_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt29.Enter
        Txt29.ForeColor = System.Drawing.Color.Blue
        Txt29.SelectionStart = 0
        Txt29.SelectionLength = Len(Txt29.Text)
    End Sub
    ''' <summary>
    ''' Down jumps to Txt7, so Txt29 ends the Txt16 chain.
    ''' </summary>
    Private Sub Txt29_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt29.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt28.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt7.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter also continues to Txt7.
    ''' </summary>
    Private Sub Txt29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt7.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The trimmed text is stored in Tnt10.
    ''' </summary>
    Private Sub Txt29_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt29.Validating
        Tnt10 = Trim(Txt29.Text)
        Txt29.ForeColor = System.Drawing.Color.Black
    End Sub
    ''' <summary>
    ''' Cncl is cleared first because the called routines report through it. With R_FHA at 0,
    ''' Varify_Info_Exit runs. If Cncl is still 0, only a plain exit confirmation follows. If Cncl
    ''' is 1, Check_If_Saved runs, and a Save_Chk of 1 offers to save. Any other Cncl value leaves
    ''' the handler without exiting. End stops the whole program at once.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Cncl = 0
        If R_FHA = 0 Then
            Varify_Info_Exit()
            If Cncl = 0 Then
                If MsgBox("Are you sure you want to exit? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exiting Program ...") = MsgBoxResult.Yes Then
                    End
                Else
                    Exit Sub
                End If
            ElseIf Cncl = 1 Then
                Check_If_Saved()
                If Save_Chk = 1 Then
                    If MsgBox("Save displayed tenant entry before exiting? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exiting Program ...") = MsgBoxResult.Yes Then
                        ' Varify_Info reporting Cncl = 1 keeps the program open. It resets Cncl
                        ' and the cursor so the next exit attempt starts clean. Otherwise the
                        ' entry is saved before End, unless the save reports Cncl = 1 (failed).
                        Varify_Info()
                        If Cncl = 1 Then
                            Cncl = 0
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        Else
                            Save_Tnt_Info()
                            If Cncl = 1 Then Cncl = 0 : Exit Sub
                            End
                        End If
                    Else
                        End
                    End If
                Else
                    If MsgBox("Are you sure you want to exit? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exiting Program ...") = MsgBoxResult.Yes Then
                        End
                    Else
                        Exit Sub
                    End If
                End If
            End If
        Else
            If MsgBox("Are you sure you want to exit? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exiting Program ...") = MsgBoxResult.Yes Then
                End
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub HelpTopicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click
        'Replace spaces in path name with %20 for help to work properly
        Dim Help_Path As String
        ' Only the project argument gets %20 in place of spaces. For example, "C:\My Apps" becomes
        ' "C:\My%20Apps". The executable path is built from the unchanged App_Path.
        Help_Path = Replace(App_Path.Trim, " ", "%20")
        System.Diagnostics.Process.Start(App_Path & "\HM2GO.EXE", " /P:8811 /T:0 /PRJ:" & Help_Path & "\help\index.html")
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog opens the default instance modally, so this form waits until the about box
        ' closes.
        My.Forms.miroren_about.ShowDialog()
    End Sub
    Private Sub QuickSupportModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickSupportModuleToolStripMenuItem.Click
        'change mouse icon to busy while linking to quicksupport module
        Me.Cursor = Cursors.WaitCursor
        ' Shell starts the executable in a normal, focused window and returns its process ID
        ' without waiting. The wait cursor therefore shows only while the launch is being started.
        Shell(My.Application.Info.DirectoryPath & "\TeamViewerQS_x64.exe", AppWinStyle.NormalFocus)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Txt5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt5.Enter
        Txt5.ForeColor = System.Drawing.Color.Blue
        Txt5.SelectionStart = 0
        Txt5.SelectionLength = Len(Txt5.Text)
    End Sub
    Private Sub Txt5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt5.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt27.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt6.Focus()
        End If
    End Sub
    Private Sub Txt5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt6.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Txt5_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt5.Validating
        Unit_No = Trim(Txt5.Text)
        Txt5.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt6.Enter
        Txt6.ForeColor = System.Drawing.Color.Blue
        Txt6.SelectionStart = 0
        Txt6.SelectionLength = Len(Txt6.Text)
    End Sub
    Private Sub Txt6_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt6.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt5.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt9.Focus()
        End If
    End Sub
    Private Sub Txt6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt9.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Txt6_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt6.Validating
        Unit_Add = Trim(Txt6.Text)
        Txt6.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub Txt7_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt7.Enter
        Txt7.ForeColor = System.Drawing.Color.Blue
        Txt7.SelectionStart = 0
        Txt7.SelectionLength = Len(Txt7.Text)
    End Sub
    Private Sub Txt7_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt7.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt29.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt8.Focus()
        End If
    End Sub
    Private Sub Txt7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt8.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The lease effective date, checked and shown exactly as Txt8_Validating does for End_Dt.
    ''' </summary>
    Private Sub Txt7_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt7.Validating
        If Trim(Txt7.Text) = "" Then
            Txt7.Text = ""
            Exit Sub
        End If
        If Len(Txt7.Text) > 8 Then
            Txt7.Text = Mid(Txt7.Text, 1, 2) & Mid(Txt7.Text, 4, 2) & Mid(Txt7.Text, 7, 4)
            Txt7.MaxLength = 8
        End If
        If IsDate(Mid(Txt7.Text, 5, 4) & "," & Mid(Txt7.Text, 1, 2) & "," & Mid(Txt7.Text, 3, 2)) Then
            Eff_Dt = Trim(Txt7.Text)
            Txt7.ForeColor = System.Drawing.Color.Black
            Txt7.MaxLength = 10
            Txt7.Text = Mid(Txt7.Text, 1, 2) & "/" & Mid(Txt7.Text, 3, 2) & "/" & Mid(Txt7.Text, 5, 4)
        Else
            MsgBox("Lease Effective Date must be a valid Date! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt7.Text = ""
            Txt7.Focus()
        End If
    End Sub
    Private Sub Txt8_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt8.Enter
        Txt8.ForeColor = System.Drawing.Color.Blue
        Txt8.SelectionStart = 0
        Txt8.SelectionLength = Len(Txt8.Text)
    End Sub
    Private Sub Txt8_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt8.KeyDown
        If eventArgs.KeyCode = Keys.Up Then 'Up Arrow Pressed
            Txt7.Focus()
        ElseIf eventArgs.KeyCode = Keys.Down Then 'Down Arrow Pressed
            Txt17.Focus()
        End If
    End Sub
    Private Sub Txt8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt17.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        Tnt1A = If(Chk1.Checked, 1, 0)
    End Sub
    Private Sub Chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        Tnt2A = If(Chk2.Checked, 1, 0)
    End Sub
    Private Sub Chk3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk3.CheckedChanged
        Tnt3A = If(Chk3.Checked, 1, 0)
    End Sub
    Private Sub Chk4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk4.CheckedChanged
        Tnt4A = If(Chk4.Checked, 1, 0)
    End Sub
    Private Sub Chk5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk5.CheckedChanged
        Tnt5A = If(Chk5.Checked, 1, 0)
    End Sub
    Private Sub Chk6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk6.CheckedChanged
        Tnt6A = If(Chk6.Checked, 1, 0)
    End Sub
    Private Sub Chk7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk7.CheckedChanged
        Tnt7A = If(Chk7.Checked, 1, 0)
    End Sub
    Private Sub Chk8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk8.CheckedChanged
        Tnt8A = If(Chk8.Checked, 1, 0)
    End Sub
    Private Sub Chk9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk9.CheckedChanged
        Tnt9A = If(Chk9.Checked, 1, 0)
    End Sub
    Private Sub Chk10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk10.CheckedChanged
        Tnt10A = If(Chk10.Checked, 1, 0)
    End Sub
    ''' <summary>
    ''' Old_ID keeps the current project, so that Cancel in the selection can put it back.
    ''' </summary>
    Private Sub ProjectSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectSelectionToolStripMenuItem.Click
        Old_ID = Proj_ID
        miroren_projsel.ShowDialog()
    End Sub
    Private Sub NewTenantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTenantToolStripMenuItem.Click
        Clr_Tnt_Var()
        Fill_Tnt_Info()
    End Sub
    Private Sub SelectTenantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTenantToolStripMenuItem.Click
        miroren_tensel.ShowDialog()
    End Sub
    Private Sub FHATenantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FHATenantToolStripMenuItem.Click
        miroren_FHAtensel.ShowDialog()
    End Sub
    Private Sub SaveTenantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTenantToolStripMenuItem.Click
        Validate_Focused_Box()
        Save_Tnt_Info()
    End Sub
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Validate_Focused_Box()
        miroren_prt.ShowDialog()
    End Sub
    ''' <summary>
    ''' A menu click raises no Validating, and Mono does not implement ContainerControl.Validate,
    ''' so the Validating of the box that still has the focus is raised here, so that what the
    ''' user typed into it counts.
    ''' </summary>
    Private Sub Validate_Focused_Box()
        If Me.ActiveControl Is Nothing Then Exit Sub
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Me.ActiveControl, New Object() {New System.ComponentModel.CancelEventArgs()})
    End Sub
End Class
