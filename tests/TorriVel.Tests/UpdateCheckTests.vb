Public Class UpdateCheckTests
    ''' <summary>Starts the stand-in update server on the port the update check asks.</summary>
    Private Shared Function StartServer(version As String) As Process
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe")
        Dim server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {version} {UpdatePort}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' This waits for the server's listening line, so the check cannot run before the port is
        ' open.
        server.StandardOutput.ReadLine()
        Return server
    End Function

    <Fact>
    Public Sub UpdateCheckAsksOnlyWhenTheServerNamesAnotherVersion()
        Using main = ShowMain()
            ' Runs Main's worker once, as Main's start does, and counts the questions, answered No.
            Dim asked = Function() WhileOpening("MessageBoxForm", Sub(box) Answer(box, DialogResult.No),
                Sub()
                    ' The run begun by Main's own start must end first, since RunWorkerAsync
                    ' throws on a busy worker.
                    Assert.True(WaitFor(Function() Not main.UpdateCheck.IsBusy))
                    main.UpdateCheck.RunWorkerAsync()
                    Assert.True(WaitFor(Function() Not main.UpdateCheck.IsBusy))
                End Sub)
            Assert.Equal(0, asked())
            Dim server = StartServer("0.3.2")
            Try
                Assert.Equal(0, asked())
                Assert.EndsWith("/current.version HTTP/1.1", server.StandardOutput.ReadLine())
            Finally
                server.Kill()
            End Try
            server = StartServer("0.4.0")
            Try
                Assert.Equal(1, asked())
            Finally
                server.Kill()
            End Try
        End Using
    End Sub
End Class
