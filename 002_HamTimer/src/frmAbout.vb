''' <summary>
''' The About box of both programs: the title, version and description come from
''' My.Application.Info of the program that shows it. OK closes it.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is created with the form and placed by hand in New.
    ''' </summary>
    Friend WithEvents lblTitle As New Label
    Friend WithEvents lblVersion As New Label
    Friend WithEvents lblDescription As New Label
    Friend WithEvents btnOk As New Button

    ''' <summary>
    ''' Lays out a fixed 320 by 150 dialog with three stacked labels and OK at the lower right.
    ''' AcceptButton and CancelButton both point at OK, so Enter and Esc close the box just as a
    ''' click does.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(320, 150)
        lblTitle.SetBounds(12, 12, 296, 20)
        lblVersion.SetBounds(12, 36, 296, 20)
        lblDescription.SetBounds(12, 60, 296, 48)
        btnOk.SetBounds(233, 115, 75, 25)
        btnOk.Text = "OK"
        Me.AcceptButton = btnOk
        Me.CancelButton = btnOk
        Me.Controls.AddRange(New Control() {lblTitle, lblVersion, lblDescription, btnOk})
    End Sub

    ''' <summary>
    ''' The texts are filled on Load, so they come from the assembly info of whichever program is
    ''' running.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class
