' Starts the psychrometric application and holds the state that the rest of the program shares:
' typed datasets, data views, binding sources, diagram limits and physical constants. Main runs
' three guarded phases in a fixed order: settings and the start dialog, then loading of data
' tables and saturation limits, then loading and recalculating the current project, opening the
' main window and backing up afterwards. A failure in any phase shows the error and ends the
' process, so a later phase never runs on half-loaded data. The module also builds the saturated
' vapour table in DsMat and chooses a diagram type from the relative humidity at the diagram's
' corners. It reads and writes the datasets as XML files in the startup folder, and it fits a
' chart rectangle to a given base/height ratio.
Option Explicit On


Imports System.Data

Module VbAvvioPsicrometrico

    ''' <summary>
    ''' Both stay empty until Main assigns them in its first phase.
    ''' </summary>
    Friend RegSezione As String = ""
    Friend RegApplicazione As String = ""
    Friend RegApplicazioneSicurezza As String
    ''' <summary>
    ''' Threshold date for the trial setting: in Main, a stored value on or before this date counts
    ''' as not yet set.
    ''' </summary>
    Friend Const DataErrata As DateTime = #1/1/1900#
    Friend DataSca As DateTime
    Friend DatiStampante As System.Drawing.Printing.PrintDocument
    Friend FoglioStampante As ClsPaginaStampa

    ''' <summary>
    ''' Default line colours are stored as packed ARGB integers, not as Color values.
    ''' </summary>
    Friend ColorePredefLineaLav As Integer = Color.Blue.ToArgb()
    Friend ColorePredefLineaMem As Integer = Color.Black.ToArgb()

    Friend Sep, SepC As Integer
    Friend Const ValoreErratoP As Integer = -2000
    ''' <summary>
    ''' Standard sea-level atmospheric pressure in pascals. It is the starting value of
    ''' PressioneAtmosfericaCorrente before Main recomputes it from the altitude.
    ''' </summary>
    Friend Const PressioneAtmosfericaP As Integer = 101325
    Friend Const cpvP As Single = 1.875
    Friend Const cpaP As Single = 1.006
    Friend Const HvsP As Single = 2500

    ''' <summary>
    ''' DsMat is first filled from DatiDiagramma.xml when that file exists, then by the loaders and
    ''' by Crea_DSMat_TabellaPerDatiVaporSaturo. DsMatCo is a second instance of the same typed
    ''' dataset, filled separately by Carica_DsMatCo.
    ''' </summary>
    Friend DsMat As New DtsMateriali
    Friend DsMatCo As New DtsMateriali

    Friend DsCalcoli As New DtsCalcoli
    Friend DsSupporto As New DtsSupporto
    Friend DsProgettoCor As New DtsProgettoCor


    Friend FlagCodicePuntoScelto As String = ""
    Friend FlagCodiceTras As String
    Friend FlagCodiceTipoTras As String


    ''' <summary>
    ''' These views are built when the module is first initialised, so they wrap the table objects
    ''' that exist at that moment. DvPuntiCor gets its sort order later, in Main.
    ''' </summary>
    Friend DvPuntiCor As DataView = New DataView(DsCalcoli.PuntiTrattamentoCor)
    Friend DvPuntiCollegati As DataView = New DataView(DsCalcoli.PuntiCollegati)
    Friend DvDatiIngresso As DataView = New DataView(TabDatiCalcolo)
    Friend DvUnitaMisuraAria As DataView = New DataView(TabUnitaMisura)


    Friend PuntiAsseX(), PuntiAsseY() As Single
    Friend XGMin, XGMax As Integer
    Friend YGMin, YGMax As Integer
    Friend XVMin, XVMax As Integer
    Friend YVMin, YVMax As Integer
    Friend ValXmin, ValXMax, ValYmin, ValYMax As Single
    Friend Coeff_a(), Coeff_b(), Coeff_c(), Coeff_d(), Coeff_e() As Double


    ''' <summary>
    ''' None of these has a data source until Main binds the first two. BdsProgettoCor is not bound
    ''' anywhere in this module.
    ''' </summary>
    Friend BdsLavoroCor As BindingSource = New BindingSource
    Friend BdsTrasformazioniCor As BindingSource = New BindingSource
    Friend BdsProgettoCor As BindingSource = New BindingSource


    Friend ImgCorrente As System.Drawing.Graphics
    Friend MPosiX, MPosiy As Integer
    Friend RegA As Region


    ''' <summary>
    ''' Holds the same code that Legge_Tutti_Carica_dati passes literally to AggiornaDatiLimiti.
    ''' </summary>
    Friend CodiceDiagramma As String = "02"
    ''' <summary>
    ''' Placeholder job code that Main copies into CodiceLavoroCor before any project data is read.
    ''' </summary>
    Friend CodiceLavoroCorP As String = "NESSUNO_"
    Friend CodiceLavoroCor As String = ""
    Friend Schermo As VbStrutture.TipoDatiSchermo = New VbStrutture.TipoDatiSchermo
    Friend Zoom_Grafico As Single = 1.0
    Friend ClickMouse As Boolean = False


    Friend T_Max_UR As Integer = 100
    ''' <summary>
    ''' The saturation range T_Sat_Min..T_Sat_Max sets the temperatures at which Main computes
    ''' X_Sat_Min and X_Sat_Max.
    ''' </summary>
    Friend T_Sat_Min As Single = -20
    Friend T_Sat_Max As Single = 50
    ''' <summary>
    ''' Both X_Sat values start equal to ValoreErratoP and keep it until the second phase of Main
    ''' replaces them. If that phase fails, the process ends before they are used.
    ''' </summary>
    Friend X_Sat_Min As Single = -2000
    Friend X_Sat_Max As Single = -2000
    Friend Const T_Max_Max As Integer = 200
    Friend Const T_Min_Min As Integer = -40
    Friend Const X_Min_Min As Integer = 0
    Friend Const X_Max_Max As Integer = 100

    Friend CAV_DatiLimitiDiagramma As New Vb_Classi.ClsDatiLimitiDiagramma

    'paramtri modificabili dallo sviluppatore
    Friend FlagProva As Boolean = False
    Friend QuotaCorrente As Single = 0
    ''' <summary>
    ''' Holds the standard pressure only until Main replaces it with
    ''' PressioneAtmosferica(QuotaCorrente, 2). With QuotaCorrente left at 0, that is the pressure
    ''' at zero altitude.
    ''' </summary>
    Friend PressioneAtmosfericaCorrente As Single = PressioneAtmosfericaP


    Friend CAV_ProgettoCor As ClsProgetto

    Friend CAV_PortateAria_Trasformazioni As ClsPortateAria_Trasformazioni
    Friend CAV_Impianto As ClsAmbiente_Impianto
    Friend CAV_Tabelle_Valori_UR_H As New ClsTabelle_Valori_UR_H
    Friend CAV_DatiClimatici As New ClsDatiClimatici


    ''' <summary>
    ''' Entry point. Each Try block ends the application with End after reporting an error, so the
    ''' phases must stay in this order: the later ones rely on the bindings, tables and limits set
    ''' up by the earlier ones.
    ''' </summary>
    Sub Main()

        ' Cleared on every start, so the developer flag set at its declaration has no effect by
        ' the time data is loaded.
        FlagProva = False
        DataSca = My.Settings.DataScadenza
        Dim DataProvaCor As DateTime = My.Settings.DataScadenzaProva
        ' Only a stored trial date that is on or before DataErrata is replaced, with today plus
        ' one month, and saved at once. A date already set later than 1/1/1900 is left unchanged.
        If My.Settings.DataScadenzaProva > DataErrata Then
        Else
            My.Settings.DataScadenzaProva = Today.AddMonths(1)
            My.Settings.Save()
        End If

        ' The primary screen's full pixel size is recorded before any form is shown, so forms
        ' opened later can read it from Schermo.
        Schermo.RisoluzioneX = Screen.PrimaryScreen.Bounds.Width
        Schermo.RisoluzioneY = Screen.PrimaryScreen.Bounds.Height

        Try

            '------------------------------------------
            'carica Programma ,Descrizione e nomefile
            '------------------------------------------

            Dim RegProgramma = My.Application.Info.ProductName.ToString()
            ' RegApplicazioneSicurezza becomes the product name followed by "\Sicurezza".
            ' RegSezione is a fixed section name that does not depend on the product.
            RegSezione = "ProgrammiEvdaDorNET"
            RegApplicazione = My.Application.Info.ProductName.ToString()
            RegApplicazioneSicurezza = RegProgramma & "\Sicurezza"

            Dim RegVersione As String = My.Application.Info.Version.Major

            Dim RegSezioneP = RegProgramma
            ' Modal: Main waits here until the start form closes.
            FormAvvio.ShowDialog()

        Catch ex As Exception
            ' The statement after the message is End, which stops the process immediately, so no
            ' later phase runs after this failure.
            MostraErrore(ex, "Errore in Avvio il programma potrebbe non funzionare correttamente", "")
            End
        End Try

        Try
            ' The current job code and both binding sources are set before any data loads, so
            ' bound controls attach to the DsCalcoli tables that the loaders then fill.
            CodiceLavoroCor = CodiceLavoroCorP
            BdsLavoroCor.DataSource = DsCalcoli.LavoroCor
            BdsTrasformazioniCor.DataSource = DsCalcoli.TrasformazioneCor
            ' Must be assigned before Legge_Tutti_Carica_dati, because that routine calls
            ' CAV_Tabelle_Valori_UR_H.CalcolaValoriCompleti, which works on this dataset.
            CAV_Tabelle_Valori_UR_H.DsMatTab = DsMat
            DvPuntiCor.Sort = "CodicePunto asc"
            DatiStampante = New Drawing.Printing.PrintDocument()
            FoglioStampante = New ClsPaginaStampa()
            ' Shown without blocking as a notice during the slow loading below, and closed as soon
            ' as the loading ends.
            FrmAvvisaAvvioCalcoliIniziali.Show()

            ' Order matters: the saved DsMat is read first, the loaders then complete it, and
            ' SalvaDati_DsMat_XML writes the file only if it did not exist. The XML file is
            ' therefore created once, on the first run, from the fully loaded dataset.
            Legge_DsMat_XML()
            Legge_Tutti_Carica_dati()
            SalvaDati_DsMat_XML()

            FrmAvvisaAvvioCalcoliIniziali.Close()


            ' The pressure comes from the altitude. The humidity ratios at the saturation
            ' temperature limits are then computed at that pressure, so both X_Sat values depend
            ' on the altitude.
            PressioneAtmosfericaCorrente = PressioneAtmosferica(QuotaCorrente, 2)
            X_Sat_Max = XtitoloT_Tab(0, 1, PressioneAtmosfericaCorrente, T_Sat_Max, 9)
            X_Sat_Min = XtitoloT_Tab(0, 1, PressioneAtmosfericaCorrente, T_Sat_Min, 9)

        Catch ex As Exception
            MostraErrore(ex, "Carica Dati", "")
            End
        End Try

        Try
            ' The zone's TabTrasformazione_Multipla is pointed at the DsProgettoCor table before
            ' that dataset is read from XML, so the rows read by LeggDati_ProgettoCor_XML land in
            ' the same table object the zone already holds.
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
            CAV_ProgettoCor = New ClsProgetto("")
            CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla = DsProgettoCor.TabTrasformazione_Multipla
            ' The saved project XML is loaded into DsProgettoCor first and then turned into the
            ' current project. The calculation XML is read only after that.
            LeggDati_ProgettoCor_XML()
            CAV_ProgettoCor.LeggeProgettoCorrente()
            Legge_DsCalcolo_XML()

            ' Removes the transformation with code "NUOVA" from the current dataset before the
            ' project is recalculated and the sample print document is prepared.
            CancellaTrasformazioneDatasetCor("NUOVA")
            RicalcoloProgettoCor()
            ImpostaDocumentoCampione()
            ' Blocks until the main window closes, so BackupDati_Calcolo_XML runs only at the end
            ' of the session and only if no exception occurred.
            MdiInizio.ShowDialog()
            BackupDati_Calcolo_XML()
        Catch ex As Exception
            MostraErrore(ex, "Apre Quadro Iniziale", "")
            End
        End Try

    End Sub

    ''' <summary>
    ''' Fills all data tables in dependency order and advances the start form's progress bar by 14
    ''' steps in total, 2 of them for CalcolaValoriCompleti. Any exception propagates to Main, which
    ''' ends the program. The wait cursor is reset only when every step succeeds.
    ''' </summary>
    Friend Sub Legge_Tutti_Carica_dati()
        Cursor.Current = Cursors.WaitCursor
        CaricaDatiTabelleVarie()
        FormAvvio.ProgressCalcola.Increment(1)
        AggiornaCoefficentiTemperatura()
        FormAvvio.ProgressCalcola.Increment(1)
        FormAvvio.ProgressCalcola.Increment(1)
        Separatore_Decimale()
        FormAvvio.ProgressCalcola.Increment(1)
        CaricaDatiUnitaMIsura()
        FormAvvio.ProgressCalcola.Increment(1)
        Carica_DSCalcoli()
        FormAvvio.ProgressCalcola.Increment(1)
        Carica_DSMat_TabellaPressione()
        FormAvvio.ProgressCalcola.Increment(1)
        Carica_DSMat()
        FormAvvio.ProgressCalcola.Increment(1)
        Carica_DsMatCo()
        FormAvvio.ProgressCalcola.Increment(1)
        ' Runs only after DsMat and DsMatCo are loaded. It uses the DsMat instance assigned to
        ' DsMatTab in Main.
        CAV_Tabelle_Valori_UR_H.CalcolaValoriCompleti()
        FormAvvio.ProgressCalcola.Increment(2)
        Carica_DsCalcoli_DatiLavoro()
        FormAvvio.ProgressCalcola.Increment(1)
        ' Called with the same diagram code that CodiceDiagramma holds by default.
        AggiornaDatiLimiti("02")
        FormAvvio.ProgressCalcola.Increment(1)
        ' The saturated vapour table is added to DsMat only after the other DsMat tables are
        ' loaded.
        Crea_DSMat_TabellaPerDatiVaporSaturo()
        FormAvvio.ProgressCalcola.Increment(1)
        CaricaDatiCategoriaEdifici()
        Cursor.Current = Cursors.Default
    End Sub

#Region "Inizializzazione elementi del database DsMat"

    ''' <summary>
    ''' Adds table DatiVaporSaturo to DsMat and fills it with 100 rows, one per temperature, from
    ''' three groups of parallel arrays: 30 rows for 21–50 °C in steps of 1, 60 rows for 51–100 °C
    ''' in steps of 1 and 105–150 °C in steps of 5, and 10 rows for 160–250 °C in steps of 10.
    ''' CompletaTabellaVaporSaturo runs between the second and third groups. The Tables.Add call
    ''' sits before the Try, so a failure to add the table reaches the caller.
    ''' </summary>
    Private Sub Crea_DSMat_TabellaPerDatiVaporSaturo()
        'Crea una tabella per i dati del vapor saturo

        '----------------------------------------------------------------------------------------------------------------
        'carica i valori della tabella DsMat:DatiVaporSaturo ricavati dall' Atlante della climatizzazione Ed Tecniche nuove
        '   dai valori di vapor saturo
        'tabelle riassuntiva capitoli 10,11 dell' atlante della climatizzazione
        '----------------------------------------------------------------------------------------------------------------

        'definizione tabella DsMat da memorizzare e lista delle proprietà delle colonne
        Dim dsTable As DataTable = DsMat.Tables.Add("DatiVaporSaturo")
        ' Errors while defining columns are caught here, and execution then goes on to add rows to
        ' whatever columns were created.
        Try
            With dsTable
                ' Create new DataColumn objects.
                Dim dtCcolumn As DataColumn
                ' Temperatura defaults to 0 and Pressione to a fixed default, while v_i and v_s
                ' have no default and stay DBNull in any row that does not set them.
                dtCcolumn = New DataColumn("Temperatura")
                dtCcolumn.DataType = Type.GetType("System.Single")
                dtCcolumn.Caption = "Temperatura    (°C)"
                dtCcolumn.DefaultValue = 0
                .Columns.Add(dtCcolumn)

                dtCcolumn = New DataColumn("Pressione")
                dtCcolumn.DataType = Type.GetType("System.Single")
                dtCcolumn.Caption = "Pressione  (Pa)"
                dtCcolumn.DefaultValue = 6108
                .Columns.Add(dtCcolumn)

                Dim newColumn As New DataColumn("v_i")
                newColumn.DataType = Type.GetType("System.Single")
                .Columns.Add(newColumn)

                newColumn = New DataColumn("v_s")
                newColumn.DataType = Type.GetType("System.Single")
                .Columns.Add(newColumn)


                dtCcolumn = New DataColumn("h_i")
                dtCcolumn.DataType = Type.GetType("System.Single")
                dtCcolumn.DefaultValue = 0
                .Columns.Add(dtCcolumn)

                dtCcolumn = New DataColumn("h_s")
                dtCcolumn.DataType = Type.GetType("System.Single")
                dtCcolumn.DefaultValue = 0
                .Columns.Add(dtCcolumn)

                newColumn = New DataColumn("h_vs")
                newColumn.DataType = Type.GetType("System.Single")
                ' Computed column: the DataTable evaluates h_s - h_i for each row. For the first
                ' row, 2540 - 88.04 gives 2451.96. It is never assigned directly.
                newColumn.Expression = "h_s - h_i"
                .Columns.Add(newColumn)

                newColumn = New DataColumn("TBU")
                newColumn.DataType = Type.GetType("System.Single")
                ' TBU is an expression column that always repeats the row's Temperatura value.
                newColumn.Expression = "Temperatura"
                .Columns.Add(newColumn)
            End With
        Catch ex As Exception
            ' The stack trace is appended to the caption text passed to MostraErrore.
            MostraErrore(ex, "Crea tabella dati vapor saturo" & ex.StackTrace, "")
        End Try
        '-----------------
        'temperatura misurata in gradi centigradi
        Dim TempSingle() As Single = {21.0, 22.0, 23.0, 24.0, 25.0,
                    26.0, 27.0, 28.0, 29.0, 30.0,
                    31.0, 32.0, 33.0, 34.0, 35.0,
                    36.0, 37.0, 38.0, 39.0, 40.0,
                    41.0, 42.0, 43.0, 44.0, 45.0,
                    46.0, 47.0, 48.0, 49.0, 50.0}

        'pressione in Pascal [-]
        Dim Pressure_Value() As Single = {2483.614 _
                    , 2642.701 _
                    , 2808.242 _
                    , 2986.646 _
                    , 3173.458 _
                    , 3360.269 _
                    , 3564.378 _
                    , 3779.021 _
                    , 4004.702 _
                    , 4248.293 _
                    , 4491.884 _
                    , 4754.332 _
                    , 5029.914 _
                    , 5319.042 _
                    , 5630.141 _
                    , 5941.239 _
                    , 6275.257 _
                    , 6625.39 _
                    , 6992.182 _
                    , 7385.414 _
                    , 7778.646 _
                    , 8200.145 _
                    , 8640.878 _
                    , 9101.652 _
                    , 9594.521 _
                    , 10087.39 _
                    , 10614.04 _
                    , 11164.06 _
                    , 11737.98 _
                    , 12350.26}
        'volume specifico d'acqua in m3/kg
        Dim vi_Value() As Single = {0.0010019 _
                    , 0.0010022 _
                    , 0.0010024 _
                    , 0.0010026 _
                    , 0.0010029 _
                    , 0.0010032 _
                    , 0.0010034 _
                    , 0.0010037 _
                    , 0.0010040 _
                    , 0.0010043 _
                    , 0.0010046 _
                    , 0.0010049 _
                    , 0.0010053 _
                    , 0.0010056 _
                    , 0.001006 _
                    , 0.0010063 _
                    , 0.0010067 _
                    , 0.001007 _
                    , 0.0010074 _
                    , 0.0010078 _
                    , 0.0010082 _
                    , 0.0010086 _
                    , 0.001009 _
                    , 0.0010094 _
                    , 0.0010099 _
                    , 0.0010103 _
                    , 0.0010107 _
                    , 0.0010112 _
                    , 0.0010117 _
                    , 0.0010121}
        ' Each entry goes to the v_s column of the row at the same index in TempSingle.
        Dim vs_Value() As Single = {54.56 _
                    , 51.49 _
                    , 48.62 _
                    , 45.93 _
                    , 43.4 _
                    , 41.03 _
                    , 38.81 _
                    , 36.73 _
                    , 34.71 _
                    , 32.93 _
                    , 31.2 _
                    , 29.57 _
                    , 28.04 _
                    , 26.6 _
                    , 25.24 _
                    , 23.97 _
                    , 22.76 _
                    , 21.63 _
                    , 20.56 _
                    , 19.55 _
                    , 18.59 _
                    , 17.69 _
                    , 16.84 _
                    , 16.04 _
                    , 15.28 _
                    , 14.56 _
                    , 13.88 _
                    , 13.23 _
                    , 12.62 _
                    , 12.05}

        ' Each entry goes to the h_i column of the row at the same index in TempSingle.
        Dim hi_Value() As Single = {88.04 _
                    , 92.23 _
                    , 96.41 _
                    , 100.93 _
                    , 104.77 _
                    , 108.95 _
                    , 113.13 _
                    , 117.31 _
                    , 121.48 _
                    , 125.66 _
                    , 129.84 _
                    , 134.02 _
                    , 138.2 _
                    , 142.58 _
                    , 146.56 _
                    , 150.74 _
                    , 154.91 _
                    , 159.09 _
                    , 163.27 _
                    , 167.45 _
                    , 171.63 _
                    , 175.88 _
                    , 179.99 _
                    , 184.17 _
                    , 188.25 _
                    , 192.53 _
                    , 196.71 _
                    , 200.89 _
                    , 205.07 _
                    , 209.26}
        ' Each entry goes to the h_s column of the row at the same index in TempSingle. Together
        ' with hi_Value it gives h_vs through the expression column.
        Dim hs_Value() As Single = {2540 _
                    , 2541.8 _
                    , 2543.6 _
                    , 2546.5 _
                    , 2547.3 _
                    , 2549.1 _
                    , 2550.9 _
                    , 2552.7 _
                    , 2554.5 _
                    , 2556.4 _
                    , 2558.2 _
                    , 2560.0 _
                    , 2561.8 _
                    , 2563.6 _
                    , 2565.4 _
                    , 2567.2 _
                    , 2569.0 _
                    , 2570.8 _
                    , 2572.6 _
                    , 2574.4 _
                    , 2576.2 _
                    , 2577.9 _
                    , 2579.7 _
                    , 2581.5 _
                    , 2583.3 _
                    , 2585.1 _
                    , 2586.9 _
                    , 2588.6 _
                    , 2590.4 _
                    , 2592.2}
        ' The arrays are paired by index with TempSingle, so each value array must be at least as
        ' long as the temperature array, or the loop throws IndexOutOfRangeException. For example,
        ' index 4 creates the 25 °C row with pressure 3173.458 and h_s 2547.3.
        For i As Integer = 0 To TempSingle.Count - 1
            Dim NewTipoUMRow As DataRow = DsMat.Tables("DatiVaporSaturo").NewRow()
            With NewTipoUMRow
                .Item("Temperatura") = TempSingle(i)
                ' Math.Round works on the Single value widened to Double. The result is stored
                ' back in a Single column, so the rounding to 3 decimals (7 for v_i) is only as
                ' exact as Single precision allows.
                .Item("Pressione") = Math.Round(Pressure_Value(i), 3)
                .Item("v_i") = Math.Round(vi_Value(i), 7)
                .Item("v_s") = Math.Round(vs_Value(i), 3)
                .Item("h_i") = Math.Round(hi_Value(i), 3)
                .Item("h_s") = Math.Round(hs_Value(i), 3)
            End With
            DsMat.Tables("DatiVaporSaturo").Rows.Add(NewTipoUMRow)
        Next

        'Temperature
        Dim TempSingle2() As Single = {51.0, 52.0, 53.0, 54.0, 55.0, 56.0, 57.0, 58.0, 59.0, 60.0, 61.0, 62.0, 63.0, 64.0, 65.0,
                            66.0, 67.0, 68.0, 69.0, 70.0, 71.0, 72.0, 73.0, 74.0, 75.0, 76.0, 77.0, 78.0, 79.0, 80.0,
                            81.0, 82.0, 83.0, 84.0, 85.0, 86.0, 87.0, 88.0, 89.0, 90.0, 91.0, 92.0, 93.0, 94.0, 95.0,
                            96.0, 97.0, 98.0, 99.0, 100.0, 105.0, 110.0, 115.0, 120.0, 125.0, 130.0, 135.0, 140.0, 145.0, 150.0}

        'pressione in Pascal [-]
        Dim Pressure_Value2() As Single = {12961 _
                    , 13613 _
                    , 14293 _
                    , 15002 _
                    , 15741 _
                    , 16511 _
                    , 17313 _
                    , 18147 _
                    , 19016 _
                    , 19920 _
                    , 20860 _
                    , 21840 _
                    , 22860 _
                    , 23910 _
                    , 25010 _
                    , 26150 _
                    , 27330 _
                    , 28560 _
                    , 29840 _
                    , 31160 _
                    , 32530 _
                    , 33960 _
                    , 35430 _
                    , 36960 _
                    , 38550 _
                    , 40190 _
                    , 41890 _
                    , 43650 _
                    , 45470 _
                    , 47360 _
                    , 49310 _
                    , 51330 _
                    , 53420 _
                    , 55570 _
                    , 57800 _
                    , 60110 _
                    , 62490 _
                    , 64950 _
                    , 67490 _
                    , 70110 _
                    , 72810 _
                    , 75610 _
                    , 78490 _
                    , 81460 _
                    , 84530 _
                    , 87690 _
                    , 90940 _
                    , 94300 _
                    , 97760 _
                    , 101330 _
                    , 120800 _
                    , 143270 _
                    , 169050 _
                    , 198540 _
                    , 232080 _
                    , 270130 _
                    , 313100 _
                    , 361400 _
                    , 415500 _
                    , 476000}

        'volume specifico d'acqua in m3/kg
        Dim vi_Value2() As Single = {0.0010126 _
                    , 0.0010131 _
                    , 0.0010136 _
                    , 0.0010140 _
                    , 0.0010145 _
                    , 0.0010150 _
                    , 0.0010156 _
                    , 0.0010161 _
                    , 0.0010166 _
                    , 0.0010171 _
                    , 0.0010177 _
                    , 0.0010182 _
                    , 0.0010188 _
                    , 0.0010193 _
                    , 0.0010199 _
                    , 0.0010205 _
                    , 0.0010211 _
                    , 0.0010217 _
                    , 0.0010223 _
                    , 0.0010228 _
                    , 0.0010235 _
                    , 0.0010241 _
                    , 0.0010247 _
                    , 0.0010253 _
                    , 0.0010259 _
                    , 0.0010266 _
                    , 0.0010272 _
                    , 0.0010279 _
                    , 0.0010285 _
                    , 0.0010292 _
                    , 0.0010299 _
                    , 0.0010305 _
                    , 0.0010312 _
                    , 0.0010319 _
                    , 0.0010326 _
                    , 0.0010333 _
                    , 0.0010340 _
                    , 0.0010347 _
                    , 0.0010354 _
                    , 0.0010361 _
                    , 0.0010369 _
                    , 0.0010376 _
                    , 0.0010384 _
                    , 0.0010391 _
                    , 0.0010399 _
                    , 0.0010406 _
                    , 0.0010414 _
                    , 0.0010421 _
                    , 0.0010429 _
                    , 0.0010437 _
                    , 0.0010479 _
                    , 0.0010519 _
                    , 0.0010563 _
                    , 0.0010606 _
                    , 0.0010654 _
                    , 0.0010702 _
                    , 0.0010751 _
                    , 0.0010801 _
                    , 0.0010855 _
                    , 0.0010908}

        Dim vs_Value2() As Single = {11.5 _
                    , 10.98 _
                    , 10.49 _
                    , 10.02 _
                    , 9.579 _
                    , 9.159 _
                    , 8.76 _
                    , 8.381 _
                    , 8.021 _
                    , 7.679 _
                    , 7.353 _
                    , 7.044 _
                    , 6.749 _
                    , 6.469 _
                    , 6.202 _
                    , 5.948 _
                    , 5.706 _
                    , 5.476 _
                    , 5.256 _
                    , 5.046 _
                    , 4.486 _
                    , 4.656 _
                    , 4.474 _
                    , 4.3 _
                    , 4.134 _
                    , 3.976 _
                    , 3.824 _
                    , 3.68 _
                    , 3.541 _
                    , 3.409 _
                    , 3.283 _
                    , 3.162 _
                    , 3.046 _
                    , 2.935 _
                    , 2.829 _
                    , 2.727 _
                    , 2.63 _
                    , 2.536 _
                    , 2.447 _
                    , 2.361 _
                    , 2.279 _
                    , 2.2 _
                    , 2.125 _
                    , 2.052 _
                    , 1.982 _
                    , 1.915 _
                    , 1.851 _
                    , 1.789 _
                    , 1.73 _
                    , 1.673 _
                    , 1.419 _
                    , 1.21 _
                    , 1.036 _
                    , 0.8915 _
                    , 0.77 _
                    , 0.6681 _
                    , 0.5817 _
                    , 0.5085 _
                    , 0.4459 _
                    , 0.3924}

        Dim hi_Value2() As Single = {213.44 _
                    , 217.62 _
                    , 221.88 _
                    , 225.98 _
                    , 230.17 _
                    , 234.35 _
                    , 238.53 _
                    , 242.72 _
                    , 246.91 _
                    , 251.09 _
                    , 255.28 _
                    , 259.46 _
                    , 263.65 _
                    , 267.84 _
                    , 272.02 _
                    , 276.21 _
                    , 280.4 _
                    , 284.59 _
                    , 288.78 _
                    , 292.97 _
                    , 297.16 _
                    , 301.35 _
                    , 305.55 _
                    , 309.74 _
                    , 313.94 _
                    , 318.13 _
                    , 322.33 _
                    , 326.52 _
                    , 330.72 _
                    , 334.92 _
                    , 339.11 _
                    , 343.31 _
                    , 347.51 _
                    , 351.71 _
                    , 355.92 _
                    , 360.12 _
                    , 364.32 _
                    , 368.53 _
                    , 372.73 _
                    , 376.94 _
                    , 381.15 _
                    , 385.36 _
                    , 389.56 _
                    , 393.78 _
                    , 397.99 _
                    , 402.2 _
                    , 406.42 _
                    , 410.63 _
                    , 414.85 _
                    , 419.06 _
                    , 439.99 _
                    , 461.32 _
                    , 482.31 _
                    , 503.72 _
                    , 524.8 _
                    , 546.31 _
                    , 567.5 _
                    , 589.1 _
                    , 610.4 _
                    , 632.15}

        Dim hs_Value2() As Single = {2593.9 _
                    , 2595.7 _
                    , 2597.5 _
                    , 2599.2 _
                    , 2601 _
                    , 2602.7 _
                    , 2604.5 _
                    , 2606.2 _
                    , 2608 _
                    , 2609.7 _
                    , 2611.4 _
                    , 2613.2 _
                    , 2614.9 _
                    , 2616.6 _
                    , 2618.4 _
                    , 2620.1 _
                    , 2621.8 _
                    , 2623.5 _
                    , 2625.2 _
                    , 2626.9 _
                    , 2628.6 _
                    , 2630.3 _
                    , 2632 _
                    , 2633.7 _
                    , 2635.4 _
                    , 2637.1 _
                    , 2638.7 _
                    , 2640.4 _
                    , 2642.1 _
                    , 2643.8 _
                    , 2645.4 _
                    , 2647.1 _
                    , 2648.7 _
                    , 2650.4 _
                    , 2652 _
                    , 2653.6 _
                    , 2655.3 _
                    , 2656.9 _
                    , 2658.5 _
                    , 2660.1 _
                    , 2661.7 _
                    , 2663.4 _
                    , 2665 _
                    , 2666.6 _
                    , 2668.6 _
                    , 2669.7 _
                    , 2671.3 _
                    , 2672.9 _
                    , 2674.4 _
                    , 2676 _
                    , 2682.1 _
                    , 2691.3 _
                    , 2697 _
                    , 2706 _
                    , 2711.4 _
                    , 2719.9 _
                    , 2726.1 _
                    , 2733.1 _
                    , 2738.3 _
                    , 2745.4}
        ' Second group: 50 rows at 1 °C steps up to 100 °C, then 10 rows at 5 °C steps up to 150
        ' °C, all paired by index as in the first loop.
        For i As Integer = 0 To TempSingle2.Count - 1
            Dim NewTipoUMRow As DataRow = DsMat.Tables("DatiVaporSaturo").NewRow()
            With NewTipoUMRow
                .Item("Temperatura") = TempSingle2(i)
                .Item("Pressione") = Math.Round(Pressure_Value2(i), 3)
                .Item("v_i") = Math.Round(vi_Value2(i), 7)
                .Item("v_s") = Math.Round(vs_Value2(i), 3)
                .Item("h_i") = Math.Round(hi_Value2(i), 3)
                .Item("h_s") = Math.Round(hs_Value2(i), 3)
            End With
            DsMat.Tables("DatiVaporSaturo").Rows.Add(NewTipoUMRow)
        Next

        Dim tTabella As DataTable = DsMat.Tables("DatiVaporSaturo")
        ' At this point the table holds the 90 rows from 21 to 150 °C. The rows added below are
        ' not present when CompletaTabellaVaporSaturo runs.
        CompletaTabellaVaporSaturo(tTabella)


        'dati tratti dal capitolo 11 della tabella vapore saturo per temperature superiori a 100°C; per le pressioni 2,3 e 4 Bar 
        '   si è scelto il valore corrispondente a 120°C

        Dim TempSinglePressione() As Single = {160, 170, 180, 190, 200, 210, 220, 230, 240, 250}

        ' Third group: 10 rows from 160 to 250 °C, added after the table has been completed.
        Dim Pressure_Value3() As Single = {618100, 792000, 1002700, 1255100, 1554900, 1907700, 2319800, 2797600, 3347835, 3977600}

        Dim vi_Value3() As Single = {0.0011022, 0.0011145, 0.0011275, 0.0011415, 0.0011565,
                              0.0011726, 0.00119, 0.0012087, 0.0012291, 0.0012513}
        Dim vs_Value3() As Single = {0.3068, 0.2426, 0.1938, 0.1563, 0.1272, 0.1042, 0.08604, 0.07145, 0.05965, 0.05004}
        Dim hi_Value3() As Single = {675.47, 719.12, 763.12, 807.52, 852.37,
                                897.74, 943.67, 990.26, 1037.6, 1085.8}
        Dim hs_Value3() As Single = {2756.7, 2767.1, 2776.3, 2784.3, 2790.9,
                                2796.2, 2799.9, 2802, 2802.2, 2800.4}

        For i As Integer = 0 To TempSinglePressione.Count - 1
            Dim NewTipoUMRow As DataRow = DsMat.Tables("DatiVaporSaturo").NewRow()
            With NewTipoUMRow
                .Item("Temperatura") = TempSinglePressione(i)
                .Item("Pressione") = Math.Round(Pressure_Value3(i), 3)
                .Item("v_i") = Math.Round(vi_Value3(i), 7)
                .Item("v_s") = Math.Round(vs_Value3(i), 3)
                .Item("h_i") = Math.Round(hi_Value3(i), 3)
                .Item("h_s") = Math.Round(hs_Value3(i), 3)
            End With
            DsMat.Tables("DatiVaporSaturo").Rows.Add(NewTipoUMRow)
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Classifies the diagram rectangle by computing the relative humidity at its four corners:
    ''' (Xmax,Tmin), (Xmax,Tmax), (Xmin,Tmax) and (Xmin,Tmin). Each value is compared with 1, and 1
    ''' to 4 is returned for the patterns tested below.
    ''' </summary>
    Friend Function ValutaTipoDiagramma(ByVal Xmin As Single, ByVal Xmax As Single, ByVal Tmin As Integer,
                                        ByVal Tmax As Integer, ByVal Patm As Single) As Integer
        '-------------------------------------------------------------------------------------------------
        'serve a definire quale tipo di diagramma si deva utilizzare in relazione al campo di temperatura 
        'e di umidità trattato. Sono possible quattro tipologie di diagramma
        '-------------------------------------------------------------------------------------------------
        'definisce lo stato dei quattro vertici del rettangolo di diagramma
        '------------------------------------------------------------------------------------------------
        Dim Ur_min_xmex As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmax, Tmin, Patm)
        ' Each corner uses the same pressure Patm. The names pair a humidity ratio limit with a
        ' temperature limit, as in the arguments.
        Dim Ur_max_xmex As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmax, Tmax, Patm)
        Dim Ur_max_xmin As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmin, Tmax, Patm)
        Dim Ur_min_xmin As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(Xmin, Tmin, Patm)
        '-------------------------------------------------------------------------------------------------
        'se tutti e quattro i punti sono fuori zona: diagramma completo senza zone di parziale saturazione
        '-------------------------------------------------------------------------------------------------
        If Ur_min_xmex > 1 And Ur_max_xmex < 1 And Ur_max_xmin < 1 And Ur_min_xmin < 1 Then
            Return 1
            'se solo il puntomin,max ricade entro la tabella si disegnano due zone di diagramma
        ElseIf Ur_min_xmex <= 1 And Ur_max_xmex < 1 And Ur_max_xmin < 1 And Ur_min_xmin < 1 Then
            Return 2
            'se solo il puntomin,max e puntomex,min è all' interno della parziale saturazione
        ElseIf Ur_min_xmex > 1 And Ur_max_xmex >= 1 And Ur_max_xmin < 1 And Ur_min_xmin < 1 Then
            Return 3
            'se solo il puntomin,max, puntomex,min, puntomex,max,è all' interno della parziale saturazione
        ElseIf Ur_min_xmex > 1 And Ur_max_xmex >= 1 And Ur_max_xmin < 1 And Ur_min_xmin > 1 Then
            Return 4
        End If
    End Function

    ''' <summary>
    ''' Writes DsMat only when DatiDiagramma.xml does not yet exist, so later changes to DsMat are
    ''' never saved here. It always returns True, and a write error propagates to the caller.
    ''' </summary>
    Private Function SalvaDati_DsMat_XML() As Boolean
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml")) Then
            Dim NomeFile = IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml")
            DsMat.WriteXml(NomeFile)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when the file exists and is read without error. A missing file returns
    ''' False and leaves DsMat unchanged.
    ''' </summary>
    Private Function Legge_DsMat_XML() As Boolean
        Try
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml")) Then
                DsMat.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml"))
                Return True
            End If
        Catch ex As Exception
            ' A failed read clears the rows already merged into DsMat and returns False. Startup
            ' then goes on to fill the dataset from the loaders instead.
            DsMat.Clear()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Same pattern as Legge_DsMat_XML, applied to DsProgettoCor and DatiProgettoCor.XML.
    ''' </summary>
    Private Function LeggDati_ProgettoCor_XML() As Boolean
        Try
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML")) Then
                DsProgettoCor.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML"))
                Return True
            End If
        Catch ex As Exception
            DsProgettoCor.Clear()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' When the file is missing, no Return is reached and the function yields the Boolean default
    ''' False. A read error clears DsCalcoli and returns False explicitly.
    ''' </summary>
    Private Function Legge_DsCalcolo_XML() As Boolean
        Try
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML")) Then
                DsCalcoli.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML"))
                Return True
            End If
        Catch ex As Exception
            DsCalcoli.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the saved project file: any existing file is deleted before DsProgettoCor is
    ''' written. Errors are shown with MostraErrore, and the function still returns True.
    ''' </summary>
    Friend Function SalvaDati_ProgettoCor_XML() As Boolean
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatiProgettoCor.xml") Then
                Cancella_DatiProgettoCor_XML()
            End If
            Dim NomeFile = IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML")
            DsProgettoCor.WriteXml(NomeFile)
        Catch ex As Exception
            MostraErrore(ex, "Salva Progetto Corrente in XML", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Deletes DatiProgettoCor.XML when it exists. An error is reported through MostraErrore and
    ''' not rethrown, so callers continue.
    ''' </summary>
    Friend Sub Cancella_DatiProgettoCor_XML()
        Try
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML")) Then
                My.Computer.FileSystem.DeleteFile(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML"))
            End If
        Catch ex As Exception
            MostraErrore(ex, "Elimina DatiProgettoCor.xml", "")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes DatiCalcolo.XML when it exists. Errors are reported and not rethrown.
    ''' </summary>
    Friend Sub Cancella_DatiCalcolor_XML()
        Try
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML")) Then
                My.Computer.FileSystem.DeleteFile(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML"))
            End If
        Catch ex As Exception
            MostraErrore(ex, "Elimina DatiProgettoCor.xml", "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies a row column by column, by name, from RigaTab into a new row of Tabella_Calcolo, then
    ''' appends that row. Returns True once the row is added.
    ''' </summary>
    Private Function AbakCaricaRigaTabella(ByVal RigaTab As DataRow, ByVal Tabella_Calcolo As DataTable) As Boolean

        Try
            Dim NewRiga As DataRow = Tabella_Calcolo.NewRow
            Dim NomeColonna As String
            For Each DtColonnaAppo As DataColumn In NewRiga.Table.Columns
                ' Each column has its own Try: a column missing from RigaTab, or a value the
                ' target column rejects, is reported and keeps the new row's default, while the
                ' other columns are still copied.
                Try
                    If Not IsDBNull(DtColonnaAppo) Then
                        NomeColonna = DtColonnaAppo.ColumnName.ToString()
                        NewRiga.Item(NomeColonna) = RigaTab(NomeColonna)
                    End If
                Catch ex As Exception
                    MostraErrore(ex, DtColonnaAppo.ColumnName, "")
                End Try
            Next
            ' The row is added even if some columns failed above. If Add itself fails, for example
            ' on a constraint, a message box is shown and the function returns False.
            Tabella_Calcolo.Rows.Add(NewRiga)
            Return True
        Catch Excp As Exception 'errore generico
            MsgBox(Excp.Message, MsgBoxStyle.Critical, "Errore Generale ")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Fits a rectangle with base/height ratio RapportoB_H inside BaseMax × AltezzaMax and returns
    ''' its size through Base and Altezza. For example, 800 × 600 with ratio 1.5 gives Alt_B =
    ''' Floor(533.3) = 533, which fits, so the result is 800 × 533.
    ''' </summary>
    Friend Function AbakTovaDimGrafico(ByVal BaseMax As Integer, ByVal AltezzaMax As Integer, ByVal RapportoB_H As Single, ByRef Base As Integer, ByRef Altezza As Integer) As Boolean
        Try
            ' Math.Floor returns a Double, which is converted implicitly to Integer. A ratio of 0
            ' gives an infinite quotient, the conversion throws OverflowException, and the Catch
            ' returns False with Base and Altezza left unchanged.
            Dim Base_H As Integer = Math.Floor(RapportoB_H * AltezzaMax)
            Dim Alt_B As Integer = Math.Floor(BaseMax / RapportoB_H)

            ' The full width is tried first. With ratio 1.0 in 800 × 600, Alt_B = 800 does not
            ' fit, so the next branch uses the full height and gives 600 × 600.
            If Alt_B <= AltezzaMax Then
                Altezza = Alt_B
                Base = BaseMax
            ElseIf Base_H <= BaseMax Then
                Altezza = AltezzaMax
                Base = Base_H
            Else
                ' When neither fit works, both outputs are set to -1 and the function returns
                ' False.
                Altezza = -1
                Base = -1
                Return False
            End If
            Return True
        Catch Excp As Exception
            MostraErrore(Excp, "Ridimensiona quadro", "")
            Return False
        End Try
    End Function

End Module
