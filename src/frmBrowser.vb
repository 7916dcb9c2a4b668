''' <summary>
''' Copies the embedded browser's current address into the address text box each time a page
''' finishes loading.
''' </summary>
Public Class frmBrowser

    Private Sub frmBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub webBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webBrowser.DocumentCompleted
        ' When the loaded URL's text is empty, the box keeps its previous address.
        If webBrowser.Url.ToString <> "" Then txtBrowser.Text = webBrowser.Url.ToString
    End Sub

    Private Sub frmBrowser_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

End Class
