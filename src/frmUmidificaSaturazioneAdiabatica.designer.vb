Partial Class frmUmidificaSaturazioneAdiabatica
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlpLavoro = New System.Windows.Forms.TableLayoutPanel()
        Me.EtiTracciaBreve = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox()
        Me.CkPunto2 = New System.Windows.Forms.CheckBox()
        Me.CkTitolo2 = New System.Windows.Forms.CheckBox()
        Me.CkUR2 = New System.Windows.Forms.CheckBox()
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox()
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label()
        Me.EtiTitolo2 = New System.Windows.Forms.Label()
        Me.EtiUR2 = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button()
        Me.EtiTemperatura2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtUR2 = New System.Windows.Forms.TextBox()
        Me.EtiUM_P2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox()
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox()
        Me.TxtTitolo2 = New System.Windows.Forms.TextBox()
        Me.EtiErrorePunto2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label()
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox()
        Me.CmdTipolinee = New System.Windows.Forms.Button()
        Me.GrpDatiAcqua = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CkPortataAcqua = New System.Windows.Forms.CheckBox()
        Me.CkTemperaturaAcqua = New System.Windows.Forms.CheckBox()
        Me.CkRendimentoUmidificazione = New System.Windows.Forms.CheckBox()
        Me.EtiCodicePunto3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaAcqua = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRendimentoUmidificazione = New System.Windows.Forms.TextBox()
        Me.EtiPortataAcqua = New System.Windows.Forms.Label()
        Me.EtiRendimentoUmidificazione = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtPortataAcqua = New System.Windows.Forms.TextBox()
        Me.EtiTemperaturaIngressoAcqua = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox()
        Me.EtiPortata1 = New System.Windows.Forms.Label()
        Me.CkPortata1 = New System.Windows.Forms.CheckBox()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label()
        Me.TxtUR1 = New System.Windows.Forms.TextBox()
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox()
        Me.CmbUnitaMisuraAria = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtPortata1 = New System.Windows.Forms.TextBox()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox()
        Me.EtiUR1 = New System.Windows.Forms.Label()
        Me.EtiTemperatura1 = New System.Windows.Forms.Label()
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdCollega = New System.Windows.Forms.Button()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.Cmdcalcola = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.TlpLavoro.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GrpDatiAcqua.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpLavoro
        '
        Me.TlpLavoro.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpLavoro.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpLavoro.ColumnCount = 1
        Me.TlpLavoro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpLavoro.Controls.Add(Me.GroupBox2, 0, 6)
        Me.TlpLavoro.Controls.Add(Me.GroupBox5, 0, 4)
        Me.TlpLavoro.Controls.Add(Me.GrpDatiAcqua, 0, 7)
        Me.TlpLavoro.Controls.Add(Me.GroupBox1, 0, 5)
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
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpLavoro.Size = New System.Drawing.Size(265, 820)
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
        Me.EtiTracciaBreve.TabIndex = 83
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GroupBox2.Controls.Add(Me.CkBloccatoPunto2)
        Me.GroupBox2.Controls.Add(Me.CkPunto2)
        Me.GroupBox2.Controls.Add(Me.CkTitolo2)
        Me.GroupBox2.Controls.Add(Me.CkUR2)
        Me.GroupBox2.Controls.Add(Me.CkTemperatura2)
        Me.GroupBox2.Controls.Add(Me.EtiCodicePunto2)
        Me.GroupBox2.Controls.Add(Me.EtiTitolo2)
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
        Me.GroupBox2.Controls.Add(Me.EtiErrorePunto2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(5, 397)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Punto 2"
        '
        'EtiEtichettaCollegata2
        '
        Me.EtiEtichettaCollegata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata2.Location = New System.Drawing.Point(170, 18)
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
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(4, 22)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 125
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = True
        '
        'CkPunto2
        '
        Me.CkPunto2.AutoSize = True
        Me.CkPunto2.Location = New System.Drawing.Point(46, 0)
        Me.CkPunto2.Name = "CkPunto2"
        Me.CkPunto2.Size = New System.Drawing.Size(68, 19)
        Me.CkPunto2.TabIndex = 110
        Me.CkPunto2.Text = "Punto 2"
        Me.CkPunto2.UseVisualStyleBackColor = True
        Me.CkPunto2.Visible = False
        '
        'CkTitolo2
        '
        Me.CkTitolo2.AutoSize = True
        Me.CkTitolo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTitolo2.Location = New System.Drawing.Point(4, 92)
        Me.CkTitolo2.Name = "CkTitolo2"
        Me.CkTitolo2.Size = New System.Drawing.Size(15, 14)
        Me.CkTitolo2.TabIndex = 110
        Me.CkTitolo2.UseVisualStyleBackColor = True
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(4, 68)
        Me.CkUR2.Name = "CkUR2"
        Me.CkUR2.Size = New System.Drawing.Size(15, 14)
        Me.CkUR2.TabIndex = 109
        Me.CkUR2.UseVisualStyleBackColor = True
        '
        'CkTemperatura2
        '
        Me.CkTemperatura2.AutoSize = True
        Me.CkTemperatura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperatura2.Location = New System.Drawing.Point(4, 45)
        Me.CkTemperatura2.Name = "CkTemperatura2"
        Me.CkTemperatura2.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperatura2.TabIndex = 108
        Me.CkTemperatura2.UseVisualStyleBackColor = True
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
        Me.Label32.Location = New System.Drawing.Point(197, 68)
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
        Me.Label33.Location = New System.Drawing.Point(193, 45)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "[°C]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 23)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "&Etichetta"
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
        'EtiUM_P2
        '
        Me.EtiUM_P2.AutoSize = True
        Me.EtiUM_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_P2.Location = New System.Drawing.Point(188, 91)
        Me.EtiUM_P2.Name = "EtiUM_P2"
        Me.EtiUM_P2.Size = New System.Drawing.Size(36, 15)
        Me.EtiUM_P2.TabIndex = 63
        Me.EtiUM_P2.Text = "[g/kg]"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(18, 45)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Temperatura  T2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 91)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Titolo  x2"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(18, 68)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 13)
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
        'EtiErrorePunto2
        '
        Me.EtiErrorePunto2.BackColor = System.Drawing.Color.Red
        Me.EtiErrorePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrorePunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrorePunto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrorePunto2.Location = New System.Drawing.Point(41, 49)
        Me.EtiErrorePunto2.Name = "EtiErrorePunto2"
        Me.EtiErrorePunto2.Size = New System.Drawing.Size(184, 48)
        Me.EtiErrorePunto2.TabIndex = 111
        Me.EtiErrorePunto2.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrorePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrorePunto2.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.CheckBox1)
        Me.GroupBox5.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.GroupBox5.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox5.Controls.Add(Me.CmdTipolinee)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Grafici"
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
        Me.CheckBox1.TabIndex = 79
        Me.CheckBox1.Text = "Punti"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(113, 0)
        Me.EtiCodiceTrasformazione.Name = "EtiCodiceTrasformazione"
        Me.EtiCodiceTrasformazione.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodiceTrasformazione.TabIndex = 78
        Me.EtiCodiceTrasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodiceTrasformazione.Visible = False
        '
        'CkTrasformazione
        '
        Me.CkTrasformazione.AutoSize = True
        Me.CkTrasformazione.Checked = True
        Me.CkTrasformazione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTrasformazione.Location = New System.Drawing.Point(13, 15)
        Me.CkTrasformazione.Name = "CkTrasformazione"
        Me.CkTrasformazione.Size = New System.Drawing.Size(112, 19)
        Me.CkTrasformazione.TabIndex = 0
        Me.CkTrasformazione.Text = "Trasformazione"
        Me.CkTrasformazione.UseVisualStyleBackColor = True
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
        'GrpDatiAcqua
        '
        Me.GrpDatiAcqua.BackColor = System.Drawing.SystemColors.Control
        Me.GrpDatiAcqua.Controls.Add(Me.Label15)
        Me.GrpDatiAcqua.Controls.Add(Me.CkPortataAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.CkTemperaturaAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.CkRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiCodicePunto3)
        Me.GrpDatiAcqua.Controls.Add(Me.Label3)
        Me.GrpDatiAcqua.Controls.Add(Me.Label35)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtTemperaturaAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.Label2)
        Me.GrpDatiAcqua.Controls.Add(Me.Label1)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiPortataAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiRendimentoUmidificazione)
        Me.GrpDatiAcqua.Controls.Add(Me.Button1)
        Me.GrpDatiAcqua.Controls.Add(Me.Label38)
        Me.GrpDatiAcqua.Controls.Add(Me.TxtPortataAcqua)
        Me.GrpDatiAcqua.Controls.Add(Me.EtiTemperaturaIngressoAcqua)
        Me.GrpDatiAcqua.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpDatiAcqua.Location = New System.Drawing.Point(5, 520)
        Me.GrpDatiAcqua.Name = "GrpDatiAcqua"
        Me.GrpDatiAcqua.Size = New System.Drawing.Size(255, 96)
        Me.GrpDatiAcqua.TabIndex = 4
        Me.GrpDatiAcqua.TabStop = False
        Me.GrpDatiAcqua.Text = "Dati Acqua - Trasformazione"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(192, 69)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 15)
        Me.Label15.TabIndex = 113
        Me.Label15.Text = "[g/s]"
        '
        'CkPortataAcqua
        '
        Me.CkPortataAcqua.AutoSize = True
        Me.CkPortataAcqua.Enabled = False
        Me.CkPortataAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataAcqua.Location = New System.Drawing.Point(4, 68)
        Me.CkPortataAcqua.Name = "CkPortataAcqua"
        Me.CkPortataAcqua.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataAcqua.TabIndex = 111
        Me.CkPortataAcqua.UseVisualStyleBackColor = True
        '
        'CkTemperaturaAcqua
        '
        Me.CkTemperaturaAcqua.AutoSize = True
        Me.CkTemperaturaAcqua.Checked = True
        Me.CkTemperaturaAcqua.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTemperaturaAcqua.Enabled = False
        Me.CkTemperaturaAcqua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaAcqua.Location = New System.Drawing.Point(4, 22)
        Me.CkTemperaturaAcqua.Name = "CkTemperaturaAcqua"
        Me.CkTemperaturaAcqua.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaAcqua.TabIndex = 110
        Me.CkTemperaturaAcqua.UseVisualStyleBackColor = True
        '
        'CkRendimentoUmidificazione
        '
        Me.CkRendimentoUmidificazione.AutoSize = True
        Me.CkRendimentoUmidificazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRendimentoUmidificazione.Location = New System.Drawing.Point(4, 45)
        Me.CkRendimentoUmidificazione.Name = "CkRendimentoUmidificazione"
        Me.CkRendimentoUmidificazione.Size = New System.Drawing.Size(15, 14)
        Me.CkRendimentoUmidificazione.TabIndex = 109
        Me.CkRendimentoUmidificazione.UseVisualStyleBackColor = True
        '
        'EtiCodicePunto3
        '
        Me.EtiCodicePunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto3.Location = New System.Drawing.Point(75, 0)
        Me.EtiCodicePunto3.Name = "EtiCodicePunto3"
        Me.EtiCodicePunto3.Size = New System.Drawing.Size(53, 22)
        Me.EtiCodicePunto3.TabIndex = 97
        Me.EtiCodicePunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodicePunto3.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(197, 45)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(193, 22)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 15)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "[°C]"
        '
        'TxtTemperaturaAcqua
        '
        Me.TxtTemperaturaAcqua.Location = New System.Drawing.Point(133, 19)
        Me.TxtTemperaturaAcqua.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaAcqua.MaxLength = 5
        Me.TxtTemperaturaAcqua.Name = "TxtTemperaturaAcqua"
        Me.TxtTemperaturaAcqua.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaAcqua.TabIndex = 0
        Me.TxtTemperaturaAcqua.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperaturaAcqua.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Resa Umidificaz."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Temperatura  T Ex"
        '
        'TxtRendimentoUmidificazione
        '
        Me.TxtRendimentoUmidificazione.Location = New System.Drawing.Point(133, 42)
        Me.TxtRendimentoUmidificazione.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtRendimentoUmidificazione.MaxLength = 5
        Me.TxtRendimentoUmidificazione.Name = "TxtRendimentoUmidificazione"
        Me.TxtRendimentoUmidificazione.Size = New System.Drawing.Size(53, 21)
        Me.TxtRendimentoUmidificazione.TabIndex = 1
        Me.TxtRendimentoUmidificazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRendimentoUmidificazione.Visible = False
        '
        'EtiPortataAcqua
        '
        Me.EtiPortataAcqua.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataAcqua.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataAcqua.Location = New System.Drawing.Point(219, 65)
        Me.EtiPortataAcqua.Name = "EtiPortataAcqua"
        Me.EtiPortataAcqua.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataAcqua.TabIndex = 93
        Me.EtiPortataAcqua.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiRendimentoUmidificazione
        '
        Me.EtiRendimentoUmidificazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiRendimentoUmidificazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiRendimentoUmidificazione.Location = New System.Drawing.Point(219, 42)
        Me.EtiRendimentoUmidificazione.Name = "EtiRendimentoUmidificazione"
        Me.EtiRendimentoUmidificazione.Size = New System.Drawing.Size(53, 21)
        Me.EtiRendimentoUmidificazione.TabIndex = 91
        Me.EtiRendimentoUmidificazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(18, 69)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(89, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Portata acqua Ex"
        '
        'TxtPortataAcqua
        '
        Me.TxtPortataAcqua.Location = New System.Drawing.Point(133, 65)
        Me.TxtPortataAcqua.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortataAcqua.MaxLength = 5
        Me.TxtPortataAcqua.Name = "TxtPortataAcqua"
        Me.TxtPortataAcqua.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataAcqua.TabIndex = 2
        Me.TxtPortataAcqua.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortataAcqua.Visible = False
        '
        'EtiTemperaturaIngressoAcqua
        '
        Me.EtiTemperaturaIngressoAcqua.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaIngressoAcqua.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaIngressoAcqua.Location = New System.Drawing.Point(219, 19)
        Me.EtiTemperaturaIngressoAcqua.Name = "EtiTemperaturaIngressoAcqua"
        Me.EtiTemperaturaIngressoAcqua.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperaturaIngressoAcqua.TabIndex = 98
        Me.EtiTemperaturaIngressoAcqua.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GroupBox1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GroupBox1.Controls.Add(Me.EtiPortata1)
        Me.GroupBox1.Controls.Add(Me.CkPortata1)
        Me.GroupBox1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox1.Controls.Add(Me.EtiCodicePunto1)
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
        Me.GroupBox1.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Punto 1"
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(170, 18)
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
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 22)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 124
        Me.CkBloccatoPunto1.TabStop = False
        Me.CkBloccatoPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto1.UseVisualStyleBackColor = True
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortata1.Location = New System.Drawing.Point(219, 67)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortata1.TabIndex = 96
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiPortata1.Visible = False
        '
        'CkPortata1
        '
        Me.CkPortata1.AutoSize = True
        Me.CkPortata1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortata1.Location = New System.Drawing.Point(4, 89)
        Me.CkPortata1.Name = "CkPortata1"
        Me.CkPortata1.Size = New System.Drawing.Size(15, 14)
        Me.CkPortata1.TabIndex = 109
        Me.CkPortata1.UseVisualStyleBackColor = True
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
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(75, 19)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(53, 22)
        Me.EtiCodicePunto1.TabIndex = 95
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.CmbUnitaMisuraAria.Location = New System.Drawing.Point(195, 87)
        Me.CmbUnitaMisuraAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraAria.Name = "CmbUnitaMisuraAria"
        Me.CmbUnitaMisuraAria.Size = New System.Drawing.Size(58, 23)
        Me.CmbUnitaMisuraAria.TabIndex = 4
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
        Me.Label25.Size = New System.Drawing.Size(90, 13)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Umid. Relat. UR1"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM_ur1.Location = New System.Drawing.Point(197, 67)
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
        Me.Label26.Location = New System.Drawing.Point(193, 45)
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
        Me.EtiUR1.Location = New System.Drawing.Point(191, 44)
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
        Me.EtiTemperatura1.Location = New System.Drawing.Point(191, 20)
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
        Me.EtiNomeTRasformazione.Text = "UMIDIFICAZIONE MEDIANTE " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SATURAZIONE ADIABATICA"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdNuovo)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdSalva)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdCollega)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdDatiProva)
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
        'frmUmidificaSaturazioneAdiabatica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 820)
        Me.Controls.Add(Me.TlpLavoro)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Name = "frmUmidificaSaturazioneAdiabatica"
        Me.Text = "frmUmidificaSaturazioneAdiabatica"
        Me.TlpLavoro.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GrpDatiAcqua.ResumeLayout(False)
        Me.GrpDatiAcqua.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
