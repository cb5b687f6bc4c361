<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDetails = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Panel
        Me.lblClose = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.panelSaveChordsQuestion = New System.Windows.Forms.Panel
        Me.lblCurrentVersion = New System.Windows.Forms.Label
        Me.lblLatestVersion = New System.Windows.Forms.Label
        Me.btnUpdate = New System.Windows.Forms.Panel
        Me.lblUpdate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose.SuspendLayout()
        Me.panelSaveChordsQuestion.SuspendLayout()
        Me.btnUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblDetails.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetails.ForeColor = System.Drawing.Color.Blue
        Me.lblDetails.Location = New System.Drawing.Point(190, 57)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(48, 16)
        Me.lblDetails.TabIndex = 288
        Me.lblDetails.Text = "Close"
        Me.lblDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblDetails, "Close this window")
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BackgroundImage = ImageResources.GetBitmap03()
        Me.btnClose.Controls.Add(Me.lblClose)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Location = New System.Drawing.Point(124, 95)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(99, 28)
        Me.btnClose.TabIndex = 282
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.Transparent
        Me.lblClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.ForeColor = System.Drawing.Color.Black
        Me.lblClose.Location = New System.Drawing.Point(37, 6)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(24, 16)
        Me.lblClose.TabIndex = 0
        Me.lblClose.Text = "No"
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(15, 46)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(215, 40)
        Me.lblMessage.TabIndex = 284
        Me.lblMessage.Text = "Do you want to update FX News Alert now?"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelSaveChordsQuestion
        '
        Me.panelSaveChordsQuestion.BackColor = System.Drawing.Color.Transparent
        Me.panelSaveChordsQuestion.Controls.Add(Me.lblCurrentVersion)
        Me.panelSaveChordsQuestion.Controls.Add(Me.lblLatestVersion)
        Me.panelSaveChordsQuestion.Controls.Add(Me.lblMessage)
        Me.panelSaveChordsQuestion.Controls.Add(Me.btnClose)
        Me.panelSaveChordsQuestion.Controls.Add(Me.btnUpdate)
        Me.panelSaveChordsQuestion.Location = New System.Drawing.Point(4, 114)
        Me.panelSaveChordsQuestion.Name = "panelSaveChordsQuestion"
        Me.panelSaveChordsQuestion.Size = New System.Drawing.Size(239, 129)
        Me.panelSaveChordsQuestion.TabIndex = 395
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersion.Location = New System.Drawing.Point(14, 4)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(50, 16)
        Me.lblCurrentVersion.TabIndex = 287
        Me.lblCurrentVersion.Text = "Current"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLatestVersion
        '
        Me.lblLatestVersion.AutoSize = True
        Me.lblLatestVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblLatestVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatestVersion.Location = New System.Drawing.Point(14, 25)
        Me.lblLatestVersion.Name = "lblLatestVersion"
        Me.lblLatestVersion.Size = New System.Drawing.Size(44, 16)
        Me.lblLatestVersion.TabIndex = 286
        Me.lblLatestVersion.Text = "Label3"
        Me.lblLatestVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImage = ImageResources.GetBitmap03()
        Me.btnUpdate.Controls.Add(Me.lblUpdate)
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.Location = New System.Drawing.Point(19, 95)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(99, 28)
        Me.btnUpdate.TabIndex = 283
        '
        'lblUpdate
        '
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.Color.Black
        Me.lblUpdate.Location = New System.Drawing.Point(34, 6)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(31, 16)
        Me.lblUpdate.TabIndex = 0
        Me.lblUpdate.Text = "Yes"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(9, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(229, 13)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "Attention: Will restart the application now."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImage = ImageResources.GetBitmap40()
        Me.ClientSize = New System.Drawing.Size(250, 250)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.panelSaveChordsQuestion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Available"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DimGray
        Me.btnClose.ResumeLayout(False)
        Me.btnClose.PerformLayout()
        Me.panelSaveChordsQuestion.ResumeLayout(False)
        Me.panelSaveChordsQuestion.PerformLayout()
        Me.btnUpdate.ResumeLayout(False)
        Me.btnUpdate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnClose As System.Windows.Forms.Panel
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents panelSaveChordsQuestion As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As System.Windows.Forms.Panel
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lblLatestVersion As System.Windows.Forms.Label
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
