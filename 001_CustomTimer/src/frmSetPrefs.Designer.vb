<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPrefs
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
        Me.btnSetCountdownTime = New System.Windows.Forms.Button()
        Me.lblCountdownTimeMinutes = New System.Windows.Forms.Label()
        Me.lblCountdownTime = New System.Windows.Forms.Label()
        Me.btnChooseAlarm = New System.Windows.Forms.Button()
        Me.lblAlarmFile = New System.Windows.Forms.Label()
        Me.btnTestAlarm = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblSelectedAlarm = New System.Windows.Forms.Label()
        Me.SuspendLayout
        '
        'btnSetCountdownTime
        '
        Me.btnSetCountdownTime.Location = New System.Drawing.Point(62, 14)
        Me.btnSetCountdownTime.Name = "btnSetCountdownTime"
        Me.btnSetCountdownTime.Size = New System.Drawing.Size(125, 23)
        Me.btnSetCountdownTime.TabIndex = 0
        Me.btnSetCountdownTime.Text = "Set Countdown Time"
        Me.btnSetCountdownTime.UseVisualStyleBackColor = true
        '
        'lblCountdownTimeMinutes
        '
        Me.lblCountdownTimeMinutes.AutoSize = true
        Me.lblCountdownTimeMinutes.Location = New System.Drawing.Point(12, 44)
        Me.lblCountdownTimeMinutes.Name = "lblCountdownTimeMinutes"
        Me.lblCountdownTimeMinutes.Size = New System.Drawing.Size(186, 13)
        Me.lblCountdownTimeMinutes.TabIndex = 1
        Me.lblCountdownTimeMinutes.Text = "Selected Countdown Time in Minutes:"
        '
        'lblCountdownTime
        '
        Me.lblCountdownTime.AutoSize = true
        Me.lblCountdownTime.ForeColor = System.Drawing.Color.Red
        Me.lblCountdownTime.Location = New System.Drawing.Point(194, 45)
        Me.lblCountdownTime.Name = "lblCountdownTime"
        Me.lblCountdownTime.Size = New System.Drawing.Size(25, 13)
        Me.lblCountdownTime.TabIndex = 2
        Me.lblCountdownTime.Text = "123"
        '
        'btnChooseAlarm
        '
        Me.btnChooseAlarm.Location = New System.Drawing.Point(12, 81)
        Me.btnChooseAlarm.Name = "btnChooseAlarm"
        Me.btnChooseAlarm.Size = New System.Drawing.Size(94, 23)
        Me.btnChooseAlarm.TabIndex = 3
        Me.btnChooseAlarm.Text = "Choose Alarm"
        Me.btnChooseAlarm.UseVisualStyleBackColor = true
        '
        'lblAlarmFile
        '
        Me.lblAlarmFile.AutoSize = true
        Me.lblAlarmFile.ForeColor = System.Drawing.Color.Red
        Me.lblAlarmFile.Location = New System.Drawing.Point(122, 111)
        Me.lblAlarmFile.Name = "lblAlarmFile"
        Me.lblAlarmFile.Size = New System.Drawing.Size(52, 13)
        Me.lblAlarmFile.TabIndex = 4
        Me.lblAlarmFile.Text = "Alarm File"
        '
        'btnTestAlarm
        '
        Me.btnTestAlarm.Location = New System.Drawing.Point(112, 81)
        Me.btnTestAlarm.Name = "btnTestAlarm"
        Me.btnTestAlarm.Size = New System.Drawing.Size(125, 23)
        Me.btnTestAlarm.TabIndex = 5
        Me.btnTestAlarm.Text = "Test Selected Alarm"
        Me.btnTestAlarm.UseVisualStyleBackColor = true
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(74, 155)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save and Exit"
        Me.btnSave.UseVisualStyleBackColor = true
        '
        'lblSelectedAlarm
        '
        Me.lblSelectedAlarm.AutoSize = true
        Me.lblSelectedAlarm.Location = New System.Drawing.Point(44, 111)
        Me.lblSelectedAlarm.Name = "lblSelectedAlarm"
        Me.lblSelectedAlarm.Size = New System.Drawing.Size(81, 13)
        Me.lblSelectedAlarm.TabIndex = 8
        Me.lblSelectedAlarm.Text = "Selected Alarm:"
        '
        'frmSetPrefs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 194)
        Me.ControlBox = false
        Me.Controls.Add(Me.lblSelectedAlarm)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnTestAlarm)
        Me.Controls.Add(Me.lblAlarmFile)
        Me.Controls.Add(Me.btnChooseAlarm)
        Me.Controls.Add(Me.lblCountdownTime)
        Me.Controls.Add(Me.lblCountdownTimeMinutes)
        Me.Controls.Add(Me.btnSetCountdownTime)
        Me.Name = "frmSetPrefs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CustomTimer Options"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents btnSetCountdownTime As System.Windows.Forms.Button
    Friend WithEvents lblCountdownTimeMinutes As System.Windows.Forms.Label
    Friend WithEvents lblCountdownTime As System.Windows.Forms.Label
    Friend WithEvents btnChooseAlarm As System.Windows.Forms.Button
    Friend WithEvents lblAlarmFile As System.Windows.Forms.Label
    Friend WithEvents btnTestAlarm As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblSelectedAlarm As System.Windows.Forms.Label
End Class
