<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class miroren_Setup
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

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Txt_LAN As System.Windows.Forms.TextBox
    Public WithEvents Chk_SOLRITRO As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Sec8 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pet As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Rnt As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Emp As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Bank As System.Windows.Forms.CheckBox
    Public WithEvents Chk_SS As System.Windows.Forms.CheckBox
    Public WithEvents Chk_FHA As System.Windows.Forms.CheckBox
    Public WithEvents Cmd_OK As System.Windows.Forms.Button
    Public WithEvents Cmd_Cancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_LAN = New System.Windows.Forms.TextBox()
        Me.Chk_SOLRITRO = New System.Windows.Forms.CheckBox()
        Me.Chk_Sec8 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pet = New System.Windows.Forms.CheckBox()
        Me.Chk_Rnt = New System.Windows.Forms.CheckBox()
        Me.Chk_Emp = New System.Windows.Forms.CheckBox()
        Me.Chk_Bank = New System.Windows.Forms.CheckBox()
        Me.Chk_SS = New System.Windows.Forms.CheckBox()
        Me.Chk_FHA = New System.Windows.Forms.CheckBox()
        Me.Cmd_OK = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(150, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Lease Authorization No. :"
        Me.Label1.Name = "Label1"
        '
        'Txt_LAN
        '
        Me.Txt_LAN.Location = New System.Drawing.Point(170, 12)
        Me.Txt_LAN.Size = New System.Drawing.Size(150, 20)
        Me.Txt_LAN.TabIndex = 0
        Me.Txt_LAN.Name = "Txt_LAN"
        '
        'Chk_SOLRITRO
        '
        Me.Chk_SOLRITRO.Location = New System.Drawing.Point(20, 44)
        Me.Chk_SOLRITRO.Size = New System.Drawing.Size(260, 18)
        Me.Chk_SOLRITRO.TabIndex = 1
        Me.Chk_SOLRITRO.Text = "SOLRITRO Apartment Lease"
        Me.Chk_SOLRITRO.UseVisualStyleBackColor = True
        Me.Chk_SOLRITRO.Name = "Chk_SOLRITRO"
        '
        'Chk_Sec8
        '
        Me.Chk_Sec8.Location = New System.Drawing.Point(20, 66)
        Me.Chk_Sec8.Size = New System.Drawing.Size(260, 18)
        Me.Chk_Sec8.TabIndex = 2
        Me.Chk_Sec8.Text = "Addendum To HUD Model Lease"
        Me.Chk_Sec8.UseVisualStyleBackColor = True
        Me.Chk_Sec8.Name = "Chk_Sec8"
        '
        'Chk_Pet
        '
        Me.Chk_Pet.Location = New System.Drawing.Point(20, 88)
        Me.Chk_Pet.Size = New System.Drawing.Size(260, 18)
        Me.Chk_Pet.TabIndex = 3
        Me.Chk_Pet.Text = "Pet Policy && Rules"
        Me.Chk_Pet.UseVisualStyleBackColor = True
        Me.Chk_Pet.Name = "Chk_Pet"
        '
        'Chk_Rnt
        '
        Me.Chk_Rnt.Location = New System.Drawing.Point(20, 110)
        Me.Chk_Rnt.Size = New System.Drawing.Size(260, 18)
        Me.Chk_Rnt.TabIndex = 4
        Me.Chk_Rnt.Text = "Rental Application"
        Me.Chk_Rnt.UseVisualStyleBackColor = True
        Me.Chk_Rnt.Name = "Chk_Rnt"
        '
        'Chk_Emp
        '
        Me.Chk_Emp.Location = New System.Drawing.Point(20, 132)
        Me.Chk_Emp.Size = New System.Drawing.Size(260, 18)
        Me.Chk_Emp.TabIndex = 5
        Me.Chk_Emp.Text = "Employment Verification"
        Me.Chk_Emp.UseVisualStyleBackColor = True
        Me.Chk_Emp.Name = "Chk_Emp"
        '
        'Chk_Bank
        '
        Me.Chk_Bank.Location = New System.Drawing.Point(20, 154)
        Me.Chk_Bank.Size = New System.Drawing.Size(260, 18)
        Me.Chk_Bank.TabIndex = 6
        Me.Chk_Bank.Text = "Bank Verification"
        Me.Chk_Bank.UseVisualStyleBackColor = True
        Me.Chk_Bank.Name = "Chk_Bank"
        '
        'Chk_SS
        '
        Me.Chk_SS.Location = New System.Drawing.Point(20, 176)
        Me.Chk_SS.Size = New System.Drawing.Size(260, 18)
        Me.Chk_SS.TabIndex = 7
        Me.Chk_SS.Text = "Verification of Social Security"
        Me.Chk_SS.UseVisualStyleBackColor = True
        Me.Chk_SS.Name = "Chk_SS"
        '
        'Chk_FHA
        '
        Me.Chk_FHA.Location = New System.Drawing.Point(20, 198)
        Me.Chk_FHA.Size = New System.Drawing.Size(260, 18)
        Me.Chk_FHA.TabIndex = 8
        Me.Chk_FHA.Text = "FHA Software Link"
        Me.Chk_FHA.UseVisualStyleBackColor = True
        Me.Chk_FHA.Name = "Chk_FHA"
        '
        'Cmd_OK
        '
        Me.Cmd_OK.Location = New System.Drawing.Point(168, 230)
        Me.Cmd_OK.Size = New System.Drawing.Size(72, 23)
        Me.Cmd_OK.TabIndex = 9
        Me.Cmd_OK.Text = "&OK"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        Me.Cmd_OK.Name = "Cmd_OK"
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Location = New System.Drawing.Point(248, 230)
        Me.Cmd_Cancel.Size = New System.Drawing.Size(72, 23)
        Me.Cmd_Cancel.TabIndex = 11
        Me.Cmd_Cancel.Text = "&Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        '
        'miroren_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_LAN)
        Me.Controls.Add(Me.Chk_SOLRITRO)
        Me.Controls.Add(Me.Chk_Sec8)
        Me.Controls.Add(Me.Chk_Pet)
        Me.Controls.Add(Me.Chk_Rnt)
        Me.Controls.Add(Me.Chk_Emp)
        Me.Controls.Add(Me.Chk_Bank)
        Me.Controls.Add(Me.Chk_SS)
        Me.Controls.Add(Me.Chk_FHA)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "miroren_Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Setup ..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
