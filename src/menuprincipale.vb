' The main MDI window of a catalogue for films, TV series and music, keeping its data in a
' database.xml file beside the application folder. On load it finds that folder, creates the
' database if it is missing, and reads it into the shared ds. It then copies the setting row into
' shared variables and applies the language. Menu handlers open the child forms as MDI children,
' back up or restore the XML file, and change the language. The same file is rewritten each time.
' A side panel shows a clock, a calendar and a news list read from an RSS feed.
Imports System.IO
Imports System.Data
Public Class menuprincipale
    ''' <summary>
    ''' news holds only the RSS feed, apart from the catalogue in ds. link(i) is the URL of list
    ''' item i, since both are filled at the same index.
    ''' </summary>
    Dim news As New DataSet, link() As String
    Private m_ChildFormNumber As Integer

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub menuprincipale_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' / is floating division here, so opacita 50 gives 0.5. Any value up to 20 gives 1, fully
        ' opaque, so the window never turns near-invisible.
        If (opacita / 100) > 0.2 Then
            Me.Opacity = opacita / 100
        Else
            Me.Opacity = 1
        End If

    End Sub


    Private Sub menuprincipale_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The side panels gp1 and gp2 are hidden whenever a child form is activated. They are
        ' shown again when the main form itself gets focus.
        gp1.Visible = True
        gp2.Visible = True
    End Sub

    Private Sub menuprincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim path_exe As String
        Dim pos As Integer

        path_exe = Application.StartupPath
        pos = path_exe.LastIndexOf(IO.Path.DirectorySeparatorChar)
        ' Takes the parent of the startup folder, so "C:\App\bin" gives "C:\App" (and "/app/bin"
        ' gives "/app" on Mono).
        path = path_exe.Substring(0, pos)

        If Not (IO.File.Exists(path & "\database.xml")) Then
            crea_database()
        End If

        ' The setting reads below expect a "setting" table with at least one row. Row 0 is the
        ' only row used.
        ds.ReadXml(path & "\database.xml")
        crea_setting()

        pathimg = CStr(ds.Tables("setting").Rows(0)("pathimg"))
        listaimg = CBool(ds.Tables("setting").Rows(0)("listaimg"))
        opacita = CInt(ds.Tables("setting").Rows(0)("opacita"))
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        sitofilm = CStr(ds.Tables("setting").Rows(0)("sitofilm"))


        ' An empty pathimg falls back to an images folder under the application folder.
        If pathimg = "" Then
            pathimg = IO.Path.Combine(path, "images")
        End If

        ' Runs after lingua is assigned, so the language just read from the file is the one
        ' applied.
        Call carica_lang()

        lblora.Text = Format(Now(), "HH:mm:ss")
        MonthCalendar1.TodayDate = Now.Date

        Call carica_news()

    End Sub

    Private Sub menuprincipale_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        gp1.Visible = False
        gp2.Visible = False
    End Sub

    Private Sub menuprincipale_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        ToolStripStatusLabel.Text = ""
    End Sub

    Private Sub mnuesci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuesci.Click
        End
    End Sub


    Private Sub mnuschedefilm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuschedefilm.Click

        Form3.MdiParent = Me
        ' id_film is -1 when there is no Film table or it has no rows, otherwise 0 for the first
        ' row. It is set before Form3 is shown.
        If Not ds.Tables.Contains("Film") Then
            id_film = -1
        Else
            If ds.Tables("Film").Rows.Count = 0 Then
                id_film = -1
            Else
                id_film = 0
            End If
        End If
        Form3.Show()
        Form3.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub mnulistafilm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnulistafilm.Click

        Form2.MdiParent = Me
        Form3.MdiParent = Me

        ' With no films to list, the film card Form3 opens in place of the list Form2. id_film is
        ' left as it is when Form2 opens.
        If Not ds.Tables.Contains("Film") Then
            id_film = -1
            Form3.Show()
            Form3.WindowState = FormWindowState.Maximized
        Else
            If ds.Tables("Film").Rows.Count = 0 Then
                id_film = -1
                Form3.Show()
                Form3.WindowState = FormWindowState.Maximized
            Else
                Form2.Show()
                Form2.WindowState = FormWindowState.Maximized
            End If
        End If

    End Sub

    Private Sub mnuimpostazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuimpostazioni.Click
        Form4.MdiParent = Me
        Form4.Show()
    End Sub

    Private Sub mnuesegui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuesegui.Click

        Dim data As String

        ' The short date follows the current culture. Slashes become dashes, so a date shown as
        ' dd/MM/yyyy gives backup_lc_dd-MM-yyyy.xml, and other separators stay as they are.
        data = CStr(System.DateTime.Now.Date)
        sfd.FileName = "backup_lc_" & data.Replace("/", "-") & ".xml"
        sfd.Filter = "DATABASE Library Catalog|*.xml"
        sfd.OverwritePrompt = True

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The user has already confirmed the overwrite in the dialog. CopyFile leaves the target
            ' as it is when the copy fails or the target is the database itself.
            CopyFile(path & "\database.xml", sfd.FileName, 0)
        End If


    End Sub

    Private Sub mnuripristina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuripristina.Click
        ofd.Filter = "DATABASE Library Catalog|*.xml"
        ofd.FileName = ""

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The current database is replaced only by a copy that succeeds, so choosing the
            ' database itself, or a file that can't be read, leaves it as it is.
            CopyFile(ofd.FileName, path & "\database.xml", 0)
        End If

        ' Reset drops the tables too, so that the file's own tables are read back. This reload
        ' also runs when the dialog is cancelled, in which case it re-reads the
        ' existing file.
        ds.Reset()
        ' These steps repeat the settings block of the load handler. A new setting column must be
        ' added to both.
        ds.ReadXml(path & "\database.xml")
        crea_setting()
        pathimg = CStr(ds.Tables("setting").Rows(0)("pathimg"))
        listaimg = CBool(ds.Tables("setting").Rows(0)("listaimg"))
        opacita = CInt(ds.Tables("setting").Rows(0)("opacita"))
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        sitofilm = CStr(ds.Tables("setting").Rows(0)("sitofilm"))

        If pathimg = "" Then
            pathimg = IO.Path.Combine(path, "images")
        End If
        Call carica_lang()
    End Sub

    Private Sub mnuinformazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuinformazioni.Click
        AboutBox1.MdiParent = Me
        AboutBox1.Show()
    End Sub



    Private Sub mnuschedamusiche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuschedamusiche.Click
        musica.MdiParent = Me
        musica.Show()
        musica.WindowState = FormWindowState.Maximized
    End Sub


    Private Sub mnuserietv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuserietv.Click

        serietv.MdiParent = Me

        ' Same rule as for films: id_serie is -1 for a missing or empty "serie" table, otherwise
        ' 0.
        If Not ds.Tables.Contains("serie") Then
            id_serie = -1
        Else
            If ds.Tables("serie").Rows.Count = 0 Then
                id_serie = -1
            Else
                id_serie = 0
            End If
        End If

        serietv.Show()
        serietv.WindowState = FormWindowState.Maximized

    End Sub
    Private Sub mnucontattaci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucontattaci.Click
        ' Process.Start with an http address opens the contact page in the default browser.
        Process.Start("http://evvetia.example/php5/index.php?option=sendmail.php")
    End Sub

    Private Sub menuprincipale_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Me.Refresh()
        ' Keeps both panels 50 pixels in from the right edge: Width 1000 and gp1.Width 200 give
        ' Left 750.
        gp1.Left = Me.Width - gp1.Width - 50
        gp2.Left = Me.Width - gp2.Width - 50
    End Sub

    Sub carica_news()
        ' Clear removes the rows but keeps the tables read before. The list is emptied first, so a
        ' failed read leaves nothing to double-click.
        news.Clear()
        llst.Items.Clear()
        ' Reads the feed over the network. When the feed can't be read, or has no items, the list
        ' stays empty.
        Try
            news.ReadXml("http://evvetia.example/php5/news.rss")
            ' A VB upper bound, so the array has one slot more than there are items, and that last
            ' slot stays Nothing.
            ReDim link(news.Tables("item").Rows.Count)

            For i As Integer = 0 To news.Tables("item").Rows.Count - 1
                llst.Items.Insert(i, news.Tables("item").Rows(i).Item("title"))
                link(i) = CStr(news.Tables("item").Rows(i).Item("link"))
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cmdagg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdagg.Click
        Call carica_news()
    End Sub

    Private Sub llst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles llst.DoubleClick
        ' Only http and https addresses are opened. A missing link or any other scheme is ignored.
        If llst.SelectedIndex < 0 Then Exit Sub
        Dim url As String = link(llst.SelectedIndex)
        If url Is Nothing OrElse Not (url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase)) Then Exit Sub
        Process.Start(url)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Ticks refresh the clock label with a 24-hour time.
        lblora.Text = Format(Now(), "HH:mm:ss")
    End Sub

    Private Sub ita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ita.Click
        ' Each language handler follows the same order. It changes the setting row, mirrors it
        ' into lingua, and writes the whole dataset back to database.xml, all tables included.
        ' Only then does it apply the language.
        ds.Tables("setting").Rows(0)("lingua") = "ita"
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        ds.WriteXml(path & "\database.xml")
        Call carica_lang()
    End Sub

    Private Sub eng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eng.Click
        ' Same steps as the Italian handler, with "eng".
        ds.Tables("setting").Rows(0)("lingua") = "eng"
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        ds.WriteXml(path & "\database.xml")
        Call carica_lang()
    End Sub

    Private Sub fra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fra.Click
        ' Same steps as the Italian handler, with "fra".
        ds.Tables("setting").Rows(0)("lingua") = "fra"
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        ds.WriteXml(path & "\database.xml")
        Call carica_lang()
    End Sub

    Private Sub deu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deu.Click
        ' Same steps as the Italian handler, with "deu".
        ds.Tables("setting").Rows(0)("lingua") = "deu"
        lingua = CStr(ds.Tables("setting").Rows(0)("lingua"))
        ds.WriteXml(path & "\database.xml")
        Call carica_lang()
    End Sub

End Class
