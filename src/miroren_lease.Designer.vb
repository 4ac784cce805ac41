<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class miroren_lease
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

    Public WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Public WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ProjectSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TenantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents NewTenantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SelectTenantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents FHATenantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SaveTenantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents QuickSupportModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Lbl1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Txt5 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Txt6 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Txt9 As System.Windows.Forms.TextBox
    Public WithEvents Chk1 As System.Windows.Forms.CheckBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Txt10 As System.Windows.Forms.TextBox
    Public WithEvents Chk2 As System.Windows.Forms.CheckBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Txt11 As System.Windows.Forms.TextBox
    Public WithEvents Chk3 As System.Windows.Forms.CheckBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Txt12 As System.Windows.Forms.TextBox
    Public WithEvents Chk4 As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Txt13 As System.Windows.Forms.TextBox
    Public WithEvents Chk5 As System.Windows.Forms.CheckBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Txt14 As System.Windows.Forms.TextBox
    Public WithEvents Chk6 As System.Windows.Forms.CheckBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Txt15 As System.Windows.Forms.TextBox
    Public WithEvents Chk7 As System.Windows.Forms.CheckBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Txt16 As System.Windows.Forms.TextBox
    Public WithEvents Chk8 As System.Windows.Forms.CheckBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Chk9 As System.Windows.Forms.CheckBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Chk10 As System.Windows.Forms.CheckBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Txt7 As System.Windows.Forms.TextBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Txt8 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Txt17 As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Txt18 As System.Windows.Forms.TextBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Txt19 As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Txt20 As System.Windows.Forms.TextBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Txt21 As System.Windows.Forms.TextBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Txt22 As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Txt23 As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Txt24 As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Txt25 As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Txt26 As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Txt27 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewTenantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectTenantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FHATenantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveTenantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickSupportModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt5 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt6 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt9 = New System.Windows.Forms.TextBox()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt10 = New System.Windows.Forms.TextBox()
        Me.Chk2 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt11 = New System.Windows.Forms.TextBox()
        Me.Chk3 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt12 = New System.Windows.Forms.TextBox()
        Me.Chk4 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt13 = New System.Windows.Forms.TextBox()
        Me.Chk5 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt14 = New System.Windows.Forms.TextBox()
        Me.Chk6 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt15 = New System.Windows.Forms.TextBox()
        Me.Chk7 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt16 = New System.Windows.Forms.TextBox()
        Me.Chk8 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt28 = New System.Windows.Forms.TextBox()
        Me.Chk9 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt29 = New System.Windows.Forms.TextBox()
        Me.Chk10 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt8 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Txt17 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt18 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt19 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Txt20 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt21 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Txt22 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txt23 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt24 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt25 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt26 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Txt27 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TenantToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(740, 24)
        Me.MenuStrip1.TabIndex = 60
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProjectSelectionToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ProjectSelectionToolStripMenuItem
        '
        Me.ProjectSelectionToolStripMenuItem.Text = "&Project Selection..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Text = "&Print..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'TenantToolStripMenuItem
        '
        Me.TenantToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTenantToolStripMenuItem, Me.SelectTenantToolStripMenuItem, Me.FHATenantToolStripMenuItem, Me.SaveTenantToolStripMenuItem})
        Me.TenantToolStripMenuItem.Text = "&Tenant"
        '
        'NewTenantToolStripMenuItem
        '
        Me.NewTenantToolStripMenuItem.Text = "&New Tenant"
        '
        'SelectTenantToolStripMenuItem
        '
        Me.SelectTenantToolStripMenuItem.Text = "&Select Tenant..."
        '
        'FHATenantToolStripMenuItem
        '
        Me.FHATenantToolStripMenuItem.Text = "&FHA Software Tenant..."
        '
        'SaveTenantToolStripMenuItem
        '
        Me.SaveTenantToolStripMenuItem.Text = "S&ave Tenant"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.QuickSupportModuleToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Text = "&Help Topics"
        '
        'QuickSupportModuleToolStripMenuItem
        '
        Me.QuickSupportModuleToolStripMenuItem.Text = "&Quick Support Module"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Project :"
        Me.Label1.Name = "Label1"
        '
        'Lbl1
        '
        Me.Lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(150, 31)
        Me.Lbl1.Size = New System.Drawing.Size(570, 18)
        Me.Lbl1.TabIndex = 41
        Me.Lbl1.Text = ""
        Me.Lbl1.Name = "Lbl1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 63)
        Me.Label2.Size = New System.Drawing.Size(135, 16)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Unit Number"
        Me.Label2.Name = "Label2"
        '
        'Txt5
        '
        Me.Txt5.Location = New System.Drawing.Point(150, 60)
        Me.Txt5.Size = New System.Drawing.Size(220, 20)
        Me.Txt5.TabIndex = 0
        Me.Txt5.Name = "Txt5"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 88)
        Me.Label3.Size = New System.Drawing.Size(135, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Unit Address"
        Me.Label3.Name = "Label3"
        '
        'Txt6
        '
        Me.Txt6.Location = New System.Drawing.Point(150, 85)
        Me.Txt6.Size = New System.Drawing.Size(220, 20)
        Me.Txt6.TabIndex = 1
        Me.Txt6.Name = "Txt6"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 113)
        Me.Label4.Size = New System.Drawing.Size(135, 16)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Head Tenant Name"
        Me.Label4.Name = "Label4"
        '
        'Txt9
        '
        Me.Txt9.Location = New System.Drawing.Point(150, 110)
        Me.Txt9.Size = New System.Drawing.Size(220, 20)
        Me.Txt9.TabIndex = 2
        Me.Txt9.Name = "Txt9"
        '
        'Chk1
        '
        Me.Chk1.Location = New System.Drawing.Point(378, 112)
        Me.Chk1.Size = New System.Drawing.Size(16, 16)
        Me.Chk1.TabIndex = 26
        Me.Chk1.TabStop = False
        Me.Chk1.UseVisualStyleBackColor = True
        Me.Chk1.Name = "Chk1"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 138)
        Me.Label5.Size = New System.Drawing.Size(135, 16)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Member 2"
        Me.Label5.Name = "Label5"
        '
        'Txt10
        '
        Me.Txt10.Location = New System.Drawing.Point(150, 135)
        Me.Txt10.Size = New System.Drawing.Size(220, 20)
        Me.Txt10.TabIndex = 3
        Me.Txt10.Name = "Txt10"
        '
        'Chk2
        '
        Me.Chk2.Location = New System.Drawing.Point(378, 137)
        Me.Chk2.Size = New System.Drawing.Size(16, 16)
        Me.Chk2.TabIndex = 27
        Me.Chk2.TabStop = False
        Me.Chk2.UseVisualStyleBackColor = True
        Me.Chk2.Name = "Chk2"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 163)
        Me.Label6.Size = New System.Drawing.Size(135, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Member 3"
        Me.Label6.Name = "Label6"
        '
        'Txt11
        '
        Me.Txt11.Location = New System.Drawing.Point(150, 160)
        Me.Txt11.Size = New System.Drawing.Size(220, 20)
        Me.Txt11.TabIndex = 4
        Me.Txt11.Name = "Txt11"
        '
        'Chk3
        '
        Me.Chk3.Location = New System.Drawing.Point(378, 162)
        Me.Chk3.Size = New System.Drawing.Size(16, 16)
        Me.Chk3.TabIndex = 28
        Me.Chk3.TabStop = False
        Me.Chk3.UseVisualStyleBackColor = True
        Me.Chk3.Name = "Chk3"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 188)
        Me.Label7.Size = New System.Drawing.Size(135, 16)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Member 4"
        Me.Label7.Name = "Label7"
        '
        'Txt12
        '
        Me.Txt12.Location = New System.Drawing.Point(150, 185)
        Me.Txt12.Size = New System.Drawing.Size(220, 20)
        Me.Txt12.TabIndex = 5
        Me.Txt12.Name = "Txt12"
        '
        'Chk4
        '
        Me.Chk4.Location = New System.Drawing.Point(378, 187)
        Me.Chk4.Size = New System.Drawing.Size(16, 16)
        Me.Chk4.TabIndex = 29
        Me.Chk4.TabStop = False
        Me.Chk4.UseVisualStyleBackColor = True
        Me.Chk4.Name = "Chk4"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 213)
        Me.Label8.Size = New System.Drawing.Size(135, 16)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Member 5"
        Me.Label8.Name = "Label8"
        '
        'Txt13
        '
        Me.Txt13.Location = New System.Drawing.Point(150, 210)
        Me.Txt13.Size = New System.Drawing.Size(220, 20)
        Me.Txt13.TabIndex = 6
        Me.Txt13.Name = "Txt13"
        '
        'Chk5
        '
        Me.Chk5.Location = New System.Drawing.Point(378, 212)
        Me.Chk5.Size = New System.Drawing.Size(16, 16)
        Me.Chk5.TabIndex = 30
        Me.Chk5.TabStop = False
        Me.Chk5.UseVisualStyleBackColor = True
        Me.Chk5.Name = "Chk5"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 238)
        Me.Label9.Size = New System.Drawing.Size(135, 16)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Member 6"
        Me.Label9.Name = "Label9"
        '
        'Txt14
        '
        Me.Txt14.Location = New System.Drawing.Point(150, 235)
        Me.Txt14.Size = New System.Drawing.Size(220, 20)
        Me.Txt14.TabIndex = 7
        Me.Txt14.Name = "Txt14"
        '
        'Chk6
        '
        Me.Chk6.Location = New System.Drawing.Point(378, 237)
        Me.Chk6.Size = New System.Drawing.Size(16, 16)
        Me.Chk6.TabIndex = 31
        Me.Chk6.TabStop = False
        Me.Chk6.UseVisualStyleBackColor = True
        Me.Chk6.Name = "Chk6"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 263)
        Me.Label10.Size = New System.Drawing.Size(135, 16)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Member 7"
        Me.Label10.Name = "Label10"
        '
        'Txt15
        '
        Me.Txt15.Location = New System.Drawing.Point(150, 260)
        Me.Txt15.Size = New System.Drawing.Size(220, 20)
        Me.Txt15.TabIndex = 8
        Me.Txt15.Name = "Txt15"
        '
        'Chk7
        '
        Me.Chk7.Location = New System.Drawing.Point(378, 262)
        Me.Chk7.Size = New System.Drawing.Size(16, 16)
        Me.Chk7.TabIndex = 32
        Me.Chk7.TabStop = False
        Me.Chk7.UseVisualStyleBackColor = True
        Me.Chk7.Name = "Chk7"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 288)
        Me.Label11.Size = New System.Drawing.Size(135, 16)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Member 8"
        Me.Label11.Name = "Label11"
        '
        'Txt16
        '
        Me.Txt16.Location = New System.Drawing.Point(150, 285)
        Me.Txt16.Size = New System.Drawing.Size(220, 20)
        Me.Txt16.TabIndex = 9
        Me.Txt16.Name = "Txt16"
        '
        'Chk8
        '
        Me.Chk8.Location = New System.Drawing.Point(378, 287)
        Me.Chk8.Size = New System.Drawing.Size(16, 16)
        Me.Chk8.TabIndex = 33
        Me.Chk8.TabStop = False
        Me.Chk8.UseVisualStyleBackColor = True
        Me.Chk8.Name = "Chk8"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 313)
        Me.Label12.Size = New System.Drawing.Size(135, 16)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Member 9"
        Me.Label12.Name = "Label12"
        '
        'Txt28
        '
        Me.Txt28.Location = New System.Drawing.Point(150, 310)
        Me.Txt28.Size = New System.Drawing.Size(220, 20)
        Me.Txt28.TabIndex = 10
        Me.Txt28.Name = "Txt28"
        '
        'Chk9
        '
        Me.Chk9.Location = New System.Drawing.Point(378, 312)
        Me.Chk9.Size = New System.Drawing.Size(16, 16)
        Me.Chk9.TabIndex = 34
        Me.Chk9.TabStop = False
        Me.Chk9.UseVisualStyleBackColor = True
        Me.Chk9.Name = "Chk9"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 338)
        Me.Label13.Size = New System.Drawing.Size(135, 16)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Member 10"
        Me.Label13.Name = "Label13"
        '
        'Txt29
        '
        Me.Txt29.Location = New System.Drawing.Point(150, 335)
        Me.Txt29.Size = New System.Drawing.Size(220, 20)
        Me.Txt29.TabIndex = 11
        Me.Txt29.Name = "Txt29"
        '
        'Chk10
        '
        Me.Chk10.Location = New System.Drawing.Point(378, 337)
        Me.Chk10.Size = New System.Drawing.Size(16, 16)
        Me.Chk10.TabIndex = 35
        Me.Chk10.TabStop = False
        Me.Chk10.UseVisualStyleBackColor = True
        Me.Chk10.Name = "Chk10"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 363)
        Me.Label14.Size = New System.Drawing.Size(135, 16)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Lease Effective Date"
        Me.Label14.Name = "Label14"
        '
        'Txt7
        '
        Me.Txt7.Location = New System.Drawing.Point(150, 360)
        Me.Txt7.Size = New System.Drawing.Size(220, 20)
        Me.Txt7.TabIndex = 12
        Me.Txt7.MaxLength = 10
        Me.Txt7.Name = "Txt7"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 388)
        Me.Label15.Size = New System.Drawing.Size(135, 16)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Lease Ending Date"
        Me.Label15.Name = "Label15"
        '
        'Txt8
        '
        Me.Txt8.Location = New System.Drawing.Point(150, 385)
        Me.Txt8.Size = New System.Drawing.Size(220, 20)
        Me.Txt8.TabIndex = 13
        Me.Txt8.MaxLength = 10
        Me.Txt8.Name = "Txt8"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(410, 63)
        Me.Label16.Size = New System.Drawing.Size(135, 16)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "Gross Income (GMC)"
        Me.Label16.Name = "Label16"
        '
        'Txt17
        '
        Me.Txt17.Location = New System.Drawing.Point(550, 60)
        Me.Txt17.Size = New System.Drawing.Size(120, 20)
        Me.Txt17.TabIndex = 14
        Me.Txt17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt17.Name = "Txt17"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(410, 88)
        Me.Label17.Size = New System.Drawing.Size(135, 16)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Tenant Rent"
        Me.Label17.Name = "Label17"
        '
        'Txt18
        '
        Me.Txt18.Location = New System.Drawing.Point(550, 85)
        Me.Txt18.Size = New System.Drawing.Size(120, 20)
        Me.Txt18.TabIndex = 15
        Me.Txt18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt18.Name = "Txt18"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(410, 113)
        Me.Label18.Size = New System.Drawing.Size(135, 16)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = "Utility Reimbursement"
        Me.Label18.Name = "Label18"
        '
        'Txt19
        '
        Me.Txt19.Location = New System.Drawing.Point(550, 110)
        Me.Txt19.Size = New System.Drawing.Size(120, 20)
        Me.Txt19.TabIndex = 16
        Me.Txt19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt19.Name = "Txt19"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(410, 138)
        Me.Label19.Size = New System.Drawing.Size(135, 16)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "Security Deposit"
        Me.Label19.Name = "Label19"
        '
        'Txt20
        '
        Me.Txt20.Location = New System.Drawing.Point(550, 135)
        Me.Txt20.Size = New System.Drawing.Size(120, 20)
        Me.Txt20.TabIndex = 17
        Me.Txt20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt20.Name = "Txt20"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(410, 163)
        Me.Label20.Size = New System.Drawing.Size(135, 16)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "Basic Rent"
        Me.Label20.Name = "Label20"
        '
        'Txt21
        '
        Me.Txt21.Location = New System.Drawing.Point(550, 160)
        Me.Txt21.Size = New System.Drawing.Size(120, 20)
        Me.Txt21.TabIndex = 18
        Me.Txt21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt21.Name = "Txt21"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(410, 188)
        Me.Label21.Size = New System.Drawing.Size(135, 16)
        Me.Label21.TabIndex = 63
        Me.Label21.Text = "Note Rate Rent"
        Me.Label21.Name = "Label21"
        '
        'Txt22
        '
        Me.Txt22.Location = New System.Drawing.Point(550, 185)
        Me.Txt22.Size = New System.Drawing.Size(120, 20)
        Me.Txt22.TabIndex = 19
        Me.Txt22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt22.Name = "Txt22"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(410, 213)
        Me.Label22.Size = New System.Drawing.Size(135, 16)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "Contract Rent"
        Me.Label22.Name = "Label22"
        '
        'Txt23
        '
        Me.Txt23.Location = New System.Drawing.Point(550, 210)
        Me.Txt23.Size = New System.Drawing.Size(120, 20)
        Me.Txt23.TabIndex = 20
        Me.Txt23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt23.Name = "Txt23"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(410, 238)
        Me.Label23.Size = New System.Drawing.Size(135, 16)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "Utility Allowance"
        Me.Label23.Name = "Label23"
        '
        'Txt24
        '
        Me.Txt24.Location = New System.Drawing.Point(550, 235)
        Me.Txt24.Size = New System.Drawing.Size(120, 20)
        Me.Txt24.TabIndex = 21
        Me.Txt24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt24.Name = "Txt24"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(410, 263)
        Me.Label24.Size = New System.Drawing.Size(135, 16)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Person to Contact"
        Me.Label24.Name = "Label24"
        '
        'Txt25
        '
        Me.Txt25.Location = New System.Drawing.Point(550, 260)
        Me.Txt25.Size = New System.Drawing.Size(180, 20)
        Me.Txt25.TabIndex = 22
        Me.Txt25.Name = "Txt25"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(410, 288)
        Me.Label25.Size = New System.Drawing.Size(135, 16)
        Me.Label25.TabIndex = 67
        Me.Label25.Text = "Contact Address"
        Me.Label25.Name = "Label25"
        '
        'Txt26
        '
        Me.Txt26.Location = New System.Drawing.Point(550, 285)
        Me.Txt26.Size = New System.Drawing.Size(180, 20)
        Me.Txt26.TabIndex = 23
        Me.Txt26.Name = "Txt26"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(410, 313)
        Me.Label26.Size = New System.Drawing.Size(135, 16)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Contact Phone Number"
        Me.Label26.Name = "Label26"
        '
        'Txt27
        '
        Me.Txt27.Location = New System.Drawing.Point(550, 310)
        Me.Txt27.Size = New System.Drawing.Size(180, 20)
        Me.Txt27.TabIndex = 24
        Me.Txt27.Name = "Txt27"
        '
        'miroren_lease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 462)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt9)
        Me.Controls.Add(Me.Chk1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt10)
        Me.Controls.Add(Me.Chk2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt11)
        Me.Controls.Add(Me.Chk3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt12)
        Me.Controls.Add(Me.Chk4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Txt13)
        Me.Controls.Add(Me.Chk5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt14)
        Me.Controls.Add(Me.Chk6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Txt15)
        Me.Controls.Add(Me.Chk7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Txt16)
        Me.Controls.Add(Me.Chk8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Txt28)
        Me.Controls.Add(Me.Chk9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Txt29)
        Me.Controls.Add(Me.Chk10)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txt7)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Txt8)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Txt17)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Txt18)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Txt19)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Txt20)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Txt21)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Txt22)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Txt23)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Txt24)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Txt25)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Txt26)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Txt27)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "miroren_lease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Lease ..."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
