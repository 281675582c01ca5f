<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.lblcartella = New System.Windows.Forms.Label()
        Me.txtcartella = New System.Windows.Forms.TextBox()
        Me.cmdsalva = New System.Windows.Forms.Button()
        Me.cmdannulla = New System.Windows.Forms.Button()
        Me.cmdcambia = New System.Windows.Forms.Button()
        Me.dir = New System.Windows.Forms.FolderBrowserDialog()
        Me.gpfilm = New System.Windows.Forms.GroupBox()
        Me.cmddefault = New System.Windows.Forms.Button()
        Me.txturl = New System.Windows.Forms.TextBox()
        Me.lblurl = New System.Windows.Forms.Label()
        Me.lblopacità = New System.Windows.Forms.Label()
        Me.gpgenerale = New System.Windows.Forms.GroupBox()
        Me.lblopacità1 = New System.Windows.Forms.Label()
        Me.opa = New System.Windows.Forms.ProgressBar()
        Me.gpfilm.SuspendLayout()
        Me.gpgenerale.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblcartella
        '
        Me.lblcartella.AutoSize = True
        Me.lblcartella.Location = New System.Drawing.Point(7, 26)
        Me.lblcartella.Name = "lblcartella"
        Me.lblcartella.Size = New System.Drawing.Size(86, 13)
        Me.lblcartella.TabIndex = 1
        Me.lblcartella.Text = "Cartella Immagini"
        '
        'txtcartella
        '
        Me.txtcartella.Enabled = False
        Me.txtcartella.ForeColor = System.Drawing.Color.Black
        Me.txtcartella.Location = New System.Drawing.Point(111, 23)
        Me.txtcartella.Name = "txtcartella"
        Me.txtcartella.Size = New System.Drawing.Size(273, 20)
        Me.txtcartella.TabIndex = 2
        '
        'cmdsalva
        '
        Me.cmdsalva.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdsalva.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdsalva.Location = New System.Drawing.Point(212, 293)
        Me.cmdsalva.Name = "cmdsalva"
        Me.cmdsalva.Size = New System.Drawing.Size(163, 40)
        Me.cmdsalva.TabIndex = 5
        Me.cmdsalva.Text = "Salva ed Esci"
        Me.cmdsalva.UseVisualStyleBackColor = True
        '
        'cmdannulla
        '
        Me.cmdannulla.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdannulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdannulla.Location = New System.Drawing.Point(44, 293)
        Me.cmdannulla.Name = "cmdannulla"
        Me.cmdannulla.Size = New System.Drawing.Size(162, 40)
        Me.cmdannulla.TabIndex = 6
        Me.cmdannulla.Text = "Annulla"
        Me.cmdannulla.UseVisualStyleBackColor = True
        '
        'cmdcambia
        '
        Me.cmdcambia.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdcambia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdcambia.Location = New System.Drawing.Point(111, 49)
        Me.cmdcambia.Name = "cmdcambia"
        Me.cmdcambia.Size = New System.Drawing.Size(273, 25)
        Me.cmdcambia.TabIndex = 7
        Me.cmdcambia.Text = "Cambia"
        Me.cmdcambia.UseVisualStyleBackColor = True
        '
        'gpfilm
        '
        Me.gpfilm.Controls.Add(Me.cmddefault)
        Me.gpfilm.Controls.Add(Me.txturl)
        Me.gpfilm.Controls.Add(Me.lblurl)
        Me.gpfilm.Controls.Add(Me.cmdcambia)
        Me.gpfilm.Controls.Add(Me.txtcartella)
        Me.gpfilm.Controls.Add(Me.lblcartella)
        Me.gpfilm.Location = New System.Drawing.Point(12, 119)
        Me.gpfilm.Name = "gpfilm"
        Me.gpfilm.Size = New System.Drawing.Size(398, 147)
        Me.gpfilm.TabIndex = 8
        Me.gpfilm.TabStop = False
        Me.gpfilm.Text = "Film"
        '
        'cmddefault
        '
        Me.cmddefault.BackgroundImage = My.Resources.Resources.bottone
        Me.cmddefault.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmddefault.Location = New System.Drawing.Point(111, 109)
        Me.cmddefault.Name = "cmddefault"
        Me.cmddefault.Size = New System.Drawing.Size(273, 25)
        Me.cmddefault.TabIndex = 11
        Me.cmddefault.Text = "Default"
        Me.cmddefault.UseVisualStyleBackColor = True
        '
        'txturl
        '
        Me.txturl.Enabled = False
        Me.txturl.ForeColor = System.Drawing.Color.Black
        Me.txturl.Location = New System.Drawing.Point(111, 83)
        Me.txturl.Name = "txturl"
        Me.txturl.Size = New System.Drawing.Size(273, 20)
        Me.txturl.TabIndex = 10
        '
        'lblurl
        '
        Me.lblurl.AutoSize = True
        Me.lblurl.Location = New System.Drawing.Point(7, 83)
        Me.lblurl.Name = "lblurl"
        Me.lblurl.Size = New System.Drawing.Size(90, 13)
        Me.lblurl.TabIndex = 9
        Me.lblurl.Text = "URL cerca online"
        '
        'lblopacità
        '
        Me.lblopacità.AutoSize = True
        Me.lblopacità.Location = New System.Drawing.Point(7, 28)
        Me.lblopacità.Name = "lblopacità"
        Me.lblopacità.Size = New System.Drawing.Size(52, 13)
        Me.lblopacità.TabIndex = 9
        Me.lblopacità.Text = "Opaticità:"
        '
        'gpgenerale
        '
        Me.gpgenerale.Controls.Add(Me.lblopacità1)
        Me.gpgenerale.Controls.Add(Me.opa)
        Me.gpgenerale.Controls.Add(Me.lblopacità)
        Me.gpgenerale.Location = New System.Drawing.Point(12, 12)
        Me.gpgenerale.Name = "gpgenerale"
        Me.gpgenerale.Size = New System.Drawing.Size(397, 101)
        Me.gpgenerale.TabIndex = 11
        Me.gpgenerale.TabStop = False
        Me.gpgenerale.Text = "Generale"
        '
        'lblopacità1
        '
        Me.lblopacità1.AutoSize = True
        Me.lblopacità1.Location = New System.Drawing.Point(65, 28)
        Me.lblopacità1.Name = "lblopacità1"
        Me.lblopacità1.Size = New System.Drawing.Size(15, 13)
        Me.lblopacità1.TabIndex = 12
        Me.lblopacità1.Text = "O"
        '
        'opa
        '
        Me.opa.Location = New System.Drawing.Point(16, 55)
        Me.opa.Name = "opa"
        Me.opa.Size = New System.Drawing.Size(364, 28)
        Me.opa.Step = 1
        Me.opa.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.opa.TabIndex = 11
        Me.opa.Value = 100
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.sfondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(420, 345)
        Me.Controls.Add(Me.gpgenerale)
        Me.Controls.Add(Me.gpfilm)
        Me.Controls.Add(Me.cmdannulla)
        Me.Controls.Add(Me.cmdsalva)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form4"
        Me.Text = "Impostazioni Generali"
        Me.gpfilm.ResumeLayout(False)
        Me.gpfilm.PerformLayout()
        Me.gpgenerale.ResumeLayout(False)
        Me.gpgenerale.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblcartella As System.Windows.Forms.Label
    Friend WithEvents cmdsalva As System.Windows.Forms.Button
    Friend WithEvents cmdannulla As System.Windows.Forms.Button
    Friend WithEvents cmdcambia As System.Windows.Forms.Button
    Friend WithEvents dir As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtcartella As System.Windows.Forms.TextBox
    Friend WithEvents gpfilm As System.Windows.Forms.GroupBox
    Friend WithEvents lblopacità As System.Windows.Forms.Label
    Friend WithEvents gpgenerale As System.Windows.Forms.GroupBox
    Friend WithEvents opa As System.Windows.Forms.ProgressBar
    Friend WithEvents lblopacità1 As System.Windows.Forms.Label
    Friend WithEvents txturl As System.Windows.Forms.TextBox
    Friend WithEvents lblurl As System.Windows.Forms.Label
    Friend WithEvents cmddefault As System.Windows.Forms.Button
End Class
