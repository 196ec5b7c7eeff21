Partial Class FrmUmidifica_conIniezioneVapore
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.TxtUR1 = New System.Windows.Forms.TextBox()
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox()
        Me.CmbUnitaMisuraAria = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtPortata1 = New System.Windows.Forms.TextBox()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EtiUM_P2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CmddatiProva = New System.Windows.Forms.Button()
        Me.CkPunti = New System.Windows.Forms.CheckBox()
        Me.CmdTipolinee = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox()
        Me.TlpLavoro = New System.Windows.Forms.TableLayoutPanel()
        Me.EtiTracciaBreve = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox()
        Me.CkTitolo2 = New System.Windows.Forms.CheckBox()
        Me.EtiErroreDatiPunto2 = New System.Windows.Forms.Label()
        Me.CkUR2 = New System.Windows.Forms.CheckBox()
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox()
        Me.EtiTitolo2 = New System.Windows.Forms.Label()
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label()
        Me.EtiUR2 = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button()
        Me.EtiTemperatura2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtUR2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox()
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox()
        Me.TxtTitolo2 = New System.Windows.Forms.TextBox()
        Me.GrpDatiVapore = New System.Windows.Forms.GroupBox()
        Me.EtiErroreDatiAcqua = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtiCodicePunto3 = New System.Windows.Forms.Label()
        Me.EtiTemperaturaVapore = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaVapore = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiPortataVapore = New System.Windows.Forms.Label()
        Me.TxtPotenzaScambiata = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.EtiEntalpiaVapore = New System.Windows.Forms.Label()
        Me.TxtTemperaturaAcquaReintegro = New System.Windows.Forms.TextBox()
        Me.EtiPotenzaScambiata = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtEntalpiaVapore = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmbUnitaMisuraPortataVapore = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtPortataVapore = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CkPotenzaScambiata = New System.Windows.Forms.CheckBox()
        Me.CkEntalpiaVapore = New System.Windows.Forms.CheckBox()
        Me.CkTemperaturaVapore = New System.Windows.Forms.CheckBox()
        Me.CkPortataVapore = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox()
        Me.CkPortata1 = New System.Windows.Forms.CheckBox()
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label()
        Me.EtiPortata1 = New System.Windows.Forms.Label()
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox()
        Me.EtiUR1 = New System.Windows.Forms.Label()
        Me.EtiTemperatura1 = New System.Windows.Forms.Label()
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdCollega = New System.Windows.Forms.Button()
        Me.Cmdcalcola = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CmdTipolinea = New System.Windows.Forms.Button()
        Me.GroupBox5.SuspendLayout()
        Me.TlpLavoro.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpDatiVapore.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(173, 29)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(84, 25)
        Me.CmdChiudi.TabIndex = 5
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(228, 8)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto1.TabIndex = 5
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'TxtUR1
        '
        Me.TxtUR1.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR1.MaxLength = 4
        Me.TxtUR1.Name = "TxtUR1"
        Me.TxtUR1.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR1.TabIndex = 2
        Me.TxtUR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperatura1
        '
        Me.TxtTemperatura1.Location = New System.Drawing.Point(133, 42)
        Me.TxtTemperatura1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperatura1.MaxLength = 5
        Me.TxtTemperatura1.Name = "TxtTemperatura1"
        Me.TxtTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperatura1.TabIndex = 1
        Me.TxtTemperatura1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbUnitaMisuraAria
        '
        Me.CmbUnitaMisuraAria.FormattingEnabled = True
        Me.CmbUnitaMisuraAria.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisuraAria.Location = New System.Drawing.Point(197, 87)
        Me.CmbUnitaMisuraAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraAria.Name = "CmbUnitaMisuraAria"
        Me.CmbUnitaMisuraAria.Size = New System.Drawing.Size(58, 23)
        Me.CmbUnitaMisuraAria.TabIndex = 4
        Me.CmbUnitaMisuraAria.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 23)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 15)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "&Etichetta"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 45)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Temperatura  T1"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 67)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 15)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Umid. Relat. UR1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPortata1
        '
        Me.TxtPortata1.Location = New System.Drawing.Point(133, 88)
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortata1.MaxLength = 6
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1.TabIndex = 3
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(192, 67)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(192, 45)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 23)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 15)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "&Etichetta"
        '
        'EtiUM_P2
        '
        Me.EtiUM_P2.AutoSize = True
        Me.EtiUM_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_P2.Location = New System.Drawing.Point(192, 91)
        Me.EtiUM_P2.Name = "EtiUM_P2"
        Me.EtiUM_P2.Size = New System.Drawing.Size(36, 15)
        Me.EtiUM_P2.TabIndex = 63
        Me.EtiUM_P2.Text = "[g/kg]"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 89)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 15)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Portata  Aria"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmddatiProva
        '
        Me.CmddatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmddatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmddatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmddatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmddatiProva.Location = New System.Drawing.Point(1, 30)
        Me.CmddatiProva.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.CmddatiProva.Name = "CmddatiProva"
        Me.CmddatiProva.Size = New System.Drawing.Size(84, 25)
        Me.CmddatiProva.TabIndex = 3
        Me.CmddatiProva.TabStop = False
        Me.CmddatiProva.Text = "&Dati Prova"
        Me.CmddatiProva.UseVisualStyleBackColor = False
        '
        'CkPunti
        '
        Me.CkPunti.AutoSize = True
        Me.CkPunti.Checked = True
        Me.CkPunti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPunti.Location = New System.Drawing.Point(150, 15)
        Me.CkPunti.Name = "CkPunti"
        Me.CkPunti.Size = New System.Drawing.Size(56, 20)
        Me.CkPunti.TabIndex = 1
        Me.CkPunti.Text = "Punti"
        Me.CkPunti.UseVisualStyleBackColor = True
        '
        'CmdTipolinee
        '
        Me.CmdTipolinee.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinee.Location = New System.Drawing.Point(228, 10)
        Me.CmdTipolinee.Name = "CmdTipolinee"
        Me.CmdTipolinee.Size = New System.Drawing.Size(26, 30)
        Me.CmdTipolinee.TabIndex = 2
        Me.CmdTipolinee.TabStop = False
        Me.CmdTipolinee.Text = "C"
        Me.CmdTipolinee.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.CkPunti)
        Me.GroupBox5.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox5.Controls.Add(Me.CmdTipolinee)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(5, 207)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 44)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Grafici"
        '
        'CkTrasformazione
        '
        Me.CkTrasformazione.AutoSize = True
        Me.CkTrasformazione.Checked = True
        Me.CkTrasformazione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTrasformazione.Location = New System.Drawing.Point(13, 15)
        Me.CkTrasformazione.Name = "CkTrasformazione"
        Me.CkTrasformazione.Size = New System.Drawing.Size(121, 20)
        Me.CkTrasformazione.TabIndex = 0
        Me.CkTrasformazione.Text = "Trasformazione"
        Me.CkTrasformazione.UseVisualStyleBackColor = True
        '
        'TlpLavoro
        '
        Me.TlpLavoro.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpLavoro.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpLavoro.ColumnCount = 1
        Me.TlpLavoro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpLavoro.Controls.Add(Me.GroupBox2, 0, 6)
        Me.TlpLavoro.Controls.Add(Me.GrpDatiVapore, 0, 7)
        Me.TlpLavoro.Controls.Add(Me.GroupBox1, 0, 5)
        Me.TlpLavoro.Controls.Add(Me.EtiNomeTRasformazione, 0, 1)
        Me.TlpLavoro.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TlpLavoro.Controls.Add(Me.GroupBox6, 0, 3)
        Me.TlpLavoro.Controls.Add(Me.GroupBox7, 0, 4)
        Me.TlpLavoro.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpLavoro.Location = New System.Drawing.Point(0, 0)
        Me.TlpLavoro.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpLavoro.Name = "TlpLavoro"
        Me.TlpLavoro.RowCount = 10
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpLavoro.Size = New System.Drawing.Size(265, 800)
        Me.TlpLavoro.TabIndex = 41
        '
        'EtiTracciaBreve
        '
        Me.EtiTracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTracciaBreve.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiTracciaBreve.Location = New System.Drawing.Point(5, 106)
        Me.EtiTracciaBreve.Name = "EtiTracciaBreve"
        Me.EtiTracciaBreve.Size = New System.Drawing.Size(255, 37)
        Me.EtiTracciaBreve.TabIndex = 82
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GroupBox2.Controls.Add(Me.CkBloccatoPunto2)
        Me.GroupBox2.Controls.Add(Me.CkTitolo2)
        Me.GroupBox2.Controls.Add(Me.EtiErroreDatiPunto2)
        Me.GroupBox2.Controls.Add(Me.CkUR2)
        Me.GroupBox2.Controls.Add(Me.CkTemperatura2)
        Me.GroupBox2.Controls.Add(Me.EtiTitolo2)
        Me.GroupBox2.Controls.Add(Me.EtiCodicePunto2)
        Me.GroupBox2.Controls.Add(Me.EtiUR2)
        Me.GroupBox2.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GroupBox2.Controls.Add(Me.EtiTemperatura2)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TxtUR2)
        Me.GroupBox2.Controls.Add(Me.EtiUM_P2)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TxtEtichetta2)
        Me.GroupBox2.Controls.Add(Me.TxtTemperatura2)
        Me.GroupBox2.Controls.Add(Me.TxtTitolo2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(5, 394)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 112)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Punto 2"
        '
        'EtiEtichettaCollegata2
        '
        Me.EtiEtichettaCollegata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata2.Location = New System.Drawing.Point(171, 19)
        Me.EtiEtichettaCollegata2.Name = "EtiEtichettaCollegata2"
        Me.EtiEtichettaCollegata2.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata2.TabIndex = 128
        Me.EtiEtichettaCollegata2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiEtichettaCollegata2.Visible = False
        '
        'CkBloccatoPunto2
        '
        Me.CkBloccatoPunto2.AutoSize = True
        Me.CkBloccatoPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(3, 23)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 126
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = True
        '
        'CkTitolo2
        '
        Me.CkTitolo2.AutoSize = True
        Me.CkTitolo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitolo2.Location = New System.Drawing.Point(3, 92)
        Me.CkTitolo2.Name = "CkTitolo2"
        Me.CkTitolo2.Size = New System.Drawing.Size(15, 14)
        Me.CkTitolo2.TabIndex = 110
        Me.CkTitolo2.UseVisualStyleBackColor = True
        '
        'EtiErroreDatiPunto2
        '
        Me.EtiErroreDatiPunto2.BackColor = System.Drawing.Color.Red
        Me.EtiErroreDatiPunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErroreDatiPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErroreDatiPunto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErroreDatiPunto2.Location = New System.Drawing.Point(189, 49)
        Me.EtiErroreDatiPunto2.Name = "EtiErroreDatiPunto2"
        Me.EtiErroreDatiPunto2.Size = New System.Drawing.Size(184, 48)
        Me.EtiErroreDatiPunto2.TabIndex = 112
        Me.EtiErroreDatiPunto2.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErroreDatiPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErroreDatiPunto2.Visible = False
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(3, 68)
        Me.CkUR2.Name = "CkUR2"
        Me.CkUR2.Size = New System.Drawing.Size(15, 14)
        Me.CkUR2.TabIndex = 109
        Me.CkUR2.UseVisualStyleBackColor = True
        '
        'CkTemperatura2
        '
        Me.CkTemperatura2.AutoSize = True
        Me.CkTemperatura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperatura2.Location = New System.Drawing.Point(3, 45)
        Me.CkTemperatura2.Name = "CkTemperatura2"
        Me.CkTemperatura2.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperatura2.TabIndex = 108
        Me.CkTemperatura2.UseVisualStyleBackColor = True
        '
        'EtiTitolo2
        '
        Me.EtiTitolo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTitolo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTitolo2.Location = New System.Drawing.Point(219, 88)
        Me.EtiTitolo2.Name = "EtiTitolo2"
        Me.EtiTitolo2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTitolo2.TabIndex = 90
        Me.EtiTitolo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiCodicePunto2
        '
        Me.EtiCodicePunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto2.Location = New System.Drawing.Point(75, 19)
        Me.EtiCodicePunto2.Name = "EtiCodicePunto2"
        Me.EtiCodicePunto2.Size = New System.Drawing.Size(53, 22)
        Me.EtiCodicePunto2.TabIndex = 96
        Me.EtiCodicePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUR2
        '
        Me.EtiUR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR2.Location = New System.Drawing.Point(219, 68)
        Me.EtiUR2.Name = "EtiUR2"
        Me.EtiUR2.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR2.TabIndex = 89
        Me.EtiUR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(228, 7)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto2.TabIndex = 76
        Me.CmdCalcolaPunto2.TabStop = False
        Me.CmdCalcolaPunto2.Text = "C"
        Me.CmdCalcolaPunto2.UseVisualStyleBackColor = False
        '
        'EtiTemperatura2
        '
        Me.EtiTemperatura2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura2.Location = New System.Drawing.Point(219, 42)
        Me.EtiTemperatura2.Name = "EtiTemperatura2"
        Me.EtiTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura2.TabIndex = 88
        Me.EtiTemperatura2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(192, 68)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 15)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "%"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(192, 45)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "[°C]"
        '
        'TxtUR2
        '
        Me.TxtUR2.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR2.MaxLength = 4
        Me.TxtUR2.Name = "TxtUR2"
        Me.TxtUR2.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR2.TabIndex = 2
        Me.TxtUR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtUR2.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 45)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(98, 15)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Temperatura  T2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 91)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Titolo  x2"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(18, 68)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 15)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Umid. Relat. UR2"
        '
        'TxtEtichetta2
        '
        Me.TxtEtichetta2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta2.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichetta2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta2.MaxLength = 2
        Me.TxtEtichetta2.Name = "TxtEtichetta2"
        Me.TxtEtichetta2.Size = New System.Drawing.Size(35, 21)
        Me.TxtEtichetta2.TabIndex = 0
        '
        'TxtTemperatura2
        '
        Me.TxtTemperatura2.Location = New System.Drawing.Point(133, 42)
        Me.TxtTemperatura2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperatura2.MaxLength = 5
        Me.TxtTemperatura2.Name = "TxtTemperatura2"
        Me.TxtTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperatura2.TabIndex = 1
        Me.TxtTemperatura2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperatura2.Visible = False
        '
        'TxtTitolo2
        '
        Me.TxtTitolo2.Location = New System.Drawing.Point(133, 88)
        Me.TxtTitolo2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTitolo2.MaxLength = 5
        Me.TxtTitolo2.Name = "TxtTitolo2"
        Me.TxtTitolo2.Size = New System.Drawing.Size(53, 21)
        Me.TxtTitolo2.TabIndex = 3
        Me.TxtTitolo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTitolo2.Visible = False
        '
        'GrpDatiVapore
        '
        Me.GrpDatiVapore.BackColor = System.Drawing.SystemColors.Control
        Me.GrpDatiVapore.Controls.Add(Me.EtiErroreDatiAcqua)
        Me.GrpDatiVapore.Controls.Add(Me.Label2)
        Me.GrpDatiVapore.Controls.Add(Me.EtiCodicePunto3)
        Me.GrpDatiVapore.Controls.Add(Me.EtiTemperaturaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.Label35)
        Me.GrpDatiVapore.Controls.Add(Me.TxtTemperaturaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.Label7)
        Me.GrpDatiVapore.Controls.Add(Me.Label1)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPortataVapore)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPotenzaScambiata)
        Me.GrpDatiVapore.Controls.Add(Me.Label30)
        Me.GrpDatiVapore.Controls.Add(Me.EtiEntalpiaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.TxtTemperaturaAcquaReintegro)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPotenzaScambiata)
        Me.GrpDatiVapore.Controls.Add(Me.Label29)
        Me.GrpDatiVapore.Controls.Add(Me.TxtEntalpiaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.Label10)
        Me.GrpDatiVapore.Controls.Add(Me.Button1)
        Me.GrpDatiVapore.Controls.Add(Me.CmbUnitaMisuraPortataVapore)
        Me.GrpDatiVapore.Controls.Add(Me.Label38)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPortataVapore)
        Me.GrpDatiVapore.Controls.Add(Me.Label15)
        Me.GrpDatiVapore.Controls.Add(Me.CkPotenzaScambiata)
        Me.GrpDatiVapore.Controls.Add(Me.CkEntalpiaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.CkTemperaturaVapore)
        Me.GrpDatiVapore.Controls.Add(Me.CkPortataVapore)
        Me.GrpDatiVapore.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpDatiVapore.Location = New System.Drawing.Point(5, 514)
        Me.GrpDatiVapore.Name = "GrpDatiVapore"
        Me.GrpDatiVapore.Size = New System.Drawing.Size(255, 141)
        Me.GrpDatiVapore.TabIndex = 3
        Me.GrpDatiVapore.TabStop = False
        Me.GrpDatiVapore.Text = "Dati Vapore"
        '
        'EtiErroreDatiAcqua
        '
        Me.EtiErroreDatiAcqua.BackColor = System.Drawing.Color.Red
        Me.EtiErroreDatiAcqua.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErroreDatiAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErroreDatiAcqua.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErroreDatiAcqua.Location = New System.Drawing.Point(211, 57)
        Me.EtiErroreDatiAcqua.Name = "EtiErroreDatiAcqua"
        Me.EtiErroreDatiAcqua.Size = New System.Drawing.Size(184, 46)
        Me.EtiErroreDatiAcqua.TabIndex = 111
        Me.EtiErroreDatiAcqua.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErroreDatiAcqua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErroreDatiAcqua.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(189, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 15)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "[°C]"
        '
        'EtiCodicePunto3
        '
        Me.EtiCodicePunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto3.Location = New System.Drawing.Point(75, 10)
        Me.EtiCodicePunto3.Name = "EtiCodicePunto3"
        Me.EtiCodicePunto3.Size = New System.Drawing.Size(53, 22)
        Me.EtiCodicePunto3.TabIndex = 97
        Me.EtiCodicePunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodicePunto3.Visible = False
        '
        'EtiTemperaturaVapore
        '
        Me.EtiTemperaturaVapore.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaVapore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaVapore.Location = New System.Drawing.Point(215, 88)
        Me.EtiTemperaturaVapore.Name = "EtiTemperaturaVapore"
        Me.EtiTemperaturaVapore.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperaturaVapore.TabIndex = 94
        Me.EtiTemperaturaVapore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(189, 88)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 15)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "[°C]"
        '
        'TxtTemperaturaVapore
        '
        Me.TxtTemperaturaVapore.Location = New System.Drawing.Point(133, 88)
        Me.TxtTemperaturaVapore.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaVapore.MaxLength = 5
        Me.TxtTemperaturaVapore.Name = "TxtTemperaturaVapore"
        Me.TxtTemperaturaVapore.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaVapore.TabIndex = 3
        Me.TxtTemperaturaVapore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperaturaVapore.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(189, 45)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "[kW]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 91)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 15)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Temp.  Vapore  Ti"
        '
        'EtiPortataVapore
        '
        Me.EtiPortataVapore.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataVapore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataVapore.Location = New System.Drawing.Point(224, 113)
        Me.EtiPortataVapore.Name = "EtiPortataVapore"
        Me.EtiPortataVapore.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataVapore.TabIndex = 93
        Me.EtiPortataVapore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPotenzaScambiata
        '
        Me.TxtPotenzaScambiata.Location = New System.Drawing.Point(133, 42)
        Me.TxtPotenzaScambiata.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPotenzaScambiata.MaxLength = 5
        Me.TxtPotenzaScambiata.Name = "TxtPotenzaScambiata"
        Me.TxtPotenzaScambiata.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaScambiata.TabIndex = 0
        Me.TxtPotenzaScambiata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPotenzaScambiata.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(18, 68)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(94, 15)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Entalpia Vapore"
        '
        'EtiEntalpiaVapore
        '
        Me.EtiEntalpiaVapore.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEntalpiaVapore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEntalpiaVapore.Location = New System.Drawing.Point(219, 65)
        Me.EtiEntalpiaVapore.Name = "EtiEntalpiaVapore"
        Me.EtiEntalpiaVapore.Size = New System.Drawing.Size(53, 21)
        Me.EtiEntalpiaVapore.TabIndex = 73
        Me.EtiEntalpiaVapore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTemperaturaAcquaReintegro
        '
        Me.TxtTemperaturaAcquaReintegro.Location = New System.Drawing.Point(133, 19)
        Me.TxtTemperaturaAcquaReintegro.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaAcquaReintegro.MaxLength = 5
        Me.TxtTemperaturaAcquaReintegro.Name = "TxtTemperaturaAcquaReintegro"
        Me.TxtTemperaturaAcquaReintegro.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaAcquaReintegro.TabIndex = 0
        Me.TxtTemperaturaAcquaReintegro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiPotenzaScambiata
        '
        Me.EtiPotenzaScambiata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaScambiata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaScambiata.Location = New System.Drawing.Point(219, 42)
        Me.EtiPotenzaScambiata.Name = "EtiPotenzaScambiata"
        Me.EtiPotenzaScambiata.Size = New System.Drawing.Size(53, 21)
        Me.EtiPotenzaScambiata.TabIndex = 67
        Me.EtiPotenzaScambiata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(189, 68)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 15)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "[kJ/kg]"
        '
        'TxtEntalpiaVapore
        '
        Me.TxtEntalpiaVapore.Location = New System.Drawing.Point(133, 65)
        Me.TxtEntalpiaVapore.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEntalpiaVapore.MaxLength = 5
        Me.TxtEntalpiaVapore.Name = "TxtEntalpiaVapore"
        Me.TxtEntalpiaVapore.Size = New System.Drawing.Size(53, 21)
        Me.TxtEntalpiaVapore.TabIndex = 1
        Me.TxtEntalpiaVapore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEntalpiaVapore.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 45)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 15)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Potenza Scambiata"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(228, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.TabStop = False
        Me.Button1.Text = "C"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'CmbUnitaMisuraPortataVapore
        '
        Me.CmbUnitaMisuraPortataVapore.FormattingEnabled = True
        Me.CmbUnitaMisuraPortataVapore.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisuraPortataVapore.Location = New System.Drawing.Point(197, 112)
        Me.CmbUnitaMisuraPortataVapore.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraPortataVapore.Name = "CmbUnitaMisuraPortataVapore"
        Me.CmbUnitaMisuraPortataVapore.Size = New System.Drawing.Size(58, 23)
        Me.CmbUnitaMisuraPortataVapore.TabIndex = 5
        Me.CmbUnitaMisuraPortataVapore.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(18, 116)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 15)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Portata Vapore"
        '
        'TxtPortataVapore
        '
        Me.TxtPortataVapore.Location = New System.Drawing.Point(133, 113)
        Me.TxtPortataVapore.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortataVapore.MaxLength = 5
        Me.TxtPortataVapore.Name = "TxtPortataVapore"
        Me.TxtPortataVapore.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataVapore.TabIndex = 4
        Me.TxtPortataVapore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortataVapore.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 23)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Temp. Acq. Reintegro"
        '
        'CkPotenzaScambiata
        '
        Me.CkPotenzaScambiata.AutoSize = True
        Me.CkPotenzaScambiata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPotenzaScambiata.Location = New System.Drawing.Point(4, 45)
        Me.CkPotenzaScambiata.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPotenzaScambiata.Name = "CkPotenzaScambiata"
        Me.CkPotenzaScambiata.Size = New System.Drawing.Size(15, 14)
        Me.CkPotenzaScambiata.TabIndex = 108
        Me.CkPotenzaScambiata.UseVisualStyleBackColor = True
        '
        'CkEntalpiaVapore
        '
        Me.CkEntalpiaVapore.AutoSize = True
        Me.CkEntalpiaVapore.Enabled = False
        Me.CkEntalpiaVapore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkEntalpiaVapore.Location = New System.Drawing.Point(3, 68)
        Me.CkEntalpiaVapore.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkEntalpiaVapore.Name = "CkEntalpiaVapore"
        Me.CkEntalpiaVapore.Size = New System.Drawing.Size(15, 14)
        Me.CkEntalpiaVapore.TabIndex = 105
        Me.CkEntalpiaVapore.UseVisualStyleBackColor = True
        '
        'CkTemperaturaVapore
        '
        Me.CkTemperaturaVapore.AutoSize = True
        Me.CkTemperaturaVapore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaVapore.Location = New System.Drawing.Point(4, 91)
        Me.CkTemperaturaVapore.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkTemperaturaVapore.Name = "CkTemperaturaVapore"
        Me.CkTemperaturaVapore.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaVapore.TabIndex = 107
        Me.CkTemperaturaVapore.UseVisualStyleBackColor = True
        '
        'CkPortataVapore
        '
        Me.CkPortataVapore.AutoSize = True
        Me.CkPortataVapore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataVapore.Location = New System.Drawing.Point(3, 116)
        Me.CkPortataVapore.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPortataVapore.Name = "CkPortataVapore"
        Me.CkPortataVapore.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataVapore.TabIndex = 106
        Me.CkPortataVapore.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GroupBox1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GroupBox1.Controls.Add(Me.CkPortata1)
        Me.GroupBox1.Controls.Add(Me.EtiCodicePunto1)
        Me.GroupBox1.Controls.Add(Me.EtiPortata1)
        Me.GroupBox1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox1.Controls.Add(Me.TxtUR1)
        Me.GroupBox1.Controls.Add(Me.TxtTemperatura1)
        Me.GroupBox1.Controls.Add(Me.CmbUnitaMisuraAria)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TxtPortata1)
        Me.GroupBox1.Controls.Add(Me.EtiUM_ur1)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TxtEtichetta1)
        Me.GroupBox1.Controls.Add(Me.EtiUR1)
        Me.GroupBox1.Controls.Add(Me.EtiTemperatura1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Punto 1"
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(171, 19)
        Me.EtiEtichettaCollegata1.Name = "EtiEtichettaCollegata1"
        Me.EtiEtichettaCollegata1.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata1.TabIndex = 127
        Me.EtiEtichettaCollegata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiEtichettaCollegata1.Visible = False
        '
        'CkBloccatoPunto1
        '
        Me.CkBloccatoPunto1.AutoSize = True
        Me.CkBloccatoPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 23)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 124
        Me.CkBloccatoPunto1.TabStop = False
        Me.CkBloccatoPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto1.UseVisualStyleBackColor = True
        '
        'CkPortata1
        '
        Me.CkPortata1.AutoSize = True
        Me.CkPortata1.Checked = True
        Me.CkPortata1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPortata1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortata1.Location = New System.Drawing.Point(3, 91)
        Me.CkPortata1.Name = "CkPortata1"
        Me.CkPortata1.Size = New System.Drawing.Size(15, 14)
        Me.CkPortata1.TabIndex = 111
        Me.CkPortata1.UseVisualStyleBackColor = True
        '
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(75, 17)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(53, 22)
        Me.EtiCodicePunto1.TabIndex = 95
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortata1.Location = New System.Drawing.Point(211, 62)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortata1.TabIndex = 94
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEtichetta1
        '
        Me.TxtEtichetta1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta1.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichetta1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta1.MaxLength = 2
        Me.TxtEtichetta1.Name = "TxtEtichetta1"
        Me.TxtEtichetta1.Size = New System.Drawing.Size(35, 21)
        Me.TxtEtichetta1.TabIndex = 0
        '
        'EtiUR1
        '
        Me.EtiUR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR1.Location = New System.Drawing.Point(189, 48)
        Me.EtiUR1.Name = "EtiUR1"
        Me.EtiUR1.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR1.TabIndex = 129
        Me.EtiUR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR1.Visible = False
        '
        'EtiTemperatura1
        '
        Me.EtiTemperatura1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura1.Location = New System.Drawing.Point(189, 24)
        Me.EtiTemperatura1.Name = "EtiTemperatura1"
        Me.EtiTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura1.TabIndex = 128
        Me.EtiTemperatura1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiTemperatura1.Visible = False
        '
        'EtiNomeTRasformazione
        '
        Me.EtiNomeTRasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNomeTRasformazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiNomeTRasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNomeTRasformazione.Location = New System.Drawing.Point(5, 64)
        Me.EtiNomeTRasformazione.Name = "EtiNomeTRasformazione"
        Me.EtiNomeTRasformazione.Size = New System.Drawing.Size(255, 40)
        Me.EtiNomeTRasformazione.TabIndex = 3
        Me.EtiNomeTRasformazione.Text = "UMIDIFICAZIONE CON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "INIEZIONE VAPORE"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdNuovo)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdSalva)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdCollega)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmddatiProva)
        Me.FlowLayoutPanel1.Controls.Add(Me.Cmdcalcola)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdChiudi)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(257, 58)
        Me.FlowLayoutPanel1.TabIndex = 41
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(0, 2)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(0, 2, 1, 1)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(84, 25)
        Me.CmdNuovo.TabIndex = 0
        Me.CmdNuovo.TabStop = False
        Me.CmdNuovo.Text = "&Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
        '
        'CmdSalva
        '
        Me.CmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalva.Enabled = False
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(86, 2)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(1, 2, 0, 1)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(84, 25)
        Me.CmdSalva.TabIndex = 1
        Me.CmdSalva.TabStop = False
        Me.CmdSalva.Text = "&Salva"
        Me.CmdSalva.UseVisualStyleBackColor = False
        '
        'CmdCollega
        '
        Me.CmdCollega.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCollega.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCollega.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmdCollega.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCollega.ForeColor = System.Drawing.Color.Black
        Me.CmdCollega.Location = New System.Drawing.Point(171, 2)
        Me.CmdCollega.Margin = New System.Windows.Forms.Padding(1, 2, 0, 1)
        Me.CmdCollega.Name = "CmdCollega"
        Me.CmdCollega.Size = New System.Drawing.Size(84, 25)
        Me.CmdCollega.TabIndex = 2
        Me.CmdCollega.TabStop = False
        Me.CmdCollega.Text = "&Collega"
        Me.CmdCollega.UseVisualStyleBackColor = False
        '
        'Cmdcalcola
        '
        Me.Cmdcalcola.BackColor = System.Drawing.SystemColors.Control
        Me.Cmdcalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Cmdcalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmdcalcola.ForeColor = System.Drawing.Color.Black
        Me.Cmdcalcola.Location = New System.Drawing.Point(87, 30)
        Me.Cmdcalcola.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Cmdcalcola.Name = "Cmdcalcola"
        Me.Cmdcalcola.Size = New System.Drawing.Size(84, 25)
        Me.Cmdcalcola.TabIndex = 4
        Me.Cmdcalcola.TabStop = False
        Me.Cmdcalcola.Text = "&Calcola"
        Me.Cmdcalcola.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(5, 148)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(255, 70)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "&Dati da fornire"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoCheck = False
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(115, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(136, 19)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Temperatura Acq. Ti"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoCheck = False
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(12, 20)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Punto P1"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(4, 42)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(245, 23)
        Me.CmbDatiIngresso.Sorted = True
        Me.CmbDatiIngresso.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Controls.Add(Me.CmdTipolinea)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox7.TabIndex = 42
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Grafici"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(149, 17)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 20)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Punti"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(60, 14)
        Me.EtiCodiceTrasformazione.Name = "EtiCodiceTrasformazione"
        Me.EtiCodiceTrasformazione.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodiceTrasformazione.TabIndex = 99
        Me.EtiCodiceTrasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodiceTrasformazione.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(14, 17)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(121, 20)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Trasformazione"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CmdTipolinea
        '
        Me.CmdTipolinea.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinea.Location = New System.Drawing.Point(226, 10)
        Me.CmdTipolinea.Name = "CmdTipolinea"
        Me.CmdTipolinea.Size = New System.Drawing.Size(26, 30)
        Me.CmdTipolinea.TabIndex = 2
        Me.CmdTipolinea.TabStop = False
        Me.CmdTipolinea.Text = "C"
        Me.CmdTipolinea.UseVisualStyleBackColor = False
        '
        'FrmUmidifica_conIniezioneVapore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 800)
        Me.Controls.Add(Me.TlpLavoro)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Name = "FrmUmidifica_conIniezioneVapore"
        Me.Text = "FrmUmidifica_conIniezioneVapore"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TlpLavoro.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpDatiVapore.ResumeLayout(False)
        Me.GrpDatiVapore.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
