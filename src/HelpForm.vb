''' <summary>
''' On load, shows the shared HelpText HTML in its browser.
''' </summary>
Public Class HelpForm
    Private Sub HelpForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.DocumentText = HelpText
    End Sub
End Class
