<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.chkStartWwvAtLaunch = New System.Windows.Forms.CheckBox()
        Me.chkSoundWwvAlarm = New System.Windows.Forms.CheckBox()
        Me.chkSoundIdAlarm = New System.Windows.Forms.CheckBox()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tabOptionsId = New System.Windows.Forms.TabPage()
        Me.grpOptionsIdInterval = New System.Windows.Forms.GroupBox()
        Me.rdoOptionsNineMin = New System.Windows.Forms.RadioButton()
        Me.rdoOptionsTenMin = New System.Windows.Forms.RadioButton()
        Me.chkStartIdAtLaunch = New System.Windows.Forms.CheckBox()
        Me.grpOptionsTimer = New System.Windows.Forms.GroupBox()
        Me.rdoOptionsStartIdTens = New System.Windows.Forms.RadioButton()
        Me.rdoOptionsStartIdNow = New System.Windows.Forms.RadioButton()
        Me.lblOptionsIdInfo = New System.Windows.Forms.Label()
        Me.tabOptionsWwv = New System.Windows.Forms.TabPage()
        Me.lblOptionsWwvInfo = New System.Windows.Forms.Label()
        Me.tabOptionsScreen = New System.Windows.Forms.TabPage()
        Me.lblOptionsScreenInfo = New System.Windows.Forms.Label()
        Me.grpOptionsScreenFlash = New System.Windows.Forms.GroupBox()
        Me.chkOptionsScreenFlashAlarmClock = New System.Windows.Forms.CheckBox()
        Me.chkOptionsScreenFlashWwv = New System.Windows.Forms.CheckBox()
        Me.chkOptionsScreenFlashId = New System.Windows.Forms.CheckBox()
        Me.tabOptionsSound = New System.Windows.Forms.TabPage()
        Me.grpOptionsAlarmClock = New System.Windows.Forms.GroupBox()
        Me.chkSoundAlarmClock = New System.Windows.Forms.CheckBox()
        Me.btnSetAlarmClockAlarm = New System.Windows.Forms.Button()
        Me.btnTestAlarmClockAlarm = New System.Windows.Forms.Button()
        Me.lblOptionsAlarmInfo = New System.Windows.Forms.Label()
        Me.grpOptionsWwvAlarm = New System.Windows.Forms.GroupBox()
        Me.btnSelectWwvAlarm = New System.Windows.Forms.Button()
        Me.btnTestWwvAlarm = New System.Windows.Forms.Button()
        Me.grpOptionsIdAlarm = New System.Windows.Forms.GroupBox()
        Me.btnSelectIdAlarm = New System.Windows.Forms.Button()
        Me.btnTestIdAlarm = New System.Windows.Forms.Button()
        Me.tabOptionsAlarmClock = New System.Windows.Forms.TabPage()
        Me.btnResetAlarm = New System.Windows.Forms.Button()
        Me.chkStartAlarmClock = New System.Windows.Forms.CheckBox()
        Me.lblAlarmClockPreview = New System.Windows.Forms.Label()
        Me.cboSelectAmPm = New System.Windows.Forms.ComboBox()
        Me.cboSelectMinutes = New System.Windows.Forms.ComboBox()
        Me.lblShowAlarmClockPreview = New System.Windows.Forms.Label()
        Me.lblSelectAmPm = New System.Windows.Forms.Label()
        Me.lblSelectMinute = New System.Windows.Forms.Label()
        Me.cboSelectHour = New System.Windows.Forms.ComboBox()
        Me.lblSelectHour = New System.Windows.Forms.Label()
        Me.lblOptionsAlarmClockInfo = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.tabOptions.SuspendLayout()
        Me.tabOptionsId.SuspendLayout()
        Me.grpOptionsIdInterval.SuspendLayout()
        Me.grpOptionsTimer.SuspendLayout()
        Me.tabOptionsWwv.SuspendLayout()
        Me.tabOptionsScreen.SuspendLayout()
        Me.grpOptionsScreenFlash.SuspendLayout()
        Me.tabOptionsSound.SuspendLayout()
        Me.grpOptionsAlarmClock.SuspendLayout()
        Me.grpOptionsWwvAlarm.SuspendLayout()
        Me.grpOptionsIdAlarm.SuspendLayout()
        Me.tabOptionsAlarmClock.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkStartWwvAtLaunch
        '
        Me.chkStartWwvAtLaunch.AutoSize = True
        Me.chkStartWwvAtLaunch.Location = New System.Drawing.Point(89, 214)
        Me.chkStartWwvAtLaunch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkStartWwvAtLaunch.Name = "chkStartWwvAtLaunch"
        Me.chkStartWwvAtLaunch.Size = New System.Drawing.Size(224, 38)
        Me.chkStartWwvAtLaunch.TabIndex = 1
        Me.chkStartWwvAtLaunch.Text = "Start theWWV Reminder Timer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when the program is " & _
    " launched"
        Me.chkStartWwvAtLaunch.UseVisualStyleBackColor = True
        '
        'chkSoundWwvAlarm
        '
        Me.chkSoundWwvAlarm.AutoSize = True
        Me.chkSoundWwvAlarm.Enabled = False
        Me.chkSoundWwvAlarm.Location = New System.Drawing.Point(72, 62)
        Me.chkSoundWwvAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSoundWwvAlarm.Name = "chkSoundWwvAlarm"
        Me.chkSoundWwvAlarm.Size = New System.Drawing.Size(153, 21)
        Me.chkSoundWwvAlarm.TabIndex = 1
        Me.chkSoundWwvAlarm.Text = "Enable WWV Alarm"
        Me.chkSoundWwvAlarm.UseVisualStyleBackColor = True
        '
        'chkSoundIdAlarm
        '
        Me.chkSoundIdAlarm.AutoSize = True
        Me.chkSoundIdAlarm.Enabled = False
        Me.chkSoundIdAlarm.Location = New System.Drawing.Point(60, 59)
        Me.chkSoundIdAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSoundIdAlarm.Name = "chkSoundIdAlarm"
        Me.chkSoundIdAlarm.Size = New System.Drawing.Size(179, 21)
        Me.chkSoundIdAlarm.TabIndex = 0
        Me.chkSoundIdAlarm.Text = "Enable Station ID Alarm"
        Me.chkSoundIdAlarm.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.tabOptionsId)
        Me.tabOptions.Controls.Add(Me.tabOptionsWwv)
        Me.tabOptions.Controls.Add(Me.tabOptionsScreen)
        Me.tabOptions.Controls.Add(Me.tabOptionsSound)
        Me.tabOptions.Controls.Add(Me.tabOptionsAlarmClock)
        Me.tabOptions.Location = New System.Drawing.Point(11, 15)
        Me.tabOptions.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(427, 396)
        Me.tabOptions.TabIndex = 5
        '
        'tabOptionsId
        '
        Me.tabOptionsId.Controls.Add(Me.grpOptionsIdInterval)
        Me.tabOptionsId.Controls.Add(Me.chkStartIdAtLaunch)
        Me.tabOptionsId.Controls.Add(Me.grpOptionsTimer)
        Me.tabOptionsId.Location = New System.Drawing.Point(4, 25)
        Me.tabOptionsId.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsId.Name = "tabOptionsId"
        Me.tabOptionsId.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsId.Size = New System.Drawing.Size(419, 367)
        Me.tabOptionsId.TabIndex = 0
        Me.tabOptionsId.Text = "ID Reminder"
        Me.tabOptionsId.UseVisualStyleBackColor = True
        '
        'grpOptionsIdInterval
        '
        Me.grpOptionsIdInterval.Controls.Add(Me.rdoOptionsNineMin)
        Me.grpOptionsIdInterval.Controls.Add(Me.rdoOptionsTenMin)
        Me.grpOptionsIdInterval.Location = New System.Drawing.Point(59, 223)
        Me.grpOptionsIdInterval.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsIdInterval.Name = "grpOptionsIdInterval"
        Me.grpOptionsIdInterval.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsIdInterval.Size = New System.Drawing.Size(299, 71)
        Me.grpOptionsIdInterval.TabIndex = 10
        Me.grpOptionsIdInterval.TabStop = False
        Me.grpOptionsIdInterval.Text = "Select the ID Timer Interval"
        '
        'rdoOptionsNineMin
        '
        Me.rdoOptionsNineMin.AutoSize = True
        Me.rdoOptionsNineMin.Location = New System.Drawing.Point(144, 28)
        Me.rdoOptionsNineMin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoOptionsNineMin.Name = "rdoOptionsNineMin"
        Me.rdoOptionsNineMin.Size = New System.Drawing.Size(111, 21)
        Me.rdoOptionsNineMin.TabIndex = 1
        Me.rdoOptionsNineMin.TabStop = True
        Me.rdoOptionsNineMin.Text = "Nine Minutes"
        Me.rdoOptionsNineMin.UseVisualStyleBackColor = True
        '
        'rdoOptionsTenMin
        '
        Me.rdoOptionsTenMin.AutoSize = True
        Me.rdoOptionsTenMin.Location = New System.Drawing.Point(23, 28)
        Me.rdoOptionsTenMin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoOptionsTenMin.Name = "rdoOptionsTenMin"
        Me.rdoOptionsTenMin.Size = New System.Drawing.Size(107, 21)
        Me.rdoOptionsTenMin.TabIndex = 0
        Me.rdoOptionsTenMin.TabStop = True
        Me.rdoOptionsTenMin.Text = "Ten Minutes"
        Me.rdoOptionsTenMin.UseVisualStyleBackColor = True
        '
        'chkStartIdAtLaunch
        '
        Me.chkStartIdAtLaunch.AutoSize = True
        Me.chkStartIdAtLaunch.Location = New System.Drawing.Point(95, 302)
        Me.chkStartIdAtLaunch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkStartIdAtLaunch.Name = "chkStartIdAtLaunch"
        Me.chkStartIdAtLaunch.Size = New System.Drawing.Size(224, 38)
        Me.chkStartIdAtLaunch.TabIndex = 9
        Me.chkStartIdAtLaunch.Text = "Start the ID Reminder Timer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when the program is " & _
    " launched"
        Me.chkStartIdAtLaunch.UseVisualStyleBackColor = True
        '
        'grpOptionsTimer
        '
        Me.grpOptionsTimer.Controls.Add(Me.rdoOptionsStartIdTens)
        Me.grpOptionsTimer.Controls.Add(Me.rdoOptionsStartIdNow)
        Me.grpOptionsTimer.Controls.Add(Me.lblOptionsIdInfo)
        Me.grpOptionsTimer.Location = New System.Drawing.Point(59, 16)
        Me.grpOptionsTimer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsTimer.Name = "grpOptionsTimer"
        Me.grpOptionsTimer.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsTimer.Size = New System.Drawing.Size(299, 196)
        Me.grpOptionsTimer.TabIndex = 6
        Me.grpOptionsTimer.TabStop = False
        Me.grpOptionsTimer.Text = "Select When the ID Timer Begins"
        '
        'rdoOptionsStartIdTens
        '
        Me.rdoOptionsStartIdTens.AutoSize = True
        Me.rdoOptionsStartIdTens.Location = New System.Drawing.Point(31, 145)
        Me.rdoOptionsStartIdTens.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoOptionsStartIdTens.Name = "rdoOptionsStartIdTens"
        Me.rdoOptionsStartIdTens.Size = New System.Drawing.Size(222, 38)
        Me.rdoOptionsStartIdTens.TabIndex = 1
        Me.rdoOptionsStartIdTens.TabStop = True
        Me.rdoOptionsStartIdTens.Text = "Next or Current Multiple of Ten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Minutes After the Hour"
        Me.rdoOptionsStartIdTens.UseVisualStyleBackColor = True
        '
        'rdoOptionsStartIdNow
        '
        Me.rdoOptionsStartIdNow.AutoSize = True
        Me.rdoOptionsStartIdNow.Location = New System.Drawing.Point(31, 117)
        Me.rdoOptionsStartIdNow.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoOptionsStartIdNow.Name = "rdoOptionsStartIdNow"
        Me.rdoOptionsStartIdNow.Size = New System.Drawing.Size(103, 21)
        Me.rdoOptionsStartIdNow.TabIndex = 0
        Me.rdoOptionsStartIdNow.TabStop = True
        Me.rdoOptionsStartIdNow.Text = "Immediately"
        Me.rdoOptionsStartIdNow.UseVisualStyleBackColor = True
        '
        'lblOptionsIdInfo
        '
        Me.lblOptionsIdInfo.AutoSize = True
        Me.lblOptionsIdInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsIdInfo.ForeColor = System.Drawing.Color.Red
        Me.lblOptionsIdInfo.Location = New System.Drawing.Point(7, 23)
        Me.lblOptionsIdInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOptionsIdInfo.Name = "lblOptionsIdInfo"
        Me.lblOptionsIdInfo.Size = New System.Drawing.Size(268, 80)
        Me.lblOptionsIdInfo.TabIndex = 10
        Me.lblOptionsIdInfo.Text = "Choose when you want the ID " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reminder Timer to begin." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note! You can" & _
    "not make a selection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if the timer is currently running."
        '
        'tabOptionsWwv
        '
        Me.tabOptionsWwv.Controls.Add(Me.lblOptionsWwvInfo)
        Me.tabOptionsWwv.Controls.Add(Me.chkStartWwvAtLaunch)
        Me.tabOptionsWwv.Location = New System.Drawing.Point(4, 25)
        Me.tabOptionsWwv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsWwv.Name = "tabOptionsWwv"
        Me.tabOptionsWwv.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsWwv.Size = New System.Drawing.Size(419, 367)
        Me.tabOptionsWwv.TabIndex = 1
        Me.tabOptionsWwv.Text = "WWV Reminder"
        Me.tabOptionsWwv.UseVisualStyleBackColor = True
        '
        'lblOptionsWwvInfo
        '
        Me.lblOptionsWwvInfo.AutoSize = True
        Me.lblOptionsWwvInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsWwvInfo.ForeColor = System.Drawing.Color.Red
        Me.lblOptionsWwvInfo.Location = New System.Drawing.Point(60, 114)
        Me.lblOptionsWwvInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOptionsWwvInfo.Name = "lblOptionsWwvInfo"
        Me.lblOptionsWwvInfo.Size = New System.Drawing.Size(280, 60)
        Me.lblOptionsWwvInfo.TabIndex = 11
        Me.lblOptionsWwvInfo.Text = "If you would like the WWV Reminder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Timer to begin when HamTimer is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "launched, che" & _
    "ck the box."
        '
        'tabOptionsScreen
        '
        Me.tabOptionsScreen.Controls.Add(Me.lblOptionsScreenInfo)
        Me.tabOptionsScreen.Controls.Add(Me.grpOptionsScreenFlash)
        Me.tabOptionsScreen.Location = New System.Drawing.Point(4, 25)
        Me.tabOptionsScreen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsScreen.Name = "tabOptionsScreen"
        Me.tabOptionsScreen.Size = New System.Drawing.Size(419, 367)
        Me.tabOptionsScreen.TabIndex = 3
        Me.tabOptionsScreen.Text = "Screen"
        Me.tabOptionsScreen.UseVisualStyleBackColor = True
        '
        'lblOptionsScreenInfo
        '
        Me.lblOptionsScreenInfo.AutoSize = True
        Me.lblOptionsScreenInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsScreenInfo.ForeColor = System.Drawing.Color.Red
        Me.lblOptionsScreenInfo.Location = New System.Drawing.Point(44, 33)
        Me.lblOptionsScreenInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOptionsScreenInfo.Name = "lblOptionsScreenInfo"
        Me.lblOptionsScreenInfo.Size = New System.Drawing.Size(312, 140)
        Me.lblOptionsScreenInfo.TabIndex = 1
        Me.lblOptionsScreenInfo.Text = resources.GetString("lblOptionsScreenInfo.Text")
        '
        'grpOptionsScreenFlash
        '
        Me.grpOptionsScreenFlash.Controls.Add(Me.chkOptionsScreenFlashAlarmClock)
        Me.grpOptionsScreenFlash.Controls.Add(Me.chkOptionsScreenFlashWwv)
        Me.grpOptionsScreenFlash.Controls.Add(Me.chkOptionsScreenFlashId)
        Me.grpOptionsScreenFlash.Location = New System.Drawing.Point(68, 198)
        Me.grpOptionsScreenFlash.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsScreenFlash.Name = "grpOptionsScreenFlash"
        Me.grpOptionsScreenFlash.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsScreenFlash.Size = New System.Drawing.Size(281, 118)
        Me.grpOptionsScreenFlash.TabIndex = 0
        Me.grpOptionsScreenFlash.TabStop = False
        Me.grpOptionsScreenFlash.Text = "Silent Screen Alarms"
        '
        'chkOptionsScreenFlashAlarmClock
        '
        Me.chkOptionsScreenFlashAlarmClock.AutoSize = True
        Me.chkOptionsScreenFlashAlarmClock.Location = New System.Drawing.Point(72, 80)
        Me.chkOptionsScreenFlashAlarmClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkOptionsScreenFlashAlarmClock.Name = "chkOptionsScreenFlashAlarmClock"
        Me.chkOptionsScreenFlashAlarmClock.Size = New System.Drawing.Size(104, 21)
        Me.chkOptionsScreenFlashAlarmClock.TabIndex = 2
        Me.chkOptionsScreenFlashAlarmClock.Text = "Alarm Clock"
        Me.chkOptionsScreenFlashAlarmClock.UseVisualStyleBackColor = True
        '
        'chkOptionsScreenFlashWwv
        '
        Me.chkOptionsScreenFlashWwv.AutoSize = True
        Me.chkOptionsScreenFlashWwv.Location = New System.Drawing.Point(72, 52)
        Me.chkOptionsScreenFlashWwv.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkOptionsScreenFlashWwv.Name = "chkOptionsScreenFlashWwv"
        Me.chkOptionsScreenFlashWwv.Size = New System.Drawing.Size(130, 21)
        Me.chkOptionsScreenFlashWwv.TabIndex = 1
        Me.chkOptionsScreenFlashWwv.Text = "WWV Reminder"
        Me.chkOptionsScreenFlashWwv.UseVisualStyleBackColor = True
        '
        'chkOptionsScreenFlashId
        '
        Me.chkOptionsScreenFlashId.AutoSize = True
        Me.chkOptionsScreenFlashId.Location = New System.Drawing.Point(72, 23)
        Me.chkOptionsScreenFlashId.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkOptionsScreenFlashId.Name = "chkOptionsScreenFlashId"
        Me.chkOptionsScreenFlashId.Size = New System.Drawing.Size(108, 21)
        Me.chkOptionsScreenFlashId.TabIndex = 0
        Me.chkOptionsScreenFlashId.Text = "ID Reminder"
        Me.chkOptionsScreenFlashId.UseVisualStyleBackColor = True
        '
        'tabOptionsSound
        '
        Me.tabOptionsSound.Controls.Add(Me.grpOptionsAlarmClock)
        Me.tabOptionsSound.Controls.Add(Me.lblOptionsAlarmInfo)
        Me.tabOptionsSound.Controls.Add(Me.grpOptionsWwvAlarm)
        Me.tabOptionsSound.Controls.Add(Me.grpOptionsIdAlarm)
        Me.tabOptionsSound.Location = New System.Drawing.Point(4, 25)
        Me.tabOptionsSound.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsSound.Name = "tabOptionsSound"
        Me.tabOptionsSound.Size = New System.Drawing.Size(419, 367)
        Me.tabOptionsSound.TabIndex = 2
        Me.tabOptionsSound.Text = "Sound"
        Me.tabOptionsSound.UseVisualStyleBackColor = True
        '
        'grpOptionsAlarmClock
        '
        Me.grpOptionsAlarmClock.Controls.Add(Me.chkSoundAlarmClock)
        Me.grpOptionsAlarmClock.Controls.Add(Me.btnSetAlarmClockAlarm)
        Me.grpOptionsAlarmClock.Controls.Add(Me.btnTestAlarmClockAlarm)
        Me.grpOptionsAlarmClock.Location = New System.Drawing.Point(56, 260)
        Me.grpOptionsAlarmClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsAlarmClock.Name = "grpOptionsAlarmClock"
        Me.grpOptionsAlarmClock.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsAlarmClock.Size = New System.Drawing.Size(305, 92)
        Me.grpOptionsAlarmClock.TabIndex = 12
        Me.grpOptionsAlarmClock.TabStop = False
        Me.grpOptionsAlarmClock.Text = "Alarm Clock Settings"
        '
        'chkSoundAlarmClock
        '
        Me.chkSoundAlarmClock.AutoSize = True
        Me.chkSoundAlarmClock.Enabled = False
        Me.chkSoundAlarmClock.Location = New System.Drawing.Point(72, 62)
        Me.chkSoundAlarmClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSoundAlarmClock.Name = "chkSoundAlarmClock"
        Me.chkSoundAlarmClock.Size = New System.Drawing.Size(197, 21)
        Me.chkSoundAlarmClock.TabIndex = 1
        Me.chkSoundAlarmClock.Text = "Enable Alarm Clock Sound"
        Me.chkSoundAlarmClock.UseVisualStyleBackColor = True
        '
        'btnSetAlarmClockAlarm
        '
        Me.btnSetAlarmClockAlarm.Location = New System.Drawing.Point(9, 23)
        Me.btnSetAlarmClockAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSetAlarmClockAlarm.Name = "btnSetAlarmClockAlarm"
        Me.btnSetAlarmClockAlarm.Size = New System.Drawing.Size(148, 28)
        Me.btnSetAlarmClockAlarm.TabIndex = 4
        Me.btnSetAlarmClockAlarm.Text = "Alarm Clock Alarm"
        Me.btnSetAlarmClockAlarm.UseVisualStyleBackColor = True
        '
        'btnTestAlarmClockAlarm
        '
        Me.btnTestAlarmClockAlarm.Location = New System.Drawing.Point(165, 23)
        Me.btnTestAlarmClockAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnTestAlarmClockAlarm.Name = "btnTestAlarmClockAlarm"
        Me.btnTestAlarmClockAlarm.Size = New System.Drawing.Size(129, 28)
        Me.btnTestAlarmClockAlarm.TabIndex = 5
        Me.btnTestAlarmClockAlarm.Text = "Test Alarm Clock"
        Me.btnTestAlarmClockAlarm.UseVisualStyleBackColor = True
        '
        'lblOptionsAlarmInfo
        '
        Me.lblOptionsAlarmInfo.AutoSize = True
        Me.lblOptionsAlarmInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsAlarmInfo.ForeColor = System.Drawing.Color.Red
        Me.lblOptionsAlarmInfo.Location = New System.Drawing.Point(59, 6)
        Me.lblOptionsAlarmInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOptionsAlarmInfo.Name = "lblOptionsAlarmInfo"
        Me.lblOptionsAlarmInfo.Size = New System.Drawing.Size(288, 60)
        Me.lblOptionsAlarmInfo.TabIndex = 11
        Me.lblOptionsAlarmInfo.Text = "Choose the sounds you want for your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alarms. Use the Test button to play it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check the box" & _
    " to enable the alarm."
        '
        'grpOptionsWwvAlarm
        '
        Me.grpOptionsWwvAlarm.Controls.Add(Me.chkSoundWwvAlarm)
        Me.grpOptionsWwvAlarm.Controls.Add(Me.btnSelectWwvAlarm)
        Me.grpOptionsWwvAlarm.Controls.Add(Me.btnTestWwvAlarm)
        Me.grpOptionsWwvAlarm.Location = New System.Drawing.Point(56, 165)
        Me.grpOptionsWwvAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsWwvAlarm.Name = "grpOptionsWwvAlarm"
        Me.grpOptionsWwvAlarm.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsWwvAlarm.Size = New System.Drawing.Size(305, 92)
        Me.grpOptionsWwvAlarm.TabIndex = 7
        Me.grpOptionsWwvAlarm.TabStop = False
        Me.grpOptionsWwvAlarm.Text = "WWV Alarm Settings"
        '
        'btnSelectWwvAlarm
        '
        Me.btnSelectWwvAlarm.Location = New System.Drawing.Point(9, 23)
        Me.btnSelectWwvAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSelectWwvAlarm.Name = "btnSelectWwvAlarm"
        Me.btnSelectWwvAlarm.Size = New System.Drawing.Size(148, 28)
        Me.btnSelectWwvAlarm.TabIndex = 4
        Me.btnSelectWwvAlarm.Text = "Select WWV Alarm"
        Me.btnSelectWwvAlarm.UseVisualStyleBackColor = True
        '
        'btnTestWwvAlarm
        '
        Me.btnTestWwvAlarm.Location = New System.Drawing.Point(165, 23)
        Me.btnTestWwvAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnTestWwvAlarm.Name = "btnTestWwvAlarm"
        Me.btnTestWwvAlarm.Size = New System.Drawing.Size(129, 28)
        Me.btnTestWwvAlarm.TabIndex = 5
        Me.btnTestWwvAlarm.Text = "Test WWV Alarm"
        Me.btnTestWwvAlarm.UseVisualStyleBackColor = True
        '
        'grpOptionsIdAlarm
        '
        Me.grpOptionsIdAlarm.Controls.Add(Me.btnSelectIdAlarm)
        Me.grpOptionsIdAlarm.Controls.Add(Me.btnTestIdAlarm)
        Me.grpOptionsIdAlarm.Controls.Add(Me.chkSoundIdAlarm)
        Me.grpOptionsIdAlarm.Location = New System.Drawing.Point(56, 70)
        Me.grpOptionsIdAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsIdAlarm.Name = "grpOptionsIdAlarm"
        Me.grpOptionsIdAlarm.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grpOptionsIdAlarm.Size = New System.Drawing.Size(305, 92)
        Me.grpOptionsIdAlarm.TabIndex = 6
        Me.grpOptionsIdAlarm.TabStop = False
        Me.grpOptionsIdAlarm.Text = "ID Alarm Settings"
        '
        'btnSelectIdAlarm
        '
        Me.btnSelectIdAlarm.Location = New System.Drawing.Point(9, 23)
        Me.btnSelectIdAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSelectIdAlarm.Name = "btnSelectIdAlarm"
        Me.btnSelectIdAlarm.Size = New System.Drawing.Size(148, 28)
        Me.btnSelectIdAlarm.TabIndex = 2
        Me.btnSelectIdAlarm.Text = "Select ID Alarm"
        Me.btnSelectIdAlarm.UseVisualStyleBackColor = True
        '
        'btnTestIdAlarm
        '
        Me.btnTestIdAlarm.Location = New System.Drawing.Point(165, 23)
        Me.btnTestIdAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnTestIdAlarm.Name = "btnTestIdAlarm"
        Me.btnTestIdAlarm.Size = New System.Drawing.Size(129, 28)
        Me.btnTestIdAlarm.TabIndex = 3
        Me.btnTestIdAlarm.Text = "Test ID Alarm"
        Me.btnTestIdAlarm.UseVisualStyleBackColor = True
        '
        'tabOptionsAlarmClock
        '
        Me.tabOptionsAlarmClock.Controls.Add(Me.btnResetAlarm)
        Me.tabOptionsAlarmClock.Controls.Add(Me.chkStartAlarmClock)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblAlarmClockPreview)
        Me.tabOptionsAlarmClock.Controls.Add(Me.cboSelectAmPm)
        Me.tabOptionsAlarmClock.Controls.Add(Me.cboSelectMinutes)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblShowAlarmClockPreview)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblSelectAmPm)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblSelectMinute)
        Me.tabOptionsAlarmClock.Controls.Add(Me.cboSelectHour)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblSelectHour)
        Me.tabOptionsAlarmClock.Controls.Add(Me.lblOptionsAlarmClockInfo)
        Me.tabOptionsAlarmClock.Location = New System.Drawing.Point(4, 25)
        Me.tabOptionsAlarmClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabOptionsAlarmClock.Name = "tabOptionsAlarmClock"
        Me.tabOptionsAlarmClock.Size = New System.Drawing.Size(419, 367)
        Me.tabOptionsAlarmClock.TabIndex = 5
        Me.tabOptionsAlarmClock.Text = "Alarm Clock"
        Me.tabOptionsAlarmClock.UseVisualStyleBackColor = True
        '
        'btnResetAlarm
        '
        Me.btnResetAlarm.Location = New System.Drawing.Point(33, 290)
        Me.btnResetAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnResetAlarm.Name = "btnResetAlarm"
        Me.btnResetAlarm.Size = New System.Drawing.Size(100, 28)
        Me.btnResetAlarm.TabIndex = 4
        Me.btnResetAlarm.Text = "Reset"
        Me.btnResetAlarm.UseVisualStyleBackColor = True
        '
        'chkStartAlarmClock
        '
        Me.chkStartAlarmClock.AutoSize = True
        Me.chkStartAlarmClock.Location = New System.Drawing.Point(61, 331)
        Me.chkStartAlarmClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkStartAlarmClock.Name = "chkStartAlarmClock"
        Me.chkStartAlarmClock.Size = New System.Drawing.Size(288, 21)
        Me.chkStartAlarmClock.TabIndex = 3
        Me.chkStartAlarmClock.Text = "Start Alarm Clock Timer on Save and Exit"
        Me.chkStartAlarmClock.UseVisualStyleBackColor = True
        '
        'lblAlarmClockPreview
        '
        Me.lblAlarmClockPreview.AutoSize = True
        Me.lblAlarmClockPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmClockPreview.Location = New System.Drawing.Point(71, 187)
        Me.lblAlarmClockPreview.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmClockPreview.Name = "lblAlarmClockPreview"
        Me.lblAlarmClockPreview.Size = New System.Drawing.Size(173, 20)
        Me.lblAlarmClockPreview.TabIndex = 19
        Me.lblAlarmClockPreview.Text = "Alarm Clock Set to:"
        '
        'cboSelectAmPm
        '
        Me.cboSelectAmPm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboSelectAmPm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectAmPm.DropDownWidth = 40
        Me.cboSelectAmPm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSelectAmPm.FormattingEnabled = True
        Me.cboSelectAmPm.Items.AddRange(New Object() {"AM", "PM"})
        Me.cboSelectAmPm.Location = New System.Drawing.Point(271, 293)
        Me.cboSelectAmPm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSelectAmPm.MaxLength = 2
        Me.cboSelectAmPm.Name = "cboSelectAmPm"
        Me.cboSelectAmPm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSelectAmPm.Size = New System.Drawing.Size(63, 24)
        Me.cboSelectAmPm.TabIndex = 2
        '
        'cboSelectMinutes
        '
        Me.cboSelectMinutes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboSelectMinutes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectMinutes.DropDownWidth = 40
        Me.cboSelectMinutes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSelectMinutes.FormatString = "N0"
        Me.cboSelectMinutes.FormattingEnabled = True
        Me.cboSelectMinutes.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", _
            "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", _
            "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", _
            "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", _
            "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", _
            "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cboSelectMinutes.Location = New System.Drawing.Point(271, 258)
        Me.cboSelectMinutes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSelectMinutes.MaxLength = 2
        Me.cboSelectMinutes.Name = "cboSelectMinutes"
        Me.cboSelectMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSelectMinutes.Size = New System.Drawing.Size(63, 24)
        Me.cboSelectMinutes.TabIndex = 1
        '
        'lblShowAlarmClockPreview
        '
        Me.lblShowAlarmClockPreview.AutoSize = True
        Me.lblShowAlarmClockPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowAlarmClockPreview.Location = New System.Drawing.Point(264, 187)
        Me.lblShowAlarmClockPreview.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblShowAlarmClockPreview.Name = "lblShowAlarmClockPreview"
        Me.lblShowAlarmClockPreview.Size = New System.Drawing.Size(72, 20)
        Me.lblShowAlarmClockPreview.TabIndex = 16
        Me.lblShowAlarmClockPreview.Text = "Not Set"
        '
        'lblSelectAmPm
        '
        Me.lblSelectAmPm.AutoSize = True
        Me.lblSelectAmPm.Location = New System.Drawing.Point(152, 298)
        Me.lblSelectAmPm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectAmPm.Name = "lblSelectAmPm"
        Me.lblSelectAmPm.Size = New System.Drawing.Size(103, 17)
        Me.lblSelectAmPm.TabIndex = 15
        Me.lblSelectAmPm.Text = "Select AM/PM: "
        '
        'lblSelectMinute
        '
        Me.lblSelectMinute.AutoSize = True
        Me.lblSelectMinute.Location = New System.Drawing.Point(60, 263)
        Me.lblSelectMinute.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectMinute.Name = "lblSelectMinute"
        Me.lblSelectMinute.Size = New System.Drawing.Size(201, 17)
        Me.lblSelectMinute.TabIndex = 14
        Me.lblSelectMinute.Text = "Select Minutes After the Hour: "
        '
        'cboSelectHour
        '
        Me.cboSelectHour.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboSelectHour.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectHour.DropDownWidth = 40
        Me.cboSelectHour.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSelectHour.FormatString = "N0"
        Me.cboSelectHour.FormattingEnabled = True
        Me.cboSelectHour.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", _
            "11", "12"})
        Me.cboSelectHour.Location = New System.Drawing.Point(271, 224)
        Me.cboSelectHour.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSelectHour.MaxLength = 2
        Me.cboSelectHour.Name = "cboSelectHour"
        Me.cboSelectHour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSelectHour.Size = New System.Drawing.Size(63, 24)
        Me.cboSelectHour.TabIndex = 0
        '
        'lblSelectHour
        '
        Me.lblSelectHour.AutoSize = True
        Me.lblSelectHour.Location = New System.Drawing.Point(147, 229)
        Me.lblSelectHour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectHour.Name = "lblSelectHour"
        Me.lblSelectHour.Size = New System.Drawing.Size(114, 17)
        Me.lblSelectHour.TabIndex = 13
        Me.lblSelectHour.Text = "Select the Hour: "
        '
        'lblOptionsAlarmClockInfo
        '
        Me.lblOptionsAlarmClockInfo.AutoSize = True
        Me.lblOptionsAlarmClockInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsAlarmClockInfo.ForeColor = System.Drawing.Color.Red
        Me.lblOptionsAlarmClockInfo.Location = New System.Drawing.Point(7, 10)
        Me.lblOptionsAlarmClockInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOptionsAlarmClockInfo.Name = "lblOptionsAlarmClockInfo"
        Me.lblOptionsAlarmClockInfo.Size = New System.Drawing.Size(384, 160)
        Me.lblOptionsAlarmClockInfo.TabIndex = 12
        Me.lblOptionsAlarmClockInfo.Text = resources.GetString("lblOptionsAlarmClockInfo.Text")
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(165, 418)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 28)
        Me.btnSave.TabIndex = 8
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "Save and Exit"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Filter = "Sound Files|*.wav"
        Me.dlgOpenFile.InitialDirectory = "My.Application.Info.DirectoryPath"
        Me.dlgOpenFile.Title = "Select a sound for your alarm..."
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(448, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tabOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.Text = "Setup HamTimer Options"
        Me.TopMost = True
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptionsId.ResumeLayout(False)
        Me.tabOptionsId.PerformLayout()
        Me.grpOptionsIdInterval.ResumeLayout(False)
        Me.grpOptionsIdInterval.PerformLayout()
        Me.grpOptionsTimer.ResumeLayout(False)
        Me.grpOptionsTimer.PerformLayout()
        Me.tabOptionsWwv.ResumeLayout(False)
        Me.tabOptionsWwv.PerformLayout()
        Me.tabOptionsScreen.ResumeLayout(False)
        Me.tabOptionsScreen.PerformLayout()
        Me.grpOptionsScreenFlash.ResumeLayout(False)
        Me.grpOptionsScreenFlash.PerformLayout()
        Me.tabOptionsSound.ResumeLayout(False)
        Me.tabOptionsSound.PerformLayout()
        Me.grpOptionsAlarmClock.ResumeLayout(False)
        Me.grpOptionsAlarmClock.PerformLayout()
        Me.grpOptionsWwvAlarm.ResumeLayout(False)
        Me.grpOptionsWwvAlarm.PerformLayout()
        Me.grpOptionsIdAlarm.ResumeLayout(False)
        Me.grpOptionsIdAlarm.PerformLayout()
        Me.tabOptionsAlarmClock.ResumeLayout(False)
        Me.tabOptionsAlarmClock.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkStartWwvAtLaunch As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundWwvAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundIdAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabOptionsId As System.Windows.Forms.TabPage
    Friend WithEvents chkStartIdAtLaunch As System.Windows.Forms.CheckBox
    Friend WithEvents tabOptionsWwv As System.Windows.Forms.TabPage
    Friend WithEvents tabOptionsScreen As System.Windows.Forms.TabPage
    Friend WithEvents tabOptionsSound As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grpOptionsScreenFlash As System.Windows.Forms.GroupBox
    Friend WithEvents chkOptionsScreenFlashWwv As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptionsScreenFlashId As System.Windows.Forms.CheckBox
    Friend WithEvents grpOptionsTimer As System.Windows.Forms.GroupBox
    Friend WithEvents rdoOptionsStartIdTens As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOptionsStartIdNow As System.Windows.Forms.RadioButton
    Friend WithEvents lblOptionsIdInfo As System.Windows.Forms.Label
    Friend WithEvents lblOptionsScreenInfo As System.Windows.Forms.Label
    Friend WithEvents lblOptionsWwvInfo As System.Windows.Forms.Label
    Friend WithEvents btnTestIdAlarm As System.Windows.Forms.Button
    Friend WithEvents btnSelectIdAlarm As System.Windows.Forms.Button
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblOptionsAlarmInfo As System.Windows.Forms.Label
    Friend WithEvents grpOptionsWwvAlarm As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelectWwvAlarm As System.Windows.Forms.Button
    Friend WithEvents btnTestWwvAlarm As System.Windows.Forms.Button
    Friend WithEvents grpOptionsIdAlarm As System.Windows.Forms.GroupBox
    Friend WithEvents tabOptionsAlarmClock As System.Windows.Forms.TabPage
    Friend WithEvents chkOptionsScreenFlashAlarmClock As System.Windows.Forms.CheckBox
    Friend WithEvents grpOptionsAlarmClock As System.Windows.Forms.GroupBox
    Friend WithEvents chkSoundAlarmClock As System.Windows.Forms.CheckBox
    Friend WithEvents btnSetAlarmClockAlarm As System.Windows.Forms.Button
    Friend WithEvents btnTestAlarmClockAlarm As System.Windows.Forms.Button
    Friend WithEvents cboSelectHour As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectHour As System.Windows.Forms.Label
    Friend WithEvents lblOptionsAlarmClockInfo As System.Windows.Forms.Label
    Friend WithEvents lblAlarmClockPreview As System.Windows.Forms.Label
    Friend WithEvents cboSelectAmPm As System.Windows.Forms.ComboBox
    Friend WithEvents cboSelectMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowAlarmClockPreview As System.Windows.Forms.Label
    Friend WithEvents lblSelectAmPm As System.Windows.Forms.Label
    Friend WithEvents lblSelectMinute As System.Windows.Forms.Label
    Friend WithEvents chkStartAlarmClock As System.Windows.Forms.CheckBox
    Friend WithEvents btnResetAlarm As System.Windows.Forms.Button
    Friend WithEvents grpOptionsIdInterval As System.Windows.Forms.GroupBox
    Friend WithEvents rdoOptionsNineMin As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOptionsTenMin As System.Windows.Forms.RadioButton

End Class
