Partial Class frmInstallationForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code " 

    Friend WithEvents txtID5 As System.Windows.Forms.TextBox
    Friend WithEvents txtID6 As System.Windows.Forms.TextBox
    Friend WithEvents txtID7 As System.Windows.Forms.TextBox
    Friend WithEvents txtID8 As System.Windows.Forms.TextBox
    Friend WithEvents txtID9 As System.Windows.Forms.TextBox
    Friend WithEvents txtID10 As System.Windows.Forms.TextBox
    Friend WithEvents txtID11 As System.Windows.Forms.TextBox
    Friend WithEvents txtID12 As System.Windows.Forms.TextBox
    Friend WithEvents txtID13 As System.Windows.Forms.TextBox
    Friend WithEvents txtID14 As System.Windows.Forms.TextBox
    Friend WithEvents txtID15 As System.Windows.Forms.TextBox
    Friend WithEvents txtID16 As System.Windows.Forms.TextBox
    Friend WithEvents txtID17 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty1 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty3 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty4 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty5 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty6 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty7 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty8 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty9 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty10 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty11 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty12 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty13 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty14 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty15 As System.Windows.Forms.TextBox

#End Region

End Class
