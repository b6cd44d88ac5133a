<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMenu = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufilePreferencesSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesUtcLabelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesUtcTimeColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesUtcTimeBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufilePreferencesSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesResetUtcDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnufilePreferencesSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesLocalLabelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesLocalTimeColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesLocalTimeBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesResetLocalDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilePreferencesSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilePreferencesLocalLabelBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFilePreferencesResetTimeLabelBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuViewUtcMini = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewUtcTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewUtcTimeDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewUtcLocalTimes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuViewToggleTimeZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsStartId = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsStartWwv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuToolsStartAlarmClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuToolsConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsConvertDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowManualWindowSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuWindowOpenCustomTimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelpOpenWebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLocalDate = New System.Windows.Forms.Label()
        Me.lblUtcDate = New System.Windows.Forms.Label()
        Me.txtLocalDate = New System.Windows.Forms.TextBox()
        Me.txtUtcDate = New System.Windows.Forms.TextBox()
        Me.lblLocalTime = New System.Windows.Forms.Label()
        Me.lblUtcTime = New System.Windows.Forms.Label()
        Me.txtLocalTime = New System.Windows.Forms.TextBox()
        Me.txtUtcTime = New System.Windows.Forms.TextBox()
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.lblUtcLocalTime = New System.Windows.Forms.Label()
        Me.txtUtcLocalTime = New System.Windows.Forms.TextBox()
        Me.lbl24HrLocalTime = New System.Windows.Forms.Label()
        Me.txt24LocalTime = New System.Windows.Forms.TextBox()
        Me.stalblUtcOffset = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stalblShowUtcOffset = New System.Windows.Forms.ToolStripStatusLabel()
        Me.staTimeZone = New System.Windows.Forms.StatusStrip()
        Me.stalblIdTimerStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stalblShowIdTimerStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stalblWwvStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stalblShowWwvStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrId = New System.Windows.Forms.Timer(Me.components)
        Me.txtMonitor = New System.Windows.Forms.TextBox()
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.tmrIdTens = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWwv = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAlarmClock = New System.Windows.Forms.Timer(Me.components)
        Me.colordlgColor = New System.Windows.Forms.ColorDialog()
        Me.btnStartId = New System.Windows.Forms.Button()
        Me.btnStartWwv = New System.Windows.Forms.Button()
        Me.hlpHelp = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuMenu.SuspendLayout()
        Me.staTimeZone.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMenu
        '
        Me.mnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuTools, Me.mnuWindow, Me.mnuHelp})
        Me.mnuMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.mnuMenu.Size = New System.Drawing.Size(433, 28)
        Me.mnuMenu.TabIndex = 0
        Me.mnuMenu.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileOptions, Me.mnuFilePreferences, Me.ToolStripSeparator3, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(44, 24)
        Me.mnuFile.Text = "File"
        '
        'mnuFileOptions
        '
        Me.mnuFileOptions.Name = "mnuFileOptions"
        Me.mnuFileOptions.Size = New System.Drawing.Size(154, 24)
        Me.mnuFileOptions.Text = "Options"
        '
        'mnuFilePreferences
        '
        Me.mnuFilePreferences.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufilePreferencesSeparator2, Me.mnuFilePreferencesUtcLabelColor, Me.mnuFilePreferencesUtcTimeColor, Me.mnuFilePreferencesUtcTimeBackground, Me.mnufilePreferencesSeparator1, Me.mnuFilePreferencesResetUtcDefaults, Me.mnuFilePreferencesSeparator4, Me.mnufilePreferencesSeparator3, Me.mnuFilePreferencesLocalLabelColor, Me.mnuFilePreferencesLocalTimeColor, Me.mnuFilePreferencesLocalTimeBackground, Me.mnuFilePreferencesSeparator5, Me.mnuFilePreferencesResetLocalDefaults, Me.mnuFilePreferencesSeparator6, Me.mnuFilePreferencesSeparator7, Me.mnuFilePreferencesLocalLabelBackColor, Me.MnuFilePreferencesResetTimeLabelBackground})
        Me.mnuFilePreferences.Name = "mnuFilePreferences"
        Me.mnuFilePreferences.Size = New System.Drawing.Size(154, 24)
        Me.mnuFilePreferences.Text = "Preferences"
        '
        'mnufilePreferencesSeparator2
        '
        Me.mnufilePreferencesSeparator2.Name = "mnufilePreferencesSeparator2"
        Me.mnufilePreferencesSeparator2.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesUtcLabelColor
        '
        Me.mnuFilePreferencesUtcLabelColor.Name = "mnuFilePreferencesUtcLabelColor"
        Me.mnuFilePreferencesUtcLabelColor.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesUtcLabelColor.Text = "UTC Label Color"
        '
        'mnuFilePreferencesUtcTimeColor
        '
        Me.mnuFilePreferencesUtcTimeColor.Name = "mnuFilePreferencesUtcTimeColor"
        Me.mnuFilePreferencesUtcTimeColor.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesUtcTimeColor.Text = "UTC Time Color"
        '
        'mnuFilePreferencesUtcTimeBackground
        '
        Me.mnuFilePreferencesUtcTimeBackground.Name = "mnuFilePreferencesUtcTimeBackground"
        Me.mnuFilePreferencesUtcTimeBackground.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesUtcTimeBackground.Text = "UTC Time Background"
        '
        'mnufilePreferencesSeparator1
        '
        Me.mnufilePreferencesSeparator1.Name = "mnufilePreferencesSeparator1"
        Me.mnufilePreferencesSeparator1.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesResetUtcDefaults
        '
        Me.mnuFilePreferencesResetUtcDefaults.Name = "mnuFilePreferencesResetUtcDefaults"
        Me.mnuFilePreferencesResetUtcDefaults.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesResetUtcDefaults.Text = "Reset UTC Colors To Defaults"
        '
        'mnuFilePreferencesSeparator4
        '
        Me.mnuFilePreferencesSeparator4.Name = "mnuFilePreferencesSeparator4"
        Me.mnuFilePreferencesSeparator4.Size = New System.Drawing.Size(378, 6)
        '
        'mnufilePreferencesSeparator3
        '
        Me.mnufilePreferencesSeparator3.Name = "mnufilePreferencesSeparator3"
        Me.mnufilePreferencesSeparator3.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesLocalLabelColor
        '
        Me.mnuFilePreferencesLocalLabelColor.Name = "mnuFilePreferencesLocalLabelColor"
        Me.mnuFilePreferencesLocalLabelColor.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesLocalLabelColor.Text = "Local Label Color"
        '
        'mnuFilePreferencesLocalTimeColor
        '
        Me.mnuFilePreferencesLocalTimeColor.Name = "mnuFilePreferencesLocalTimeColor"
        Me.mnuFilePreferencesLocalTimeColor.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesLocalTimeColor.Text = "Local Time Color"
        '
        'mnuFilePreferencesLocalTimeBackground
        '
        Me.mnuFilePreferencesLocalTimeBackground.Name = "mnuFilePreferencesLocalTimeBackground"
        Me.mnuFilePreferencesLocalTimeBackground.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesLocalTimeBackground.Text = "Local Time Background"
        '
        'mnuFilePreferencesSeparator5
        '
        Me.mnuFilePreferencesSeparator5.Name = "mnuFilePreferencesSeparator5"
        Me.mnuFilePreferencesSeparator5.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesResetLocalDefaults
        '
        Me.mnuFilePreferencesResetLocalDefaults.Name = "mnuFilePreferencesResetLocalDefaults"
        Me.mnuFilePreferencesResetLocalDefaults.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesResetLocalDefaults.Text = "Reset Local Colors To Defaults"
        '
        'mnuFilePreferencesSeparator6
        '
        Me.mnuFilePreferencesSeparator6.Name = "mnuFilePreferencesSeparator6"
        Me.mnuFilePreferencesSeparator6.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesSeparator7
        '
        Me.mnuFilePreferencesSeparator7.Name = "mnuFilePreferencesSeparator7"
        Me.mnuFilePreferencesSeparator7.Size = New System.Drawing.Size(378, 6)
        '
        'mnuFilePreferencesLocalLabelBackColor
        '
        Me.mnuFilePreferencesLocalLabelBackColor.Name = "mnuFilePreferencesLocalLabelBackColor"
        Me.mnuFilePreferencesLocalLabelBackColor.Size = New System.Drawing.Size(381, 24)
        Me.mnuFilePreferencesLocalLabelBackColor.Text = "Local Time Label Background for Alarm Clock"
        '
        'MnuFilePreferencesResetTimeLabelBackground
        '
        Me.MnuFilePreferencesResetTimeLabelBackground.Name = "MnuFilePreferencesResetTimeLabelBackground"
        Me.MnuFilePreferencesResetTimeLabelBackground.Size = New System.Drawing.Size(381, 24)
        Me.MnuFilePreferencesResetTimeLabelBackground.Text = "Reset Time Label Background for Alarm Clock"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(154, 24)
        Me.mnuFileExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewDefault, Me.ToolStripSeparator1, Me.mnuViewUtcMini, Me.mnuViewUtcTime, Me.mnuViewUtcTimeDate, Me.mnuViewUtcLocalTimes, Me.mnuViewSeparator2, Me.mnuViewToggleTimeZone})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(53, 24)
        Me.mnuView.Text = "View"
        '
        'mnuViewDefault
        '
        Me.mnuViewDefault.Name = "mnuViewDefault"
        Me.mnuViewDefault.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewDefault.Text = "Default Full View"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(237, 6)
        '
        'mnuViewUtcMini
        '
        Me.mnuViewUtcMini.Name = "mnuViewUtcMini"
        Me.mnuViewUtcMini.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewUtcMini.Text = "UTC Mini View"
        '
        'mnuViewUtcTime
        '
        Me.mnuViewUtcTime.Name = "mnuViewUtcTime"
        Me.mnuViewUtcTime.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewUtcTime.Text = "UTC 24 and 12 Hour"
        '
        'mnuViewUtcTimeDate
        '
        Me.mnuViewUtcTimeDate.Name = "mnuViewUtcTimeDate"
        Me.mnuViewUtcTimeDate.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewUtcTimeDate.Text = "UTC Time and Date"
        '
        'mnuViewUtcLocalTimes
        '
        Me.mnuViewUtcLocalTimes.Name = "mnuViewUtcLocalTimes"
        Me.mnuViewUtcLocalTimes.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewUtcLocalTimes.Text = "UTC and Local Times"
        '
        'mnuViewSeparator2
        '
        Me.mnuViewSeparator2.Name = "mnuViewSeparator2"
        Me.mnuViewSeparator2.Size = New System.Drawing.Size(237, 6)
        '
        'mnuViewToggleTimeZone
        '
        Me.mnuViewToggleTimeZone.Name = "mnuViewToggleTimeZone"
        Me.mnuViewToggleTimeZone.Size = New System.Drawing.Size(240, 24)
        Me.mnuViewToggleTimeZone.Text = "Toggle Show Time Zone"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsStartId, Me.mnuToolsStartWwv, Me.mnuToolsSeparator1, Me.mnuToolsStartAlarmClock, Me.ToolStripSeparator2, Me.mnuToolsConvert})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(57, 24)
        Me.mnuTools.Text = "Tools"
        '
        'mnuToolsStartId
        '
        Me.mnuToolsStartId.Name = "mnuToolsStartId"
        Me.mnuToolsStartId.Size = New System.Drawing.Size(269, 24)
        Me.mnuToolsStartId.Text = "Start/Stop ID Reminder"
        '
        'mnuToolsStartWwv
        '
        Me.mnuToolsStartWwv.Name = "mnuToolsStartWwv"
        Me.mnuToolsStartWwv.Size = New System.Drawing.Size(269, 24)
        Me.mnuToolsStartWwv.Text = "Start/Stop WWV Reminder"
        '
        'mnuToolsSeparator1
        '
        Me.mnuToolsSeparator1.Name = "mnuToolsSeparator1"
        Me.mnuToolsSeparator1.Size = New System.Drawing.Size(266, 6)
        '
        'mnuToolsStartAlarmClock
        '
        Me.mnuToolsStartAlarmClock.Name = "mnuToolsStartAlarmClock"
        Me.mnuToolsStartAlarmClock.Size = New System.Drawing.Size(269, 24)
        Me.mnuToolsStartAlarmClock.Text = "Start/Stop Local Alarm Clock"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(266, 6)
        '
        'mnuToolsConvert
        '
        Me.mnuToolsConvert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsConvertDebug})
        Me.mnuToolsConvert.Name = "mnuToolsConvert"
        Me.mnuToolsConvert.Size = New System.Drawing.Size(269, 24)
        Me.mnuToolsConvert.Text = "Convert UTC to Local"
        '
        'mnuToolsConvertDebug
        '
        Me.mnuToolsConvertDebug.Name = "mnuToolsConvertDebug"
        Me.mnuToolsConvertDebug.Size = New System.Drawing.Size(123, 24)
        Me.mnuToolsConvertDebug.Text = "Debug"
        '
        'mnuWindow
        '
        Me.mnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowManualWindowSize, Me.ToolStripSeparator4, Me.mnuWindowOpenCustomTimer})
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(76, 24)
        Me.mnuWindow.Text = "Window"
        '
        'mnuWindowManualWindowSize
        '
        Me.mnuWindowManualWindowSize.Name = "mnuWindowManualWindowSize"
        Me.mnuWindowManualWindowSize.Size = New System.Drawing.Size(217, 24)
        Me.mnuWindowManualWindowSize.Text = "Manual Window Size"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(214, 6)
        '
        'mnuWindowOpenCustomTimer
        '
        Me.mnuWindowOpenCustomTimer.Name = "mnuWindowOpenCustomTimer"
        Me.mnuWindowOpenCustomTimer.Size = New System.Drawing.Size(217, 24)
        Me.mnuWindowOpenCustomTimer.Text = "Open Custom Timer"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpHelp, Me.mnuHelpSeparator1, Me.mnuHelpOpenWebPage, Me.ToolStripSeparator5, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(53, 24)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpHelp
        '
        Me.mnuHelpHelp.Name = "mnuHelpHelp"
        Me.mnuHelpHelp.Size = New System.Drawing.Size(193, 24)
        Me.mnuHelpHelp.Text = "HamTimer Help"
        '
        'mnuHelpSeparator1
        '
        Me.mnuHelpSeparator1.Name = "mnuHelpSeparator1"
        Me.mnuHelpSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'mnuHelpOpenWebPage
        '
        Me.mnuHelpOpenWebPage.Name = "mnuHelpOpenWebPage"
        Me.mnuHelpOpenWebPage.Size = New System.Drawing.Size(193, 24)
        Me.mnuHelpOpenWebPage.Text = "Open Web Page"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(190, 6)
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(193, 24)
        Me.mnuHelpAbout.Text = "About HamTimer"
        '
        'lblLocalDate
        '
        Me.lblLocalDate.AutoSize = True
        Me.lblLocalDate.Location = New System.Drawing.Point(1, 137)
        Me.lblLocalDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocalDate.Name = "lblLocalDate"
        Me.lblLocalDate.Size = New System.Drawing.Size(76, 17)
        Me.lblLocalDate.TabIndex = 1
        Me.lblLocalDate.Text = "Local Date"
        '
        'lblUtcDate
        '
        Me.lblUtcDate.AutoSize = True
        Me.lblUtcDate.Location = New System.Drawing.Point(1, 74)
        Me.lblUtcDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUtcDate.Name = "lblUtcDate"
        Me.lblUtcDate.Size = New System.Drawing.Size(70, 17)
        Me.lblUtcDate.TabIndex = 2
        Me.lblUtcDate.Text = "UTC Date"
        '
        'txtLocalDate
        '
        Me.txtLocalDate.BackColor = System.Drawing.Color.Black
        Me.txtLocalDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalDate.ForeColor = System.Drawing.Color.Yellow
        Me.txtLocalDate.Location = New System.Drawing.Point(81, 132)
        Me.txtLocalDate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLocalDate.Name = "txtLocalDate"
        Me.txtLocalDate.Size = New System.Drawing.Size(339, 25)
        Me.txtLocalDate.TabIndex = 3
        Me.txtLocalDate.TabStop = False
        Me.txtLocalDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUtcDate
        '
        Me.txtUtcDate.BackColor = System.Drawing.Color.Black
        Me.txtUtcDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtcDate.ForeColor = System.Drawing.Color.Yellow
        Me.txtUtcDate.Location = New System.Drawing.Point(81, 69)
        Me.txtUtcDate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUtcDate.Name = "txtUtcDate"
        Me.txtUtcDate.Size = New System.Drawing.Size(339, 25)
        Me.txtUtcDate.TabIndex = 4
        Me.txtUtcDate.TabStop = False
        Me.txtUtcDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLocalTime
        '
        Me.lblLocalTime.AutoSize = True
        Me.lblLocalTime.Location = New System.Drawing.Point(233, 107)
        Me.lblLocalTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocalTime.Name = "lblLocalTime"
        Me.lblLocalTime.Size = New System.Drawing.Size(77, 17)
        Me.lblLocalTime.TabIndex = 5
        Me.lblLocalTime.Text = "Local Time"
        Me.lblLocalTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUtcTime
        '
        Me.lblUtcTime.AutoSize = True
        Me.lblUtcTime.Location = New System.Drawing.Point(1, 44)
        Me.lblUtcTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUtcTime.Name = "lblUtcTime"
        Me.lblUtcTime.Size = New System.Drawing.Size(71, 17)
        Me.lblUtcTime.TabIndex = 6
        Me.lblUtcTime.Text = "UTC Time"
        '
        'txtLocalTime
        '
        Me.txtLocalTime.BackColor = System.Drawing.Color.Black
        Me.txtLocalTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalTime.ForeColor = System.Drawing.Color.Yellow
        Me.txtLocalTime.Location = New System.Drawing.Point(311, 102)
        Me.txtLocalTime.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLocalTime.Name = "txtLocalTime"
        Me.txtLocalTime.Size = New System.Drawing.Size(109, 25)
        Me.txtLocalTime.TabIndex = 7
        Me.txtLocalTime.TabStop = False
        Me.txtLocalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUtcTime
        '
        Me.txtUtcTime.BackColor = System.Drawing.Color.Black
        Me.txtUtcTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtcTime.ForeColor = System.Drawing.Color.Yellow
        Me.txtUtcTime.Location = New System.Drawing.Point(81, 36)
        Me.txtUtcTime.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUtcTime.Name = "txtUtcTime"
        Me.txtUtcTime.Size = New System.Drawing.Size(109, 25)
        Me.txtUtcTime.TabIndex = 8
        Me.txtUtcTime.TabStop = False
        Me.txtUtcTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tmrClock
        '
        '
        'lblUtcLocalTime
        '
        Me.lblUtcLocalTime.AutoSize = True
        Me.lblUtcLocalTime.Location = New System.Drawing.Point(195, 41)
        Me.lblUtcLocalTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUtcLocalTime.Name = "lblUtcLocalTime"
        Me.lblUtcLocalTime.Size = New System.Drawing.Size(109, 17)
        Me.lblUtcLocalTime.TabIndex = 9
        Me.lblUtcLocalTime.Text = "UTC Local Time"
        '
        'txtUtcLocalTime
        '
        Me.txtUtcLocalTime.BackColor = System.Drawing.Color.Black
        Me.txtUtcLocalTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtcLocalTime.ForeColor = System.Drawing.Color.Yellow
        Me.txtUtcLocalTime.Location = New System.Drawing.Point(311, 36)
        Me.txtUtcLocalTime.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUtcLocalTime.Name = "txtUtcLocalTime"
        Me.txtUtcLocalTime.Size = New System.Drawing.Size(109, 25)
        Me.txtUtcLocalTime.TabIndex = 10
        Me.txtUtcLocalTime.TabStop = False
        Me.txtUtcLocalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl24HrLocalTime
        '
        Me.lbl24HrLocalTime.AutoSize = True
        Me.lbl24HrLocalTime.Location = New System.Drawing.Point(1, 107)
        Me.lbl24HrLocalTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl24HrLocalTime.Name = "lbl24HrLocalTime"
        Me.lbl24HrLocalTime.Size = New System.Drawing.Size(116, 17)
        Me.lbl24HrLocalTime.TabIndex = 22
        Me.lbl24HrLocalTime.Text = "24 Hr Local Time"
        '
        'txt24LocalTime
        '
        Me.txt24LocalTime.BackColor = System.Drawing.Color.Black
        Me.txt24LocalTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt24LocalTime.ForeColor = System.Drawing.Color.Yellow
        Me.txt24LocalTime.Location = New System.Drawing.Point(120, 102)
        Me.txt24LocalTime.Margin = New System.Windows.Forms.Padding(4)
        Me.txt24LocalTime.Name = "txt24LocalTime"
        Me.txt24LocalTime.Size = New System.Drawing.Size(109, 25)
        Me.txt24LocalTime.TabIndex = 23
        Me.txt24LocalTime.TabStop = False
        Me.txt24LocalTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'stalblUtcOffset
        '
        Me.stalblUtcOffset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stalblUtcOffset.Name = "stalblUtcOffset"
        Me.stalblUtcOffset.Size = New System.Drawing.Size(83, 20)
        Me.stalblUtcOffset.Text = "Time Zone:"
        '
        'stalblShowUtcOffset
        '
        Me.stalblShowUtcOffset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stalblShowUtcOffset.Name = "stalblShowUtcOffset"
        Me.stalblShowUtcOffset.Size = New System.Drawing.Size(63, 20)
        Me.stalblShowUtcOffset.Text = "00:00:00"
        '
        'staTimeZone
        '
        Me.staTimeZone.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stalblUtcOffset, Me.stalblShowUtcOffset, Me.stalblIdTimerStatus, Me.stalblShowIdTimerStatus, Me.stalblWwvStatus, Me.stalblShowWwvStatus})
        Me.staTimeZone.Location = New System.Drawing.Point(0, 162)
        Me.staTimeZone.Name = "staTimeZone"
        Me.staTimeZone.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.staTimeZone.Size = New System.Drawing.Size(433, 25)
        Me.staTimeZone.TabIndex = 21
        Me.staTimeZone.Text = "StatusStrip1"
        '
        'stalblIdTimerStatus
        '
        Me.stalblIdTimerStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.stalblIdTimerStatus.Name = "stalblIdTimerStatus"
        Me.stalblIdTimerStatus.Size = New System.Drawing.Size(75, 20)
        Me.stalblIdTimerStatus.Text = " ID Status:"
        Me.stalblIdTimerStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stalblShowIdTimerStatus
        '
        Me.stalblShowIdTimerStatus.Name = "stalblShowIdTimerStatus"
        Me.stalblShowIdTimerStatus.Size = New System.Drawing.Size(34, 20)
        Me.stalblShowIdTimerStatus.Text = "OFF"
        '
        'stalblWwvStatus
        '
        Me.stalblWwvStatus.Name = "stalblWwvStatus"
        Me.stalblWwvStatus.Size = New System.Drawing.Size(49, 20)
        Me.stalblWwvStatus.Text = "WWV:"
        '
        'stalblShowWwvStatus
        '
        Me.stalblShowWwvStatus.Name = "stalblShowWwvStatus"
        Me.stalblShowWwvStatus.Size = New System.Drawing.Size(34, 20)
        Me.stalblShowWwvStatus.Text = "OFF"
        '
        'tmrId
        '
        Me.tmrId.Interval = 500
        '
        'txtMonitor
        '
        Me.txtMonitor.Location = New System.Drawing.Point(313, 4)
        Me.txtMonitor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMonitor.Name = "txtMonitor"
        Me.txtMonitor.Size = New System.Drawing.Size(33, 22)
        Me.txtMonitor.TabIndex = 24
        Me.txtMonitor.TabStop = False
        '
        'tmrMonitor
        '
        '
        'tmrIdTens
        '
        Me.tmrIdTens.Interval = 500
        '
        'tmrWwv
        '
        Me.tmrWwv.Interval = 1000
        '
        'tmrAlarmClock
        '
        Me.tmrAlarmClock.Interval = 1000
        '
        'btnStartId
        '
        Me.btnStartId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartId.Location = New System.Drawing.Point(4, 27)
        Me.btnStartId.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartId.Name = "btnStartId"
        Me.btnStartId.Size = New System.Drawing.Size(32, 12)
        Me.btnStartId.TabIndex = 25
        Me.btnStartId.TabStop = False
        Me.btnStartId.UseVisualStyleBackColor = True
        '
        'btnStartWwv
        '
        Me.btnStartWwv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartWwv.Location = New System.Drawing.Point(43, 27)
        Me.btnStartWwv.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartWwv.Name = "btnStartWwv"
        Me.btnStartWwv.Size = New System.Drawing.Size(32, 12)
        Me.btnStartWwv.TabIndex = 26
        Me.btnStartWwv.TabStop = False
        Me.btnStartWwv.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "Alarm Clock Set To:"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 187)
        Me.Controls.Add(Me.btnStartWwv)
        Me.Controls.Add(Me.btnStartId)
        Me.Controls.Add(Me.txtMonitor)
        Me.Controls.Add(Me.txt24LocalTime)
        Me.Controls.Add(Me.lbl24HrLocalTime)
        Me.Controls.Add(Me.staTimeZone)
        Me.Controls.Add(Me.txtUtcLocalTime)
        Me.Controls.Add(Me.lblUtcLocalTime)
        Me.Controls.Add(Me.txtUtcTime)
        Me.Controls.Add(Me.txtLocalTime)
        Me.Controls.Add(Me.lblUtcTime)
        Me.Controls.Add(Me.lblLocalTime)
        Me.Controls.Add(Me.txtUtcDate)
        Me.Controls.Add(Me.txtLocalDate)
        Me.Controls.Add(Me.lblUtcDate)
        Me.Controls.Add(Me.lblLocalDate)
        Me.Controls.Add(Me.mnuMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMenu
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HamTimer"
        Me.mnuMenu.ResumeLayout(False)
        Me.mnuMenu.PerformLayout()
        Me.staTimeZone.ResumeLayout(False)
        Me.staTimeZone.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLocalDate As System.Windows.Forms.Label
    Friend WithEvents lblUtcDate As System.Windows.Forms.Label
    Friend WithEvents txtLocalDate As System.Windows.Forms.TextBox
    Friend WithEvents txtUtcDate As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalTime As System.Windows.Forms.Label
    Friend WithEvents lblUtcTime As System.Windows.Forms.Label
    Friend WithEvents txtLocalTime As System.Windows.Forms.TextBox
    Friend WithEvents txtUtcTime As System.Windows.Forms.TextBox
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents lblUtcLocalTime As System.Windows.Forms.Label
    Friend WithEvents txtUtcLocalTime As System.Windows.Forms.TextBox
    Friend WithEvents lbl24HrLocalTime As System.Windows.Forms.Label
    Friend WithEvents txt24LocalTime As System.Windows.Forms.TextBox
    Friend WithEvents mnuToolsConvert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stalblUtcOffset As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stalblShowUtcOffset As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents staTimeZone As System.Windows.Forms.StatusStrip
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrId As System.Windows.Forms.Timer
    Friend WithEvents mnuToolsStartId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsStartWwv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuToolsConvertDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtMonitor As System.Windows.Forms.TextBox
    Friend WithEvents tmrMonitor As System.Windows.Forms.Timer
    Friend WithEvents stalblIdTimerStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stalblShowIdTimerStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrIdTens As System.Windows.Forms.Timer
    Friend WithEvents stalblWwvStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuViewUtcTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewUtcTimeDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewUtcLocalTimes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrWwv As System.Windows.Forms.Timer
    Friend WithEvents stalblShowWwvStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmrAlarmClock As System.Windows.Forms.Timer
    Friend WithEvents mnuToolsStartAlarmClock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuViewUtcMini As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesUtcLabelColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesUtcTimeColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesUtcTimeBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colordlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents mnufilePreferencesSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferencesLocalLabelColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesLocalTimeColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesLocalTimeBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesResetUtcDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesResetLocalDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnufilePreferencesSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnufilePreferencesSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferencesSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferencesSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferencesSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilePreferencesLocalLabelBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilePreferencesSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuFilePreferencesResetTimeLabelBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnStartId As System.Windows.Forms.Button
    Friend WithEvents btnStartWwv As System.Windows.Forms.Button
    Friend WithEvents mnuWindowOpenCustomTimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hlpHelp As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuViewSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuViewToggleTimeZone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWindowManualWindowSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpOpenWebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

End Class
