Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Trattamenti salvati e riaperti con il doppio clic nella lista di FrmDati: il quadro torna con i
''' dati, la modalità e l'unità salvati, e le righe della trasformazione e dei suoi punti restano
''' quelle di prima; dopo la riapertura il menu apre una trasformazione nuova.
''' </summary>
Public Class RiaperturaTest

    ' Le finestre di messaggio ricevono la Risposta come dall'utente; quelle con il solo OK sono errori.
    Private WithEvents Risponditore As New Timer With {.Interval = 200}
    Private Risposta As String = "No"
    Private Errori As New List(Of String)

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        Risponde(Risposta, Errori)
    End Sub

    Private Function Apre(Of T As Form)(Voce As ToolStripMenuItem) As T
        AvviaProgramma()
        Risponditore.Start()
        Voce.PerformClick()
        Return Application.OpenForms.OfType(Of T).Single(Function(x) x.Visible)
    End Function

    ' Doppio clic sulla trasformazione nella lista dei trattamenti di FrmDati.
    Private Shared Function Riapre(Of T As Form)(Codice As String) As T
        Dim L = Programma.Forms.FrmDati.LstTrattamenti
        L.SelectedIndex = Enumerable.Range(0, L.Items.Count).First(Function(I) L.Items(I)("CodiceTrasformazione") = Codice)
        Mouse(L, "OnDoubleClick", EventArgs.Empty)
        Return Application.OpenForms.OfType(Of T).Single(Function(x) x.Visible)
    End Function

    ' Chiude il quadro (senza salvare una trasformazione nuova) e torna a FrmDati.
    Private Shared Sub Chiude(F As Form)
        If Not F.IsDisposed AndAlso F.Visible Then Clic(F, "CmdChiudi")
    End Sub

    ' Le righe della trasformazione e dei suoi punti, tutte le colonne.
    Private Shared Function Righe(Codice As String) As String
        Dim Filtro = "CodiceTrasformazione = '" & Codice & "'"
        Return String.Join(vbLf, DsCalcoli.TrasformazioneCor.Select(Filtro).Concat(DsCalcoli.PuntiTrattamentoCor.Select(Filtro)).Select(Function(R) String.Join("|", R.ItemArray)))
    End Function

    ''' <summary>
    ''' FrmMiscela aperto dal menu mostra le caselle della modalità che la lista mostra (Punto 2,
    ''' Portata 1, Portata Miscela).
    ''' </summary>
    <Fact>
    Public Sub MiscelaApertaConLeCaselleDellaModalitaMostrata()
        Dim F = Apre(Of FrmMiscela)(Programma.Forms.MdiInizio.MnuMiscela)
        Try
            Assert.Equal("Punto 2, Portata 1, Portata Miscela", F.CmbDatiIngresso.Text)
            Assert.True(F.TxtTemperatura2.Visible And F.TxtUR2.Visible And F.TxtPortata1.Visible And F.TxtPortataM.Visible)
            Assert.False(F.TxtPortata2.Visible Or F.TxtTemperaturaM.Visible Or F.TxtURM.Visible)
            Assert.Empty(Errori)
        Finally
            Chiude(F)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Miscela di 3000 kg/h a 31 °C, 45 % con 1200 kg/h a 6 °C, 85 % (titolo pesato sulle portate),
    ''' salvata e riaperta: stessa modalità, unità, portate e punti.
    ''' </summary>
    <Fact>
    Public Sub MiscelaSalvataRiapertaDallaLista()
        Dim F = Apre(Of FrmMiscela)(Programma.Forms.MdiInizio.MnuMiscela)
        Try
            Sceglie(F.CmbDatiIngresso, "Punto 2, Portata 1, Portata 2")
            Scrive(F, "TxtTemperatura1", "31") : Scrive(F, "TxtUR1", "45")
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "3000")
            Scrive(F, "TxtTemperatura2", "6") : Scrive(F, "TxtUR2", "85") : Scrive(F, "TxtPortata2", "1200")
            Dim C = Classe(Of ClsMiscela)(F, "C_Miscela")
            Vicino((3000 * Titolo(31, 45) + 1200 * Titolo(6, 85)) / 4200, C.Punto3.x, 0.0002)
            Clic(F, "CmdSalva")
            Dim Codice = C.CodiceTrasformazione
            Chiude(F)
            Dim Prima = Righe(Codice)

            F = Riapre(Of FrmMiscela)(Codice)
            Assert.Equal(Codice, Classe(Of ClsMiscela)(F, "C_Miscela").CodiceTrasformazione)
            Assert.Equal("Punto 2, Portata 1, Portata 2", F.CmbDatiIngresso.Text)
            Assert.Equal("kg/h", F.CmbUnitaMisura.Text)
            Assert.Equal({"3000", "85", "1200"}, {F.TxtPortata1.Text, F.TxtUR2.Text, F.TxtPortata2.Text})
            Assert.Equal(Prima, Righe(Codice))
            Assert.Empty(Errori)
        Finally
            Chiude(F)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Trattamenti - UTA (aria esterna 0.2 kg/s, batteria a 13 °C, post-riscaldamento, immissione a 16 °C): miscela,
    ''' retta d'esercizio e riscaldamento riaperti uno dopo l'altro dalla lista mostrano i punti collegati con le
    ''' portate, il punto miscela, i carichi, T2 e il verso Riscaldamento, senza errori; le righe restano quelle di prima.
    ''' </summary>
    <Fact>
    Public Sub TrattamentiUTARiapertiDallaLista()
        AvviaProgramma()
        Risponditore.Start()
        ZonaConAmbiente()
        Dim Lavoro = CAV_ProgettoCor.CodiceProgetto, Zona = CAV_ProgettoCor.CodiceZonaCorrente
        ' Aria esterna 0.2 kg/s nell'ambiente: l'UTA miscela.
        Dim A As New ClsAmbiente(Lavoro, Zona, DsProgettoCor.Ambienti.Select("CodiceZona = '" & Zona & "'").Single()("CodiceAmbiente"))
        A.PortataRicambioAriaP(True) = 0.2 : A.SalvaAmbiente()
        Dim F As Form = Nothing
        Try
            UTABatteriaERiscaldamento("13")
            Dim Riga = Function(Tipo As String) DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = '" & Tipo & "'").Single
            Dim Prima = String.Join(vbLf, {"MISC", "REES", "RITC"}.Select(Function(T) Righe(Riga(T)("CodiceTrasformazione"))))
            Dim P = Function(Col As String) DsCalcoli.PuntiTrattamentoCor.Rows.Find(Riga("MISC")(Col))

            Dim M = Riapre(Of FrmMiscela)(Riga("MISC")("CodiceTrasformazione")) : F = M
            Assert.Equal("Punto 2, Portata 2, Portata Miscela", M.CmbDatiIngresso.Text)
            Vicino(P("CodicePuntoFin")("Portata"), Valore(M.TxtPortata2), 0.0001)
            Vicino(P("CodicePunto3")("t_bs"), Valore(M.EtiTemperaturaM), 0.01)
            Assert.True(M.EtiPortataM.Visible) : Vicino(P("CodicePunto3")("Q_m"), Valore(M.EtiPortataM), 0.01)
            Chiude(M) : F = Nothing

            Dim E = Riapre(Of FrmRettaEsercizio)(Riga("REES")("CodiceTrasformazione")) : F = E
            Assert.Equal("Punto P2, Portata Aria", E.CmbDatiIngresso.Text)
            Vicino(16, Valore(E.EtiTemperatura2), 0.01)
            Vicino(Riga("REES")("PotTot"), Valore(E.EtiPotenzaTotale), 0.01)
            Chiude(E) : F = Nothing

            Dim R = Riapre(Of FrmRiscRaffTit_cost)(Riga("RITC")("CodiceTrasformazione")) : F = R
            Assert.Contains("Riscaldamento", R.EtiTracciaBreve.Text)
            Assert.True(R.CkRiscaldamento.Checked)
            Vicino(16, Valore(R.EtiTemperatura2), 0.01)
            Vicino(Riga("RITC")("PotTot"), Valore(R.EtiPotenzaTotale), 0.01)
            Chiude(R) : F = Nothing
            Assert.Equal(Prima, String.Join(vbLf, {"MISC", "REES", "RITC"}.Select(Function(T) Righe(Riga(T)("CodiceTrasformazione")))))
            Assert.Empty(Errori)
        Finally
            If F IsNot Nothing Then Chiude(F)
            Risponditore.Stop()
            CancellaTrasformazioneLavororCor(Lavoro)
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        End Try
    End Sub

    ''' <summary>
    ''' Riscaldamento Titolo Costante, Potenza, Portata: 25 kW su 4500 kg/h a 12 °C, 70 % danno h2 = h1 +
    ''' 25 / 1.25. Riaperto torna con la modalità, il verso, l'unità e le righe salvate; dopo, il menu
    ''' Raffreddamento Titolo Costante apre una trasformazione nuova.
    ''' </summary>
    <Fact>
    Public Sub RiscaldamentoRiapertoDallaListaPoiMenuNuovo()
        Dim M = Programma.Forms.MdiInizio
        Dim F = Apre(Of FrmRiscRaffTit_cost)(M.MnuRiscTitoloCost)
        Try
            Scrive(F, "TxtTemperatura1", "12") : Scrive(F, "TxtUR1", "70")
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "4500")
            Scrive(F, "TxtPotenzaTotale", "25")
            Dim C = Classe(Of ClsRiscRaffTit_Cost)(F, "C_RiscRaffTit_Cost")
            Vicino(Entalpia(12, Titolo(12, 70)) + 20, C.Punto2.h, 0.1)
            Clic(F, "CmdSalva")
            Dim Codice = C.CodiceTrasformazione
            Chiude(F)
            Dim Prima = Righe(Codice)

            F = Riapre(Of FrmRiscRaffTit_cost)(Codice)
            C = Classe(Of ClsRiscRaffTit_Cost)(F, "C_RiscRaffTit_Cost")
            Assert.Equal(Codice, C.CodiceTrasformazione)
            Assert.Equal("Potenza, Portata", F.CmbDatiIngresso.Text)
            Assert.True(F.CkRiscaldamento.Checked)
            Assert.Equal("kg/h", F.CmbUnitaMisura.Text)
            Assert.Equal({"4500", "25"}, {F.TxtPortata1.Text, F.TxtPotenzaTotale.Text})
            Assert.Equal(Prima, Righe(Codice))
            Chiude(F)

            F = Apre(Of FrmRiscRaffTit_cost)(M.MnuRaffTitoloCost)
            Assert.Equal("NUOVA", Classe(Of ClsRiscRaffTit_Cost)(F, "C_RiscRaffTit_Cost").CodiceTrasformazione)
            Assert.Equal(Prima, Righe(Codice))
            Assert.Empty(Errori)
        Finally
            Chiude(F)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Umidifica con iniezione di vapore, 5 kg/h a 105 °C in 1000 kg/h d'aria a 20 °C, 40 % (x2 = x1 +
    ''' 5 / 1000). I dati del vapore non si salvano: riaperta torna con l'unità, la portata e una
    ''' modalità scelta, senza ricalcolo che svuoti le righe salvate.
    ''' </summary>
    <Fact>
    Public Sub VaporeSalvatoRiapertoDallaLista()
        Dim F = Apre(Of FrmUmidifica_conIniezioneVapore)(Programma.Forms.MdiInizio.MnuUmidifica_conIniezioneVapore)
        Try
            Sceglie(F.CmbDatiIngresso, "Port. Aria, Port. Vapore, Temper. Vapore")
            Scrive(F, "TxtTemperatura1", "20") : Scrive(F, "TxtUR1", "40")
            Sceglie(F.CmbUnitaMisuraAria, "kg/h") : Scrive(F, "TxtPortata1", "1000")
            Sceglie(F.CmbUnitaMisuraPortataVapore, "kg/h") : Scrive(F, "TxtPortataVapore", "5") : Scrive(F, "TxtTemperaturaVapore", "105")
            Dim C = Classe(Of ClsUmidifica_conIniezioneVapore)(F, "C_Umidifica")
            Vicino(Titolo(20, 40) + 5 / 1000, C.Punto2.x, 0.0001)
            Clic(F, "CmdSalva")
            Dim Codice = C.CodiceTrasformazione
            Chiude(F)
            Dim Prima = Righe(Codice)

            F = Riapre(Of FrmUmidifica_conIniezioneVapore)(Codice)
            Assert.Equal(Codice, Classe(Of ClsUmidifica_conIniezioneVapore)(F, "C_Umidifica").CodiceTrasformazione)
            Assert.NotEqual(-1, F.CmbDatiIngresso.SelectedIndex)
            Assert.Equal({"kg/h", "1000"}, {F.CmbUnitaMisuraAria.Text, F.TxtPortata1.Text})
            Assert.Equal(Prima, Righe(Codice))
            Assert.Empty(Errori)
        Finally
            Chiude(F)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Raffreddamento con deumidificazione, Portata, Temper. Batteria, Fattore ByPass: 5400 kg/h a
    ''' 28 °C, 60 % con la batteria a 9 °C e by-pass 12 % (x2 = 0.12 x1 + 0.88 xTS). Batteria e by-pass
    ''' non si salvano: riaperta torna con la modalità, i dati presi dai punti salvati, T2 e le righe.
    ''' </summary>
    <Fact>
    Public Sub RaffreddamentoBatteriaSalvatoRiapertoDallaLista()
        Dim F = Apre(Of FrmRaffConDeumidificazione)(Programma.Forms.MdiInizio.MnuRaffreddaeDeumidifica)
        Try
            Sceglie(F.CmbDatiIngresso, "Portata, Temper. Batteria, Fattore ByPass")
            Scrive(F, "TxtTemperatura1", "28") : Scrive(F, "TxtUR1", "60")
            Sceglie(F.CmbUnitaMisura, "kg/h") : Scrive(F, "TxtPortata1", "5400")
            Scrive(F, "TxtFattoreByPass", "12") : Scrive(F, "TxtTemperaturaBat", "9")
            Dim C = Classe(Of ClsRaffConDeumidificazione)(F, "C_RaffConDeumidificazione")
            Vicino(0.12 * Titolo(28, 60) + 0.88 * Titolo(9, 100), C.Punto2.x, 0.0001)
            Dim T2 = F.EtiTemperatura2.Text
            Clic(F, "CmdSalva")
            Dim Codice = C.CodiceTrasformazione
            Chiude(F)
            Dim Prima = Righe(Codice)

            F = Riapre(Of FrmRaffConDeumidificazione)(Codice)
            Assert.Equal("Portata, Temper. Batteria, Fattore ByPass", F.CmbDatiIngresso.Text)
            Assert.Equal({"5400", "9", "12"}, {F.TxtPortata1.Text, F.TxtTemperaturaBat.Text, F.TxtFattoreByPass.Text})
            Assert.Equal(T2, F.EtiTemperatura2.Text)
            Vicino(11.31, Classe(Of ClsRaffConDeumidificazione)(F, "C_RaffConDeumidificazione").Punto2.T, 0.01)
            Assert.Equal(Prima, Righe(Codice))
            Assert.Empty(Errori)
        Finally
            Chiude(F)
            Risponditore.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Trattamenti - UTA con aria esterna secca (40 °C, 15 %), saturazione adiabatica poi raffreddamento
    ''' (batteria a 8 °C, dato sulla seconda riga):
    ''' le due trasformazioni sono salvate e collegate (l'uscita della saturazione, a entalpia costante, è
    ''' l'ingresso della batteria); la saturazione riaperta dalla lista lascia le righe come prima.
    ''' </summary>
    <Fact>
    Public Sub SaturazionePoiRaffreddamentoUTASalvateRiaperte()
        AvviaProgramma()
        Risponditore.Start()
        ZonaConAmbiente()
        Modale(Of FrmPuntiAmbienti)(Sub() Programma.Forms.MdiInizio.MnuPuntiAmbienti.PerformClick(),
                                    Sub(D)
                                        Scrive(D, "TxtT_Bs_Est", "40") : Scrive(D, "Txt_UR100_Est", "15")
                                        Clic(D, "CmdSalva")
                                    End Sub)
        Dim Lavoro = CAV_ProgettoCor.CodiceProgetto
        Try
            Modale(Of FrmTrattamentiLavoro_Scelta)(Sub() Programma.Forms.MdiInizio.mnuTrattamenti_UTA.PerformClick(),
                Sub(D)
                    D.OpzUmdifica_Saturazione_Adiabatica.PerformClick()
                    Clic(D, "CmdAggiunge")
                    D.OpzRaffreddamento_Deumidificazione.PerformClick()
                    Modale(Of FrmDatiBatteria)(Sub() Clic(D, "CmdAggiunge"),
                                               Sub(B)
                                                   Scrive(B, "TxtFattoreByPass", "") : Scrive(B, "TxtTemperaturaBat", "8")
                                                   Clic(B, "CmdOK")
                                               End Sub)
                    Scrive(D, "TxtTemperaturaIm", "16")
                    Clic(D, "CmdChiudi")
                End Sub)
            Dim Sa = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = 'UMSA'").Single
            Dim Ra = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = 'RADE'").Single
            Assert.Equal(Ra("CodicePuntoIn"), DsCalcoli.PuntiTrattamentoCor.Rows.Find(Sa("CodicePuntoFin"))("CodicePuntoCollegato"))
            Vicino(0, Sa("D_h"), 0.01)
            Assert.True(Sa("d_x") > 0 And Ra("d_x") < 0)
            Dim Prima = Righe(Sa("CodiceTrasformazione")) & Righe(Ra("CodiceTrasformazione"))
            Chiude(Riapre(Of frmUmidificaSaturazioneAdiabatica)(Sa("CodiceTrasformazione")))
            ' La batteria riaperta tiene l'entalpia data al suo punto (ParametroCollegato h).
            Chiude(Riapre(Of FrmRaffConDeumidificazione)(Ra("CodiceTrasformazione")))
            Assert.Equal(Prima, Righe(Sa("CodiceTrasformazione")) & Righe(Ra("CodiceTrasformazione")))
            Assert.Empty(Errori)
        Finally
            Risponditore.Stop()
            CancellaTrasformazioneLavororCor(Lavoro)
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        End Try
    End Sub

    ''' <summary>
    ''' Trattamenti - UTA con saturazione adiabatica e raffreddamento (by-pass 10 %, batteria a 8 °C), nei due
    ''' ordini: la batteria è calcolata e salvata (prima della saturazione il suo punto 1 viene dal punto 2); la
    ''' saturazione, che con questi dati non ha la stessa entalpia ai due capi, lo dice.
    ''' </summary>
    <Fact>
    Public Sub SaturazioneERaffreddamentoUTAConByPassETemperaturaBatteria()
        AvviaProgramma()
        For Each SaturazionePrima In {True, False}
            Risponditore.Start()
            ZonaConAmbiente()
            Dim Lavoro = CAV_ProgettoCor.CodiceProgetto
            Errori.Clear()
            Try
                Modale(Of FrmTrattamentiLavoro_Scelta)(Sub() Programma.Forms.MdiInizio.mnuTrattamenti_UTA.PerformClick(),
                    Sub(D)
                        If SaturazionePrima Then D.OpzUmdifica_Saturazione_Adiabatica.PerformClick() : Clic(D, "CmdAggiunge")
                        D.OpzRaffreddamento_Deumidificazione.PerformClick()
                        Modale(Of FrmDatiBatteria)(Sub() Clic(D, "CmdAggiunge"),
                                                   Sub(B)
                                                       Scrive(B, "TxtFattoreByPass", "10") : Scrive(B, "TxtTemperaturaBat", "8")
                                                       Clic(B, "CmdOK")
                                                   End Sub)
                        If Not SaturazionePrima Then D.OpzUmdifica_Saturazione_Adiabatica.PerformClick() : Clic(D, "CmdAggiunge")
                        Scrive(D, "TxtTemperaturaIm", "16")
                        Clic(D, "CmdChiudi")
                    End Sub)
                Dim Ra = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Lavoro & "' and CodiceTipoTrasformazione = 'RADE'").Single
                Assert.NotEqual("NUOVA", Ra("CodiceTrasformazione"))
                Assert.Equal({"Saturazione Adiabatica non calcolata - Cambiare dato Batteria"}, Errori.Distinct)
            Finally
                Risponditore.Stop()
                CancellaTrasformazioneLavororCor(Lavoro)
                CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
            End Try
        Next
    End Sub

End Class
