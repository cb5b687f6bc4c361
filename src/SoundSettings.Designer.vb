<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoundSettings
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
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoundSettings))
        Me.CloseButton = New System.Windows.Forms.Panel
        Me.CloseCaption = New System.Windows.Forms.Label
        Me.btnApply = New System.Windows.Forms.Panel
        Me.ApplyCaption = New System.Windows.Forms.Label
        Me.DefaultRadioOne = New System.Windows.Forms.RadioButton
        Me.DefaultRadioTwo = New System.Windows.Forms.RadioButton
        Me.SpaceRadioOne = New System.Windows.Forms.RadioButton
        Me.SpaceRadioTwo = New System.Windows.Forms.RadioButton
        Me.WahRadioOne = New System.Windows.Forms.RadioButton
        Me.WahRadioTwo = New System.Windows.Forms.RadioButton
        Me.ToysRadioOne = New System.Windows.Forms.RadioButton
        Me.ToysRadioTwo = New System.Windows.Forms.RadioButton
        Me.DoorbellRadioOne = New System.Windows.Forms.RadioButton
        Me.DoorbellRadioTwo = New System.Windows.Forms.RadioButton
        Me.DefaultsHeading = New System.Windows.Forms.Label
        Me.CustomHeading = New System.Windows.Forms.Label
        Me.AlarmHeading = New System.Windows.Forms.Label
        Me.SoundTypeCaption = New System.Windows.Forms.Label
        Me.SourceCaption = New System.Windows.Forms.Label
        Me.DefaultSoundsGroup = New System.Windows.Forms.GroupBox
        Me.VolumeGroup = New System.Windows.Forms.GroupBox
        Me.PlayButton = New System.Windows.Forms.PictureBox
        Me.FileBrowserButton = New System.Windows.Forms.PictureBox
        Me.MinutesLabel = New System.Windows.Forms.Label
        Me.VolumeValueLabel = New System.Windows.Forms.Label
        Me.VolumeSlider = New XComponent.SliderBar.MACTrackBar
        Me.VolumeSuffixLabel = New System.Windows.Forms.Label
        Me.VolumeCaptionLabel = New System.Windows.Forms.Label
        Me.AlarmRepeatBox = New System.Windows.Forms.TextBox
        Me.UserFileBox = New System.Windows.Forms.TextBox
        Me.AlarmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.MediaPlayer = New AxWMPLib.AxWindowsMediaPlayer
        Me.CloseButton.SuspendLayout()
        Me.btnApply.SuspendLayout()
        Me.DefaultSoundsGroup.SuspendLayout()
        Me.VolumeGroup.SuspendLayout()
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileBrowserButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MediaPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.BackgroundImage = ImageResources.GetBitmap03()
        Me.CloseButton.Controls.Add(Me.CloseCaption)
        Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseButton.Location = New System.Drawing.Point(200, 407)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(99, 28)
        Me.CloseButton.TabIndex = 291
        '
        'CloseCaption
        '
        Me.CloseCaption.AutoSize = True
        Me.CloseCaption.BackColor = System.Drawing.Color.Transparent
        Me.CloseCaption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseCaption.ForeColor = System.Drawing.Color.Black
        Me.CloseCaption.Location = New System.Drawing.Point(29, 6)
        Me.CloseCaption.Name = "lblClose"
        Me.CloseCaption.Size = New System.Drawing.Size(41, 16)
        Me.CloseCaption.TabIndex = 0
        Me.CloseCaption.Text = "Close"
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Transparent
        Me.btnApply.BackgroundImage = ImageResources.GetBitmap03()
        Me.btnApply.Controls.Add(Me.ApplyCaption)
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Location = New System.Drawing.Point(66, 407)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(99, 28)
        Me.btnApply.TabIndex = 292
        '
        'ApplyCaption
        '
        Me.ApplyCaption.AutoSize = True
        Me.ApplyCaption.BackColor = System.Drawing.Color.Transparent
        Me.ApplyCaption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyCaption.ForeColor = System.Drawing.Color.Black
        Me.ApplyCaption.Location = New System.Drawing.Point(29, 6)
        Me.ApplyCaption.Name = "lblApply"
        Me.ApplyCaption.Size = New System.Drawing.Size(41, 16)
        Me.ApplyCaption.TabIndex = 0
        Me.ApplyCaption.Text = "Apply"
        '
        'DefaultRadioOne
        '
        Me.DefaultRadioOne.AutoSize = True
        Me.DefaultRadioOne.BackColor = System.Drawing.Color.Transparent
        Me.DefaultRadioOne.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultRadioOne.ForeColor = System.Drawing.Color.White
        Me.DefaultRadioOne.Location = New System.Drawing.Point(10, 53)
        Me.DefaultRadioOne.Name = "rdbtn00_default1"
        Me.DefaultRadioOne.Size = New System.Drawing.Size(80, 18)
        Me.DefaultRadioOne.TabIndex = 293
        Me.DefaultRadioOne.TabStop = True
        Me.DefaultRadioOne.Text = "RadioButton1"
        Me.DefaultRadioOne.UseVisualStyleBackColor = False
        '
        'DefaultRadioTwo
        '
        Me.DefaultRadioTwo.AutoSize = True
        Me.DefaultRadioTwo.BackColor = System.Drawing.Color.Transparent
        Me.DefaultRadioTwo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultRadioTwo.ForeColor = System.Drawing.Color.White
        Me.DefaultRadioTwo.Location = New System.Drawing.Point(10, 72)
        Me.DefaultRadioTwo.Name = "rdbtn01_default2"
        Me.DefaultRadioTwo.Size = New System.Drawing.Size(81, 18)
        Me.DefaultRadioTwo.TabIndex = 293
        Me.DefaultRadioTwo.TabStop = True
        Me.DefaultRadioTwo.Text = "RadioButton2"
        Me.DefaultRadioTwo.UseVisualStyleBackColor = False
        '
        'SpaceRadioOne
        '
        Me.SpaceRadioOne.AutoSize = True
        Me.SpaceRadioOne.BackColor = System.Drawing.Color.Transparent
        Me.SpaceRadioOne.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaceRadioOne.ForeColor = System.Drawing.Color.White
        Me.SpaceRadioOne.Location = New System.Drawing.Point(9, 122)
        Me.SpaceRadioOne.Name = "rdbtn02_space1"
        Me.SpaceRadioOne.Size = New System.Drawing.Size(77, 18)
        Me.SpaceRadioOne.TabIndex = 293
        Me.SpaceRadioOne.TabStop = True
        Me.SpaceRadioOne.Text = "RadioButton3"
        Me.SpaceRadioOne.UseVisualStyleBackColor = False
        '
        'SpaceRadioTwo
        '
        Me.SpaceRadioTwo.AutoSize = True
        Me.SpaceRadioTwo.BackColor = System.Drawing.Color.Transparent
        Me.SpaceRadioTwo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaceRadioTwo.ForeColor = System.Drawing.Color.White
        Me.SpaceRadioTwo.Location = New System.Drawing.Point(9, 141)
        Me.SpaceRadioTwo.Name = "rdbtn03_space2"
        Me.SpaceRadioTwo.Size = New System.Drawing.Size(78, 18)
        Me.SpaceRadioTwo.TabIndex = 293
        Me.SpaceRadioTwo.TabStop = True
        Me.SpaceRadioTwo.Text = "RadioButton4"
        Me.SpaceRadioTwo.UseVisualStyleBackColor = False
        '
        'WahRadioOne
        '
        Me.WahRadioOne.AutoSize = True
        Me.WahRadioOne.BackColor = System.Drawing.Color.Transparent
        Me.WahRadioOne.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WahRadioOne.ForeColor = System.Drawing.Color.White
        Me.WahRadioOne.Location = New System.Drawing.Point(125, 53)
        Me.WahRadioOne.Name = "rdbtn04_wah1"
        Me.WahRadioOne.Size = New System.Drawing.Size(68, 18)
        Me.WahRadioOne.TabIndex = 293
        Me.WahRadioOne.TabStop = True
        Me.WahRadioOne.Text = "RadioButton5"
        Me.WahRadioOne.UseVisualStyleBackColor = False
        '
        'WahRadioTwo
        '
        Me.WahRadioTwo.AutoSize = True
        Me.WahRadioTwo.BackColor = System.Drawing.Color.Transparent
        Me.WahRadioTwo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WahRadioTwo.ForeColor = System.Drawing.Color.White
        Me.WahRadioTwo.Location = New System.Drawing.Point(125, 72)
        Me.WahRadioTwo.Name = "rdbtn05_wah2"
        Me.WahRadioTwo.Size = New System.Drawing.Size(69, 18)
        Me.WahRadioTwo.TabIndex = 293
        Me.WahRadioTwo.TabStop = True
        Me.WahRadioTwo.Text = "RadioButton6"
        Me.WahRadioTwo.UseVisualStyleBackColor = False
        '
        'ToysRadioOne
        '
        Me.ToysRadioOne.AutoSize = True
        Me.ToysRadioOne.BackColor = System.Drawing.Color.Transparent
        Me.ToysRadioOne.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToysRadioOne.ForeColor = System.Drawing.Color.White
        Me.ToysRadioOne.Location = New System.Drawing.Point(124, 122)
        Me.ToysRadioOne.Name = "rdbtn06_toys1"
        Me.ToysRadioOne.Size = New System.Drawing.Size(70, 18)
        Me.ToysRadioOne.TabIndex = 293
        Me.ToysRadioOne.TabStop = True
        Me.ToysRadioOne.Text = "RadioButton7"
        Me.ToysRadioOne.UseVisualStyleBackColor = False
        '
        'ToysRadioTwo
        '
        Me.ToysRadioTwo.AutoSize = True
        Me.ToysRadioTwo.BackColor = System.Drawing.Color.Transparent
        Me.ToysRadioTwo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToysRadioTwo.ForeColor = System.Drawing.Color.White
        Me.ToysRadioTwo.Location = New System.Drawing.Point(124, 142)
        Me.ToysRadioTwo.Name = "rdbtn07_toys2"
        Me.ToysRadioTwo.Size = New System.Drawing.Size(71, 18)
        Me.ToysRadioTwo.TabIndex = 293
        Me.ToysRadioTwo.TabStop = True
        Me.ToysRadioTwo.Text = "RadioButton8"
        Me.ToysRadioTwo.UseVisualStyleBackColor = False
        '
        'DoorbellRadioOne
        '
        Me.DoorbellRadioOne.AutoSize = True
        Me.DoorbellRadioOne.BackColor = System.Drawing.Color.Transparent
        Me.DoorbellRadioOne.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorbellRadioOne.ForeColor = System.Drawing.Color.White
        Me.DoorbellRadioOne.Location = New System.Drawing.Point(225, 53)
        Me.DoorbellRadioOne.Name = "rdbtn08_doorbell1"
        Me.DoorbellRadioOne.Size = New System.Drawing.Size(85, 18)
        Me.DoorbellRadioOne.TabIndex = 293
        Me.DoorbellRadioOne.TabStop = True
        Me.DoorbellRadioOne.Text = "RadioButton9"
        Me.DoorbellRadioOne.UseVisualStyleBackColor = False
        '
        'DoorbellRadioTwo
        '
        Me.DoorbellRadioTwo.AutoSize = True
        Me.DoorbellRadioTwo.BackColor = System.Drawing.Color.Transparent
        Me.DoorbellRadioTwo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorbellRadioTwo.ForeColor = System.Drawing.Color.White
        Me.DoorbellRadioTwo.Location = New System.Drawing.Point(225, 72)
        Me.DoorbellRadioTwo.Name = "rdbtn09_doorbell2"
        Me.DoorbellRadioTwo.Size = New System.Drawing.Size(86, 18)
        Me.DoorbellRadioTwo.TabIndex = 293
        Me.DoorbellRadioTwo.TabStop = True
        Me.DoorbellRadioTwo.Text = "RadioButton10"
        Me.DoorbellRadioTwo.UseVisualStyleBackColor = False
        '
        'DefaultsHeading
        '
        Me.DefaultsHeading.AutoSize = True
        Me.DefaultsHeading.BackColor = System.Drawing.Color.Transparent
        Me.DefaultsHeading.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultsHeading.ForeColor = System.Drawing.Color.White
        Me.DefaultsHeading.Location = New System.Drawing.Point(6, 33)
        Me.DefaultsHeading.Name = "Label1"
        Me.DefaultsHeading.Size = New System.Drawing.Size(57, 18)
        Me.DefaultsHeading.TabIndex = 294
        Me.DefaultsHeading.Text = "Normal"
        '
        'CustomHeading
        '
        Me.CustomHeading.AutoSize = True
        Me.CustomHeading.BackColor = System.Drawing.Color.Transparent
        Me.CustomHeading.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomHeading.ForeColor = System.Drawing.Color.White
        Me.CustomHeading.Location = New System.Drawing.Point(121, 33)
        Me.CustomHeading.Name = "Label2"
        Me.CustomHeading.Size = New System.Drawing.Size(40, 18)
        Me.CustomHeading.TabIndex = 295
        Me.CustomHeading.Text = "Dog"
        '
        'AlarmHeading
        '
        Me.AlarmHeading.AutoSize = True
        Me.AlarmHeading.BackColor = System.Drawing.Color.Transparent
        Me.AlarmHeading.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmHeading.ForeColor = System.Drawing.Color.White
        Me.AlarmHeading.Location = New System.Drawing.Point(221, 33)
        Me.AlarmHeading.Name = "Label3"
        Me.AlarmHeading.Size = New System.Drawing.Size(67, 18)
        Me.AlarmHeading.TabIndex = 296
        Me.AlarmHeading.Text = "Percussion"
        '
        'SoundTypeCaption
        '
        Me.SoundTypeCaption.AutoSize = True
        Me.SoundTypeCaption.BackColor = System.Drawing.Color.Transparent
        Me.SoundTypeCaption.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundTypeCaption.ForeColor = System.Drawing.Color.White
        Me.SoundTypeCaption.Location = New System.Drawing.Point(5, 102)
        Me.SoundTypeCaption.Name = "Label4"
        Me.SoundTypeCaption.Size = New System.Drawing.Size(54, 18)
        Me.SoundTypeCaption.TabIndex = 297
        Me.SoundTypeCaption.Text = "Space"
        '
        'SourceCaption
        '
        Me.SourceCaption.AutoSize = True
        Me.SourceCaption.BackColor = System.Drawing.Color.Transparent
        Me.SourceCaption.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SourceCaption.ForeColor = System.Drawing.Color.White
        Me.SourceCaption.Location = New System.Drawing.Point(120, 102)
        Me.SourceCaption.Name = "Label5"
        Me.SourceCaption.Size = New System.Drawing.Size(41, 18)
        Me.SourceCaption.TabIndex = 298
        Me.SourceCaption.Text = "Guns"
        '
        'DefaultSoundsGroup
        '
        Me.DefaultSoundsGroup.BackColor = System.Drawing.Color.Transparent
        Me.DefaultSoundsGroup.Controls.Add(Me.DefaultsHeading)
        Me.DefaultSoundsGroup.Controls.Add(Me.SourceCaption)
        Me.DefaultSoundsGroup.Controls.Add(Me.DefaultRadioOne)
        Me.DefaultSoundsGroup.Controls.Add(Me.SoundTypeCaption)
        Me.DefaultSoundsGroup.Controls.Add(Me.DefaultRadioTwo)
        Me.DefaultSoundsGroup.Controls.Add(Me.AlarmHeading)
        Me.DefaultSoundsGroup.Controls.Add(Me.WahRadioOne)
        Me.DefaultSoundsGroup.Controls.Add(Me.CustomHeading)
        Me.DefaultSoundsGroup.Controls.Add(Me.SpaceRadioOne)
        Me.DefaultSoundsGroup.Controls.Add(Me.DoorbellRadioOne)
        Me.DefaultSoundsGroup.Controls.Add(Me.ToysRadioTwo)
        Me.DefaultSoundsGroup.Controls.Add(Me.WahRadioTwo)
        Me.DefaultSoundsGroup.Controls.Add(Me.ToysRadioOne)
        Me.DefaultSoundsGroup.Controls.Add(Me.DoorbellRadioTwo)
        Me.DefaultSoundsGroup.Controls.Add(Me.SpaceRadioTwo)
        Me.DefaultSoundsGroup.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultSoundsGroup.ForeColor = System.Drawing.Color.Chartreuse
        Me.DefaultSoundsGroup.Location = New System.Drawing.Point(21, 89)
        Me.DefaultSoundsGroup.Name = "GroupBox1"
        Me.DefaultSoundsGroup.Size = New System.Drawing.Size(325, 176)
        Me.DefaultSoundsGroup.TabIndex = 299
        Me.DefaultSoundsGroup.TabStop = False
        Me.DefaultSoundsGroup.Text = "Default Sounds Available :"
        '
        'VolumeGroup
        '
        Me.VolumeGroup.BackColor = System.Drawing.Color.Transparent
        Me.VolumeGroup.Controls.Add(Me.PlayButton)
        Me.VolumeGroup.Controls.Add(Me.FileBrowserButton)
        Me.VolumeGroup.Controls.Add(Me.MinutesLabel)
        Me.VolumeGroup.Controls.Add(Me.VolumeValueLabel)
        Me.VolumeGroup.Controls.Add(Me.VolumeSlider)
        Me.VolumeGroup.Controls.Add(Me.VolumeSuffixLabel)
        Me.VolumeGroup.Controls.Add(Me.VolumeCaptionLabel)
        Me.VolumeGroup.Controls.Add(Me.AlarmRepeatBox)
        Me.VolumeGroup.Controls.Add(Me.UserFileBox)
        Me.VolumeGroup.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeGroup.ForeColor = System.Drawing.Color.LawnGreen
        Me.VolumeGroup.Location = New System.Drawing.Point(21, 285)
        Me.VolumeGroup.Name = "GroupBox2"
        Me.VolumeGroup.Size = New System.Drawing.Size(325, 103)
        Me.VolumeGroup.TabIndex = 303
        Me.VolumeGroup.TabStop = False
        Me.VolumeGroup.Text = "Alarm Settings :"
        '
        'PlayButton
        '
        Me.PlayButton.BackgroundImage = ImageResources.GetBitmap23()
        Me.PlayButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayButton.Location = New System.Drawing.Point(259, 28)
        Me.PlayButton.Name = "btnPlay"
        Me.PlayButton.Size = New System.Drawing.Size(20, 20)
        Me.PlayButton.TabIndex = 310
        Me.PlayButton.TabStop = False
        Me.ToolTips.SetToolTip(Me.PlayButton, "Select a custom alarm sound")
        '
        'FileBrowserButton
        '
        Me.FileBrowserButton.BackgroundImage = ImageResources.GetBitmap12()
        Me.FileBrowserButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FileBrowserButton.Location = New System.Drawing.Point(10, 29)
        Me.FileBrowserButton.Name = "btnFileBrowser"
        Me.FileBrowserButton.Size = New System.Drawing.Size(17, 18)
        Me.FileBrowserButton.TabIndex = 309
        Me.FileBrowserButton.TabStop = False
        Me.ToolTips.SetToolTip(Me.FileBrowserButton, "Preview current chosen sound")
        '
        'MinutesLabel
        '
        Me.MinutesLabel.AutoSize = True
        Me.MinutesLabel.BackColor = System.Drawing.Color.Transparent
        Me.MinutesLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinutesLabel.ForeColor = System.Drawing.Color.Gray
        Me.MinutesLabel.Location = New System.Drawing.Point(217, 67)
        Me.MinutesLabel.Name = "lblMins"
        Me.MinutesLabel.Size = New System.Drawing.Size(44, 16)
        Me.MinutesLabel.TabIndex = 308
        Me.MinutesLabel.Text = "Volume"
        '
        'VolumeValueLabel
        '
        Me.VolumeValueLabel.AutoSize = True
        Me.VolumeValueLabel.BackColor = System.Drawing.Color.Transparent
        Me.VolumeValueLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeValueLabel.ForeColor = System.Drawing.Color.Yellow
        Me.VolumeValueLabel.Location = New System.Drawing.Point(294, 81)
        Me.VolumeValueLabel.Name = "lblVolume"
        Me.VolumeValueLabel.Size = New System.Drawing.Size(19, 14)
        Me.VolumeValueLabel.TabIndex = 307
        Me.VolumeValueLabel.Text = "Min"
        '
        'VolumeSlider
        '
        Me.VolumeSlider.BackColor = System.Drawing.Color.Transparent
        Me.VolumeSlider.BorderColor = System.Drawing.Color.Transparent
        Me.VolumeSlider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VolumeSlider.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeSlider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.VolumeSlider.IndentHeight = 6
        Me.VolumeSlider.Location = New System.Drawing.Point(292, 14)
        Me.VolumeSlider.Maximum = 100
        Me.VolumeSlider.Minimum = 0
        Me.VolumeSlider.Name = "scrollbarVolume"
        Me.VolumeSlider.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VolumeSlider.Size = New System.Drawing.Size(25, 64)
        Me.VolumeSlider.TabIndex = 306
        Me.VolumeSlider.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.VolumeSlider.TickColor = System.Drawing.Color.Gray
        Me.VolumeSlider.TickFrequency = 10
        Me.VolumeSlider.TickHeight = 2
        Me.VolumeSlider.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ToolTips.SetToolTip(Me.VolumeSlider, "Alter volume level")
        Me.VolumeSlider.TrackerColor = System.Drawing.Color.Gold
        Me.VolumeSlider.TrackerSize = New System.Drawing.Size(10, 10)
        Me.VolumeSlider.TrackLineColor = System.Drawing.Color.White
        Me.VolumeSlider.TrackLineHeight = 1
        Me.VolumeSlider.Value = 50
        '
        'VolumeSuffixLabel
        '
        Me.VolumeSuffixLabel.AutoSize = True
        Me.VolumeSuffixLabel.BackColor = System.Drawing.Color.Transparent
        Me.VolumeSuffixLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeSuffixLabel.ForeColor = System.Drawing.Color.White
        Me.VolumeSuffixLabel.Location = New System.Drawing.Point(184, 67)
        Me.VolumeSuffixLabel.Name = "Label7"
        Me.VolumeSuffixLabel.Size = New System.Drawing.Size(36, 16)
        Me.VolumeSuffixLabel.TabIndex = 305
        Me.VolumeSuffixLabel.Text = "Every"
        '
        'VolumeCaptionLabel
        '
        Me.VolumeCaptionLabel.AutoSize = True
        Me.VolumeCaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.VolumeCaptionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeCaptionLabel.ForeColor = System.Drawing.Color.White
        Me.VolumeCaptionLabel.Location = New System.Drawing.Point(11, 67)
        Me.VolumeCaptionLabel.Name = "Label6"
        Me.VolumeCaptionLabel.Size = New System.Drawing.Size(119, 16)
        Me.VolumeCaptionLabel.TabIndex = 299
        Me.VolumeCaptionLabel.Text = "Number of repeats :"
        '
        'AlarmRepeatBox
        '
        Me.AlarmRepeatBox.BackColor = System.Drawing.Color.DodgerBlue
        Me.AlarmRepeatBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlarmRepeatBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmRepeatBox.ForeColor = System.Drawing.Color.Black
        Me.AlarmRepeatBox.Location = New System.Drawing.Point(129, 64)
        Me.AlarmRepeatBox.MaxLength = 5
        Me.AlarmRepeatBox.Name = "txtboxAlarmRepeat"
        Me.AlarmRepeatBox.Size = New System.Drawing.Size(55, 22)
        Me.AlarmRepeatBox.TabIndex = 304
        Me.AlarmRepeatBox.Text = "9999"
        '
        'UserFileBox
        '
        Me.UserFileBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserFileBox.Location = New System.Drawing.Point(38, 27)
        Me.UserFileBox.Name = "txtBoxUserFile"
        Me.UserFileBox.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.UserFileBox.Size = New System.Drawing.Size(211, 22)
        Me.UserFileBox.TabIndex = 301
        '
        'AlarmTimer
        '
        '
        'MediaPlayer
        '
        Me.MediaPlayer.Enabled = True
        Me.MediaPlayer.Location = New System.Drawing.Point(309, 60)
        Me.MediaPlayer.Name = "AxWindowsMediaPlayer1"
        Me.MediaPlayer.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer.Size = New System.Drawing.Size(29, 23)
        Me.MediaPlayer.TabIndex = 304
        Me.MediaPlayer.Visible = False
        '
        'SoundSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImage = ImageResources.GetBitmap37()
        Me.ClientSize = New System.Drawing.Size(370, 450)
        Me.Controls.Add(Me.MediaPlayer)
        Me.Controls.Add(Me.VolumeGroup)
        Me.Controls.Add(Me.DefaultSoundsGroup)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.btnApply)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SoundSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sound Settings"
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.CloseButton.ResumeLayout(False)
        Me.CloseButton.PerformLayout()
        Me.btnApply.ResumeLayout(False)
        Me.btnApply.PerformLayout()
        Me.DefaultSoundsGroup.ResumeLayout(False)
        Me.DefaultSoundsGroup.PerformLayout()
        Me.VolumeGroup.ResumeLayout(False)
        Me.VolumeGroup.PerformLayout()
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileBrowserButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MediaPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Panel
    Friend WithEvents CloseCaption As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Panel
    Friend WithEvents ApplyCaption As System.Windows.Forms.Label
    Friend WithEvents DefaultRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents DefaultRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents SpaceRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents SpaceRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents WahRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents WahRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents ToysRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents ToysRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents DoorbellRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents DoorbellRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents DefaultsHeading As System.Windows.Forms.Label
    Friend WithEvents CustomHeading As System.Windows.Forms.Label
    Friend WithEvents AlarmHeading As System.Windows.Forms.Label
    Friend WithEvents SoundTypeCaption As System.Windows.Forms.Label
    Friend WithEvents SourceCaption As System.Windows.Forms.Label
    Friend WithEvents DefaultSoundsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents VolumeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents UserFileBox As System.Windows.Forms.TextBox
    Friend WithEvents AlarmRepeatBox As System.Windows.Forms.TextBox
    Friend WithEvents AlarmTimer As System.Windows.Forms.Timer
    Friend WithEvents VolumeSuffixLabel As System.Windows.Forms.Label
    Friend WithEvents VolumeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents VolumeSlider As XComponent.SliderBar.MACTrackBar
    Friend WithEvents VolumeValueLabel As System.Windows.Forms.Label
    Friend WithEvents MinutesLabel As System.Windows.Forms.Label
    Friend WithEvents PlayButton As System.Windows.Forms.PictureBox
    Friend WithEvents FileBrowserButton As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents MediaPlayer As AxWMPLib.AxWindowsMediaPlayer
End Class
