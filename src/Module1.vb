' Holds the program's shared state and helpers: a DataSet ds saved as database.xml under path, the
' settings fields that go with it, and a second DataSet lang for interface text. The crea_
' routines each add one table or name the dataset, then rewrite the whole file, so path must be
' set before they run. ordina_ and cerca_ sort and search the film and series tables in place by
' title. carica_immagine turns a stored image name into a cover with a faded mirror image below
' it. carica_lang applies the texts of the chosen language file to the forms.
Imports System.Drawing.Imaging

Module Module1
Public id_film, id_serie As Integer
Public ds As New DataSet
Public path, pathimg, lingua As String
Public listaimg As Boolean
Public opacita As Integer
''' <summary>
''' Upper index for the row buffers in ordina_film: 11 gives twelve slots, one for each column that
''' crea_tabella creates.
''' </summary>
Public MAX As Integer = 11
Public max1 As Integer = 9
''' <summary>
''' Copies a file, overwriting the target unless bFailIfExists is nonzero. Returns nonzero on
''' success and 0 on failure, as kernel32's CopyFile did, which also fails, leaving the file as it
''' is, when both names are the same file.
''' </summary>
Public Function CopyFile(ByVal lpExistingFileName As String, _
    ByVal lpNewFileName As String, _
    ByVal bFailIfExists As Long) As Long
    Try
        ' Two names for the same file return 0 before any copy is tried; comparing full paths
        ' makes a relative name match its absolute form.
        If IO.Path.GetFullPath(lpExistingFileName) = IO.Path.GetFullPath(lpNewFileName) Then Return 0
        ' Overwriting is allowed only when bFailIfExists is 0. With 1 and an existing target,
        ' File.Copy throws, and the Catch turns that into 0.
        IO.File.Copy(lpExistingFileName, lpNewFileName, bFailIfExists = 0)
        Return 1
    Catch ex As Exception
        Return 0
    End Try
End Function
Public sitofilm, presta, ritornato As String
''' <summary>
''' Makes sure the setting table has its five columns, each with a default in row 0. A missing table
''' is built with one default row. An existing table only gets the columns it lacks, so values
''' already there are kept; this branch expects row 0 to exist.
''' </summary>
Public Sub crea_setting()
    Dim w(4) As String
    Dim bo As Boolean
    If Not (ds.Tables.Contains("setting")) Then
        ds.Tables.Add("setting")
        ds.Tables("setting").Columns.Add("pathimg")
        ds.Tables("setting").Columns.Add("listaimg")
        ds.Tables("setting").Columns.Add("opacita")
        ds.Tables("setting").Columns.Add("lingua")
        ds.Tables("setting").Columns.Add("sitofilm")
        w(0) = IO.Path.Combine(path, "images")
        w(1) = "-1"
        w(2) = "100"
        w(3) = "ita"
        w(4) = "http://www.cinemadelsilenzio.it/index.php?mod=search&searching=film&x=0&y=0&search="
        ds.Tables("setting").Rows.Add(w)
    Else
        ' Each missing column gets its default only in row 0; any other rows leave that column
        ' empty.
        bo = ds.Tables("setting").Columns.Contains("pathimg")
        If bo = False Then
            ds.Tables("setting").Columns.Add("pathimg")
            ds.Tables("setting").Rows(0).Item("pathimg") = IO.Path.Combine(path, "images")
        End If
        bo = ds.Tables("setting").Columns.Contains("listaimg")
        If bo = False Then
            ds.Tables("setting").Columns.Add("listaimg")
            ds.Tables("setting").Rows(0).Item("listaimg") = "-1"
        End If
        bo = ds.Tables("setting").Columns.Contains("opacita")
        If bo = False Then
            ds.Tables("setting").Columns.Add("opacita")
            ds.Tables("setting").Rows(0).Item("opacita") = "100"
        End If
        bo = ds.Tables("setting").Columns.Contains("lingua")
        If bo = False Then
            ds.Tables("setting").Columns.Add("lingua")
            ds.Tables("setting").Rows(0).Item("lingua") = "ita"
        End If
        bo = ds.Tables("setting").Columns.Contains("sitofilm")
        If bo = False Then
            ds.Tables("setting").Columns.Add("sitofilm")
            ds.Tables("setting").Rows(0).Item("sitofilm") = "http://www.cinemadelsilenzio.it/index.php?mod=search&searching=film&x=0&y=0&search="
        End If
    End If
    ' Written whether or not anything changed, so the file holds the current dataset, including
    ' every other table.
    ds.WriteXml(path & "\database.xml")
End Sub


''' <summary>
''' Adds the music table with seven text columns and saves. Tables.Add throws if a table named
''' musica already exists, so callers must check first.
''' </summary>
Public Sub crea_musica()
    ds.Tables.Add("musica")
    ds.Tables("musica").Columns.Add("titolo")
    ds.Tables("musica").Columns.Add("album")
    ds.Tables("musica").Columns.Add("artista")
    ds.Tables("musica").Columns.Add("genere")
    ds.Tables("musica").Columns.Add("anno")
    ds.Tables("musica").Columns.Add("file")
    ds.Tables("musica").Columns.Add("cover")
    ds.WriteXml(path & "\database.xml")
End Sub
''' <summary>
''' Film columns are positional: ordina_film sorts by column 0, Titolo, and cerca_film looks titles
''' up by name.
''' </summary>
Public Sub crea_tabella()
    ds.Tables.Add("Film")
    ds.Tables("Film").Columns.Add("Titolo")
    ds.Tables("Film").Columns.Add("Descrizione")
    ds.Tables("Film").Columns.Add("Attori")
    ds.Tables("Film").Columns.Add("Regista")
    ds.Tables("Film").Columns.Add("Durata")
    ds.Tables("Film").Columns.Add("Anno")
    ds.Tables("Film").Columns.Add("Genere")
    ds.Tables("Film").Columns.Add("Trama")
    ds.Tables("Film").Columns.Add("Tipo")
    ds.Tables("Film").Columns.Add("DataPrestito")
    ds.Tables("Film").Columns.Add("NomePrestito")
    ds.Tables("Film").Columns.Add("Immagine")
    ds.WriteXml(path & "\database.xml")
End Sub
''' <summary>
''' Same pattern for the series table. Tables.Add throws on an existing table named serie.
''' </summary>
Public Sub crea_serie()
    ds.Tables.Add("serie")
    ds.Tables("serie").Columns.Add("Titolo")
    ds.Tables("serie").Columns.Add("Descrizione")
    ds.WriteXml(path & "\database.xml")
End Sub
Public Sub crea_database()
    ' DataSetName becomes the root element that WriteXml writes, so the file gets a LIBRARY root.
    ds.DataSetName = "LIBRARY"
    ds.WriteXml(path & "\database.xml")
End Sub
''' <summary>
''' Bubble sort of the Film table by its first column. Whole rows are swapped by exchanging their
''' ItemArray values rather than moving DataRow objects. For n rows it makes n passes of n - 1
''' neighbour comparisons: titles C, B, A become B, A, C after one pass and A, B, C after two. An
''' empty or one-row table is left as it is.
''' </summary>
Public Sub ordina_film()
    Dim y, x As Integer
    Dim or1(MAX), or2(MAX) As Object
    ' One pass a row: a title saved at the end may have to move up to the first row, one row
    ' each pass.
    For x = 0 To ds.Tables("Film").Rows.Count - 1
        For y = 0 To (ds.Tables("Film").Rows.Count - 2)
            or1 = ds.Tables("Film").Rows(y).ItemArray()
            or2 = ds.Tables("Film").Rows(y + 1).ItemArray()
            ' StrComp is positive only when the upper title sorts after the lower one. Equal
            ' titles are never swapped, so duplicates keep their relative order.
            If StrComp(or1(0), or2(0)) > 0 Then
                ' Both assignments use arrays read before either row changed, so neither swap step
                ' loses a value.
                ds.Tables("Film").Rows(y + 1).ItemArray() = or1
                ds.Tables("Film").Rows(y).ItemArray() = or2
            End If
        Next
    Next
End Sub
''' <summary>
''' Linear search returning the index of the first Film row whose Titolo equals cerca, or -1 when
''' none does. With rows Alien and Brazil, a search for Brazil returns 1. The index depends on the
''' current row order, so ordina_film changes it. With no declared return type, the result is an
''' Object.
''' </summary>
Public Function cerca_film(ByVal cerca As String)
    Dim y As Integer
    For y = 0 To (ds.Tables("Film").Rows.Count - 1)
        If ds.Tables("Film").Rows(y).Item("Titolo") = cerca Then
            Return y
        End If
    Next
    Return -1
End Function
''' <summary>
''' Same bubble sort as ordina_film, for the serie table. The two-slot buffers are replaced by each
''' ItemArray read.
''' </summary>
Public Sub ordina_serie()
    Dim y, x As Integer
    Dim or1(1), or2(1) As Object
    For x = 0 To ds.Tables("serie").Rows.Count - 1
        For y = 0 To (ds.Tables("serie").Rows.Count - 2)
            or1 = ds.Tables("serie").Rows(y).ItemArray()
            or2 = ds.Tables("serie").Rows(y + 1).ItemArray()
            If StrComp(or1(0), or2(0)) > 0 Then
                ds.Tables("serie").Rows(y + 1).ItemArray() = or1
                ds.Tables("serie").Rows(y).ItemArray() = or2
            End If
        Next
    Next
End Sub
''' <summary>
''' Same lookup as cerca_film on the serie table, giving the first matching index or -1.
''' </summary>
Public Function cerca_serie(ByVal cerca As String)
    Dim y As Integer
    For y = 0 To (ds.Tables("serie").Rows.Count - 1)
        If ds.Tables("serie").Rows(y).Item("Titolo") = cerca Then
            Return y
        End If
    Next
    Return -1
End Function

''' <summary>
''' Builds a cover: the picture at full size with a left margin, and below it a faded, slanted
''' mirror of its lower part. Any unusable name yields a 1 by 1 blank bitmap, so callers always get
''' an Image. The returned bitmap is new and is the caller's to dispose.
''' </summary>
Public Function carica_immagine(ByVal txtimmagine As String) As Image
    Dim txtimg As String
    Dim img1, img2 As PictureBox
    Dim y, x, z As Integer
    Dim pa As Bitmap
    ' Only a name that starts with "/" and exists once appended to pathimg produces a path. An
    ' http address or any other existing file still ends with an empty txtimg, as an empty name
    ' does.
    If ((Mid(txtimmagine, 1, 4) = "http") Or System.IO.File.Exists(txtimmagine) Or (Mid(txtimmagine, 1, 1) = "/")) And Not txtimmagine = "" Then
        If Mid(txtimmagine, 1, 1) = "/" Then
            If System.IO.File.Exists(pathimg & txtimmagine) Then
                txtimg = pathimg & txtimmagine
            Else
                txtimg = ""
            End If
        Else
            txtimg = ""
        End If
    Else
        txtimg = ""
    End If

    If Not txtimg = "" Then
        img1 = New PictureBox
        img2 = New PictureBox
        img1.Load(txtimg)
        img2.Load(txtimg)
        ' Rotate180FlipX is a vertical flip, so img2's top rows are the picture's bottom rows.
        img2.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
        Dim i As Drawing.Image = img1.Image
        ' The canvas is 1.4 times as wide and 1.2 times as high as the picture, and z is a fifth
        ' of the picture width. A 100 by 150 picture gives x = 140, y = 180 and z = 20.
        y = i.Height * 1.2
        x = i.Width * 1.4
        Dim w As Integer
        pa = New Bitmap(x, y)
        Dim g As Graphics = Graphics.FromImage(pa)
        z = x / 7
        Dim len(2) As Drawing.Point
        ' The points are the target's upper-left, upper-right and lower-left corners, so the
        ' picture is drawn unscaled at (z, 0).
        len(0) = New Drawing.Point(z, 0)
        len(1) = New Drawing.Point(i.Width + z, 0)
        len(2) = New Drawing.Point(z, i.Height)

        g.DrawImage(i, len)
        w = i.Height
        ' The reflection starts 5 pixels below the picture, at 155 in the example.
        w = w + 5
        i = img2.Image

        ' Only the alpha entry differs from the identity matrix, so the reflection keeps its
        ' colours at 60 percent opacity.
        Dim colorMatrixElements As Single()() = { _
      New Single() {1, 0, 0, 0, 0}, _
      New Single() {0, 1, 0, 0, 0}, _
      New Single() {0, 0, 1, 0, 0}, _
      New Single() {0, 0, 0, 0.6F, 0}, _
      New Single() {0, 0, 0, 0, 1}}

        Dim colorMatrix As ColorMatrix = New ColorMatrix(colorMatrixElements)
        Dim iat As ImageAttributes = New ImageAttributes
        iat.SetColorMatrix(colorMatrix)
        Dim len2(2) As Drawing.Point
        len2(0) = New Drawing.Point(z, w)
        len2(1) = New Drawing.Point(i.Width + z, w)
        ' The lower-left corner moves x / 7 to the right and down to 96 percent of the canvas
        ' height, so the target leans right. In the example it runs from (20, 155) and (120, 155)
        ' down to about (40, 173).
        len2(2) = New Point(z + x / 7, y * 0.96)

        ' The source is the top fifth of the flipped image, 30 rows of a 150-row picture, squeezed
        ' into the shorter band.
        g.DrawImage(i, len2, New Rectangle(0, 0, i.Width, i.Height / 5), GraphicsUnit.Pixel, iat)
        ' The Graphics and both loaded images are released once drawing ends; only pa is kept.
        g.Dispose()
        img1.Image.Dispose()
        img2.Image.Dispose()
        img1.Dispose()
        img2.Dispose()
        Return pa
    Else
        Return New Bitmap(1, 1)
    End If
End Function
Public lang As New DataSet
''' <summary>
''' Reads one text from the first row of a table in lang. It only works between the ReadXml and
''' Clear calls in carica_lang, and the file must contain that table and column.
''' </summary>
Public Function carica_lingua(ByVal tabella As String, ByVal campo As String) As String
    Return lang.Tables(tabella).Rows(0).Item(campo)
End Function
Public Sub carica_lang()
    ' When the file for lingua is missing, nothing changes and the forms keep their current texts.
    If System.IO.File.Exists(Application.StartupPath & "\" & lingua & ".xml") Then

        lang.ReadXml(Application.StartupPath & "\" & lingua & ".xml")
        menuprincipale.mnumenu.Text = carica_lingua("main", "menu")
        menuprincipale.mnufilm.Text = carica_lingua("main", "film")
        menuprincipale.mnumusica.Text = carica_lingua("main", "musica")
        menuprincipale.mnuimpostazioni.Text = carica_lingua("main", "impostazioni")
        menuprincipale.mnubackup.Text = carica_lingua("main", "backup")
        menuprincipale.mnuesci.Text = carica_lingua("main", "esci")
        menuprincipale.mnuripristina.Text = carica_lingua("main", "ripristina")
        menuprincipale.mnuesegui.Text = carica_lingua("main", "esegui")
        menuprincipale.mnuserietv.Text = carica_lingua("main", "serietv")
        menuprincipale.mnuschedefilm.Text = carica_lingua("main", "schedafilm")
        menuprincipale.mnulistafilm.Text = carica_lingua("main", "listafilm")
        menuprincipale.mnugiochi.Text = carica_lingua("main", "giochi")
        menuprincipale.mnuschedamusiche.Text = carica_lingua("main", "schedamusiche")
        menuprincipale.mnuinformazioni.Text = carica_lingua("main", "informazioni")
        menuprincipale.mnucontattaci.Text = carica_lingua("main", "contattaci")
        menuprincipale.cmdagg.Text = carica_lingua("main", "aggiorna")

        AboutBox1.Text = carica_lingua("info", "impostazioni")
        AboutBox1.LabelVersion.Text = carica_lingua("info", "versione")

        browserserie.Text = carica_lingua("brwserie", "serietv")
        browserserie.cmdscarica.Text = carica_lingua("brwserie", "scarica")

        frmweb.Text = carica_lingua("brwfilm", "film")
        frmweb.cmdscarica.Text = carica_lingua("brwfilm", "scarica")

        Form2.Text = carica_lingua("lsfilm", "film")
        ' Headers are set by column index, and column 0 of Form2's grid keeps its header.
        Form2.grd.Columns(1).HeaderText = carica_lingua("lsfilm", "titolo")
        Form2.grd.Columns(3).HeaderText = carica_lingua("lsfilm", "genere")
        Form2.grd.Columns(2).HeaderText = carica_lingua("lsfilm", "regista")
        Form2.grd.Columns(4).HeaderText = carica_lingua("lsfilm", "disponibile")

        Form3.Text = carica_lingua("scfilm", "film")
        Form3.cmdnuovo.Text = carica_lingua("scfilm", "nuovo")
        Form3.cmdsalva.Text = carica_lingua("scfilm", "salva")
        Form3.cmdelimina.Text = carica_lingua("scfilm", "elimina")
        Form3.lblsceglifilm.Text = carica_lingua("scfilm", "scegli")
        Form3.cmdcerca.Text = carica_lingua("scfilm", "cerca")
        Form3.lblattori.Text = carica_lingua("scfilm", "attori")
        Form3.lblgenere.Text = carica_lingua("scfilm", "genere")
        Form3.lblanno.Text = carica_lingua("scfilm", "anno")
        Form3.lblregista.Text = carica_lingua("scfilm", "regista")
        Form3.lbldurata.Text = carica_lingua("scfilm", "durata")
        Form3.lbltipo.Text = carica_lingua("scfilm", "tipo")
        Form3.lbldescrizione.Text = carica_lingua("scfilm", "descrizione")
        Form3.cmdpresta.Text = carica_lingua("scfilm", "presta")
        ' presta and ritornato are copied to module fields because lang is emptied at the end of
        ' this routine.
        presta = Form3.cmdpresta.Text
        ritornato = carica_lingua("scfilm", "ritornato")
        Form3.cmdapri.Text = carica_lingua("scfilm", "apri")
        Form3.lblpercorso.Text = carica_lingua("scfilm", "percorso")
        Form3.lblachi.Text = carica_lingua("scfilm", "achi")
        Form3.lbldata.Text = carica_lingua("scfilm", "data")
        Form3.Tool.SetToolTip(Form3.immagine, carica_lingua("scfilm", "immagine"))
        Form3.Tool.SetToolTip(Form3.primo, carica_lingua("scfilm", "primo"))
        Form3.Tool.SetToolTip(Form3.indietro, carica_lingua("scfilm", "indietro"))
        Form3.Tool.SetToolTip(Form3.avanti, carica_lingua("scfilm", "avanti"))
        Form3.Tool.SetToolTip(Form3.ultimo, carica_lingua("scfilm", "ultimo"))

        Form4.Text = carica_lingua("impo", "impostazioni")
        Form4.gpgenerale.Text = carica_lingua("impo", "generale")
        Form4.gpfilm.Text = carica_lingua("impo", "film")
        Form4.lblopacità.Text = carica_lingua("impo", "opacità")
        Form4.lblcartella.Text = carica_lingua("impo", "cartella")
        Form4.cmdcambia.Text = carica_lingua("impo", "cambia")
        Form4.cmdannulla.Text = carica_lingua("impo", "annulla")
        Form4.cmdsalva.Text = carica_lingua("impo", "salva")
        Form4.lblurl.Text = carica_lingua("impo", "url")

        musica.Text = carica_lingua("musica", "mus")
        musica.cmdimporta.Text = carica_lingua("musica", "importa")
        musica.cmdcancella.Text = carica_lingua("musica", "cancella")

        ' Clearing first stops a reload from duplicating entries. The add order fixes which field
        ' each index names, and index 0 is then selected.
        musica.cmbtipo.Items.Clear()
        musica.cmbtipo.Items.Add(carica_lingua("musica", "titolo"))
        musica.cmbtipo.Items.Add(carica_lingua("musica", "artista"))
        musica.cmbtipo.Items.Add(carica_lingua("musica", "album"))
        musica.cmbtipo.Items.Add(carica_lingua("musica", "genere"))
        musica.cmbtipo.SelectedIndex = 0

        musica.cmdcerca.Text = carica_lingua("musica", "cerca")
        musica.grd.Columns(0).HeaderText = carica_lingua("musica", "titolo")
        musica.grd.Columns(1).HeaderText = carica_lingua("musica", "artista")
        musica.grd.Columns(2).HeaderText = carica_lingua("musica", "album")
        musica.grd.Columns(3).HeaderText = carica_lingua("musica", "genere")
        musica.grd.Columns(4).HeaderText = carica_lingua("musica", "anno")


        serietv.Text = carica_lingua("serietv", "film")
        serietv.cmdnuovo.Text = carica_lingua("serietv", "nuovo")
        serietv.cmdsalva.Text = carica_lingua("serietv", "salva")
        serietv.cmdelimina.Text = carica_lingua("serietv", "elimina")
        serietv.lblscegli.Text = carica_lingua("serietv", "scegli")
        serietv.cmdcerca.Text = carica_lingua("serietv", "cerca")
        serietv.Tool.SetToolTip(serietv.primo, carica_lingua("serietv", "primo"))
        serietv.Tool.SetToolTip(serietv.indietro, carica_lingua("serietv", "indietro"))
        serietv.Tool.SetToolTip(serietv.avanti, carica_lingua("serietv", "avanti"))
        serietv.Tool.SetToolTip(serietv.ultimo, carica_lingua("serietv", "ultimo"))
        ' Clear removes the rows but keeps the tables, so the next ReadXml places its row at index
        ' 0 again.
        lang.Clear()
    End If
End Sub

End Module
