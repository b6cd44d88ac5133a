<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvert))
        Me.cboUtcHour = New System.Windows.Forms.ComboBox()
        Me.lblShow24HourLocal = New System.Windows.Forms.Label()
        Me.lblUtcHour = New System.Windows.Forms.Label()
        Me.lblExplaination = New System.Windows.Forms.Label()
        Me.lbl24HourLocal = New System.Windows.Forms.Label()
        Me.lbl12HourLocal = New System.Windows.Forms.Label()
        Me.lblShow12HourLocal = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblContestBegins = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cboUtcHour
        '
        Me.cboUtcHour.FormattingEnabled = True
        Me.cboUtcHour.Items.AddRange(New Object() {"", "00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00", "24:00"})
        Me.cboUtcHour.Location = New System.Drawing.Point(100, 122)
        Me.cboUtcHour.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboUtcHour.Name = "cboUtcHour"
        Me.cboUtcHour.Size = New System.Drawing.Size(160, 24)
        Me.cboUtcHour.TabIndex = 0
        Me.cboUtcHour.Text = "Select UTC Hour"
        '
        'lblShow24HourLocal
        '
        Me.lblShow24HourLocal.AutoSize = True
        Me.lblShow24HourLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShow24HourLocal.ForeColor = System.Drawing.Color.Green
        Me.lblShow24HourLocal.Location = New System.Drawing.Point(197, 175)
        Me.lblShow24HourLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblShow24HourLocal.Name = "lblShow24HourLocal"
        Me.lblShow24HourLocal.Size = New System.Drawing.Size(110, 17)
        Me.lblShow24HourLocal.TabIndex = 2
        Me.lblShow24HourLocal.Text = "24 Hour Local"
        '
        'lblUtcHour
        '
        Me.lblUtcHour.AutoSize = True
        Me.lblUtcHour.Location = New System.Drawing.Point(17, 101)
        Me.lblUtcHour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUtcHour.Name = "lblUtcHour"
        Me.lblUtcHour.Size = New System.Drawing.Size(317, 17)
        Me.lblUtcHour.TabIndex = 4
        Me.lblUtcHour.Text = "Select the UTC Hour at which the contest begins:"
        '
        'lblExplaination
        '
        Me.lblExplaination.AutoSize = True
        Me.lblExplaination.ForeColor = System.Drawing.Color.Red
        Me.lblExplaination.Location = New System.Drawing.Point(25, 17)
        Me.lblExplaination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblExplaination.Name = "lblExplaination"
        Me.lblExplaination.Size = New System.Drawing.Size(301, 68)
        Me.lblExplaination.TabIndex = 5
        Me.lblExplaination.Text = "What is my local time when the contest starts?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Just select the UTC hour at whi" & _
            "ch your contest" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "begins, and your local time will be di" & _
            "splayed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "below in both 24 hour and 12 hour forma" & _
            "ts."
        '
        'lbl24HourLocal
        '
        Me.lbl24HourLocal.AutoSize = True
        Me.lbl24HourLocal.Location = New System.Drawing.Point(29, 175)
        Me.lbl24HourLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl24HourLocal.Name = "lbl24HourLocal"
        Me.lbl24HourLocal.Size = New System.Drawing.Size(170, 17)
        Me.lbl24HourLocal.TabIndex = 6
        Me.lbl24HourLocal.Text = "Your 24 Hour Local Time:"
        '
        'lbl12HourLocal
        '
        Me.lbl12HourLocal.AutoSize = True
        Me.lbl12HourLocal.Location = New System.Drawing.Point(29, 199)
        Me.lbl12HourLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl12HourLocal.Name = "lbl12HourLocal"
        Me.lbl12HourLocal.Size = New System.Drawing.Size(170, 17)
        Me.lbl12HourLocal.TabIndex = 7
        Me.lbl12HourLocal.Text = "Your 12 Hour Local Time:"
        '
        'lblShow12HourLocal
        '
        Me.lblShow12HourLocal.AutoSize = True
        Me.lblShow12HourLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShow12HourLocal.ForeColor = System.Drawing.Color.Green
        Me.lblShow12HourLocal.Location = New System.Drawing.Point(197, 199)
        Me.lblShow12HourLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblShow12HourLocal.Name = "lblShow12HourLocal"
        Me.lblShow12HourLocal.Size = New System.Drawing.Size(110, 17)
        Me.lblShow12HourLocal.TabIndex = 8
        Me.lblShow12HourLocal.Text = "12 Hour Local"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(269, 121)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(76, 28)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lblContestBegins
        '
        Me.lblContestBegins.AutoSize = True
        Me.lblContestBegins.Location = New System.Drawing.Point(4, 154)
        Me.lblContestBegins.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblContestBegins.Name = "lblContestBegins"
        Me.lblContestBegins.Size = New System.Drawing.Size(107, 17)
        Me.lblContestBegins.TabIndex = 10
        Me.lblContestBegins.Text = "Contest Begins:"
        '
        'frmConvert
        '
        Me.AcceptButton = Me.btnExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(357, 228)
        Me.Controls.Add(Me.lblContestBegins)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblShow12HourLocal)
        Me.Controls.Add(Me.lbl12HourLocal)
        Me.Controls.Add(Me.lbl24HourLocal)
        Me.Controls.Add(Me.lblExplaination)
        Me.Controls.Add(Me.lblUtcHour)
        Me.Controls.Add(Me.lblShow24HourLocal)
        Me.Controls.Add(Me.cboUtcHour)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Convert UTC to Local Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboUtcHour As System.Windows.Forms.ComboBox
    Friend WithEvents lblShow24HourLocal As System.Windows.Forms.Label
    Friend WithEvents lblUtcHour As System.Windows.Forms.Label
    Friend WithEvents lblExplaination As System.Windows.Forms.Label
    Friend WithEvents lbl24HourLocal As System.Windows.Forms.Label
    Friend WithEvents lbl12HourLocal As System.Windows.Forms.Label
    Friend WithEvents lblShow12HourLocal As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblContestBegins As System.Windows.Forms.Label
End Class
