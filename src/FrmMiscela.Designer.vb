Partial Class FrmMiscela
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EtiPortata2M = New System.Windows.Forms.Label
        Me.EtiPortataMM = New System.Windows.Forms.Label
        Me.EtiPortata1M = New System.Windows.Forms.Label
        Me.CmdCollega = New System.Windows.Forms.Button
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.EtiErrorePunto2 = New System.Windows.Forms.Label
        Me.TxtPortata2Perc = New System.Windows.Forms.TextBox
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox
        Me.CkPortata2 = New System.Windows.Forms.CheckBox
        Me.CkUR2 = New System.Windows.Forms.CheckBox
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label
        Me.EtiUR2 = New System.Windows.Forms.Label
        Me.EtiTemperatura2 = New System.Windows.Forms.Label
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtUR2 = New System.Windows.Forms.TextBox
        Me.EtiPortata2 = New System.Windows.Forms.Label
        Me.EtiUM_P2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox
        Me.TxtPortata2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CkPortataM = New System.Windows.Forms.CheckBox
        Me.CkURM = New System.Windows.Forms.CheckBox
        Me.CkTemperaturaM = New System.Windows.Forms.CheckBox
        Me.EtiCodicePunto3 = New System.Windows.Forms.Label
        Me.EtiURM = New System.Windows.Forms.Label
        Me.EtiTemperaturaM = New System.Windows.Forms.Label
        Me.CmbUnitaMisura = New System.Windows.Forms.ComboBox
        Me.EtiPortataM = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TxtURM = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TxtEtichettaM = New System.Windows.Forms.TextBox
        Me.TxtTemperaturaM = New System.Windows.Forms.TextBox
        Me.TxtPortataM = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label
        Me.CkPunto1 = New System.Windows.Forms.CheckBox
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox
        Me.Ck_PortateInPercentuale = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CkPunti = New System.Windows.Forms.CheckBox
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox
        Me.CmdTipolinea = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtPortata1Perc = New System.Windows.Forms.TextBox
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox
        Me.EtiUR1 = New System.Windows.Forms.Label
        Me.EtiTemperatura1 = New System.Windows.Forms.Label
        Me.CkPortata1 = New System.Windows.Forms.CheckBox
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button
        Me.TxtUR1 = New System.Windows.Forms.TextBox
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.EtiUM_P1 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtPortata1 = New System.Windows.Forms.TextBox
        Me.EtiPortata1 = New System.Windows.Forms.Label
        Me.EtiUM_ur1 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.CmdNuovo = New System.Windows.Forms.Button
        Me.CmdSalva = New System.Windows.Forms.Button
        Me.CmdDatiProva = New System.Windows.Forms.Button
        Me.CmdCalcola = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.TlpTrasformazione = New System.Windows.Forms.TableLayoutPanel
        Me.EtiTracciaBreve = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TlpTrasformazione.SuspendLayout()
        Me.SuspendLayout()
        '
        'EtiPortata2M
        '
        Me.EtiPortata2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata2M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata2M.Location = New System.Drawing.Point(75, 87)
        Me.EtiPortata2M.Name = "EtiPortata2M"
        Me.EtiPortata2M.Size = New System.Drawing.Size(39, 22)
        Me.EtiPortata2M.TabIndex = 67
        Me.EtiPortata2M.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPortata2M, "Portata Massica in kg/s")
        '
        'EtiPortataMM
        '
        Me.EtiPortataMM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataMM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortataMM.Location = New System.Drawing.Point(75, 87)
        Me.EtiPortataMM.Name = "EtiPortataMM"
        Me.EtiPortataMM.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataMM.TabIndex = 73
        Me.EtiPortataMM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPortataMM, "Portata Massica in kg/s")
        Me.EtiPortataMM.Visible = False
        '
        'EtiPortata1M
        '
        Me.EtiPortata1M.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPortata1M.Location = New System.Drawing.Point(75, 87)
        Me.EtiPortata1M.Name = "EtiPortata1M"
        Me.EtiPortata1M.Size = New System.Drawing.Size(39, 22)
        Me.EtiPortata1M.TabIndex = 66
        Me.EtiPortata1M.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiPortata1M, "Portata Massica in kg/s")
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
        Me.ToolTip1.SetToolTip(Me.CmdCollega, "Cancella il trattemento corrente")
        Me.CmdCollega.UseVisualStyleBackColor = False
        '
        'EtiEtichettaCollegata2
        '
        Me.EtiEtichettaCollegata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata2.Location = New System.Drawing.Point(170, 19)
        Me.EtiEtichettaCollegata2.Name = "EtiEtichettaCollegata2"
        Me.EtiEtichettaCollegata2.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata2.TabIndex = 127
        Me.EtiEtichettaCollegata2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiEtichettaCollegata2, "Etichetta punto collegato")
        Me.EtiEtichettaCollegata2.Visible = False
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(170, 19)
        Me.EtiEtichettaCollegata1.Name = "EtiEtichettaCollegata1"
        Me.EtiEtichettaCollegata1.Size = New System.Drawing.Size(45, 22)
        Me.EtiEtichettaCollegata1.TabIndex = 126
        Me.EtiEtichettaCollegata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiEtichettaCollegata1, "Etichetta punto collegato")
        Me.EtiEtichettaCollegata1.Visible = False
        '
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(85, 19)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto1.TabIndex = 76
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.EtiCodicePunto1, "Codice Punto")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.EtiErrorePunto2)
        Me.GroupBox2.Controls.Add(Me.TxtPortata2Perc)
        Me.GroupBox2.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GroupBox2.Controls.Add(Me.CkBloccatoPunto2)
        Me.GroupBox2.Controls.Add(Me.CkPortata2)
        Me.GroupBox2.Controls.Add(Me.CkUR2)
        Me.GroupBox2.Controls.Add(Me.CkTemperatura2)
        Me.GroupBox2.Controls.Add(Me.EtiCodicePunto2)
        Me.GroupBox2.Controls.Add(Me.EtiUR2)
        Me.GroupBox2.Controls.Add(Me.EtiTemperatura2)
        Me.GroupBox2.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GroupBox2.Controls.Add(Me.EtiPortata2M)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TxtUR2)
        Me.GroupBox2.Controls.Add(Me.EtiPortata2)
        Me.GroupBox2.Controls.Add(Me.EtiUM_P2)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TxtEtichetta2)
        Me.GroupBox2.Controls.Add(Me.TxtTemperatura2)
        Me.GroupBox2.Controls.Add(Me.TxtPortata2)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(5, 390)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Punto 2"
        '
        'EtiErrorePunto2
        '
        Me.EtiErrorePunto2.BackColor = System.Drawing.Color.Red
        Me.EtiErrorePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiErrorePunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiErrorePunto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EtiErrorePunto2.Location = New System.Drawing.Point(176, 48)
        Me.EtiErrorePunto2.Name = "EtiErrorePunto2"
        Me.EtiErrorePunto2.Size = New System.Drawing.Size(184, 48)
        Me.EtiErrorePunto2.TabIndex = 110
        Me.EtiErrorePunto2.Text = "Troppi valori selezionati" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eliminare una selezione"
        Me.EtiErrorePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EtiErrorePunto2.Visible = False
        '
        'TxtPortata2Perc
        '
        Me.TxtPortata2Perc.Location = New System.Drawing.Point(101, 47)
        Me.TxtPortata2Perc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata2Perc.MaxLength = 6
        Me.TxtPortata2Perc.Name = "TxtPortata2Perc"
        Me.TxtPortata2Perc.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata2Perc.TabIndex = 128
        Me.TxtPortata2Perc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata2Perc.Visible = False
        '
        'CkBloccatoPunto2
        '
        Me.CkBloccatoPunto2.AutoSize = True
        Me.CkBloccatoPunto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(3, 21)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 121
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = True
        '
        'CkPortata2
        '
        Me.CkPortata2.AutoSize = True
        Me.CkPortata2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortata2.Location = New System.Drawing.Point(3, 91)
        Me.CkPortata2.Name = "CkPortata2"
        Me.CkPortata2.Size = New System.Drawing.Size(15, 14)
        Me.CkPortata2.TabIndex = 5
        Me.CkPortata2.TabStop = False
        Me.CkPortata2.UseVisualStyleBackColor = True
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(3, 67)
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
        'EtiCodicePunto2
        '
        Me.EtiCodicePunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto2.Location = New System.Drawing.Point(85, 19)
        Me.EtiCodicePunto2.Name = "EtiCodicePunto2"
        Me.EtiCodicePunto2.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto2.TabIndex = 93
        Me.EtiCodicePunto2.Text = "Codice Punto"
        Me.EtiCodicePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUR2
        '
        Me.EtiUR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiUR2.Location = New System.Drawing.Point(210, 65)
        Me.EtiUR2.Name = "EtiUR2"
        Me.EtiUR2.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR2.TabIndex = 92
        Me.EtiUR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR2.Visible = False
        '
        'EtiTemperatura2
        '
        Me.EtiTemperatura2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiTemperatura2.Location = New System.Drawing.Point(210, 39)
        Me.EtiTemperatura2.Name = "EtiTemperatura2"
        Me.EtiTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura2.TabIndex = 91
        Me.EtiTemperatura2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiTemperatura2.Visible = False
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto2.TabIndex = 76
        Me.CmdCalcolaPunto2.TabStop = False
        Me.CmdCalcolaPunto2.Text = "C"
        Me.CmdCalcolaPunto2.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(199, 68)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(18, 15)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "%"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(195, 45)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "[°C]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 22)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "&Etichetta"
        '
        'TxtUR2
        '
        Me.TxtUR2.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtUR2.MaxLength = 4
        Me.TxtUR2.Name = "TxtUR2"
        Me.TxtUR2.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR2.TabIndex = 4
        Me.TxtUR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtUR2.Visible = False
        '
        'EtiPortata2
        '
        Me.EtiPortata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata2.Location = New System.Drawing.Point(210, 91)
        Me.EtiPortata2.Name = "EtiPortata2"
        Me.EtiPortata2.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortata2.TabIndex = 65
        Me.EtiPortata2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUM_P2
        '
        Me.EtiUM_P2.AutoSize = True
        Me.EtiUM_P2.Location = New System.Drawing.Point(191, 91)
        Me.EtiUM_P2.Name = "EtiUM_P2"
        Me.EtiUM_P2.Size = New System.Drawing.Size(34, 15)
        Me.EtiUM_P2.TabIndex = 7
        Me.EtiUM_P2.Text = "UM2"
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
        Me.TxtEtichetta2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichetta2.MaxLength = 3
        Me.TxtEtichetta2.Name = "TxtEtichetta2"
        Me.TxtEtichetta2.Size = New System.Drawing.Size(36, 21)
        Me.TxtEtichetta2.TabIndex = 0
        '
        'TxtTemperatura2
        '
        Me.TxtTemperatura2.Location = New System.Drawing.Point(133, 42)
        Me.TxtTemperatura2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemperatura2.MaxLength = 5
        Me.TxtTemperatura2.Name = "TxtTemperatura2"
        Me.TxtTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperatura2.TabIndex = 2
        Me.TxtTemperatura2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperatura2.Visible = False
        '
        'TxtPortata2
        '
        Me.TxtPortata2.Location = New System.Drawing.Point(133, 88)
        Me.TxtPortata2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata2.MaxLength = 6
        Me.TxtPortata2.Name = "TxtPortata2"
        Me.TxtPortata2.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata2.TabIndex = 6
        Me.TxtPortata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata2.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(18, 91)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Portata Q2"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.CkPortataM)
        Me.GroupBox3.Controls.Add(Me.CkURM)
        Me.GroupBox3.Controls.Add(Me.CkTemperaturaM)
        Me.GroupBox3.Controls.Add(Me.EtiCodicePunto3)
        Me.GroupBox3.Controls.Add(Me.EtiURM)
        Me.GroupBox3.Controls.Add(Me.EtiPortataMM)
        Me.GroupBox3.Controls.Add(Me.EtiTemperaturaM)
        Me.GroupBox3.Controls.Add(Me.CmbUnitaMisura)
        Me.GroupBox3.Controls.Add(Me.EtiPortataM)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.TxtURM)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.TxtEtichettaM)
        Me.GroupBox3.Controls.Add(Me.TxtTemperaturaM)
        Me.GroupBox3.Controls.Add(Me.TxtPortataM)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(5, 513)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Punto M  -  Miscela"
        '
        'CkPortataM
        '
        Me.CkPortataM.AutoSize = True
        Me.CkPortataM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortataM.Location = New System.Drawing.Point(3, 91)
        Me.CkPortataM.Name = "CkPortataM"
        Me.CkPortataM.Size = New System.Drawing.Size(15, 14)
        Me.CkPortataM.TabIndex = 5
        Me.CkPortataM.TabStop = False
        Me.CkPortataM.UseVisualStyleBackColor = True
        '
        'CkURM
        '
        Me.CkURM.AutoSize = True
        Me.CkURM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkURM.Location = New System.Drawing.Point(3, 68)
        Me.CkURM.Name = "CkURM"
        Me.CkURM.Size = New System.Drawing.Size(15, 14)
        Me.CkURM.TabIndex = 3
        Me.CkURM.TabStop = False
        Me.CkURM.UseVisualStyleBackColor = True
        '
        'CkTemperaturaM
        '
        Me.CkTemperaturaM.AutoSize = True
        Me.CkTemperaturaM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperaturaM.Location = New System.Drawing.Point(3, 45)
        Me.CkTemperaturaM.Name = "CkTemperaturaM"
        Me.CkTemperaturaM.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperaturaM.TabIndex = 1
        Me.CkTemperaturaM.TabStop = False
        Me.CkTemperaturaM.UseVisualStyleBackColor = True
        '
        'EtiCodicePunto3
        '
        Me.EtiCodicePunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto3.Location = New System.Drawing.Point(85, 17)
        Me.EtiCodicePunto3.Name = "EtiCodicePunto3"
        Me.EtiCodicePunto3.Size = New System.Drawing.Size(45, 22)
        Me.EtiCodicePunto3.TabIndex = 94
        Me.EtiCodicePunto3.Text = "Codice Punto"
        Me.EtiCodicePunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiURM
        '
        Me.EtiURM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiURM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiURM.Location = New System.Drawing.Point(210, 68)
        Me.EtiURM.Name = "EtiURM"
        Me.EtiURM.Size = New System.Drawing.Size(53, 21)
        Me.EtiURM.TabIndex = 71
        Me.EtiURM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperaturaM
        '
        Me.EtiTemperaturaM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperaturaM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiTemperaturaM.Location = New System.Drawing.Point(210, 45)
        Me.EtiTemperaturaM.Name = "EtiTemperaturaM"
        Me.EtiTemperaturaM.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperaturaM.TabIndex = 67
        Me.EtiTemperaturaM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbUnitaMisura
        '
        Me.CmbUnitaMisura.FormattingEnabled = True
        Me.CmbUnitaMisura.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisura.Location = New System.Drawing.Point(193, 88)
        Me.CmbUnitaMisura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisura.Name = "CmbUnitaMisura"
        Me.CmbUnitaMisura.Size = New System.Drawing.Size(55, 23)
        Me.CmbUnitaMisura.TabIndex = 7
        '
        'EtiPortataM
        '
        Me.EtiPortataM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortataM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortataM.Location = New System.Drawing.Point(189, 17)
        Me.EtiPortataM.Name = "EtiPortataM"
        Me.EtiPortataM.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortataM.TabIndex = 66
        Me.EtiPortataM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(199, 68)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 15)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(195, 45)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 15)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "[°C]"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(18, 22)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "&Etichetta"
        '
        'TxtURM
        '
        Me.TxtURM.Location = New System.Drawing.Point(133, 65)
        Me.TxtURM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtURM.MaxLength = 4
        Me.TxtURM.Name = "TxtURM"
        Me.TxtURM.Size = New System.Drawing.Size(53, 21)
        Me.TxtURM.TabIndex = 4
        Me.TxtURM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtURM.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(18, 68)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Umid. Relat.  URM"
        '
        'TxtEtichettaM
        '
        Me.TxtEtichettaM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichettaM.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichettaM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichettaM.MaxLength = 2
        Me.TxtEtichettaM.Name = "TxtEtichettaM"
        Me.TxtEtichettaM.Size = New System.Drawing.Size(36, 21)
        Me.TxtEtichettaM.TabIndex = 0
        '
        'TxtTemperaturaM
        '
        Me.TxtTemperaturaM.Location = New System.Drawing.Point(133, 42)
        Me.TxtTemperaturaM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemperaturaM.MaxLength = 5
        Me.TxtTemperaturaM.Name = "TxtTemperaturaM"
        Me.TxtTemperaturaM.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperaturaM.TabIndex = 2
        Me.TxtTemperaturaM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTemperaturaM.Visible = False
        '
        'TxtPortataM
        '
        Me.TxtPortataM.Location = New System.Drawing.Point(133, 88)
        Me.TxtPortataM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortataM.MaxLength = 6
        Me.TxtPortataM.Name = "TxtPortataM"
        Me.TxtPortataM.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortataM.TabIndex = 6
        Me.TxtPortataM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortataM.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(18, 45)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 13)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Temperatura  TM"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(18, 91)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "Portata QM"
        '
        'EtiNomeTRasformazione
        '
        Me.EtiNomeTRasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNomeTRasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiNomeTRasformazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiNomeTRasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNomeTRasformazione.Location = New System.Drawing.Point(5, 64)
        Me.EtiNomeTRasformazione.Name = "EtiNomeTRasformazione"
        Me.EtiNomeTRasformazione.Size = New System.Drawing.Size(255, 40)
        Me.EtiNomeTRasformazione.TabIndex = 4
        Me.EtiNomeTRasformazione.Text = "MISCELAZIONE ADIABATICA"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.GroupBox4.Controls.Add(Me.CkPunto1)
        Me.GroupBox4.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox4.Controls.Add(Me.Ck_PortateInPercentuale)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 141)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(255, 70)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "&Dati da fornire"
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(85, 17)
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
        Me.CkPunto1.Location = New System.Drawing.Point(12, 20)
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
        Me.CmbDatiIngresso.Sorted = True
        Me.CmbDatiIngresso.TabIndex = 0
        '
        'Ck_PortateInPercentuale
        '
        Me.Ck_PortateInPercentuale.Enabled = False
        Me.Ck_PortateInPercentuale.Location = New System.Drawing.Point(140, 20)
        Me.Ck_PortateInPercentuale.Name = "Ck_PortateInPercentuale"
        Me.Ck_PortateInPercentuale.Size = New System.Drawing.Size(107, 19)
        Me.Ck_PortateInPercentuale.TabIndex = 1
        Me.Ck_PortateInPercentuale.Text = "Portate  in    %              "
        Me.Ck_PortateInPercentuale.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.CkPunti)
        Me.GroupBox7.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox7.Controls.Add(Me.CmdTipolinea)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(5, 219)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Grafici"
        '
        'CkPunti
        '
        Me.CkPunti.AutoSize = True
        Me.CkPunti.Checked = True
        Me.CkPunti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPunti.Location = New System.Drawing.Point(155, 15)
        Me.CkPunti.Name = "CkPunti"
        Me.CkPunti.Size = New System.Drawing.Size(56, 20)
        Me.CkPunti.TabIndex = 1
        Me.CkPunti.Text = "Punti"
        Me.CkPunti.UseVisualStyleBackColor = True
        '
        'CkTrasformazione
        '
        Me.CkTrasformazione.AutoSize = True
        Me.CkTrasformazione.Checked = True
        Me.CkTrasformazione.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTrasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTrasformazione.Location = New System.Drawing.Point(12, 15)
        Me.CkTrasformazione.Name = "CkTrasformazione"
        Me.CkTrasformazione.Size = New System.Drawing.Size(121, 20)
        Me.CkTrasformazione.TabIndex = 0
        Me.CkTrasformazione.Text = "Trasformazione"
        Me.CkTrasformazione.UseVisualStyleBackColor = True
        '
        'CmdTipolinea
        '
        Me.CmdTipolinea.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinea.Location = New System.Drawing.Point(226, 8)
        Me.CmdTipolinea.Name = "CmdTipolinea"
        Me.CmdTipolinea.Size = New System.Drawing.Size(26, 30)
        Me.CmdTipolinea.TabIndex = 2
        Me.CmdTipolinea.TabStop = False
        Me.CmdTipolinea.Text = "C"
        Me.CmdTipolinea.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.TxtPortata1Perc)
        Me.GroupBox1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GroupBox1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GroupBox1.Controls.Add(Me.EtiUR1)
        Me.GroupBox1.Controls.Add(Me.EtiTemperatura1)
        Me.GroupBox1.Controls.Add(Me.CkPortata1)
        Me.GroupBox1.Controls.Add(Me.EtiCodicePunto1)
        Me.GroupBox1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox1.Controls.Add(Me.EtiPortata1M)
        Me.GroupBox1.Controls.Add(Me.TxtUR1)
        Me.GroupBox1.Controls.Add(Me.TxtTemperatura1)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.EtiUM_P1)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TxtPortata1)
        Me.GroupBox1.Controls.Add(Me.EtiPortata1)
        Me.GroupBox1.Controls.Add(Me.EtiUM_ur1)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TxtEtichetta1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 267)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 115)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Punto 1"
        '
        'TxtPortata1Perc
        '
        Me.TxtPortata1Perc.Location = New System.Drawing.Point(101, 47)
        Me.TxtPortata1Perc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata1Perc.MaxLength = 6
        Me.TxtPortata1Perc.Name = "TxtPortata1Perc"
        Me.TxtPortata1Perc.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1Perc.TabIndex = 127
        Me.TxtPortata1Perc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata1Perc.Visible = False
        '
        'CkBloccatoPunto1
        '
        Me.CkBloccatoPunto1.AutoSize = True
        Me.CkBloccatoPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 21)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 120
        Me.CkBloccatoPunto1.TabStop = False
        Me.CkBloccatoPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto1.UseVisualStyleBackColor = True
        '
        'EtiUR1
        '
        Me.EtiUR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR1.Location = New System.Drawing.Point(176, 42)
        Me.EtiUR1.Name = "EtiUR1"
        Me.EtiUR1.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR1.TabIndex = 119
        Me.EtiUR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR1.Visible = False
        '
        'EtiTemperatura1
        '
        Me.EtiTemperatura1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura1.Location = New System.Drawing.Point(176, 18)
        Me.EtiTemperatura1.Name = "EtiTemperatura1"
        Me.EtiTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura1.TabIndex = 118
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
        Me.CkPortata1.TabIndex = 3
        Me.CkPortata1.TabStop = False
        Me.CkPortata1.UseVisualStyleBackColor = True
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto1.TabIndex = 75
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'TxtUR1
        '
        Me.TxtUR1.Location = New System.Drawing.Point(133, 65)
        Me.TxtUR1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtUR1.MaxLength = 4
        Me.TxtUR1.Name = "TxtUR1"
        Me.TxtUR1.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR1.TabIndex = 2
        Me.TxtUR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperatura1
        '
        Me.TxtTemperatura1.Location = New System.Drawing.Point(133, 42)
        Me.TxtTemperatura1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemperatura1.MaxLength = 5
        Me.TxtTemperatura1.Name = "TxtTemperatura1"
        Me.TxtTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.TxtTemperatura1.TabIndex = 1
        Me.TxtTemperatura1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(18, 22)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "&Etichetta"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiUM_P1
        '
        Me.EtiUM_P1.AutoSize = True
        Me.EtiUM_P1.Location = New System.Drawing.Point(191, 91)
        Me.EtiUM_P1.Name = "EtiUM_P1"
        Me.EtiUM_P1.Size = New System.Drawing.Size(34, 15)
        Me.EtiUM_P1.TabIndex = 5
        Me.EtiUM_P1.Text = "UM1"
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
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 68)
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
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata1.MaxLength = 6
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1.TabIndex = 4
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata1.Visible = False
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata1.Location = New System.Drawing.Point(226, 88)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 22)
        Me.EtiPortata1.TabIndex = 64
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Location = New System.Drawing.Point(199, 68)
        Me.EtiUM_ur1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUM_ur1.Name = "EtiUM_ur1"
        Me.EtiUM_ur1.Size = New System.Drawing.Size(18, 15)
        Me.EtiUM_ur1.TabIndex = 16
        Me.EtiUM_ur1.Text = "%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(195, 45)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'TxtEtichetta1
        '
        Me.TxtEtichetta1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta1.Location = New System.Drawing.Point(133, 19)
        Me.TxtEtichetta1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichetta1.MaxLength = 3
        Me.TxtEtichetta1.Name = "TxtEtichetta1"
        Me.TxtEtichetta1.Size = New System.Drawing.Size(36, 21)
        Me.TxtEtichetta1.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 91)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Portata Q1"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        'TlpTrasformazione
        '
        Me.TlpTrasformazione.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpTrasformazione.ColumnCount = 1
        Me.TlpTrasformazione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazione.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TlpTrasformazione.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox1, 0, 5)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox7, 0, 4)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox4, 0, 3)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox3, 0, 7)
        Me.TlpTrasformazione.Controls.Add(Me.GroupBox2, 0, 6)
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
        Me.TlpTrasformazione.Size = New System.Drawing.Size(265, 820)
        Me.TlpTrasformazione.TabIndex = 7
        '
        'EtiTracciaBreve
        '
        Me.EtiTracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTracciaBreve.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiTracciaBreve.Location = New System.Drawing.Point(5, 106)
        Me.EtiTracciaBreve.Name = "EtiTracciaBreve"
        Me.EtiTracciaBreve.Size = New System.Drawing.Size(255, 30)
        Me.EtiTracciaBreve.TabIndex = 78
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMiscela
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(304, 820)
        Me.Controls.Add(Me.TlpTrasformazione)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMiscela"
        Me.Text = "Miscela"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.TlpTrasformazione.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
