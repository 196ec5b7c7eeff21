Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Retta carichi esercizio dai carichi e dalla potenza totale, e le caselle che Retta carichi
''' ambiente ed esercizio mostrano all'apertura, usate come un utente: dal menu, tasti C, caselle
''' scritte. I risultati si confrontano con bilanci scritti qui.
''' </summary>
Public Class RettaEsercizioTest

#Region "Come un utente"
    ''' <summary>
    ''' Risponde ai messaggi (con le risposte in coda, o OK) e passa le altre finestre modali
    ''' all'azione in coda (o le chiude). I messaggi restano in Messaggi.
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
            If F.GetType().FullName.Contains("MessageBoxForm") Then
                Messaggi.Add(CStr(F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                Dim Risposta As String = If(Risposte.Count > 0, Risposte.Dequeue(), "OK")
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

    Private Shared Sub Inizia()
        AvviaProgramma()
        If Orologio Is Nothing Then Orologio = New Timer With {.Interval = 150}
        Risposte.Clear() : Azioni.Clear() : Messaggi.Clear()
        Orologio.Start()
        DsCalcoli.PuntiTrattamentoCor.Clear() : DsCalcoli.TrasformazioneCor.Clear() : DsCalcoli.LavoroCor.Clear()
        DsCalcoli.AcceptChanges()
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
    End Sub

    ''' <summary>Chiude senza salvare il quadro rimasto aperto.</summary>
    Private Shared Sub Finisci()
        Dim Q = Quadro()
        If Q IsNot Programma.Forms.FrmDati And Q IsNot Nothing Then Chiudi(Q)
        Orologio.Stop()
    End Sub

    Private Shared Sub Chiudi(ByVal F As Control)
        Risposte.Clear() : Risposte.Enqueue("No")
        Clicca(F, "CmdChiudi")
    End Sub

    ''' <summary>Il tasto C del punto: in Calcolo Valori scrive t e UR, Scegli, chiude.</summary>
    Private Shared Sub Punto(ByVal F As Control, ByVal N As Integer, ByVal T As String, ByVal UR As String)
        Azioni.Enqueue(Sub(D)
                           Digita(D, "TxtV1", T) : Digita(D, "TxtV2", UR)
                           Clicca(D, "CmdScegli")
                           D.Close()
                       End Sub)
        Clicca(F, "CmdCalcolaPunto" & N)
    End Sub

    ''' <summary>Le caselle di testo visibili del quadro.</summary>
    Private Shared Function Caselle(ByVal F As Control) As String
        Dim Figli As New List(Of Control)
        Dim Pila As New Stack(Of Control)(F.Controls.Cast(Of Control))
        Do While Pila.Count > 0
            Dim C = Pila.Pop()
            If TypeOf C Is TextBox AndAlso C.Visible Then Figli.Add(C)
            For Each D As Control In C.Controls : Pila.Push(D) : Next
        Loop
        Return String.Join(" ", Figli.Select(Function(C) C.Name).OrderBy(Function(N) N))
    End Function
#End Region

    ''' <summary>
    ''' Punto 1 e carichi (sensibile 10 kW, latente 3 kW) con T2, con UR2 o con la portata: il punto 2
    ''' e la portata trovati rispettano Pt = m (h1 - h2), Ps = m cp (t1 - t2) e il fattore Ps / Pt.
    ''' </summary>
    <Fact>
    Public Sub RettaEsercizioDaiCarichi()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            M.MnuRettaCarichiEsercizio.PerformClick() : Attendi()
            Dim F = Programma.Forms.FrmRettaEsercizio
            Dim H1 = Entalpia(26, Xdi(26, 50))
            For Each Modo In {3, 5, 8}
                Scegli(F, Modo)
                Punto(F, 1, "26", "50")
                If Modo = 8 Then Digita(F, "TxtPortata2", "1") Else Punto(F, 2, "16", "80")
                Digita(F, "TxtPotenzaSensibile", "10") : Digita(F, "TxtPotenzaLatente", "3")
                Dim C = F.C_RettaEsercizio, P2 = C.Punto2, Q = P2.Portata.Massica_Unitaria
                Assert.True(C.CalcoloEffettuato, Modo & ": " & M.EtiMessaggio.Text)
                If Modo = 3 Then Vicino(16, P2.T, 0.01, "T2")
                If Modo = 5 Then Vicino(Xdi(P2.T, 80), P2.x, 0.0001, "x2")
                If Modo = 8 Then Vicino(1, Q, 0.0001, "m")
                Vicino(13, Q * (H1 - Entalpia(P2.T, P2.x)), 0.15, Modo & " Pt")
                Vicino(10, Q * (1.006 + 1.86 * P2.x) * (26 - P2.T), 0.1, Modo & " Ps")
                Vicino(10 / 13, C.C_Dati_Potenze.FatTer, 0.005, Modo & " Ps/Pt")
            Next
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Punti 1 e 2 e potenza totale (riscaldamento, -12 kW): la portata è Pt / (h1 - h2) e la
    ''' sensibile m cp (t1 - t2); Salva li memorizza, senza i carichi scritti in un'altra voce.
    ''' </summary>
    <Fact>
    Public Sub RettaEsercizioPotenzaTotale()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            M.MnuRettaCarichiEsercizio.PerformClick() : Attendi()
            Dim F = Programma.Forms.FrmRettaEsercizio
            Scegli(F, 8)
            Digita(F, "TxtPotenzaSensibile", "10") : Digita(F, "TxtPotenzaLatente", "3")
            Scegli(F, 2)
            Punto(F, 1, "21", "45") : Punto(F, 2, "32", "25")
            Digita(F, "TxtPotenzaTotale", "-12")
            Dim C = F.C_RettaEsercizio
            Assert.True(C.CalcoloEffettuato, M.EtiMessaggio.Text)
            Dim X2 = Xdi(32, 25), Q = -12 / (Entalpia(21, Xdi(21, 45)) - Entalpia(32, X2)), Ps = Q * (1.006 + 1.86 * X2) * (21 - 32)
            Vicino(Q, C.Punto2.Portata.Massica_Unitaria, Q / 100, "m")
            Vicino(Ps, C.C_Dati_Potenze.PotSens, 0.1, "Ps")
            Vicino(Ps / -12, C.C_Dati_Potenze.FatTer, 0.01, "Ps/Pt")

            Clicca(F, "CmdSalva")
            Dim Riga = DsCalcoli.TrasformazioneCor.Rows.Find(C.CodiceTrasformazione)
            Vicino(-12, Riga("PotTot"), 0.01, "PotTot")
            Vicino(Ps, Riga("PotSens"), 0.1, "PotSens")
            Assert.True(Riga.IsNull("PotenzaSensibile") And Riga.IsNull("PotenzaLatente"))
            Assert.Empty(Messaggi)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Retta carichi ambiente ed esercizio aperte dal menu mostrano le caselle della voce che la
    ''' lista dei dati d'ingresso mostra (come quando l'utente la sceglie); Tipo linea si apre una volta.
    ''' </summary>
    <Fact>
    Public Sub CaselleAllApertura()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            For Each Voce In {M.MnuRettaAmbiente, M.MnuRettaCarichiEsercizio}
                Voce.PerformClick() : Attendi()
                Dim F = Quadro()
                Dim Aperta = Caselle(F)
                Scegli(F, CType(Ctl(F, "CmbDatiIngresso"), ComboBox).SelectedIndex)
                Assert.Equal(Caselle(F), Aperta)
                Chiudi(F)
            Next
            M.MnuRettaCarichiEsercizio.PerformClick() : Attendi()
            Azioni.Enqueue(Sub(D) D.Close()) : Azioni.Enqueue(Sub(D) D.Close())
            Clicca(Quadro(), "CmdTipolinea")
            Assert.Single(Azioni)
        Finally
            Finisci()
        End Try
    End Sub

    ''' <summary>
    ''' Punto 2 da UR2 (60 %) e fattore termico (0.8) con punti che non sono quelli della retta (vuoti
    ''' nell'esercizio): il titolo va al punto passato, uguale a quello trovato coi punti della retta ambiente,
    ''' e i punti della retta restano com'erano.
    ''' </summary>
    <Fact>
    Public Sub FattoreTermicoNeiPuntiPassati()
        AvviaProgramma()
        Try
            Dim A As New ClsRettaAmbiente("NUOVA", "NESSUNO_"), E As New ClsRettaEsercizio("NUOVA", "NESSUNO_")
            Dim P1 As New ClsPuntoDiagramma, P2 As New ClsPuntoDiagramma, P3 As New ClsPuntoDiagramma
            P1.Etichetta(True) = "NOMEM" : P2.Etichetta(True) = "NOMEM"
            P1.Temperatura(False) = 26 : P1.UmiditaRelativa(True) = 50 : P2.UmiditaRelativa(True) = 60
            A.Punto1.Temperatura(False) = 26 : A.Punto1.UmiditaRelativa(True) = 50 : A.Punto2.UmiditaRelativa(True) = 60
            Assert.True(A.TrovaPuntidaFattoreTermicoAmbiente(A.Punto1, A.Punto2, A.Punto3, 0.8!))
            Dim X2 = A.Punto2.TitoloCalcolato(False)
            For Each C As ClsTrasformazioneBase In {A, E}
                P2.TitoloCalcolato(False) = -2000 : C.Punto2.TitoloCalcolato(False) = -2000
                Dim Calcolo = Threading.Tasks.Task.Run(Function() If(C Is A, A.TrovaPuntidaFattoreTermicoAmbiente(P1, P2, P3, 0.8!), E.TrovaPuntidaFattoreTermicoAmbiente(P1, P2, P3, 0.8!)))
                Assert.True(Calcolo.Wait(10000) AndAlso Calcolo.Result)
                Vicino(X2, P2.TitoloCalcolato(False), 0.01, "x2")
                Assert.Equal(-2000, C.Punto2.TitoloCalcolato(False))
            Next
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Punto 2 da UR2 (80 %) e potenza sensibile (10 kW), con la portata (1 kg/s) data al punto 2 come
    ''' nei rami che la chiamano, nelle due rette: il punto ricalcolato rispetta Ps = m cp (t1 - t2).
    ''' </summary>
    <Fact>
    Public Sub PotenzaSensibileConLaPortataDelPunto2()
        AvviaProgramma()
        Try
            Dim A As New ClsRettaAmbiente("NUOVA", "NESSUNO_"), E As New ClsRettaEsercizio("NUOVA", "NESSUNO_")
            For Each Esercizio In {False, True}
                Dim P1 As New ClsPuntoDiagramma, P2 As New ClsPuntoDiagramma, P3 As New ClsPuntoDiagramma
                P1.Etichetta(True) = "NOMEM" : P2.Etichetta(True) = "NOMEM"
                P1.Temperatura(False) = 26 : P1.UmiditaRelativa(True) = 50 : P2.UmiditaRelativa(True) = 80 : P2.Portata.Valore_Massico(True) = 1
                Assert.True(If(Esercizio, E.TrovaPuntidaPotenzaSensibile(P1, P2, P3, 10), A.TrovaPuntidaPotenzaSensibile(P1, P2, P3, 10)))
                Assert.True(P2.RicalcolaValoriPunto(), "punto 2")
                Vicino(10, (26 - P2.T) * (1.006 + 1.86 * P2.x), 0.05, "Ps")
            Next
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Retta a 1500 m (82575 Pa) da 26 °C, 50 % a 16 °C, 80 % (h e x calano) e da 20 °C, 30 % a 22 °C,
    ''' 60 % (crescono): il punto di saturazione ha UR 100 % e sta sulla retta dei due punti.
    ''' </summary>
    <Fact>
    Public Sub PuntoSaturazioneInQuota()
        AvviaProgramma()
        Try
            For Each D In {({26, 50, 16, 80}), ({20, 30, 22, 60})}
                Dim E As New ClsRettaEsercizio("NUOVA", "NESSUNO_")
                E.Quota = 1500
                Dim P1 = E.Punto1, P2 = E.Punto2, P3 = E.Punto3
                P1.Temperatura(False) = D(0) : P1.UmiditaRelativa(True) = D(1)
                P2.Temperatura(False) = D(2) : P2.UmiditaRelativa(True) = D(3)
                Assert.True(E.C_PuntoSaturazione.TrovaPunto(P1, P2, P3), D(2) & ": TS")
                Vicino(100, P3.UR100, 0.1, D(2) & ": UR3")
                Vicino(P1.x + (P3.h - P1.h) * (P2.x - P1.x) / (P2.h - P1.h), P3.x, 0.0001, D(2) & ": x3 sulla retta")
            Next
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Retta carichi ambiente con portata (1 kg/s), UR2 (50 %) e potenza latente (3 kW), scelte fra le
    ''' caselle: il punto 2 ha UR 50 % e il titolo per cui Pl = m (x1 - x2) r, con r preso a t1.
    ''' </summary>
    <Fact>
    Public Sub RettaAmbientePortataUR2Latente()
        Inizia()
        Dim M = Programma.Forms.MdiInizio
        Try
            M.MnuRettaAmbiente.PerformClick() : Attendi()
            Dim F = Quadro()
            Scegli(F, 5)
            CType(Ctl(F, "CkPotenzaSensibile"), CheckBox).Checked = False : CType(Ctl(F, "CkPortata2"), CheckBox).Checked = True
            Digita(F, "TxtTemperatura1", "26") : Digita(F, "TxtUR1", "50")
            Digita(F, "TxtPortata2", "1") : Digita(F, "TxtUR2", "50") : Digita(F, "TxtPotenzaLatente", "3")
            Dim C = Classe(Of ClsRettaAmbiente)(CType(F, Form), "C_RettaAmbiente"), P2 = C.Punto2
            Assert.True(C.CalcoloEffettuato, M.EtiMessaggio.Text)
            Vicino(Xdi(P2.T, 50), P2.x, 0.0001, "x2")
            Vicino(3, (Xdi(26, 50) - P2.x) * (2501 + 1.86 * 26), 0.05, "Pl")
        Finally
            Finisci()
        End Try
    End Sub

End Class
