Partial Class Items
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblItemCode As System.Windows.Forms.Label
    Friend WithEvents lblItemDes As System.Windows.Forms.Label
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtItemDes As System.Windows.Forms.TextBox
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents comSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents txtHItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtHItemDes As System.Windows.Forms.TextBox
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

End Class
