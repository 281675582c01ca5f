''' <summary>
''' Lets the user browse to a page and, on download, puts the page's first heading into Form3's
''' title box, has Form3 save the film, and closes the window.
''' </summary>
Public Class frmweb
    Private Sub frmweb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        web.AllowNavigation = True
        web.AllowWebBrowserDrop = True
        Me.Top = 0
        Me.Left = 0
        web.Capture = True
        web.IsAccessible = True
        web.WebBrowserShortcutsEnabled = True
    End Sub

    Private Sub cmdscarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdscarica.Click
        Dim html As String = web.Document.Body.InnerHtml
        ' The film's title is the text of the page's first-heading tag, as in browserserie.
        Dim inizio As Integer = html.IndexOf("<H1 class=firstHeading>") + 23
        ' A missing heading makes IndexOf return -1, so inizio becomes 22. That case, or no
        ' closing tag after it, leaves the window open and saves nothing.
        If inizio = 22 OrElse html.IndexOf("</H1>", inizio) = -1 Then Return
        Form3.txttitolo.Text = html.Substring(inizio, html.IndexOf("</H1>", inizio) - inizio).Trim
        Form3.salva_film()
        Me.Close()
    End Sub
End Class
