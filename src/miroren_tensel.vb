' Fills a list with the current project's tenants read from the tenant database, then turns the
' chosen row back into a Tnt_ID. The form's Load runs Set_Screen. OK and double-click both go
' through Select_Tenant, which reads the ID from its fixed column, calls Load_Tnt and closes the
' form. Cancel only closes.
Imports System.Data.OleDb

''' <summary>
''' Lists the saved tenants of the current project (Proj_ID) one fixed-width row each: unit 1-12,
''' head tenant 13-43, lease dates 44-68 and the Tnt_ID from character 69. Choosing a row sets
''' Tnt_ID and lets Load_Tnt fill the main window.
''' </summary>
Public Class miroren_tensel

    Private Sub miroren_tensel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Set_Screen()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Set_Screen()
        ' Each field is joined to these 64 spaces and then cut to its width, so the ID always
        ' starts at character 69, whatever the length of the stored values.
        Dim BLK As String = Space(64)
        Dim Eff, Ends As String
        Try
            List1.Items.Clear()
            Dim A_Cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\RRHATXTNTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
            Dim A_Cm As New OleDbCommand("Select * From [Tnt_Info] Where Proj_ID = ? ", A_Cn)
            A_Cm.Parameters.AddWithValue("@Proj_ID", Proj_ID)
            A_Cn.Open()
            Dim A_Dr As OleDbDataReader = A_Cm.ExecuteReader(CommandBehavior.CloseConnection)
            Do While A_Dr.Read
                ' Lease dates are kept as eight digits, month, day and year: "03012026" and
                ' "02282027" become "03/01/2026 - 02/28/2027", which is 23 characters padded to
                ' 25.
                Eff = A_Dr("Lease_Eff").ToString
                Ends = A_Dr("Lease_End").ToString
                ' A unit longer than 12 characters or a head tenant longer than 31 is cut short
                ' here rather than pushing the ID out of its column.
                List1.Items.Add(Mid(A_Dr("Unit_No").ToString & BLK, 1, 12) & Mid(A_Dr("Tnt1").ToString & BLK, 1, 31) & _
                    Mid(Mid(Eff, 1, 2) & "/" & Mid(Eff, 3, 2) & "/" & Mid(Eff, 5, 4) & " - " & Mid(Ends, 1, 2) & "/" & Mid(Ends, 3, 2) & "/" & Mid(Ends, 5, 4) & BLK, 1, 25) & _
                    Mid(A_Dr("Tnt_ID").ToString & BLK, 1, 20))
            Loop
            A_Cn.Close()
        Catch ex As Exception
            ' On a failure the message is shown, and the list keeps the rows added before it.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        If List1.SelectedIndex < 0 Then
            MsgBox("Tenant has not been selected!", MsgBoxStyle.Information, " Tenant Selection ...")
        Else
            Select_Tenant()
        End If
    End Sub

    Private Sub List1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.DoubleClick
        ' With no row selected a double-click does nothing, while OK warns.
        If List1.SelectedIndex >= 0 Then Select_Tenant()
    End Sub

    Private Sub Select_Tenant()
        Me.Cursor = Cursors.WaitCursor
        ' Tnt_ID has to be set before Load_Tnt runs. Val reads the leading digits of the
        ' 20-character slice, so "12" followed by spaces gives 12.
        Tnt_ID = Val(Mid(List1.Text, 69, 20))
        Load_Tnt()
        Me.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

End Class
