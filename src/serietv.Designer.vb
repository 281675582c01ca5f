<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serietv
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(serietv))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.web = New System.Windows.Forms.WebBrowser
        Me.cmdcerca = New System.Windows.Forms.Button
        Me.txttitolo = New System.Windows.Forms.TextBox
        Me.cmdnuovo = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblscegli = New System.Windows.Forms.Label
        Me.cmb = New System.Windows.Forms.ComboBox
        Me.ultimo = New System.Windows.Forms.Button
        Me.avanti = New System.Windows.Forms.Button
        Me.indietro = New System.Windows.Forms.Button
        Me.primo = New System.Windows.Forms.Button
        Me.cmdsalva = New System.Windows.Forms.Button
        Me.cmdelimina = New System.Windows.Forms.Button
        Me.txtid = New System.Windows.Forms.TextBox
        Me.Tool = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.web)
        Me.GroupBox1.Controls.Add(Me.cmdcerca)
        Me.GroupBox1.Controls.Add(Me.txttitolo)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(784, 459)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        '
        'web
        '
        Me.web.IsWebBrowserContextMenuEnabled = False
        Me.web.Location = New System.Drawing.Point(9, 55)
        Me.web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.web.Name = "web"
        Me.web.Size = New System.Drawing.Size(769, 398)
        Me.web.TabIndex = 28
        '
        'cmdcerca
        '
        Me.cmdcerca.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdcerca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdcerca.Location = New System.Drawing.Point(666, 19)
        Me.cmdcerca.Name = "cmdcerca"
        Me.cmdcerca.Size = New System.Drawing.Size(112, 28)
        Me.cmdcerca.TabIndex = 1
        Me.cmdcerca.Text = "Cerca Online"
        Me.cmdcerca.UseVisualStyleBackColor = False
        '
        'txttitolo
        '
        Me.txttitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttitolo.Location = New System.Drawing.Point(9, 20)
        Me.txttitolo.Name = "txttitolo"
        Me.txttitolo.Size = New System.Drawing.Size(651, 29)
        Me.txttitolo.TabIndex = 0
        Me.txttitolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdnuovo
        '
        Me.cmdnuovo.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdnuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdnuovo.Location = New System.Drawing.Point(6, 19)
        Me.cmdnuovo.Name = "cmdnuovo"
        Me.cmdnuovo.Size = New System.Drawing.Size(73, 41)
        Me.cmdnuovo.TabIndex = 1
        Me.cmdnuovo.Text = "Nuovo"
        Me.cmdnuovo.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblscegli)
        Me.GroupBox2.Controls.Add(Me.cmb)
        Me.GroupBox2.Controls.Add(Me.ultimo)
        Me.GroupBox2.Controls.Add(Me.avanti)
        Me.GroupBox2.Controls.Add(Me.indietro)
        Me.GroupBox2.Controls.Add(Me.primo)
        Me.GroupBox2.Controls.Add(Me.cmdsalva)
        Me.GroupBox2.Controls.Add(Me.cmdelimina)
        Me.GroupBox2.Controls.Add(Me.cmdnuovo)
        Me.GroupBox2.Location = New System.Drawing.Point(52, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(708, 76)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        '
        'lblscegli
        '
        Me.lblscegli.AutoSize = True
        Me.lblscegli.Location = New System.Drawing.Point(273, 19)
        Me.lblscegli.Name = "lblscegli"
        Me.lblscegli.Size = New System.Drawing.Size(161, 13)
        Me.lblscegli.TabIndex = 33
        Me.lblscegli.Text = "Scegli la serie TV da visualizzare"
        '
        'cmb
        '
        Me.cmb.FormattingEnabled = True
        Me.cmb.Location = New System.Drawing.Point(261, 39)
        Me.cmb.Name = "cmb"
        Me.cmb.Size = New System.Drawing.Size(195, 21)
        Me.cmb.TabIndex = 32
        '
        'ultimo
        '
        Me.ultimo.BackgroundImage = My.Resources.Resources.ultimo
        Me.ultimo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ultimo.Location = New System.Drawing.Point(649, 19)
        Me.ultimo.Name = "ultimo"
        Me.ultimo.Size = New System.Drawing.Size(53, 41)
        Me.ultimo.TabIndex = 31
        Me.Tool.SetToolTip(Me.ultimo, "Vai all'ultima serie tv")
        Me.ultimo.UseVisualStyleBackColor = True
        '
        'avanti
        '
        Me.avanti.BackgroundImage = My.Resources.Resources.suc
        Me.avanti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.avanti.Location = New System.Drawing.Point(590, 19)
        Me.avanti.Name = "avanti"
        Me.avanti.Size = New System.Drawing.Size(53, 41)
        Me.avanti.TabIndex = 30
        Me.Tool.SetToolTip(Me.avanti, "Vai alla serie tv successiva")
        Me.avanti.UseVisualStyleBackColor = True
        '
        'indietro
        '
        Me.indietro.BackgroundImage = My.Resources.Resources.prec
        Me.indietro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.indietro.Location = New System.Drawing.Point(531, 19)
        Me.indietro.Name = "indietro"
        Me.indietro.Size = New System.Drawing.Size(53, 41)
        Me.indietro.TabIndex = 29
        Me.Tool.SetToolTip(Me.indietro, "Vai alla serie tv precendente")
        Me.indietro.UseVisualStyleBackColor = True
        '
        'primo
        '
        Me.primo.BackgroundImage = My.Resources.Resources.primo
        Me.primo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.primo.Location = New System.Drawing.Point(472, 19)
        Me.primo.Name = "primo"
        Me.primo.Size = New System.Drawing.Size(53, 41)
        Me.primo.TabIndex = 28
        Me.Tool.SetToolTip(Me.primo, "Vai alla prima serie tv")
        Me.primo.UseVisualStyleBackColor = True
        '
        'cmdsalva
        '
        Me.cmdsalva.BackgroundImage = My.Resources.Resources.bottone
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
        Me.cmdelimina.BackgroundImage = My.Resources.Resources.bottone
        Me.cmdelimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdelimina.Location = New System.Drawing.Point(164, 19)
        Me.cmdelimina.Name = "cmdelimina"
        Me.cmdelimina.Size = New System.Drawing.Size(73, 41)
        Me.cmdelimina.TabIndex = 4
        Me.cmdelimina.Text = "Elimina"
        Me.cmdelimina.UseVisualStyleBackColor = True
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(726, 24)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(73, 20)
        Me.txtid.TabIndex = 29
        Me.txtid.Visible = False
        '
        'serietv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.sfondo
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(811, 559)
        Me.Controls.Add(Me.txtid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "serietv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Serie TV"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdcerca As System.Windows.Forms.Button
    Friend WithEvents txttitolo As System.Windows.Forms.TextBox
    Friend WithEvents cmdnuovo As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblscegli As System.Windows.Forms.Label
    Friend WithEvents cmb As System.Windows.Forms.ComboBox
    Friend WithEvents ultimo As System.Windows.Forms.Button
    Friend WithEvents avanti As System.Windows.Forms.Button
    Friend WithEvents indietro As System.Windows.Forms.Button
    Friend WithEvents primo As System.Windows.Forms.Button
    Friend WithEvents cmdsalva As System.Windows.Forms.Button
    Friend WithEvents cmdelimina As System.Windows.Forms.Button
    Public WithEvents web As System.Windows.Forms.WebBrowser
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents Tool As System.Windows.Forms.ToolTip
End Class
