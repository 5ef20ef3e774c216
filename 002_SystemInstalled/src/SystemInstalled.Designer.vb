<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemInstalled
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstSystem = New System.Windows.Forms.ListBox
        Me.txtSystem = New System.Windows.Forms.TextBox
        Me.lblSystem = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstSystem
        '
        Me.lstSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSystem.FormattingEnabled = True
        Me.lstSystem.ItemHeight = 15
        Me.lstSystem.Location = New System.Drawing.Point(128, 141)
        Me.lstSystem.Name = "lstSystem"
        Me.lstSystem.Size = New System.Drawing.Size(187, 34)
        Me.lstSystem.Sorted = True
        Me.lstSystem.TabIndex = 8
        '
        'txtSystem
        '
        Me.txtSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystem.Location = New System.Drawing.Point(149, 79)
        Me.txtSystem.MaxLength = 100
        Me.txtSystem.Name = "txtSystem"
        Me.txtSystem.Size = New System.Drawing.Size(167, 21)
        Me.txtSystem.TabIndex = 7
        '
        'lblSystem
        '
        Me.lblSystem.AutoSize = True
        Me.lblSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystem.Location = New System.Drawing.Point(47, 84)
        Me.lblSystem.Name = "lblSystem"
        Me.lblSystem.Size = New System.Drawing.Size(48, 15)
        Me.lblSystem.TabIndex = 6
        Me.lblSystem.Text = "System"
        '
        'SystemInstalled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstSystem)
        Me.Controls.Add(Me.txtSystem)
        Me.Controls.Add(Me.lblSystem)
        Me.Name = "SystemInstalled"
        Me.Size = New System.Drawing.Size(363, 255)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSystem As System.Windows.Forms.ListBox
    Friend WithEvents txtSystem As System.Windows.Forms.TextBox
    Friend WithEvents lblSystem As System.Windows.Forms.Label

End Class
