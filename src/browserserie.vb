''' <summary>
''' Shows a web page in a browser control and, on request, takes the page's H1 heading as a series
''' title. It passes that title and the page address to the serietv form, which then saves them.
''' </summary>
Public Class browserserie
    Private Sub browserserie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        web.AllowNavigation = True
        web.AllowWebBrowserDrop = True
        Me.Top = 0
        Me.Left = 0
        web.Capture = True
        web.IsAccessible = True
        web.WebBrowserShortcutsEnabled = True


    End Sub

    Private Sub cmdscarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdscarica.Click
        Dim max As Integer
        Dim inizio As Integer

        Dim tit, html As String

        html = web.Document.Body.InnerHtml

        ' Adding the tag's 23-character length moves past the tag.
        inizio = html.IndexOf("<H1 class=firstHeading>") + 23
        ' A page without this heading, or without its end, has no title to take.
        If inizio = 22 OrElse html.IndexOf("</H1>", inizio) = -1 Then Return

        max = html.IndexOf("</H1>", inizio) + 1


        ' Mid is 1-based, so the slice starts on the tag's '>', e.g. ">Lost" when inizio is 23 and
        ' max is 28.
        tit = Mid(html, inizio, max - inizio)

        ' Strips that leading '>', the slice's first character.
        tit = tit.Trim(CChar(tit))

        ' Titles starting with "Episodi" lose their first 11 characters.
        If Mid(tit, 1, 7) = "Episodi" Then tit = Mid(tit, 12, tit.Length - 10)

        ' The title and address must be set before salva_serie runs.
        serietv.txttitolo.Text = tit
        serietv.urlserie = web.Document.Url.ToString
        serietv.salva_serie()

        Me.Close()


    End Sub
End Class
