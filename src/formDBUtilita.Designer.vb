<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formDBUtilita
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
    'Può essere modificata tramite Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formDBUtilita))
        Me.pnlSinistra = New System.Windows.Forms.Panel()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnCompatta = New System.Windows.Forms.Button()
        Me.lblTitolo2 = New System.Windows.Forms.Label()
        Me.lblTitolo1 = New System.Windows.Forms.Label()
        Me.pnlCompatta = New System.Windows.Forms.Panel()
        Me.txtCompattaNomeFileSel = New System.Windows.Forms.TextBox()
        Me.lblCompattaFileSelez = New System.Windows.Forms.Label()
        Me.lblEsito = New System.Windows.Forms.Label()
        Me.btnCompattaAnnulla = New System.Windows.Forms.Button()
        Me.lblCompattaTitolo = New System.Windows.Forms.Label()
        Me.lblCompatta = New System.Windows.Forms.Label()
        Me.btnCompattaSfoglia = New System.Windows.Forms.Button()
        Me.btnCompattaOK = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlSinistra.SuspendLayout()
        Me.pnlCompatta.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSinistra
        '
        Me.pnlSinistra.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pnlSinistra.Controls.Add(Me.pnlButton)
        Me.pnlSinistra.Controls.Add(Me.btnCompatta)
        Me.pnlSinistra.Controls.Add(Me.lblTitolo2)
        Me.pnlSinistra.Controls.Add(Me.lblTitolo1)
        Me.pnlSinistra.Location = New System.Drawing.Point(0, 0)
        Me.pnlSinistra.Name = "pnlSinistra"
        Me.pnlSinistra.Size = New System.Drawing.Size(166, 378)
        Me.pnlSinistra.TabIndex = 0
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pnlButton.Location = New System.Drawing.Point(0, 84)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(12, 50)
        Me.pnlButton.TabIndex = 2
        Me.pnlButton.Visible = False
        '
        'btnCompatta
        '
        Me.btnCompatta.FlatAppearance.BorderSize = 0
        Me.btnCompatta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompatta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompatta.ForeColor = System.Drawing.Color.White
        Me.btnCompatta.Image = CType(resources.GetObject("btnCompatta.Image"), System.Drawing.Image)
        Me.btnCompatta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCompatta.Location = New System.Drawing.Point(12, 84)
        Me.btnCompatta.Name = "btnCompatta"
        Me.btnCompatta.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.btnCompatta.Size = New System.Drawing.Size(150, 50)
        Me.btnCompatta.TabIndex = 2
        Me.btnCompatta.Text = "Compatta"
        Me.btnCompatta.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCompatta.UseVisualStyleBackColor = True
        '
        'lblTitolo2
        '
        Me.lblTitolo2.AutoSize = True
        Me.lblTitolo2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo2.ForeColor = System.Drawing.Color.White
        Me.lblTitolo2.Location = New System.Drawing.Point(38, 39)
        Me.lblTitolo2.Name = "lblTitolo2"
        Me.lblTitolo2.Size = New System.Drawing.Size(89, 13)
        Me.lblTitolo2.TabIndex = 1
        Me.lblTitolo2.Text = "Utilità Database"
        '
        'lblTitolo1
        '
        Me.lblTitolo1.AutoSize = True
        Me.lblTitolo1.Font = New System.Drawing.Font("Segoe UI Semilight", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo1.ForeColor = System.Drawing.Color.White
        Me.lblTitolo1.Location = New System.Drawing.Point(7, 9)
        Me.lblTitolo1.Name = "lblTitolo1"
        Me.lblTitolo1.Size = New System.Drawing.Size(150, 30)
        Me.lblTitolo1.TabIndex = 0
        Me.lblTitolo1.Text = "Agenda Legale"
        '
        'pnlCompatta
        '
        Me.pnlCompatta.BackColor = System.Drawing.Color.White
        Me.pnlCompatta.Controls.Add(Me.txtCompattaNomeFileSel)
        Me.pnlCompatta.Controls.Add(Me.lblCompattaFileSelez)
        Me.pnlCompatta.Controls.Add(Me.lblEsito)
        Me.pnlCompatta.Controls.Add(Me.btnCompattaAnnulla)
        Me.pnlCompatta.Controls.Add(Me.lblCompattaTitolo)
        Me.pnlCompatta.Controls.Add(Me.lblCompatta)
        Me.pnlCompatta.Controls.Add(Me.btnCompattaSfoglia)
        Me.pnlCompatta.Controls.Add(Me.btnCompattaOK)
        Me.pnlCompatta.Location = New System.Drawing.Point(172, 16)
        Me.pnlCompatta.Name = "pnlCompatta"
        Me.pnlCompatta.Size = New System.Drawing.Size(483, 362)
        Me.pnlCompatta.TabIndex = 1
        '
        'txtCompattaNomeFileSel
        '
        Me.txtCompattaNomeFileSel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompattaNomeFileSel.Location = New System.Drawing.Point(149, 95)
        Me.txtCompattaNomeFileSel.Name = "txtCompattaNomeFileSel"
        Me.txtCompattaNomeFileSel.ReadOnly = True
        Me.txtCompattaNomeFileSel.Size = New System.Drawing.Size(203, 22)
        Me.txtCompattaNomeFileSel.TabIndex = 12
        '
        'lblCompattaFileSelez
        '
        Me.lblCompattaFileSelez.AutoSize = True
        Me.lblCompattaFileSelez.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompattaFileSelez.Location = New System.Drawing.Point(5, 96)
        Me.lblCompattaFileSelez.Name = "lblCompattaFileSelez"
        Me.lblCompattaFileSelez.Size = New System.Drawing.Size(138, 15)
        Me.lblCompattaFileSelez.TabIndex = 9
        Me.lblCompattaFileSelez.Text = "Database da compattare:"
        '
        'lblEsito
        '
        Me.lblEsito.AutoSize = True
        Me.lblEsito.ForeColor = System.Drawing.Color.Red
        Me.lblEsito.Location = New System.Drawing.Point(5, 139)
        Me.lblEsito.Name = "lblEsito"
        Me.lblEsito.Size = New System.Drawing.Size(0, 13)
        Me.lblEsito.TabIndex = 8
        '
        'btnCompattaAnnulla
        '
        Me.btnCompattaAnnulla.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btnCompattaAnnulla.FlatAppearance.BorderSize = 0
        Me.btnCompattaAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompattaAnnulla.ForeColor = System.Drawing.Color.White
        Me.btnCompattaAnnulla.Location = New System.Drawing.Point(391, 322)
        Me.btnCompattaAnnulla.Name = "btnCompattaAnnulla"
        Me.btnCompattaAnnulla.Size = New System.Drawing.Size(80, 28)
        Me.btnCompattaAnnulla.TabIndex = 7
        Me.btnCompattaAnnulla.Text = "Annulla"
        Me.btnCompattaAnnulla.UseVisualStyleBackColor = False
        '
        'lblCompattaTitolo
        '
        Me.lblCompattaTitolo.AutoSize = True
        Me.lblCompattaTitolo.Font = New System.Drawing.Font("Segoe UI Semilight", 15.0!)
        Me.lblCompattaTitolo.Location = New System.Drawing.Point(3, 5)
        Me.lblCompattaTitolo.Name = "lblCompattaTitolo"
        Me.lblCompattaTitolo.Size = New System.Drawing.Size(179, 28)
        Me.lblCompattaTitolo.TabIndex = 6
        Me.lblCompattaTitolo.Text = "Compatta Database"
        '
        'lblCompatta
        '
        Me.lblCompatta.AutoSize = True
        Me.lblCompatta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompatta.Location = New System.Drawing.Point(5, 44)
        Me.lblCompatta.Name = "lblCompatta"
        Me.lblCompatta.Size = New System.Drawing.Size(446, 30)
        Me.lblCompatta.TabIndex = 5
        Me.lblCompatta.Text = "Questa funzione permette di compattare un database a scelta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Usare il tasto Sfoglia per selezio" &
    "nare il database da compattare e premere il tasto OK"
        '
        'btnCompattaSfoglia
        '
        Me.btnCompattaSfoglia.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btnCompattaSfoglia.FlatAppearance.BorderSize = 0
        Me.btnCompattaSfoglia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompattaSfoglia.ForeColor = System.Drawing.Color.White
        Me.btnCompattaSfoglia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCompattaSfoglia.Location = New System.Drawing.Point(358, 92)
        Me.btnCompattaSfoglia.Name = "btnCompattaSfoglia"
        Me.btnCompattaSfoglia.Size = New System.Drawing.Size(80, 28)
        Me.btnCompattaSfoglia.TabIndex = 4
        Me.btnCompattaSfoglia.Text = "Sfoglia ..."
        Me.btnCompattaSfoglia.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCompattaSfoglia.UseVisualStyleBackColor = False
        '
        'btnCompattaOK
        '
        Me.btnCompattaOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.btnCompattaOK.FlatAppearance.BorderSize = 0
        Me.btnCompattaOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompattaOK.ForeColor = System.Drawing.Color.White
        Me.btnCompattaOK.Location = New System.Drawing.Point(305, 322)
        Me.btnCompattaOK.Name = "btnCompattaOK"
        Me.btnCompattaOK.Size = New System.Drawing.Size(80, 28)
        Me.btnCompattaOK.TabIndex = 3
        Me.btnCompattaOK.Text = "OK"
        Me.btnCompattaOK.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(655, 10)
        Me.Panel2.TabIndex = 2
        '
        'formDBUtilita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(655, 378)
        Me.Controls.Add(Me.pnlSinistra)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlCompatta)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "formDBUtilita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compatta"
        Me.pnlSinistra.ResumeLayout(False)
        Me.pnlSinistra.PerformLayout()
        Me.pnlCompatta.ResumeLayout(False)
        Me.pnlCompatta.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlSinistra As Panel
    Friend WithEvents btnCompatta As Button
    Friend WithEvents lblTitolo2 As Label
    Friend WithEvents lblTitolo1 As Label
    Friend WithEvents pnlButton As Panel
    Friend WithEvents pnlCompatta As Panel
    Friend WithEvents btnCompattaOK As Button
    Friend WithEvents btnCompattaSfoglia As Button
    Friend WithEvents lblCompattaTitolo As Label
    Friend WithEvents lblCompatta As Label
    Friend WithEvents btnCompattaAnnulla As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblEsito As Label
    Friend WithEvents lblCompattaFileSelez As Label
    Friend WithEvents txtCompattaNomeFileSel As TextBox
End Class
