Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.VbGestisciArchivi

''' <summary>
''' Modelli: il punto da due grandezze (ClsPuntoDiagramma, Quadri > Calcolo Valori, FrmSalvaPunto) e
''' le trasformazioni calcolate dalle loro classi, confrontati con formule psicrometriche e bilanci
''' scritti qui in modo indipendente (Buck per la pressione di saturazione, h = 1.006 t + x (2501 + 1.86 t)).
''' </summary>
Public Class ModelliTest
    Private Const P As Double = 101325

#Region "Psicrometria indipendente"
    Private Shared Function Pvs(ByVal t As Double) As Double
        Return 611.21 * Math.Exp((18.678 - t / 234.5) * (t / (257.14 + t)))
    End Function
    ''' <summary>Titolo [kg/kg] da temperatura e umidità relativa (0-1).</summary>
    Private Shared Function Xdi(ByVal t As Double, ByVal ur As Double) As Double
        Dim pv = ur * Pvs(t)
        Return 0.62198 * pv / (P - pv)
    End Function
    Private Shared Function TdaHX(ByVal h As Double, ByVal x As Double) As Double
        Return (h - 2501 * x) / (1.006 + 1.86 * x)
    End Function
    ''' <summary>Radice di f crescente in [a, b] per bisezione.</summary>
    Private Shared Function Radice(ByVal f As Func(Of Double, Double), ByVal a As Double, ByVal b As Double) As Double
        For i = 1 To 80
            Dim m = (a + b) / 2
            If f(m) > 0 Then b = m Else a = m
        Next
        Return (a + b) / 2
    End Function
    Private Shared Function Trugiada(ByVal x As Double) As Double
        Return Radice(Function(w) Xdi(w, 1) - x, -30, 60)
    End Function
    ''' <summary>Temperatura di saturazione alla stessa entalpia: il bulbo umido del programma (saturazione adiabatica).</summary>
    Private Shared Function Tsat_h(ByVal h As Double) As Double
        Return Radice(Function(w) Entalpia(w, Xdi(w, 1)) - h, -20, 60)
    End Function
#End Region

#Region "Aiuti"
    ''' <summary>Portata massica memorizzata nella riga del punto (AggiungePortata).</summary>
    Private Shared Function Qm(ByVal Punto As ClsPuntoDiagramma) As Double
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Punto.CodicePunto)
        If Riga Is Nothing OrElse Riga.IsNull("Q_m") Then Return Double.NaN
        Return CDbl(Riga("Q_m"))
    End Function
    ''' <summary>La trasformazione nuova come la crea la sua form (codice "NUOVA"), calcolata; poi rimossa.</summary>
    Private Shared Sub Trasformazione(Of T As ClsTrasformazioneBase)(ByVal Crea As Func(Of T), ByVal Dati As Action(Of T), ByVal Verifica As Action(Of T))
        AvviaProgramma()
        Dim Msg As List(Of String) = Nothing
        Try
            Dim Tr As T = Nothing
            Msg = Messaggi(Sub()
                               CancellaTrasformazioneDatasetCor("")
                               Tr = Crea()
                               Dati(Tr)
                               Tr.CalcoloEffettuato = Tr.CalcolaTrasformazione()
                           End Sub)
            Assert.Empty(Msg)
            Assert.True(Tr.CalcoloEffettuato, Tr.DatoErrore)
            Verifica(Tr)
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub
    ''' <summary>Assegna una grandezza al punto come fa CalcolaValori di FrmCalcoliValoriPunto.</summary>
    Private Shared Sub Imposta(ByVal Pt As ClsPuntoDiagramma, ByVal Grandezza As String, ByVal V As Double, ByVal Ricalcola As Boolean)
        Select Case Grandezza
            Case "t" : Pt.Temperatura(Ricalcola) = V
            Case "x" : Pt.Titolo(Ricalcola) = V
            Case "h" : Pt.Entalpia(Ricalcola) = V
            Case "UR" : Pt.UmiditaRelativa(Ricalcola) = V
            Case "tbu" : Pt.TemperaturaBU(Ricalcola) = V
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Un punto da ogni coppia di grandezze che Calcolo Valori offre, come lo calcola la form (etichetta X,
    ''' punto SING): ogni coppia presa dallo stesso stato (30 °C, 40 %) lo ricostruisce. Regole: un punto
    ''' sopra la saturazione, un solo dato o un'UR oltre 100 non sono calcolati.
    ''' </summary>
    <Fact>
    Public Sub PuntoDaDueGrandezze()
        AvviaProgramma()
        Dim t0 = 30.0, ur0 = 0.4
        Dim x0 = Xdi(t0, ur0), h0 = Entalpia(t0, x0), tbu0 = Tsat_h(h0)
        Dim Nuovo = Function() As ClsPuntoDiagramma
                        Dim Pt As New ClsPuntoDiagramma()
                        Pt.Etichetta(True) = "X"
                        Pt.EtichettaPredefinita = "SING"
                        Pt.Quota(True) = 0
                        Return Pt
                    End Function
        Dim Coppie = {("t", t0, "UR", ur0 * 100), ("t", t0, "tbu", tbu0), ("t", t0, "x", x0 * 1000), ("t", t0, "h", h0),
                      ("x", x0 * 1000, "h", h0), ("x", x0 * 1000, "tbu", tbu0), ("x", x0 * 1000, "UR", ur0 * 100), ("h", h0, "UR", ur0 * 100)}
        Try
            For Each C In Coppie
                Dim Pt = Nuovo()
                Imposta(Pt, C.Item1, C.Item2, False)
                Imposta(Pt, C.Item3, C.Item4, True)
                Dim Nome = C.Item1 & "+" & C.Item3
                Assert.True(Pt.CalcoloEffettuato, Nome & ": " & Pt.DatoErrore)
                Assert.True(Math.Abs(Pt.T - t0) < 0.3, Nome & " T=" & Pt.T)
                Assert.True(Math.Abs(Pt.x - x0) < 0.0001, Nome & " x=" & Pt.x)
                Assert.True(Math.Abs(Pt.h - h0) < 0.4, Nome & " h=" & Pt.h)
                Assert.True(Math.Abs(Pt.UR - ur0) < 0.01, Nome & " UR=" & Pt.UR)
                Assert.True(Math.Abs(Pt.t_Bu - tbu0) < 0.3, Nome & " tbu=" & Pt.t_Bu)
                Assert.True(Math.Abs(Pt.t_Ru - Trugiada(x0)) < 0.3, Nome & " trugiada=" & Pt.t_Ru)
                Assert.True(Math.Abs(Pt.vs - 287.055 * (t0 + 273.15) * (1 + 1.6078 * x0) / P) < 0.003, Nome & " vs=" & Pt.vs)
                ' Il punto è scritto nella sua riga, che il grafico disegna.
                Assert.Equal(Pt.T, CSng(DsCalcoli.PuntiTrattamentoCor.Rows.Find(Pt.CodicePunto)("t_bs")))
            Next
            Dim Sopra = Nuovo() : Sopra.Temperatura(False) = 20 : Sopra.Titolo(True) = 20
            Assert.False(Sopra.CalcoloEffettuato)
            Assert.StartsWith("Il punto non appartiene al diagramma", Sopra.DatoErrore)
            Dim Uno = Nuovo() : Uno.Temperatura(True) = 20
            Assert.False(Uno.CalcoloEffettuato)
            Dim Oltre = Nuovo() : Oltre.Temperatura(False) = 20 : Oltre.UmiditaRelativa(True) = 120
            Assert.False(Oltre.CalcoloEffettuato)
        Finally
            For Each R As DataRow In DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'") : R.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Quadri > Calcolo Valori: per ogni coppia offerta si scelgono il tipo, si scrivono i due valori e le
    ''' etichette mostrano lo stato (30 °C, 40 %); Salva apre FrmSalvaPunto, che memorizza il punto con la sua
    ''' etichetta, e il punto resta dopo la chiusura mentre il punto provvisorio SING è tolto.
    ''' </summary>
    <Fact>
    Public Sub CalcoloValoriPuntoESalvataggio()
        AvviaProgramma()
        Dim t0 = 30.0, ur0 = 0.4
        Dim x0 = Xdi(t0, ur0), h0 = Entalpia(t0, x0), tbu0 = Tsat_h(h0)
        Dim F = Programma.Forms.FrmCalcoliValoriPunto
        Dim Coppie As New List(Of Tuple(Of RadioButton, Double, Double)) From {
            Tuple.Create(F.CkTemperaturaUmidita, t0, ur0 * 100), Tuple.Create(F.CkTBS_TBU, t0, tbu0),
            Tuple.Create(F.CkTemperaturaTitolo, t0, x0 * 1000), Tuple.Create(F.CkTemperaturaEntalpia, t0, h0),
            Tuple.Create(F.CkTitoloEntalpia, x0 * 1000, h0), Tuple.Create(F.CkTitoloTBU, x0 * 1000, tbu0),
            Tuple.Create(F.CkTitoloUR, x0 * 1000, ur0 * 100), Tuple.Create(F.CkEntalpiaUR, h0, ur0 * 100)}
        Dim Salvato As DataRow = Nothing
        Try
            Dim Msg = Messaggi(Sub()
                                   F.CmdSalva.Visible = True ' as Quadri > Calcolo Valori opens it
                                   F.Show() : Application.DoEvents()
                                   For Each C In Coppie
                                       C.Item1.Checked = True
                                       Digita(F.TxtV1, C.Item2.ToString("0.###"))
                                       Digita(F.TxtV2, C.Item3.ToString("0.###"))
                                       Dim Nome = C.Item1.Name
                                       Assert.True(Math.Abs(Valore(F.EtiT_bs) - t0) < 0.3, Nome & " t_bs=" & F.EtiT_bs.Text)
                                       Assert.True(Math.Abs(Valore(F.EtiX) - x0 * 1000) < 0.1, Nome & " x=" & F.EtiX.Text)
                                       Assert.True(Math.Abs(Valore(F.EtiH) - h0) < 0.4, Nome & " h=" & F.EtiH.Text)
                                       Assert.True(Math.Abs(Valore(F.EtiUR) - ur0 * 100) < 1, Nome & " UR=" & F.EtiUR.Text)
                                   Next
                                   ' FrmSalvaPunto è modale: un timer vi scrive l'etichetta e preme Salva.
                                   Dim Tm As New Timer With {.Interval = 300}
                                   AddHandler Tm.Tick, Sub()
                                                           For Each S In Application.OpenForms.OfType(Of FrmSalvaPunto).ToList()
                                                               Tm.Stop()
                                                               Digita(S.TxtEtichetta, "P9")
                                                               Premi(S, "CmdSalva")
                                                           Next
                                                       End Sub
                                   Tm.Start()
                                   F.CmdSalva.PerformClick()
                                   Tm.Stop() : Tm.Dispose()
                                   F.Close() : Application.DoEvents()
                               End Sub)
            Assert.Empty(Msg)
            Salvato = DsCalcoli.PuntiTrattamentoCor.Select("Etichetta = 'P9'").Single()
            Assert.Equal("S", Salvato("EtichettaPredefinita"))
            Assert.True(Math.Abs(CDbl(Salvato("UR100")) - ur0 * 100) < 1)
            Assert.True(Math.Abs(CDbl(Salvato("x")) - x0) < 0.0001)
            Assert.Empty(DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'"))
        Finally
            If Salvato IsNot Nothing Then Salvato.Delete() : DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Riscaldamento a titolo costante (ClsRiscaldamentoTit_Cost, da T2 e portata) e raffreddamento a titolo
    ''' costante (ClsRiscRaffTit_Cost, da potenza e portata): x resta, Q = m Δh, la portata va nelle righe di
    ''' entrambi i punti e il punto TS è la rugiada del titolo.
    ''' </summary>
    <Fact>
    Public Sub TitoloCostante()
        Dim x1 = Xdi(10, 0.8)
        Trasformazione(Function() New ClsRiscaldamentoTit_Cost("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 10 : Tr.UmiditaRelativaP1(False) = 80
                           Tr.PortataP1(False) = 2 : Tr.TemperaturaP2(False) = 30
                       End Sub,
                       Sub(Tr)
                           Assert.Equal(30, Tr.Punto2.T, 1)
                           Assert.True(Math.Abs(Tr.Punto2.x - x1) < 0.0001)
                           Assert.True(Math.Abs(Tr.PotTot - 2 * (Entalpia(30, x1) - Entalpia(10, x1))) < 0.3, "Q=" & Tr.PotTot)
                           Assert.Equal(2, Qm(Tr.Punto1), 3)
                           Assert.Equal(2, Qm(Tr.Punto2), 3)
                           Assert.True(Math.Abs(Tr.Punto3.T - Trugiada(x1)) < 0.3)
                       End Sub)
        Dim x2 = Xdi(30, 0.3), h2 = Entalpia(30, x2) - 10 / 2.0
        Trasformazione(Function() New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 30 : Tr.UmiditaRelativaP1(False) = 30
                           Tr.PortataP1(False) = 2 : Tr.PotenzaTotaleP(False) = 10
                           Tr.Ck_Riscaldamento(False) = False
                       End Sub,
                       Sub(Tr)
                           Assert.True(Tr.Raffreddamento)
                           Assert.True(Math.Abs(Tr.Punto2.x - x2) < 0.0001)
                           Assert.True(Math.Abs(Tr.Punto2.T - TdaHX(h2, x2)) < 0.2, "T2=" & Tr.Punto2.T)
                           Assert.Equal(2, Qm(Tr.Punto1), 3)
                           Assert.Equal(2, Qm(Tr.Punto2), 3)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Raffreddamento con deumidificazione da punto 1, punto 2 e portata: Qt = m (h1 - h2), Qs = m (t1 - t2) cp,
    ''' Ql = Qt - Qs = m (x1 - x2) r; il punto batteria TS è saturo e sulla retta 1-2.
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoConDeumidificazione()
        Dim x1 = Xdi(30, 0.5), x2 = Xdi(14, 0.9), h1 = Entalpia(30, x1), h2 = Entalpia(14, x2)
        Trasformazione(Function() New ClsRaffConDeumidificazione("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 30 : Tr.UmiditaRelativaP1(False) = 50 : Tr.PortataP1(False) = 1
                           Tr.TemperaturaP2(False) = 14 : Tr.UmiditaRelativaP2(False) = 90
                       End Sub,
                       Sub(Tr)
                           Dim Pot = Tr.C_Dati_Potenze
                           Assert.True(Math.Abs(Pot.PotTot - (h1 - h2)) < 0.3, "Qt=" & Pot.PotTot)
                           Assert.True(Math.Abs(Pot.PotSens - 16 * (1.006 + 1.86 * x2)) < 0.2, "Qs=" & Pot.PotSens)
                           Assert.True(Math.Abs(Pot.PotLat - (x1 - x2) * (2501 + 1.86 * 30)) < 0.3, "Ql=" & Pot.PotLat)
                           Assert.Equal(100, Tr.Punto3.UR100, 0)
                           Dim Pend = (Tr.Punto1.h - Tr.Punto2.h) / (Tr.Punto1.x - Tr.Punto2.x)
                           Assert.True(Math.Abs((Tr.Punto2.h - Tr.Punto3.h) / (Tr.Punto2.x - Tr.Punto3.x) / Pend - 1) < 0.02)
                           Assert.Equal(1, Qm(Tr.Punto1), 3)
                           Assert.Equal(1, Qm(Tr.Punto2), 3)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Umidificazioni: saturazione adiabatica con resa (h costante, x2 = x1 + resa (xs - x1)), acqua liquida
    ''' (h2 = h1 + (x2 - x1) hw,reintegro + m_iniez/m (hw,iniez - hw,bacino al bulbo umido)) e iniezione di
    ''' vapore a 100 °C (h2 = h1 + hv Δx, vapore = m Δx); la portata d'aria va in entrambi i punti.
    ''' </summary>
    <Fact>
    Public Sub Umidificazioni()
        Dim x1 = Xdi(30, 0.2), h1 = Entalpia(30, x1)
        Trasformazione(Function() New ClsUmidifica_SaturazioneAdiabatica("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 30 : Tr.UmiditaRelativaP1(False) = 20 : Tr.PortataP1(False) = 1
                           Tr.RendimentoUmificazione(False) = 80
                       End Sub,
                       Sub(Tr)
                           Dim ts = Tsat_h(h1)
                           Assert.True(Math.Abs(Tr.Punto2.h - h1) < 0.3)
                           Assert.True(Math.Abs(Tr.Punto2.x - (x1 + 0.8 * (Xdi(ts, 1) - x1))) < 0.0001, "x2=" & Tr.Punto2.x)
                           Assert.Equal(1, Qm(Tr.Punto1), 3)
                           Assert.Equal(1, Qm(Tr.Punto2), 3)
                       End Sub)
        Trasformazione(Function() New ClsUmidifica_conAcquaLiquida("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 30 : Tr.UmiditaRelativaP1(False) = 20 : Tr.PortataP1(False) = 1
                           Tr.TitoloP2(False) = 8 : Tr.PortataAcqua_CodiceUMP(False) = "kgs"
                           Tr.TemperaturaAcquaReintegro(False) = 15
                           Tr.TemperaturaAcquaIniettata(False) = 20 : Tr.PortataAcquaIniettataP(False) = 0.05
                       End Sub,
                       Sub(Tr)
                           Dim h2 = h1 + (0.008 - x1) * 4.187 * 15 + 0.05 * 4.187 * (20 - Tsat_h(h1))
                           Assert.True(Math.Abs(Tr.Punto2.T - TdaHX(h2, 0.008)) < 0.2, "T2=" & Tr.Punto2.T)
                           Assert.True(Math.Abs(Tr.C_PortataAcquaReintegro.Massica_Unitaria - (0.008 - x1)) < 0.00002)
                           Assert.Equal(1, Qm(Tr.Punto1), 3)
                           Assert.Equal(1, Qm(Tr.Punto2), 3)
                       End Sub)
        Dim x3 = Xdi(20, 0.3)
        Trasformazione(Function() New ClsUmidifica_conIniezioneVapore("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 20 : Tr.UmiditaRelativaP1(False) = 30 : Tr.PortataP1(False) = 1
                           Tr.TemperaturaVapore(False) = 100 : Tr.TitoloP2(False) = 10
                       End Sub,
                       Sub(Tr)
                           Dim h2 = Entalpia(20, x3) + 2675.6 * (0.01 - x3)
                           Assert.True(Math.Abs(Tr.Punto2.T - TdaHX(h2, 0.01)) < 0.2, "T2=" & Tr.Punto2.T)
                           Assert.True(Math.Abs(Tr.C_PortataVapore.Massica_Unitaria - (0.01 - x3)) < 0.00002)
                           Assert.Equal(1, Qm(Tr.Punto1), 3)
                           Assert.Equal(1, Qm(Tr.Punto2), 3)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Retta carichi ambiente (t2, Qs, Qt: la portata soddisfa entrambi i bilanci) e retta di esercizio
    ''' (punti e portata dati: Qt = m (h1 - h2), Qs, Ql = Qt - Qs).
    ''' </summary>
    <Fact>
    Public Sub RetteAmbienteEdEsercizio()
        Dim x1 = Xdi(26, 0.5), h1 = Entalpia(26, x1)
        Trasformazione(Function() New ClsRettaAmbiente("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 26 : Tr.UmiditaRelativaP1(False) = 50 : Tr.TemperaturaP2(False) = 16
                           Tr.PotenzaSensibileP(False) = 10 : Tr.PotenzaTotaleP(False) = 14
                       End Sub,
                       Sub(Tr)
                           Dim m = Tr.Punto2.Portata.Massica_Unitaria
                           Assert.True(Math.Abs(m * (h1 - Entalpia(16, Tr.Punto2.x)) - 14) < 0.2, "Qt")
                           Assert.True(Math.Abs(m * 10 * (1.006 + 1.86 * Tr.Punto2.x) - 10) < 0.1, "Qs")
                           Assert.Equal(m, Qm(Tr.Punto1), 3)
                           Assert.Equal(m, Qm(Tr.Punto2), 3)
                       End Sub)
        Dim x2 = Xdi(16, 0.8), h2 = Entalpia(16, x2)
        Trasformazione(Function() New ClsRettaEsercizio("NUOVA", "NESSUNO_"),
                       Sub(Tr)
                           Tr.TemperaturaP1(False) = 26 : Tr.UmiditaRelativaP1(False) = 50
                           Tr.TemperaturaP2(False) = 16 : Tr.UmiditaRelativaP2(False) = 80 : Tr.PortataP2(False) = 1
                       End Sub,
                       Sub(Tr)
                           Dim Pot = Tr.C_Dati_Potenze
                           Assert.True(Math.Abs(Pot.PotTot - (h1 - h2)) < 0.3, "Qt=" & Pot.PotTot)
                           Assert.True(Math.Abs(Pot.PotSens - 10 * (1.006 + 1.86 * x2)) < 0.1, "Qs=" & Pot.PotSens)
                           Assert.True(Math.Abs(Pot.PotLat - (x1 - x2) * (2501 + 1.86 * 26)) < 0.3, "Ql=" & Pot.PotLat)
                           Assert.Equal(1, Qm(Tr.Punto2), 3)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Bilancio Ambiente - Impianto (ClsAmbiente_Impianto): i punti PINT e PEST, la retta ambiente da
    ''' t immissione e carichi, la miscela con l'aria di ricambio e la retta di esercizio dalla miscela
    ''' all'immissione, ciascuna col suo bilancio.
    ''' </summary>
    <Fact>
    Public Sub BilancioAmbienteImpianto()
        AvviaProgramma()
        Dim Ambientali = Sub()
                             For Each Codice In {"PINT", "PEST"}
                                 Dim R As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Codice)
                                 If R IsNot Nothing Then R.Delete()
                             Next
                             DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
                         End Sub
        Try
            Dim L As ClsAmbiente_Impianto = Nothing
            Dim Msg = Messaggi(Sub()
                                   Ambientali()
                                   L = New ClsAmbiente_Impianto("NUOVO")
                                   L.TemperaturaPi(False) = 26 : L.UmiditaRelativaPi(False) = 50
                                   L.TemperaturaPe(False) = 32 : L.UmiditaRelativaPe(False) = 50
                                   L.PotenzaSensibileP(False) = 10 : L.PotenzaLatenteP(False) = 3
                                   L.TemperaturaPIm(False) = 16 : L.PortataRicambioAriaP(False) = 0.3
                                   L.RicalcolaCalcolaLavoro()
                               End Sub)
            Assert.Empty(Msg)
            Assert.True(L.CalcoloEffettuato, L.DatoErrore)
            Assert.Equal(26, CSng(DsCalcoli.PuntiTrattamentoCor.Rows.Find("PINT")("t_bs")))
            Assert.Equal(32, CSng(DsCalcoli.PuntiTrattamentoCor.Rows.Find("PEST")("t_bs")))
            Dim xi = Xdi(26, 0.5), hi = Entalpia(26, xi), xe = Xdi(32, 0.5), he = Entalpia(32, xe)
            ' Immissione a 16 °C: Qs = m 10 (1.006 + 1.86 xs) e Qt = m (hi - h(16, xs)) danno xs e m.
            Dim xs = (hi - 1.006 * 16 - 1.3 * 10 * 1.006) / (2501 + 1.86 * 16 + 1.3 * 10 * 1.86)
            Dim m = 10 / (10 * (1.006 + 1.86 * xs)), hs = Entalpia(16, xs)
            With L.C_ImpiantoBase
                Assert.True(Math.Abs(.C_RettaAmbiente.Punto2.x - xs) < 0.0001)
                Assert.True(Math.Abs(.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria - m) < 0.01)
                Dim xm = (0.3 * xe + (m - 0.3) * xi) / m, hm = (0.3 * he + (m - 0.3) * hi) / m
                Assert.True(Math.Abs(.C_Miscela.Punto3.x - xm) < 0.0001)
                Assert.True(Math.Abs(.C_Miscela.Punto3.h - hm) < 0.3)
                Assert.True(Math.Abs(.C_RettaEsercizio.C_Dati_Potenze.PotTot - m * (hm - hs)) < 0.3)
            End With
            Assert.True(Math.Abs(L.PercRicaOra - 100 * 0.3 / m) < 0.5)
        Finally
            CancellaTrasformazioneLavororCor("NUOVO")
            Ambientali()
        End Try
    End Sub

    ''' <summary>
    ''' Entalpia e UR: il punto torna alla temperatura da cui l'entalpia è stata calcolata, anche con
    ''' un'entalpia non intera.
    ''' </summary>
    <Fact>
    Public Sub PuntoDaEntalpiaNonInteraEUR()
        AvviaProgramma()
        Try
            For Each t In {21.0, 24.0, 27.0, 33.0}
                Dim A As New ClsPuntoDiagramma()
                A.Etichetta(True) = "X" : A.EtichettaPredefinita = "SING"
                A.Temperatura(False) = t : A.UmiditaRelativa(True) = 40
                Dim B As New ClsPuntoDiagramma()
                B.Etichetta(True) = "X" : B.EtichettaPredefinita = "SING"
                B.Entalpia(False) = A.h : B.UmiditaRelativa(True) = 40
                Assert.True(B.CalcoloEffettuato, B.DatoErrore)
                Assert.True(Math.Abs(B.T - t) < 0.05, "h=" & A.h & " T=" & B.T)
            Next
        Finally
            For Each R As DataRow In DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'") : R.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub

    ''' <summary>
    ''' UR e bulbo umido danno il punto da cui il bulbo umido è stato calcolato; una temperatura fra -40 e
    ''' -39 °C è nel campo ammesso.
    ''' </summary>
    <Fact>
    Public Sub PuntoDaURBulboUmido_TemperaturaDa40Sotto()
        AvviaProgramma()
        Dim Nuovo = Function() As ClsPuntoDiagramma
                        Dim Pt As New ClsPuntoDiagramma()
                        Pt.Etichetta(True) = "X" : Pt.EtichettaPredefinita = "SING"
                        Return Pt
                    End Function
        Try
            Dim A = Nuovo() : A.Temperatura(False) = 30 : A.UmiditaRelativa(True) = 40
            Dim B = Nuovo() : B.UmiditaRelativa(False) = 40 : B.TemperaturaBU(True) = A.t_Bu
            Assert.True(B.CalcoloEffettuato, B.DatoErrore)
            Assert.True(Math.Abs(B.T - 30) < 0.05, "T=" & B.T)
            Assert.True(Math.Abs(B.x - A.x) < 0.00002, "x=" & B.x)
            Dim C = Nuovo() : C.Temperatura(False) = -39.5 : C.UmiditaRelativa(True) = 50
            Assert.True(C.CalcoloEffettuato, C.DatoErrore)
        Finally
            For Each R As DataRow In DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'") : R.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub

    ''' <summary>
    ''' Un punto collegato per entalpia (EN) a un altro, con la sola UR data: due dati, il punto è calcolato
    ''' con l'entalpia del punto collegato.
    ''' </summary>
    <Fact>
    Public Sub PuntoCollegatoPerEntalpia()
        AvviaProgramma()
        Try
            Dim A As New ClsPuntoDiagramma()
            A.Etichetta(True) = "X" : A.EtichettaPredefinita = "SING"
            A.Temperatura(False) = 30 : A.UmiditaRelativa(True) = 40
            Dim B As New ClsPuntoDiagramma()
            B.Etichetta(True) = "Y" : B.EtichettaPredefinita = "SING"
            B.ParametroCollegato(True) = "EN" : B.CodicePuntoCollegato = A.CodicePunto
            B.UmiditaRelativa(True) = 60
            Assert.True(B.CalcoloEffettuato, B.DatoErrore)
            Assert.True(Math.Abs(B.h - A.h) < 0.01, "h=" & B.h)
        Finally
            For Each R As DataRow In DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'") : R.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub

    ''' <summary>Un'etichetta predefinita di tre caratteri dà nove codici (ABC1-ABC9): per il decimo punto
    ''' CreaCodice non trova un codice di quattro caratteri e lo dice.</summary>
    <Fact>
    Public Sub DecimoPuntoConEtichettaDiTreCaratteri()
        AvviaProgramma()
        Try
            Dim Pt As ClsPuntoDiagramma = Nothing
            For I = 1 To 10
                Pt = New ClsPuntoDiagramma() : Pt.EtichettaPredefinita = "ABC"
            Next
            Assert.NotNull(DsCalcoli.PuntiTrattamentoCor.Rows.Find("ABC9"))
            Assert.False(Pt.CreaCodice())
        Finally
            For Each R As DataRow In DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'ABC'") : R.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        End Try
    End Sub
End Class
