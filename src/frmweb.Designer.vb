<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmweb
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmweb))
        Me.web = New System.Windows.Forms.WebBrowser
        Me.cmdscarica = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'web
        '
        Me.web.IsWebBrowserContextMenuEnabled = False
        Me.web.Location = New System.Drawing.Point(8, 54)
        Me.web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.web.Name = "web"
        Me.web.Size = New System.Drawing.Size(818, 571)
        Me.web.TabIndex = 1
        '
        'cmdscarica
        '
        Me.cmdscarica.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdscarica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdscarica.Location = New System.Drawing.Point(8, 6)
        Me.cmdscarica.Name = "cmdscarica"
        Me.cmdscarica.Size = New System.Drawing.Size(155, 42)
        Me.cmdscarica.TabIndex = 2
        Me.cmdscarica.Text = "Scarica le informazioni"
        Me.cmdscarica.UseVisualStyleBackColor = True
        '
        'frmweb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.sfondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(837, 637)
        Me.Controls.Add(Me.cmdscarica)
        Me.Controls.Add(Me.web)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmweb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Film"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents web As System.Windows.Forms.WebBrowser
    Friend WithEvents cmdscarica As System.Windows.Forms.Button
End Class
