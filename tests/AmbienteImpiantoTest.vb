Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Bilancio Ambiente - Impianto nei modi che danno la portata d'aria (inverno con la temperatura
''' d'immissione, portata totale, percentuale di ricambio con i ricircoli) scritti come un utente e
''' confrontati con bilanci calcolati qui; il controllo di Trattamenti - UTA nomina il punto che manca.
''' </summary>
Public Class AmbienteImpiantoTest

#Region "Come un utente"
    ' I messaggi si chiudono col tasto Risposta (o l'ultimo) e restano in Messaggi.
    Private WithEvents Risponditore As New Timer With {.Interval = 150}
    Private ReadOnly Messaggi As New List(Of String)
    Private Risposta As String = ""

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name.Contains("MessageBox")).ToList
            Messaggi.Add(CStr(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(F)))
            Dim Tasti = F.Controls.OfType(Of Button)
            Dim Tasto = If(Tasti.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Risposta), Tasti.Last)
            Tasto.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Il quadro dal menu nel modo scelto, nuovo (Load), senza punti, trattamenti e portate collegate
    ''' di altri test: i punti INT ed EST della sua classe stanno nelle tabelle svuotate qui.
    ''' </summary>
    Private Function Apre(Modo As Integer) As FrmAmbiente_Impianto
        AvviaProgramma()
        Programma.Forms.FrmAmbiente_Impianto.Close()
        DsCalcoli.PuntiTrattamentoCor.Clear() : DsCalcoli.TrasformazioneCor.Clear() : DsCalcoli.LavoroCor.Clear()
        DsCalcoli.AcceptChanges()
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        Messaggi.Clear()
        Risponditore.Start()
        Programma.Forms.MdiInizio.MnuAmbienteImpianto.PerformClick() : Application.DoEvents()
        Dim F = Programma.Forms.FrmAmbiente_Impianto
        Dim Cmb = F.CmbDatiIngresso
        Cmb.Focus() : Application.DoEvents()
        Cmb.SelectedIndex = If(Modo = 0, 1, 0) : Cmb.SelectedIndex = Modo
        Assert.True(F.C_LavoroCor.CK_Dati_Calcolo = Cmb.SelectedValue.ToString, Cmb.Text)
        Return F
    End Function

    ''' <summary>Chiudi, poi chiuso davvero: il quadro nascosto terrebbe punti che altri test tolgono dalle tabelle.</summary>
    Private Sub Chiude(F As Form)
        Premi(F, "CmdChiudi")
        F.Close() : Application.DoEvents()
        Risponditore.Stop()
    End Sub

    ''' <summary>Come l'utente che scrive: il quadro legge solo la casella che ha il fuoco.</summary>
    Private Shared Sub Scrive(F As Control, Nome As String, Testo As String)
        Dim C = F.Controls.Find(Nome, True)(0)
        C.Focus() : C.Text = Testo
        Application.DoEvents()
    End Sub

    Private Shared Sub Ambienti(F As Control, ti As String, URi As String, te As String, URe As String, Qs As String, Ql As String)
        Scrive(F, "TxtTemperaturaI", ti) : Scrive(F, "TxtURI", URi)
        Scrive(F, "TxtTemperaturaE", te) : Scrive(F, "TxtURE", URe)
        Scrive(F, "TxtPotenzaSensibile", Qs) : Scrive(F, "TxtPotenzaLatente", Ql)
    End Sub

    ' Esegue Azione sulla finestra modale T appena è visibile (il ciclo di ShowDialog fa girare il timer).
    Private Shared Sub Modale(Of T As Form)(Apri As Action, Azione As Action(Of T))
        Dim Fatto = False
        Dim Orologio As New Timer With {.Interval = 150}
        AddHandler Orologio.Tick, Sub()
                                      Dim F = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                      If Fatto OrElse F Is Nothing Then Return
                                      Fatto = True
                                      Orologio.Stop()
                                      F.Activate() : Application.DoEvents()
                                      Azione(F)
                                      If F.Visible Then F.Close()
                                  End Sub
        Orologio.Start()
        Apri()
        Orologio.Stop()
        Assert.True(Fatto, GetType(T).Name & " non aperta")
    End Sub
#End Region

#Region "Bilanci indipendenti"
    ''' <summary>Immissione data la portata m [kg/s]: Qt = m (hi - hs), Ql = m (xi - xs)(2501 + 1.86 ti).</summary>
    Private Shared Function Immissione(ti As Double, URi As Double, Qs As Double, Ql As Double, m As Double) As (T As Double, X As Double)
        Dim xi = Xdi(ti, URi)
        Dim xs = xi - Ql / (m * (2501 + 1.86 * ti))
        Dim hs = Entalpia(ti, xi) - (Qs + Ql) / m
        Return ((hs - 2501 * xs) / (1.006 + 1.86 * xs), xs)
    End Function
#End Region

    ''' <summary>
    ''' Inverno, temperatura d'immissione: Qs = m (1.006 + 1.86 xs)(ti - tim) e Qt = m (hi - h(tim, xs))
    ''' danno m e xs; l'aria di ricambio (m³/h sul volume specifico esterno) pesa nella miscela, e la
    ''' retta di esercizio porta m (hm - hs) = Qt + mr (he - hi).
    ''' </summary>
    <Fact>
    Public Sub InvernoConTemperaturaDiImmissione()
        Dim F = Apre(0)
        Try
            Ambienti(F, "20", "50", "0", "80", "-12", "1")
            Scrive(F, "TxtTemperaturaIm", "32") : Scrive(F, "TxtVolumeAmbiente", "300")
            Scrive(F, "TxtPortataRicambioAria", "400")
            Dim xi = Xdi(20, 50), hi = Entalpia(20, xi), xe = Xdi(0, 80), r = -11 / -12
            Dim xs = (hi - 1.006 * 32 - r * 1.006 * (20 - 32)) / (2501 + 1.86 * 32 + r * 1.86 * (20 - 32))
            Dim m = -12 / ((1.006 + 1.86 * xs) * (20 - 32)), mr = 400 / 3600 / Vdi(0, xe)
            Assert.True(F.C_LavoroCor.CalcoloEffettuato, F.C_LavoroCor.DatoErrore)
            Vicino(3600 * m, F.C_LavoroCor.PortataTotale, 10, "portata [kg/h]")
            Vicino(100 * mr / m, F.C_LavoroCor.PercRicaOra, 0.2, "ricambio [%]")
            Vicino(-11 + mr * (Entalpia(0, xe) - hi), F.C_LavoroCor.C_ImpiantoBase.C_RettaEsercizio.C_Dati_Potenze.PotTot, 0.1, "retta di esercizio [kW]")
            Assert.Empty(Messaggi)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>
    ''' Portata totale data (kg/h): il punto d'immissione viene dai carichi, i ricircoli orari dal
    ''' volume d'aria immessa sul volume dell'ambiente; scritta di nuovo dopo il primo calcolo, conta
    ''' ancora (i risultati non tornano fra i dati forniti).
    ''' </summary>
    <Fact>
    Public Sub PortataTotaleData()
        Dim F = Apre(2)
        Try
            Ambienti(F, "24", "50", "32", "45", "9", "2")
            Scrive(F, "TxtVolumeAmbiente", "250") : Scrive(F, "TxtPortataAria", "4000")
            Scrive(F, "TxtPortataRicambioAria", "500")
            Assert.True(F.C_LavoroCor.CalcoloEffettuato, F.C_LavoroCor.DatoErrore)
            Scrive(F, "TxtPortataAria", "3600")
            Dim s = Immissione(24, 50, 9, 2, 1)
            Assert.True(F.C_LavoroCor.CalcoloEffettuato, F.C_LavoroCor.DatoErrore)
            Vicino(s.T, F.C_LavoroCor.TempIm, 0.1, "t immissione [°C]")
            Vicino(s.X, F.C_LavoroCor.C_ImpiantoBase.C_RettaAmbiente.Punto2.x, 0.0001, "x immissione")
            Vicino(3600 * Vdi(s.T, s.X) / 250, F.C_LavoroCor.NumRiciOra, 0.05, "ricircoli [1/h]")
            Assert.Empty(Messaggi)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>
    ''' Ricircoli, percentuale e portata di ricambio: la portata totale è quella di ricambio sulla
    ''' percentuale, il volume dell'ambiente il volume d'aria immessa sui ricircoli; cancellati e
    ''' riscritti i ricircoli, nessun messaggio.
    ''' </summary>
    <Fact>
    Public Sub PercentualeENumeroRicircoli()
        Dim F = Apre(4)
        Try
            Ambienti(F, "24", "50", "32", "45", "9", "2")
            Scrive(F, "TxtNumeriRicircolo", "12") : Scrive(F, "TxtPercentualeRicambiOrario", "20")
            Scrive(F, "TxtPortataRicambioAria", "500")
            Scrive(F, "TxtNumeriRicircolo", "") : Scrive(F, "TxtNumeriRicircolo", "10")
            Dim m = 500 / 3600 / Vdi(32, Xdi(32, 45)) / 0.2
            Dim s = Immissione(24, 50, 9, 2, m)
            Assert.True(F.C_LavoroCor.CalcoloEffettuato, F.C_LavoroCor.DatoErrore)
            Vicino(3600 * m, F.C_LavoroCor.PortataTotale, 5, "portata [kg/h]")
            Vicino(3600 * m * Vdi(s.T, s.X) / 10, F.C_LavoroCor.VolAmb, 1, "volume [m³]")
            Assert.Empty(Messaggi)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>Dopo Salva, Nuovo con la risposta Annulla lascia il calcolo com'era: stessi dati d'ingresso, Nuovo ancora attivo.</summary>
    <Fact>
    Public Sub NuovoAnnullatoLasciaIlCalcolo()
        Dim F = Apre(2)
        Try
            Ambienti(F, "24", "50", "32", "45", "9", "2")
            Scrive(F, "TxtVolumeAmbiente", "250") : Scrive(F, "TxtPortataAria", "4000")
            Premi(F, "CmdSalva") : Application.DoEvents()
            Assert.True(Ctl(F, "CmdNuovo").Enabled)
            Premi(F, "CmdNuovo") : Application.DoEvents()
            Assert.Equal("Creo un nuovo Calcolo-Impianto?", Messaggi.Last)
            Assert.Equal(2, F.CmbDatiIngresso.SelectedIndex)
            Assert.True(Ctl(F, "CmdNuovo").Enabled)
        Finally
            VbGestisciArchivi.CancellaLavoroDataSetCor(F.C_LavoroCor.CodiceLavoro(True))
            Chiude(F)
        End Try
    End Sub

    ''' <summary>
    ''' Dopo Salva, Nuovo con la risposta Sì, come l'apertura: il lavoro nuovo ha la tabella delle trasformazioni
    ''' e la vista dei punti filtra sul suo codice, anche dopo che un altro quadro (una trasformazione nuova) l'ha filtrata.
    ''' </summary>
    <Fact>
    Public Sub NuovoConfermatoComeLApertura()
        Dim F = Apre(2)
        Try
            Premi(F, "CmdSalva") : Application.DoEvents()
            Filtra_DvPuntiTrattamentoCor("NUOVA")
            Risposta = "Yes"
            Premi(F, "CmdNuovo") : Application.DoEvents()
            Assert.Equal("Creo un nuovo Calcolo-Impianto?", Messaggi.Last)
            Assert.Same(F.TabTrasformazioni, F.C_LavoroCor.TabTrasformazioni)
            Assert.Equal("CodiceLavoro = '" & F.C_LavoroCor.CodiceLavoro & "'", DvPuntiCor.RowFilter)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>Portata totale e di ricambio: Dati Prova premuto di nuovo riporta i dati di prova di questo modo (portata 2.7 kg/s).</summary>
    <Fact>
    Public Sub DatiProvaDueVolteNelModoScelto()
        Dim F = Apre(2)
        Try
            Premi(F, "CmdDatiProva") : Application.DoEvents()
            Premi(F, "CmdDatiProva") : Application.DoEvents()
            Assert.Equal(F.CmbDatiIngresso.SelectedValue.ToString, F.C_LavoroCor.CK_Dati_Calcolo)
            Assert.Equal("2.7", F.TxtPortataAria.Text)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>L'etichetta del punto interno mostra il codice del punto interno, quella dell'esterno il codice esterno.</summary>
    <Fact>
    Public Sub CodiciDeiPuntiNelleLoroEtichette()
        Dim F = Apre(0)
        Try
            BdsLavoroCor.Current("CodicePuntoInterno") = "PINT" : BdsLavoroCor.Current("CodicePuntoEsterno") = "PEST"
            BdsLavoroCor.EndEdit() : BdsLavoroCor.ResetBindings(False) : Application.DoEvents()
            Assert.Equal("PINT", F.EtiCodicePuntoI.Text)
            Assert.Equal("PEST", F.EtiCodicePuntoE.Text)
        Finally
            BdsLavoroCor.Current("CodicePuntoInterno") = DBNull.Value : BdsLavoroCor.Current("CodicePuntoEsterno") = DBNull.Value
            BdsLavoroCor.EndEdit()
            Chiude(F)
        End Try
    End Sub

    ''' <summary>Ricircoli, percentuale e portata di ricambio: le caselle mostrate prendono il posto delle etichette dei risultati.</summary>
    <Fact>
    Public Sub CaselleAlPostoDelleEtichette()
        Dim F = Apre(4)
        Try
            Assert.True(F.TxtNumeriRicircolo.Visible And F.TxtPercentualeRicambiOrario.Visible And F.TxtPortataRicambioAria.Visible)
            Assert.False(F.EtiNumeriRicircolo.Visible Or F.EtiPercentualeRicambiOrario.Visible Or F.EtiPortataRicambioAria.Visible)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>Punti Ambienti: la temperatura cancellata o il solo segno non sono un dato (il punto non si calcola), -5 sì.</summary>
    <Fact>
    Public Sub PuntiAmbientiCasellaVuotaOSegno()
        AvviaProgramma()
        Dim PA = Programma.Forms.FrmPuntiAmbienti
        PA.Show() : Application.DoEvents()
        Try
            Dim P = Classe(Of ClsPuntoDiagramma)(PA, "PuntoCorINT")
            Scrive(PA, "TxtT_Bs_Int", "") : Assert.False(P.CalcoloEffettuato)
            Scrive(PA, "TxtT_Bs_Int", "-") : Assert.False(P.CalcoloEffettuato)
            Scrive(PA, "TxtT_Bs_Int", "-5") : Assert.True(P.CalcoloEffettuato)
        Finally
            PA.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Con il solo punto esterno memorizzato (Punti Ambienti, Salva EST), Trattamenti - UTA dice che
    ''' manca il punto interno e riapre Punti Ambienti.
    ''' </summary>
    <Fact>
    Public Sub UtaNominaIlPuntoMancante()
        AvviaProgramma()
        Dim M = Programma.Forms.MdiInizio
        DsCalcoli.PuntiTrattamentoCor.Clear() : DsCalcoli.AcceptChanges()
        ProgettoNuovo()
        CAV_ProgettoCor.MemorizzaProgettoCorrente()
        Dim Z As New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA")
        Z.MemorizzaZonaCorrente()
        CAV_ProgettoCor.CodiceZonaCorrente = Z.CodiceZona
        Messaggi.Clear()
        Risponditore.Start()
        Try
            Modale(Of FrmPuntiAmbienti)(Sub() M.MnuPuntiAmbienti.PerformClick(),
                                        Sub(D)
                                            Scrive(D, "TxtT_Bs_Est", "32") : Scrive(D, "Txt_UR100_Est", "50")
                                            D.CmdSalvaEST.PerformClick()
                                        End Sub)
            Modale(Of FrmPuntiAmbienti)(Sub() M.mnuTrattamenti_UTA.PerformClick(),
                                        Sub(D)
                                            Scrive(D, "TxtT_Bs_Int", "26") : Scrive(D, "Txt_UR100_Int", "50")
                                            D.CmdSalvaINT.PerformClick()
                                        End Sub)
            Assert.Equal("Manca il punto ambiente interno, necessario inserirlo", Messaggi.First)
        Finally
            Risponditore.Stop()
            DsCalcoli.PuntiTrattamentoCor.Clear() : DsCalcoli.AcceptChanges()
            ' Senza ambienti nella zona il quadro UTA si chiude nel suo Load: qui si libera, non dal finalizzatore.
            Programma.Forms.FrmTrattamentiLavoro_Scelta.Dispose()
        End Try
    End Sub

    ''' <summary>Un codice di otto caratteri, come quelli generati ("LAV" e il numero del giorno), va al lavoro e alla sua riga.</summary>
    <Fact>
    Public Sub LavoroCodiceDiOttoCaratteri()
        AvviaProgramma()
        CancellaLavoroDataSetCor("NUOVO")
        Dim L As New ClsLavoro("NUOVO")
        Try
            L.CodiceLavoro(True) = "LAV45000"
            Assert.Equal("LAV45000", L.CodiceLavoro)
            Assert.Equal("LAV45000", BdsLavoroCor.Current("CodiceLavoro"))
        Finally
            CancellaLavoroDataSetCor("NUOVO") : CancellaLavoroDataSetCor("LAV45000")
        End Try
    End Sub

    ''' <summary>Cambiato il codice, il lavoro (anche quello di Ambiente - Impianto) e la sua riga hanno quello nuovo, come i suoi punti.</summary>
    <Fact>
    Public Sub LavoroCambiaCodice()
        AvviaProgramma()
        CancellaLavoroDataSetCor("NUOVO")
        Dim L As New ClsLavoro("NUOVO")
        Try
            L.CambiaCodiceLavoro("LAV45001")
            Assert.Equal("LAV45001", L.PuntoINT.CodiceLavoro(True))
            Assert.Equal("LAV45001", L.CodiceLavoro)
            Assert.Equal("LAV45001", BdsLavoroCor.Current("CodiceLavoro"))
            Dim A As ClsAmbiente_Impianto = Nothing
            Assert.Empty(Aiuti.Messaggi(Sub()
                                      A = New ClsAmbiente_Impianto("NUOVO")
                                      A.CambiaCodiceLavoro("LAV45002")
                                  End Sub))
            Assert.Equal("LAV45002", A.CodiceLavoro)
        Finally
            CancellaLavoroDataSetCor("NUOVO") : CancellaLavoroDataSetCor("LAV45001") : CancellaLavoroDataSetCor("LAV45002")
        End Try
    End Sub

    ''' <summary>Un lavoro nuovo (anche quello di Ambiente - Impianto) scrive nella sua riga la propria descrizione.</summary>
    <Fact>
    Public Sub LavoroNuovoColLaSuaDescrizione()
        AvviaProgramma()
        CancellaLavoroDataSetCor("NUOVO")
        Try
            Dim L As New ClsLavoro("NUOVO")
            Assert.Equal(L.Descrizione, CStr(DsCalcoli.LavoroCor.Rows.Find("NUOVO")("Descrizione")))
            CancellaLavoroDataSetCor("NUOVO")
            Dim A As ClsAmbiente_Impianto = Nothing
            Assert.Empty(Aiuti.Messaggi(Sub() A = New ClsAmbiente_Impianto("NUOVO")))
            Assert.Equal(A.Descrizione, CStr(DsCalcoli.LavoroCor.Rows.Find("NUOVO")("Descrizione")))
        Finally
            CancellaLavoroDataSetCor("NUOVO")
        End Try
    End Sub

    ''' <summary>Nel quadro Lavoro l'etichetta del punto interno mostra il codice del punto interno, quella dell'esterno l'esterno.</summary>
    <Fact>
    Public Sub LavoroEtichetteDeiPunti()
        AvviaProgramma()
        Risponditore.Start()
        Dim F As New FrmLavoro
        Try
            F.Show() : Application.DoEvents()
            BdsLavoroCor.Current("CodicePuntoInterno") = "PI"
            BdsLavoroCor.Current("CodicePuntoEsterno") = "PE"
            BdsLavoroCor.EndEdit()
            ' Le etichette rileggono la riga: qui non lo fanno da sé dopo EndEdit.
            F.EtiCodicePuntoI.DataBindings(0).ReadValue() : F.EtiCodicePuntoE.DataBindings(0).ReadValue()
            Assert.Equal("PI", F.EtiCodicePuntoI.Text)
            Assert.Equal("PE", F.EtiCodicePuntoE.Text)
        Finally
            F.Close() : Application.DoEvents()
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>Nuovo, annullato nel messaggio, lascia il lavoro, i dati d'ingresso scelti e il pulsante Nuovo come sono.</summary>
    <Fact>
    Public Sub LavoroNuovoAnnullato()
        AvviaProgramma()
        Messaggi.Clear()
        Risponditore.Start()
        Dim F As New FrmLavoro
        Try
            F.Show() : Application.DoEvents()
            Scegli(F, 2)
            Clic(F, "CmdSalva")
            Dim L = Campo(F, "C_LavoroCor")
            Clic(F, "CmdNuovo")
            Assert.Contains("Creo un nuovo Calcolo-Impianto?", Messaggi)
            Assert.Same(L, Campo(F, "C_LavoroCor"))
            Assert.Equal(2, F.CmbDatiIngresso.SelectedIndex)
            Assert.True(Ctl(F, "CmdNuovo").Enabled)
        Finally
            Dim Codice As String = CType(Campo(F, "C_LavoroCor"), ClsLavoro).CodiceLavoro
            F.Close() : Application.DoEvents()
            CancellaLavoroDataSetCor(Codice)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>Estate con portata e percentuale di ricambio, e con ricircoli, portata e percentuale di ricambio: nessun conflitto fra le scelte.</summary>
    <Fact>
    Public Sub LavoroRicambioEPercentualeSenzaConflitto()
        AvviaProgramma()
        Risponditore.Start()
        Dim F As New FrmLavoro
        Try
            F.Show() : Application.DoEvents()
            Scegli(F, 3)
            Assert.Equal("", F.EtiErrore.Text)
            Scegli(F, 4)
            Assert.Equal("", F.EtiErrore.Text)
        Finally
            F.Close() : Application.DoEvents()
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>Dal menu, ricircoli, percentuale e portata di ricambio: dato il volume al posto dei ricircoli, nessun conflitto segnalato.</summary>
    <Fact>
    Public Sub VolumeAlPostoDeiRicircoliSenzaConflitto()
        Dim F = Apre(4)
        Try
            Dim N = CType(Ctl(F, "CkNumeriRicircolo"), CheckBox), V = CType(Ctl(F, "CkVolumeAmbiente"), CheckBox)
            N.Focus() : N.Checked = False : Application.DoEvents()
            V.Focus() : V.Checked = True : Application.DoEvents()
            Assert.False(F.EtiErrore.Visible, F.EtiErrore.Text)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>Portata totale e di ricambio senza volume dell'ambiente né ricircoli: nessuno dei due viene dal valore mancante.</summary>
    <Fact>
    Public Sub LavoroSenzaVolumeAmbiente()
        AvviaProgramma()
        CancellaLavoroDataSetCor("NUOVO")
        Dim L As New ClsLavoro("NUOVO")
        Try
            L.TemperaturaPi(False) = 24 : L.UmiditaRelativaPi(True) = 50
            L.TemperaturaPe(False) = 32 : L.UmiditaRelativaPe(True) = 45
            L.PotenzaSensibileP(False) = 9 : L.PotenzaLatenteP(False) = 2
            L.PortataAriaP(False) = 1.2 : L.PortataRicambioAriaP(False) = 0.3
            Assert.True(L.CalcolaLavoro(), L.DatoErrore)
            Assert.Equal(CSng(L.ValoreErrato), L.NumRiciOra)
            Assert.Equal(CSng(L.ValoreErrato), L.VolAmb)
        Finally
            CancellaLavoroDataSetCor("NUOVO")
        End Try
    End Sub

    ''' <summary>Il lavoro nuovo salvato due volte tiene il codice creato al primo salvataggio, che la barra di stato mostra.</summary>
    <Fact>
    Public Sub LavoroNuovoSalvatoDueVolte()
        AvviaProgramma()
        Risponditore.Start()
        Dim F As New FrmLavoro
        Try
            F.Show() : Application.DoEvents()
            Clic(F, "CmdSalva")
            Dim L As ClsLavoro = CType(Campo(F, "C_LavoroCor"), ClsLavoro), Codice As String = L.CodiceLavoro
            Clic(F, "CmdSalva")
            Assert.Equal(Codice, L.CodiceLavoro)
            Assert.Equal(Codice, Programma.Forms.MdiInizio.BarraStato.Panels("Codice_Lavoro").Text)
        Finally
            Dim Codice As String = CType(Campo(F, "C_LavoroCor"), ClsLavoro).CodiceLavoro
            F.Close() : Application.DoEvents()
            CancellaLavoroDataSetCor(Codice)
            Risponditore.Stop()
        End Try
    End Sub
End Class
