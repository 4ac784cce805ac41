<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class miroren_projinfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_P_Nm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_P_Addr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_P_CSZ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_O_Nm As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_O_Rep As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Del_Day As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_NSF_Chg As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_Key_Chg As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_FHA As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Heat As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ele As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cook As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Wat As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Oth As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_Sew As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gar As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cab As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_Mast As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Txt_Oth_Desc As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Kitchen As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txt_Refrig As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Range As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hood As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt_Patio As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Txt_Bedroom As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Txt_Entry As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Txt_Wall As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt_Drapes As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Txt_Carpet As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txt_Door As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Txt_Bath As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_OK As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_P_Nm = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_P_Addr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_P_CSZ = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_O_Nm = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_O_Rep = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Del_Day = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_NSF_Chg = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_Key_Chg = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_FHA = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_Heat = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_Ele = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_Cook = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_Wat = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_Oth = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_Sew = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt_Gar = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_Cab = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_Mast = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt_Oth_Desc = New System.Windows.Forms.TextBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_Kitchen = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt_Refrig = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txt_Range = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_Hood = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_Patio = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_Bedroom = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Txt_Entry = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt_Wall = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_Drapes = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Txt_Carpet = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Txt_Door = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_Bath = New System.Windows.Forms.TextBox()
        Me.Cmd_OK = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Txt_P_Nm)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Txt_P_Addr)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Txt_P_CSZ)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Txt_O_Nm)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Txt_O_Rep)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Txt_Del_Day)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Txt_NSF_Chg)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Txt_Key_Chg)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Txt_FHA)
        Me.Frame1.Location = New System.Drawing.Point(8, 4)
        Me.Frame1.Size = New System.Drawing.Size(300, 330)
        Me.Frame1.TabIndex = 51
        Me.Frame1.Text = " Project "
        Me.Frame1.Name = "Frame1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Project Name"
        Me.Label1.Name = "Label1"
        '
        'Txt_P_Nm
        '
        Me.Txt_P_Nm.Location = New System.Drawing.Point(130, 20)
        Me.Txt_P_Nm.Size = New System.Drawing.Size(160, 20)
        Me.Txt_P_Nm.TabIndex = 0
        Me.Txt_P_Nm.Name = "Txt_P_Nm"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Address"
        Me.Label2.Name = "Label2"
        '
        'Txt_P_Addr
        '
        Me.Txt_P_Addr.Location = New System.Drawing.Point(130, 45)
        Me.Txt_P_Addr.Size = New System.Drawing.Size(160, 20)
        Me.Txt_P_Addr.TabIndex = 1
        Me.Txt_P_Addr.Name = "Txt_P_Addr"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 73)
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "City, ST Zip"
        Me.Label3.Name = "Label3"
        '
        'Txt_P_CSZ
        '
        Me.Txt_P_CSZ.Location = New System.Drawing.Point(130, 70)
        Me.Txt_P_CSZ.Size = New System.Drawing.Size(160, 20)
        Me.Txt_P_CSZ.TabIndex = 2
        Me.Txt_P_CSZ.Name = "Txt_P_CSZ"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 98)
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Owner"
        Me.Label4.Name = "Label4"
        '
        'Txt_O_Nm
        '
        Me.Txt_O_Nm.Location = New System.Drawing.Point(130, 95)
        Me.Txt_O_Nm.Size = New System.Drawing.Size(160, 20)
        Me.Txt_O_Nm.TabIndex = 3
        Me.Txt_O_Nm.Name = "Txt_O_Nm"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 123)
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Owner's Representative"
        Me.Label5.Name = "Label5"
        '
        'Txt_O_Rep
        '
        Me.Txt_O_Rep.Location = New System.Drawing.Point(130, 120)
        Me.Txt_O_Rep.Size = New System.Drawing.Size(160, 20)
        Me.Txt_O_Rep.TabIndex = 4
        Me.Txt_O_Rep.Name = "Txt_O_Rep"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 148)
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Delivery Day"
        Me.Label6.Name = "Label6"
        '
        'Txt_Del_Day
        '
        Me.Txt_Del_Day.Location = New System.Drawing.Point(130, 145)
        Me.Txt_Del_Day.Size = New System.Drawing.Size(160, 20)
        Me.Txt_Del_Day.TabIndex = 5
        Me.Txt_Del_Day.Name = "Txt_Del_Day"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 173)
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "NSF Charge"
        Me.Label7.Name = "Label7"
        '
        'Txt_NSF_Chg
        '
        Me.Txt_NSF_Chg.Location = New System.Drawing.Point(130, 170)
        Me.Txt_NSF_Chg.Size = New System.Drawing.Size(160, 20)
        Me.Txt_NSF_Chg.TabIndex = 6
        Me.Txt_NSF_Chg.Name = "Txt_NSF_Chg"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 198)
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "Key Charge"
        Me.Label8.Name = "Label8"
        '
        'Txt_Key_Chg
        '
        Me.Txt_Key_Chg.Location = New System.Drawing.Point(130, 195)
        Me.Txt_Key_Chg.Size = New System.Drawing.Size(160, 20)
        Me.Txt_Key_Chg.TabIndex = 7
        Me.Txt_Key_Chg.Name = "Txt_Key_Chg"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 223)
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "FHA Project File Name"
        Me.Label9.Name = "Label9"
        '
        'Txt_FHA
        '
        Me.Txt_FHA.Location = New System.Drawing.Point(130, 220)
        Me.Txt_FHA.Size = New System.Drawing.Size(160, 20)
        Me.Txt_FHA.TabIndex = 8
        Me.Txt_FHA.Name = "Txt_FHA"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.Txt_Heat)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Txt_Ele)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Txt_Cook)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.Txt_Wat)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.Txt_Oth)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.Txt_Sew)
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.Txt_Gar)
        Me.Frame2.Controls.Add(Me.Label17)
        Me.Frame2.Controls.Add(Me.Txt_Cab)
        Me.Frame2.Controls.Add(Me.Label18)
        Me.Frame2.Controls.Add(Me.Txt_Mast)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.Txt_Oth_Desc)
        Me.Frame2.Location = New System.Drawing.Point(316, 4)
        Me.Frame2.Size = New System.Drawing.Size(230, 330)
        Me.Frame2.TabIndex = 60
        Me.Frame2.Text = " Utilities "
        Me.Frame2.Name = "Frame2"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 23)
        Me.Label10.Size = New System.Drawing.Size(110, 16)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Heat"
        Me.Label10.Name = "Label10"
        '
        'Txt_Heat
        '
        Me.Txt_Heat.Location = New System.Drawing.Point(120, 20)
        Me.Txt_Heat.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Heat.TabIndex = 9
        Me.Txt_Heat.Name = "Txt_Heat"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Size = New System.Drawing.Size(110, 16)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Electric"
        Me.Label11.Name = "Label11"
        '
        'Txt_Ele
        '
        Me.Txt_Ele.Location = New System.Drawing.Point(120, 45)
        Me.Txt_Ele.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Ele.TabIndex = 10
        Me.Txt_Ele.Name = "Txt_Ele"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 73)
        Me.Label12.Size = New System.Drawing.Size(110, 16)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Cooking"
        Me.Label12.Name = "Label12"
        '
        'Txt_Cook
        '
        Me.Txt_Cook.Location = New System.Drawing.Point(120, 70)
        Me.Txt_Cook.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Cook.TabIndex = 11
        Me.Txt_Cook.Name = "Txt_Cook"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 98)
        Me.Label13.Size = New System.Drawing.Size(110, 16)
        Me.Label13.TabIndex = 73
        Me.Label13.Text = "Water"
        Me.Label13.Name = "Label13"
        '
        'Txt_Wat
        '
        Me.Txt_Wat.Location = New System.Drawing.Point(120, 95)
        Me.Txt_Wat.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Wat.TabIndex = 12
        Me.Txt_Wat.Name = "Txt_Wat"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 123)
        Me.Label14.Size = New System.Drawing.Size(110, 16)
        Me.Label14.TabIndex = 74
        Me.Label14.Text = "Other"
        Me.Label14.Name = "Label14"
        '
        'Txt_Oth
        '
        Me.Txt_Oth.Location = New System.Drawing.Point(120, 120)
        Me.Txt_Oth.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Oth.TabIndex = 13
        Me.Txt_Oth.Name = "Txt_Oth"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 148)
        Me.Label15.Size = New System.Drawing.Size(110, 16)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "Sewer"
        Me.Label15.Name = "Label15"
        '
        'Txt_Sew
        '
        Me.Txt_Sew.Location = New System.Drawing.Point(120, 145)
        Me.Txt_Sew.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Sew.TabIndex = 14
        Me.Txt_Sew.Name = "Txt_Sew"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 173)
        Me.Label16.Size = New System.Drawing.Size(110, 16)
        Me.Label16.TabIndex = 76
        Me.Label16.Text = "Garbage"
        Me.Label16.Name = "Label16"
        '
        'Txt_Gar
        '
        Me.Txt_Gar.Location = New System.Drawing.Point(120, 170)
        Me.Txt_Gar.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Gar.TabIndex = 15
        Me.Txt_Gar.Name = "Txt_Gar"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 198)
        Me.Label17.Size = New System.Drawing.Size(110, 16)
        Me.Label17.TabIndex = 77
        Me.Label17.Text = "Cable"
        Me.Label17.Name = "Label17"
        '
        'Txt_Cab
        '
        Me.Txt_Cab.Location = New System.Drawing.Point(120, 195)
        Me.Txt_Cab.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Cab.TabIndex = 16
        Me.Txt_Cab.Name = "Txt_Cab"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 223)
        Me.Label18.Size = New System.Drawing.Size(110, 16)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "Master Antenna"
        Me.Label18.Name = "Label18"
        '
        'Txt_Mast
        '
        Me.Txt_Mast.Location = New System.Drawing.Point(120, 220)
        Me.Txt_Mast.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Mast.TabIndex = 17
        Me.Txt_Mast.Name = "Txt_Mast"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 248)
        Me.Label19.Size = New System.Drawing.Size(110, 16)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "Other Description"
        Me.Label19.Name = "Label19"
        '
        'Txt_Oth_Desc
        '
        Me.Txt_Oth_Desc.Location = New System.Drawing.Point(120, 245)
        Me.Txt_Oth_Desc.Size = New System.Drawing.Size(100, 20)
        Me.Txt_Oth_Desc.TabIndex = 18
        Me.Txt_Oth_Desc.Name = "Txt_Oth_Desc"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.Txt_Kitchen)
        Me.Frame3.Controls.Add(Me.Label21)
        Me.Frame3.Controls.Add(Me.Txt_Refrig)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.Txt_Range)
        Me.Frame3.Controls.Add(Me.Label23)
        Me.Frame3.Controls.Add(Me.Txt_Hood)
        Me.Frame3.Controls.Add(Me.Label24)
        Me.Frame3.Controls.Add(Me.Txt_Patio)
        Me.Frame3.Controls.Add(Me.Label25)
        Me.Frame3.Controls.Add(Me.Txt_Bedroom)
        Me.Frame3.Controls.Add(Me.Label26)
        Me.Frame3.Controls.Add(Me.Txt_Entry)
        Me.Frame3.Controls.Add(Me.Label27)
        Me.Frame3.Controls.Add(Me.Txt_Wall)
        Me.Frame3.Controls.Add(Me.Label28)
        Me.Frame3.Controls.Add(Me.Txt_Drapes)
        Me.Frame3.Controls.Add(Me.Label29)
        Me.Frame3.Controls.Add(Me.Txt_Carpet)
        Me.Frame3.Controls.Add(Me.Label30)
        Me.Frame3.Controls.Add(Me.Txt_Door)
        Me.Frame3.Controls.Add(Me.Label31)
        Me.Frame3.Controls.Add(Me.Txt_Bath)
        Me.Frame3.Location = New System.Drawing.Point(554, 4)
        Me.Frame3.Size = New System.Drawing.Size(190, 330)
        Me.Frame3.TabIndex = 70
        Me.Frame3.Text = " Charges "
        Me.Frame3.Name = "Frame3"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 23)
        Me.Label20.Size = New System.Drawing.Size(90, 16)
        Me.Label20.TabIndex = 80
        Me.Label20.Text = "Kitchen"
        Me.Label20.Name = "Label20"
        '
        'Txt_Kitchen
        '
        Me.Txt_Kitchen.Location = New System.Drawing.Point(100, 20)
        Me.Txt_Kitchen.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Kitchen.TabIndex = 19
        Me.Txt_Kitchen.Name = "Txt_Kitchen"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 48)
        Me.Label21.Size = New System.Drawing.Size(90, 16)
        Me.Label21.TabIndex = 81
        Me.Label21.Text = "Refrigerator"
        Me.Label21.Name = "Label21"
        '
        'Txt_Refrig
        '
        Me.Txt_Refrig.Location = New System.Drawing.Point(100, 45)
        Me.Txt_Refrig.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Refrig.TabIndex = 20
        Me.Txt_Refrig.Name = "Txt_Refrig"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 73)
        Me.Label22.Size = New System.Drawing.Size(90, 16)
        Me.Label22.TabIndex = 82
        Me.Label22.Text = "Range"
        Me.Label22.Name = "Label22"
        '
        'Txt_Range
        '
        Me.Txt_Range.Location = New System.Drawing.Point(100, 70)
        Me.Txt_Range.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Range.TabIndex = 21
        Me.Txt_Range.Name = "Txt_Range"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 98)
        Me.Label23.Size = New System.Drawing.Size(90, 16)
        Me.Label23.TabIndex = 83
        Me.Label23.Text = "Hood"
        Me.Label23.Name = "Label23"
        '
        'Txt_Hood
        '
        Me.Txt_Hood.Location = New System.Drawing.Point(100, 95)
        Me.Txt_Hood.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Hood.TabIndex = 22
        Me.Txt_Hood.Name = "Txt_Hood"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 123)
        Me.Label24.Size = New System.Drawing.Size(90, 16)
        Me.Label24.TabIndex = 84
        Me.Label24.Text = "Patio"
        Me.Label24.Name = "Label24"
        '
        'Txt_Patio
        '
        Me.Txt_Patio.Location = New System.Drawing.Point(100, 120)
        Me.Txt_Patio.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Patio.TabIndex = 23
        Me.Txt_Patio.Name = "Txt_Patio"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 148)
        Me.Label25.Size = New System.Drawing.Size(90, 16)
        Me.Label25.TabIndex = 85
        Me.Label25.Text = "Bedroom"
        Me.Label25.Name = "Label25"
        '
        'Txt_Bedroom
        '
        Me.Txt_Bedroom.Location = New System.Drawing.Point(100, 145)
        Me.Txt_Bedroom.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Bedroom.TabIndex = 24
        Me.Txt_Bedroom.Name = "Txt_Bedroom"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 173)
        Me.Label26.Size = New System.Drawing.Size(90, 16)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "Entry"
        Me.Label26.Name = "Label26"
        '
        'Txt_Entry
        '
        Me.Txt_Entry.Location = New System.Drawing.Point(100, 170)
        Me.Txt_Entry.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Entry.TabIndex = 25
        Me.Txt_Entry.Name = "Txt_Entry"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 198)
        Me.Label27.Size = New System.Drawing.Size(90, 16)
        Me.Label27.TabIndex = 87
        Me.Label27.Text = "Wall"
        Me.Label27.Name = "Label27"
        '
        'Txt_Wall
        '
        Me.Txt_Wall.Location = New System.Drawing.Point(100, 195)
        Me.Txt_Wall.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Wall.TabIndex = 26
        Me.Txt_Wall.Name = "Txt_Wall"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 223)
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 88
        Me.Label28.Text = "Drapes"
        Me.Label28.Name = "Label28"
        '
        'Txt_Drapes
        '
        Me.Txt_Drapes.Location = New System.Drawing.Point(100, 220)
        Me.Txt_Drapes.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Drapes.TabIndex = 27
        Me.Txt_Drapes.Name = "Txt_Drapes"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 248)
        Me.Label29.Size = New System.Drawing.Size(90, 16)
        Me.Label29.TabIndex = 89
        Me.Label29.Text = "Carpet"
        Me.Label29.Name = "Label29"
        '
        'Txt_Carpet
        '
        Me.Txt_Carpet.Location = New System.Drawing.Point(100, 245)
        Me.Txt_Carpet.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Carpet.TabIndex = 28
        Me.Txt_Carpet.Name = "Txt_Carpet"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 273)
        Me.Label30.Size = New System.Drawing.Size(90, 16)
        Me.Label30.TabIndex = 90
        Me.Label30.Text = "Door"
        Me.Label30.Name = "Label30"
        '
        'Txt_Door
        '
        Me.Txt_Door.Location = New System.Drawing.Point(100, 270)
        Me.Txt_Door.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Door.TabIndex = 29
        Me.Txt_Door.Name = "Txt_Door"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 298)
        Me.Label31.Size = New System.Drawing.Size(90, 16)
        Me.Label31.TabIndex = 91
        Me.Label31.Text = "Bath"
        Me.Label31.Name = "Label31"
        '
        'Txt_Bath
        '
        Me.Txt_Bath.Location = New System.Drawing.Point(100, 295)
        Me.Txt_Bath.Size = New System.Drawing.Size(80, 20)
        Me.Txt_Bath.TabIndex = 30
        Me.Txt_Bath.Name = "Txt_Bath"
        '
        'Cmd_OK
        '
        Me.Cmd_OK.Location = New System.Drawing.Point(590, 342)
        Me.Cmd_OK.Size = New System.Drawing.Size(72, 23)
        Me.Cmd_OK.TabIndex = 31
        Me.Cmd_OK.Text = "&OK"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        Me.Cmd_OK.Name = "Cmd_OK"
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Location = New System.Drawing.Point(668, 342)
        Me.Cmd_Cancel.Size = New System.Drawing.Size(72, 23)
        Me.Cmd_Cancel.TabIndex = 32
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        '
        'miroren_projinfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 413)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "miroren_projinfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Project Information ..."
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
