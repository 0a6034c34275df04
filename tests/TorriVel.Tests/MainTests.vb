Imports System.IO

Public Class MainTests
    <Fact>
    Public Sub StartListsTheIconsOfIconSets()
        Using main = ShowMain()
            Assert.True(main.IconPanel.Visible)
            Assert.False(main.NoImageBox.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TypedSearchListsMatchesAndAnEmptyBoxListsAll()
        Using main = ShowMain()
            main.SearchText.Text = "star"
            AssertListed(main, Files("*star*"))
            main.SearchText.Text = ""
            AssertListed(main, Files("*"))
            main.SearchText.Text = "nosuchicon"
            Assert.True(WaitFor(Function() main.NoImageBox.Visible AndAlso Not main.IconPanel.Visible))
            ' A character that no file name may hold finds nothing, and nothing escapes the search.
            Assert.Null(Escaped(Sub() main.SearchForIcons("a/b", Threading.CancellationToken.None)))
        End Using
    End Sub

    <Fact>
    Public Sub IconsInSubfoldersAloneAreListed()
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Path.Combine(folder, "set"))
        For Each file In Files("*star*")
            IO.File.Copy(Path.Combine(IconSets, file), Path.Combine(folder, "set", file))
        Next
        Using main = ShowMain()
            SetIconFolder(main, folder & "/")
            Raise(main.AllIcons, "OnClick", EventArgs.Empty)
            AssertListed(main, Directory.GetFiles(Path.Combine(folder, "set")).Select(Function(f) Path.GetFileName(f)))
            Assert.True(main.IconPanel.Visible)
            Assert.False(main.NoImageBox.Visible)
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub IconSetMenuListsOneSetAndAllIconsListsAll()
        Using main = ShowMain()
            Dim shown = main.IconPanel.Controls.Cast(Of IconPlace)().First()
            ' A search started while another awaits its first icon lists only its own icons.
            main.OcticonsToolStripMenuItem.PerformClick()
            main.FeatherToolStripMenuItem.PerformClick()
            AssertListed(main, Files("*feather*"))
            ' The icons of an earlier search are disposed, menus too, not only taken off the panel.
            Assert.True(shown.IsDisposed AndAlso shown.IconContextMenu.IsDisposed)
            ' Every set of the menu finds icons of its own in the shipped IconSets.
            For Each item As ToolStripItem In main.IconSetMenu.Items
                item.PerformClick()
                Assert.True(WaitFor(Function() Not main.LoadEvent.Visible))
                Assert.InRange(main.IconPanel.Controls.Count, 1, Files("*").Count() - 1)
            Next
            Raise(main.AllIcons, "OnClick", EventArgs.Empty)
            AssertListed(main, Files("*"))
        End Using
    End Sub

    <Fact>
    Public Sub TrayHidesRestoresAndClosesTheProgram()
        Using main = ShowMain()
            Dim balloons = 0
            AddHandler main.TrayIcon.BalloonTipShown, Sub() balloons += 1
            main.WindowState = FormWindowState.Minimized
            Assert.True(WaitFor(Function() Not main.Visible))
            Assert.True(main.TrayIcon.Visible)
            ' A left click on the tray icon, raised as Mono raises it from the button's release:
            ' Click with plain EventArgs, then MouseClick. Mono's Visible stays False after the
            ' handler's Show, which the Resize handler's Hide undoes while the window is still
            ' minimised, though the window is back on screen; so the state tells.
            Raise(main.TrayIcon, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Normal))
            main.WindowState = FormWindowState.Minimized
            Assert.True(WaitFor(Function() Not main.Visible))
            Assert.Equal(1, balloons)

            Dim timedOut = False
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        closer.Stop()
                                        main.CloseSelrilioToolStripMenuItem.PerformClick()
                                    End Sub
            Dim guard As New Timer With {.Interval = 10000}
            AddHandler guard.Tick, Sub()
                                       timedOut = True
                                       Application.ExitThread()
                                   End Sub
            closer.Start()
            guard.Start()
            Application.Run()
            guard.Stop()
            Assert.False(timedOut)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the body under a synchronization context that catches what an async sub throws, which
    ''' Mono's message loop would swallow; returns it.
    ''' </summary>
    Private Shared Function Escaped(body As Action) As Exception
        Dim context As New CatchingContext()
        Dim previous = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(context)
        Try
            body()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
        End Try
        Return context.Caught
    End Function

    Private Class CatchingContext
        Inherits Threading.SynchronizationContext
        Public Caught As Exception

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Try
                d(state)
            Catch ex As Exception
                Caught = ex
            End Try
        End Sub
    End Class
End Class
