<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRiscRaffTit_cost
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
    'Non modificarla in Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtUR1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtTemperatura1 = New System.Windows.Forms.TextBox()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox()
        Me.EtiPortata1 = New System.Windows.Forms.Label()
        Me.CkRaffreddamento = New System.Windows.Forms.RadioButton()
        Me.CkRiscaldamento = New System.Windows.Forms.RadioButton()
        Me.EtiPotenzaTotale = New System.Windows.Forms.Label()
        Me.TxtPotenzaTotale = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EtiUR1 = New System.Windows.Forms.Label()
        Me.EtiTemperatura1 = New System.Windows.Forms.Label()
        Me.EtiEtichettaCollegata1 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CkPortata1 = New System.Windows.Forms.CheckBox()
        Me.CmbUnitaMisura = New System.Windows.Forms.ComboBox()
        Me.TxtPortata1 = New System.Windows.Forms.TextBox()
        Me.CmdCalcolaPunto1 = New System.Windows.Forms.Button()
        Me.EtiCodicePunto1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.EtiEtichettaCollegata2 = New System.Windows.Forms.Label()
        Me.CkBloccatoPunto2 = New System.Windows.Forms.CheckBox()
        Me.EtiUR2 = New System.Windows.Forms.Label()
        Me.CmdCalcolaPunto2 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiCodicePunto2 = New System.Windows.Forms.Label()
        Me.CkUR2 = New System.Windows.Forms.CheckBox()
        Me.EtiTitolo2 = New System.Windows.Forms.Label()
        Me.CkTemperatura2 = New System.Windows.Forms.CheckBox()
        Me.EtiTemperatura2 = New System.Windows.Forms.Label()
        Me.TxtUR2 = New System.Windows.Forms.TextBox()
        Me.TxtTemperatura2 = New System.Windows.Forms.TextBox()
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CkPotenzaTotale = New System.Windows.Forms.CheckBox()
        Me.EtiCodicePunto3 = New System.Windows.Forms.Label()
        Me.TlpLavoro = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CmdTipolinea = New System.Windows.Forms.Button()
        Me.CkPunti = New System.Windows.Forms.CheckBox()
        Me.CkTrasformazione = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdCollega = New System.Windows.Forms.Button()
        Me.CmddatiProva = New System.Windows.Forms.Button()
        Me.Cmdcalcola = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.EtiNomeTRasformazione = New System.Windows.Forms.Label()
        Me.EtiTracciaBreve = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.EtiCodiceTrasformazione = New System.Windows.Forms.Label()
        Me.CkPunto1 = New System.Windows.Forms.CheckBox()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.Ck_Percentuale = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TlpLavoro.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtUR1
        '
        Me.TxtUR1.Location = New System.Drawing.Point(133, 64)
        Me.TxtUR1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR1.MaxLength = 4
        Me.TxtUR1.Name = "TxtUR1"
        Me.TxtUR1.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR1.TabIndex = 2
        Me.TxtUR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 23)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "&Etichetta"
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
        'EtiUM_ur1
        '
        Me.EtiUM_ur1.AutoSize = True
        Me.EtiUM_ur1.Location = New System.Drawing.Point(192, 67)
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
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 67)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Umid. Relat.  UR1"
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
        'TxtEtichetta1
        '
        Me.TxtEtichetta1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtEtichetta1.Location = New System.Drawing.Point(133, 20)
        Me.TxtEtichetta1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta1.MaxLength = 2
        Me.TxtEtichetta1.Name = "TxtEtichetta1"
        Me.TxtEtichetta1.Size = New System.Drawing.Size(35, 21)
        Me.TxtEtichetta1.TabIndex = 0
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPortata1.Location = New System.Drawing.Point(188, 86)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(53, 21)
        Me.EtiPortata1.TabIndex = 76
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkRaffreddamento
        '
        Me.CkRaffreddamento.AutoSize = True
        Me.CkRaffreddamento.BackColor = System.Drawing.Color.Transparent
        Me.CkRaffreddamento.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkRaffreddamento.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkRaffreddamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRaffreddamento.Location = New System.Drawing.Point(133, 46)
        Me.CkRaffreddamento.Margin = New System.Windows.Forms.Padding(0)
        Me.CkRaffreddamento.Name = "CkRaffreddamento"
        Me.CkRaffreddamento.Size = New System.Drawing.Size(114, 19)
        Me.CkRaffreddamento.TabIndex = 1
        Me.CkRaffreddamento.Text = "Raffreddamento"
        Me.CkRaffreddamento.UseVisualStyleBackColor = False
        '
        'CkRiscaldamento
        '
        Me.CkRiscaldamento.AutoSize = True
        Me.CkRiscaldamento.BackColor = System.Drawing.Color.Transparent
        Me.CkRiscaldamento.Checked = True
        Me.CkRiscaldamento.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkRiscaldamento.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkRiscaldamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRiscaldamento.Location = New System.Drawing.Point(133, 25)
        Me.CkRiscaldamento.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkRiscaldamento.Name = "CkRiscaldamento"
        Me.CkRiscaldamento.Size = New System.Drawing.Size(108, 19)
        Me.CkRiscaldamento.TabIndex = 0
        Me.CkRiscaldamento.TabStop = True
        Me.CkRiscaldamento.Text = "Riscaldamento"
        Me.CkRiscaldamento.UseVisualStyleBackColor = False
        '
        'EtiPotenzaTotale
        '
        Me.EtiPotenzaTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale.Location = New System.Drawing.Point(203, 68)
        Me.EtiPotenzaTotale.Name = "EtiPotenzaTotale"
        Me.EtiPotenzaTotale.Size = New System.Drawing.Size(53, 21)
        Me.EtiPotenzaTotale.TabIndex = 67
        Me.EtiPotenzaTotale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPotenzaTotale
        '
        Me.TxtPotenzaTotale.Location = New System.Drawing.Point(133, 68)
        Me.TxtPotenzaTotale.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPotenzaTotale.MaxLength = 5
        Me.TxtPotenzaTotale.Name = "TxtPotenzaTotale"
        Me.TxtPotenzaTotale.Size = New System.Drawing.Size(53, 21)
        Me.TxtPotenzaTotale.TabIndex = 2
        Me.TxtPotenzaTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPotenzaTotale.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(192, 68)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 15)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "[kW]"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(18, 72)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Potenza"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.EtiUR1)
        Me.GroupBox1.Controls.Add(Me.EtiTemperatura1)
        Me.GroupBox1.Controls.Add(Me.EtiEtichettaCollegata1)
        Me.GroupBox1.Controls.Add(Me.CkBloccatoPunto1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.EtiPortata1)
        Me.GroupBox1.Controls.Add(Me.CkPortata1)
        Me.GroupBox1.Controls.Add(Me.CmbUnitaMisura)
        Me.GroupBox1.Controls.Add(Me.TxtPortata1)
        Me.GroupBox1.Controls.Add(Me.CmdCalcolaPunto1)
        Me.GroupBox1.Controls.Add(Me.EtiCodicePunto1)
        Me.GroupBox1.Controls.Add(Me.TxtUR1)
        Me.GroupBox1.Controls.Add(Me.TxtEtichetta1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TxtTemperatura1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.EtiUM_ur1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 276)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 112)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Punto 1"
        '
        'EtiUR1
        '
        Me.EtiUR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiUR1.Location = New System.Drawing.Point(207, 67)
        Me.EtiUR1.Name = "EtiUR1"
        Me.EtiUR1.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR1.TabIndex = 129
        Me.EtiUR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiUR1.Visible = False
        '
        'EtiTemperatura1
        '
        Me.EtiTemperatura1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiTemperatura1.Location = New System.Drawing.Point(218, 46)
        Me.EtiTemperatura1.Name = "EtiTemperatura1"
        Me.EtiTemperatura1.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura1.TabIndex = 128
        Me.EtiTemperatura1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiTemperatura1.Visible = False
        '
        'EtiEtichettaCollegata1
        '
        Me.EtiEtichettaCollegata1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata1.Location = New System.Drawing.Point(169, 19)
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
        Me.CkBloccatoPunto1.Location = New System.Drawing.Point(3, 27)
        Me.CkBloccatoPunto1.Name = "CkBloccatoPunto1"
        Me.CkBloccatoPunto1.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto1.TabIndex = 121
        Me.CkBloccatoPunto1.TabStop = False
        Me.CkBloccatoPunto1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 90)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Portata Q1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CkPortata1
        '
        Me.CkPortata1.AutoSize = True
        Me.CkPortata1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPortata1.Location = New System.Drawing.Point(3, 89)
        Me.CkPortata1.Name = "CkPortata1"
        Me.CkPortata1.Size = New System.Drawing.Size(15, 14)
        Me.CkPortata1.TabIndex = 113
        Me.CkPortata1.UseVisualStyleBackColor = True
        '
        'CmbUnitaMisura
        '
        Me.CmbUnitaMisura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUnitaMisura.FormattingEnabled = True
        Me.CmbUnitaMisura.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisura.Location = New System.Drawing.Point(202, 84)
        Me.CmbUnitaMisura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisura.Name = "CmbUnitaMisura"
        Me.CmbUnitaMisura.Size = New System.Drawing.Size(55, 24)
        Me.CmbUnitaMisura.TabIndex = 111
        '
        'TxtPortata1
        '
        Me.TxtPortata1.Location = New System.Drawing.Point(133, 86)
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtPortata1.MaxLength = 5
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(53, 21)
        Me.TxtPortata1.TabIndex = 110
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPortata1.Visible = False
        '
        'CmdCalcolaPunto1
        '
        Me.CmdCalcolaPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto1.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto1.Name = "CmdCalcolaPunto1"
        Me.CmdCalcolaPunto1.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto1.TabIndex = 77
        Me.CmdCalcolaPunto1.TabStop = False
        Me.CmdCalcolaPunto1.Text = "C"
        Me.CmdCalcolaPunto1.UseVisualStyleBackColor = False
        '
        'EtiCodicePunto1
        '
        Me.EtiCodicePunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto1.Location = New System.Drawing.Point(72, 20)
        Me.EtiCodicePunto1.Name = "EtiCodicePunto1"
        Me.EtiCodicePunto1.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto1.TabIndex = 95
        Me.EtiCodicePunto1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.EtiEtichettaCollegata2)
        Me.GroupBox3.Controls.Add(Me.CkBloccatoPunto2)
        Me.GroupBox3.Controls.Add(Me.EtiUR2)
        Me.GroupBox3.Controls.Add(Me.CmdCalcolaPunto2)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.EtiCodicePunto2)
        Me.GroupBox3.Controls.Add(Me.CkUR2)
        Me.GroupBox3.Controls.Add(Me.EtiTitolo2)
        Me.GroupBox3.Controls.Add(Me.CkTemperatura2)
        Me.GroupBox3.Controls.Add(Me.EtiTemperatura2)
        Me.GroupBox3.Controls.Add(Me.TxtUR2)
        Me.GroupBox3.Controls.Add(Me.TxtTemperatura2)
        Me.GroupBox3.Controls.Add(Me.TxtEtichetta2)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 396)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 112)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Punto 2"
        '
        'EtiEtichettaCollegata2
        '
        Me.EtiEtichettaCollegata2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiEtichettaCollegata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiEtichettaCollegata2.Location = New System.Drawing.Point(169, 19)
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
        Me.CkBloccatoPunto2.Location = New System.Drawing.Point(3, 22)
        Me.CkBloccatoPunto2.Name = "CkBloccatoPunto2"
        Me.CkBloccatoPunto2.Size = New System.Drawing.Size(15, 14)
        Me.CkBloccatoPunto2.TabIndex = 122
        Me.CkBloccatoPunto2.TabStop = False
        Me.CkBloccatoPunto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CkBloccatoPunto2.UseVisualStyleBackColor = True
        Me.CkBloccatoPunto2.Visible = False
        '
        'EtiUR2
        '
        Me.EtiUR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiUR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiUR2.Location = New System.Drawing.Point(218, 68)
        Me.EtiUR2.Name = "EtiUR2"
        Me.EtiUR2.Size = New System.Drawing.Size(53, 21)
        Me.EtiUR2.TabIndex = 87
        Me.EtiUR2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdCalcolaPunto2
        '
        Me.CmdCalcolaPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdCalcolaPunto2.Location = New System.Drawing.Point(226, 10)
        Me.CmdCalcolaPunto2.Name = "CmdCalcolaPunto2"
        Me.CmdCalcolaPunto2.Size = New System.Drawing.Size(26, 30)
        Me.CmdCalcolaPunto2.TabIndex = 90
        Me.CmdCalcolaPunto2.TabStop = False
        Me.CmdCalcolaPunto2.Text = "C"
        Me.CmdCalcolaPunto2.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(192, 89)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 15)
        Me.Label25.TabIndex = 89
        Me.Label25.Text = "[g/kg]"
        '
        'EtiCodicePunto2
        '
        Me.EtiCodicePunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto2.Location = New System.Drawing.Point(72, 20)
        Me.EtiCodicePunto2.Name = "EtiCodicePunto2"
        Me.EtiCodicePunto2.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto2.TabIndex = 97
        Me.EtiCodicePunto2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkUR2
        '
        Me.CkUR2.AutoSize = True
        Me.CkUR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2.Location = New System.Drawing.Point(3, 67)
        Me.CkUR2.Name = "CkUR2"
        Me.CkUR2.Size = New System.Drawing.Size(15, 14)
        Me.CkUR2.TabIndex = 104
        Me.CkUR2.UseVisualStyleBackColor = True
        '
        'EtiTitolo2
        '
        Me.EtiTitolo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTitolo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTitolo2.Location = New System.Drawing.Point(133, 86)
        Me.EtiTitolo2.Name = "EtiTitolo2"
        Me.EtiTitolo2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTitolo2.TabIndex = 88
        Me.EtiTitolo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CkTemperatura2
        '
        Me.CkTemperatura2.AutoSize = True
        Me.CkTemperatura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTemperatura2.Location = New System.Drawing.Point(3, 44)
        Me.CkTemperatura2.Name = "CkTemperatura2"
        Me.CkTemperatura2.Size = New System.Drawing.Size(15, 14)
        Me.CkTemperatura2.TabIndex = 103
        Me.CkTemperatura2.UseVisualStyleBackColor = True
        '
        'EtiTemperatura2
        '
        Me.EtiTemperatura2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura2.Location = New System.Drawing.Point(218, 44)
        Me.EtiTemperatura2.Name = "EtiTemperatura2"
        Me.EtiTemperatura2.Size = New System.Drawing.Size(53, 21)
        Me.EtiTemperatura2.TabIndex = 86
        Me.EtiTemperatura2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUR2
        '
        Me.TxtUR2.Location = New System.Drawing.Point(133, 64)
        Me.TxtUR2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtUR2.MaxLength = 4
        Me.TxtUR2.Name = "TxtUR2"
        Me.TxtUR2.Size = New System.Drawing.Size(53, 21)
        Me.TxtUR2.TabIndex = 2
        Me.TxtUR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtUR2.Visible = False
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
        Me.TxtEtichetta2.Location = New System.Drawing.Point(133, 20)
        Me.TxtEtichetta2.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtEtichetta2.MaxLength = 2
        Me.TxtEtichetta2.Name = "TxtEtichetta2"
        Me.TxtEtichetta2.Size = New System.Drawing.Size(35, 21)
        Me.TxtEtichetta2.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 90)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 13)
        Me.Label14.TabIndex = 81
        Me.Label14.Text = "Titolo               X2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 23)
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
        Me.Label17.Location = New System.Drawing.Point(18, 46)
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
        Me.Label21.Location = New System.Drawing.Point(192, 67)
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
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.CkPotenzaTotale)
        Me.GroupBox5.Controls.Add(Me.EtiCodicePunto3)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.CkRaffreddamento)
        Me.GroupBox5.Controls.Add(Me.CkRiscaldamento)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.EtiPotenzaTotale)
        Me.GroupBox5.Controls.Add(Me.TxtPotenzaTotale)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(5, 516)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(253, 125)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Potenza  - Tipo Potenza"
        '
        'CkPotenzaTotale
        '
        Me.CkPotenzaTotale.AutoSize = True
        Me.CkPotenzaTotale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPotenzaTotale.Location = New System.Drawing.Point(3, 71)
        Me.CkPotenzaTotale.Name = "CkPotenzaTotale"
        Me.CkPotenzaTotale.Size = New System.Drawing.Size(15, 14)
        Me.CkPotenzaTotale.TabIndex = 108
        Me.CkPotenzaTotale.UseVisualStyleBackColor = True
        '
        'EtiCodicePunto3
        '
        Me.EtiCodicePunto3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodicePunto3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodicePunto3.Location = New System.Drawing.Point(72, 23)
        Me.EtiCodicePunto3.Name = "EtiCodicePunto3"
        Me.EtiCodicePunto3.Size = New System.Drawing.Size(55, 22)
        Me.EtiCodicePunto3.TabIndex = 98
        Me.EtiCodicePunto3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EtiCodicePunto3.Visible = False
        '
        'TlpLavoro
        '
        Me.TlpLavoro.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpLavoro.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TlpLavoro.ColumnCount = 1
        Me.TlpLavoro.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.Controls.Add(Me.GroupBox7, 0, 4)
        Me.TlpLavoro.Controls.Add(Me.GroupBox5, 0, 8)
        Me.TlpLavoro.Controls.Add(Me.FlowLayoutPanel1, 0, 0)
        Me.TlpLavoro.Controls.Add(Me.GroupBox3, 0, 7)
        Me.TlpLavoro.Controls.Add(Me.GroupBox1, 0, 6)
        Me.TlpLavoro.Controls.Add(Me.EtiNomeTRasformazione, 0, 1)
        Me.TlpLavoro.Controls.Add(Me.EtiTracciaBreve, 0, 2)
        Me.TlpLavoro.Controls.Add(Me.GroupBox4, 0, 3)
        Me.TlpLavoro.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpLavoro.Location = New System.Drawing.Point(0, 0)
        Me.TlpLavoro.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpLavoro.Name = "TlpLavoro"
        Me.TlpLavoro.RowCount = 11
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpLavoro.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TlpLavoro.Size = New System.Drawing.Size(265, 820)
        Me.TlpLavoro.TabIndex = 80
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.CmdTipolinea)
        Me.GroupBox7.Controls.Add(Me.CkPunti)
        Me.GroupBox7.Controls.Add(Me.CkTrasformazione)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(5, 226)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(255, 40)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Grafici"
        '
        'CmdTipolinea
        '
        Me.CmdTipolinea.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinea.Location = New System.Drawing.Point(226, 10)
        Me.CmdTipolinea.Name = "CmdTipolinea"
        Me.CmdTipolinea.Size = New System.Drawing.Size(26, 30)
        Me.CmdTipolinea.TabIndex = 3
        Me.CmdTipolinea.TabStop = False
        Me.CmdTipolinea.Text = "C"
        Me.CmdTipolinea.UseVisualStyleBackColor = False
        '
        'CkPunti
        '
        Me.CkPunti.AutoSize = True
        Me.CkPunti.Checked = True
        Me.CkPunti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPunti.Location = New System.Drawing.Point(155, 15)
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
        Me.CkTrasformazione.Location = New System.Drawing.Point(12, 15)
        Me.CkTrasformazione.Name = "CkTrasformazione"
        Me.CkTrasformazione.Size = New System.Drawing.Size(112, 19)
        Me.CkTrasformazione.TabIndex = 0
        Me.CkTrasformazione.Text = "Trasformazione"
        Me.CkTrasformazione.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(266, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 35)
        Me.Button2.TabIndex = 2
        Me.Button2.TabStop = False
        Me.Button2.Text = "C"
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(259, 58)
        Me.FlowLayoutPanel1.TabIndex = 0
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
        'EtiNomeTRasformazione
        '
        Me.EtiNomeTRasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNomeTRasformazione.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiNomeTRasformazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNomeTRasformazione.Location = New System.Drawing.Point(2, 64)
        Me.EtiNomeTRasformazione.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiNomeTRasformazione.Name = "EtiNomeTRasformazione"
        Me.EtiNomeTRasformazione.Size = New System.Drawing.Size(261, 40)
        Me.EtiNomeTRasformazione.TabIndex = 3
        Me.EtiNomeTRasformazione.Text = "RISCALDAMENTO-RAFFREDDAMENTO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A TITOLO COSTANTE"
        Me.EtiNomeTRasformazione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtiTracciaBreve
        '
        Me.EtiTracciaBreve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTracciaBreve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTracciaBreve.Dock = System.Windows.Forms.DockStyle.Top
        Me.EtiTracciaBreve.Location = New System.Drawing.Point(5, 106)
        Me.EtiTracciaBreve.Name = "EtiTracciaBreve"
        Me.EtiTracciaBreve.Size = New System.Drawing.Size(255, 37)
        Me.EtiTracciaBreve.TabIndex = 81
        Me.EtiTracciaBreve.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.EtiCodiceTrasformazione)
        Me.GroupBox4.Controls.Add(Me.CkPunto1)
        Me.GroupBox4.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox4.Controls.Add(Me.Ck_Percentuale)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 148)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(255, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "&Dati da fornire"
        '
        'EtiCodiceTrasformazione
        '
        Me.EtiCodiceTrasformazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiCodiceTrasformazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiCodiceTrasformazione.Location = New System.Drawing.Point(84, 17)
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
        'Ck_Percentuale
        '
        Me.Ck_Percentuale.Enabled = False
        Me.Ck_Percentuale.Location = New System.Drawing.Point(140, 20)
        Me.Ck_Percentuale.Name = "Ck_Percentuale"
        Me.Ck_Percentuale.Size = New System.Drawing.Size(107, 19)
        Me.Ck_Percentuale.TabIndex = 1
        Me.Ck_Percentuale.Text = "Portate  in    %              "
        Me.Ck_Percentuale.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(5, 176)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(255, 92)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "&Dati da fornire"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoCheck = False
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(111, 27)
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
        Me.CheckBox3.Location = New System.Drawing.Point(14, 27)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(76, 19)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Punto P1"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'FrmRiscRaffTit_cost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 820)
        Me.Controls.Add(Me.TlpLavoro)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(5, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRiscRaffTit_cost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Riscaldamento Raffreddamento Titolo Costante"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TlpLavoro.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtUR1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperatura1 As System.Windows.Forms.TextBox
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    Friend WithEvents CkRaffreddamento As System.Windows.Forms.RadioButton
    Friend WithEvents CkRiscaldamento As System.Windows.Forms.RadioButton
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaTotale As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiTitolo2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR2 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura2 As System.Windows.Forms.Label
    Friend WithEvents TxtUR2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEtichetta2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents CmdCalcolaPunto2 As System.Windows.Forms.Button
    Friend WithEvents TlpLavoro As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents CmddatiProva As System.Windows.Forms.Button
    Private WithEvents Cmdcalcola As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents EtiTracciaBreve As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CmdTipolinea As System.Windows.Forms.Button
    Friend WithEvents CkPunti As System.Windows.Forms.CheckBox
    Friend WithEvents CkTrasformazione As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents CkPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents Ck_Percentuale As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPotenzaTotale As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbUnitaMisura As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPortata1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label
End Class
