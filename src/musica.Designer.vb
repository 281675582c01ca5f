<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class musica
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(musica))
        Me.dir = New System.Windows.Forms.FolderBrowserDialog
        Me.cmdimporta = New System.Windows.Forms.Button
        Me.grd = New System.Windows.Forms.DataGridView
        Me.titolo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Artista = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Album = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.genere = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Anno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cover = New System.Windows.Forms.DataGridViewImageColumn
        Me.File = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mp3 = New AxWMPLib.AxWindowsMediaPlayer
        Me.cmdcancella = New System.Windows.Forms.Button
        Me.cmdcerca = New System.Windows.Forms.Button
        Me.txtcerca = New System.Windows.Forms.TextBox
        Me.cmbtipo = New System.Windows.Forms.ComboBox
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdimporta
        '
        Me.cmdimporta.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdimporta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdimporta.Location = New System.Drawing.Point(12, 3)
        Me.cmdimporta.Name = "cmdimporta"
        Me.cmdimporta.Size = New System.Drawing.Size(159, 31)
        Me.cmdimporta.TabIndex = 0
        Me.cmdimporta.Text = "Importa cartella musica"
        Me.cmdimporta.UseVisualStyleBackColor = True
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.titolo, Me.Artista, Me.Album, Me.genere, Me.Anno, Me.Cover, Me.File, Me.id})
        Me.grd.Location = New System.Drawing.Point(12, 40)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(704, 492)
        Me.grd.TabIndex = 1
        '
        'titolo
        '
        Me.titolo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.titolo.HeaderText = "titolo"
        Me.titolo.Name = "titolo"
        Me.titolo.Width = 54
        '
        'Artista
        '
        Me.Artista.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Artista.HeaderText = "Artista"
        Me.Artista.Name = "Artista"
        Me.Artista.Width = 61
        '
        'Album
        '
        Me.Album.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Album.HeaderText = "Allbum"
        Me.Album.Name = "Album"
        Me.Album.Width = 63
        '
        'genere
        '
        Me.genere.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.genere.HeaderText = "genere"
        Me.genere.Name = "genere"
        Me.genere.Width = 65
        '
        'Anno
        '
        Me.Anno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Anno.HeaderText = "Anno"
        Me.Anno.Name = "Anno"
        Me.Anno.Width = 57
        '
        'Cover
        '
        Me.Cover.HeaderText = "Cover"
        Me.Cover.Name = "Cover"
        Me.Cover.Visible = False
        '
        'File
        '
        Me.File.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.File.HeaderText = "file"
        Me.File.Name = "File"
        Me.File.Visible = False
        '
        'id
        '
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'mp3
        '
        Me.mp3.Enabled = True
        Me.mp3.Location = New System.Drawing.Point(183, 200)
        Me.mp3.Name = "mp3"
        Me.mp3.OcxState = CType(resources.GetObject("mp3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp3.Size = New System.Drawing.Size(101, 63)
        Me.mp3.TabIndex = 2
        Me.mp3.Visible = False
        '
        'cmdcancella
        '
        Me.cmdcancella.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdcancella.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdcancella.Location = New System.Drawing.Point(183, 5)
        Me.cmdcancella.Name = "cmdcancella"
        Me.cmdcancella.Size = New System.Drawing.Size(159, 27)
        Me.cmdcancella.TabIndex = 3
        Me.cmdcancella.Text = "Cancella selezionati"
        Me.cmdcancella.UseVisualStyleBackColor = True
        '
        'cmdcerca
        '
        Me.cmdcerca.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdcerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdcerca.Location = New System.Drawing.Point(626, 4)
        Me.cmdcerca.Name = "cmdcerca"
        Me.cmdcerca.Size = New System.Drawing.Size(93, 28)
        Me.cmdcerca.TabIndex = 4
        Me.cmdcerca.Text = "Cerca"
        Me.cmdcerca.UseVisualStyleBackColor = True
        '
        'txtcerca
        '
        Me.txtcerca.Location = New System.Drawing.Point(495, 9)
        Me.txtcerca.Name = "txtcerca"
        Me.txtcerca.Size = New System.Drawing.Size(125, 20)
        Me.txtcerca.TabIndex = 5
        '
        'cmbtipo
        '
        Me.cmbtipo.FormattingEnabled = True
        Me.cmbtipo.Items.AddRange(New Object() {"Titolo", "Artista", "Album", "Genere", "Anno"})
        Me.cmbtipo.Location = New System.Drawing.Point(361, 9)
        Me.cmbtipo.Name = "cmbtipo"
        Me.cmbtipo.Size = New System.Drawing.Size(128, 21)
        Me.cmbtipo.TabIndex = 6
        '
        'musica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.sfondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(731, 544)
        Me.Controls.Add(Me.cmbtipo)
        Me.Controls.Add(Me.txtcerca)
        Me.Controls.Add(Me.cmdcerca)
        Me.Controls.Add(Me.cmdcancella)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.cmdimporta)
        Me.Controls.Add(Me.mp3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "musica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "musica"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dir As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdimporta As System.Windows.Forms.Button
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents mp3 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents titolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Artista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Album As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents genere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cover As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents File As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdcancella As System.Windows.Forms.Button
    Friend WithEvents cmdcerca As System.Windows.Forms.Button
    Friend WithEvents txtcerca As System.Windows.Forms.TextBox
    Friend WithEvents cmbtipo As System.Windows.Forms.ComboBox
End Class
