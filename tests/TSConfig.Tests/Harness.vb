<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread (the program's default form instances belong to a thread),
''' takes the steps that a test queues while the program's own loops pump messages, closes
''' message boxes and keeps their text, and links the program's COM7 to a converter stand-in
''' over a socat pty pair.
''' </summary>
Friend Module Harness
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Driver As Windows.Forms.Timer
    Private Poster As Control
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Boolean), Action))
    Private Socat As Process
    Private Deadline As Date
    Private TimedOut As Boolean
    Public ReadOnly Messages As New List(Of String)

    Public Sub OnUi(Body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                      For Each Item As Action In Work.GetConsumingEnumerable()
                                          Item()
                                      Next
                                  End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim Failure As Exception = Nothing
        Using Done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Messages.Clear() : Steps.Clear()
                             ApplicationIsClosing = False : BlockClose = False : Connected = False : SkipTimeoutMessage = False
                             ComPoort = 7 : BaudRateValue = 9600
                             Deadline = Now.AddSeconds(90) : TimedOut = False
                             Driver = New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                             AddHandler Driver.Tick, AddressOf Drive
                             If Poster Is Nothing Then Poster = New Control : Poster.CreateControl()
                             Body()
                         Catch ex As Exception
                             Failure = ex
                         Finally
                             Cleanup()
                             Done.Set()
                         End Try
                     End Sub)
            Done.Wait()
        End Using
        If TimedOut Then Throw New TimeoutException("closed every window after 90 s; steps left: " & Steps.Count & "; messages: " & String.Join(" | ", Messages))
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    Private Sub Cleanup()
        Driver.Dispose()
        BlockClose = False
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Close()
        Next
        Application.DoEvents()
        If main.SerPort.IsOpen Then main.SerPort.Close()
        If Socat IsNot Nothing AndAlso Not Socat.HasExited Then Socat.Kill()
        Socat = Nothing
    End Sub

    ''' <summary>Queues a step: Action runs once Condition holds, after the steps before it.</summary>
    Public Sub [When](Condition As Func(Of Boolean), Action As Action)
        Steps.Enqueue(New KeyValuePair(Of Func(Of Boolean), Action)(Condition, Action))
    End Sub

    Private Sub Drive(sender As Object, e As EventArgs)
        If Now > Deadline Then
            ' A step that never came true leaves the program in a modal loop: every window is closed.
            TimedOut = True
            ApplicationIsClosing = True
            For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                Open.Close()
            Next
            Exit Sub
        End If
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Open.GetType().Name = "MessageBoxForm" AndAlso Open.Visible Then
                Messages.Add(CStr(Open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Open)))
                Open.Close()
            End If
        Next
        ' A step runs after this tick, so that a dialog it opens lets the ticks go on.
        If Steps.Count > 0 AndAlso Steps.Peek().Key.Invoke() Then Poster.BeginInvoke(Steps.Dequeue().Value)
    End Sub

    ''' <summary>Pumps messages until Condition holds; the program's loops run inside.</summary>
    Public Sub Pump(Condition As Func(Of Boolean), Optional Seconds As Integer = 30)
        Dim Limit As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Limit Then Throw New TimeoutException("waited " & Seconds & " s; steps left: " & Steps.Count & "; messages: " & String.Join(" | ", Messages))
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    Public Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' The dialog with this title once it has shown for a second: Mono's file dialog deadlocks
    ''' when it is closed while it still draws its file list.
    ''' </summary>
    Public Function Dialog(Title As String) As Form
        Dim Box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible And f.Text = Title)
        If Box Is Nothing Then Return Nothing
        If Not Seen.ContainsKey(Box) Then Seen(Box) = Now
        If Now < Seen(Box).AddSeconds(1) Then Return Nothing
        Return Box
    End Function
    Private ReadOnly Seen As New Dictionary(Of Form, Date)

    ''' <summary>Hovers the mouse over a control or a status strip item.</summary>
    Public Sub Hover(Target As Object)
        Dim Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Target.GetType().GetMethod("OnMouseHover", Flags, Nothing, {GetType(EventArgs)}, Nothing).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers a file dialog of Mono's: the file name, then Open or Save.</summary>
    Public Sub Answer(Box As Form, FileName As String)
        Dim All = Function(c As Control) c.Controls.Cast(Of Control)()
        Dim Walk As Func(Of Control, IEnumerable(Of Control)) = Function(c) All(c).Concat(All(c).SelectMany(Function(x) Walk(x)))
        Dim Label As Control = Walk(Box).First(Function(c) c.Text = "File name:")
        Walk(Box).OfType(Of ComboBox)().First(Function(c) c.Top = Label.Top).Text = FileName
        Walk(Box).OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>
    ''' Starts the main window as My.Application does (its monitor loop runs 500 ms later) and
    ''' returns it: once it is closed, main is a new window.
    ''' </summary>
    Public Function StartMain() As ConfigForm
        main.Show()
        Return main
    End Function

    ''' <summary>Loads the main window (buffers, folders, saved options) without its monitor loop.</summary>
    Public Function LoadMain() As ConfigForm
        main.Show()
        main.TimerAppStart.Stop()
        Return main
    End Function

    ''' <summary>Loads the main window and connects on COM7 through a connect dialog.</summary>
    Public Sub ConnectNow()
        LoadMain()
        Dim Dialog As New connect
        Dialog.Show()
        Dialog.TextBoxCOMpoort.Text = "7"
        Dialog.ButtonConnect.PerformClick()
    End Sub

    ''' <summary>Connects on COM7 through the connect dialog, once monitor shows it.</summary>
    Public Sub ConnectOnCom7()
        [When](Function() Shown(Of connect)() IsNot Nothing, Sub()
                                                                 Dim Dialog As connect = Shown(Of connect)()
                                                                 Dialog.TextBoxCOMpoort.Text = "7"
                                                                 Dialog.ButtonConnect.PerformClick()
                                                             End Sub)
    End Sub

    ''' <summary>
    ''' Starts socat (near end COM7, far end COM7.converter, in the working folder) and serves the
    ''' stand-in on it from a thread of this process.
    ''' </summary>
    Public Function Link(Optional Conv As Converter = Nothing) As Converter
        If Conv Is Nothing Then Conv = New Converter
        IO.File.Delete("COM7") : IO.File.Delete("COM7.converter")
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM7 pty,raw,echo=0,link=COM7.converter") With {.UseShellExecute = False})
        Dim Limit As Date = Now.AddSeconds(10)
        Do Until IO.File.Exists("COM7.converter") And IO.File.Exists("COM7") Or Now > Limit
            Thread.Sleep(20)
        Loop
        Dim Server As New Thread(Sub() Conv.Serve("COM7.converter")) With {.IsBackground = True}
        Server.Start()
        Return Conv
    End Function
End Module
