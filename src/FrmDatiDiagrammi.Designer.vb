<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiDiagrammi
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmdScegli = New System.Windows.Forms.Button
        Me.CmdAnnulla = New System.Windows.Forms.Button
        Me.CmdCancella = New System.Windows.Forms.Button
        Me.BtnNuovo = New System.Windows.Forms.Button
        Me.CmdStampa = New System.Windows.Forms.Button
        Me.CmdChiudi = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtTMin = New System.Windows.Forms.TextBox
        Me.TxtTMax = New System.Windows.Forms.TextBox
        Me.TxtXmax = New System.Windows.Forms.TextBox
        Me.CmdCrea = New System.Windows.Forms.Button
        Me.GrdTipoDiagramma = New System.Windows.Forms.DataGridView
        Me.CodiceTipoDiagramma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quota = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TemperaturaMinima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TemperaturaMassima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TitoloMax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TitoloMIn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTU = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DH_U = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DV = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DV_U = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DX = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DX_U = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtTipo = New System.Windows.Forms.TextBox
        Me.TxtCodice = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.EtiUM1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.EtiSpiega = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtDH = New System.Windows.Forms.TextBox
        Me.TxtDTU = New System.Windows.Forms.TextBox
        Me.TxtDT = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtDHU = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtDXU = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxtDX = New System.Windows.Forms.TextBox
        Me.TxtDVU = New System.Windows.Forms.TextBox
        Me.TxtDV = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxtXmin = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxtUR_Rif = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtRapportoB_H = New System.Windows.Forms.TextBox
        Me.TxtTmin_UR = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TxtTmax_UR = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.PctGrafico = New System.Windows.Forms.PictureBox
        Me.EtiTipoDiagramma = New System.Windows.Forms.Label
        Me.NudQuota = New System.Windows.Forms.NumericUpDown
        Me.PnlDati = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.GrdTipoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudQuota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDati.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CmdScegli)
        Me.Panel1.Controls.Add(Me.CmdAnnulla)
        Me.Panel1.Controls.Add(Me.CmdCancella)
        Me.Panel1.Controls.Add(Me.BtnNuovo)
        Me.Panel1.Controls.Add(Me.CmdStampa)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(926, 30)
        Me.Panel1.TabIndex = 0
        '
        'CmdScegli
        '
        Me.CmdScegli.BackColor = System.Drawing.SystemColors.Control
        Me.CmdScegli.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdScegli.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdScegli.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScegli.ForeColor = System.Drawing.Color.Black
        Me.CmdScegli.Location = New System.Drawing.Point(320, 0)
        Me.CmdScegli.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdScegli.Name = "CmdScegli"
        Me.CmdScegli.Size = New System.Drawing.Size(80, 28)
        Me.CmdScegli.TabIndex = 5
        Me.CmdScegli.Text = "Scegli"
        Me.CmdScegli.UseVisualStyleBackColor = False
        '
        'CmdAnnulla
        '
        Me.CmdAnnulla.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAnnulla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdAnnulla.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAnnulla.ForeColor = System.Drawing.Color.Black
        Me.CmdAnnulla.Location = New System.Drawing.Point(240, 0)
        Me.CmdAnnulla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdAnnulla.Name = "CmdAnnulla"
        Me.CmdAnnulla.Size = New System.Drawing.Size(80, 28)
        Me.CmdAnnulla.TabIndex = 4
        Me.CmdAnnulla.Text = "Annulla"
        Me.CmdAnnulla.UseVisualStyleBackColor = False
        '
        'CmdCancella
        '
        Me.CmdCancella.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancella.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCancella.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCancella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancella.ForeColor = System.Drawing.Color.Black
        Me.CmdCancella.Location = New System.Drawing.Point(160, 0)
        Me.CmdCancella.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdCancella.Name = "CmdCancella"
        Me.CmdCancella.Size = New System.Drawing.Size(80, 28)
        Me.CmdCancella.TabIndex = 3
        Me.CmdCancella.Text = "Cancella"
        Me.CmdCancella.UseVisualStyleBackColor = False
        '
        'BtnNuovo
        '
        Me.BtnNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BtnNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuovo.ForeColor = System.Drawing.Color.Black
        Me.BtnNuovo.Location = New System.Drawing.Point(80, 0)
        Me.BtnNuovo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnNuovo.Name = "BtnNuovo"
        Me.BtnNuovo.Size = New System.Drawing.Size(80, 28)
        Me.BtnNuovo.TabIndex = 1
        Me.BtnNuovo.Text = "Nuovo"
        Me.BtnNuovo.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(0, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(80, 28)
        Me.CmdStampa.TabIndex = 0
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        Me.CmdStampa.Visible = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(844, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(80, 28)
        Me.CmdChiudi.TabIndex = 2
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 326)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Tbs  Min"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 351)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Tbs  Max"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 376)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 15)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "x - Max"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(17, 301)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Quota"
        '
        'TxtTMin
        '
        Me.TxtTMin.Location = New System.Drawing.Point(80, 323)
        Me.TxtTMin.Name = "TxtTMin"
        Me.TxtTMin.Size = New System.Drawing.Size(45, 21)
        Me.TxtTMin.TabIndex = 4
        '
        'TxtTMax
        '
        Me.TxtTMax.Location = New System.Drawing.Point(80, 348)
        Me.TxtTMax.Name = "TxtTMax"
        Me.TxtTMax.Size = New System.Drawing.Size(45, 21)
        Me.TxtTMax.TabIndex = 5
        '
        'TxtXmax
        '
        Me.TxtXmax.Location = New System.Drawing.Point(80, 373)
        Me.TxtXmax.Name = "TxtXmax"
        Me.TxtXmax.Size = New System.Drawing.Size(45, 21)
        Me.TxtXmax.TabIndex = 6
        '
        'CmdCrea
        '
        Me.CmdCrea.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCrea.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCrea.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCrea.ForeColor = System.Drawing.Color.Black
        Me.CmdCrea.Location = New System.Drawing.Point(20, 426)
        Me.CmdCrea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdCrea.Name = "CmdCrea"
        Me.CmdCrea.Size = New System.Drawing.Size(153, 65)
        Me.CmdCrea.TabIndex = 25
        Me.CmdCrea.Text = "Crea"
        Me.CmdCrea.UseVisualStyleBackColor = False
        '
        'GrdTipoDiagramma
        '
        Me.GrdTipoDiagramma.AllowUserToAddRows = False
        Me.GrdTipoDiagramma.AllowUserToDeleteRows = False
        Me.GrdTipoDiagramma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTipoDiagramma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdTipoDiagramma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTipoDiagramma.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodiceTipoDiagramma, Me.Tipo, Me.Quota, Me.TemperaturaMinima, Me.TemperaturaMassima, Me.TitoloMax, Me.TitoloMIn, Me.DT, Me.DTU, Me.DH, Me.DH_U, Me.DV, Me.DV_U, Me.DX, Me.DX_U})
        Me.GrdTipoDiagramma.Location = New System.Drawing.Point(11, 41)
        Me.GrdTipoDiagramma.MultiSelect = False
        Me.GrdTipoDiagramma.Name = "GrdTipoDiagramma"
        Me.GrdTipoDiagramma.Size = New System.Drawing.Size(904, 209)
        Me.GrdTipoDiagramma.TabIndex = 0
        '
        'CodiceTipoDiagramma
        '
        Me.CodiceTipoDiagramma.DataPropertyName = "CodiceDiagramma"
        Me.CodiceTipoDiagramma.HeaderText = "Codice"
        Me.CodiceTipoDiagramma.Name = "CodiceTipoDiagramma"
        Me.CodiceTipoDiagramma.ReadOnly = True
        Me.CodiceTipoDiagramma.Width = 45
        '
        'Tipo
        '
        Me.Tipo.DataPropertyName = "Tipo"
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Width = 200
        '
        'Quota
        '
        Me.Quota.DataPropertyName = "Quota"
        Me.Quota.HeaderText = "Quota"
        Me.Quota.Name = "Quota"
        Me.Quota.ReadOnly = True
        Me.Quota.Width = 45
        '
        'TemperaturaMinima
        '
        Me.TemperaturaMinima.DataPropertyName = "TemperaturaMin"
        Me.TemperaturaMinima.HeaderText = "Tbs Min"
        Me.TemperaturaMinima.Name = "TemperaturaMinima"
        Me.TemperaturaMinima.Width = 45
        '
        'TemperaturaMassima
        '
        Me.TemperaturaMassima.DataPropertyName = "TemperaturaMax"
        Me.TemperaturaMassima.HeaderText = "Tbs Max"
        Me.TemperaturaMassima.Name = "TemperaturaMassima"
        Me.TemperaturaMassima.Width = 45
        '
        'TitoloMax
        '
        Me.TitoloMax.DataPropertyName = "TitoloMax"
        Me.TitoloMax.HeaderText = "X max"
        Me.TitoloMax.Name = "TitoloMax"
        Me.TitoloMax.Width = 45
        '
        'TitoloMIn
        '
        Me.TitoloMIn.DataPropertyName = "TitoloMin"
        Me.TitoloMIn.HeaderText = "X min"
        Me.TitoloMIn.Name = "TitoloMIn"
        Me.TitoloMIn.Width = 45
        '
        'DT
        '
        Me.DT.DataPropertyName = "DT"
        Me.DT.HeaderText = "DT"
        Me.DT.Name = "DT"
        Me.DT.Width = 45
        '
        'DTU
        '
        Me.DTU.DataPropertyName = "DTU"
        Me.DTU.HeaderText = "DT_U"
        Me.DTU.Name = "DTU"
        Me.DTU.Width = 45
        '
        'DH
        '
        Me.DH.DataPropertyName = "DH"
        Me.DH.HeaderText = "DH"
        Me.DH.Name = "DH"
        Me.DH.Width = 45
        '
        'DH_U
        '
        Me.DH_U.DataPropertyName = "DHU"
        Me.DH_U.HeaderText = "DH_U"
        Me.DH_U.Name = "DH_U"
        Me.DH_U.Width = 45
        '
        'DV
        '
        Me.DV.DataPropertyName = "DV"
        Me.DV.FillWeight = 50.0!
        Me.DV.HeaderText = "DV"
        Me.DV.Name = "DV"
        Me.DV.Width = 45
        '
        'DV_U
        '
        Me.DV_U.DataPropertyName = "DVU"
        Me.DV_U.HeaderText = "DV_U"
        Me.DV_U.Name = "DV_U"
        Me.DV_U.Width = 45
        '
        'DX
        '
        Me.DX.DataPropertyName = "DX"
        Me.DX.HeaderText = "DX"
        Me.DX.Name = "DX"
        Me.DX.Width = 45
        '
        'DX_U
        '
        Me.DX_U.DataPropertyName = "DXU"
        Me.DX_U.HeaderText = "DX_U"
        Me.DX_U.Name = "DX_U"
        Me.DX_U.Width = 45
        '
        'TxtTipo
        '
        Me.TxtTipo.Location = New System.Drawing.Point(173, 265)
        Me.TxtTipo.MaxLength = 50
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.Size = New System.Drawing.Size(383, 21)
        Me.TxtTipo.TabIndex = 2
        '
        'TxtCodice
        '
        Me.TxtCodice.Location = New System.Drawing.Point(80, 265)
        Me.TxtCodice.MaxLength = 2
        Me.TxtCodice.Name = "TxtCodice"
        Me.TxtCodice.Size = New System.Drawing.Size(45, 21)
        Me.TxtCodice.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(140, 268)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 15)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Tipo"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(13, 264)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 15)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Codice"
        '
        'EtiUM1
        '
        Me.EtiUM1.AutoSize = True
        Me.EtiUM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUM1.ForeColor = System.Drawing.Color.Blue
        Me.EtiUM1.Location = New System.Drawing.Point(131, 326)
        Me.EtiUM1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiUM1.Name = "EtiUM1"
        Me.EtiUM1.Size = New System.Drawing.Size(30, 15)
        Me.EtiUM1.TabIndex = 60
        Me.EtiUM1.Text = "[°C]"
        Me.EtiUM1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(131, 376)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 15)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "[g/kg]"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(131, 351)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "[°C]"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(140, 300)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 16)
        Me.Label19.TabIndex = 69
        Me.Label19.Text = "[m]"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiSpiega
        '
        Me.EtiSpiega.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiSpiega.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiSpiega.Location = New System.Drawing.Point(177, 426)
        Me.EtiSpiega.Name = "EtiSpiega"
        Me.EtiSpiega.Size = New System.Drawing.Size(487, 65)
        Me.EtiSpiega.TabIndex = 70
        Me.EtiSpiega.Text = "Label8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(106, 36)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 15)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "[°C]"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(106, 60)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 19)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "[kJ/kg]"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(106, 10)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "[°C]"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDH
        '
        Me.TxtDH.Location = New System.Drawing.Point(56, 59)
        Me.TxtDH.Name = "TxtDH"
        Me.TxtDH.Size = New System.Drawing.Size(40, 21)
        Me.TxtDH.TabIndex = 11
        '
        'TxtDTU
        '
        Me.TxtDTU.Location = New System.Drawing.Point(56, 33)
        Me.TxtDTU.Name = "TxtDTU"
        Me.TxtDTU.Size = New System.Drawing.Size(40, 21)
        Me.TxtDTU.TabIndex = 10
        '
        'TxtDT
        '
        Me.TxtDT.Location = New System.Drawing.Point(56, 7)
        Me.TxtDT.Name = "TxtDT"
        Me.TxtDT.Size = New System.Drawing.Size(40, 21)
        Me.TxtDT.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 62)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 15)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "DH"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 36)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 15)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Dt_U"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 10)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 15)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "Dt"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(106, 86)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 19)
        Me.Label15.TabIndex = 82
        Me.Label15.Text = "[kJ/kg]"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDHU
        '
        Me.TxtDHU.Location = New System.Drawing.Point(56, 85)
        Me.TxtDHU.Name = "TxtDHU"
        Me.TxtDHU.Size = New System.Drawing.Size(40, 21)
        Me.TxtDHU.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 88)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 15)
        Me.Label16.TabIndex = 80
        Me.Label16.Text = "DH_U"
        '
        'TxtDXU
        '
        Me.TxtDXU.Location = New System.Drawing.Point(214, 85)
        Me.TxtDXU.Name = "TxtDXU"
        Me.TxtDXU.Size = New System.Drawing.Size(40, 21)
        Me.TxtDXU.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(167, 88)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 15)
        Me.Label18.TabIndex = 92
        Me.Label18.Text = "DX_U"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(265, 36)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 15)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "[°C]"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(265, 60)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 19)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "[g/kg]"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(265, 10)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 15)
        Me.Label22.TabIndex = 89
        Me.Label22.Text = "[°C]"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDX
        '
        Me.TxtDX.Location = New System.Drawing.Point(214, 59)
        Me.TxtDX.Name = "TxtDX"
        Me.TxtDX.Size = New System.Drawing.Size(40, 21)
        Me.TxtDX.TabIndex = 15
        '
        'TxtDVU
        '
        Me.TxtDVU.Location = New System.Drawing.Point(214, 33)
        Me.TxtDVU.Name = "TxtDVU"
        Me.TxtDVU.Size = New System.Drawing.Size(40, 21)
        Me.TxtDVU.TabIndex = 14
        '
        'TxtDV
        '
        Me.TxtDV.Location = New System.Drawing.Point(214, 7)
        Me.TxtDV.Name = "TxtDV"
        Me.TxtDV.Size = New System.Drawing.Size(40, 21)
        Me.TxtDV.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(167, 62)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 15)
        Me.Label23.TabIndex = 85
        Me.Label23.Text = "DX"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(167, 36)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 15)
        Me.Label24.TabIndex = 84
        Me.Label24.Text = "DV_U"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(167, 10)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 15)
        Me.Label25.TabIndex = 83
        Me.Label25.Text = "DV"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(131, 401)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 15)
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "[g/kg]"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtXmin
        '
        Me.TxtXmin.Enabled = False
        Me.TxtXmin.Location = New System.Drawing.Point(80, 398)
        Me.TxtXmin.Name = "TxtXmin"
        Me.TxtXmin.Size = New System.Drawing.Size(45, 21)
        Me.TxtXmin.TabIndex = 7
        Me.TxtXmin.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 401)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 15)
        Me.Label27.TabIndex = 95
        Me.Label27.Text = "x - Min"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(445, 60)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 15)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "[%]"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUR_Rif
        '
        Me.TxtUR_Rif.Location = New System.Drawing.Point(395, 59)
        Me.TxtUR_Rif.Name = "TxtUR_Rif"
        Me.TxtUR_Rif.Size = New System.Drawing.Size(40, 21)
        Me.TxtUR_Rif.TabIndex = 20
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(311, 62)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 15)
        Me.Label31.TabIndex = 111
        Me.Label31.Text = "UR_Rif"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(444, 10)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 15)
        Me.Label34.TabIndex = 108
        Me.Label34.Text = "[°C]"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRapportoB_H
        '
        Me.txtRapportoB_H.Location = New System.Drawing.Point(395, 85)
        Me.txtRapportoB_H.Name = "txtRapportoB_H"
        Me.txtRapportoB_H.Size = New System.Drawing.Size(40, 21)
        Me.txtRapportoB_H.TabIndex = 21
        '
        'TxtTmin_UR
        '
        Me.TxtTmin_UR.Location = New System.Drawing.Point(395, 7)
        Me.TxtTmin_UR.Name = "TxtTmin_UR"
        Me.TxtTmin_UR.Size = New System.Drawing.Size(40, 21)
        Me.TxtTmin_UR.TabIndex = 17
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(311, 88)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(82, 15)
        Me.Label36.TabIndex = 103
        Me.Label36.Text = "RapportoB_H"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(311, 10)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 15)
        Me.Label37.TabIndex = 102
        Me.Label37.Text = "Tmin_UR"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(443, 34)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 15)
        Me.Label38.TabIndex = 116
        Me.Label38.Text = "[°C]"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTmax_UR
        '
        Me.TxtTmax_UR.Location = New System.Drawing.Point(395, 33)
        Me.TxtTmax_UR.Name = "TxtTmax_UR"
        Me.TxtTmax_UR.Size = New System.Drawing.Size(40, 21)
        Me.TxtTmax_UR.TabIndex = 18
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(311, 36)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(63, 15)
        Me.Label39.TabIndex = 114
        Me.Label39.Text = "TMax_UR"
        '
        'PctGrafico
        '
        Me.PctGrafico.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PctGrafico.Location = New System.Drawing.Point(671, 256)
        Me.PctGrafico.Name = "PctGrafico"
        Me.PctGrafico.Size = New System.Drawing.Size(249, 235)
        Me.PctGrafico.TabIndex = 117
        Me.PctGrafico.TabStop = False
        '
        'EtiTipoDiagramma
        '
        Me.EtiTipoDiagramma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiTipoDiagramma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTipoDiagramma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiTipoDiagramma.ForeColor = System.Drawing.Color.Blue
        Me.EtiTipoDiagramma.Location = New System.Drawing.Point(641, 256)
        Me.EtiTipoDiagramma.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiTipoDiagramma.Name = "EtiTipoDiagramma"
        Me.EtiTipoDiagramma.Size = New System.Drawing.Size(28, 19)
        Me.EtiTipoDiagramma.TabIndex = 118
        Me.EtiTipoDiagramma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NudQuota
        '
        Me.NudQuota.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NudQuota.Location = New System.Drawing.Point(80, 298)
        Me.NudQuota.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NudQuota.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.NudQuota.Name = "NudQuota"
        Me.NudQuota.Size = New System.Drawing.Size(56, 21)
        Me.NudQuota.TabIndex = 3
        '
        'PnlDati
        '
        Me.PnlDati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlDati.Controls.Add(Me.Label32)
        Me.PnlDati.Controls.Add(Me.Label14)
        Me.PnlDati.Controls.Add(Me.Label12)
        Me.PnlDati.Controls.Add(Me.Label11)
        Me.PnlDati.Controls.Add(Me.TxtDT)
        Me.PnlDati.Controls.Add(Me.Label38)
        Me.PnlDati.Controls.Add(Me.TxtDTU)
        Me.PnlDati.Controls.Add(Me.TxtTmax_UR)
        Me.PnlDati.Controls.Add(Me.TxtDH)
        Me.PnlDati.Controls.Add(Me.Label39)
        Me.PnlDati.Controls.Add(Me.Label10)
        Me.PnlDati.Controls.Add(Me.Label29)
        Me.PnlDati.Controls.Add(Me.Label9)
        Me.PnlDati.Controls.Add(Me.TxtUR_Rif)
        Me.PnlDati.Controls.Add(Me.Label8)
        Me.PnlDati.Controls.Add(Me.Label31)
        Me.PnlDati.Controls.Add(Me.Label16)
        Me.PnlDati.Controls.Add(Me.Label34)
        Me.PnlDati.Controls.Add(Me.TxtDHU)
        Me.PnlDati.Controls.Add(Me.txtRapportoB_H)
        Me.PnlDati.Controls.Add(Me.Label15)
        Me.PnlDati.Controls.Add(Me.TxtTmin_UR)
        Me.PnlDati.Controls.Add(Me.Label25)
        Me.PnlDati.Controls.Add(Me.Label36)
        Me.PnlDati.Controls.Add(Me.Label24)
        Me.PnlDati.Controls.Add(Me.Label37)
        Me.PnlDati.Controls.Add(Me.Label23)
        Me.PnlDati.Controls.Add(Me.TxtDV)
        Me.PnlDati.Controls.Add(Me.TxtDVU)
        Me.PnlDati.Controls.Add(Me.TxtDX)
        Me.PnlDati.Controls.Add(Me.Label22)
        Me.PnlDati.Controls.Add(Me.Label21)
        Me.PnlDati.Controls.Add(Me.Label20)
        Me.PnlDati.Controls.Add(Me.Label18)
        Me.PnlDati.Controls.Add(Me.TxtDXU)
        Me.PnlDati.Enabled = False
        Me.PnlDati.Location = New System.Drawing.Point(177, 299)
        Me.PnlDati.Name = "PnlDati"
        Me.PnlDati.Size = New System.Drawing.Size(486, 120)
        Me.PnlDati.TabIndex = 8
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(265, 86)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 19)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "[g/kg]"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmDatiDiagrammi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(926, 500)
        Me.Controls.Add(Me.EtiTipoDiagramma)
        Me.Controls.Add(Me.PnlDati)
        Me.Controls.Add(Me.NudQuota)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TxtXmin)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.EtiSpiega)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.EtiUM1)
        Me.Controls.Add(Me.TxtTipo)
        Me.Controls.Add(Me.TxtCodice)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GrdTipoDiagramma)
        Me.Controls.Add(Me.CmdCrea)
        Me.Controls.Add(Me.TxtXmax)
        Me.Controls.Add(Me.TxtTMax)
        Me.Controls.Add(Me.TxtTMin)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PctGrafico)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmDatiDiagrammi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati Diagrammi"
        Me.Panel1.ResumeLayout(False)
        CType(Me.GrdTipoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudQuota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDati.ResumeLayout(False)
        Me.PnlDati.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtTMin As System.Windows.Forms.TextBox
    Friend WithEvents TxtTMax As System.Windows.Forms.TextBox
    Friend WithEvents TxtXmax As System.Windows.Forms.TextBox
    Private WithEvents CmdCrea As System.Windows.Forms.Button
    Friend WithEvents GrdTipoDiagramma As System.Windows.Forms.DataGridView
    Private WithEvents BtnNuovo As System.Windows.Forms.Button
    Friend WithEvents TxtTipo As System.Windows.Forms.TextBox
    Friend WithEvents TxtCodice As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EtiUM1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents EtiSpiega As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtDH As System.Windows.Forms.TextBox
    Friend WithEvents TxtDTU As System.Windows.Forms.TextBox
    Friend WithEvents TxtDT As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtDHU As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtDXU As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TxtDX As System.Windows.Forms.TextBox
    Friend WithEvents TxtDVU As System.Windows.Forms.TextBox
    Friend WithEvents TxtDV As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtXmin As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtUR_Rif As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtRapportoB_H As System.Windows.Forms.TextBox
    Friend WithEvents TxtTmin_UR As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TxtTmax_UR As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Private WithEvents CmdCancella As System.Windows.Forms.Button
    Friend WithEvents PctGrafico As System.Windows.Forms.PictureBox
    Friend WithEvents EtiTipoDiagramma As System.Windows.Forms.Label
    Friend WithEvents NudQuota As System.Windows.Forms.NumericUpDown
    Friend WithEvents PnlDati As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Private WithEvents CmdAnnulla As System.Windows.Forms.Button
    Friend WithEvents CodiceTipoDiagramma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TemperaturaMinima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TemperaturaMassima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitoloMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TitoloMIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DTU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DH_U As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DV_U As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DX_U As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents CmdScegli As System.Windows.Forms.Button

End Class
