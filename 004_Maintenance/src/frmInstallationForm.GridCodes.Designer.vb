Partial Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSlNo5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC9 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC10 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC11 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC12 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC13 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC14 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC15 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC16 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC17 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3 As System.Windows.Forms.TextBox
    Friend WithEvents txtID4 As System.Windows.Forms.TextBox
End Class
