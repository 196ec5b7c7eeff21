''' <summary>
''' The forms and classes written for the main window's calls: the information window, the coil
''' data dialog, the print preview with printer choice, and the two constant-humidity-ratio menus.
''' </summary>
Public Class MancantiTest

    ''' <summary>
    ''' ? > Informa shows the program's notice in a modal window that its button closes.
    ''' </summary>
    <Fact>
    Public Sub InformaSiApreModaleESiChiude()
        AvviaProgramma()
        Dim Info = Programma.Forms.FrmInforma
        Dim Testo As String = Nothing, Modale As Boolean
        QuandoAperta(Function(F) F Is Info,
                     Sub(F)
                         Testo = Info.EtiNotifica.Text & Info.EtiVersione.Text
                         Modale = Info.Modal
                         Info.CmdChiudi.PerformClick()
                     End Sub)
        Programma.Forms.MdiInizio.MnuInforma.PerformClick()
        Assert.True(Modale)
        Assert.Contains("diagrammi psicrometrici", Testo)
        Assert.Contains("Versione", Testo)
        Assert.False(Info.Visible)
    End Sub

    ''' <summary>
    ''' The coil dialog, used as ApreQuadroDatiBatteria uses it, writes the typed bypass factor and
    ''' coil temperature into the given coil; a blank box writes -2000; Annulla writes nothing.
    ''' </summary>
    <Fact>
    Public Sub DatiBatteriaScriveNellaBatteria()
        AvviaProgramma()
        Dim Batteria As New ClsBatteriaRaffreddamento
        Dim Dialogo = Programma.Forms.FrmDatiBatteria
        Dim Mostrati As String = Nothing
        Dim Scrive = Sub(ByPass As String, Temperatura As String, Tasto As Button)
                         QuandoAperta(Function(F) F Is Dialogo,
                                      Sub(F)
                                          Mostrati = Dialogo.TxtFattoreByPass.Text & "|" & Dialogo.TxtTemperaturaBat.Text
                                          Dialogo.TxtFattoreByPass.Text = ByPass
                                          Dialogo.TxtTemperaturaBat.Text = Temperatura
                                          Tasto.PerformClick()
                                      End Sub)
                         Dialogo.C_Batteria = Batteria
                         Dialogo.ShowDialog()
                     End Sub

        Scrive("15", "10", Dialogo.CmdOK)
        Assert.Equal("|", Mostrati)
        Assert.Equal(15.0!, Batteria.FattoreByPass)
        Assert.Equal(10.0!, Batteria.TemperaturaBatteria)

        Scrive("", "12", Dialogo.CmdOK)
        Assert.Equal("15|10", Mostrati)
        Assert.Equal(-2000.0!, Batteria.FattoreByPass)
        Assert.Equal(12.0!, Batteria.TemperaturaBatteria)

        Scrive("30", "8", Dialogo.CmdAnnulla)
        Assert.Equal(-2000.0!, Batteria.FattoreByPass)
        Assert.Equal(12.0!, Batteria.TemperaturaBatteria)
        Assert.False(Dialogo.Visible)
    End Sub

    ''' <summary>
    ''' Stampe > Diagramma goes through the page setup to ClsPrintPreviewDialogSelectPrinter with
    ''' MdiInizio's document, whose page the preview draws, the second time as well; its printer
    ''' button opens the choice of printer.
    ''' </summary>
    <Fact>
    Public Sub AnteprimaRiceveIlDocumentoELoDisegna()
        AvviaProgramma()
        Dim M = Programma.Forms.MdiInizio
        For Volta As Integer = 1 To 2
            Dim Documento As Printing.PrintDocument = Nothing
            Dim Pagina As Integer = 0, Stampante As Boolean = False
            QuandoAperta(Function(F) F.Controls.Find("button_ok", True).Length > 0, Sub(F) F.Close())
            QuandoAperta(Function(F) TypeOf F Is ClsPrintPreviewDialogSelectPrinter,
                         Sub(F)
                             Dim Anteprima = CType(F, ClsPrintPreviewDialogSelectPrinter)
                             Documento = Anteprima.Document
                             Dim Controllo = Anteprima.PrintPreviewControl
                             Using Immagine As New Bitmap(Controllo.Width, Controllo.Height)
                                 Controllo.DrawToBitmap(Immagine, New Rectangle(Point.Empty, Immagine.Size))
                                 For x As Integer = 0 To Immagine.Width - 1 Step 2
                                     For y As Integer = 0 To Immagine.Height - 1 Step 2
                                         If Immagine.GetPixel(x, y).ToArgb = Color.White.ToArgb Then Pagina += 1
                                     Next
                                 Next
                             End Using
                             ' Mono's toolbar: its first button, Print, chooses the printer and prints there.
                             QuandoAperta(Function(G) G IsNot F AndAlso G.Text = "Print",
                                          Sub(G)
                                              Stampante = True
                                              G.Close()
                                          End Sub)
                             Dim Barra = F.Controls.OfType(Of ToolBar).First
                             GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Barra, {New ToolBarButtonClickEventArgs(Barra.Buttons(0))})
                             F.Close()
                         End Sub)
            M.MnuStampaDiagrama.PerformClick()
            Assert.Same(M.StampaDocumento, Documento)
            Assert.StartsWith("Diagramma Psicrometrico", Documento.DocumentName)
            Assert.True(Pagina > 500, "pagina non disegnata alla volta " & Volta)
            Assert.True(Stampante, "scelta della stampante non aperta")
        Next
    End Sub

    ''' <summary>
    ''' Trattamenti > Riscaldamento / Raffreddamento Titolo Costante open FrmRiscRaffTit_cost in
    ''' heating or cooling.
    ''' </summary>
    <Fact>
    Public Sub TitoloCostanteApreIlQuadroNelModoDelMenu()
        AvviaProgramma()
        Dim M = Programma.Forms.MdiInizio
        Dim Quadro = Programma.Forms.FrmRiscRaffTit_cost
        For Each Menu In {M.MnuRiscTitoloCost, M.MnuRaffTitoloCost}
            Menu.PerformClick()
            Assert.True(M.TlpTrasformazioni.Controls.Contains(Quadro) AndAlso Quadro.Visible)
            Assert.Equal(Menu Is M.MnuRiscTitoloCost, Quadro.CkRiscaldamento.Checked)
            Assert.Equal(Menu Is M.MnuRaffTitoloCost, Quadro.CkRaffreddamento.Checked)
            ' Closing an unsaved transformation asks whether to save it: No.
            QuandoAperta(Function(F) F IsNot Quadro AndAlso F.Controls.OfType(Of Button).Any(Function(B) B.Text.Replace("&", "") = "No"),
                         Sub(F) F.Controls.OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = "No").PerformClick())
            Premi(Quadro, "CmdChiudi")
            Assert.False(M.TlpTrasformazioni.Controls.Contains(Quadro))
        Next
    End Sub
End Class
