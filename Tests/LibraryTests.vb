Imports Maintenance.My

''' <summary>
''' The customer and system-head lists (001, 002) as frmCustomer and frmSystemInstalled host them.
''' </summary>
Public Class LibraryTests
    ''' <summary>
    ''' Adds a customer, refuses a duplicate in another case and a blank name, then deletes the
    ''' customer. Each step is checked in both the list and the data file.
    ''' </summary>
    <Fact>
    Public Sub CustomerAddAndDelete()
        Ui.Run(Sub()
                   ' The form is opened directly from MyProject.Forms, without starting the
                   ' program or logging in.
                   Dim Form As Maintenance.frmCustomer = MyProject.Forms.frmCustomer
                   Form.Show()
                   Form.Customer1.txtCustomer.Text = "Smith"
                   Form.ToolStripButton1.PerformClick()
                   Assert.Equal({"Smith"}, Data.Items(Form.Customer1.lstCustomer))
                   Assert.Equal({"Smith"}, Data.Column("Customer", "CustomerName"))

                   ' Lower-case "smith" clashes with "Smith" and is refused before the blank name.
                   ' The trailing space belongs to the expected message text.
                   Form.Customer1.txtCustomer.Text = "smith"
                   Form.ToolStripButton1.PerformClick()
                   Form.Customer1.txtCustomer.Text = ""
                   Form.ToolStripButton1.PerformClick()
                   Assert.Equal({"The customer name already exist ", "Please enter customer name"}, Ui.Messages)
                   Assert.Equal(1, Data.Table("Customer").Rows.Count)

                   Form.Customer1.lstCustomer.SelectedItem = "Smith"
                   ' Yes is given before Delete so the confirmation is answered; afterwards both
                   ' the list and the table are empty.
                   Ui.Answer("Yes")
                   Form.ToolStripButton2.PerformClick()
                   Assert.Empty(Form.Customer1.lstCustomer.Items)
                   Assert.Empty(Data.Table("Customer").Rows)
               End Sub)
    End Sub

    <Fact>
    Public Sub SystemHeadAddAndDelete()
        Ui.Run(Sub()
                   Dim Form As Maintenance.frmSystemInstalled = MyProject.Forms.frmSystemInstalled
                   Form.Show()
                   Form.SystemInstalled1.txtSystem.Text = "ERP"
                   Form.ToolStripButton1.PerformClick()
                   ' These are the same three adds as for customers: a duplicate in another case,
                   ' then a blank. The list and the SystemHead table keep only the first name.
                   Form.SystemInstalled1.txtSystem.Text = "erp"
                   Form.ToolStripButton1.PerformClick()
                   Form.SystemInstalled1.txtSystem.Text = ""
                   Form.ToolStripButton1.PerformClick()
                   Assert.Equal({"The system name already exist ", "Please enter system name"}, Ui.Messages)
                   Assert.Equal({"ERP"}, Data.Items(Form.SystemInstalled1.lstSystem))
                   Assert.Equal({"ERP"}, Data.Column("SystemHead", "SystemName"))

                   Form.SystemInstalled1.lstSystem.SelectedItem = "ERP"
                   Ui.Answer("Yes")
                   Form.ToolStripButton2.PerformClick()
                   Assert.Empty(Form.SystemInstalled1.lstSystem.Items)
                   Assert.Empty(Data.Table("SystemHead").Rows)
               End Sub)
    End Sub
End Class
