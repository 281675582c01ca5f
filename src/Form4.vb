''' <summary>
''' Edits the program's shared settings: the image folder, a search address and the main window's
''' opacity. On load, the form copies the shared values into its controls. Save copies them back
''' into the first row of the dataset's setting table and writes the whole dataset to database.xml
''' under path. Changing the folder can move the old folder's top-level files into the new one, and
''' it stores the new folder at once without waiting for Save. Clicking the opacity bar previews the
''' value on the main window.
''' </summary>
Public Class Form4

    Private Sub cmdannulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdannulla.Click
        Me.Close()
    End Sub

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtcartella.Text = pathimg
        txturl.Text = sitofilm
        opa.Value = opacita
        lblopacità1.Text = CStr(opacita) + "%"
    End Sub

    Private Sub cmdsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalva.Click
        pathimg = txtcartella.Text
        opacita = opa.Value
        sitofilm = txturl.Text
        ' Row 0 of the setting table must already exist, and listaimg is written back unchanged
        ' from its shared value.
        ds.Tables("setting").Rows(0).Item("sitofilm") = sitofilm
        ds.Tables("setting").Rows(0).Item("pathimg") = pathimg
        ds.Tables("setting").Rows(0).Item("listaimg") = listaimg
        ds.Tables("setting").Rows(0).Item("opacita") = opacita
        ds.WriteXml(path + "\database.xml")
        Me.Close()
    End Sub

    Private Sub cmdcambia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcambia.Click
        Dim pathold As String = txtcartella.Text
        dir.ShowNewFolderButton = True
        dir.ShowDialog()
        ' Nothing changes unless a folder has been selected in the dialog.
        If dir.SelectedPath <> "" Then
            txtcartella.Text = dir.SelectedPath
            If IO.Directory.Exists(pathold) And MsgBox("ATTENZIONE: Vuoi eliminare la cartella spostando tutti i file in essa contenuti?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim vector() As String = System.IO.Directory.GetFiles(pathold)
                Dim ricerca As Integer
                Dim ritorno As Integer
                Dim f As String
                Dim copiati As Boolean = True
                For i As Integer = 0 To vector.Length - 1

                    ' This is the 1-based position of the last separator, so Mid keeps the
                    ' separator. For example, "/img/a.jpg" gives 5, length 6, "/a.jpg".
                    ricerca = vector(i).LastIndexOf(IO.Path.DirectorySeparatorChar) + 1
                    ritorno = vector(i).Length - ricerca + 1
                    ' For example, new folder C:\nuove and the piece \a.jpg give C:\nuove\a.jpg.
                    f = txtcartella.Text & Mid(vector(i), ricerca, ritorno)
                    ' A zero result from CopyFile counts as a failed copy, and then the old files
                    ' are kept.
                    If CopyFile(vector(i), f, 0) = 0 Then copiati = False
                Next
                ' Only top-level files are copied, and they are deleted here only when every one
                ' was copied.
                If copiati Then SvuotaDir(pathold)
                If MsgBox("ATTENZIONE: Vuoi eliminare la vecchia cartella?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' A folder that still holds files or subfolders is kept.
                    Try
                        IO.Directory.Delete(pathold)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

            End If

            ' The new folder is stored and written to disk here, even if the form is later closed
            ' with Cancel.
            pathimg = txtcartella.Text
            ds.Tables("setting").Rows(0).Item("pathimg") = pathimg

            ds.WriteXml(path + "\database.xml")

            ' The button is disabled, so the folder can be changed only once while the form is
            ' open.
            cmdcambia.Enabled = False
        End If
    End Sub
    Public Sub SvuotaDir(ByVal cartella As String)
        Dim myDirInfo As New IO.DirectoryInfo(cartella)
        Dim NextFile As IO.FileInfo
        ' Only files directly inside the folder are deleted, and subfolders stay.
        For Each NextFile In myDirInfo.GetFiles
            NextFile.Delete()
        Next NextFile
    End Sub

    Private Sub opa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opa.Click
        Dim valore As Integer
        ' x is the click's distance from the bar's left edge, worked out from the screen and form
        ' offsets less 7 pixels. With a 200-pixel bar, x = 150 gives 75, so the opacity is 0.75,
        ' while x = 30 gives 15, which is raised to the floor of 20.
        Dim x As Integer = (MousePosition.X - opa.Left - Me.Left - menuprincipale.Left) - gpgenerale.Left - 7
        valore = CInt((x * 100) / (opa.Width))
        If valore < 20 Then valore = 20
        If valore > 100 Then valore = 100
        opa.Value = valore
        lblopacità1.Text = CStr(valore) + "%"
        ' The opacity applies to the main window at once, but it is stored only by Save.
        menuprincipale.Opacity = valore / 100
    End Sub

    Private Sub cmddefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddefault.Click
        ' Puts the default search address back in the box, and it is saved only by Save.
        txturl.Text = "http://www.cinemadelsilenzio.it/index.php?mod=search&searching=film&x=0&y=0&search="
    End Sub
End Class
