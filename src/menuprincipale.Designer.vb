<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class menuprincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Variabile di progettazione necessaria.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Pulire le risorse in uso.
    ''' </summary>
    ''' <param name="disposing">true se le risorse gestite devono essere eliminate, false in caso contrario.</param>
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

    ''' <summary>
    ''' Metodo necessario per il supporto della finestra di progettazione. Non modificare
    ''' il contenuto del metodo utilizzando l'editor di codice.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menuprincipale))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnumenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuimpostazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnubackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuesegui = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuripristina = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuesci = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufilm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuserietv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuschedefilm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnulistafilm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnugiochi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnumusica = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuschedamusiche = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuinformazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucontattaci = New System.Windows.Forms.ToolStripMenuItem()
        Me.deu = New System.Windows.Forms.ToolStripMenuItem()
        Me.fra = New System.Windows.Forms.ToolStripMenuItem()
        Me.eng = New System.Windows.Forms.ToolStripMenuItem()
        Me.ita = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.llst = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdagg = New System.Windows.Forms.Button()
        Me.gp2 = New System.Windows.Forms.GroupBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.gp1 = New System.Windows.Forms.GroupBox()
        Me.lblora = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.gp2.SuspendLayout()
        Me.gp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnumenu, Me.mnufilm, Me.mnugiochi, Me.mnumusica, Me.ToolStripMenuItem1, Me.deu, Me.fra, Me.eng, Me.ita})
        Me.MenuStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1024, 30)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnumenu
        '
        Me.mnumenu.AutoToolTip = True
        Me.mnumenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuimpostazioni, Me.mnubackup, Me.mnuesci})
        Me.mnumenu.Name = "mnumenu"
        Me.mnumenu.Size = New System.Drawing.Size(50, 26)
        Me.mnumenu.Text = "M&enu"
        '
        'mnuimpostazioni
        '
        Me.mnuimpostazioni.AutoToolTip = True
        Me.mnuimpostazioni.Name = "mnuimpostazioni"
        Me.mnuimpostazioni.Size = New System.Drawing.Size(142, 22)
        Me.mnuimpostazioni.Text = "&Impostazioni"
        '
        'mnubackup
        '
        Me.mnubackup.AutoToolTip = True
        Me.mnubackup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuesegui, Me.mnuripristina})
        Me.mnubackup.Name = "mnubackup"
        Me.mnubackup.Size = New System.Drawing.Size(142, 22)
        Me.mnubackup.Text = "Backup"
        '
        'mnuesegui
        '
        Me.mnuesegui.AutoToolTip = True
        Me.mnuesegui.Name = "mnuesegui"
        Me.mnuesegui.Size = New System.Drawing.Size(123, 22)
        Me.mnuesegui.Text = "Esegui"
        '
        'mnuripristina
        '
        Me.mnuripristina.AutoToolTip = True
        Me.mnuripristina.Name = "mnuripristina"
        Me.mnuripristina.Size = New System.Drawing.Size(123, 22)
        Me.mnuripristina.Text = "Ripristina"
        '
        'mnuesci
        '
        Me.mnuesci.AutoToolTip = True
        Me.mnuesci.Name = "mnuesci"
        Me.mnuesci.Size = New System.Drawing.Size(142, 22)
        Me.mnuesci.Text = "&ESCI"
        '
        'mnufilm
        '
        Me.mnufilm.AutoToolTip = True
        Me.mnufilm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuserietv, Me.mnuschedefilm, Me.mnulistafilm})
        Me.mnufilm.Name = "mnufilm"
        Me.mnufilm.Size = New System.Drawing.Size(42, 26)
        Me.mnufilm.Text = "&Film"
        '
        'mnuserietv
        '
        Me.mnuserietv.AutoToolTip = True
        Me.mnuserietv.Name = "mnuserietv"
        Me.mnuserietv.Size = New System.Drawing.Size(138, 22)
        Me.mnuserietv.Text = "Serie TV"
        '
        'mnuschedefilm
        '
        Me.mnuschedefilm.AutoToolTip = True
        Me.mnuschedefilm.Name = "mnuschedefilm"
        Me.mnuschedefilm.Size = New System.Drawing.Size(138, 22)
        Me.mnuschedefilm.Text = "&Schede Film"
        '
        'mnulistafilm
        '
        Me.mnulistafilm.AutoToolTip = True
        Me.mnulistafilm.Name = "mnulistafilm"
        Me.mnulistafilm.ShortcutKeyDisplayString = ""
        Me.mnulistafilm.Size = New System.Drawing.Size(138, 22)
        Me.mnulistafilm.Text = "&Lista Film"
        '
        'mnugiochi
        '
        Me.mnugiochi.AutoToolTip = True
        Me.mnugiochi.Enabled = False
        Me.mnugiochi.Name = "mnugiochi"
        Me.mnugiochi.Size = New System.Drawing.Size(53, 26)
        Me.mnugiochi.Text = "&Giochi"
        '
        'mnumusica
        '
        Me.mnumusica.AutoToolTip = True
        Me.mnumusica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuschedamusiche})
        Me.mnumusica.Name = "mnumusica"
        Me.mnumusica.Size = New System.Drawing.Size(57, 26)
        Me.mnumusica.Text = "&Musica"
        '
        'mnuschedamusiche
        '
        Me.mnuschedamusiche.AutoToolTip = True
        Me.mnuschedamusiche.Name = "mnuschedamusiche"
        Me.mnuschedamusiche.Size = New System.Drawing.Size(160, 22)
        Me.mnuschedamusiche.Text = "Scheda Musiche"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AutoToolTip = True
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuinformazioni, Me.mnucontattaci})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 26)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'mnuinformazioni
        '
        Me.mnuinformazioni.AutoToolTip = True
        Me.mnuinformazioni.Name = "mnuinformazioni"
        Me.mnuinformazioni.Size = New System.Drawing.Size(141, 22)
        Me.mnuinformazioni.Text = "Informazioni"
        '
        'mnucontattaci
        '
        Me.mnucontattaci.AutoToolTip = True
        Me.mnucontattaci.Name = "mnucontattaci"
        Me.mnucontattaci.Size = New System.Drawing.Size(141, 22)
        Me.mnucontattaci.Text = "Contattaci"
        '
        'deu
        '
        Me.deu.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.deu.Image = My.Resources.Resources.tedesca
        Me.deu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.deu.Name = "deu"
        Me.deu.Size = New System.Drawing.Size(44, 26)
        Me.deu.ToolTipText = "Deutsch"
        '
        'fra
        '
        Me.fra.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.fra.Image = My.Resources.Resources.Francia
        Me.fra.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.fra.Name = "fra"
        Me.fra.Size = New System.Drawing.Size(44, 26)
        Me.fra.ToolTipText = "Français"
        '
        'eng
        '
        Me.eng.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.eng.Image = My.Resources.Resources.inglese
        Me.eng.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.eng.Name = "eng"
        Me.eng.Size = New System.Drawing.Size(44, 26)
        Me.eng.ToolTipText = "English"
        '
        'ita
        '
        Me.ita.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ita.Image = My.Resources.Resources.italia
        Me.ita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ita.Name = "ita"
        Me.ita.Size = New System.Drawing.Size(44, 26)
        Me.ita.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ita.ToolTipText = "Italiano"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 787)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel.Text = "Stato"
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'llst
        '
        Me.llst.BackColor = System.Drawing.Color.White
        Me.llst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.llst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llst.FormattingEnabled = True
        Me.llst.ItemHeight = 16
        Me.llst.Location = New System.Drawing.Point(19, 57)
        Me.llst.Name = "llst"
        Me.llst.Size = New System.Drawing.Size(200, 160)
        Me.llst.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Old English Text MT", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 34)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Evvetia Times"
        '
        'cmdagg
        '
        Me.cmdagg.Location = New System.Drawing.Point(51, 223)
        Me.cmdagg.Name = "cmdagg"
        Me.cmdagg.Size = New System.Drawing.Size(133, 30)
        Me.cmdagg.TabIndex = 9
        Me.cmdagg.Text = "Aggiorna"
        Me.cmdagg.UseVisualStyleBackColor = True
        '
        'gp2
        '
        Me.gp2.AutoSize = True
        Me.gp2.BackColor = System.Drawing.Color.Transparent
        Me.gp2.BackgroundImage = My.Resources.Resources.sfondo
        Me.gp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gp2.Controls.Add(Me.llst)
        Me.gp2.Controls.Add(Me.Label1)
        Me.gp2.Controls.Add(Me.cmdagg)
        Me.gp2.Location = New System.Drawing.Point(756, 301)
        Me.gp2.Name = "gp2"
        Me.gp2.Size = New System.Drawing.Size(239, 272)
        Me.gp2.TabIndex = 12
        Me.gp2.TabStop = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.SystemColors.Window
        Me.MonthCalendar1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.MonthCalendar1.Location = New System.Drawing.Point(6, 67)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 14
        '
        'gp1
        '
        Me.gp1.BackgroundImage = My.Resources.Resources.sfondo
        Me.gp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gp1.Controls.Add(Me.lblora)
        Me.gp1.Controls.Add(Me.MonthCalendar1)
        Me.gp1.Location = New System.Drawing.Point(756, 36)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(239, 242)
        Me.gp1.TabIndex = 15
        Me.gp1.TabStop = False
        '
        'lblora
        '
        Me.lblora.AutoSize = True
        Me.lblora.BackColor = System.Drawing.Color.Transparent
        Me.lblora.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblora.Location = New System.Drawing.Point(33, 16)
        Me.lblora.Name = "lblora"
        Me.lblora.Size = New System.Drawing.Size(172, 42)
        Me.lblora.TabIndex = 15
        Me.lblora.Text = "00:00:00"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 999
        '
        'menuprincipale
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1024, 809)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.gp2)
        Me.Controls.Add(Me.gp1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "menuprincipale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Library Catalog"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.gp2.ResumeLayout(False)
        Me.gp2.PerformLayout()
        Me.gp1.ResumeLayout(False)
        Me.gp1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnumenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuesci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnufilm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuschedefilm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnulistafilm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnugiochi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnumusica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuimpostazioni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnubackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuesegui As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuripristina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuinformazioni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuschedamusiche As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuserietv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucontattaci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents llst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdagg As System.Windows.Forms.Button
    Friend WithEvents gp2 As System.Windows.Forms.GroupBox
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents gp1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblora As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eng As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deu As System.Windows.Forms.ToolStripMenuItem

End Class
