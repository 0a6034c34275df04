''' <summary>
''' Drives the Setting dialog. It must show the saved export format, result cap and on-top flag, and
''' save the changes so that a fresh settings object reads them back and Main turns TopMost. The cap
''' box must refuse keys other than digits and backspace. A cap of 10 or an empty box must bring one
''' message and keep the dialog open. A cap already set must limit how many icons the next search
''' lists.
''' </summary>
Public Class SettingTests
    <Fact>
    Public Sub DialogShowsAndSavesTheSettingsAndMainFollows()
        Using main = ShowMain()
            With TorriVel.My.Settings
                .exportformat = "PNG"
                .maxresults = 40
                .AboveEverything = False
                .Save()
                Dim shown As String = Nothing
                ' Shown is checked as soon as this returns, so the dialog is read, edited and
                ' saved from the timer while the settings button's click is still running.
                WhileOpening("Setting",
                    Sub(form) form.BeginInvoke(
                        Sub()
                            Dim dialog = DirectCast(form, Setting)
                            shown = $"{dialog.exportformatbox.SelectedItem} {dialog.MaxResultBox.Text} {dialog.OnTopSettings.Checked}"
                            dialog.exportformatbox.SelectedItem = "SVG"
                            dialog.MaxResultBox.Text = "25"
                            dialog.OnTopSettings.Checked = True
                            dialog.SaveBtn.PerformClick()
                        End Sub),
                    Sub() Raise(main.SettingsBtn, "OnClick", EventArgs.Empty))
                Assert.Equal("PNG 40 False", shown)
                ' A new MySettings loads its values afresh, so it sees only what Save stored and
                ' not the shared instance's fields.
                Dim saved As New TorriVel.My.MySettings()
                Assert.Equal("SVG 25 True", $"{saved.exportformat} {saved.maxresults} {saved.AboveEverything}")
                Assert.True(main.TopMost)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub MaxResultsTakesDigitsAndBackspaceOnly()
        Using dialog As New Setting()
            dialog.Show()
            ' This returns True for a key that the box's KeyPress handler marks handled, that is,
            ' refuses; ChrW(8), the backspace, must pass along with the digits.
            Dim refused = Function(key As Char)
                              Dim e As New KeyPressEventArgs(key)
                              Raise(dialog.MaxResultBox, "OnKeyPress", e)
                              Return e.Handled
                          End Function
            ' "/" and ":" stand just below and above the digits.
            Assert.Equal("/:a", String.Concat(("09/:a" & ChrW(8)).Where(refused)))
        End Using
    End Sub

    <Fact>
    Public Sub TenOrAnEmptyBoxSavesNothingAndKeepsTheDialogOpen()
        DefaultSettings()
        Using dialog As New Setting()
            dialog.Show()
            For Each typed In {"10", ""}
                dialog.MaxResultBox.Text = typed
                ' Each attempt must raise exactly one message box, answered OK, and maxresults
                ' must keep the 500 that DefaultSettings set.
                Assert.Equal(1, WhileOpening("MessageBoxForm", Sub(box) Answer(box, DialogResult.OK), Sub() dialog.SaveBtn.PerformClick()))
                Assert.True(dialog.Visible)
                Assert.Equal(500, TorriVel.My.Settings.maxresults)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SavedMaxResultsCapsTheNextSearch()
        Using main = ShowMain()
            ' The cap is set in memory only, without the dialog, yet the next search must list
            ' just the folder's first 11 icons.
            TorriVel.My.Settings.maxresults = 11
            Raise(main.AllIcons, "OnClick", EventArgs.Empty)
            AssertListed(main, Files("*").Take(11))
        End Using
    End Sub
End Class
