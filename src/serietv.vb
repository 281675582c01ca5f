''' <summary>
''' Browses, edits and stores TV series records kept in the "serie" table of the shared DataSet,
''' writing the whole set to database.xml under path after each add, save or delete. id_serie holds
''' the current row index, and every display goes through carica_serie, which fills the title box
''' and shows the stored URL in the web control. The navigation buttons and the combo only change
''' id_serie and then call carica_serie. The search button and Enter in the title box open
''' browserserie as an MDI child on the matching Wikipedia page.
''' </summary>
Public Class serietv
    ''' <summary>
    ''' URL of the current record, copied into Descrizione on save; the value "http:\\" means no
    ''' page and hides the web control.
    ''' </summary>
    Public urlserie As String
    Private Sub serietv_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
        carica_combo()
        carica_serie()
    End Sub

    Private Sub cmdnuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnuovo.Click
        ' Array values fill the new row's columns in order: an empty title, then the placeholder
        ' URL.
        Dim valore(1) As String
        cmdsalva.Enabled = True
        If ds.Tables.Contains("serie") = False Then
            crea_serie()
        End If
        valore(0) = ""
        valore(1) = "http:\\"
        ds.Tables("serie").Rows.Add(valore)
        ds.WriteXml(path & "\database.xml")
        ' The new row is found by its empty title, so carica_serie shows the blank record ready
        ' for editing.
        id_serie = cerca_serie("")
        carica_serie()
    End Sub

    Private Sub cmdelimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdelimina.Click
        ' Sorting and writing happen before the count check, so when the last row is deleted, the
        ' empty table is saved before it is removed from the set.
        ds.Tables("serie").Rows(id_serie).Delete()
        ordina_serie()
        ds.WriteXml(path & "\database.xml")
        If ds.Tables("serie").Rows.Count > 0 Then
            id_serie = 0
            carica_combo()
            carica_serie()

        Else
            ' Without the table, the Contains checks make every navigation button do nothing until
            ' cmdnuovo recreates it.
            ds.Tables.Remove("serie")
            cmdsalva.Enabled = False
            cmdelimina.Enabled = False
            cmb.Items.Clear()
            azzera_serie()
        End If
    End Sub

    Private Sub cmdsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalva.Click
        salva_serie()
    End Sub
    Sub carica_serie()
        ' -1 is the no-record value; returning here avoids indexing the rows with it.
        If id_serie = -1 Then
            MsgBox("Nessuna serie TV presente in archivio")
            Return
        End If
        txtid.Text = id_serie

        txttitolo.Text = ds.Tables("serie").Rows(id_serie)("Titolo")
        ' An empty Descrizione leaves urlserie as it was, so the previous URL stays in use.
        If ds.Tables("serie").Rows(id_serie)("Descrizione") <> "" Then
            urlserie = ds.Tables("serie").Rows(id_serie)("Descrizione")
        End If
        If urlserie <> "http:\\" Then
            web.Navigate(urlserie)
            web.Visible = True
        Else
            web.Visible = False
        End If
    End Sub
    Sub azzera_serie()
        txtid.Text = ""

        txttitolo.Text = ""
        urlserie = "http:\\"
    End Sub

    Private Sub primo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles primo.Click
        If ds.Tables.Contains("serie") AndAlso ds.Tables("serie").Rows.Count > 0 Then
            id_serie = 0
            carica_serie()
        End If
    End Sub

    Private Sub indietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles indietro.Click
        If ds.Tables.Contains("serie") AndAlso ds.Tables("serie").Rows.Count > 0 Then
            ' Keeps the index at 0 or above; on the first row the click does nothing.
            If id_serie > 0 Then
                id_serie = id_serie - 1
                carica_serie()
            End If
        End If
    End Sub

    Private Sub avanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles avanti.Click
        If ds.Tables.Contains("serie") AndAlso ds.Tables("serie").Rows.Count > 0 Then
            ' Keeps the index at Count-1 or below; with 3 rows, the index stops at 2.
            If id_serie < ds.Tables("serie").Rows.Count - 1 Then
                id_serie = id_serie + 1
                carica_serie()
            End If
        End If
    End Sub

    Private Sub ultimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultimo.Click
        If ds.Tables.Contains("serie") AndAlso ds.Tables("serie").Rows.Count > 0 Then
            id_serie = ds.Tables("serie").Rows.Count - 1
            carica_serie()
        End If
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb.SelectedIndexChanged
        ' The combo index equals the row index because carica_combo inserts the titles in row
        ' order.
        id_serie = cmb.SelectedIndex
        carica_serie()
    End Sub
    Sub carica_combo()
        If ds.Tables.Contains("serie") = True Then
            cmb.Items.Clear()
            For i As Integer = 0 To ds.Tables("serie").Rows.Count - 1
                cmb.Items.Insert(i, ds.Tables("serie").Rows(i)("titolo"))
            Next
        Else
            cmdsalva.Enabled = False
            cmdelimina.Enabled = False
        End If
    End Sub

    Private Sub cmdcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcerca.Click
        If txttitolo.Text <> "" Then
            Dim chiave As String
            chiave = txttitolo.Text
            ' Wikipedia page names use underscores, so "Doctor Who" becomes "Doctor_Who".
            chiave = chiave.Replace(" ", "_")
            browserserie.MdiParent = menuprincipale
            browserserie.web.Navigate("http://it.wikipedia.org/wiki/" & chiave & "#Episodi")
            browserserie.Show()
            browserserie.WindowState = FormWindowState.Maximized
        Else
            MsgBox("Inserisci un titolo")
        End If
    End Sub
    Sub salva_serie()
        Dim titolo As String
        ' The title is captured before ordina_serie so that cerca_serie can find the row again
        ' after sorting moves it.
        titolo = txttitolo.Text
        cmdelimina.Enabled = True

        ds.Tables("serie").Rows(id_serie)("Titolo") = txttitolo.Text

        ds.Tables("serie").Rows(id_serie)("Descrizione") = urlserie

        ordina_serie()
        ds.WriteXml(path & "\database.xml")
        carica_combo()
        id_serie = cerca_serie(titolo)
        carica_serie()
    End Sub

    Private Sub txttitolo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttitolo.KeyPress
        ' Enter runs the same Wikipedia lookup as cmdcerca.
        If e.KeyChar = Chr(Keys.Enter) Then
            If txttitolo.Text <> "" Then
                Dim chiave As String
                chiave = txttitolo.Text
                chiave = chiave.Replace(" ", "_")
                browserserie.MdiParent = menuprincipale
                browserserie.web.Navigate("http://it.wikipedia.org/wiki/" & chiave & "#Episodi")
                browserserie.Show()
                browserserie.WindowState = FormWindowState.Maximized
            Else
                MsgBox("Inserisci un titolo")
            End If
        End If
    End Sub
End Class
