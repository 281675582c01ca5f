''' <summary>
''' Lets the user browse the rows of the dataset's "Film" table by genre and title. carica_genere
''' fills the list box with the distinct genres split out of every Genere value. carica_griglia
''' rebuilds the grid from the rows whose genre matches a selected list item and whose title matches
''' the search box, then shows the first row's picture, title and description. Changes to the list
''' selection or the search text each rebuild the grid, and grid column 0 holds the table row index
''' that the click handlers use after sorting.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Selects or clears every genre in turn; each change of selection can raise
    ''' SelectedIndexChanged and so rebuild the grid.
    ''' </summary>
    Private Sub seleziona(ByVal vf As Boolean)
        For i = 0 To lst.Items.Count - 1
            lst.SetSelected(i, vf)
        Next
    End Sub
    ''' <summary>
    ''' Returns True when no list item's text equals str, so True means the genre may still be
    ''' added.
    ''' </summary>
    Private Function esiste_elm(ByVal str As String) As Boolean
        For i = 0 To lst.Items.Count - 1
            If lst.GetItemText(lst.Items(i)) = str Then Return False
        Next
        Return True
    End Function
    Private Sub carica_genere()
        Dim mystr As String = ""
        Dim str As String
        Dim app As String
        Dim pos As Integer
        lst.Items.Clear()
        If ds.Tables.Contains("Film") Then
            For i = 0 To ds.Tables("Film").Rows.Count - 1
                str = ds.Tables("Film").Rows(i)("Genere")
                ' Splits a Genere value written as "A / B", expecting a space on each side of
                ' every slash. For "Azione / Commedia" the slash is at index 7, so Mid takes 6
                ' characters ("Azione") and drops the space. The remainder from position 9 is "
                ' Commedia", Trim leaves "Commedia", and mystr gains "Azione;Commedia;". A slash
                ' at index 0 ends the loop.
                Do While str.IndexOf("/") > 0
                    pos = str.IndexOf("/")
                    app = Mid(str, 1, pos - 1)
                    mystr = mystr & app & ";"
                    str = Mid(str, pos + 2, Len(str) - Len(app) - 1)
                    str = str.Trim
                Loop
                mystr = mystr & str & ";"
            Next
            Dim j As Integer = 0
            ' Takes one ";"-terminated token off mystr per pass and inserts each genre not yet
            ' listed at position j, keeping first-appearance order. On "Azione;Commedia;" the
            ' first pass takes "Azione" and leaves "Commedia;".
            Do While mystr.IndexOf(";") > -1
                pos = mystr.IndexOf(";")
                app = Mid(mystr, 1, pos)
                If esiste_elm(app) Then
                    lst.Items.Insert(j, app)
                    j = j + 1
                End If
                mystr = Mid(mystr, pos + 2, Len(mystr) - Len(app) - 1)
            Loop
        End If
    End Sub
    Private Sub carica_griglia()
        grd.Rows.Clear()
        Dim r As Integer = 0
        Dim elms As ListBox.SelectedObjectCollection = lst.SelectedItems
        If ds.Tables.Contains("Film") Then
            For i = 0 To ds.Tables("Film").Rows.Count - 1
                Dim vf As Boolean = False
                Dim mystr As String = ds.Tables("Film").Rows(i)("Genere")
                ' A row passes if any selected genre is its whole Genere, begins it before a
                ' space, ends it after a space, or follows a space inside it, compared in lower
                ' case. With nothing selected, no row passes.
                For j = 0 To lst.SelectedItems.Count - 1
                    Dim str1 As String = elms(j) & " *"
                    Dim str2 As String = "* " & elms(j) & "*"
                    Dim str3 As String = "* " & elms(j)
                    Dim str4 As String = elms(j)
                    If mystr.ToLower Like str1.ToLower Or mystr.ToLower Like str2.ToLower _
                        Or mystr.ToLower Like str3.ToLower Or mystr.ToLower = str4.ToLower Then
                        vf = True
                    End If
                Next
                ' Titles match by the same rule, and an empty search text lets every title through.
                ' "?", "#" and "*" typed here act as Like pattern characters, and "[" is taken as itself.
                Dim cerca2 As String = Me.txtcerca.Text.Replace("[", "[[]") & " *"
                Dim cerca3 As String = "* " & Me.txtcerca.Text.Replace("[", "[[]") & "*"
                Dim cerca4 As String = "* " & Me.txtcerca.Text.Replace("[", "[[]")
                Dim cerca5 As String = Me.txtcerca.Text
                Dim mystr2 As String = ds.Tables("Film").Rows(i)("Titolo")
                vf = vf And (cerca5 = "" Or mystr2.ToLower Like cerca2.ToLower Or mystr2.ToLower Like cerca3.ToLower _
                         Or mystr2.ToLower Like cerca4.ToLower Or mystr2.ToLower = cerca5.ToLower)
                If vf = True Then
                    grd.Rows.Add()
                    ' Keeps the table row index, the only link back to the dataset row once the
                    ' grid is sorted.
                    grd.Rows(r).Cells(0).Value = i
                    grd.Rows(r).Cells(1).Value = ds.Tables("Film").Rows(i)("Titolo")
                    grd.Rows(r).Cells(2).Value = ds.Tables("Film").Rows(i)("Regista")
                    grd.Rows(r).Cells(3).Value = ds.Tables("Film").Rows(i)("Genere")
                    ' Rows whose dataprestito compares greater than "01/01/1960" show a red "No",
                    ' and all other rows show a green "Si".
                    If ds.Tables("Film").Rows(i)("dataprestito") > "01/01/1960" Then
                        grd.Rows(r).Cells(4).Style.BackColor = Color.Red
                        grd.Rows(r).Cells(4).Value = "No"
                    Else
                        grd.Rows(r).Cells(4).Style.BackColor = Color.Green
                        grd.Rows(r).Cells(4).Value = "Si"
                    End If
                    grd.Rows(r).Cells(4).Style.ForeColor = Color.White
                    r = r + 1
                End If
            Next
            ' Sorting by title reorders the rows after they were filled by index r, so row 0 below
            ' is the first title in alphabetical order.
            grd.Sort(grd.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            If grd.Rows.Count > 0 Then
                immagine.Image = carica_immagine(ds.Tables("Film").Rows(grd.Rows(0).Cells(0).Value)("immagine"))
                txttitolo.Text = ds.Tables("Film").Rows(grd.Rows(0).Cells(0).Value)("titolo")
                txtdescrizione.Text = ds.Tables("Film").Rows(grd.Rows(0).Cells(0).Value)("descrizione")
            Else
                immagine.Image = Nothing
                txttitolo.Text = ""
                txtdescrizione.Text = ""
            End If
        End If
    End Sub
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carica_genere()
        ' Genres must be loaded before an index is selected; all items are then selected so the
        ' first grid shows films of every listed genre.
        lst.SelectedIndex = 0
        seleziona(True)
        carica_griglia()
    End Sub
    Private Sub grd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellContentClick
        ' A row index of -1 is the header row and is ignored.
        If e.RowIndex > -1 Then
            immagine.Image = carica_immagine(ds.Tables("Film").Rows(grd.Rows(e.RowIndex).Cells(0).Value)("immagine"))
            txttitolo.Text = ds.Tables("Film").Rows(grd.Rows(e.RowIndex).Cells(0).Value)("titolo")
            txtdescrizione.Text = ds.Tables("Film").Rows(grd.Rows(e.RowIndex).Cells(0).Value)("descrizione")
        End If
    End Sub
    Private Sub lst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged
        carica_griglia()
    End Sub
    Private Sub X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X.Click
        ' Clearing the text raises TextChanged, which rebuilds the grid with no title filter.
        txtcerca.Text = ""
    End Sub
    Private Sub txtcerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcerca.TextChanged
        ' The grid is rebuilt on every keystroke.
        carica_griglia()
    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        If e.RowIndex > -1 Then
            ' Passes the dataset row index through id_film before showing Form3 maximized and
            ' closing this form.
            id_film = grd.Rows(e.RowIndex).Cells(0).Value
            Form3.Show()
            Form3.WindowState = FormWindowState.Maximized
            Me.Close()
        End If
    End Sub

    Private Sub cmtutti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmtutti.Click
        seleziona(True)
    End Sub

    Private Sub cmdnessuno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnessuno.Click
        ' With nothing selected, the grid is left empty.
        seleziona(False)
    End Sub

End Class
