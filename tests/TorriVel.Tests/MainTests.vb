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
        End Using
    End Sub

    <Fact>
    Public Sub IconSetMenuListsOneSetAndAllIconsListsAll()
        Using main = ShowMain()
            main.FeatherToolStripMenuItem.PerformClick()
            AssertListed(main, Files("*feather*"))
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
End Class
