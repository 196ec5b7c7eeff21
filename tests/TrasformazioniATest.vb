Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Trattamenti aperti dal menu come li apre l'utente (riscaldamento e raffreddamento a titolo
''' costante, raffreddamento con deumidificazione, umidità relativa costante, saturazione
''' adiabatica), Punti Ambienti e Trattamenti - UTA: dati scritti nelle caselle, punto d'uscita letto
''' dalla classe del quadro e confrontato con un bilancio calcolato qui.
''' </summary>
Public Class TrasformazioniATest

    ' Le finestre di messaggio ricevono la Risposta come dall'utente; quelle con il solo OK sono errori.
    Private WithEvents Risponditore As New Timer With {.Interval = 200}
    Private Risposta As String = "Yes"
    Private Errori As New List(Of String)

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        Risponde(Risposta, Errori)
    End Sub

    Private Function Apre(Of T As Form)(Voce As ToolStripMenuItem) As T
        AvviaProgramma()
        Errori.Clear()
        Risponditore.Start()
        Voce.PerformClick()
        Return Application.OpenForms.OfType(Of T).Single
    End Function

    ' Salva, chiude e torna FrmDati nella sua cella con il menu Trattamenti; nessun errore mostrato.
    Private Sub SalvaEChiude(F As Form)
        Clic(F, "CmdSalva")
        Clic(F, "CmdChiudi")
        Risponditore.Stop()
        Assert.False(F.Visible OrElse Programma.Forms.MdiInizio.TlpTrasformazioni.Controls.Contains(F))
        Assert.True(Programma.Forms.MdiInizio.TlpTrasformazioni.Controls.Contains(Programma.Forms.FrmDati))
        Assert.Equal(FormWindowState.Normal, Programma.Forms.FrmDati.WindowState)
        Assert.True(Programma.Forms.MdiInizio.MnuTrattamenti.Enabled)
        Assert.Empty(Errori)
    End Sub

    ' Dopo un controllo fallito il quadro ancora aperto si chiude senza salvare, per i test seguenti.
    Private Sub Lascia(F As Form)
        If F.IsDisposed OrElse Not F.Visible Then Return
        Risposta = "No"
        Clic(F, "CmdChiudi")
        Risposta = "Yes"
        Risponditore.Stop()
    End Sub

    ''' <summary>
    ''' Riscaldamento e Raffreddamento Titolo Costante aprono FrmRiscRaffTit_cost in Potenza, Portata
    ''' con il verso del menu; 5 kW su 3600 kg/h danno T2 = T1 ± 5 / cp a titolo invariato. Il quadro
    ''' chiuso si riapre e calcola una trasformazione nuova, lasciando com'è quella salvata.
    ''' </summary>
    <Fact>
    Public Sub TitoloCostanteRiscaldaERaffreddaDalMenu()
        Dim M = Programma.Forms.MdiInizio
        Dim Salvata As String = "", hSalvata As Object = Nothing
        For Each Caso In {(M.MnuRiscTitoloCost, 1), (M.MnuRaffTitoloCost, -1)}
            Dim F = Apre(Of FrmRiscRaffTit_cost)(Caso.Item1)
            Try
                Assert.Equal("Potenza, Portata", F.CmbDatiIngresso.Text)
                Assert.Equal(Caso.Item2 > 0, F.CkRiscaldamento.Checked)
                Assert.Equal(Caso.Item2 < 0, F.CkRaffreddamento.Checked)
                Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
                Scrive(F, "TxtTemperatura1", "20") : Scrive(F, "TxtUR1", "50")
                Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3600")
                Scrive(F, "TxtPotenzaTotale", "5")
                Clic(F, "Cmdcalcola")
                Dim C = Classe(Of ClsRiscRaffTit_Cost)(F, "C_RiscRaffTit_Cost")
                Assert.Equal("NUOVA", C.CodiceTrasformazione)
                Dim x1 = Titolo(20, 50)
                Vicino(x1, C.Punto2.x, 0.0001)
                Vicino(20 + Caso.Item2 * 5 / (1.006 + 1.86 * x1), C.Punto2.T, 0.05)
                Vicino(Caso.Item2 * 5, C.Punto2.h - C.Punto1.h, 0.01)
                SalvaEChiude(F)
                If Salvata = "" Then
                    Salvata = C.CodiceTrasformazione
                    hSalvata = DsCalcoli.TrasformazioneCor.Rows.Find(Salvata)("C_PuntoFin_h")
                End If
            Finally
                Lascia(F)
            End Try
        Next
        Dim Riga = DsCalcoli.TrasformazioneCor.Rows.Find(Salvata)
        Assert.Equal("RRTC", Riga("CodiceTipoTrasformazione"))
        Assert.Equal(hSalvata, Riga("C_PuntoFin_h"))
    End Sub

    ''' <summary>
    ''' Punto 2, Portata: la potenza totale è la portata per il salto di entalpia, la condensa la
    ''' portata per il salto di titolo.
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoConDeumidificazionePunto2EPortata()
        Dim F = Apre(Of FrmRaffConDeumidificazione)(Programma.Forms.MdiInizio.MnuRaffreddaeDeumidifica)
        Try
            Sceglie(F.CmbDatiIngresso, "Punto 2, Portata")
            Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
            Scrive(F, "TxtTemperatura1", "30") : Scrive(F, "TxtUR1", "50")
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3600")
            Scrive(F, "TxtTemperatura2", "14") : Scrive(F, "TxtUR2", "90")
            Clic(F, "CmdCalcola")
            Dim C = Classe(Of ClsRaffConDeumidificazione)(F, "C_RaffConDeumidificazione")
            Dim x1 = Titolo(30, 50), x2 = Titolo(14, 90)
            Vicino(x2, C.Punto2.x, 0.0001)
            Vicino(Entalpia(30, x1) - Entalpia(14, x2), C.PotTot, 0.3)
            Vicino((x1 - x2) * 1000, C.PortataCondensa(False), 0.1)
            SalvaEChiude(F)
        Finally
            Lascia(F)
        End Try
    End Sub

    ''' <summary>
    ''' Temp. T2, Portata Aria, con il punto 1 scelto dal pulsante C: l'umidità relativa resta quella
    ''' d'ingresso e la potenza è la portata per il salto di entalpia.
    ''' </summary>
    <Fact>
    Public Sub UmiditaRelativaCostanteConPunto1DalPulsanteC()
        Dim F = Apre(Of FrmUmiditaRelativaCostante)(Programma.Forms.MdiInizio.MnuUmiditaRelativaCostante)
        Try
            Sceglie(F.CmbDatiIngresso, "Temp. T2, Portata Aria")
            Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
            Modale(Of FrmCalcoliValoriPunto)(Sub() Clic(F, "CmdCalcolaPunto1"),
                                             Sub(D)
                                                 Scrive(D, "TxtV1", "30") : Scrive(D, "TxtV2", "60")
                                                 Clic(D, "CmdCalcola")
                                                 Clic(D, "CmdScegli")
                                             End Sub)
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3600")
            Scrive(F, "TxtTemperatura2", "20")
            Clic(F, "CmdCalcola")
            Dim C = Classe(Of ClsUmiditaRelativaCostante)(F, "C_UmiditaRelativaCostante")
            Assert.Equal(30.0F, C.TemperaturaP1(False))
            Vicino(60, C.Punto2.UR100, 0.1)
            Vicino(Titolo(20, 60), C.Punto2.x, 0.0001)
            Vicino(Entalpia(30, Titolo(30, 60)) - Entalpia(20, Titolo(20, 60)), C.PotTot, 0.3)
            SalvaEChiude(F)
        Finally
            Lascia(F)
            ' Il quadro Calcolo Valori è condiviso: torna con il suo Salva.
            Programma.Forms.FrmCalcoliValoriPunto.CmdSalva.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Temp. T2, Portata Aria: la saturazione adiabatica lascia l'entalpia d'ingresso, quindi il
    ''' titolo d'uscita è quello che a T2 ha la stessa entalpia.
    ''' </summary>
    <Fact>
    Public Sub SaturazioneAdiabaticaAEntalpiaCostante()
        Dim F = Apre(Of frmUmidificaSaturazioneAdiabatica)(Programma.Forms.MdiInizio.MnuUmidificaSaturazioneAdiabatica)
        Try
            Sceglie(F.CmbDatiIngresso, "Temp. T2, Portata Aria")
            Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
            Scrive(F, "TxtTemperatura1", "30") : Scrive(F, "TxtUR1", "20")
            Scrive(F, "TxtTemperatura2", "23")
            Clic(F, "Cmdcalcola")
            Dim C = Classe(Of ClsUmidifica_SaturazioneAdiabatica)(F, "C_Umidifica")
            Dim h1 = Entalpia(30, Titolo(30, 20))
            Vicino(C.Punto1.h, C.Punto2.h, 0.01)
            Vicino((h1 - 1.006 * 23) / (2501 + 1.86 * 23), C.Punto2.x, 0.0001)
            SalvaEChiude(F)
        Finally
            Lascia(F)
        End Try
    End Sub

    ''' <summary>
    ''' Punti Ambienti memorizza PINT e PEST scritti dall'utente; Trattamenti - UTA calcola la zona:
    ''' la portata d'aria viene dal carico sensibile fra ambiente e immissione, poi con due
    ''' trattamenti (batteria e post-riscaldamento) il riscaldamento parte dall'uscita della batteria.
    ''' </summary>
    <Fact>
    Public Sub PuntiAmbientiECalcoloZonaUTA()
        AvviaProgramma()
        Errori.Clear()
        Risponditore.Start()
        Dim M = Programma.Forms.MdiInizio
        ZonaConAmbiente()
        For Each Punto In {("PINT", 26, 50), ("PEST", 32, 60)}
            Dim Riga = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Punto.Item1)
            Vicino(Punto.Item2, CDbl(Riga("T_bs")), 0.01)
            Vicino(Punto.Item3, CDbl(Riga("UR100")), 0.01)
        Next

        Dim Lavoro = CAV_ProgettoCor.CodiceProgetto
        Try
            Modale(Of FrmTrattamentiLavoro_Scelta)(Sub() M.mnuTrattamenti_UTA.PerformClick(),
                Sub(D)
                    D.OpzRaffreddamento_Deumidificazione.PerformClick()
                    Modale(Of FrmDatiBatteria)(Sub() Clic(D, "CmdAggiunge"),
                                               Sub(B)
                                                   Scrive(B, "TxtFattoreByPass", "10") : Scrive(B, "TxtTemperaturaBat", "8")
                                                   Clic(B, "CmdOK")
                                               End Sub)
                    D.OpzRiscaldamento_TitoloCostante.PerformClick()
                    Clic(D, "CmdAggiunge")
                    Scrive(D, "TxtTemperaturaIm", "16")
                    Dim Base = CAV_ProgettoCor.ZonaCor.C_ImpiantoBase
                    Assert.True(Base.CalcoloEffettuato)
                    Assert.True(D.CkRettaAmbiente.Checked And D.CkRettaEsecizio.Checked)
                    Dim xi = Titolo(26, 50)
                    Vicino(10 / ((1.006 + 1.86 * xi) * (26 - 16)), Base.C_PortataTotale.Massica_Unitaria, 0.02)
                    Clic(D, "CmdChiudi")
                End Sub)
            Risponditore.Stop()
            Assert.Empty(Errori)
            Dim Tipo = Function(Codice As String) DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = '" & Codice & "'").Single
            Tipo("REAM") : Tipo("REES")
            Dim Uscita = Tipo("RADE")("CodicePuntoFin")
            Dim Ingresso = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Tipo("RITC")("CodicePuntoIn"))
            Assert.Equal(Uscita, Ingresso("CodicePuntoCollegato"))
        Finally
            ' L'impianto lascia le sue trasformazioni e la portata totale condivisa: via, come fa Azzera Trattamenti.
            CancellaTrasformazioneLavororCor(Lavoro)
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        End Try
    End Sub

    ''' <summary>
    ''' Raffreddamento con deumidificazione: sbloccato il punto 1 si torna a scegliere i dati d'ingresso; con
    ''' tre grandezze del punto 2 compare l'errore, tolta una spunta sparisce e il punto 1 si riapre.
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoConDeumidificazioneBloccoEPunto2()
        Dim F = Apre(Of FrmRaffConDeumidificazione)(Programma.Forms.MdiInizio.MnuRaffreddaeDeumidifica)
        Try
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = True
            Assert.False(F.CmbDatiIngresso.Enabled)
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = False
            Assert.True(F.CmbDatiIngresso.Enabled And Ctl(F, "CmdDatiProva").Enabled)

            Sceglie(F.CmbDatiIngresso, "Punto 2, Portata")
            F.CkTitolo2.Focus() : F.CkTitolo2.Checked = True
            Assert.True(F.EtiErrorePunto2.Visible)
            F.CkUR2.Focus() : F.CkUR2.Checked = False
            Assert.False(F.EtiErrorePunto2.Visible)
            Assert.True(F.GrpPunto1.Enabled And F.TxtTemperatura2.Enabled)
        Finally
            Lascia(F)
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Raffreddamento con deumidificazione salvato, Punto 2, Portata: Nuovo con Annulla lascia la modalità e i dati.
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoConDeumidificazioneNuovoAnnullato()
        Dim F = Apre(Of FrmRaffConDeumidificazione)(Programma.Forms.MdiInizio.MnuRaffreddaeDeumidifica)
        Try
            Sceglie(F.CmbDatiIngresso, "Punto 2, Portata")
            Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
            Scrive(F, "TxtTemperatura1", "30") : Scrive(F, "TxtUR1", "50")
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3600")
            Scrive(F, "TxtTemperatura2", "14") : Scrive(F, "TxtUR2", "90")
            Clic(F, "CmdSalva")
            Risposta = "Cancel"
            Clicca(F, "CmdNuovo")
            Assert.Equal("Punto 2, Portata", F.CmbDatiIngresso.Text)
            Assert.Equal({"3600", "14", "90"}, {F.TxtPortata1.Text, F.TxtTemperatura2.Text, F.TxtUR2.Text})
        Finally
            Risposta = "Yes"
            Lascia(F)
        End Try
    End Sub

    ''' <summary>
    ''' Raffreddamento con deumidificazione dal punto 2 (12 °C, 95 %), by-pass 20 % e batteria a 9 °C: il
    ''' punto 1 è quello che con la batteria dà il punto 2 (x2 = 0.2 x1 + 0.8 xTS, lo stesso per h).
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoConDeumidificazionePunto1DalPunto2()
        AvviaProgramma()
        Try
            Dim C As New ClsRaffConDeumidificazione("NUOVA", "NESSUNO_")
            C.Punto2.Etichetta(True) = "B"
            C.TemperaturaP2(False) = 12 : C.UmiditaRelativaP2(False) = 95
            C.FattoreByPass = 20 : C.TemperaturaBatteria = 9
            Assert.True(C.CalcolaTrasformazione(), C.DatoErrore)
            Vicino(12, C.Punto2.T, 0.01)
            Vicino(0.2 * C.Punto1.x + 0.8 * C.Punto3.x, C.Punto2.x, 0.00001)
            Vicino(0.2 * C.Punto1.h + 0.8 * C.Punto3.h, C.Punto2.h, 0.01)
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Umidità relativa costante da 28 °C a 27.6 °C, meno di un passo del diagramma: la curva va
    ''' dal punto 1 al punto 2 senza punti più freddi del punto 2.
    ''' </summary>
    <Fact>
    Public Sub UmiditaRelativaCostanteEntroUnPasso()
        AvviaProgramma()
        Try
            Dim C As New ClsUmiditaRelativaCostante("NUOVA", "NESSUNO_")
            C.Punto2.Etichetta(True) = "B"
            C.TemperaturaP1(False) = 28 : C.UmiditaRelativaP1(False) = 50 : C.PortataP1(False) = 1
            C.TemperaturaP2(False) = 27.6
            Assert.True(C.CalcolaTrasformazione(), C.DatoErrore)
            Dim T = DsCalcoli.Punti_UR_Costante.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("T"))).ToList
            Assert.Equal(27.6, T.Min, 3)
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>I totali di una zona che non è la corrente del progetto danno la sua portata d'aria esterna.</summary>
    <Fact>
    Public Sub TotaliDiUnaZonaNonCorrente()
        AvviaProgramma()
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               Dim Z As New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA")
                               Z.Cod_UM_PortataRicambio = "kgs"
                               Dim A As New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, Z.CodiceZona, "NUOVO")
                               A.TemperaturaPi = 26 : A.UmiditaRelativaPi = 50 : A.VolumeAmbiente = 300
                               A.PotenzaSensibileP = 10 : A.PortataRicambioAriaP = 0.2 : A.PotenzaLatenteP(True) = 2
                               Assert.True(A.SalvaAmbiente())
                               Assert.True(Z.CalcolaTotali())
                               Assert.Equal(0.2F, Z.PortataRicambio)
                           End Sub)
        Assert.Empty(Msg)
    End Sub

    ''' <summary>
    ''' Portate collegate: se la portata totale iniziale è già di un altro punto, la corrente ne prende il valore e
    ''' l'iniziale resta com'è.
    ''' </summary>
    <Fact>
    Public Sub PortataTotaleGiaDiUnAltroPunto()
        AvviaProgramma()
        Dim Corrente As New ClsPortateAria_Trasformazioni, Iniziale As New ClsPortateAria_Trasformazioni
        Corrente.C_PortataTotale.CodicePunto = "P1" : Corrente.C_PortataTotale.Valore_Massico = 1.5
        Iniziale.C_PortataTotale.CodicePunto = "P2" : Iniziale.C_PortataTotale.Valore_Massico = 0.8
        Abak_CollegaPunti(Corrente, Iniziale)
        Assert.Equal(0.8F, Corrente.C_PortataTotale.Massica_Unitaria)
        Assert.Equal(0.8F, Iniziale.C_PortataTotale.Massica_Unitaria)
    End Sub

    ''' <summary>
    ''' Miscela con le portate di ricambio e di ricircolo di altri punti: il punto 2 prende quella di ricambio e
    ''' il punto 1 quella di ricircolo, in ciascuna delle tre routine che le caricano.
    ''' </summary>
    <Fact>
    Public Sub PortateDiRicambioERicircoloAiPunti()
        AvviaProgramma()
        Dim Routine As New List(Of Func(Of ClsPortateAria_Trasformazioni, ClsPuntoDiagramma, ClsPuntoDiagramma, ClsPuntoDiagramma, Boolean)) From {
            Function(C, P1, P2, P3) AbakAggiornaPortateCav(C, P1, P2, P3, "MISC"),
            Function(C, P1, P2, P3) Abak_AggiornaPortateCav(C, P1, P2, P3, "MISC"),
            Function(C, P1, P2, P3) ABAK_CaricaValoriPortate(C, P1, P2, P3, "MISC")}
        For Each Carica In Routine
            Dim Cav As New ClsPortateAria_Trasformazioni, P1 As New ClsPuntoDiagramma, P2 As New ClsPuntoDiagramma
            Cav.C_PortataRicambio.CodicePunto = "RA01" : Cav.C_PortataRicambio.Valore_Massico = 0.3
            Cav.C_PortataRicircolo.CodicePunto = "RI01" : Cav.C_PortataRicircolo.Valore_Massico = 0.7
            Assert.True(Carica(Cav, P1, P2, New ClsPuntoDiagramma))
            Assert.Equal(0.7F, P1.Portata.Valore_Massico)
            Assert.Equal(0.3F, P2.Portata.Valore_Massico)
        Next
    End Sub

    ''' <summary>Salva le portate collegate dove il file non si può creare (c'è una cartella col suo nome): non riesce, senza errori.</summary>
    <Fact>
    Public Sub PortateNonSalvateSenzaErrori()
        AvviaProgramma()
        Dim Cartella = Application.StartupPath & "\DatiPortata.Dat"
        IO.Directory.CreateDirectory(Cartella)
        Try
            Dim Esito = True
            Messaggi(Sub() Esito = CAV_PortateAria_Trasformazioni.SalvaDatiPortata())
            Assert.False(Esito)
        Finally
            IO.Directory.Delete(Cartella)
        End Try
    End Sub

    ' Punto della miscela con il suo codice, collegato (e quindi bloccato) al punto Collegato, che esiste solo per il collegamento.
    Private Function PuntoMiscela(Codice As String, Collegato As String) As ClsPuntoDiagramma
        Dim P As New ClsPuntoDiagramma, R = DsCalcoli.PuntiTrattamentoCor.NewRow
        R("CodicePunto") = Collegato : R("CodiceLavoro") = "NESSUNO_" : R("Etichetta") = "X"
        DsCalcoli.PuntiTrattamentoCor.Rows.Add(R)
        P.CodicePunto(False) = Codice : P.CodicePuntoCollegato = Collegato
        R.Delete()
        Return P
    End Function

    ''' <summary>Miscela con il punto 1 collegato, aggiornata due volte: la portata totale tiene il codice del punto, senza errori.</summary>
    <Fact>
    Public Sub PuntoCollegatoAggiornatoDueVolte()
        AvviaProgramma()
        Dim Cav As New ClsPortateAria_Trasformazioni, P1 = PuntoMiscela("X801", "X901"), P2 As New ClsPuntoDiagramma
        Dim Msg = Messaggi(Sub()
                               AbakAggiornaPuntiCollegati(Cav, P1, P2, Nothing, "MISC")
                               AbakAggiornaPuntiCollegati(Cav, P1, P2, Nothing, "MISC")
                           End Sub)
        Assert.Empty(Msg)
        Assert.Equal("X801", Cav.C_PortataTotale.CodicePunto)
    End Sub

    ''' <summary>Miscela con i punti 1 e 2 collegati: il punto 2 va nella portata di ricambio, senza errori.</summary>
    <Fact>
    Public Sub Punto2CollegatoAllaPortataDiRicambio()
        AvviaProgramma()
        Dim Cav As New ClsPortateAria_Trasformazioni
        Dim Msg = Messaggi(Sub() AbakAggiornaPuntiCollegati(Cav, PuntoMiscela("X801", "X901"), PuntoMiscela("X802", "X902"), Nothing, "MISC"))
        Assert.Empty(Msg)
        Assert.Equal("X801", Cav.C_PortataTotale.CodicePunto)
        Assert.Equal("X802", Cav.C_PortataRicambio.CodicePunto)
    End Sub

    ''' <summary>
    ''' Saturazione adiabatica col punto 1 bloccato: scelti i dati d'ingresso, la portata d'aria resta
    ''' quella del punto collegato e la sua casella resta nascosta.
    ''' </summary>
    <Fact>
    Public Sub SaturazioneAdiabaticaPunto1BloccatoSenzaCasellaPortata()
        Dim F = Apre(Of frmUmidificaSaturazioneAdiabatica)(Programma.Forms.MdiInizio.MnuUmidificaSaturazioneAdiabatica)
        Try
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = True
            Sceglie(F.CmbDatiIngresso, "Temp. T2, Portata Aria")
            Assert.False(F.TxtPortata1.Visible)
        Finally
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = False
            Lascia(F)
        End Try
    End Sub
End Class
