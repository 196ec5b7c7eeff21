Partial Class FrmLavoro
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GrpPunto1 = New System.Windows.Forms.GroupBox
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button
        Me.EtiCodicePuntoI = New System.Windows.Forms.Label
        Me.TxtURI = New System.Windows.Forms.TextBox
        Me.TxtTemperaturaI = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.EtiUM_ur1 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtEtichettaI = New System.Windows.Forms.TextBox
        Me.GrpPunto2 = New System.Windows.Forms.GroupBox
        Me.EtiErrore = New System.Windows.Forms.Label
        Me.EtiCodicePuntoE = New System.Windows.Forms.Label
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtURE = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtEtichettaE = New System.Windows.Forms.TextBox
        Me.TxtTemperaturaE = New System.Windows.Forms.TextBox
        Me.GrpDatiVapore = New System.Windows.Forms.GroupBox
        Me.TxtPortataRicambioAria = New System.Windows.Forms.TextBox
        Me.TxtNumeriRicircolo = New System.Windows.Forms.TextBox
        Me.TxtPercentualeRicambiOrario = New System.Windows.Forms.TextBox
        Me.TxtVolumeAmbiente = New System.Windows.Forms.TextBox
        Me.TxtPortataAria = New System.Windows.Forms.TextBox
        Me.TxtTemperaturaIm = New System.Windows.Forms.TextBox
        Me.CmdUTA = New System.Windows.Forms.Button
        Me.EtiPortataRicambioAria = New System.Windows.Forms.Label
        Me.CkPortataRicambioAria = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.EtiPercentualeRicambiOrario = New System.Windows.Forms.Label
        Me.EtiNumeriRicircolo = New System.Windows.Forms.Label
        Me.CkPercentualeRicambiOrario = New System.Windows.Forms.CheckBox
        Me.CkNumeriRicircolo = New System.Windows.Forms.CheckBox
        Me.CkVolumeAmbiente = New System.Windows.Forms.CheckBox
        Me.EtiTemperaturaIm = New System.Windows.Forms.Label
        Me.CkPortataAria = New System.Windows.Forms.CheckBox
        Me.CkTemperaturaIm = New System.Windows.Forms.CheckBox
        Me.EtiPortataAria = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbUnitaMisuraAria = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.EtiEstivo_Inverno = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.EtiPotenzaTotale = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.TxtPotenzaSensibile = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.TxtPotenzaLatente = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Eti_E2 = New System.Windows.Forms.Label
        Me.CmbUM_PortataRicambioAria = New System.Windows.Forms.ComboBox
        Me.EtiVolumeAmbiente = New System.Windows.Forms.Label
        Me.TlpTrasformazione = New System.Windows.Forms.TableLayoutPanel
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.CmdNuovo = New System.Windows.Forms.Button
        Me.CmdSalva = New System.Windows.Forms.Button
        Me.CmdCancella = New System.Windows.Forms.Button
        Me.CmdDatiProva = New System.Windows.Forms.Button
        Me.CmdCalcola = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.EtiCodiceLavoro_TracciaBreve = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label
        Me.CkPunto1 = New System.Windows.Forms.CheckBox
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GrpPunto1.SuspendLayout()
        Me.GrpPunto2.SuspendLayout()
        Me.GrpDatiVapore.SuspendLayout()
        Me.TlpTrasformazione.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpPunto1
        '
        Me.GrpPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpPunto1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GrpPunto1.Controls.Add(Me.EtiCodicePuntoI)
        Me.GrpPunto1.Controls.Add(Me.TxtURI)
        Me.GrpPunto1.Controls.Add(Me.TxtTemperaturaI)
        Me.GrpPunto1.Controls.Add(Me.Label22)
        Me.GrpPunto1.Controls.Add(Me.Label23)
        Me.GrpPunto1.Controls.Add(Me.Label25)
        Me.GrpPunto1.Controls.Add(Me.EtiUM_ur1)
        Me.GrpPunto1.Controls.Add(Me.Label26)
        Me.GrpPunto1.Controls.Add(Me.TxtEtichettaI)
        Me.GrpPunto1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPunto1.Location = New System.Drawing.Point(5, 235)
        Me.GrpPunto1.Name = "GrpPunto1"
        Me.GrpPunto1.Size = New System.Drawing.Size(255, 98)
        Me.GrpPunto1.TabIndex = 8
        Me.GrpPunto1.TabStop = False
        Me.GrpPunto1.Text = "Dati Aria Interna"
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(234, 8)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(22, 26)
        Me.CmdCalcolaPunto1.TabIndex = 5
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'EtiCodicePuntoI
        '
        Me.EtiCodicePuntoI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePuntoI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePuntoI.Location = New System.Drawing.Point(70, 26)
        Me.EtiCodicePuntoI.Name = "EtiCodicePuntoI"
        Me.EtiCodicePuntoI.Size = New System.Drawing.Size(39, 21)
        Me.EtiCodicePuntoI.TabIndex = 95
        Me.EtiCodicePuntoI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtURI
        '
        Me.TxtURI.Location = New System.Drawing.Point(141, 71)
        Me.TxtURI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtURI.MaxLength = 4
        Me.TxtURI.Name = "TxtURI"
        Me.TxtURI.Size = New System.Drawing.Size(47, 22)
        Me.TxtURI.TabIndex = 2
        Me.TxtURI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperaturaI
        '
        Me.TxtTemperaturaI.Location = New System.Drawing.Point(141, 49)
        Me.TxtTemperaturaI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaI.MaxLength = 5
        Me.TxtTemperaturaI.Name = "TxtTemperaturaI"
        Me.TxtTemperaturaI.Size = New System.Drawing.Size(47, 22)
        Me.TxtTemperaturaI.TabIndex = 1
        Me.TxtTemperaturaI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 30)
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
        Me.Label23.Location = New System.Drawing.Point(18, 53)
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
        Me.Label25.Location = New System.Drawing.Point(18, 76)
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
        Me.EtiUM_ur1.Location = New System.Drawing.Point(206, 75)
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
        Me.Label26.Location = New System.Drawing.Point(202, 52)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'TxtEtichettaI
        '
        Me.TxtEtichettaI.Location = New System.Drawing.Point(141, 26)
        Me.TxtEtichettaI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtEtichettaI.MaxLength = 2
        Me.TxtEtichettaI.Name = "TxtEtichettaI"
        Me.TxtEtichettaI.Size = New System.Drawing.Size(31, 22)
        Me.TxtEtichettaI.TabIndex = 0
        Me.TxtEtichettaI.Text = "INT"
        '
        'GrpPunto2
        '
        Me.GrpPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpPunto2.Controls.Add(Me.EtiErrore)
        Me.GrpPunto2.Controls.Add(Me.EtiCodicePuntoE)
        Me.GrpPunto2.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GrpPunto2.Controls.Add(Me.Label32)
        Me.GrpPunto2.Controls.Add(Me.Label33)
        Me.GrpPunto2.Controls.Add(Me.Label14)
        Me.GrpPunto2.Controls.Add(Me.TxtURE)
        Me.GrpPunto2.Controls.Add(Me.Label21)
        Me.GrpPunto2.Controls.Add(Me.Label27)
        Me.GrpPunto2.Controls.Add(Me.TxtEtichettaE)
        Me.GrpPunto2.Controls.Add(Me.TxtTemperaturaE)
        Me.GrpPunto2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpPunto2.Location = New System.Drawing.Point(5, 341)
        Me.GrpPunto2.Name = "GrpPunto2"
        Me.GrpPunto2.Size = New System.Drawing.Size(255, 98)
        Me.GrpPunto2.TabIndex = 9
        Me.GrpPunto2.TabStop = False
        Me.GrpPunto2.Text = "Dati Aria Esterna"
        '
        'EtiErrore
        '
        Me.EtiErrore.BackColor = System.Drawing.Color.Red
        Me.EtiErrore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrore.Location = New System.Drawing.Point(21, 6)
        Me.EtiErrore.Name = "EtiErrore"
        Me.EtiErrore.Size = New System.Drawing.Size(205, 84)
        Me.EtiErrore.TabIndex = 145
        Me.EtiErrore.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrore.Visible = False
        '
        'EtiCodicePuntoE
        '
        Me.EtiCodicePuntoE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePuntoE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePuntoE.Location = New System.Drawing.Point(71, 26)
        Me.EtiCodicePuntoE.Name = "EtiCodicePuntoE"
        Me.EtiCodicePuntoE.Size = New System.Drawing.Size(40, 21)
        Me.EtiCodicePuntoE.TabIndex = 96
        Me.EtiCodicePuntoE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(232, 6)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(22, 26)
        Me.CmdCalcolaPunto2.TabIndex = 76
        Me.CmdCalcolaPunto2.TabStop = False
        Me.CmdCalcolaPunto2.Text = "C"
        Me.CmdCalcolaPunto2.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(206, 75)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 15)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "%"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(202, 52)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "[°C]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 30)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 15)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "&Etichetta"
        '
        'TxtURE
        '
        Me.TxtURE.Location = New System.Drawing.Point(141, 71)
        Me.TxtURE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtURE.MaxLength = 4
        Me.TxtURE.Name = "TxtURE"
        Me.TxtURE.Size = New System.Drawing.Size(47, 21)
        Me.TxtURE.TabIndex = 2
        Me.TxtURE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 52)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(98, 15)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Temperatura  Te"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 75)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 15)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Umid. Relat. URe"
        '
        'TxtEtichettaE
        '
        Me.TxtEtichettaE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichettaE.Location = New System.Drawing.Point(141, 26)
        Me.TxtEtichettaE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtEtichettaE.MaxLength = 2
        Me.TxtEtichettaE.Name = "TxtEtichettaE"
        Me.TxtEtichettaE.Size = New System.Drawing.Size(31, 21)
        Me.TxtEtichettaE.TabIndex = 0
        Me.TxtEtichettaE.Text = "EST"
        '
        'TxtTemperaturaE
        '
        Me.TxtTemperaturaE.Location = New System.Drawing.Point(141, 49)
        Me.TxtTemperaturaE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTemperaturaE.MaxLength = 5
        Me.TxtTemperaturaE.Name = "TxtTemperaturaE"
        Me.TxtTemperaturaE.Size = New System.Drawing.Size(47, 21)
        Me.TxtTemperaturaE.TabIndex = 1
        Me.TxtTemperaturaE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrpDatiVapore
        '
        Me.GrpDatiVapore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpDatiVapore.Controls.Add(Me.TxtPortataRicambioAria)
        Me.GrpDatiVapore.Controls.Add(Me.TxtNumeriRicircolo)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPercentualeRicambiOrario)
        Me.GrpDatiVapore.Controls.Add(Me.TxtVolumeAmbiente)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPortataAria)
        Me.GrpDatiVapore.Controls.Add(Me.TxtTemperaturaIm)
        Me.GrpDatiVapore.Controls.Add(Me.CmdUTA)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPortataRicambioAria)
        Me.GrpDatiVapore.Controls.Add(Me.CkPortataRicambioAria)
        Me.GrpDatiVapore.Controls.Add(Me.Label8)
        Me.GrpDatiVapore.Controls.Add(Me.Label6)
        Me.GrpDatiVapore.Controls.Add(Me.Label3)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPercentualeRicambiOrario)
        Me.GrpDatiVapore.Controls.Add(Me.EtiNumeriRicircolo)
        Me.GrpDatiVapore.Controls.Add(Me.CkPercentualeRicambiOrario)
        Me.GrpDatiVapore.Controls.Add(Me.CkNumeriRicircolo)
        Me.GrpDatiVapore.Controls.Add(Me.CkVolumeAmbiente)
        Me.GrpDatiVapore.Controls.Add(Me.EtiTemperaturaIm)
        Me.GrpDatiVapore.Controls.Add(Me.CkPortataAria)
        Me.GrpDatiVapore.Controls.Add(Me.CkTemperaturaIm)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPortataAria)
        Me.GrpDatiVapore.Controls.Add(Me.Label1)
        Me.GrpDatiVapore.Controls.Add(Me.CmbUnitaMisuraAria)
        Me.GrpDatiVapore.Controls.Add(Me.Label2)
        Me.GrpDatiVapore.Controls.Add(Me.Label13)
        Me.GrpDatiVapore.Controls.Add(Me.Label15)
        Me.GrpDatiVapore.Controls.Add(Me.Label10)
        Me.GrpDatiVapore.Controls.Add(Me.Label5)
        Me.GrpDatiVapore.Controls.Add(Me.Label34)
        Me.GrpDatiVapore.Controls.Add(Me.EtiEstivo_Inverno)
        Me.GrpDatiVapore.Controls.Add(Me.Label35)
        Me.GrpDatiVapore.Controls.Add(Me.EtiPotenzaTotale)
        Me.GrpDatiVapore.Controls.Add(Me.Label36)
        Me.GrpDatiVapore.Controls.Add(Me.Label37)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPotenzaSensibile)
        Me.GrpDatiVapore.Controls.Add(Me.Label38)
        Me.GrpDatiVapore.Controls.Add(Me.Label39)
        Me.GrpDatiVapore.Controls.Add(Me.TxtPotenzaLatente)
        Me.GrpDatiVapore.Controls.Add(Me.Label40)
        Me.GrpDatiVapore.Controls.Add(Me.Eti_E2)
        Me.GrpDatiVapore.Controls.Add(Me.CmbUM_PortataRicambioAria)
        Me.GrpDatiVapore.Controls.Add(Me.EtiVolumeAmbiente)
        Me.GrpDatiVapore.Location = New System.Drawing.Point(5, 447)
        Me.GrpDatiVapore.Name = "GrpDatiVapore"
        Me.GrpDatiVapore.Size = New System.Drawing.Size(255, 277)
        Me.GrpDatiVapore.TabIndex = 143
        Me.GrpDatiVapore.TabStop = False
        Me.GrpDatiVapore.Text = "Dati Ambiente"
        '
        'TxtPortataRicambioAria
        '
        Me.TxtPortataRicambioAria.Location = New System.Drawing.Point(141, 220)
        Me.TxtPortataRicambioAria.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPortataRicambioAria.MaxLength = 5
        Me.TxtPortataRicambioAria.Name = "TxtPortataRicambioAria"
        Me.TxtPortataRicambioAria.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataRicambioAria.TabIndex = 8
        Me.TxtPortataRicambioAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNumeriRicircolo
        '
        Me.TxtNumeriRicircolo.Location = New System.Drawing.Point(141, 174)
        Me.TxtNumeriRicircolo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtNumeriRicircolo.MaxLength = 5
        Me.TxtNumeriRicircolo.Name = "TxtNumeriRicircolo"
        Me.TxtNumeriRicircolo.Size = New System.Drawing.Size(53, 21)
        Me.TxtNumeriRicircolo.TabIndex = 6
        Me.TxtNumeriRicircolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPercentualeRicambiOrario
        '
        Me.TxtPercentualeRicambiOrario.Location = New System.Drawing.Point(141, 196)
        Me.TxtPercentualeRicambiOrario.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPercentualeRicambiOrario.MaxLength = 5
        Me.TxtPercentualeRicambiOrario.Name = "TxtPercentualeRicambiOrario"
        Me.TxtPercentualeRicambiOrario.Size = New System.Drawing.Size(53, 21)
        Me.TxtPercentualeRicambiOrario.TabIndex = 7
        Me.TxtPercentualeRicambiOrario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtPercentualeRicambiOrario, "Percentuale ricambio Aria")
        '
        'TxtVolumeAmbiente
        '
        Me.TxtVolumeAmbiente.Location = New System.Drawing.Point(141, 152)
        Me.TxtVolumeAmbiente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtVolumeAmbiente.MaxLength = 5
        Me.TxtVolumeAmbiente.Name = "TxtVolumeAmbiente"
        Me.TxtVolumeAmbiente.Size = New System.Drawing.Size(53, 21)
        Me.TxtVolumeAmbiente.TabIndex = 5
        Me.TxtVolumeAmbiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPortataAria
        '
        Me.TxtPortataAria.Location = New System.Drawing.Point(141, 130)
        Me.TxtPortataAria.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortataAria.MaxLength = 5
        Me.TxtPortataAria.Name = "TxtPortataAria"
        Me.TxtPortataAria.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataAria.TabIndex = 4
        Me.TxtPortataAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperaturaIm
        '
        Me.TxtTemperaturaIm.Location = New System.Drawing.Point(141, 108)
        Me.TxtTemperaturaIm.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtTemperaturaIm.MaxLength = 5
        Me.TxtTemperaturaIm.Name = "TxtTemperaturaIm"
        Me.TxtTemperaturaIm.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaIm.TabIndex = 3
        Me.TxtTemperaturaIm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdUTA
        '
        Me.CmdUTA.BackColor = System.Drawing.SystemColors.Control
        Me.CmdUTA.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdUTA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CmdUTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUTA.ForeColor = System.Drawing.Color.Black
        Me.CmdUTA.Location = New System.Drawing.Point(3, 247)
        Me.CmdUTA.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.CmdUTA.Name = "CmdUTA"
        Me.CmdUTA.Size = New System.Drawing.Size(249, 27)
        Me.CmdUTA.TabIndex = 144
        Me.CmdUTA.TabStop = False
        Me.CmdUTA.Text = "Calcola &UTA"
        Me.CmdUTA.UseVisualStyleBackColor = False
        '
        'EtiPortataRicambioAria
        '
        Me.EtiPortataRicambioAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataRicambioAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataRicambioAria.Location = New System.Drawing.Point(232, 221)
        Me.EtiPortataRicambioAria.Name = "EtiPortataRicambioAria"
        Me.EtiPortataRicambioAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataRicambioAria.TabIndex = 142
        Me.EtiPortataRicambioAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkPortataRicambioAria
        '
        Me.CkPortataRicambioAria.AutoSize = True
        Me.CkPortataRicambioAria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataRicambioAria.Location = New System.Drawing.Point(3, 224)
        Me.CkPortataRicambioAria.Name = "CkPortataRicambioAria"
        Me.CkPortataRicambioAria.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataRicambioAria.TabIndex = 141
        Me.CkPortataRicambioAria.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 223)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 15)
        Me.Label8.TabIndex = 140
        Me.Label8.Text = "Portata Ricambio Aria"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(201, 199)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 15)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(204, 177)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 15)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "1/h"
        '
        'EtiPercentualeRicambiOrario
        '
        Me.EtiPercentualeRicambiOrario.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPercentualeRicambiOrario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPercentualeRicambiOrario.Location = New System.Drawing.Point(209, 197)
        Me.EtiPercentualeRicambiOrario.Name = "EtiPercentualeRicambiOrario"
        Me.EtiPercentualeRicambiOrario.Size = New System.Drawing.Size(53, 20)
        Me.EtiPercentualeRicambiOrario.TabIndex = 136
        Me.EtiPercentualeRicambiOrario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiNumeriRicircolo
        '
        Me.EtiNumeriRicircolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNumeriRicircolo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNumeriRicircolo.Location = New System.Drawing.Point(232, 175)
        Me.EtiNumeriRicircolo.Name = "EtiNumeriRicircolo"
        Me.EtiNumeriRicircolo.Size = New System.Drawing.Size(53, 20)
        Me.EtiNumeriRicircolo.TabIndex = 135
        Me.EtiNumeriRicircolo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkPercentualeRicambiOrario
        '
        Me.CkPercentualeRicambiOrario.AutoSize = True
        Me.CkPercentualeRicambiOrario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPercentualeRicambiOrario.Location = New System.Drawing.Point(3, 201)
        Me.CkPercentualeRicambiOrario.Name = "CkPercentualeRicambiOrario"
        Me.CkPercentualeRicambiOrario.Size = New System.Drawing.Size(15, 14)
        Me.CkPercentualeRicambiOrario.TabIndex = 132
        Me.CkPercentualeRicambiOrario.UseVisualStyleBackColor = True
        '
        'CkNumeriRicircolo
        '
        Me.CkNumeriRicircolo.AutoSize = True
        Me.CkNumeriRicircolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkNumeriRicircolo.Location = New System.Drawing.Point(3, 178)
        Me.CkNumeriRicircolo.Name = "CkNumeriRicircolo"
        Me.CkNumeriRicircolo.Size = New System.Drawing.Size(15, 14)
        Me.CkNumeriRicircolo.TabIndex = 131
        Me.CkNumeriRicircolo.UseVisualStyleBackColor = True
        '
        'CkVolumeAmbiente
        '
        Me.CkVolumeAmbiente.AutoSize = True
        Me.CkVolumeAmbiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkVolumeAmbiente.Location = New System.Drawing.Point(3, 156)
        Me.CkVolumeAmbiente.Name = "CkVolumeAmbiente"
        Me.CkVolumeAmbiente.Size = New System.Drawing.Size(15, 14)
        Me.CkVolumeAmbiente.TabIndex = 130
        Me.CkVolumeAmbiente.UseVisualStyleBackColor = True
        '
        'EtiTemperaturaIm
        '
        Me.EtiTemperaturaIm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaIm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperaturaIm.Location = New System.Drawing.Point(232, 106)
        Me.EtiTemperaturaIm.Name = "EtiTemperaturaIm"
        Me.EtiTemperaturaIm.Size = New System.Drawing.Size(53, 20)
        Me.EtiTemperaturaIm.TabIndex = 128
        Me.EtiTemperaturaIm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkPortataAria
        '
        Me.CkPortataAria.AutoSize = True
        Me.CkPortataAria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataAria.Location = New System.Drawing.Point(3, 134)
        Me.CkPortataAria.Name = "CkPortataAria"
        Me.CkPortataAria.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataAria.TabIndex = 127
        Me.CkPortataAria.UseVisualStyleBackColor = True
        '
        'CkTemperaturaIm
        '
        Me.CkTemperaturaIm.AutoSize = True
        Me.CkTemperaturaIm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaIm.Location = New System.Drawing.Point(3, 112)
        Me.CkTemperaturaIm.Name = "CkTemperaturaIm"
        Me.CkTemperaturaIm.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaIm.TabIndex = 126
        Me.CkTemperaturaIm.UseVisualStyleBackColor = True
        '
        'EtiPortataAria
        '
        Me.EtiPortataAria.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataAria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortataAria.Location = New System.Drawing.Point(220, 131)
        Me.EtiPortataAria.Name = "EtiPortataAria"
        Me.EtiPortataAria.Size = New System.Drawing.Size(53, 20)
        Me.EtiPortataAria.TabIndex = 125
        Me.EtiPortataAria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 177)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 15)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Numero Ricircoli /ora"
        '
        'CmbUnitaMisuraAria
        '
        Me.CmbUnitaMisuraAria.FormattingEnabled = True
        Me.CmbUnitaMisuraAria.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisuraAria.Location = New System.Drawing.Point(197, 129)
        Me.CmbUnitaMisuraAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisuraAria.Name = "CmbUnitaMisuraAria"
        Me.CmbUnitaMisuraAria.Size = New System.Drawing.Size(55, 23)
        Me.CmbUnitaMisuraAria.TabIndex = 122
        Me.CmbUnitaMisuraAria.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 133)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "Portata Aria"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(202, 111)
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
        Me.Label15.Location = New System.Drawing.Point(18, 111)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 15)
        Me.Label15.TabIndex = 118
        Me.Label15.Text = "Temperatura Immis."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(200, 90)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "[kW]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "Potenza Totale"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(18, 23)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 15)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "Tipo"
        '
        'EtiEstivo_Inverno
        '
        Me.EtiEstivo_Inverno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEstivo_Inverno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEstivo_Inverno.Location = New System.Drawing.Point(132, 20)
        Me.EtiEstivo_Inverno.Name = "EtiEstivo_Inverno"
        Me.EtiEstivo_Inverno.Size = New System.Drawing.Size(62, 20)
        Me.EtiEstivo_Inverno.TabIndex = 113
        Me.EtiEstivo_Inverno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(201, 155)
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
        Me.EtiPotenzaTotale.Location = New System.Drawing.Point(141, 87)
        Me.EtiPotenzaTotale.Name = "EtiPotenzaTotale"
        Me.EtiPotenzaTotale.Size = New System.Drawing.Size(53, 20)
        Me.EtiPotenzaTotale.TabIndex = 2
        Me.EtiPotenzaTotale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(200, 46)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 15)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "[kW]"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(18, 199)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 15)
        Me.Label37.TabIndex = 54
        Me.Label37.Text = "Perc. Ricambio Aria"
        '
        'TxtPotenzaSensibile
        '
        Me.TxtPotenzaSensibile.Location = New System.Drawing.Point(141, 43)
        Me.TxtPotenzaSensibile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPotenzaSensibile.MaxLength = 5
        Me.TxtPotenzaSensibile.Name = "TxtPotenzaSensibile"
        Me.TxtPotenzaSensibile.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaSensibile.TabIndex = 0
        Me.TxtPotenzaSensibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtPotenzaSensibile, "Inserire valore positivo se il calore entra nell'ambiente (Estate), " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "negativi se invece escon" & _
                "o dall'ambiente (Inverno)")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(18, 68)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 15)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "Potenza Latente"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(200, 68)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 15)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "[kW]"
        '
        'TxtPotenzaLatente
        '
        Me.TxtPotenzaLatente.Location = New System.Drawing.Point(141, 65)
        Me.TxtPotenzaLatente.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPotenzaLatente.MaxLength = 5
        Me.TxtPotenzaLatente.Name = "TxtPotenzaLatente"
        Me.TxtPotenzaLatente.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaLatente.TabIndex = 1
        Me.TxtPotenzaLatente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(18, 46)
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
        Me.Eti_E2.Location = New System.Drawing.Point(18, 155)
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
        Me.CmbUM_PortataRicambioAria.Location = New System.Drawing.Point(200, 219)
        Me.CmbUM_PortataRicambioAria.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUM_PortataRicambioAria.Name = "CmbUM_PortataRicambioAria"
        Me.CmbUM_PortataRicambioAria.Size = New System.Drawing.Size(55, 23)
        Me.CmbUM_PortataRicambioAria.TabIndex = 145
        Me.CmbUM_PortataRicambioAria.TabStop = False
        '
        'EtiVolumeAmbiente
        '
        Me.EtiVolumeAmbiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiVolumeAmbiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVolumeAmbiente.Location = New System.Drawing.Point(232, 154)
        Me.EtiVolumeAmbiente.Name = "EtiVolumeAmbiente"
        Me.EtiVolumeAmbiente.Size = New System.Drawing.Size(53, 20)
        Me.EtiVolumeAmbiente.TabIndex = 134
        Me.EtiVolumeAmbiente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TlpTrasformazione
        '
        Me.TlpTrasformazione.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpTrasformazione.ColumnCount = 1
        Me.TlpTrasformazione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazione.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TlpTrasformazione.Controls.Add(Me.GrpDatiVapore, 0, 7)
        Me.TlpTrasformazione.Controls.Add(Me.EtiCodiceLavoro_TracciaBreve, 0, 2)
        Me.TlpTrasformazione.Controls.Add(Me.GrpPunto2, 0, 6)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox4, 0, 3)
        Me.TlpTrasformazione.Controls.Add(Me.GrpPunto1, 0, 5)
        Me.TlpTrasformazione.Controls.Add(Me.EtiNomeTRasformazione, 0, 1)
        Me.TlpTrasformazione.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpTrasformazione.Location = New System.Drawing.Point(0, 0)
        Me.TlpTrasformazione.Name = "TlpTrasformazione"
        Me.TlpTrasformazione.RowCount = 9
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpTrasformazione.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazione.Size = New System.Drawing.Size(265, 810)
        Me.TlpTrasformazione.TabIndex = 144
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdNuovo)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdSalva)
        Me.FlowLayoutPanel2.Controls.Add(Me.CmdCancella)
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
        Me.CmdNuovo.Enabled = False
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
        'CmdCancella
        '
        Me.CmdCancella.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancella.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCancella.Dock = System.Windows.Forms.DockStyle.Top
        Me.CmdCancella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancella.ForeColor = System.Drawing.Color.Black
        Me.CmdCancella.Location = New System.Drawing.Point(171, 2)
        Me.CmdCancella.Margin = New System.Windows.Forms.Padding(1, 2, 0, 1)
        Me.CmdCancella.Name = "CmdCancella"
        Me.CmdCancella.Size = New System.Drawing.Size(84, 25)
        Me.CmdCancella.TabIndex = 2
        Me.CmdCancella.TabStop = False
        Me.CmdCancella.Text = "&Cancella"
        Me.CmdCancella.UseVisualStyleBackColor = False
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
        'EtiCodiceLavoro_TracciaBreve
        '
        Me.EtiCodiceLavoro_TracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceLavoro_TracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCodiceLavoro_TracciaBreve.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiCodiceLavoro_TracciaBreve.Location = New System.Drawing.Point(5, 116)
        Me.EtiCodiceLavoro_TracciaBreve.Name = "EtiCodiceLavoro_TracciaBreve"
        Me.EtiCodiceLavoro_TracciaBreve.Size = New System.Drawing.Size(255, 30)
        Me.EtiCodiceLavoro_TracciaBreve.TabIndex = 78
        Me.EtiCodiceLavoro_TracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.GroupBox4.Controls.Add(Me.CkPunto1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 151)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(255, 74)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "&Dati da fornire"
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(6, 45)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(245, 23)
        Me.CmbDatiIngresso.TabIndex = 79
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(145, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(103, 19)
        Me.CheckBox1.TabIndex = 78
        Me.CheckBox1.Text = "Punto Esterno"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(200, 0)
        Me.EtiCodiceTrasformazione.Name = "EtiCodiceTrasformazione"
        Me.EtiCodiceTrasformazione.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodiceTrasformazione.TabIndex = 77
        Me.EtiCodiceTrasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodiceTrasformazione.Visible = False
        '
        'CkPunto1
        '
        Me.CkPunto1.AutoCheck = False
        Me.CkPunto1.AutoSize = True
        Me.CkPunto1.Checked = True
        Me.CkPunto1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunto1.Location = New System.Drawing.Point(12, 23)
        Me.CkPunto1.Name = "CkPunto1"
        Me.CkPunto1.Size = New System.Drawing.Size(99, 19)
        Me.CkPunto1.TabIndex = 1
        Me.CkPunto1.Text = "Punto Interno"
        Me.CkPunto1.UseVisualStyleBackColor = True
        '
        'EtiNomeTRasformazione
        '
        Me.EtiNomeTRasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNomeTRasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiNomeTRasformazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiNomeTRasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNomeTRasformazione.Location = New System.Drawing.Point(5, 64)
        Me.EtiNomeTRasformazione.Name = "EtiNomeTRasformazione"
        Me.EtiNomeTRasformazione.Size = New System.Drawing.Size(255, 50)
        Me.EtiNomeTRasformazione.TabIndex = 4
        Me.EtiNomeTRasformazione.Text = "AMBIENTE - IMPIANTO"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmLavoro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 810)
        Me.Controls.Add(Me.TlpTrasformazione)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmLavoro"
        Me.Text = "Lavoro"
        Me.GrpPunto1.ResumeLayout(False)
        Me.GrpPunto1.PerformLayout()
        Me.GrpPunto2.ResumeLayout(False)
        Me.GrpPunto2.PerformLayout()
        Me.GrpDatiVapore.ResumeLayout(False)
        Me.GrpDatiVapore.PerformLayout()
        Me.TlpTrasformazione.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
