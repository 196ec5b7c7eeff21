Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Runs what Sub Main runs after the splash (FormAvvio stays in force: it is not bypassed, the tests
''' start behind it as a user does after Avanti), once per test run, and opens MdiInizio.
''' </summary>
Friend Module Avvio
    Private Avviato As Boolean

    Friend Sub AvviaProgramma()
        If Avviato Then Return
        Avviato = True
        Schermo.RisoluzioneX = Screen.PrimaryScreen.Bounds.Width
        Schermo.RisoluzioneY = Screen.PrimaryScreen.Bounds.Height
        CodiceLavoroCor = CodiceLavoroCorP
        BdsLavoroCor.DataSource = DsCalcoli.LavoroCor
        BdsTrasformazioniCor.DataSource = DsCalcoli.TrasformazioneCor
        CAV_Tabelle_Valori_UR_H.DsMatTab = DsMat
        DvPuntiCor.Sort = "CodicePunto asc"
        DatiStampante = New Drawing.Printing.PrintDocument()
        FoglioStampante = New ClsPaginaStampa()
        Legge_Tutti_Carica_dati()
        PressioneAtmosfericaCorrente = PressioneAtmosferica(QuotaCorrente, 2)
        X_Sat_Max = XtitoloT_Tab(0, 1, PressioneAtmosfericaCorrente, T_Sat_Max, 9)
        X_Sat_Min = XtitoloT_Tab(0, 1, PressioneAtmosfericaCorrente, T_Sat_Min, 9)
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        CAV_ProgettoCor = New ClsProgetto("")
        CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla = DsProgettoCor.TabTrasformazione_Multipla
        CAV_ProgettoCor.LeggeProgettoCorrente()
        CancellaTrasformazioneDatasetCor("NUOVA")
        RicalcoloProgettoCor()
        ImpostaDocumentoCampione()
        Programma.Forms.MdiInizio.Show()
        Application.DoEvents()
    End Sub
End Module
