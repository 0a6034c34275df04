Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading

' The forms share one display, one set of user settings and the update check's proxy.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms on the test's own thread, pumping its messages as a loop would.
''' </summary>
Friend Module Ui
    ''' <summary>The update check asks this port on this machine, where a test may start the stand-in.</summary>
    Friend ReadOnly UpdatePort As Integer = FreePort()

    Friend ReadOnly IconSets As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IconSets")

    Private Function FreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>Pumps messages until the condition holds, for ten seconds at most.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until condition()
            If watch.Elapsed.TotalSeconds > 10 Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Shows Main as the program starts it, with the default settings. Here the start-up path is
    ''' the test host's folder, so its icon folder is pointed at the IconSets shipped beside the tests.
    ''' </summary>
    Friend Function ShowMain() As Main
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", UpdatePort)
        TorriVel.My.Settings.Reset()
        Dim main As New Main()
        GetType(Main).GetField("IconFolder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, IconSets & "/")
        main.Show()
        AssertListed(main, Files("*"))
        Return main
    End Function

    ''' <summary>The SVG files of IconSets whose names fit the pattern, in the order the folder gives them.</summary>
    Friend Function Files(pattern As String) As IEnumerable(Of String)
        Return Directory.GetFiles(IconSets, pattern & ".svg").Select(Function(f) Path.GetFileName(f))
    End Function

    ''' <summary>Waits for the search to end with these icons listed.</summary>
    Friend Sub AssertListed(main As Main, expected As IEnumerable(Of String))
        Dim listed = Function() main.IconPanel.Controls.Cast(Of IconPlace)().Select(Function(i) i.Text)
        WaitFor(Function() Not main.LoadEvent.Visible AndAlso listed().SequenceEqual(expected))
        Assert.Equal(expected, listed())
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Friend Sub Raise(control As Object, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Answers each message box that opens from now on, on whichever thread it runs, and counts them.
    ''' </summary>
    Friend Function AnswerMessageBoxes(answer As DialogResult) As Func(Of Integer)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    If answered.Add(box) Then box.BeginInvoke(Sub() box.DialogResult = answer)
                Next
            End Sub
        timer.Start()
        Return Function() answered.Count
    End Function
End Module
