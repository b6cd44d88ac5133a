<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrefs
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
        Me.tabUtcPrefs = New System.Windows.Forms.TabControl()
        Me.tabUtcTime = New System.Windows.Forms.TabPage()
        Me.btnResetUtcColors = New System.Windows.Forms.Button()
        Me.btnUtcTimeBackground = New System.Windows.Forms.Button()
        Me.btnUtcTimeColor = New System.Windows.Forms.Button()
        Me.btnUtcLabelColor = New System.Windows.Forms.Button()
        Me.tabLocalTime = New System.Windows.Forms.TabPage()
        Me.btnResetLocalColors = New System.Windows.Forms.Button()
        Me.btnLocalTimeBackground = New System.Windows.Forms.Button()
        Me.btnLocalTimecolor = New System.Windows.Forms.Button()
        Me.btnLocalLabelColor = New System.Windows.Forms.Button()
        Me.tabAlarmLabel = New System.Windows.Forms.TabPage()
        Me.lblPreview = New System.Windows.Forms.Label()
        Me.lblPreviewLocalTime = New System.Windows.Forms.Label()
        Me.btnResetAlarmLabelBackground = New System.Windows.Forms.Button()
        Me.btnChooseAlarmLabelBackground = New System.Windows.Forms.Button()
        Me.tabWindow = New System.Windows.Forms.TabPage()
        Me.btnResetWindowColor = New System.Windows.Forms.Button()
        Me.btnWindowColor = New System.Windows.Forms.Button()
        Me.lblPrefs = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tabUtcPrefs.SuspendLayout()
        Me.tabUtcTime.SuspendLayout()
        Me.tabLocalTime.SuspendLayout()
        Me.tabAlarmLabel.SuspendLayout()
        Me.tabWindow.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabUtcPrefs
        '
        Me.tabUtcPrefs.Controls.Add(Me.tabUtcTime)
        Me.tabUtcPrefs.Controls.Add(Me.tabLocalTime)
        Me.tabUtcPrefs.Controls.Add(Me.tabAlarmLabel)
        Me.tabUtcPrefs.Controls.Add(Me.tabWindow)
        Me.tabUtcPrefs.HotTrack = True
        Me.tabUtcPrefs.Location = New System.Drawing.Point(14, 59)
        Me.tabUtcPrefs.Name = "tabUtcPrefs"
        Me.tabUtcPrefs.SelectedIndex = 0
        Me.tabUtcPrefs.Size = New System.Drawing.Size(256, 264)
        Me.tabUtcPrefs.TabIndex = 0
        '
        'tabUtcTime
        '
        Me.tabUtcTime.BackColor = System.Drawing.Color.Transparent
        Me.tabUtcTime.Controls.Add(Me.btnResetUtcColors)
        Me.tabUtcTime.Controls.Add(Me.btnUtcTimeBackground)
        Me.tabUtcTime.Controls.Add(Me.btnUtcTimeColor)
        Me.tabUtcTime.Controls.Add(Me.btnUtcLabelColor)
        Me.tabUtcTime.Location = New System.Drawing.Point(4, 22)
        Me.tabUtcTime.Name = "tabUtcTime"
        Me.tabUtcTime.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUtcTime.Size = New System.Drawing.Size(248, 238)
        Me.tabUtcTime.TabIndex = 0
        Me.tabUtcTime.Text = "UTC Time"
        Me.tabUtcTime.UseVisualStyleBackColor = True
        '
        'btnResetUtcColors
        '
        Me.btnResetUtcColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetUtcColors.Location = New System.Drawing.Point(70, 179)
        Me.btnResetUtcColors.Name = "btnResetUtcColors"
        Me.btnResetUtcColors.Size = New System.Drawing.Size(109, 35)
        Me.btnResetUtcColors.TabIndex = 3
        Me.btnResetUtcColors.Text = "Reset UTC Colors to Defaults"
        Me.btnResetUtcColors.UseVisualStyleBackColor = True
        '
        'btnUtcTimeBackground
        '
        Me.btnUtcTimeBackground.Location = New System.Drawing.Point(87, 118)
        Me.btnUtcTimeBackground.Name = "btnUtcTimeBackground"
        Me.btnUtcTimeBackground.Size = New System.Drawing.Size(75, 37)
        Me.btnUtcTimeBackground.TabIndex = 2
        Me.btnUtcTimeBackground.Text = "UTC Time Background"
        Me.btnUtcTimeBackground.UseVisualStyleBackColor = True
        '
        'btnUtcTimeColor
        '
        Me.btnUtcTimeColor.Location = New System.Drawing.Point(87, 71)
        Me.btnUtcTimeColor.Name = "btnUtcTimeColor"
        Me.btnUtcTimeColor.Size = New System.Drawing.Size(75, 23)
        Me.btnUtcTimeColor.TabIndex = 1
        Me.btnUtcTimeColor.Text = "UTC Time"
        Me.btnUtcTimeColor.UseVisualStyleBackColor = True
        '
        'btnUtcLabelColor
        '
        Me.btnUtcLabelColor.Location = New System.Drawing.Point(75, 24)
        Me.btnUtcLabelColor.Name = "btnUtcLabelColor"
        Me.btnUtcLabelColor.Size = New System.Drawing.Size(99, 23)
        Me.btnUtcLabelColor.TabIndex = 0
        Me.btnUtcLabelColor.Text = "UTC Time Label"
        Me.btnUtcLabelColor.UseVisualStyleBackColor = True
        '
        'tabLocalTime
        '
        Me.tabLocalTime.BackColor = System.Drawing.Color.Transparent
        Me.tabLocalTime.Controls.Add(Me.btnResetLocalColors)
        Me.tabLocalTime.Controls.Add(Me.btnLocalTimeBackground)
        Me.tabLocalTime.Controls.Add(Me.btnLocalTimecolor)
        Me.tabLocalTime.Controls.Add(Me.btnLocalLabelColor)
        Me.tabLocalTime.Location = New System.Drawing.Point(4, 22)
        Me.tabLocalTime.Name = "tabLocalTime"
        Me.tabLocalTime.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLocalTime.Size = New System.Drawing.Size(248, 238)
        Me.tabLocalTime.TabIndex = 1
        Me.tabLocalTime.Text = "Local Time"
        '
        'btnResetLocalColors
        '
        Me.btnResetLocalColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetLocalColors.Location = New System.Drawing.Point(68, 174)
        Me.btnResetLocalColors.Name = "btnResetLocalColors"
        Me.btnResetLocalColors.Size = New System.Drawing.Size(109, 35)
        Me.btnResetLocalColors.TabIndex = 6
        Me.btnResetLocalColors.Text = "Reset Local Colors to Defaults"
        Me.btnResetLocalColors.UseVisualStyleBackColor = True
        '
        'btnLocalTimeBackground
        '
        Me.btnLocalTimeBackground.Location = New System.Drawing.Point(85, 115)
        Me.btnLocalTimeBackground.Name = "btnLocalTimeBackground"
        Me.btnLocalTimeBackground.Size = New System.Drawing.Size(75, 37)
        Me.btnLocalTimeBackground.TabIndex = 5
        Me.btnLocalTimeBackground.Text = "Local Time Background"
        Me.btnLocalTimeBackground.UseVisualStyleBackColor = True
        '
        'btnLocalTimecolor
        '
        Me.btnLocalTimecolor.Location = New System.Drawing.Point(85, 70)
        Me.btnLocalTimecolor.Name = "btnLocalTimecolor"
        Me.btnLocalTimecolor.Size = New System.Drawing.Size(75, 23)
        Me.btnLocalTimecolor.TabIndex = 4
        Me.btnLocalTimecolor.Text = "Local Time"
        Me.btnLocalTimecolor.UseVisualStyleBackColor = True
        '
        'btnLocalLabelColor
        '
        Me.btnLocalLabelColor.Location = New System.Drawing.Point(69, 25)
        Me.btnLocalLabelColor.Name = "btnLocalLabelColor"
        Me.btnLocalLabelColor.Size = New System.Drawing.Size(107, 23)
        Me.btnLocalLabelColor.TabIndex = 3
        Me.btnLocalLabelColor.Text = "Local Time Label"
        Me.btnLocalLabelColor.UseVisualStyleBackColor = True
        '
        'tabAlarmLabel
        '
        Me.tabAlarmLabel.Controls.Add(Me.lblPreview)
        Me.tabAlarmLabel.Controls.Add(Me.lblPreviewLocalTime)
        Me.tabAlarmLabel.Controls.Add(Me.btnResetAlarmLabelBackground)
        Me.tabAlarmLabel.Controls.Add(Me.btnChooseAlarmLabelBackground)
        Me.tabAlarmLabel.Location = New System.Drawing.Point(4, 22)
        Me.tabAlarmLabel.Name = "tabAlarmLabel"
        Me.tabAlarmLabel.Size = New System.Drawing.Size(248, 238)
        Me.tabAlarmLabel.TabIndex = 3
        Me.tabAlarmLabel.Text = "Alarm Label"
        Me.tabAlarmLabel.UseVisualStyleBackColor = True
        '
        'lblPreview
        '
        Me.lblPreview.AutoSize = True
        Me.lblPreview.Location = New System.Drawing.Point(100, 103)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(48, 13)
        Me.lblPreview.TabIndex = 3
        Me.lblPreview.Text = "Preview:"
        '
        'lblPreviewLocalTime
        '
        Me.lblPreviewLocalTime.AutoSize = True
        Me.lblPreviewLocalTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblPreviewLocalTime.Location = New System.Drawing.Point(95, 123)
        Me.lblPreviewLocalTime.Name = "lblPreviewLocalTime"
        Me.lblPreviewLocalTime.Size = New System.Drawing.Size(59, 13)
        Me.lblPreviewLocalTime.TabIndex = 2
        Me.lblPreviewLocalTime.Text = "Local Time"
        '
        'btnResetAlarmLabelBackground
        '
        Me.btnResetAlarmLabelBackground.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetAlarmLabelBackground.Location = New System.Drawing.Point(43, 162)
        Me.btnResetAlarmLabelBackground.Name = "btnResetAlarmLabelBackground"
        Me.btnResetAlarmLabelBackground.Size = New System.Drawing.Size(163, 47)
        Me.btnResetAlarmLabelBackground.TabIndex = 1
        Me.btnResetAlarmLabelBackground.Text = "Reset Local Time Label" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Background Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Default"
        Me.btnResetAlarmLabelBackground.UseVisualStyleBackColor = True
        '
        'btnChooseAlarmLabelBackground
        '
        Me.btnChooseAlarmLabelBackground.Location = New System.Drawing.Point(43, 31)
        Me.btnChooseAlarmLabelBackground.Name = "btnChooseAlarmLabelBackground"
        Me.btnChooseAlarmLabelBackground.Size = New System.Drawing.Size(163, 47)
        Me.btnChooseAlarmLabelBackground.TabIndex = 0
        Me.btnChooseAlarmLabelBackground.Text = "Choose Local Time Label" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Background Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for" &
            " Alarm Clock"
        Me.btnChooseAlarmLabelBackground.UseVisualStyleBackColor = True
        '
        'tabWindow
        '
        Me.tabWindow.BackColor = System.Drawing.Color.Transparent
        Me.tabWindow.Controls.Add(Me.btnResetWindowColor)
        Me.tabWindow.Controls.Add(Me.btnWindowColor)
        Me.tabWindow.Location = New System.Drawing.Point(4, 22)
        Me.tabWindow.Name = "tabWindow"
        Me.tabWindow.Size = New System.Drawing.Size(248, 238)
        Me.tabWindow.TabIndex = 2
        Me.tabWindow.Text = "Window"
        '
        'btnResetWindowColor
        '
        Me.btnResetWindowColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetWindowColor.Location = New System.Drawing.Point(63, 134)
        Me.btnResetWindowColor.Name = "btnResetWindowColor"
        Me.btnResetWindowColor.Size = New System.Drawing.Size(119, 47)
        Me.btnResetWindowColor.TabIndex = 3
        Me.btnResetWindowColor.Text = "Reset HamTimer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Window Color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Default"
        Me.btnResetWindowColor.UseVisualStyleBackColor = True
        '
        'btnWindowColor
        '
        Me.btnWindowColor.Location = New System.Drawing.Point(63, 54)
        Me.btnWindowColor.Name = "btnWindowColor"
        Me.btnWindowColor.Size = New System.Drawing.Size(119, 47)
        Me.btnWindowColor.TabIndex = 2
        Me.btnWindowColor.Text = "Choose HamTimer Window Color"
        Me.btnWindowColor.UseVisualStyleBackColor = True
        '
        'lblPrefs
        '
        Me.lblPrefs.AutoSize = True
        Me.lblPrefs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrefs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrefs.Location = New System.Drawing.Point(32, 13)
        Me.lblPrefs.Name = "lblPrefs"
        Me.lblPrefs.Size = New System.Drawing.Size(221, 32)
        Me.lblPrefs.TabIndex = 1
        Me.lblPrefs.Text = "Select the colors you prefer for each" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "section of the HamTimer window."
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(105, 336)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmPrefs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(285, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblPrefs)
        Me.Controls.Add(Me.tabUtcPrefs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmPrefs"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowInTaskbar = False
        Me.Text = "Choose Your HamTimer Color Preferences"
        Me.TopMost = True
        Me.tabUtcPrefs.ResumeLayout(False)
        Me.tabUtcTime.ResumeLayout(False)
        Me.tabLocalTime.ResumeLayout(False)
        Me.tabAlarmLabel.ResumeLayout(False)
        Me.tabAlarmLabel.PerformLayout()
        Me.tabWindow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabUtcPrefs As System.Windows.Forms.TabControl
    Friend WithEvents tabUtcTime As System.Windows.Forms.TabPage
    Friend WithEvents tabLocalTime As System.Windows.Forms.TabPage
    Friend WithEvents tabWindow As System.Windows.Forms.TabPage
    Friend WithEvents lblPrefs As System.Windows.Forms.Label
    Friend WithEvents btnUtcLabelColor As System.Windows.Forms.Button
    Friend WithEvents btnUtcTimeBackground As System.Windows.Forms.Button
    Friend WithEvents btnUtcTimeColor As System.Windows.Forms.Button
    Friend WithEvents btnResetUtcColors As System.Windows.Forms.Button
    Friend WithEvents btnLocalTimeBackground As System.Windows.Forms.Button
    Friend WithEvents btnLocalTimecolor As System.Windows.Forms.Button
    Friend WithEvents btnLocalLabelColor As System.Windows.Forms.Button
    Friend WithEvents btnResetLocalColors As System.Windows.Forms.Button
    Friend WithEvents tabAlarmLabel As System.Windows.Forms.TabPage
    Friend WithEvents lblPreview As System.Windows.Forms.Label
    Friend WithEvents lblPreviewLocalTime As System.Windows.Forms.Label
    Friend WithEvents btnResetAlarmLabelBackground As System.Windows.Forms.Button
    Friend WithEvents btnChooseAlarmLabelBackground As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnResetWindowColor As System.Windows.Forms.Button
    Friend WithEvents btnWindowColor As System.Windows.Forms.Button
End Class
