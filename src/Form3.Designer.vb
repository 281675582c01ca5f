<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.txttitolo = New System.Windows.Forms.TextBox()
        Me.txtattori = New System.Windows.Forms.TextBox()
        Me.txtregista = New System.Windows.Forms.TextBox()
        Me.txtanno = New System.Windows.Forms.TextBox()
        Me.txtgenere = New System.Windows.Forms.TextBox()
        Me.txtdurata = New System.Windows.Forms.TextBox()
        Me.txttipo = New System.Windows.Forms.TextBox()
        Me.txtdescrizione = New System.Windows.Forms.TextBox()
        Me.txttrama = New System.Windows.Forms.TextBox()
        Me.lblregista = New System.Windows.Forms.Label()
        Me.lblattori = New System.Windows.Forms.Label()
        Me.lblgenere = New System.Windows.Forms.Label()
        Me.lblanno = New System.Windows.Forms.Label()
        Me.lbldurata = New System.Windows.Forms.Label()
        Me.lbldescrizione = New System.Windows.Forms.Label()
        Me.lbltipo = New System.Windows.Forms.Label()
        Me.immagine = New System.Windows.Forms.PictureBox()
        Me.dia = New System.Windows.Forms.OpenFileDialog()
        Me.primo = New System.Windows.Forms.Button()
        Me.indietro = New System.Windows.Forms.Button()
        Me.avanti = New System.Windows.Forms.Button()
        Me.ultimo = New System.Windows.Forms.Button()
        Me.cmb = New System.Windows.Forms.ComboBox()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.cmdapri = New System.Windows.Forms.Button()
        Me.lblpercorso = New System.Windows.Forms.Label()
        Me.cmdcerca = New System.Windows.Forms.Button()
        Me.txtimmagine = New System.Windows.Forms.TextBox()
        Me.video = New AxWMPLib.AxWindowsMediaPlayer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblsceglifilm = New System.Windows.Forms.Label()
        Me.cmdsalva = New System.Windows.Forms.Button()
        Me.cmdelimina = New System.Windows.Forms.Button()
        Me.cmdnuovo = New System.Windows.Forms.Button()
        Me.cmdpresta = New System.Windows.Forms.Button()
        Me.txtdataprestito = New System.Windows.Forms.DateTimePicker()
        Me.txtnomeprestito = New System.Windows.Forms.TextBox()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.lblachi = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.lbldata = New System.Windows.Forms.Label()
        Me.Tool = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1.SuspendLayout()
        CType(Me.video, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(9, 329)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(73, 20)
        Me.txtid.TabIndex = 2
        Me.txtid.Visible = False
        '
        'txttitolo
        '
        Me.txttitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttitolo.Location = New System.Drawing.Point(23, 20)
        Me.txttitolo.Name = "txttitolo"
        Me.txttitolo.Size = New System.Drawing.Size(558, 29)
        Me.txttitolo.TabIndex = 0
        Me.txttitolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtattori
        '
        Me.txtattori.Location = New System.Drawing.Point(92, 99)
        Me.txtattori.Multiline = True
        Me.txtattori.Name = "txtattori"
        Me.txtattori.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtattori.Size = New System.Drawing.Size(328, 68)
        Me.txtattori.TabIndex = 3
        '
        'txtregista
        '
        Me.txtregista.Location = New System.Drawing.Point(92, 73)
        Me.txtregista.Name = "txtregista"
        Me.txtregista.Size = New System.Drawing.Size(328, 20)
        Me.txtregista.TabIndex = 2
        '
        'txtanno
        '
        Me.txtanno.Location = New System.Drawing.Point(318, 173)
        Me.txtanno.Name = "txtanno"
        Me.txtanno.Size = New System.Drawing.Size(102, 20)
        Me.txtanno.TabIndex = 5
        '
        'txtgenere
        '
        Me.txtgenere.Location = New System.Drawing.Point(92, 173)
        Me.txtgenere.Name = "txtgenere"
        Me.txtgenere.Size = New System.Drawing.Size(154, 20)
        Me.txtgenere.TabIndex = 4
        '
        'txtdurata
        '
        Me.txtdurata.Location = New System.Drawing.Point(318, 200)
        Me.txtdurata.Name = "txtdurata"
        Me.txtdurata.Size = New System.Drawing.Size(102, 20)
        Me.txtdurata.TabIndex = 7
        '
        'txttipo
        '
        Me.txttipo.Location = New System.Drawing.Point(92, 200)
        Me.txttipo.Name = "txttipo"
        Me.txttipo.Size = New System.Drawing.Size(154, 20)
        Me.txttipo.TabIndex = 6
        '
        'txtdescrizione
        '
        Me.txtdescrizione.Location = New System.Drawing.Point(92, 230)
        Me.txtdescrizione.Multiline = True
        Me.txtdescrizione.Name = "txtdescrizione"
        Me.txtdescrizione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdescrizione.Size = New System.Drawing.Size(328, 137)
        Me.txtdescrizione.TabIndex = 8
        '
        'txttrama
        '
        Me.txttrama.Location = New System.Drawing.Point(115, 380)
        Me.txttrama.Name = "txttrama"
        Me.txttrama.Size = New System.Drawing.Size(206, 20)
        Me.txttrama.TabIndex = 16
        '
        'lblregista
        '
        Me.lblregista.AutoSize = True
        Me.lblregista.Location = New System.Drawing.Point(6, 73)
        Me.lblregista.Name = "lblregista"
        Me.lblregista.Size = New System.Drawing.Size(43, 13)
        Me.lblregista.TabIndex = 17
        Me.lblregista.Text = "Regista"
        '
        'lblattori
        '
        Me.lblattori.AutoSize = True
        Me.lblattori.Location = New System.Drawing.Point(6, 99)
        Me.lblattori.Name = "lblattori"
        Me.lblattori.Size = New System.Drawing.Size(31, 13)
        Me.lblattori.TabIndex = 18
        Me.lblattori.Text = "Attori"
        '
        'lblgenere
        '
        Me.lblgenere.AutoSize = True
        Me.lblgenere.Location = New System.Drawing.Point(6, 173)
        Me.lblgenere.Name = "lblgenere"
        Me.lblgenere.Size = New System.Drawing.Size(42, 13)
        Me.lblgenere.TabIndex = 19
        Me.lblgenere.Text = "Genere"
        '
        'lblanno
        '
        Me.lblanno.AutoSize = True
        Me.lblanno.Location = New System.Drawing.Point(252, 174)
        Me.lblanno.Name = "lblanno"
        Me.lblanno.Size = New System.Drawing.Size(32, 13)
        Me.lblanno.TabIndex = 20
        Me.lblanno.Text = "Anno"
        '
        'lbldurata
        '
        Me.lbldurata.AutoSize = True
        Me.lbldurata.Location = New System.Drawing.Point(252, 203)
        Me.lbldurata.Name = "lbldurata"
        Me.lbldurata.Size = New System.Drawing.Size(39, 13)
        Me.lbldurata.TabIndex = 21
        Me.lbldurata.Text = "Durata"
        '
        'lbldescrizione
        '
        Me.lbldescrizione.AutoSize = True
        Me.lbldescrizione.Location = New System.Drawing.Point(6, 230)
        Me.lbldescrizione.Name = "lbldescrizione"
        Me.lbldescrizione.Size = New System.Drawing.Size(62, 13)
        Me.lbldescrizione.TabIndex = 22
        Me.lbldescrizione.Text = "Descrizione"
        '
        'lbltipo
        '
        Me.lbltipo.AutoSize = True
        Me.lbltipo.Location = New System.Drawing.Point(6, 200)
        Me.lbltipo.Name = "lbltipo"
        Me.lbltipo.Size = New System.Drawing.Size(28, 13)
        Me.lbltipo.TabIndex = 23
        Me.lbltipo.Text = "Tipo"
        '
        'immagine
        '
        Me.immagine.BackColor = System.Drawing.Color.Transparent
        Me.immagine.ErrorImage = Nothing
        Me.immagine.InitialImage = Nothing
        Me.immagine.Location = New System.Drawing.Point(434, 55)
        Me.immagine.Margin = New System.Windows.Forms.Padding(0)
        Me.immagine.Name = "immagine"
        Me.immagine.Size = New System.Drawing.Size(260, 349)
        Me.immagine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.immagine.TabIndex = 24
        Me.immagine.TabStop = False
        Me.immagine.Tag = ""
        Me.Tool.SetToolTip(Me.immagine, "Clicca due volte per modificare l'immagine")
        '
        'dia
        '
        Me.dia.FileName = "OpenFileDialog1"
        '
        'primo
        '
        Me.primo.BackgroundImage = My.Resources.Resources.primo
        Me.primo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.primo.Location = New System.Drawing.Point(472, 19)
        Me.primo.Name = "primo"
        Me.primo.Size = New System.Drawing.Size(53, 41)
        Me.primo.TabIndex = 28
        Me.Tool.SetToolTip(Me.primo, "Vai al primo film")
        Me.primo.UseVisualStyleBackColor = True
        '
        'indietro
        '
        Me.indietro.BackgroundImage = My.Resources.Resources.prec
        Me.indietro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.indietro.Location = New System.Drawing.Point(531, 19)
        Me.indietro.Name = "indietro"
        Me.indietro.Size = New System.Drawing.Size(53, 41)
        Me.indietro.TabIndex = 29
        Me.Tool.SetToolTip(Me.indietro, "Vai al film precedente")
        Me.indietro.UseVisualStyleBackColor = True
        '
        'avanti
        '
        Me.avanti.BackgroundImage = My.Resources.Resources.suc
        Me.avanti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.avanti.Location = New System.Drawing.Point(590, 19)
        Me.avanti.Name = "avanti"
        Me.avanti.Size = New System.Drawing.Size(53, 41)
        Me.avanti.TabIndex = 30
        Me.Tool.SetToolTip(Me.avanti, "Vai al film successivo")
        Me.avanti.UseVisualStyleBackColor = True
        '
        'ultimo
        '
        Me.ultimo.BackgroundImage = My.Resources.Resources.ultimo
        Me.ultimo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ultimo.Location = New System.Drawing.Point(649, 19)
        Me.ultimo.Name = "ultimo"
        Me.ultimo.Size = New System.Drawing.Size(53, 41)
        Me.ultimo.TabIndex = 31
        Me.Tool.SetToolTip(Me.ultimo, "Vai all'ultimo film")
        Me.ultimo.UseVisualStyleBackColor = True
        '
        'cmb
        '
        Me.cmb.FormattingEnabled = True
        Me.cmb.Location = New System.Drawing.Point(261, 39)
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(195, 21)
        Me.cmb.TabIndex = 32
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.cmdapri)
        Me.gb1.Controls.Add(Me.lblpercorso)
        Me.gb1.Controls.Add(Me.cmdcerca)
        Me.gb1.Controls.Add(Me.txtimmagine)
        Me.gb1.Controls.Add(Me.lbltipo)
        Me.gb1.Controls.Add(Me.lbldescrizione)
        Me.gb1.Controls.Add(Me.lbldurata)
        Me.gb1.Controls.Add(Me.lblanno)
        Me.gb1.Controls.Add(Me.lblgenere)
        Me.gb1.Controls.Add(Me.lblattori)
        Me.gb1.Controls.Add(Me.lblregista)
        Me.gb1.Controls.Add(Me.txttrama)
        Me.gb1.Controls.Add(Me.txttipo)
        Me.gb1.Controls.Add(Me.txtdescrizione)
        Me.gb1.Controls.Add(Me.txtdurata)
        Me.gb1.Controls.Add(Me.txtanno)
        Me.gb1.Controls.Add(Me.txtgenere)
        Me.gb1.Controls.Add(Me.txtattori)
        Me.gb1.Controls.Add(Me.txtregista)
        Me.gb1.Controls.Add(Me.txttitolo)
        Me.gb1.Controls.Add(Me.txtid)
        Me.gb1.Controls.Add(Me.video)
        Me.gb1.Controls.Add(Me.immagine)
        Me.gb1.Location = New System.Drawing.Point(9, 89)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(709, 410)
        Me.gb1.TabIndex = 33
        Me.gb1.TabStop = False
        '
        'cmdapri
        '
        Me.cmdapri.BackgroundImage = CType(resources.GetObject("cmdapri.BackgroundImage"), System.Drawing.Image)
        Me.cmdapri.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdapri.Location = New System.Drawing.Point(327, 375)
        Me.cmdapri.Name = "cmdapri"
        Me.cmdapri.Size = New System.Drawing.Size(93, 29)
        Me.cmdapri.TabIndex = 27
        Me.cmdapri.Text = "Apri film"
        Me.cmdapri.UseVisualStyleBackColor = True
        '
        'lblpercorso
        '
        Me.lblpercorso.AutoSize = True
        Me.lblpercorso.Location = New System.Drawing.Point(6, 383)
        Me.lblpercorso.Name = "lblpercorso"
        Me.lblpercorso.Size = New System.Drawing.Size(79, 13)
        Me.lblpercorso.TabIndex = 26
        Me.lblpercorso.Text = "Percorso Video"
        '
        'cmdcerca
        '
        Me.cmdcerca.BackgroundImage = CType(resources.GetObject("cmdcerca.BackgroundImage"), System.Drawing.Image)
        Me.cmdcerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdcerca.Location = New System.Drawing.Point(587, 19)
        Me.cmdcerca.Name = "cmdcerca"
        Me.cmdcerca.Size = New System.Drawing.Size(112, 28)
        Me.cmdcerca.TabIndex = 1
        Me.cmdcerca.Text = "Cerca Online"
        Me.cmdcerca.UseVisualStyleBackColor = False
        '
        'txtimmagine
        '
        Me.txtimmagine.Location = New System.Drawing.Point(434, 55)
        Me.txtimmagine.Name = "txtimmagine"
        Me.txtimmagine.Size = New System.Drawing.Size(265, 20)
        Me.txtimmagine.TabIndex = 9
        Me.txtimmagine.Visible = False
        '
        'video
        '
        Me.video.Enabled = True
        Me.video.Location = New System.Drawing.Point(155, 274)
        Me.video.Name = "video"
        Me.video.OcxState = CType(resources.GetObject("video.OcxState"), System.Windows.Forms.AxHost.State)
        Me.video.Size = New System.Drawing.Size(151, 64)
        Me.video.TabIndex = 28
        '
        'GroupBox2
        '
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox2.Controls.Add(Me.lblsceglifilm)
        Me.GroupBox2.Controls.Add(Me.cmb)
        Me.GroupBox2.Controls.Add(Me.ultimo)
        Me.GroupBox2.Controls.Add(Me.avanti)
        Me.GroupBox2.Controls.Add(Me.indietro)
        Me.GroupBox2.Controls.Add(Me.primo)
        Me.GroupBox2.Controls.Add(Me.cmdsalva)
        Me.GroupBox2.Controls.Add(Me.cmdelimina)
        Me.GroupBox2.Controls.Add(Me.cmdnuovo)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(708, 76)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        '
        'lblsceglifilm
        '
        Me.lblsceglifilm.AutoSize = True
        Me.lblsceglifilm.BackColor = System.Drawing.Color.Transparent
        Me.lblsceglifilm.Location = New System.Drawing.Point(282, 18)
        Me.lblsceglifilm.Name = "lblsceglifilm"
        Me.lblsceglifilm.Size = New System.Drawing.Size(133, 13)
        Me.lblsceglifilm.TabIndex = 33
        Me.lblsceglifilm.Text = "Scegli il film da visualizzare"
        '
        'cmdsalva
        '
        Me.cmdsalva.BackgroundImage = CType(resources.GetObject("cmdsalva.BackgroundImage"), System.Drawing.Image)
        Me.cmdsalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdsalva.Location = New System.Drawing.Point(85, 19)
        Me.cmdsalva.Name = "cmdsalva"
        Me.cmdsalva.Size = New System.Drawing.Size(73, 41)
        Me.cmdsalva.TabIndex = 5
        Me.cmdsalva.Text = "Salva"
        Me.cmdsalva.UseVisualStyleBackColor = True
        '
        'cmdelimina
        '
        Me.cmdelimina.BackgroundImage = CType(resources.GetObject("cmdelimina.BackgroundImage"), System.Drawing.Image)
        Me.cmdelimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdelimina.Location = New System.Drawing.Point(164, 19)
        Me.cmdelimina.Name = "cmdelimina"
        Me.cmdelimina.Size = New System.Drawing.Size(73, 41)
        Me.cmdelimina.TabIndex = 4
        Me.cmdelimina.Text = "Elimina"
        Me.cmdelimina.UseVisualStyleBackColor = True
        '
        'cmdnuovo
        '
        Me.cmdnuovo.BackgroundImage = CType(resources.GetObject("cmdnuovo.BackgroundImage"), System.Drawing.Image)
        Me.cmdnuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdnuovo.Location = New System.Drawing.Point(6, 19)
        Me.cmdnuovo.Name = "cmdnuovo"
        Me.cmdnuovo.Size = New System.Drawing.Size(73, 41)
        Me.cmdnuovo.TabIndex = 1
        Me.cmdnuovo.Text = "Nuovo"
        Me.cmdnuovo.UseVisualStyleBackColor = True
        '
        'cmdpresta
        '
        Me.cmdpresta.BackgroundImage = CType(resources.GetObject("cmdpresta.BackgroundImage"), System.Drawing.Image)
        Me.cmdpresta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdpresta.Location = New System.Drawing.Point(9, 14)
        Me.cmdpresta.Name = "cmdpresta"
        Me.cmdpresta.Size = New System.Drawing.Size(109, 46)
        Me.cmdpresta.TabIndex = 37
        Me.cmdpresta.Text = "Presta"
        Me.cmdpresta.UseVisualStyleBackColor = True
        '
        'txtdataprestito
        '
        Me.txtdataprestito.Location = New System.Drawing.Point(209, 27)
        Me.txtdataprestito.Name = "txtdataprestito"
        Me.txtdataprestito.Size = New System.Drawing.Size(184, 20)
        Me.txtdataprestito.TabIndex = 36
        '
        'txtnomeprestito
        '
        Me.txtnomeprestito.Location = New System.Drawing.Point(485, 28)
        Me.txtnomeprestito.Name = "txtnomeprestito"
        Me.txtnomeprestito.Size = New System.Drawing.Size(182, 20)
        Me.txtnomeprestito.TabIndex = 35
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.lblachi)
        Me.gb2.Controls.Add(Me.GroupBox4)
        Me.gb2.Controls.Add(Me.lbldata)
        Me.gb2.Controls.Add(Me.cmdpresta)
        Me.gb2.Controls.Add(Me.txtdataprestito)
        Me.gb2.Controls.Add(Me.txtnomeprestito)
        Me.gb2.Location = New System.Drawing.Point(9, 505)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(708, 74)
        Me.gb2.TabIndex = 38
        Me.gb2.TabStop = False
        '
        'lblachi
        '
        Me.lblachi.AutoSize = True
        Me.lblachi.Location = New System.Drawing.Point(438, 31)
        Me.lblachi.Name = "lblachi"
        Me.lblachi.Size = New System.Drawing.Size(31, 13)
        Me.lblachi.TabIndex = 39
        Me.lblachi.Text = "A chi"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.TextBox11)
        Me.GroupBox4.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.GroupBox4.Location = New System.Drawing.Point(0, -416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(706, 410)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Scheda Film"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(432, 375)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(123, 29)
        Me.Button6.TabIndex = 27
        Me.Button6.Text = "Apri film"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 383)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Percorso Video"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(587, 19)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(112, 28)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Cerca Online"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(434, 347)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(265, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(434, 73)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(265, 294)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Tipo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 230)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Descrizione"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(252, 203)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Durata"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(252, 174)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Anno"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 173)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Genere"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 99)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Attori"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Regista"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(115, 380)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(305, 20)
        Me.TextBox2.TabIndex = 16
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(92, 200)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(154, 20)
        Me.TextBox3.TabIndex = 6
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(92, 230)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(328, 137)
        Me.TextBox4.TabIndex = 8
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(318, 200)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(102, 20)
        Me.TextBox5.TabIndex = 7
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(318, 173)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(102, 20)
        Me.TextBox6.TabIndex = 5
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(92, 173)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(154, 20)
        Me.TextBox7.TabIndex = 4
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(92, 99)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox8.Size = New System.Drawing.Size(328, 68)
        Me.TextBox8.TabIndex = 3
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(92, 73)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(328, 20)
        Me.TextBox9.TabIndex = 2
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(23, 20)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(558, 29)
        Me.TextBox10.TabIndex = 0
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(9, 329)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(73, 20)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.Visible = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(155, 274)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(151, 64)
        Me.AxWindowsMediaPlayer1.TabIndex = 28
        '
        'lbldata
        '
        Me.lbldata.AutoSize = True
        Me.lbldata.Location = New System.Drawing.Point(162, 31)
        Me.lbldata.Name = "lbldata"
        Me.lbldata.Size = New System.Drawing.Size(30, 13)
        Me.lbldata.TabIndex = 38
        Me.lbldata.Text = "Data"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.sfondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(726, 592)
        Me.Controls.Add(Me.gb2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gb1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Schede Film"
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.video, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdnuovo As System.Windows.Forms.Button
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txttitolo As System.Windows.Forms.TextBox
    Friend WithEvents cmdelimina As System.Windows.Forms.Button
    Friend WithEvents cmdsalva As System.Windows.Forms.Button
    Friend WithEvents txtattori As System.Windows.Forms.TextBox
    Friend WithEvents txtregista As System.Windows.Forms.TextBox
    Friend WithEvents txtanno As System.Windows.Forms.TextBox
    Friend WithEvents txtgenere As System.Windows.Forms.TextBox
    Friend WithEvents txtdurata As System.Windows.Forms.TextBox
    Friend WithEvents txttipo As System.Windows.Forms.TextBox
    Friend WithEvents txtdescrizione As System.Windows.Forms.TextBox
    Friend WithEvents txttrama As System.Windows.Forms.TextBox
    Friend WithEvents lblregista As System.Windows.Forms.Label
    Friend WithEvents lblattori As System.Windows.Forms.Label
    Friend WithEvents lblgenere As System.Windows.Forms.Label
    Friend WithEvents lblanno As System.Windows.Forms.Label
    Friend WithEvents lbldurata As System.Windows.Forms.Label
    Friend WithEvents lbldescrizione As System.Windows.Forms.Label
    Friend WithEvents lbltipo As System.Windows.Forms.Label
    Friend WithEvents immagine As System.Windows.Forms.PictureBox
    Friend WithEvents dia As System.Windows.Forms.OpenFileDialog
    Friend WithEvents primo As System.Windows.Forms.Button
    Friend WithEvents indietro As System.Windows.Forms.Button
    Friend WithEvents avanti As System.Windows.Forms.Button
    Friend WithEvents ultimo As System.Windows.Forms.Button
    Friend WithEvents cmb As System.Windows.Forms.ComboBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblsceglifilm As System.Windows.Forms.Label
    Friend WithEvents cmdpresta As System.Windows.Forms.Button
    Friend WithEvents txtdataprestito As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtnomeprestito As System.Windows.Forms.TextBox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblachi As System.Windows.Forms.Label
    Friend WithEvents lbldata As System.Windows.Forms.Label
    Friend WithEvents cmdcerca As System.Windows.Forms.Button
    Friend WithEvents txtimmagine As System.Windows.Forms.TextBox
    Friend WithEvents cmdapri As System.Windows.Forms.Button
    Friend WithEvents lblpercorso As System.Windows.Forms.Label
    Friend WithEvents video As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Tool As System.Windows.Forms.ToolTip
End Class
