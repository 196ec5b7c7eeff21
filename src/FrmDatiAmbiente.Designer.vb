<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiAmbiente
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdScegli = New System.Windows.Forms.Button()
        Me.GrpDatiVapore = New System.Windows.Forms.GroupBox()
        Me.TxtPortataRicambioAria = New System.Windows.Forms.TextBox()
        Me.TxtNumeriRicircolo = New System.Windows.Forms.TextBox()
        Me.TxtPercentualeRicambiOrario = New System.Windows.Forms.TextBox()
        Me.TxtVolumeAmbiente = New System.Windows.Forms.TextBox()
        Me.TxtPortataAria = New System.Windows.Forms.TextBox()
        Me.TxtTemperaturaIm = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbUnitaMisuraAria = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.EtiPotenzaTotale = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtPotenzaSensibile = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtPotenzaLatente = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Eti_E2 = New System.Windows.Forms.Label()
        Me.CmbUM_PortataRicambioAria = New System.Windows.Forms.ComboBox()
        Me.GrpPunto2 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtURE = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtTemperaturaE = New System.Windows.Forms.TextBox()
        Me.GrpPunto1 = New System.Windows.Forms.GroupBox()
        Me.TxtURI = New System.Windows.Forms.TextBox()
        Me.TxtTemperaturaI = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.EtiUM_ur1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel6.SuspendLayout()
        Me.GrpDatiVapore.SuspendLayout()
        Me.GrpPunto2.SuspendLayout()
        Me.GrpPunto1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdScegli)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(852, 35)
        Me.Panel6.TabIndex = 87
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(683, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(167, 33)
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
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(167, 33)
        Me.CmdScegli.TabIndex = 1
        Me.CmdScegli.TabStop = False
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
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
        Me.GrpDatiVapore.Controls.Add(Me.Label8)
        Me.GrpDatiVapore.Controls.Add(Me.Label6)
        Me.GrpDatiVapore.Controls.Add(Me.Label3)
        Me.GrpDatiVapore.Controls.Add(Me.Label1)
        Me.GrpDatiVapore.Controls.Add(Me.CmbUnitaMisuraAria)
        Me.GrpDatiVapore.Controls.Add(Me.Label2)
        Me.GrpDatiVapore.Controls.Add(Me.Label13)
        Me.GrpDatiVapore.Controls.Add(Me.Label15)
        Me.GrpDatiVapore.Controls.Add(Me.Label10)
        Me.GrpDatiVapore.Controls.Add(Me.Label5)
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
        Me.GrpDatiVapore.Location = New System.Drawing.Point(417, 47)
        Me.GrpDatiVapore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpDatiVapore.Name = "GrpDatiVapore"
        Me.GrpDatiVapore.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpDatiVapore.Size = New System.Drawing.Size(372, 310)
        Me.GrpDatiVapore.TabIndex = 146
        Me.GrpDatiVapore.TabStop = False
        Me.GrpDatiVapore.Text = "Dati Ambiente"
        '
        'TxtPortataRicambioAria
        '
        Me.TxtPortataRicambioAria.Location = New System.Drawing.Point(188, 271)
        Me.TxtPortataRicambioAria.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtPortataRicambioAria.MaxLength = 5
        Me.TxtPortataRicambioAria.Name = "TxtPortataRicambioAria"
        Me.TxtPortataRicambioAria.Size = New System.Drawing.Size(69, 22)
        Me.TxtPortataRicambioAria.TabIndex = 8
        Me.TxtPortataRicambioAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtNumeriRicircolo
        '
        Me.TxtNumeriRicircolo.Location = New System.Drawing.Point(188, 214)
        Me.TxtNumeriRicircolo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtNumeriRicircolo.MaxLength = 5
        Me.TxtNumeriRicircolo.Name = "TxtNumeriRicircolo"
        Me.TxtNumeriRicircolo.Size = New System.Drawing.Size(69, 22)
        Me.TxtNumeriRicircolo.TabIndex = 6
        Me.TxtNumeriRicircolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPercentualeRicambiOrario
        '
        Me.TxtPercentualeRicambiOrario.Location = New System.Drawing.Point(188, 241)
        Me.TxtPercentualeRicambiOrario.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtPercentualeRicambiOrario.MaxLength = 5
        Me.TxtPercentualeRicambiOrario.Name = "TxtPercentualeRicambiOrario"
        Me.TxtPercentualeRicambiOrario.Size = New System.Drawing.Size(69, 22)
        Me.TxtPercentualeRicambiOrario.TabIndex = 7
        Me.TxtPercentualeRicambiOrario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtVolumeAmbiente
        '
        Me.TxtVolumeAmbiente.Location = New System.Drawing.Point(188, 187)
        Me.TxtVolumeAmbiente.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtVolumeAmbiente.MaxLength = 5
        Me.TxtVolumeAmbiente.Name = "TxtVolumeAmbiente"
        Me.TxtVolumeAmbiente.Size = New System.Drawing.Size(69, 22)
        Me.TxtVolumeAmbiente.TabIndex = 5
        Me.TxtVolumeAmbiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPortataAria
        '
        Me.TxtPortataAria.Location = New System.Drawing.Point(188, 160)
        Me.TxtPortataAria.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtPortataAria.MaxLength = 5
        Me.TxtPortataAria.Name = "TxtPortataAria"
        Me.TxtPortataAria.Size = New System.Drawing.Size(69, 22)
        Me.TxtPortataAria.TabIndex = 4
        Me.TxtPortataAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperaturaIm
        '
        Me.TxtTemperaturaIm.Location = New System.Drawing.Point(188, 133)
        Me.TxtTemperaturaIm.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtTemperaturaIm.MaxLength = 5
        Me.TxtTemperaturaIm.Name = "TxtTemperaturaIm"
        Me.TxtTemperaturaIm.Size = New System.Drawing.Size(69, 22)
        Me.TxtTemperaturaIm.TabIndex = 3
        Me.TxtTemperaturaIm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 274)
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
        Me.Label6.Location = New System.Drawing.Point(268, 245)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 15)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 218)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 15)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "1/h"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 218)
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
        Me.CmbUnitaMisuraAria.Location = New System.Drawing.Point(263, 159)
        Me.CmbUnitaMisuraAria.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.CmbUnitaMisuraAria.Name = "CmbUnitaMisuraAria"
        Me.CmbUnitaMisuraAria.Size = New System.Drawing.Size(72, 24)
        Me.CmbUnitaMisuraAria.TabIndex = 122
        Me.CmbUnitaMisuraAria.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 164)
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
        Me.Label13.Location = New System.Drawing.Point(269, 137)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 15)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "[°C]"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 137)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 15)
        Me.Label15.TabIndex = 118
        Me.Label15.Text = "Temperatura Immis."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(267, 111)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 16)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "[kW]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 111)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "Potenza Totale"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(268, 191)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 15)
        Me.Label35.TabIndex = 110
        Me.Label35.Text = "[m³]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EtiPotenzaTotale
        '
        Me.EtiPotenzaTotale.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPotenzaTotale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPotenzaTotale.Location = New System.Drawing.Point(188, 107)
        Me.EtiPotenzaTotale.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiPotenzaTotale.Name = "EtiPotenzaTotale"
        Me.EtiPotenzaTotale.Size = New System.Drawing.Size(70, 24)
        Me.EtiPotenzaTotale.TabIndex = 2
        Me.EtiPotenzaTotale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(267, 57)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 16)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "[kW]"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(24, 245)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 15)
        Me.Label37.TabIndex = 54
        Me.Label37.Text = "Perc. Ricambio Aria"
        '
        'TxtPotenzaSensibile
        '
        Me.TxtPotenzaSensibile.Location = New System.Drawing.Point(188, 53)
        Me.TxtPotenzaSensibile.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtPotenzaSensibile.MaxLength = 5
        Me.TxtPotenzaSensibile.Name = "TxtPotenzaSensibile"
        Me.TxtPotenzaSensibile.Size = New System.Drawing.Size(69, 22)
        Me.TxtPotenzaSensibile.TabIndex = 0
        Me.TxtPotenzaSensibile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(24, 84)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 15)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "Potenza Latente"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(267, 84)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 16)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "[kW]"
        '
        'TxtPotenzaLatente
        '
        Me.TxtPotenzaLatente.Location = New System.Drawing.Point(188, 80)
        Me.TxtPotenzaLatente.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtPotenzaLatente.MaxLength = 5
        Me.TxtPotenzaLatente.Name = "TxtPotenzaLatente"
        Me.TxtPotenzaLatente.Size = New System.Drawing.Size(69, 22)
        Me.TxtPotenzaLatente.TabIndex = 1
        Me.TxtPotenzaLatente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(24, 57)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(106, 15)
        Me.Label40.TabIndex = 74
        Me.Label40.Text = "Potenza Sensibile"
        '
        'Eti_E2
        '
        Me.Eti_E2.AutoSize = True
        Me.Eti_E2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eti_E2.Location = New System.Drawing.Point(24, 191)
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
        Me.CmbUM_PortataRicambioAria.Location = New System.Drawing.Point(267, 270)
        Me.CmbUM_PortataRicambioAria.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.CmbUM_PortataRicambioAria.Name = "CmbUM_PortataRicambioAria"
        Me.CmbUM_PortataRicambioAria.Size = New System.Drawing.Size(72, 24)
        Me.CmbUM_PortataRicambioAria.TabIndex = 145
        Me.CmbUM_PortataRicambioAria.TabStop = False
        '
        'GrpPunto2
        '
        Me.GrpPunto2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpPunto2.Controls.Add(Me.Label32)
        Me.GrpPunto2.Controls.Add(Me.Label33)
        Me.GrpPunto2.Controls.Add(Me.TxtURE)
        Me.GrpPunto2.Controls.Add(Me.Label21)
        Me.GrpPunto2.Controls.Add(Me.Label27)
        Me.GrpPunto2.Controls.Add(Me.TxtTemperaturaE)
        Me.GrpPunto2.Location = New System.Drawing.Point(22, 180)
        Me.GrpPunto2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpPunto2.Name = "GrpPunto2"
        Me.GrpPunto2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpPunto2.Size = New System.Drawing.Size(372, 121)
        Me.GrpPunto2.TabIndex = 145
        Me.GrpPunto2.TabStop = False
        Me.GrpPunto2.Text = "Dati Aria Esterna"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(275, 92)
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
        Me.Label33.Location = New System.Drawing.Point(269, 64)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 15)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "[°C]"
        '
        'TxtURE
        '
        Me.TxtURE.Location = New System.Drawing.Point(188, 87)
        Me.TxtURE.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtURE.MaxLength = 4
        Me.TxtURE.Name = "TxtURE"
        Me.TxtURE.Size = New System.Drawing.Size(61, 22)
        Me.TxtURE.TabIndex = 2
        Me.TxtURE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 64)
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
        Me.Label27.Location = New System.Drawing.Point(20, 92)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 15)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Umid. Relat. URe"
        '
        'TxtTemperaturaE
        '
        Me.TxtTemperaturaE.Location = New System.Drawing.Point(188, 60)
        Me.TxtTemperaturaE.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtTemperaturaE.MaxLength = 5
        Me.TxtTemperaturaE.Name = "TxtTemperaturaE"
        Me.TxtTemperaturaE.Size = New System.Drawing.Size(61, 22)
        Me.TxtTemperaturaE.TabIndex = 1
        Me.TxtTemperaturaE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrpPunto1
        '
        Me.GrpPunto1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrpPunto1.Controls.Add(Me.TxtURI)
        Me.GrpPunto1.Controls.Add(Me.TxtTemperaturaI)
        Me.GrpPunto1.Controls.Add(Me.Label23)
        Me.GrpPunto1.Controls.Add(Me.Label25)
        Me.GrpPunto1.Controls.Add(Me.EtiUM_ur1)
        Me.GrpPunto1.Controls.Add(Me.Label26)
        Me.GrpPunto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpPunto1.Location = New System.Drawing.Point(22, 51)
        Me.GrpPunto1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpPunto1.Name = "GrpPunto1"
        Me.GrpPunto1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpPunto1.Size = New System.Drawing.Size(372, 121)
        Me.GrpPunto1.TabIndex = 144
        Me.GrpPunto1.TabStop = False
        Me.GrpPunto1.Text = "Dati Aria Interna"
        '
        'TxtURI
        '
        Me.TxtURI.Location = New System.Drawing.Point(188, 87)
        Me.TxtURI.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtURI.MaxLength = 4
        Me.TxtURI.Name = "TxtURI"
        Me.TxtURI.Size = New System.Drawing.Size(61, 22)
        Me.TxtURI.TabIndex = 2
        Me.TxtURI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTemperaturaI
        '
        Me.TxtTemperaturaI.Location = New System.Drawing.Point(188, 60)
        Me.TxtTemperaturaI.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.TxtTemperaturaI.MaxLength = 5
        Me.TxtTemperaturaI.Name = "TxtTemperaturaI"
        Me.TxtTemperaturaI.Size = New System.Drawing.Size(61, 22)
        Me.TxtTemperaturaI.TabIndex = 1
        Me.TxtTemperaturaI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 65)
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
        Me.Label25.Location = New System.Drawing.Point(24, 94)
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
        Me.EtiUM_ur1.Location = New System.Drawing.Point(275, 92)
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
        Me.Label26.Location = New System.Drawing.Point(269, 64)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 15)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "[°C]"
        '
        'FrmDatiAmbiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 403)
        Me.Controls.Add(Me.GrpDatiVapore)
        Me.Controls.Add(Me.GrpPunto2)
        Me.Controls.Add(Me.GrpPunto1)
        Me.Controls.Add(Me.Panel6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmDatiAmbiente"
        Me.Text = "FrmDatiAmbiente"
        Me.Panel6.ResumeLayout(False)
        Me.GrpDatiVapore.ResumeLayout(False)
        Me.GrpDatiVapore.PerformLayout()
        Me.GrpPunto2.ResumeLayout(False)
        Me.GrpPunto2.PerformLayout()
        Me.GrpPunto1.ResumeLayout(False)
        Me.GrpPunto1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdScegli As System.Windows.Forms.Button
    Friend WithEvents GrpDatiVapore As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPortataRicambioAria As System.Windows.Forms.TextBox
    Friend WithEvents TxtNumeriRicircolo As System.Windows.Forms.TextBox
    Friend WithEvents TxtPercentualeRicambiOrario As System.Windows.Forms.TextBox
    Friend WithEvents TxtVolumeAmbiente As System.Windows.Forms.TextBox
    Friend WithEvents TxtPortataAria As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaIm As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbUnitaMisuraAria As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaSensibile As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaLatente As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Eti_E2 As System.Windows.Forms.Label
    Friend WithEvents CmbUM_PortataRicambioAria As System.Windows.Forms.ComboBox
    Friend WithEvents GrpPunto2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtURE As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaE As System.Windows.Forms.TextBox
    Friend WithEvents GrpPunto1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtURI As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaI As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
