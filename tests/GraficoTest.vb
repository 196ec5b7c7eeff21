Imports System.Reflection
Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Il diagramma (FrmGrafico) come lo usa l'utente: il clic sinistro aggiunge il punto che sta sotto
''' il cursore, anche vicino ai bordi e dopo la rotella; il menu del tasto destro lo passa al
''' mescolamento.
''' </summary>
Public Class GraficoTest

    Private Shared Function Grafico() As PictureBox
        AvviaProgramma()
        Dim G = Programma.Forms.FrmGrafico.Grafico
        G.Refresh()
        Application.DoEvents()
        Return G
    End Function

    ' Pixel del punto (t, x [g/kg]) sugli assi del diagramma: x sale in linea da Xmin a Xmax sull'altezza
    ' YGMax; l'entalpia va di traverso sulla larghezza XGMax, DHXmin per tutta la riga, con l'isoterma
    ' Tmax sul bordo destro; l'origine sta DeltaX a destra e DeltaY sopra l'angolo in basso a sinistra.
    Private Shared Function Pixel(t As Double, x As Double) As Point
        Dim L = VbStrutture.DatiLimitiDiagramma
        Dim D = CType(GetType(FrmGrafico).GetField("C_Disegna", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Programma.Forms.FrmGrafico), ClsGrafici).Dati_Diagramma
        Dim cx = XGMax * (1 - (Entalpia(L.Tmax, x / 1000) - Entalpia(t, x / 1000)) / L.DHXmin)
        Dim cy = YGMax * (x - L.Xmin) / (L.Xmax - L.Xmin)
        Return New Point(CInt(D.MargineSinistro + D.DeltaX + cx), CInt(D.AltezzaTotale - D.DeltaY - cy))
    End Function

    ' Clic sinistro su (t, x): un solo punto SING, con t e x di quel posto (a un paio di pixel).
    Private Shared Function Clic(G As PictureBox, t As Double, x As Double) As DataRow
        Mouse(G, "OnMouseClick", MouseButtons.Left, Pixel(t, x))
        Dim P = PuntiSing().Single()
        Assert.InRange(CDbl(P("t_bs")), t - 0.2, t + 0.2)
        Assert.InRange(CDbl(P("x")) * 1000, x - 0.12, x + 0.12)
        Return P
    End Function

    ' Il tasto centrale rimette lo zoom; il punto SING si toglie.
    Private Shared Sub Pulisce(G As PictureBox)
        Mouse(G, "OnMouseClick", MouseButtons.Middle, Point.Empty)
        For Each Riga In PuntiSing() : Riga.Delete() : Next
        DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        G.Refresh()
    End Sub

    <Fact>
    Public Sub ClicVicinoAiBordi_PuntoSottoIlCursore_NessunoFuori()
        Dim G = Grafico()
        Dim L = VbStrutture.DatiLimitiDiagramma
        Try
            ' Dentro, a pochi pixel dall'isoterma Tmax, dalla riga x = Xmin e dall'isoterma Tmin.
            Clic(G, L.Tmax - 0.3, 5)
            Clic(G, (L.Tmin + L.Tmax) / 2, L.Xmin + 0.15)
            Clic(G, L.Tmin + 0.3, L.Xmin + 1)
            ' Appena fuori, sotto la riga x = Xmin e a sinistra dell'isoterma Tmin: nessun punto.
            For Each P In {Pixel((L.Tmin + L.Tmax) / 2, L.Xmin - 0.15), Pixel(L.Tmin - 0.3, L.Xmin + 1)}
                Mouse(G, "OnMouseClick", MouseButtons.Left, P)
                Assert.Empty(PuntiSing())
            Next
        Finally
            Pulisce(G)
        End Try
    End Sub

    <Fact>
    Public Sub RotellaAvantiEIndietro_IlClicAggiungeDiNuovo()
        Dim G = Grafico()
        Try
            For Each Rotella In {120, 120, 120, -120, -120, -120}
                Mouse(G, "OnMouseWheel", MouseButtons.None, Point.Empty, Rotella)
            Next
            Clic(G, 30, 10)
        Finally
            Pulisce(G)
        End Try
    End Sub

    <Fact>
    Public Sub AggiungePunto1_IlPuntoCliccatoNelMescolamento()
        Dim G = Grafico()
        Programma.Forms.MdiInizio.MnuMiscela.PerformClick()
        Dim F = Programma.Forms.FrmMiscela
        Dim T = DsCalcoli.TrasformazioneCor.Rows.Find("NUOVA")
        Try
            Premi(F, "CmdDatiProva")
            Dim P = Clic(G, 30, 10)
            Programma.Forms.MdiInizio.MnuAggiungePunto1.PerformClick()
            ' Nelle caselle del punto 1 la temperatura e l'umidità relativa del punto cliccato
            ' (questa da t e x, Magnus a 101325 Pa).
            Assert.Equal(CDbl(P("t_bs")), Double.Parse(F.TxtTemperatura1.Text), 3)
            Dim pv = 101325 * CDbl(P("x")) / (0.622 + CDbl(P("x")))
            Dim UR = 100 * pv / (610.94 * Math.Exp(17.625 * P("t_bs") / (P("t_bs") + 243.04)))
            Assert.InRange(Double.Parse(F.TxtUR1.Text), UR - 1, UR + 1)
            ' Miscela ricalcolata con il nuovo punto 1: x e h nella stessa proporzione fra i punti 1 e 2
            ' (bilancio di massa e di energia).
            Dim P1 = DsCalcoli.PuntiTrattamentoCor.Rows.Find(T("CodicePuntoIn"))
            Dim P2 = DsCalcoli.PuntiTrattamentoCor.Rows.Find(T("CodicePuntoFin"))
            Dim PM = DsCalcoli.PuntiTrattamentoCor.Rows.Find(T("CodicePunto3"))
            Assert.Equal(CDbl(P("t_bs")), CDbl(P1("t_bs")), 2)
            Dim Quota As Double = (PM("x") - P2("x")) / (P1("x") - P2("x"))
            Assert.InRange(Quota, 0.05, 0.95)
            Assert.Equal(Quota, (PM("h") - P2("h")) / (P1("h") - P2("h")), 2)
        Finally
            ' Salvata, si chiude senza domande; poi si toglie.
            Premi(F, "CmdSalva")
            Dim Codice As String = T("CodiceTrasformazione")
            Premi(F, "CmdChiudi")
            CancellaTrasformazioneDatasetCor(Codice)
            Pulisce(G)
        End Try
    End Sub

    ''' <summary>
    ''' Il disegno dell'UTA scrive la didascalia in basso, dentro il riquadro.
    ''' </summary>
    <Fact>
    Public Sub DiagrammaUTA_DidascaliaNelRiquadro()
        AvviaProgramma()
        Using Riquadro As New PictureBox With {.Size = New Size(600, 400)}, Immagine As New Bitmap(600, 400), G = Graphics.FromImage(Immagine)
            Dim Disegno As New ClsGrafico_DiagrammaUTA
            Disegno.DisegnaGraficoUTA(G, "N", Riquadro)
            Assert.True(Colorati(Immagine) > 50, "didascalia fuori dal riquadro")
        End Using
    End Sub

    <Fact>
    Public Sub TipoConXminNonNullo_IsoentalpicheSuiLoroPunti()
        AvviaProgramma()
        Dim Prima As String = CodiceDiagramma
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' Il quadro scrive i passi con la virgola, come in MaterialiTest.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        DsMat.Locale = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' Un tipo da 10 a 40 °C e da 4 a 25 g/kg (titolo minimo in g/kg come il massimo).
            Dim F = Programma.Forms.FrmDatiDiagrammi
            F.Show()
            Premi(F, "BtnNuovo")
            F.TxtCodice.Text = "95" : F.TxtTipo.Text = "Prova GraficoTest"
            F.TxtTMin.Text = "10" : F.TxtTMax.Text = "40"
            F.TxtXmin.Text = "4" : F.TxtXmax.Text = "25"
            Premi(F, "CmdCrea")
            F.Close()
            Dim S = Programma.Forms.FrmScegliDiagramma
            S.Show()
            S.LstTipoDiagramma.SelectedValue = "95"
            Premi(S, "CmdScegli")
            S.Close()
            Assert.Equal(4.0F, VbStrutture.DatiLimitiDiagramma.Xmin)
            Dim G = Grafico()
            ' L'isoentalpica h = 60 kJ/kg (rossa) passa per i suoi punti (t, x) dentro il diagramma.
            Using B As New Bitmap(G.Width, G.Height)
                G.DrawToBitmap(B, New Rectangle(0, 0, G.Width, G.Height))
                For Each t In {25.0, 30.0, 35.0}
                    Dim P = Pixel(t, (60 - 1.006 * t) / (2500 + 1.875 * t) * 1000)
                    Dim Rosso = Enumerable.Range(-2, 5).Any(Function(i) Enumerable.Range(-2, 5).Any(
                        Function(j)
                            Dim C = B.GetPixel(P.X + i, P.Y + j)
                            Return C.R > 200 AndAlso C.G < 100 AndAlso C.B < 100
                        End Function))
                    Assert.True(Rosso, "h = 60 non passa per t = " & t)
                Next
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            DsMat.Locale = Cultura
            For Each Tabella As DataTable In DsMat.Tables
                If Not Tabella.Columns.Contains("CodiceDiagramma") Then Continue For
                For Each R As DataRow In Tabella.Select("CodiceDiagramma = '95'") : R.Delete() : Next
            Next
            DsMat.AcceptChanges()
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = Prima
            Programma.Forms.FrmGrafico.Grafico.Refresh()
        End Try
    End Sub
End Class
