''' <summary>
''' Exercises the main menu's backup, restore, about box and news list through menu items, buttons
''' and events. Answering answers the dialogs and messages each step opens, and its optional path
''' chooses the file the dialog returns. Results are checked on disk through Ui.Saved and
''' DataFolder, and in Module1.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub BackupCopiesTheDatabaseOverAnExistingFile()
        Run(Sub()
                Dim folder As String = Path.Combine(Path.GetTempPath(), "backup")
                Directory.CreateDirectory(folder)
                Dim backup As String = Path.Combine(folder, "backup_lc_" & Format(Now, "dd-MM-yyyy") & ".xml")
                ' A file already sits at today's backup name, so the backup has to overwrite it.
                File.WriteAllText(backup, "vecchio")
                Forms.menuprincipale.sfd.InitialDirectory = folder
                Dim asked As List(Of String) = Answering(Sub() Forms.menuprincipale.mnuesegui.PerformClick())
                ' The run raises two prompts. Afterwards the backup holds exactly the database's
                ' text, replacing "vecchio".
                Assert.Equal(2, asked.Count)
                Assert.Equal(File.ReadAllText(Path.Combine(DataFolder, "database.xml")), File.ReadAllText(backup))
                ' The database itself as the backup's name leaves it as it is.
                Dim database As String = File.ReadAllText(Path.Combine(DataFolder, "database.xml"))
                ' Choosing the database file itself as the target must leave its contents
                ' unchanged.
                Answering(Sub() Forms.menuprincipale.mnuesegui.PerformClick(), Path.Combine(DataFolder, "database.xml"))
                Assert.Equal(database, File.ReadAllText(Path.Combine(DataFolder, "database.xml")))
            End Sub)
    End Sub

    <Fact>
    Public Sub RestoreReplacesTheDatabaseAndReloadsCatalogAndSettings()
        Run(Sub()
                Dim backup As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ripristino")).FullName, "ripristino.xml")
                ' The restore file holds a setting row, with listaimg 0 and an images path, and
                ' one serie row.
                File.WriteAllText(backup, "<LIBRARY><setting><pathimg>/tmp/copertine</pathimg><listaimg>0</listaimg><opacita>90</opacita><lingua>ita</lingua><sitofilm>http://cerca.example/?q=</sitofilm></setting>" &
                                  "<serie><Titolo>Zelig</Titolo><Descrizione>http:\\</Descrizione></serie></LIBRARY>")
                Forms.menuprincipale.ofd.InitialDirectory = Path.GetDirectoryName(backup)
                Answering(Sub() Forms.menuprincipale.mnuripristina.PerformClick(), backup)
                Dim saved As DataSet = Ui.Saved()
                Assert.Equal("Zelig", saved.Tables("serie").Rows(0)("Titolo"))
                Assert.Equal("Zelig", Module1.ds.Tables("serie").Rows(0)("Titolo"))
                ' Restoring also reapplies the settings: pathimg takes the file's value, and
                ' listaimg 0 reads as False.
                Assert.Equal("/tmp/copertine", Module1.pathimg)
                Assert.False(Module1.listaimg)
                ' The database itself as the file to restore leaves it as it is.
                Answering(Sub() Forms.menuprincipale.mnuripristina.PerformClick(), Path.Combine(DataFolder, "database.xml"))
                Assert.Equal("Zelig", Ui.Saved().Tables("serie").Rows(0)("Titolo"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheAssemblysInformation()
        Run(Sub()
                Forms.menuprincipale.mnuinformazioni.PerformClick()
                Dim about As AboutBox1 = Forms.AboutBox1
                ' My.Application.Info describes the entry assembly: here the test program.
                Dim program As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
                ' Single makes the check fail if the attribute is missing or repeated.
                Dim attribute As Func(Of Type, Object) = Function(t) program.GetCustomAttributes(t, False).Single()
                Assert.Equal("Informazioni " & CType(attribute(GetType(Reflection.AssemblyTitleAttribute)), Reflection.AssemblyTitleAttribute).Title, about.Text)
                Assert.Equal(CType(attribute(GetType(Reflection.AssemblyProductAttribute)), Reflection.AssemblyProductAttribute).Product, about.LabelProductName.Text)
                ' ToString(3) gives major.minor.build, the form the about box shows after
                ' "Versione".
                Assert.Equal("Versione " & program.GetName().Version.ToString(3), about.LabelVersion.Text)
                Assert.Equal(CType(attribute(GetType(Reflection.AssemblyCompanyAttribute)), Reflection.AssemblyCompanyAttribute).Company, about.LabelCompanyName.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewsAreReloadedAndOnlyWebLinksAreOpened()
        Run(Sub()
                Dim main As menuprincipale = Forms.menuprincipale
                main.llst.Items.Clear()
                main.cmdagg.PerformClick()
                ' Clearing the list first shows that the reload fills it, here with four items.
                Assert.Equal(4, main.llst.Items.Count)
                ' With the feed's host out of reach the list stays empty.
                Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
                ' A proxy on loopback port 1 cannot be reached, so the feed request fails. Finally
                ' restores the old proxy for the later steps.
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
                Try
                    main.cmdagg.PerformClick()
                Finally
                    Net.WebRequest.DefaultWebProxy = proxy
                End Try
                Assert.Empty(main.llst.Items)
                main.cmdagg.PerformClick()
                main.llst.SelectedIndex = 3
                ' Item 3 is not a web link, so double-clicking it opens nothing and throws
                ' nothing.
                Raise(main.llst, "OnDoubleClick", EventArgs.Empty)
                ' An http link reaches Process.Start, which fails under Mono 6.x.
                main.llst.SelectedIndex = 0
                Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Raise(main.llst, "OnDoubleClick", EventArgs.Empty))
            End Sub)
    End Sub
End Class
