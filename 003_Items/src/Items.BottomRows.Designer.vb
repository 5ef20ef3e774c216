Partial Class Items
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtIC11 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC12 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC13 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC14 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC15 As System.Windows.Forms.TextBox
    Friend WithEvents txtID11 As System.Windows.Forms.TextBox
    Friend WithEvents txtID12 As System.Windows.Forms.TextBox
    Friend WithEvents txtID13 As System.Windows.Forms.TextBox
    Friend WithEvents txtID14 As System.Windows.Forms.TextBox
    Friend WithEvents txtID15 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC16 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC17 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC18 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC19 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC20 As System.Windows.Forms.TextBox
    Friend WithEvents txtID16 As System.Windows.Forms.TextBox
    Friend WithEvents txtID17 As System.Windows.Forms.TextBox
    Friend WithEvents txtID18 As System.Windows.Forms.TextBox
    Friend WithEvents txtID19 As System.Windows.Forms.TextBox
    Friend WithEvents txtID20 As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents txtRec1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec5 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec6 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec7 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec8 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec9 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec10 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec11 As System.Windows.Forms.TextBox
End Class
