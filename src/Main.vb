' Implements the main window, which finds SVG files under an IconSets folder beside the executable
' and fills a panel with one IconPlace control per file. Every search path (startup, the debounced
' search box, the icon-set menu, the All button) cancels the shared CancellationTokenSource,
' creates a new one and calls SearchForIcons. SearchForIcons collects paths through FindIconFiles
' and SearchFiles, then adds icons one by one through GetIcons while a progress bar advances. The
' window also hides to the tray when minimized and checks a web endpoint for a newer version on a
' BackgroundWorker.
Imports System.IO
Imports System.Threading
Imports Svg

Public Class Main
    ''' <summary>
    ''' Holds the last icon set chosen from the menu or the All button. The typed search in
    ''' SearchTrigger_Tick uses only the text box, so a typed search is not narrowed to this set.
    ''' </summary>
    Dim Modus As String = "all"
    ''' <summary>
    ''' Count from the latest file scan; it becomes the progress bar maximum.
    ''' </summary>
    Private FileNumber As Integer
    ''' <summary>
    ''' Set on Load and cleared on the first minimize, so the tray balloon appears only once per
    ''' run.
    ''' </summary>
    Dim FirstTimeMsg As Boolean = False

    'Optimize Program
    Private searchWatch As New Stopwatch()
    ''' <summary>
    ''' Replaced before every search. GetIcons cancels whichever source is current when the result
    ''' limit is reached.
    ''' </summary>
    Private cts As CancellationTokenSource

    'Program Folder
    Dim IconFolder As String = Application.StartupPath & "\IconSets\"


    ''' <summary>
    ''' Debounce flag: set on each keystroke and cleared by the first timer tick that follows.
    ''' </summary>
    Dim changedSearch As Boolean = False

    Private Sub Main_Loaded(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs UpdateCheck_DoWork off the UI thread so a slow network does not delay the first
        ' icon load.
        UpdateCheck.RunWorkerAsync()

        ' Start Search
        cts = New Threading.CancellationTokenSource()
        SearchForIcons("all", cts.Token)

        TopMost = My.Settings.AboveEverything
    End Sub

    Private Sub FirstStart() Handles Me.Load
        'This will check if  its first start
        FirstTimeMsg = True
    End Sub


    ''' <summary>
    ''' With custom set, a name of "arrow" becomes the pattern "*arrow*.svg". The pattern is matched
    ''' against file names only, not folder names, so choosing a set finds only files whose names
    ''' contain that text.
    ''' </summary>
    Public Sub FindIconFiles(custom As Boolean, FilesFound As ArrayList, name As String)
        If custom = True Then
            ' The name goes into the pattern as typed, so * and ? in the search box act as
            ' wildcards.
            SearchFiles("*" & name & "*.svg", IconFolder, FilesFound)
        Else
            SearchFiles("*.svg", IconFolder, FilesFound)
        End If
        ' The count covers every subfolder that SearchFiles walks.
        FileNumber = FilesFound.Count

        ' The empty view and the progress maximum come from FileNumber.
        If FileNumber = 0 Then
            ' No matches shows the placeholder instead of an empty panel and leaves the progress
            ' maximum unchanged.
            NoImageBox.Visible = True
            IconPanel.Visible = False
        Else
            NoImageBox.Visible = False
            IconPanel.Visible = True
            LoadEvent.Maximum = FileNumber
        End If
    End Sub

    ''' <summary>
    ''' Depth first: files in Path come first, then each subfolder in turn. A missing IconFolder
    ''' throws from Directory.GetFiles.
    ''' </summary>
    Public Sub SearchFiles(ByVal Pattern As String, ByVal Path As String, ByVal FilesFound As ArrayList)
        FilesFound.AddRange(Directory.GetFiles(Path, Pattern))
        For Each d As String In Directory.GetDirectories(Path)
            SearchFiles(Pattern, d, FilesFound)
        Next
    End Sub

    Private Sub SearchText_TextChanged(sender As Object, e As EventArgs) Handles SearchText.TextChanged
        'This will trigger a search
        changedSearch = True
        ' Clearing the box reloads every icon at once, and stopping the timer keeps a pending tick
        ' from starting a search for the empty text.
        If SearchText.Text = "" Then
            If cts.Token <> Nothing Then
                cts.Cancel()
            End If
            cts = New Threading.CancellationTokenSource
            SearchForIcons("all", cts.Token)
            SearchTrigger.Stop()
        Else
            ' The timer handles any non-empty text, so each keystroke only marks the text as
            ' changed.
            SearchTrigger.Start()
        End If
    End Sub

    Private Sub SearchTrigger_Tick(sender As Object, e As EventArgs) Handles SearchTrigger.Tick
        ' The first tick after a keystroke only clears the flag, and a later tick with no new
        ' typing starts the search. The search therefore begins between one and two timer
        ' intervals after the last keystroke.
        If changedSearch = False Then
            Console.WriteLine("Search started")
            SearchTrigger.Stop()

            If cts.Token <> Nothing Then
                cts.Cancel()
            End If
            cts = New Threading.CancellationTokenSource
            'Search text
            SearchForIcons(SearchText.Text, cts.Token)
        Else
            changedSearch = False
        End If

    End Sub

    Private Sub IAmMini() Handles Me.Resize
        'Handle when the form is resized
        SearchText.Location = New Point((ClientSize.Width - SearchText.Width) / 2, 15)
        ' Centered the same way, then moved 20 pixels right.
        SelectedIconSet.Location = New Point((ClientSize.Width - SelectedIconSet.Width) / 2 + 20, 15)

        If WindowState = FormWindowState.Minimized Then
            'Hide Form and show in tray (When in tray you can open it with single click)
            TrayIcon.Visible = True
            ' Hiding removes the window from the taskbar, which leaves the tray icon as the way
            ' back.
            Me.Hide()

            If FirstTimeMsg = True Then
                TrayIcon.BalloonTipTitle = "Selrilio minimized"
                TrayIcon.BalloonTipText = "I will stay here and wait if you need more icons <3"
                TrayIcon.ShowBalloonTip(500)
            End If

            FirstTimeMsg = False
        End If
    End Sub

    'Command for the tray icon
    Private Sub TrayIconMinMaxButton(sender As Object, e As MouseEventArgs) Handles TrayIcon.MouseClick
        ' Only a left click toggles the window.
        If e.Button = MouseButtons.Left Then
            If WindowState <> FormWindowState.Minimized Then
                'If open hide
                WindowState = FormWindowState.Minimized
            Else
                'If minimized show gui
                Show()
                ' Show comes first because the resize handler hid the form. Setting Normal alone
                ' would leave it invisible.
                WindowState = FormWindowState.Normal
            End If
        End If
    End Sub

    Private Sub CloseSelrilioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseSelrilioToolStripMenuItem.Click
        'Close the app
        Application.ExitThread()
    End Sub

    'Check for Updates
    Private Sub UpdateCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles UpdateCheck.DoWork
        Try
            Dim current_version As String
            current_version = "0.3.2"
            Dim New_version As String
            ' Any failure here, such as no network, is caught below and ignored, so the check
            ' never interrupts the user.
            New_version = New System.Net.WebClient().DownloadString("http://midadex.com/api/ic/win/current.version")

            ' Plain string comparison: any difference, including extra whitespace in the
            ' downloaded text, counts as a new version.
            If current_version <> New_version Then
                If MessageBox.Show("A new version is available! Version " & New_version & " Do you want to check it out? ", "Selrilio", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Process.Start("https://midadex.com/get-selrilio/")
                End If
            End If
        Catch ex As Exception
            'Critical updates will be receive but i choose not to blow up the fan if there are internet problem
        End Try

    End Sub

    Private Sub ChangeSelection_Click(sender As Object, e As EventArgs) Handles SelectedIconSet.Click
        'Select the iconmenu
        IconSetMenu.Show(SelectedIconSet, New Point(0, 24))
    End Sub

    'Handle icon set buttons
    Private Sub OpenSettings(sender As Object, e As EventArgs) Handles SettingsBtn.Click
        'Open Settings
        TopMost = False
        ' TopMost is switched off while the dialog is open, then reread from settings afterwards
        ' so a change made in the dialog applies at once.
        Setting.ShowDialog()
        TopMost = My.Settings.AboveEverything

    End Sub

    ''' <summary>
    ''' The old search stops at its next cancellation check because its loop holds the old token. A
    ''' new source is then created for the new search.
    ''' </summary>
    Private Sub GenerateNewSearch(searchString As String)
        'Generate new search
        If cts.Token <> Nothing Then
            cts.Cancel()
        End If
        cts = New Threading.CancellationTokenSource
        Modus = searchString
        SearchForIcons(Modus, cts.Token)
    End Sub

    Private Sub ElegantIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ElegantIconsToolStripMenuItem.Click
        ' Each menu handler follows this pattern: search for the set's name text, reset the All
        ' button to its unpressed image and show the set's image on the selector.
        GenerateNewSearch("ElegantIcons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.ElegantIcons

    End Sub

    Private Sub EntypoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EntypoToolStripMenuItem.Click
        GenerateNewSearch("entypo")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Entypo
    End Sub

    Private Sub FeatherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FeatherToolStripMenuItem.Click
        GenerateNewSearch("feather")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Feather
    End Sub

    Private Sub FontAwesomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontAwesomeToolStripMenuItem.Click
        GenerateNewSearch("FontAwesome")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.FontAwesome
    End Sub

    Private Sub FoundationIconToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FoundationIconToolStripMenuItem.Click
        GenerateNewSearch("foundation")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.FoundationIcon
    End Sub

    Private Sub MaterialIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaterialIconsToolStripMenuItem.Click
        GenerateNewSearch("GoogleMaterial")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.MaterialIcons
    End Sub

    Private Sub IcoMoonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IcoMoonToolStripMenuItem.Click
        GenerateNewSearch("icomoon")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.IcoMoon
    End Sub

    Private Sub IoniconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IoniconsToolStripMenuItem.Click
        GenerateNewSearch("Ionicons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Ionicons
    End Sub

    Private Sub MeteoconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MeteoconsToolStripMenuItem.Click
        GenerateNewSearch("Meteocons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Meteocons
    End Sub

    Private Sub OcticonsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OcticonsToolStripMenuItem.Click
        GenerateNewSearch("Octicons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Ocitcons
    End Sub

    Private Sub TypiconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TypiconsToolStripMenuItem.Click
        GenerateNewSearch("typicons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Typicons
    End Sub

    Private Sub WeatherIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeatherIconsToolStripMenuItem.Click
        GenerateNewSearch("WeatherIcons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.WeatherIcons
    End Sub

    Private Sub AllIcons_Click(sender As Object, e As EventArgs) Handles AllIcons.Click
        ' Searching "all" takes the unfiltered "*.svg" branch of SearchForIcons. The pressed image
        ' marks All as the current choice.
        GenerateNewSearch("all")
        'Change the image
        AllIcons.Image = My.Resources.folder_pressed
        SelectedIconSet.Image = My.Resources.no_selection_menu1
    End Sub

    Private Sub BranToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BranToolStripMenuItem.Click
        GenerateNewSearch("brankic1979")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Brankic1979
    End Sub

    Private Sub HawconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HawconsToolStripMenuItem.Click
        GenerateNewSearch("hawcons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Hawcons
    End Sub

    Private Sub MetrizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MetrizeToolStripMenuItem.Click
        GenerateNewSearch("metrize")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Metrize
    End Sub

    Private Sub MiniconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MiniconsToolStripMenuItem.Click
        GenerateNewSearch("minicons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.Minicons
    End Sub

    Private Sub ZondIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZondIconsToolStripMenuItem.Click
        GenerateNewSearch("zondicons")
        'Change the image
        AllIcons.Image = My.Resources.folder_normal
        SelectedIconSet.Image = My.Resources.ZondIcons
    End Sub

    Private Sub LogoPic_Click(sender As Object, e As EventArgs) Handles LogoPic.Click

        'Open Midadex wensite
        Process.Start("https://midadex.com/")
    End Sub

    ''' <summary>
    ''' Async Sub running on the UI thread: each Await resumes there, so controls can be changed
    ''' directly. A cancelled or failing loop ends in the Catch, which only logs.
    ''' </summary>
    Public Async Sub SearchForIcons(name As String, ct As CancellationToken)
        searchWatch.Start()
        Dim FilesFound As New ArrayList()
        ' The controls are copied to an array before Clear because Clear removes them from the
        ' panel without disposing them. They are disposed afterwards.
        Dim shownIcons = IconPanel.Controls.Cast(Of Control)().ToArray()
        IconPanel.Controls.Clear()
        For Each shownIcon In shownIcons
            shownIcon.Dispose()
        Next
        LoadEvent.Visible = True
        ' Starts the bar at zero so PerformStep counts up from the beginning for this search.
        LoadEvent.Value = 0

        ' "all" is a reserved name that lists every SVG. Any other text, including a set name,
        ' becomes a wildcard filter.
        If name = "all" Then
            FindIconFiles(False, FilesFound, name)
            Try
                For Each file As String In FilesFound
                    ' Checked before each file so a newer search stops this loop before it adds
                    ' icons to the panel that was just cleared.
                    ct.ThrowIfCancellationRequested()
                    LoadEvent.PerformStep()
                    Await GetIcons(file, ct)
                Next
                LoadEvent.Visible = False
            Catch ex As Exception
                Console.WriteLine(ex.ToString())
            End Try
        Else
            Try
                ' A name with a character that no file name may hold makes the directory calls throw.
                FindIconFiles(True, FilesFound, name)
                For Each file As String In FilesFound
                    ct.ThrowIfCancellationRequested()
                    LoadEvent.PerformStep()
                    Await GetIcons(file, ct)
                Next
                LoadEvent.Visible = False
            Catch ex As Exception
                Console.WriteLine(ex.GetBaseException().ToString() & ex.ToString())
                Return
            End Try
        End If

        searchWatch.Stop()
    End Sub

    Public Async Function GetIcons(file As String, ct As CancellationToken) As Task
        ' Yields to the message loop between icons so the window repaints and keeps taking input
        ' while a large set loads.
        Await Task.Delay(1)
        ' A newer search may have cleared the panel during the delay.
        ct.ThrowIfCancellationRequested()

        ' The test uses the progress value, which PerformStep moved forward before this call. That
        ' value is capped at FileNumber, so when maxresults is at least the file count the limit
        ' never trips.
        If LoadEvent.Value > My.Settings.maxresults Then
            'Enough results, stop the search
            cts.Cancel()
            LoadEvent.Visible = False
        Else
            ' Each file gets its own IconPlace. SetIcon receives the full path.
            Dim icon As New IconPlace()
            icon.SetIcon(file)
            IconPanel.Controls.Add(icon)
        End If
    End Function

End Class
