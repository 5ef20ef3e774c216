Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs each test on the one thread that owns the program's forms (My.Forms keeps one set of
''' default instances per thread), on fresh copies of the shipped data files, and answers the
''' message boxes and dialogs that the program shows while a test waits on them.
''' </summary>
Public Module Ui
    Private ReadOnly Jobs As New BlockingCollection(Of Action)
    Private Worker As Thread
    Private WithEvents Ticker As System.Windows.Forms.Timer
    Private ReadOnly Answers As New Queue(Of String)
    Private ReadOnly Handlers As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private HandlerFailure As Exception

    ''' <summary>The text of every message box shown in the current test, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Property Folder As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    Public Sub Run(ByVal Body As Action)
        If Worker Is Nothing Then
            Worker = New Thread(AddressOf Work)
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.IsBackground = True
            Worker.Start()
        End If
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Jobs.Add(Sub()
                         Try
                             Fresh()
                             Body()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             If HandlerFailure IsNot Nothing Then Failure = HandlerFailure
                             Try
                                 CloseAll()
                             Catch ex As Exception
                                 If Failure Is Nothing Then Failure = ex
                             End Try
                             Done.Set()
                         End Try
                     End Sub)
            If Not Done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The test did not end.")
        End Using
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Sub Work()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Ticker = New System.Windows.Forms.Timer With {.Interval = 50}
        Ticker.Start()
        For Each Job As Action In Jobs.GetConsumingEnumerable()
            Job()
        Next
    End Sub

    ''' <summary>
    ''' Puts the shipped data files back, and forgets the answers and messages of the last test.
    ''' </summary>
    Private Sub Fresh()
        For Each Name As String In {"SystemSettings.mdb", "Maintenance.mdb"}
            IO.File.Copy(IO.Path.Combine(Folder, "Fresh", Name), IO.Path.Combine(Folder, Name), True)
            IO.File.SetLastWriteTimeUtc(IO.Path.Combine(Folder, Name), Date.UtcNow)
        Next
        IO.File.Delete(IO.Path.Combine(Folder, "UserSettings.xml"))
        Answers.Clear()
        Handlers.Clear()
        Messages.Clear()
        HandlerFailure = Nothing
    End Sub

    ''' <summary>
    ''' Closes every open form and drops the default instances, so the next test starts as the
    ''' program does.
    ''' </summary>
    Private Sub CloseAll()
        Answers.Clear()
        Handlers.Clear()
        Dim Main As Maintenance.frmInstallationForm = Maintenance.My.MyProject.Forms.m_frmInstallationForm
        If Main IsNot Nothing Then
            Main.FormDataChanged = False
            Main.PageDataChanged = False
        End If
        For Each Open As Form In OpenForms()
            Open.Dispose()
        Next
        Dim Forms As Object = Maintenance.My.MyProject.Forms
        For Each Field As Reflection.FieldInfo In Forms.GetType().GetFields()
            If GetType(Form).IsAssignableFrom(Field.FieldType) AndAlso Field.GetValue(Forms) IsNot Nothing Then
                CType(Field.GetValue(Forms), Form).Dispose()
                Field.SetValue(Forms, Nothing)
            End If
        Next
        Application.DoEvents()
    End Sub

    Public Function OpenForms() As List(Of Form)
        Dim List As New List(Of Form)
        For Each Open As Form In Application.OpenForms
            List.Add(Open)
        Next
        Return List
    End Function

    ''' <summary>The buttons to press on the next message boxes, in order ("Yes", "No", "OK").</summary>
    Public Sub Answer(ByVal ParamArray Buttons() As String)
        For Each Button As String In Buttons
            Answers.Enqueue(Button)
        Next
    End Sub

    ''' <summary>
    ''' Runs Act on the next form of type T that opens (a dialog the program shows). A failure in
    ''' Act closes that form and fails the test.
    ''' </summary>
    Public Sub OnForm(Of T As Form)(ByVal Act As Action(Of T))
        Handlers.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Act(CType(f, T))))
    End Sub

    ''' <summary>Lets the program's pending events run, such as Shown after Show.</summary>
    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' Each message box is noted and answered with the next queued button, or with OK or No
    ''' when none is queued. A dialog of the type the next handler waits for is handed to it.
    ''' </summary>
    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each Open As Form In OpenForms()
            If Open.GetType().Name = "MessageBoxForm" AndAlso Open.Visible AndAlso Open.Tag Is Nothing Then
                Open.Tag = "answered"
                Messages.Add(CStr(Open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Open)))
                Dim Wanted As String = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim Fallback As Button = Nothing
                For Each Child As Control In Open.Controls
                    Dim Button As Button = TryCast(Child, Button)
                    If Button Is Nothing Then Continue For
                    Dim Caption As String = Button.Text.Replace("&", "")
                    If Caption = Wanted Then
                        Fallback = Button
                        Exit For
                    ElseIf Wanted = "" AndAlso (Caption = "OK" OrElse Caption = "No") Then
                        Fallback = Button
                    End If
                Next
                Fallback.PerformClick()
                Return
            End If
        Next
        If Handlers.Count > 0 Then
            For Each Open As Form In OpenForms()
                If Open.GetType() Is Handlers.Peek().Key AndAlso Open.Visible Then
                    ' Run after this tick returns: Mono fires no tick while one runs, and the
                    ' handler's message boxes and dialogs need the next ticks.
                    Dim Act As Action(Of Form) = Handlers.Dequeue().Value
                    Dim Target As Form = Open
                    Open.BeginInvoke(New MethodInvoker(Sub()
                                                           Try
                                                               Act(Target)
                                                           Catch ex As Exception
                                                               ' Noted for the test, and the dialog closed so that it goes on.
                                                               If HandlerFailure Is Nothing Then HandlerFailure = ex
                                                               Target.Close()
                                                           End Try
                                                       End Sub))
                    Return
                End If
            Next
        End If
    End Sub
End Module
