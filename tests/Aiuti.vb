Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Gli aiuti comuni dei test: usare i quadri come l'utente (pulsanti, caselle, liste, finestre
''' modali e di messaggio) e la psicrometria indipendente dal programma per i bilanci.
''' </summary>
Friend Module Aiuti

#Region "Come un utente"
    Friend Function Ctl(F As Control, Nome As String) As Control
        Return F.Controls.Find(Nome, True)(0)
    End Function

    ' Premi: il solo clic; Clic: poi una DoEvents; Clicca: poi Attendi.
    Friend Sub Premi(F As Control, Nome As String)
        CType(Ctl(F, Nome), Button).PerformClick()
    End Sub

    Friend Sub Clic(F As Control, Nome As String)
        Premi(F, Nome)
        Application.DoEvents()
    End Sub

    Friend Sub Clicca(F As Control, Nome As String)
        Premi(F, Nome)
        Attendi()
    End Sub

    Friend Sub Attendi(Optional N As Integer = 10)
        For I = 1 To N : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
    End Sub

    ' Come l'utente che scrive: il quadro legge solo la casella che ha il fuoco, quindi si scrive quando l'ha preso.
    Friend Sub Scrive(C As Control, Testo As String)
        Aspetta(Function() C.Focus() OrElse Not C.CanFocus)
        C.Text = Testo
    End Sub

    ''' <summary>Fa girare i messaggi finché Pronto è vera (al più 20 s); restituisce Pronto.</summary>
    Friend Function Aspetta(Pronto As Func(Of Boolean)) As Boolean
        Dim Fine = Now.AddSeconds(20)
        Do Until Pronto() OrElse Now > Fine : Application.DoEvents() : Loop
        Return Pronto()
    End Function

    Friend Sub Scrive(F As Control, Nome As String, Testo As String)
        Scrive(Ctl(F, Nome), Testo)
    End Sub

    ''' <summary>Scrive come l'utente, attivando prima la sua finestra e lasciandole una DoEvents dopo il fuoco e dopo il testo.</summary>
    Friend Sub Digita(Casella As Control, Testo As String)
        Casella.FindForm.Activate()
        Casella.Focus() : Application.DoEvents()
        Casella.Text = Testo : Application.DoEvents()
    End Sub

    ''' <summary>La casella Nome prende il fuoco e poi il testo, ciascuno con Attendi(2).</summary>
    Friend Sub Digita(F As Control, Nome As String, Testo As String)
        Dim C = Ctl(F, Nome)
        C.Focus() : Attendi(2)
        C.Text = Testo : Attendi(2)
    End Sub

    ' La voce della lista col testo Voce.
    Friend Sub Sceglie(Cmb As ComboBox, Voce As String)
        Aspetta(Function() Cmb.Focus() OrElse Not Cmb.CanFocus)
        Cmb.SelectedIndex = Cmb.FindStringExact(Voce)
    End Sub

    Friend Sub Sceglie(F As Control, Nome As String, Voce As String)
        Sceglie(CType(Ctl(F, Nome), ComboBox), Voce)
    End Sub

    ''' <summary>Sceglie i dati d'ingresso nella lista, come l'utente (passando da un'altra voce).</summary>
    Friend Sub Scegli(F As Control, Indice As Integer)
        Dim Cmb = CType(Ctl(F, "CmbDatiIngresso"), ComboBox)
        Cmb.Focus() : Attendi(2)
        Cmb.SelectedIndex = If(Indice = 0, 1, 0) : Attendi(2)
        Cmb.SelectedIndex = Indice : Attendi(2)
    End Sub

    Friend Function Valore(C As Control) As Double
        Return Double.Parse(C.Text)
    End Function

    Friend Function Valore(F As Control, Nome As String) As Double
        Return Valore(Ctl(F, Nome))
    End Function

    ' Un campo privato dell'oggetto; Classe: la classe di calcolo del quadro aperto.
    Friend Function Campo(O As Object, Nome As String) As Object
        Return O.GetType().GetField(Nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(O)
    End Function

    Friend Function Classe(Of T)(F As Form, Nome As String) As T
        Return CType(Campo(F, Nome), T)
    End Function

    ''' <summary>Il quadro aperto nella cella dei trattamenti (FrmDati quando non ce n'è).</summary>
    Friend Function Quadro() As Control
        Return Programma.Forms.MdiInizio.TlpTrasformazioni.GetControlFromPosition(0, 0)
    End Function

    ' Il metodo On... del controllo (un evento del mouse), poi una DoEvents.
    Friend Sub Mouse(C As Control, Metodo As String, e As EventArgs)
        GetType(Control).GetMethod(Metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {e})
        Application.DoEvents()
    End Sub

    Friend Sub Mouse(G As PictureBox, Metodo As String, Tasto As MouseButtons, P As Point, Optional Rotella As Integer = 0)
        Mouse(G, Metodo, New MouseEventArgs(Tasto, 1, P.X, P.Y, Rotella))
    End Sub

    Friend Function PuntiSing() As DataRow()
        Return DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'")
    End Function

    ''' <summary>Un progetto corrente nuovo e vuoto, come lo lascia Nuovo Progetto (DsCalcoli non toccato).</summary>
    Friend Sub ProgettoNuovo()
        DsProgettoCor.Clear()
        CAV_ProgettoCor = New ClsProgetto("")
        CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla = DsProgettoCor.TabTrasformazione_Multipla
        ' Come CreaNuovoProgetto: le portate condivise del progetto di prima (Bilancio, UTA) non restano.
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
    End Sub

    ' Progetto nuovo con una zona e un ambiente (26 °C, 50 %, 10 + 2 kW) memorizzati, e i punti interno
    ' (26 °C, 50 %) ed esterno (32 °C, 60 %) scritti in Punti Ambienti: i dati che Trattamenti - UTA chiede.
    Friend Sub ZonaConAmbiente()
        Dim M = Programma.Forms.MdiInizio
        ProgettoNuovo()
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
    End Sub

    ' Trattamenti - UTA con la batteria data dalla sola temperatura e il post-riscaldamento a titolo costante fino
    ' all'immissione a 16 °C, calcolata e chiusa.
    Friend Sub UTABatteriaERiscaldamento(TemperaturaBatteria As String)
        Modale(Of FrmTrattamentiLavoro_Scelta)(Sub() Programma.Forms.MdiInizio.mnuTrattamenti_UTA.PerformClick(),
            Sub(D)
                D.OpzRaffreddamento_Deumidificazione.PerformClick()
                Modale(Of FrmDatiBatteria)(Sub() Clic(D, "CmdAggiunge"),
                                           Sub(B)
                                               Scrive(B, "TxtFattoreByPass", "") : Scrive(B, "TxtTemperaturaBat", TemperaturaBatteria)
                                               Clic(B, "CmdOK")
                                           End Sub)
                D.OpzRiscaldamento_TitoloCostante.PerformClick()
                Clic(D, "CmdAggiunge")
                Scrive(D, "TxtTemperaturaIm", "16")
                Clic(D, "CmdChiudi")
            End Sub)
    End Sub

    ' Esegue Azione sulla finestra modale T appena è visibile (il ciclo di ShowDialog fa girare il timer);
    ' Load e VisibleChanged del quadro sono già passati. Un errore dell'Azione esce da qui, non dal quadro.
    Friend Sub Modale(Of T As Form)(Apri As Action, Azione As Action(Of T))
        Dim Fatto = False, Errore As Exception = Nothing
        Dim Orologio As New Timer With {.Interval = 50}
        AddHandler Orologio.Tick, Sub()
                                      Dim F = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If Fatto OrElse F Is Nothing Then Return
                                      Fatto = True
                                      Orologio.Stop()
                                      Try
                                          Azione(F)
                                      Catch ex As Exception
                                          Errore = ex
                                      Finally
                                          If F.Visible Then F.Close()
                                      End Try
                                  End Sub
        Orologio.Start()
        Try
            Apri()
        Finally
            Orologio.Dispose()
        End Try
        If Errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Errore).Throw()
        Assert.True(Fatto, GetType(T).Name & " non aperta")
    End Sub

    ''' <summary>Esegue l'azione chiudendo le finestre di messaggio che apre (ne restituisce i testi).</summary>
    Friend Function Messaggi(Azione As Action) As List(Of String)
        Dim Visti As New List(Of String)
        Dim Tm As New Timer With {.Interval = 200}
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If F.GetType.Name.Contains("MessageBox") Then Visti.Add(F.Text) : F.Close()
                                Next
                            End Sub
        Tm.Start()
        Try
            Azione()
        Finally
            Tm.Stop() : Tm.Dispose()
        End Try
        Return Visti
    End Function

    ' Al giro del Risponditore di un test: le finestre di messaggio ricevono la Risposta come dall'utente
    ' (o l'ultimo tasto); quelle con il solo OK sono errori, il loro testo va in Errori.
    Friend Sub Risponde(Risposta As String, Errori As List(Of String))
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
            Dim Tasti = F.Controls.OfType(Of Button).ToList
            If Tasti.Count = 1 Then Errori.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(F))
            Dim Tasto = Tasti.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Risposta)
            If Tasto Is Nothing Then Tasto = Tasti.Last
            Tasto.PerformClick()
        Next
    End Sub
#End Region

#Region "Bilanci indipendenti"
    ' Psicrometria indipendente dal programma (Magnus): x [kg/kg] da t [°C] e UR [%] alla pressione P [Pa], h [kJ/kg].
    Friend Function Titolo(t As Double, UR As Double, Optional P As Double = 101325) As Double
        Dim pv = UR / 100 * 610.94 * Math.Exp(17.625 * t / (t + 243.04))
        Return 0.622 * pv / (P - pv)
    End Function

    Friend Function Entalpia(t As Double, x As Double) As Double
        Return 1.006 * t + x * (2501 + 1.86 * t)
    End Function

    ''' <summary>La pressione atmosferica del diagramma in uso [Pa].</summary>
    Friend Function Pressione() As Double
        Return PressioneAtmosfericaCorrente * If(PressioneAtmosfericaCorrente < 200, 1000, 1)
    End Function

    ''' <summary>Titolo [kg/kg] da t [°C] e UR [%] alla pressione del diagramma in uso.</summary>
    Friend Function Xdi(T As Double, UR As Double) As Double
        Return Titolo(T, UR, Pressione())
    End Function

    ''' <summary>Volume specifico [m³/kg d'aria secca] alla pressione del diagramma in uso.</summary>
    Friend Function Vdi(T As Double, X As Double) As Double
        Return 287.055 * (273.15 + T) * (1 + 1.6078 * X) / Pressione()
    End Function

    Friend Sub Vicino(Atteso As Double, Trovato As Double, Tolleranza As Double, Optional Cosa As String = "")
        Assert.True(Math.Abs(Atteso - Trovato) <= Tolleranza, Cosa & ": atteso " & Atteso & ", trovato " & Trovato)
    End Sub
#End Region
End Module
