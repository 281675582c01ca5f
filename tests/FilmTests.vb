''' <summary>
''' Drives the film card (Form3) and the film list (Form2) through their buttons and events, as a
''' user would. Each test then checks the controls, Module1.ds and the database that Ui.Saved reads
''' back. Every test runs inside Run, and Answering handles the messages and dialogs a step opens.
''' OpenCard and AddFilm supply the usual first steps.
''' </summary>
Public Class FilmTests
    ''' <summary>Opens the film card from the menu, answering the message of an empty archive.</summary>
    Private Shared Function OpenCard() As Form3
        Answering(Sub() Forms.menuprincipale.mnuschedefilm.PerformClick())
        Return Forms.Form3
    End Function

    ''' <summary>Adds a film with the card's Nuovo and Salva, as a user does.</summary>
    Private Shared Sub AddFilm(ByVal card As Form3, ByVal titolo As String, ByVal genere As String)
        card.cmdnuovo.PerformClick()
        card.txttitolo.Text = titolo
        card.txtgenere.Text = genere
        ' The description is built from the title, so later checks can tell that browsing loads
        ' the whole record and not just the title.
        card.txtdescrizione.Text = "Descrizione di " & titolo
        card.cmdsalva.PerformClick()
    End Sub

    <Fact>
    Public Sub CardAddsSavesSortsBrowsesAndDeletesFilms()
        Run(Sub()
                ' With no films the list's menu item opens the card, which says the archive is empty.
                Assert.Single(Answering(Sub() Forms.menuprincipale.mnulistafilm.PerformClick()))
                Dim card As Form3 = Forms.Form3
                Assert.True(card.Visible)
                ' With an empty archive, the record's group box stays disabled until Nuovo is
                ' pressed.
                Assert.False(card.gb1.Enabled)
                For Each titolo As String In {"Nuovo Cinema Paradiso", "Amarcord", "La dolce vita"}
                    AddFilm(card, titolo, "Commedia")
                Next
                ' The films are added out of order, yet the combo lists them sorted by title. The
                ' card stays on the film saved last.
                Assert.Equal({"Amarcord", "La dolce vita", "Nuovo Cinema Paradiso"}, card.cmb.Items.Cast(Of String)())
                Assert.Equal("La dolce vita", card.txttitolo.Text)

                ' First and last are hard bounds. Indietro on the first film and Avanti on the
                ' last leave the card where it is, so browsing never wraps around.
                card.primo.PerformClick()
                Assert.Equal("Amarcord", card.txttitolo.Text)
                card.indietro.PerformClick()
                Assert.Equal("Amarcord", card.txttitolo.Text)
                card.avanti.PerformClick()
                Assert.Equal("La dolce vita", card.txttitolo.Text)
                card.ultimo.PerformClick()
                card.avanti.PerformClick()
                Assert.Equal("Nuovo Cinema Paradiso", card.txttitolo.Text)
                ' Index 1 of the sorted combo is La dolce vita. Choosing it loads that film's
                ' description as well.
                card.cmb.SelectedIndex = 1
                Assert.Equal("La dolce vita", card.txttitolo.Text)
                Assert.Equal("Descrizione di La dolce vita", card.txtdescrizione.Text)

                card.cmdelimina.PerformClick()
                Assert.Equal({"Amarcord", "Nuovo Cinema Paradiso"}, card.cmb.Items.Cast(Of String)())
                Dim saved As DataSet = Ui.Saved()
                Assert.Equal({"Amarcord", "Nuovo Cinema Paradiso"}, saved.Tables("Film").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Titolo"))))

                card.cmdelimina.PerformClick()
                card.cmdelimina.PerformClick()
                ' Deleting the last film removes the whole Film table from Module1.ds, not just
                ' its rows, and disables Salva.
                Assert.False(Module1.ds.Tables.Contains("Film"))
                Assert.False(card.cmdsalva.Enabled)
                ' Browsing an empty archive must not throw; the clicks themselves are the check.
                For Each button As Button In {card.primo, card.indietro, card.avanti, card.ultimo}
                    button.PerformClick()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub LoanIsStoredWithNameAndDateThenReturned()
        Run(Sub()
                Dim card As Form3 = OpenCard()
                AddFilm(card, "Amarcord", "Commedia")
                Assert.Equal("Presta", card.cmdpresta.Text)
                ' Presta turns the button into Restituito. Saving then stores today's date as
                ' dd/MM/yyyy text, together with the borrower's name.
                card.cmdpresta.PerformClick()
                Assert.Equal("Restituito", card.cmdpresta.Text)
                card.txtnomeprestito.Text = "Mario"
                card.cmdsalva.PerformClick()
                Dim film As DataRow = Module1.ds.Tables("Film").Rows(0)
                Assert.Equal(Format(Now, "dd/MM/yyyy"), film("DataPrestito"))
                Assert.Equal("Mario", film("NomePrestito"))
                Assert.Equal("Restituito", card.cmdpresta.Text)
                Assert.Equal(Now.Date, card.txtdataprestito.Value.Date)

                ' Restituito followed by Salva clears the loan. The date goes back to 01/01/1960,
                ' the name becomes empty, the button returns to Presta and the name box is locked.
                card.cmdpresta.PerformClick()
                card.cmdsalva.PerformClick()
                Assert.Equal("01/01/1960", film("DataPrestito"))
                Assert.Equal("", film("NomePrestito"))
                Assert.Equal("Presta", card.cmdpresta.Text)
                Assert.False(card.txtnomeprestito.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenCoverIsCopiedToTheImagesFolderAndShownWithItsReflection()
        Run(Sub()
                Dim card As Form3 = OpenCard()
                AddFilm(card, "Amarcord", "Commedia")
                Dim chosen As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "copertine")).FullName, "copertina.png")
                Using cover As New Bitmap(100, 150)
                    cover.Save(chosen, Imaging.ImageFormat.Png)
                End Using
                ' The dialog that the double-click opens starts on this file, and Answering
                ' accepts it.
                card.dia.FileName = chosen
                Answering(Sub() Raise(card.immagine, "OnDoubleClick", EventArgs.Empty))
                ' The field keeps only the name under the images folder, with a leading slash,
                ' while the file itself is copied into Module1.pathimg.
                Assert.Equal("/copertina.png", card.txtimmagine.Text)
                Assert.True(File.Exists(Path.Combine(Module1.pathimg, "copertina.png")))
                ' The image shown is 140 by 180 whatever the source's 100 by 150. It keeps that
                ' size after saving redraws it.
                Assert.Equal(New Size(140, 180), card.immagine.Image.Size)

                card.cmdsalva.PerformClick()
                Assert.Equal("/copertina.png", Module1.ds.Tables("Film").Rows(0)("Immagine"))
                Assert.Equal(New Size(140, 180), card.immagine.Image.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenVideoIsHandedToThePlayer()
        Run(Sub()
                Dim card As Form3 = OpenCard()
                AddFilm(card, "Amarcord", "Commedia")
                Dim video As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "video")).FullName, "amarcord.avi")
                File.WriteAllText(video, "")
                card.dia.FileName = video
                ' Double-clicking the plot box picks a video and writes its full path there. An
                ' empty file is enough, since only the path reaches the player.
                Answering(Sub() Raise(card.txttrama, "OnDoubleClick", EventArgs.Empty))
                Assert.Equal(video, card.txttrama.Text)
                Answering(Sub() Raise(card.immagine, "OnDoubleClick", EventArgs.Empty), cancel:=True)
                Assert.Equal("", card.txtimmagine.Text)
                card.cmdsalva.PerformClick()
                ' Once the plot holds a path, Apri is enabled and hands that path to the player,
                ' whose URL records it.
                Assert.True(card.cmdapri.Enabled)
                card.cmdapri.PerformClick()
                Assert.Equal(video, card.video.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub ListFiltersByGenreAndTitleAndOpensTheChosenCard()
        Run(Sub()
                Dim card As Form3 = OpenCard()
                AddFilm(card, "La dolce vita", "Drammatico")
                AddFilm(card, "Amarcord", "Commedia / Drammatico")
                ' Amarcord alone is marked as lent, through Presta and Salva.
                card.cmdpresta.PerformClick()
                card.cmdsalva.PerformClick()
                AddFilm(card, "Nuovo Cinema Paradiso", "Commedia")
                AddFilm(card, "Accattone", "")
                card.Close()

                Forms.menuprincipale.mnulistafilm.PerformClick()
                Dim list As Form2 = Forms.Form2
                Dim titles As Func(Of IEnumerable(Of String)) = Function() list.grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
                ' Genres are split at " / ", listed once each and sorted, with an empty entry for
                ' a film without a genre. Here Drammatico, Commedia / Drammatico, Commedia and ""
                ' give "", Commedia, Drammatico.
                Assert.Equal({"", "Commedia", "Drammatico"}, list.lst.Items.Cast(Of String)())
                Assert.Equal({"Accattone", "Amarcord", "La dolce vita", "Nuovo Cinema Paradiso"}, titles())
                ' Column 4 reads No only for Amarcord, the film lent above.
                Assert.Equal({"Si", "No", "Si", "Si"}, list.grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(4).Value)))

                ' With no genre selected the grid is empty. Selecting Drammatico shows both films
                ' whose genre list contains it.
                list.cmdnessuno.PerformClick()
                Assert.Empty(titles())
                list.lst.SetSelected(2, True)
                Assert.Equal({"Amarcord", "La dolce vita"}, titles())
                list.cmtutti.PerformClick()
                ' Tutti selects every genre again, then the search box keeps the titles that
                ' contain its text. X clears the search.
                list.txtcerca.Text = "dolce"
                Assert.Equal({"La dolce vita"}, titles())
                list.X.PerformClick()
                Assert.Equal(4, titles().Count)

                ' A click on row 3 (Nuovo Cinema Paradiso) fills the preview fields. A
                ' double-click closes the list and opens the card on that film.
                Raise(list.grd, "OnCellContentClick", New DataGridViewCellEventArgs(1, 3))
                Assert.Equal("Nuovo Cinema Paradiso", list.txttitolo.Text)
                Assert.Equal("Descrizione di Nuovo Cinema Paradiso", list.txtdescrizione.Text)
                Raise(list.grd, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 3))
                Assert.True(list.IsDisposed)
                Assert.Equal("Nuovo Cinema Paradiso", Forms.Form3.txttitolo.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OrdinaFilmSortsAnyOrderAndCercaFilmFindsTheRow()
        Run(Sub()
                crea_tabella()
                ' Character K minus i, for i from 0 to 10, gives eleven titles from Film K down to
                ' Film A, so the rows start in reverse order.
                Dim titoli As String() = Enumerable.Range(0, 11).Select(Function(i) "Film " & Chr(AscW("K"c) - i)).ToArray()
                For Each titolo As String In titoli
                    Module1.ds.Tables("Film").Rows.Add(titolo, "", "", "", "", "", "", "", "", "01/01/1960", "", "")
                Next
                ordina_film()
                Assert.Equal(titoli.OrderBy(Function(t) t), Module1.ds.Tables("Film").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Titolo"))))
                ' After sorting, Film K is last, at row 10. A title that is not present gives -1.
                Assert.Equal(10, cerca_film("Film K"))
                Assert.Equal(-1, cerca_film("Film Z"))
            End Sub)
    End Sub
End Class
