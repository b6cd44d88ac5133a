<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomTimer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomTimer))
        Me.mnuCustomTimer = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSelectCountdownTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileOptionsChooseAlarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsTestAlarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSoundAlarm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileOptionsSelectTimerInterval = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSelectTimerInterval250 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSelectTimerInterval500 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSelectTimerInterval750 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptionsSelectTimerInterval1000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewFlashScreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsStartTimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTimeLeft = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.tmrCustom = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.mnuCustomTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuCustomTimer
        '
        Me.mnuCustomTimer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuTools, Me.mnuHelp})
        Me.mnuCustomTimer.Location = New System.Drawing.Point(0, 0)
        Me.mnuCustomTimer.Name = "mnuCustomTimer"
        Me.mnuCustomTimer.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.mnuCustomTimer.Size = New System.Drawing.Size(272, 28)
        Me.mnuCustomTimer.TabIndex = 0
        Me.mnuCustomTimer.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOptions, Me.mnuFileSeparator1, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(44, 24)
        Me.mnuFile.Text = "File"
        '
        'mnuFileOptions
        '
        Me.mnuFileOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOptionsSelectCountdownTime, Me.mnuFileOptionsSeparator1, Me.mnuFileOptionsChooseAlarm, Me.mnuFileOptionsTestAlarm, Me.mnuFileOptionsSoundAlarm, Me.mnuFileOptionsSeparator2, Me.mnuFileOptionsSelectTimerInterval})
        Me.mnuFileOptions.Name = "mnuFileOptions"
        Me.mnuFileOptions.Size = New System.Drawing.Size(130, 24)
        Me.mnuFileOptions.Text = "Options"
        '
        'mnuFileOptionsSelectCountdownTime
        '
        Me.mnuFileOptionsSelectCountdownTime.Name = "mnuFileOptionsSelectCountdownTime"
        Me.mnuFileOptionsSelectCountdownTime.Size = New System.Drawing.Size(259, 24)
        Me.mnuFileOptionsSelectCountdownTime.Text = "Select Countdown Time"
        '
        'mnuFileOptionsSeparator1
        '
        Me.mnuFileOptionsSeparator1.Name = "mnuFileOptionsSeparator1"
        Me.mnuFileOptionsSeparator1.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileOptionsChooseAlarm
        '
        Me.mnuFileOptionsChooseAlarm.Name = "mnuFileOptionsChooseAlarm"
        Me.mnuFileOptionsChooseAlarm.Size = New System.Drawing.Size(259, 24)
        Me.mnuFileOptionsChooseAlarm.Text = "Choose Alarm"
        '
        'mnuFileOptionsTestAlarm
        '
        Me.mnuFileOptionsTestAlarm.Name = "mnuFileOptionsTestAlarm"
        Me.mnuFileOptionsTestAlarm.Size = New System.Drawing.Size(259, 24)
        Me.mnuFileOptionsTestAlarm.Text = "Test Alarm"
        '
        'mnuFileOptionsSoundAlarm
        '
        Me.mnuFileOptionsSoundAlarm.Name = "mnuFileOptionsSoundAlarm"
        Me.mnuFileOptionsSoundAlarm.Size = New System.Drawing.Size(259, 24)
        Me.mnuFileOptionsSoundAlarm.Text = "Sound Alarm"
        '
        'mnuFileOptionsSeparator2
        '
        Me.mnuFileOptionsSeparator2.Name = "mnuFileOptionsSeparator2"
        Me.mnuFileOptionsSeparator2.Size = New System.Drawing.Size(256, 6)
        '
        'mnuFileOptionsSelectTimerInterval
        '
        Me.mnuFileOptionsSelectTimerInterval.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOptionsSelectTimerInterval250, Me.mnuFileOptionsSelectTimerInterval500, Me.mnuFileOptionsSelectTimerInterval750, Me.mnuFileOptionsSelectTimerInterval1000})
        Me.mnuFileOptionsSelectTimerInterval.Name = "mnuFileOptionsSelectTimerInterval"
        Me.mnuFileOptionsSelectTimerInterval.Size = New System.Drawing.Size(259, 24)
        Me.mnuFileOptionsSelectTimerInterval.Text = "Select Timer Interval Speed"
        '
        'mnuFileOptionsSelectTimerInterval250
        '
        Me.mnuFileOptionsSelectTimerInterval250.Name = "mnuFileOptionsSelectTimerInterval250"
        Me.mnuFileOptionsSelectTimerInterval250.Size = New System.Drawing.Size(190, 24)
        Me.mnuFileOptionsSelectTimerInterval250.Text = "250 mS"
        '
        'mnuFileOptionsSelectTimerInterval500
        '
        Me.mnuFileOptionsSelectTimerInterval500.Name = "mnuFileOptionsSelectTimerInterval500"
        Me.mnuFileOptionsSelectTimerInterval500.Size = New System.Drawing.Size(190, 24)
        Me.mnuFileOptionsSelectTimerInterval500.Text = "500 mS"
        '
        'mnuFileOptionsSelectTimerInterval750
        '
        Me.mnuFileOptionsSelectTimerInterval750.Name = "mnuFileOptionsSelectTimerInterval750"
        Me.mnuFileOptionsSelectTimerInterval750.Size = New System.Drawing.Size(190, 24)
        Me.mnuFileOptionsSelectTimerInterval750.Text = "750 mS (Default)"
        '
        'mnuFileOptionsSelectTimerInterval1000
        '
        Me.mnuFileOptionsSelectTimerInterval1000.Name = "mnuFileOptionsSelectTimerInterval1000"
        Me.mnuFileOptionsSelectTimerInterval1000.Size = New System.Drawing.Size(190, 24)
        Me.mnuFileOptionsSelectTimerInterval1000.Text = "1 Second"
        '
        'mnuFileSeparator1
        '
        Me.mnuFileSeparator1.Name = "mnuFileSeparator1"
        Me.mnuFileSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(130, 24)
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewFlashScreen})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(53, 24)
        Me.mnuView.Text = "View"
        '
        'mnuViewFlashScreen
        '
        Me.mnuViewFlashScreen.Name = "mnuViewFlashScreen"
        Me.mnuViewFlashScreen.Size = New System.Drawing.Size(159, 24)
        Me.mnuViewFlashScreen.Text = "Flash Screen"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsStartTimer})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(57, 24)
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsStartTimer
        '
        Me.mnuToolsStartTimer.Name = "mnuToolsStartTimer"
        Me.mnuToolsStartTimer.Size = New System.Drawing.Size(188, 24)
        Me.mnuToolsStartTimer.Text = "Start/Stop Timer"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(53, 24)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(215, 24)
        Me.mnuHelpAbout.Text = "About Custom Timer"
        '
        'lblTimeLeft
        '
        Me.lblTimeLeft.AutoSize = True
        Me.lblTimeLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeLeft.Location = New System.Drawing.Point(0, 31)
        Me.lblTimeLeft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimeLeft.Name = "lblTimeLeft"
        Me.lblTimeLeft.Size = New System.Drawing.Size(120, 29)
        Me.lblTimeLeft.TabIndex = 1
        Me.lblTimeLeft.Text = "Time Left:"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(128, 32)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(62, 29)
        Me.lblTime.TabIndex = 2
        Me.lblTime.Text = "OFF"
        '
        'tmrCustom
        '
        Me.tmrCustom.Interval = 750
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "default.wav"
        '
        'frmCustomTimer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(272, 69)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblTimeLeft)
        Me.Controls.Add(Me.mnuCustomTimer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuCustomTimer
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "frmCustomTimer"
        Me.Text = "HamTimer"
        Me.mnuCustomTimer.ResumeLayout(False)
        Me.mnuCustomTimer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuCustomTimer As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileOptionsSelectCountdownTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileOptionsChooseAlarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsTestAlarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSoundAlarm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileOptionsSelectTimerInterval As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewFlashScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsStartTimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTimeLeft As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tmrCustom As System.Windows.Forms.Timer
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuFileOptionsSelectTimerInterval250 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSelectTimerInterval500 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSelectTimerInterval750 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptionsSelectTimerInterval1000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem

End Class
