<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setting
    Inherits MaterialSkin.Controls.MaterialForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setting))
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ExportFormatLabel = New MaterialSkin.Controls.MaterialLabel()
        Me.MaxResultLabel = New MaterialSkin.Controls.MaterialLabel()
        Me.MaxResultBox = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.SaveBtn = New MaterialSkin.Controls.MaterialFlatButton()
        Me.MaterialDivider1 = New MaterialSkin.Controls.MaterialDivider()
        Me.exportformatbox = New System.Windows.Forms.ComboBox()
        Me.MaterialDivider2 = New MaterialSkin.Controls.MaterialDivider()
        Me.OnTopLabel = New MaterialSkin.Controls.MaterialLabel()
        Me.OnTopSettings = New MaterialSkin.Controls.MaterialCheckBox()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(4, 4)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(81, 13)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "Selrilio v0.3.2"
        '
        'ExportFormatLabel
        '
        Me.ExportFormatLabel.AutoSize = True
        Me.ExportFormatLabel.Depth = 0
        Me.ExportFormatLabel.Font = New System.Drawing.Font("Roboto", 11.0!)
        Me.ExportFormatLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExportFormatLabel.Location = New System.Drawing.Point(5, 74)
        Me.ExportFormatLabel.MouseState = MaterialSkin.MouseState.HOVER
        Me.ExportFormatLabel.Name = "ExportFormatLabel"
        Me.ExportFormatLabel.Size = New System.Drawing.Size(104, 19)
        Me.ExportFormatLabel.TabIndex = 5
        Me.ExportFormatLabel.Text = "Export Format"
        '
        'MaxResultLabel
        '
        Me.MaxResultLabel.AutoSize = True
        Me.MaxResultLabel.Depth = 0
        Me.MaxResultLabel.Font = New System.Drawing.Font("Roboto", 11.0!)
        Me.MaxResultLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaxResultLabel.Location = New System.Drawing.Point(5, 117)
        Me.MaxResultLabel.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaxResultLabel.Name = "MaxResultLabel"
        Me.MaxResultLabel.Size = New System.Drawing.Size(95, 19)
        Me.MaxResultLabel.TabIndex = 6
        Me.MaxResultLabel.Text = "Max. Results"
        '
        'MaxResultBox
        '
        Me.MaxResultBox.Depth = 0
        Me.MaxResultBox.Hint = ""
        Me.MaxResultBox.Location = New System.Drawing.Point(147, 116)
        Me.MaxResultBox.MaxLength = 3
        Me.MaxResultBox.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaxResultBox.Name = "MaxResultBox"
        Me.MaxResultBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MaxResultBox.SelectedText = ""
        Me.MaxResultBox.SelectionLength = 0
        Me.MaxResultBox.SelectionStart = 0
        Me.MaxResultBox.Size = New System.Drawing.Size(128, 23)
        Me.MaxResultBox.TabIndex = 7
        Me.MaxResultBox.TabStop = False
        Me.MaxResultBox.UseSystemPasswordChar = False
        '
        'SaveBtn
        '
        Me.SaveBtn.AutoSize = True
        Me.SaveBtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SaveBtn.Depth = 0
        Me.SaveBtn.Icon = Nothing
        Me.SaveBtn.Location = New System.Drawing.Point(162, 265)
        Me.SaveBtn.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.SaveBtn.MouseState = MaterialSkin.MouseState.HOVER
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Primary = False
        Me.SaveBtn.Size = New System.Drawing.Size(113, 36)
        Me.SaveBtn.TabIndex = 8
        Me.SaveBtn.Text = "Save & Close"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'MaterialDivider1
        '
        Me.MaterialDivider1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialDivider1.Depth = 0
        Me.MaterialDivider1.Location = New System.Drawing.Point(0, 102)
        Me.MaterialDivider1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialDivider1.Name = "MaterialDivider1"
        Me.MaterialDivider1.Size = New System.Drawing.Size(302, 10)
        Me.MaterialDivider1.TabIndex = 9
        Me.MaterialDivider1.Text = "MaterialDivider1"
        '
        'exportformatbox
        '
        Me.exportformatbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.exportformatbox.Items.AddRange(New Object() {"EMF", "SVG", "PNG"})
        Me.exportformatbox.Location = New System.Drawing.Point(147, 75)
        Me.exportformatbox.Name = "exportformatbox"
        Me.exportformatbox.Size = New System.Drawing.Size(128, 21)
        Me.exportformatbox.TabIndex = 10
        '
        'MaterialDivider2
        '
        Me.MaterialDivider2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialDivider2.Depth = 0
        Me.MaterialDivider2.Location = New System.Drawing.Point(0, 145)
        Me.MaterialDivider2.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialDivider2.Name = "MaterialDivider2"
        Me.MaterialDivider2.Size = New System.Drawing.Size(302, 10)
        Me.MaterialDivider2.TabIndex = 11
        Me.MaterialDivider2.Text = "MaterialDivider2"
        '
        'OnTopLabel
        '
        Me.OnTopLabel.AutoSize = True
        Me.OnTopLabel.Depth = 0
        Me.OnTopLabel.Font = New System.Drawing.Font("Roboto", 11.0!)
        Me.OnTopLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OnTopLabel.Location = New System.Drawing.Point(5, 163)
        Me.OnTopLabel.MouseState = MaterialSkin.MouseState.HOVER
        Me.OnTopLabel.Name = "OnTopLabel"
        Me.OnTopLabel.Size = New System.Drawing.Size(108, 19)
        Me.OnTopLabel.TabIndex = 12
        Me.OnTopLabel.Text = "Always on Top"
        '
        'OnTopSettings
        '
        Me.OnTopSettings.AutoSize = True
        Me.OnTopSettings.Checked = True
        Me.OnTopSettings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OnTopSettings.Depth = 0
        Me.OnTopSettings.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.OnTopSettings.Location = New System.Drawing.Point(147, 159)
        Me.OnTopSettings.Margin = New System.Windows.Forms.Padding(0)
        Me.OnTopSettings.MouseLocation = New System.Drawing.Point(-1, -1)
        Me.OnTopSettings.MouseState = MaterialSkin.MouseState.HOVER
        Me.OnTopSettings.Name = "OnTopSettings"
        Me.OnTopSettings.Ripple = True
        Me.OnTopSettings.Size = New System.Drawing.Size(88, 30)
        Me.OnTopSettings.TabIndex = 14
        Me.OnTopSettings.Text = "Activated"
        Me.OnTopSettings.UseVisualStyleBackColor = True
        '
        'Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(300, 316)
        Me.Controls.Add(Me.OnTopSettings)
        Me.Controls.Add(Me.OnTopLabel)
        Me.Controls.Add(Me.MaterialDivider2)
        Me.Controls.Add(Me.exportformatbox)
        Me.Controls.Add(Me.MaterialDivider1)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.MaxResultBox)
        Me.Controls.Add(Me.MaxResultLabel)
        Me.Controls.Add(Me.ExportFormatLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setting"
        Me.Text = "Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ExportFormatLabel As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents MaxResultLabel As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents MaxResultBox As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents SaveBtn As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents MaterialDivider1 As MaterialSkin.Controls.MaterialDivider
    Friend WithEvents exportformatbox As ComboBox
    Friend WithEvents MaterialDivider2 As MaterialSkin.Controls.MaterialDivider
    Friend WithEvents OnTopLabel As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents OnTopSettings As MaterialSkin.Controls.MaterialCheckBox
End Class
