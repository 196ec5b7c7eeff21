Imports System.Reflection
Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.VbGestisciArchivi

''' <summary>
''' DsCalcoli (DtsCalcoli): the points and transformations of the current work, as the program
''' stores, shows, saves at exit and reads back at start.
''' </summary>
Public Class CalcoliTest

    ''' <summary>Riscaldamento a titolo costante (Salva del suo quadro): codice della trasformazione salvata.</summary>
    Private Shared Function SalvaRiscaldamento(t1 As Single, ur1 As Single, t2 As Single, portata As Single) As String
        CancellaTrasformazioneDatasetCor("")
        Dim C As New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_")
        C.PortataCodiceUM(False) = "kgh"
        C.TemperaturaP1(False) = t1
        C.UmiditaRelativaP1(False) = ur1
        C.TemperaturaP2(False) = t2
        C.PortataP1(False) = portata
        Assert.True(C.CalcolaTrasformazione())
        Dim Codice As String = "NUOVA"
        SalvaTrasformazione(Codice, C)
        Return Codice
    End Function

    <Fact>
    Public Sub TrasformazioneSalvata_PuntiTrasformazioneEGriglie()
        AvviaProgramma()
        Dim Codice As String = SalvaRiscaldamento(20, 50, 35, 3600)
        Try
            Assert.StartsWith("RRTC", Codice)
            Dim T = DsCalcoli.TrasformazioneCor.FindByCodiceTrasformazione(Codice)
            Dim P1 = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto(CStr(T("CodicePuntoIn")))
            Dim P2 = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto(CStr(T("CodicePuntoFin")))
            Dim P3 = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto(CStr(T("CodicePunto3")))
            For Each P In {P1, P2, P3}
                Assert.Equal(Codice, P("CodiceTrasformazione"))
            Next
            ' The points' values, checked apart: constant x, h from t and x, 1 kg/s of dry air.
            Dim x1 As Double = P1("x")
            Assert.Equal(20, CDbl(P1("t_bs")), 1)
            Assert.Equal(35, CDbl(P2("t_bs")), 1)
            Assert.Equal(x1, CDbl(P2("x")), 4)
            Assert.InRange(x1, 0.0068, 0.0078)
            Assert.Equal(Entalpia(20, x1), CDbl(P1("H")), 0)
            Assert.Equal(Entalpia(35, x1), CDbl(P2("H")), 0)
            ' The expression columns read their points through Rel_CodicePunto_IN / _FIN / _3.
            Assert.Equal(P1("H"), T("C_PuntoIn_H"))
            Assert.Equal(P1("x"), T("C_PuntoIn_X"))
            Assert.Equal(P2("H"), T("C_PuntoFin_H"))
            Assert.Equal(P2("Q_mkgh"), T("C_PuntoFin_Q_mkgh"))
            Assert.Equal(P3("H"), T("C_Punto3_H"))
            Assert.Equal(P1("EtichettaStampa"), T("C_PuntoIn_Etich"))
            Assert.Equal(CDbl(P2("H")) - CDbl(P1("H")), CDbl(T("D_h")), 1)
            ' MdiInizio's tables: the transformation in GrdTrasformazioniCor, its points in GrdPuntiTrattamentoCor.
            Dim M = Programma.Forms.MdiInizio
            Assert.Contains(Codice, M.GrdTrasformazioniCor.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.DataBoundItem("CodiceTrasformazione"))))
            Assert.Equal({CStr(T("CodicePuntoIn")), CStr(T("CodicePuntoFin")), CStr(T("CodicePunto3"))}.OrderBy(Function(c) c),
                         M.GrdPuntiTrattamentoCor.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.DataBoundItem("CodicePunto"))).OrderBy(Function(c) c))
        Finally
            CancellaTrasformazioneDatasetCor(Codice)
        End Try
    End Sub

    <Fact>
    Public Sub DatiCalcoloXml_ScrittoAllUscita_RilettoAllAvvio()
        AvviaProgramma()
        Dim Codice As String = SalvaRiscaldamento(22, 40, 30, 1800)
        Dim Prima As DataSet = DsCalcoli.Copy()
        Dim Legge = GetType(VbAvvioPsicrometrico).GetMethod("Legge_DsCalcolo_XML", BindingFlags.NonPublic Or BindingFlags.Static)
        ' The program runs from its own folder: the file is written in the current folder and looked for beside the program.
        Dim Cartella As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Application.StartupPath
        Try
            ' Chiudi (and the end of Main) write DatiCalcolo.XML; the next start reads it into DsCalcoli.
            BackupDati_Calcolo_XML()
            DsCalcoli.Clear()
            Assert.True(CBool(Legge.Invoke(Nothing, Nothing)))
            Assert.Equal(Prima.GetXml(), DsCalcoli.GetXml())
            Dim T = DsCalcoli.TrasformazioneCor.FindByCodiceTrasformazione(Codice)
            Assert.Equal(DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto(CStr(T("CodicePuntoFin")))("H"), T("C_PuntoFin_H"))
        Finally
            IO.File.Delete("DatiCalcolo.XML")
            IO.File.Delete("PuntiTrattamento.cor")
            Environment.CurrentDirectory = Cartella
            CancellaTrasformazioneDatasetCor(Codice)
        End Try
    End Sub

    <Fact>
    Public Sub ClicSulDiagrammaAggiungePunto_RotellaZoom()
        AvviaProgramma()
        Dim G As PictureBox = Programma.Forms.FrmGrafico.Grafico
        G.Refresh()
        Application.DoEvents()
        Dim x As Integer = G.Width * 0.6, y As Integer = G.Height * 0.5
        Try
            ' Left click at zoom 1: one point 'SING' (X_M) at the place clicked.
            Mouse(G, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            Dim R = PuntiSing()
            Assert.Single(R)
            Assert.Equal("X_M", R(0)("Etichetta"))
            Assert.True(G.Focused)
            Dim t As Double = R(0)("t_bs"), xt As Double = R(0)("x")
            Assert.InRange(t, 5, 45)
            Assert.Equal(Entalpia(t, xt), CDbl(R(0)("H")), 0)
            ' A click elsewhere moves it: still one point, another temperature.
            Mouse(G, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x - 100, y, 0))
            R = PuntiSing()
            Assert.Single(R)
            Dim t2 As Double = R(0)("t_bs")
            Assert.True(t2 < t - 1)
            ' The wheel zooms; while zoomed a left click adds nothing; the middle button resets the zoom.
            Mouse(G, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, x, y, 120))
            Mouse(G, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            Assert.Equal(t2, CDbl(PuntiSing().Single()("t_bs")), 3)
            Mouse(G, "OnMouseClick", New MouseEventArgs(MouseButtons.Middle, 1, x, y, 0))
            Mouse(G, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            Assert.Equal(t, CDbl(PuntiSing().Single()("t_bs")), 1)
        Finally
            For Each Riga In PuntiSing() : Riga.Delete() : Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
            G.Refresh()
        End Try
    End Sub

    <Fact>
    Public Sub ChiaviERelazioni_CodiciLiberi_Collegamenti_Cancellazione()
        AvviaProgramma()
        Dim Codice As String = SalvaRiscaldamento(18, 60, 28, 2000)
        Dim Codice2 As String = ""
        Try
            Dim T = DsCalcoli.TrasformazioneCor.FindByCodiceTrasformazione(Codice)
            Dim P1 = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto(CStr(T("CodicePuntoIn")))
            ' Keys: a second transformation gets the next free codes, for itself and for its points;
            ' a code already stored is not stored twice.
            Codice2 = SalvaRiscaldamento(18, 60, 25, 2000)
            Dim T2 = DsCalcoli.TrasformazioneCor.FindByCodiceTrasformazione(Codice2)
            Assert.NotEqual(Codice, Codice2)
            Assert.NotEqual(CStr(T("CodicePuntoIn")), CStr(T2("CodicePuntoIn")))
            Dim Punto As New ClsPuntoDiagramma
            Punto.EtichettaPredefinita = "A"
            Assert.StartsWith("A", Punto.CodicePunto)
            Assert.NotEqual(CStr(T("CodicePuntoIn")), Punto.CodicePunto)
            Assert.False(Punto.AggiungePuntoIntabella(CStr(T("CodicePuntoIn"))))
            Punto.RimuovePuntoInTabella(Punto.CodicePunto)
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
            Assert.Null(DsCalcoli.LavoroCor.Rows.Find("ZZ_NESSUN"))
            Assert.Null(DsCalcoli.TrasformazioneComplessa.Rows.Find("ZZZZ99"))
            ' Relations: the transformation follows its points' rows.
            P1("H") = 99.5F
            P1("EtichettaPuntoCollegato") = "ZZ"
            Assert.Equal(99.5F, T("C_PuntoIn_H"))
            Assert.Equal("ZZ", T("C_PuntoIn_Etich"))
            Assert.NotEqual(99.5F, T2("C_PuntoIn_H"))
            ' Deleting a transformation takes its points with it, and only its own.
            CancellaTrasformazioneDatasetCor(Codice)
            Assert.Null(DsCalcoli.TrasformazioneCor.FindByCodiceTrasformazione(Codice))
            Assert.Empty(DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = '" & Codice & "'"))
            Assert.Equal(3, DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = '" & Codice2 & "'").Length)
        Finally
            CancellaTrasformazioneDatasetCor(Codice)
            CancellaTrasformazioneDatasetCor(Codice2)
        End Try
    End Sub
End Class
