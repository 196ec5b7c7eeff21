Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Trattamenti a titolo costante nella riga di Tabella Trasformazioni (DsCalcoli.TrasformazioneCor):
''' potenze ed etichetta del riscaldamento/raffreddamento dal menu, potenza latente del
''' post-riscaldamento di Trattamenti - UTA; confrontate con bilanci calcolati qui.
''' </summary>
Public Class TitoloCostanteTest

    ' Le finestre di messaggio ricevono il Sì come dall'utente; quelle con il solo OK sono errori.
    Private WithEvents Risponditore As New Timer With {.Interval = 200}
    Private Errori As New List(Of String)

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        Risponde("Yes", Errori)
    End Sub

    ''' <summary>
    ''' Riscaldamento (Raffreddamento) a Titolo Costante, Temperatura T2, Portata: 3600 kg/h da 20 °C
    ''' 50 % a 35 °C e a 12 °C. La riga salvata porta potenza totale e sensibile m·Δh, latente 0 e
    ''' l'etichetta del verso ricavato da T2.
    ''' </summary>
    <Fact>
    Public Sub RigaConPotenzeEdEtichettaDelVerso()
        AvviaProgramma()
        For Each Caso In {(35, " Riscaldamento Titolo costante"), (12, " Raffreddamento Titolo costante")}
            Errori.Clear()
            Risponditore.Start()
            Programma.Forms.MdiInizio.MnuRiscRaffTitoloCost.PerformClick()
            Dim F = Application.OpenForms.OfType(Of FrmRiscRaffTit_cost).Single
            Try
                F.CmbDatiIngresso.Focus()
                F.CmbDatiIngresso.SelectedIndex = 1
                Scrive(F, "TxtEtichetta1", "A") : Scrive(F, "TxtEtichetta2", "B")
                Scrive(F, "TxtTemperatura1", "20") : Scrive(F, "TxtUR1", "50")
                Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3600")
                Scrive(F, "TxtTemperatura2", Caso.Item1.ToString)
                Clic(F, "Cmdcalcola")
                Clic(F, "CmdSalva")
                Dim Codice = Classe(Of ClsRiscRaffTit_Cost)(F, "C_RiscRaffTit_Cost").CodiceTrasformazione
                Clic(F, "CmdChiudi")
                Risponditore.Stop()
                Assert.Empty(Errori)
                Dim Riga = DsCalcoli.TrasformazioneCor.Rows.Find(Codice)
                Dim x = Titolo(20, 50)
                Dim Potenza = Math.Abs(1.0 * (Entalpia(Caso.Item1, x) - Entalpia(20, x)))
                Assert.Equal(Caso.Item2, Riga("TracciaBreve"))
                Vicino(Potenza, CDbl(Riga("PotTot")), 0.05)
                Vicino(Potenza, CDbl(Riga("PotSens")), 0.05)
                Assert.Equal(0.0, CDbl(Riga("PotLat")))
            Finally
                If F.Visible Then Clic(F, "CmdChiudi")
                Risponditore.Stop()
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Trattamenti - UTA con batteria data dalla sola temperatura: l'uscita della batteria ha il
    ''' titolo dell'immissione, quindi il post-riscaldamento è tutto sensibile (latente 0).
    ''' </summary>
    <Fact>
    Public Sub PostRiscaldamentoUTASenzaPotenzaLatente()
        AvviaProgramma()
        Errori.Clear()
        Risponditore.Start()
        ZonaConAmbiente()
        Dim Lavoro = CAV_ProgettoCor.CodiceProgetto
        Try
            UTABatteriaERiscaldamento("8")
            Risponditore.Stop()
            Assert.Empty(Errori)
            Dim Riga = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = 'RITC'").Single
            Assert.True(CDbl(Riga("PotTot")) > 0)
            Vicino(CDbl(Riga("PotTot")), CDbl(Riga("PotSens")), 0.02)
            Vicino(0, CDbl(Riga("PotLat")), 0.02)
        Finally
            ' L'impianto lascia le sue trasformazioni e la portata totale condivisa: via, come fa Azzera Trattamenti.
            CancellaTrasformazioneLavororCor(Lavoro)
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        End Try
    End Sub

    ''' <summary>
    ''' Temperatura T2 uguale a T1 con la potenza data: nessun salto di entalpia, quindi niente
    ''' calcolo (e non una portata infinita).
    ''' </summary>
    <Fact>
    Public Sub T2UgualeAT1ConPotenza()
        AvviaProgramma()
        Try
            Dim C As New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_")
            C.Punto2.Etichetta(True) = "B"
            C.TemperaturaP1(False) = 20 : C.UmiditaRelativaP1(False) = 50
            C.PotenzaTotaleP(False) = 10 : C.TemperaturaP2(False) = 20
            Assert.False(C.CalcolaTrasformazione())
            Assert.False(Single.IsInfinity(C.Punto1.Portata.Massica_Unitaria))
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub
End Class
