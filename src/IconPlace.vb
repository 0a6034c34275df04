' Shows one SVG icon as a 40 by 40 preview and hands it to other programs by drag and drop or the
' clipboard, either as an EMF drawn on the fly, as the SVG file itself, or as a PNG kept beside
' it. SetIcon stores the path that every export handler reads, so it has to run before the user
' drags or copies. The export setting picks the format for dragging and for the general copy item,
' while the format-specific copy items ignore it. Every export goes through GetDropFile, which
' wraps one file path as a file drop list.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports Svg

Public Class IconPlace
    ''' <summary>
    ''' Path of the SVG as passed to SetIcon; Nothing until SetIcon runs.
    ''' </summary>
    Dim _iconPath As String

    Private Sub IconBoxMove(sender As Object, e As MouseEventArgs) Handles IconBox.MouseMove
        ' Only a move with the left button held starts a drag; DoDragDrop blocks until the drop
        ' ends or is cancelled, which is why the EMF can be deleted straight after it.
        If e.Button = MouseButtons.Left Then
            ' A setting value other than these three cases starts no drag.
            Select Case My.Settings.exportformat
                Case "EMF"

                    Dim tempEMF As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid().ToString() & ".emf")

                    Try

                        Dim iconDocument As SvgDocument = SvgDocument.Open(_iconPath)
                        ' A Graphics for the screen supplies the reference device context that the
                        ' metafile takes its resolution from.
                        Using rendererGraphic As Drawing.Graphics = Drawing.Graphics.FromHwndInternal(IntPtr.Zero)
                            Using currentMetafile As New Drawing.Imaging.Metafile(tempEMF, rendererGraphic.GetHdc())
                                ' The device context is only needed to create the metafile, so it
                                ' is given back before drawing.
                                rendererGraphic.ReleaseHdc()
                                Using iconGraphic As Drawing.Graphics = Drawing.Graphics.FromImage(currentMetafile)
                                    iconDocument.Draw(iconGraphic)
                                End Using
                            End Using
                        End Using

                        IconBox.DoDragDrop(data:=GetDropFile(tempEMF), allowedEffects:=DragDropEffects.Copy)

                    Finally
                        ' This also runs when the SVG fails to parse or draw, so no partly written
                        ' file is left behind.
                        IO.File.Delete(tempEMF)
                    End Try

                Case "SVG"
                    IconBox.DoDragDrop(data:=GetDropFile(_iconPath), allowedEffects:=DragDropEffects.Copy)
                Case "PNG"
                    ' The PNG is expected beside the SVG under its full name plus .png, so
                    ' icon.svg becomes icon.svg.png; nothing in this class writes that file.
                    IconBox.DoDragDrop(data:=GetDropFile(_iconPath & ".png"), allowedEffects:=DragDropEffects.Copy)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs only when something is dropped onto the icon box itself.
    ''' </summary>
    Private Sub IconBoxEndDrop() Handles IconBox.DragDrop
        Console.WriteLine("Done!")
    End Sub

    Public Sub SetIcon(icon As String)

        _iconPath = icon
        Me.Text = IO.Path.GetFileName(icon)
        ' The preview is rendered once here; each export opens the file again when it is used.
        IconBox.Image = GetBitmapFromSvg(icon)

    End Sub

    Private Shared Function GetBitmapFromSvg(filePath As String) As Drawing.Bitmap

        Dim iconDocument As SvgDocument = SvgDocument.Open(filePath)
        ' Draw scales the drawing to the document's own size, so this fits it to the 40 by 40
        ' pixel bitmap.
        iconDocument.Width = 40
        iconDocument.Height = 40
        ' 32-bit ARGB keeps the icon's transparent areas in the preview.
        Dim bitmap As New Bitmap(40, 40, Drawing.Imaging.PixelFormat.Format32bppPArgb)

        iconDocument.Draw(bitmap)
        Return bitmap

    End Function

    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        ' Three separate checks; the setting holds one value, so at most one branch runs, and an
        ' unknown value copies nothing.
        If My.Settings.exportformat = "EMF" Then
            Dim tempEMF As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid().ToString() & ".emf")

            Try

                Dim iconDocument As SvgDocument = SvgDocument.Open(_iconPath)
                Using rendererGraphic As Drawing.Graphics = Drawing.Graphics.FromHwndInternal(IntPtr.Zero)
                    Using currentMetafile As New Drawing.Imaging.Metafile(tempEMF, rendererGraphic.GetHdc())
                        rendererGraphic.ReleaseHdc()
                        Using iconGraphic As Drawing.Graphics = Drawing.Graphics.FromImage(currentMetafile)
                            iconDocument.Draw(iconGraphic)
                        End Using
                    End Using
                End Using

                Clipboard.Clear()
                Clipboard.SetDataObject(data:=GetDropFile(tempEMF))

            Catch
                ' On success the file stays, since the clipboard only refers to it.
                IO.File.Delete(tempEMF)
                Throw
            End Try
        End If
        If My.Settings.exportformat = "SVG" Then
            Clipboard.Clear()
            Clipboard.SetDataObject(data:=GetDropFile(_iconPath))
        End If
        If My.Settings.exportformat = "PNG" Then
            Clipboard.Clear()
            Clipboard.SetDataObject(data:=GetDropFile(_iconPath & ".png"))
        End If
    End Sub

    ''' <summary>
    ''' Same EMF rendering as the general copy item, but it runs whatever the export setting is.
    ''' </summary>
    Private Sub CopyEMFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyEMFToolStripMenuItem.Click
        Dim tempEMF As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid().ToString() & ".emf")

        Try

            Dim iconDocument As SvgDocument = SvgDocument.Open(_iconPath)
            Using rendererGraphic As Drawing.Graphics = Drawing.Graphics.FromHwndInternal(IntPtr.Zero)
                Using currentMetafile As New Drawing.Imaging.Metafile(tempEMF, rendererGraphic.GetHdc())
                    rendererGraphic.ReleaseHdc()
                    Using iconGraphic As Drawing.Graphics = Drawing.Graphics.FromImage(currentMetafile)
                        iconDocument.Draw(iconGraphic)
                    End Using
                End Using
            End Using

            Clipboard.Clear()
            Clipboard.SetDataObject(data:=GetDropFile(tempEMF))

        Catch
            ' On success the file stays, since the clipboard only refers to it.
            IO.File.Delete(tempEMF)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard gets only the SVG's path, so the target reads the file as it is when pasting.
    ''' </summary>
    Private Sub CopySVGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopySVGToolStripMenuItem.Click
        Clipboard.Clear()
        Clipboard.SetDataObject(data:=GetDropFile(_iconPath))
    End Sub

    Private Sub CopyPNGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyPNGToolStripMenuItem.Click
        Clipboard.Clear()
        Clipboard.SetDataObject(data:=GetDropFile(_iconPath & ".png"))
    End Sub

    ''' <summary>
    ''' Builds a data object holding a one-entry file drop list, the form Windows Explorer accepts
    ''' for copying files.
    ''' </summary>
    Private Function GetDropFile(iconPathString As String) As DataObject

        Dim dragObj As New DataObject()
        Dim dropList As New Specialized.StringCollection
        ' FullName resolves a relative path against the current directory, since drop targets need
        ' an absolute path.
        dropList.Add(New IO.FileInfo(iconPathString).FullName)
        dragObj.SetFileDropList(dropList)

        Return dragObj

    End Function

End Class
