Partial Class FrmTabelleDati
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TrasformazioniCor = New System.Windows.Forms.TabControl()
        Me.TabTabelleDsCalcoli = New System.Windows.Forms.TabPage()
        Me.LstTabelleDsCalcoli = New System.Windows.Forms.ListBox()
        Me.GrdTabelle = New System.Windows.Forms.DataGridView()
        Me.Diagramma = New System.Windows.Forms.TabPage()
        Me.GrdTipoDiagramma = New System.Windows.Forms.DataGridView()
        Me.CodiceDiagramma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TemperaturaMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TemperaturaMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_Rif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitoloMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitoloMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DVU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DXU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H_Tmin_Xmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H_Tmax_Xmax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.H_Tmax_Xmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DH_Xmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMin_UR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMax_UR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR_Rif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR_Max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR_Min = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UR_TXMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RapportoB_H = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceDiagrammaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuotaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressAtmosfericaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TemperaturaMinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TemperaturaMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitoloMinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TitoloMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.URRifDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.URMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.URMinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTUDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHUDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DVDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DVUDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DXUDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeMinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumeMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HTminXminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HTmaxXmaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HTmaxXminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHXminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMinURDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMaxURDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.URTXMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RapportoBHDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XTminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XTmaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TXminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TXmaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XminDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XmaxDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDiagrammaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDiagrammaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DtsMateriali = New DiagrammaPsicrometrico.DtsMateriali()
        Me.PressioneSaturazione = New System.Windows.Forms.TabPage()
        Me.GrdPvsFornita = New System.Windows.Forms.DataGridView()
        Me.TemperaturaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT00DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT01DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT02DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT03DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT04DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT05DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT06DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT07DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT08DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT09DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneT010DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PvSatFornitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DtsMaterialiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PressioneSaturazioneDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PressioneSaturazioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatiPunti_Temperatura = New System.Windows.Forms.TabPage()
        Me.DatiPunti_TemperaturaDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatiPunti_TemperaturaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatiPuntiEntalpia = New System.Windows.Forms.TabPage()
        Me.DatiPunti_EntalpiaDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlagLineeMisura = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FlagLineeInterne = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.C_Quota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatiPunti_EntalpiaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Titolo = New System.Windows.Forms.TabPage()
        Me.DatiPunti_TitoloDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_UR0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_UR100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatiPunti_TitoloBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Volume_Specifico = New System.Windows.Forms.TabPage()
        Me.DatiPunti_VolumeSpecificoDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatiPunti_VolumeSpecificoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UR = New System.Windows.Forms.TabPage()
        Me.CmbDiagrammi = New System.Windows.Forms.ComboBox()
        Me.DatiPunti_URDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatiPunti_URBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoefficientiPressione = New System.Windows.Forms.TabPage()
        Me.CoefficientiPressioneDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoefficientiPressioneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Trasformazioni = New System.Windows.Forms.TabPage()
        Me.GrdTipoTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.TabTrasformazioni = New System.Windows.Forms.TabPage()
        Me.GrdGF = New System.Windows.Forms.DataGridView()
        Me.GrdUM = New System.Windows.Forms.DataGridView()
        Me.GrdPuntiTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.GrdTrasformazioni = New System.Windows.Forms.DataGridView()
        Me.GrdPuntoDiagramma = New System.Windows.Forms.DataGridView()
        Me.TabTrasformazioniCor = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiNumeroPunto = New System.Windows.Forms.Label()
        Me.GrdTrasformazioniCor = New System.Windows.Forms.DataGridView()
        Me.GrdPuntoDiagrammaCor = New System.Windows.Forms.DataGridView()
        Me.TabVaporSaturo = New System.Windows.Forms.TabPage()
        Me.GrdVaporSaturo = New System.Windows.Forms.DataGridView()
        Me.TabDsMateriali = New System.Windows.Forms.TabPage()
        Me.LstMateriali = New System.Windows.Forms.ListBox()
        Me.GrdMateriali = New System.Windows.Forms.DataGridView()
        Me.TabDsMatCo = New System.Windows.Forms.TabPage()
        Me.LstTabelleMatCo = New System.Windows.Forms.ListBox()
        Me.GrdMatCo = New System.Windows.Forms.DataGridView()
        Me.TabTBU = New System.Windows.Forms.TabPage()
        Me.GedTBU = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TBU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNitaMisura = New System.Windows.Forms.TabPage()
        Me.GrdGrandezzeFisiche = New System.Windows.Forms.DataGridView()
        Me.GrdUnitaMisura = New System.Windows.Forms.DataGridView()
        Me.DatiCalcolo = New System.Windows.Forms.TabPage()
        Me.GrdDatiCalcolo = New System.Windows.Forms.DataGridView()
        Me.DatiProgettoCor = New System.Windows.Forms.TabPage()
        Me.GrdProegettoCor = New System.Windows.Forms.DataGridView()
        Me.LstProgettoCor = New System.Windows.Forms.ListBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrdTabelleSalvadati = New System.Windows.Forms.DataGridView()
        Me.LstTabelleDsSalvaDati = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmdEsportaSchema = New System.Windows.Forms.Button()
        Me.CmdEsporta = New System.Windows.Forms.Button()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.TabArchiviLavori = New System.Windows.Forms.TabPage()
        Me.GrdArchiviLavori = New System.Windows.Forms.DataGridView()
        Me.LstArchiviLavori = New System.Windows.Forms.ListBox()
        Me.PuntiDiagrammaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TrasformazioniCor.SuspendLayout()
        Me.TabTabelleDsCalcoli.SuspendLayout()
        CType(Me.GrdTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Diagramma.SuspendLayout()
        CType(Me.GrdTipoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoDiagrammaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PressioneSaturazione.SuspendLayout()
        CType(Me.GrdPvsFornita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PvSatFornitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtsMaterialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PressioneSaturazioneDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PressioneSaturazioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatiPunti_Temperatura.SuspendLayout()
        CType(Me.DatiPunti_TemperaturaDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatiPunti_TemperaturaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatiPuntiEntalpia.SuspendLayout()
        CType(Me.DatiPunti_EntalpiaDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatiPunti_EntalpiaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Titolo.SuspendLayout()
        CType(Me.DatiPunti_TitoloDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatiPunti_TitoloBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Volume_Specifico.SuspendLayout()
        CType(Me.DatiPunti_VolumeSpecificoDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatiPunti_VolumeSpecificoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UR.SuspendLayout()
        CType(Me.DatiPunti_URDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatiPunti_URBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CoefficientiPressione.SuspendLayout()
        CType(Me.CoefficientiPressioneDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoefficientiPressioneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Trasformazioni.SuspendLayout()
        CType(Me.GrdTipoTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTrasformazioni.SuspendLayout()
        CType(Me.GrdGF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdUM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntiTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTrasformazioniCor.SuspendLayout()
        CType(Me.GrdTrasformazioniCor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPuntoDiagrammaCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabVaporSaturo.SuspendLayout()
        CType(Me.GrdVaporSaturo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDsMateriali.SuspendLayout()
        CType(Me.GrdMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDsMatCo.SuspendLayout()
        CType(Me.GrdMatCo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTBU.SuspendLayout()
        CType(Me.GedTBU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UNitaMisura.SuspendLayout()
        CType(Me.GrdGrandezzeFisiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdUnitaMisura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatiCalcolo.SuspendLayout()
        CType(Me.GrdDatiCalcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatiProgettoCor.SuspendLayout()
        CType(Me.GrdProegettoCor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.GrdTabelleSalvadati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabArchiviLavori.SuspendLayout()
        CType(Me.GrdArchiviLavori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PuntiDiagrammaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrasformazioniCor
        '
        Me.TrasformazioniCor.Controls.Add(Me.TabTabelleDsCalcoli)
        Me.TrasformazioniCor.Controls.Add(Me.Diagramma)
        Me.TrasformazioniCor.Controls.Add(Me.PressioneSaturazione)
        Me.TrasformazioniCor.Controls.Add(Me.DatiPunti_Temperatura)
        Me.TrasformazioniCor.Controls.Add(Me.DatiPuntiEntalpia)
        Me.TrasformazioniCor.Controls.Add(Me.Titolo)
        Me.TrasformazioniCor.Controls.Add(Me.Volume_Specifico)
        Me.TrasformazioniCor.Controls.Add(Me.UR)
        Me.TrasformazioniCor.Controls.Add(Me.CoefficientiPressione)
        Me.TrasformazioniCor.Controls.Add(Me.Trasformazioni)
        Me.TrasformazioniCor.Controls.Add(Me.TabTrasformazioni)
        Me.TrasformazioniCor.Controls.Add(Me.TabTrasformazioniCor)
        Me.TrasformazioniCor.Controls.Add(Me.TabVaporSaturo)
        Me.TrasformazioniCor.Controls.Add(Me.TabDsMateriali)
        Me.TrasformazioniCor.Controls.Add(Me.TabDsMatCo)
        Me.TrasformazioniCor.Controls.Add(Me.TabTBU)
        Me.TrasformazioniCor.Controls.Add(Me.UNitaMisura)
        Me.TrasformazioniCor.Controls.Add(Me.DatiCalcolo)
        Me.TrasformazioniCor.Controls.Add(Me.DatiProgettoCor)
        Me.TrasformazioniCor.Controls.Add(Me.TabPage1)
        Me.TrasformazioniCor.Controls.Add(Me.TabArchiviLavori)
        Me.TrasformazioniCor.Dock = System.Windows.Forms.DockStyle.Top
        Me.TrasformazioniCor.ItemSize = New System.Drawing.Size(65, 20)
        Me.TrasformazioniCor.Location = New System.Drawing.Point(0, 30)
        Me.TrasformazioniCor.Multiline = True
        Me.TrasformazioniCor.Name = "TrasformazioniCor"
        Me.TrasformazioniCor.SelectedIndex = 0
        Me.TrasformazioniCor.Size = New System.Drawing.Size(1421, 654)
        Me.TrasformazioniCor.TabIndex = 0
        '
        'TabTabelleDsCalcoli
        '
        Me.TabTabelleDsCalcoli.Controls.Add(Me.LstTabelleDsCalcoli)
        Me.TabTabelleDsCalcoli.Controls.Add(Me.GrdTabelle)
        Me.TabTabelleDsCalcoli.Location = New System.Drawing.Point(4, 44)
        Me.TabTabelleDsCalcoli.Name = "TabTabelleDsCalcoli"
        Me.TabTabelleDsCalcoli.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTabelleDsCalcoli.Size = New System.Drawing.Size(1413, 606)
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
        Me.GrdTabelle.Size = New System.Drawing.Size(1356, 466)
        Me.GrdTabelle.TabIndex = 9
        '
        'Diagramma
        '
        Me.Diagramma.AutoScroll = True
        Me.Diagramma.Controls.Add(Me.GrdTipoDiagramma)
        Me.Diagramma.Location = New System.Drawing.Point(4, 24)
        Me.Diagramma.Name = "Diagramma"
        Me.Diagramma.Padding = New System.Windows.Forms.Padding(3)
        Me.Diagramma.Size = New System.Drawing.Size(1413, 626)
        Me.Diagramma.TabIndex = 0
        Me.Diagramma.Text = "Diagramma"
        Me.Diagramma.UseVisualStyleBackColor = True
        '
        'GrdTipoDiagramma
        '
        Me.GrdTipoDiagramma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdTipoDiagramma.AutoGenerateColumns = False
        Me.GrdTipoDiagramma.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTipoDiagramma.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodiceDiagramma, Me.Quota, Me.TemperaturaMin, Me.TemperaturaMax, Me.TitoloMin, Me.TitoloMax, Me.DH, Me.DHU, Me.DT, Me.DTU, Me.DV, Me.DVU, Me.DX, Me.DXU, Me.VolumeMin, Me.VolumeMax, Me.H_Tmin_Xmin, Me.H_Tmax_Xmax, Me.H_Tmax_Xmin, Me.DH_Xmin, Me.TMin_UR, Me.TMax_UR, Me.UR_Rif, Me.UR_Max, Me.UR_Min, Me.UR_TXMax, Me.RapportoB_H, Me.CodiceDiagrammaDataGridViewTextBoxColumn, Me.TipoDataGridViewTextBoxColumn, Me.QuotaDataGridViewTextBoxColumn, Me.PressAtmosfericaDataGridViewTextBoxColumn, Me.TemperaturaMinDataGridViewTextBoxColumn, Me.TemperaturaMaxDataGridViewTextBoxColumn, Me.TitoloMinDataGridViewTextBoxColumn, Me.TitoloMaxDataGridViewTextBoxColumn, Me.URRifDataGridViewTextBoxColumn, Me.URMaxDataGridViewTextBoxColumn, Me.URMinDataGridViewTextBoxColumn, Me.DTDataGridViewTextBoxColumn, Me.DTUDataGridViewTextBoxColumn, Me.DHDataGridViewTextBoxColumn, Me.DHUDataGridViewTextBoxColumn, Me.DVDataGridViewTextBoxColumn, Me.DVUDataGridViewTextBoxColumn, Me.DXDataGridViewTextBoxColumn, Me.DXUDataGridViewTextBoxColumn, Me.VolumeMinDataGridViewTextBoxColumn, Me.VolumeMaxDataGridViewTextBoxColumn, Me.HTminXminDataGridViewTextBoxColumn, Me.HTmaxXmaxDataGridViewTextBoxColumn, Me.HTmaxXminDataGridViewTextBoxColumn, Me.DHXminDataGridViewTextBoxColumn, Me.TMinURDataGridViewTextBoxColumn, Me.TMaxURDataGridViewTextBoxColumn, Me.URTXMaxDataGridViewTextBoxColumn, Me.RapportoBHDataGridViewTextBoxColumn, Me.XTminDataGridViewTextBoxColumn, Me.XTmaxDataGridViewTextBoxColumn, Me.TXminDataGridViewTextBoxColumn, Me.TXmaxDataGridViewTextBoxColumn, Me.TminDataGridViewTextBoxColumn, Me.TMaxDataGridViewTextBoxColumn, Me.XminDataGridViewTextBoxColumn, Me.XmaxDataGridViewTextBoxColumn, Me.TipoDiagrammaDataGridViewTextBoxColumn, Me.T_Rif})
        Me.GrdTipoDiagramma.DataSource = Me.TipoDiagrammaBindingSource
        Me.GrdTipoDiagramma.Location = New System.Drawing.Point(6, 30)
        Me.GrdTipoDiagramma.Name = "GrdTipoDiagramma"
        Me.GrdTipoDiagramma.Size = New System.Drawing.Size(1390, 534)
        Me.GrdTipoDiagramma.TabIndex = 0
        '
        'CodiceDiagramma
        '
        Me.CodiceDiagramma.DataPropertyName = "CodiceDiagramma"
        Me.CodiceDiagramma.HeaderText = "CodiceDiagramma"
        Me.CodiceDiagramma.Name = "CodiceDiagramma"
        '
        'Quota
        '
        Me.Quota.DataPropertyName = "Quota"
        Me.Quota.HeaderText = "Quota"
        Me.Quota.Name = "Quota"
        '
        'TemperaturaMin
        '
        Me.TemperaturaMin.DataPropertyName = "TemperaturaMin"
        Me.TemperaturaMin.HeaderText = "TemperaturaMin"
        Me.TemperaturaMin.Name = "TemperaturaMin"
        '
        'TemperaturaMax
        '
        Me.TemperaturaMax.DataPropertyName = "TemperaturaMax"
        Me.TemperaturaMax.HeaderText = "TemperaturaMax"
        Me.TemperaturaMax.Name = "TemperaturaMax"
        '
        'T_Rif
        '
        Me.T_Rif.DataPropertyName = "T_Rif"
        Me.T_Rif.HeaderText = "T_Rif"
        Me.T_Rif.Name = "T_Rif"
        '
        'TitoloMin
        '
        Me.TitoloMin.DataPropertyName = "TitoloMin"
        Me.TitoloMin.HeaderText = "TitoloMin"
        Me.TitoloMin.Name = "TitoloMin"
        '
        'TitoloMax
        '
        Me.TitoloMax.DataPropertyName = "TitoloMax"
        Me.TitoloMax.HeaderText = "TitoloMax"
        Me.TitoloMax.Name = "TitoloMax"
        '
        'DH
        '
        Me.DH.DataPropertyName = "DH"
        Me.DH.HeaderText = "DH"
        Me.DH.Name = "DH"
        '
        'DHU
        '
        Me.DHU.DataPropertyName = "DHU"
        Me.DHU.HeaderText = "DHU"
        Me.DHU.Name = "DHU"
        '
        'DT
        '
        Me.DT.DataPropertyName = "DT"
        Me.DT.HeaderText = "DT"
        Me.DT.Name = "DT"
        '
        'DTU
        '
        Me.DTU.DataPropertyName = "DTU"
        Me.DTU.HeaderText = "DTU"
        Me.DTU.Name = "DTU"
        '
        'DV
        '
        Me.DV.DataPropertyName = "DV"
        Me.DV.HeaderText = "DV"
        Me.DV.Name = "DV"
        '
        'DVU
        '
        Me.DVU.DataPropertyName = "DVU"
        Me.DVU.HeaderText = "DVU"
        Me.DVU.Name = "DVU"
        '
        'DX
        '
        Me.DX.DataPropertyName = "DX"
        Me.DX.HeaderText = "DX"
        Me.DX.Name = "DX"
        '
        'DXU
        '
        Me.DXU.DataPropertyName = "DXU"
        Me.DXU.HeaderText = "DXU"
        Me.DXU.Name = "DXU"
        '
        'VolumeMin
        '
        Me.VolumeMin.DataPropertyName = "VolumeMin"
        Me.VolumeMin.HeaderText = "VolumeMin"
        Me.VolumeMin.Name = "VolumeMin"
        '
        'VolumeMax
        '
        Me.VolumeMax.DataPropertyName = "VolumeMax"
        Me.VolumeMax.HeaderText = "VolumeMax"
        Me.VolumeMax.Name = "VolumeMax"
        '
        'H_Tmin_Xmin
        '
        Me.H_Tmin_Xmin.DataPropertyName = "H_Tmin_Xmin"
        Me.H_Tmin_Xmin.HeaderText = "H_Tmin_Xmin"
        Me.H_Tmin_Xmin.Name = "H_Tmin_Xmin"
        Me.H_Tmin_Xmin.ReadOnly = True
        '
        'H_Tmax_Xmax
        '
        Me.H_Tmax_Xmax.DataPropertyName = "H_Tmax_Xmax"
        Me.H_Tmax_Xmax.HeaderText = "H_Tmax_Xmax"
        Me.H_Tmax_Xmax.Name = "H_Tmax_Xmax"
        Me.H_Tmax_Xmax.ReadOnly = True
        '
        'H_Tmax_Xmin
        '
        Me.H_Tmax_Xmin.DataPropertyName = "H_Tmax_Xmin"
        Me.H_Tmax_Xmin.HeaderText = "H_Tmax_Xmin"
        Me.H_Tmax_Xmin.Name = "H_Tmax_Xmin"
        Me.H_Tmax_Xmin.ReadOnly = True
        '
        'DH_Xmin
        '
        Me.DH_Xmin.DataPropertyName = "DH_Xmin"
        Me.DH_Xmin.HeaderText = "DH_Xmin"
        Me.DH_Xmin.Name = "DH_Xmin"
        Me.DH_Xmin.ReadOnly = True
        '
        'TMin_UR
        '
        Me.TMin_UR.DataPropertyName = "TMin_UR"
        Me.TMin_UR.HeaderText = "TMin_UR"
        Me.TMin_UR.Name = "TMin_UR"
        '
        'TMax_UR
        '
        Me.TMax_UR.DataPropertyName = "TMax_UR"
        Me.TMax_UR.HeaderText = "TMax_UR"
        Me.TMax_UR.Name = "TMax_UR"
        '
        'UR_Rif
        '
        Me.UR_Rif.DataPropertyName = "UR_Rif"
        Me.UR_Rif.HeaderText = "UR_Rif"
        Me.UR_Rif.Name = "UR_Rif"
        '
        'UR_Max
        '
        Me.UR_Max.DataPropertyName = "UR_Max"
        Me.UR_Max.HeaderText = "UR_Max"
        Me.UR_Max.Name = "UR_Max"
        '
        'UR_Min
        '
        Me.UR_Min.DataPropertyName = "UR_Min"
        Me.UR_Min.HeaderText = "UR_Min"
        Me.UR_Min.Name = "UR_Min"
        '
        'UR_TXMax
        '
        Me.UR_TXMax.DataPropertyName = "UR_TXMax"
        Me.UR_TXMax.HeaderText = "UR_TXMax"
        Me.UR_TXMax.Name = "UR_TXMax"
        '
        'RapportoB_H
        '
        Me.RapportoB_H.DataPropertyName = "RapportoB_H"
        Me.RapportoB_H.HeaderText = "RapportoB_H"
        Me.RapportoB_H.Name = "RapportoB_H"
        '
        'CodiceDiagrammaDataGridViewTextBoxColumn
        '
        Me.CodiceDiagrammaDataGridViewTextBoxColumn.DataPropertyName = "CodiceDiagramma"
        Me.CodiceDiagrammaDataGridViewTextBoxColumn.HeaderText = "CodiceDiagramma"
        Me.CodiceDiagrammaDataGridViewTextBoxColumn.Name = "CodiceDiagrammaDataGridViewTextBoxColumn"
        '
        'TipoDataGridViewTextBoxColumn
        '
        Me.TipoDataGridViewTextBoxColumn.DataPropertyName = "Tipo"
        Me.TipoDataGridViewTextBoxColumn.HeaderText = "Tipo"
        Me.TipoDataGridViewTextBoxColumn.Name = "TipoDataGridViewTextBoxColumn"
        '
        'QuotaDataGridViewTextBoxColumn
        '
        Me.QuotaDataGridViewTextBoxColumn.DataPropertyName = "Quota"
        Me.QuotaDataGridViewTextBoxColumn.HeaderText = "Quota"
        Me.QuotaDataGridViewTextBoxColumn.Name = "QuotaDataGridViewTextBoxColumn"
        '
        'PressAtmosfericaDataGridViewTextBoxColumn
        '
        Me.PressAtmosfericaDataGridViewTextBoxColumn.DataPropertyName = "Press_Atmosferica"
        Me.PressAtmosfericaDataGridViewTextBoxColumn.HeaderText = "Press_Atmosferica"
        Me.PressAtmosfericaDataGridViewTextBoxColumn.Name = "PressAtmosfericaDataGridViewTextBoxColumn"
        Me.PressAtmosfericaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TemperaturaMinDataGridViewTextBoxColumn
        '
        Me.TemperaturaMinDataGridViewTextBoxColumn.DataPropertyName = "TemperaturaMin"
        Me.TemperaturaMinDataGridViewTextBoxColumn.HeaderText = "TemperaturaMin"
        Me.TemperaturaMinDataGridViewTextBoxColumn.Name = "TemperaturaMinDataGridViewTextBoxColumn"
        '
        'TemperaturaMaxDataGridViewTextBoxColumn
        '
        Me.TemperaturaMaxDataGridViewTextBoxColumn.DataPropertyName = "TemperaturaMax"
        Me.TemperaturaMaxDataGridViewTextBoxColumn.HeaderText = "TemperaturaMax"
        Me.TemperaturaMaxDataGridViewTextBoxColumn.Name = "TemperaturaMaxDataGridViewTextBoxColumn"
        '
        'TitoloMinDataGridViewTextBoxColumn
        '
        Me.TitoloMinDataGridViewTextBoxColumn.DataPropertyName = "TitoloMin"
        Me.TitoloMinDataGridViewTextBoxColumn.HeaderText = "TitoloMin"
        Me.TitoloMinDataGridViewTextBoxColumn.Name = "TitoloMinDataGridViewTextBoxColumn"
        '
        'TitoloMaxDataGridViewTextBoxColumn
        '
        Me.TitoloMaxDataGridViewTextBoxColumn.DataPropertyName = "TitoloMax"
        Me.TitoloMaxDataGridViewTextBoxColumn.HeaderText = "TitoloMax"
        Me.TitoloMaxDataGridViewTextBoxColumn.Name = "TitoloMaxDataGridViewTextBoxColumn"
        '
        'URRifDataGridViewTextBoxColumn
        '
        Me.URRifDataGridViewTextBoxColumn.DataPropertyName = "UR_Rif"
        Me.URRifDataGridViewTextBoxColumn.HeaderText = "UR_Rif"
        Me.URRifDataGridViewTextBoxColumn.Name = "URRifDataGridViewTextBoxColumn"
        '
        'URMaxDataGridViewTextBoxColumn
        '
        Me.URMaxDataGridViewTextBoxColumn.DataPropertyName = "UR_Max"
        Me.URMaxDataGridViewTextBoxColumn.HeaderText = "UR_Max"
        Me.URMaxDataGridViewTextBoxColumn.Name = "URMaxDataGridViewTextBoxColumn"
        '
        'URMinDataGridViewTextBoxColumn
        '
        Me.URMinDataGridViewTextBoxColumn.DataPropertyName = "UR_Min"
        Me.URMinDataGridViewTextBoxColumn.HeaderText = "UR_Min"
        Me.URMinDataGridViewTextBoxColumn.Name = "URMinDataGridViewTextBoxColumn"
        '
        'DTDataGridViewTextBoxColumn
        '
        Me.DTDataGridViewTextBoxColumn.DataPropertyName = "DT"
        Me.DTDataGridViewTextBoxColumn.HeaderText = "DT"
        Me.DTDataGridViewTextBoxColumn.Name = "DTDataGridViewTextBoxColumn"
        '
        'DTUDataGridViewTextBoxColumn
        '
        Me.DTUDataGridViewTextBoxColumn.DataPropertyName = "DTU"
        Me.DTUDataGridViewTextBoxColumn.HeaderText = "DTU"
        Me.DTUDataGridViewTextBoxColumn.Name = "DTUDataGridViewTextBoxColumn"
        '
        'DHDataGridViewTextBoxColumn
        '
        Me.DHDataGridViewTextBoxColumn.DataPropertyName = "DH"
        Me.DHDataGridViewTextBoxColumn.HeaderText = "DH"
        Me.DHDataGridViewTextBoxColumn.Name = "DHDataGridViewTextBoxColumn"
        '
        'DHUDataGridViewTextBoxColumn
        '
        Me.DHUDataGridViewTextBoxColumn.DataPropertyName = "DHU"
        Me.DHUDataGridViewTextBoxColumn.HeaderText = "DHU"
        Me.DHUDataGridViewTextBoxColumn.Name = "DHUDataGridViewTextBoxColumn"
        '
        'DVDataGridViewTextBoxColumn
        '
        Me.DVDataGridViewTextBoxColumn.DataPropertyName = "DV"
        Me.DVDataGridViewTextBoxColumn.HeaderText = "DV"
        Me.DVDataGridViewTextBoxColumn.Name = "DVDataGridViewTextBoxColumn"
        '
        'DVUDataGridViewTextBoxColumn
        '
        Me.DVUDataGridViewTextBoxColumn.DataPropertyName = "DVU"
        Me.DVUDataGridViewTextBoxColumn.HeaderText = "DVU"
        Me.DVUDataGridViewTextBoxColumn.Name = "DVUDataGridViewTextBoxColumn"
        '
        'DXDataGridViewTextBoxColumn
        '
        Me.DXDataGridViewTextBoxColumn.DataPropertyName = "DX"
        Me.DXDataGridViewTextBoxColumn.HeaderText = "DX"
        Me.DXDataGridViewTextBoxColumn.Name = "DXDataGridViewTextBoxColumn"
        '
        'DXUDataGridViewTextBoxColumn
        '
        Me.DXUDataGridViewTextBoxColumn.DataPropertyName = "DXU"
        Me.DXUDataGridViewTextBoxColumn.HeaderText = "DXU"
        Me.DXUDataGridViewTextBoxColumn.Name = "DXUDataGridViewTextBoxColumn"
        '
        'VolumeMinDataGridViewTextBoxColumn
        '
        Me.VolumeMinDataGridViewTextBoxColumn.DataPropertyName = "VolumeMin"
        Me.VolumeMinDataGridViewTextBoxColumn.HeaderText = "VolumeMin"
        Me.VolumeMinDataGridViewTextBoxColumn.Name = "VolumeMinDataGridViewTextBoxColumn"
        '
        'VolumeMaxDataGridViewTextBoxColumn
        '
        Me.VolumeMaxDataGridViewTextBoxColumn.DataPropertyName = "VolumeMax"
        Me.VolumeMaxDataGridViewTextBoxColumn.HeaderText = "VolumeMax"
        Me.VolumeMaxDataGridViewTextBoxColumn.Name = "VolumeMaxDataGridViewTextBoxColumn"
        '
        'HTminXminDataGridViewTextBoxColumn
        '
        Me.HTminXminDataGridViewTextBoxColumn.DataPropertyName = "H_Tmin_Xmin"
        Me.HTminXminDataGridViewTextBoxColumn.HeaderText = "H_Tmin_Xmin"
        Me.HTminXminDataGridViewTextBoxColumn.Name = "HTminXminDataGridViewTextBoxColumn"
        Me.HTminXminDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HTmaxXmaxDataGridViewTextBoxColumn
        '
        Me.HTmaxXmaxDataGridViewTextBoxColumn.DataPropertyName = "H_Tmax_Xmax"
        Me.HTmaxXmaxDataGridViewTextBoxColumn.HeaderText = "H_Tmax_Xmax"
        Me.HTmaxXmaxDataGridViewTextBoxColumn.Name = "HTmaxXmaxDataGridViewTextBoxColumn"
        Me.HTmaxXmaxDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HTmaxXminDataGridViewTextBoxColumn
        '
        Me.HTmaxXminDataGridViewTextBoxColumn.DataPropertyName = "H_Tmax_Xmin"
        Me.HTmaxXminDataGridViewTextBoxColumn.HeaderText = "H_Tmax_Xmin"
        Me.HTmaxXminDataGridViewTextBoxColumn.Name = "HTmaxXminDataGridViewTextBoxColumn"
        Me.HTmaxXminDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DHXminDataGridViewTextBoxColumn
        '
        Me.DHXminDataGridViewTextBoxColumn.DataPropertyName = "DH_Xmin"
        Me.DHXminDataGridViewTextBoxColumn.HeaderText = "DH_Xmin"
        Me.DHXminDataGridViewTextBoxColumn.Name = "DHXminDataGridViewTextBoxColumn"
        Me.DHXminDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TMinURDataGridViewTextBoxColumn
        '
        Me.TMinURDataGridViewTextBoxColumn.DataPropertyName = "TMin_UR"
        Me.TMinURDataGridViewTextBoxColumn.HeaderText = "TMin_UR"
        Me.TMinURDataGridViewTextBoxColumn.Name = "TMinURDataGridViewTextBoxColumn"
        '
        'TMaxURDataGridViewTextBoxColumn
        '
        Me.TMaxURDataGridViewTextBoxColumn.DataPropertyName = "TMax_UR"
        Me.TMaxURDataGridViewTextBoxColumn.HeaderText = "TMax_UR"
        Me.TMaxURDataGridViewTextBoxColumn.Name = "TMaxURDataGridViewTextBoxColumn"
        '
        'URTXMaxDataGridViewTextBoxColumn
        '
        Me.URTXMaxDataGridViewTextBoxColumn.DataPropertyName = "UR_TXMax"
        Me.URTXMaxDataGridViewTextBoxColumn.HeaderText = "UR_TXMax"
        Me.URTXMaxDataGridViewTextBoxColumn.Name = "URTXMaxDataGridViewTextBoxColumn"
        '
        'RapportoBHDataGridViewTextBoxColumn
        '
        Me.RapportoBHDataGridViewTextBoxColumn.DataPropertyName = "RapportoB_H"
        Me.RapportoBHDataGridViewTextBoxColumn.HeaderText = "RapportoB_H"
        Me.RapportoBHDataGridViewTextBoxColumn.Name = "RapportoBHDataGridViewTextBoxColumn"
        '
        'XTminDataGridViewTextBoxColumn
        '
        Me.XTminDataGridViewTextBoxColumn.DataPropertyName = "X_Tmin"
        Me.XTminDataGridViewTextBoxColumn.HeaderText = "X_Tmin"
        Me.XTminDataGridViewTextBoxColumn.Name = "XTminDataGridViewTextBoxColumn"
        '
        'XTmaxDataGridViewTextBoxColumn
        '
        Me.XTmaxDataGridViewTextBoxColumn.DataPropertyName = "X_Tmax"
        Me.XTmaxDataGridViewTextBoxColumn.HeaderText = "X_Tmax"
        Me.XTmaxDataGridViewTextBoxColumn.Name = "XTmaxDataGridViewTextBoxColumn"
        '
        'TXminDataGridViewTextBoxColumn
        '
        Me.TXminDataGridViewTextBoxColumn.DataPropertyName = "T_Xmin"
        Me.TXminDataGridViewTextBoxColumn.HeaderText = "T_Xmin"
        Me.TXminDataGridViewTextBoxColumn.Name = "TXminDataGridViewTextBoxColumn"
        '
        'TXmaxDataGridViewTextBoxColumn
        '
        Me.TXmaxDataGridViewTextBoxColumn.DataPropertyName = "T_Xmax"
        Me.TXmaxDataGridViewTextBoxColumn.HeaderText = "T_Xmax"
        Me.TXmaxDataGridViewTextBoxColumn.Name = "TXmaxDataGridViewTextBoxColumn"
        '
        'TminDataGridViewTextBoxColumn
        '
        Me.TminDataGridViewTextBoxColumn.DataPropertyName = "Tmin"
        Me.TminDataGridViewTextBoxColumn.HeaderText = "Tmin"
        Me.TminDataGridViewTextBoxColumn.Name = "TminDataGridViewTextBoxColumn"
        '
        'TMaxDataGridViewTextBoxColumn
        '
        Me.TMaxDataGridViewTextBoxColumn.DataPropertyName = "TMax"
        Me.TMaxDataGridViewTextBoxColumn.HeaderText = "TMax"
        Me.TMaxDataGridViewTextBoxColumn.Name = "TMaxDataGridViewTextBoxColumn"
        '
        'XminDataGridViewTextBoxColumn
        '
        Me.XminDataGridViewTextBoxColumn.DataPropertyName = "Xmin"
        Me.XminDataGridViewTextBoxColumn.HeaderText = "Xmin"
        Me.XminDataGridViewTextBoxColumn.Name = "XminDataGridViewTextBoxColumn"
        '
        'XmaxDataGridViewTextBoxColumn
        '
        Me.XmaxDataGridViewTextBoxColumn.DataPropertyName = "Xmax"
        Me.XmaxDataGridViewTextBoxColumn.HeaderText = "Xmax"
        Me.XmaxDataGridViewTextBoxColumn.Name = "XmaxDataGridViewTextBoxColumn"
        '
        'TipoDiagrammaDataGridViewTextBoxColumn
        '
        Me.TipoDiagrammaDataGridViewTextBoxColumn.DataPropertyName = "TipoDiagramma"
        Me.TipoDiagrammaDataGridViewTextBoxColumn.HeaderText = "TipoDiagramma"
        Me.TipoDiagrammaDataGridViewTextBoxColumn.Name = "TipoDiagrammaDataGridViewTextBoxColumn"
        '
        'TipoDiagrammaBindingSource
        '
        Me.TipoDiagrammaBindingSource.DataMember = "TipoDiagramma"
        Me.TipoDiagrammaBindingSource.DataSource = Me.DtsMateriali
        '
        'DtsMateriali
        '
        Me.DtsMateriali.DataSetName = "DtsMateriali"
        Me.DtsMateriali.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PressioneSaturazione
        '
        Me.PressioneSaturazione.Controls.Add(Me.GrdPvsFornita)
        Me.PressioneSaturazione.Controls.Add(Me.PressioneSaturazioneDataGridView)
        Me.PressioneSaturazione.Location = New System.Drawing.Point(4, 24)
        Me.PressioneSaturazione.Name = "PressioneSaturazione"
        Me.PressioneSaturazione.Padding = New System.Windows.Forms.Padding(3)
        Me.PressioneSaturazione.Size = New System.Drawing.Size(1413, 626)
        Me.PressioneSaturazione.TabIndex = 1
        Me.PressioneSaturazione.Text = "Pressione Saturazione"
        Me.PressioneSaturazione.UseVisualStyleBackColor = True
        '
        'GrdPvsFornita
        '
        Me.GrdPvsFornita.AutoGenerateColumns = False
        Me.GrdPvsFornita.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPvsFornita.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TemperaturaDataGridViewTextBoxColumn, Me.PressioneT00DataGridViewTextBoxColumn, Me.PressioneT01DataGridViewTextBoxColumn, Me.PressioneT02DataGridViewTextBoxColumn, Me.PressioneT03DataGridViewTextBoxColumn, Me.PressioneT04DataGridViewTextBoxColumn, Me.PressioneT05DataGridViewTextBoxColumn, Me.PressioneT06DataGridViewTextBoxColumn, Me.PressioneT07DataGridViewTextBoxColumn, Me.PressioneT08DataGridViewTextBoxColumn, Me.PressioneT09DataGridViewTextBoxColumn, Me.PressioneT010DataGridViewTextBoxColumn})
        Me.GrdPvsFornita.DataSource = Me.PvSatFornitaBindingSource
        Me.GrdPvsFornita.Location = New System.Drawing.Point(383, 42)
        Me.GrdPvsFornita.Name = "GrdPvsFornita"
        Me.GrdPvsFornita.Size = New System.Drawing.Size(680, 531)
        Me.GrdPvsFornita.TabIndex = 1
        '
        'TemperaturaDataGridViewTextBoxColumn
        '
        Me.TemperaturaDataGridViewTextBoxColumn.DataPropertyName = "Temperatura"
        Me.TemperaturaDataGridViewTextBoxColumn.HeaderText = "Temperatura"
        Me.TemperaturaDataGridViewTextBoxColumn.Name = "TemperaturaDataGridViewTextBoxColumn"
        '
        'PressioneT00DataGridViewTextBoxColumn
        '
        Me.PressioneT00DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_0"
        Me.PressioneT00DataGridViewTextBoxColumn.HeaderText = "PressioneT0_0"
        Me.PressioneT00DataGridViewTextBoxColumn.Name = "PressioneT00DataGridViewTextBoxColumn"
        '
        'PressioneT01DataGridViewTextBoxColumn
        '
        Me.PressioneT01DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_1"
        Me.PressioneT01DataGridViewTextBoxColumn.HeaderText = "PressioneT0_1"
        Me.PressioneT01DataGridViewTextBoxColumn.Name = "PressioneT01DataGridViewTextBoxColumn"
        '
        'PressioneT02DataGridViewTextBoxColumn
        '
        Me.PressioneT02DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_2"
        Me.PressioneT02DataGridViewTextBoxColumn.HeaderText = "PressioneT0_2"
        Me.PressioneT02DataGridViewTextBoxColumn.Name = "PressioneT02DataGridViewTextBoxColumn"
        '
        'PressioneT03DataGridViewTextBoxColumn
        '
        Me.PressioneT03DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_3"
        Me.PressioneT03DataGridViewTextBoxColumn.HeaderText = "PressioneT0_3"
        Me.PressioneT03DataGridViewTextBoxColumn.Name = "PressioneT03DataGridViewTextBoxColumn"
        '
        'PressioneT04DataGridViewTextBoxColumn
        '
        Me.PressioneT04DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_4"
        Me.PressioneT04DataGridViewTextBoxColumn.HeaderText = "PressioneT0_4"
        Me.PressioneT04DataGridViewTextBoxColumn.Name = "PressioneT04DataGridViewTextBoxColumn"
        '
        'PressioneT05DataGridViewTextBoxColumn
        '
        Me.PressioneT05DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_5"
        Me.PressioneT05DataGridViewTextBoxColumn.HeaderText = "PressioneT0_5"
        Me.PressioneT05DataGridViewTextBoxColumn.Name = "PressioneT05DataGridViewTextBoxColumn"
        '
        'PressioneT06DataGridViewTextBoxColumn
        '
        Me.PressioneT06DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_6"
        Me.PressioneT06DataGridViewTextBoxColumn.HeaderText = "PressioneT0_6"
        Me.PressioneT06DataGridViewTextBoxColumn.Name = "PressioneT06DataGridViewTextBoxColumn"
        '
        'PressioneT07DataGridViewTextBoxColumn
        '
        Me.PressioneT07DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_7"
        Me.PressioneT07DataGridViewTextBoxColumn.HeaderText = "PressioneT0_7"
        Me.PressioneT07DataGridViewTextBoxColumn.Name = "PressioneT07DataGridViewTextBoxColumn"
        '
        'PressioneT08DataGridViewTextBoxColumn
        '
        Me.PressioneT08DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_8"
        Me.PressioneT08DataGridViewTextBoxColumn.HeaderText = "PressioneT0_8"
        Me.PressioneT08DataGridViewTextBoxColumn.Name = "PressioneT08DataGridViewTextBoxColumn"
        '
        'PressioneT09DataGridViewTextBoxColumn
        '
        Me.PressioneT09DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_9"
        Me.PressioneT09DataGridViewTextBoxColumn.HeaderText = "PressioneT0_9"
        Me.PressioneT09DataGridViewTextBoxColumn.Name = "PressioneT09DataGridViewTextBoxColumn"
        '
        'PressioneT010DataGridViewTextBoxColumn
        '
        Me.PressioneT010DataGridViewTextBoxColumn.DataPropertyName = "PressioneT0_10"
        Me.PressioneT010DataGridViewTextBoxColumn.HeaderText = "PressioneT0_10"
        Me.PressioneT010DataGridViewTextBoxColumn.Name = "PressioneT010DataGridViewTextBoxColumn"
        '
        'PvSatFornitaBindingSource
        '
        Me.PvSatFornitaBindingSource.DataMember = "PvSatFornita"
        Me.PvSatFornitaBindingSource.DataSource = Me.DtsMaterialiBindingSource
        '
        'DtsMaterialiBindingSource
        '
        Me.DtsMaterialiBindingSource.DataSource = Me.DtsMateriali
        Me.DtsMaterialiBindingSource.Position = 0
        '
        'PressioneSaturazioneDataGridView
        '
        Me.PressioneSaturazioneDataGridView.AutoGenerateColumns = False
        Me.PressioneSaturazioneDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PressioneSaturazioneDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.PressioneSaturazioneDataGridView.DataSource = Me.PressioneSaturazioneBindingSource
        Me.PressioneSaturazioneDataGridView.Location = New System.Drawing.Point(24, 32)
        Me.PressioneSaturazioneDataGridView.Name = "PressioneSaturazioneDataGridView"
        Me.PressioneSaturazioneDataGridView.Size = New System.Drawing.Size(317, 521)
        Me.PressioneSaturazioneDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "Temperatura"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Temperatura"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "Pressione"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Pressione"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'PressioneSaturazioneBindingSource
        '
        Me.PressioneSaturazioneBindingSource.DataMember = "PressioneSaturazione"
        Me.PressioneSaturazioneBindingSource.DataSource = Me.DtsMateriali
        '
        'DatiPunti_Temperatura
        '
        Me.DatiPunti_Temperatura.Controls.Add(Me.DatiPunti_TemperaturaDataGridView)
        Me.DatiPunti_Temperatura.Location = New System.Drawing.Point(4, 24)
        Me.DatiPunti_Temperatura.Name = "DatiPunti_Temperatura"
        Me.DatiPunti_Temperatura.Padding = New System.Windows.Forms.Padding(3)
        Me.DatiPunti_Temperatura.Size = New System.Drawing.Size(1413, 626)
        Me.DatiPunti_Temperatura.TabIndex = 3
        Me.DatiPunti_Temperatura.Text = "Dati Punti Temperatura"
        Me.DatiPunti_Temperatura.UseVisualStyleBackColor = True
        '
        'DatiPunti_TemperaturaDataGridView
        '
        Me.DatiPunti_TemperaturaDataGridView.AutoGenerateColumns = False
        Me.DatiPunti_TemperaturaDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_TemperaturaDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn1})
        Me.DatiPunti_TemperaturaDataGridView.DataSource = Me.DatiPunti_TemperaturaBindingSource
        Me.DatiPunti_TemperaturaDataGridView.Location = New System.Drawing.Point(19, 20)
        Me.DatiPunti_TemperaturaDataGridView.Name = "DatiPunti_TemperaturaDataGridView"
        Me.DatiPunti_TemperaturaDataGridView.Size = New System.Drawing.Size(1049, 433)
        Me.DatiPunti_TemperaturaDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn45.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Temperatura"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Temperatura"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "C_Quota"
        Me.DataGridViewTextBoxColumn1.HeaderText = "C_Quota"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DatiPunti_TemperaturaBindingSource
        '
        Me.DatiPunti_TemperaturaBindingSource.DataMember = "DatiPunti_Temperatura"
        Me.DatiPunti_TemperaturaBindingSource.DataSource = Me.DtsMateriali
        '
        'DatiPuntiEntalpia
        '
        Me.DatiPuntiEntalpia.Controls.Add(Me.DatiPunti_EntalpiaDataGridView)
        Me.DatiPuntiEntalpia.Location = New System.Drawing.Point(4, 24)
        Me.DatiPuntiEntalpia.Name = "DatiPuntiEntalpia"
        Me.DatiPuntiEntalpia.Padding = New System.Windows.Forms.Padding(3)
        Me.DatiPuntiEntalpia.Size = New System.Drawing.Size(1413, 626)
        Me.DatiPuntiEntalpia.TabIndex = 2
        Me.DatiPuntiEntalpia.Text = "Dati Punti Entalpia"
        Me.DatiPuntiEntalpia.UseVisualStyleBackColor = True
        '
        'DatiPunti_EntalpiaDataGridView
        '
        Me.DatiPunti_EntalpiaDataGridView.AutoGenerateColumns = False
        Me.DatiPunti_EntalpiaDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_EntalpiaDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.FlagLineeMisura, Me.FlagLineeInterne, Me.C_Quota})
        Me.DatiPunti_EntalpiaDataGridView.DataSource = Me.DatiPunti_EntalpiaBindingSource
        Me.DatiPunti_EntalpiaDataGridView.Location = New System.Drawing.Point(6, 24)
        Me.DatiPunti_EntalpiaDataGridView.Name = "DatiPunti_EntalpiaDataGridView"
        Me.DatiPunti_EntalpiaDataGridView.Size = New System.Drawing.Size(1065, 433)
        Me.DatiPunti_EntalpiaDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn35.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Entalpia"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Entalpia"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "T_UR0"
        Me.DataGridViewTextBoxColumn37.HeaderText = "T_UR0"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "T_UR100"
        Me.DataGridViewTextBoxColumn38.HeaderText = "T_UR100"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'FlagLineeMisura
        '
        Me.FlagLineeMisura.DataPropertyName = "FlagLineeMisura"
        Me.FlagLineeMisura.HeaderText = "FlagLineeMisura"
        Me.FlagLineeMisura.Name = "FlagLineeMisura"
        '
        'FlagLineeInterne
        '
        Me.FlagLineeInterne.DataPropertyName = "FlagLineeInterne"
        Me.FlagLineeInterne.HeaderText = "FlagLineeInterne"
        Me.FlagLineeInterne.Name = "FlagLineeInterne"
        '
        'C_Quota
        '
        Me.C_Quota.DataPropertyName = "C_Quota"
        Me.C_Quota.HeaderText = "C_Quota"
        Me.C_Quota.Name = "C_Quota"
        Me.C_Quota.ReadOnly = True
        '
        'DatiPunti_EntalpiaBindingSource
        '
        Me.DatiPunti_EntalpiaBindingSource.DataMember = "DatiPunti_Entalpia"
        Me.DatiPunti_EntalpiaBindingSource.DataSource = Me.DtsMateriali
        '
        'Titolo
        '
        Me.Titolo.Controls.Add(Me.DatiPunti_TitoloDataGridView)
        Me.Titolo.Location = New System.Drawing.Point(4, 24)
        Me.Titolo.Name = "Titolo"
        Me.Titolo.Padding = New System.Windows.Forms.Padding(3)
        Me.Titolo.Size = New System.Drawing.Size(1413, 626)
        Me.Titolo.TabIndex = 4
        Me.Titolo.Text = "Titolo"
        Me.Titolo.UseVisualStyleBackColor = True
        '
        'DatiPunti_TitoloDataGridView
        '
        Me.DatiPunti_TitoloDataGridView.AutoGenerateColumns = False
        Me.DatiPunti_TitoloDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_TitoloDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.T_UR0, Me.T_UR100})
        Me.DatiPunti_TitoloDataGridView.DataSource = Me.DatiPunti_TitoloBindingSource
        Me.DatiPunti_TitoloDataGridView.Location = New System.Drawing.Point(22, 18)
        Me.DatiPunti_TitoloDataGridView.Name = "DatiPunti_TitoloDataGridView"
        Me.DatiPunti_TitoloDataGridView.Size = New System.Drawing.Size(781, 441)
        Me.DatiPunti_TitoloDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn55.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "Titolo"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Titolo"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        '
        'T_UR0
        '
        Me.T_UR0.DataPropertyName = "T_UR0"
        Me.T_UR0.HeaderText = "T_UR0"
        Me.T_UR0.Name = "T_UR0"
        '
        'T_UR100
        '
        Me.T_UR100.DataPropertyName = "T_UR100"
        Me.T_UR100.HeaderText = "T_UR100"
        Me.T_UR100.Name = "T_UR100"
        '
        'DatiPunti_TitoloBindingSource
        '
        Me.DatiPunti_TitoloBindingSource.DataMember = "DatiPunti_Titolo"
        Me.DatiPunti_TitoloBindingSource.DataSource = Me.DtsMateriali
        '
        'Volume_Specifico
        '
        Me.Volume_Specifico.Controls.Add(Me.DatiPunti_VolumeSpecificoDataGridView)
        Me.Volume_Specifico.Location = New System.Drawing.Point(4, 24)
        Me.Volume_Specifico.Name = "Volume_Specifico"
        Me.Volume_Specifico.Padding = New System.Windows.Forms.Padding(3)
        Me.Volume_Specifico.Size = New System.Drawing.Size(1413, 626)
        Me.Volume_Specifico.TabIndex = 5
        Me.Volume_Specifico.Text = "Volume Specifico"
        Me.Volume_Specifico.UseVisualStyleBackColor = True
        '
        'DatiPunti_VolumeSpecificoDataGridView
        '
        Me.DatiPunti_VolumeSpecificoDataGridView.AutoGenerateColumns = False
        Me.DatiPunti_VolumeSpecificoDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_VolumeSpecificoDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68})
        Me.DatiPunti_VolumeSpecificoDataGridView.DataSource = Me.DatiPunti_VolumeSpecificoBindingSource
        Me.DatiPunti_VolumeSpecificoDataGridView.Location = New System.Drawing.Point(6, 60)
        Me.DatiPunti_VolumeSpecificoDataGridView.Name = "DatiPunti_VolumeSpecificoDataGridView"
        Me.DatiPunti_VolumeSpecificoDataGridView.Size = New System.Drawing.Size(1032, 441)
        Me.DatiPunti_VolumeSpecificoDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn59.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Width = 50
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "VolumeSpecifico"
        Me.DataGridViewTextBoxColumn62.HeaderText = "VolumeSpecifico"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn66.HeaderText = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "T_UR0"
        Me.DataGridViewTextBoxColumn67.HeaderText = "T_UR0"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "T_UR100"
        Me.DataGridViewTextBoxColumn68.HeaderText = "T_UR100"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        'DatiPunti_VolumeSpecificoBindingSource
        '
        Me.DatiPunti_VolumeSpecificoBindingSource.DataMember = "DatiPunti_VolumeSpecifico"
        Me.DatiPunti_VolumeSpecificoBindingSource.DataSource = Me.DtsMateriali
        '
        'UR
        '
        Me.UR.Controls.Add(Me.CmbDiagrammi)
        Me.UR.Controls.Add(Me.DatiPunti_URDataGridView)
        Me.UR.Location = New System.Drawing.Point(4, 24)
        Me.UR.Name = "UR"
        Me.UR.Padding = New System.Windows.Forms.Padding(3)
        Me.UR.Size = New System.Drawing.Size(1413, 626)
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
        Me.DatiPunti_URDataGridView.AutoGenerateColumns = False
        Me.DatiPunti_URDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DatiPunti_URDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn80})
        Me.DatiPunti_URDataGridView.DataSource = Me.DatiPunti_URBindingSource
        Me.DatiPunti_URDataGridView.Location = New System.Drawing.Point(18, 21)
        Me.DatiPunti_URDataGridView.Name = "DatiPunti_URDataGridView"
        Me.DatiPunti_URDataGridView.Size = New System.Drawing.Size(1001, 587)
        Me.DatiPunti_URDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn76.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "UR"
        Me.DataGridViewTextBoxColumn79.HeaderText = "UR"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "Titolo"
        Me.DataGridViewTextBoxColumn81.HeaderText = "Titolo"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "Entalpia"
        Me.DataGridViewTextBoxColumn82.HeaderText = "Entalpia"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "Temperatura"
        Me.DataGridViewTextBoxColumn80.HeaderText = "Temperatura"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        '
        'DatiPunti_URBindingSource
        '
        Me.DatiPunti_URBindingSource.DataMember = "DatiPunti_UR"
        Me.DatiPunti_URBindingSource.DataSource = Me.DtsMateriali
        '
        'CoefficientiPressione
        '
        Me.CoefficientiPressione.Controls.Add(Me.CoefficientiPressioneDataGridView)
        Me.CoefficientiPressione.Location = New System.Drawing.Point(4, 24)
        Me.CoefficientiPressione.Name = "CoefficientiPressione"
        Me.CoefficientiPressione.Padding = New System.Windows.Forms.Padding(3)
        Me.CoefficientiPressione.Size = New System.Drawing.Size(1413, 626)
        Me.CoefficientiPressione.TabIndex = 6
        Me.CoefficientiPressione.Text = "Coefficienti Pressione"
        Me.CoefficientiPressione.UseVisualStyleBackColor = True
        '
        'CoefficientiPressioneDataGridView
        '
        Me.CoefficientiPressioneDataGridView.AutoGenerateColumns = False
        Me.CoefficientiPressioneDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CoefficientiPressioneDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75})
        Me.CoefficientiPressioneDataGridView.DataSource = Me.CoefficientiPressioneBindingSource
        Me.CoefficientiPressioneDataGridView.Location = New System.Drawing.Point(115, 55)
        Me.CoefficientiPressioneDataGridView.Name = "CoefficientiPressioneDataGridView"
        Me.CoefficientiPressioneDataGridView.Size = New System.Drawing.Size(796, 356)
        Me.CoefficientiPressioneDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn69.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "Tipo"
        Me.DataGridViewTextBoxColumn70.HeaderText = "Tipo"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "a"
        Me.DataGridViewTextBoxColumn71.HeaderText = "a"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "b"
        Me.DataGridViewTextBoxColumn72.HeaderText = "b"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "c"
        Me.DataGridViewTextBoxColumn73.HeaderText = "c"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "d"
        Me.DataGridViewTextBoxColumn74.HeaderText = "d"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "e"
        Me.DataGridViewTextBoxColumn75.HeaderText = "e"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        '
        'CoefficientiPressioneBindingSource
        '
        Me.CoefficientiPressioneBindingSource.DataMember = "CoefficientiPressione"
        Me.CoefficientiPressioneBindingSource.DataSource = Me.DtsMateriali
        '
        'Trasformazioni
        '
        Me.Trasformazioni.Controls.Add(Me.GrdTipoTrasformazioni)
        Me.Trasformazioni.Location = New System.Drawing.Point(4, 24)
        Me.Trasformazioni.Name = "Trasformazioni"
        Me.Trasformazioni.Padding = New System.Windows.Forms.Padding(3)
        Me.Trasformazioni.Size = New System.Drawing.Size(1413, 626)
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
        Me.TabTrasformazioni.Size = New System.Drawing.Size(1413, 626)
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
        'TabTrasformazioniCor
        '
        Me.TabTrasformazioniCor.Controls.Add(Me.Label1)
        Me.TabTrasformazioniCor.Controls.Add(Me.EtiNumeroPunto)
        Me.TabTrasformazioniCor.Controls.Add(Me.GrdTrasformazioniCor)
        Me.TabTrasformazioniCor.Controls.Add(Me.GrdPuntoDiagrammaCor)
        Me.TabTrasformazioniCor.Location = New System.Drawing.Point(4, 24)
        Me.TabTrasformazioniCor.Name = "TabTrasformazioniCor"
        Me.TabTrasformazioniCor.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTrasformazioniCor.Size = New System.Drawing.Size(1413, 626)
        Me.TabTrasformazioniCor.TabIndex = 10
        Me.TabTrasformazioniCor.Text = "TrasformazioniCor"
        Me.TabTrasformazioniCor.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(699, 543)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "numeroPunti"
        '
        'EtiNumeroPunto
        '
        Me.EtiNumeroPunto.AutoSize = True
        Me.EtiNumeroPunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNumeroPunto.Location = New System.Drawing.Point(805, 543)
        Me.EtiNumeroPunto.Name = "EtiNumeroPunto"
        Me.EtiNumeroPunto.Size = New System.Drawing.Size(49, 16)
        Me.EtiNumeroPunto.TabIndex = 64
        Me.EtiNumeroPunto.Text = "Label1"
        '
        'GrdTrasformazioniCor
        '
        Me.GrdTrasformazioniCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdTrasformazioniCor.Location = New System.Drawing.Point(26, 36)
        Me.GrdTrasformazioniCor.Name = "GrdTrasformazioniCor"
        Me.GrdTrasformazioniCor.Size = New System.Drawing.Size(1249, 185)
        Me.GrdTrasformazioniCor.TabIndex = 63
        '
        'GrdPuntoDiagrammaCor
        '
        Me.GrdPuntoDiagrammaCor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPuntoDiagrammaCor.Location = New System.Drawing.Point(26, 258)
        Me.GrdPuntoDiagrammaCor.Name = "GrdPuntoDiagrammaCor"
        Me.GrdPuntoDiagrammaCor.Size = New System.Drawing.Size(1249, 224)
        Me.GrdPuntoDiagrammaCor.TabIndex = 62
        '
        'TabVaporSaturo
        '
        Me.TabVaporSaturo.Controls.Add(Me.GrdVaporSaturo)
        Me.TabVaporSaturo.Location = New System.Drawing.Point(4, 24)
        Me.TabVaporSaturo.Name = "TabVaporSaturo"
        Me.TabVaporSaturo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVaporSaturo.Size = New System.Drawing.Size(1413, 626)
        Me.TabVaporSaturo.TabIndex = 12
        Me.TabVaporSaturo.Text = "VaporSaturo"
        Me.TabVaporSaturo.UseVisualStyleBackColor = True
        '
        'GrdVaporSaturo
        '
        Me.GrdVaporSaturo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdVaporSaturo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdVaporSaturo.Location = New System.Drawing.Point(28, 43)
        Me.GrdVaporSaturo.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdVaporSaturo.Name = "GrdVaporSaturo"
        Me.GrdVaporSaturo.Size = New System.Drawing.Size(1364, 560)
        Me.GrdVaporSaturo.TabIndex = 10
        '
        'TabDsMateriali
        '
        Me.TabDsMateriali.Controls.Add(Me.LstMateriali)
        Me.TabDsMateriali.Controls.Add(Me.GrdMateriali)
        Me.TabDsMateriali.Location = New System.Drawing.Point(4, 24)
        Me.TabDsMateriali.Name = "TabDsMateriali"
        Me.TabDsMateriali.Size = New System.Drawing.Size(1413, 626)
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
        Me.GrdMateriali.Size = New System.Drawing.Size(1356, 472)
        Me.GrdMateriali.TabIndex = 11
        '
        'TabDsMatCo
        '
        Me.TabDsMatCo.Controls.Add(Me.LstTabelleMatCo)
        Me.TabDsMatCo.Controls.Add(Me.GrdMatCo)
        Me.TabDsMatCo.Location = New System.Drawing.Point(4, 24)
        Me.TabDsMatCo.Name = "TabDsMatCo"
        Me.TabDsMatCo.Size = New System.Drawing.Size(1413, 626)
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
        Me.GrdMatCo.Size = New System.Drawing.Size(1356, 472)
        Me.GrdMatCo.TabIndex = 13
        '
        'TabTBU
        '
        Me.TabTBU.Controls.Add(Me.GedTBU)
        Me.TabTBU.Location = New System.Drawing.Point(4, 24)
        Me.TabTBU.Name = "TabTBU"
        Me.TabTBU.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTBU.Size = New System.Drawing.Size(1413, 626)
        Me.TabTBU.TabIndex = 15
        Me.TabTBU.Text = "Tabella TBU"
        Me.TabTBU.UseVisualStyleBackColor = True
        '
        'GedTBU
        '
        Me.GedTBU.AutoGenerateColumns = False
        Me.GedTBU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GedTBU.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.TBU})
        Me.GedTBU.DataSource = Me.DatiPunti_VolumeSpecificoBindingSource
        Me.GedTBU.Location = New System.Drawing.Point(177, 38)
        Me.GedTBU.Name = "GedTBU"
        Me.GedTBU.Size = New System.Drawing.Size(1032, 441)
        Me.GedTBU.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn2.HeaderText = "CodiceDiagramma"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'TBU
        '
        Me.TBU.DataPropertyName = "TBU"
        Me.TBU.HeaderText = "TBU"
        Me.TBU.Name = "TBU"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "VolumeSpecifico"
        Me.DataGridViewTextBoxColumn3.HeaderText = "VolumeSpecifico"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Titolo_UR0"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Titolo_UR100"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Entalpia_UR0"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Entalpia_UR100"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "T_UR0"
        Me.DataGridViewTextBoxColumn10.HeaderText = "T_UR0"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "T_UR100"
        Me.DataGridViewTextBoxColumn11.HeaderText = "T_UR100"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'UNitaMisura
        '
        Me.UNitaMisura.Controls.Add(Me.GrdGrandezzeFisiche)
        Me.UNitaMisura.Controls.Add(Me.GrdUnitaMisura)
        Me.UNitaMisura.Location = New System.Drawing.Point(4, 44)
        Me.UNitaMisura.Name = "UNitaMisura"
        Me.UNitaMisura.Padding = New System.Windows.Forms.Padding(3)
        Me.UNitaMisura.Size = New System.Drawing.Size(1413, 606)
        Me.UNitaMisura.TabIndex = 16
        Me.UNitaMisura.Text = "UNita Misura"
        Me.UNitaMisura.UseVisualStyleBackColor = True
        '
        'GrdGrandezzeFisiche
        '
        Me.GrdGrandezzeFisiche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdGrandezzeFisiche.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdGrandezzeFisiche.Location = New System.Drawing.Point(491, 77)
        Me.GrdGrandezzeFisiche.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdGrandezzeFisiche.Name = "GrdGrandezzeFisiche"
        Me.GrdGrandezzeFisiche.Size = New System.Drawing.Size(430, 452)
        Me.GrdGrandezzeFisiche.TabIndex = 15
        '
        'GrdUnitaMisura
        '
        Me.GrdUnitaMisura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdUnitaMisura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdUnitaMisura.Location = New System.Drawing.Point(28, 77)
        Me.GrdUnitaMisura.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdUnitaMisura.Name = "GrdUnitaMisura"
        Me.GrdUnitaMisura.Size = New System.Drawing.Size(430, 452)
        Me.GrdUnitaMisura.TabIndex = 14
        '
        'DatiCalcolo
        '
        Me.DatiCalcolo.Controls.Add(Me.GrdDatiCalcolo)
        Me.DatiCalcolo.Location = New System.Drawing.Point(4, 44)
        Me.DatiCalcolo.Name = "DatiCalcolo"
        Me.DatiCalcolo.Size = New System.Drawing.Size(1413, 606)
        Me.DatiCalcolo.TabIndex = 17
        Me.DatiCalcolo.Text = "DatiCalcolo"
        Me.DatiCalcolo.UseVisualStyleBackColor = True
        '
        'GrdDatiCalcolo
        '
        Me.GrdDatiCalcolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdDatiCalcolo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdDatiCalcolo.Location = New System.Drawing.Point(121, 77)
        Me.GrdDatiCalcolo.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdDatiCalcolo.Name = "GrdDatiCalcolo"
        Me.GrdDatiCalcolo.Size = New System.Drawing.Size(1212, 452)
        Me.GrdDatiCalcolo.TabIndex = 16
        '
        'DatiProgettoCor
        '
        Me.DatiProgettoCor.Controls.Add(Me.GrdProegettoCor)
        Me.DatiProgettoCor.Controls.Add(Me.LstProgettoCor)
        Me.DatiProgettoCor.Location = New System.Drawing.Point(4, 44)
        Me.DatiProgettoCor.Name = "DatiProgettoCor"
        Me.DatiProgettoCor.Padding = New System.Windows.Forms.Padding(3)
        Me.DatiProgettoCor.Size = New System.Drawing.Size(1413, 606)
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
        Me.GrdProegettoCor.Size = New System.Drawing.Size(1356, 466)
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
        Me.TabPage1.Size = New System.Drawing.Size(1413, 606)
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
        Me.GrdTabelleSalvadati.Size = New System.Drawing.Size(1356, 466)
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
        Me.Panel1.Size = New System.Drawing.Size(1421, 30)
        Me.Panel1.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(1199, 0)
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
        Me.CmdChiudi.Location = New System.Drawing.Point(1309, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(110, 28)
        Me.CmdChiudi.TabIndex = 11
        Me.CmdChiudi.Text = "Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'TabArchiviLavori
        '
        Me.TabArchiviLavori.Controls.Add(Me.GrdArchiviLavori)
        Me.TabArchiviLavori.Controls.Add(Me.LstArchiviLavori)
        Me.TabArchiviLavori.Location = New System.Drawing.Point(4, 44)
        Me.TabArchiviLavori.Name = "TabArchiviLavori"
        Me.TabArchiviLavori.Padding = New System.Windows.Forms.Padding(3)
        Me.TabArchiviLavori.Size = New System.Drawing.Size(1413, 606)
        Me.TabArchiviLavori.TabIndex = 20
        Me.TabArchiviLavori.Text = "DSArchiviLavori"
        Me.TabArchiviLavori.UseVisualStyleBackColor = True
        '
        'GrdArchiviLavori
        '
        Me.GrdArchiviLavori.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdArchiviLavori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdArchiviLavori.Location = New System.Drawing.Point(28, 126)
        Me.GrdArchiviLavori.Margin = New System.Windows.Forms.Padding(4)
        Me.GrdArchiviLavori.Name = "GrdArchiviLavori"
        Me.GrdArchiviLavori.Size = New System.Drawing.Size(1356, 466)
        Me.GrdArchiviLavori.TabIndex = 14
        '
        'LstArchiviLavori
        '
        Me.LstArchiviLavori.FormattingEnabled = True
        Me.LstArchiviLavori.Location = New System.Drawing.Point(28, 15)
        Me.LstArchiviLavori.Margin = New System.Windows.Forms.Padding(4)
        Me.LstArchiviLavori.Name = "LstArchiviLavori"
        Me.LstArchiviLavori.Size = New System.Drawing.Size(439, 95)
        Me.LstArchiviLavori.TabIndex = 13
        '
        'FrmTabelleDati
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1421, 699)
        Me.Controls.Add(Me.TrasformazioniCor)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmTabelleDati"
        Me.Text = "FrmTabelleDati"
        Me.TrasformazioniCor.ResumeLayout(False)
        Me.TabTabelleDsCalcoli.ResumeLayout(False)
        CType(Me.GrdTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Diagramma.ResumeLayout(False)
        CType(Me.GrdTipoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoDiagrammaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PressioneSaturazione.ResumeLayout(False)
        CType(Me.GrdPvsFornita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PvSatFornitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtsMaterialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PressioneSaturazioneDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PressioneSaturazioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatiPunti_Temperatura.ResumeLayout(False)
        CType(Me.DatiPunti_TemperaturaDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatiPunti_TemperaturaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatiPuntiEntalpia.ResumeLayout(False)
        CType(Me.DatiPunti_EntalpiaDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatiPunti_EntalpiaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Titolo.ResumeLayout(False)
        CType(Me.DatiPunti_TitoloDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatiPunti_TitoloBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Volume_Specifico.ResumeLayout(False)
        CType(Me.DatiPunti_VolumeSpecificoDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatiPunti_VolumeSpecificoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UR.ResumeLayout(False)
        CType(Me.DatiPunti_URDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatiPunti_URBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CoefficientiPressione.ResumeLayout(False)
        CType(Me.CoefficientiPressioneDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoefficientiPressioneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Trasformazioni.ResumeLayout(False)
        CType(Me.GrdTipoTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTrasformazioni.ResumeLayout(False)
        CType(Me.GrdGF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdUM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntiTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTrasformazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntoDiagramma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTrasformazioniCor.ResumeLayout(False)
        Me.TabTrasformazioniCor.PerformLayout()
        CType(Me.GrdTrasformazioniCor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPuntoDiagrammaCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabVaporSaturo.ResumeLayout(False)
        CType(Me.GrdVaporSaturo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDsMateriali.ResumeLayout(False)
        CType(Me.GrdMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDsMatCo.ResumeLayout(False)
        CType(Me.GrdMatCo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTBU.ResumeLayout(False)
        CType(Me.GedTBU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UNitaMisura.ResumeLayout(False)
        CType(Me.GrdGrandezzeFisiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdUnitaMisura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatiCalcolo.ResumeLayout(False)
        CType(Me.GrdDatiCalcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatiProgettoCor.ResumeLayout(False)
        CType(Me.GrdProegettoCor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GrdTabelleSalvadati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TabArchiviLavori.ResumeLayout(False)
        CType(Me.GrdArchiviLavori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PuntiDiagrammaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
