<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IconPlace
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' The context menu is made outside the components container, so it goes here.
            If disposing Then IconContextMenu.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.IconContextMenu = New MaterialSkin.Controls.MaterialContextMenuStrip()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyEMFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopySVGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyPNGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconBox = New System.Windows.Forms.PictureBox()
        Me.IconContextMenu.SuspendLayout()
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IconContextMenu
        '
        Me.IconContextMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IconContextMenu.Depth = 0
        Me.IconContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem, Me.CopyEMFToolStripMenuItem, Me.CopySVGToolStripMenuItem, Me.CopyPNGToolStripMenuItem})
        Me.IconContextMenu.MouseState = MaterialSkin.MouseState.HOVER
        Me.IconContextMenu.Name = "IconContextMenu"
        Me.IconContextMenu.Size = New System.Drawing.Size(181, 114)
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to Clipboard"
        '
        'CopyEMFToolStripMenuItem
        '
        Me.CopyEMFToolStripMenuItem.Name = "CopyEMFToolStripMenuItem"
        Me.CopyEMFToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopyEMFToolStripMenuItem.Text = "Copy EMF"
        '
        'CopySVGToolStripMenuItem
        '
        Me.CopySVGToolStripMenuItem.Name = "CopySVGToolStripMenuItem"
        Me.CopySVGToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopySVGToolStripMenuItem.Text = "Copy SVG"
        '
        'CopyPNGToolStripMenuItem
        '
        Me.CopyPNGToolStripMenuItem.Name = "CopyPNGToolStripMenuItem"
        Me.CopyPNGToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CopyPNGToolStripMenuItem.Text = "Copy PNG"
        '
        'IconBox
        '
        Me.IconBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.IconBox.BackColor = System.Drawing.Color.White
        Me.IconBox.ContextMenuStrip = Me.IconContextMenu
        Me.IconBox.Location = New System.Drawing.Point(8, 8)
        Me.IconBox.Margin = New System.Windows.Forms.Padding(8)
        Me.IconBox.Name = "IconBox"
        Me.IconBox.Padding = New System.Windows.Forms.Padding(8)
        Me.IconBox.Size = New System.Drawing.Size(60, 60)
        Me.IconBox.TabIndex = 1
        Me.IconBox.TabStop = False
        Me.IconBox.WaitOnLoad = True
        '
        'IconPlace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.IconBox)
        Me.DoubleBuffered = True
        Me.Name = "IconPlace"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(76, 76)
        Me.IconContextMenu.ResumeLayout(False)
        CType(Me.IconBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents IconBox As Windows.Forms.PictureBox
    Friend WithEvents IconContextMenu As MaterialSkin.Controls.MaterialContextMenuStrip
    Friend WithEvents CopyToClipboardToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyEMFToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopySVGToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyPNGToolStripMenuItem As Windows.Forms.ToolStripMenuItem
End Class
