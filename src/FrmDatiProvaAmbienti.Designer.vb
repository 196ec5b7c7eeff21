<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiProvaAmbienti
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
        Me.GrpDatiAmbiente = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Eti_E2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.EtiCKDati = New System.Windows.Forms.Label()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.LstAmbienti = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.CmdAnnulla = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.EtiTemperaturaI = New System.Windows.Forms.Label()
        Me.EtiURI = New System.Windows.Forms.Label()
        Me.EtiPotenzaSensibile = New System.Windows.Forms.Label()
        Me.EtiPotenzaLatente = New System.Windows.Forms.Label()
        Me.EtiSuperficieAmbiente = New System.Windows.Forms.Label()
        Me.EtiTemperaturaImm = New System.Windows.Forms.Label()
        Me.EtiPortataRicambioAria = New System.Windows.Forms.Label()
        Me.EtiVolumeAmbiente = New System.Windows.Forms.Label()
        Me.EtiNumeroRicambioAriaEsterna = New System.Windows.Forms.Label()
        Me.EtiUM_PortataRicambioAria = New System.Windows.Forms.Label()
        Me.EtiCodiceAmbiente = New System.Windows.Forms.Label()
        Me.EtiDescrizione = New System.Windows.Forms.Label()
        Me.GrpDatiAmbiente.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpDatiAmbiente
        '
        Me.GrpDatiAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiDescrizione)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiCodiceAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiUM_PortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiNumeroRicambioAriaEsterna)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiVolumeAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiPortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiTemperaturaImm)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiSuperficieAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiPotenzaLatente)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiPotenzaSensibile)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiURI)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiTemperaturaI)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label1)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label5)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label31)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label22)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label23)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label25)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiUM_ur1)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label26)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label8)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label2)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label4)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label15)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label35)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label36)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label38)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label39)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label40)
        Me.GrpDatiAmbiente.Controls.Add(Me.Eti_E2)
        Me.GrpDatiAmbiente.Location = New System.Drawing.Point(191, 96)
        Me.GrpDatiAmbiente.Name = "GrpDatiAmbiente"
        Me.GrpDatiAmbiente.Size = New System.Drawing.Size(503, 190)
        Me.GrpDatiAmbiente.TabIndex = 161
        Me.GrpDatiAmbiente.TabStop = False
        Me.GrpDatiAmbiente.Text = "Dati Ambiente"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(225, 61)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 15)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "Temp. Immissione "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(417, 61)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 15)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "[°C]"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(177, 158)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(28, 15)
        Me.Label31.TabIndex = 161
        Me.Label31.Text = "[m" & Global.Microsoft.VisualBasic.ChrW(178) & "]" & Global.Microsoft.VisualBasic.vbCrLf
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 33)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 15)
        Me.Label22.TabIndex = 160
        Me.Label22.Text = "Descrizione"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 62)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Temperatura  Ti"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 85)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(99, 15)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Umid. Relat. URi"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(177, 84)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(173, 61)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(225, 136)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 15)
        Me.Label8.TabIndex = 140
        Me.Label8.Text = "Portata Ricambio Aria"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(417, 158)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "[1/h]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(225, 158)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 15)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "N. Ricambio Aria Este."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 158)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 15)
        Me.Label15.TabIndex = 118
        Me.Label15.Text = "Superficie  Amb."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(417, 114)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 15)
        Me.Label35.TabIndex = 110
        Me.Label35.Text = "[m" & Global.Microsoft.VisualBasic.ChrW(179) & "]" & Global.Microsoft.VisualBasic.vbCrLf
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(177, 115)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 13)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "[kW]"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(12, 136)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 15)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "Potenza Latente"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(177, 137)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 13)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "[kW]"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(12, 114)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(106, 15)
        Me.Label40.TabIndex = 74
        Me.Label40.Text = "Potenza Sensibile"
        '
        'Eti_E2
        '
        Me.Eti_E2.AutoSize = True
        Me.Eti_E2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eti_E2.Location = New System.Drawing.Point(225, 114)
        Me.Eti_E2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eti_E2.Name = "Eti_E2"
        Me.Eti_E2.Size = New System.Drawing.Size(104, 15)
        Me.Eti_E2.TabIndex = 54
        Me.Eti_E2.Text = "Volume Ambiente"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(202, 53)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 15)
        Me.Label17.TabIndex = 158
        Me.Label17.Text = "Selezione Dati "
        '
        'EtiCKDati
        '
        Me.EtiCKDati.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCKDati.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCKDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCKDati.ForeColor = System.Drawing.Color.Blue
        Me.EtiCKDati.Location = New System.Drawing.Point(580, 50)
        Me.EtiCKDati.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCKDati.Name = "EtiCKDati"
        Me.EtiCKDati.Size = New System.Drawing.Size(114, 19)
        Me.EtiCKDati.TabIndex = 158
        Me.EtiCKDati.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(312, 49)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(247, 23)
        Me.CmbDatiIngresso.TabIndex = 157
        '
        'LstAmbienti
        '
        Me.LstAmbienti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstAmbienti.FormattingEnabled = True
        Me.LstAmbienti.ItemHeight = 15
        Me.LstAmbienti.Location = New System.Drawing.Point(12, 96)
        Me.LstAmbienti.Name = "LstAmbienti"
        Me.LstAmbienti.Size = New System.Drawing.Size(160, 184)
        Me.LstAmbienti.TabIndex = 162
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdElimina)
        Me.Panel1.Controls.Add(Me.CmdAnnulla)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Controls.Add(Me.CmdSalva)
        Me.Panel1.Controls.Add(Me.CmdNuovo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(702, 30)
        Me.Panel1.TabIndex = 163
        '
        'CmdElimina
        '
        Me.CmdElimina.BackColor = System.Drawing.SystemColors.Control
        Me.CmdElimina.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdElimina.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdElimina.ForeColor = System.Drawing.Color.Black
        Me.CmdElimina.Location = New System.Drawing.Point(262, 0)
        Me.CmdElimina.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdElimina.Name = "CmdElimina"
        Me.CmdElimina.Size = New System.Drawing.Size(80, 28)
        Me.CmdElimina.TabIndex = 8
        Me.CmdElimina.Text = "Elimina"
        Me.CmdElimina.UseVisualStyleBackColor = False
        '
        'CmdAnnulla
        '
        Me.CmdAnnulla.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAnnulla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAnnulla.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAnnulla.ForeColor = System.Drawing.Color.Black
        Me.CmdAnnulla.Location = New System.Drawing.Point(182, 0)
        Me.CmdAnnulla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdAnnulla.Name = "CmdAnnulla"
        Me.CmdAnnulla.Size = New System.Drawing.Size(80, 28)
        Me.CmdAnnulla.TabIndex = 4
        Me.CmdAnnulla.Text = "Annulla"
        Me.CmdAnnulla.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(620, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(80, 28)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalva.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(80, 0)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(102, 28)
        Me.CmdSalva.TabIndex = 10
        Me.CmdSalva.Text = "Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(0, 0)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(80, 28)
        Me.CmdNuovo.TabIndex = 1
        Me.CmdNuovo.Text = "Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
        '
        'EtiTemperaturaI
        '
        Me.EtiTemperaturaI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaI.Location = New System.Drawing.Point(121, 59)
        Me.EtiTemperaturaI.Name = "EtiTemperaturaI"
        Me.EtiTemperaturaI.Size = New System.Drawing.Size(53, 20)
        Me.EtiTemperaturaI.TabIndex = 165
        Me.EtiTemperaturaI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiURI
        '
        Me.EtiURI.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiURI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiURI.Location = New System.Drawing.Point(121, 82)
        Me.EtiURI.Name = "EtiURI"
        Me.EtiURI.Size = New System.Drawing.Size(53, 20)
        Me.EtiURI.TabIndex = 166
        Me.EtiURI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaSensibile
        '
        Me.EtiPotenzaSensibile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaSensibile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaSensibile.Location = New System.Drawing.Point(121, 111)
        Me.EtiPotenzaSensibile.Name = "EtiPotenzaSensibile"
        Me.EtiPotenzaSensibile.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaSensibile.TabIndex = 167
        Me.EtiPotenzaSensibile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaLatente
        '
        Me.EtiPotenzaLatente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaLatente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaLatente.Location = New System.Drawing.Point(121, 133)
        Me.EtiPotenzaLatente.Name = "EtiPotenzaLatente"
        Me.EtiPotenzaLatente.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaLatente.TabIndex = 168
        Me.EtiPotenzaLatente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiSuperficieAmbiente
        '
        Me.EtiSuperficieAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiSuperficieAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiSuperficieAmbiente.Location = New System.Drawing.Point(121, 155)
        Me.EtiSuperficieAmbiente.Name = "EtiSuperficieAmbiente"
        Me.EtiSuperficieAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.EtiSuperficieAmbiente.TabIndex = 169
        Me.EtiSuperficieAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperaturaImm
        '
        Me.EtiTemperaturaImm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaImm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaImm.Location = New System.Drawing.Point(357, 58)
        Me.EtiTemperaturaImm.Name = "EtiTemperaturaImm"
        Me.EtiTemperaturaImm.Size = New System.Drawing.Size(53, 20)
        Me.EtiTemperaturaImm.TabIndex = 170
        Me.EtiTemperaturaImm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPortataRicambioAria
        '
        Me.EtiPortataRicambioAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataRicambioAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataRicambioAria.Location = New System.Drawing.Point(357, 133)
        Me.EtiPortataRicambioAria.Name = "EtiPortataRicambioAria"
        Me.EtiPortataRicambioAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataRicambioAria.TabIndex = 171
        Me.EtiPortataRicambioAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiVolumeAmbiente
        '
        Me.EtiVolumeAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiVolumeAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVolumeAmbiente.Location = New System.Drawing.Point(357, 111)
        Me.EtiVolumeAmbiente.Name = "EtiVolumeAmbiente"
        Me.EtiVolumeAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.EtiVolumeAmbiente.TabIndex = 172
        Me.EtiVolumeAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiNumeroRicambioAriaEsterna
        '
        Me.EtiNumeroRicambioAriaEsterna.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNumeroRicambioAriaEsterna.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNumeroRicambioAriaEsterna.Location = New System.Drawing.Point(357, 155)
        Me.EtiNumeroRicambioAriaEsterna.Name = "EtiNumeroRicambioAriaEsterna"
        Me.EtiNumeroRicambioAriaEsterna.Size = New System.Drawing.Size(53, 20)
        Me.EtiNumeroRicambioAriaEsterna.TabIndex = 173
        Me.EtiNumeroRicambioAriaEsterna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUM_PortataRicambioAria
        '
        Me.EtiUM_PortataRicambioAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUM_PortataRicambioAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUM_PortataRicambioAria.Location = New System.Drawing.Point(417, 133)
        Me.EtiUM_PortataRicambioAria.Name = "EtiUM_PortataRicambioAria"
        Me.EtiUM_PortataRicambioAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiUM_PortataRicambioAria.TabIndex = 174
        Me.EtiUM_PortataRicambioAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiCodiceAmbiente
        '
        Me.EtiCodiceAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceAmbiente.ForeColor = System.Drawing.Color.Black
        Me.EtiCodiceAmbiente.Location = New System.Drawing.Point(121, 8)
        Me.EtiCodiceAmbiente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceAmbiente.Name = "EtiCodiceAmbiente"
        Me.EtiCodiceAmbiente.Size = New System.Drawing.Size(62, 19)
        Me.EtiCodiceAmbiente.TabIndex = 175
        Me.EtiCodiceAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiDescrizione
        '
        Me.EtiDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizione.Location = New System.Drawing.Point(121, 30)
        Me.EtiDescrizione.Name = "EtiDescrizione"
        Me.EtiDescrizione.Size = New System.Drawing.Size(349, 20)
        Me.EtiDescrizione.TabIndex = 176
        Me.EtiDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmDatiProvaAmbienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 297)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GrpDatiAmbiente)
        Me.Controls.Add(Me.LstAmbienti)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CmbDatiIngresso)
        Me.Controls.Add(Me.EtiCKDati)
        Me.Name = "FrmDatiProvaAmbienti"
        Me.Text = "Dati Prova Ambienti"
        Me.GrpDatiAmbiente.ResumeLayout(False)
        Me.GrpDatiAmbiente.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrpDatiAmbiente As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents EtiCKDati As System.Windows.Forms.Label
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Eti_E2 As System.Windows.Forms.Label
    Friend WithEvents LstAmbienti As System.Windows.Forms.ListBox
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdElimina As System.Windows.Forms.Button
    Private WithEvents CmdAnnulla As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Friend WithEvents EtiUM_PortataRicambioAria As System.Windows.Forms.Label
    Friend WithEvents EtiNumeroRicambioAriaEsterna As System.Windows.Forms.Label
    Friend WithEvents EtiVolumeAmbiente As System.Windows.Forms.Label
    Friend WithEvents EtiPortataRicambioAria As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaImm As System.Windows.Forms.Label
    Friend WithEvents EtiSuperficieAmbiente As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaLatente As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaSensibile As System.Windows.Forms.Label
    Friend WithEvents EtiURI As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaI As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceAmbiente As System.Windows.Forms.Label
    Friend WithEvents EtiDescrizione As System.Windows.Forms.Label
End Class
