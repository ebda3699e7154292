''' <summary>
''' Shows a PDF guide from the application folder in a browser control; the editable address box
''' reloads when Go is clicked.
''' </summary>
Public Class FormHelp

    Private Sub FormHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tbURL.Text = Application.StartupPath & "/Monitor-QSG-4.pdf"
        Navigate()

    End Sub

    Private Sub Navigate()
        WebBrowser1.Navigate(tbURL.Text)
    End Sub

    Private Sub BtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        Navigate()
    End Sub

End Class
