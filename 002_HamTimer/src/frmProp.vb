' Shows a solar propagation banner from hamqsl.com in an embedded browser, laid out either
' horizontally or vertically as chosen by two radio buttons. The layout choice and the window
' position are kept in My.Settings. Load reads both to place and size the form and to pick the
' banner page. The radio handlers update the orientation setting, and Closing stores the position.
Imports System.ComponentModel

Public Class frmProp

    Private Sub frmProp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.PropWindowXY

        ' The setting is a Boolean, so exactly one branch runs.
        If My.Settings.frmPropVertical = False Then
            rdoHorizontal.Checked = True
            rdoVertical.Checked = False
            Me.Width = 502
            Me.Height = 240
            wBrowserProp.Navigate("https://www.hamqsl.com/solar101vhf.php")
        ElseIf My.Settings.frmPropVertical = True Then
            rdoVertical.Checked = True
            rdoHorizontal.Checked = False
            Me.Width = 200
            Me.Height = 502
            wBrowserProp.Navigate("https://www.hamqsl.com/solarvhf.php")
        End If

    End Sub

    ''' <summary>
    ''' If a browser program is named, the code tries to launch it with the URL as its argument. Any
    ''' failure falls back to the system's default handler for the URL.
    ''' </summary>
    Private Sub NavigateWebPageURL(ByVal URL As String, Optional ByVal browser As String = "default")
        If browser <> "default" Then
            Try
                Process.Start(browser, URL)
            Catch ex As Exception
                Process.Start(URL) 'if specified browser not found use default
            End Try
        Else
            Process.Start(URL)
        End If
    End Sub

    Private Sub btnVisitWebPage_Click(sender As Object, e As EventArgs) Handles btnVisitWebPage.Click
        NavigateWebPageURL("http://www.hamqsl.com/")
    End Sub

    Private Sub rdoHorizontal_Click(sender As Object, e As EventArgs) Handles rdoHorizontal.Click
        ' The handler acts only when its button ends up checked. It clears the other button by
        ' hand and resizes the browser control together with the form.
        If rdoHorizontal.Checked Then
            rdoVertical.Checked = False
            My.Settings.frmPropVertical = False
            Me.Width = 502
            Me.Height = 245
            wBrowserProp.Width = 502
            wBrowserProp.Height = 245
            wBrowserProp.Navigate("https://www.hamqsl.com/solar101vhf.php")
        End If
    End Sub

    Private Sub rdoVertical_Click(sender As Object, e As EventArgs) Handles rdoVertical.Click
        If rdoVertical.Checked Then
            rdoHorizontal.Checked = False
            My.Settings.frmPropVertical = True
            Me.Width = 200
            Me.Height = 502
            wBrowserProp.Width = 200
            wBrowserProp.Height = 502
            wBrowserProp.Navigate("https://www.hamqsl.com/solarvhf.php")
        End If
    End Sub

    Private Sub frmProp_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        My.Settings.PropWindowXY = Me.Location
        ' Save writes this position, which Load restores, and also the orientation set by the
        ' radio handlers.
        My.Settings.Save()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
