Partial Class frmInstallationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents gbItems As System.Windows.Forms.GroupBox
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents txtHItemDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtHItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtHSlNo As System.Windows.Forms.TextBox
    Friend WithEvents txtHQty As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtSlNo17 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo16 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo15 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo14 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo13 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo12 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo11 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo10 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo9 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo8 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo7 As System.Windows.Forms.TextBox
    Friend WithEvents txtSlNo6 As System.Windows.Forms.TextBox

End Class
