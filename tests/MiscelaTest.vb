Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Mescolamento adiabatico di due portate: FrmMiscela aperto come lo apre l'utente (Trattamenti >
''' Mescolamento Adiabatico tra Due Portate), dati scritti nelle caselle, punto miscela confrontato
''' con il bilancio di massa ed energia delle due portate.
''' </summary>
Public Class MiscelaTest

    ' Le finestre di messaggio ricevono la Risposta come dall'utente; quelle con il solo OK sono errori.
    Private WithEvents Risponditore As New Timer With {.Interval = 200}
    Private Risposta As String = "No"
    Private Errori As New List(Of String)

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        Risponde(Risposta, Errori)
    End Sub

    Private Function Apre() As FrmMiscela
        AvviaProgramma()
        Errori.Clear()
        Risponditore.Start()
        Programma.Forms.MdiInizio.MnuMiscela.PerformClick()
        Return Programma.Forms.FrmMiscela
    End Function

    ' Chiude il quadro senza salvare e torna FrmDati nella sua cella; nessun errore mostrato.
    Private Sub Chiude(F As FrmMiscela)
        Risposta = "No"
        Premi(F, "CmdChiudi")
        Risponditore.Stop()
        Assert.True(F.IsDisposed)
        Assert.InRange(Programma.Forms.FrmDati.Width, 1, Programma.Forms.MdiInizio.TlpTrasformazioni.Width)
        Assert.Empty(Errori)
    End Sub

    Private Shared Sub Sceglie(F As FrmMiscela, Codice As String)
        Dim Cmb = F.CmbDatiIngresso
        Cmb.Focus()
        If Cmb.SelectedValue.ToString = Codice Then Cmb.SelectedIndex = (Cmb.SelectedIndex + 1) Mod Cmb.Items.Count
        Cmb.SelectedValue = Codice
    End Sub

    ' Punto della trasformazione corrente (non salvata) come lo mostrano griglia e diagramma.
    Private Shared Function Punto(Colonna As String) As DataRow
        Dim Codice = DsCalcoli.TrasformazioneCor.Rows.Find("NUOVA")(Colonna)
        Return DsCalcoli.PuntiTrattamentoCor.Rows.Find(Codice)
    End Function

    ' Bilancio delle due portate: x e h della miscela pesati sulle portate, la temperatura da h e x.
    Private Shared Sub VerificaMiscela(F As FrmMiscela, t1 As Double, UR1 As Double, m1 As Double, t2 As Double, UR2 As Double, m2 As Double)
        Dim x1 = Titolo(t1, UR1), x2 = Titolo(t2, UR2)
        Dim xm = (m1 * x1 + m2 * x2) / (m1 + m2)
        Dim hm = (m1 * Entalpia(t1, x1) + m2 * Entalpia(t2, x2)) / (m1 + m2)
        Dim PuntoM = Punto("CodicePunto3")
        Assert.InRange(CDbl(PuntoM("x")), xm * 0.98, xm * 1.02)
        Assert.InRange(CDbl(PuntoM("h")), hm - 0.5, hm + 0.5)
        Assert.InRange(Valore(F.EtiTemperaturaM), (hm - 2501 * xm) / (1.006 + 1.86 * xm) - 0.2, (hm - 2501 * xm) / (1.006 + 1.86 * xm) + 0.2)
        Assert.Equal(m1 + m2, Valore(F.EtiPortataM))
    End Sub

    <Fact>
    Public Sub MiscelaDiDuePunti_ScrittiOPresiDalDiagramma_SalvataNelleGriglie()
        Dim F = Apre()
        Premi(F, "CmdDatiProva")
        Assert.NotEqual("", F.EtiTemperaturaM.Text)
        Sceglie(F, "CkP1_P2")
        Assert.True(F.TxtPortata1.Visible And F.TxtPortata2.Visible And F.TxtTemperatura2.Visible And Not F.TxtPortataM.Visible)
        Scrive(F.TxtTemperatura1, "30") : Scrive(F.TxtUR1, "50") : Scrive(F.TxtPortata1, "1000")
        Scrive(F.TxtTemperatura2, "10") : Scrive(F.TxtUR2, "80") : Scrive(F.TxtPortata2, "3000")
        VerificaMiscela(F, 30, 50, 1000, 10, 80, 3000)
        Assert.Equal(25, Valore(F.EtiPortata1M))

        ' Casella spuntata: si scrive; tolta la spunta torna l'etichetta con il valore calcolato.
        F.CkTemperaturaM.Focus() : F.CkTemperaturaM.Checked = True
        Assert.True(F.TxtTemperaturaM.Visible And Not F.EtiTemperaturaM.Visible)
        F.CkTemperaturaM.Checked = False
        Assert.True(F.EtiTemperaturaM.Visible And Not F.TxtTemperaturaM.Visible)

        ' Salva: la trasformazione prende un codice MISCnn con i suoi tre punti, nelle griglie e nell'elenco.
        Dim PuntoM = Punto("CodicePunto3")
        Premi(F, "CmdSalva")
        Dim Codice As String = PuntoM("CodiceTrasformazione")
        Assert.StartsWith("MISC", Codice)
        Assert.Equal(3, DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = '" & Codice & "'").Length)
        Dim M = Programma.Forms.MdiInizio
        Assert.Contains(M.GrdTrasformazioniCor.Rows.Cast(Of DataGridViewRow), Function(r) Codice.Equals(r.DataBoundItem("CodiceTrasformazione")))
        Assert.Contains(M.GrdPuntiTrattamentoCor.Rows.Cast(Of DataGridViewRow), Function(r) PuntoM("CodicePunto").Equals(r.DataBoundItem("CodicePunto")))
        Chiude(F)
        Assert.Contains(Programma.Forms.FrmDati.LstTrattamenti.Items.Cast(Of DataRowView), Function(r) Codice.Equals(r("CodiceTrasformazione")))
        CancellaTrasformazioneDatasetCor(Codice)
    End Sub

    <Fact>
    Public Sub PuntiBloccati_TengonoIValoriDeiPuntiInternoEdEsterno()
        ' Punti interno ed esterno fissati con Trattamenti > Punti Ambienti.
        AvviaProgramma()
        Dim Nuovi = DsCalcoli.PuntiTrattamentoCor.Rows.Find("PINT") Is Nothing
        Dim PA = Programma.Forms.FrmPuntiAmbienti
        PA.Show()
        Premi(PA, "CmdSalvaINT") : Premi(PA, "CmdSalvaEST")
        PA.Close()
        Dim PInt = DsCalcoli.PuntiTrattamentoCor.Rows.Find("PINT"), PEst = DsCalcoli.PuntiTrattamentoCor.Rows.Find("PEST")

        Dim F = Apre()
        Risposta = "Yes"
        Premi(F, "CmdCollega")
        Assert.True(F.CkBloccatoPunto1.Checked And F.CkBloccatoPunto2.Checked)
        Assert.False(F.TxtTemperatura1.Visible Or F.CkPortata1.Enabled)
        Assert.Equal(CDbl(PInt("t_bs")), Valore(F.EtiTemperatura1))

        F.CkPortata2.Focus() : F.CkPortata2.Checked = True
        F.CkPortataM.Focus() : F.CkPortataM.Checked = True
        Scrive(F.TxtPortata2, "1000") : Scrive(F.TxtPortataM, "4000")
        VerificaMiscela(F, PInt("t_bs"), PInt("UR100"), 3000, PEst("t_bs"), PEst("UR100"), 1000)

        ' Il punto preso dal diagramma non tocca il punto 1 bloccato.
        Programma.Forms.MdiInizio.MnuAggiungePunto1.PerformClick()
        Assert.Equal(CDbl(PInt("t_bs")), CDbl(Punto("CodicePuntoIn")("t_bs")))
        VerificaMiscela(F, PInt("t_bs"), PInt("UR100"), 3000, PEst("t_bs"), PEst("UR100"), 1000)
        Chiude(F)
        If Nuovi Then PInt.Delete() : PEst.Delete() : DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
    End Sub

    <Fact>
    Public Sub PortateInPercentuale_DellaPortataMiscela()
        Dim F = Apre()
        Sceglie(F, "CkP1_PM")
        F.Ck_PortateInPercentuale.Focus() : F.Ck_PortateInPercentuale.Checked = True
        Assert.Equal("%", F.EtiUM_P1.Text)
        Scrive(F.TxtTemperatura1, "30") : Scrive(F.TxtUR1, "50") : Scrive(F.TxtPortata1, "25")
        Scrive(F.TxtTemperatura2, "10") : Scrive(F.TxtUR2, "80") : Scrive(F.TxtPortataM, "4000")
        Assert.Equal(1000, Valore(F.EtiPortata1M))
        Assert.Equal(3000, Valore(F.EtiPortata2M))
        VerificaMiscela(F, 30, 50, 1000, 10, 80, 3000)

        ' Con portata 1 e portata 2 date la percentuale non vale: si spegne e torna l'unità.
        Sceglie(F, "CkP1_P2")
        Assert.False(F.Ck_PortateInPercentuale.Enabled Or F.Ck_PortateInPercentuale.Checked)
        Assert.Equal(F.CmbUnitaMisura.Text, F.EtiUM_P1.Text)
        Chiude(F)
    End Sub

    ''' <summary>
    ''' I dati di prova riempiono solo i punti non bloccati: il punto 2 bloccato non prende i valori del campione.
    ''' </summary>
    <Fact>
    Public Sub DatiDiProva_LascianoIlPunto2Bloccato()
        Dim F = Apre()
        Dim C = Classe(Of ClsMiscela)(F, "C_Miscela")
        C.Punto2.Bloccato(True) = True
        C.AssegnaDatiProva("CkP1_P2")
        Assert.Equal(20.0F, C.TemperaturaP1(False))
        Assert.NotEqual(-4.0F, C.TemperaturaP2(False))
        C.Punto2.Bloccato(True) = False
        Chiude(F)
    End Sub

    ''' <summary>Nuova con Annulla: i dati d'ingresso scelti restano.</summary>
    <Fact>
    Public Sub NuovaAnnullata_LasciaIDatiDIngresso()
        Dim F = Apre()
        Sceglie(F, "CkP2_PM")
        Risposta = "Cancel"
        Premi(F, "CmdNuovo")
        Assert.Equal("CkP2_PM", F.CmbDatiIngresso.SelectedValue)
        Chiude(F)
    End Sub
End Class
