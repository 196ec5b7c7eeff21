<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTabelleDataset
    Inherits System.Windows.Forms.Form

    'Form override dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmdEsportaSchema = New System.Windows.Forms.Button()
        Me.CmdEsporta = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.TrasformazioniCor = New System.Windows.Forms.TabControl()
        Me.TabTabelleDsCalcoli = New System.Windows.Forms.TabPage()
        Me.LstTabelleDsCalcoli = New System.Windows.Forms.ListBox()
        Me.GrdTabelle = New System.Windows.Forms.DataGridView()
        Me.UR = New System.Windows.Forms.TabPage()
        Me.CmbDiagrammi = New System.Windows.Forms.ComboBox()
        Me.DatiPunti_URDataGridView = New System.Windows.Forms.DataGridView()
        Me.CoefficientiPressione = New System.Windows.Forms.TabPage()
        Me.CoefficientiPressioneDataGridView = New System.Windows.Forms.DataGridView()
        Me.Trasformazioni = New System.Windows.Forms.TabPage()
        Me.GrdTipoTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.TabTrasformazioni = New System.Windows.Forms.TabPage()
        Me.GrdGF = New System.Windows.Forms.DataGridView()
        Me.GrdUM = New System.Windows.Forms.DataGridView()
        Me.GrdPuntiTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.GrdTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.GrdPuntoDiagramma = New System.Windows.Forms.DataGridView()
        Me.TabDsMateriali = New System.Windows.Forms.TabPage()
        Me.LstMateriali = New System.Windows.Forms.ListBox()
        Me.GrdMateriali = New System.Windows.Forms.DataGridView()
        Me.TabDsMatCo = New System.Windows.Forms.TabPage()
        Me.LstTabelleMatCo = New System.Windows.Forms.ListBox()
        Me.GrdMatCo = New System.Windows.Forms.DataGridView()
        Me.DatiProgettoCor = New System.Windows.Forms.TabPage()
        Me.GrdProegettoCor = New System.Windows.Forms.DataGridView()
        Me.LstProgettoCor = New System.Windows.Forms.ListBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrdTabelleSalvadati = New System.Windows.Forms.DataGridView()
        Me.LstTabelleDsSalvaDati = New System.Windows.Forms.ListBox()
        Me.Panel1.SuspendLayout()
        Me.TrasformazioniCor.SuspendLayout()
        Me.TabTabelleDsCalcoli.SuspendLayout()
        CType(Me.GrdTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UR.SuspendLayout()
        CType(Me.DatiPunti_URDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CoefficientiPressione.SuspendLayout()
        CType(Me.CoefficientiPressioneDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Trasformazioni.SuspendLayout()
        CType(Me.GrdTipoTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTrasformazioni.SuspendLayout()
        CType(Me.GrdGF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntiTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDsMateriali.SuspendLayout()
        CType(Me.GrdMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDsMatCo.SuspendLayout()
        CType(Me.GrdMatCo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatiProgettoCor.SuspendLayout()
        CType(Me.GrdProegettoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.GrdTabelleSalvadati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.CmdEsportaSchema)
        Me.Panel1.Controls.Add(Me.CmdEsporta)
        Me.Panel1.Controls.Add(Me.CmdChiudi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1093, 30)
        Me.Panel1.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(871, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 28)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Chiudi"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CmdEsportaSchema
        '
        Me.CmdEsportaSchema.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEsportaSchema.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdEsportaSchema.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdEsportaSchema.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsportaSchema.ForeColor = System.Drawing.Color.Black
        Me.CmdEsportaSchema.Location = New System.Drawing.Point(110, 0)
        Me.CmdEsportaSchema.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdEsportaSchema.Name = "CmdEsportaSchema"
        Me.CmdEsportaSchema.Size = New System.Drawing.Size(110, 28)
        Me.CmdEsportaSchema.TabIndex = 12
        Me.CmdEsportaSchema.Text = "Esporta Schema"
        Me.CmdEsportaSchema.UseVisualStyleBackColor = False
        '
        'CmdEsporta
        '
        Me.CmdEsporta.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEsporta.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdEsporta.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdEsporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsporta.ForeColor = System.Drawing.Color.Black
        Me.CmdEsporta.Location = New System.Drawing.Point(0, 0)
        Me.CmdEsporta.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdEsporta.Name = "CmdEsporta"
        Me.CmdEsporta.Size = New System.Drawing.Size(110, 28)
        Me.CmdEsporta.TabIndex = 8
        Me.CmdEsporta.Text = "Esporta"
        Me.CmdEsporta.UseVisualStyleBackColor = False
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(981, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(110, 28)
        Me.CmdChiudi.TabIndex = 11
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'TrasformazioniCor
        '
        Me.TrasformazioniCor.Controls.Add(Me.TabTabelleDsCalcoli)
        Me.TrasformazioniCor.Controls.Add(Me.UR)
        Me.TrasformazioniCor.Controls.Add(Me.CoefficientiPressione)
        Me.TrasformazioniCor.Controls.Add(Me.Trasformazioni)
        Me.TrasformazioniCor.Controls.Add(Me.TabTrasformazioni)
        Me.TrasformazioniCor.Controls.Add(Me.TabDsMateriali)
        Me.TrasformazioniCor.Controls.Add(Me.TabDsMatCo)
        Me.TrasformazioniCor.Controls.Add(Me.DatiProgettoCor)
        Me.TrasformazioniCor.Controls.Add(Me.TabPage1)
        Me.TrasformazioniCor.Dock = System.Windows.Forms.DockStyle.Top
        Me.TrasformazioniCor.ItemSize = New System.Drawing.Size(65, 20)
        Me.TrasformazioniCor.Location = New System.Drawing.Point(0, 30)
        Me.TrasformazioniCor.Multiline = True
        Me.TrasformazioniCor.Name = "TrasformazioniCor"
        Me.TrasformazioniCor.SelectedIndex = 0
        Me.TrasformazioniCor.Size = New System.Drawing.Size(1093, 654)
        Me.TrasformazioniCor.TabIndex = 11
        '
        'TabTabelleDsCalcoli
        '
        Me.TabTabelleDsCalcoli.Controls.Add(Me.LstTabelleDsCalcoli)
        Me.TabTabelleDsCalcoli.Controls.Add(Me.GrdTabelle)
        Me.TabTabelleDsCalcoli.Location = New System.Drawing.Point(4, 24)
        Me.TabTabelleDsCalcoli.Name = "TabTabelleDsCalcoli"
        Me.TabTabelleDsCalcoli.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTabelleDsCalcoli.Size = New System.Drawing.Size(1085, 626)
        Me.TabTabelleDsCalcoli.TabIndex = 11
        Me.TabTabelleDsCalcoli.Text = "Tabelle DsCalcoli"
        Me.TabTabelleDsCalcoli.UseVisualStyleBackColor = True
        '
        'LstTabelleDsCalcoli
        '
        Me.LstTabelleDsCalcoli.FormattingEnabled = True
        Me.LstTabelleDsCalcoli.Location = New System.Drawing.Point(7, 7)
        Me.LstTabelleDsCalcoli.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTabelleDsCalcoli.Name = "LstTabelleDsCalcoli"
        Me.LstTabelleDsCalcoli.Size = New System.Drawing.Size(439, 95)
        Me.LstTabelleDsCalcoli.TabIndex = 10
        '
        'GrdTabelle
        '
        Me.GrdTabelle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdTabelle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTabelle.Location = New System.Drawing.Point(7, 110)
        Me.GrdTabelle.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdTabelle.Name = "GrdTabelle"
        Me.GrdTabelle.Size = New System.Drawing.Size(1028, 486)
        Me.GrdTabelle.TabIndex = 9
        '
        'UR
        '
        Me.UR.Controls.Add(Me.CmbDiagrammi)
        Me.UR.Controls.Add(Me.DatiPunti_URDataGridView)
        Me.UR.Location = New System.Drawing.Point(4, 44)
        Me.UR.Name = "UR"
        Me.UR.Padding = New System.Windows.Forms.Padding(3)
        Me.UR.Size = New System.Drawing.Size(1085, 606)
        Me.UR.TabIndex = 7
        Me.UR.Text = "UR"
        Me.UR.UseVisualStyleBackColor = True
        '
        'CmbDiagrammi
        '
        Me.CmbDiagrammi.FormattingEnabled = True
        Me.CmbDiagrammi.Location = New System.Drawing.Point(1090, 244)
        Me.CmbDiagrammi.Name = "CmbDiagrammi"
        Me.CmbDiagrammi.Size = New System.Drawing.Size(121, 21)
        Me.CmbDiagrammi.TabIndex = 11
        '
        'DatiPunti_URDataGridView
        '
        Me.DatiPunti_URDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_URDataGridView.Location = New System.Drawing.Point(18, 21)
        Me.DatiPunti_URDataGridView.Name = "DatiPunti_URDataGridView"
        Me.DatiPunti_URDataGridView.Size = New System.Drawing.Size(1001, 587)
        Me.DatiPunti_URDataGridView.TabIndex = 0
        '
        'CoefficientiPressione
        '
        Me.CoefficientiPressione.Controls.Add(Me.CoefficientiPressioneDataGridView)
        Me.CoefficientiPressione.Location = New System.Drawing.Point(4, 44)
        Me.CoefficientiPressione.Name = "CoefficientiPressione"
        Me.CoefficientiPressione.Padding = New System.Windows.Forms.Padding(3)
        Me.CoefficientiPressione.Size = New System.Drawing.Size(1085, 606)
        Me.CoefficientiPressione.TabIndex = 6
        Me.CoefficientiPressione.Text = "Coefficienti Pressione"
        Me.CoefficientiPressione.UseVisualStyleBackColor = True
        '
        'CoefficientiPressioneDataGridView
        '
        Me.CoefficientiPressioneDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CoefficientiPressioneDataGridView.Location = New System.Drawing.Point(115, 55)
        Me.CoefficientiPressioneDataGridView.Name = "CoefficientiPressioneDataGridView"
        Me.CoefficientiPressioneDataGridView.Size = New System.Drawing.Size(796, 356)
        Me.CoefficientiPressioneDataGridView.TabIndex = 0
        '
        'Trasformazioni
        '
        Me.Trasformazioni.Controls.Add(Me.GrdTipoTrasformazioni)
        Me.Trasformazioni.Location = New System.Drawing.Point(4, 44)
        Me.Trasformazioni.Name = "Trasformazioni"
        Me.Trasformazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.Trasformazioni.Size = New System.Drawing.Size(1085, 606)
        Me.Trasformazioni.TabIndex = 8
        Me.Trasformazioni.Text = "Trasformazioni"
        Me.Trasformazioni.UseVisualStyleBackColor = True
        '
        'GrdTipoTrasformazioni
        '
        Me.GrdTipoTrasformazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTipoTrasformazioni.Location = New System.Drawing.Point(6, 16)
        Me.GrdTipoTrasformazioni.Name = "GrdTipoTrasformazioni"
        Me.GrdTipoTrasformazioni.Size = New System.Drawing.Size(305, 288)
        Me.GrdTipoTrasformazioni.TabIndex = 0
        '
        'TabTrasformazioni
        '
        Me.TabTrasformazioni.Controls.Add(Me.GrdGF)
        Me.TabTrasformazioni.Controls.Add(Me.GrdUM)
        Me.TabTrasformazioni.Controls.Add(Me.GrdPuntiTrasformazioni)
        Me.TabTrasformazioni.Controls.Add(Me.GrdTrasformazioni)
        Me.TabTrasformazioni.Controls.Add(Me.GrdPuntoDiagramma)
        Me.TabTrasformazioni.Location = New System.Drawing.Point(4, 24)
        Me.TabTrasformazioni.Name = "TabTrasformazioni"
        Me.TabTrasformazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTrasformazioni.Size = New System.Drawing.Size(1085, 626)
        Me.TabTrasformazioni.TabIndex = 9
        Me.TabTrasformazioni.Text = "Trasformazioni"
        Me.TabTrasformazioni.UseVisualStyleBackColor = True
        '
        'GrdGF
        '
        Me.GrdGF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdGF.Location = New System.Drawing.Point(947, 353)
        Me.GrdGF.Name = "GrdGF"
        Me.GrdGF.Size = New System.Drawing.Size(298, 175)
        Me.GrdGF.TabIndex = 65
        '
        'GrdUM
        '
        Me.GrdUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdUM.Location = New System.Drawing.Point(947, 225)
        Me.GrdUM.Name = "GrdUM"
        Me.GrdUM.Size = New System.Drawing.Size(298, 122)
        Me.GrdUM.TabIndex = 64
        '
        'GrdPuntiTrasformazioni
        '
        Me.GrdPuntiTrasformazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntiTrasformazioni.Location = New System.Drawing.Point(6, 353)
        Me.GrdPuntiTrasformazioni.Name = "GrdPuntiTrasformazioni"
        Me.GrdPuntiTrasformazioni.Size = New System.Drawing.Size(925, 175)
        Me.GrdPuntiTrasformazioni.TabIndex = 63
        '
        'GrdTrasformazioni
        '
        Me.GrdTrasformazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTrasformazioni.Location = New System.Drawing.Point(6, 225)
        Me.GrdTrasformazioni.Name = "GrdTrasformazioni"
        Me.GrdTrasformazioni.Size = New System.Drawing.Size(925, 122)
        Me.GrdTrasformazioni.TabIndex = 62
        '
        'GrdPuntoDiagramma
        '
        Me.GrdPuntoDiagramma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntoDiagramma.Location = New System.Drawing.Point(6, 30)
        Me.GrdPuntoDiagramma.Name = "GrdPuntoDiagramma"
        Me.GrdPuntoDiagramma.Size = New System.Drawing.Size(925, 175)
        Me.GrdPuntoDiagramma.TabIndex = 61
        '
        'TabDsMateriali
        '
        Me.TabDsMateriali.Controls.Add(Me.LstMateriali)
        Me.TabDsMateriali.Controls.Add(Me.GrdMateriali)
        Me.TabDsMateriali.Location = New System.Drawing.Point(4, 24)
        Me.TabDsMateriali.Name = "TabDsMateriali"
        Me.TabDsMateriali.Size = New System.Drawing.Size(1085, 626)
        Me.TabDsMateriali.TabIndex = 13
        Me.TabDsMateriali.Text = "Tabelle Ds materiali"
        Me.TabDsMateriali.UseVisualStyleBackColor = True
        '
        'LstMateriali
        '
        Me.LstMateriali.FormattingEnabled = True
        Me.LstMateriali.Location = New System.Drawing.Point(9, 21)
        Me.LstMateriali.Margin = New System.Windows.Forms.Padding(4)
        Me.LstMateriali.Name = "LstMateriali"
        Me.LstMateriali.Size = New System.Drawing.Size(439, 95)
        Me.LstMateriali.TabIndex = 12
        '
        'GrdMateriali
        '
        Me.GrdMateriali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdMateriali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdMateriali.Location = New System.Drawing.Point(9, 124)
        Me.GrdMateriali.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdMateriali.Name = "GrdMateriali"
        Me.GrdMateriali.Size = New System.Drawing.Size(1028, 472)
        Me.GrdMateriali.TabIndex = 11
        '
        'TabDsMatCo
        '
        Me.TabDsMatCo.Controls.Add(Me.LstTabelleMatCo)
        Me.TabDsMatCo.Controls.Add(Me.GrdMatCo)
        Me.TabDsMatCo.Location = New System.Drawing.Point(4, 24)
        Me.TabDsMatCo.Name = "TabDsMatCo"
        Me.TabDsMatCo.Size = New System.Drawing.Size(1085, 626)
        Me.TabDsMatCo.TabIndex = 14
        Me.TabDsMatCo.Text = "TabDsMatCo"
        Me.TabDsMatCo.UseVisualStyleBackColor = True
        '
        'LstTabelleMatCo
        '
        Me.LstTabelleMatCo.FormattingEnabled = True
        Me.LstTabelleMatCo.Location = New System.Drawing.Point(29, 26)
        Me.LstTabelleMatCo.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTabelleMatCo.Name = "LstTabelleMatCo"
        Me.LstTabelleMatCo.Size = New System.Drawing.Size(439, 95)
        Me.LstTabelleMatCo.TabIndex = 14
        '
        'GrdMatCo
        '
        Me.GrdMatCo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdMatCo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdMatCo.Location = New System.Drawing.Point(29, 129)
        Me.GrdMatCo.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdMatCo.Name = "GrdMatCo"
        Me.GrdMatCo.Size = New System.Drawing.Size(1028, 472)
        Me.GrdMatCo.TabIndex = 13
        '
        'DatiProgettoCor
        '
        Me.DatiProgettoCor.Controls.Add(Me.GrdProegettoCor)
        Me.DatiProgettoCor.Controls.Add(Me.LstProgettoCor)
        Me.DatiProgettoCor.Location = New System.Drawing.Point(4, 24)
        Me.DatiProgettoCor.Name = "DatiProgettoCor"
        Me.DatiProgettoCor.Padding = New System.Windows.Forms.Padding(3)
        Me.DatiProgettoCor.Size = New System.Drawing.Size(1085, 626)
        Me.DatiProgettoCor.TabIndex = 18
        Me.DatiProgettoCor.Text = "Dati Progetto Corrente"
        Me.DatiProgettoCor.UseVisualStyleBackColor = True
        '
        'GrdProegettoCor
        '
        Me.GrdProegettoCor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdProegettoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdProegettoCor.Location = New System.Drawing.Point(21, 136)
        Me.GrdProegettoCor.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdProegettoCor.Name = "GrdProegettoCor"
        Me.GrdProegettoCor.Size = New System.Drawing.Size(1028, 486)
        Me.GrdProegettoCor.TabIndex = 12
        '
        'LstProgettoCor
        '
        Me.LstProgettoCor.FormattingEnabled = True
        Me.LstProgettoCor.Location = New System.Drawing.Point(21, 25)
        Me.LstProgettoCor.Margin = New System.Windows.Forms.Padding(4)
        Me.LstProgettoCor.Name = "LstProgettoCor"
        Me.LstProgettoCor.Size = New System.Drawing.Size(439, 95)
        Me.LstProgettoCor.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.GrdTabelleSalvadati)
        Me.TabPage1.Controls.Add(Me.LstTabelleDsSalvaDati)
        Me.TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1085, 606)
        Me.TabPage1.TabIndex = 19
        Me.TabPage1.Text = "DtsSalvadati"
        '
        'GrdTabelleSalvadati
        '
        Me.GrdTabelleSalvadati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdTabelleSalvadati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTabelleSalvadati.Location = New System.Drawing.Point(7, 110)
        Me.GrdTabelleSalvadati.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdTabelleSalvadati.Name = "GrdTabelleSalvadati"
        Me.GrdTabelleSalvadati.Size = New System.Drawing.Size(1028, 466)
        Me.GrdTabelleSalvadati.TabIndex = 12
        '
        'LstTabelleDsSalvaDati
        '
        Me.LstTabelleDsSalvaDati.FormattingEnabled = True
        Me.LstTabelleDsSalvaDati.Location = New System.Drawing.Point(4, 7)
        Me.LstTabelleDsSalvaDati.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTabelleDsSalvaDati.Name = "LstTabelleDsSalvaDati"
        Me.LstTabelleDsSalvaDati.Size = New System.Drawing.Size(439, 95)
        Me.LstTabelleDsSalvaDati.TabIndex = 11
        '
        'FrmTabelleDataset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1093, 751)
        Me.Controls.Add(Me.TrasformazioniCor)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmTabelleDataset"
        Me.Text = "FrmTabelleDataset"
        Me.Panel1.ResumeLayout(False)
        Me.TrasformazioniCor.ResumeLayout(False)
        Me.TabTabelleDsCalcoli.ResumeLayout(False)
        CType(Me.GrdTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UR.ResumeLayout(False)
        CType(Me.DatiPunti_URDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CoefficientiPressione.ResumeLayout(False)
        CType(Me.CoefficientiPressioneDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Trasformazioni.ResumeLayout(False)
        CType(Me.GrdTipoTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTrasformazioni.ResumeLayout(False)
        CType(Me.GrdGF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntiTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDsMateriali.ResumeLayout(False)
        CType(Me.GrdMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDsMatCo.ResumeLayout(False)
        CType(Me.GrdMatCo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatiProgettoCor.ResumeLayout(False)
        CType(Me.GrdProegettoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GrdTabelleSalvadati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents CmdEsportaSchema As System.Windows.Forms.Button
    Private WithEvents CmdEsporta As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Friend WithEvents TrasformazioniCor As System.Windows.Forms.TabControl
    Friend WithEvents TabTabelleDsCalcoli As System.Windows.Forms.TabPage
    Friend WithEvents LstTabelleDsCalcoli As System.Windows.Forms.ListBox
    Friend WithEvents GrdTabelle As System.Windows.Forms.DataGridView
    Friend WithEvents UR As System.Windows.Forms.TabPage
    Friend WithEvents CmbDiagrammi As System.Windows.Forms.ComboBox
    Friend WithEvents DatiPunti_URDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CoefficientiPressione As System.Windows.Forms.TabPage
    Friend WithEvents CoefficientiPressioneDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Trasformazioni As System.Windows.Forms.TabPage
    Friend WithEvents GrdTipoTrasformazioni As System.Windows.Forms.DataGridView
    Friend WithEvents TabTrasformazioni As System.Windows.Forms.TabPage
    Friend WithEvents GrdGF As System.Windows.Forms.DataGridView
    Friend WithEvents GrdUM As System.Windows.Forms.DataGridView
    Friend WithEvents GrdPuntiTrasformazioni As System.Windows.Forms.DataGridView
    Friend WithEvents GrdTrasformazioni As System.Windows.Forms.DataGridView
    Friend WithEvents GrdPuntoDiagramma As System.Windows.Forms.DataGridView
    Friend WithEvents TabDsMateriali As System.Windows.Forms.TabPage
    Friend WithEvents LstMateriali As System.Windows.Forms.ListBox
    Friend WithEvents GrdMateriali As System.Windows.Forms.DataGridView
    Friend WithEvents TabDsMatCo As System.Windows.Forms.TabPage
    Friend WithEvents LstTabelleMatCo As System.Windows.Forms.ListBox
    Friend WithEvents GrdMatCo As System.Windows.Forms.DataGridView
    Friend WithEvents DatiProgettoCor As System.Windows.Forms.TabPage
    Friend WithEvents GrdProegettoCor As System.Windows.Forms.DataGridView
    Friend WithEvents LstProgettoCor As System.Windows.Forms.ListBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GrdTabelleSalvadati As System.Windows.Forms.DataGridView
    Friend WithEvents LstTabelleDsSalvaDati As System.Windows.Forms.ListBox
End Class
