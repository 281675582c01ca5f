''' <summary>
''' Fills the about dialog from the running assembly's metadata when it loads, and closes it when OK
''' is clicked.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Impostazione del titolo della form.
        Dim ApplicationTitle As String
        ' An empty assembly title falls back to the assembly name without its extension, so the
        ' caption always gets some text.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' The designer caption stays, with the title appended after it.
        Me.Text = String.Format(Me.Text & " {0}", ApplicationTitle)
        ' Inizializza tutti i risultati etichetta di testo alle informazioni della versione corrette.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' The label keeps its existing text and gains Major.Minor.Build, e.g. " 1.2.3"; the
        ' Revision part is left out.
        Me.LabelVersion.Text &= " " & My.Application.Info.Version.Major.ToString & "."
        Me.LabelVersion.Text &= My.Application.Info.Version.Minor.ToString & "."
        Me.LabelVersion.Text &= My.Application.Info.Version.Build.ToString
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LabelCompanyName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCompanyName.Click

    End Sub
End Class
