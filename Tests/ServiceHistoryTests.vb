''' <summary>
''' The service history window (frmServiceHistory), opened from the main window's Service button
''' for the selected project.
''' </summary>
Public Class ServiceHistoryTests
    ''' <summary>
    ''' A fixed base day; every other date in these tests is an offset from it, so the expected
    ''' display order follows from the offsets alone.
    ''' </summary>
    Private Shared ReadOnly Day1 As Date = #3/10/2023#

    <Fact>
    Public Sub AddEditAndDeleteShownInDateOrder()
        Ui.Run(Sub()
                   ' This row belongs to FormNo 2, not the selected project. The test expects it
                   ' to stay hidden in the window (Opened is empty) but to remain stored unchanged
                   ' (the last assert).
                   Data.Add("Service", "Date", Day1, "Service", "Other project", "FormNo", 2, "RowNo", 0)
                   Dim Main As Maintenance.frmInstallationForm = Open()
                   Dim Title As String = Nothing
                   Dim Opened, Added, Edited, Deleted As List(Of String)
                   Dim EditText As String = Nothing
                   ' The handler runs only once the service history form opens after the btService
                   ' click below. That is why the captured lists are asserted only after that
                   ' click.
                   Ui.OnForm(Of Maintenance.frmServiceHistory)(
                       Sub(Form)
                           Title = Form.Label1.Text
                           Opened = Shown(Form)
                           ' The entries go in out of date order (B, then A, then C). The Added
                           ' assert shows the screen still lists them A, B, C, so the window sorts
                           ' rows by date and not by insertion.
                           AddEntry(Form, Day1.AddDays(1), "B")
                           AddEntry(Form, Day1, "A")
                           AddEntry(Form, Day1.AddDays(5), "C")
                           Added = Shown(Form)

                           ' The third screen row holds C at this point. Edit loads its text,
                           ' which is asserted as "C".
                           Program.Click(Form.txtSer3)
                           Form.tsEdit.PerformClick()
                           EditText = Form.txtGbSer.Text
                           ' Moving C to the day before the base day makes it the first row. The
                           ' expected order becomes C2, A, B.
                           PickDate(Form, Day1.AddDays(-1))
                           Form.txtGbSer.Text = "C2"
                           Form.btOK.PerformClick()
                           Edited = Shown(Form)

                           ' After the edit, the second row is A, so A is the entry deleted.
                           Program.Click(Form.txtDate2)
                           ' The answer is queued before the click because the confirmation box
                           ' appears while Delete runs. The box's text is checked in Ui.Messages.
                           Ui.Answer("Yes")
                           Form.tsDelete.PerformClick()
                           Deleted = Shown(Form)
                           Form.tsClose.PerformClick()
                       End Sub)
                   Main.btService.PerformClick()
                   Assert.Equal("Service history of project Proj of Cust", Title)
                   Assert.Empty(Opened)
                   Assert.Equal({Row(Day1, "A"), Row(Day1.AddDays(1), "B"), Row(Day1.AddDays(5), "C")}, Added)
                   Assert.Equal("C", EditText)
                   Assert.Equal({Row(Day1.AddDays(-1), "C2"), Row(Day1, "A"), Row(Day1.AddDays(1), "B")}, Edited)
                   Assert.Equal({Row(Day1.AddDays(-1), "C2"), Row(Day1.AddDays(1), "B")}, Deleted)
                   Assert.Equal({"Are you sure you want to delete this row?"}, Ui.Messages)
                   ' Stored sorts by service text ("B" < "C2" < "Other project"). Both rows added
                   ' here carry the selected project's FormNo 1.
                   Assert.Equal({Row(Day1.AddDays(1), "B", 1), Row(Day1.AddDays(-1), "C2", 1), Row(Day1, "Other project", 2)}, Stored())
               End Sub)
    End Sub

    ''' <summary>
    ''' Add after Edit, or Edit (the command or a double click) after Add, without Cancel: the OK
    ''' saves only the entry of the command given last.
    ''' </summary>
    <Fact>
    Public Sub OneOkSavesOneEntry()
        Ui.Run(Sub()
                   Data.Add("Service", "Date", Day1, "Service", "A", "FormNo", 1, "RowNo", 0)
                   Dim Main As Maintenance.frmInstallationForm = Open()
                   Dim EditThenAdd, AddThenEdit, AddThenDoubleClick As List(Of String)
                   Ui.OnForm(Of Maintenance.frmServiceHistory)(
                       Sub(Form)
                           ' Row 1 (A) is selected, and Edit comes before Add. The OK must store a
                           ' new entry B and leave A unchanged.
                           Program.Click(Form.txtDate1)
                           Form.tsEdit.PerformClick()
                           Form.tsAdd.PerformClick()
                           PickDate(Form, Day1.AddDays(1))
                           Form.txtGbSer.Text = "B"
                           Form.btOK.PerformClick()
                           EditThenAdd = Shown(Form)

                           ' Add, then Edit on the selected A. The OK must change A to A2 and add
                           ' nothing.
                           Program.Click(Form.txtDate1)
                           Form.tsAdd.PerformClick()
                           Form.tsEdit.PerformClick()
                           Form.txtGbSer.Text = "A2"
                           Form.btOK.PerformClick()
                           AddThenEdit = Shown(Form)

                           Form.tsAdd.PerformClick()
                           ' A double click on the second service box (B) after Add acts as Edit,
                           ' so the OK rewrites B as B2.
                           Program.Raise(Form.txtSer2, "OnDoubleClick", EventArgs.Empty)
                           Form.txtGbSer.Text = "B2"
                           Form.btOK.PerformClick()
                           AddThenDoubleClick = Shown(Form)
                           Form.tsClose.PerformClick()
                       End Sub)
                   Main.btService.PerformClick()
                   Assert.Equal({Row(Day1, "A"), Row(Day1.AddDays(1), "B")}, EditThenAdd)
                   Assert.Equal({Row(Day1, "A2"), Row(Day1.AddDays(1), "B")}, AddThenEdit)
                   Assert.Equal({Row(Day1, "A2"), Row(Day1.AddDays(1), "B2")}, AddThenDoubleClick)
                   ' Exactly two stored rows show that none of the three OKs created an extra
                   ' entry.
                   Assert.Equal({Row(Day1, "A2", 1), Row(Day1.AddDays(1), "B2", 1)}, Stored())
               End Sub)
    End Sub

    ''' <summary>
    ''' Starts the program with project Cust\Proj (FormNo 1) selected.
    ''' </summary>
    Private Shared Function Open() As Maintenance.frmInstallationForm
        Data.Add("Customer", "CustomerName", "Cust")
        Data.Add("Main", "FormNo", 1, "ProjectName", "Proj", "CustomerName", "Cust", "To", Today.AddDays(5))
        Dim Main As Maintenance.frmInstallationForm = Program.Start()
        ' The program is logged in, set to show all types, and then the project is selected by its
        ' customer\project path.
        Program.Login(Main)
        Program.ShowType(Main, "All")
        Program.SelectProject(Main, "Cust\Proj")
        Return Main
    End Function

    ''' <summary>
    ''' Opens the add panel with Add, picks the date in the calendar as the user does, and saves
    ''' with OK.
    ''' </summary>
    Private Shared Sub AddEntry(ByVal Form As Maintenance.frmServiceHistory, ByVal Day As Date, ByVal Service As String)
        Form.tsAdd.PerformClick()
        PickDate(Form, Day)
        Form.txtGbSer.Text = Service
        Form.btOK.PerformClick()
    End Sub

    ''' <summary>
    ''' The date box is clicked first, then the calendar's DateSelected event is raised with a
    ''' one-day range, the way a user's pick reaches the form.
    ''' </summary>
    Private Shared Sub PickDate(ByVal Form As Maintenance.frmServiceHistory, ByVal Day As Date)
        Program.Click(Form.txtGbDate)
        Program.Raise(Form.MonthCalendar1, "OnDateSelected", New DateRangeEventArgs(Day, Day))
    End Sub

    ''' <summary>
    ''' For example, Row(Day1, "A", 1) gives Day1 as yyyy-MM-dd followed by " A 1". A FormNo of 0 is
    ''' left out, which matches screen rows, since they show no FormNo.
    ''' </summary>
    Private Shared Function Row(ByVal Day As Date, ByVal Service As String, Optional ByVal FormNo As Integer = 0) As String
        Return Day.ToString("yyyy-MM-dd") & " " & Service & If(FormNo = 0, "", " " & FormNo)
    End Function

    ''' <summary>The filled screen rows, top down.</summary>
    Private Shared Function Shown(ByVal Form As Maintenance.frmServiceHistory) As List(Of String)
        Dim Rows As New List(Of String)
        ' The window has five fixed rows of text boxes. A row counts as filled only when its date
        ' box has text, so empty rows are skipped.
        Dim Dates() As TextBox = {Form.txtDate1, Form.txtDate2, Form.txtDate3, Form.txtDate4, Form.txtDate5}
        Dim Services() As TextBox = {Form.txtSer1, Form.txtSer2, Form.txtSer3, Form.txtSer4, Form.txtSer5}
        For I As Integer = 0 To Dates.Length - 1
            If Dates(I).Text <> "" Then Rows.Add(Row(CDate(Dates(I).Text), Services(I).Text))
        Next
        Return Rows
    End Function

    ''' <summary>The Service table's rows in order of their service text, with their FormNo.</summary>
    Private Shared Function Stored() As List(Of String)
        Dim Rows As New List(Of String)
        ' The empty filter selects every row, including other projects' rows. The rows are sorted
        ' by the Service column.
        For Each Record As DataRow In Data.Table("Service").Select("", "Service")
            Rows.Add(Row(CDate(Record("Date")), CStr(Record("Service")), CInt(Record("FormNo"))))
        Next
        Return Rows
    End Function
End Class
