Namespace Company
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class Company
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
            Me.lstSupplier = New System.Windows.Forms.ListBox
            Me.txtSupplier = New System.Windows.Forms.TextBox
            Me.lblSupplier = New System.Windows.Forms.Label
            Me.SuspendLayout()
            '
            'lstSupplier
            '
            Me.lstSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstSupplier.FormattingEnabled = True
            Me.lstSupplier.ItemHeight = 15
            Me.lstSupplier.Location = New System.Drawing.Point(145, 142)
            Me.lstSupplier.Name = "lstSupplier"
            Me.lstSupplier.Size = New System.Drawing.Size(187, 34)
            Me.lstSupplier.Sorted = True
            Me.lstSupplier.TabIndex = 5
            '
            'txtSupplier
            '
            Me.txtSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtSupplier.Location = New System.Drawing.Point(166, 80)
            Me.txtSupplier.MaxLength = 100
            Me.txtSupplier.Name = "txtSupplier"
            Me.txtSupplier.Size = New System.Drawing.Size(167, 21)
            Me.txtSupplier.TabIndex = 4
            '
            'lblSupplier
            '
            Me.lblSupplier.AutoSize = True
            Me.lblSupplier.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblSupplier.Location = New System.Drawing.Point(64, 85)
            Me.lblSupplier.Name = "lblSupplier"
            Me.lblSupplier.Size = New System.Drawing.Size(56, 15)
            Me.lblSupplier.TabIndex = 3
            Me.lblSupplier.Text = "Supplier"
            '
            'Company
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.lstSupplier)
            Me.Controls.Add(Me.txtSupplier)
            Me.Controls.Add(Me.lblSupplier)
            Me.Name = "Company"
            Me.Size = New System.Drawing.Size(396, 257)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents lstSupplier As System.Windows.Forms.ListBox
        Friend WithEvents txtSupplier As System.Windows.Forms.TextBox
        Friend WithEvents lblSupplier As System.Windows.Forms.Label

    End Class
End Namespace
