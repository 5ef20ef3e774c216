<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.lblNotice = New System.Windows.Forms.Label
        Me.txtPC4 = New System.Windows.Forms.TextBox
        Me.txtPC3 = New System.Windows.Forms.TextBox
        Me.txtPC2 = New System.Windows.Forms.TextBox
        Me.txtPC1 = New System.Windows.Forms.TextBox
        Me.btCancel = New System.Windows.Forms.Button
        Me.btApply = New System.Windows.Forms.Button
        Me.txtLC4 = New System.Windows.Forms.TextBox
        Me.txtLC3 = New System.Windows.Forms.TextBox
        Me.txtLC2 = New System.Windows.Forms.TextBox
        Me.txtLC1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblNotice
        '
        Me.lblNotice.AutoSize = True
        Me.lblNotice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotice.Location = New System.Drawing.Point(167, 115)
        Me.lblNotice.Name = "lblNotice"
        Me.lblNotice.Size = New System.Drawing.Size(46, 16)
        Me.lblNotice.TabIndex = 45
        Me.lblNotice.Text = "Label3"
        '
        'txtPC4
        '
        Me.txtPC4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPC4.Location = New System.Drawing.Point(437, 27)
        Me.txtPC4.Name = "txtPC4"
        Me.txtPC4.ReadOnly = True
        Me.txtPC4.Size = New System.Drawing.Size(83, 22)
        Me.txtPC4.TabIndex = 44
        Me.txtPC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPC3
        '
        Me.txtPC3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPC3.Location = New System.Drawing.Point(348, 27)
        Me.txtPC3.Name = "txtPC3"
        Me.txtPC3.ReadOnly = True
        Me.txtPC3.Size = New System.Drawing.Size(83, 22)
        Me.txtPC3.TabIndex = 43
        Me.txtPC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPC2
        '
        Me.txtPC2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPC2.Location = New System.Drawing.Point(259, 27)
        Me.txtPC2.Name = "txtPC2"
        Me.txtPC2.ReadOnly = True
        Me.txtPC2.Size = New System.Drawing.Size(83, 22)
        Me.txtPC2.TabIndex = 42
        Me.txtPC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPC1
        '
        Me.txtPC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPC1.Location = New System.Drawing.Point(170, 27)
        Me.txtPC1.Name = "txtPC1"
        Me.txtPC1.ReadOnly = True
        Me.txtPC1.Size = New System.Drawing.Size(83, 22)
        Me.txtPC1.TabIndex = 41
        Me.txtPC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btCancel
        '
        Me.btCancel.Location = New System.Drawing.Point(308, 202)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(97, 37)
        Me.btCancel.TabIndex = 40
        Me.btCancel.Text = "Cancel"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'btApply
        '
        Me.btApply.Location = New System.Drawing.Point(423, 202)
        Me.btApply.Name = "btApply"
        Me.btApply.Size = New System.Drawing.Size(97, 37)
        Me.btApply.TabIndex = 39
        Me.btApply.Text = "Apply"
        Me.btApply.UseVisualStyleBackColor = True
        '
        'txtLC4
        '
        Me.txtLC4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLC4.Location = New System.Drawing.Point(437, 67)
        Me.txtLC4.MaxLength = 4
        Me.txtLC4.Name = "txtLC4"
        Me.txtLC4.Size = New System.Drawing.Size(83, 22)
        Me.txtLC4.TabIndex = 38
        Me.txtLC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLC3
        '
        Me.txtLC3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLC3.Location = New System.Drawing.Point(348, 67)
        Me.txtLC3.MaxLength = 4
        Me.txtLC3.Name = "txtLC3"
        Me.txtLC3.Size = New System.Drawing.Size(83, 22)
        Me.txtLC3.TabIndex = 37
        Me.txtLC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLC2
        '
        Me.txtLC2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLC2.Location = New System.Drawing.Point(259, 67)
        Me.txtLC2.MaxLength = 4
        Me.txtLC2.Name = "txtLC2"
        Me.txtLC2.Size = New System.Drawing.Size(83, 22)
        Me.txtLC2.TabIndex = 36
        Me.txtLC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLC1
        '
        Me.txtLC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLC1.Location = New System.Drawing.Point(170, 67)
        Me.txtLC1.MaxLength = 4
        Me.txtLC1.Name = "txtLC1"
        Me.txtLC1.Size = New System.Drawing.Size(83, 22)
        Me.txtLC1.TabIndex = 35
        Me.txtLC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(56, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "License Code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(56, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Product Code"
        '
        'frmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Tan
        Me.ClientSize = New System.Drawing.Size(577, 266)
        Me.Controls.Add(Me.lblNotice)
        Me.Controls.Add(Me.txtPC4)
        Me.Controls.Add(Me.txtPC3)
        Me.Controls.Add(Me.txtPC2)
        Me.Controls.Add(Me.txtPC1)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.btApply)
        Me.Controls.Add(Me.txtLC4)
        Me.Controls.Add(Me.txtLC3)
        Me.Controls.Add(Me.txtLC2)
        Me.Controls.Add(Me.txtLC1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.Text = "Product License"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNotice As System.Windows.Forms.Label
    Friend WithEvents txtPC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPC1 As System.Windows.Forms.TextBox
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents btApply As System.Windows.Forms.Button
    Friend WithEvents txtLC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
