<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScegliDiagramma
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
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.CmdSalva = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.CmdScegli = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.LstTipoDiagramma = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EtiQuota = New System.Windows.Forms.Label
        Me.EtiTempMassima = New System.Windows.Forms.Label
        Me.EtiTitoloMassimo = New System.Windows.Forms.Label
        Me.EtiTitoloMinimo = New System.Windows.Forms.Label
        Me.EtiTempMinima = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.EtiPressioneAtmosferica = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.EtiUM_P2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmdCreaQuadro = New System.Windows.Forms.Button
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdCreaQuadro)
        Me.Panel6.Controls.Add(Me.CmdSalva)
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdScegli)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(570, 30)
        Me.Panel6.TabIndex = 83
        Me.Panel6.TabStop = True
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalva.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(116, 0)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(7)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(112, 28)
        Me.CmdSalva.TabIndex = 4
        Me.CmdSalva.TabStop = False
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(439, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(7)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(129, 28)
        Me.CmdChiudi.TabIndex = 3
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdScegli
        '
        Me.CmdScegli.BackColor = System.Drawing.SystemColors.Control
        Me.CmdScegli.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdScegli.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScegli.ForeColor = System.Drawing.Color.Black
        Me.CmdScegli.Location = New System.Drawing.Point(0, 0)
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(7)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(116, 28)
        Me.CmdScegli.TabIndex = 1
        Me.CmdScegli.TabStop = False
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 44)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(269, 21)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "DIAGRAMMI"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstTipoDiagramma
        '
        Me.LstTipoDiagramma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LstTipoDiagramma.DisplayMember = "Tipo"
        Me.LstTipoDiagramma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstTipoDiagramma.FormattingEnabled = True
        Me.LstTipoDiagramma.ItemHeight = 18
        Me.LstTipoDiagramma.Location = New System.Drawing.Point(16, 70)
        Me.LstTipoDiagramma.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTipoDiagramma.Name = "LstTipoDiagramma"
        Me.LstTipoDiagramma.Size = New System.Drawing.Size(269, 166)
        Me.LstTipoDiagramma.TabIndex = 85
        Me.LstTipoDiagramma.ValueMember = "CodiceDiagramma"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(301, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 18)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Quota"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(301, 126)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 16)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Temperatura Minima"
        '
        'EtiQuota
        '
        Me.EtiQuota.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQuota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQuota.Location = New System.Drawing.Point(452, 70)
        Me.EtiQuota.Name = "EtiQuota"
        Me.EtiQuota.Size = New System.Drawing.Size(64, 21)
        Me.EtiQuota.TabIndex = 103
        Me.EtiQuota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTempMassima
        '
        Me.EtiTempMassima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTempMassima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTempMassima.Location = New System.Drawing.Point(452, 151)
        Me.EtiTempMassima.Name = "EtiTempMassima"
        Me.EtiTempMassima.Size = New System.Drawing.Size(64, 21)
        Me.EtiTempMassima.TabIndex = 104
        Me.EtiTempMassima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTitoloMassimo
        '
        Me.EtiTitoloMassimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTitoloMassimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTitoloMassimo.Location = New System.Drawing.Point(452, 205)
        Me.EtiTitoloMassimo.Name = "EtiTitoloMassimo"
        Me.EtiTitoloMassimo.Size = New System.Drawing.Size(64, 21)
        Me.EtiTitoloMassimo.TabIndex = 105
        Me.EtiTitoloMassimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTitoloMinimo
        '
        Me.EtiTitoloMinimo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTitoloMinimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTitoloMinimo.Location = New System.Drawing.Point(452, 178)
        Me.EtiTitoloMinimo.Name = "EtiTitoloMinimo"
        Me.EtiTitoloMinimo.Size = New System.Drawing.Size(64, 21)
        Me.EtiTitoloMinimo.TabIndex = 106
        Me.EtiTitoloMinimo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTempMinima
        '
        Me.EtiTempMinima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTempMinima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTempMinima.Location = New System.Drawing.Point(452, 124)
        Me.EtiTempMinima.Name = "EtiTempMinima"
        Me.EtiTempMinima.Size = New System.Drawing.Size(64, 21)
        Me.EtiTempMinima.TabIndex = 107
        Me.EtiTempMinima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(301, 180)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Titolo Minimo"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(301, 153)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 16)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Temperatura Massima"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(301, 207)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "Titolo Massimo"
        '
        'EtiPressioneAtmosferica
        '
        Me.EtiPressioneAtmosferica.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPressioneAtmosferica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPressioneAtmosferica.Location = New System.Drawing.Point(452, 97)
        Me.EtiPressioneAtmosferica.Name = "EtiPressioneAtmosferica"
        Me.EtiPressioneAtmosferica.Size = New System.Drawing.Size(64, 21)
        Me.EtiPressioneAtmosferica.TabIndex = 113
        Me.EtiPressioneAtmosferica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(301, 99)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 16)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "Pressione Atmosferica"
        '
        'EtiUM_P2
        '
        Me.EtiUM_P2.AutoSize = True
        Me.EtiUM_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_P2.Location = New System.Drawing.Point(522, 207)
        Me.EtiUM_P2.Name = "EtiUM_P2"
        Me.EtiUM_P2.Size = New System.Drawing.Size(43, 16)
        Me.EtiUM_P2.TabIndex = 114
        Me.EtiUM_P2.Text = "[g/kg]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(522, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 16)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "[g/kg]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(522, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "[°C]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(522, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 16)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "[°C]"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(522, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 16)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "[bar]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(522, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 16)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "[m]"
        '
        'CmdCreaQuadro
        '
        Me.CmdCreaQuadro.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCreaQuadro.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCreaQuadro.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCreaQuadro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCreaQuadro.ForeColor = System.Drawing.Color.Black
        Me.CmdCreaQuadro.Location = New System.Drawing.Point(228, 0)
        Me.CmdCreaQuadro.Margin = New System.Windows.Forms.Padding(7)
        Me.CmdCreaQuadro.Name = "CmdCreaQuadro"
        Me.CmdCreaQuadro.Size = New System.Drawing.Size(112, 28)
        Me.CmdCreaQuadro.TabIndex = 5
        Me.CmdCreaQuadro.TabStop = False
        Me.CmdCreaQuadro.Text = "Crea"
        Me.CmdCreaQuadro.UseVisualStyleBackColor = False
        '
        'FrmScegliDiagramma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 243)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EtiUM_P2)
        Me.Controls.Add(Me.EtiPressioneAtmosferica)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.EtiTempMinima)
        Me.Controls.Add(Me.EtiTitoloMinimo)
        Me.Controls.Add(Me.EtiTitoloMassimo)
        Me.Controls.Add(Me.EtiTempMassima)
        Me.Controls.Add(Me.EtiQuota)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LstTipoDiagramma)
        Me.Controls.Add(Me.Panel6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmScegliDiagramma"
        Me.Text = "Scegli Diagramma"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LstTipoDiagramma As System.Windows.Forms.ListBox
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EtiQuota As System.Windows.Forms.Label
    Friend WithEvents EtiTempMassima As System.Windows.Forms.Label
    Friend WithEvents EtiTitoloMassimo As System.Windows.Forms.Label
    Friend WithEvents EtiTitoloMinimo As System.Windows.Forms.Label
    Friend WithEvents EtiTempMinima As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents EtiPressioneAtmosferica As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_P2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents CmdCreaQuadro As System.Windows.Forms.Button
End Class
