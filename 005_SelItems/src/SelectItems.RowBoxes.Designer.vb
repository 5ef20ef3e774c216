Partial Class SelectItems
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtIC15 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC14 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC13 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC12 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC11 As System.Windows.Forms.TextBox
    Friend WithEvents txtID1 As System.Windows.Forms.TextBox
    Friend WithEvents txtID2 As System.Windows.Forms.TextBox
    Friend WithEvents txtID3 As System.Windows.Forms.TextBox
    Friend WithEvents txtID4 As System.Windows.Forms.TextBox
    Friend WithEvents txtID5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID7 As System.Windows.Forms.TextBox
    Friend WithEvents txtID8 As System.Windows.Forms.TextBox
    Friend WithEvents txtID9 As System.Windows.Forms.TextBox
    Friend WithEvents txtID10 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC10 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC9 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIC5 As System.Windows.Forms.TextBox
End Class
