''' <summary>
''' Edits a film archive one row at a time from the shared DataSet's "Film" table, with id_film as
''' the current row index that every handler reads and moves. carica_combo fills the title list in
''' row order and carica_dati copies row id_film into the controls, so navigation only has to change
''' id_film and reload. New, delete and save change the table and write the whole DataSet to
''' database.xml under path. They then rebuild the list and reload the row so the index, the combo
''' and the fields stay in step. Loan state lives both in the DataPrestito column and in the
''' cmdpresta caption.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the form in the top-left corner of its container.
        Me.Top = 0
        Me.Left = 0

        ' The title list is filled before carica_dati shows row id_film; when no table exists,
        ' carica_combo only disables save and delete.
        carica_combo()
        carica_dati()



    End Sub

    Private Sub cmdnuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnuovo.Click
        Dim scam(MAX) As String


        cmdsalva.Enabled = True
        ' Both field groups are enabled so the blank row can be typed into at once.
        gb1.Enabled = True
        gb2.Enabled = True


        'Se il database è vuoto aggiungo la tabella altrimenti chiamo nuova riga
        If Not ds.Tables.Contains("Film") Then
            crea_tabella()
        End If

        ' Twelve empty values fill the twelve columns in order to make a blank film row.
        scam(0) = ""
        scam(1) = ""
        scam(2) = ""
        scam(3) = ""
        scam(4) = ""
        scam(5) = ""
        scam(6) = ""
        scam(7) = ""
        scam(8) = ""
        scam(9) = ""
        scam(10) = ""
        scam(11) = ""
        ' The blank row is written to database.xml at once, so the new film exists on disk before
        ' cmdsalva is pressed.
        ds.Tables("Film").Rows.Add(scam)

        ds.WriteXml(path & "\database.xml")
        ' id_film becomes the row index that cerca_film gives for an empty title, which is the row
        ' carica_dati then shows.
        id_film = cerca_film("")

        carica_dati()
    End Sub

    Private Sub cmdelimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdelimina.Click

        ' id_film must be a valid row index here; ordina_film runs before saving so the written
        ' file keeps its sorted order.
        ds.Tables("Film").Rows(id_film).Delete()
        ordina_film()
        ds.WriteXml(path & "\database.xml")

        ' When films remain, the view jumps to the first row rather than to a neighbour of the
        ' deleted one.
        If ds.Tables("Film").Rows.Count > 0 Then
            id_film = 0
            carica_combo()
            carica_dati()
        Else
            'Se il database è vuoto rimuovo la tabella principale
            ds.Tables.Remove("Film")
            ' Removing the table puts the form back in its empty state: the navigation handlers
            ' check Tables.Contains, and cmdnuovo recreates the table through crea_tabella.
            cmdsalva.Enabled = False
            cmdelimina.Enabled = False
            gb1.Enabled = False
            gb2.Enabled = False

            cmb.Items.Clear()

            ' azzera_dati clears only the id and title boxes.
            azzera_dati()

        End If
    End Sub

    Private Sub cmdsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalva.Click
        salva_film()
    End Sub

    ''' <summary>
    ''' An id_film of -1 means there is nothing to show: a message is displayed and the editing
    ''' groups are disabled; any other value must be a valid row index.
    ''' </summary>
    Sub carica_dati()

        If id_film = -1 Then
            MsgBox("Nessun Film presente in archivio")
            gb1.Enabled = False
            gb2.Enabled = False

        Else
            txtid.Text = id_film
            txttitolo.Text = ds.Tables("Film").Rows(id_film).Item("Titolo")
            txtdescrizione.Text = ds.Tables("Film").Rows(id_film).Item("Descrizione")
            txttrama.Text = ds.Tables("Film").Rows(id_film).Item("Trama")

            ' The play button is enabled only when Trama holds the path of an existing file,
            ' because cmdapri passes that text to video.openPlayer.
            If System.IO.File.Exists(txttrama.Text) = True And txttrama.Text <> "" Then
                cmdapri.Enabled = True

            Else
                cmdapri.Enabled = False
            End If
            txtdurata.Text = ds.Tables("Film").Rows(id_film).Item("Durata")
            txtanno.Text = ds.Tables("Film").Rows(id_film).Item("Anno")
            txtgenere.Text = ds.Tables("Film").Rows(id_film).Item("Genere")
            txttipo.Text = ds.Tables("Film").Rows(id_film).Item("Tipo")
            txtattori.Text = ds.Tables("Film").Rows(id_film).Item("Attori")
            txtregista.Text = ds.Tables("Film").Rows(id_film).Item("Regista")

            ' A loan date of 01/01/1960 marks a film that is not on loan; cmdpresta_Click and the
            ' Else branch write the same value back.
            If ds.Tables("Film").Rows(id_film).Item("DataPrestito") > "01/01/1960" Then
                txtdataprestito.Value = ds.Tables("Film").Rows(id_film).Item("DataPrestito")
                txtnomeprestito.Text = ds.Tables("Film").Rows(id_film).Item("NomePrestito")
                txtdataprestito.Enabled = True
                txtnomeprestito.Enabled = True
                lbldata.Enabled = True
                lblachi.Enabled = True
                ' The button caption doubles as the loan state that cmdpresta_Click reads, so
                ' ritornato and presta must differ.
                cmdpresta.Text = ritornato

            Else
                ' The picker takes the no-loan date that salva_film writes back as "01/01/1960".
                txtdataprestito.Value = #1/1/1960#
                txtnomeprestito.Text = ""
                txtdataprestito.Enabled = False
                txtnomeprestito.Enabled = False
                lbldata.Enabled = False
                lblachi.Enabled = False
                cmdpresta.Text = presta


            End If


            txtimmagine.Text = ds.Tables("Film").Rows(id_film).Item("Immagine")

            ' carica_immagine turns the stored text, "/" followed by a file name, into the picture
            ' shown.
            immagine.Image = carica_immagine(txtimmagine.Text)


        End If
    End Sub


    Sub azzera_dati()
        txtid.Text = ""
        txttitolo.Text = ""


    End Sub

    Private Sub immagine_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles immagine.DoubleClick, PictureBox1.DoubleClick

        ' Cancelling the dialog leaves the current image untouched.
        If dia.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If System.IO.File.Exists(dia.FileName) = True And dia.FileName <> "" Then
            ' The cover is copied into the images folder and stored as "/" and its file name, the
            ' form that carica_immagine reads.
            Dim nome As String = IO.Path.GetFileName(dia.FileName)
            Dim copia As String = IO.Path.Combine(pathimg, nome)
            ' CreateDirectory does nothing when the folder already exists.
            IO.Directory.CreateDirectory(pathimg)
            ' The copy is skipped when the chosen file already is the target, because a file
            ' cannot be copied onto itself; any other file of the same name in pathimg is
            ' overwritten.
            If IO.Path.GetFullPath(dia.FileName) <> IO.Path.GetFullPath(copia) Then IO.File.Copy(dia.FileName, copia, True)
            ' Only the text box and the picture change here; the row gets the new name when
            ' salva_film runs.
            txtimmagine.Text = "/" & nome
            immagine.Image = carica_immagine(txtimmagine.Text)

        End If


    End Sub

    Private Sub primo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles primo.Click
        ' Each navigation button first checks that the table exists and has rows, so it does
        ' nothing on an empty archive.
        If ds.Tables.Contains("Film") AndAlso ds.Tables("Film").Rows.Count > 0 Then
            id_film = 0
            carica_dati()

        End If
    End Sub

    Private Sub indietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles indietro.Click
        If ds.Tables.Contains("Film") AndAlso ds.Tables("Film").Rows.Count > 0 Then
            ' Movement stops at the ends and does not wrap; with 3 rows, avanti at index 2 and
            ' indietro at index 0 do nothing.
            If id_film > 0 Then
                id_film = id_film - 1
                carica_dati()
            End If
        End If
    End Sub

    Private Sub avanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles avanti.Click
        If ds.Tables.Contains("Film") AndAlso ds.Tables("Film").Rows.Count > 0 Then
            If id_film < ds.Tables("Film").Rows.Count - 1 Then
                id_film = id_film + 1
                carica_dati()
            End If
        End If
    End Sub

    Private Sub ultimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultimo.Click
        If ds.Tables.Contains("Film") AndAlso ds.Tables("Film").Rows.Count > 0 Then
            id_film = ds.Tables("Film").Rows.Count - 1
            carica_dati()
        End If
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb.SelectedIndexChanged
        ' A combo index equals a row index because carica_combo inserts titles in row order.
        id_film = cmb.SelectedIndex

        carica_dati()
    End Sub

    ''' <summary>
    ''' Only the controls and the caption change here; the loan reaches the row and the file when
    ''' salva_film runs.
    ''' </summary>
    Private Sub cmdpresta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpresta.Click
        If cmdpresta.Text = ritornato Then

            txtdataprestito.Value = #1/1/1960#
            txtnomeprestito.Text = ""
            txtdataprestito.Enabled = False
            txtnomeprestito.Enabled = False
            lbldata.Enabled = False
            lblachi.Enabled = False


            cmdpresta.Text = presta
        Else
            ' Lending sets today's date and leaves the borrower's name for the user to type.
            txtdataprestito.Value = Now.Date
            txtdataprestito.Enabled = True
            txtnomeprestito.Enabled = True
            lbldata.Enabled = True
            lblachi.Enabled = True


            cmdpresta.Text = ritornato

        End If
    End Sub

    Sub carica_combo()
        If ds.Tables.Contains("Film") Then
            cmb.Items.Clear()
            For rec As Integer = 0 To ds.Tables("Film").Rows.Count - 1
                ' Item rec holds row rec's title, which keeps combo indexes aligned with row
                ' indexes.
                cmb.Items.Insert(rec, ds.Tables("Film").Rows(rec).Item("titolo"))
            Next

        Else
            ' Without a table, saving and deleting are disabled because both need a current row.
            cmdsalva.Enabled = False
            cmdelimina.Enabled = False
        End If
    End Sub

    Private Sub cmdcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcerca.Click, Button7.Click
        If txttitolo.Text <> "" Then
            Dim temp As String = txttitolo.Text
            ' The title is URL-encoded: spaces become "+", e.g. "La dolce vita" is sent as
            ' "La+dolce+vita", and "&", "#" and accented letters are escaped.
            temp = System.Net.WebUtility.UrlEncode(temp)
            ' The browser form opens as a maximized MDI child of menuprincipale, at sitofilm
            ' followed by the encoded title.
            frmweb.MdiParent = menuprincipale
            frmweb.web.Navigate(sitofilm & temp)
            frmweb.Show()
            frmweb.WindowState = FormWindowState.Maximized

        Else
            ' An empty title starts no search.
            MsgBox("Inserisci un titolo")
        End If
    End Sub

    Sub salva_film()
        cmdelimina.Enabled = True
        ' The title is kept before saving because ordina_film can move the row, and
        ' cerca_film(titolo) finds its new index afterwards.
        Dim titolo As String = txttitolo.Text


        ds.Tables("Film").Rows(id_film).Item("Titolo") = txttitolo.Text
        ds.Tables("Film").Rows(id_film).Item("Descrizione") = txtdescrizione.Text
        ds.Tables("Film").Rows(id_film).Item("Trama") = txttrama.Text
        ds.Tables("Film").Rows(id_film).Item("Durata") = txtdurata.Text
        ds.Tables("Film").Rows(id_film).Item("Anno") = txtanno.Text
        ds.Tables("Film").Rows(id_film).Item("Genere") = txtgenere.Text
        ds.Tables("Film").Rows(id_film).Item("Tipo") = txttipo.Text
        ds.Tables("Film").Rows(id_film).Item("Attori") = txtattori.Text
        ds.Tables("Film").Rows(id_film).Item("Regista") = txtregista.Text


        ' The date is stored as dd/MM/yyyy text, so the no-loan date becomes "01/01/1960", the
        ' value carica_dati compares against.
        ds.Tables("Film").Rows(id_film).Item("DataPrestito") = Format(txtdataprestito.Value.Date, "dd/MM/yyyy")
        ds.Tables("Film").Rows(id_film).Item("NomePrestito") = txtnomeprestito.Text
        ds.Tables("Film").Rows(id_film).Item("Immagine") = txtimmagine.Text

        ordina_film()
        ds.WriteXml(path & "\database.xml")

        carica_combo()
        ' The list is rebuilt before the lookup, so the combo order already matches the sorted
        ' rows when carica_dati shows the saved film.
        id_film = cerca_film(titolo)
        carica_dati()

    End Sub

    Private Sub gb1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gb1.Enter, GroupBox4.Enter

    End Sub

    Private Sub cmdapri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdapri.Click, Button6.Click
        ' The Trama text is passed as the file path to play.
        video.openPlayer(txttrama.Text)
    End Sub

    Private Sub txttrama_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttrama.DoubleClick, TextBox2.DoubleClick
        ' Double-clicking the Trama box puts a chosen file path in it.
        If dia.ShowDialog = Windows.Forms.DialogResult.OK Then
            txttrama.Text = dia.FileName
        End If
    End Sub

    Private Sub txttitolo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttitolo.KeyPress

        ' Enter in the title box runs the same encoded-title search as cmdcerca, but against a
        ' fixed search address instead of sitofilm.
        If e.KeyChar = Chr(Keys.Enter) Then
            If txttitolo.Text <> "" Then

                Dim temp As String = txttitolo.Text
                temp = System.Net.WebUtility.UrlEncode(temp)
                frmweb.MdiParent = menuprincipale
                frmweb.web.Navigate("http://www.cinemadelsilenzio.it/index.php?mod=search&searching=film&search=" & temp & "&x=0&y=0")
                frmweb.Show()
                frmweb.WindowState = FormWindowState.Maximized

            Else
                MsgBox("Inserisci un titolo")
            End If


        End If

    End Sub

End Class
