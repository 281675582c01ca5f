''' <summary>
''' Checks that each flag menu item relabels the windows and Module1's loan-button labels, and
''' stores its language in the saved settings. Italian is the starting language and can be chosen
''' again.
''' </summary>
Public Class LanguageTests
    <Fact>
    Public Sub FlagsRelabelTheWindowsAndStoreTheLanguage()
        Run(Sub()
                Dim main As menuprincipale = Forms.menuprincipale
                Assert.Equal("Presta", Module1.presta)
                Assert.Equal("Restituito", Module1.ritornato)

                ' The choice reaches the setting table's lingua in the saved database at once.
                ' Form3 and Form2 show English labels when they are read afterwards.
                main.eng.PerformClick()
                Dim saved As DataSet = Ui.Saved()
                Assert.Equal("eng", saved.Tables("setting").Rows(0)("lingua"))
                Assert.Equal("&Films", main.mnufilm.Text)
                Assert.Equal("New", Forms.Form3.cmdnuovo.Text)
                Assert.Equal("Title", Forms.Form2.grd.Columns(1).HeaderText)
                Assert.Equal("Returned", Module1.ritornato)

                main.deu.PerformClick()
                Assert.Equal("&Filme", main.mnufilm.Text)
                Assert.Equal("Neu", Forms.Form3.cmdnuovo.Text)
                Assert.Equal("Titel", Forms.Form2.grd.Columns(1).HeaderText)
                main.fra.PerformClick()
                Assert.Equal("Nouveau", Forms.Form3.cmdnuovo.Text)
                main.ita.PerformClick()
                Assert.Equal("Nuovo", Forms.Form3.cmdnuovo.Text)
                Assert.Equal("Impostazioni Generali", Forms.Form4.Text)
            End Sub)
    End Sub
End Class
