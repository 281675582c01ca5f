''' <summary>
''' Tests the settings window that the main menu's settings item opens. It covers moving the
''' cover-image folder, what a click on the opacity slider does, and the cancel, default and save
''' buttons. Each test runs inside Run, so it starts from a fresh catalog. Stored values are checked
''' in database.xml as read back from disk, not in the in-memory data set. OpenSettings must be
''' called again after the window is closed, because a closed window is disposed, as the cancel test
''' asserts.
''' </summary>
Public Class SettingsTests
    Private Shared Function OpenSettings() As Form4
        ' The settings window is reached only through the menu item, the way a user reaches it,
        ' and the default Form4 instance that the click shows is returned.
        Forms.menuprincipale.mnuimpostazioni.PerformClick()
        Return Forms.Form4
    End Function

    Private Shared Function SavedSetting() As DataRow
        ' Reads row 0 of the setting table from the file as last written, so it only sees values
        ' the program actually saved.
        Return Saved().Tables("setting").Rows(0)
    End Function

    <Fact>
    Public Sub CambiaMovesEveryImageToTheNewFolderAndStoresIt()
        Run(Sub()
                Dim vecchia As String = Module1.pathimg
                Directory.CreateDirectory(vecchia)
                File.WriteAllText(Path.Combine(vecchia, "a.jpg"), "a")
                File.WriteAllText(Path.Combine(vecchia, "b.jpg"), "b")
                Dim nuova As String = Path.Combine(DataFolder, "copertine")
                If Directory.Exists(nuova) Then Directory.Delete(nuova, True)
                Directory.CreateDirectory(nuova)
                Dim settings As Form4 = OpenSettings()
                settings.dir.SelectedPath = nuova

                Dim asked As List(Of String) = Answering(Sub() settings.cmdcambia.PerformClick())
                ' Three modal windows with an accept button open during a move, and each is
                ' accepted; adding or removing a prompt in cmdcambia changes this count.
                Assert.Equal(3, asked.Count)
                Assert.Equal("b", File.ReadAllText(Path.Combine(nuova, "b.jpg")))
                Assert.True(File.Exists(Path.Combine(nuova, "a.jpg")))
                ' After the copy, b.jpg keeps its content "b" and the old folder is gone, so the
                ' images are copied before the old folder is deleted.
                Assert.False(Directory.Exists(vecchia))
                Assert.Equal(nuova, Module1.pathimg)
                Assert.Equal(nuova, SavedSetting()("pathimg"))
                Assert.False(settings.cmdcambia.Enabled)

                ' The same folder again: no image can be copied onto itself, so none is deleted,
                ' nor is the folder.
                settings.Close()
                settings = OpenSettings()
                settings.dir.SelectedPath = nuova
                ' Moving onto the same folder brings four prompts instead of three, and b.jpg
                ' survives with its content.
                Assert.Equal(4, Answering(Sub() settings.cmdcambia.PerformClick()).Count)
                Assert.Equal("b", File.ReadAllText(Path.Combine(nuova, "b.jpg")))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpacityClickShowsAtOnceAndIsAppliedWhenActivated()
        Run(Sub()
                Dim settings As Form4 = OpenSettings()
                For Each clic As Integer In {-1000, 10000}
                    Cursor.Position = New Point(clic, 10)
                    Raise(settings.opa, "OnClick", EventArgs.Empty)
                Next
                ' Clicking far to the right of the slider sets its maximum, 100.
                Assert.Equal(100, settings.opa.Value)
                Cursor.Position = New Point(-1000, 10)
                Raise(settings.opa, "OnClick", EventArgs.Empty)
                ' Clicking far to the left then gives 20, not 0, and the label and the main
                ' window's opacity (0.2) follow at once, without saving.
                Assert.Equal(20, settings.opa.Value)
                Assert.Equal("20%", settings.lblopacità1.Text)
                Assert.Equal(0.2, Forms.menuprincipale.Opacity, 2)

                Module1.opacita = 80
                Raise(Forms.menuprincipale, "OnActivated", EventArgs.Empty)
                Assert.Equal(0.8, Forms.menuprincipale.Opacity, 2)
                Module1.opacita = 20
                Raise(Forms.menuprincipale, "OnActivated", EventArgs.Empty)
                ' On activation the main window shows opacita 80 as 0.8, but opacita 20 as full
                ' opacity, 1.0.
                Assert.Equal(1.0, Forms.menuprincipale.Opacity, 2)
            End Sub)
    End Sub

    <Fact>
    Public Sub SalvaStoresTheFourSettingsAndAnnullaNone()
        Run(Sub()
                Dim settings As Form4 = OpenSettings()
                settings.txturl.Text = "http://cerca.example/?q="
                settings.cmdannulla.PerformClick()
                ' Cancel disposes the window and leaves the stored site address at its default.
                Assert.True(settings.IsDisposed)
                Assert.StartsWith("http://www.cinemadelsilenzio.it/", SavedSetting()("sitofilm"))

                settings = OpenSettings()
                settings.txturl.Text = "http://cerca.example/?q="
                settings.cmddefault.PerformClick()
                ' The default button resets only the text box; it does not save anything.
                Assert.StartsWith("http://www.cinemadelsilenzio.it/", settings.txturl.Text)
                settings.txturl.Text = "http://cerca.example/?q="
                settings.txtcartella.Text = "/tmp/copertine"
                settings.opa.Value = 60
                settings.cmdsalva.PerformClick()
                Dim setting As DataRow = SavedSetting()
                Assert.Equal("http://cerca.example/?q=", setting("sitofilm"))
                Assert.Equal("/tmp/copertine", setting("pathimg"))
                Assert.Equal("60", setting("opacita"))
                ' Save writes all four values as strings; listaimg becomes "True" even though the
                ' test never changes it, while a fresh catalog stores "-1".
                Assert.Equal("True", setting("listaimg"))
                ' The site address is also updated in Module1, so later searches use it without
                ' reloading.
                Assert.Equal("http://cerca.example/?q=", Module1.sitofilm)
            End Sub)
    End Sub
End Class
