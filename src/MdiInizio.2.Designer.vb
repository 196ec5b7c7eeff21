Partial Class MdiInizio
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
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
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiInizio))
        Me.StampaDocumento = New System.Drawing.Printing.PrintDocument()
        Me.StampaDialogoBase = New System.Windows.Forms.PrintDialog()
        Me.PgsPaginaCampione = New System.Windows.Forms.PageSetupDialog()
        Me.Data = New System.Windows.Forms.StatusBarPanel()
        Me.Tmin = New System.Windows.Forms.StatusBarPanel()
        Me.Stato = New System.Windows.Forms.StatusBarPanel()
        Me.BarraStato = New System.Windows.Forms.StatusBar()
        Me.Tipo = New System.Windows.Forms.StatusBarPanel()
        Me.Quota = New System.Windows.Forms.StatusBarPanel()
        Me.Tmax = New System.Windows.Forms.StatusBarPanel()
        Me.Xmin = New System.Windows.Forms.StatusBarPanel()
        Me.Xmax = New System.Windows.Forms.StatusBarPanel()
        Me.Codice_Progetto = New System.Windows.Forms.StatusBarPanel()
        Me.Codice_Zona = New System.Windows.Forms.StatusBarPanel()
        Me.Codice_Trasformazione = New System.Windows.Forms.StatusBarPanel()
        Me.Codice_Lavoro = New System.Windows.Forms.StatusBarPanel()
        Me.MenuMDI = New System.Windows.Forms.MenuStrip()
        Me.MnuProgetto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNuovoProgetto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLeggiProgetto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSalvaProgetto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStampante = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuImpostaPagina = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuChiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDati = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiProgetto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiAmbienti = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTrattamenti_UTA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTrattamenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPuntoSingolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPuntiAmbienti = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRettaAmbiente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuMiscela = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRettaCarichiEsercizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRiscTitoloCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRaffTitoloCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRiscRaffTitoloCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRaffreddaeDeumidifica = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUmiditaRelativaCostante = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUmidificaSaturazioneAdiabatica = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUmidifica_conAcquaLiquida = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuUmidifica_conIniezioneVapore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAmbienteImpianto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAzzeraTrattamenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuQuadri = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuQuotaCorrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCreaDiagramma = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCalcoloValori = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPuntiInMemoria = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuLeggeArchiviDiagramma = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSalvaArchiviDiagramma = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTabellaValoriPunto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPressioniSaturazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiVaporSaturo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiPortate = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzzeraPortateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDatiClimatici = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampa_PuntiTrattamentoCor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampa_Trasformazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStampaDiagrama = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFoglioMillimetrato = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAiuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCalcolatrice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInforma = New System.Windows.Forms.ToolStripMenuItem()
        Me.AiutoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSalvaSchemaGrafico = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAzzeraDatiMat = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAzzeraDatiProgettoCorrente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRicalcolaDatiMat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuControllaDatiPuntiTrasformazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdTabelle = New System.Windows.Forms.Button()
        Me.CmdDiagramma = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.CmdCalcoliValoriPunto = New System.Windows.Forms.Button()
        Me.PnlInizio = New System.Windows.Forms.Panel()
        Me.CmdTabellaTrasformazioni = New System.Windows.Forms.Button()
        Me.CmdTabellaPunti = New System.Windows.Forms.Button()
        Me.CmdSalvaImmagine = New System.Windows.Forms.Button()
        Me.Cmdprova = New System.Windows.Forms.Button()
        Me.CmdTrasformazioneProva = New System.Windows.Forms.Button()
        Me.TlpTabella = New System.Windows.Forms.TableLayoutPanel()
        Me.GrdPuntiTrattamentoCor = New System.Windows.Forms.DataGridView()
        Me.Etichetta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EtichettaPuntoCollegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_bs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.x_1000 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.p_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_ru = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.t_BU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.m_v = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortataMassica_kg_h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortataVolumetrica_m3_h = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DisegnaPunto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DisegnaLineePunto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ScriveValoriPunto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PortataMassica_kg_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TlpTrasformazioni = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbDatoErrore = New System.Windows.Forms.ComboBox()
        Me.EtiMessaggio = New System.Windows.Forms.Label()
        Me.CMSPuntoGrafico = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAggiungePunto1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAggiungePunto2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnnulla = New System.Windows.Forms.ToolStripMenuItem()
        Me.TlpSchemaGrafico = New System.Windows.Forms.TableLayoutPanel()
        Me.GrdPunti = New System.Windows.Forms.DataGridView()
        Me.GrdTrasformazione = New System.Windows.Forms.DataGridView()
        Me.TlpTrasformazioniCor = New System.Windows.Forms.TableLayoutPanel()
        Me.GrdTrasformazioniCor = New System.Windows.Forms.DataGridView()
        Me.Posizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceProgetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceTrasformazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PotSens = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PotLat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PotTot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FatTer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Portata_Massica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Portata_Volumetrica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiffTemp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiffEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diffx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EtichettaPunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EtichettaPunto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColoreLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlComandi = New System.Windows.Forms.Panel()
        Me.CmdPortate = New System.Windows.Forms.Button()
        Me.GrdDatiAmbienti = New System.Windows.Forms.DataGridView()
        CType(Me.Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Xmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Xmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Progetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Zona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Trasformazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codice_Lavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuMDI.SuspendLayout()
        Me.PnlInizio.SuspendLayout()
        Me.TlpTabella.SuspendLayout()
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTrasformazioni.SuspendLayout()
        Me.CMSPuntoGrafico.SuspendLayout()
        CType(Me.GrdPunti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTrasformazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTrasformazioniCor.SuspendLayout()
        CType(Me.GrdTrasformazioniCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlComandi.SuspendLayout()
        CType(Me.GrdDatiAmbienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StampaDocumento
        '
        Me.StampaDocumento.OriginAtMargins = True
        '
        'StampaDialogoBase
        '
        Me.StampaDialogoBase.UseEXDialog = True
        '
        'Data
        '
        Me.Data.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Data.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Data.Name = "Data"
        '
        'Tmin
        '
        Me.Tmin.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tmin.Name = "Tmin"
        Me.Tmin.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Tmin.ToolTipText = "Temperatura minma"
        Me.Tmin.Width = 80
        '
        'Stato
        '
        Me.Stato.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.Stato.Name = "Stato"
        Me.Stato.Text = "Pronto"
        Me.Stato.Width = 600
        '
        'BarraStato
        '
        Me.BarraStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraStato.Location = New System.Drawing.Point(0, 856)
        Me.BarraStato.Margin = New System.Windows.Forms.Padding(4)
        Me.BarraStato.Name = "BarraStato"
        Me.BarraStato.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Stato, Me.Tipo, Me.Quota, Me.Tmin, Me.Tmax, Me.Xmin, Me.Xmax, Me.Data, Me.Codice_Progetto, Me.Codice_Zona, Me.Codice_Trasformazione, Me.Codice_Lavoro})
        Me.BarraStato.ShowPanels = True
        Me.BarraStato.Size = New System.Drawing.Size(1284, 25)
        Me.BarraStato.TabIndex = 9
        '
        'Tipo
        '
        Me.Tipo.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tipo.Name = "Tipo"
        Me.Tipo.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Tipo.Width = 200
        '
        'Quota
        '
        Me.Quota.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Quota.Name = "Quota"
        Me.Quota.Text = My.MySettings.Default.Quota
        Me.Quota.Width = 80
        '
        'Tmax
        '
        Me.Tmax.Name = "Tmax"
        Me.Tmax.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Tmax.ToolTipText = "Temperatura massima"
        Me.Tmax.Width = 80
        '
        'Xmin
        '
        Me.Xmin.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Xmin.Name = "Xmin"
        Me.Xmin.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Xmin.ToolTipText = "Titolo minimo"
        Me.Xmin.Width = 80
        '
        'Xmax
        '
        Me.Xmax.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Xmax.Name = "Xmax"
        Me.Xmax.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Xmax.ToolTipText = "Titolo massimo"
        Me.Xmax.Width = 80
        '
        'Codice_Progetto
        '
        Me.Codice_Progetto.Name = "Codice_Progetto"
        Me.Codice_Progetto.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Codice_Progetto.Text = "----------"
        Me.Codice_Progetto.ToolTipText = "Codice Progetto corrente"
        '
        'Codice_Zona
        '
        Me.Codice_Zona.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Zona.Name = "Codice_Zona"
        Me.Codice_Zona.ToolTipText = "Codice Zona Corrente"
        '
        'Codice_Trasformazione
        '
        Me.Codice_Trasformazione.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Trasformazione.Name = "Codice_Trasformazione"
        Me.Codice_Trasformazione.Text = "+++++++"
        Me.Codice_Trasformazione.ToolTipText = "Codice TRasformazione corrente"
        '
        'Codice_Lavoro
        '
        Me.Codice_Lavoro.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Codice_Lavoro.Name = "Codice_Lavoro"
        Me.Codice_Lavoro.ToolTipText = "Codice Lavoro corrente"
        '
        'MenuMDI
        '
        Me.MenuMDI.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuProgetto, Me.MnuDati, Me.MnuTrattamenti, Me.MnuQuadri, Me.MnuStampe, Me.MnuAiuto})
        Me.MenuMDI.Location = New System.Drawing.Point(0, 0)
        Me.MenuMDI.Name = "MenuMDI"
        Me.MenuMDI.Size = New System.Drawing.Size(1284, 24)
        Me.MenuMDI.TabIndex = 31
        Me.MenuMDI.Text = "MenuStrip1"
        '
        'MnuProgetto
        '
        Me.MnuProgetto.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNuovoProgetto, Me.MnuLeggiProgetto, Me.MnuSalvaProgetto, Me.ToolStripSeparator11, Me.MnuStampante, Me.MnuImpostaPagina, Me.ToolStripSeparator12, Me.MnuChiudi})
        Me.MnuProgetto.Name = "MnuProgetto"
        Me.MnuProgetto.Size = New System.Drawing.Size(65, 20)
        Me.MnuProgetto.Text = "Progetto"
        '
        'MnuNuovoProgetto
        '
        Me.MnuNuovoProgetto.Name = "MnuNuovoProgetto"
        Me.MnuNuovoProgetto.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MnuNuovoProgetto.Size = New System.Drawing.Size(210, 22)
        Me.MnuNuovoProgetto.Text = "Nuovo Progetto"
        '
        'MnuLeggiProgetto
        '
        Me.MnuLeggiProgetto.Name = "MnuLeggiProgetto"
        Me.MnuLeggiProgetto.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MnuLeggiProgetto.Size = New System.Drawing.Size(210, 22)
        Me.MnuLeggiProgetto.Text = "Leggi Progetto"
        '
        'MnuSalvaProgetto
        '
        Me.MnuSalvaProgetto.Name = "MnuSalvaProgetto"
        Me.MnuSalvaProgetto.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MnuSalvaProgetto.Size = New System.Drawing.Size(210, 22)
        Me.MnuSalvaProgetto.Text = "Salva Progetto"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(207, 6)
        '
        'MnuStampante
        '
        Me.MnuStampante.Name = "MnuStampante"
        Me.MnuStampante.Size = New System.Drawing.Size(210, 22)
        Me.MnuStampante.Text = "Stampante"
        '
        'MnuImpostaPagina
        '
        Me.MnuImpostaPagina.Name = "MnuImpostaPagina"
        Me.MnuImpostaPagina.Size = New System.Drawing.Size(210, 22)
        Me.MnuImpostaPagina.Text = "Imposta Pagina"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(207, 6)
        '
        'MnuChiudi
        '
        Me.MnuChiudi.Name = "MnuChiudi"
        Me.MnuChiudi.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MnuChiudi.Size = New System.Drawing.Size(210, 22)
        Me.MnuChiudi.Text = "Chiudi"
        '
        'MnuDati
        '
        Me.MnuDati.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDatiProgetto, Me.MnuDatiZone, Me.MnuDatiAmbienti, Me.ToolStripSeparator13, Me.mnuTrattamenti_UTA})
        Me.MnuDati.Name = "MnuDati"
        Me.MnuDati.Size = New System.Drawing.Size(40, 20)
        Me.MnuDati.Text = "Dati"
        '
        'MnuDatiProgetto
        '
        Me.MnuDatiProgetto.Name = "MnuDatiProgetto"
        Me.MnuDatiProgetto.Size = New System.Drawing.Size(166, 22)
        Me.MnuDatiProgetto.Text = "Dati Progetto"
        '
        'MnuDatiZone
        '
        Me.MnuDatiZone.Name = "MnuDatiZone"
        Me.MnuDatiZone.Size = New System.Drawing.Size(166, 22)
        Me.MnuDatiZone.Text = "Dati Zone"
        '
        'MnuDatiAmbienti
        '
        Me.MnuDatiAmbienti.Name = "MnuDatiAmbienti"
        Me.MnuDatiAmbienti.Size = New System.Drawing.Size(166, 22)
        Me.MnuDatiAmbienti.Text = "Dati Ambienti"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(163, 6)
        '
        'mnuTrattamenti_UTA
        '
        Me.mnuTrattamenti_UTA.Name = "mnuTrattamenti_UTA"
        Me.mnuTrattamenti_UTA.Size = New System.Drawing.Size(166, 22)
        Me.mnuTrattamenti_UTA.Text = "Trattamenti - UTA"
        '
        'MnuTrattamenti
        '
        Me.MnuTrattamenti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPuntoSingolo, Me.ToolStripSeparator7, Me.MnuPuntiAmbienti, Me.ToolStripSeparator10, Me.MnuRettaAmbiente, Me.ToolStripSeparator9, Me.MnuMiscela, Me.ToolStripSeparator6, Me.MnuRettaCarichiEsercizio, Me.ToolStripSeparator5, Me.MnuRiscTitoloCost, Me.MnuRaffTitoloCost, Me.MnuRiscRaffTitoloCost, Me.MnuRaffreddaeDeumidifica, Me.MnuUmiditaRelativaCostante, Me.MnuUmidificaSaturazioneAdiabatica, Me.MnuUmidifica_conAcquaLiquida, Me.MnuUmidifica_conIniezioneVapore, Me.ToolStripSeparator1, Me.MnuAmbienteImpianto, Me.ToolStripSeparator8, Me.MnuAzzeraTrattamenti})
        Me.MnuTrattamenti.Name = "MnuTrattamenti"
        Me.MnuTrattamenti.Size = New System.Drawing.Size(79, 20)
        Me.MnuTrattamenti.Text = "Trattamenti"
        '
        'mnuPuntoSingolo
        '
        Me.mnuPuntoSingolo.Name = "mnuPuntoSingolo"
        Me.mnuPuntoSingolo.Size = New System.Drawing.Size(341, 22)
        Me.mnuPuntoSingolo.Text = "Punto singolo"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(338, 6)
        '
        'MnuPuntiAmbienti
        '
        Me.MnuPuntiAmbienti.Name = "MnuPuntiAmbienti"
        Me.MnuPuntiAmbienti.Size = New System.Drawing.Size(341, 22)
        Me.MnuPuntiAmbienti.Text = "Punti Ambienti"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(338, 6)
        '
        'MnuRettaAmbiente
        '
        Me.MnuRettaAmbiente.Name = "MnuRettaAmbiente"
        Me.MnuRettaAmbiente.Size = New System.Drawing.Size(341, 22)
        Me.MnuRettaAmbiente.Text = "Retta carichi Ambiente"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(338, 6)
        '
        'MnuMiscela
        '
        Me.MnuMiscela.Name = "MnuMiscela"
        Me.MnuMiscela.Size = New System.Drawing.Size(341, 22)
        Me.MnuMiscela.Tag = "MISC"
        Me.MnuMiscela.Text = "Mescolamento Adiabatico tra Due Portate"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(338, 6)
        '
        'MnuRettaCarichiEsercizio
        '
        Me.MnuRettaCarichiEsercizio.Name = "MnuRettaCarichiEsercizio"
        Me.MnuRettaCarichiEsercizio.Size = New System.Drawing.Size(341, 22)
        Me.MnuRettaCarichiEsercizio.Text = "Retta carichi Esercizio"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(338, 6)
        '
        'MnuRiscTitoloCost
        '
        Me.MnuRiscTitoloCost.Name = "MnuRiscTitoloCost"
        Me.MnuRiscTitoloCost.Size = New System.Drawing.Size(341, 22)
        Me.MnuRiscTitoloCost.Text = "Riscaldamento Titolo Costante"
        '
        'MnuRaffTitoloCost
        '
        Me.MnuRaffTitoloCost.Name = "MnuRaffTitoloCost"
        Me.MnuRaffTitoloCost.Size = New System.Drawing.Size(341, 22)
        Me.MnuRaffTitoloCost.Text = "Raffreddamento Titolo Costante"
        '
        'MnuRiscRaffTitoloCost
        '
        Me.MnuRiscRaffTitoloCost.Name = "MnuRiscRaffTitoloCost"
        Me.MnuRiscRaffTitoloCost.Size = New System.Drawing.Size(341, 22)
        Me.MnuRiscRaffTitoloCost.Text = "Riscaldamento (Raffreddamento) a Titolo Costante"
        '
        'MnuRaffreddaeDeumidifica
        '
        Me.MnuRaffreddaeDeumidifica.Name = "MnuRaffreddaeDeumidifica"
        Me.MnuRaffreddaeDeumidifica.Size = New System.Drawing.Size(341, 22)
        Me.MnuRaffreddaeDeumidifica.Text = "Raffreddamento con Deumidificazione"
        '
        'MnuUmiditaRelativaCostante
        '
        Me.MnuUmiditaRelativaCostante.Name = "MnuUmiditaRelativaCostante"
        Me.MnuUmiditaRelativaCostante.Size = New System.Drawing.Size(341, 22)
        Me.MnuUmiditaRelativaCostante.Text = "Umidità Relativa Costante"
        '
        'MnuUmidificaSaturazioneAdiabatica
        '
        Me.MnuUmidificaSaturazioneAdiabatica.Name = "MnuUmidificaSaturazioneAdiabatica"
        Me.MnuUmidificaSaturazioneAdiabatica.Size = New System.Drawing.Size(341, 22)
        Me.MnuUmidificaSaturazioneAdiabatica.Text = "Umidifica con Saturazione Adiabatica"
        '
        'MnuUmidifica_conAcquaLiquida
        '
        Me.MnuUmidifica_conAcquaLiquida.Name = "MnuUmidifica_conAcquaLiquida"
        Me.MnuUmidifica_conAcquaLiquida.Size = New System.Drawing.Size(341, 22)
        Me.MnuUmidifica_conAcquaLiquida.Text = "Umidifica con Acqua Liquida"
        '
        'MnuUmidifica_conIniezioneVapore
        '
        Me.MnuUmidifica_conIniezioneVapore.Name = "MnuUmidifica_conIniezioneVapore"
        Me.MnuUmidifica_conIniezioneVapore.Size = New System.Drawing.Size(341, 22)
        Me.MnuUmidifica_conIniezioneVapore.Text = "Umidifica con Iniezione di Vapore"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(338, 6)
        '
        'MnuAmbienteImpianto
        '
        Me.MnuAmbienteImpianto.Name = "MnuAmbienteImpianto"
        Me.MnuAmbienteImpianto.Size = New System.Drawing.Size(341, 22)
        Me.MnuAmbienteImpianto.Text = "Bilancio Ambiente - Impianto"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(338, 6)
        '
        'MnuAzzeraTrattamenti
        '
        Me.MnuAzzeraTrattamenti.Name = "MnuAzzeraTrattamenti"
        Me.MnuAzzeraTrattamenti.Size = New System.Drawing.Size(341, 22)
        Me.MnuAzzeraTrattamenti.Text = "Azzera Trattamenti"
        '
        'MnuQuadri
        '
        Me.MnuQuadri.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuQuotaCorrente, Me.MnuCreaDiagramma, Me.ToolStripSeparator3, Me.MnuCalcoloValori, Me.MnuPuntiInMemoria, Me.ToolStripSeparator4, Me.MnuLeggeArchiviDiagramma, Me.MnuSalvaArchiviDiagramma, Me.ToolStripSeparator2, Me.MnuTabellaValoriPunto, Me.MnuPressioniSaturazione, Me.MnuDatiVaporSaturo, Me.MnuDatiPortate, Me.AzzeraPortateToolStripMenuItem, Me.MnuDatiClimatici})
        Me.MnuQuadri.Name = "MnuQuadri"
        Me.MnuQuadri.Size = New System.Drawing.Size(55, 20)
        Me.MnuQuadri.Text = "Quadri"
        '
        'MnuQuotaCorrente
        '
        Me.MnuQuotaCorrente.Enabled = False
        Me.MnuQuotaCorrente.Name = "MnuQuotaCorrente"
        Me.MnuQuotaCorrente.Size = New System.Drawing.Size(205, 22)
        Me.MnuQuotaCorrente.Text = "Quota Corrente"
        '
        'MnuCreaDiagramma
        '
        Me.MnuCreaDiagramma.Name = "MnuCreaDiagramma"
        Me.MnuCreaDiagramma.Size = New System.Drawing.Size(205, 22)
        Me.MnuCreaDiagramma.Text = "Crea Diagramma"
        Me.MnuCreaDiagramma.ToolTipText = "Apre il quadro per creare nuovi diagramma"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'MnuCalcoloValori
        '
        Me.MnuCalcoloValori.Name = "MnuCalcoloValori"
        Me.MnuCalcoloValori.Size = New System.Drawing.Size(205, 22)
        Me.MnuCalcoloValori.Text = "Calcolo Valori"
        Me.MnuCalcoloValori.ToolTipText = "Apre il quadro per calcoli psicrometrici in un punto"
        '
        'MnuPuntiInMemoria
        '
        Me.MnuPuntiInMemoria.Name = "MnuPuntiInMemoria"
        Me.MnuPuntiInMemoria.Size = New System.Drawing.Size(205, 22)
        Me.MnuPuntiInMemoria.Text = "Punti In Memoria"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'MnuLeggeArchiviDiagramma
        '
        Me.MnuLeggeArchiviDiagramma.Enabled = False
        Me.MnuLeggeArchiviDiagramma.Name = "MnuLeggeArchiviDiagramma"
        Me.MnuLeggeArchiviDiagramma.Size = New System.Drawing.Size(205, 22)
        Me.MnuLeggeArchiviDiagramma.Text = "LeggeArchiviDiagramma"
        '
        'MnuSalvaArchiviDiagramma
        '
        Me.MnuSalvaArchiviDiagramma.Enabled = False
        Me.MnuSalvaArchiviDiagramma.Name = "MnuSalvaArchiviDiagramma"
        Me.MnuSalvaArchiviDiagramma.Size = New System.Drawing.Size(205, 22)
        Me.MnuSalvaArchiviDiagramma.Text = "SalvaArchiviDiagramma"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'MnuTabellaValoriPunto
        '
        Me.MnuTabellaValoriPunto.Name = "MnuTabellaValoriPunto"
        Me.MnuTabellaValoriPunto.Size = New System.Drawing.Size(205, 22)
        Me.MnuTabellaValoriPunto.Text = "Tabella Valori Punto"
        '
        'MnuPressioniSaturazione
        '
        Me.MnuPressioniSaturazione.Name = "MnuPressioniSaturazione"
        Me.MnuPressioniSaturazione.Size = New System.Drawing.Size(205, 22)
        Me.MnuPressioniSaturazione.Text = "Pressioni Saturazione"
        '
        'MnuDatiVaporSaturo
        '
        Me.MnuDatiVaporSaturo.Name = "MnuDatiVaporSaturo"
        Me.MnuDatiVaporSaturo.Size = New System.Drawing.Size(205, 22)
        Me.MnuDatiVaporSaturo.Text = "Dati Vapor Saturo"
        '
        'MnuDatiPortate
        '
        Me.MnuDatiPortate.Enabled = False
        Me.MnuDatiPortate.Name = "MnuDatiPortate"
        Me.MnuDatiPortate.Size = New System.Drawing.Size(205, 22)
        Me.MnuDatiPortate.Text = "Dati Portate"
        '
        'AzzeraPortateToolStripMenuItem
        '
        Me.AzzeraPortateToolStripMenuItem.Enabled = False
        Me.AzzeraPortateToolStripMenuItem.Name = "AzzeraPortateToolStripMenuItem"
        Me.AzzeraPortateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AzzeraPortateToolStripMenuItem.Text = "Azzera Portate"
        '
        'MnuDatiClimatici
        '
        Me.MnuDatiClimatici.Enabled = False
        Me.MnuDatiClimatici.Name = "MnuDatiClimatici"
        Me.MnuDatiClimatici.Size = New System.Drawing.Size(205, 22)
        Me.MnuDatiClimatici.Text = "Dati Climatici"
        '
        'MnuStampe
        '
        Me.MnuStampe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStampa_PuntiTrattamentoCor, Me.MnuStampa_Trasformazioni, Me.MnuStampaDiagrama, Me.MnuFoglioMillimetrato})
        Me.MnuStampe.Name = "MnuStampe"
        Me.MnuStampe.Size = New System.Drawing.Size(59, 20)
        Me.MnuStampe.Text = "Stampe"
        '
        'MnuStampa_PuntiTrattamentoCor
        '
        Me.MnuStampa_PuntiTrattamentoCor.Name = "MnuStampa_PuntiTrattamentoCor"
        Me.MnuStampa_PuntiTrattamentoCor.Size = New System.Drawing.Size(191, 22)
        Me.MnuStampa_PuntiTrattamentoCor.Text = "Punti Trattamento Cor"
        '
        'MnuStampa_Trasformazioni
        '
        Me.MnuStampa_Trasformazioni.Name = "MnuStampa_Trasformazioni"
        Me.MnuStampa_Trasformazioni.Size = New System.Drawing.Size(191, 22)
        Me.MnuStampa_Trasformazioni.Text = "Trasformazioni"
        '
        'MnuStampaDiagrama
        '
        Me.MnuStampaDiagrama.Name = "MnuStampaDiagrama"
        Me.MnuStampaDiagrama.Size = New System.Drawing.Size(191, 22)
        Me.MnuStampaDiagrama.Text = "Diagramma"
        '
        'MnuFoglioMillimetrato
        '
        Me.MnuFoglioMillimetrato.Name = "MnuFoglioMillimetrato"
        Me.MnuFoglioMillimetrato.Size = New System.Drawing.Size(191, 22)
        Me.MnuFoglioMillimetrato.Text = "Foglio Millimetrato"
        '
        'MnuAiuto
        '
        Me.MnuAiuto.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCalcolatrice, Me.MnuInforma, Me.AiutoToolStripMenuItem1, Me.MnuSalvaSchemaGrafico, Me.MnuAzzeraDatiMat, Me.MnuAzzeraDatiProgettoCorrente, Me.MnuRicalcolaDatiMat, Me.mnuControllaDatiPuntiTrasformazione})
        Me.MnuAiuto.Name = "MnuAiuto"
        Me.MnuAiuto.Size = New System.Drawing.Size(24, 20)
        Me.MnuAiuto.Text = "?"
        '
        'MnuCalcolatrice
        '
        Me.MnuCalcolatrice.Name = "MnuCalcolatrice"
        Me.MnuCalcolatrice.Size = New System.Drawing.Size(263, 22)
        Me.MnuCalcolatrice.Text = "Calcolatrice"
        '
        'MnuInforma
        '
        Me.MnuInforma.Name = "MnuInforma"
        Me.MnuInforma.Size = New System.Drawing.Size(263, 22)
        Me.MnuInforma.Text = "Informa"
        '
        'AiutoToolStripMenuItem1
        '
        Me.AiutoToolStripMenuItem1.Enabled = False
        Me.AiutoToolStripMenuItem1.Name = "AiutoToolStripMenuItem1"
        Me.AiutoToolStripMenuItem1.Size = New System.Drawing.Size(263, 22)
        Me.AiutoToolStripMenuItem1.Text = "Aiuto"
        '
        'MnuSalvaSchemaGrafico
        '
        Me.MnuSalvaSchemaGrafico.Enabled = False
        Me.MnuSalvaSchemaGrafico.Name = "MnuSalvaSchemaGrafico"
        Me.MnuSalvaSchemaGrafico.Size = New System.Drawing.Size(263, 22)
        Me.MnuSalvaSchemaGrafico.Text = "Salva Schema Grafico"
        '
        'MnuAzzeraDatiMat
        '
        Me.MnuAzzeraDatiMat.Name = "MnuAzzeraDatiMat"
        Me.MnuAzzeraDatiMat.Size = New System.Drawing.Size(263, 22)
        Me.MnuAzzeraDatiMat.Text = "Azzera Dati Mat XML"
        '
        'MnuAzzeraDatiProgettoCorrente
        '
        Me.MnuAzzeraDatiProgettoCorrente.Name = "MnuAzzeraDatiProgettoCorrente"
        Me.MnuAzzeraDatiProgettoCorrente.Size = New System.Drawing.Size(263, 22)
        Me.MnuAzzeraDatiProgettoCorrente.Text = "Azzera Dati Progetto Corrente"
        '
        'MnuRicalcolaDatiMat
        '
        Me.MnuRicalcolaDatiMat.Name = "MnuRicalcolaDatiMat"
        Me.MnuRicalcolaDatiMat.Size = New System.Drawing.Size(263, 22)
        Me.MnuRicalcolaDatiMat.Text = "Ricalcola Dati Mat"
        '
        'mnuControllaDatiPuntiTrasformazione
        '
        Me.mnuControllaDatiPuntiTrasformazione.Name = "mnuControllaDatiPuntiTrasformazione"
        Me.mnuControllaDatiPuntiTrasformazione.Size = New System.Drawing.Size(263, 22)
        Me.mnuControllaDatiPuntiTrasformazione.Text = "Controlla Dati Punti-Trasformazione"
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(1172, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(110, 28)
        Me.CmdChiudi.TabIndex = 11
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdTabelle
        '
        Me.CmdTabelle.AutoSize = True
        Me.CmdTabelle.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTabelle.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdTabelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTabelle.ForeColor = System.Drawing.Color.Black
        Me.CmdTabelle.Location = New System.Drawing.Point(4, 37)
        Me.CmdTabelle.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTabelle.Name = "CmdTabelle"
        Me.CmdTabelle.Size = New System.Drawing.Size(92, 28)
        Me.CmdTabelle.TabIndex = 6
        Me.CmdTabelle.Text = "Tabelle"
        Me.CmdTabelle.UseVisualStyleBackColor = False
        Me.CmdTabelle.Visible = False
        '
        'CmdDiagramma
        '
        Me.CmdDiagramma.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDiagramma.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdDiagramma.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdDiagramma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDiagramma.ForeColor = System.Drawing.Color.Black
        Me.CmdDiagramma.Location = New System.Drawing.Point(112, 0)
        Me.CmdDiagramma.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdDiagramma.Name = "CmdDiagramma"
        Me.CmdDiagramma.Size = New System.Drawing.Size(112, 28)
        Me.CmdDiagramma.TabIndex = 7
        Me.CmdDiagramma.Text = "Grafico"
        Me.CmdDiagramma.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(0, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(112, 28)
        Me.CmdStampa.TabIndex = 8
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'CmdCalcoliValoriPunto
        '
        Me.CmdCalcoliValoriPunto.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCalcoliValoriPunto.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdCalcoliValoriPunto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdCalcoliValoriPunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCalcoliValoriPunto.ForeColor = System.Drawing.Color.Black
        Me.CmdCalcoliValoriPunto.Location = New System.Drawing.Point(622, 0)
        Me.CmdCalcoliValoriPunto.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCalcoliValoriPunto.Name = "CmdCalcoliValoriPunto"
        Me.CmdCalcoliValoriPunto.Size = New System.Drawing.Size(110, 28)
        Me.CmdCalcoliValoriPunto.TabIndex = 10
        Me.CmdCalcoliValoriPunto.Text = "Valori Punto"
        Me.CmdCalcoliValoriPunto.UseVisualStyleBackColor = False
        Me.CmdCalcoliValoriPunto.Visible = False
        '
        'PnlInizio
        '
        Me.PnlInizio.BackColor = System.Drawing.SystemColors.Control
        Me.PnlInizio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlInizio.Controls.Add(Me.CmdCalcoliValoriPunto)
        Me.PnlInizio.Controls.Add(Me.CmdTabellaTrasformazioni)
        Me.PnlInizio.Controls.Add(Me.CmdTabellaPunti)
        Me.PnlInizio.Controls.Add(Me.CmdChiudi)
        Me.PnlInizio.Controls.Add(Me.CmdSalvaImmagine)
        Me.PnlInizio.Controls.Add(Me.CmdDiagramma)
        Me.PnlInizio.Controls.Add(Me.CmdStampa)
        Me.PnlInizio.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlInizio.Location = New System.Drawing.Point(0, 24)
        Me.PnlInizio.Name = "PnlInizio"
        Me.PnlInizio.Size = New System.Drawing.Size(1284, 30)
        Me.PnlInizio.TabIndex = 8
        '
        'CmdTabellaTrasformazioni
        '
        Me.CmdTabellaTrasformazioni.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTabellaTrasformazioni.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdTabellaTrasformazioni.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdTabellaTrasformazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTabellaTrasformazioni.ForeColor = System.Drawing.Color.Black
        Me.CmdTabellaTrasformazioni.Location = New System.Drawing.Point(474, 0)
        Me.CmdTabellaTrasformazioni.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTabellaTrasformazioni.Name = "CmdTabellaTrasformazioni"
        Me.CmdTabellaTrasformazioni.Size = New System.Drawing.Size(148, 28)
        Me.CmdTabellaTrasformazioni.TabIndex = 15
        Me.CmdTabellaTrasformazioni.Text = "Tabella Trasformazioni"
        Me.CmdTabellaTrasformazioni.UseVisualStyleBackColor = False
        '
        'CmdTabellaPunti
        '
        Me.CmdTabellaPunti.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTabellaPunti.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdTabellaPunti.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdTabellaPunti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTabellaPunti.ForeColor = System.Drawing.Color.Black
        Me.CmdTabellaPunti.Location = New System.Drawing.Point(336, 0)
        Me.CmdTabellaPunti.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdTabellaPunti.Name = "CmdTabellaPunti"
        Me.CmdTabellaPunti.Size = New System.Drawing.Size(138, 28)
        Me.CmdTabellaPunti.TabIndex = 18
        Me.CmdTabellaPunti.TabStop = False
        Me.CmdTabellaPunti.Text = "Tabella Valori Punti"
        Me.CmdTabellaPunti.UseVisualStyleBackColor = False
        '
        'CmdSalvaImmagine
        '
        Me.CmdSalvaImmagine.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSalvaImmagine.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdSalvaImmagine.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdSalvaImmagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalvaImmagine.ForeColor = System.Drawing.Color.Black
        Me.CmdSalvaImmagine.Location = New System.Drawing.Point(224, 0)
        Me.CmdSalvaImmagine.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSalvaImmagine.Name = "CmdSalvaImmagine"
        Me.CmdSalvaImmagine.Size = New System.Drawing.Size(112, 28)
        Me.CmdSalvaImmagine.TabIndex = 16
        Me.CmdSalvaImmagine.Text = "Salva Immagine"
        Me.CmdSalvaImmagine.UseVisualStyleBackColor = False
        '
        'Cmdprova
        '
        Me.Cmdprova.AutoSize = True
        Me.Cmdprova.BackColor = System.Drawing.SystemColors.Control
        Me.Cmdprova.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Cmdprova.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmdprova.ForeColor = System.Drawing.Color.Black
        Me.Cmdprova.Location = New System.Drawing.Point(4, 73)
        Me.Cmdprova.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdprova.Name = "Cmdprova"
        Me.Cmdprova.Size = New System.Drawing.Size(103, 28)
        Me.Cmdprova.TabIndex = 21
        Me.Cmdprova.Text = "Prova"
        Me.Cmdprova.UseVisualStyleBackColor = False
        Me.Cmdprova.Visible = False
        '
        'CmdTrasformazioneProva
        '
        Me.CmdTrasformazioneProva.AutoSize = True
        Me.CmdTrasformazioneProva.BackColor = System.Drawing.SystemColors.Control
        Me.CmdTrasformazioneProva.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdTrasformazioneProva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTrasformazioneProva.ForeColor = System.Drawing.Color.Black
        Me.CmdTrasformazioneProva.Location = New System.Drawing.Point(4, 107)
        Me.CmdTrasformazioneProva.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTrasformazioneProva.Name = "CmdTrasformazioneProva"
        Me.CmdTrasformazioneProva.Size = New System.Drawing.Size(103, 28)
        Me.CmdTrasformazioneProva.TabIndex = 20
        Me.CmdTrasformazioneProva.Text = "Trasformazione"
        Me.CmdTrasformazioneProva.UseVisualStyleBackColor = False
        Me.CmdTrasformazioneProva.Visible = False
        '
        'TlpTabella
        '
        Me.TlpTabella.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpTabella.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TlpTabella.ColumnCount = 1
        Me.TlpTabella.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTabella.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpTabella.Controls.Add(Me.GrdPuntiTrattamentoCor, 0, 0)
        Me.TlpTabella.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TlpTabella.Location = New System.Drawing.Point(275, 734)
        Me.TlpTabella.Name = "TlpTabella"
        Me.TlpTabella.RowCount = 1
        Me.TlpTabella.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTabella.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TlpTabella.Size = New System.Drawing.Size(1009, 122)
        Me.TlpTabella.TabIndex = 43
        '
        'GrdPuntiTrattamentoCor
        '
        Me.GrdPuntiTrattamentoCor.AllowUserToAddRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToDeleteRows = False
        Me.GrdPuntiTrattamentoCor.AllowUserToOrderColumns = True
        Me.GrdPuntiTrattamentoCor.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.GrdPuntiTrattamentoCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdPuntiTrattamentoCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPuntiTrattamentoCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeight = 45
        Me.GrdPuntiTrattamentoCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdPuntiTrattamentoCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Etichetta, Me.EtichettaPuntoCollegato, Me.t_bs, Me.UR100, Me.h, Me.x_1000, Me.v_s, Me.p_v, Me.t_ru, Me.t_BU, Me.m_v, Me.PortataMassica_kg_h, Me.PortataVolumetrica_m3_h, Me.DisegnaPunto, Me.DisegnaLineePunto, Me.ScriveValoriPunto, Me.PortataMassica_kg_s})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPuntiTrattamentoCor.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrdPuntiTrattamentoCor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPuntiTrattamentoCor.Location = New System.Drawing.Point(4, 4)
        Me.GrdPuntiTrattamentoCor.Name = "GrdPuntiTrattamentoCor"
        Me.GrdPuntiTrattamentoCor.RowHeadersWidth = 20
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdPuntiTrattamentoCor.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdPuntiTrattamentoCor.Size = New System.Drawing.Size(1001, 114)
        Me.GrdPuntiTrattamentoCor.TabIndex = 0
        '
        'Etichetta
        '
        Me.Etichetta.DataPropertyName = "Etichetta"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etichetta.DefaultCellStyle = DataGridViewCellStyle5
        Me.Etichetta.HeaderText = "Etichetta"
        Me.Etichetta.Name = "Etichetta"
        Me.Etichetta.ReadOnly = True
        Me.Etichetta.Width = 55
        '
        'EtichettaPuntoCollegato
        '
        Me.EtichettaPuntoCollegato.DataPropertyName = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.HeaderText = "Etichetta Punto Collegato"
        Me.EtichettaPuntoCollegato.Name = "EtichettaPuntoCollegato"
        Me.EtichettaPuntoCollegato.Width = 55
        '
        't_bs
        '
        Me.t_bs.DataPropertyName = "t_bs"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N1"
        DataGridViewCellStyle6.NullValue = Nothing
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_bs.DefaultCellStyle = DataGridViewCellStyle6
        Me.t_bs.HeaderText = "Temperatura [°C]"
        Me.t_bs.Name = "t_bs"
        Me.t_bs.ReadOnly = True
        Me.t_bs.ToolTipText = "Temperatura a bulbo secco"
        Me.t_bs.Width = 85
        '
        'UR100
        '
        Me.UR100.DataPropertyName = "UR100"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.UR100.DefaultCellStyle = DataGridViewCellStyle7
        Me.UR100.HeaderText = "Umidità Relativa"
        Me.UR100.Name = "UR100"
        Me.UR100.ReadOnly = True
        Me.UR100.ToolTipText = "Umidità Relativa"
        Me.UR100.Width = 85
        '
        'h
        '
        Me.h.DataPropertyName = "h"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.h.DefaultCellStyle = DataGridViewCellStyle8
        Me.h.HeaderText = "Entalpia Totale [kJ/kg]"
        Me.h.Name = "h"
        Me.h.ReadOnly = True
        Me.h.ToolTipText = "Entalpia Totale dell'aria"
        Me.h.Width = 85
        '
        'x_1000
        '
        Me.x_1000.DataPropertyName = "x_1000"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N4"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.x_1000.DefaultCellStyle = DataGridViewCellStyle9
        Me.x_1000.HeaderText = "Titolo  Vapore [g/kg] "
        Me.x_1000.Name = "x_1000"
        Me.x_1000.ReadOnly = True
        Me.x_1000.Width = 85
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N3"
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle10
        Me.v_s.HeaderText = "Volume Specifico [m3/kg]"
        Me.v_s.Name = "v_s"
        Me.v_s.ReadOnly = True
        Me.v_s.ToolTipText = "Volume Specifico "
        Me.v_s.Width = 90
        '
        'p_v
        '
        Me.p_v.DataPropertyName = "p_v"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N1"
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.p_v.DefaultCellStyle = DataGridViewCellStyle11
        Me.p_v.HeaderText = "Pressione Vapore   [Pa]"
        Me.p_v.Name = "p_v"
        Me.p_v.ReadOnly = True
        Me.p_v.Width = 90
        '
        't_ru
        '
        Me.t_ru.DataPropertyName = "t_ru"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N1"
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_ru.DefaultCellStyle = DataGridViewCellStyle12
        Me.t_ru.HeaderText = "Temperat. Rugiada  [°C]"
        Me.t_ru.Name = "t_ru"
        Me.t_ru.ReadOnly = True
        Me.t_ru.Width = 90
        '
        't_BU
        '
        Me.t_BU.DataPropertyName = "t_BU"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N1"
        DataGridViewCellStyle13.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.t_BU.DefaultCellStyle = DataGridViewCellStyle13
        Me.t_BU.HeaderText = "Temperatura Bulbo Um.   [°C]"
        Me.t_BU.Name = "t_BU"
        Me.t_BU.ReadOnly = True
        Me.t_BU.Width = 90
        '
        'm_v
        '
        Me.m_v.DataPropertyName = "m_v"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N4"
        DataGridViewCellStyle14.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.m_v.DefaultCellStyle = DataGridViewCellStyle14
        Me.m_v.HeaderText = "Massa Volumica [kg/m3]"
        Me.m_v.Name = "m_v"
        Me.m_v.ReadOnly = True
        Me.m_v.Width = 90
        '
        'PortataMassica_kg_h
        '
        Me.PortataMassica_kg_h.DataPropertyName = "Q_mkgh"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PortataMassica_kg_h.DefaultCellStyle = DataGridViewCellStyle15
        Me.PortataMassica_kg_h.HeaderText = "Portata Massica [kg/h]"
        Me.PortataMassica_kg_h.Name = "PortataMassica_kg_h"
        Me.PortataMassica_kg_h.ReadOnly = True
        Me.PortataMassica_kg_h.Width = 90
        '
        'PortataVolumetrica_m3_h
        '
        Me.PortataVolumetrica_m3_h.DataPropertyName = "Q_vm3h"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PortataVolumetrica_m3_h.DefaultCellStyle = DataGridViewCellStyle16
        Me.PortataVolumetrica_m3_h.HeaderText = "Portata Volumetrica [m3/h]"
        Me.PortataVolumetrica_m3_h.Name = "PortataVolumetrica_m3_h"
        Me.PortataVolumetrica_m3_h.ReadOnly = True
        Me.PortataVolumetrica_m3_h.Width = 90
        '
        'DisegnaPunto
        '
        Me.DisegnaPunto.DataPropertyName = "DisegnaPunto"
        Me.DisegnaPunto.HeaderText = "Disegna Punto"
        Me.DisegnaPunto.Name = "DisegnaPunto"
        Me.DisegnaPunto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DisegnaPunto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DisegnaPunto.Width = 55
        '
        'DisegnaLineePunto
        '
        Me.DisegnaLineePunto.DataPropertyName = "DisegnaLineePunto"
        Me.DisegnaLineePunto.HeaderText = "Disegna Linee Punto"
        Me.DisegnaLineePunto.Name = "DisegnaLineePunto"
        Me.DisegnaLineePunto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DisegnaLineePunto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DisegnaLineePunto.Width = 55
        '
        'ScriveValoriPunto
        '
        Me.ScriveValoriPunto.DataPropertyName = "ScriveValoriPunto"
        Me.ScriveValoriPunto.HeaderText = "Scrive  Valori  Punto"
        Me.ScriveValoriPunto.Name = "ScriveValoriPunto"
        Me.ScriveValoriPunto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ScriveValoriPunto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ScriveValoriPunto.Width = 55
        '
        'PortataMassica_kg_s
        '
        Me.PortataMassica_kg_s.DataPropertyName = "Q_m"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N3"
        Me.PortataMassica_kg_s.DefaultCellStyle = DataGridViewCellStyle17
        Me.PortataMassica_kg_s.HeaderText = "Portata Massica [kg/s]"
        Me.PortataMassica_kg_s.Name = "PortataMassica_kg_s"
        Me.PortataMassica_kg_s.Width = 90
        '
        'TlpTrasformazioni
        '
        Me.TlpTrasformazioni.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TlpTrasformazioni.ColumnCount = 1
        Me.TlpTrasformazioni.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioni.Controls.Add(Me.CmbDatoErrore, 0, 1)
        Me.TlpTrasformazioni.Controls.Add(Me.EtiMessaggio, 0, 2)
        Me.TlpTrasformazioni.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpTrasformazioni.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TlpTrasformazioni.Location = New System.Drawing.Point(0, 54)
        Me.TlpTrasformazioni.Name = "TlpTrasformazioni"
        Me.TlpTrasformazioni.RowCount = 3
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpTrasformazioni.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TlpTrasformazioni.Size = New System.Drawing.Size(275, 802)
        Me.TlpTrasformazioni.TabIndex = 0
        '
        'CmbDatoErrore
        '
        Me.CmbDatoErrore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDatoErrore.FormattingEnabled = True
        Me.CmbDatoErrore.Location = New System.Drawing.Point(5, 732)
        Me.CmbDatoErrore.Name = "CmbDatoErrore"
        Me.CmbDatoErrore.Size = New System.Drawing.Size(265, 21)
        Me.CmbDatoErrore.TabIndex = 47
        Me.CmbDatoErrore.Visible = False
        '
        'EtiMessaggio
        '
        Me.EtiMessaggio.BackColor = System.Drawing.Color.Cyan
        Me.EtiMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiMessaggio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EtiMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiMessaggio.Location = New System.Drawing.Point(5, 760)
        Me.EtiMessaggio.Name = "EtiMessaggio"
        Me.EtiMessaggio.Size = New System.Drawing.Size(265, 40)
        Me.EtiMessaggio.TabIndex = 85
        Me.EtiMessaggio.Text = "Pronto"
        Me.EtiMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMSPuntoGrafico
        '
        Me.CMSPuntoGrafico.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAggiungePunto1, Me.MnuAggiungePunto2, Me.MnuAnnulla})
        Me.CMSPuntoGrafico.Name = "CMSPuntoGrafico"
        Me.CMSPuntoGrafico.Size = New System.Drawing.Size(171, 70)
        '
        'MnuAggiungePunto1
        '
        Me.MnuAggiungePunto1.Name = "MnuAggiungePunto1"
        Me.MnuAggiungePunto1.Size = New System.Drawing.Size(170, 22)
        Me.MnuAggiungePunto1.Text = "Aggiunge Punto 1"
        '
        'MnuAggiungePunto2
        '
        Me.MnuAggiungePunto2.Name = "MnuAggiungePunto2"
        Me.MnuAggiungePunto2.Size = New System.Drawing.Size(170, 22)
        Me.MnuAggiungePunto2.Text = "Aggiunge Punto 2"
        '
        'MnuAnnulla
        '
        Me.MnuAnnulla.Name = "MnuAnnulla"
        Me.MnuAnnulla.Size = New System.Drawing.Size(170, 22)
        Me.MnuAnnulla.Text = "Annulla"
        '
        'TlpSchemaGrafico
        '
        Me.TlpSchemaGrafico.BackColor = System.Drawing.Color.LightCyan
        Me.TlpSchemaGrafico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TlpSchemaGrafico.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TlpSchemaGrafico.ColumnCount = 1
        Me.TlpSchemaGrafico.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSchemaGrafico.Location = New System.Drawing.Point(281, 60)
        Me.TlpSchemaGrafico.Name = "TlpSchemaGrafico"
        Me.TlpSchemaGrafico.RowCount = 1
        Me.TlpSchemaGrafico.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSchemaGrafico.Size = New System.Drawing.Size(350, 250)
        Me.TlpSchemaGrafico.TabIndex = 45
        '
        'GrdPunti
        '
        Me.GrdPunti.AllowUserToAddRows = False
        Me.GrdPunti.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdPunti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdPunti.Location = New System.Drawing.Point(637, 60)
        Me.GrdPunti.Name = "GrdPunti"
        Me.GrdPunti.Size = New System.Drawing.Size(635, 250)
        Me.GrdPunti.TabIndex = 47
        Me.GrdPunti.Visible = False
        '
        'GrdTrasformazione
        '
        Me.GrdTrasformazione.AllowUserToAddRows = False
        Me.GrdTrasformazione.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdTrasformazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdTrasformazione.Location = New System.Drawing.Point(281, 316)
        Me.GrdTrasformazione.Name = "GrdTrasformazione"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTrasformazione.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.GrdTrasformazione.Size = New System.Drawing.Size(450, 101)
        Me.GrdTrasformazione.TabIndex = 49
        Me.GrdTrasformazione.Visible = False
        '
        'TlpTrasformazioniCor
        '
        Me.TlpTrasformazioniCor.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TlpTrasformazioniCor.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TlpTrasformazioniCor.ColumnCount = 1
        Me.TlpTrasformazioniCor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioniCor.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpTrasformazioniCor.Controls.Add(Me.GrdTrasformazioniCor, 0, 0)
        Me.TlpTrasformazioniCor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TlpTrasformazioniCor.Location = New System.Drawing.Point(275, 612)
        Me.TlpTrasformazioniCor.Name = "TlpTrasformazioniCor"
        Me.TlpTrasformazioniCor.RowCount = 1
        Me.TlpTrasformazioniCor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTrasformazioniCor.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TlpTrasformazioniCor.Size = New System.Drawing.Size(1009, 122)
        Me.TlpTrasformazioniCor.TabIndex = 53
        Me.TlpTrasformazioniCor.Visible = False
        '
        'GrdTrasformazioniCor
        '
        Me.GrdTrasformazioniCor.AllowUserToAddRows = False
        Me.GrdTrasformazioniCor.AllowUserToDeleteRows = False
        Me.GrdTrasformazioniCor.AllowUserToOrderColumns = True
        Me.GrdTrasformazioniCor.AllowUserToResizeColumns = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.NullValue = Nothing
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazioniCor.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.GrdTrasformazioniCor.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazioniCor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GrdTrasformazioniCor.ColumnHeadersHeight = 45
        Me.GrdTrasformazioniCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdTrasformazioniCor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Posizione, Me.CodiceProgetto, Me.CodiceTrasformazione, Me.DataGridViewTextBoxColumn1, Me.PotSens, Me.PotLat, Me.PotTot, Me.FatTer, Me.Portata_Massica, Me.Portata_Volumetrica, Me.DiffTemp, Me.DiffEnt, Me.Diffx, Me.EtichettaPunto, Me.EtichettaPunto2, Me.ColoreLinea})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.NullValue = Nothing
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTrasformazioniCor.DefaultCellStyle = DataGridViewCellStyle21
        Me.GrdTrasformazioniCor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdTrasformazioniCor.Location = New System.Drawing.Point(4, 4)
        Me.GrdTrasformazioniCor.Name = "GrdTrasformazioniCor"
        Me.GrdTrasformazioniCor.RowHeadersWidth = 20
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdTrasformazioniCor.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.GrdTrasformazioniCor.Size = New System.Drawing.Size(1001, 114)
        Me.GrdTrasformazioniCor.TabIndex = 0
        Me.GrdTrasformazioniCor.UseWaitCursor = True
        '
        'Posizione
        '
        Me.Posizione.DataPropertyName = "Posizione"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N0"
        DataGridViewCellStyle23.NullValue = Nothing
        DataGridViewCellStyle23.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Posizione.DefaultCellStyle = DataGridViewCellStyle23
        Me.Posizione.HeaderText = "Pos."
        Me.Posizione.Name = "Posizione"
        Me.Posizione.ToolTipText = "Posizione"
        Me.Posizione.Width = 35
        '
        'CodiceProgetto
        '
        Me.CodiceProgetto.DataPropertyName = "CodiceLavoro"
        Me.CodiceProgetto.HeaderText = "Codice Progetto"
        Me.CodiceProgetto.Name = "CodiceProgetto"
        Me.CodiceProgetto.Width = 70
        '
        'CodiceTrasformazione
        '
        Me.CodiceTrasformazione.DataPropertyName = "CodiceTrasformazione"
        Me.CodiceTrasformazione.HeaderText = "Codice Trasform."
        Me.CodiceTrasformazione.Name = "CodiceTrasformazione"
        Me.CodiceTrasformazione.Width = 70
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "TracciaBreve"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'PotSens
        '
        Me.PotSens.DataPropertyName = "POtSens"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        DataGridViewCellStyle25.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.PotSens.DefaultCellStyle = DataGridViewCellStyle25
        Me.PotSens.HeaderText = "Potenza Sensib."
        Me.PotSens.Name = "PotSens"
        Me.PotSens.ToolTipText = "Potenza sensibile"
        Me.PotSens.Width = 55
        '
        'PotLat
        '
        Me.PotLat.DataPropertyName = "PotLat"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.PotLat.DefaultCellStyle = DataGridViewCellStyle26
        Me.PotLat.HeaderText = "Potenza Latente"
        Me.PotLat.Name = "PotLat"
        Me.PotLat.Width = 55
        '
        'PotTot
        '
        Me.PotTot.DataPropertyName = "PotTot"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        DataGridViewCellStyle27.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.PotTot.DefaultCellStyle = DataGridViewCellStyle27
        Me.PotTot.HeaderText = "Potenza Totale"
        Me.PotTot.Name = "PotTot"
        Me.PotTot.Width = 55
        '
        'FatTer
        '
        Me.FatTer.DataPropertyName = "FatTer"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Format = "N3"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.FatTer.DefaultCellStyle = DataGridViewCellStyle28
        Me.FatTer.HeaderText = "Fattore Termico"
        Me.FatTer.Name = "FatTer"
        Me.FatTer.Width = 55
        '
        'Portata_Massica
        '
        Me.Portata_Massica.DataPropertyName = "Q_mkgh"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = Nothing
        DataGridViewCellStyle29.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Portata_Massica.DefaultCellStyle = DataGridViewCellStyle29
        Me.Portata_Massica.HeaderText = "Portata Massica"
        Me.Portata_Massica.Name = "Portata_Massica"
        Me.Portata_Massica.Width = 75
        '
        'Portata_Volumetrica
        '
        Me.Portata_Volumetrica.DataPropertyName = "Q_vm3h"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "N2"
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Portata_Volumetrica.DefaultCellStyle = DataGridViewCellStyle30
        Me.Portata_Volumetrica.HeaderText = "Portata Volumet."
        Me.Portata_Volumetrica.Name = "Portata_Volumetrica"
        Me.Portata_Volumetrica.Width = 75
        '
        'DiffTemp
        '
        Me.DiffTemp.DataPropertyName = "D_T"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = Nothing
        DataGridViewCellStyle31.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DiffTemp.DefaultCellStyle = DataGridViewCellStyle31
        Me.DiffTemp.HeaderText = "Diff Temp"
        Me.DiffTemp.Name = "DiffTemp"
        Me.DiffTemp.Width = 50
        '
        'DiffEnt
        '
        Me.DiffEnt.DataPropertyName = "d_h"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        DataGridViewCellStyle32.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.DiffEnt.DefaultCellStyle = DataGridViewCellStyle32
        Me.DiffEnt.HeaderText = "Diff Entalp"
        Me.DiffEnt.Name = "DiffEnt"
        Me.DiffEnt.ToolTipText = "Variazione entalpia"
        Me.DiffEnt.Width = 50
        '
        'Diffx
        '
        Me.Diffx.DataPropertyName = "d_x1000"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = Nothing
        DataGridViewCellStyle33.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Diffx.DefaultCellStyle = DataGridViewCellStyle33
        Me.Diffx.HeaderText = "Diff Titolo"
        Me.Diffx.Name = "Diffx"
        Me.Diffx.Width = 50
        '
        'EtichettaPunto
        '
        Me.EtichettaPunto.DataPropertyName = "C_PuntoIn_Etich"
        Me.EtichettaPunto.HeaderText = "Etich. Punto1"
        Me.EtichettaPunto.Name = "EtichettaPunto"
        Me.EtichettaPunto.Width = 55
        '
        'EtichettaPunto2
        '
        Me.EtichettaPunto2.DataPropertyName = "C_PuntoFin_Etich"
        Me.EtichettaPunto2.HeaderText = "Etich. Punto2"
        Me.EtichettaPunto2.Name = "EtichettaPunto2"
        Me.EtichettaPunto2.Width = 55
        '
        'ColoreLinea
        '
        Me.ColoreLinea.DataPropertyName = "Colore"
        Me.ColoreLinea.HeaderText = "Colore Linea"
        Me.ColoreLinea.Name = "ColoreLinea"
        Me.ColoreLinea.Width = 55
        '
        'PnlComandi
        '
        Me.PnlComandi.Controls.Add(Me.CmdPortate)
        Me.PnlComandi.Controls.Add(Me.CmdTrasformazioneProva)
        Me.PnlComandi.Controls.Add(Me.Cmdprova)
        Me.PnlComandi.Controls.Add(Me.CmdTabelle)
        Me.PnlComandi.Location = New System.Drawing.Point(281, 423)
        Me.PnlComandi.Name = "PnlComandi"
        Me.PnlComandi.Size = New System.Drawing.Size(119, 139)
        Me.PnlComandi.TabIndex = 55
        Me.PnlComandi.Visible = False
        '
        'CmdPortate
        '
        Me.CmdPortate.AutoSize = True
        Me.CmdPortate.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPortate.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdPortate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPortate.ForeColor = System.Drawing.Color.Black
        Me.CmdPortate.Location = New System.Drawing.Point(4, 1)
        Me.CmdPortate.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdPortate.Name = "CmdPortate"
        Me.CmdPortate.Size = New System.Drawing.Size(92, 28)
        Me.CmdPortate.TabIndex = 20
        Me.CmdPortate.Text = "Portate"
        Me.CmdPortate.UseVisualStyleBackColor = False
        '
        'GrdDatiAmbienti
        '
        Me.GrdDatiAmbienti.AllowUserToAddRows = False
        Me.GrdDatiAmbienti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdDatiAmbienti.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdDatiAmbienti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdDatiAmbienti.Location = New System.Drawing.Point(598, 60)
        Me.GrdDatiAmbienti.Name = "GrdDatiAmbienti"
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdDatiAmbienti.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.GrdDatiAmbienti.Size = New System.Drawing.Size(682, 160)
        Me.GrdDatiAmbienti.TabIndex = 57
        Me.GrdDatiAmbienti.Visible = False
        '
        'MdiInizio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1284, 881)
        Me.Controls.Add(Me.GrdDatiAmbienti)
        Me.Controls.Add(Me.PnlComandi)
        Me.Controls.Add(Me.TlpTrasformazioniCor)
        Me.Controls.Add(Me.GrdTrasformazione)
        Me.Controls.Add(Me.TlpSchemaGrafico)
        Me.Controls.Add(Me.TlpTabella)
        Me.Controls.Add(Me.TlpTrasformazioni)
        Me.Controls.Add(Me.BarraStato)
        Me.Controls.Add(Me.PnlInizio)
        Me.Controls.Add(Me.MenuMDI)
        Me.Controls.Add(Me.GrdPunti)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuMDI
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MdiInizio"
        Me.Text = " Diagramma  Psicrometrico  - www.autore.example"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Quota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Xmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Xmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Progetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Zona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Trasformazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codice_Lavoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuMDI.ResumeLayout(False)
        Me.MenuMDI.PerformLayout()
        Me.PnlInizio.ResumeLayout(False)
        Me.TlpTabella.ResumeLayout(False)
        CType(Me.GrdPuntiTrattamentoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTrasformazioni.ResumeLayout(False)
        Me.CMSPuntoGrafico.ResumeLayout(False)
        CType(Me.GrdPunti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTrasformazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTrasformazioniCor.ResumeLayout(False)
        CType(Me.GrdTrasformazioniCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlComandi.ResumeLayout(False)
        Me.PnlComandi.PerformLayout()
        CType(Me.GrdDatiAmbienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
