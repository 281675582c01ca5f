''' <summary>
''' Drives the series search and the film search against live web pages. A search that finds nothing
''' leaves the download button with no effect: the browser stays visible and the new row's title
''' stays empty. A found page's download fills the new row's fields, and for films it also fills the
''' card and closes the browser.
''' </summary>
Public Class WebTests
    <Fact>
    Public Sub SeriesSearchDownloadsTitleAndPageFromWikipedia()
        Run(Sub()
                Dim shown As List(Of String) = Answering(Sub() Forms.menuprincipale.mnuserietv.PerformClick())
                ' Opening the series window shows exactly one modal window, which Answering
                ' accepts.
                Assert.Single(shown)
                Dim serie As serietv = Forms.serietv
                serie.cmdnuovo.PerformClick()
                Assert.False(serie.web.Visible)
                serie.txttitolo.Text = "Zelig"
                serie.cmdcerca.PerformClick()
                Forms.browserserie.cmdscarica.PerformClick()
                Assert.True(Forms.browserserie.Visible)
                ' The failed search leaves the new series row with an empty title.
                Assert.Equal("", Module1.ds.Tables("serie").Rows(0)("Titolo"))
                serie.txttitolo.Text = "Il trono di spade"
                serie.cmdcerca.PerformClick()
                ' The title becomes a Wikipedia address: "Il trono di spade" turns into
                ' Il_trono_di_spade, followed by the Episodi anchor.
                Assert.Equal("http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi", Forms.browserserie.web.Url.ToString())

                Forms.browserserie.cmdscarica.PerformClick()
                Dim saved As DataRow = Module1.ds.Tables("serie").Rows(0)
                Assert.Equal("Il trono di spade", saved("Titolo"))
                Assert.Equal("http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi", saved("Descrizione"))
                ' After the download the series window shows the downloaded page, so its body
                ' contains the first-season heading.
                Assert.True(serie.web.Visible)
                Assert.Contains("Prima stagione", serie.web.Document.Body.InnerHtml)
            End Sub)
    End Sub

    <Fact>
    Public Sub FilmSearchDownloadsTheFoundFilmsTitleIntoTheCard()
        Run(Sub()
                Answering(Sub() Forms.menuprincipale.mnuschedefilm.PerformClick())
                Dim card As Form3 = Forms.Form3
                card.cmdnuovo.PerformClick()
                Dim browser As frmweb = Forms.frmweb
                card.txttitolo.Text = "Zelig"
                ' A carriage return, character 13, typed in the title box starts the film search.
                Raise(card.txttitolo, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                browser.cmdscarica.PerformClick()
                Assert.True(browser.Visible)
                Assert.Equal("", Module1.ds.Tables("Film").Rows(0)("Titolo"))

                card.txttitolo.Text = "dolce"
                Raise(card.txttitolo, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                ' The typed word goes into the search query unchanged.
                Assert.Equal("http://www.cinemadelsilenzio.it/index.php?mod=search&searching=film&search=dolce&x=0&y=0", Forms.frmweb.web.Url.ToString())

                browser.cmdscarica.PerformClick()
                ' A successful download hides the browser and copies the found title into both the
                ' card and row 0 of the Film table.
                Assert.False(browser.Visible)
                Assert.Equal("La dolce vita", card.txttitolo.Text)
                Assert.Equal("La dolce vita", Module1.ds.Tables("Film").Rows(0)("Titolo"))
            End Sub)
    End Sub
End Class
