Partial Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TxtPortataRicambioAria = New System.Windows.Forms.TextBox()
        Me.TxtNumeroRicambioAriaEsterna = New System.Windows.Forms.TextBox()
        Me.TxtVolumeAmbiente = New System.Windows.Forms.TextBox()
        Me.TxtSuperficieAmbiente = New System.Windows.Forms.TextBox()
        Me.EtiPortataRicambioAria = New System.Windows.Forms.Label()
        Me.CkPortataRicambioAria = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CkNumeroRicambioAriaEsterna = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EtiEstivo_Inverno = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.EtiPotenzaTotale = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtPotenzaSensibile = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtPotenzaLatente = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Eti_E2 = New System.Windows.Forms.Label()
        Me.CmbUM_PortataRicambioAria = New System.Windows.Forms.ComboBox()
        Me.EtiVolumeAmbiente = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdRicalcola = New System.Windows.Forms.Button()
        Me.CmdElimina = New System.Windows.Forms.Button()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.CmdAnnulla = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.GrpDatiAmbiente = New System.Windows.Forms.GroupBox()
        Me.TxtTemperaturaImm = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtURI = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaI = New System.Windows.Forms.TextBox()
        Me.EtiTempSat = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.EtiCodiceAmbiente = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.TxtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.EtiFattoreTermico = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CkVolumeAmbiente = New System.Windows.Forms.CheckBox()
        Me.EtiNumeroRicambioAriaEsterna = New System.Windows.Forms.Label()
        Me.EtiCodiceProgetto = New System.Windows.Forms.Label()
        Me.TtpZone = New System.Windows.Forms.ToolTip(Me.components)
        Me.EtiCodiceZona = New System.Windows.Forms.Label()
        Me.EtiErrore = New System.Windows.Forms.Label()
        Me.LstAmbienti = New System.Windows.Forms.ListBox()
        Me.EtiDescrizioneProgetto = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EtiFattoreTermico_Zona = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.EtiPotenzaTotale_Zona = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EtiDescrizioneZona = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CmbUM_PortataRicambioAria_Zona = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EtiTemperaturaImm_Zona = New System.Windows.Forms.Label()
        Me.EtiNumeroRicambioAriaEsterna_Zona = New System.Windows.Forms.Label()
        Me.EtiPortataRicambioAria_Zona = New System.Windows.Forms.Label()
        Me.EtiVolumeAmbiente_Zona = New System.Windows.Forms.Label()
        Me.EtiSuperficie_Zona = New System.Windows.Forms.Label()
        Me.EtiPotenzaSensibile_Zona = New System.Windows.Forms.Label()
        Me.EtiPotenzalatente_Zona = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GrpDatiAmbiente.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtPortataRicambioAria
        '
        Me.TxtPortataRicambioAria.Location = New System.Drawing.Point(377, 147)
        Me.TxtPortataRicambioAria.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPortataRicambioAria.MaxLength = 5
        Me.TxtPortataRicambioAria.Name = "TxtPortataRicambioAria"
        Me.TxtPortataRicambioAria.Size = New System.Drawing.Size(53, 20)
        Me.TxtPortataRicambioAria.TabIndex = 8
        Me.TxtPortataRicambioAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNumeroRicambioAriaEsterna
        '
        Me.TxtNumeroRicambioAriaEsterna.Location = New System.Drawing.Point(377, 169)
        Me.TxtNumeroRicambioAriaEsterna.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNumeroRicambioAriaEsterna.MaxLength = 5
        Me.TxtNumeroRicambioAriaEsterna.Name = "TxtNumeroRicambioAriaEsterna"
        Me.TxtNumeroRicambioAriaEsterna.Size = New System.Drawing.Size(53, 20)
        Me.TxtNumeroRicambioAriaEsterna.TabIndex = 9
        Me.TxtNumeroRicambioAriaEsterna.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TtpZone.SetToolTip(Me.TxtNumeroRicambioAriaEsterna, "Numero volumi di ricambio aria esterna ")
        '
        'TxtVolumeAmbiente
        '
        Me.TxtVolumeAmbiente.Location = New System.Drawing.Point(377, 125)
        Me.TxtVolumeAmbiente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtVolumeAmbiente.MaxLength = 5
        Me.TxtVolumeAmbiente.Name = "TxtVolumeAmbiente"
        Me.TxtVolumeAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.TxtVolumeAmbiente.TabIndex = 7
        Me.TxtVolumeAmbiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSuperficieAmbiente
        '
        Me.TxtSuperficieAmbiente.Location = New System.Drawing.Point(116, 169)
        Me.TxtSuperficieAmbiente.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtSuperficieAmbiente.MaxLength = 5
        Me.TxtSuperficieAmbiente.Name = "TxtSuperficieAmbiente"
        Me.TxtSuperficieAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.TxtSuperficieAmbiente.TabIndex = 5
        Me.TxtSuperficieAmbiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiPortataRicambioAria
        '
        Me.EtiPortataRicambioAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataRicambioAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataRicambioAria.Location = New System.Drawing.Point(652, 45)
        Me.EtiPortataRicambioAria.Name = "EtiPortataRicambioAria"
        Me.EtiPortataRicambioAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataRicambioAria.TabIndex = 142
        Me.EtiPortataRicambioAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkPortataRicambioAria
        '
        Me.CkPortataRicambioAria.AutoSize = True
        Me.CkPortataRicambioAria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataRicambioAria.Location = New System.Drawing.Point(227, 150)
        Me.CkPortataRicambioAria.Name = "CkPortataRicambioAria"
        Me.CkPortataRicambioAria.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataRicambioAria.TabIndex = 141
        Me.CkPortataRicambioAria.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(245, 150)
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
        Me.Label2.Location = New System.Drawing.Point(437, 172)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "[1/h]"
        '
        'CkNumeroRicambioAriaEsterna
        '
        Me.CkNumeroRicambioAriaEsterna.AutoSize = True
        Me.CkNumeroRicambioAriaEsterna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkNumeroRicambioAriaEsterna.Location = New System.Drawing.Point(227, 172)
        Me.CkNumeroRicambioAriaEsterna.Name = "CkNumeroRicambioAriaEsterna"
        Me.CkNumeroRicambioAriaEsterna.Size = New System.Drawing.Size(15, 14)
        Me.CkNumeroRicambioAriaEsterna.TabIndex = 131
        Me.CkNumeroRicambioAriaEsterna.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(245, 172)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 15)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "N. Ricambio Aria Este."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(688, 172)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 15)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "[°C]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 172)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 15)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Superficie  Amb."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(688, 129)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "[kW]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(517, 128)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 15)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Potenza Totale"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(193, 18)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 15)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "Tipo Calcolo"
        '
        'EtiEstivo_Inverno
        '
        Me.EtiEstivo_Inverno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEstivo_Inverno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEstivo_Inverno.Location = New System.Drawing.Point(275, 15)
        Me.EtiEstivo_Inverno.Name = "EtiEstivo_Inverno"
        Me.EtiEstivo_Inverno.Size = New System.Drawing.Size(62, 20)
        Me.EtiEstivo_Inverno.TabIndex = 113
        Me.EtiEstivo_Inverno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(437, 128)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 15)
        Me.Label35.TabIndex = 110
        Me.Label35.Text = "[m³]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EtiPotenzaTotale
        '
        Me.EtiPotenzaTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale.Location = New System.Drawing.Point(632, 125)
        Me.EtiPotenzaTotale.Name = "EtiPotenzaTotale"
        Me.EtiPotenzaTotale.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaTotale.TabIndex = 2
        Me.EtiPotenzaTotale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(172, 129)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 13)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "[kW]"
        '
        'TxtPotenzaSensibile
        '
        Me.TxtPotenzaSensibile.Location = New System.Drawing.Point(116, 125)
        Me.TxtPotenzaSensibile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPotenzaSensibile.MaxLength = 5
        Me.TxtPotenzaSensibile.Name = "TxtPotenzaSensibile"
        Me.TxtPotenzaSensibile.Size = New System.Drawing.Size(53, 20)
        Me.TxtPotenzaSensibile.TabIndex = 3
        Me.TxtPotenzaSensibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(7, 150)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 15)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "Potenza Latente"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(172, 151)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 13)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "[kW]"
        '
        'TxtPotenzaLatente
        '
        Me.TxtPotenzaLatente.Location = New System.Drawing.Point(116, 147)
        Me.TxtPotenzaLatente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPotenzaLatente.MaxLength = 5
        Me.TxtPotenzaLatente.Name = "TxtPotenzaLatente"
        Me.TxtPotenzaLatente.Size = New System.Drawing.Size(53, 20)
        Me.TxtPotenzaLatente.TabIndex = 4
        Me.TxtPotenzaLatente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 128)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(106, 15)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Potenza Sensibile"
        '
        'Eti_E2
        '
        Me.Eti_E2.AutoSize = True
        Me.Eti_E2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eti_E2.Location = New System.Drawing.Point(245, 128)
        Me.Eti_E2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eti_E2.Name = "Eti_E2"
        Me.Eti_E2.Size = New System.Drawing.Size(104, 15)
        Me.Eti_E2.TabIndex = 54
        Me.Eti_E2.Text = "Volume Ambiente"
        '
        'CmbUM_PortataRicambioAria
        '
        Me.CmbUM_PortataRicambioAria.FormattingEnabled = True
        Me.CmbUM_PortataRicambioAria.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUM_PortataRicambioAria.Location = New System.Drawing.Point(437, 147)
        Me.CmbUM_PortataRicambioAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUM_PortataRicambioAria.Name = "CmbUM_PortataRicambioAria"
        Me.CmbUM_PortataRicambioAria.Size = New System.Drawing.Size(55, 21)
        Me.CmbUM_PortataRicambioAria.TabIndex = 145
        Me.CmbUM_PortataRicambioAria.TabStop = False
        '
        'EtiVolumeAmbiente
        '
        Me.EtiVolumeAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiVolumeAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVolumeAmbiente.Location = New System.Drawing.Point(652, 76)
        Me.EtiVolumeAmbiente.Name = "EtiVolumeAmbiente"
        Me.EtiVolumeAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.EtiVolumeAmbiente.TabIndex = 134
        Me.EtiVolumeAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdRicalcola)
        Me.Panel1.Controls.Add(Me.CmdElimina)
        Me.Panel1.Controls.Add(Me.CmdDatiProva)
        Me.Panel1.Controls.Add(Me.CmdAnnulla)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Controls.Add(Me.CmdSalva)
        Me.Panel1.Controls.Add(Me.CmdNuovo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1012, 30)
        Me.Panel1.TabIndex = 145
        '
        'CmdRicalcola
        '
        Me.CmdRicalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRicalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdRicalcola.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdRicalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRicalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdRicalcola.Location = New System.Drawing.Point(342, 0)
        Me.CmdRicalcola.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdRicalcola.Name = "CmdRicalcola"
        Me.CmdRicalcola.Size = New System.Drawing.Size(80, 28)
        Me.CmdRicalcola.TabIndex = 7
        Me.CmdRicalcola.Text = "Ricalcola"
        Me.CmdRicalcola.UseVisualStyleBackColor = False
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
        'CmdDatiProva
        '
        Me.CmdDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProva.Location = New System.Drawing.Point(625, 0)
        Me.CmdDatiProva.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdDatiProva.Name = "CmdDatiProva"
        Me.CmdDatiProva.Size = New System.Drawing.Size(80, 28)
        Me.CmdDatiProva.TabIndex = 6
        Me.CmdDatiProva.Text = "Dati Prova"
        Me.CmdDatiProva.UseVisualStyleBackColor = False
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
        Me.CmdChiudi.Location = New System.Drawing.Point(930, 0)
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
        'GrpDatiAmbiente
        '
        Me.GrpDatiAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtTemperaturaImm)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label1)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label5)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label31)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label22)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label18)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtURI)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label12)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtTemperaturaI)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiTempSat)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label23)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiCodiceAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label25)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiUM_ur1)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtDescrizione)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label26)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiFattoreTermico)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label9)
        Me.GrpDatiAmbiente.Controls.Add(Me.CkVolumeAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtPortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtNumeroRicambioAriaEsterna)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtVolumeAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtSuperficieAmbiente)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiPortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.CkPortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label8)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label2)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiNumeroRicambioAriaEsterna)
        Me.GrpDatiAmbiente.Controls.Add(Me.CkNumeroRicambioAriaEsterna)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label4)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label13)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label15)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label10)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label7)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label34)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiEstivo_Inverno)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label35)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiPotenzaTotale)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label36)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtPotenzaSensibile)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label38)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label39)
        Me.GrpDatiAmbiente.Controls.Add(Me.TxtPotenzaLatente)
        Me.GrpDatiAmbiente.Controls.Add(Me.Label40)
        Me.GrpDatiAmbiente.Controls.Add(Me.Eti_E2)
        Me.GrpDatiAmbiente.Controls.Add(Me.CmbUM_PortataRicambioAria)
        Me.GrpDatiAmbiente.Controls.Add(Me.EtiVolumeAmbiente)
        Me.GrpDatiAmbiente.Location = New System.Drawing.Point(269, 197)
        Me.GrpDatiAmbiente.Name = "GrpDatiAmbiente"
        Me.GrpDatiAmbiente.Size = New System.Drawing.Size(735, 200)
        Me.GrpDatiAmbiente.TabIndex = 152
        Me.GrpDatiAmbiente.TabStop = False
        Me.GrpDatiAmbiente.Text = "Dati Ambiente"
        '
        'TxtTemperaturaImm
        '
        Me.TxtTemperaturaImm.Location = New System.Drawing.Point(377, 72)
        Me.TxtTemperaturaImm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaImm.MaxLength = 5
        Me.TxtTemperaturaImm.Name = "TxtTemperaturaImm"
        Me.TxtTemperaturaImm.Size = New System.Drawing.Size(47, 20)
        Me.TxtTemperaturaImm.TabIndex = 6
        Me.TxtTemperaturaImm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(245, 75)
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
        Me.Label5.Location = New System.Drawing.Point(437, 75)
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
        Me.Label31.Location = New System.Drawing.Point(172, 172)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(28, 15)
        Me.Label31.TabIndex = 161
        Me.Label31.Text = "[m²]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 47)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 15)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Descrizione"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 20)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Codice"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtURI
        '
        Me.TxtURI.Location = New System.Drawing.Point(116, 94)
        Me.TxtURI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtURI.MaxLength = 4
        Me.TxtURI.Name = "TxtURI"
        Me.TxtURI.Size = New System.Drawing.Size(53, 20)
        Me.TxtURI.TabIndex = 2
        Me.TxtURI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(517, 172)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 15)
        Me.Label12.TabIndex = 152
        Me.Label12.Text = "Temperat. Saturaz."
        '
        'TxtTemperaturaI
        '
        Me.TxtTemperaturaI.Location = New System.Drawing.Point(116, 72)
        Me.TxtTemperaturaI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaI.MaxLength = 5
        Me.TxtTemperaturaI.Name = "TxtTemperaturaI"
        Me.TxtTemperaturaI.Size = New System.Drawing.Size(53, 20)
        Me.TxtTemperaturaI.TabIndex = 1
        Me.TxtTemperaturaI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiTempSat
        '
        Me.EtiTempSat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTempSat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTempSat.Location = New System.Drawing.Point(632, 169)
        Me.EtiTempSat.Name = "EtiTempSat"
        Me.EtiTempSat.Size = New System.Drawing.Size(53, 20)
        Me.EtiTempSat.TabIndex = 151
        Me.EtiTempSat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 76)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 15)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Temperatura  Ti"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiCodiceAmbiente
        '
        Me.EtiCodiceAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceAmbiente.ForeColor = System.Drawing.Color.Black
        Me.EtiCodiceAmbiente.Location = New System.Drawing.Point(117, 16)
        Me.EtiCodiceAmbiente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceAmbiente.Name = "EtiCodiceAmbiente"
        Me.EtiCodiceAmbiente.Size = New System.Drawing.Size(62, 19)
        Me.EtiCodiceAmbiente.TabIndex = 153
        Me.EtiCodiceAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TtpZone.SetToolTip(Me.EtiCodiceAmbiente, "Codice Progetto")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 99)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(99, 15)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Umid. Relat. URi"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(172, 98)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'TxtDescrizione
        '
        Me.TxtDescrizione.Location = New System.Drawing.Point(116, 44)
        Me.TxtDescrizione.MaxLength = 50
        Me.TxtDescrizione.Name = "TxtDescrizione"
        Me.TxtDescrizione.Size = New System.Drawing.Size(512, 20)
        Me.TxtDescrizione.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(172, 75)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'EtiFattoreTermico
        '
        Me.EtiFattoreTermico.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiFattoreTermico.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiFattoreTermico.Location = New System.Drawing.Point(632, 147)
        Me.EtiFattoreTermico.Name = "EtiFattoreTermico"
        Me.EtiFattoreTermico.Size = New System.Drawing.Size(53, 20)
        Me.EtiFattoreTermico.TabIndex = 148
        Me.EtiFattoreTermico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(517, 150)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 15)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "Fattore Termico"
        '
        'CkVolumeAmbiente
        '
        Me.CkVolumeAmbiente.AutoSize = True
        Me.CkVolumeAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkVolumeAmbiente.Location = New System.Drawing.Point(227, 128)
        Me.CkVolumeAmbiente.Name = "CkVolumeAmbiente"
        Me.CkVolumeAmbiente.Size = New System.Drawing.Size(15, 14)
        Me.CkVolumeAmbiente.TabIndex = 146
        Me.CkVolumeAmbiente.UseVisualStyleBackColor = True
        '
        'EtiNumeroRicambioAriaEsterna
        '
        Me.EtiNumeroRicambioAriaEsterna.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNumeroRicambioAriaEsterna.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNumeroRicambioAriaEsterna.Location = New System.Drawing.Point(593, 74)
        Me.EtiNumeroRicambioAriaEsterna.Name = "EtiNumeroRicambioAriaEsterna"
        Me.EtiNumeroRicambioAriaEsterna.Size = New System.Drawing.Size(53, 20)
        Me.EtiNumeroRicambioAriaEsterna.TabIndex = 135
        Me.EtiNumeroRicambioAriaEsterna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiCodiceProgetto
        '
        Me.EtiCodiceProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceProgetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceProgetto.ForeColor = System.Drawing.Color.Black
        Me.EtiCodiceProgetto.Location = New System.Drawing.Point(94, 22)
        Me.EtiCodiceProgetto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceProgetto.Name = "EtiCodiceProgetto"
        Me.EtiCodiceProgetto.Size = New System.Drawing.Size(119, 19)
        Me.EtiCodiceProgetto.TabIndex = 151
        Me.EtiCodiceProgetto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TtpZone.SetToolTip(Me.EtiCodiceProgetto, "Codice Progetto")
        '
        'EtiCodiceZona
        '
        Me.EtiCodiceZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceZona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiCodiceZona.ForeColor = System.Drawing.Color.Black
        Me.EtiCodiceZona.Location = New System.Drawing.Point(110, 12)
        Me.EtiCodiceZona.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiCodiceZona.Name = "EtiCodiceZona"
        Me.EtiCodiceZona.Size = New System.Drawing.Size(69, 19)
        Me.EtiCodiceZona.TabIndex = 153
        Me.EtiCodiceZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TtpZone.SetToolTip(Me.EtiCodiceZona, "Codice Progetto")
        '
        'EtiErrore
        '
        Me.EtiErrore.BackColor = System.Drawing.Color.Red
        Me.EtiErrore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrore.Location = New System.Drawing.Point(32, 271)
        Me.EtiErrore.Name = "EtiErrore"
        Me.EtiErrore.Size = New System.Drawing.Size(205, 84)
        Me.EtiErrore.TabIndex = 156
        Me.EtiErrore.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrore.Visible = False
        '
        'LstAmbienti
        '
        Me.LstAmbienti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstAmbienti.FormattingEnabled = True
        Me.LstAmbienti.ItemHeight = 15
        Me.LstAmbienti.Location = New System.Drawing.Point(12, 228)
        Me.LstAmbienti.Name = "LstAmbienti"
        Me.LstAmbienti.Size = New System.Drawing.Size(249, 169)
        Me.LstAmbienti.TabIndex = 160
        '
        'EtiDescrizioneProgetto
        '
        Me.EtiDescrizioneProgetto.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizioneProgetto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneProgetto.Location = New System.Drawing.Point(11, 70)
        Me.EtiDescrizioneProgetto.Name = "EtiDescrizioneProgetto"
        Me.EtiDescrizioneProgetto.Size = New System.Drawing.Size(232, 64)
        Me.EtiDescrizioneProgetto.TabIndex = 120
        Me.EtiDescrizioneProgetto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 43)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 15)
        Me.Label16.TabIndex = 119
        Me.Label16.Text = "Descrizione"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 202)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(213, 21)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Ambienti"
        '
        'EtiFattoreTermico_Zona
        '
        Me.EtiFattoreTermico_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiFattoreTermico_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiFattoreTermico_Zona.Location = New System.Drawing.Point(361, 114)
        Me.EtiFattoreTermico_Zona.Name = "EtiFattoreTermico_Zona"
        Me.EtiFattoreTermico_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiFattoreTermico_Zona.TabIndex = 156
        Me.EtiFattoreTermico_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(233, 117)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 15)
        Me.Label20.TabIndex = 155
        Me.Label20.Text = "Fattore Termico"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(14, 117)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "Potenza Totale"
        '
        'EtiPotenzaTotale_Zona
        '
        Me.EtiPotenzaTotale_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale_Zona.Location = New System.Drawing.Point(141, 114)
        Me.EtiPotenzaTotale_Zona.Name = "EtiPotenzaTotale_Zona"
        Me.EtiPotenzaTotale_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaTotale_Zona.TabIndex = 151
        Me.EtiPotenzaTotale_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(14, 93)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 15)
        Me.Label24.TabIndex = 152
        Me.Label24.Text = "Potenza Latente"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(14, 69)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(106, 15)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Potenza Sensibile"
        '
        'EtiDescrizioneZona
        '
        Me.EtiDescrizioneZona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDescrizioneZona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDescrizioneZona.Location = New System.Drawing.Point(109, 36)
        Me.EtiDescrizioneZona.Name = "EtiDescrizioneZona"
        Me.EtiDescrizioneZona.Size = New System.Drawing.Size(596, 20)
        Me.EtiDescrizioneZona.TabIndex = 122
        Me.EtiDescrizioneZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 39)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 15)
        Me.Label19.TabIndex = 121
        Me.Label19.Text = "Descrizione"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(234, 69)
        Me.Label29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 15)
        Me.Label29.TabIndex = 161
        Me.Label29.Text = "Superficie"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(233, 93)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 15)
        Me.Label30.TabIndex = 160
        Me.Label30.Text = "Volume Ambiente"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(441, 69)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(126, 15)
        Me.Label33.TabIndex = 168
        Me.Label33.Text = "Portata Ricambio Aria"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(438, 93)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(129, 15)
        Me.Label41.TabIndex = 167
        Me.Label41.Text = "N. Ricambio Aria Este."
        '
        'CmbUM_PortataRicambioAria_Zona
        '
        Me.CmbUM_PortataRicambioAria_Zona.FormattingEnabled = True
        Me.CmbUM_PortataRicambioAria_Zona.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUM_PortataRicambioAria_Zona.Location = New System.Drawing.Point(632, 65)
        Me.CmbUM_PortataRicambioAria_Zona.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUM_PortataRicambioAria_Zona.Name = "CmbUM_PortataRicambioAria_Zona"
        Me.CmbUM_PortataRicambioAria_Zona.Size = New System.Drawing.Size(55, 23)
        Me.CmbUM_PortataRicambioAria_Zona.TabIndex = 169
        Me.CmbUM_PortataRicambioAria_Zona.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.EtiDescrizioneProgetto)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.EtiCodiceProgetto)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 146)
        Me.GroupBox1.TabIndex = 164
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Progetto"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(17, 22)
        Me.Label43.Margin = New System.Windows.Forms.Padding(0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 15)
        Me.Label43.TabIndex = 152
        Me.Label43.Text = "Codice "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.EtiTemperaturaImm_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiNumeroRicambioAriaEsterna_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPortataRicambioAria_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiVolumeAmbiente_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiSuperficie_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzaSensibile_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzalatente_Zona)
        Me.GroupBox2.Controls.Add(Me.EtiCodiceZona)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.EtiDescrizioneZona)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.EtiPotenzaTotale_Zona)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CmbUM_PortataRicambioAria_Zona)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.EtiFattoreTermico_Zona)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(269, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(735, 146)
        Me.GroupBox2.TabIndex = 165
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zona Termica"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(441, 120)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 15)
        Me.Label6.TabIndex = 183
        Me.Label6.Text = "Temp. Immissione "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(634, 122)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 15)
        Me.Label14.TabIndex = 182
        Me.Label14.Text = "[°C]"
        '
        'EtiTemperaturaImm_Zona
        '
        Me.EtiTemperaturaImm_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaImm_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaImm_Zona.Location = New System.Drawing.Point(574, 117)
        Me.EtiTemperaturaImm_Zona.Name = "EtiTemperaturaImm_Zona"
        Me.EtiTemperaturaImm_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiTemperaturaImm_Zona.TabIndex = 181
        Me.EtiTemperaturaImm_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiNumeroRicambioAriaEsterna_Zona
        '
        Me.EtiNumeroRicambioAriaEsterna_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNumeroRicambioAriaEsterna_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNumeroRicambioAriaEsterna_Zona.Location = New System.Drawing.Point(574, 90)
        Me.EtiNumeroRicambioAriaEsterna_Zona.Name = "EtiNumeroRicambioAriaEsterna_Zona"
        Me.EtiNumeroRicambioAriaEsterna_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiNumeroRicambioAriaEsterna_Zona.TabIndex = 179
        Me.EtiNumeroRicambioAriaEsterna_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPortataRicambioAria_Zona
        '
        Me.EtiPortataRicambioAria_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataRicambioAria_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataRicambioAria_Zona.Location = New System.Drawing.Point(574, 66)
        Me.EtiPortataRicambioAria_Zona.Name = "EtiPortataRicambioAria_Zona"
        Me.EtiPortataRicambioAria_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataRicambioAria_Zona.TabIndex = 178
        Me.EtiPortataRicambioAria_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiVolumeAmbiente_Zona
        '
        Me.EtiVolumeAmbiente_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiVolumeAmbiente_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVolumeAmbiente_Zona.Location = New System.Drawing.Point(361, 90)
        Me.EtiVolumeAmbiente_Zona.Name = "EtiVolumeAmbiente_Zona"
        Me.EtiVolumeAmbiente_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiVolumeAmbiente_Zona.TabIndex = 176
        Me.EtiVolumeAmbiente_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiSuperficie_Zona
        '
        Me.EtiSuperficie_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiSuperficie_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiSuperficie_Zona.Location = New System.Drawing.Point(361, 66)
        Me.EtiSuperficie_Zona.Name = "EtiSuperficie_Zona"
        Me.EtiSuperficie_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiSuperficie_Zona.TabIndex = 174
        Me.EtiSuperficie_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaSensibile_Zona
        '
        Me.EtiPotenzaSensibile_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaSensibile_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaSensibile_Zona.Location = New System.Drawing.Point(141, 66)
        Me.EtiPotenzaSensibile_Zona.Name = "EtiPotenzaSensibile_Zona"
        Me.EtiPotenzaSensibile_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaSensibile_Zona.TabIndex = 172
        Me.EtiPotenzaSensibile_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzalatente_Zona
        '
        Me.EtiPotenzalatente_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzalatente_Zona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzalatente_Zona.Location = New System.Drawing.Point(141, 90)
        Me.EtiPotenzalatente_Zona.Name = "EtiPotenzalatente_Zona"
        Me.EtiPotenzalatente_Zona.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzalatente_Zona.TabIndex = 173
        Me.EtiPotenzalatente_Zona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmDatiAmbienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 408)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.EtiErrore)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GrpDatiAmbiente)
        Me.Controls.Add(Me.LstAmbienti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmDatiAmbienti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati Ambienti"
        Me.Panel1.ResumeLayout(False)
        Me.GrpDatiAmbiente.ResumeLayout(False)
        Me.GrpDatiAmbiente.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
