' Settings form that applies the shared MaterialSkin theme on load, fills its controls from
' My.Settings, and on save checks the max-results value before writing all three settings back and
' closing.
Imports MaterialSkin

Public Class Setting

    Private Sub Setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim skinManager As MaterialSkinManager = MaterialSkinManager.Instance
        skinManager.AddFormToManage(Me)
        skinManager.Theme = MaterialSkinManager.Themes.LIGHT
        skinManager.ColorScheme = New ColorScheme(Primary.BlueGrey800, Primary.BlueGrey900, Primary.BlueGrey900, accent:=Accent.DeepPurple400, textShade:=TextShade.WHITE)
        exportformatbox.SelectedItem = My.Settings.exportformat
        MaxResultBox.Text = My.Settings.maxresults
        OnTopSettings.Checked = My.Settings.AboveEverything
    End Sub

    Private Sub OnlyIntForMaxResults(sender As Object, e As KeyPressEventArgs) Handles MaxResultBox.KeyPress
        ' AndAlso binds tighter than Or, so this blocks any key below "0" (48) other than
        ' backspace (8), and any key above "9" (57); "a" (97) is swallowed while "5" (53) passes.
        If Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
        End If
    End Sub

    Private Sub SaveAndClose(sender As Object, e As EventArgs) Handles SaveBtn.Click
        Dim maxResults As Integer
        ' The bound is strict, so "10" is refused and "11" accepted; on refusal, Exit Sub leaves
        ' the form open with nothing saved.
        If Integer.TryParse(MaxResultBox.Text, maxResults) AndAlso maxResults > 10 Then
            My.Settings.maxresults = maxResults
        Else
            MsgBox("Max Results need to be more then 10!")
            Exit Sub
        End If
        My.Settings.AboveEverything = OnTopSettings.CheckState
        My.Settings.exportformat = exportformatbox.SelectedItem
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub OnTopSettings_CheckedChanged(sender As Object, e As EventArgs) Handles OnTopSettings.CheckedChanged
        If OnTopSettings.Checked = True Then
            OnTopSettings.Text = "Activated"
        Else
            OnTopSettings.Text = "Deactivated"
        End If
    End Sub
End Class
