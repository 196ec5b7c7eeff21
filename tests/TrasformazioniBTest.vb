Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Umidifica con acqua liquida e con vapore, rette carichi ambiente ed esercizio, bilancio ambiente -
''' impianto e la lista dei trattamenti di FrmDati, usati come un utente: dal menu, scrivendo nelle
''' caselle, Salva, Chiudi e di nuovo dal menu. I risultati si confrontano con bilanci scritti qui.
''' </summary>
Public Class TrasformazioniBTest

#Region "Come un utente"
    ''' <summary>
    ''' Risponde ai messaggi modali (MsgBox, InputBox) con le risposte in coda (OK, o No se non c'è
    ''' OK; per una InputBox il testo da scrivere) e passa le altre finestre modali del programma
    ''' all'azione in coda. I messaggi restano in Messaggi.
    ''' </summary>
    Private Shared WithEvents Orologio As Timer
    Private Shared ReadOnly Risposte As New Queue(Of String)
    Private Shared ReadOnly Azioni As New Queue(Of Action(Of Form))
    Private Shared ReadOnly Messaggi As New List(Of String)
    Private Shared InAzione As Boolean

    Private Shared Sub Orologio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Orologio.Tick
        If InAzione Then Return
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not F.Modal Then Continue For
            InAzione = True
            If F.GetType().FullName.Contains("MessageBoxForm") OrElse F.GetType() Is GetType(Form) Then
                Dim Campo = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim Testo As String = If(Campo Is Nothing, String.Join(" ", F.Controls.OfType(Of Label).Select(Function(L) L.Text)), CStr(Campo.GetValue(F)))
                Messaggi.Add(Testo)
                Dim Risposta As String = If(Risposte.Count > 0, Risposte.Dequeue(), "OK")
                Dim Casella = F.Controls.OfType(Of TextBox).FirstOrDefault()
                If Casella IsNot Nothing AndAlso Risposta <> "OK" Then Casella.Text = Risposta : Risposta = "OK"
                Dim Tasti = F.Controls.OfType(Of Button)()
                Dim Tasto = If(Tasti.FirstOrDefault(Function(B) B.Text.Replace("&", "") = Risposta), Tasti.FirstOrDefault(Function(B) B.Text.Replace("&", "") = "No"))
                Tasto.PerformClick()
            ElseIf Azioni.Count > 0 Then
                Azioni.Dequeue()(F)
            Else
                F.Close()
            End If
            InAzione = False
        Next
    End Sub

    ''' <summary>
    ''' Parte senza trattamenti e senza portate collegate, come dopo Azzera Trattamenti: le
    ''' trasformazioni di un altro test non cambiano i codici né le portate di queste.
    ''' </summary>
    Private Shared Sub Inizia()
        AvviaProgramma()
        If Orologio Is Nothing Then Orologio = New Timer With {.Interval = 150}
        Risposte.Clear() : Azioni.Clear() : Messaggi.Clear()
        Orologio.Start()
        DsCalcoli.PuntiTrattamentoCor.Clear() : DsCalcoli.TrasformazioneCor.Clear() : DsCalcoli.LavoroCor.Clear()
        DsCalcoli.AcceptChanges()
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
    End Sub

    ''' <summary>Chiude il quadro rimasto aperto (senza salvare) e ferma le risposte automatiche.</summary>
    Private Shared Sub Finisci()
        Dim Q = Quadro()
        If Q IsNot Programma.Forms.FrmDati And Q IsNot Nothing Then
            Risposte.Clear() : Risposte.Enqueue("No")
            Clicca(Q, "CmdChiudi")
        End If
        Attendi()
        Orologio.Stop()
    End Sub

    ''' <summary>Al prossimo Calcolo Valori: scrive t e UR, Scegli, chiude.</summary>
    Private Shared Sub Punto(ByVal T As String, ByVal UR As String)
        Azioni.Enqueue(Sub(D)
                           Digita(D, "TxtV1", T) : Digita(D, "TxtV2", UR)
                           Clicca(D, "CmdScegli")
                           D.Close()
                       End Sub)
    End Sub

    Private Shared Sub Evento(ByVal C As Control, ByVal Nome As String, ByVal A As EventArgs)
        GetType(Control).GetMethod(Nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {A})
        Attendi()
    End Sub

    Private Shared Function Righe() As String()
        Return DsCalcoli.TrasformazioneCor.Rows.Cast(Of DataRow).Select(Function(R) CStr(R("CodiceTrasformazione"))).ToArray()
    End Function

    Private Shared Function PuntiDi(ByVal Codice As String) As Integer
        Return DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = '" & Codice & "'").Length
    End Function
#End Region

    ''' <summary>
    ''' Umidifica con acqua liquida (punto 2 e portata d'iniezione dati): l'acqua di reintegro è quella
    ''' che l'aria prende, m (x2 - x1). Salva la mette nella lista e nelle griglie coi suoi punti;
    ''' chiusa e riaperta dal menu la finestra parte da una trasformazione nuova e calcola di nuovo.
    ''' </summary>
    <Fact>
    Public Sub UmidificaConAcquaLiquida()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Giro = 1 To 2
                M.MnuUmidifica_conAcquaLiquida.PerformClick() : Attendi()
                Dim F = Programma.Forms.FrmUmidifica_conAcquaLiquida
                Assert.Same(F, Quadro())
                Scegli(F, 1)
                If Giro = 1 Then
                    Digita(F, "TxtTemperatura1", "30") : Digita(F, "TxtUR1", "30")
                Else
                    ' Il punto 1 dal tasto C (Calcolo Valori, Scegli) arriva al calcolo come se scritto.
                    Punto("30", "30") : Clicca(F, "CmdCalcolaPunto1")
                End If
                Digita(F, "TxtPortata1", "1000")
                Digita(F, "TxtTemperatura2", "20") : Digita(F, "TxtUR2", "70")
                Digita(F, "TxtTemperaturaAcquaReintegro", "10") : Digita(F, "TxtPortataAcquaIniettata", "15")
                Dim C As ClsUmidifica_conAcquaLiquida = Campo(F, "C_Umidifica")
                Assert.Equal("NUOVA", C.CodiceTrasformazione)
                Assert.True(C.CalcoloEffettuato, M.EtiMessaggio.Text)
                Dim X1 = Xdi(30, 30), X2 = Xdi(20, 70)
                Vicino(X2, C.Punto2.x, 0.0001, "x2")
                Vicino(C.Punto1.Portata.Massica_Unitaria * (X2 - X1), C.C_PortataAcquaReintegro.Massica_Unitaria, C.C_PortataAcquaReintegro.Massica_Unitaria / 100, "reintegro")
                Assert.NotEqual("", CType(Ctl(F, "EtiPortataAcquaReintegro"), Label).Text)

                Clicca(F, "CmdSalva")
                Dim Codice = C.CodiceTrasformazione
                Assert.StartsWith("UMAL", Codice)
                Assert.Contains(Codice, Righe())
                Assert.Equal(3, PuntiDi(Codice))
                Clicca(F, "CmdChiudi")
                Assert.Same(Programma.Forms.FrmDati, Quadro())
                Assert.Contains(Codice, Righe())
                Assert.Equal(3, PuntiDi(Codice))
            Next
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Umidifica con iniezione di vapore (portata d'aria, di vapore e sua temperatura): x2 = x1 + mv/ma e
    ''' h2 = h1 + hv mv/ma, con hv del vapor saturo a 105 °C (2683 kJ/kg). Salvata, chiusa e riaperta
    ''' dal menu calcola di nuovo.
    ''' </summary>
    <Fact>
    Public Sub UmidificaConIniezioneVapore()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Giro = 1 To 2
                M.MnuUmidifica_conIniezioneVapore.PerformClick() : Attendi()
                Dim F = Programma.Forms.FrmUmidifica_conIniezioneVapore
                Assert.Same(F, Quadro())
                Scegli(F, 1)
                Digita(F, "TxtTemperatura1", "20") : Digita(F, "TxtUR1", "40") : Digita(F, "TxtPortata1", "1000")
                Digita(F, "TxtPortataVapore", "5") : Digita(F, "TxtTemperaturaVapore", "105")
                Dim C As ClsUmidifica_conIniezioneVapore = Campo(F, "C_Umidifica")
                Assert.True(C.CalcoloEffettuato, M.EtiMessaggio.Text)
                Dim X1 = Xdi(20, 40), R = C.C_PortataVapore.Massica_Unitaria / C.Punto1.Portata.Massica_Unitaria
                Vicino(0.005, R, 0.000001, "mv/ma")
                Vicino(X1 + R, C.Punto2.x, 0.0001, "x2")
                Vicino(Entalpia(20, X1) + 2683 * R, C.Punto2.h, 0.3, "h2")
                Assert.NotEqual("", CType(Ctl(F, "EtiTitolo2"), Label).Text)

                Clicca(F, "CmdSalva")
                Dim Codice = C.CodiceTrasformazione
                Assert.StartsWith("UMIV", Codice)
                Clicca(F, "CmdChiudi")
                Assert.Same(Programma.Forms.FrmDati, Quadro())
                Assert.Contains(Codice, Righe())
                Assert.Equal(3, PuntiDi(Codice))
            Next
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Retta carichi ambiente (punto di immissione e portata): Pt = m (h1 - h2), Ps = m cp (t1 - t2),
    ''' Pl = Pt - Ps, nelle etichette. Salvata, chiusa e riaperta dal menu calcola di nuovo.
    ''' </summary>
    <Fact>
    Public Sub RettaCarichiAmbiente()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Giro = 1 To 2
                M.MnuRettaAmbiente.PerformClick() : Attendi()
                Dim F = Programma.Forms.frmRettaAmbiente
                Assert.Same(F, Quadro())
                Scegli(F, 3)
                Digita(F, "TxtTemperatura1", "26") : Digita(F, "TxtUR1", "50")
                Digita(F, "TxtTemperatura2", "16") : Digita(F, "TxtUR2", "80") : Digita(F, "TxtPortata2", "1")
                Dim C As ClsRettaAmbiente = Campo(F, "C_RettaAmbiente")
                Dim X1 = Xdi(26, 50), X2 = Xdi(16, 80)
                Dim Pt = Entalpia(26, X1) - Entalpia(16, X2), Ps = 10 * (1.006 + 1.86 * X2)
                Vicino(Pt, CDbl(CType(Ctl(F, "EtiPotenzaTotale"), Label).Text), 0.1, "Pt")
                Vicino(Ps, CDbl(CType(Ctl(F, "EtiPotenzaSensibile"), Label).Text), 0.1, "Ps")
                Vicino(Pt - Ps, CDbl(CType(Ctl(F, "EtiPotenzaLatente"), Label).Text), 0.15, "Pl")

                Clicca(F, "CmdSalva")
                Dim Codice = C.CodiceTrasformazione
                Assert.StartsWith("REAM", Codice)
                Clicca(F, "CmdChiudi")
                Assert.Same(Programma.Forms.FrmDati, Quadro())
                Assert.Contains(Codice, Righe())
            Next
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Retta carichi esercizio: i punti 1 e 2 dai tasti C (Calcolo Valori, Scegli), la portata scritta;
    ''' Pt = m (h1 - h2) e Ps = m cp (t1 - t2) nelle etichette. La lista dei dati d'ingresso è piena.
    ''' Salvata, chiusa e riaperta dal menu calcola di nuovo.
    ''' </summary>
    <Fact>
    Public Sub RettaCarichiEsercizio()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Giro = 1 To 2
                M.MnuRettaCarichiEsercizio.PerformClick() : Attendi()
                Dim F = Programma.Forms.FrmRettaEsercizio
                Assert.Same(F, Quadro())
                Assert.Equal(9, CType(Ctl(F, "CmbDatiIngresso"), ComboBox).Items.Count)
                Scegli(F, 1)
                Punto("26", "50") : Clicca(F, "CmdCalcolaPunto1")
                Punto("16", "80") : Clicca(F, "CmdCalcolaPunto2")
                Digita(F, "TxtPortata2", "1")
                Dim C = F.C_RettaEsercizio
                Assert.True(C.CalcoloEffettuato, M.EtiMessaggio.Text)
                Dim X1 = Xdi(26, 50), X2 = Xdi(16, 80)
                Vicino(Entalpia(26, X1) - Entalpia(16, X2), CDbl(CType(Ctl(F, "EtiPotenzaTotale"), Label).Text), 0.1, "Pt")
                Vicino(10 * (1.006 + 1.86 * X2), CDbl(CType(Ctl(F, "EtiPotenzaSensibile"), Label).Text), 0.1, "Ps")

                Clicca(F, "CmdSalva")
                Dim Codice = C.CodiceTrasformazione
                Assert.StartsWith("REES", Codice)
                Clicca(F, "CmdChiudi")
                Assert.Same(Programma.Forms.FrmDati, Quadro())
                Assert.Contains(Codice, Righe())
            Next
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Bilancio ambiente - impianto (estate, temperatura d'immissione, portata di ricambio): la portata
    ''' d'aria dai carichi, Qs = m (1.006 + 1.86 xs) (ti - tim) e Qt = m (hi - h(tim, xs)). Si apre senza
    ''' messaggi d'errore; Salva dà il codice al lavoro; dopo Salva, e chiuso e riaperto, calcola ancora.
    ''' </summary>
    <Fact>
    Public Sub BilancioAmbienteImpianto()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Giro = 1 To 2
                M.MnuAmbienteImpianto.PerformClick() : Attendi()
                Dim F = Programma.Forms.FrmAmbiente_Impianto
                Assert.Same(F, Quadro())
                Scegli(F, 1)
                Digita(F, "TxtTemperaturaI", "26") : Digita(F, "TxtURI", "50")
                Digita(F, "TxtTemperaturaE", "32") : Digita(F, "TxtURE", "50")
                Digita(F, "TxtPotenzaSensibile", "10") : Digita(F, "TxtPotenzaLatente", "3")
                Digita(F, "TxtTemperaturaIm", "16") : Digita(F, "TxtPortataRicambioAria", "500")
                Dim Atteso = Function()
                                 Dim Hi = Entalpia(26, Xdi(26, 50))
                                 Dim Xs = (Hi - 1.006 * 16 - 1.3 * 10 * 1.006) / (2501 + 1.86 * 16 + 1.3 * 10 * 1.86)
                                 Return 3600 * 10 / (10 * (1.006 + 1.86 * Xs))
                             End Function
                Assert.True(F.C_LavoroCor.CalcoloEffettuato, M.EtiMessaggio.Text)
                Vicino(Atteso(), F.C_LavoroCor.PortataTotale, 5, "portata [kg/h]")
                Clicca(F, "CmdSalva")
                Assert.StartsWith("LAV", F.C_LavoroCor.CodiceLavoro(True))
                Assert.True(F.C_LavoroCor.CalcoloEffettuato, M.EtiMessaggio.Text)
                Clicca(F, "CmdChiudi")
                Assert.Same(Programma.Forms.FrmDati, Quadro())
            Next
            Assert.Empty(Messaggi.Where(Function(T) Not T.StartsWith("Presenti Dati")))
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' La lista dei trattamenti di FrmDati: il doppio clic riapre ogni trasformazione nel suo quadro col
    ''' suo codice, Canc la elimina coi suoi punti, Ricalcola non dà errori, Trattamenti > Azzera
    ''' Trattamenti svuota lista e punti.
    ''' </summary>
    <Fact>
    Public Sub ListaTrattamenti()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Dim D = Programma.Forms.FrmDati
        Dim L = D.LstTrattamenti
        Try
            M.MnuUmidifica_conAcquaLiquida.PerformClick() : Attendi()
            Dim F1 = Programma.Forms.FrmUmidifica_conAcquaLiquida
            Scegli(F1, 1)
            Digita(F1, "TxtTemperatura1", "30") : Digita(F1, "TxtUR1", "30") : Digita(F1, "TxtPortata1", "1000")
            Digita(F1, "TxtTemperatura2", "20") : Digita(F1, "TxtUR2", "70")
            Digita(F1, "TxtTemperaturaAcquaReintegro", "10") : Digita(F1, "TxtPortataAcquaIniettata", "15")
            Clicca(F1, "CmdSalva")
            Dim Umal = CType(Campo(F1, "C_Umidifica"), ClsUmidifica_conAcquaLiquida).CodiceTrasformazione
            Clicca(F1, "CmdChiudi")
            M.MnuRettaAmbiente.PerformClick() : Attendi()
            Dim F2 = Programma.Forms.frmRettaAmbiente
            Scegli(F2, 3)
            Digita(F2, "TxtTemperatura1", "26") : Digita(F2, "TxtUR1", "50")
            Digita(F2, "TxtTemperatura2", "16") : Digita(F2, "TxtUR2", "80") : Digita(F2, "TxtPortata2", "1")
            Clicca(F2, "CmdSalva")
            Dim Ream = CType(Campo(F2, "C_RettaAmbiente"), ClsRettaAmbiente).CodiceTrasformazione
            Clicca(F2, "CmdChiudi")

            ' Doppio clic: il quadro del tipo si apre con la trasformazione scelta.
            Dim Apri = Function(Codice As String) As Form
                           L.SelectedIndex = Enumerable.Range(0, L.Items.Count).First(Function(I) L.Items(I)("CodiceTrasformazione") = Codice)
                           Evento(L, "OnDoubleClick", EventArgs.Empty)
                           Return Quadro()
                       End Function
            Dim A1 = Apri(Umal)
            Assert.Same(F1, A1)
            Dim C1 As ClsUmidifica_conAcquaLiquida = Campo(F1, "C_Umidifica")
            Assert.Equal(Umal, C1.CodiceTrasformazione)
            Vicino(20, C1.Punto2.T, 0.01, "t2 riletta")
            Clicca(F1, "CmdChiudi")
            Dim A2 = Apri(Ream)
            Assert.IsType(Of frmRettaAmbiente)(A2)
            Assert.Equal(Ream, CType(Campo(A2, "C_RettaAmbiente"), ClsRettaAmbiente).CodiceTrasformazione)
            Clicca(A2, "CmdChiudi")
            Assert.Same(D, Quadro())
            Assert.Contains(Umal, Righe())

            ' Canc, confermato con S: sparisce con i suoi punti.
            L.SelectedIndex = Enumerable.Range(0, L.Items.Count).First(Function(I) L.Items(I)("CodiceTrasformazione") = Umal)
            Risposte.Enqueue("S")
            Evento(L, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.DoesNotContain(Umal, Righe())
            Assert.Equal(0, PuntiDi(Umal))
            Assert.Contains(Ream, Righe())

            CType(Ctl(D, "CmdRicalcola"), Button).PerformClick() : Attendi()
            Assert.Empty(Messaggi.Where(Function(T) Not T.StartsWith("Elimino la trasformazione")))

            Risposte.Enqueue("S") : Risposte.Enqueue("OK")
            M.MnuAzzeraTrattamenti.PerformClick() : Attendi()
            Assert.Equal(0, L.Items.Count)
            Assert.Equal(0, DsCalcoli.PuntiTrattamentoCor.Rows.Count)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Canc nella lista dei trattamenti vuota, confermato con S: non c'è nulla da eliminare e la lista
    ''' resta vuota, senza errori.
    ''' </summary>
    <Fact>
    Public Sub CancConListaTrattamentiVuota()
        Inizia()
        Dim L = Programma.Forms.FrmDati.LstTrattamenti
        Try
            Assert.Equal(0, L.Items.Count)
            Risposte.Enqueue("S")
            Evento(L, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal(0, L.Items.Count)
            Assert.Empty(Messaggi.Where(Function(T) Not T.StartsWith("Elimino la trasformazione")))
        Finally
            Finisci()
        End Try
    End Sub
End Class
