Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program runs them, answers
''' the modal boxes that a test expects, and keeps the program's C:/Results in a folder of its own.
''' </summary>
Module UI

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "loadview-tests-" & Process.GetCurrentProcess().Id)
    Public ReadOnly Results As String = Path.Combine(Folder, "C:/Results")
    Private host As Control
    Private ReadOnly expected As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly shown As New Dictionary(Of Form, Date)

    ''' <summary>Starts the UI thread and the tests' working folder, once.</summary>
    Public Sub Start()
        If host IsNot Nothing Then Exit Sub
        Directory.CreateDirectory(Results)
        Directory.SetCurrentDirectory(Folder)
        File.WriteAllText(Path.Combine(Results, "ACIP.txt"), "127.0.0.1" & vbCrLf)
        Dim ready As New ManualResetEvent(False)
        Dim loop_ As New Thread(Sub()
                                    Dim created As New Control()
                                    Dim handle As IntPtr = created.Handle
                                    Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler timer.Tick, AddressOf AnswerBoxes
                                    timer.Start()
                                    host = created
                                    ready.Set()
                                    Application.Run()
                                End Sub)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                          host.BeginInvoke(New Action(AddressOf Application.ExitThread))
                                                          loop_.Join(5000)
                                                      End Sub
        loop_.SetApartmentState(ApartmentState.STA)
        loop_.IsBackground = True
        loop_.Start()
        ready.WaitOne()
    End Sub

    Public Function Run(Of T)(ByVal work As Func(Of T)) As T
        Start()
        If Not host.InvokeRequired Then Return work()
        Dim call_ As IAsyncResult = host.BeginInvoke(work)
        If Not call_.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("the program is still busy; open: " & OpenTitles())
        Return CType(host.EndInvoke(call_), T)
    End Function

    Public Sub Run(ByVal work As Action)
        Run(Function()
                work()
                Return True
            End Function)
    End Sub

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            If Now > until Then Return False
            Thread.Sleep(100)
        Loop
    End Function

    ''' <summary>When a form with this title or name shows, do this with it (once).</summary>
    Public Sub Expect(ByVal title As String, ByVal answer As Action(Of Form))
        SyncLock expected
            expected.Add(New KeyValuePair(Of String, Action(Of Form))(title, answer))
        End SyncLock
    End Sub

    ''' <summary>When a form with this title shows, click its button with this caption.</summary>
    Public Sub Expect(ByVal title As String, ByVal button As String)
        Expect(title, Sub(form) Click(form, button))
    End Sub

    ''' <summary>Clicks the first button with this caption on the control or inside it.</summary>
    Public Function Click(ByVal parent As Control, ByVal caption As String) As Boolean
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = caption Then
                CType(child, Button).PerformClick()
                Return True
            End If
            If Click(child, caption) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Whether every expected box has shown and been answered.</summary>
    Public Function Answered() As Boolean
        SyncLock expected
            Return expected.Count = 0
        End SyncLock
    End Function

    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not form.Visible Then Continue For
            Dim answer As Action(Of Form) = Nothing
            SyncLock expected
                Dim index As Integer = expected.FindIndex(Function(x) x.Key = form.Text OrElse x.Key = form.Name)
                If index < 0 Then Continue For
                ' A box is answered as a user sees it: once the window manager has activated it, or
                ' as it stands when it is still not active two seconds after it showed.
                If Not shown.ContainsKey(form) Then shown(form) = Now
                If Form.ActiveForm IsNot form AndAlso Now < shown(form).AddSeconds(2) Then Continue For
                answer = expected(index).Value
                expected.RemoveAt(index)
                shown.Remove(form)
            End SyncLock
            host.BeginInvoke(answer, form)
        Next
    End Sub

    Private Function OpenTitles() As String
        Return String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & " [" & f.Text & "]")) & "; active: " & If(Form.ActiveForm Is Nothing, "none", Form.ActiveForm.Name)
    End Function

    ''' <summary>
    ''' A fresh main window, made and shown as the program makes it, on the default settings as
    ''' changed by setup; the forms of the last test are disposed first, and its unregistered notice
    ''' is answered.
    ''' </summary>
    Public Function StartMain(Optional ByVal setup As Action = Nothing) As LoadView.Form1
        SyncLock expected
            expected.Clear()
        End SyncLock
        Expect("Please Register", "OK")
        Return Run(Function()
                       Dim forms As LoadView.My.MyProject.MyForms = LoadView.My.MyProject.Forms
                       forms.Form1.Winsock1.Close()
                       For Each form As Reflection.PropertyInfo In forms.GetType().GetProperties()
                           If GetType(Form).IsAssignableFrom(form.PropertyType) Then form.SetValue(forms, Nothing)
                       Next
                       LoadView.My.MySettings.Default.Reset()
                       If setup IsNot Nothing Then setup()
                       forms.Form1.Show()
                       Return forms.Form1
                   End Function)
    End Function

    ''' <summary>A record as the program logs it: time stamp, then the eleven words in tenths.</summary>
    Public Function Record(ByVal seconds As Integer, ByVal volts As Integer) As String
        Dim words() As Integer = {volts, volts + 1, volts + 2, 100, 110, 120, 70, 500, volts \ 2, volts \ 2 + 1, volts \ 2 + 2}
        Return seconds.ToString("X8") & String.Concat(words.Select(Function(w) w.ToString("X4"))) & "0000"
    End Function

    ''' <summary>A fresh main window with three records replayed into it as Read File replays them.</summary>
    Public Function WithRecords() As LoadView.Form1
        Dim main As LoadView.Form1 = StartMain()
        Run(Sub()
                For i As Integer = 1 To 3
                    main.processMessage(Record(i, 2300 + i * 10), True, i = 1, 1, 1)
                Next
            End Sub)
        Return main
    End Function

    ''' <summary>Raises a control's event as a click or a key press on it would.</summary>
    Public Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>Starts the load-bank stand-in on port 2200 with these readings.</summary>
    Public Function StartLoadBank(ByVal readings As String) As Process
        Start()
        Dim list As String = Path.Combine(Folder, "readings.txt")
        File.WriteAllText(list, readings)
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(UI).Assembly.Location), "LoadBank.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ """ & list & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim bank As Process = Process.Start(info)
        bank.StandardOutput.ReadLine()
        Return bank
    End Function

End Module
