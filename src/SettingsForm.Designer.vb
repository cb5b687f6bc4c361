<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.TimezoneList = New System.Windows.Forms.ListBox()
        Me.DstCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionGroup = New System.Windows.Forms.GroupBox()
        Me.RadioButtonsOption = New System.Windows.Forms.RadioButton()
        Me.SliderOption = New System.Windows.Forms.RadioButton()
        Me.CloseButton = New System.Windows.Forms.Panel()
        Me.CloseLabel = New System.Windows.Forms.Label()
        Me.ApplyLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Panel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OptionGroup.SuspendLayout()
        Me.CloseButton.SuspendLayout()
        Me.ApplyButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimezoneList
        '
        Me.TimezoneList.BackColor = System.Drawing.Color.Silver
        Me.TimezoneList.FormattingEnabled = True
        Me.TimezoneList.Items.AddRange(New Object() {StringTable.GetString(1812507334), StringTable.GetString(1812507291), StringTable.GetString(1812507313), StringTable.GetString(1812507225), StringTable.GetString(1812507202), StringTable.GetString(1812507167), StringTable.GetString(1812507169), StringTable.GetString(1812507627), StringTable.GetString(1812507574), StringTable.GetString(1812507472), StringTable.GetString(1812507419), StringTable.GetString(1812507450), StringTable.GetString(1812506829), StringTable.GetString(1812506860), StringTable.GetString(1812506809), StringTable.GetString(1812506747), StringTable.GetString(1812506624), StringTable.GetString(1812507099), StringTable.GetString(1812507108), StringTable.GetString(1812507020), StringTable.GetString(1812506974), StringTable.GetString(1812506949), StringTable.GetString(1812506881), StringTable.GetString(1812508374), StringTable.GetString(1812508401), StringTable.GetString(1812508297), StringTable.GetString(1812508320), StringTable.GetString(1812508281), StringTable.GetString(1812508175), StringTable.GetString(1812508630), StringTable.GetString(1812508648), StringTable.GetString(1812508605), StringTable.GetString(1812508485)})
        Me.TimezoneList.Location = New System.Drawing.Point(16, 132)
        Me.TimezoneList.Name = StringTable.GetString(1812508427)
        Me.TimezoneList.Size = New System.Drawing.Size(340, 251)
        Me.TimezoneList.TabIndex = 0
        '
        'DstCheckBox
        '
        Me.DstCheckBox.AutoSize = True
        Me.DstCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.DstCheckBox.Font = New System.Drawing.Font(StringTable.GetString(1812499122), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DstCheckBox.ForeColor = System.Drawing.Color.White
        Me.DstCheckBox.Location = New System.Drawing.Point(16, 108)
        Me.DstCheckBox.Name = StringTable.GetString(1812508466)
        Me.DstCheckBox.Size = New System.Drawing.Size(206, 17)
        Me.DstCheckBox.TabIndex = 1
        Me.DstCheckBox.Text = StringTable.GetString(1812508450)
        Me.DstCheckBox.UseVisualStyleBackColor = False
        '
        'OptionGroup
        '
        Me.OptionGroup.BackColor = System.Drawing.Color.Transparent
        Me.OptionGroup.Controls.Add(Me.RadioButtonsOption)
        Me.OptionGroup.Controls.Add(Me.SliderOption)
        Me.OptionGroup.Font = New System.Drawing.Font(StringTable.GetString(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionGroup.ForeColor = System.Drawing.Color.White
        Me.OptionGroup.Location = New System.Drawing.Point(16, 29)
        Me.OptionGroup.Name = StringTable.GetString(1812507889)
        Me.OptionGroup.Size = New System.Drawing.Size(217, 52)
        Me.OptionGroup.TabIndex = 21
        Me.OptionGroup.TabStop = False
        Me.OptionGroup.Text = StringTable.GetString(1812507873)
        Me.OptionGroup.Visible = False
        '
        'RadioButtonsOption
        '
        Me.RadioButtonsOption.AutoSize = True
        Me.RadioButtonsOption.Font = New System.Drawing.Font(StringTable.GetString(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonsOption.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonsOption.Location = New System.Drawing.Point(84, 22)
        Me.RadioButtonsOption.Name = StringTable.GetString(1812507794)
        Me.RadioButtonsOption.Size = New System.Drawing.Size(129, 24)
        Me.RadioButtonsOption.TabIndex = 0
        Me.RadioButtonsOption.Text = StringTable.GetString(1812507834)
        Me.RadioButtonsOption.UseVisualStyleBackColor = True
        '
        'SliderOption
        '
        Me.SliderOption.AutoSize = True
        Me.SliderOption.Checked = True
        Me.SliderOption.Font = New System.Drawing.Font(StringTable.GetString(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SliderOption.ForeColor = System.Drawing.Color.Black
        Me.SliderOption.Location = New System.Drawing.Point(13, 22)
        Me.SliderOption.Name = StringTable.GetString(1812507822)
        Me.SliderOption.Size = New System.Drawing.Size(67, 24)
        Me.SliderOption.TabIndex = 0
        Me.SliderOption.TabStop = True
        Me.SliderOption.Text = StringTable.GetString(1812507728)
        Me.SliderOption.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.BackgroundImage = ImageResources.GetBitmap03()
        Me.CloseButton.Controls.Add(Me.CloseLabel)
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseButton.Location = New System.Drawing.Point(202, 406)
        Me.CloseButton.Name = StringTable.GetString(1812507725)
        Me.CloseButton.Size = New System.Drawing.Size(99, 28)
        Me.CloseButton.TabIndex = 284
        '
        'CloseLabel
        '
        Me.CloseLabel.AutoSize = True
        Me.CloseLabel.BackColor = System.Drawing.Color.Transparent
        Me.CloseLabel.Font = New System.Drawing.Font(StringTable.GetString(1812500148), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseLabel.ForeColor = System.Drawing.Color.Black
        Me.CloseLabel.Location = New System.Drawing.Point(29, 6)
        Me.CloseLabel.Name = StringTable.GetString(1812507772)
        Me.CloseLabel.Size = New System.Drawing.Size(41, 16)
        Me.CloseLabel.TabIndex = 0
        Me.CloseLabel.Text = StringTable.GetString(1812507755)
        '
        'ApplyLabel
        '
        Me.ApplyLabel.AutoSize = True
        Me.ApplyLabel.BackColor = System.Drawing.Color.Transparent
        Me.ApplyLabel.Font = New System.Drawing.Font(StringTable.GetString(1812500148), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyLabel.ForeColor = System.Drawing.Color.Black
        Me.ApplyLabel.Location = New System.Drawing.Point(29, 6)
        Me.ApplyLabel.Name = StringTable.GetString(1812505733)
        Me.ApplyLabel.Size = New System.Drawing.Size(41, 16)
        Me.ApplyLabel.TabIndex = 0
        Me.ApplyLabel.Text = StringTable.GetString(1812505780)
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.Color.Transparent
        Me.ApplyButton.BackgroundImage = ImageResources.GetBitmap03()
        Me.ApplyButton.Controls.Add(Me.ApplyLabel)
        Me.ApplyButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApplyButton.Location = New System.Drawing.Point(68, 406)
        Me.ApplyButton.Name = StringTable.GetString(1812505750)
        Me.ApplyButton.Size = New System.Drawing.Size(99, 28)
        Me.ApplyButton.TabIndex = 285
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImage = ImageResources.GetBitmap25()
        Me.ClientSize = New System.Drawing.Size(370, 450)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OptionGroup)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.DstCheckBox)
        Me.Controls.Add(Me.TimezoneList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject(StringTable.GetString(1812499297)), System.Drawing.Icon)
        Me.Name = StringTable.GetString(1812507751)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString(1812502100)
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.OptionGroup.ResumeLayout(False)
        Me.OptionGroup.PerformLayout()
        Me.CloseButton.ResumeLayout(False)
        Me.CloseButton.PerformLayout()
        Me.ApplyButton.ResumeLayout(False)
        Me.ApplyButton.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimezoneList As System.Windows.Forms.ListBox
    Friend WithEvents DstCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OptionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonsOption As System.Windows.Forms.RadioButton
    Friend WithEvents SliderOption As System.Windows.Forms.RadioButton
    Friend WithEvents CloseButton As System.Windows.Forms.Panel
    Friend WithEvents CloseLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyLabel As System.Windows.Forms.Label
    Friend WithEvents ApplyButton As System.Windows.Forms.Panel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
