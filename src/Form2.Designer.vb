<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.X = New System.Windows.Forms.Button()
        Me.txtcerca = New System.Windows.Forms.TextBox()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.immagine = New System.Windows.Forms.PictureBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Titolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Regista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Genere = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Disponibile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txttitolo = New System.Windows.Forms.TextBox()
        Me.txtdescrizione = New System.Windows.Forms.TextBox()
        Me.cmtutti = New System.Windows.Forms.Button()
        Me.cmdnessuno = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(803, 561)
        Me.SplitContainer1.SplitterDistance = 218
        Me.SplitContainer1.TabIndex = 3
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmdnessuno)
        Me.SplitContainer3.Panel1.Controls.Add(Me.cmtutti)
        Me.SplitContainer3.Panel1.Controls.Add(Me.X)
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtcerca)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lst)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.immagine)
        Me.SplitContainer3.Size = New System.Drawing.Size(218, 561)
        Me.SplitContainer3.SplitterDistance = 288
        Me.SplitContainer3.TabIndex = 0
        '
        'X
        '
        Me.X.Location = New System.Drawing.Point(187, 252)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(22, 23)
        Me.X.TabIndex = 2
        Me.X.Text = "X"
        Me.X.UseVisualStyleBackColor = True
        '
        'txtcerca
        '
        Me.txtcerca.Location = New System.Drawing.Point(12, 252)
        Me.txtcerca.Name = "txtcerca"
        Me.txtcerca.Size = New System.Drawing.Size(169, 20)
        Me.txtcerca.TabIndex = 1
        '
        'lst
        '
        Me.lst.BackColor = System.Drawing.SystemColors.Control
        Me.lst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lst.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst.FormattingEnabled = True
        Me.lst.ItemHeight = 20
        Me.lst.Location = New System.Drawing.Point(12, 46)
        Me.lst.Name = "lst"
        Me.lst.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst.Size = New System.Drawing.Size(187, 200)
        Me.lst.Sorted = True
        Me.lst.TabIndex = 0
        '
        'immagine
        '
        Me.immagine.BackColor = System.Drawing.Color.Transparent
        Me.immagine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.immagine.ErrorImage = Nothing
        Me.immagine.InitialImage = Nothing
        Me.immagine.Location = New System.Drawing.Point(0, 0)
        Me.immagine.Margin = New System.Windows.Forms.Padding(0)
        Me.immagine.Name = "immagine"
        Me.immagine.Size = New System.Drawing.Size(218, 269)
        Me.immagine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.immagine.TabIndex = 25
        Me.immagine.TabStop = False
        Me.immagine.Tag = ""
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.grd)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtdescrizione)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txttitolo)
        Me.SplitContainer2.Size = New System.Drawing.Size(581, 561)
        Me.SplitContainer2.SplitterDistance = 318
        Me.SplitContainer2.TabIndex = 0
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.AllowUserToResizeColumns = False
        Me.grd.AllowUserToResizeRows = False
        Me.grd.BackgroundColor = System.Drawing.SystemColors.Control
        Me.grd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.Titolo, Me.Regista, Me.Genere, Me.Disponibile})
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.RowTemplate.Height = 24
        Me.grd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd.Size = New System.Drawing.Size(581, 318)
        Me.grd.TabIndex = 3
        '
        'id
        '
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.id.Visible = False
        '
        'Titolo
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titolo.DefaultCellStyle = DataGridViewCellStyle1
        Me.Titolo.HeaderText = "Titolo"
        Me.Titolo.Name = "Titolo"
        Me.Titolo.ReadOnly = True
        Me.Titolo.Width = 200
        '
        'Regista
        '
        Me.Regista.HeaderText = "Regista"
        Me.Regista.Name = "Regista"
        Me.Regista.ReadOnly = True
        '
        'Genere
        '
        Me.Genere.HeaderText = "Genere"
        Me.Genere.Name = "Genere"
        Me.Genere.ReadOnly = True
        '
        'Disponibile
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Disponibile.DefaultCellStyle = DataGridViewCellStyle2
        Me.Disponibile.HeaderText = "Disponibile"
        Me.Disponibile.Name = "Disponibile"
        Me.Disponibile.ReadOnly = True
        Me.Disponibile.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Disponibile.Width = 83
        '
        'txttitolo
        '
        Me.txttitolo.BackColor = System.Drawing.Color.Blue
        Me.txttitolo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txttitolo.Font = New System.Drawing.Font("Script MT Bold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttitolo.ForeColor = System.Drawing.Color.White
        Me.txttitolo.Location = New System.Drawing.Point(9, 11)
        Me.txttitolo.Name = "txttitolo"
        Me.txttitolo.Size = New System.Drawing.Size(562, 33)
        Me.txttitolo.TabIndex = 0
        Me.txttitolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtdescrizione
        '
        Me.txtdescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.txtdescrizione.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtdescrizione.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdescrizione.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtdescrizione.Location = New System.Drawing.Point(9, 64)
        Me.txtdescrizione.Multiline = True
        Me.txtdescrizione.Name = "txtdescrizione"
        Me.txtdescrizione.Size = New System.Drawing.Size(562, 163)
        Me.txtdescrizione.TabIndex = 1
        Me.txtdescrizione.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmtutti
        '
        Me.cmtutti.Location = New System.Drawing.Point(12, 15)
        Me.cmtutti.Name = "cmtutti"
        Me.cmtutti.Size = New System.Drawing.Size(68, 25)
        Me.cmtutti.TabIndex = 3
        Me.cmtutti.Text = "Tutti"
        Me.cmtutti.UseVisualStyleBackColor = True
        '
        'cmdnessuno
        '
        Me.cmdnessuno.Location = New System.Drawing.Point(131, 15)
        Me.cmdnessuno.Name = "cmdnessuno"
        Me.cmdnessuno.Size = New System.Drawing.Size(68, 25)
        Me.cmdnessuno.TabIndex = 4
        Me.cmdnessuno.Text = "Nessuno"
        Me.cmdnessuno.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 561)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lista Film"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents immagine As System.Windows.Forms.PictureBox
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Titolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Regista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Genere As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Disponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents X As System.Windows.Forms.Button
    Friend WithEvents txtcerca As System.Windows.Forms.TextBox
    Friend WithEvents txtdescrizione As System.Windows.Forms.TextBox
    Friend WithEvents txttitolo As System.Windows.Forms.TextBox
    Friend WithEvents cmdnessuno As System.Windows.Forms.Button
    Friend WithEvents cmtutti As System.Windows.Forms.Button
End Class
