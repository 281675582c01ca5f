''' <summary>
''' Drives the TV-series window through its buttons, as a user would. It checks the sorted list, the
''' saved page addresses, the embedded page shown for each series, and deleting every series.
''' </summary>
Public Class SeriesTests
    <Fact>
    Public Sub CardAddsSavesBrowsesAndDeletesSeriesShowingTheirPage()
        Run(Sub()
                Assert.Single(Answering(Sub() Forms.menuprincipale.mnuserietv.PerformClick()))
                Dim serie As serietv = Forms.serietv
                ' After the single empty-archive message, browsing must not throw.
                For Each button As Button In {serie.primo, serie.indietro, serie.avanti, serie.ultimo}
                    button.PerformClick()
                Next
                serie.cmdnuovo.PerformClick()
                serie.txttitolo.Text = "Zelig"
                serie.cmdsalva.PerformClick()
                serie.cmdnuovo.PerformClick()
                serie.txttitolo.Text = "Il trono di spade"
                serie.urlserie = "http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi"
                serie.cmdsalva.PerformClick()
                Assert.Equal({"Il trono di spade", "Zelig"}, serie.cmb.Items.Cast(Of String)())
                Dim saved As DataSet = Ui.Saved()
                ' Zelig, saved without a page, keeps "http:\\" in Descrizione.
                Assert.Equal("http:\\", saved.Tables("serie").Rows(1)("Descrizione"))

                serie.ultimo.PerformClick()
                Assert.Equal("Zelig", serie.txttitolo.Text)
                ' A series without a page hides the browser. The other shows it on the stored
                ' address, fragment included.
                Assert.False(serie.web.Visible)
                serie.indietro.PerformClick()
                Assert.True(serie.web.Visible)
                Assert.Equal("http://it.wikipedia.org/wiki/Il_trono_di_spade#Episodi", serie.web.Url.ToString())
                serie.avanti.PerformClick()
                serie.primo.PerformClick()
                Assert.Equal("Il trono di spade", serie.txttitolo.Text)
                serie.cmb.SelectedIndex = 1
                Assert.Equal("Zelig", serie.txttitolo.Text)

                serie.cmdelimina.PerformClick()
                Assert.Equal({"Il trono di spade"}, serie.cmb.Items.Cast(Of String)())
                serie.cmdelimina.PerformClick()
                ' Deleting both series removes the serie table and disables Salva.
                Assert.False(Module1.ds.Tables.Contains("serie"))
                Assert.False(serie.cmdsalva.Enabled)
            End Sub)
    End Sub
End Class
