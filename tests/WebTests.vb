Public Class WebTests
    <Fact>
    Public Sub SeriesSearchDownloadsTitleAndPageFromWikipedia()
        Run(Sub()
                Dim shown As List(Of String) = Answering(Sub() Forms.menuprincipale.mnuserietv.PerformClick())
                Assert.Single(shown)
                Dim serie As serietv = Forms.serietv
                serie.cmdnuovo.PerformClick()
                Assert.False(serie.web.Visible)
                serie.txttitolo.Text = "Il trono di spade"
                serie.cmdcerca.PerformClick()
                Assert.Equal("http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi", Forms.browserserie.web.Url.ToString())

                Forms.browserserie.cmdscarica.PerformClick()
                Dim saved As DataRow = Module1.ds.Tables("serie").Rows(0)
                Assert.Equal("Il trono di spade", saved("Titolo"))
                Assert.Equal("http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi", saved("Descrizione"))
                Assert.True(serie.web.Visible)
                Assert.Contains("Prima stagione", serie.web.Document.Body.InnerHtml)
            End Sub)
    End Sub
End Class
