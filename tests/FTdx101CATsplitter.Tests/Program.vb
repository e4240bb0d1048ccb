Imports System.Reflection

''' <summary>
''' Starts the program the way a user does (My.Application with FrmCAT as main form) on its own UI
''' thread, answers its message boxes and records their text, and runs code on the UI thread.
''' </summary>
Public Module Program
    Public Form As FrmCAT
    Public ReadOnly Messages As New List(Of String)
    ' Button captions ("Yes", "No", "OK", "Cancel") to press on the next message boxes; empty = first button.
    Public ReadOnly Answers As New Queue(Of String)
    ' Texts to type into the next InputBoxes (Mono's InputBox is a plain Form); none queued = left open.
    Public ReadOnly InputAnswers As New Queue(Of String)
    Private uiThread As Thread
    Private connected As Boolean
    ' One start of the program a process (tests/run.sh): Mono's Windows Forms keeps state of a first start.
    Private startFailure As Exception
    Private ReadOnly BoxType As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")

    Public ReadOnly Property CfgDir As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ftdx101cfg")
        End Get
    End Property

    Public ReadOnly Property RepoDir As String
        Get
            ' tests/run.sh starts the runner in the repository's folder (the runner then moves to the tests' folder).
            Dim d = New DirectoryInfo(Environment.GetEnvironmentVariable("PWD"))
            Do Until Directory.Exists(Path.Combine(d.FullName, "stubs"))
                d = d.Parent
            Loop
            Return d.FullName
        End Get
    End Property

    ''' <summary>Writes fileini.ini (and other files of the config folder), then starts the program and waits for Load to end.</summary>
    Public Sub Start(Optional fileini As String = "", Optional files As Dictionary(Of String, String) = Nothing)
        If startFailure IsNot Nothing Then Throw startFailure
        If uiThread IsNot Nothing Then Throw New InvalidOperationException("the program was started before in this process; tests/run.sh gives each start its own")
        If Directory.Exists(CfgDir) Then Directory.Delete(CfgDir, True)
        Directory.CreateDirectory(CfgDir)
        File.WriteAllText(Path.Combine(CfgDir, "fileini.ini"), fileini)
        If files IsNot Nothing Then
            For Each f In files
                File.WriteAllText(Path.Combine(CfgDir, f.Key), f.Value)
            Next
        End If
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Answers.Clear()
        Form = Nothing
        uiThread = New Thread(Sub()
                                  Dim app As New Global.FTdx101CATsplitter.My.MyApplication()
                                  AddHandler app.Startup, Sub() StartAnswering()
                                  app.Run(New String() {})
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        Try
            ' Mono runs Load inside the window's creation, before the form records its UI thread: until then
            ' InvokeRequired is False and Invoke runs on the caller's thread (and a timer started there never ticks).
            WaitFor(Function() Form IsNot Nothing AndAlso Not Form.isLoading AndAlso Form.IsHandleCreated AndAlso Form.InvokeRequired, 90)
        Catch ex As TimeoutException
            ' tests/run.sh runs a test whose start did not finish loading once more, in a new process.
            startFailure = If(Messages.Count = 0, New TimeoutException("the program did not finish loading in 90 s"), ex)
            Throw startFailure
        End Try
    End Sub

    'Closes the program at the end of a process's tests, answering "No" if closing asks.
    Public Sub [Stop]()
        If Form Is Nothing OrElse Not Form.IsHandleCreated Then Return
        Answers.Clear()
        Answers.Enqueue("No")
        Try
            Form.BeginInvoke(Sub() Form.Close())
        Catch
        End Try
        Dim sw = Stopwatch.StartNew()
        Do Until Form.IsDisposed OrElse sw.Elapsed.TotalSeconds > 20
            Thread.Sleep(50)
        Loop
    End Sub

    ' A timer on the UI thread ticks also inside modal loops: it answers each message box.
    Private Sub StartAnswering()
        ' Mono posts every WindowsFormsSynchronizationContext callback (Await, NAudio's events) through one
        ' static control made on the first UI thread of the process: each start needs one on its own UI thread.
        Dim uiControl As New Control()
        uiControl.CreateControl()
        GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, uiControl)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If Form Is Nothing Then Form = TryCast(Application.OpenForms("FrmCAT"), FrmCAT)
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType() Is GetType(Form) AndAlso f.Visible AndAlso f.AcceptButton IsNot Nothing AndAlso InputAnswers.Count > 0 Then
                                       f.Controls.OfType(Of TextBox).Single().Text = InputAnswers.Dequeue()
                                       f.AcceptButton.PerformClick()
                                   End If
                                   If f.GetType() IsNot BoxType OrElse Not f.Visible Then Continue For
                                   SyncLock Messages
                                       Messages.Add(CStr(BoxType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                   End SyncLock
                                   Dim buttons = CType(BoxType.GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Button())
                                   Dim want = If(Answers.Count > 0, Answers.Dequeue(), "")
                                   Dim b = If(buttons.FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.Text.Replace("&", "") = want), buttons.First(Function(x) x IsNot Nothing))
                                   b.PerformClick()
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Presses ON (Button13) and waits until the radio's model is detected.</summary>
    Public Sub Connect()
        UI(Sub() Form.Button13.PerformClick())
        WaitFor(Function() UI(Function() Form.LblDMP.Text <> "DETECT RTX" AndAlso Form.LblDMP.Text <> "PSE WAIT"), 30)
        ' Replies to ON's first full poll (TX;MX; among them) are still coming, and a late one would undo a
        ' press. The radio answers in order: once its "?;" to an unknown command sent now is counted in
        ' Label271, the poll's replies have all been read.
        Dim q = UI(Function() Form.Label271.Text)
        CallPrivate("SafeWrite", "ZZ;")
        WaitFor(Function() UI(Function() Form.Label271.Text) <> q, 30)
    End Sub

    ''' <summary>
    ''' For a class whose tests share one start: the stand-in radio (FTDX101D) on the CAT port named in fileini
    ''' (COM1 alone if none), the program started, ON pressed and the model detected. Later calls return.
    ''' </summary>
    Public Sub StartConnected(Optional fileini As String = Nothing, Optional files As Dictionary(Of String, String) = Nothing)
        If connected Then Return
        Devices.StartRadio()
        Start(If(fileini, "[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf), files)
        Connect()
        Assert.Equal("FTDX101D", UI(Function() Form.LblDMP.Text))
        connected = True
    End Sub

    ' As a user: brings the control's tab to the front.
    Public Sub ShowTabOf(c As Control)
        UI(Sub()
               Dim p = c.Parent
               Do Until p Is Nothing OrElse TypeOf p Is TabPage : p = p.Parent : Loop
               If p IsNot Nothing Then Form.TabControl1.SelectedTab = CType(p, TabPage)
           End Sub)
    End Sub

    ' As a user drags a slider on its tab: the new value, then its Scroll event.
    Public Sub Drag(bar As ScrollBar, value As Integer)
        ShowTabOf(bar)
        UI(Sub()
               bar.Value = value
               GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {New ScrollEventArgs(ScrollEventType.EndScroll, value)})
           End Sub)
    End Sub

    ' As a user: shows the control's tab, then clicks it.
    Public Sub Press(c As Control)
        ShowTabOf(c)
        UI(Sub()
               If TypeOf c Is IButtonControl Then
                   CType(c, IButtonControl).PerformClick()
               Else
                   GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
               End If
           End Sub)
    End Sub

    ''' <summary>Runs code on the UI thread and returns its result.</summary>
    Public Function UI(Of T)(f As Func(Of T)) As T
        Return CType(Form.Invoke(f), T)
    End Function

    Public Sub UI(a As Action)
        Form.Invoke(a)
    End Sub

    ''' <summary>Reads or writes a private member of FrmCAT, or calls a private method.</summary>
    Public Function Field(name As String) As Object
        Return UI(Function() GetType(FrmCAT).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Form))
    End Function

    Public Sub SetField(name As String, value As Object)
        UI(Sub() GetType(FrmCAT).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(Form, value))
    End Sub

    Public Function CallPrivate(name As String, ParamArray args As Object()) As Object
        Return UI(Function() GetType(FrmCAT).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Form, args))
    End Function

    Public Function Seen(text As String) As Boolean
        SyncLock Messages
            Return Messages.Any(Function(m) m IsNot Nothing AndAlso m.Contains(text))
        End SyncLock
    End Function

    Public Sub ClearMessages()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    ''' <summary>Waits until cond holds (checked on the UI thread when the form exists); fails after the timeout.</summary>
    Public Sub WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim sw = Stopwatch.StartNew()
        Do
            Try
                If cond() Then Return
            Catch
            End Try
            Thread.Sleep(50)
        Loop While sw.Elapsed.TotalSeconds < seconds
        Throw New TimeoutException("condition not met in " & seconds & " s; messages: " & String.Join(" | ", Messages))
    End Sub

    ''' <summary>Lets the UI thread work for a while (timers, serial replies).</summary>
    Public Sub Pause(ms As Integer)
        Thread.Sleep(ms)
    End Sub
End Module
