Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class miroren_lease
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt28 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Accepts the lease end date as eight digits in month, day, year order. If the text is longer
    ''' than eight characters, it reads it as a separated form with the month at characters 1–2, the
    ''' day at 4–5 and the year at 7–10. That longer form is first reduced to the eight digits, so
    ''' mm/dd/yyyy becomes mmddyyyy. Only then is the date checked. So a box that already shows the
    ''' slashed result of an earlier pass is accepted again when focus leaves it.
    ''' </summary>
    Private Sub Txt8_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt8.Validating
        Dim Temp_Date As String

        ' A blank or all-space entry means no date. The box is emptied and the handler returns
        ' before End_Dt is touched, so End_Dt keeps any earlier value.
        If Trim(Txt8.Text) = "" Then
            Txt8.Text = ""
            Exit Sub
        End If

        ' Any text longer than eight characters is assumed to have separators at characters 3 and
        ' 6, which are dropped. MaxLength is narrowed to 8 to match the collapsed digits.
        If VB.Len(Txt8.Text) > 8 Then
            Txt8.Text = VB.Mid(Txt8.Text, 1, 2) & VB.Mid(Txt8.Text, 4, 2) & VB.Mid(Txt8.Text, 7, 4)
            Txt8.MaxLength = 8
        End If

        ' Rebuilds the eight digits as year, month, day joined by commas. It takes characters 5–8,
        ' then 1–2, then 3–4, so mmddyyyy becomes yyyy,mm,dd for IsDate. Text of any other shape
        ' is still handed to IsDate, and IsDate alone decides.
        Temp_Date = VB.Mid(Txt8.Text, 5, 4) & "," & VB.Mid(Txt8.Text, 1, 2) & "," & VB.Mid(Txt8.Text, 3, 2)
        If IsDate(Temp_Date) Then
            ' End_Dt stores the eight digits without slashes, not the displayed text. MaxLength is
            ' raised to 10 before the two slashes are added, so the slashed text can still be
            ' edited at full length.
            End_Dt = Trim(Txt8.Text)
            Txt8.ForeColor = System.Drawing.Color.Black
            Txt8.MaxLength = 10
            Txt8.Text = VB.Mid(Txt8.Text, 1, 2) & "/" & VB.Mid(Txt8.Text, 3, 2) & "/" & VB.Mid(Txt8.Text, 5, 4)
        Else
            ' An invalid date is rejected with a message, the box is cleared and focus is sent
            ' back to it. End_Dt is not assigned on this path.
            MsgBox("Lease Ending Date must be a valid Date! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt8.Text = ""
            Txt8.Focus()
            GoTo EventExitSub
        End If
EventExitSub:
    End Sub

    Private Sub Txt9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt9.TextChanged
    End Sub
    ''' <summary>
    ''' Blue marks the box being edited, and Validating resets it to black. Selecting the whole text
    ''' means the first keystroke replaces the old value.
    ''' </summary>
    Private Sub Txt9_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt9.Enter
        With Txt9
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt9.Text)
        End With

    End Sub
    ''' <summary>
    ''' Up returns focus to Txt6 and Down moves it to Txt10. Any other key reaches the text box
    ''' normally.
    ''' </summary>
    Private Sub Txt9_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt9.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt6.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt10.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The Enter key arrives as character 13. It moves focus to Txt10, just like Down in KeyDown.
    ''' Setting the character to 0 and marking it Handled stops the carriage return from reaching
    ''' the text box.
    ''' </summary>
    Private Sub Txt9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt9.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt10.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the trimmed text into the shared Tnt1 each time the box loses focus. There is no
    ''' format check here, so empty or any other text is stored as it is.
    ''' </summary>
    Private Sub Txt9_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt9.Validating
        Tnt1 = Trim(Txt9.Text)

        With Txt9
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt10.TextChanged
    End Sub
    ''' <summary>
    ''' Same blue highlight and select-all as Txt9. Editing starts with the whole old value
    ''' selected.
    ''' </summary>
    Private Sub Txt10_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt10.Enter
        With Txt10
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt10.Text)
        End With

    End Sub
    ''' <summary>
    ''' Txt10 sits between Txt9 (Up) and Txt11 (Down) in the text chain.
    ''' </summary>
    Private Sub Txt10_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt10.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt9.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt11.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter is consumed and moves focus to Txt11, matching the Down arrow.
    ''' </summary>
    Private Sub Txt10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt10.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt11.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tnt2 gets the text without leading or trailing spaces. Those spaces stay in the box itself,
    ''' because only the stored copy is trimmed.
    ''' </summary>
    Private Sub Txt10_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt10.Validating
        Tnt2 = Trim(Txt10.Text)

        With Txt10
            .ForeColor = System.Drawing.Color.Black
        End With
    End Sub


    Private Sub Txt11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt11.TextChanged
    End Sub
    ''' <summary>
    ''' Select-all on entry means typing replaces the saved value rather than adding to it.
    ''' </summary>
    Private Sub Txt11_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt11.Enter
        With Txt11
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt11.Text)
        End With

    End Sub
    ''' <summary>
    ''' Up goes back to Txt10 and Down goes on to Txt11's successor, Txt12.
    ''' </summary>
    Private Sub Txt11_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt11.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt10.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt12.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Txt12. Setting the character to 0 together with Handled keeps the carriage
    ''' return out of the text.
    ''' </summary>
    Private Sub Txt11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt11.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt12.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tnt3 receives the trimmed text. An empty box stores an empty string rather than keeping the
    ''' earlier value.
    ''' </summary>
    Private Sub Txt11_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt11.Validating
        Tnt3 = Trim(Txt11.Text)

        With Txt11
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt12.TextChanged
    End Sub
    ''' <summary>
    ''' Blue text and a full selection mark Txt12 as the box being edited.
    ''' </summary>
    Private Sub Txt12_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt12.Enter
        With Txt12
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt12.Text)
        End With

    End Sub
    ''' <summary>
    ''' Txt12 links to Txt11 above and Txt13 below.
    ''' </summary>
    Private Sub Txt12_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt12.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt11.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt13.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Txt13 and is swallowed, so no character is added.
    ''' </summary>
    Private Sub Txt12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt12.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt13.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the trimmed text into Tnt4 and restores black text. This runs on every focus loss, so
    ''' the last edit is always the one stored.
    ''' </summary>
    Private Sub Txt12_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt12.Validating
        Tnt4 = Trim(Txt12.Text)

        With Txt12
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt13.TextChanged
    End Sub
    ''' <summary>
    ''' Same entry highlight as the other text boxes.
    ''' </summary>
    Private Sub Txt13_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt13.Enter
        With Txt13
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt13.Text)
        End With

    End Sub
    ''' <summary>
    ''' Up returns to Txt12 and Down moves to Txt14.
    ''' </summary>
    Private Sub Txt13_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt13.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt12.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt14.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt14. The zeroed, handled character never reaches the box.
    ''' </summary>
    Private Sub Txt13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt13.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt14.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tnt5 receives the trimmed text with no further checks.
    ''' </summary>
    Private Sub Txt13_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt13.Validating
        Tnt5 = Trim(Txt13.Text)

        With Txt13
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt14.TextChanged
    End Sub
    ''' <summary>
    ''' Highlights Txt14 and selects its text so it can be overwritten.
    ''' </summary>
    Private Sub Txt14_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt14.Enter
        With Txt14
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt14.Text)
        End With

    End Sub
    ''' <summary>
    ''' Txt14 links to Txt13 above and Txt15 below.
    ''' </summary>
    Private Sub Txt14_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt14.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt13.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt15.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Txt15 and is consumed.
    ''' </summary>
    Private Sub Txt14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt14.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt15.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the trimmed text into Tnt6. Whatever text is present is accepted.
    ''' </summary>
    Private Sub Txt14_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt14.Validating
        Tnt6 = Trim(Txt14.Text)

        With Txt14
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt15.TextChanged
    End Sub
    ''' <summary>
    ''' Blue text and a full selection on entry, as with its neighbours.
    ''' </summary>
    Private Sub Txt15_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt15.Enter
        With Txt15
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt15.Text)
        End With

    End Sub
    ''' <summary>
    ''' Up goes to Txt14 and Down goes to Txt16.
    ''' </summary>
    Private Sub Txt15_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt15.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt14.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt16.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt16 without adding a character to the box.
    ''' </summary>
    Private Sub Txt15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt15.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt16.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tnt7 receives the trimmed text, and the colour returns to black.
    ''' </summary>
    Private Sub Txt15_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt15.Validating
        Tnt7 = Trim(Txt15.Text)

        With Txt15
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt16.TextChanged
    End Sub
    ''' <summary>
    ''' Highlights the last box in the text chain on entry.
    ''' </summary>
    Private Sub Txt16_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt16.Enter
        With Txt16
            .ForeColor = System.Drawing.Color.Blue
            .SelectionStart = 0
            .SelectionLength = VB.Len(Txt16.Text)
        End With

    End Sub
    ''' <summary>
    ''' Txt16 ends the text chain. Down leaves it for Txt28, and Up returns to Txt15.
    ''' </summary>
    Private Sub Txt16_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt16.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt15.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt28.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter also moves to Txt28, so the Enter key and Down give the same order through the form.
    ''' </summary>
    Private Sub Txt16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt16.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt28.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tnt8 receives the trimmed text. This is the last text box whose value this handler set
    ''' saves.
    ''' </summary>
    Private Sub Txt16_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt16.Validating
        Tnt8 = Trim(Txt16.Text)

        With Txt16
            .ForeColor = System.Drawing.Color.Black


        End With
    End Sub

    Private Sub Txt17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt17.TextChanged
    End Sub
    ''' <summary>
    ''' Rewrites the text into its editing form. Val reads the number once the grouping commas are
    ''' dropped, and the "########0" pattern prints it with no grouping or decimals, so "1,500"
    ''' becomes "1500", 12.6 becomes "13" and an empty box becomes "0". MaxLength 9 limits typing to
    ''' nine characters.
    ''' </summary>
    Private Sub Txt17_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt17.Enter
        Txt17.Text = VB.Format(VB.Val(VB.Replace(Txt17.Text, ",", "")), "########0")
        Txt17.MaxLength = 9
        Txt17.ForeColor = System.Drawing.Color.Blue
        Txt17.SelectionStart = 0
        Txt17.SelectionLength = VB.Len(Txt17.Text)
    End Sub
    ''' <summary>
    ''' Up from the first money box goes back to the date box Txt8, and Down goes to Txt18.
    ''' </summary>
    Private Sub Txt17_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt17.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt8.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt18.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Txt18 and is swallowed like in the other boxes.
    ''' </summary>
    Private Sub Txt17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt17.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt18.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the amount into GMC. A blank box is first set to "0", so clearing the box stores zero
    ''' instead of failing the numeric check. For example, 1500 is stored as 1500 and redisplayed as
    ''' "1,500". MaxLength becomes 11 because 999,999,999, the largest nine-digit value once
    ''' grouped, has eleven characters.
    ''' </summary>
    Private Sub Txt17_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt17.Validating
        If Trim(Txt17.Text) = "" Then
            Txt17.Text = "0"
        End If
        If IsNumeric(Txt17.Text) Then
            GMC = VB.Val(VB.Replace(Txt17.Text, ",", ""))

            Txt17.MaxLength = 11
            Txt17.Text = VB.Format(VB.Val(VB.Replace(Txt17.Text, ",", "")), "###,###,##0")
            Txt17.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' A non-numeric entry is rejected with a message, the box is emptied and focus is
            ' pulled back. GMC is not assigned on this path.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt17.Text = ""
            Txt17.Focus()
            GoTo EventExitSub
        End If
EventExitSub:
    End Sub

    Private Sub Txt18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt18.TextChanged
    End Sub
    ''' <summary>
    ''' Same editing form as Txt17. Because the last place in "########0" is a required digit, a
    ''' stored zero still shows as "0" rather than an empty box.
    ''' </summary>
    Private Sub Txt18_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt18.Enter
        Txt18.Text = VB.Format(VB.Val(VB.Replace(Txt18.Text, ",", "")), "########0")
        Txt18.MaxLength = 9
        Txt18.ForeColor = System.Drawing.Color.Blue
        Txt18.SelectionStart = 0
        Txt18.SelectionLength = VB.Len(Txt18.Text)
    End Sub
    ''' <summary>
    ''' Txt18 links to Txt17 above and Txt19 below.
    ''' </summary>
    Private Sub Txt18_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt18.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt17.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt19.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt19. Zeroing the character with Handled stops it from being typed.
    ''' </summary>
    Private Sub Txt18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt18.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt19.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Tnt_Rnt. A blank box becomes 0. An entry of 12500 is stored as 12500
    ''' and shown as "12,500".
    ''' </summary>
    Private Sub Txt18_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt18.Validating
        If Trim(Txt18.Text) = "" Then
            Txt18.Text = "0"
        End If
        If IsNumeric(Txt18.Text) Then
            Tnt_Rnt = VB.Val(VB.Replace(Txt18.Text, ",", ""))

            Txt18.MaxLength = 11
            Txt18.Text = VB.Format(VB.Val(VB.Replace(Txt18.Text, ",", "")), "###,###,##0")
            Txt18.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' When the text is not numeric, Tnt_Rnt is left as it was, the box is cleared and
            ' focus returns to it.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt18.Text = ""
            Txt18.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt19.TextChanged
    End Sub
    ''' <summary>
    ''' Puts Txt19 into editing form. For example, 850 shows as "850" and 1234.4 shows as "1234",
    ''' because the pattern prints no decimals.
    ''' </summary>
    Private Sub Txt19_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt19.Enter
        Txt19.Text = VB.Format(VB.Val(VB.Replace(Txt19.Text, ",", "")), "########0")
        Txt19.MaxLength = 9
        Txt19.ForeColor = System.Drawing.Color.Blue
        Txt19.SelectionStart = 0
        Txt19.SelectionLength = VB.Len(Txt19.Text)
    End Sub
    ''' <summary>
    ''' Up goes to Txt18 and Down goes to Txt20.
    ''' </summary>
    Private Sub Txt19_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt19.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt18.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt20.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter advances to Txt20 and does not reach the text.
    ''' </summary>
    Private Sub Txt19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt19.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt20.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Utl_Ref. Only the display is reformatted, so an entry of 1234.4 is
    ''' passed to Utl_Ref from Val as 1234.4 while the box shows "1,234".
    ''' </summary>
    Private Sub Txt19_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt19.Validating
        If Trim(Txt19.Text) = "" Then
            Txt19.Text = "0"
        End If
        If IsNumeric(Txt19.Text) Then
            Utl_Ref = VB.Val(VB.Replace(Txt19.Text, ",", ""))

            Txt19.MaxLength = 11
            Txt19.Text = VB.Format(VB.Val(VB.Replace(Txt19.Text, ",", "")), "###,###,##0")
            Txt19.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' Non-numeric text shows the warning, clears the box and returns focus. Utl_Ref is
            ' untouched on this path.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt19.Text = ""
            Txt19.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt20.TextChanged
    End Sub
    ''' <summary>
    ''' Same editing form and nine-character typing limit as the other money boxes.
    ''' </summary>
    Private Sub Txt20_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt20.Enter
        Txt20.Text = VB.Format(VB.Val(VB.Replace(Txt20.Text, ",", "")), "########0")
        Txt20.MaxLength = 9
        Txt20.ForeColor = System.Drawing.Color.Blue
        Txt20.SelectionStart = 0
        Txt20.SelectionLength = VB.Len(Txt20.Text)
    End Sub
    ''' <summary>
    ''' Txt20 links to Txt19 above and Txt21 below.
    ''' </summary>
    Private Sub Txt20_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt20.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt19.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt21.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to Txt21 and is consumed.
    ''' </summary>
    Private Sub Txt20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt20.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt21.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Sec_Dep. A blank box becomes 0, and 3000 is shown as "3,000".
    ''' </summary>
    Private Sub Txt20_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt20.Validating
        If Trim(Txt20.Text) = "" Then
            Txt20.Text = "0"
        End If
        If IsNumeric(Txt20.Text) Then
            Sec_Dep = VB.Val(VB.Replace(Txt20.Text, ",", ""))

            Txt20.MaxLength = 11
            Txt20.Text = VB.Format(VB.Val(VB.Replace(Txt20.Text, ",", "")), "###,###,##0")
            Txt20.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' Rejects non-numeric text without changing Sec_Dep, then clears the box and refocuses
            ' it.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt20.Text = ""
            Txt20.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt21.TextChanged
    End Sub
    ''' <summary>
    ''' Rewrites Txt21 to bare digits and selects them for overwriting.
    ''' </summary>
    Private Sub Txt21_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt21.Enter
        Txt21.Text = VB.Format(VB.Val(VB.Replace(Txt21.Text, ",", "")), "########0")
        Txt21.MaxLength = 9
        Txt21.ForeColor = System.Drawing.Color.Blue
        Txt21.SelectionStart = 0
        Txt21.SelectionLength = VB.Len(Txt21.Text)
    End Sub
    ''' <summary>
    ''' Up goes to Txt20 and Down goes to Txt22.
    ''' </summary>
    Private Sub Txt21_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt21.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt20.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt22.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter advances to Txt22 and adds no character to the box.
    ''' </summary>
    Private Sub Txt21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt21.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt22.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Bas. As with every money box, a blank entry becomes "0" before the
    ''' numeric test, so it always passes.
    ''' </summary>
    Private Sub Txt21_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt21.Validating
        If Trim(Txt21.Text) = "" Then
            Txt21.Text = "0"
        End If
        If IsNumeric(Txt21.Text) Then
            Bas = VB.Val(VB.Replace(Txt21.Text, ",", ""))

            Txt21.MaxLength = 11
            Txt21.Text = VB.Format(VB.Val(VB.Replace(Txt21.Text, ",", "")), "###,###,##0")
            Txt21.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' A failed numeric check leaves Bas unchanged and sends focus back with an empty box.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt21.Text = ""
            Txt21.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt22.TextChanged
    End Sub
    ''' <summary>
    ''' Puts Txt22 into editing form. Val reads the displayed text without its grouping commas, and
    ''' the value is reprinted without grouping.
    ''' </summary>
    Private Sub Txt22_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt22.Enter
        Txt22.Text = VB.Format(VB.Val(VB.Replace(Txt22.Text, ",", "")), "########0")
        Txt22.MaxLength = 9
        Txt22.ForeColor = System.Drawing.Color.Blue
        Txt22.SelectionStart = 0
        Txt22.SelectionLength = VB.Len(Txt22.Text)
    End Sub
    ''' <summary>
    ''' Txt22 links to Txt21 above and Txt23 below.
    ''' </summary>
    Private Sub Txt22_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt22.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt21.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt23.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt23 and is swallowed.
    ''' </summary>
    Private Sub Txt22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt22.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt23.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Mkt. For example, 45000 is stored as 45000 and displayed as "45,000",
    ''' which fits within the 11-character limit.
    ''' </summary>
    Private Sub Txt22_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt22.Validating
        If Trim(Txt22.Text) = "" Then
            Txt22.Text = "0"
        End If
        If IsNumeric(Txt22.Text) Then
            Mkt = VB.Val(VB.Replace(Txt22.Text, ",", ""))

            Txt22.MaxLength = 11
            Txt22.Text = VB.Format(VB.Val(VB.Replace(Txt22.Text, ",", "")), "###,###,##0")
            Txt22.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' Non-numeric input is refused, Mkt keeps its value, and the cleared box takes focus
            ' again.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt22.Text = ""
            Txt22.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt23.TextChanged
    End Sub
    ''' <summary>
    ''' Same editing form for Txt23, with typing capped at nine characters.
    ''' </summary>
    Private Sub Txt23_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt23.Enter
        Txt23.Text = VB.Format(VB.Val(VB.Replace(Txt23.Text, ",", "")), "########0")
        Txt23.MaxLength = 9
        Txt23.ForeColor = System.Drawing.Color.Blue
        Txt23.SelectionStart = 0
        Txt23.SelectionLength = VB.Len(Txt23.Text)
    End Sub
    ''' <summary>
    ''' Up goes to Txt22 and Down goes to Txt24.
    ''' </summary>
    Private Sub Txt23_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt23.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt22.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt24.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter advances to Txt24 without inserting a character.
    ''' </summary>
    Private Sub Txt23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt23.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt24.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the value into Con and shows it grouped in black. A blank box stores 0.
    ''' </summary>
    Private Sub Txt23_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt23.Validating
        If Trim(Txt23.Text) = "" Then
            Txt23.Text = "0"
        End If
        If IsNumeric(Txt23.Text) Then
            Con = VB.Val(VB.Replace(Txt23.Text, ",", ""))

            Txt23.MaxLength = 11
            Txt23.Text = VB.Format(VB.Val(VB.Replace(Txt23.Text, ",", "")), "###,###,##0")
            Txt23.ForeColor = System.Drawing.Color.Black
            GoTo EventExitSub
        Else
            ' On non-numeric text, Con is not assigned, the message appears and focus returns to
            ' the emptied box.
            MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
            Txt23.Text = ""
            Txt23.Focus()
            GoTo EventExitSub
        End If
EventExitSub:

    End Sub

    Private Sub Txt24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt24.TextChanged
    End Sub
    ''' <summary>
    ''' Txt24 gets the same bare-digit editing form and select-all as the earlier money boxes.
    ''' </summary>
    Private Sub Txt24_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt24.Enter
        Txt24.Text = VB.Format(VB.Val(VB.Replace(Txt24.Text, ",", "")), "########0")
        Txt24.MaxLength = 9
        Txt24.ForeColor = System.Drawing.Color.Blue
        Txt24.SelectionStart = 0
        Txt24.SelectionLength = VB.Len(Txt24.Text)
    End Sub
    ''' <summary>
    ''' Up returns to Txt23 and Down moves to Txt25, the last box in the money chain.
    ''' </summary>
    Private Sub Txt24_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Txt24.KeyDown
        If eventArgs.KeyCode = Keys.Up Then
            Txt23.Focus()
            Exit Sub
        End If
        If eventArgs.KeyCode = Keys.Down Then
            Txt25.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter also moves to Txt25, keeping the Enter key's order the same as the Down arrow's.
    ''' </summary>
    Private Sub Txt24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt24.KeyPress
        Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Return Then
            Txt25.Focus()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = VB.Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
