''' <summary>
''' Checks the music window: importing a folder's songs from their ID3 tags, searching, playing and
''' deleting them. WriteMp3 builds tagged files with TagLib, and ImportSongs feeds a folder through
''' the import button. Titles reads the grid's titles sorted, so the checks do not depend on row
''' order.
''' </summary>
Public Class MusicTests
    ''' <summary>Writes a short MPEG audio file whose ID3v2.3 tag has the given frames (Nothing: no frame).</summary>
    Private Shared Sub WriteMp3(ByVal file As String, ByVal title As String, ByVal artist As String, ByVal album As String, ByVal genre As String, ByVal year As UInteger)
        Dim frame(416) As Byte
        ' Eight copies of a 417-byte block, each opening with the same four header bytes, make up
        ' the file's audio part.
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        IO.File.WriteAllBytes(file, Enumerable.Repeat(frame, 8).SelectMany(Function(f) f).ToArray())
        ' Forcing the default version makes TagLib write an ID3v2.3 tag, not its newer default.
        TagLib.Id3v2.Tag.DefaultVersion = 3
        TagLib.Id3v2.Tag.ForceDefaultVersion = True
        Using song As TagLib.File = TagLib.File.Create(file)
            Dim tag As TagLib.Tag = song.GetTag(TagLib.TagTypes.Id3v2, True)
            tag.Title = title
            ' Nothing becomes an empty array, so no artist or genre frame is written.
            tag.Performers = If(artist Is Nothing, New String() {}, {artist})
            tag.Album = album
            tag.Genres = If(genre Is Nothing, New String() {}, {genre})
            tag.Year = year
            song.Save()
        End Using
    End Sub

    ''' <summary>Imports a folder of three songs, one of them repeated, and a text file.</summary>
    Private Shared Function ImportSongs() As musica
        Dim folder As String = Path.Combine(Path.GetTempPath(), "brani")
        ' The folder is rebuilt on every call, so files left from another test cannot add songs.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        WriteMp3(Path.Combine(folder, "1.mp3"), "Caruso", "Lucio Dalla", "Dallamericaruso", "Pop", 1986)
        WriteMp3(Path.Combine(folder, "2.mp3"), "Caruso", "Lucio Dalla", "Dallamericaruso", "Pop", 1986)
        ' The upper-case extension and the missing album, genre and year are meant to be handled.
        ' The text file should be skipped.
        WriteMp3(Path.Combine(folder, "3.MP3"), "Azzurro", "Paolo Conte", Nothing, Nothing, 0)
        File.WriteAllText(Path.Combine(folder, "note.txt"), "")
        Forms.menuprincipale.mnuschedamusiche.PerformClick()
        Dim music As musica = Forms.musica
        music.dir.SelectedPath = folder
        Answering(Sub() music.cmdimporta.PerformClick())
        Return music
    End Function

    Private Shared Function Titles(ByVal music As musica) As IEnumerable(Of String)
        Return music.grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(t) t).ToList()
    End Function

    <Fact>
    Public Sub ImportStoresTheTagsOfEachSongOnce()
        Run(Sub()
                Dim music As musica = ImportSongs()
                Dim saved As DataSet = Ui.Saved()
                Dim songs As DataRow() = saved.Tables("musica").Select("", "titolo")
                ' Two identical songs are stored once, so two rows remain.
                Assert.Equal(2, songs.Length)
                ' Missing frames come back as empty strings, and year 0 as "".
                Assert.Equal({"Azzurro", "", "Paolo Conte", "", ""}, {"titolo", "album", "artista", "genere", "anno"}.Select(Function(c) CStr(songs(0)(c))))
                Assert.Equal({"Caruso", "Dallamericaruso", "Lucio Dalla", "Pop", "1986"}, {"titolo", "album", "artista", "genere", "anno"}.Select(Function(c) CStr(songs(1)(c))))
                Assert.Equal({"Azzurro", "Caruso"}, Titles(music))
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchByTheChosenFieldInAnyLanguageWithALikePatternThenDeleteAndPlay()
        Run(Sub()
                Dim music As musica = ImportSongs()
                Forms.menuprincipale.deu.PerformClick()
                ' German relabels the field chooser, whose first entry is the title.
                Assert.Equal("Titel", music.cmbtipo.Text)
                music.txtcerca.Text = "car"
                music.cmdcerca.PerformClick()
                Assert.Equal({"Caruso"}, Titles(music))
                music.cmbtipo.SelectedIndex = 1
                ' Field 1 is the artist. "p?olo" matches Paolo Conte, as ? stands for any single
                ' character.
                music.txtcerca.Text = "p?olo"
                music.cmdcerca.PerformClick()
                Assert.Equal({"Azzurro"}, Titles(music))
                music.cmbtipo.SelectedIndex = 0
                music.txtcerca.Text = "CAR"
                ' Enter in the search box searches like the button, and "CAR" still finds Caruso.
                Raise(music.txtcerca, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
                Assert.Equal({"Caruso"}, Titles(music))

                Raise(music.grd, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                ' Either copy's path may reach the player, since both carry the same tags.
                Assert.Matches("/brani/[12]\.mp3$", music.mp3.URL)

                music.grd.ClearSelection()
                music.grd.Rows(0).Selected = True
                music.cmdcancella.PerformClick()
                Assert.Equal({"Azzurro"}, Module1.ds.Tables("musica").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("titolo"))))
                Assert.Equal({"Azzurro"}, Titles(music))
            End Sub)
    End Sub
End Class
