<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class miroren_prt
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

    Public WithEvents Chk_Pet As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Ver As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Bank As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Emp As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Rnt As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Sec8 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_SOLRITRO As System.Windows.Forms.CheckBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Public WithEvents Cmd_OK As System.Windows.Forms.Button
    Public WithEvents Cmd_Help As System.Windows.Forms.Button
    Public WithEvents Sel_Printer As System.Windows.Forms.RadioButton
    Public WithEvents Sel_Monitor As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(miroren_prt))
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Chk_Pet = New System.Windows.Forms.CheckBox()
        Me.Chk_Ver = New System.Windows.Forms.CheckBox()
        Me.Chk_Bank = New System.Windows.Forms.CheckBox()
        Me.Chk_Emp = New System.Windows.Forms.CheckBox()
        Me.Chk_Rnt = New System.Windows.Forms.CheckBox()
        Me.Chk_Sec8 = New System.Windows.Forms.CheckBox()
        Me.Chk_SOLRITRO = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.Cmd_OK = New System.Windows.Forms.Button()
        Me.Cmd_Help = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Sel_Printer = New System.Windows.Forms.RadioButton()
        Me.Sel_Monitor = New System.Windows.Forms.RadioButton()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame2.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Chk_Pet)
        Me.Frame2.Controls.Add(Me.Chk_Ver)
        Me.Frame2.Controls.Add(Me.Chk_Bank)
        Me.Frame2.Controls.Add(Me.Chk_Emp)
        Me.Frame2.Controls.Add(Me.Chk_Rnt)
        Me.Frame2.Controls.Add(Me.Chk_Sec8)
        Me.Frame2.Controls.Add(Me.Chk_SOLRITRO)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Image1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 7)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(308, 269)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = " Setup "
        '
        'Chk_Pet
        '
        Me.Chk_Pet.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Pet.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Pet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Pet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Pet.Location = New System.Drawing.Point(88, 136)
        Me.Chk_Pet.Name = "Chk_Pet"
        Me.Chk_Pet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Pet.Size = New System.Drawing.Size(129, 16)
        Me.Chk_Pet.TabIndex = 17
        Me.Chk_Pet.Text = "Pet Policy && Rules"
        Me.Chk_Pet.UseVisualStyleBackColor = False
        '
        'Chk_Ver
        '
        Me.Chk_Ver.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Ver.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Ver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Ver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Ver.Location = New System.Drawing.Point(88, 224)
        Me.Chk_Ver.Name = "Chk_Ver"
        Me.Chk_Ver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Ver.Size = New System.Drawing.Size(177, 16)
        Me.Chk_Ver.TabIndex = 16
        Me.Chk_Ver.Text = "Verification of Social Security"
        Me.Chk_Ver.UseVisualStyleBackColor = False
        '
        'Chk_Bank
        '
        Me.Chk_Bank.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Bank.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Bank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Bank.Location = New System.Drawing.Point(88, 202)
        Me.Chk_Bank.Name = "Chk_Bank"
        Me.Chk_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Bank.Size = New System.Drawing.Size(153, 16)
        Me.Chk_Bank.TabIndex = 15
        Me.Chk_Bank.Text = "Bank Verification"
        Me.Chk_Bank.UseVisualStyleBackColor = False
        '
        'Chk_Emp
        '
        Me.Chk_Emp.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Emp.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Emp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Emp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Emp.Location = New System.Drawing.Point(88, 180)
        Me.Chk_Emp.Name = "Chk_Emp"
        Me.Chk_Emp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Emp.Size = New System.Drawing.Size(145, 16)
        Me.Chk_Emp.TabIndex = 14
        Me.Chk_Emp.Text = "Employment Verification"
        Me.Chk_Emp.UseVisualStyleBackColor = False
        '
        'Chk_Rnt
        '
        Me.Chk_Rnt.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Rnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Rnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Rnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Rnt.Location = New System.Drawing.Point(88, 158)
        Me.Chk_Rnt.Name = "Chk_Rnt"
        Me.Chk_Rnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Rnt.Size = New System.Drawing.Size(121, 16)
        Me.Chk_Rnt.TabIndex = 11
        Me.Chk_Rnt.Text = "Rental Application"
        Me.Chk_Rnt.UseVisualStyleBackColor = False
        '
        'Chk_Sec8
        '
        Me.Chk_Sec8.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_Sec8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Sec8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Sec8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Sec8.Location = New System.Drawing.Point(88, 102)
        Me.Chk_Sec8.Name = "Chk_Sec8"
        Me.Chk_Sec8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Sec8.Size = New System.Drawing.Size(195, 16)
        Me.Chk_Sec8.TabIndex = 10
        Me.Chk_Sec8.Text = "Addendum To HUD Model Lease"
        Me.Chk_Sec8.UseVisualStyleBackColor = False
        '
        'Chk_SOLRITRO
        '
        Me.Chk_SOLRITRO.BackColor = System.Drawing.SystemColors.Control
        Me.Chk_SOLRITRO.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_SOLRITRO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SOLRITRO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_SOLRITRO.Location = New System.Drawing.Point(88, 82)
        Me.Chk_SOLRITRO.Name = "Chk_SOLRITRO"
        Me.Chk_SOLRITRO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_SOLRITRO.Size = New System.Drawing.Size(164, 16)
        Me.Chk_SOLRITRO.TabIndex = 9
        Me.Chk_SOLRITRO.Text = "SOLRITRO Apartment Lease"
        Me.Chk_SOLRITRO.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(72, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(230, 31)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "This feature generates the SOLRITRO of Texas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Approved Lease fo" & _
    "rm(s) selected below ..."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(16, 22)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(50, 46)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 18
        Me.Image1.TabStop = False
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Cancel.Location = New System.Drawing.Point(251, 310)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Cancel.Size = New System.Drawing.Size(65, 23)
        Me.Cmd_Cancel.TabIndex = 6
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'Cmd_OK
        '
        Me.Cmd_OK.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_OK.Location = New System.Drawing.Point(180, 310)
        Me.Cmd_OK.Name = "Cmd_OK"
        Me.Cmd_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_OK.Size = New System.Drawing.Size(65, 23)
        Me.Cmd_OK.TabIndex = 5
        Me.Cmd_OK.Text = "&Print"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        '
        'Cmd_Help
        '
        Me.Cmd_Help.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd_Help.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Help.Location = New System.Drawing.Point(215, 281)
        Me.Cmd_Help.Name = "Cmd_Help"
        Me.Cmd_Help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Help.Size = New System.Drawing.Size(65, 23)
        Me.Cmd_Help.TabIndex = 4
        Me.Cmd_Help.Text = "&Help"
        Me.Cmd_Help.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Sel_Printer)
        Me.Frame1.Controls.Add(Me.Sel_Monitor)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(11, 281)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(154, 52)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = " Output "
        '
        'Sel_Printer
        '
        Me.Sel_Printer.BackColor = System.Drawing.SystemColors.Control
        Me.Sel_Printer.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sel_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Printer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Sel_Printer.Location = New System.Drawing.Point(88, 22)
        Me.Sel_Printer.Name = "Sel_Printer"
        Me.Sel_Printer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sel_Printer.Size = New System.Drawing.Size(57, 16)
        Me.Sel_Printer.TabIndex = 13
        Me.Sel_Printer.TabStop = True
        Me.Sel_Printer.Text = "Printer"
        Me.Sel_Printer.UseVisualStyleBackColor = False
        '
        'Sel_Monitor
        '
        Me.Sel_Monitor.BackColor = System.Drawing.SystemColors.Control
        Me.Sel_Monitor.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sel_Monitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Monitor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Sel_Monitor.Location = New System.Drawing.Point(16, 22)
        Me.Sel_Monitor.Name = "Sel_Monitor"
        Me.Sel_Monitor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sel_Monitor.Size = New System.Drawing.Size(66, 16)
        Me.Sel_Monitor.TabIndex = 12
        Me.Sel_Monitor.TabStop = True
        Me.Sel_Monitor.Text = "Monitor"
        Me.Sel_Monitor.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(105, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "For Subsidized Programs"
        '
        'miroren_prt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(328, 339)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.Cmd_Help)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "miroren_prt"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Print Options ..."
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
