Imports Maintenance.My

''' <summary>
''' The windows that open from the main window: the item catalogue (frmItems), the suppliers
''' (frmSupplier), the users (frmUsers) with File > Login, and the data file location.
''' </summary>
Public Class CatalogueWindowsTests
    ''' <summary>Opens the item catalogue through Data > Items, logged in as Administrator.</summary>
    Private Function OpenItems() As Maintenance.frmItems
        ' Each call starts the program anew and logs in before opening the catalogue, so every
        ' test that uses it begins from the main window with a fresh login.
        Dim Main As Maintenance.frmInstallationForm = Program.Start()
        Program.Login(Main)
        Main.ItemsToolStripMenuItem1.PerformClick()
        ' The form is read from MyProject.Forms only after Ui.Pump, so the work started by the
        ' menu click has run by then.
        Ui.Pump()
        Return MyProject.Forms.frmItems
    End Function

    ''' <summary>
    ''' Walks one item through its whole life on the catalogue. The steps are refusals for missing
    ''' fields, insert, edit after a row click, refusal of a duplicate code in any case, and delete
    ''' with confirmation.
    ''' </summary>
    <Fact>
    Public Sub ItemAddEditAndDelete()
        Ui.Run(Sub()
                   ' The supplier is written to the file before the form opens. The first
                   ' assertion shows the combo box was filled from the Supplier table.
                   Data.Add("Supplier", "SupplierName", "Acme")
                   Dim Form As Maintenance.frmItems = OpenItems()
                   Dim Items1 As Items.Items = Form.Items1
                   Assert.Equal({"Acme"}, Items1.comSupplier.Items.Cast(Of String)())

                   ' Each missing field is refused in turn, and nothing is written.
                   Form.ToolStripButton1.PerformClick()
                   ' The first Save has nothing filled, the second has only the supplier, and the
                   ' third has supplier and code. Each refusal names the first field still
                   ' missing, which gives the three messages in that order.
                   Form.ToolStripButton2.PerformClick()
                   Items1.comSupplier.SelectedItem = "Acme"
                   Form.ToolStripButton2.PerformClick()
                   Items1.txtItemCode.Text = "C1"
                   Form.ToolStripButton2.PerformClick()
                   Assert.Equal({"Please select the supplier name", "Please enter the itemcode", "Please enter item description"}, Ui.Messages)
                   ' Data.Table rereads the file from disk, so an empty Items table proves that
                   ' none of the refused Saves wrote a row.
                   Assert.Empty(Data.Table("Items").Rows)

                   Items1.txtItemDes.Text = "Cable"
                   ' With all three fields set, Save inserts the row. The first list row shows the
                   ' new code and description straight away, without reopening the form.
                   Form.ToolStripButton2.PerformClick()
                   Dim Row As DataRow = Data.Table("Items").Rows(0)
                   ' The Supplier column holds the supplier's name as text, the same value the
                   ' combo box showed.
                   Assert.Equal({"C1", "Cable", "Acme"}, {Row("ItemCode"), Row("ItemDescription"), Row("Supplier")})
                   Assert.Equal({"C1", "Cable"}, {Items1.txtIC1.Text, Items1.txtID1.Text})

                   ' A click on the row picks it; Save then changes its description.
                   Program.Click(Items1.txtIC1)
                   ' Picking the row loads its code into the edit box. The following Save then
                   ' changes that row rather than adding another.
                   Assert.Equal("C1", Items1.txtItemCode.Text)
                   Items1.txtItemDes.Text = "Cable 2m"
                   Form.ToolStripButton2.PerformClick()
                   ' Column returns the value of every row, so a single entry proves the row was
                   ' updated and not duplicated.
                   Assert.Equal({"Cable 2m"}, Data.Column("Items", "ItemDescription"))
                   Assert.Equal("Cable 2m", Items1.txtID1.Text)

                   ' The same code for the same supplier is refused, whatever its case.
                   Form.ToolStripButton1.PerformClick()
                   Items1.comSupplier.SelectedItem = "Acme"
                   ' Lower-case "c1" must still clash with the stored "C1" for the same supplier.
                   Items1.txtItemCode.Text = "c1"
                   Items1.txtItemDes.Text = "Other"
                   Form.ToolStripButton2.PerformClick()
                   ' Only the last message is checked because the earlier refusals are still in
                   ' Ui.Messages. The row count staying at one shows nothing was written.
                   Assert.Equal("The item code already exist in the database", Ui.Messages.Last())
                   Assert.Equal(1, Data.Table("Items").Rows.Count)

                   Program.Click(Items1.txtIC1)
                   ' The answer is given before Delete is clicked, so the confirmation question it
                   ' raises is answered Yes; the next assertion checks that question's text.
                   Ui.Answer("Yes")
                   Form.ToolStripButton3.PerformClick()
                   Assert.Equal("Are you sure you want to delete this item?", Ui.Messages.Last())
                   Assert.Empty(Data.Table("Items").Rows)
                   ' After the delete the list row is blanked rather than left showing the old
                   ' code.
                   Assert.Equal("", Items1.txtIC1.Text)
               End Sub)
    End Sub

    ''' <summary>With no row chosen, Save writes nothing and Delete deletes nothing.</summary>
    <Fact>
    Public Sub ItemSaveAndDeleteWithNoRowChosen()
        Ui.Run(Sub()
                   Data.Add("Supplier", "SupplierName", "Acme")
                   ' The row is stored with C1 so there is an existing item that a wrong Save or
                   ' Delete could overwrite or remove.
                   Data.Add("Items", "ItemCode", "C1", "ItemDescription", "Cable", "Supplier", "Acme", "RecNo", "0")
                   Dim Form As Maintenance.frmItems = OpenItems()
                   Dim Items1 As Items.Items = Form.Items1
                   ' The fields are filled without picking a row first. Save must then neither add
                   ' C2 nor change C1.
                   Items1.comSupplier.SelectedItem = "Acme"
                   Items1.txtItemCode.Text = "C2"
                   Items1.txtItemDes.Text = "Pump"
                   Form.ToolStripButton2.PerformClick()
                   ' The code is typed again before Delete, so only typed text, not a picked row,
                   ' could identify the target. The question is still asked, but nothing is
                   ' removed.
                   Items1.txtItemCode.Text = "C2"
                   Ui.Answer("Yes")
                   Form.ToolStripButton3.PerformClick()
                   ' The confirmation question is the only message, so the Save above raised none.
                   Assert.Equal({"Are you sure you want to delete this item?"}, Ui.Messages)
                   ' The table still holds just the original row with its original description, so
                   ' neither button touched it.
                   Assert.Equal({"Cable"}, Data.Column("Items", "ItemDescription"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Adds a supplier, refuses to delete one that still owns items and deletes one that owns none,
    ''' all inside the supplier window.
    ''' </summary>
    <Fact>
    Public Sub SupplierAddAndDeleteOnlyWithoutItems()
        Ui.Run(Sub()
                   Data.Add("Supplier", "SupplierName", "Old")
                   Data.Add("Items", "ItemCode", "X1", "ItemDescription", "Pump", "Supplier", "Old")
                   Dim Form As Maintenance.frmItems = OpenItems()
                   ' The lists are captured inside the handler and asserted only after the window
                   ' closes and the click that opened it has returned.
                   Dim Listed, Refused, Deleted As List(Of String)
                   ' The handler is registered before ToolStripButton5 is clicked, so it is ready
                   ' for the supplier window that click opens.
                   Ui.OnForm(Of Maintenance.frmSupplier)(Sub(Supplier)
                           Supplier.Company1.txtSupplier.Text = "Acme"
                           Supplier.tsAdd.PerformClick()
                           ' Listed shows Acme ahead of Old even though Old was written first.
                           Listed = Data.Items(Supplier.Company1.lstSupplier)

                           Supplier.Company1.lstSupplier.SelectedItem = "Old"
                           Supplier.tsDelete.PerformClick()
                           ' Refused is read from the table, which still holds both names because
                           ' Old owns item X1.
                           Refused = Data.Column("Supplier", "SupplierName")

                           Supplier.Company1.lstSupplier.SelectedItem = "Acme"
                           Ui.Answer("Yes")
                           ' Acme owns no items, so after the Yes answer it is removed from both
                           ' the list and the table.
                           Supplier.tsDelete.PerformClick()
                           Deleted = Data.Items(Supplier.Company1.lstSupplier)
                           Supplier.tsClose.PerformClick()
                       End Sub)
                   Form.ToolStripButton5.PerformClick()

                   Assert.Equal({"Acme", "Old"}, Listed)
                   ' The table keeps the order rows were written in, Old then Acme, while the list
                   ' showed Acme first.
                   Assert.Equal({"Old", "Acme"}, Refused)
                   Assert.Equal({"Old"}, Deleted)
                   Assert.Equal({"Old"}, Data.Column("Supplier", "SupplierName"))
                   ' Refusing Old asks no question; only deleting Acme raises the confirmation.
                   ' That is why exactly these two messages appear, in this order.
                   Assert.Equal({"Delete all the items of this supplier and then try to delete the supplier", "Are you sure you want to delete this supplier?"}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' Drives the user window through the protected Administrator, a mismatched confirmation,
    ''' adding a user, a password change, logging in as that user, and an edit to a name that
    ''' matches no stored user.
    ''' </summary>
    <Fact>
    Public Sub UsersAddChangePasswordAndLogIn()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Main.UsersToolStripMenuItem.PerformClick()
                   Ui.Pump()
                   Dim Form As Maintenance.frmUsers = MyProject.Forms.frmUsers
                   ' Class1 is used only to compute expected values. Name, password and type are
                   ' all stored after passing through EncryptPassword.
                   Dim Code As New Maintenance.Class1

                   ' The Administrator, shown first, cannot be deleted.
                   Assert.Equal("Administrator", Form.txtUserName.Text)
                   ' Delete is refused two ways: the toolbar button is disabled, and the Delete
                   ' key gives a message instead.
                   Assert.False(Form.tsDelete.Enabled)
                   Program.Key(Form.lstUsers, Keys.Delete)
                   Assert.Equal({"Cannot delete Administrator"}, Ui.Messages)

                   Form.tsAddNew.PerformClick()
                   Form.txtUserName.Text = "Bob"
                   Form.txtPassword.Text = "pw1"
                   Form.txtConfirmPassword.Text = "pw2"
                   Form.optUser.Checked = True
                   Form.tsSave.PerformClick()
                   Assert.Equal("Incorrect password reenter confirm password", Ui.Messages.Last())
                   ' The mismatched confirmation is refused before anything is written, so the
                   ' table keeps only the Administrator row.
                   Assert.Equal(1, Data.Table("Users").Rows.Count)

                   Form.txtConfirmPassword.Text = "pw1"
                   Form.tsSave.PerformClick()
                   Assert.Equal({"Administrator", "Bob"}, Data.Items(Form.lstUsers))
                   Dim Row As DataRow = Data.Table("Users").Rows(1)
                   ' Rows(1) is the second row, the new user. Its type is stored as the encrypted
                   ' word User, matching the optUser choice.
                   Assert.Equal({Code.EncryptPassword("Bob"), Code.EncryptPassword("pw1"), Code.EncryptPassword("User")}, {Row("UserName"), Row("Password"), Row("UserType")})

                   Form.lstUsers.SelectedItem = "Bob"
                   Form.txtPassword.Text = "secret"
                   Form.txtConfirmPassword.Text = "secret"
                   ' Picking an existing user and saving with matching passwords changes that
                   ' row's password in place.
                   Form.tsSave.PerformClick()
                   Assert.Equal(Code.EncryptPassword("secret"), Data.Table("Users").Rows(1)("Password"))
                   ' The count is still two, the Administrator refusal and the password mismatch,
                   ' so neither successful Save added a message.
                   Assert.Equal(2, Ui.Messages.Count)

                   ' Logged in as a "User": all but the Users menu is enabled.
                   Program.Login(Main, "Bob", "secret")
                   Assert.True(Main.lstType.Enabled)
                   Assert.True(Main.toolsItems.Enabled)
                   Assert.False(Main.UsersToolStripMenuItem.Enabled)
                   ' Logging in as this user adds no message, and the Users menu is the one entry
                   ' left disabled.
                   Assert.Equal(2, Ui.Messages.Count)

                   ' A changed name matches no user: nothing is written, and Yes on closing keeps
                   ' the window and the edit.
                   Form.lstUsers.SelectedItem = "Bob"
                   Form.txtUserName.Text = "Rob"
                   ' Setting Text does not raise KeyUp in Windows Forms, so the key-up handler is
                   ' raised by hand as typing would.
                   Program.Raise(Form.txtUserName, "OnKeyUp", New KeyEventArgs(Keys.R))
                   Form.tsSave.PerformClick()
                   Assert.Equal("This user name does not exist. Please use Add New to add a new user", Ui.Messages.Last())
                   Ui.Answer("Yes")
                   Form.tsClose.PerformClick()
                   ' Five messages means closing raised two more after the unknown-name warning.
                   ' With Yes, the window stays open and keeps the edited name.
                   Assert.Equal(5, Ui.Messages.Count)
                   Assert.True(Form.Visible)
                   Assert.Equal("Rob", Form.txtUserName.Text)
                   ' Both stored names are still the encrypted originals, so neither Save nor
                   ' closing wrote the edited name.
                   Assert.Equal({Code.EncryptPassword("Administrator"), Code.EncryptPassword("Bob")}, Data.Column("Users", "UserName"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Points the program at another data file through the location window, then at a file that
    ''' does not exist.
    ''' </summary>
    <Fact>
    Public Sub FileLocationChangedAndMissing()
        Ui.Run(Sub()
                   ' Other.mdb holds a project; the program starts on the empty Maintenance.mdb.
                   Data.Add("Customer", "CustomerName", "Acme")
                   Data.Add("Main", "FormNo", 1, "ProjectName", "P1", "CustomerName", "Acme", "To", Today.AddDays(5))
                   ' Order matters here. The filled file is first copied aside as Other.mdb, and
                   ' only then is Maintenance.mdb replaced by the fresh copy, so the tree stays
                   ' empty until the location changes.
                   IO.File.Copy(IO.Path.Combine(Ui.Folder, "Maintenance.mdb"), IO.Path.Combine(Ui.Folder, "Other.mdb"), True)
                   IO.File.Copy(IO.Path.Combine(Ui.Folder, "Fresh", "Maintenance.mdb"), IO.Path.Combine(Ui.Folder, "Maintenance.mdb"), True)
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   Program.Login(Main)
                   Program.ShowType(Main, "All")
                   Assert.Empty(Program.Tree(Main))

                   Dim Shown As String = Nothing
                   ' The handler is registered before the menu click, so it is ready for the
                   ' location window that click opens.
                   Ui.OnForm(Of Maintenance.frmFileLocation)(Sub(Form)
                                                                 Shown = Form.txtFileLocation.Text
                                                                 Form.txtFileLocation.Text = "Other.mdb"
                                                                 Form.btOK.PerformClick()
                                                             End Sub)
                   Main.FileLocationToolStripMenuItem.PerformClick()
                   ' The window first shows the current location as a bare file name.
                   Assert.Equal("Maintenance.mdb", Shown)
                   ' The chosen name is stored in SystemSettings.mdb, not in the data file itself.
                   Assert.Equal("Other.mdb", Data.Table("FileLocation", "SystemSettings.mdb").Rows(0)("FileLocation"))
                   Program.ShowType(Main, "All")
                   ' Showing All again after the switch lists the project from Other.mdb as
                   ' customer\project.
                   Assert.Equal({"Acme\P1"}, Program.Tree(Main))
                   Assert.Empty(Ui.Messages)

                   ' A missing file is reported, and the location is asked for again.
                   Dim First As Form = Nothing, Again As Form = Nothing
                   ' Two handlers are registered in order. The first gives a missing file name,
                   ' and the second takes the window opened again after the error and cancels it.
                   Ui.OnForm(Of Maintenance.frmFileLocation)(Sub(Form)
                                                                 First = Form
                                                                 Form.txtFileLocation.Text = "Missing.mdb"
                                                                 Form.btOK.PerformClick()
                                                             End Sub)
                   Ui.OnForm(Of Maintenance.frmFileLocation)(Sub(Form)
                                                                 Again = Form
                                                                 Form.btCancel.PerformClick()
                                                             End Sub)
                   Main.FileLocationToolStripMenuItem.PerformClick()
                   ' Only one error is reported, and cancelling the second window adds no message.
                   Assert.Equal({"Cannot locate the database file"}, Ui.Messages)
                   ' Both windows are disposed when they close.
                   Assert.True(First.IsDisposed And Again.IsDisposed)
               End Sub)
    End Sub
End Class
