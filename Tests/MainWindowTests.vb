''' <summary>
''' The main window's jobs, through the window as the program starts it.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Two customers' projects: Old ended ten days ago, Soon ends in ten days, Later in a hundred.
    ''' </summary>
    Private Shared Sub SeedProjects()
        Data.Add("Customer", "CustomerName", "Acme")
        Data.Add("Customer", "CustomerName", "Bolt")
        Data.Add("Main", "FormNo", 1, "ProjectName", "Old", "CustomerName", "Acme", "To", Today.AddDays(-10), "SiteName", "North")
        Data.Add("Main", "FormNo", 2, "ProjectName", "Soon", "CustomerName", "Acme", "To", Today.AddDays(10), "SiteName", "South")
        Data.Add("Main", "FormNo", 3, "ProjectName", "Later", "CustomerName", "Bolt", "To", Today.AddDays(100))
        Data.Add("SystemInstalled", "SystemName", "Water", "FormNo", 2)
        Data.Add("SystemInstalled", "SystemName", "Fire", "FormNo", 2)
        Data.Add("SystemInstalled", "SystemName", "Gas", "FormNo", 3)
    End Sub

    Private Shared Function StartWithProjects() As Maintenance.frmInstallationForm
        SeedProjects()
        Dim Main As Maintenance.frmInstallationForm = Program.Start()
        Program.Login(Main)
        Program.ShowType(Main, "All")
        Return Main
    End Function

    <Fact>
    Public Sub StartsLoggedOutAndLoginEnablesTheCommands()
        ' Ui.Run wraps each test body, and every window here is reached from Program.Start, as in
        ' the other tests.
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = Program.Start()
                   ' Before login, the type list and the project commands are disabled, and Login
                   ' is the only command checked as enabled.
                   Assert.False(Main.lstType.Enabled)
                   Assert.False(Main.toolsAddNewProject.Enabled)
                   Assert.False(Main.AddNewProjectToolStripMenuItem.Enabled)
                   Assert.False(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.True(Main.LoginToolStripMenuItem.Enabled)

                   Program.Login(Main)
                   Assert.True(Main.lstType.Enabled)
                   Assert.True(Main.toolsAddNewProject.Enabled)
                   Assert.True(Main.AddNewProjectToolStripMenuItem.Enabled)
                   Assert.True(Main.UsersToolStripMenuItem.Enabled)
                   Assert.True(Main.toolsItems.Enabled)
                   ' Save stays disabled after login because no project is selected yet;
                   ' SelectingAProjectShowsItsDetailsSystemsAndWarranty shows that selecting one
                   ' enables it.
                   Assert.False(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TreeShowsTheProjectsOfTheChosenType()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   ' Tree sorts the paths, so these asserts do not depend on node order. With To
                   ' at -10, +10 and +100 days from Today, All shows all three projects.
                   Assert.Equal({"Acme\Old", "Acme\Soon", "Bolt\Later"}, Program.Tree(Main))
                   ' Under warranty keeps the two projects whose To lies ahead: Soon at +10 days
                   ' and Later at +100.
                   Program.ShowType(Main, "Under warranty")
                   Assert.Equal({"Acme\Soon", "Bolt\Later"}, Program.Tree(Main))
                   ' About to expire keeps Soon at +10 days and drops Later at +100, so the
                   ' window's limit lies between those two.
                   Program.ShowType(Main, "Warranty about to expire")
                   Assert.Equal({"Acme\Soon"}, Program.Tree(Main))
                   ' Only Old, whose To was ten days ago, is past its warranty.
                   Program.ShowType(Main, "Not under warranty")
                   Assert.Equal({"Acme\Old"}, Program.Tree(Main))
                   ' Only Acme gets a node, so a customer with no project of the chosen type is
                   ' left out of the tree.
                   Assert.Equal(1, Main.TreeView1.Nodes.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAProjectShowsItsDetailsSystemsAndWarranty()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   ' FormNo 2 is shown padded to four digits.
                   Assert.Equal("0002", Main.txtFormNo.Text)
                   Assert.Equal("Acme", Main.txtCompany.Text)
                   Assert.Equal("South", Main.txtSiteName.Text)
                   ' The systems come out as Fire, Water, although Water was seeded first.
                   Assert.Equal({"Fire", "Water"}, Data.Items(Main.lstSystem))
                   ' Soon's To lies ten days ahead, so its status reads Under Warranty.
                   Assert.Equal("Under Warranty", Main.lblWarrantyStatus.Text)
                   Assert.True(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.True(Main.toolsAddSystem.Enabled)

                   Program.SelectProject(Main, "Acme\Old")
                   Assert.Equal("Warranty Expired", Main.lblWarrantyStatus.Text)
                   ' Old has no SystemInstalled rows, so Soon's Fire and Water must be cleared
                   ' when Old is selected.
                   Assert.Empty(Main.lstSystem.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveProjectWritesTheRowAndChangesAreOfferedForSaving()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   ' The text is set directly and then a key down is raised, so the box sees a new
                   ' value and a keystroke, as typing would give it.
                   Main.txtSiteName.Text = "East"
                   Program.Key(Main.txtSiteName, Keys.E)
                   ' An emptied To box is saved as OLE Automation date zero, not as DBNull.
                   Main.txtTo.Text = ""
                   Main.SaveProjectToolStripMenuItem.PerformClick()
                   Dim Row As DataRow = Data.Table("Main").Select("FormNo = 2")(0)
                   Assert.Equal("East", Row("SiteName"))
                   Assert.Equal(Date.FromOADate(0), Row("To"))
                   Assert.Empty(Ui.Messages)

                   ' Leaving a changed project asks to save it.
                   Main.txtSiteName.Text = "West"
                   Program.Key(Main.txtSiteName, Keys.W)
                   ' Ui.Answer is given before the action that asks the question, so the reply is
                   ' ready when the question is shown.
                   Ui.Answer("Yes")
                   Program.SelectProject(Main, "Bolt\Later")
                   ' The question names the project being left (Soon), not the one being selected
                   ' (Later).
                   Assert.Equal({"Do you want to save the data for the project Soon"}, Ui.Messages)
                   ' Answering Yes saved West into Soon's row (FormNo 2) before the selection
                   ' moved to Later.
                   Assert.Equal("West", Data.Table("Main").Select("FormNo = 2")(0)("SiteName"))

                   ' So does File > Close.
                   Main.txtSiteName.Text = "Bay"
                   Program.Key(Main.txtSiteName, Keys.B)
                   Ui.Answer("No")
                   Main.CloseToolStripMenuItem.PerformClick()
                   ' Messages(1) is checked because the question from leaving Soon is still entry
                   ' 0.
                   Assert.Equal("Do you want to save the data for the project Later", Ui.Messages(1))
                   ' Answering No leaves Later's SiteName as it was seeded: it had none, and Bay
                   ' is not written.
                   Assert.Equal("", Data.Table("Main").Select("FormNo = 3")(0)("SiteName"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CalendarFillsTheDateBoxThatAskedForIt()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   ' The calendar stays hidden until a date box asks for it.
                   Assert.False(Main.MonthCalendar1.Visible)
                   Program.SelectProject(Main, "Acme\Soon")
                   Dim Picked As Date = Today.AddDays(-1)
                   Program.Click(Main.txtTo)
                   Assert.True(Main.MonthCalendar1.Visible)
                   ' The protected OnDateSelected is raised through reflection. Picking yesterday
                   ' for To moves Soon from Under Warranty to Warranty Expired on screen, with no
                   ' save needed.
                   Program.Raise(Main.MonthCalendar1, "OnDateSelected", New DateRangeEventArgs(Picked, Picked))
                   ' CStr formats with the current culture, so the expected text matches whatever
                   ' the box was given.
                   Assert.Equal(CStr(Picked), Main.txtTo.Text)
                   Assert.Equal("Warranty Expired", Main.lblWarrantyStatus.Text)
                   ' Picking a date hides the calendar again.
                   Assert.False(Main.MonthCalendar1.Visible)

                   ' The second pick goes to txtISDate, the box clicked last, so the calendar
                   ' fills whichever box opened it.
                   Program.Click(Main.txtISDate)
                   Program.Raise(Main.MonthCalendar1, "OnDateSelected", New DateRangeEventArgs(Picked, Picked))
                   Assert.Equal(CStr(Picked), Main.txtISDate.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ItemsGridPicksInsertsDeletesAndSavesRows()
        Ui.Run(Sub()
                   ' The item's Supplier is Sup, so choosing Sup in the picker below lists it in
                   ' the picker's first row.
                   Data.Add("Supplier", "SupplierName", "Sup")
                   Data.Add("Items", "ItemCode", "IC1", "ItemDescription", "Pump", "Supplier", "Sup", "RecNo", 0)
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   ' The items grid appears once a system of the selected project is chosen.
                   Assert.True(Main.gbItems.Visible)

                   ' F1 in an item code box opens the picker; Enter on a picked row fills the grid row.
                   Program.Key(Main.txtIC1, Keys.F1)
                   Assert.True(Main.SelectItems1.Visible)
                   ' Choosing the supplier fills the picker's rows with that supplier's items;
                   ' here that is just the Pump row.
                   Main.SelectItems1.comSupplier.SelectedItem = "Sup"
                   ' Enter on a blank row below the list, with no item chosen, picks nothing.
                   Program.Click(Main.SelectItems1.txtIC5)
                   ' With one item listed, picker row 5 is blank, and Enter there leaves the main
                   ' grid's row 1 empty.
                   Program.Key(Main.SelectItems1.txtIC5, Keys.Enter)
                   Assert.Equal("", Main.txtIC1.Text)
                   Program.Click(Main.SelectItems1.txtIC1)
                   Program.Key(Main.SelectItems1.txtIC1, Keys.Enter)
                   ' Enter on picker row 1 copies both the code and the description into the main
                   ' grid's row 1.
                   Assert.Equal("IC1", Main.txtIC1.Text)
                   Assert.Equal("Pump", Main.txtID1.Text)

                   ' A row is chosen by its button, which enables Insert Row and Delete Row.
                   Program.Raise(Main.Button1, "OnGotFocus", EventArgs.Empty)
                   ' Insert Row pushes IC1 down to row 2 and leaves row 1 blank.
                   Main.InsertRowToolStripMenuItem.PerformClick()
                   Assert.Equal("", Main.txtIC1.Text)
                   Assert.Equal("IC1", Main.txtIC2.Text)
                   ' Delete Row on row 1 removes the blank row, so IC1 moves back up.
                   Main.DelRowToolStripMenuItem.PerformClick()
                   Assert.Equal("IC1", Main.txtIC1.Text)

                   ' A letter key in a quantity box shows this message.
                   Program.Key(Main.txtQty1, Keys.A)
                   Assert.Equal({"Invalid entry please enter a number"}, Ui.Messages)
                   Main.txtQty1.Text = "5"
                   ' A key up with a digit follows the text change, as typing would, so the
                   ' quantity 5 is taken as an edit.
                   Program.Raise(Main.txtQty1, "OnKeyUp", New KeyEventArgs(Keys.D5))

                   Main.SaveProjectToolStripMenuItem.PerformClick()
                   Assert.True(Main.gbItems.Visible)
                   Assert.Equal("IC1", Main.txtIC1.Text)
                   Dim Row As DataRow = Data.Table("ProjItems").Rows(0)
                   ' The saved ProjItems row, in column order, is SlNo 1, code, description,
                   ' quantity 5, system Water and FormNo 2, the Soon project.
                   Assert.Equal({"1", "IC1", "Pump", "5", "Water", "2"}, Array.ConvertAll(Row.ItemArray, Function(v) CStr(v)))

                   ' Leaving Soon and coming back reloads the grid from ProjItems, which shows the
                   ' save persisted.
                   Program.SelectProject(Main, "Bolt\Later")
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   Assert.Equal("IC1", Main.txtIC1.Text)
                   Assert.Equal("5", Main.txtQty1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSystemIsRefusedWhileItHasItems()
        Ui.Run(Sub()
                   ' Water on Soon has an item, so its delete should be refused; Fire has none.
                   Data.Add("ProjItems", "SlNo", 1, "ItemCode", "IC1", "System", "Water", "FormNo", 2)
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   ' Yes answers the confirmation that comes first as Messages(0); the refusal
                   ' that follows is Messages(1), and all three SystemInstalled rows stay.
                   Ui.Answer("Yes")
                   Main.DeleteSystemToolStripMenuItem.PerformClick()
                   Assert.Equal("Please delete the items installed for this system and then delete the system", Ui.Messages(1))
                   Assert.Equal(3, Data.Table("SystemInstalled").Rows.Count)

                   Main.lstSystem.SelectedItem = "Fire"
                   Ui.Answer("Yes")
                   Main.DeleteSystemToolStripMenuItem.PerformClick()
                   ' Only Soon's Fire row is removed; Gas, which belongs to FormNo 3, stays in the
                   ' table but not in Soon's list.
                   Assert.Equal({"Water", "Gas"}, Data.Column("SystemInstalled", "SystemName"))
                   Assert.Equal({"Water"}, Data.Items(Main.lstSystem))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteProjectRemovesItsRowsFromEveryTable()
        Ui.Run(Sub()
                   ' Each table gets one row for FormNo 2 and one for FormNo 3, so the asserts
                   ' show that only Soon's rows go.
                   Data.Add("ProjItems", "SlNo", 1, "ItemCode", "IC1", "System", "Water", "FormNo", 2)
                   Data.Add("ProjItems", "SlNo", 1, "ItemCode", "IC2", "System", "Gas", "FormNo", 3)
                   Data.Add("Service", "Date", Today, "Service", "Check", "FormNo", 2, "RowNo", 1)
                   Data.Add("Service", "Date", Today, "Service", "Clean", "FormNo", 3, "RowNo", 1)
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Ui.Answer("Yes")
                   Main.DeleteProjectToolStripMenuItem.PerformClick()
                   ' The confirmation names the project being deleted.
                   Assert.Equal({"Are you sure you want to delete this project Soon ?"}, Ui.Messages)
                   Assert.Equal({"Old", "Later"}, Data.Column("Main", "ProjectName"))
                   Assert.Equal({"Gas"}, Data.Column("SystemInstalled", "SystemName"))
                   Assert.Equal({"IC2"}, Data.Column("ProjItems", "ItemCode"))
                   Assert.Equal({"Clean"}, Data.Column("Service", "Service"))
                   ' The tree drops Soon but keeps Acme, which still has Old.
                   Assert.Equal({"Acme\Old", "Bolt\Later"}, Program.Tree(Main))
                   ' After the delete no project is selected, so Save is disabled and the fields
                   ' are empty.
                   Assert.False(Main.SaveProjectToolStripMenuItem.Enabled)
                   Assert.Equal("", Main.txtProjectName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingATypeLeavesNoProjectOnScreen()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Program.ShowType(Main, "Under warranty")
                   ' Choosing a type clears the fields, the system list and the Service button of
                   ' the project that was shown.
                   Assert.Equal({"", "", "", ""}, {Main.txtProjectName.Text, Main.txtCompany.Text, Main.txtSiteName.Text, Main.txtTo.Text})
                   Assert.Empty(Main.lstSystem.Items)
                   Assert.False(Main.btService.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Enter in row 4's quantity moves to row 5, and what is typed there stays in row 5.
    ''' </summary>
    <Fact>
    Public Sub EnterInAQuantityMovesToTheNextRow()
        Ui.Run(Sub()
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   ' Row 4's quantity box takes focus first, so the Enter key that follows is read
                   ' as coming from row 4.
                   Program.Raise(Main.txtQty4, "OnGotFocus", EventArgs.Empty)
                   Program.Key(Main.txtQty4, Keys.Enter)
                   ' Row 5 was never focused by the test; the code typed here must reach row 5
                   ' because Enter moved there.
                   Main.txtIC5.Text = "C5"
                   Program.Raise(Main.txtIC5, "OnKeyUp", New KeyEventArgs(Keys.D5))
                   ' The description box of row 5 is focused before it is typed into, as a click
                   ' on it would do.
                   Program.Raise(Main.txtID5, "OnGotFocus", EventArgs.Empty)
                   Main.txtID5.Text = "D5"
                   Program.Raise(Main.txtID5, "OnKeyUp", New KeyEventArgs(Keys.D5))
                   Main.SaveProjectToolStripMenuItem.PerformClick()
                   ' One ProjItems row is saved, holding C5 and D5, so rows 1 to 4, which were
                   ' left empty, add nothing.
                   Assert.Equal({"C5"}, Data.Column("ProjItems", "ItemCode"))
                   Assert.Equal({"D5"}, Data.Column("ProjItems", "ItemDes"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Items with SlNos 1 and 3 fill grid rows 1 and 2. Backspace in a code or description box is
    ''' an edit, offered for saving when the system changes.
    ''' </summary>
    <Fact>
    Public Sub ItemsShowInSerialOrderAndBackspaceEditsAreSaved()
        Ui.Run(Sub()
                   ' SlNos 1 and 3 leave a gap at 2.
                   Data.Add("ProjItems", "SlNo", 1, "ItemCode", "IC1", "ItemDes", "Pump", "System", "Water", "FormNo", 2)
                   Data.Add("ProjItems", "SlNo", 3, "ItemCode", "IC3", "ItemDes", "Valve", "System", "Water", "FormNo", 2)
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   ' The grid closes that gap: SlNo 3 fills row 2, with no blank row for SlNo 2.
                   Assert.Equal({"IC1", "IC3"}, {Main.txtIC1.Text, Main.txtIC2.Text})

                   ' IC1 loses its last character and becomes IC; Valve in row 2's description
                   ' becomes Valv.
                   For Each Box As TextBox In {Main.txtIC1, Main.txtID2}
                       ' Water is chosen again on each pass, because the previous pass ended on
                       ' Fire.
                       Main.lstSystem.SelectedItem = "Water"
                       Program.Raise(Box, "OnGotFocus", EventArgs.Empty)
                       Box.Text = Box.Text.Remove(Box.Text.Length - 1)
                       Program.Key(Box, Keys.Back)
                       ' Backspace is raised as both key down and key up, after the text was
                       ' shortened.
                       Program.Raise(Box, "OnKeyUp", New KeyEventArgs(Keys.Back))
                       ' Switching to Fire is the step that asks about saving, so the answer is
                       ' given before it.
                       Ui.Answer("Yes")
                       Main.lstSystem.SelectedItem = "Fire"
                   Next
                   Assert.Equal({"Do you want to save the items?", "Do you want to save the items?"}, Ui.Messages)
                   ' Both edits were saved, and the fields that were not edited keep their values.
                   Assert.Equal({"IC", "IC3"}, Data.Column("ProjItems", "ItemCode"))
                   Assert.Equal({"Pump", "Valv"}, Data.Column("ProjItems", "ItemDes"))
               End Sub)
    End Sub

    ''' <summary>
    ''' With the grid scrolled down two rows, the top visible row is item 3.
    ''' </summary>
    <Fact>
    Public Sub InsertAndDeleteRowActOnTheSelectedItem()
        Ui.Run(Sub()
                   ' Eighteen items on Water give the grid more rows than it shows, so the scroll
                   ' bar comes into play.
                   For I As Integer = 1 To 18
                       Data.Add("ProjItems", "SlNo", I, "ItemCode", "IC" & I, "System", "Water", "FormNo", 2)
                   Next
                   Dim Main As Maintenance.frmInstallationForm = StartWithProjects()
                   Program.SelectProject(Main, "Acme\Soon")
                   Main.lstSystem.SelectedItem = "Water"
                   ' Scrolling down two rows puts SlNo 3 in row 1, so Delete Row removes IC3 and
                   ' IC4 moves up.
                   Main.VScrollBar1.Value = 2
                   Program.Raise(Main.Button1, "OnGotFocus", EventArgs.Empty)
                   Main.DelRowToolStripMenuItem.PerformClick()
                   Assert.Equal("IC4", Main.txtIC1.Text)
                   ' The Insert key on row 1's button acts as Insert Row does, putting a blank row
                   ' above IC4.
                   Program.Key(Main.Button1, Keys.Insert)
                   Assert.Equal({"", "IC4"}, {Main.txtIC1.Text, Main.txtIC2.Text})
                   Main.SaveProjectToolStripMenuItem.PerformClick()
                   Dim Kept As List(Of String) = Data.Column("ProjItems", "ItemCode")
                   ' IC3 is gone, so the first three codes are IC1, IC2 and IC4.
                   Assert.Equal({"IC1", "IC2", "IC4"}, Kept.GetRange(0, 3))
                   ' 17 is the 18 seeded items less the deleted IC3; the blank inserted row adds
                   ' no row.
                   Assert.Equal(17, Kept.Count)
               End Sub)
    End Sub
End Class
