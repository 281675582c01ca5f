Public NotInheritable Class SplashScreen1

    'This form can easily be set as the splash screen for the application by going to the "Application" tab
    '  of the Project Designer ("Properties" under the "Project" menu).


    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Imposta il testo che descrive le informazioni sul prodotto in maniera dinamica in base al materiale
        ' riportato nell'assembly Informazioni applicazione.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' Falls back to the assembly name without extension when the title attribute is empty.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Version.Text += My.Application.Info.Version.Major.ToString + "."
        Version.Text += My.Application.Info.Version.Minor.ToString + "."
        Version.Text += My.Application.Info.Version.Build.ToString
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub ApplicationTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplicationTitle.Click

    End Sub
End Class
