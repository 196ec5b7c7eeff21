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
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
            Dim Tasti = F.Controls.OfType(Of Button).ToList
            If Tasti.Count = 1 Then Errori.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(F))
            Dim Tasto = Tasti.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
            If Tasto Is Nothing Then Tasto = Tasti.Last
            Tasto.PerformClick()
        Next
    End Sub

    Private Shared Sub Clic(F As Control, Nome As String)
        CType(F.Controls.Find(Nome, True)(0), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Come l'utente che scrive: il quadro legge solo la casella che ha il fuoco.
    Private Shared Sub Scrive(F As Control, Nome As String, Testo As String)
        Dim C = F.Controls.Find(Nome, True)(0)
        C.Focus()
        C.Text = Testo
    End Sub

    Private Shared Sub Sceglie(Cmb As ComboBox, Voce As String)
        Cmb.Focus()
        Cmb.SelectedIndex = Cmb.FindStringExact(Voce)
    End Sub

    ' La classe di calcolo del quadro aperto.
    Private Shared Function Classe(Of T)(F As Form, Nome As String) As T
        Return CType(F.GetType.GetField(Nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(F), T)
    End Function

    ' Esegue Azione sulla finestra modale T appena è visibile (il ciclo di ShowDialog fa girare il timer).
    Private Shared Sub Modale(Of T As Form)(Apri As Action, Azione As Action(Of T))
        Dim Fatto = False
        Dim Orologio As New Timer With {.Interval = 150}
        AddHandler Orologio.Tick, Sub()
                                      Dim F = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If Fatto OrElse F Is Nothing Then Return
                                      Fatto = True
                                      Orologio.Stop()
                                      F.Activate()
                                      For i = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                                      Try
                                          Azione(F)
                                      Finally
                                          If F.Visible Then F.Close()
                                      End Try
                                  End Sub
        Orologio.Start()
        Apri()
        Orologio.Stop()
        Assert.True(Fatto, GetType(T).Name & " non aperta")
    End Sub

    ' Psicrometria indipendente dal programma (Magnus, 101325 Pa): x [kg/kg], h [kJ/kg].
    Private Shared Function Titolo(t As Double, UR As Double) As Double
        Dim pv = UR / 100 * 610.94 * Math.Exp(17.625 * t / (t + 243.04))
        Return 0.622 * pv / (101325 - pv)
    End Function

    Private Shared Function Entalpia(t As Double, x As Double) As Double
        Return 1.006 * t + x * (2501 + 1.86 * t)
    End Function

    Private Shared Sub Vicino(Atteso As Double, Valore As Double, Tolleranza As Double)
        Assert.InRange(Valore, Atteso - Tolleranza, Atteso + Tolleranza)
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
        Dim M = Programma.Forms.MdiInizio
        DsProgettoCor.Clear()
        CAV_ProgettoCor = New ClsProgetto("")
        CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla = DsProgettoCor.TabTrasformazione_Multipla
        CAV_ProgettoCor.MemorizzaProgettoCorrente()
        Dim Z As New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA")
        Z.MemorizzaZonaCorrente()
        CAV_ProgettoCor.CodiceZonaCorrente = Z.CodiceZona
        CAV_ProgettoCor.ZonaCor = Z
        Dim A As New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, Z.CodiceZona, "NUOVO")
        A.TemperaturaPi = 26 : A.UmiditaRelativaPi = 50
        A.PotenzaSensibileP = 10 : A.PotenzaLatenteP(True) = 2
        A.SalvaAmbiente()
        Modale(Of FrmPuntiAmbienti)(Sub() M.MnuPuntiAmbienti.PerformClick(),
                                    Sub(D)
                                        Scrive(D, "TxtT_Bs_Int", "26") : Scrive(D, "Txt_UR100_Int", "50")
                                        Scrive(D, "TxtT_Bs_Est", "32") : Scrive(D, "Txt_UR100_Est", "60")
                                        Clic(D, "CmdSalva")
                                    End Sub)
        Dim Lavoro = CAV_ProgettoCor.CodiceProgetto
        Try
            Modale(Of FrmTrattamentiLavoro_Scelta)(Sub() M.mnuTrattamenti_UTA.PerformClick(),
                Sub(D)
                    D.OpzRaffreddamento_Deumidificazione.PerformClick()
                    Modale(Of FrmDatiBatteria)(Sub() Clic(D, "CmdAggiunge"),
                                               Sub(B)
                                                   Scrive(B, "TxtFattoreByPass", "") : Scrive(B, "TxtTemperaturaBat", "8")
                                                   Clic(B, "CmdOK")
                                               End Sub)
                    D.OpzRiscaldamento_TitoloCostante.PerformClick()
                    Clic(D, "CmdAggiunge")
                    Scrive(D, "TxtTemperaturaIm", "16")
                    Clic(D, "CmdChiudi")
                End Sub)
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

End Class
