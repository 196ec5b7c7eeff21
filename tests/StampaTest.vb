Imports System.Drawing.Printing

''' <summary>
''' The print jobs of the main window, rendered through the program's own PrintPage handlers into a
''' preview controller, and the diagram saved as an image by Salva Immagine.
''' </summary>
Public Class StampaTest

    Private Shared Function Pagine(ByVal Documento As PrintDocument) As PreviewPageInfo()
        Dim Anteprima As New PreviewPrintController
        Documento.PrintController = Anteprima
        Documento.Print()
        Return Anteprima.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Stampa (the diagram) and Stampe > Foglio Millimetrato print one page each on MdiInizio's
    ''' document; the grid stays inside its frame, also after a report (which is landscape).
    ''' </summary>
    <Fact>
    Public Sub DiagrammaEFoglioMillimetrato()
        AvviaProgramma()
        Dim M = Programma.Forms.MdiInizio
        Dim Documento As PrintDocument = M.StampaDocumento

        AddHandler Documento.PrintPage, AddressOf M.StampaDocumento_StampaPagina
        Dim Diagramma = Pagine(Documento)
        RemoveHandler Documento.PrintPage, AddressOf M.StampaDocumento_StampaPagina
        Assert.Equal(1, Diagramma.Length)
        Assert.True(Colorati(Diagramma(0).Image) > 2000, "diagramma non disegnato")

        Stampa_PuntiTrattamentoCorInAnteprima(DsCalcoli.PuntiTrattamentoCor.Clone)
        AddHandler Documento.PrintPage, AddressOf M.DocumentoStampa_StampaGriglia
        Dim Foglio = Pagine(Documento)
        RemoveHandler Documento.PrintPage, AddressOf M.DocumentoStampa_StampaGriglia
        Assert.Equal(1, Foglio.Length)
        Dim Immagine = Foglio(0).Image
        Dim Bordo As Integer = FoglioStampa.MargineSinistro + FoglioStampa.BaseAreaStampa
        Assert.True(Bordo < Immagine.Width, "griglia piu' larga della pagina")
        Assert.True(Colorati(Immagine, New Rectangle(0, 0, Bordo, Immagine.Height)) > 10000, "griglia non disegnata")
        Assert.Equal(0, Colorati(Immagine, New Rectangle(Bordo + 3, 0, Immagine.Width - Bordo - 3, Immagine.Height)))
    End Sub

    ''' <summary>
    ''' Stampa after the diagram type in use was deleted in Crea Diagramma (the diagram stays on
    ''' screen): the page setup and then the preview open, as for any other type.
    ''' </summary>
    <Fact>
    Public Sub StampaDopoAverCancellatoIlTipoInUso()
        AvviaProgramma()
        Dim Prima As String = CodiceDiagramma
        Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = "01"
        ' Cancella (BdnTipoDiagramma.RemoveCurrent) deletes the row of the type in use.
        Dim Riga = DsMat.TipoDiagramma.Select("CodiceDiagramma = '01'")(0)
        Riga.AcceptChanges()
        Riga.Delete()
        Dim Anteprima As Boolean
        QuandoAperta(Function(F) F.Controls.Find("button_ok", True).Length > 0, Sub(F) Premi(F, "button_ok"))
        QuandoAperta(Function(F) TypeOf F Is PrintPreviewDialog, Sub(F)
                                                                    Anteprima = True
                                                                    F.Close()
                                                                End Sub)
        Try
            Premi(Programma.Forms.MdiInizio, "CmdStampa")
            Assert.True(Anteprima, "anteprima non aperta")
        Finally
            Riga.RejectChanges()
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = Prima
        End Try
    End Sub

    ''' <summary>
    ''' MdiInizio's StampaGrafico draws the frame of the page from the left margin, as ClsGrafici's
    ''' does when the diagram fills the width.
    ''' </summary>
    <Fact>
    Public Sub StampaGraficoDiMdiInizioConLaCorniceAlMargine()
        AvviaProgramma()
        Dim M = Programma.Forms.MdiInizio
        Dim Documento As PrintDocument = M.StampaDocumento
        Dim Metodo = GetType(MdiInizio).GetMethod("StampaGrafico", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Disegna As PrintPageEventHandler = Sub(s, e) Metodo.Invoke(M, {e.Graphics, "S"})
        AddHandler Documento.PrintPage, Disegna
        Dim Pagina As Bitmap
        Try
            Pagina = New Bitmap(Pagine(Documento)(0).Image)
        Finally
            RemoveHandler Documento.PrintPage, Disegna
        End Try
        Dim Margine As Integer = Documento.DefaultPageSettings.Margins.Left
        Dim Cornice As Integer = Enumerable.Range(0, Pagina.Height).Count(Function(y) Pagina.GetPixel(Margine, y).ToArgb = Color.Blue.ToArgb)
        Assert.True(Cornice > 500, "cornice non al margine sinistro")
    End Sub

    ''' <summary>
    ''' Stampe > Punti Trattamento Cor (also Punti In Memoria's Stampa): one page for a few points,
    ''' more pages for many. Stampe > Trasformazioni: the table page (transformations and their
    ''' points) and the diagram page. Both leave the sample page portrait.
    ''' </summary>
    <Fact>
    Public Sub ReportPuntiETrasformazioni()
        AvviaProgramma()
        Dim Punti As DataTable = DsCalcoli.PuntiTrattamentoCor.Clone
        For i = 1 To 3 : AggiungePunto(Punti, "Q90" & i) : Next
        Dim Pochi = Stampa_PuntiTrattamentoCorInAnteprima(Punti)
        Assert.Equal(1, Pochi.Length)
        Assert.True(Colorati(Pochi(0).Image) > 3000)
        Assert.False(DocumentoCampione.DefaultPageSettings.Landscape)
        For i = 10 To 60 : AggiungePunto(Punti, "Q9" & i) : Next
        Dim Molti = Stampa_PuntiTrattamentoCorInAnteprima(Punti)
        Assert.True(Molti.Length > 1, "una pagina per 54 punti")
        Assert.All(Molti, Sub(Pagina) Assert.True(Colorati(Pagina.Image) > 3000))

        Dim Trasformazioni = DsCalcoli.TrasformazioneCor
        Try
            For i = 1 To 6 : AggiungePunto(DsCalcoli.PuntiTrattamentoCor, "Q9T" & i) : Next
            AggiungeTrasformazione("Q9TM", "MISC", "Q9T1", "Q9T2", "Q9T3")
            AggiungeTrasformazione("Q9TR", "RITC", "Q9T3", "Q9T4", "Q9T5")
            Dim Stampa As New ClsStampaTrasformazioni
            Stampa.FlagStampaDiretta = True
            Stampa.TabellaPunti = DsCalcoli.PuntiTrattamentoCor
            Stampa.TabellaDati = New DataView(Trasformazioni, "CodiceTrasformazione LIKE 'Q9T*'", "", DataViewRowState.CurrentRows).ToTable
            Dim Anteprima As New PreviewPrintController
            Stampa.Stampa_Documento.PrintController = Anteprima
            Stampa.Nometabella = "TrasformazioneCor"
            Dim Pagine = Anteprima.GetPreviewPageInfo()
            Assert.True(Stampa.StampaEffettuata)
            Assert.Equal(2, Pagine.Length)
            Assert.True(Colorati(Pagine(0).Image) > 5000, "tabella non disegnata")
            Assert.True(Colorati(Pagine(1).Image) > 20000, "diagramma non disegnato")
            Assert.False(DocumentoCampione.DefaultPageSettings.Landscape)
        Finally
            For Each Codice In {"Q9TM", "Q9TR"}
                If Trasformazioni.Rows.Find(Codice) IsNot Nothing Then Trasformazioni.Rows.Remove(Trasformazioni.Rows.Find(Codice))
            Next
            For i = 1 To 6
                Dim Riga = DsCalcoli.PuntiTrattamentoCor.Rows.Find("Q9T" & i)
                If Riga IsNot Nothing Then DsCalcoli.PuntiTrattamentoCor.Rows.Remove(Riga)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Progetto > Imposta Pagina: the margin chosen there frames the next report.
    ''' </summary>
    <Fact>
    Public Sub ImpostaPaginaValePerIlReportSeguente()
        AvviaProgramma()
        QuandoAperta(Function(F) F.Controls.Find("textbox_left", True).Length > 0,
                     Sub(F)
                         F.Controls.Find("textbox_left", True)(0).Text = "30"
                         Premi(F, "button_ok")
                     End Sub)
        Try
            Programma.Forms.MdiInizio.MnuImpostaPagina.PerformClick()
            Assert.InRange(DocumentoCampione.DefaultPageSettings.Margins.Left, 116, 120)
            Dim Pagina As New Bitmap(Stampa_PuntiTrattamentoCorInAnteprima(DsCalcoli.PuntiTrattamentoCor.Clone)(0).Image)
            Dim Cornice As Integer = Enumerable.Range(0, Pagina.Height).Count(Function(y) Pagina.GetPixel(FoglioStampa.MargineSinistro, y).ToArgb = Color.Blue.ToArgb)
            Assert.True(Cornice > 500, "cornice non al margine scelto")
        Finally
            ImpostaDocumentoCampione()
        End Try
    End Sub

    ''' <summary>
    ''' Salva Immagine writes the diagram, at the size it has on screen, into the file chosen.
    ''' </summary>
    <Fact>
    Public Sub SalvaImmagineScriveIlDiagramma()
        AvviaProgramma()
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath, "StampaTest_diagramma.png")
        If IO.File.Exists(File) Then IO.File.Delete(File)
        QuandoAperta(Function(F) F.Controls.OfType(Of Button).Any(Function(B) B.Text = "Save"),
                     Sub(F)
                         F.Controls.OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown AndAlso C.Text = "").Text = File
                         F.Controls.OfType(Of Button).First(Function(B) B.Text = "Save").PerformClick()
                     End Sub)
        Premi(Programma.Forms.MdiInizio, "CmdSalvaImmagine")

        Assert.True(IO.File.Exists(File), "immagine non salvata")
        Dim Grafico = Programma.Forms.FrmGrafico.Grafico
        Using Flusso = IO.File.OpenRead(File), Immagine = Image.FromStream(Flusso)
            Assert.Equal(Grafico.ClientSize, Immagine.Size)
            Assert.True(Colorati(Immagine) > 20000, "diagramma non nell'immagine")
        End Using
        IO.File.Delete(File)
    End Sub

    ''' <summary>
    ''' Stampe > Trasformazioni with a mixing and three other transformations, each with its own
    ''' three points: the points that do not fit on page 1 go on to page 2, then the diagram page
    ''' ends the job.
    ''' </summary>
    <Fact>
    Public Sub TrasformazioniConMescolamentoPuntiSullaPaginaSeguente()
        AvviaProgramma()
        Dim Trasformazioni = DsCalcoli.TrasformazioneCor
        Try
            For t = 1 To 4
                For k = 1 To 3 : AggiungePunto(DsCalcoli.PuntiTrattamentoCor, "Q8" & t & k) : Next
                AggiungeTrasformazione("Q8T" & t, If(t = 1, "MISC", "RITC"), "Q8" & t & 1, "Q8" & t & 2, "Q8" & t & 3)
            Next
            Dim Stampa As New ClsStampaTrasformazioni
            Stampa.FlagStampaDiretta = True
            Stampa.TabellaPunti = DsCalcoli.PuntiTrattamentoCor
            Stampa.TabellaDati = New DataView(Trasformazioni, "CodiceTrasformazione LIKE 'Q8T*'", "", DataViewRowState.CurrentRows).ToTable
            Dim Anteprima As New AnteprimaLimitata
            Stampa.Stampa_Documento.PrintController = Anteprima
            Stampa.Nometabella = "TrasformazioneCor"
            Assert.True(Stampa.StampaEffettuata, "pagine senza fine")
            Dim Pagine = Anteprima.GetPreviewPageInfo()
            Assert.Equal(3, Pagine.Length)
            Assert.True(Linee(Pagine(1).Image) > 10, "punti non sulla pagina 2")
        Finally
            For t = 1 To 4
                If Trasformazioni.Rows.Find("Q8T" & t) IsNot Nothing Then Trasformazioni.Rows.Remove(Trasformazioni.Rows.Find("Q8T" & t))
                For k = 1 To 3
                    Dim Riga = DsCalcoli.PuntiTrattamentoCor.Rows.Find("Q8" & t & k)
                    If Riga IsNot Nothing Then DsCalcoli.PuntiTrattamentoCor.Rows.Remove(Riga)
                Next
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Stampe > Trasformazioni with 20 transformations, more than page 1 holds, each with its own
    ''' three points: after the rows go on to page 2, the 60 points follow before the diagram page.
    ''' </summary>
    <Fact>
    Public Sub TrasformazioniSuPiuPaginePoiIPunti()
        AvviaProgramma()
        Dim Trasformazioni = DsCalcoli.TrasformazioneCor
        Try
            For t = 10 To 29
                For k = 1 To 3 : AggiungePunto(DsCalcoli.PuntiTrattamentoCor, "Q" & t & k) : Next
                AggiungeTrasformazione("QT" & t, "RITC", "Q" & t & 1, "Q" & t & 2, "Q" & t & 3)
            Next
            Dim Stampa As New ClsStampaTrasformazioni With {.FlagStampaDiretta = True, .TabellaPunti = DsCalcoli.PuntiTrattamentoCor}
            Stampa.TabellaDati = New DataView(Trasformazioni, "CodiceTrasformazione LIKE 'QT*'", "", DataViewRowState.CurrentRows).ToTable
            Dim Anteprima As New AnteprimaLimitata
            Stampa.Stampa_Documento.PrintController = Anteprima
            Stampa.Nometabella = "TrasformazioneCor"
            Assert.True(Stampa.StampaEffettuata, "pagine senza fine")
            Assert.True(Anteprima.GetPreviewPageInfo().Sum(Function(P) Linee(P.Image)) > 20 + 60, "punti non stampati")
        Finally
            For Each Riga In Trasformazioni.Select("CodiceTrasformazione LIKE 'QT*'") : Trasformazioni.Rows.Remove(Riga) : Next
            For Each Riga In DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto LIKE 'Q1*' OR CodicePunto LIKE 'Q2*'") : DsCalcoli.PuntiTrattamentoCor.Rows.Remove(Riga) : Next
        End Try
    End Sub

    ''' <summary>
    ''' A preview that stops a job running past 20 pages.
    ''' </summary>
    Private Class AnteprimaLimitata : Inherits PreviewPrintController
        Private Contate As Integer
        Public Overrides Function OnStartPage(ByVal Documento As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
            Contate += 1
            If Contate > 20 Then Throw New InvalidOperationException("pagine senza fine")
            Return MyBase.OnStartPage(Documento, e)
        End Function
    End Class

    ''' <summary>
    ''' ClsStampa.StampaCorpoReport prints the rows from RigaIniziale to RigaFinale, at most
    ''' RighePerPagina of them, one under the other, and reports success.
    ''' </summary>
    <Fact>
    Public Sub StampaCorpoReportStampaLeRigheChieste()
        Dim Report As New ClsStampa With {.RigaIniziale = 1, .RigaFinale = 10, .RighePerPagina = 3}
        With Report.DatiStampa
            .Testo = "Riga" : .Font = SystemFonts.DefaultFont : .Coloretesto = Brushes.Black : .PennaRettangolo = Pens.Black
            .DisegnaRettangolo = True : .RapportoAltezzaRiga = 2 : .PosiX = 100 : .PosiY = 100 : .Larghezza = 400 : .LarghezzaF = 400
        End With
        Dim Stampato As Boolean
        Dim Documento As New PrintDocument
        AddHandler Documento.PrintPage, Sub(s, e) Stampato = Report.StampaCorpoReport(e)
        Dim Pagina = Pagine(Documento)(0).Image
        Assert.True(Stampato)
        Assert.Equal(4, Linee(Pagina))
    End Sub

    Private Shared Function Stampa_PuntiTrattamentoCorInAnteprima(ByVal Punti As DataTable) As PreviewPageInfo()
        Dim Stampa As New ClsStampaTrasformazioni
        Stampa.FlagStampaDiretta = True
        Stampa.TabellaDati = Punti
        Dim Anteprima As New PreviewPrintController
        Stampa.Stampa_Documento.PrintController = Anteprima
        Stampa.Nometabella = "PuntiTrattamentoCor"
        Assert.True(Stampa.StampaEffettuata)
        Return Anteprima.GetPreviewPageInfo()
    End Function

    Private Shared Sub AggiungePunto(ByVal Tabella As DataTable, ByVal Codice As String)
        Dim Riga = Tabella.NewRow()
        Riga("CodicePunto") = Codice : Riga("CodiceLavoro") = CodiceLavoroCor : Riga("Etichetta") = Codice.Substring(2)
        Riga("CodiceTrasformazione") = "Q9"
        Riga("t_bs") = 25.0! : Riga("UR") = 0.5! : Riga("x") = 0.01! : Riga("h") = 50.6! : Riga("v_s") = 0.86! : Riga("Q_m") = 0.3!
        Tabella.Rows.Add(Riga)
    End Sub

    Private Shared Sub AggiungeTrasformazione(ByVal Codice As String, ByVal Tipo As String, ByVal P1 As String, ByVal P2 As String, ByVal P3 As String)
        Dim Riga = DsCalcoli.TrasformazioneCor.NewRow()
        Riga("CodiceTrasformazione") = Codice : Riga("CodiceLavoro") = CodiceLavoroCor : Riga("CodiceTipoTrasformazione") = Tipo
        Riga("TracciaBreve") = "Prova " & Tipo : Riga("Posizione") = 9000 + DsCalcoli.TrasformazioneCor.Rows.Count : Riga("CodicePuntoIn") = P1 : Riga("CodicePuntoFin") = P2 : Riga("CodicePunto3") = P3
        DsCalcoli.TrasformazioneCor.Rows.Add(Riga)
    End Sub

    ''' <summary>
    ''' Il titolo del report sta in una fascia colorata e bordata: il bordo si vede anche sopra, non
    ''' coperto dal colore della fascia.
    ''' </summary>
    <Fact>
    Public Sub TitoloDelReportColoratoConIlBordoSopra()
        AvviaProgramma()
        Dim Punti As DataTable = DsCalcoli.PuntiTrattamentoCor.Clone
        AggiungePunto(Punti, "Q901")
        Using Pagina As New Bitmap(Stampa_PuntiTrattamentoCorInAnteprima(Punti)(0).Image)
            Dim Fascia = From y In Enumerable.Range(0, Pagina.Height) From x In Enumerable.Range(0, Pagina.Width)
                         Where Pagina.GetPixel(x, y).ToArgb = Color.Bisque.ToArgb Select New Point(x, y)
            Dim Primo As Point = Fascia.First()
            Dim Sopra = Pagina.GetPixel(Primo.X + 20, Primo.Y - 1)
            Assert.True(Sopra.R < 128 AndAlso Sopra.G < 128 AndAlso Sopra.B < 128, "bordo coperto dal colore: " & Sopra.ToString)
        End Using
    End Sub
End Class

''' <summary>
''' Helpers for the windows the program opens: pixels drawn on a page or image, and modal windows
''' driven by a timer that the modal loop of ShowDialog pumps.
''' </summary>
Friend Module Modali

    ''' <summary>
    ''' Pixels (one in four) that are neither white nor transparent.
    ''' </summary>
    Friend Function Colorati(ByVal Immagine As Image, Optional ByVal Zona As Rectangle = Nothing) As Integer
        If Zona.IsEmpty Then Zona = New Rectangle(Point.Empty, Immagine.Size)
        Zona.Intersect(New Rectangle(Point.Empty, Immagine.Size))
        Dim Conta As Integer = 0
        Using Copia As New Bitmap(Immagine)
            For x As Integer = Zona.Left To Zona.Right - 1 Step 2
                For y As Integer = Zona.Top To Zona.Bottom - 1 Step 2
                    Dim C = Copia.GetPixel(x, y)
                    If C.A > 0 AndAlso (C.R < 230 OrElse C.G < 230 OrElse C.B < 230) Then Conta += 1
                Next
            Next
        End Using
        Return Conta
    End Function

    ''' <summary>
    ''' Dark horizontal lines of 300 pixels or more (the borders of table rows).
    ''' </summary>
    Friend Function Linee(ByVal Immagine As Image) As Integer
        Dim Conta As Integer = 0, Prima As Boolean = False
        Using Copia As New Bitmap(Immagine)
            For y As Integer = 0 To Copia.Height - 1
                Dim Scuri As Integer = 0
                For x As Integer = 0 To Copia.Width - 1 Step 2
                    Dim C = Copia.GetPixel(x, y)
                    If C.A > 0 AndAlso C.R < 100 AndAlso C.G < 100 AndAlso C.B < 100 Then Scuri += 1
                Next
                If Scuri >= 150 AndAlso Not Prima Then Conta += 1
                Prima = Scuri >= 150
            Next
        End Using
        Return Conta
    End Function

    ''' <summary>
    ''' Runs Azione on the first visible window that Cerca accepts; a window still open 5 s later is
    ''' closed, so a test fails instead of hanging.
    ''' </summary>
    Friend Sub QuandoAperta(ByVal Cerca As Func(Of Form, Boolean), ByVal Azione As Action(Of Form))
        Dim Orologio As New Timer With {.Interval = 100}
        Dim Trovata As Form = Nothing
        Dim Attese As Integer = 0
        AddHandler Orologio.Tick,
            Sub()
                Attese += 1
                If Trovata Is Nothing Then
                    Trovata = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Visible AndAlso Cerca(F))
                    If Trovata IsNot Nothing Then
                        Attese = 0
                        Azione(Trovata)
                    ElseIf Attese > 150 Then
                        Orologio.Stop()
                    End If
                ElseIf Trovata.IsDisposed OrElse Not Trovata.Visible Then
                    Orologio.Stop()
                ElseIf Attese > 50 Then
                    Orologio.Stop()
                    Trovata.Close()
                End If
            End Sub
        Orologio.Start()
    End Sub
End Module
