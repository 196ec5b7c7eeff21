Partial Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtiPortata1 = New System.Windows.Forms.Label()
        Me.EtiPotenzaTotale = New System.Windows.Forms.Label()
        Me.EtiPotenzaTermicaBatteria = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtPotenzaTotale = New System.Windows.Forms.TextBox()
        Me.GrpDatiAcqua = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.EtiFattoreTermico = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.EtiPortataCondensa = New System.Windows.Forms.Label()
        Me.CkFattoreByPass = New System.Windows.Forms.CheckBox()
        Me.CkPotenzaTermicaBatteria = New System.Windows.Forms.CheckBox()
        Me.CkTemperaturaBat = New System.Windows.Forms.CheckBox()
        Me.CkPotenzaTotale = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EtiFattoreByPass = New System.Windows.Forms.Label()
        Me.EtiTemperaturaBat = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFattoreByPass = New System.Windows.Forms.TextBox()
        Me.TxtTemperaturaBat = New System.Windows.Forms.TextBox()
        Me.TxtPotenzaTermicaBatteria = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GrpPunto1 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.EtiUR1 = New System.Windows.Forms.Label()
        Me.EtiTemperatura1 = New System.Windows.Forms.Label()
        Me.CkPortata1 = New System.Windows.Forms.CheckBox()
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label()
        Me.CmbUnitaMisura = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtPortata1 = New System.Windows.Forms.TextBox()
        Me.TxtUR1 = New System.Windows.Forms.TextBox()
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EtiUR2 = New System.Windows.Forms.Label()
        Me.EtiTemperatura2 = New System.Windows.Forms.Label()
        Me.EtiEtichetta2 = New System.Windows.Forms.Label()
        Me.TxtUR2 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox()
        Me.EtiErrorePunto2 = New System.Windows.Forms.Label()
        Me.CkPunto2 = New System.Windows.Forms.CheckBox()
        Me.CkTitolo2 = New System.Windows.Forms.CheckBox()
        Me.CkUR2 = New System.Windows.Forms.CheckBox()
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox()
        Me.TxtTitolo2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiTitolo2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button()
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox()
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TlpTrasformazione = New System.Windows.Forms.TableLayoutPanel()
        Me.EtiTracciaBreve = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdCollega = New System.Windows.Forms.Button()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.CmdCalcola = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Ck_TrasformazioneComplessa = New System.Windows.Forms.CheckBox()
        Me.CkPunti = New System.Windows.Forms.CheckBox()
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox()
        Me.CmdTipolinea = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CkPunto1 = New System.Windows.Forms.CheckBox()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label()
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label()
        Me.GrpDatiAcqua.SuspendLayout()
        Me.GrpPunto1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TlpTrasformazione.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortata1.Location = New System.Drawing.Point(246, 88)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortata1.TabIndex = 76
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaTotale
        '
        Me.EtiPotenzaTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale.Location = New System.Drawing.Point(225, 42)
        Me.EtiPotenzaTotale.Name = "EtiPotenzaTotale"
        Me.EtiPotenzaTotale.Size = New System.Drawing.Size(53, 21)
        Me.EtiPotenzaTotale.TabIndex = 73
        Me.EtiPotenzaTotale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaTermicaBatteria
        '
        Me.EtiPotenzaTermicaBatteria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTermicaBatteria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTermicaBatteria.Location = New System.Drawing.Point(225, 19)
        Me.EtiPotenzaTermicaBatteria.Name = "EtiPotenzaTermicaBatteria"
        Me.EtiPotenzaTermicaBatteria.Size = New System.Drawing.Size(53, 21)
        Me.EtiPotenzaTermicaBatteria.TabIndex = 67
        Me.EtiPotenzaTermicaBatteria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(18, 45)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 13)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Potenza Totale"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(190, 22)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 15)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "[kW]"
        '
        'TxtPotenzaTotale
        '
        Me.TxtPotenzaTotale.Location = New System.Drawing.Point(133, 42)
        Me.TxtPotenzaTotale.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPotenzaTotale.MaxLength = 5
        Me.TxtPotenzaTotale.Name = "TxtPotenzaTotale"
        Me.TxtPotenzaTotale.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaTotale.TabIndex = 1
        Me.TxtPotenzaTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPotenzaTotale.Visible = False
        '
        'GrpDatiAcqua
        '
        Me.GrpDatiAcqua.BackColor = System.Drawing.SystemColors.Control
        Me.GrpDatiAcqua.Controls.Add(Me.Label18)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiFattoreTermico)
        Me.GrpDatiAcqua.Controls.Add(Me.Label15)
        Me.GrpDatiAcqua.Controls.Add(Me.Label13)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPortataCondensa)
        Me.GrpDatiAcqua.Controls.Add(Me.CkFattoreByPass)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPotenzaTermicaBatteria)
        Me.GrpDatiAcqua.Controls.Add(Me.CkTemperaturaBat)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPotenzaTotale)
        Me.GrpDatiAcqua.Controls.Add(Me.Label3)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiFattoreByPass)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiTemperaturaBat)
        Me.GrpDatiAcqua.Controls.Add(Me.Label11)
        Me.GrpDatiAcqua.Controls.Add(Me.Label7)
        Me.GrpDatiAcqua.Controls.Add(Me.Label6)
        Me.GrpDatiAcqua.Controls.Add(Me.Label5)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtFattoreByPass)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtTemperaturaBat)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPotenzaTermicaBatteria)
        Me.GrpDatiAcqua.Controls.Add(Me.Label30)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPotenzaTotale)
        Me.GrpDatiAcqua.Controls.Add(Me.Label29)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPotenzaTermicaBatteria)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPotenzaTotale)
        Me.GrpDatiAcqua.Controls.Add(Me.Label4)
        Me.GrpDatiAcqua.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpDatiAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDatiAcqua.Location = New System.Drawing.Point(5, 520)
        Me.GrpDatiAcqua.Name = "GrpDatiAcqua"
        Me.GrpDatiAcqua.Size = New System.Drawing.Size(255, 159)
        Me.GrpDatiAcqua.TabIndex = 4
        Me.GrpDatiAcqua.TabStop = False
        Me.GrpDatiAcqua.Text = "Potenza - Portata - Tipo"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 139)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "FattoreTermico Batt."
        '
        'EtiFattoreTermico
        '
        Me.EtiFattoreTermico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiFattoreTermico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiFattoreTermico.Location = New System.Drawing.Point(133, 134)
        Me.EtiFattoreTermico.Name = "EtiFattoreTermico"
        Me.EtiFattoreTermico.Size = New System.Drawing.Size(53, 21)
        Me.EtiFattoreTermico.TabIndex = 108
        Me.EtiFattoreTermico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(190, 114)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 15)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "[g/s]"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(18, 115)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 13)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "Portata Condensa L"
        '
        'EtiPortataCondensa
        '
        Me.EtiPortataCondensa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataCondensa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataCondensa.Location = New System.Drawing.Point(133, 111)
        Me.EtiPortataCondensa.Name = "EtiPortataCondensa"
        Me.EtiPortataCondensa.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataCondensa.TabIndex = 105
        Me.EtiPortataCondensa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkFattoreByPass
        '
        Me.CkFattoreByPass.AutoSize = True
        Me.CkFattoreByPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkFattoreByPass.Location = New System.Drawing.Point(3, 91)
        Me.CkFattoreByPass.Name = "CkFattoreByPass"
        Me.CkFattoreByPass.Size = New System.Drawing.Size(15, 14)
        Me.CkFattoreByPass.TabIndex = 104
        Me.CkFattoreByPass.UseVisualStyleBackColor = True
        '
        'CkPotenzaTermicaBatteria
        '
        Me.CkPotenzaTermicaBatteria.AutoSize = True
        Me.CkPotenzaTermicaBatteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPotenzaTermicaBatteria.Location = New System.Drawing.Point(3, 22)
        Me.CkPotenzaTermicaBatteria.Name = "CkPotenzaTermicaBatteria"
        Me.CkPotenzaTermicaBatteria.Size = New System.Drawing.Size(15, 14)
        Me.CkPotenzaTermicaBatteria.TabIndex = 103
        Me.CkPotenzaTermicaBatteria.UseVisualStyleBackColor = True
        '
        'CkTemperaturaBat
        '
        Me.CkTemperaturaBat.AutoSize = True
        Me.CkTemperaturaBat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaBat.Location = New System.Drawing.Point(3, 68)
        Me.CkTemperaturaBat.Name = "CkTemperaturaBat"
        Me.CkTemperaturaBat.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaBat.TabIndex = 102
        Me.CkTemperaturaBat.UseVisualStyleBackColor = True
        '
        'CkPotenzaTotale
        '
        Me.CkPotenzaTotale.AutoSize = True
        Me.CkPotenzaTotale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPotenzaTotale.Location = New System.Drawing.Point(3, 45)
        Me.CkPotenzaTotale.Name = "CkPotenzaTotale"
        Me.CkPotenzaTotale.Size = New System.Drawing.Size(15, 14)
        Me.CkPotenzaTotale.TabIndex = 101
        Me.CkPotenzaTotale.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(196, 91)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "%"
        '
        'EtiFattoreByPass
        '
        Me.EtiFattoreByPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiFattoreByPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiFattoreByPass.Location = New System.Drawing.Point(225, 88)
        Me.EtiFattoreByPass.Name = "EtiFattoreByPass"
        Me.EtiFattoreByPass.Size = New System.Drawing.Size(53, 21)
        Me.EtiFattoreByPass.TabIndex = 83
        Me.EtiFattoreByPass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperaturaBat
        '
        Me.EtiTemperaturaBat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaBat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaBat.Location = New System.Drawing.Point(225, 65)
        Me.EtiTemperaturaBat.Name = "EtiTemperaturaBat"
        Me.EtiTemperaturaBat.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperaturaBat.TabIndex = 82
        Me.EtiTemperaturaBat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(192, 68)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 15)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "[C°]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(190, 45)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "[kW]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 68)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Temperatura Batteria"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 91)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Fattore By Pass"
        '
        'TxtFattoreByPass
        '
        Me.TxtFattoreByPass.Location = New System.Drawing.Point(133, 88)
        Me.TxtFattoreByPass.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtFattoreByPass.MaxLength = 5
        Me.TxtFattoreByPass.Name = "TxtFattoreByPass"
        Me.TxtFattoreByPass.Size = New System.Drawing.Size(53, 21)
        Me.TxtFattoreByPass.TabIndex = 3
        Me.TxtFattoreByPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtFattoreByPass.Visible = False
        '
        'TxtTemperaturaBat
        '
        Me.TxtTemperaturaBat.Location = New System.Drawing.Point(133, 65)
        Me.TxtTemperaturaBat.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaBat.MaxLength = 5
        Me.TxtTemperaturaBat.Name = "TxtTemperaturaBat"
        Me.TxtTemperaturaBat.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaBat.TabIndex = 2
        Me.TxtTemperaturaBat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperaturaBat.Visible = False
        '
        'TxtPotenzaTermicaBatteria
        '
        Me.TxtPotenzaTermicaBatteria.Location = New System.Drawing.Point(133, 19)
        Me.TxtPotenzaTermicaBatteria.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPotenzaTermicaBatteria.MaxLength = 5
        Me.TxtPotenzaTermicaBatteria.Name = "TxtPotenzaTermicaBatteria"
        Me.TxtPotenzaTermicaBatteria.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaTermicaBatteria.TabIndex = 0
        Me.TxtPotenzaTermicaBatteria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPotenzaTermicaBatteria.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 22)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 13)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Potenza Termica Qb"
        '
        'GrpPunto1
        '
        Me.GrpPunto1.BackColor = System.Drawing.SystemColors.Control
        Me.GrpPunto1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GrpPunto1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GrpPunto1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GrpPunto1.Controls.Add(Me.EtiUR1)
        Me.GrpPunto1.Controls.Add(Me.EtiTemperatura1)
        Me.GrpPunto1.Controls.Add(Me.CkPortata1)
        Me.GrpPunto1.Controls.Add(Me.EtiCodicePunto1)
        Me.GrpPunto1.Controls.Add(Me.EtiPortata1)
        Me.GrpPunto1.Controls.Add(Me.CmbUnitaMisura)
        Me.GrpPunto1.Controls.Add(Me.Label2)
        Me.GrpPunto1.Controls.Add(Me.TxtPortata1)
        Me.GrpPunto1.Controls.Add(Me.TxtUR1)
        Me.GrpPunto1.Controls.Add(Me.TxtEtichetta1)
        Me.GrpPunto1.Controls.Add(Me.Label12)
        Me.GrpPunto1.Controls.Add(Me.Label9)
        Me.GrpPunto1.Controls.Add(Me.TxtTemperatura1)
        Me.GrpPunto1.Controls.Add(Me.Label10)
        Me.GrpPunto1.Controls.Add(Me.EtiUM_ur1)
        Me.GrpPunto1.Controls.Add(Me.Label8)
        Me.GrpPunto1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPunto1.Location = New System.Drawing.Point(5, 274)
        Me.GrpPunto1.Name = "GrpPunto1"
        Me.GrpPunto1.Size = New System.Drawing.Size(255, 115)
        Me.GrpPunto1.TabIndex = 2
        Me.GrpPunto1.TabStop = False
        Me.GrpPunto1.Text = "Punto 1"
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(171, 18)
        Me.EtiEtichettaCollegata1.Name = "EtiEtichettaCollegata1"
        Me.EtiEtichettaCollegata1.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata1.TabIndex = 125
        Me.EtiEtichettaCollegata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkBloccatoPunto1
        '
        Me.CkBloccatoPunto1.AutoSize = True
        Me.CkBloccatoPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 21)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 122
        Me.CkBloccatoPunto1.TabStop = False
        Me.CkBloccatoPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto1.UseVisualStyleBackColor = True
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(25, 28)
        Me.CmdCalcolaPunto1.TabIndex = 74
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'EtiUR1
        '
        Me.EtiUR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR1.Location = New System.Drawing.Point(226, 65)
        Me.EtiUR1.Name = "EtiUR1"
        Me.EtiUR1.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR1.TabIndex = 124
        Me.EtiUR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR1.Visible = False
        '
        'EtiTemperatura1
        '
        Me.EtiTemperatura1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura1.Location = New System.Drawing.Point(219, 44)
        Me.EtiTemperatura1.Name = "EtiTemperatura1"
        Me.EtiTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura1.TabIndex = 123
        Me.EtiTemperatura1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiTemperatura1.Visible = False
        '
        'CkPortata1
        '
        Me.CkPortata1.AutoSize = True
        Me.CkPortata1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortata1.Location = New System.Drawing.Point(3, 91)
        Me.CkPortata1.Name = "CkPortata1"
        Me.CkPortata1.Size = New System.Drawing.Size(15, 14)
        Me.CkPortata1.TabIndex = 103
        Me.CkPortata1.UseVisualStyleBackColor = True
        '
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(85, 18)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto1.TabIndex = 98
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbUnitaMisura
        '
        Me.CmbUnitaMisura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUnitaMisura.FormattingEnabled = True
        Me.CmbUnitaMisura.Location = New System.Drawing.Point(188, 86)
        Me.CmbUnitaMisura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisura.Name = "CmbUnitaMisura"
        Me.CmbUnitaMisura.Size = New System.Drawing.Size(54, 24)
        Me.CmbUnitaMisura.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 91)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Portata"
        '
        'TxtPortata1
        '
        Me.TxtPortata1.Location = New System.Drawing.Point(133, 88)
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortata1.MaxLength = 5
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1.TabIndex = 3
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata1.Visible = False
        '
        'TxtUR1
        '
        Me.TxtUR1.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR1.MaxLength = 5
        Me.TxtUR1.Name = "TxtUR1"
        Me.TxtUR1.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR1.TabIndex = 2
        Me.TxtUR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEtichetta1
        '
        Me.TxtEtichetta1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta1.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichetta1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta1.MaxLength = 2
        Me.TxtEtichetta1.Name = "TxtEtichetta1"
        Me.TxtEtichetta1.Size = New System.Drawing.Size(36, 21)
        Me.TxtEtichetta1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "&Etichetta"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 45)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Temperatura  T1"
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
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 68)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Umid. Relat.  UR1"
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Location = New System.Drawing.Point(196, 68)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(192, 45)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "[°C]"
        '
        'EtiUR2
        '
        Me.EtiUR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR2.Location = New System.Drawing.Point(219, 68)
        Me.EtiUR2.Name = "EtiUR2"
        Me.EtiUR2.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR2.TabIndex = 87
        Me.EtiUR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperatura2
        '
        Me.EtiTemperatura2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura2.Location = New System.Drawing.Point(219, 42)
        Me.EtiTemperatura2.Name = "EtiTemperatura2"
        Me.EtiTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura2.TabIndex = 86
        Me.EtiTemperatura2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiEtichetta2
        '
        Me.EtiEtichetta2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEtichetta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEtichetta2.Location = New System.Drawing.Point(274, 423)
        Me.EtiEtichetta2.Name = "EtiEtichetta2"
        Me.EtiEtichetta2.Size = New System.Drawing.Size(36, 21)
        Me.EtiEtichetta2.TabIndex = 85
        Me.EtiEtichetta2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiEtichetta2.Visible = False
        '
        'TxtUR2
        '
        Me.TxtUR2.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR2.MaxLength = 5
        Me.TxtUR2.Name = "TxtUR2"
        Me.TxtUR2.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR2.TabIndex = 2
        Me.TxtUR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtUR2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GroupBox3.Controls.Add(Me.CkBloccatoPunto2)
        Me.GroupBox3.Controls.Add(Me.EtiErrorePunto2)
        Me.GroupBox3.Controls.Add(Me.CkPunto2)
        Me.GroupBox3.Controls.Add(Me.CkTitolo2)
        Me.GroupBox3.Controls.Add(Me.CkUR2)
        Me.GroupBox3.Controls.Add(Me.CkTemperatura2)
        Me.GroupBox3.Controls.Add(Me.TxtTitolo2)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.EtiTitolo2)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.EtiCodicePunto2)
        Me.GroupBox3.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GroupBox3.Controls.Add(Me.EtiUR2)
        Me.GroupBox3.Controls.Add(Me.EtiTemperatura2)
        Me.GroupBox3.Controls.Add(Me.TxtUR2)
        Me.GroupBox3.Controls.Add(Me.TxtTemperatura2)
        Me.GroupBox3.Controls.Add(Me.TxtEtichetta2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 397)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Punto 2"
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
        Me.CkBloccatoPunto2.BackColor = System.Drawing.SystemColors.Control
        Me.CkBloccatoPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(3, 21)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 126
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = False
        '
        'EtiErrorePunto2
        '
        Me.EtiErrorePunto2.BackColor = System.Drawing.Color.Red
        Me.EtiErrorePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrorePunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrorePunto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrorePunto2.Location = New System.Drawing.Point(39, 63)
        Me.EtiErrorePunto2.Name = "EtiErrorePunto2"
        Me.EtiErrorePunto2.Size = New System.Drawing.Size(184, 48)
        Me.EtiErrorePunto2.TabIndex = 109
        Me.EtiErrorePunto2.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrorePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrorePunto2.Visible = False
        '
        'CkPunto2
        '
        Me.CkPunto2.AutoSize = True
        Me.CkPunto2.Location = New System.Drawing.Point(6, 0)
        Me.CkPunto2.Name = "CkPunto2"
        Me.CkPunto2.Size = New System.Drawing.Size(68, 19)
        Me.CkPunto2.TabIndex = 108
        Me.CkPunto2.Text = "Punto 2"
        Me.CkPunto2.UseVisualStyleBackColor = True
        Me.CkPunto2.Visible = False
        '
        'CkTitolo2
        '
        Me.CkTitolo2.AutoSize = True
        Me.CkTitolo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitolo2.Location = New System.Drawing.Point(3, 92)
        Me.CkTitolo2.Name = "CkTitolo2"
        Me.CkTitolo2.Size = New System.Drawing.Size(15, 14)
        Me.CkTitolo2.TabIndex = 107
        Me.CkTitolo2.UseVisualStyleBackColor = True
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(3, 68)
        Me.CkUR2.Name = "CkUR2"
        Me.CkUR2.Size = New System.Drawing.Size(15, 14)
        Me.CkUR2.TabIndex = 106
        Me.CkUR2.UseVisualStyleBackColor = True
        '
        'CkTemperatura2
        '
        Me.CkTemperatura2.AutoSize = True
        Me.CkTemperatura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperatura2.Location = New System.Drawing.Point(3, 45)
        Me.CkTemperatura2.Name = "CkTemperatura2"
        Me.CkTemperatura2.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperatura2.TabIndex = 105
        Me.CkTemperatura2.UseVisualStyleBackColor = True
        '
        'TxtTitolo2
        '
        Me.TxtTitolo2.Location = New System.Drawing.Point(133, 88)
        Me.TxtTitolo2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTitolo2.MaxLength = 4
        Me.TxtTitolo2.Name = "TxtTitolo2"
        Me.TxtTitolo2.Size = New System.Drawing.Size(53, 21)
        Me.TxtTitolo2.TabIndex = 104
        Me.TxtTitolo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTitolo2.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(187, 91)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 15)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "[g/kg]"
        '
        'EtiTitolo2
        '
        Me.EtiTitolo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTitolo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTitolo2.Location = New System.Drawing.Point(224, 88)
        Me.EtiTitolo2.Name = "EtiTitolo2"
        Me.EtiTitolo2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTitolo2.TabIndex = 102
        Me.EtiTitolo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 92)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 13)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "Titolo               X2"
        '
        'EtiCodicePunto2
        '
        Me.EtiCodicePunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto2.Location = New System.Drawing.Point(85, 18)
        Me.EtiCodicePunto2.Name = "EtiCodicePunto2"
        Me.EtiCodicePunto2.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto2.TabIndex = 100
        Me.EtiCodicePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(25, 28)
        Me.CmdCalcolaPunto2.TabIndex = 92
        Me.CmdCalcolaPunto2.TabStop = False
        Me.CmdCalcolaPunto2.Text = "C"
        Me.CmdCalcolaPunto2.UseVisualStyleBackColor = False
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
        'TxtEtichetta2
        '
        Me.TxtEtichetta2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta2.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichetta2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta2.MaxLength = 2
        Me.TxtEtichetta2.Name = "TxtEtichetta2"
        Me.TxtEtichetta2.Size = New System.Drawing.Size(36, 21)
        Me.TxtEtichetta2.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 22)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "&Etichetta"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 45)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 13)
        Me.Label17.TabIndex = 76
        Me.Label17.Text = "Temperatura  T2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 68)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "Umid. Relat.  UR2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(196, 68)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 15)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(192, 45)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 15)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "[°C]"
        '
        'TlpTrasformazione
        '
        Me.TlpTrasformazione.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpTrasformazione.ColumnCount = 1
        Me.TlpTrasformazione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazione.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpTrasformazione.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TlpTrasformazione.Controls.Add(Me.GrpDatiAcqua, 0, 7)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox7, 0, 4)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox3, 0, 6)
        Me.TlpTrasformazione.Controls.Add(Me.GrpPunto1, 0, 5)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox8, 0, 3)
        Me.TlpTrasformazione.Controls.Add(Me.EtiNomeTRasformazione, 0, 1)
        Me.TlpTrasformazione.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpTrasformazione.Location = New System.Drawing.Point(0, 0)
        Me.TlpTrasformazione.Name = "TlpTrasformazione"
        Me.TlpTrasformazione.RowCount = 10
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazione.Size = New System.Drawing.Size(265, 820)
        Me.TlpTrasformazione.TabIndex = 8
        '
        'EtiTracciaBreve
        '
        Me.EtiTracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTracciaBreve.Location = New System.Drawing.Point(5, 106)
        Me.EtiTracciaBreve.Name = "EtiTracciaBreve"
        Me.EtiTracciaBreve.Size = New System.Drawing.Size(255, 37)
        Me.EtiTracciaBreve.TabIndex = 82
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdNuovo)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdSalva)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdCollega)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdDatiProva)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdCalcola)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdChiudi)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(259, 58)
        Me.FlowLayoutPanel2.TabIndex = 42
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
        'CmdDatiProva
        '
        Me.CmdDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProva.Location = New System.Drawing.Point(1, 30)
        Me.CmdDatiProva.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.CmdDatiProva.Name = "CmdDatiProva"
        Me.CmdDatiProva.Size = New System.Drawing.Size(84, 25)
        Me.CmdDatiProva.TabIndex = 3
        Me.CmdDatiProva.TabStop = False
        Me.CmdDatiProva.Text = "&Dati Prova"
        Me.CmdDatiProva.UseVisualStyleBackColor = False
        '
        'CmdCalcola
        '
        Me.CmdCalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdCalcola.Location = New System.Drawing.Point(87, 30)
        Me.CmdCalcola.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(84, 25)
        Me.CmdCalcola.TabIndex = 4
        Me.CmdCalcola.TabStop = False
        Me.CmdCalcola.Text = "&Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = False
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
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.Ck_TrasformazioneComplessa)
        Me.GroupBox7.Controls.Add(Me.CkPunti)
        Me.GroupBox7.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox7.Controls.Add(Me.CmdTipolinea)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Grafici"
        '
        'Ck_TrasformazioneComplessa
        '
        Me.Ck_TrasformazioneComplessa.AutoSize = True
        Me.Ck_TrasformazioneComplessa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_TrasformazioneComplessa.Location = New System.Drawing.Point(166, 16)
        Me.Ck_TrasformazioneComplessa.Name = "Ck_TrasformazioneComplessa"
        Me.Ck_TrasformazioneComplessa.Size = New System.Drawing.Size(54, 20)
        Me.Ck_TrasformazioneComplessa.TabIndex = 100
        Me.Ck_TrasformazioneComplessa.Text = "T. C."
        Me.Ck_TrasformazioneComplessa.UseVisualStyleBackColor = True
        '
        'CkPunti
        '
        Me.CkPunti.AutoSize = True
        Me.CkPunti.Checked = True
        Me.CkPunti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPunti.Location = New System.Drawing.Point(103, 17)
        Me.CkPunti.Name = "CkPunti"
        Me.CkPunti.Size = New System.Drawing.Size(54, 19)
        Me.CkPunti.TabIndex = 1
        Me.CkPunti.Text = "Punti"
        Me.CkPunti.UseVisualStyleBackColor = True
        '
        'CkTrasformazione
        '
        Me.CkTrasformazione.AutoSize = True
        Me.CkTrasformazione.Checked = True
        Me.CkTrasformazione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTrasformazione.Location = New System.Drawing.Point(3, 17)
        Me.CkTrasformazione.Name = "CkTrasformazione"
        Me.CkTrasformazione.Size = New System.Drawing.Size(91, 19)
        Me.CkTrasformazione.TabIndex = 0
        Me.CkTrasformazione.Text = "Trasformaz."
        Me.CkTrasformazione.UseVisualStyleBackColor = True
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
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.CkPunto1)
        Me.GroupBox8.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(5, 148)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(255, 70)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "&Dati da fornire"
        '
        'CkPunto1
        '
        Me.CkPunto1.AutoCheck = False
        Me.CkPunto1.AutoSize = True
        Me.CkPunto1.Checked = True
        Me.CkPunto1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunto1.Location = New System.Drawing.Point(11, 20)
        Me.CkPunto1.Name = "CkPunto1"
        Me.CkPunto1.Size = New System.Drawing.Size(76, 19)
        Me.CkPunto1.TabIndex = 1
        Me.CkPunto1.Text = "Punto P1"
        Me.CkPunto1.UseVisualStyleBackColor = True
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(6, 42)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(245, 23)
        Me.CmbDatiIngresso.TabIndex = 0
        '
        'EtiNomeTRasformazione
        '
        Me.EtiNomeTRasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNomeTRasformazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiNomeTRasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNomeTRasformazione.Location = New System.Drawing.Point(5, 64)
        Me.EtiNomeTRasformazione.Name = "EtiNomeTRasformazione"
        Me.EtiNomeTRasformazione.Size = New System.Drawing.Size(255, 40)
        Me.EtiNomeTRasformazione.TabIndex = 4
        Me.EtiNomeTRasformazione.Text = "RAFFREDDAMENTO CON DEUMIDIFICAZIONE"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(274, 254)
        Me.EtiCodiceTrasformazione.Name = "EtiCodiceTrasformazione"
        Me.EtiCodiceTrasformazione.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodiceTrasformazione.TabIndex = 99
        Me.EtiCodiceTrasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodiceTrasformazione.Visible = False
        '
        'FrmRaffConDeumidificazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 820)
        Me.Controls.Add(Me.TlpTrasformazione)
        Me.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.Controls.Add(Me.EtiEtichetta2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Name = "FrmRaffConDeumidificazione"
        Me.Text = "Raffreddamento Con Deumidificazione"
        Me.GrpDatiAcqua.ResumeLayout(False)
        Me.GrpDatiAcqua.PerformLayout()
        Me.GrpPunto1.ResumeLayout(False)
        Me.GrpPunto1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TlpTrasformazione.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
