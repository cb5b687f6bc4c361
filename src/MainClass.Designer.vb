Partial Class MainClass
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainClass))
        Me.LevelsGrid = New System.Windows.Forms.DataGridView
        Me.FirstValueLabel = New System.Windows.Forms.Label
        Me.LevelsSecondRadio = New System.Windows.Forms.RadioButton
        Me.LevelsFirstRadio = New System.Windows.Forms.RadioButton
        Me.LevelsGroupBox = New System.Windows.Forms.GroupBox
        Me.LevelsThirdRadio = New System.Windows.Forms.RadioButton
        Me.ClearButton = New System.Windows.Forms.Button
        Me.LegendGroupBox = New System.Windows.Forms.GroupBox
        Me.ClockLabel = New System.Windows.Forms.Label
        Me.ClockBackPicture = New System.Windows.Forms.PictureBox
        Me.LegendThirdLabel = New System.Windows.Forms.Label
        Me.LegendSecondLabel = New System.Windows.Forms.Label
        Me.LegendFirstLabel = New System.Windows.Forms.Label
        Me.SubtitleLabel = New System.Windows.Forms.Label
        Me.LegendThirdBox = New System.Windows.Forms.PictureBox
        Me.LegendSecondBox = New System.Windows.Forms.PictureBox
        Me.LegendFirstBox = New System.Windows.Forms.PictureBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.SecondCaptionLabel = New System.Windows.Forms.Label
        Me.FirstCaptionLabel = New System.Windows.Forms.Label
        Me.SecondValueLabel = New System.Windows.Forms.Label
        Me.AlarmDigitLabel = New System.Windows.Forms.Label
        Me.SettingsGroupBox = New System.Windows.Forms.GroupBox
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox
        Me.SoundOptionRadio = New System.Windows.Forms.RadioButton
        Me.AlarmTimeTextBox = New System.Windows.Forms.TextBox
        Me.SecondOptionRadio = New System.Windows.Forms.RadioButton
        Me.FirstOptionRadio = New System.Windows.Forms.RadioButton
        Me.FifthOptionRadio = New System.Windows.Forms.RadioButton
        Me.ThirdOptionRadio = New System.Windows.Forms.RadioButton
        Me.FourthOptionRadio = New System.Windows.Forms.RadioButton
        Me.DeleteEventPicture = New System.Windows.Forms.PictureBox
        Me.VolumeSlider = New XComponent.SliderBar.MACTrackBar
        Me.MuteCheck = New System.Windows.Forms.CheckBox
        Me.SliderValueLabel = New System.Windows.Forms.Label
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.CountLabel = New System.Windows.Forms.Label
        Me.RefreshIntervalCombo = New System.Windows.Forms.ComboBox
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.RefreshPicture = New System.Windows.Forms.PictureBox
        Me.ModeGroupBox = New System.Windows.Forms.GroupBox
        Me.ModeCheck = New System.Windows.Forms.CheckBox
        Me.ModeThirdRadio = New System.Windows.Forms.RadioButton
        Me.ModeSecondRadio = New System.Windows.Forms.RadioButton
        Me.ModeFirstRadio = New System.Windows.Forms.RadioButton
        Me.ToolButton = New System.Windows.Forms.Button
        Me.AlarmGroupBox = New System.Windows.Forms.GroupBox
        Me.AlarmTextLabel = New System.Windows.Forms.Label
        Me.AlarmDotPicture = New System.Windows.Forms.PictureBox
        Me.AlarmBackPicture = New System.Windows.Forms.PictureBox
        Me.NewsGrid = New System.Windows.Forms.DataGridView
        Me.AlarmTimer = New System.Windows.Forms.Timer(Me._components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.SubmitButton = New System.Windows.Forms.Button
        Me.FilterCloseLabel = New System.Windows.Forms.Label
        Me.SettingsPicture = New System.Windows.Forms.PictureBox
        Me.FilterPanelPicture = New System.Windows.Forms.PictureBox
        Me.AlarmSettingsPicture = New System.Windows.Forms.PictureBox
        Me.SoundPicture = New System.Windows.Forms.PictureBox
        Me.BannerPicture = New System.Windows.Forms.PictureBox
        Me.TitlePicture = New System.Windows.Forms.PictureBox
        Me.MinimizePicture = New System.Windows.Forms.PictureBox
        Me.ExitPicture = New System.Windows.Forms.PictureBox
        Me.SeparatorPicture = New System.Windows.Forms.PictureBox
        Me.HomePicture = New System.Windows.Forms.PictureBox
        Me.SavePicture = New System.Windows.Forms.PictureBox
        Me.LogoPicture = New System.Windows.Forms.PictureBox
        Me.HeaderPicture = New System.Windows.Forms.PictureBox
        Me.GoldLinePicture = New System.Windows.Forms.PictureBox
        Me.LimeLinePicture = New System.Windows.Forms.PictureBox
        Me.InfoPicture = New System.Windows.Forms.PictureBox
        Me.BlinkTimer = New System.Windows.Forms.Timer(Me._components)
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.BannerTimer = New System.Windows.Forms.Timer(Me._components)
        Me.ChartPanel = New System.Windows.Forms.Panel
        Me.CurrencySummaryCheck = New System.Windows.Forms.CheckBox
        Me.ImpactLowCheck = New System.Windows.Forms.CheckBox
        Me.ImpactHighCheck = New System.Windows.Forms.CheckBox
        Me.ImpactMediumCheck = New System.Windows.Forms.CheckBox
        Me.ImpactHolidayCheck = New System.Windows.Forms.CheckBox
        Me.ImpactSummaryCheck = New System.Windows.Forms.CheckBox
        Me.SoundIconPicture = New System.Windows.Forms.PictureBox
        Me.ReloadPicture = New System.Windows.Forms.PictureBox
        Me.CurrencySekCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyCadCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyNzdCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyAudCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyChfCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyJpyCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyEurCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyGbpCheck = New System.Windows.Forms.CheckBox
        Me.CurrencyUsdCheck = New System.Windows.Forms.CheckBox
        Me.NewsWebBrowser = New System.Windows.Forms.WebBrowser
        Me.TopBarPicture = New System.Windows.Forms.PictureBox
        Me.LeftBorderPicture = New System.Windows.Forms.PictureBox
        Me.RightBorderPicture = New System.Windows.Forms.PictureBox
        Me.BottomBorderPicture = New System.Windows.Forms.PictureBox
        Me.TopBorderPicture = New System.Windows.Forms.PictureBox
        Me.AlertPicture = New System.Windows.Forms.PictureBox
        Me.MarkerTimer = New System.Windows.Forms.Timer(Me._components)
        CType(Me.LevelsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LevelsGroupBox.SuspendLayout()
        Me.LegendGroupBox.SuspendLayout()
        CType(Me.ClockBackPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LegendThirdBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LegendSecondBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LegendFirstBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        CType(Me.DeleteEventPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroupBox.SuspendLayout()
        CType(Me.RefreshPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModeGroupBox.SuspendLayout()
        Me.AlarmGroupBox.SuspendLayout()
        CType(Me.AlarmDotPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlarmBackPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterPanelPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlarmSettingsPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoundPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinimizePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExitPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HomePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SavePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoldLinePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimeLinePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChartPanel.SuspendLayout()
        CType(Me.SoundIconPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReloadPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopBarPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftBorderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightBorderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomBorderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopBorderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlertPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LevelsGrid
        '
        Me.LevelsGrid.AllowUserToAddRows = False
        Me.LevelsGrid.AllowUserToDeleteRows = False
        Me.LevelsGrid.AllowUserToResizeColumns = False
        Me.LevelsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.OliveDrab
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.LevelsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.LevelsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.LevelsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LevelsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.LevelsGrid.Location = New System.Drawing.Point(6, 81)
        Me.LevelsGrid.Name = StringTable.ft(1812500123)
        Me.LevelsGrid.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LevelsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.LevelsGrid.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.LevelsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LevelsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LevelsGrid.Size = New System.Drawing.Size(832, 148)
        Me.LevelsGrid.TabIndex = 0
        '
        'FirstValueLabel
        '
        Me.FirstValueLabel.AutoSize = True
        Me.FirstValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstValueLabel.Location = New System.Drawing.Point(187, 14)
        Me.FirstValueLabel.Name = StringTable.ft(1812500111)
        Me.FirstValueLabel.Size = New System.Drawing.Size(18, 20)
        Me.FirstValueLabel.TabIndex = 6
        Me.FirstValueLabel.Text = StringTable.ft(1812498280)
        '
        'LevelsSecondRadio
        '
        Me.LevelsSecondRadio.AutoSize = True
        Me.LevelsSecondRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LevelsSecondRadio.Font = New System.Drawing.Font(StringTable.ft(1812500148), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevelsSecondRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LevelsSecondRadio.Location = New System.Drawing.Point(20, 40)
        Me.LevelsSecondRadio.Name = StringTable.ft(1812500128)
        Me.LevelsSecondRadio.Size = New System.Drawing.Size(109, 18)
        Me.LevelsSecondRadio.TabIndex = 8
        Me.LevelsSecondRadio.Text = StringTable.ft(1812500046)
        Me.LevelsSecondRadio.UseVisualStyleBackColor = True
        '
        'LevelsFirstRadio
        '
        Me.LevelsFirstRadio.AutoSize = True
        Me.LevelsFirstRadio.Checked = True
        Me.LevelsFirstRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LevelsFirstRadio.Font = New System.Drawing.Font(StringTable.ft(1812500148), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevelsFirstRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LevelsFirstRadio.Location = New System.Drawing.Point(20, 22)
        Me.LevelsFirstRadio.Name = StringTable.ft(1812500083)
        Me.LevelsFirstRadio.Size = New System.Drawing.Size(120, 18)
        Me.LevelsFirstRadio.TabIndex = 9
        Me.LevelsFirstRadio.TabStop = True
        Me.LevelsFirstRadio.Text = StringTable.ft(1812499998)
        Me.LevelsFirstRadio.UseVisualStyleBackColor = True
        '
        'LevelsGroupBox
        '
        Me.LevelsGroupBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LevelsGroupBox.Controls.Add(Me.LevelsThirdRadio)
        Me.LevelsGroupBox.Controls.Add(Me.ClearButton)
        Me.LevelsGroupBox.Controls.Add(Me.LevelsFirstRadio)
        Me.LevelsGroupBox.Controls.Add(Me.LegendGroupBox)
        Me.LevelsGroupBox.Controls.Add(Me.LevelsGrid)
        Me.LevelsGroupBox.Controls.Add(Me.LevelsSecondRadio)
        Me.LevelsGroupBox.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevelsGroupBox.ForeColor = System.Drawing.Color.LawnGreen
        Me.LevelsGroupBox.Location = New System.Drawing.Point(12, 357)
        Me.LevelsGroupBox.Name = StringTable.ft(1812499975)
        Me.LevelsGroupBox.Size = New System.Drawing.Size(844, 233)
        Me.LevelsGroupBox.TabIndex = 12
        Me.LevelsGroupBox.TabStop = False
        Me.LevelsGroupBox.Text = StringTable.ft(1812500002)
        '
        'LevelsThirdRadio
        '
        Me.LevelsThirdRadio.AutoSize = True
        Me.LevelsThirdRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LevelsThirdRadio.Font = New System.Drawing.Font(StringTable.ft(1812500148), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LevelsThirdRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LevelsThirdRadio.Location = New System.Drawing.Point(20, 58)
        Me.LevelsThirdRadio.Name = StringTable.ft(1812500438)
        Me.LevelsThirdRadio.Size = New System.Drawing.Size(132, 18)
        Me.LevelsThirdRadio.TabIndex = 10
        Me.LevelsThirdRadio.Text = StringTable.ft(1812497337)
        Me.LevelsThirdRadio.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClearButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClearButton.Font = New System.Drawing.Font(StringTable.ft(1812500148), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearButton.ForeColor = System.Drawing.Color.Black
        Me.ClearButton.Location = New System.Drawing.Point(6, 81)
        Me.ClearButton.Name = StringTable.ft(1812500471)
        Me.ClearButton.Size = New System.Drawing.Size(43, 148)
        Me.ClearButton.TabIndex = 23
        Me.ClearButton.Text = StringTable.ft(1812500381)
        Me.MainToolTip.SetToolTip(Me.ClearButton, StringTable.ft(1812500358))
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'LegendGroupBox
        '
        Me.LegendGroupBox.Controls.Add(Me.ClockLabel)
        Me.LegendGroupBox.Controls.Add(Me.ClockBackPicture)
        Me.LegendGroupBox.Controls.Add(Me.LegendThirdLabel)
        Me.LegendGroupBox.Controls.Add(Me.LegendSecondLabel)
        Me.LegendGroupBox.Controls.Add(Me.LegendFirstLabel)
        Me.LegendGroupBox.Controls.Add(Me.SubtitleLabel)
        Me.LegendGroupBox.Controls.Add(Me.LegendThirdBox)
        Me.LegendGroupBox.Controls.Add(Me.LegendSecondBox)
        Me.LegendGroupBox.Controls.Add(Me.LegendFirstBox)
        Me.LegendGroupBox.Controls.Add(Me.TitleLabel)
        Me.LegendGroupBox.Controls.Add(Me.SecondCaptionLabel)
        Me.LegendGroupBox.Controls.Add(Me.FirstCaptionLabel)
        Me.LegendGroupBox.Controls.Add(Me.SecondValueLabel)
        Me.LegendGroupBox.Controls.Add(Me.FirstValueLabel)
        Me.LegendGroupBox.Location = New System.Drawing.Point(181, 10)
        Me.LegendGroupBox.Name = StringTable.ft(1812500398)
        Me.LegendGroupBox.Size = New System.Drawing.Size(653, 65)
        Me.LegendGroupBox.TabIndex = 11
        Me.LegendGroupBox.TabStop = False
        '
        'ClockLabel
        '
        Me.ClockLabel.AutoSize = True
        Me.ClockLabel.BackColor = System.Drawing.Color.DimGray
        Me.ClockLabel.Font = New System.Drawing.Font(StringTable.ft(1812500318), 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClockLabel.ForeColor = System.Drawing.Color.LawnGreen
        Me.ClockLabel.Location = New System.Drawing.Point(424, 19)
        Me.ClockLabel.Name = StringTable.ft(1812500299)
        Me.ClockLabel.Size = New System.Drawing.Size(35, 32)
        Me.ClockLabel.TabIndex = 8
        Me.ClockLabel.Text = StringTable.ft(1812498280)
        '
        'ClockBackPicture
        '
        Me.ClockBackPicture.BackColor = System.Drawing.Color.DimGray
        Me.ClockBackPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClockBackPicture.Location = New System.Drawing.Point(419, 13)
        Me.ClockBackPicture.Name = StringTable.ft(1812500351)
        Me.ClockBackPicture.Size = New System.Drawing.Size(140, 46)
        Me.ClockBackPicture.TabIndex = 19
        Me.ClockBackPicture.TabStop = False
        '
        'LegendThirdLabel
        '
        Me.LegendThirdLabel.AutoSize = True
        Me.LegendThirdLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendThirdLabel.ForeColor = System.Drawing.Color.White
        Me.LegendThirdLabel.Location = New System.Drawing.Point(579, 46)
        Me.LegendThirdLabel.Name = StringTable.ft(1812500321)
        Me.LegendThirdLabel.Size = New System.Drawing.Size(35, 12)
        Me.LegendThirdLabel.TabIndex = 18
        Me.LegendThirdLabel.Text = StringTable.ft(1812500255)
        '
        'LegendSecondLabel
        '
        Me.LegendSecondLabel.AutoSize = True
        Me.LegendSecondLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendSecondLabel.ForeColor = System.Drawing.Color.White
        Me.LegendSecondLabel.Location = New System.Drawing.Point(579, 31)
        Me.LegendSecondLabel.Name = StringTable.ft(1812500236)
        Me.LegendSecondLabel.Size = New System.Drawing.Size(68, 12)
        Me.LegendSecondLabel.TabIndex = 17
        Me.LegendSecondLabel.Text = StringTable.ft(1812500281)
        '
        'LegendFirstLabel
        '
        Me.LegendFirstLabel.AutoSize = True
        Me.LegendFirstLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendFirstLabel.ForeColor = System.Drawing.Color.White
        Me.LegendFirstLabel.Location = New System.Drawing.Point(579, 16)
        Me.LegendFirstLabel.Name = StringTable.ft(1812500270)
        Me.LegendFirstLabel.Size = New System.Drawing.Size(35, 12)
        Me.LegendFirstLabel.TabIndex = 16
        Me.LegendFirstLabel.Text = StringTable.ft(1812499675)
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font(StringTable.ft(1812500148), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.Gray
        Me.SubtitleLabel.Location = New System.Drawing.Point(228, 41)
        Me.SubtitleLabel.Name = StringTable.ft(1812499656)
        Me.SubtitleLabel.Size = New System.Drawing.Size(126, 14)
        Me.SubtitleLabel.TabIndex = 12
        Me.SubtitleLabel.Text = StringTable.ft(1812499653)
        '
        'LegendThirdBox
        '
        Me.LegendThirdBox.BackColor = System.Drawing.Color.Red
        Me.LegendThirdBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LegendThirdBox.Location = New System.Drawing.Point(567, 48)
        Me.LegendThirdBox.Name = StringTable.ft(1812499685)
        Me.LegendThirdBox.Size = New System.Drawing.Size(10, 10)
        Me.LegendThirdBox.TabIndex = 15
        Me.LegendThirdBox.TabStop = False
        '
        'LegendSecondBox
        '
        Me.LegendSecondBox.BackColor = System.Drawing.Color.DarkOrange
        Me.LegendSecondBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LegendSecondBox.Location = New System.Drawing.Point(567, 33)
        Me.LegendSecondBox.Name = StringTable.ft(1812499607)
        Me.LegendSecondBox.Size = New System.Drawing.Size(10, 10)
        Me.LegendSecondBox.TabIndex = 14
        Me.LegendSecondBox.TabStop = False
        '
        'LegendFirstBox
        '
        Me.LegendFirstBox.BackColor = System.Drawing.Color.LawnGreen
        Me.LegendFirstBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LegendFirstBox.Location = New System.Drawing.Point(567, 17)
        Me.LegendFirstBox.Name = StringTable.ft(1812499145)
        Me.LegendFirstBox.Size = New System.Drawing.Size(10, 10)
        Me.LegendFirstBox.TabIndex = 13
        Me.LegendFirstBox.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TitleLabel.Location = New System.Drawing.Point(225, 20)
        Me.TitleLabel.Name = StringTable.ft(1812499641)
        Me.TitleLabel.Size = New System.Drawing.Size(190, 20)
        Me.TitleLabel.TabIndex = 11
        Me.TitleLabel.Text = StringTable.ft(1812499638)
        '
        'SecondCaptionLabel
        '
        Me.SecondCaptionLabel.AutoSize = True
        Me.SecondCaptionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SecondCaptionLabel.Location = New System.Drawing.Point(8, 39)
        Me.SecondCaptionLabel.Name = StringTable.ft(1812499530)
        Me.SecondCaptionLabel.Size = New System.Drawing.Size(115, 20)
        Me.SecondCaptionLabel.TabIndex = 10
        Me.SecondCaptionLabel.Text = StringTable.ft(1812499527)
        '
        'FirstCaptionLabel
        '
        Me.FirstCaptionLabel.AutoSize = True
        Me.FirstCaptionLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstCaptionLabel.Location = New System.Drawing.Point(8, 14)
        Me.FirstCaptionLabel.Name = StringTable.ft(1812499564)
        Me.FirstCaptionLabel.Size = New System.Drawing.Size(163, 20)
        Me.FirstCaptionLabel.TabIndex = 9
        Me.FirstCaptionLabel.Text = StringTable.ft(1812499481)
        '
        'SecondValueLabel
        '
        Me.SecondValueLabel.AutoSize = True
        Me.SecondValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SecondValueLabel.Location = New System.Drawing.Point(187, 38)
        Me.SecondValueLabel.Name = StringTable.ft(1812499462)
        Me.SecondValueLabel.Size = New System.Drawing.Size(18, 20)
        Me.SecondValueLabel.TabIndex = 7
        Me.SecondValueLabel.Text = StringTable.ft(1812498280)
        '
        'AlarmDigitLabel
        '
        Me.AlarmDigitLabel.AutoSize = True
        Me.AlarmDigitLabel.BackColor = System.Drawing.Color.Black
        Me.AlarmDigitLabel.Font = New System.Drawing.Font(StringTable.ft(1812500318), 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmDigitLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.AlarmDigitLabel.Location = New System.Drawing.Point(17, 29)
        Me.AlarmDigitLabel.Name = StringTable.ft(1812499499)
        Me.AlarmDigitLabel.Size = New System.Drawing.Size(48, 47)
        Me.AlarmDigitLabel.TabIndex = 14
        Me.AlarmDigitLabel.Text = StringTable.ft(1812498280)
        '
        'SettingsGroupBox
        '
        Me.SettingsGroupBox.Controls.Add(Me.OptionsGroupBox)
        Me.SettingsGroupBox.Controls.Add(Me.DeleteEventPicture)
        Me.SettingsGroupBox.Controls.Add(Me.VolumeSlider)
        Me.SettingsGroupBox.Controls.Add(Me.MuteCheck)
        Me.SettingsGroupBox.Controls.Add(Me.SliderValueLabel)
        Me.SettingsGroupBox.Controls.Add(Me.TimeLabel)
        Me.SettingsGroupBox.Controls.Add(Me.CountLabel)
        Me.SettingsGroupBox.ForeColor = System.Drawing.Color.LawnGreen
        Me.SettingsGroupBox.Location = New System.Drawing.Point(257, 159)
        Me.SettingsGroupBox.Name = StringTable.ft(1812499934)
        Me.SettingsGroupBox.Size = New System.Drawing.Size(483, 86)
        Me.SettingsGroupBox.TabIndex = 16
        Me.SettingsGroupBox.TabStop = False
        Me.SettingsGroupBox.Text = StringTable.ft(1812499960)
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.SoundOptionRadio)
        Me.OptionsGroupBox.Controls.Add(Me.AlarmTimeTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.SecondOptionRadio)
        Me.OptionsGroupBox.Controls.Add(Me.FirstOptionRadio)
        Me.OptionsGroupBox.Controls.Add(Me.FifthOptionRadio)
        Me.OptionsGroupBox.Controls.Add(Me.ThirdOptionRadio)
        Me.OptionsGroupBox.Controls.Add(Me.FourthOptionRadio)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(11, 25)
        Me.OptionsGroupBox.Name = StringTable.ft(1812499942)
        Me.OptionsGroupBox.Size = New System.Drawing.Size(382, 51)
        Me.OptionsGroupBox.TabIndex = 27
        Me.OptionsGroupBox.TabStop = False
        '
        'SoundOptionRadio
        '
        Me.SoundOptionRadio.AutoSize = True
        Me.SoundOptionRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SoundOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SoundOptionRadio.Location = New System.Drawing.Point(251, 19)
        Me.SoundOptionRadio.Name = StringTable.ft(1812499843)
        Me.SoundOptionRadio.Size = New System.Drawing.Size(71, 24)
        Me.SoundOptionRadio.TabIndex = 23
        Me.SoundOptionRadio.Text = StringTable.ft(1812499892)
        Me.SoundOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SoundOptionRadio.UseVisualStyleBackColor = True
        '
        'AlarmTimeTextBox
        '
        Me.AlarmTimeTextBox.Enabled = False
        Me.AlarmTimeTextBox.Location = New System.Drawing.Point(327, 18)
        Me.AlarmTimeTextBox.Name = StringTable.ft(1812499873)
        Me.AlarmTimeTextBox.Size = New System.Drawing.Size(47, 26)
        Me.AlarmTimeTextBox.TabIndex = 24
        Me.AlarmTimeTextBox.Text = StringTable.ft(1812498013)
        '
        'SecondOptionRadio
        '
        Me.SecondOptionRadio.AutoSize = True
        Me.SecondOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SecondOptionRadio.Location = New System.Drawing.Point(192, 18)
        Me.SecondOptionRadio.Name = StringTable.ft(1812499785)
        Me.SecondOptionRadio.Size = New System.Drawing.Size(45, 24)
        Me.SecondOptionRadio.TabIndex = 23
        Me.SecondOptionRadio.Text = StringTable.ft(1812499834)
        Me.SecondOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SecondOptionRadio.UseVisualStyleBackColor = True
        '
        'FirstOptionRadio
        '
        Me.FirstOptionRadio.AutoSize = True
        Me.FirstOptionRadio.Checked = True
        Me.FirstOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstOptionRadio.Location = New System.Drawing.Point(10, 18)
        Me.FirstOptionRadio.Name = StringTable.ft(1812499827)
        Me.FirstOptionRadio.Size = New System.Drawing.Size(36, 24)
        Me.FirstOptionRadio.TabIndex = 23
        Me.FirstOptionRadio.TabStop = True
        Me.FirstOptionRadio.Text = StringTable.ft(1812498013)
        Me.FirstOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FirstOptionRadio.UseVisualStyleBackColor = True
        '
        'FifthOptionRadio
        '
        Me.FifthOptionRadio.AutoSize = True
        Me.FifthOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FifthOptionRadio.Location = New System.Drawing.Point(50, 18)
        Me.FifthOptionRadio.Name = StringTable.ft(1812499812)
        Me.FifthOptionRadio.Size = New System.Drawing.Size(36, 24)
        Me.FifthOptionRadio.TabIndex = 23
        Me.FifthOptionRadio.Text = StringTable.ft(1812499733)
        Me.FifthOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FifthOptionRadio.UseVisualStyleBackColor = True
        '
        'ThirdOptionRadio
        '
        Me.ThirdOptionRadio.AutoSize = True
        Me.ThirdOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ThirdOptionRadio.Location = New System.Drawing.Point(143, 18)
        Me.ThirdOptionRadio.Name = StringTable.ft(1812499725)
        Me.ThirdOptionRadio.Size = New System.Drawing.Size(45, 24)
        Me.ThirdOptionRadio.TabIndex = 23
        Me.ThirdOptionRadio.Text = StringTable.ft(1812499774)
        Me.ThirdOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ThirdOptionRadio.UseVisualStyleBackColor = True
        '
        'FourthOptionRadio
        '
        Me.FourthOptionRadio.AutoSize = True
        Me.FourthOptionRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FourthOptionRadio.Location = New System.Drawing.Point(90, 18)
        Me.FourthOptionRadio.Name = StringTable.ft(1812499767)
        Me.FourthOptionRadio.Size = New System.Drawing.Size(36, 24)
        Me.FourthOptionRadio.TabIndex = 23
        Me.FourthOptionRadio.Text = StringTable.ft(1812501208)
        Me.FourthOptionRadio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FourthOptionRadio.UseVisualStyleBackColor = True
        '
        'DeleteEventPicture
        '
        Me.DeleteEventPicture.BackColor = System.Drawing.Color.Transparent
        Me.DeleteEventPicture.BackgroundImage = ImageResources.GetBitmap07()
        Me.DeleteEventPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteEventPicture.Location = New System.Drawing.Point(399, 11)
        Me.DeleteEventPicture.Name = StringTable.ft(1812501200)
        Me.DeleteEventPicture.Size = New System.Drawing.Size(77, 48)
        Me.DeleteEventPicture.TabIndex = 44
        Me.DeleteEventPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.DeleteEventPicture, StringTable.ft(1812501240))
        '
        'VolumeSlider
        '
        Me.VolumeSlider.BackColor = System.Drawing.Color.Transparent
        Me.VolumeSlider.BorderColor = System.Drawing.Color.Black
        Me.VolumeSlider.BorderStyle = XComponent.SliderBar.MACBorderStyle.Solid
        Me.VolumeSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VolumeSlider.Font = New System.Drawing.Font(StringTable.ft(1812501227), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeSlider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.VolumeSlider.IndentHeight = 6
        Me.VolumeSlider.Location = New System.Drawing.Point(34, 25)
        Me.VolumeSlider.Maximum = 10
        Me.VolumeSlider.Minimum = 0
        Me.VolumeSlider.Name = StringTable.ft(1812501145)
        Me.VolumeSlider.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.VolumeSlider.Size = New System.Drawing.Size(332, 28)
        Me.VolumeSlider.TabIndex = 23
        Me.VolumeSlider.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeSlider.TickColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.VolumeSlider.TickHeight = 4
        Me.VolumeSlider.TickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeSlider.TrackerColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.VolumeSlider.TrackerSize = New System.Drawing.Size(16, 16)
        Me.VolumeSlider.TrackLineColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.VolumeSlider.TrackLineHeight = 3
        Me.VolumeSlider.Value = 0
        Me.VolumeSlider.Visible = False
        '
        'MuteCheck
        '
        Me.MuteCheck.AutoSize = True
        Me.MuteCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MuteCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MuteCheck.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MuteCheck.ForeColor = System.Drawing.Color.White
        Me.MuteCheck.Location = New System.Drawing.Point(420, 61)
        Me.MuteCheck.Name = StringTable.ft(1812501122)
        Me.MuteCheck.Size = New System.Drawing.Size(56, 20)
        Me.MuteCheck.TabIndex = 22
        Me.MuteCheck.Text = StringTable.ft(1812501171)
        Me.MuteCheck.UseVisualStyleBackColor = True
        '
        'SliderValueLabel
        '
        Me.SliderValueLabel.AutoSize = True
        Me.SliderValueLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SliderValueLabel.ForeColor = System.Drawing.Color.Gray
        Me.SliderValueLabel.Location = New System.Drawing.Point(372, 32)
        Me.SliderValueLabel.Name = StringTable.ft(1812501166)
        Me.SliderValueLabel.Size = New System.Drawing.Size(22, 16)
        Me.SliderValueLabel.TabIndex = 21
        Me.SliderValueLabel.Text = StringTable.ft(1812501073)
        Me.SliderValueLabel.Visible = False
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.Gray
        Me.TimeLabel.Location = New System.Drawing.Point(12, 32)
        Me.TimeLabel.Name = StringTable.ft(1812501066)
        Me.TimeLabel.Size = New System.Drawing.Size(15, 16)
        Me.TimeLabel.TabIndex = 19
        Me.TimeLabel.Text = StringTable.ft(1812498013)
        Me.TimeLabel.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CountLabel.ForeColor = System.Drawing.Color.White
        Me.CountLabel.Location = New System.Drawing.Point(30, 61)
        Me.CountLabel.Name = StringTable.ft(1812501117)
        Me.CountLabel.Size = New System.Drawing.Size(273, 20)
        Me.CountLabel.TabIndex = 15
        Me.CountLabel.Text = StringTable.ft(1812501092)
        Me.CountLabel.Visible = False
        '
        'RefreshIntervalCombo
        '
        Me.RefreshIntervalCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RefreshIntervalCombo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshIntervalCombo.DropDownHeight = 150
        Me.RefreshIntervalCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RefreshIntervalCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RefreshIntervalCombo.Font = New System.Drawing.Font(StringTable.ft(1812499122), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshIntervalCombo.ForeColor = System.Drawing.Color.White
        Me.RefreshIntervalCombo.FormattingEnabled = True
        Me.RefreshIntervalCombo.IntegralHeight = False
        Me.RefreshIntervalCombo.Items.AddRange(New Object() {StringTable.ft(1812501042), StringTable.ft(1812501026), StringTable.ft(1812501468), StringTable.ft(1812501462), StringTable.ft(1812501440), StringTable.ft(1812501498), StringTable.ft(1812501492), StringTable.ft(1812501486), StringTable.ft(1812501400), StringTable.ft(1812501394), StringTable.ft(1812501388)})
        Me.RefreshIntervalCombo.Location = New System.Drawing.Point(287, 60)
        Me.RefreshIntervalCombo.Name = StringTable.ft(1812501382)
        Me.RefreshIntervalCombo.Size = New System.Drawing.Size(77, 21)
        Me.RefreshIntervalCombo.TabIndex = 43
        Me.MainToolTip.SetToolTip(Me.RefreshIntervalCombo, StringTable.ft(1812501410))
        Me.RefreshIntervalCombo.Visible = False
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.RefreshPicture)
        Me.MainGroupBox.Controls.Add(Me.ModeGroupBox)
        Me.MainGroupBox.Controls.Add(Me.ToolButton)
        Me.MainGroupBox.Controls.Add(Me.AlarmGroupBox)
        Me.MainGroupBox.Controls.Add(Me.NewsGrid)
        Me.MainGroupBox.Controls.Add(Me.SettingsGroupBox)
        Me.MainGroupBox.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainGroupBox.ForeColor = System.Drawing.Color.LawnGreen
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 80)
        Me.MainGroupBox.Name = StringTable.ft(1812501325)
        Me.MainGroupBox.Size = New System.Drawing.Size(844, 256)
        Me.MainGroupBox.TabIndex = 18
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = StringTable.ft(1812501352)
        '
        'RefreshPicture
        '
        Me.RefreshPicture.BackgroundImage = ImageResources.GetBitmap24()
        Me.RefreshPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshPicture.Location = New System.Drawing.Point(10, 2)
        Me.RefreshPicture.Name = StringTable.ft(1812501266)
        Me.RefreshPicture.Size = New System.Drawing.Size(16, 16)
        Me.RefreshPicture.TabIndex = 43
        Me.RefreshPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.RefreshPicture, StringTable.ft(1812501308))
        '
        'ModeGroupBox
        '
        Me.ModeGroupBox.Controls.Add(Me.ModeCheck)
        Me.ModeGroupBox.Controls.Add(Me.ModeThirdRadio)
        Me.ModeGroupBox.Controls.Add(Me.ModeSecondRadio)
        Me.ModeGroupBox.Controls.Add(Me.ModeFirstRadio)
        Me.ModeGroupBox.Font = New System.Drawing.Font(StringTable.ft(1812499122), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeGroupBox.ForeColor = System.Drawing.Color.LawnGreen
        Me.ModeGroupBox.Location = New System.Drawing.Point(746, 159)
        Me.ModeGroupBox.Name = StringTable.ft(1812501280)
        Me.ModeGroupBox.Size = New System.Drawing.Size(92, 86)
        Me.ModeGroupBox.TabIndex = 22
        Me.ModeGroupBox.TabStop = False
        Me.ModeGroupBox.Text = StringTable.ft(1812500682)
        '
        'ModeCheck
        '
        Me.ModeCheck.AutoSize = True
        Me.ModeCheck.Checked = True
        Me.ModeCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ModeCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModeCheck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ModeCheck.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeCheck.ForeColor = System.Drawing.Color.Black
        Me.ModeCheck.Location = New System.Drawing.Point(75, 1)
        Me.ModeCheck.Name = StringTable.ft(1812500733)
        Me.ModeCheck.Size = New System.Drawing.Size(13, 12)
        Me.ModeCheck.TabIndex = 23
        Me.MainToolTip.SetToolTip(Me.ModeCheck, StringTable.ft(1812500709))
        Me.ModeCheck.UseVisualStyleBackColor = True
        '
        'ModeThirdRadio
        '
        Me.ModeThirdRadio.AutoSize = True
        Me.ModeThirdRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModeThirdRadio.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeThirdRadio.ForeColor = System.Drawing.Color.White
        Me.ModeThirdRadio.Location = New System.Drawing.Point(13, 58)
        Me.ModeThirdRadio.Name = StringTable.ft(1812500665)
        Me.ModeThirdRadio.Size = New System.Drawing.Size(65, 20)
        Me.ModeThirdRadio.TabIndex = 25
        Me.ModeThirdRadio.Text = StringTable.ft(1812500648)
        Me.MainToolTip.SetToolTip(Me.ModeThirdRadio, StringTable.ft(1812500645))
        Me.ModeThirdRadio.UseVisualStyleBackColor = True
        '
        'ModeSecondRadio
        '
        Me.ModeSecondRadio.AutoSize = True
        Me.ModeSecondRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModeSecondRadio.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeSecondRadio.ForeColor = System.Drawing.Color.White
        Me.ModeSecondRadio.Location = New System.Drawing.Point(13, 38)
        Me.ModeSecondRadio.Name = StringTable.ft(1812500545)
        Me.ModeSecondRadio.Size = New System.Drawing.Size(71, 20)
        Me.ModeSecondRadio.TabIndex = 24
        Me.ModeSecondRadio.Text = StringTable.ft(1812500592)
        Me.MainToolTip.SetToolTip(Me.ModeSecondRadio, StringTable.ft(1812500645))
        Me.ModeSecondRadio.UseVisualStyleBackColor = True
        '
        'ModeFirstRadio
        '
        Me.ModeFirstRadio.AutoSize = True
        Me.ModeFirstRadio.Checked = True
        Me.ModeFirstRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModeFirstRadio.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModeFirstRadio.ForeColor = System.Drawing.Color.White
        Me.ModeFirstRadio.Location = New System.Drawing.Point(13, 18)
        Me.ModeFirstRadio.Name = StringTable.ft(1812500590)
        Me.ModeFirstRadio.Size = New System.Drawing.Size(71, 20)
        Me.ModeFirstRadio.TabIndex = 23
        Me.ModeFirstRadio.TabStop = True
        Me.ModeFirstRadio.Text = StringTable.ft(1812500509)
        Me.MainToolTip.SetToolTip(Me.ModeFirstRadio, StringTable.ft(1812500645))
        Me.ModeFirstRadio.UseVisualStyleBackColor = True
        '
        'ToolButton
        '
        Me.ToolButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.ToolButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolButton.Font = New System.Drawing.Font(StringTable.ft(1812500148), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolButton.ForeColor = System.Drawing.Color.Black
        Me.ToolButton.Location = New System.Drawing.Point(6, 24)
        Me.ToolButton.Name = StringTable.ft(1812500491)
        Me.ToolButton.Size = New System.Drawing.Size(43, 129)
        Me.ToolButton.TabIndex = 23
        Me.ToolButton.Text = StringTable.ft(1812500381)
        Me.MainToolTip.SetToolTip(Me.ToolButton, StringTable.ft(1812500358))
        Me.ToolButton.UseVisualStyleBackColor = False
        '
        'AlarmGroupBox
        '
        Me.AlarmGroupBox.Controls.Add(Me.AlarmDigitLabel)
        Me.AlarmGroupBox.Controls.Add(Me.AlarmTextLabel)
        Me.AlarmGroupBox.Controls.Add(Me.AlarmDotPicture)
        Me.AlarmGroupBox.Controls.Add(Me.AlarmBackPicture)
        Me.AlarmGroupBox.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmGroupBox.ForeColor = System.Drawing.Color.LawnGreen
        Me.AlarmGroupBox.Location = New System.Drawing.Point(8, 159)
        Me.AlarmGroupBox.Name = StringTable.ft(1812500539)
        Me.AlarmGroupBox.Size = New System.Drawing.Size(241, 86)
        Me.AlarmGroupBox.TabIndex = 20
        Me.AlarmGroupBox.TabStop = False
        Me.AlarmGroupBox.Text = StringTable.ft(1812500956)
        '
        'AlarmTextLabel
        '
        Me.AlarmTextLabel.AutoSize = True
        Me.AlarmTextLabel.BackColor = System.Drawing.Color.Black
        Me.AlarmTextLabel.Font = New System.Drawing.Font(StringTable.ft(1812500148), 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmTextLabel.ForeColor = System.Drawing.Color.DodgerBlue
        Me.AlarmTextLabel.Location = New System.Drawing.Point(25, 37)
        Me.AlarmTextLabel.Name = StringTable.ft(1812500935)
        Me.AlarmTextLabel.Size = New System.Drawing.Size(192, 29)
        Me.AlarmTextLabel.TabIndex = 17
        Me.AlarmTextLabel.Text = StringTable.ft(1812500973)
        '
        'AlarmDotPicture
        '
        Me.AlarmDotPicture.BackColor = System.Drawing.Color.Black
        Me.AlarmDotPicture.Location = New System.Drawing.Point(209, 32)
        Me.AlarmDotPicture.Name = StringTable.ft(1812500882)
        Me.AlarmDotPicture.Size = New System.Drawing.Size(13, 13)
        Me.AlarmDotPicture.TabIndex = 21
        Me.AlarmDotPicture.TabStop = False
        '
        'AlarmBackPicture
        '
        Me.AlarmBackPicture.BackColor = System.Drawing.Color.Black
        Me.AlarmBackPicture.BackgroundImage = ImageResources.GetBitmap05()
        Me.AlarmBackPicture.Location = New System.Drawing.Point(7, 21)
        Me.AlarmBackPicture.Name = StringTable.ft(1812500866)
        Me.AlarmBackPicture.Size = New System.Drawing.Size(227, 61)
        Me.AlarmBackPicture.TabIndex = 20
        Me.AlarmBackPicture.TabStop = False
        '
        'NewsGrid
        '
        Me.NewsGrid.AllowUserToAddRows = False
        Me.NewsGrid.AllowUserToDeleteRows = False
        Me.NewsGrid.AllowUserToResizeColumns = False
        Me.NewsGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.OliveDrab
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.NewsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.NewsGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.NewsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NewsGrid.ColumnHeadersVisible = False
        Me.NewsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.NewsGrid.EnableHeadersVisualStyles = False
        Me.NewsGrid.Location = New System.Drawing.Point(6, 24)
        Me.NewsGrid.Name = StringTable.ft(1812500904)
        Me.NewsGrid.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NewsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.NewsGrid.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.NewsGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NewsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.NewsGrid.Size = New System.Drawing.Size(832, 129)
        Me.NewsGrid.TabIndex = 12
        '
        'AlarmTimer
        '
        Me.AlarmTimer.Interval = 5000
        '
        'SubmitButton
        '
        Me.SubmitButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SubmitButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.SubmitButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SubmitButton.Font = New System.Drawing.Font(StringTable.ft(1812500148), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.Black
        Me.SubmitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SubmitButton.Location = New System.Drawing.Point(-1, 246)
        Me.SubmitButton.Name = StringTable.ft(1812500828)
        Me.SubmitButton.Size = New System.Drawing.Size(178, 25)
        Me.SubmitButton.TabIndex = 44
        Me.SubmitButton.Text = StringTable.ft(1812500801)
        Me.MainToolTip.SetToolTip(Me.SubmitButton, StringTable.ft(1812500852))
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'FilterCloseLabel
        '
        Me.FilterCloseLabel.AutoSize = True
        Me.FilterCloseLabel.BackColor = System.Drawing.Color.LawnGreen
        Me.FilterCloseLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterCloseLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterCloseLabel.ForeColor = System.Drawing.Color.Black
        Me.FilterCloseLabel.Location = New System.Drawing.Point(157, 2)
        Me.FilterCloseLabel.Name = StringTable.ft(1812500839)
        Me.FilterCloseLabel.Size = New System.Drawing.Size(21, 20)
        Me.FilterCloseLabel.TabIndex = 47
        Me.FilterCloseLabel.Text = StringTable.ft(1812500748)
        Me.MainToolTip.SetToolTip(Me.FilterCloseLabel, StringTable.ft(1812500740))
        '
        'SettingsPicture
        '
        Me.SettingsPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.SettingsPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.SettingsPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SettingsPicture.Image = ImageResources.GetBitmap34()
        Me.SettingsPicture.Location = New System.Drawing.Point(651, 1)
        Me.SettingsPicture.Name = StringTable.ft(1812500783)
        Me.SettingsPicture.Size = New System.Drawing.Size(20, 20)
        Me.SettingsPicture.TabIndex = 47
        Me.SettingsPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.SettingsPicture, StringTable.ft(1812502231))
        '
        'FilterPanelPicture
        '
        Me.FilterPanelPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.FilterPanelPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.FilterPanelPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterPanelPicture.Image = ImageResources.GetBitmap28()
        Me.FilterPanelPicture.Location = New System.Drawing.Point(770, 1)
        Me.FilterPanelPicture.Name = StringTable.ft(1812502212)
        Me.FilterPanelPicture.Size = New System.Drawing.Size(20, 20)
        Me.FilterPanelPicture.TabIndex = 46
        Me.FilterPanelPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.FilterPanelPicture, StringTable.ft(1812502241))
        '
        'AlarmSettingsPicture
        '
        Me.AlarmSettingsPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.AlarmSettingsPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.AlarmSettingsPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AlarmSettingsPicture.Image = ImageResources.GetBitmap32()
        Me.AlarmSettingsPicture.Location = New System.Drawing.Point(720, 1)
        Me.AlarmSettingsPicture.Name = StringTable.ft(1812502174)
        Me.AlarmSettingsPicture.Size = New System.Drawing.Size(20, 20)
        Me.AlarmSettingsPicture.TabIndex = 42
        Me.AlarmSettingsPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.AlarmSettingsPicture, StringTable.ft(1812502205))
        '
        'SoundPicture
        '
        Me.SoundPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.SoundPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.SoundPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoundPicture.Image = ImageResources.GetBitmap30()
        Me.SoundPicture.Location = New System.Drawing.Point(746, 1)
        Me.SoundPicture.Name = StringTable.ft(1812502186)
        Me.SoundPicture.Size = New System.Drawing.Size(20, 20)
        Me.SoundPicture.TabIndex = 40
        Me.SoundPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.SoundPicture, StringTable.ft(1812502100))
        '
        'BannerPicture
        '
        Me.BannerPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BannerPicture.Location = New System.Drawing.Point(388, 24)
        Me.BannerPicture.Name = StringTable.ft(1812502084)
        Me.BannerPicture.Size = New System.Drawing.Size(468, 60)
        Me.BannerPicture.TabIndex = 38
        Me.BannerPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.BannerPicture, StringTable.ft(1812502135))
        Me.BannerPicture.Visible = False
        '
        'TitlePicture
        '
        Me.TitlePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TitlePicture.Image = ImageResources.GetBitmap02()
        Me.TitlePicture.Location = New System.Drawing.Point(12, 24)
        Me.TitlePicture.Name = StringTable.ft(1812502040)
        Me.TitlePicture.Size = New System.Drawing.Size(222, 56)
        Me.TitlePicture.TabIndex = 37
        Me.TitlePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TitlePicture, StringTable.ft(1812502028))
        '
        'MinimizePicture
        '
        Me.MinimizePicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.MinimizePicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.MinimizePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MinimizePicture.Image = ImageResources.GetBitmap17()
        Me.MinimizePicture.Location = New System.Drawing.Point(812, 1)
        Me.MinimizePicture.Name = StringTable.ft(1812502056)
        Me.MinimizePicture.Size = New System.Drawing.Size(20, 20)
        Me.MinimizePicture.TabIndex = 29
        Me.MinimizePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.MinimizePicture, StringTable.ft(1812502482))
        '
        'ExitPicture
        '
        Me.ExitPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.ExitPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.ExitPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExitPicture.Image = ImageResources.GetBitmap15()
        Me.ExitPicture.Location = New System.Drawing.Point(836, 1)
        Me.ExitPicture.Name = StringTable.ft(1812502465)
        Me.ExitPicture.Size = New System.Drawing.Size(20, 20)
        Me.ExitPicture.TabIndex = 28
        Me.ExitPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.ExitPicture, StringTable.ft(1812502519))
        '
        'SeparatorPicture
        '
        Me.SeparatorPicture.BackColor = System.Drawing.Color.Transparent
        Me.SeparatorPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SeparatorPicture.Image = ImageResources.GetBitmap11()
        Me.SeparatorPicture.Location = New System.Drawing.Point(12, 339)
        Me.SeparatorPicture.Name = StringTable.ft(1812502498)
        Me.SeparatorPicture.Size = New System.Drawing.Size(844, 19)
        Me.SeparatorPicture.TabIndex = 34
        Me.SeparatorPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.SeparatorPicture, StringTable.ft(1812502423))
        '
        'HomePicture
        '
        Me.HomePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HomePicture.Image = ImageResources.GetBitmap14()
        Me.HomePicture.Location = New System.Drawing.Point(12, 590)
        Me.HomePicture.Name = StringTable.ft(1812502463)
        Me.HomePicture.Size = New System.Drawing.Size(788, 64)
        Me.HomePicture.TabIndex = 26
        Me.HomePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.HomePicture, StringTable.ft(1812499204))
        '
        'SavePicture
        '
        Me.SavePicture.BackgroundImage = ImageResources.GetBitmap01()
        Me.SavePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SavePicture.Location = New System.Drawing.Point(806, 597)
        Me.SavePicture.Name = StringTable.ft(1812502436)
        Me.SavePicture.Size = New System.Drawing.Size(50, 50)
        Me.SavePicture.TabIndex = 25
        Me.SavePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.SavePicture, StringTable.ft(1812502519))
        '
        'LogoPicture
        '
        Me.LogoPicture.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LogoPicture.Location = New System.Drawing.Point(300, 4)
        Me.LogoPicture.Name = StringTable.ft(1812502357)
        Me.LogoPicture.Size = New System.Drawing.Size(90, 3)
        Me.LogoPicture.TabIndex = 49
        Me.LogoPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.LogoPicture, StringTable.ft(1812502392))
        '
        'HeaderPicture
        '
        Me.HeaderPicture.BackColor = System.Drawing.Color.Red
        Me.HeaderPicture.Location = New System.Drawing.Point(320, 8)
        Me.HeaderPicture.Name = StringTable.ft(1812502389)
        Me.HeaderPicture.Size = New System.Drawing.Size(90, 3)
        Me.HeaderPicture.TabIndex = 50
        Me.HeaderPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.HeaderPicture, StringTable.ft(1812502375))
        '
        'GoldLinePicture
        '
        Me.GoldLinePicture.BackColor = System.Drawing.Color.Gold
        Me.GoldLinePicture.Location = New System.Drawing.Point(450, 16)
        Me.GoldLinePicture.Name = StringTable.ft(1812502291)
        Me.GoldLinePicture.Size = New System.Drawing.Size(90, 3)
        Me.GoldLinePicture.TabIndex = 52
        Me.GoldLinePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.GoldLinePicture, StringTable.ft(1812502279))
        '
        'LimeLinePicture
        '
        Me.LimeLinePicture.BackColor = System.Drawing.Color.Lime
        Me.LimeLinePicture.Location = New System.Drawing.Point(400, 12)
        Me.LimeLinePicture.Name = StringTable.ft(1812502326)
        Me.LimeLinePicture.Size = New System.Drawing.Size(90, 3)
        Me.LimeLinePicture.TabIndex = 51
        Me.LimeLinePicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.LimeLinePicture, StringTable.ft(1812501721))
        '
        'InfoPicture
        '
        Me.InfoPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.InfoPicture.BackgroundImage = ImageResources.GetBitmap38()
        Me.InfoPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoPicture.Image = ImageResources.GetBitmap26()
        Me.InfoPicture.Location = New System.Drawing.Point(694, 1)
        Me.InfoPicture.Name = StringTable.ft(1812501718)
        Me.InfoPicture.Size = New System.Drawing.Size(20, 20)
        Me.InfoPicture.TabIndex = 54
        Me.InfoPicture.TabStop = False
        Me.MainToolTip.SetToolTip(Me.InfoPicture, StringTable.ft(1812501757))
        '
        'BlinkTimer
        '
        Me.BlinkTimer.Interval = 1500
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLabel.ForeColor = System.Drawing.Color.Gray
        Me.VersionLabel.Location = New System.Drawing.Point(612, 648)
        Me.VersionLabel.Name = StringTable.ft(1812501743)
        Me.VersionLabel.Size = New System.Drawing.Size(252, 15)
        Me.VersionLabel.TabIndex = 20
        Me.VersionLabel.Text = StringTable.ft(1812501650)
        '
        'BannerTimer
        '
        Me.BannerTimer.Interval = 5000
        '
        'ChartPanel
        '
        Me.ChartPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChartPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChartPanel.Controls.Add(Me.CurrencySummaryCheck)
        Me.ChartPanel.Controls.Add(Me.SubmitButton)
        Me.ChartPanel.Controls.Add(Me.FilterCloseLabel)
        Me.ChartPanel.Controls.Add(Me.ImpactLowCheck)
        Me.ChartPanel.Controls.Add(Me.ImpactHighCheck)
        Me.ChartPanel.Controls.Add(Me.ImpactMediumCheck)
        Me.ChartPanel.Controls.Add(Me.ImpactHolidayCheck)
        Me.ChartPanel.Controls.Add(Me.ImpactSummaryCheck)
        Me.ChartPanel.Controls.Add(Me.SoundIconPicture)
        Me.ChartPanel.Controls.Add(Me.ReloadPicture)
        Me.ChartPanel.Controls.Add(Me.CurrencySekCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyCadCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyNzdCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyAudCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyChfCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyJpyCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyEurCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyGbpCheck)
        Me.ChartPanel.Controls.Add(Me.CurrencyUsdCheck)
        Me.ChartPanel.Location = New System.Drawing.Point(612, 1)
        Me.ChartPanel.Name = StringTable.ft(1812501670)
        Me.ChartPanel.Size = New System.Drawing.Size(178, 273)
        Me.ChartPanel.TabIndex = 45
        Me.ChartPanel.Visible = False
        '
        'CurrencySummaryCheck
        '
        Me.CurrencySummaryCheck.AutoSize = True
        Me.CurrencySummaryCheck.BackColor = System.Drawing.Color.LawnGreen
        Me.CurrencySummaryCheck.Checked = True
        Me.CurrencySummaryCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencySummaryCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencySummaryCheck.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrencySummaryCheck.ForeColor = System.Drawing.Color.Black
        Me.CurrencySummaryCheck.Location = New System.Drawing.Point(12, 3)
        Me.CurrencySummaryCheck.Name = StringTable.ft(1812501568)
        Me.CurrencySummaryCheck.Size = New System.Drawing.Size(142, 20)
        Me.CurrencySummaryCheck.TabIndex = 0
        Me.CurrencySummaryCheck.Text = StringTable.ft(1812501616)
        Me.CurrencySummaryCheck.UseVisualStyleBackColor = False
        '
        'ImpactLowCheck
        '
        Me.ImpactLowCheck.AutoSize = True
        Me.ImpactLowCheck.BackColor = System.Drawing.Color.Orange
        Me.ImpactLowCheck.Checked = True
        Me.ImpactLowCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpactLowCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImpactLowCheck.ForeColor = System.Drawing.Color.Black
        Me.ImpactLowCheck.Location = New System.Drawing.Point(12, 217)
        Me.ImpactLowCheck.Name = StringTable.ft(1812501530)
        Me.ImpactLowCheck.Size = New System.Drawing.Size(70, 17)
        Me.ImpactLowCheck.TabIndex = 10
        Me.ImpactLowCheck.Text = StringTable.ft(1812501517)
        Me.ImpactLowCheck.UseVisualStyleBackColor = False
        '
        'ImpactHighCheck
        '
        Me.ImpactHighCheck.AutoSize = True
        Me.ImpactHighCheck.BackColor = System.Drawing.Color.Red
        Me.ImpactHighCheck.Checked = True
        Me.ImpactHighCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpactHighCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImpactHighCheck.ForeColor = System.Drawing.Color.Black
        Me.ImpactHighCheck.Location = New System.Drawing.Point(12, 192)
        Me.ImpactHighCheck.Name = StringTable.ft(1812501562)
        Me.ImpactHighCheck.Size = New System.Drawing.Size(71, 17)
        Me.ImpactHighCheck.TabIndex = 11
        Me.ImpactHighCheck.Text = StringTable.ft(1812501547)
        Me.ImpactHighCheck.UseVisualStyleBackColor = False
        '
        'ImpactMediumCheck
        '
        Me.ImpactMediumCheck.AutoSize = True
        Me.ImpactMediumCheck.BackColor = System.Drawing.Color.Yellow
        Me.ImpactMediumCheck.Checked = True
        Me.ImpactMediumCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpactMediumCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImpactMediumCheck.ForeColor = System.Drawing.Color.Black
        Me.ImpactMediumCheck.Location = New System.Drawing.Point(97, 192)
        Me.ImpactMediumCheck.Name = StringTable.ft(1812501980)
        Me.ImpactMediumCheck.Size = New System.Drawing.Size(60, 17)
        Me.ImpactMediumCheck.TabIndex = 8
        Me.ImpactMediumCheck.Text = StringTable.ft(1812501964)
        Me.ImpactMediumCheck.UseVisualStyleBackColor = False
        '
        'ImpactHolidayCheck
        '
        Me.ImpactHolidayCheck.AutoSize = True
        Me.ImpactHolidayCheck.BackColor = System.Drawing.Color.White
        Me.ImpactHolidayCheck.Checked = True
        Me.ImpactHolidayCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpactHolidayCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImpactHolidayCheck.ForeColor = System.Drawing.Color.Black
        Me.ImpactHolidayCheck.Location = New System.Drawing.Point(97, 217)
        Me.ImpactHolidayCheck.Name = StringTable.ft(1812502009)
        Me.ImpactHolidayCheck.Size = New System.Drawing.Size(64, 17)
        Me.ImpactHolidayCheck.TabIndex = 9
        Me.ImpactHolidayCheck.Text = StringTable.ft(1812501995)
        Me.ImpactHolidayCheck.UseVisualStyleBackColor = False
        '
        'ImpactSummaryCheck
        '
        Me.ImpactSummaryCheck.AutoSize = True
        Me.ImpactSummaryCheck.BackColor = System.Drawing.Color.LawnGreen
        Me.ImpactSummaryCheck.Checked = True
        Me.ImpactSummaryCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpactSummaryCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImpactSummaryCheck.Font = New System.Drawing.Font(StringTable.ft(1812499122), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImpactSummaryCheck.ForeColor = System.Drawing.Color.Black
        Me.ImpactSummaryCheck.Location = New System.Drawing.Point(12, 161)
        Me.ImpactSummaryCheck.Name = StringTable.ft(1812501991)
        Me.ImpactSummaryCheck.Size = New System.Drawing.Size(127, 20)
        Me.ImpactSummaryCheck.TabIndex = 7
        Me.ImpactSummaryCheck.Text = StringTable.ft(1812501902)
        Me.ImpactSummaryCheck.UseVisualStyleBackColor = False
        '
        'SoundIconPicture
        '
        Me.SoundIconPicture.BackColor = System.Drawing.Color.LawnGreen
        Me.SoundIconPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SoundIconPicture.Location = New System.Drawing.Point(0, 158)
        Me.SoundIconPicture.Name = StringTable.ft(1812501941)
        Me.SoundIconPicture.Size = New System.Drawing.Size(178, 24)
        Me.SoundIconPicture.TabIndex = 6
        Me.SoundIconPicture.TabStop = False
        '
        'ReloadPicture
        '
        Me.ReloadPicture.BackColor = System.Drawing.Color.LawnGreen
        Me.ReloadPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReloadPicture.Location = New System.Drawing.Point(0, 0)
        Me.ReloadPicture.Name = StringTable.ft(1812501927)
        Me.ReloadPicture.Size = New System.Drawing.Size(178, 24)
        Me.ReloadPicture.TabIndex = 5
        Me.ReloadPicture.TabStop = False
        '
        'CurrencySekCheck
        '
        Me.CurrencySekCheck.AutoSize = True
        Me.CurrencySekCheck.Checked = True
        Me.CurrencySekCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencySekCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencySekCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencySekCheck.Location = New System.Drawing.Point(107, 108)
        Me.CurrencySekCheck.Name = StringTable.ft(1812501833)
        Me.CurrencySekCheck.Size = New System.Drawing.Size(49, 17)
        Me.CurrencySekCheck.TabIndex = 3
        Me.CurrencySekCheck.Text = StringTable.ft(1812501468)
        Me.CurrencySekCheck.UseVisualStyleBackColor = True
        '
        'CurrencyCadCheck
        '
        Me.CurrencyCadCheck.AutoSize = True
        Me.CurrencyCadCheck.Checked = True
        Me.CurrencyCadCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyCadCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyCadCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyCadCheck.Location = New System.Drawing.Point(107, 58)
        Me.CurrencyCadCheck.Name = StringTable.ft(1812501881)
        Me.CurrencyCadCheck.Size = New System.Drawing.Size(45, 17)
        Me.CurrencyCadCheck.TabIndex = 4
        Me.CurrencyCadCheck.Text = StringTable.ft(1812501400)
        Me.CurrencyCadCheck.UseVisualStyleBackColor = True
        '
        'CurrencyNzdCheck
        '
        Me.CurrencyNzdCheck.AutoSize = True
        Me.CurrencyNzdCheck.Checked = True
        Me.CurrencyNzdCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyNzdCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyNzdCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyNzdCheck.Location = New System.Drawing.Point(107, 83)
        Me.CurrencyNzdCheck.Name = StringTable.ft(1812501865)
        Me.CurrencyNzdCheck.Size = New System.Drawing.Size(49, 17)
        Me.CurrencyNzdCheck.TabIndex = 1
        Me.CurrencyNzdCheck.Text = StringTable.ft(1812501394)
        Me.CurrencyNzdCheck.UseVisualStyleBackColor = True
        '
        'CurrencyAudCheck
        '
        Me.CurrencyAudCheck.AutoSize = True
        Me.CurrencyAudCheck.Checked = True
        Me.CurrencyAudCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyAudCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyAudCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyAudCheck.Location = New System.Drawing.Point(107, 33)
        Me.CurrencyAudCheck.Name = StringTable.ft(1812501785)
        Me.CurrencyAudCheck.Size = New System.Drawing.Size(48, 17)
        Me.CurrencyAudCheck.TabIndex = 2
        Me.CurrencyAudCheck.Text = StringTable.ft(1812501486)
        Me.CurrencyAudCheck.UseVisualStyleBackColor = True
        '
        'CurrencyChfCheck
        '
        Me.CurrencyChfCheck.AutoSize = True
        Me.CurrencyChfCheck.Checked = True
        Me.CurrencyChfCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyChfCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyChfCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyChfCheck.Location = New System.Drawing.Point(12, 133)
        Me.CurrencyChfCheck.Name = StringTable.ft(1812501769)
        Me.CurrencyChfCheck.Size = New System.Drawing.Size(49, 17)
        Me.CurrencyChfCheck.TabIndex = 0
        Me.CurrencyChfCheck.Text = StringTable.ft(1812501026)
        Me.CurrencyChfCheck.UseVisualStyleBackColor = True
        '
        'CurrencyJpyCheck
        '
        Me.CurrencyJpyCheck.AutoSize = True
        Me.CurrencyJpyCheck.Checked = True
        Me.CurrencyJpyCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyJpyCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyJpyCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyJpyCheck.Location = New System.Drawing.Point(12, 108)
        Me.CurrencyJpyCheck.Name = StringTable.ft(1812501817)
        Me.CurrencyJpyCheck.Size = New System.Drawing.Size(48, 17)
        Me.CurrencyJpyCheck.TabIndex = 0
        Me.CurrencyJpyCheck.Text = StringTable.ft(1812501492)
        Me.CurrencyJpyCheck.UseVisualStyleBackColor = True
        '
        'CurrencyEurCheck
        '
        Me.CurrencyEurCheck.AutoSize = True
        Me.CurrencyEurCheck.Checked = True
        Me.CurrencyEurCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyEurCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyEurCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyEurCheck.Location = New System.Drawing.Point(12, 58)
        Me.CurrencyEurCheck.Name = StringTable.ft(1812501801)
        Me.CurrencyEurCheck.Size = New System.Drawing.Size(48, 17)
        Me.CurrencyEurCheck.TabIndex = 0
        Me.CurrencyEurCheck.Text = StringTable.ft(1812501440)
        Me.CurrencyEurCheck.UseVisualStyleBackColor = True
        '
        'CurrencyGbpCheck
        '
        Me.CurrencyGbpCheck.AutoSize = True
        Me.CurrencyGbpCheck.Checked = True
        Me.CurrencyGbpCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyGbpCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyGbpCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyGbpCheck.Location = New System.Drawing.Point(12, 83)
        Me.CurrencyGbpCheck.Name = StringTable.ft(1812503257)
        Me.CurrencyGbpCheck.Size = New System.Drawing.Size(47, 17)
        Me.CurrencyGbpCheck.TabIndex = 0
        Me.CurrencyGbpCheck.Text = StringTable.ft(1812501498)
        Me.CurrencyGbpCheck.UseVisualStyleBackColor = True
        '
        'CurrencyUsdCheck
        '
        Me.CurrencyUsdCheck.AutoSize = True
        Me.CurrencyUsdCheck.Checked = True
        Me.CurrencyUsdCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CurrencyUsdCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurrencyUsdCheck.ForeColor = System.Drawing.Color.White
        Me.CurrencyUsdCheck.Location = New System.Drawing.Point(12, 33)
        Me.CurrencyUsdCheck.Name = StringTable.ft(1812503241)
        Me.CurrencyUsdCheck.Size = New System.Drawing.Size(49, 17)
        Me.CurrencyUsdCheck.TabIndex = 0
        Me.CurrencyUsdCheck.Text = StringTable.ft(1812501462)
        Me.CurrencyUsdCheck.UseVisualStyleBackColor = True
        '
        'NewsWebBrowser
        '
        Me.NewsWebBrowser.Location = New System.Drawing.Point(287, 27)
        Me.NewsWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.NewsWebBrowser.Name = StringTable.ft(1812503289)
        Me.NewsWebBrowser.Size = New System.Drawing.Size(37, 21)
        Me.NewsWebBrowser.TabIndex = 43
        Me.NewsWebBrowser.Visible = False
        '
        'TopBarPicture
        '
        Me.TopBarPicture.BackColor = System.Drawing.SystemColors.InfoText
        Me.TopBarPicture.Image = ImageResources.GetBitmap38()
        Me.TopBarPicture.Location = New System.Drawing.Point(1, 1)
        Me.TopBarPicture.Name = StringTable.ft(1812503275)
        Me.TopBarPicture.Size = New System.Drawing.Size(862, 20)
        Me.TopBarPicture.TabIndex = 36
        Me.TopBarPicture.TabStop = False
        '
        'LeftBorderPicture
        '
        Me.LeftBorderPicture.BackColor = System.Drawing.Color.White
        Me.LeftBorderPicture.Location = New System.Drawing.Point(0, 0)
        Me.LeftBorderPicture.Name = StringTable.ft(1812503198)
        Me.LeftBorderPicture.Size = New System.Drawing.Size(1, 668)
        Me.LeftBorderPicture.TabIndex = 33
        Me.LeftBorderPicture.TabStop = False
        '
        'RightBorderPicture
        '
        Me.RightBorderPicture.BackColor = System.Drawing.Color.White
        Me.RightBorderPicture.Location = New System.Drawing.Point(863, 0)
        Me.RightBorderPicture.Name = StringTable.ft(1812503173)
        Me.RightBorderPicture.Size = New System.Drawing.Size(1, 668)
        Me.RightBorderPicture.TabIndex = 32
        Me.RightBorderPicture.TabStop = False
        '
        'BottomBorderPicture
        '
        Me.BottomBorderPicture.BackColor = System.Drawing.Color.White
        Me.BottomBorderPicture.Location = New System.Drawing.Point(0, 667)
        Me.BottomBorderPicture.Name = StringTable.ft(1812503213)
        Me.BottomBorderPicture.Size = New System.Drawing.Size(864, 1)
        Me.BottomBorderPicture.TabIndex = 31
        Me.BottomBorderPicture.TabStop = False
        '
        'TopBorderPicture
        '
        Me.TopBorderPicture.BackColor = System.Drawing.Color.White
        Me.TopBorderPicture.Location = New System.Drawing.Point(0, 0)
        Me.TopBorderPicture.Name = StringTable.ft(1812503126)
        Me.TopBorderPicture.Size = New System.Drawing.Size(864, 1)
        Me.TopBorderPicture.TabIndex = 30
        Me.TopBorderPicture.TabStop = False
        '
        'AlertPicture
        '
        Me.AlertPicture.BackColor = System.Drawing.Color.White
        Me.AlertPicture.Location = New System.Drawing.Point(300, 4)
        Me.AlertPicture.Name = StringTable.ft(1812503164)
        Me.AlertPicture.Size = New System.Drawing.Size(2, 14)
        Me.AlertPicture.TabIndex = 53
        Me.AlertPicture.TabStop = False
        '
        'MarkerTimer
        '
        Me.MarkerTimer.Interval = 60000
        '
        'MainClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(864, 668)
        Me.Controls.Add(Me.ChartPanel)
        Me.Controls.Add(Me.InfoPicture)
        Me.Controls.Add(Me.AlertPicture)
        Me.Controls.Add(Me.GoldLinePicture)
        Me.Controls.Add(Me.LimeLinePicture)
        Me.Controls.Add(Me.HeaderPicture)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.SettingsPicture)
        Me.Controls.Add(Me.RefreshIntervalCombo)
        Me.Controls.Add(Me.FilterPanelPicture)
        Me.Controls.Add(Me.NewsWebBrowser)
        Me.Controls.Add(Me.AlarmSettingsPicture)
        Me.Controls.Add(Me.SoundPicture)
        Me.Controls.Add(Me.BannerPicture)
        Me.Controls.Add(Me.TitlePicture)
        Me.Controls.Add(Me.MinimizePicture)
        Me.Controls.Add(Me.ExitPicture)
        Me.Controls.Add(Me.TopBarPicture)
        Me.Controls.Add(Me.SeparatorPicture)
        Me.Controls.Add(Me.LeftBorderPicture)
        Me.Controls.Add(Me.RightBorderPicture)
        Me.Controls.Add(Me.BottomBorderPicture)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.TopBorderPicture)
        Me.Controls.Add(Me.HomePicture)
        Me.Controls.Add(Me.SavePicture)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.LevelsGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject(StringTable.ft(1812499297)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = StringTable.ft(1812503140)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.ft(1812503060)
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.LevelsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LevelsGroupBox.ResumeLayout(False)
        Me.LevelsGroupBox.PerformLayout()
        Me.LegendGroupBox.ResumeLayout(False)
        Me.LegendGroupBox.PerformLayout()
        CType(Me.ClockBackPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LegendThirdBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LegendSecondBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LegendFirstBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroupBox.ResumeLayout(False)
        Me.SettingsGroupBox.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        CType(Me.DeleteEventPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroupBox.ResumeLayout(False)
        CType(Me.RefreshPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModeGroupBox.ResumeLayout(False)
        Me.ModeGroupBox.PerformLayout()
        Me.AlarmGroupBox.ResumeLayout(False)
        Me.AlarmGroupBox.PerformLayout()
        CType(Me.AlarmDotPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlarmBackPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterPanelPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlarmSettingsPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoundPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitlePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinimizePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExitPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HomePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SavePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoldLinePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimeLinePicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChartPanel.ResumeLayout(False)
        Me.ChartPanel.PerformLayout()
        CType(Me.SoundIconPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReloadPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopBarPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftBorderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightBorderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomBorderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopBorderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlertPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
