''' <summary>
''' Checks what a first start produces. Run deletes database.xml and the images folder, so loading
''' the main window must write a new setting row with these defaults, including the images folder
''' under the data folder as pathimg. Loading also fills the news list with exactly these four
''' items, in this order.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadCreatesTheDatabaseWithDefaultsAndShowsTheNews()
        Run(Sub()
                Dim saved As DataSet = Ui.Saved()
                Dim setting As DataRow = saved.Tables("setting").Rows(0)
                Assert.Equal(Path.Combine(DataFolder, "images"), setting("pathimg"))
                Assert.Equal("-1", setting("listaimg"))
                Assert.Equal("100", setting("opacita"))
                Assert.Equal("ita", setting("lingua"))
                Assert.StartsWith("http://www.cinemadelsilenzio.it/index.php?", setting("sitofilm"))
                Assert.Equal({"Nuova versione del catalogo", "Le serie TV ora hanno una pagina", "Importa la tua musica dai tag ID3", "Scrivi alla redazione"},
                             Forms.menuprincipale.llst.Items.Cast(Of String)())
            End Sub)
    End Sub
End Class
