<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaveProjectAs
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
        Me.lblCurProjName = New System.Windows.Forms.Label
        Me.lblNewProjName = New System.Windows.Forms.Label
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.txtCurProjName = New System.Windows.Forms.TextBox
        Me.txtNewProjName = New System.Windows.Forms.TextBox
        Me.btApply = New System.Windows.Forms.Button
        Me.btCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCurProjName
        '
        Me.lblCurProjName.AutoSize = True
        Me.lblCurProjName.Location = New System.Drawing.Point(215, 65)
        Me.lblCurProjName.Name = "lblCurProjName"
        Me.lblCurProjName.Size = New System.Drawing.Size(108, 13)
        Me.lblCurProjName.TabIndex = 0
        Me.lblCurProjName.Text = "Current Project Name"
        '
        'lblNewProjName
        '
        Me.lblNewProjName.AutoSize = True
        Me.lblNewProjName.Location = New System.Drawing.Point(235, 103)
        Me.lblNewProjName.Name = "lblNewProjName"
        Me.lblNewProjName.Size = New System.Drawing.Size(96, 13)
        Me.lblNewProjName.TabIndex = 1
        Me.lblNewProjName.Text = "New Project Name"
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Location = New System.Drawing.Point(107, 27)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(82, 13)
        Me.lblCustomerName.TabIndex = 2
        Me.lblCustomerName.Text = "Customer Name"
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(288, 21)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(91, 20)
        Me.txtCustomer.TabIndex = 3
        '
        'txtCurProjName
        '
        Me.txtCurProjName.Location = New System.Drawing.Point(358, 65)
        Me.txtCurProjName.Name = "txtCurProjName"
        Me.txtCurProjName.Size = New System.Drawing.Size(91, 20)
        Me.txtCurProjName.TabIndex = 4
        '
        'txtNewProjName
        '
        Me.txtNewProjName.Location = New System.Drawing.Point(373, 138)
        Me.txtNewProjName.Name = "txtNewProjName"
        Me.txtNewProjName.Size = New System.Drawing.Size(91, 20)
        Me.txtNewProjName.TabIndex = 5
        '
        'btApply
        '
        Me.btApply.Location = New System.Drawing.Point(202, 147)
        Me.btApply.Name = "btApply"
        Me.btApply.Size = New System.Drawing.Size(72, 35)
        Me.btApply.TabIndex = 6
        Me.btApply.Text = "Apply"
        Me.btApply.UseVisualStyleBackColor = True
        '
        'btCancel
        '
        Me.btCancel.Location = New System.Drawing.Point(88, 130)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(72, 35)
        Me.btCancel.TabIndex = 7
        Me.btCancel.Text = "Cancel"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'frmSaveProjectAs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 198)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.btApply)
        Me.Controls.Add(Me.txtNewProjName)
        Me.Controls.Add(Me.txtCurProjName)
        Me.Controls.Add(Me.txtCustomer)
        Me.Controls.Add(Me.lblCustomerName)
        Me.Controls.Add(Me.lblNewProjName)
        Me.Controls.Add(Me.lblCurProjName)
        Me.Name = "frmSaveProjectAs"
        Me.Text = "Save Project As"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCurProjName As System.Windows.Forms.Label
    Friend WithEvents lblNewProjName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    Friend WithEvents txtCurProjName As System.Windows.Forms.TextBox
    Friend WithEvents txtNewProjName As System.Windows.Forms.TextBox
    Friend WithEvents btApply As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
End Class
