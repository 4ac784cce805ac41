' Load copies the shared project values into the boxes. OK first checks every amount box, then
' finds the Proj row whose key equals Proj_ID, writes all fields into it and sends the change back
' through a data adapter. It then calls Load_Project_info so the shared values are read again from
' what was stored. A failed save leaves the form open and the shared values as they were.
Imports System.Data.OleDb

''' <summary>
''' Shows the project that Load_Project_info has just put into the shared values and lets the user
''' change it. OK writes the Proj row with ID = Proj_ID and loads it again, so the shared values
''' and the main window show what was saved; Cancel changes nothing.
''' </summary>
Friend Class miroren_projinfo

    Private Sub miroren_projinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_P_Nm.Text = Proj_Name
        Txt_P_Addr.Text = P_Addr
        Txt_P_CSZ.Text = P_CSZ
        Txt_O_Nm.Text = Own_Name
        Txt_O_Rep.Text = Own_Rep
        Txt_Del_Day.Text = Del_Day
        Txt_NSF_Chg.Text = NSF_Chg
        Txt_Key_Chg.Text = Key_Chg
        Txt_FHA.Text = FHA
        Txt_Heat.Text = U_Heat
        Txt_Ele.Text = U_Ele
        Txt_Cook.Text = U_Cook
        Txt_Wat.Text = U_Wat
        Txt_Oth.Text = U_Oth
        Txt_Sew.Text = U_Sew
        Txt_Gar.Text = U_Gar
        Txt_Cab.Text = U_Cab
        Txt_Mast.Text = U_Mast
        Txt_Oth_Desc.Text = U_OthDesc
        Txt_Kitchen.Text = CC_Kitchen
        Txt_Refrig.Text = CC_Refrig
        Txt_Range.Text = CC_Range
        Txt_Hood.Text = CC_Hood
        Txt_Patio.Text = CC_Patio
        Txt_Bedroom.Text = CC_Bedroom
        Txt_Entry.Text = CC_Entry
        Txt_Wall.Text = CC_Wall
        Txt_Drapes.Text = CC_Drapes
        Txt_Carpet.Text = CC_Carpet
        Txt_Door.Text = CC_Door
        Txt_Bath.Text = CC_Bath
    End Sub

    ''' <summary>
    ''' Amounts are checked as the main window checks its own: a blank box counts as 0 and text
    ''' that is not numeric gives the message, empties the box and saves nothing.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_OK.Click
        ' Boxes are checked in this order, and the first bad one stops the loop. Boxes after it
        ' are not looked at, and nothing has been written yet, so a rejected entry never leaves a
        ' half-saved row.
        For Each Box As TextBox In New TextBox() {Txt_NSF_Chg, Txt_Key_Chg, Txt_Heat, Txt_Ele, Txt_Cook, Txt_Wat, Txt_Oth, Txt_Sew, Txt_Gar, Txt_Cab, Txt_Mast, _
                Txt_Kitchen, Txt_Refrig, Txt_Range, Txt_Hood, Txt_Patio, Txt_Bedroom, Txt_Entry, Txt_Wall, Txt_Drapes, Txt_Carpet, Txt_Door, Txt_Bath}
            ' Setting "0" here makes a blank box pass IsNumeric. It also means the value saved for
            ' it below is zero.
            If Trim(Box.Text) = "" Then Box.Text = "0"
            If Not IsNumeric(Box.Text) Then
                MsgBox("Entry must be numeric! ", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, " Entry Validation ...")
                Box.Text = ""
                Box.Focus()
                Exit Sub
            End If
        Next
        Try
            Using A_Cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "\PROJECTINFO.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
                Dim A_Da As New OleDbDataAdapter
                A_Da.SelectCommand = New OleDbCommand("Select * From Proj", A_Cn)
                ' The command builder creates the UPDATE command that A_Da.Update needs. It works
                ' from the Select command, so that query must keep returning the table's key
                ' column.
                Dim A_Cb As New OleDbCommandBuilder(A_Da)
                A_Cn.Open()
                Dim A_Ds As New DataSet
                ' FillSchema brings in the table's primary key. Rows.Find needs that key and fails
                ' without one, so it must run before Fill and Find.
                A_Da.FillSchema(A_Ds, SchemaType.Source, "Proj")
                A_Da.Fill(A_Ds, "Proj")
                Dim A_Dtw As DataRow = A_Ds.Tables("Proj").Rows.Find(Proj_ID)
                A_Dtw.BeginEdit()
                A_Dtw("P_Nm") = Txt_P_Nm.Text.Trim
                A_Dtw("P_Addr") = Txt_P_Addr.Text.Trim
                A_Dtw("P_CSZ") = Txt_P_CSZ.Text.Trim
                A_Dtw("O_Nm") = Txt_O_Nm.Text.Trim
                A_Dtw("O_Rep") = Txt_O_Rep.Text.Trim
                A_Dtw("Del_Day") = Txt_Del_Day.Text.Trim
                ' Charges keep their decimals through Val. For example, "12.50" is stored as 12.5.
                A_Dtw("NSF_Chg") = Val(Txt_NSF_Chg.Text)
                A_Dtw("Key_Chg") = Val(Txt_Key_Chg.Text)
                A_Dtw("FHA") = Txt_FHA.Text.Trim
                ' The utility codes are stored as whole numbers. CInt rounds halves to the even
                ' number, so "2.5" is stored as 2 and "3.5" as 4.
                A_Dtw("Heat") = CInt(Val(Txt_Heat.Text))
                A_Dtw("Ele") = CInt(Val(Txt_Ele.Text))
                A_Dtw("Cook") = CInt(Val(Txt_Cook.Text))
                A_Dtw("Wat") = CInt(Val(Txt_Wat.Text))
                A_Dtw("Oth") = CInt(Val(Txt_Oth.Text))
                A_Dtw("Sew") = CInt(Val(Txt_Sew.Text))
                A_Dtw("Gar") = CInt(Val(Txt_Gar.Text))
                A_Dtw("Cab") = CInt(Val(Txt_Cab.Text))
                A_Dtw("Mast") = CInt(Val(Txt_Mast.Text))
                A_Dtw("Oth_Desc") = Txt_Oth_Desc.Text.Trim
                A_Dtw("Kitchen") = Val(Txt_Kitchen.Text)
                A_Dtw("Refrig") = Val(Txt_Refrig.Text)
                A_Dtw("Range") = Val(Txt_Range.Text)
                A_Dtw("Hood") = Val(Txt_Hood.Text)
                A_Dtw("Patio") = Val(Txt_Patio.Text)
                A_Dtw("Bedroom") = Val(Txt_Bedroom.Text)
                A_Dtw("Entry") = Val(Txt_Entry.Text)
                A_Dtw("Wall") = Val(Txt_Wall.Text)
                A_Dtw("Drapes") = Val(Txt_Drapes.Text)
                A_Dtw("Carpet") = Val(Txt_Carpet.Text)
                A_Dtw("Door") = Val(Txt_Door.Text)
                A_Dtw("Bath") = Val(Txt_Bath.Text)
                A_Dtw.EndEdit()
                ' Update sends only the rows changed since Fill. Here that is the one edited row,
                ' written through the builder's UPDATE.
                A_Da.Update(A_Ds.Tables("Proj"))
                A_Cn.Close()
            End Using
        Catch ex As Exception
            ' The exception message is shown and the form stays open. Load_Project_info is
            ' skipped, so the shared values still hold the earlier project data.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Reloading after the save puts the stored values, not the raw box text, into the shared
        ' variables that the other windows read.
        Load_Project_info()
        Me.Close()
    End Sub

    Private Sub Cmd_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Cancel.Click
        Me.Close()
    End Sub

End Class
