<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProp))
        Me.wBrowserProp = New System.Windows.Forms.WebBrowser()
        Me.btnVisitWebPage = New System.Windows.Forms.Button()
        Me.rdoHorizontal = New System.Windows.Forms.RadioButton()
        Me.rdoVertical = New System.Windows.Forms.RadioButton()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'wBrowserProp
        '
        Me.wBrowserProp.Location = New System.Drawing.Point(5, 35)
        Me.wBrowserProp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wBrowserProp.Name = "wBrowserProp"
        Me.wBrowserProp.Size = New System.Drawing.Size(506, 448)
        Me.wBrowserProp.TabIndex = 0
        Me.wBrowserProp.Url = New System.Uri("https://www.hamqsl.com/solarvhf.php", System.UriKind.Absolute)
        '
        'btnVisitWebPage
        '
        Me.btnVisitWebPage.Location = New System.Drawing.Point(139, 9)
        Me.btnVisitWebPage.Name = "btnVisitWebPage"
        Me.btnVisitWebPage.Size = New System.Drawing.Size(38, 21)
        Me.btnVisitWebPage.TabIndex = 1
        Me.btnVisitWebPage.Text = "Web"
        Me.btnVisitWebPage.UseVisualStyleBackColor = True
        '
        'rdoHorizontal
        '
        Me.rdoHorizontal.AutoSize = True
        Me.rdoHorizontal.Location = New System.Drawing.Point(66, 10)
        Me.rdoHorizontal.Name = "rdoHorizontal"
        Me.rdoHorizontal.Size = New System.Drawing.Size(72, 17)
        Me.rdoHorizontal.TabIndex = 1
        Me.rdoHorizontal.TabStop = True
        Me.rdoHorizontal.Text = "Horizontal"
        Me.rdoHorizontal.UseVisualStyleBackColor = True
        '
        'rdoVertical
        '
        Me.rdoVertical.AutoSize = True
        Me.rdoVertical.Location = New System.Drawing.Point(5, 10)
        Me.rdoVertical.Name = "rdoVertical"
        Me.rdoVertical.Size = New System.Drawing.Size(60, 17)
        Me.rdoVertical.TabIndex = 0
        Me.rdoVertical.TabStop = True
        Me.rdoVertical.Text = "Vertical"
        Me.rdoVertical.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(203, 9)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(56, 21)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmProp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(532, 495)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.rdoVertical)
        Me.Controls.Add(Me.rdoHorizontal)
        Me.Controls.Add(Me.btnVisitWebPage)
        Me.Controls.Add(Me.wBrowserProp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProp"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = " Solar Activity"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents wBrowserProp As WebBrowser
    Friend WithEvents btnVisitWebPage As Button
    Friend WithEvents rdoHorizontal As RadioButton
    Friend WithEvents rdoVertical As RadioButton
    Friend WithEvents btnExit As Button
End Class
