Partial Class miroren_lease
    Inherits System.Windows.Forms.Form

    Public WithEvents Txt27 As System.Windows.Forms.TextBox
    Public WithEvents Txt26 As System.Windows.Forms.TextBox
    Public WithEvents Txt25 As System.Windows.Forms.TextBox
    Public WithEvents Txt24 As System.Windows.Forms.TextBox
    Public WithEvents Txt23 As System.Windows.Forms.TextBox
    Public WithEvents Txt22 As System.Windows.Forms.TextBox
    Public WithEvents Txt21 As System.Windows.Forms.TextBox
    Public WithEvents Txt20 As System.Windows.Forms.TextBox
    Public WithEvents Txt19 As System.Windows.Forms.TextBox
    Public WithEvents Txt18 As System.Windows.Forms.TextBox
    Public WithEvents Txt17 As System.Windows.Forms.TextBox
    Public WithEvents Txt8 As System.Windows.Forms.TextBox
    Public WithEvents Txt13 As System.Windows.Forms.TextBox
    Public WithEvents Txt16 As System.Windows.Forms.TextBox
    Public WithEvents Txt12 As System.Windows.Forms.TextBox
    Public WithEvents Txt15 As System.Windows.Forms.TextBox
    Public WithEvents Txt11 As System.Windows.Forms.TextBox
    Public WithEvents Txt14 As System.Windows.Forms.TextBox
    Public WithEvents Txt7 As System.Windows.Forms.TextBox
    Public WithEvents Txt10 As System.Windows.Forms.TextBox
    Public WithEvents Txt9 As System.Windows.Forms.TextBox
    Public WithEvents Txt6 As System.Windows.Forms.TextBox
    Public WithEvents Txt5 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
