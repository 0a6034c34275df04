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

    ''' <summary>Sets the settings' defaults, which Mono's Reset does not bring back once saved.</summary>
    Friend Sub DefaultSettings()
        TorriVel.My.Settings.exportformat = "EMF"
        TorriVel.My.Settings.maxresults = 500
        TorriVel.My.Settings.AboveEverything = True
    End Sub

    ''' <summary>
    ''' Shows Main as the program starts it, with the default settings. Here the start-up path is
    ''' the test host's folder, so its icon folder is pointed at the IconSets shipped beside the tests.
    ''' </summary>
    Friend Function ShowMain() As Main
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", UpdatePort)
        DefaultSettings()
        Dim main As New Main()
        SetIconFolder(main, IconSets & "/")
        main.Show()
        AssertListed(main, Files("*"))
        Return main
    End Function

    Friend Sub SetIconFolder(main As Main, folder As String)
        GetType(Main).GetField("IconFolder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, folder)
    End Sub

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
    ''' Runs the body while a timer of this thread, which ticks within modal loops too, hands each
    ''' form of the named type that opens to the handler; returns how many it handled.
    ''' </summary>
    Friend Function WhileOpening(typeName As String, handler As Action(Of Form), body As Action) As Integer
        Dim handled As New HashSet(Of Form)
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = typeName).ToList()
                        If handled.Add(form) Then handler(form)
                    Next
                End Sub
            timer.Start()
            body()
        End Using
        Return handled.Count
    End Function

    ''' <summary>Answers a message box, which may run on another thread.</summary>
    Friend Sub Answer(box As Form, answer As DialogResult)
        box.BeginInvoke(Sub() box.DialogResult = answer)
    End Sub
End Module
