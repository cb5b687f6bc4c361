<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FXNewsSites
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FXNewsSites))
        Me.SeparatorLine = New System.Windows.Forms.PictureBox
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.AdMaskPicture = New System.Windows.Forms.PictureBox
        Me.TopPanel = New System.Windows.Forms.GroupBox
        Me.Link05Label = New System.Windows.Forms.Label
        Me.Link04Label = New System.Windows.Forms.Label
        Me.Link03Label = New System.Windows.Forms.Label
        Me.Link02Label = New System.Windows.Forms.Label
        Me.Link01Label = New System.Windows.Forms.Label
        Me.Link00Label = New System.Windows.Forms.Label
        Me.CustomUrlTextBox = New System.Windows.Forms.TextBox
        Me.Link06Button = New System.Windows.Forms.RadioButton
        Me.Link05Button = New System.Windows.Forms.RadioButton
        Me.Link04Button = New System.Windows.Forms.RadioButton
        Me.Link03Button = New System.Windows.Forms.RadioButton
        Me.Link02Button = New System.Windows.Forms.RadioButton
        Me.Link01Button = New System.Windows.Forms.RadioButton
        Me.Link00Button = New System.Windows.Forms.RadioButton
        Me.LabelToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.NewsBrowser = New System.Windows.Forms.WebBrowser
        CType(Me.SeparatorLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdMaskPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SeparatorLine
        '
        Me.SeparatorLine.BackColor = System.Drawing.Color.White
        Me.SeparatorLine.Location = New System.Drawing.Point(5, 99)
        Me.SeparatorLine.Name = "PictureBox1"
        Me.SeparatorLine.Size = New System.Drawing.Size(925, 1)
        Me.SeparatorLine.TabIndex = 14
        Me.SeparatorLine.TabStop = False
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.DodgerBlue
        Me.RefreshButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshButton.ForeColor = System.Drawing.Color.Black
        Me.RefreshButton.Location = New System.Drawing.Point(293, 120)
        Me.RefreshButton.Name = "btnRefresh"
        Me.RefreshButton.Size = New System.Drawing.Size(220, 43)
        Me.RefreshButton.TabIndex = 15
        Me.RefreshButton.Text = "Refresh"
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'AdMaskPicture
        '
        Me.AdMaskPicture.Location = New System.Drawing.Point(329, 104)
        Me.AdMaskPicture.Name = "picBoxAdMaskNews"
        Me.AdMaskPicture.Size = New System.Drawing.Size(600, 90)
        Me.AdMaskPicture.TabIndex = 24
        Me.AdMaskPicture.TabStop = False
        Me.AdMaskPicture.Visible = False
        '
        'TopPanel
        '
        Me.TopPanel.Controls.Add(Me.RefreshButton)
        Me.TopPanel.Controls.Add(Me.Link05Label)
        Me.TopPanel.Controls.Add(Me.Link04Label)
        Me.TopPanel.Controls.Add(Me.Link03Label)
        Me.TopPanel.Controls.Add(Me.Link02Label)
        Me.TopPanel.Controls.Add(Me.Link01Label)
        Me.TopPanel.Controls.Add(Me.Link00Label)
        Me.TopPanel.Controls.Add(Me.CustomUrlTextBox)
        Me.TopPanel.Controls.Add(Me.Link06Button)
        Me.TopPanel.Controls.Add(Me.Link05Button)
        Me.TopPanel.Controls.Add(Me.Link04Button)
        Me.TopPanel.Controls.Add(Me.Link03Button)
        Me.TopPanel.Controls.Add(Me.Link02Button)
        Me.TopPanel.Controls.Add(Me.Link01Button)
        Me.TopPanel.Controls.Add(Me.Link00Button)
        Me.TopPanel.Controls.Add(Me.AdMaskPicture)
        Me.TopPanel.Controls.Add(Me.SeparatorLine)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopPanel.ForeColor = System.Drawing.Color.LawnGreen
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "groupBoxTop"
        Me.TopPanel.Size = New System.Drawing.Size(959, 200)
        Me.TopPanel.TabIndex = 19
        Me.TopPanel.TabStop = False
        Me.TopPanel.Text = "Websites"
        '
        'Link05Label
        '
        Me.Link05Label.AutoSize = True
        Me.Link05Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link05Label.Location = New System.Drawing.Point(548, 63)
        Me.Link05Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link05Label.Name = "lblLink05"
        Me.Link05Label.Size = New System.Drawing.Size(0, 20)
        Me.Link05Label.TabIndex = 43
        '
        'Link04Label
        '
        Me.Link04Label.AutoSize = True
        Me.Link04Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link04Label.Location = New System.Drawing.Point(548, 35)
        Me.Link04Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link04Label.Name = "lblLink04"
        Me.Link04Label.Size = New System.Drawing.Size(0, 20)
        Me.Link04Label.TabIndex = 42
        '
        'Link03Label
        '
        Me.Link03Label.AutoSize = True
        Me.Link03Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link03Label.Location = New System.Drawing.Point(289, 63)
        Me.Link03Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link03Label.Name = "lblLink03"
        Me.Link03Label.Size = New System.Drawing.Size(0, 20)
        Me.Link03Label.TabIndex = 41
        '
        'Link02Label
        '
        Me.Link02Label.AutoSize = True
        Me.Link02Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link02Label.Location = New System.Drawing.Point(289, 35)
        Me.Link02Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link02Label.Name = "lblLink02"
        Me.Link02Label.Size = New System.Drawing.Size(0, 20)
        Me.Link02Label.TabIndex = 40
        '
        'Link01Label
        '
        Me.Link01Label.AutoSize = True
        Me.Link01Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link01Label.Location = New System.Drawing.Point(35, 63)
        Me.Link01Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link01Label.Name = "lblLink01"
        Me.Link01Label.Size = New System.Drawing.Size(0, 20)
        Me.Link01Label.TabIndex = 39
        '
        'Link00Label
        '
        Me.Link00Label.AutoSize = True
        Me.Link00Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Link00Label.Location = New System.Drawing.Point(35, 35)
        Me.Link00Label.MaximumSize = New System.Drawing.Size(0, 20)
        Me.Link00Label.Name = "lblLink00"
        Me.Link00Label.Size = New System.Drawing.Size(0, 20)
        Me.Link00Label.TabIndex = 38
        '
        'CustomUrlTextBox
        '
        Me.CustomUrlTextBox.BackColor = System.Drawing.Color.White
        Me.CustomUrlTextBox.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomUrlTextBox.ForeColor = System.Drawing.Color.Black
        Me.CustomUrlTextBox.Location = New System.Drawing.Point(35, 130)
        Me.CustomUrlTextBox.Name = "txtboxLink06"
        Me.CustomUrlTextBox.Size = New System.Drawing.Size(220, 26)
        Me.CustomUrlTextBox.TabIndex = 37
        '
        'Link06Button
        '
        Me.Link06Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link06Button.Location = New System.Drawing.Point(15, 135)
        Me.Link06Button.Name = "rdbtnLink06"
        Me.Link06Button.Size = New System.Drawing.Size(14, 13)
        Me.Link06Button.TabIndex = 36
        Me.Link06Button.TabStop = True
        Me.Link06Button.UseVisualStyleBackColor = True
        '
        'Link05Button
        '
        Me.Link05Button.AutoSize = True
        Me.Link05Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link05Button.Location = New System.Drawing.Point(528, 67)
        Me.Link05Button.Name = "rdbtnLink05"
        Me.Link05Button.Size = New System.Drawing.Size(14, 13)
        Me.Link05Button.TabIndex = 30
        Me.Link05Button.TabStop = True
        Me.Link05Button.UseVisualStyleBackColor = True
        '
        'Link04Button
        '
        Me.Link04Button.AutoSize = True
        Me.Link04Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link04Button.Location = New System.Drawing.Point(528, 42)
        Me.Link04Button.Name = "rdbtnLink04"
        Me.Link04Button.Size = New System.Drawing.Size(14, 13)
        Me.Link04Button.TabIndex = 29
        Me.Link04Button.TabStop = True
        Me.Link04Button.UseVisualStyleBackColor = True
        '
        'Link03Button
        '
        Me.Link03Button.AutoSize = True
        Me.Link03Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link03Button.Location = New System.Drawing.Point(269, 67)
        Me.Link03Button.Name = "rdbtnLink03"
        Me.Link03Button.Size = New System.Drawing.Size(14, 13)
        Me.Link03Button.TabIndex = 28
        Me.Link03Button.TabStop = True
        Me.Link03Button.UseVisualStyleBackColor = True
        '
        'Link02Button
        '
        Me.Link02Button.AutoSize = True
        Me.Link02Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link02Button.Location = New System.Drawing.Point(269, 42)
        Me.Link02Button.Name = "rdbtnLink02"
        Me.Link02Button.Size = New System.Drawing.Size(14, 13)
        Me.Link02Button.TabIndex = 27
        Me.Link02Button.TabStop = True
        Me.Link02Button.UseVisualStyleBackColor = True
        '
        'Link01Button
        '
        Me.Link01Button.AutoSize = True
        Me.Link01Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link01Button.Location = New System.Drawing.Point(15, 67)
        Me.Link01Button.Name = "rdbtnLink01"
        Me.Link01Button.Size = New System.Drawing.Size(14, 13)
        Me.Link01Button.TabIndex = 26
        Me.Link01Button.TabStop = True
        Me.Link01Button.UseVisualStyleBackColor = True
        '
        'Link00Button
        '
        Me.Link00Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link00Button.Location = New System.Drawing.Point(15, 39)
        Me.Link00Button.Name = "rdbtnLink00"
        Me.Link00Button.Size = New System.Drawing.Size(14, 13)
        Me.Link00Button.TabIndex = 1
        Me.Link00Button.TabStop = True
        Me.Link00Button.UseVisualStyleBackColor = True
        '
        'NewsBrowser
        '
        Me.NewsBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewsBrowser.Location = New System.Drawing.Point(0, 200)
        Me.NewsBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.NewsBrowser.Name = "WebBrowserFXNewsSites"
        Me.NewsBrowser.ScriptErrorsSuppressed = True
        Me.NewsBrowser.Size = New System.Drawing.Size(959, 466)
        Me.NewsBrowser.TabIndex = 21
        '
        'FXNewsSites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(959, 666)
        Me.Controls.Add(Me.NewsBrowser)
        Me.Controls.Add(Me.TopPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FXNewsSites"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FXNewsForex News"
        CType(Me.SeparatorLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdMaskPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.TopPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SeparatorLine As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents AdMaskPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TopPanel As System.Windows.Forms.GroupBox
    Friend WithEvents Link05Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link04Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link03Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link02Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link01Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link00Button As System.Windows.Forms.RadioButton
    Friend WithEvents CustomUrlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Link06Button As System.Windows.Forms.RadioButton
    Friend WithEvents Link00Label As System.Windows.Forms.Label
    Friend WithEvents Link05Label As System.Windows.Forms.Label
    Friend WithEvents Link04Label As System.Windows.Forms.Label
    Friend WithEvents Link03Label As System.Windows.Forms.Label
    Friend WithEvents Link02Label As System.Windows.Forms.Label
    Friend WithEvents Link01Label As System.Windows.Forms.Label
    Friend WithEvents LabelToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents NewsBrowser As System.Windows.Forms.WebBrowser
End Class
