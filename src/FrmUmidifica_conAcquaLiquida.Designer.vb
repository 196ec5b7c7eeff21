Partial Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrpDatiAcqua = New System.Windows.Forms.GroupBox
        Me.EtiErroreDatiAcqua = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtTemperaturaAcquaIniettata = New System.Windows.Forms.TextBox
        Me.TxtPortataAcquaIniettata = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.EtiTemperaturaAcquaIniettata = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtRendimentoUmidificazione = New System.Windows.Forms.TextBox
        Me.TxtTemperaturaAcquaReintegro = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.EtiPortataAcquaIniettata = New System.Windows.Forms.Label
        Me.EtiUM_PRi = New System.Windows.Forms.Label
        Me.TxtPotenzaAcquaIniettata = New System.Windows.Forms.TextBox
        Me.EtiCodicePunto3 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.EtiPortataAcquaReintegro = New System.Windows.Forms.Label
        Me.EtiPotenzaAcquaIniettata = New System.Windows.Forms.Label
        Me.EtiRendimentoUmidificazione = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.CkPortataAcquaReintegro = New System.Windows.Forms.CheckBox
        Me.CkPotenzaAcquaIniettata = New System.Windows.Forms.CheckBox
        Me.CkTemperaturaAcquaIniettata = New System.Windows.Forms.CheckBox
        Me.CkPortataAcquaIniettata = New System.Windows.Forms.CheckBox
        Me.CkRendimentoUmidificazione = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtPortataAcquaReintegro = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.CmbUnitaMisuraAcqua = New System.Windows.Forms.ComboBox
        Me.Cmdcalcola = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CmdSceltaDatiImmissione = New System.Windows.Forms.Button
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox
        Me.GrpPunto1 = New System.Windows.Forms.GroupBox
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox
        Me.CkPortata1 = New System.Windows.Forms.CheckBox
        Me.EtiPortata1 = New System.Windows.Forms.Label
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label
        Me.TxtUR1 = New System.Windows.Forms.TextBox
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox
        Me.CmbUnitaMisuraAria = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtPortata1 = New System.Windows.Forms.TextBox
        Me.EtiUM_ur1 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox
        Me.EtiUR1 = New System.Windows.Forms.Label
        Me.EtiTemperatura1 = New System.Windows.Forms.Label
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.CmdNuovo = New System.Windows.Forms.Button
        Me.CmdSalva = New System.Windows.Forms.Button
        Me.CmdCollega = New System.Windows.Forms.Button
        Me.CmddatiProva = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.EtiUM_X2 = New System.Windows.Forms.Label
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button
        Me.EtiTemperatura2 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.EtiTitolo2 = New System.Windows.Forms.Label
        Me.GrpPunto2 = New System.Windows.Forms.GroupBox
        Me.EtiErrorePunto2 = New System.Windows.Forms.Label
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox
        Me.CkPunto2 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TxtUR2 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.EtiUR2 = New System.Windows.Forms.Label
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox
        Me.TxtTitolo2 = New System.Windows.Forms.TextBox
        Me.CkTitolo2 = New System.Windows.Forms.CheckBox
        Me.CkUR2 = New System.Windows.Forms.CheckBox
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox
        Me.TlpLavoro = New System.Windows.Forms.TableLayoutPanel
        Me.EtiTracciaBreve = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CkPunti = New System.Windows.Forms.CheckBox
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox
        Me.CmdTipolinee = New System.Windows.Forms.Button
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.EtiDifTitolo = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.EtiDifTemperatura = New System.Windows.Forms.Label
        Me.EtiDifEntalpia = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.EtiTemperaturaAcquaBacino = New System.Windows.Forms.Label
        Me.GrpDatiTrasformazione = New System.Windows.Forms.GroupBox
        Me.GrpDatiAcqua.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GrpPunto1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GrpPunto2.SuspendLayout()
        Me.TlpLavoro.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GrpDatiTrasformazione.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpDatiAcqua
        '
        Me.GrpDatiAcqua.BackColor = System.Drawing.SystemColors.Control
        Me.GrpDatiAcqua.Controls.Add(Me.EtiErroreDatiAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.Label9)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtTemperaturaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPortataAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.Label2)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiTemperaturaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.Label7)
        Me.GrpDatiAcqua.Controls.Add(Me.Label6)
        Me.GrpDatiAcqua.Controls.Add(Me.Label3)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtTemperaturaAcquaReintegro)
        Me.GrpDatiAcqua.Controls.Add(Me.Label8)
        Me.GrpDatiAcqua.Controls.Add(Me.Label39)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPortataAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiUM_PRi)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPotenzaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiCodicePunto3)
        Me.GrpDatiAcqua.Controls.Add(Me.Label35)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPortataAcquaReintegro)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPotenzaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.Button1)
        Me.GrpDatiAcqua.Controls.Add(Me.Label34)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPortataAcquaReintegro)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPotenzaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.CkTemperaturaAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPortataAcquaIniettata)
        Me.GrpDatiAcqua.Controls.Add(Me.CkRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.Label1)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPortataAcquaReintegro)
        Me.GrpDatiAcqua.Controls.Add(Me.Label38)
        Me.GrpDatiAcqua.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpDatiAcqua.Location = New System.Drawing.Point(5, 520)
        Me.GrpDatiAcqua.Name = "GrpDatiAcqua"
        Me.GrpDatiAcqua.Size = New System.Drawing.Size(255, 160)
        Me.GrpDatiAcqua.TabIndex = 3
        Me.GrpDatiAcqua.TabStop = False
        Me.GrpDatiAcqua.Text = "Dati Acqua"
        '
        'EtiErroreDatiAcqua
        '
        Me.EtiErroreDatiAcqua.BackColor = System.Drawing.Color.Red
        Me.EtiErroreDatiAcqua.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErroreDatiAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErroreDatiAcqua.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErroreDatiAcqua.Location = New System.Drawing.Point(21, 65)
        Me.EtiErroreDatiAcqua.Name = "EtiErroreDatiAcqua"
        Me.EtiErroreDatiAcqua.Size = New System.Drawing.Size(184, 48)
        Me.EtiErroreDatiAcqua.TabIndex = 111
        Me.EtiErroreDatiAcqua.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErroreDatiAcqua.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErroreDatiAcqua.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(188, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 15)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "[kg/h]"
        '
        'TxtTemperaturaAcquaIniettata
        '
        Me.TxtTemperaturaAcquaIniettata.Location = New System.Drawing.Point(133, 88)
        Me.TxtTemperaturaAcquaIniettata.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaAcquaIniettata.MaxLength = 4
        Me.TxtTemperaturaAcquaIniettata.Name = "TxtTemperaturaAcquaIniettata"
        Me.TxtTemperaturaAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaAcquaIniettata.TabIndex = 6
        Me.TxtTemperaturaAcquaIniettata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperaturaAcquaIniettata.Visible = False
        '
        'TxtPortataAcquaIniettata
        '
        Me.TxtPortataAcquaIniettata.Location = New System.Drawing.Point(133, 110)
        Me.TxtPortataAcquaIniettata.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortataAcquaIniettata.MaxLength = 4
        Me.TxtPortataAcquaIniettata.Name = "TxtPortataAcquaIniettata"
        Me.TxtPortataAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataAcquaIniettata.TabIndex = 8
        Me.TxtPortataAcquaIniettata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortataAcquaIniettata.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 137)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Resa Umidificazione"
        '
        'EtiTemperaturaAcquaIniettata
        '
        Me.EtiTemperaturaAcquaIniettata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaAcquaIniettata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaAcquaIniettata.Location = New System.Drawing.Point(211, 88)
        Me.EtiTemperaturaAcquaIniettata.Name = "EtiTemperaturaAcquaIniettata"
        Me.EtiTemperaturaAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperaturaAcquaIniettata.TabIndex = 104
        Me.EtiTemperaturaAcquaIniettata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 92)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 13)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "Temp. Acqua Iniettata"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 114)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Port. acqua Iniettata"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(196, 136)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "%"
        '
        'TxtRendimentoUmidificazione
        '
        Me.TxtRendimentoUmidificazione.Location = New System.Drawing.Point(133, 133)
        Me.TxtRendimentoUmidificazione.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtRendimentoUmidificazione.MaxLength = 5
        Me.TxtRendimentoUmidificazione.Name = "TxtRendimentoUmidificazione"
        Me.TxtRendimentoUmidificazione.Size = New System.Drawing.Size(53, 21)
        Me.TxtRendimentoUmidificazione.TabIndex = 10
        Me.TxtRendimentoUmidificazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRendimentoUmidificazione.Visible = False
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
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(192, 91)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 15)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "[°C]"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(18, 69)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(97, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Potenza scambiata"
        '
        'EtiPortataAcquaIniettata
        '
        Me.EtiPortataAcquaIniettata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataAcquaIniettata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataAcquaIniettata.Location = New System.Drawing.Point(223, 114)
        Me.EtiPortataAcquaIniettata.Name = "EtiPortataAcquaIniettata"
        Me.EtiPortataAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataAcquaIniettata.TabIndex = 100
        Me.EtiPortataAcquaIniettata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUM_PRi
        '
        Me.EtiUM_PRi.AutoSize = True
        Me.EtiUM_PRi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_PRi.Location = New System.Drawing.Point(188, 112)
        Me.EtiUM_PRi.Name = "EtiUM_PRi"
        Me.EtiUM_PRi.Size = New System.Drawing.Size(36, 15)
        Me.EtiUM_PRi.TabIndex = 97
        Me.EtiUM_PRi.Text = "[kg/h]"
        '
        'TxtPotenzaAcquaIniettata
        '
        Me.TxtPotenzaAcquaIniettata.Location = New System.Drawing.Point(133, 65)
        Me.TxtPotenzaAcquaIniettata.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPotenzaAcquaIniettata.MaxLength = 4
        Me.TxtPotenzaAcquaIniettata.Name = "TxtPotenzaAcquaIniettata"
        Me.TxtPotenzaAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaAcquaIniettata.TabIndex = 4
        Me.TxtPotenzaAcquaIniettata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPotenzaAcquaIniettata.Visible = False
        '
        'EtiCodicePunto3
        '
        Me.EtiCodicePunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto3.Location = New System.Drawing.Point(6, 13)
        Me.EtiCodicePunto3.Name = "EtiCodicePunto3"
        Me.EtiCodicePunto3.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto3.TabIndex = 97
        Me.EtiCodicePunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodicePunto3.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(192, 22)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 15)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "[°C]"
        '
        'EtiPortataAcquaReintegro
        '
        Me.EtiPortataAcquaReintegro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataAcquaReintegro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataAcquaReintegro.Location = New System.Drawing.Point(219, 43)
        Me.EtiPortataAcquaReintegro.Name = "EtiPortataAcquaReintegro"
        Me.EtiPortataAcquaReintegro.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataAcquaReintegro.TabIndex = 93
        Me.EtiPortataAcquaReintegro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPotenzaAcquaIniettata
        '
        Me.EtiPotenzaAcquaIniettata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaAcquaIniettata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaAcquaIniettata.Location = New System.Drawing.Point(224, 69)
        Me.EtiPotenzaAcquaIniettata.Name = "EtiPotenzaAcquaIniettata"
        Me.EtiPotenzaAcquaIniettata.Size = New System.Drawing.Size(53, 21)
        Me.EtiPotenzaAcquaIniettata.TabIndex = 92
        Me.EtiPotenzaAcquaIniettata.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiRendimentoUmidificazione
        '
        Me.EtiRendimentoUmidificazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiRendimentoUmidificazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiRendimentoUmidificazione.Location = New System.Drawing.Point(219, 137)
        Me.EtiRendimentoUmidificazione.Name = "EtiRendimentoUmidificazione"
        Me.EtiRendimentoUmidificazione.Size = New System.Drawing.Size(53, 21)
        Me.EtiRendimentoUmidificazione.TabIndex = 7
        Me.EtiRendimentoUmidificazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(228, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 28)
        Me.Button1.TabIndex = 6
        Me.Button1.TabStop = False
        Me.Button1.Text = "C"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(190, 68)
        Me.Label34.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 15)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "[kW]"
        '
        'CkPortataAcquaReintegro
        '
        Me.CkPortataAcquaReintegro.AutoSize = True
        Me.CkPortataAcquaReintegro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataAcquaReintegro.Location = New System.Drawing.Point(3, 46)
        Me.CkPortataAcquaReintegro.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPortataAcquaReintegro.Name = "CkPortataAcquaReintegro"
        Me.CkPortataAcquaReintegro.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataAcquaReintegro.TabIndex = 1
        Me.CkPortataAcquaReintegro.TabStop = False
        Me.CkPortataAcquaReintegro.UseVisualStyleBackColor = True
        '
        'CkPotenzaAcquaIniettata
        '
        Me.CkPotenzaAcquaIniettata.AutoSize = True
        Me.CkPotenzaAcquaIniettata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPotenzaAcquaIniettata.Location = New System.Drawing.Point(3, 69)
        Me.CkPotenzaAcquaIniettata.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPotenzaAcquaIniettata.Name = "CkPotenzaAcquaIniettata"
        Me.CkPotenzaAcquaIniettata.Size = New System.Drawing.Size(15, 14)
        Me.CkPotenzaAcquaIniettata.TabIndex = 3
        Me.CkPotenzaAcquaIniettata.TabStop = False
        Me.CkPotenzaAcquaIniettata.UseVisualStyleBackColor = True
        '
        'CkTemperaturaAcquaIniettata
        '
        Me.CkTemperaturaAcquaIniettata.AutoSize = True
        Me.CkTemperaturaAcquaIniettata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaAcquaIniettata.Location = New System.Drawing.Point(3, 92)
        Me.CkTemperaturaAcquaIniettata.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkTemperaturaAcquaIniettata.Name = "CkTemperaturaAcquaIniettata"
        Me.CkTemperaturaAcquaIniettata.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaAcquaIniettata.TabIndex = 5
        Me.CkTemperaturaAcquaIniettata.TabStop = False
        Me.CkTemperaturaAcquaIniettata.UseVisualStyleBackColor = True
        '
        'CkPortataAcquaIniettata
        '
        Me.CkPortataAcquaIniettata.AutoSize = True
        Me.CkPortataAcquaIniettata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataAcquaIniettata.Location = New System.Drawing.Point(3, 114)
        Me.CkPortataAcquaIniettata.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPortataAcquaIniettata.Name = "CkPortataAcquaIniettata"
        Me.CkPortataAcquaIniettata.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataAcquaIniettata.TabIndex = 7
        Me.CkPortataAcquaIniettata.TabStop = False
        Me.CkPortataAcquaIniettata.UseVisualStyleBackColor = True
        '
        'CkRendimentoUmidificazione
        '
        Me.CkRendimentoUmidificazione.AutoSize = True
        Me.CkRendimentoUmidificazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRendimentoUmidificazione.Location = New System.Drawing.Point(3, 137)
        Me.CkRendimentoUmidificazione.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkRendimentoUmidificazione.Name = "CkRendimentoUmidificazione"
        Me.CkRendimentoUmidificazione.Size = New System.Drawing.Size(15, 14)
        Me.CkRendimentoUmidificazione.TabIndex = 9
        Me.CkRendimentoUmidificazione.TabStop = False
        Me.CkRendimentoUmidificazione.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Temp. Acq. Reintegro"
        '
        'TxtPortataAcquaReintegro
        '
        Me.TxtPortataAcquaReintegro.Location = New System.Drawing.Point(133, 42)
        Me.TxtPortataAcquaReintegro.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortataAcquaReintegro.MaxLength = 5
        Me.TxtPortataAcquaReintegro.Name = "TxtPortataAcquaReintegro"
        Me.TxtPortataAcquaReintegro.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataAcquaReintegro.TabIndex = 2
        Me.TxtPortataAcquaReintegro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortataAcquaReintegro.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(18, 46)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(111, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Port. acqua Reintegro"
        '
        'CmbUnitaMisuraAcqua
        '
        Me.CmbUnitaMisuraAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUnitaMisuraAcqua.FormattingEnabled = True
        Me.CmbUnitaMisuraAcqua.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisuraAcqua.Location = New System.Drawing.Point(277, 586)
        Me.CmbUnitaMisuraAcqua.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraAcqua.Name = "CmbUnitaMisuraAcqua"
        Me.CmbUnitaMisuraAcqua.Size = New System.Drawing.Size(55, 21)
        Me.CmbUnitaMisuraAcqua.TabIndex = 8
        Me.CmbUnitaMisuraAcqua.TabStop = False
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
        Me.GroupBox6.Controls.Add(Me.CmdSceltaDatiImmissione)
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
        'CmdSceltaDatiImmissione
        '
        Me.CmdSceltaDatiImmissione.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdSceltaDatiImmissione.Enabled = False
        Me.CmdSceltaDatiImmissione.Location = New System.Drawing.Point(228, 6)
        Me.CmdSceltaDatiImmissione.Name = "CmdSceltaDatiImmissione"
        Me.CmdSceltaDatiImmissione.Size = New System.Drawing.Size(25, 28)
        Me.CmdSceltaDatiImmissione.TabIndex = 3
        Me.CmdSceltaDatiImmissione.TabStop = False
        Me.CmdSceltaDatiImmissione.Text = "C"
        Me.CmdSceltaDatiImmissione.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoCheck = False
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(88, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(161, 19)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "Temp. Acq. Reintegro Te"
        Me.CheckBox4.UseVisualStyleBackColor = True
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
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Punto P1"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(4, 42)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(245, 21)
        Me.CmbDatiIngresso.Sorted = True
        Me.CmbDatiIngresso.TabIndex = 2
        '
        'GrpPunto1
        '
        Me.GrpPunto1.BackColor = System.Drawing.SystemColors.Control
        Me.GrpPunto1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GrpPunto1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GrpPunto1.Controls.Add(Me.CkPortata1)
        Me.GrpPunto1.Controls.Add(Me.EtiPortata1)
        Me.GrpPunto1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GrpPunto1.Controls.Add(Me.EtiCodicePunto1)
        Me.GrpPunto1.Controls.Add(Me.TxtUR1)
        Me.GrpPunto1.Controls.Add(Me.TxtTemperatura1)
        Me.GrpPunto1.Controls.Add(Me.CmbUnitaMisuraAria)
        Me.GrpPunto1.Controls.Add(Me.Label22)
        Me.GrpPunto1.Controls.Add(Me.Label23)
        Me.GrpPunto1.Controls.Add(Me.Label17)
        Me.GrpPunto1.Controls.Add(Me.Label25)
        Me.GrpPunto1.Controls.Add(Me.TxtPortata1)
        Me.GrpPunto1.Controls.Add(Me.EtiUM_ur1)
        Me.GrpPunto1.Controls.Add(Me.Label26)
        Me.GrpPunto1.Controls.Add(Me.TxtEtichetta1)
        Me.GrpPunto1.Controls.Add(Me.EtiUR1)
        Me.GrpPunto1.Controls.Add(Me.EtiTemperatura1)
        Me.GrpPunto1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPunto1.Location = New System.Drawing.Point(5, 274)
        Me.GrpPunto1.Name = "GrpPunto1"
        Me.GrpPunto1.Size = New System.Drawing.Size(255, 115)
        Me.GrpPunto1.TabIndex = 1
        Me.GrpPunto1.TabStop = False
        Me.GrpPunto1.Text = "Punto 1"
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(172, 19)
        Me.EtiEtichettaCollegata1.Name = "EtiEtichettaCollegata1"
        Me.EtiEtichettaCollegata1.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata1.TabIndex = 131
        Me.EtiEtichettaCollegata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiEtichettaCollegata1.Visible = False
        '
        'CkBloccatoPunto1
        '
        Me.CkBloccatoPunto1.AutoSize = True
        Me.CkBloccatoPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 22)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 125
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
        Me.CkPortata1.TabIndex = 3
        Me.CkPortata1.TabStop = False
        Me.CkPortata1.UseVisualStyleBackColor = True
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortata1.Location = New System.Drawing.Point(211, 89)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 22)
        Me.EtiPortata1.TabIndex = 67
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiPortata1.Visible = False
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(228, 8)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(25, 28)
        Me.CmdCalcolaPunto1.TabIndex = 5
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(72, 19)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto1.TabIndex = 95
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.CmbUnitaMisuraAria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUnitaMisuraAria.FormattingEnabled = True
        Me.CmbUnitaMisuraAria.Location = New System.Drawing.Point(193, 88)
        Me.CmbUnitaMisuraAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraAria.Name = "CmbUnitaMisuraAria"
        Me.CmbUnitaMisuraAria.Size = New System.Drawing.Size(55, 21)
        Me.CmbUnitaMisuraAria.TabIndex = 5
        Me.CmbUnitaMisuraAria.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 23)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "&Etichetta"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(18, 45)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Temperatura  T1"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 89)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Portata  Aria"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 67)
        Me.Label25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Umid. Relativa. UR1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPortata1
        '
        Me.TxtPortata1.Location = New System.Drawing.Point(133, 88)
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortata1.MaxLength = 6
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1.TabIndex = 4
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(196, 67)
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
        Me.EtiUR1.Location = New System.Drawing.Point(190, 59)
        Me.EtiUR1.Name = "EtiUR1"
        Me.EtiUR1.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR1.TabIndex = 127
        Me.EtiUR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR1.Visible = False
        '
        'EtiTemperatura1
        '
        Me.EtiTemperatura1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura1.Location = New System.Drawing.Point(190, 35)
        Me.EtiTemperatura1.Name = "EtiTemperatura1"
        Me.EtiTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura1.TabIndex = 126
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
        Me.EtiNomeTRasformazione.Text = "UMIDIFICAZIONE CON " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACQUA LIQUIDA"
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
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.ForeColor = System.Drawing.Color.Black
        Me.CmdSalva.Location = New System.Drawing.Point(86, 2)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(1, 2, 0, 1)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(84, 25)
        Me.CmdSalva.TabIndex = 0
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
        'EtiUM_X2
        '
        Me.EtiUM_X2.AutoSize = True
        Me.EtiUM_X2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_X2.Location = New System.Drawing.Point(187, 91)
        Me.EtiUM_X2.Name = "EtiUM_X2"
        Me.EtiUM_X2.Size = New System.Drawing.Size(36, 15)
        Me.EtiUM_X2.TabIndex = 7
        Me.EtiUM_X2.Text = "[g/kg]"
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(228, 8)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(25, 28)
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
        Me.Label32.Location = New System.Drawing.Point(196, 68)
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
        'GrpPunto2
        '
        Me.GrpPunto2.BackColor = System.Drawing.SystemColors.Control
        Me.GrpPunto2.Controls.Add(Me.EtiErrorePunto2)
        Me.GrpPunto2.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GrpPunto2.Controls.Add(Me.CkBloccatoPunto2)
        Me.GrpPunto2.Controls.Add(Me.CkPunto2)
        Me.GrpPunto2.Controls.Add(Me.Label21)
        Me.GrpPunto2.Controls.Add(Me.TxtUR2)
        Me.GrpPunto2.Controls.Add(Me.Label27)
        Me.GrpPunto2.Controls.Add(Me.EtiCodicePunto2)
        Me.GrpPunto2.Controls.Add(Me.Label24)
        Me.GrpPunto2.Controls.Add(Me.EtiTitolo2)
        Me.GrpPunto2.Controls.Add(Me.EtiUR2)
        Me.GrpPunto2.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GrpPunto2.Controls.Add(Me.EtiTemperatura2)
        Me.GrpPunto2.Controls.Add(Me.Label32)
        Me.GrpPunto2.Controls.Add(Me.Label33)
        Me.GrpPunto2.Controls.Add(Me.EtiUM_X2)
        Me.GrpPunto2.Controls.Add(Me.TxtEtichetta2)
        Me.GrpPunto2.Controls.Add(Me.TxtTemperatura2)
        Me.GrpPunto2.Controls.Add(Me.TxtTitolo2)
        Me.GrpPunto2.Controls.Add(Me.CkTitolo2)
        Me.GrpPunto2.Controls.Add(Me.CkUR2)
        Me.GrpPunto2.Controls.Add(Me.CkTemperatura2)
        Me.GrpPunto2.Controls.Add(Me.Label14)
        Me.GrpPunto2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPunto2.Location = New System.Drawing.Point(5, 397)
        Me.GrpPunto2.Name = "GrpPunto2"
        Me.GrpPunto2.Size = New System.Drawing.Size(255, 115)
        Me.GrpPunto2.TabIndex = 2
        Me.GrpPunto2.TabStop = False
        Me.GrpPunto2.Text = "Punto 2"
        '
        'EtiErrorePunto2
        '
        Me.EtiErrorePunto2.BackColor = System.Drawing.Color.Red
        Me.EtiErrorePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrorePunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrorePunto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrorePunto2.Location = New System.Drawing.Point(21, 49)
        Me.EtiErrorePunto2.Name = "EtiErrorePunto2"
        Me.EtiErrorePunto2.Size = New System.Drawing.Size(184, 48)
        Me.EtiErrorePunto2.TabIndex = 110
        Me.EtiErrorePunto2.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrorePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrorePunto2.Visible = False
        '
        'EtiEtichettaCollegata2
        '
        Me.EtiEtichettaCollegata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata2.Location = New System.Drawing.Point(172, 18)
        Me.EtiEtichettaCollegata2.Name = "EtiEtichettaCollegata2"
        Me.EtiEtichettaCollegata2.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata2.TabIndex = 130
        Me.EtiEtichettaCollegata2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiEtichettaCollegata2.Visible = False
        '
        'CkBloccatoPunto2
        '
        Me.CkBloccatoPunto2.AutoSize = True
        Me.CkBloccatoPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(3, 22)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 129
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = True
        '
        'CkPunto2
        '
        Me.CkPunto2.AutoSize = True
        Me.CkPunto2.Location = New System.Drawing.Point(26, 1)
        Me.CkPunto2.Name = "CkPunto2"
        Me.CkPunto2.Size = New System.Drawing.Size(68, 19)
        Me.CkPunto2.TabIndex = 100
        Me.CkPunto2.Text = "Punto 2"
        Me.CkPunto2.UseVisualStyleBackColor = True
        Me.CkPunto2.Visible = False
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
        'TxtUR2
        '
        Me.TxtUR2.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR2.MaxLength = 5
        Me.TxtUR2.Name = "TxtUR2"
        Me.TxtUR2.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR2.TabIndex = 4
        Me.TxtUR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtUR2.Visible = False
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
        'EtiCodicePunto2
        '
        Me.EtiCodicePunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto2.Location = New System.Drawing.Point(72, 19)
        Me.EtiCodicePunto2.Name = "EtiCodicePunto2"
        Me.EtiCodicePunto2.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto2.TabIndex = 96
        Me.EtiCodicePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 91)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Titolo  X2"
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
        Me.TxtTemperatura2.MaxLength = 7
        Me.TxtTemperatura2.Name = "TxtTemperatura2"
        Me.TxtTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperatura2.TabIndex = 2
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
        Me.TxtTitolo2.TabIndex = 6
        Me.TxtTitolo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTitolo2.Visible = False
        '
        'CkTitolo2
        '
        Me.CkTitolo2.AutoSize = True
        Me.CkTitolo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitolo2.Location = New System.Drawing.Point(3, 91)
        Me.CkTitolo2.Name = "CkTitolo2"
        Me.CkTitolo2.Size = New System.Drawing.Size(15, 14)
        Me.CkTitolo2.TabIndex = 5
        Me.CkTitolo2.TabStop = False
        Me.CkTitolo2.UseVisualStyleBackColor = True
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(3, 68)
        Me.CkUR2.Name = "CkUR2"
        Me.CkUR2.Size = New System.Drawing.Size(15, 14)
        Me.CkUR2.TabIndex = 3
        Me.CkUR2.TabStop = False
        Me.CkUR2.UseVisualStyleBackColor = True
        '
        'CkTemperatura2
        '
        Me.CkTemperatura2.AutoSize = True
        Me.CkTemperatura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperatura2.Location = New System.Drawing.Point(3, 45)
        Me.CkTemperatura2.Name = "CkTemperatura2"
        Me.CkTemperatura2.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperatura2.TabIndex = 1
        Me.CkTemperatura2.TabStop = False
        Me.CkTemperatura2.UseVisualStyleBackColor = True
        '
        'TlpLavoro
        '
        Me.TlpLavoro.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpLavoro.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpLavoro.ColumnCount = 1
        Me.TlpLavoro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpLavoro.Controls.Add(Me.GrpDatiTrasformazione, 0, 9)
        Me.TlpLavoro.Controls.Add(Me.GrpPunto2, 0, 6)
        Me.TlpLavoro.Controls.Add(Me.GroupBox5, 0, 4)
        Me.TlpLavoro.Controls.Add(Me.GrpDatiAcqua, 0, 7)
        Me.TlpLavoro.Controls.Add(Me.GrpPunto1, 0, 5)
        Me.TlpLavoro.Controls.Add(Me.EtiNomeTRasformazione, 0, 1)
        Me.TlpLavoro.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TlpLavoro.Controls.Add(Me.GroupBox6, 0, 3)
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
        Me.TlpLavoro.Size = New System.Drawing.Size(265, 820)
        Me.TlpLavoro.TabIndex = 0
        '
        'EtiTracciaBreve
        '
        Me.EtiTracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTracciaBreve.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiTracciaBreve.Location = New System.Drawing.Point(5, 106)
        Me.EtiTracciaBreve.Name = "EtiTracciaBreve"
        Me.EtiTracciaBreve.Size = New System.Drawing.Size(255, 37)
        Me.EtiTracciaBreve.TabIndex = 83
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.CkPunti)
        Me.GroupBox5.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox5.Controls.Add(Me.CmdTipolinee)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Grafici"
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
        Me.CkPunti.TabStop = False
        Me.CkPunti.Text = "Punti"
        Me.CkPunti.UseVisualStyleBackColor = True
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
        Me.CkTrasformazione.TabStop = False
        Me.CkTrasformazione.Text = "Trasformazione"
        Me.CkTrasformazione.UseVisualStyleBackColor = True
        '
        'CmdTipolinee
        '
        Me.CmdTipolinee.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinee.Location = New System.Drawing.Point(228, 10)
        Me.CmdTipolinee.Name = "CmdTipolinee"
        Me.CmdTipolinee.Size = New System.Drawing.Size(25, 28)
        Me.CmdTipolinee.TabIndex = 2
        Me.CmdTipolinee.TabStop = False
        Me.CmdTipolinee.Text = "C"
        Me.CmdTipolinee.UseVisualStyleBackColor = False
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(266, 131)
        Me.EtiCodiceTrasformazione.Name = "EtiCodiceTrasformazione"
        Me.EtiCodiceTrasformazione.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodiceTrasformazione.TabIndex = 78
        Me.EtiCodiceTrasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodiceTrasformazione.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(11, 38)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 15)
        Me.Label41.TabIndex = 36
        Me.Label41.Text = "D_x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(93, 56)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "[°C]"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(88, 38)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 15)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "[g/kg]"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(86, 20)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 15)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "[kJ/kg]"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(11, 56)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 15)
        Me.Label42.TabIndex = 35
        Me.Label42.Text = "D_t"
        '
        'EtiDifTitolo
        '
        Me.EtiDifTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDifTitolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDifTitolo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiDifTitolo.Location = New System.Drawing.Point(43, 38)
        Me.EtiDifTitolo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiDifTitolo.Name = "EtiDifTitolo"
        Me.EtiDifTitolo.Size = New System.Drawing.Size(40, 17)
        Me.EtiDifTitolo.TabIndex = 1
        Me.EtiDifTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(11, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "D_h"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiDifTemperatura
        '
        Me.EtiDifTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDifTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDifTemperatura.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiDifTemperatura.Location = New System.Drawing.Point(43, 56)
        Me.EtiDifTemperatura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiDifTemperatura.Name = "EtiDifTemperatura"
        Me.EtiDifTemperatura.Size = New System.Drawing.Size(40, 17)
        Me.EtiDifTemperatura.TabIndex = 2
        Me.EtiDifTemperatura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiDifEntalpia
        '
        Me.EtiDifEntalpia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiDifEntalpia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiDifEntalpia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiDifEntalpia.Location = New System.Drawing.Point(43, 20)
        Me.EtiDifEntalpia.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiDifEntalpia.Name = "EtiDifEntalpia"
        Me.EtiDifEntalpia.Size = New System.Drawing.Size(40, 17)
        Me.EtiDifEntalpia.TabIndex = 0
        Me.EtiDifEntalpia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(219, 20)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 15)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "[°C]"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(141, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 15)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "t_b"
        '
        'EtiTemperaturaAcquaBacino
        '
        Me.EtiTemperaturaAcquaBacino.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaAcquaBacino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaAcquaBacino.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiTemperaturaAcquaBacino.Location = New System.Drawing.Point(173, 20)
        Me.EtiTemperaturaAcquaBacino.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiTemperaturaAcquaBacino.Name = "EtiTemperaturaAcquaBacino"
        Me.EtiTemperaturaAcquaBacino.Size = New System.Drawing.Size(40, 17)
        Me.EtiTemperaturaAcquaBacino.TabIndex = 37
        Me.EtiTemperaturaAcquaBacino.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpDatiTrasformazione
        '
        Me.GrpDatiTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpDatiTrasformazione.Controls.Add(Me.EtiTemperaturaAcquaBacino)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label11)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label12)
        Me.GrpDatiTrasformazione.Controls.Add(Me.EtiDifEntalpia)
        Me.GrpDatiTrasformazione.Controls.Add(Me.EtiDifTemperatura)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label4)
        Me.GrpDatiTrasformazione.Controls.Add(Me.EtiDifTitolo)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label42)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label40)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label18)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label5)
        Me.GrpDatiTrasformazione.Controls.Add(Me.Label41)
        Me.GrpDatiTrasformazione.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrpDatiTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDatiTrasformazione.Location = New System.Drawing.Point(5, 724)
        Me.GrpDatiTrasformazione.Name = "GrpDatiTrasformazione"
        Me.GrpDatiTrasformazione.Size = New System.Drawing.Size(255, 91)
        Me.GrpDatiTrasformazione.TabIndex = 82
        Me.GrpDatiTrasformazione.TabStop = False
        Me.GrpDatiTrasformazione.Text = "Dati Trasformazione"
        '
        'FrmUmidifica_conAcquaLiquida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 820)
        Me.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.Controls.Add(Me.TlpLavoro)
        Me.Controls.Add(Me.CmbUnitaMisuraAcqua)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Name = "FrmUmidifica_conAcquaLiquida"
        Me.Text = "FrmUmidifica_conAcquaLiquida"
        Me.GrpDatiAcqua.ResumeLayout(False)
        Me.GrpDatiAcqua.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GrpPunto1.ResumeLayout(False)
        Me.GrpPunto1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GrpPunto2.ResumeLayout(False)
        Me.GrpPunto2.PerformLayout()
        Me.TlpLavoro.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GrpDatiTrasformazione.ResumeLayout(False)
        Me.GrpDatiTrasformazione.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
