Partial Class FrmVariaProva
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CdmDatiProva = New System.Windows.Forms.Button()
        Me.CmdCancella = New System.Windows.Forms.Button()
        Me.CmdNuovo = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdCalcola = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.PnlScegliDati = New System.Windows.Forms.Panel()
        Me.CkP2_PM = New System.Windows.Forms.RadioButton()
        Me.CkTM_PM = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CkUmM_PM = New System.Windows.Forms.RadioButton()
        Me.CkP1_PM = New System.Windows.Forms.RadioButton()
        Me.CkP1_P2 = New System.Windows.Forms.RadioButton()
        Me.GrdVaria = New System.Windows.Forms.DataGridView()
        Me.PnlMiscela = New System.Windows.Forms.Panel()
        Me.NumUR1 = New System.Windows.Forms.NumericUpDown()
        Me.NumTemperatura1 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EtiPortata1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.EtiUM_P1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPortata1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtEtichetta1 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.NumUR2 = New System.Windows.Forms.NumericUpDown()
        Me.NumTemperatura2 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.EtiPortata2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtEtichetta2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtPortata2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.EtiUM_P2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.NumURM = New System.Windows.Forms.NumericUpDown()
        Me.NumTemperaturaM = New System.Windows.Forms.NumericUpDown()
        Me.EtiURM = New System.Windows.Forms.Label()
        Me.EtiTemperaturaM = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.EtiPortataM = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.EtiUM_PM = New System.Windows.Forms.Label()
        Me.TxtPortataM = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtEtichettaM = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CkPunti = New System.Windows.Forms.CheckBox()
        Me.CkGrafico = New System.Windows.Forms.CheckBox()
        Me.Ck_Percentuale = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmbUnitaMisura = New System.Windows.Forms.ComboBox()
        Me.GrdPuntoDiagramma = New System.Windows.Forms.DataGridView()
        Me.Etichetta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_bs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x_1000 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_ru = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_BU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdPuntoDiagramma0 = New System.Windows.Forms.DataGridView()
        Me.GrdTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CkUR2_Pot = New System.Windows.Forms.RadioButton()
        Me.CkT2_Pot = New System.Windows.Forms.RadioButton()
        Me.CkUR2_Port = New System.Windows.Forms.RadioButton()
        Me.CkT2_Port = New System.Windows.Forms.RadioButton()
        Me.CkPot_Port = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CmbDatiIngresso = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CmdTipolinee = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.CmdDatiProva = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GrpDatiPunto = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.EtiQ_m3h_P3 = New System.Windows.Forms.Label()
        Me.EtiQ_m3h_P2 = New System.Windows.Forms.Label()
        Me.EtiQ_m3h_P1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.EtiQ_mkgh_P3 = New System.Windows.Forms.Label()
        Me.EtiQ_mkgh_P2 = New System.Windows.Forms.Label()
        Me.EtiQ_mkgh_P1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.EtiQ_m_P3 = New System.Windows.Forms.Label()
        Me.EtiQ_m_P2 = New System.Windows.Forms.Label()
        Me.EtiQ_m_P1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EtiEtichetta_P2 = New System.Windows.Forms.Label()
        Me.EtiEtichetta_P1 = New System.Windows.Forms.Label()
        Me.EtiH_P3 = New System.Windows.Forms.Label()
        Me.EtiEtichetta_P3 = New System.Windows.Forms.Label()
        Me.EtiX_P3 = New System.Windows.Forms.Label()
        Me.Eti_UR_P2 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.EtiPv_P2 = New System.Windows.Forms.Label()
        Me.EtiT_bu_P3 = New System.Windows.Forms.Label()
        Me.EtiPvSat_P2 = New System.Windows.Forms.Label()
        Me.EtiV_d_P3 = New System.Windows.Forms.Label()
        Me.EtiT_ru_P2 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.EtiT_bs_P2 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.EtiV_d_P2 = New System.Windows.Forms.Label()
        Me.EtiT_bs_P3 = New System.Windows.Forms.Label()
        Me.EtiT_bu_P2 = New System.Windows.Forms.Label()
        Me.EtiT_ru_P3 = New System.Windows.Forms.Label()
        Me.EtiX_P2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.EtiH_P2 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Eti_UR_P1 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.EtiPv_P1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.EtiPvSat_P1 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.EtiT_ru_P1 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.EtiT_bs_P1 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.EtiV_d_P1 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.EtiT_bu_P1 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.EtiX_P1 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.EtiH_P1 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Eti_UR_P3 = New System.Windows.Forms.Label()
        Me.EtiPvSat_P3 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.EtiPv_P3 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel6.SuspendLayout()
        Me.PnlScegliDati.SuspendLayout()
        CType(Me.GrdVaria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMiscela.SuspendLayout()
        CType(Me.NumUR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTemperatura1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumUR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTemperatura2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.NumURM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTemperaturaM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntoDiagramma0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GrpDatiPunto.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CdmDatiProva)
        Me.Panel6.Controls.Add(Me.CmdCancella)
        Me.Panel6.Controls.Add(Me.CmdNuovo)
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdCalcola)
        Me.Panel6.Controls.Add(Me.CmdStampa)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1147, 30)
        Me.Panel6.TabIndex = 64
        Me.Panel6.TabStop = True
        '
        'CdmDatiProva
        '
        Me.CdmDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CdmDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CdmDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CdmDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CdmDatiProva.Location = New System.Drawing.Point(481, -1)
        Me.CdmDatiProva.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CdmDatiProva.Name = "CdmDatiProva"
        Me.CdmDatiProva.Size = New System.Drawing.Size(107, 28)
        Me.CdmDatiProva.TabIndex = 5
        Me.CdmDatiProva.TabStop = False
        Me.CdmDatiProva.Text = "Dati Prova"
        Me.CdmDatiProva.UseVisualStyleBackColor = False
        '
        'CmdCancella
        '
        Me.CmdCancella.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancella.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCancella.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCancella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancella.ForeColor = System.Drawing.Color.Black
        Me.CmdCancella.Location = New System.Drawing.Point(214, 0)
        Me.CmdCancella.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdCancella.Name = "CmdCancella"
        Me.CmdCancella.Size = New System.Drawing.Size(107, 28)
        Me.CmdCancella.TabIndex = 2
        Me.CmdCancella.TabStop = False
        Me.CmdCancella.Text = "Cancella"
        Me.CmdCancella.UseVisualStyleBackColor = False
        '
        'CmdNuovo
        '
        Me.CmdNuovo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNuovo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdNuovo.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdNuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNuovo.ForeColor = System.Drawing.Color.Black
        Me.CmdNuovo.Location = New System.Drawing.Point(107, 0)
        Me.CmdNuovo.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdNuovo.Name = "CmdNuovo"
        Me.CmdNuovo.Size = New System.Drawing.Size(107, 28)
        Me.CmdNuovo.TabIndex = 1
        Me.CmdNuovo.TabStop = False
        Me.CmdNuovo.Text = "&Nuovo"
        Me.CmdNuovo.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(1038, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 28)
        Me.CmdChiudi.TabIndex = 4
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdCalcola
        '
        Me.CmdCalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCalcola.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCalcola.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCalcola.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCalcola.ForeColor = System.Drawing.Color.Black
        Me.CmdCalcola.Location = New System.Drawing.Point(0, 0)
        Me.CmdCalcola.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(107, 28)
        Me.CmdCalcola.TabIndex = 0
        Me.CmdCalcola.TabStop = False
        Me.CmdCalcola.Text = "Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Enabled = False
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(341, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(107, 28)
        Me.CmdStampa.TabIndex = 3
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'PnlScegliDati
        '
        Me.PnlScegliDati.BackColor = System.Drawing.Color.MediumTurquoise
        Me.PnlScegliDati.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlScegliDati.Controls.Add(Me.CkP2_PM)
        Me.PnlScegliDati.Controls.Add(Me.CkTM_PM)
        Me.PnlScegliDati.Controls.Add(Me.Label5)
        Me.PnlScegliDati.Controls.Add(Me.CkUmM_PM)
        Me.PnlScegliDati.Controls.Add(Me.CkP1_PM)
        Me.PnlScegliDati.Controls.Add(Me.CkP1_P2)
        Me.PnlScegliDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlScegliDati.Location = New System.Drawing.Point(25, 67)
        Me.PnlScegliDati.Name = "PnlScegliDati"
        Me.PnlScegliDati.Size = New System.Drawing.Size(497, 92)
        Me.PnlScegliDati.TabIndex = 65
        Me.PnlScegliDati.TabStop = True
        '
        'CkP2_PM
        '
        Me.CkP2_PM.BackColor = System.Drawing.Color.Transparent
        Me.CkP2_PM.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkP2_PM.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkP2_PM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkP2_PM.Location = New System.Drawing.Point(157, 37)
        Me.CkP2_PM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkP2_PM.Name = "CkP2_PM"
        Me.CkP2_PM.Size = New System.Drawing.Size(168, 20)
        Me.CkP2_PM.TabIndex = 2
        Me.CkP2_PM.Text = "Portata 2 + Portata M"
        Me.CkP2_PM.UseVisualStyleBackColor = False
        '
        'CkTM_PM
        '
        Me.CkTM_PM.BackColor = System.Drawing.Color.Transparent
        Me.CkTM_PM.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkTM_PM.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkTM_PM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTM_PM.Location = New System.Drawing.Point(157, 64)
        Me.CkTM_PM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkTM_PM.Name = "CkTM_PM"
        Me.CkTM_PM.Size = New System.Drawing.Size(176, 20)
        Me.CkTM_PM.TabIndex = 3
        Me.CkTM_PM.Text = "Tempetura M + Portata M"
        Me.CkTM_PM.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(166, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Scegliere i Dati da  Fornire"
        '
        'CkUmM_PM
        '
        Me.CkUmM_PM.BackColor = System.Drawing.Color.Transparent
        Me.CkUmM_PM.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkUmM_PM.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkUmM_PM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUmM_PM.Location = New System.Drawing.Point(328, 37)
        Me.CkUmM_PM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkUmM_PM.Name = "CkUmM_PM"
        Me.CkUmM_PM.Size = New System.Drawing.Size(160, 20)
        Me.CkUmM_PM.TabIndex = 5
        Me.CkUmM_PM.Text = "Um. Re. M + Portata M"
        Me.CkUmM_PM.UseVisualStyleBackColor = False
        '
        'CkP1_PM
        '
        Me.CkP1_PM.Checked = True
        Me.CkP1_PM.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkP1_PM.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkP1_PM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkP1_PM.Location = New System.Drawing.Point(3, 63)
        Me.CkP1_PM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkP1_PM.Name = "CkP1_PM"
        Me.CkP1_PM.Size = New System.Drawing.Size(153, 20)
        Me.CkP1_PM.TabIndex = 1
        Me.CkP1_PM.TabStop = True
        Me.CkP1_PM.Text = "Portata 1 + Portata M"
        Me.CkP1_PM.UseVisualStyleBackColor = True
        '
        'CkP1_P2
        '
        Me.CkP1_P2.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.CkP1_P2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkP1_P2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkP1_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkP1_P2.Location = New System.Drawing.Point(3, 36)
        Me.CkP1_P2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkP1_P2.Name = "CkP1_P2"
        Me.CkP1_P2.Size = New System.Drawing.Size(154, 20)
        Me.CkP1_P2.TabIndex = 0
        Me.CkP1_P2.Text = "&Portata 1 + Portata 2"
        Me.CkP1_P2.UseVisualStyleBackColor = False
        '
        'GrdVaria
        '
        Me.GrdVaria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdVaria.Location = New System.Drawing.Point(26, 664)
        Me.GrdVaria.Name = "GrdVaria"
        Me.GrdVaria.Size = New System.Drawing.Size(737, 84)
        Me.GrdVaria.TabIndex = 66
        Me.GrdVaria.TabStop = False
        '
        'PnlMiscela
        '
        Me.PnlMiscela.BackColor = System.Drawing.Color.MediumTurquoise
        Me.PnlMiscela.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlMiscela.Controls.Add(Me.NumUR1)
        Me.PnlMiscela.Controls.Add(Me.NumTemperatura1)
        Me.PnlMiscela.Controls.Add(Me.Label12)
        Me.PnlMiscela.Controls.Add(Me.Label11)
        Me.PnlMiscela.Controls.Add(Me.Label8)
        Me.PnlMiscela.Controls.Add(Me.EtiPortata1)
        Me.PnlMiscela.Controls.Add(Me.Label10)
        Me.PnlMiscela.Controls.Add(Me.Label9)
        Me.PnlMiscela.Controls.Add(Me.EtiUM_P1)
        Me.PnlMiscela.Controls.Add(Me.Label1)
        Me.PnlMiscela.Controls.Add(Me.TxtPortata1)
        Me.PnlMiscela.Controls.Add(Me.Label17)
        Me.PnlMiscela.Controls.Add(Me.TxtEtichetta1)
        Me.PnlMiscela.Location = New System.Drawing.Point(25, 178)
        Me.PnlMiscela.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlMiscela.Name = "PnlMiscela"
        Me.PnlMiscela.Size = New System.Drawing.Size(241, 158)
        Me.PnlMiscela.TabIndex = 67
        '
        'NumUR1
        '
        Me.NumUR1.DecimalPlaces = 1
        Me.NumUR1.Location = New System.Drawing.Point(94, 99)
        Me.NumUR1.Name = "NumUR1"
        Me.NumUR1.Size = New System.Drawing.Size(65, 22)
        Me.NumUR1.TabIndex = 68
        '
        'NumTemperatura1
        '
        Me.NumTemperatura1.DecimalPlaces = 1
        Me.NumTemperatura1.Location = New System.Drawing.Point(94, 74)
        Me.NumTemperatura1.Name = "NumTemperatura1"
        Me.NumTemperatura1.Size = New System.Drawing.Size(65, 22)
        Me.NumTemperatura1.TabIndex = 67
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(24, 40)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "&Etichetta"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(172, 102)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 16)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(172, 77)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "[°C]"
        '
        'EtiPortata1
        '
        Me.EtiPortata1.BackColor = System.Drawing.Color.Aqua
        Me.EtiPortata1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata1.Location = New System.Drawing.Point(169, 7)
        Me.EtiPortata1.Name = "EtiPortata1"
        Me.EtiPortata1.Size = New System.Drawing.Size(65, 22)
        Me.EtiPortata1.TabIndex = 64
        Me.EtiPortata1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(53, 102)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "U. R."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(55, 77)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "tbs"
        '
        'EtiUM_P1
        '
        Me.EtiUM_P1.AutoSize = True
        Me.EtiUM_P1.Location = New System.Drawing.Point(172, 127)
        Me.EtiUM_P1.Name = "EtiUM_P1"
        Me.EtiUM_P1.Size = New System.Drawing.Size(36, 16)
        Me.EtiUM_P1.TabIndex = 62
        Me.EtiUM_P1.Text = "UM1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Punto 1"
        '
        'TxtPortata1
        '
        Me.TxtPortata1.Location = New System.Drawing.Point(94, 124)
        Me.TxtPortata1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata1.MaxLength = 5
        Me.TxtPortata1.Name = "TxtPortata1"
        Me.TxtPortata1.Size = New System.Drawing.Size(65, 22)
        Me.TxtPortata1.TabIndex = 3
        Me.TxtPortata1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 127)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 16)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Portata"
        '
        'TxtEtichetta1
        '
        Me.TxtEtichetta1.Location = New System.Drawing.Point(94, 37)
        Me.TxtEtichetta1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichetta1.MaxLength = 2
        Me.TxtEtichetta1.Name = "TxtEtichetta1"
        Me.TxtEtichetta1.Size = New System.Drawing.Size(36, 22)
        Me.TxtEtichetta1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.NumUR2)
        Me.Panel5.Controls.Add(Me.NumTemperatura2)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.EtiPortata2)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.TxtEtichetta2)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.TxtPortata2)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.EtiUM_P2)
        Me.Panel5.Location = New System.Drawing.Point(274, 178)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(241, 158)
        Me.Panel5.TabIndex = 68
        '
        'NumUR2
        '
        Me.NumUR2.DecimalPlaces = 1
        Me.NumUR2.Location = New System.Drawing.Point(88, 99)
        Me.NumUR2.Name = "NumUR2"
        Me.NumUR2.Size = New System.Drawing.Size(65, 22)
        Me.NumUR2.TabIndex = 69
        '
        'NumTemperatura2
        '
        Me.NumTemperatura2.DecimalPlaces = 1
        Me.NumTemperatura2.Location = New System.Drawing.Point(88, 74)
        Me.NumTemperatura2.Name = "NumTemperatura2"
        Me.NumTemperatura2.Size = New System.Drawing.Size(65, 22)
        Me.NumTemperatura2.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(166, 102)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 40)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 16)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Etichetta"
        '
        'EtiPortata2
        '
        Me.EtiPortata2.BackColor = System.Drawing.Color.Aqua
        Me.EtiPortata2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortata2.Location = New System.Drawing.Point(158, 7)
        Me.EtiPortata2.Name = "EtiPortata2"
        Me.EtiPortata2.Size = New System.Drawing.Size(65, 22)
        Me.EtiPortata2.TabIndex = 65
        Me.EtiPortata2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(166, 77)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "[°C]"
        '
        'TxtEtichetta2
        '
        Me.TxtEtichetta2.Location = New System.Drawing.Point(88, 37)
        Me.TxtEtichetta2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichetta2.MaxLength = 2
        Me.TxtEtichetta2.Name = "TxtEtichetta2"
        Me.TxtEtichetta2.Size = New System.Drawing.Size(36, 22)
        Me.TxtEtichetta2.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(45, 102)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 16)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "U. R."
        '
        'TxtPortata2
        '
        Me.TxtPortata2.Location = New System.Drawing.Point(88, 124)
        Me.TxtPortata2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortata2.MaxLength = 5
        Me.TxtPortata2.Name = "TxtPortata2"
        Me.TxtPortata2.Size = New System.Drawing.Size(65, 22)
        Me.TxtPortata2.TabIndex = 3
        Me.TxtPortata2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(47, 77)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 16)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "tbs"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(22, 127)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 16)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Portata"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 7)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Punto 2"
        '
        'EtiUM_P2
        '
        Me.EtiUM_P2.AutoSize = True
        Me.EtiUM_P2.Location = New System.Drawing.Point(166, 127)
        Me.EtiUM_P2.Name = "EtiUM_P2"
        Me.EtiUM_P2.Size = New System.Drawing.Size(42, 16)
        Me.EtiUM_P2.TabIndex = 63
        Me.EtiUM_P2.Text = "U M 2"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.NumURM)
        Me.Panel3.Controls.Add(Me.NumTemperaturaM)
        Me.Panel3.Controls.Add(Me.EtiURM)
        Me.Panel3.Controls.Add(Me.EtiTemperaturaM)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.EtiPortataM)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.EtiUM_PM)
        Me.Panel3.Controls.Add(Me.TxtPortataM)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TxtEtichettaM)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(522, 178)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(241, 158)
        Me.Panel3.TabIndex = 69
        '
        'NumURM
        '
        Me.NumURM.DecimalPlaces = 1
        Me.NumURM.Location = New System.Drawing.Point(116, 99)
        Me.NumURM.Name = "NumURM"
        Me.NumURM.Size = New System.Drawing.Size(65, 22)
        Me.NumURM.TabIndex = 72
        '
        'NumTemperaturaM
        '
        Me.NumTemperaturaM.DecimalPlaces = 1
        Me.NumTemperaturaM.Location = New System.Drawing.Point(116, 74)
        Me.NumTemperaturaM.Name = "NumTemperaturaM"
        Me.NumTemperaturaM.Size = New System.Drawing.Size(65, 22)
        Me.NumTemperaturaM.TabIndex = 66
        '
        'EtiURM
        '
        Me.EtiURM.BackColor = System.Drawing.Color.Aqua
        Me.EtiURM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiURM.Location = New System.Drawing.Point(0, 103)
        Me.EtiURM.Name = "EtiURM"
        Me.EtiURM.Size = New System.Drawing.Size(65, 22)
        Me.EtiURM.TabIndex = 71
        Me.EtiURM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiTemperaturaM
        '
        Me.EtiTemperaturaM.BackColor = System.Drawing.Color.Aqua
        Me.EtiTemperaturaM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiTemperaturaM.Location = New System.Drawing.Point(169, 29)
        Me.EtiTemperaturaM.Name = "EtiTemperaturaM"
        Me.EtiTemperaturaM.Size = New System.Drawing.Size(65, 22)
        Me.EtiTemperaturaM.TabIndex = 67
        Me.EtiTemperaturaM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(190, 102)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 16)
        Me.Label28.TabIndex = 70
        Me.Label28.Text = "%"
        '
        'EtiPortataM
        '
        Me.EtiPortataM.BackColor = System.Drawing.Color.Aqua
        Me.EtiPortataM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPortataM.Location = New System.Drawing.Point(169, 7)
        Me.EtiPortataM.Name = "EtiPortataM"
        Me.EtiPortataM.Size = New System.Drawing.Size(65, 22)
        Me.EtiPortataM.TabIndex = 66
        Me.EtiPortataM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(190, 77)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 16)
        Me.Label29.TabIndex = 69
        Me.Label29.Text = "[°C]"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(68, 102)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 16)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "U. R."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(79, 77)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 16)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "tbs"
        '
        'EtiUM_PM
        '
        Me.EtiUM_PM.AutoSize = True
        Me.EtiUM_PM.Location = New System.Drawing.Point(187, 127)
        Me.EtiUM_PM.Name = "EtiUM_PM"
        Me.EtiUM_PM.Size = New System.Drawing.Size(46, 16)
        Me.EtiUM_PM.TabIndex = 64
        Me.EtiUM_PM.Text = "U M M"
        '
        'TxtPortataM
        '
        Me.TxtPortataM.Location = New System.Drawing.Point(116, 124)
        Me.TxtPortataM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPortataM.MaxLength = 5
        Me.TxtPortataM.Name = "TxtPortataM"
        Me.TxtPortataM.Size = New System.Drawing.Size(65, 22)
        Me.TxtPortataM.TabIndex = 3
        Me.TxtPortataM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(54, 127)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Portata"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 7)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Punto M       (Miscela)"
        '
        'TxtEtichettaM
        '
        Me.TxtEtichettaM.Location = New System.Drawing.Point(116, 37)
        Me.TxtEtichettaM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEtichettaM.MaxLength = 2
        Me.TxtEtichettaM.Name = "TxtEtichettaM"
        Me.TxtEtichettaM.Size = New System.Drawing.Size(36, 22)
        Me.TxtEtichettaM.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 40)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 16)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Etichetta"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.MediumTurquoise
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.CkPunti)
        Me.Panel4.Controls.Add(Me.CkGrafico)
        Me.Panel4.Controls.Add(Me.Ck_Percentuale)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.CmbUnitaMisura)
        Me.Panel4.Location = New System.Drawing.Point(528, 76)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(241, 89)
        Me.Panel4.TabIndex = 70
        '
        'CkPunti
        '
        Me.CkPunti.AutoSize = True
        Me.CkPunti.Checked = True
        Me.CkPunti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPunti.Location = New System.Drawing.Point(150, 53)
        Me.CkPunti.Name = "CkPunti"
        Me.CkPunti.Size = New System.Drawing.Size(56, 20)
        Me.CkPunti.TabIndex = 63
        Me.CkPunti.Text = "Punti"
        Me.CkPunti.UseVisualStyleBackColor = True
        '
        'CkGrafico
        '
        Me.CkGrafico.AutoSize = True
        Me.CkGrafico.Checked = True
        Me.CkGrafico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkGrafico.Location = New System.Drawing.Point(149, 12)
        Me.CkGrafico.Name = "CkGrafico"
        Me.CkGrafico.Size = New System.Drawing.Size(70, 20)
        Me.CkGrafico.TabIndex = 62
        Me.CkGrafico.Text = "Grafico"
        Me.CkGrafico.UseVisualStyleBackColor = True
        '
        'Ck_Percentuale
        '
        Me.Ck_Percentuale.AutoSize = True
        Me.Ck_Percentuale.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ck_Percentuale.Enabled = False
        Me.Ck_Percentuale.Location = New System.Drawing.Point(3, 53)
        Me.Ck_Percentuale.Name = "Ck_Percentuale"
        Me.Ck_Percentuale.Size = New System.Drawing.Size(110, 20)
        Me.Ck_Percentuale.TabIndex = 1
        Me.Ck_Percentuale.Text = "Portate  in    %"
        Me.Ck_Percentuale.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 16)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "U. M."
        '
        'CmbUnitaMisura
        '
        Me.CmbUnitaMisura.FormattingEnabled = True
        Me.CmbUnitaMisura.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbUnitaMisura.Location = New System.Drawing.Point(45, 10)
        Me.CmbUnitaMisura.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUnitaMisura.Name = "CmbUnitaMisura"
        Me.CmbUnitaMisura.Size = New System.Drawing.Size(74, 24)
        Me.CmbUnitaMisura.TabIndex = 0
        '
        'GrdPuntoDiagramma
        '
        Me.GrdPuntoDiagramma.AllowUserToAddRows = False
        Me.GrdPuntoDiagramma.AllowUserToDeleteRows = False
        Me.GrdPuntoDiagramma.AllowUserToOrderColumns = True
        Me.GrdPuntoDiagramma.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.NullValue = Nothing
        Me.GrdPuntoDiagramma.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPuntoDiagramma.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntoDiagramma.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdPuntoDiagramma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntoDiagramma.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Etichetta, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_ru, Me.t_BU, Me.m_v})
        Me.GrdPuntoDiagramma.Location = New System.Drawing.Point(25, 342)
        Me.GrdPuntoDiagramma.Name = "GrdPuntoDiagramma"
        Me.GrdPuntoDiagramma.RowHeadersWidth = 20
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntoDiagramma.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdPuntoDiagramma.Size = New System.Drawing.Size(737, 113)
        Me.GrdPuntoDiagramma.TabIndex = 71
        '
        'Etichetta
        '
        Me.Etichetta.DataPropertyName = "Etichetta"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle4
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 60
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N1"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle5
        Me.t_bs.HeaderText = "Temperatura [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        Me.t_bs.Width = 70
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle6
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.Width = 70
        '
        'h
        '
        Me.h.DataPropertyName = "h"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.h.DefaultCellStyle = DataGridViewCellStyle7
        Me.h.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.Width = 70
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N4"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle8
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.Width = 70
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N3"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle9
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        Me.v_s.Width = 70
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N1"
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle10
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.Width = 70
        '
        't_ru
        '
        Me.t_ru.DataPropertyName = "t_ru"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N1"
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_ru.DefaultCellStyle = DataGridViewCellStyle11
        Me.t_ru.HeaderText = "Temperat. Rugiada  [°C]"
        Me.t_ru.Name = "t_ru"
        Me.t_ru.Width = 70
        '
        't_BU
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N1"
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle12
        Me.t_BU.HeaderText = "Temperatura Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.Width = 70
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N4"
        DataGridViewCellStyle13.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle13
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.Width = 70
        '
        'GrdPuntoDiagramma0
        '
        Me.GrdPuntoDiagramma0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntoDiagramma0.Location = New System.Drawing.Point(25, 461)
        Me.GrdPuntoDiagramma0.Name = "GrdPuntoDiagramma0"
        Me.GrdPuntoDiagramma0.Size = New System.Drawing.Size(737, 106)
        Me.GrdPuntoDiagramma0.TabIndex = 72
        Me.GrdPuntoDiagramma0.TabStop = False
        '
        'GrdTrasformazioni
        '
        Me.GrdTrasformazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTrasformazioni.Location = New System.Drawing.Point(26, 573)
        Me.GrdTrasformazioni.Name = "GrdTrasformazioni"
        Me.GrdTrasformazioni.Size = New System.Drawing.Size(737, 84)
        Me.GrdTrasformazioni.TabIndex = 73
        Me.GrdTrasformazioni.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Turquoise
        Me.GroupBox1.Controls.Add(Me.CkUR2_Pot)
        Me.GroupBox1.Controls.Add(Me.CkT2_Pot)
        Me.GroupBox1.Controls.Add(Me.CkUR2_Port)
        Me.GroupBox1.Controls.Add(Me.CkT2_Port)
        Me.GroupBox1.Controls.Add(Me.CkPot_Port)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(274, 612)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 66)
        Me.GroupBox1.TabIndex = 76
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Indicare i dati da fornire"
        '
        'CkUR2_Pot
        '
        Me.CkUR2_Pot.BackColor = System.Drawing.Color.Transparent
        Me.CkUR2_Pot.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkUR2_Pot.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkUR2_Pot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2_Pot.Location = New System.Drawing.Point(186, 20)
        Me.CkUR2_Pot.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkUR2_Pot.Name = "CkUR2_Pot"
        Me.CkUR2_Pot.Size = New System.Drawing.Size(168, 20)
        Me.CkUR2_Pot.TabIndex = 3
        Me.CkUR2_Pot.Text = "Umidità Rel. 2   Potenza"
        Me.CkUR2_Pot.UseVisualStyleBackColor = False
        '
        'CkT2_Pot
        '
        Me.CkT2_Pot.BackColor = System.Drawing.Color.Transparent
        Me.CkT2_Pot.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkT2_Pot.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkT2_Pot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkT2_Pot.Location = New System.Drawing.Point(5, 20)
        Me.CkT2_Pot.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkT2_Pot.Name = "CkT2_Pot"
        Me.CkT2_Pot.Size = New System.Drawing.Size(170, 19)
        Me.CkT2_Pot.TabIndex = 1
        Me.CkT2_Pot.Text = "&Temperatura 2  Potenza"
        Me.CkT2_Pot.UseVisualStyleBackColor = False
        '
        'CkUR2_Port
        '
        Me.CkUR2_Port.BackColor = System.Drawing.Color.Transparent
        Me.CkUR2_Port.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkUR2_Port.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkUR2_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkUR2_Port.Location = New System.Drawing.Point(186, 40)
        Me.CkUR2_Port.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkUR2_Port.Name = "CkUR2_Port"
        Me.CkUR2_Port.Size = New System.Drawing.Size(168, 20)
        Me.CkUR2_Port.TabIndex = 4
        Me.CkUR2_Port.Text = "Umidità Rel. 2    Portata"
        Me.CkUR2_Port.UseVisualStyleBackColor = False
        '
        'CkT2_Port
        '
        Me.CkT2_Port.BackColor = System.Drawing.Color.Transparent
        Me.CkT2_Port.Checked = True
        Me.CkT2_Port.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkT2_Port.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkT2_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkT2_Port.Location = New System.Drawing.Point(5, 40)
        Me.CkT2_Port.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkT2_Port.Name = "CkT2_Port"
        Me.CkT2_Port.Size = New System.Drawing.Size(166, 20)
        Me.CkT2_Port.TabIndex = 2
        Me.CkT2_Port.TabStop = True
        Me.CkT2_Port.Text = "Temperatura 2   Portata"
        Me.CkT2_Port.UseVisualStyleBackColor = False
        '
        'CkPot_Port
        '
        Me.CkPot_Port.BackColor = System.Drawing.Color.Transparent
        Me.CkPot_Port.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.CkPot_Port.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CkPot_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPot_Port.Location = New System.Drawing.Point(365, 20)
        Me.CkPot_Port.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CkPot_Port.Name = "CkPot_Port"
        Me.CkPot_Port.Size = New System.Drawing.Size(135, 20)
        Me.CkPot_Port.TabIndex = 5
        Me.CkPot_Port.Text = "Potenza + Portata"
        Me.CkPot_Port.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.MediumTurquoise
        Me.GroupBox6.Controls.Add(Me.CmbDatiIngresso)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(746, 74)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(490, 66)
        Me.GroupBox6.TabIndex = 77
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "&Dati da fornire"
        '
        'CmbDatiIngresso
        '
        Me.CmbDatiIngresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatiIngresso.FormattingEnabled = True
        Me.CmbDatiIngresso.Location = New System.Drawing.Point(8, 25)
        Me.CmbDatiIngresso.Name = "CmbDatiIngresso"
        Me.CmbDatiIngresso.Size = New System.Drawing.Size(469, 24)
        Me.CmbDatiIngresso.TabIndex = 92
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.MediumTurquoise
        Me.GroupBox7.Controls.Add(Me.CmdTipolinee)
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(780, 257)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(244, 66)
        Me.GroupBox7.TabIndex = 79
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Portata"
        '
        'CmdTipolinee
        '
        Me.CmdTipolinee.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmdTipolinee.Location = New System.Drawing.Point(220, 8)
        Me.CmdTipolinee.Name = "CmdTipolinee"
        Me.CmdTipolinee.Size = New System.Drawing.Size(22, 26)
        Me.CmdTipolinee.TabIndex = 94
        Me.CmdTipolinee.TabStop = False
        Me.CmdTipolinee.Text = "C"
        Me.CmdTipolinee.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(149, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 20)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Punti"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "Unit. Mis. "
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(138, 46)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(70, 20)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Grafico"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView1.Location = New System.Drawing.Point(301, 461)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 20
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1.Size = New System.Drawing.Size(734, 118)
        Me.DataGridView1.TabIndex = 78
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Etichetta"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn1.HeaderText = "Etichetta"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "t_bs"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N1"
        DataGridViewCellStyle19.NullValue = Nothing
        DataGridViewCellStyle19.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn2.HeaderText = "Temperatura [°C]"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Temperatura a bulbo secco"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UR100"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        DataGridViewCellStyle20.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn3.HeaderText = "Umidità Relativa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Umidità Relativa"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "h"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn4.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Entalpia Totale dell'aria"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "x_1000"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N4"
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "Titolo  Vapore [g/kg] "
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "v_s"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N3"
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn6.HeaderText = "Volume Specifico [m3/kg]"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Volume Specifico "
        Me.DataGridViewTextBoxColumn6.Width = 70
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "p_v"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N1"
        DataGridViewCellStyle24.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pressione Vapore   [Pa]"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "t_ru"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N1"
        DataGridViewCellStyle25.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn8.HeaderText = "Temperat. Rugiada  [°C]"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "t_BU"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N1"
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn9.HeaderText = "Temperatura Bulbo Um.   [°C]"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "m_v"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N4"
        DataGridViewCellStyle27.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn10.HeaderText = "Massa Volumica [kg/m3]"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel1.Controls.Add(Me.CmdDatiProva)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(791, 154)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(261, 65)
        Me.FlowLayoutPanel1.TabIndex = 80
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(1, 2)
        Me.Button1.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 25)
        Me.Button1.TabIndex = 4
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Chiudi"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(88, 2)
        Me.Button7.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 25)
        Me.Button7.TabIndex = 9
        Me.Button7.TabStop = False
        Me.Button7.Text = "&Salva"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'CmdDatiProva
        '
        Me.CmdDatiProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDatiProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDatiProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDatiProva.ForeColor = System.Drawing.Color.Black
        Me.CmdDatiProva.Location = New System.Drawing.Point(175, 2)
        Me.CmdDatiProva.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.CmdDatiProva.Name = "CmdDatiProva"
        Me.CmdDatiProva.Size = New System.Drawing.Size(85, 25)
        Me.CmdDatiProva.TabIndex = 8
        Me.CmdDatiProva.TabStop = False
        Me.CmdDatiProva.Text = "&Dati Prova"
        Me.CmdDatiProva.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(1, 30)
        Me.Button2.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 25)
        Me.Button2.TabIndex = 5
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Nuovo"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(88, 30)
        Me.Button3.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 25)
        Me.Button3.TabIndex = 10
        Me.Button3.TabStop = False
        Me.Button3.Text = "&Calcola"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(175, 30)
        Me.Button4.Margin = New System.Windows.Forms.Padding(1, 2, 1, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 25)
        Me.Button4.TabIndex = 6
        Me.Button4.TabStop = False
        Me.Button4.Text = "&Cancella"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GrpDatiPunto
        '
        Me.GrpDatiPunto.Controls.Add(Me.Label21)
        Me.GrpDatiPunto.Controls.Add(Me.Label22)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m3h_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m3h_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m3h_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label23)
        Me.GrpDatiPunto.Controls.Add(Me.Label24)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_mkgh_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_mkgh_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_mkgh_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label25)
        Me.GrpDatiPunto.Controls.Add(Me.Label26)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiQ_m_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label27)
        Me.GrpDatiPunto.Controls.Add(Me.Label32)
        Me.GrpDatiPunto.Controls.Add(Me.Label33)
        Me.GrpDatiPunto.Controls.Add(Me.Label34)
        Me.GrpDatiPunto.Controls.Add(Me.EtiEtichetta_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiEtichetta_P1)
        Me.GrpDatiPunto.Controls.Add(Me.EtiH_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiEtichetta_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiX_P3)
        Me.GrpDatiPunto.Controls.Add(Me.Eti_UR_P2)
        Me.GrpDatiPunto.Controls.Add(Me.Label38)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPv_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bu_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPvSat_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiV_d_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_ru_P2)
        Me.GrpDatiPunto.Controls.Add(Me.Label37)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bs_P2)
        Me.GrpDatiPunto.Controls.Add(Me.Label36)
        Me.GrpDatiPunto.Controls.Add(Me.EtiV_d_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bs_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bu_P2)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_ru_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiX_P2)
        Me.GrpDatiPunto.Controls.Add(Me.Label35)
        Me.GrpDatiPunto.Controls.Add(Me.EtiH_P2)
        Me.GrpDatiPunto.Controls.Add(Me.Label39)
        Me.GrpDatiPunto.Controls.Add(Me.Eti_UR_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label40)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPv_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label41)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPvSat_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label42)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_ru_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label43)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bs_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label44)
        Me.GrpDatiPunto.Controls.Add(Me.EtiV_d_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label45)
        Me.GrpDatiPunto.Controls.Add(Me.EtiT_bu_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label46)
        Me.GrpDatiPunto.Controls.Add(Me.EtiX_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label47)
        Me.GrpDatiPunto.Controls.Add(Me.EtiH_P1)
        Me.GrpDatiPunto.Controls.Add(Me.Label48)
        Me.GrpDatiPunto.Controls.Add(Me.Eti_UR_P3)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPvSat_P3)
        Me.GrpDatiPunto.Controls.Add(Me.Label49)
        Me.GrpDatiPunto.Controls.Add(Me.Label50)
        Me.GrpDatiPunto.Controls.Add(Me.Label51)
        Me.GrpDatiPunto.Controls.Add(Me.EtiPv_P3)
        Me.GrpDatiPunto.Controls.Add(Me.Label52)
        Me.GrpDatiPunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpDatiPunto.Location = New System.Drawing.Point(849, 392)
        Me.GrpDatiPunto.Margin = New System.Windows.Forms.Padding(0)
        Me.GrpDatiPunto.Name = "GrpDatiPunto"
        Me.GrpDatiPunto.Size = New System.Drawing.Size(253, 310)
        Me.GrpDatiPunto.TabIndex = 81
        Me.GrpDatiPunto.TabStop = False
        Me.GrpDatiPunto.Text = "Dati Punti"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(191, 282)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 15)
        Me.Label21.TabIndex = 128
        Me.Label21.Text = "[m³/h]"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(8, 279)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 20)
        Me.Label22.TabIndex = 127
        Me.Label22.Text = "qvh"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiQ_m3h_P3
        '
        Me.EtiQ_m3h_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m3h_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m3h_P3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_m3h_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m3h_P3.Location = New System.Drawing.Point(146, 280)
        Me.EtiQ_m3h_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m3h_P3.Name = "EtiQ_m3h_P3"
        Me.EtiQ_m3h_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m3h_P3.TabIndex = 126
        Me.EtiQ_m3h_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_m3h_P2
        '
        Me.EtiQ_m3h_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m3h_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m3h_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_m3h_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m3h_P2.Location = New System.Drawing.Point(99, 280)
        Me.EtiQ_m3h_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m3h_P2.Name = "EtiQ_m3h_P2"
        Me.EtiQ_m3h_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m3h_P2.TabIndex = 125
        Me.EtiQ_m3h_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_m3h_P1
        '
        Me.EtiQ_m3h_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m3h_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m3h_P1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_m3h_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m3h_P1.Location = New System.Drawing.Point(52, 280)
        Me.EtiQ_m3h_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m3h_P1.Name = "EtiQ_m3h_P1"
        Me.EtiQ_m3h_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m3h_P1.TabIndex = 124
        Me.EtiQ_m3h_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(191, 262)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 15)
        Me.Label23.TabIndex = 123
        Me.Label23.Text = "[kg/h]"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 259)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 20)
        Me.Label24.TabIndex = 122
        Me.Label24.Text = "qmh"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiQ_mkgh_P3
        '
        Me.EtiQ_mkgh_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_mkgh_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_mkgh_P3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_mkgh_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_mkgh_P3.Location = New System.Drawing.Point(146, 260)
        Me.EtiQ_mkgh_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_mkgh_P3.Name = "EtiQ_mkgh_P3"
        Me.EtiQ_mkgh_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_mkgh_P3.TabIndex = 121
        Me.EtiQ_mkgh_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_mkgh_P2
        '
        Me.EtiQ_mkgh_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_mkgh_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_mkgh_P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_mkgh_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_mkgh_P2.Location = New System.Drawing.Point(99, 260)
        Me.EtiQ_mkgh_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_mkgh_P2.Name = "EtiQ_mkgh_P2"
        Me.EtiQ_mkgh_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_mkgh_P2.TabIndex = 120
        Me.EtiQ_mkgh_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_mkgh_P1
        '
        Me.EtiQ_mkgh_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_mkgh_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_mkgh_P1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiQ_mkgh_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_mkgh_P1.Location = New System.Drawing.Point(52, 260)
        Me.EtiQ_mkgh_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_mkgh_P1.Name = "EtiQ_mkgh_P1"
        Me.EtiQ_mkgh_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_mkgh_P1.TabIndex = 119
        Me.EtiQ_mkgh_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(191, 242)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 15)
        Me.Label25.TabIndex = 118
        Me.Label25.Text = "[kg/s]"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(8, 239)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 20)
        Me.Label26.TabIndex = 117
        Me.Label26.Text = "q_m"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiQ_m_P3
        '
        Me.EtiQ_m_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m_P3.Location = New System.Drawing.Point(146, 240)
        Me.EtiQ_m_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m_P3.Name = "EtiQ_m_P3"
        Me.EtiQ_m_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m_P3.TabIndex = 116
        Me.EtiQ_m_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_m_P2
        '
        Me.EtiQ_m_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m_P2.Location = New System.Drawing.Point(99, 240)
        Me.EtiQ_m_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m_P2.Name = "EtiQ_m_P2"
        Me.EtiQ_m_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m_P2.TabIndex = 115
        Me.EtiQ_m_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiQ_m_P1
        '
        Me.EtiQ_m_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiQ_m_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiQ_m_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiQ_m_P1.Location = New System.Drawing.Point(52, 240)
        Me.EtiQ_m_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiQ_m_P1.Name = "EtiQ_m_P1"
        Me.EtiQ_m_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiQ_m_P1.TabIndex = 114
        Me.EtiQ_m_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(146, 20)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 19)
        Me.Label27.TabIndex = 113
        Me.Label27.Text = "3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(99, 20)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 19)
        Me.Label32.TabIndex = 112
        Me.Label32.Text = "2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(52, 20)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 19)
        Me.Label33.TabIndex = 111
        Me.Label33.Text = "1 "
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(7, 43)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 16)
        Me.Label34.TabIndex = 110
        Me.Label34.Text = "Etichetta"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiEtichetta_P2
        '
        Me.EtiEtichetta_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEtichetta_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEtichetta_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiEtichetta_P2.Location = New System.Drawing.Point(99, 40)
        Me.EtiEtichetta_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiEtichetta_P2.Name = "EtiEtichetta_P2"
        Me.EtiEtichetta_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiEtichetta_P2.TabIndex = 109
        Me.EtiEtichetta_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiEtichetta_P1
        '
        Me.EtiEtichetta_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEtichetta_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEtichetta_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiEtichetta_P1.Location = New System.Drawing.Point(52, 40)
        Me.EtiEtichetta_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiEtichetta_P1.Name = "EtiEtichetta_P1"
        Me.EtiEtichetta_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiEtichetta_P1.TabIndex = 108
        Me.EtiEtichetta_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiH_P3
        '
        Me.EtiH_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiH_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiH_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiH_P3.Location = New System.Drawing.Point(146, 120)
        Me.EtiH_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiH_P3.Name = "EtiH_P3"
        Me.EtiH_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiH_P3.TabIndex = 3
        Me.EtiH_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiEtichetta_P3
        '
        Me.EtiEtichetta_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiEtichetta_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiEtichetta_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiEtichetta_P3.Location = New System.Drawing.Point(146, 40)
        Me.EtiEtichetta_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiEtichetta_P3.Name = "EtiEtichetta_P3"
        Me.EtiEtichetta_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiEtichetta_P3.TabIndex = 107
        Me.EtiEtichetta_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiX_P3
        '
        Me.EtiX_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiX_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiX_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiX_P3.Location = New System.Drawing.Point(146, 100)
        Me.EtiX_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiX_P3.Name = "EtiX_P3"
        Me.EtiX_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiX_P3.TabIndex = 2
        Me.EtiX_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Eti_UR_P2
        '
        Me.Eti_UR_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Eti_UR_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eti_UR_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Eti_UR_P2.Location = New System.Drawing.Point(99, 140)
        Me.Eti_UR_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eti_UR_P2.Name = "Eti_UR_P2"
        Me.Eti_UR_P2.Size = New System.Drawing.Size(45, 19)
        Me.Eti_UR_P2.TabIndex = 106
        Me.Eti_UR_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(8, 181)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 16)
        Me.Label38.TabIndex = 31
        Me.Label38.Text = "t_ru"
        '
        'EtiPv_P2
        '
        Me.EtiPv_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPv_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPv_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPv_P2.Location = New System.Drawing.Point(99, 220)
        Me.EtiPv_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPv_P2.Name = "EtiPv_P2"
        Me.EtiPv_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiPv_P2.TabIndex = 105
        Me.EtiPv_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiT_bu_P3
        '
        Me.EtiT_bu_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bu_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bu_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bu_P3.Location = New System.Drawing.Point(146, 80)
        Me.EtiT_bu_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bu_P3.Name = "EtiT_bu_P3"
        Me.EtiT_bu_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bu_P3.TabIndex = 1
        Me.EtiT_bu_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPvSat_P2
        '
        Me.EtiPvSat_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvSat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvSat_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPvSat_P2.Location = New System.Drawing.Point(99, 200)
        Me.EtiPvSat_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPvSat_P2.Name = "EtiPvSat_P2"
        Me.EtiPvSat_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiPvSat_P2.TabIndex = 104
        Me.EtiPvSat_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiV_d_P3
        '
        Me.EtiV_d_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiV_d_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiV_d_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiV_d_P3.Location = New System.Drawing.Point(146, 160)
        Me.EtiV_d_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiV_d_P3.Name = "EtiV_d_P3"
        Me.EtiV_d_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiV_d_P3.TabIndex = 5
        Me.EtiV_d_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiT_ru_P2
        '
        Me.EtiT_ru_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_ru_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_ru_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_ru_P2.Location = New System.Drawing.Point(99, 180)
        Me.EtiT_ru_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_ru_P2.Name = "EtiT_ru_P2"
        Me.EtiT_ru_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_ru_P2.TabIndex = 103
        Me.EtiT_ru_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(8, 161)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 16)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "v_d"
        '
        'EtiT_bs_P2
        '
        Me.EtiT_bs_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bs_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bs_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bs_P2.Location = New System.Drawing.Point(99, 60)
        Me.EtiT_bs_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bs_P2.Name = "EtiT_bs_P2"
        Me.EtiT_bs_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bs_P2.TabIndex = 98
        Me.EtiT_bs_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(191, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 15)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "[°C]"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiV_d_P2
        '
        Me.EtiV_d_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiV_d_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiV_d_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiV_d_P2.Location = New System.Drawing.Point(99, 160)
        Me.EtiV_d_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiV_d_P2.Name = "EtiV_d_P2"
        Me.EtiV_d_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiV_d_P2.TabIndex = 102
        Me.EtiV_d_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiT_bs_P3
        '
        Me.EtiT_bs_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bs_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bs_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bs_P3.Location = New System.Drawing.Point(146, 60)
        Me.EtiT_bs_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bs_P3.Name = "EtiT_bs_P3"
        Me.EtiT_bs_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bs_P3.TabIndex = 0
        Me.EtiT_bs_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiT_bu_P2
        '
        Me.EtiT_bu_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bu_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bu_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bu_P2.Location = New System.Drawing.Point(99, 80)
        Me.EtiT_bu_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bu_P2.Name = "EtiT_bu_P2"
        Me.EtiT_bu_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bu_P2.TabIndex = 99
        Me.EtiT_bu_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiT_ru_P3
        '
        Me.EtiT_ru_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_ru_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_ru_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_ru_P3.Location = New System.Drawing.Point(146, 180)
        Me.EtiT_ru_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_ru_P3.Name = "EtiT_ru_P3"
        Me.EtiT_ru_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_ru_P3.TabIndex = 6
        Me.EtiT_ru_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiX_P2
        '
        Me.EtiX_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiX_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiX_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiX_P2.Location = New System.Drawing.Point(99, 100)
        Me.EtiX_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiX_P2.Name = "EtiX_P2"
        Me.EtiX_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiX_P2.TabIndex = 100
        Me.EtiX_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(8, 141)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 16)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "UR"
        '
        'EtiH_P2
        '
        Me.EtiH_P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiH_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiH_P2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiH_P2.Location = New System.Drawing.Point(99, 120)
        Me.EtiH_P2.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiH_P2.Name = "EtiH_P2"
        Me.EtiH_P2.Size = New System.Drawing.Size(45, 19)
        Me.EtiH_P2.TabIndex = 101
        Me.EtiH_P2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(191, 82)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 15)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "[°C]"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Eti_UR_P1
        '
        Me.Eti_UR_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Eti_UR_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eti_UR_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Eti_UR_P1.Location = New System.Drawing.Point(52, 140)
        Me.Eti_UR_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.Eti_UR_P1.Name = "Eti_UR_P1"
        Me.Eti_UR_P1.Size = New System.Drawing.Size(45, 19)
        Me.Eti_UR_P1.TabIndex = 97
        Me.Eti_UR_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(8, 82)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 15)
        Me.Label40.TabIndex = 36
        Me.Label40.Text = "t_bu"
        '
        'EtiPv_P1
        '
        Me.EtiPv_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPv_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPv_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPv_P1.Location = New System.Drawing.Point(52, 220)
        Me.EtiPv_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPv_P1.Name = "EtiPv_P1"
        Me.EtiPv_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiPv_P1.TabIndex = 96
        Me.EtiPv_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(191, 102)
        Me.Label41.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(42, 15)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "[g/kg]"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiPvSat_P1
        '
        Me.EtiPvSat_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvSat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvSat_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPvSat_P1.Location = New System.Drawing.Point(52, 200)
        Me.EtiPvSat_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPvSat_P1.Name = "EtiPvSat_P1"
        Me.EtiPvSat_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiPvSat_P1.TabIndex = 95
        Me.EtiPvSat_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(191, 122)
        Me.Label42.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 15)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "[kJ/kg]"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiT_ru_P1
        '
        Me.EtiT_ru_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_ru_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_ru_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_ru_P1.Location = New System.Drawing.Point(52, 180)
        Me.EtiT_ru_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_ru_P1.Name = "EtiT_ru_P1"
        Me.EtiT_ru_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_ru_P1.TabIndex = 94
        Me.EtiT_ru_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(8, 121)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 16)
        Me.Label43.TabIndex = 34
        Me.Label43.Text = "h"
        '
        'EtiT_bs_P1
        '
        Me.EtiT_bs_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bs_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bs_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bs_P1.Location = New System.Drawing.Point(52, 60)
        Me.EtiT_bs_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bs_P1.Name = "EtiT_bs_P1"
        Me.EtiT_bs_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bs_P1.TabIndex = 89
        Me.EtiT_bs_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(191, 142)
        Me.Label44.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 15)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "[%]"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiV_d_P1
        '
        Me.EtiV_d_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiV_d_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiV_d_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiV_d_P1.Location = New System.Drawing.Point(52, 160)
        Me.EtiV_d_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiV_d_P1.Name = "EtiV_d_P1"
        Me.EtiV_d_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiV_d_P1.TabIndex = 93
        Me.EtiV_d_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(8, 101)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 16)
        Me.Label45.TabIndex = 35
        Me.Label45.Text = "x"
        '
        'EtiT_bu_P1
        '
        Me.EtiT_bu_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiT_bu_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiT_bu_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiT_bu_P1.Location = New System.Drawing.Point(52, 80)
        Me.EtiT_bu_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiT_bu_P1.Name = "EtiT_bu_P1"
        Me.EtiT_bu_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiT_bu_P1.TabIndex = 90
        Me.EtiT_bu_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(191, 182)
        Me.Label46.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(30, 15)
        Me.Label46.TabIndex = 15
        Me.Label46.Text = "[°C]"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiX_P1
        '
        Me.EtiX_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiX_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiX_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiX_P1.Location = New System.Drawing.Point(52, 100)
        Me.EtiX_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiX_P1.Name = "EtiX_P1"
        Me.EtiX_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiX_P1.TabIndex = 91
        Me.EtiX_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(191, 162)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 15)
        Me.Label47.TabIndex = 14
        Me.Label47.Text = "[m³/kg]"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiH_P1
        '
        Me.EtiH_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiH_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiH_P1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiH_P1.Location = New System.Drawing.Point(52, 120)
        Me.EtiH_P1.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiH_P1.Name = "EtiH_P1"
        Me.EtiH_P1.Size = New System.Drawing.Size(45, 19)
        Me.EtiH_P1.TabIndex = 92
        Me.EtiH_P1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(8, 61)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(40, 16)
        Me.Label48.TabIndex = 30
        Me.Label48.Text = "t_bs"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Eti_UR_P3
        '
        Me.Eti_UR_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Eti_UR_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Eti_UR_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Eti_UR_P3.Location = New System.Drawing.Point(146, 140)
        Me.Eti_UR_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.Eti_UR_P3.Name = "Eti_UR_P3"
        Me.Eti_UR_P3.Size = New System.Drawing.Size(45, 19)
        Me.Eti_UR_P3.TabIndex = 88
        Me.Eti_UR_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EtiPvSat_P3
        '
        Me.EtiPvSat_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPvSat_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPvSat_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPvSat_P3.Location = New System.Drawing.Point(146, 200)
        Me.EtiPvSat_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPvSat_P3.Name = "EtiPvSat_P3"
        Me.EtiPvSat_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiPvSat_P3.TabIndex = 7
        Me.EtiPvSat_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(191, 222)
        Me.Label49.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 15)
        Me.Label49.TabIndex = 17
        Me.Label49.Text = "[Pa]"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(8, 199)
        Me.Label50.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(40, 20)
        Me.Label50.TabIndex = 85
        Me.Label50.Text = "pvs"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(191, 202)
        Me.Label51.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 15)
        Me.Label51.TabIndex = 16
        Me.Label51.Text = "[Pa]"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiPv_P3
        '
        Me.EtiPv_P3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPv_P3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPv_P3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtiPv_P3.Location = New System.Drawing.Point(146, 220)
        Me.EtiPv_P3.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPv_P3.Name = "EtiPv_P3"
        Me.EtiPv_P3.Size = New System.Drawing.Size(45, 19)
        Me.EtiPv_P3.TabIndex = 8
        Me.EtiPv_P3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(8, 219)
        Me.Label52.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 20)
        Me.Label52.TabIndex = 87
        Me.Label52.Text = "pv"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmVariaProva
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1147, 760)
        Me.Controls.Add(Me.GrpDatiPunto)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrdTrasformazioni)
        Me.Controls.Add(Me.GrdPuntoDiagramma0)
        Me.Controls.Add(Me.GrdPuntoDiagramma)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.PnlMiscela)
        Me.Controls.Add(Me.GrdVaria)
        Me.Controls.Add(Me.PnlScegliDati)
        Me.Controls.Add(Me.Panel6)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmVariaProva"
        Me.Text = "FrmVariaProva"
        Me.Panel6.ResumeLayout(False)
        Me.PnlScegliDati.ResumeLayout(False)
        Me.PnlScegliDati.PerformLayout()
        CType(Me.GrdVaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMiscela.ResumeLayout(False)
        Me.PnlMiscela.PerformLayout()
        CType(Me.NumUR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTemperatura1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumUR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTemperatura2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumURM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTemperaturaM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntoDiagramma0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GrpDatiPunto.ResumeLayout(False)
        Me.GrpDatiPunto.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
