''' <summary>
''' Checks the icon's context-menu copy items, each of which must leave exactly one path on the
''' clipboard's file-drop list. SVG gives the icon file itself, PNG a file beside it with .png
''' appended, and EMF a new file in the temp folder. The general Copy to Clipboard item is then run
''' under each saved export format and must act like the matching specific item.
''' </summary>
Public Class ExportTests
    <Fact>
    Public Sub CopyMenuItemsHandTheClipboardTheirFile()
        Using main = ShowMain()
            ' This is the first icon of the full listing that ShowMain waited for; its Text is the
            ' file name, so joining it to IconSets gives the expected path.
            Dim icon = main.IconPanel.Controls.Cast(Of IconPlace)().First()
            Dim svg = IO.Path.Combine(IconSets, icon.Text)
            Dim copied = Function(item As ToolStripItem)
                             item.PerformClick()
                             ' Single fails the test if the click left no path or more than one.
                             Return Clipboard.GetFileDropList().Cast(Of String)().Single()
                         End Function
            Assert.Equal(svg, copied(icon.CopySVGToolStripMenuItem))
            Assert.Equal(svg & ".png", copied(icon.CopyPNGToolStripMenuItem))
            Assert.True(IO.File.Exists(svg & ".png"))
            ' The EMF is drawn to a temp .emf file, which stays there for the paste.
            Dim copiedEmf = Sub(item As ToolStripItem)
                                Dim emf = copied(item)
                                Assert.StartsWith(IO.Path.GetTempPath(), emf)
                                Assert.Equal(".emf", IO.Path.GetExtension(emf))
                                Assert.True(IO.File.Exists(emf))
                                IO.File.Delete(emf)
                            End Sub
            copiedEmf(icon.CopyEMFToolStripMenuItem)

            ' Copy to Clipboard follows the saved export format.
            TorriVel.My.Settings.exportformat = "SVG"
            Assert.Equal(svg, copied(icon.CopyToClipboardToolStripMenuItem))
            TorriVel.My.Settings.exportformat = "PNG"
            Assert.Equal(svg & ".png", copied(icon.CopyToClipboardToolStripMenuItem))
            TorriVel.My.Settings.exportformat = "EMF"
            copiedEmf(icon.CopyToClipboardToolStripMenuItem)
        End Using
    End Sub
End Class
