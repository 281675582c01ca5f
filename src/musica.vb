' Imports ID3 tags from the MP3 files of a chosen folder into the "musica" table of the shared
' DataSet, saves the whole DataSet to database.xml, and lists, searches, plays and deletes the
' tracks through the grid. For each file the import clears the shared brano record, fills it from
' the tags, and adds a row only when controlla_musica finds no match. Every listing writes the
' table row index into grid column 7, which is how a grid row is found again in the table when
' deleting. Grids are filled from row 0, so callers clear grd first.
Imports HundredMilesSoftware.UltraID3Lib
Imports System.IO

Public Class musica
    ''' <summary>
    ''' Scratch record for the track being imported; clear_musica, Read_File_Tag and
    ''' controlla_musica all work on it, in that order.
    ''' </summary>
    Dim brano As audio
    Private objMP3 As New HundredMilesSoftware.UltraID3Lib.UltraID3

    Private Sub cmdimporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimporta.Click
        ' The table is created and saved before the folder dialog opens, so it exists even if the
        ' user cancels.
        If Not (ds.Tables.Contains("musica")) Then
            Call crea_musica()
            ds.WriteXml(path & "\database.xml")
        End If
        If dir.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim cartella As String
        cartella = dir.SelectedPath()
        Dim files() As String, campo(6) As String
        files = IO.Directory.GetFiles(cartella)
        Dim i As Int32 = 0
        Dim estensione As String
        For n As Integer = 0 To files.Length - 1
            ' Mid is 1-based, so this takes the last three characters: for "C:\a.mp3" (length 8)
            ' Mid(s, 6, 3) gives "mp3".
            estensione = Mid(files(n), files(n).Length - 2, 3)
            If estensione.ToLower = "mp3" Then
                ' Clearing first keeps values from the previous file out of this one if its tags
                ' cannot be read.
                Call clear_musica()
                Call Read_File_Tag(files(n))
                brano.file = files(n)
                ' A True result means no row has the same title, artist and album, so re-importing
                ' a folder adds only new tracks.
                If controlla_musica() Then
                    campo(0) = brano.titolo
                    campo(1) = brano.album
                    campo(2) = brano.artista
                    campo(3) = brano.genere
                    campo(4) = brano.anno
                    campo(5) = brano.file
                    ' Import never sets cover, so this stays the empty string from clear_musica.
                    campo(6) = brano.cover
                    ds.Tables("musica").Rows.Add(campo)
                End If
            End If
        Next
        ds.WriteXml(path & "\database.xml")
        ' carica_musiche writes to grid rows by table index, so the old rows must go first.
        grd.Rows.Clear()
        Call carica_musiche()

    End Sub

    ''' <summary>
    ''' Returns False on the first row that matches brano in titolo, artista and album together, and
    ''' True when none match or the table is missing.
    ''' </summary>
    Public Function controlla_musica() As Boolean
        Dim i As Int32
        If ds.Tables.Contains("musica") Then
            For i = 0 To ds.Tables("musica").Rows.Count - 1
                If ds.Tables("musica").Rows(i)("titolo") = brano.titolo Then
                    If ds.Tables("musica").Rows(i)("artista") = brano.artista Then
                        If ds.Tables("musica").Rows(i)("album") = brano.album Then
                            Return False
                        End If
                    End If
                End If
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' A read error is shown to the user, but the Finally block still copies the tag fields into
    ''' brano.
    ''' </summary>
    Private Sub Read_File_Tag(ByVal nomefile As String)

        Try
            objMP3.Read(nomefile)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            brano.titolo = objMP3.ID3v23Tag.Title
            brano.album = objMP3.ID3v23Tag.Album
            brano.artista = objMP3.ID3v23Tag.Artist
            brano.genere = objMP3.ID3v23Tag.Genre
            brano.anno = objMP3.ID3v23Tag.Year
        End Try
    End Sub

    Public Sub clear_musica()
        brano.titolo = ""
        brano.album = ""
        brano.artista = ""
        brano.genere = ""
        brano.anno = ""
        brano.file = ""
        brano.cover = ""

    End Sub

    Private Sub musica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call carica_musiche()
        cmbtipo.SelectedIndex = 0
    End Sub

    Public Sub carica_musiche()
        ' One PictureBox is reused as a loader; each cell receives the Image it holds at that
        ' moment, or Nothing when the row has no cover.
        Dim pic As New PictureBox
        If ds.Tables.Contains("musica") Then
            For i As Int32 = 0 To ds.Tables("musica").Rows.Count - 1
                grd.Rows.Add()
                grd.Rows.Item(i).Cells(0).Value = ds.Tables("musica").Rows(i)("titolo")
                grd.Rows.Item(i).Cells(1).Value = ds.Tables("musica").Rows(i)("artista")
                grd.Rows.Item(i).Cells(2).Value = ds.Tables("musica").Rows(i)("album")
                grd.Rows.Item(i).Cells(3).Value = ds.Tables("musica").Rows(i)("genere")
                grd.Rows.Item(i).Cells(4).Value = ds.Tables("musica").Rows(i)("anno")
                If ds.Tables("musica").Rows(i)("cover") <> "" Then
                    pic.Load(ds.Tables("musica").Rows(i)("cover"))
                Else
                    pic.Image = Nothing
                End If
                grd.Rows.Item(i).Cells(5).Value = pic.Image
                grd.Rows.Item(i).Cells(6).Value = ds.Tables("musica").Rows(i)("file")
                ' The table row index, read back by cmdcancella_Click to find the row to delete.
                grd.Rows.Item(i).Cells(7).Value = i
            Next
        End If
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        If e.RowIndex > -1 Then
            ' Column 6 holds the file path; missing files are skipped silently.
            If System.IO.File.Exists(grd.Rows.Item(e.RowIndex).Cells(6).Value) Then
                mp3.openPlayer(grd.Rows.Item(e.RowIndex).Cells(6).Value)
            End If
        End If
    End Sub

    Private Sub cmdcancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancella.Click
        If grd.SelectedRows.Count > 0 Then
            Dim id() As Integer
            ReDim id(grd.SelectedRows.Count)
            Dim k As Integer = 0
            ' Scanning from the bottom collects table indexes from high to low, so deleting a row
            ' never shifts the position of one still to be deleted.
            For n As Integer = grd.RowCount - 1 To 0 Step -1
                If grd.Rows(n).Selected Then
                    id(k) = Int(grd.Rows(n).Cells(7).Value)
                    k = k + 1
                End If
            Next
            For n As Integer = 0 To k - 1
                ds.Tables("musica").Rows(id(n)).Delete()
            Next
            ' The change is saved at once and the grid rebuilt from the table.
            ds.WriteXml(path & "\database.xml")
            grd.Rows.Clear()
            Call carica_musiche()
        End If
    End Sub

    Private Sub cmdcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcerca.Click
        Dim tipo As String
        ' Uses the combo's text, while the Enter key handler uses SelectedItem; both are then
        ' looked up in cmbtipo.Items.
        tipo = cmbtipo.Text
        grd.Rows.Clear()
        Call carica_cerca(tipo)
    End Sub
    Public Sub carica_cerca(ByVal tipo As String)
        ' The text becomes a Like pattern, so ? and # typed by the user act as wildcards, and [ is
        ' taken as itself. For example, "ros" becomes "*ros*", which matches "Rosa" after lowercasing.
        Dim cerca As String = "*" + txtcerca.Text.Replace("[", "[[]") + "*"
        Dim pic As New PictureBox
        ' Counts matching rows: matches fill grid rows 0, 1, 2… while column 7 keeps the table
        ' index i, so deletion still works on a filtered list.
        Dim k As Int32 = 0
        Dim stringa As String
        If ds.Tables.Contains("musica") Then
            For i As Int32 = 0 To ds.Tables("musica").Rows.Count - 1
                ' The chosen entry's position in cmbtipo gives the column, in the order of its list
                ' (carica_lang adds the translated titolo, artista, album, genere; the designer adds Anno).
                stringa = ds.Tables("musica").Rows(i).Item({"titolo", "artista", "album", "genere", "anno"}(cmbtipo.Items.IndexOf(tipo)))
                stringa = stringa.ToLower
                cerca = cerca.ToLower
                ' Both sides are lowercased, so the match ignores case.
                If stringa Like cerca Then
                    grd.Rows.Add()
                    grd.Rows.Item(k).Cells(0).Value = ds.Tables("musica").Rows(i)("titolo")
                    grd.Rows.Item(k).Cells(1).Value = ds.Tables("musica").Rows(i)("artista")
                    grd.Rows.Item(k).Cells(2).Value = ds.Tables("musica").Rows(i)("album")
                    grd.Rows.Item(k).Cells(3).Value = ds.Tables("musica").Rows(i)("genere")
                    grd.Rows.Item(k).Cells(4).Value = ds.Tables("musica").Rows(i)("anno")
                    If ds.Tables("musica").Rows(i)("cover") <> "" Then
                        pic.Load(ds.Tables("musica").Rows(i)("cover"))
                    Else
                        pic.Image = Nothing
                    End If
                    grd.Rows.Item(k).Cells(5).Value = pic.Image
                    grd.Rows.Item(k).Cells(6).Value = ds.Tables("musica").Rows(i)("file")
                    grd.Rows.Item(k).Cells(7).Value = i
                    k = k + 1
                End If
            Next
        End If
    End Sub

    Private Sub txtcerca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcerca.KeyPress
        ' Only the Enter key starts a search; other keys just edit the text.
        If e.KeyChar = Chr(Keys.Enter) Then
            Dim tipo As String
            tipo = cmbtipo.SelectedItem
            grd.Rows.Clear()
            Call carica_cerca(tipo)
        End If
    End Sub

    Private Sub txtcerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcerca.TextChanged

    End Sub
End Class
