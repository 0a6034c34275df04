<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon does not join the container it is given, and one left
                ' undisposed keeps the process from ending.
                TrayIcon.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.AllIcons = New System.Windows.Forms.PictureBox()
        Me.SelectedIconSet = New System.Windows.Forms.PictureBox()
        Me.SettingsBtn = New System.Windows.Forms.PictureBox()
        Me.LogoPic = New System.Windows.Forms.PictureBox()
        Me.IconPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.LoadEvent = New MaterialSkin.Controls.MaterialProgressBar()
        Me.SearchTrigger = New System.Windows.Forms.Timer(Me.components)
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayMenu = New MaterialSkin.Controls.MaterialContextMenuStrip()
        Me.CloseSelrilioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UpdateCheck = New System.ComponentModel.BackgroundWorker()
        Me.IconSetMenu = New MaterialSkin.Controls.MaterialContextMenuStrip()
        Me.BranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElegantIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntypoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeatherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontAwesomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FoundationIconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HawconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaterialIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetrizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IcoMoonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IoniconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MeteoconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OcticonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypiconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeatherIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZondIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoImageBox = New System.Windows.Forms.PictureBox()
        Me.SearchPanel = New System.Windows.Forms.Panel()
        Me.SearchText = New System.Windows.Forms.TextBox()
        Me.HeaderPanel.SuspendLayout()
        CType(Me.AllIcons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectedIconSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayMenu.SuspendLayout()
        Me.IconSetMenu.SuspendLayout()
        CType(Me.NoImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.HeaderPanel.Controls.Add(Me.AllIcons)
        Me.HeaderPanel.Controls.Add(Me.SelectedIconSet)
        Me.HeaderPanel.Controls.Add(Me.SettingsBtn)
        Me.HeaderPanel.Controls.Add(Me.LogoPic)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(289, 60)
        Me.HeaderPanel.TabIndex = 0
        '
        'AllIcons
        '
        Me.AllIcons.Image = My.Resources.Resources.folder_pressed
        Me.AllIcons.Location = New System.Drawing.Point(43, 9)
        Me.AllIcons.Name = "AllIcons"
        Me.AllIcons.Size = New System.Drawing.Size(43, 43)
        Me.AllIcons.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.AllIcons.TabIndex = 4
        Me.AllIcons.TabStop = False
        '
        'SelectedIconSet
        '
        Me.SelectedIconSet.Image = My.Resources.Resources.no_selection_menu1
        Me.SelectedIconSet.Location = New System.Drawing.Point(103, 13)
        Me.SelectedIconSet.Name = "SelectedIconSet"
        Me.SelectedIconSet.Size = New System.Drawing.Size(151, 34)
        Me.SelectedIconSet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SelectedIconSet.TabIndex = 3
        Me.SelectedIconSet.TabStop = False
        '
        'SettingsBtn
        '
        Me.SettingsBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsBtn.Image = My.Resources.Resources.settings_icon
        Me.SettingsBtn.Location = New System.Drawing.Point(269, 24)
        Me.SettingsBtn.Name = "SettingsBtn"
        Me.SettingsBtn.Size = New System.Drawing.Size(14, 13)
        Me.SettingsBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SettingsBtn.TabIndex = 2
        Me.SettingsBtn.TabStop = False
        '
        'LogoPic
        '
        Me.LogoPic.Image = My.Resources.Resources.selrilio_logo
        Me.LogoPic.Location = New System.Drawing.Point(12, 17)
        Me.LogoPic.Name = "LogoPic"
        Me.LogoPic.Size = New System.Drawing.Size(25, 26)
        Me.LogoPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPic.TabIndex = 0
        Me.LogoPic.TabStop = False
        '
        'IconPanel
        '
        Me.IconPanel.AutoScroll = True
        Me.IconPanel.BackColor = System.Drawing.Color.White
        Me.IconPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IconPanel.Location = New System.Drawing.Point(11, 118)
        Me.IconPanel.Name = "IconPanel"
        Me.IconPanel.Padding = New System.Windows.Forms.Padding(5)
        Me.IconPanel.Size = New System.Drawing.Size(278, 369)
        Me.IconPanel.TabIndex = 3
        '
        'LoadEvent
        '
        Me.LoadEvent.Depth = 0
        Me.LoadEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.LoadEvent.Location = New System.Drawing.Point(0, 60)
        Me.LoadEvent.MouseState = MaterialSkin.MouseState.HOVER
        Me.LoadEvent.Name = "LoadEvent"
        Me.LoadEvent.Size = New System.Drawing.Size(289, 5)
        Me.LoadEvent.Step = 1
        Me.LoadEvent.TabIndex = 0
        Me.LoadEvent.Visible = False
        '
        'SearchTrigger
        '
        Me.SearchTrigger.Interval = 400
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me.TrayMenu
        Me.TrayIcon.Icon = CType(resources.GetObject("TrayIcon.Icon"), System.Drawing.Icon)
        Me.TrayIcon.Text = "selrilio"
        Me.TrayIcon.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TrayMenu.Depth = 0
        Me.TrayMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseSelrilioToolStripMenuItem})
        Me.TrayMenu.MouseState = MaterialSkin.MouseState.HOVER
        Me.TrayMenu.Name = "TrayMenu"
        Me.TrayMenu.Size = New System.Drawing.Size(153, 26)
        '
        'CloseSelrilioToolStripMenuItem
        '
        Me.CloseSelrilioToolStripMenuItem.Name = "CloseSelrilioToolStripMenuItem"
        Me.CloseSelrilioToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseSelrilioToolStripMenuItem.Text = "Close selrilio"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(268, 118)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(21, 369)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 118)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(11, 369)
        Me.Panel3.TabIndex = 1
        '
        'UpdateCheck
        '
        '
        'IconSetMenu
        '
        Me.IconSetMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IconSetMenu.Depth = 0
        Me.IconSetMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BranToolStripMenuItem, Me.ElegantIconsToolStripMenuItem, Me.EntypoToolStripMenuItem, Me.FeatherToolStripMenuItem, Me.FontAwesomeToolStripMenuItem, Me.FoundationIconToolStripMenuItem, Me.HawconsToolStripMenuItem, Me.MaterialIconsToolStripMenuItem, Me.MetrizeToolStripMenuItem, Me.MiniconsToolStripMenuItem, Me.IcoMoonToolStripMenuItem, Me.IoniconsToolStripMenuItem, Me.MeteoconsToolStripMenuItem, Me.OcticonsToolStripMenuItem, Me.TypiconsToolStripMenuItem, Me.WeatherIconsToolStripMenuItem, Me.ZondIconsToolStripMenuItem})
        Me.IconSetMenu.MouseState = MaterialSkin.MouseState.HOVER
        Me.IconSetMenu.Name = "MaterialContextMenuStrip1"
        Me.IconSetMenu.Size = New System.Drawing.Size(162, 378)
        '
        'BranToolStripMenuItem
        '
        Me.BranToolStripMenuItem.Name = "BranToolStripMenuItem"
        Me.BranToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.BranToolStripMenuItem.Text = "Brankic1979"
        '
        'ElegantIconsToolStripMenuItem
        '
        Me.ElegantIconsToolStripMenuItem.Name = "ElegantIconsToolStripMenuItem"
        Me.ElegantIconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ElegantIconsToolStripMenuItem.Text = "Elegant Icons"
        '
        'EntypoToolStripMenuItem
        '
        Me.EntypoToolStripMenuItem.Name = "EntypoToolStripMenuItem"
        Me.EntypoToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EntypoToolStripMenuItem.Text = "Entypo"
        '
        'FeatherToolStripMenuItem
        '
        Me.FeatherToolStripMenuItem.Name = "FeatherToolStripMenuItem"
        Me.FeatherToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FeatherToolStripMenuItem.Text = "Feather"
        '
        'FontAwesomeToolStripMenuItem
        '
        Me.FontAwesomeToolStripMenuItem.Name = "FontAwesomeToolStripMenuItem"
        Me.FontAwesomeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FontAwesomeToolStripMenuItem.Text = "Font Awesome"
        '
        'FoundationIconToolStripMenuItem
        '
        Me.FoundationIconToolStripMenuItem.Name = "FoundationIconToolStripMenuItem"
        Me.FoundationIconToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FoundationIconToolStripMenuItem.Text = "Foundation Icon"
        '
        'HawconsToolStripMenuItem
        '
        Me.HawconsToolStripMenuItem.Name = "HawconsToolStripMenuItem"
        Me.HawconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.HawconsToolStripMenuItem.Text = "Hawcons"
        '
        'MaterialIconsToolStripMenuItem
        '
        Me.MaterialIconsToolStripMenuItem.Name = "MaterialIconsToolStripMenuItem"
        Me.MaterialIconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MaterialIconsToolStripMenuItem.Text = "Material Icons"
        '
        'MetrizeToolStripMenuItem
        '
        Me.MetrizeToolStripMenuItem.Name = "MetrizeToolStripMenuItem"
        Me.MetrizeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MetrizeToolStripMenuItem.Text = "Metrize"
        '
        'MiniconsToolStripMenuItem
        '
        Me.MiniconsToolStripMenuItem.Name = "MiniconsToolStripMenuItem"
        Me.MiniconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MiniconsToolStripMenuItem.Text = "Minicons"
        '
        'IcoMoonToolStripMenuItem
        '
        Me.IcoMoonToolStripMenuItem.Name = "IcoMoonToolStripMenuItem"
        Me.IcoMoonToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.IcoMoonToolStripMenuItem.Text = "IcoMoon"
        '
        'IoniconsToolStripMenuItem
        '
        Me.IoniconsToolStripMenuItem.Name = "IoniconsToolStripMenuItem"
        Me.IoniconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.IoniconsToolStripMenuItem.Text = "Ionicons"
        '
        'MeteoconsToolStripMenuItem
        '
        Me.MeteoconsToolStripMenuItem.Name = "MeteoconsToolStripMenuItem"
        Me.MeteoconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.MeteoconsToolStripMenuItem.Text = "Meteocons"
        '
        'OcticonsToolStripMenuItem
        '
        Me.OcticonsToolStripMenuItem.Name = "OcticonsToolStripMenuItem"
        Me.OcticonsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OcticonsToolStripMenuItem.Text = "Octicons"
        '
        'TypiconsToolStripMenuItem
        '
        Me.TypiconsToolStripMenuItem.Name = "TypiconsToolStripMenuItem"
        Me.TypiconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TypiconsToolStripMenuItem.Text = "Typicons"
        '
        'WeatherIconsToolStripMenuItem
        '
        Me.WeatherIconsToolStripMenuItem.Name = "WeatherIconsToolStripMenuItem"
        Me.WeatherIconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.WeatherIconsToolStripMenuItem.Text = "Weather Icons"
        '
        'ZondIconsToolStripMenuItem
        '
        Me.ZondIconsToolStripMenuItem.Name = "ZondIconsToolStripMenuItem"
        Me.ZondIconsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ZondIconsToolStripMenuItem.Text = "ZondIcons"
        '
        'NoImageBox
        '
        Me.NoImageBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoImageBox.Image = My.Resources.Resources.zero_matches
        Me.NoImageBox.Location = New System.Drawing.Point(3, 133)
        Me.NoImageBox.Name = "NoImageBox"
        Me.NoImageBox.Size = New System.Drawing.Size(286, 271)
        Me.NoImageBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.NoImageBox.TabIndex = 2
        Me.NoImageBox.TabStop = False
        Me.NoImageBox.Visible = False
        '
        'SearchPanel
        '
        Me.SearchPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.SearchPanel.BackgroundImage = CType(resources.GetObject("SearchPanel.BackgroundImage"), System.Drawing.Image)
        Me.SearchPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SearchPanel.Controls.Add(Me.SearchText)
        Me.SearchPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchPanel.Location = New System.Drawing.Point(0, 65)
        Me.SearchPanel.Name = "SearchPanel"
        Me.SearchPanel.Padding = New System.Windows.Forms.Padding(2)
        Me.SearchPanel.Size = New System.Drawing.Size(289, 53)
        Me.SearchPanel.TabIndex = 1
        '
        'SearchText
        '
        Me.SearchText.AutoCompleteCustomSource.AddRange(New String() {"Twitter", "Facebook", "Instagram", "Yahoo"})
        Me.SearchText.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.SearchText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SearchText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchText.HideSelection = False
        Me.SearchText.Location = New System.Drawing.Point(25, 17)
        Me.SearchText.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchText.Name = "SearchText"
        Me.SearchText.Size = New System.Drawing.Size(264, 17)
        Me.SearchText.TabIndex = 1
        Me.SearchText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(289, 487)
        Me.Controls.Add(Me.NoImageBox)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IconPanel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.SearchPanel)
        Me.Controls.Add(Me.LoadEvent)
        Me.Controls.Add(Me.HeaderPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(305, 526)
        Me.Name = "Main"
        Me.Text = "Selrilio"
        Me.TopMost = True
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        CType(Me.AllIcons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectedIconSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayMenu.ResumeLayout(False)
        Me.IconSetMenu.ResumeLayout(False)
        CType(Me.NoImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchPanel.ResumeLayout(False)
        Me.SearchPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents LogoPic As PictureBox
    Friend WithEvents SearchPanel As Panel
    Friend WithEvents IconPanel As FlowLayoutPanel
    Friend WithEvents LoadEvent As MaterialSkin.Controls.MaterialProgressBar
    Friend WithEvents SearchText As TextBox
    Friend WithEvents SearchTrigger As Timer
    Friend WithEvents TrayIcon As NotifyIcon
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TrayMenu As MaterialSkin.Controls.MaterialContextMenuStrip
    Friend WithEvents CloseSelrilioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NoImageBox As PictureBox
    Friend WithEvents UpdateCheck As System.ComponentModel.BackgroundWorker
    Friend WithEvents SettingsBtn As PictureBox
    Friend WithEvents SelectedIconSet As PictureBox
    Friend WithEvents IconSetMenu As MaterialSkin.Controls.MaterialContextMenuStrip
    Friend WithEvents ElegantIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EntypoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FeatherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FontAwesomeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FoundationIconToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MaterialIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IcoMoonToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IoniconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MeteoconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OcticonsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TypiconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WeatherIconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllIcons As PictureBox
    Friend WithEvents BranToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HawconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MetrizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MiniconsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ZondIconsToolStripMenuItem As ToolStripMenuItem
End Class
