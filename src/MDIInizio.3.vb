' Main MDI window logic that runs menu and toolbar commands for a psychrometric diagram program.
' ControllaPresenzaDati checks prerequisites in a cumulative chain. It needs project data, then a
' zone and a chosen zone, then the inner and outer ambient points. Printing runs through
' CmdStampa_Click, which attaches StampaDocumento_StampaPagina to the shared StampaDocumento only
' while the preview dialog is open. The page drawing is delegated to ClsGrafici. The form shares
' DsProgettoCor, DsMat, DatiLimitiDiagramma and StampaDocumento with the rest of the program.
' AggiornaPanels and DrawCustomStatusBarPanel show the current diagram type's limits in
' BarraStato.
Partial Public Class MdiInizio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates a command by its sender name and returns False at the first missing prerequisite,
    ''' after a critical message. MnuDatiZone needs a project row. MnuDatiAmbienti also needs zone
    ''' rows and a chosen zone code. mnuTrattamenti_UTA additionally needs both ambient points. Any
    ''' other name returns True at once, and e is not read.
    ''' </summary>
    Private Function ControllaPresenzaDati(ByVal sender As Object, ByVal e As EventArgs) As Boolean
        If sender.name = "MnuDatiZone" Or sender.name = "MnuDatiAmbienti" Or sender.name = "mnuTrattamenti_UTA" Then
            If DsProgettoCor.Progetto.Count = 0 Then
                Dim Messaggio As String
                Messaggio = "Nessun dato relativo a progetto corrente  " & vbCrLf
                Messaggio = Messaggio & vbCrLf
                Messaggio = Messaggio & "Necessario Inserire dati progetto "
                MsgBox(Messaggio, MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If
        End If
        'Controlla la presenza della zona corrente
        If sender.name = "MnuDatiAmbienti" Or sender.name = "mnuTrattamenti_UTA" Then
            ' Having zone rows is not enough: a zone must also be selected, so an empty
            ' CodiceZonaCorrente fails too.
            If DsProgettoCor.Zone.Count = 0 Then
                Dim Messaggio As String
                Messaggio = "Nessuna zona climatica  In memoria  " & vbCrLf
                Messaggio = Messaggio & vbCrLf
                Messaggio = Messaggio & "Necessario Inserire dati almeno una zona climatica "
                MsgBox(Messaggio, MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If
            If CAV_ProgettoCor.CodiceZonaCorrente = "" Then
                Dim Messaggio As String
                Messaggio = "Necessario scegliere zona climatica "
                MsgBox(Messaggio, MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If
        End If

        If sender.name = "mnuTrattamenti_UTA" Then 'Quadro Punti ambienti
            Dim VerificaAmbInt As Boolean = False
            Dim VerificaAmbEst As Boolean = False
            Dim NumIterazione As Integer = 0
            ' Each pass asks ControllaMemorizzazionePuntiAmbiente, which reports through the two
            ' ByRef flags which points exist. If a point is missing, the message names it and
            ' FrmPuntiAmbienti opens modally so the user can enter it, then the check repeats. If
            ' the user closes the dialog ten times without entering the points, the function gives
            ' up and returns False.
            Do
                If ControllaMemorizzazionePuntiAmbiente(VerificaAmbInt, VerificaAmbEst) = False Then
                    ' If the check fails while both flags come back True, no message is shown, but
                    ' the dialog still opens.
                    If VerificaAmbInt = False And VerificaAmbEst = False Then
                        MsgBox("Mancano i punti ambienti esterno ed interno, necessario inserirli", MsgBoxStyle.Critical, "Attenzione")
                    ElseIf VerificaAmbInt = False Then
                        MsgBox("Manca il punto ambiente interno, necessario inserirlo", MsgBoxStyle.Critical, "Attenzione")
                    ElseIf VerificaAmbEst = False Then
                        MsgBox("Manca il punto ambiente esterno, necessario inserirlo", MsgBoxStyle.Critical, "Attenzione")
                    End If
                    FrmPuntiAmbienti.ShowDialog()
                Else
                    Exit Do
                End If
                ' The counter rises only on failed passes, because a successful check leaves
                ' through Exit Do first.
                NumIterazione += 1
                If NumIterazione >= 10 Then
                    MsgBox("Troppe Iterazioni - Il quadro viene chiuso", MsgBoxStyle.Critical, "Attenzione")
                    Return False

                End If
            Loop

        End If
        Return True
    End Function
    ''' <summary>
    ''' Shared handler for the twelve transformation menu items. It clears the base calculation data
    ''' before every opening so the new panel starts from empty results. It then passes the clicked
    ''' item's name to ApreQuadro, with an empty form name.
    ''' </summary>
    Private Sub ApreQuadriTrasformazioni(ByVal sender As Object, ByVal e As EventArgs) Handles MnuAmbienteImpianto.Click, MnuRaffTitoloCost.Click, MnuRaffreddaeDeumidifica.Click, MnuRettaAmbiente.Click, MnuRettaCarichiEsercizio.Click, MnuRiscRaffTitoloCost.Click, MnuRiscTitoloCost.Click, MnuUmiditaRelativaCostante.Click, MnuUmidifica_conAcquaLiquida.Click, MnuUmidifica_conIniezioneVapore.Click, MnuUmidificaSaturazioneAdiabatica.Click, MnuMiscela.Click
        Try
            Dim NomeForm As String = sender.tag
            Call CancellaDatiCalcolo_Base()
            NomeForm = ""
            Call ApreQuadro(sender.name, NomeForm)
        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Apre quadro Trasformazione")
        End Try
    End Sub
    ''' <summary>
    ''' Routes by menu item name to the matching print routine, always passing False. Unmatched
    ''' names do nothing.
    ''' </summary>
    Private Sub MnuStampa_Varie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuStampa_PuntiTrattamentoCor.Click, MnuStampa_Trasformazioni.Click
        Try
            Select Case sender.name
                Case "MnuStampa_PuntiTrattamentoCor"
                    Call Stampa_PuntiTrattamentoCor(False)
                Case "MnuStampa_Trasformazioni"
                    Call Stampa_TrasformazioneCor(False)
                Case "MnuFoglioMillimetrato"
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Stampa")
        End Try
    End Sub
    ''' <summary>
    ''' Utility commands dispatched by menu item name. Names not listed fall through without action.
    ''' </summary>
    Private Sub MnuInformazioni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuInforma.Click, MnuCalcolatrice.Click, MnuAzzeraDatiMat.Click, MnuAzzeraDatiProgettoCorrente.Click, MnuRicalcolaDatiMat.Click
        Try
            Select Case sender.name
                Case "MnuAzzeraDatiProgettoCorrente"
                    DsProgettoCor.Clear()
                    ' AcceptChanges after Clear commits the removals, so the emptied dataset
                    ' carries no pending deletions. Then the saved project and calculation XML
                    ' files are removed.
                    DsProgettoCor.AcceptChanges()
                    Call Cancella_DatiProgettoCor_XML()
                    Call Cancella_DatiCalcolor_XML()
                Case "MnuCalcolatrice"
                    'Apre la calcolatrice
                    Dim startInfo As ProcessStartInfo = New ProcessStartInfo("Calc.exe", 1)
                    Process.Start(startInfo)
                Case "MnuAzzeraDatiMat"
                    Try
                        ' The diagram data file lives next to the executable and is deleted only
                        ' if present. A failure is reported here and does not reach the outer
                        ' handler.
                        If My.Computer.FileSystem.FileExists(IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml")) Then
                            My.Computer.FileSystem.DeleteFile(IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml"))
                        End If
                    Catch ex As Exception
                        MostraErrore(ex, "Elimina " & "DatiDiagramma.xml", "")
                    End Try
                Case "MnuRicalcolaDatiMat"
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                    ' The reset must come before the recalculation so the tables are rebuilt from
                    ' empty rather than appended to. The wait cursor covers both steps.
                    Call CAV_Tabelle_Valori_UR_H.AzzeraDsMat()
                    Call CAV_Tabelle_Valori_UR_H.CalcolaValoriCompleti()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Case "MnuInforma"
                    FrmInforma.ShowDialog()
                Case Else
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Informazioni")
        End Try


    End Sub
    Private Sub CmdChiudeTrasformazione_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TlpTrasformazioni.Visible = False
    End Sub

    ''' <summary>
    ''' Owner-draw routine for a status bar panel. It paints the panel background AliceBlue and
    ''' centres the panel text both ways, using BarraStato's font.
    ''' </summary>
    Private Sub DrawCustomStatusBarPanel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.StatusBarDrawItemEventArgs)

        e.Graphics.FillRectangle(System.Drawing.Brushes.AliceBlue, e.Bounds)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        e.Graphics.DrawString(e.Panel.Text, BarraStato.Font, Brushes.DarkBlue, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height), sf)
    End Sub

    Private Sub CmdDiagramma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDiagramma.Click
        FrmScegliDiagramma.ShowDialog()
    End Sub

    ''' <summary>
    ''' Forwards the diagram print menu item to the same routine as the toolbar button, so both
    ''' follow one print path.
    ''' </summary>
    Friend Sub Stampa(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuStampaDiagrama.Click
        Call CmdStampa_Click(sender, e)
    End Sub
    Private Sub CmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStampa.Click

        ' The type name comes from the TipoDiagramma row of the current diagram code. A code with
        ' no row (the type in use deleted in Crea Diagramma) leaves the name empty, and the
        ' diagram on screen is printed all the same.
        Dim CodiceDiagramma As String = DatiLimitiDiagramma.CodiceDiagramma
        ' Only the first matching TipoDiagramma row supplies the type name used in the document
        ' title.
        Dim stringa = "CodiceDiagramma Like '" & CodiceDiagramma & "'"
        Dim result() = DsMat.TipoDiagramma.Select(stringa)
        Dim Tipo As String = ""
        If result.Length > 0 Then Tipo = result(0)("Tipo")

        Dim Stampante As New ClsPrintPreviewDialogSelectPrinter
        With StampaDocumento
            .DocumentName = "Diagramma Psicrometrico - " & Tipo
            ' The page handler is attached only for this print run and removed after the preview
            ' closes. Repeated prints therefore never stack several handlers on StampaDocumento.
            AddHandler StampaDocumento.PrintPage, AddressOf StampaDocumento_StampaPagina
            ' Margins in PageSettings are in hundredths of an inch, so the values go through
            ' TrasformainCentPollici. The bottom margin is one unit larger than the other three.
            .DefaultPageSettings.Margins.Bottom = TrasformainCentPollici(6)
            .DefaultPageSettings.Margins.Left = TrasformainCentPollici(5)
            .DefaultPageSettings.Margins.Right = TrasformainCentPollici(5)
            .DefaultPageSettings.Margins.Top = TrasformainCentPollici(5)
        End With
        Dim PageSetup As New PageSetupDialog
        With PageSetup
            .EnableMetric = True
            .Document = StampaDocumento
            ' The dialog starts from the margins just set, so the user sees and edits those
            ' defaults.
            .PageSettings.Margins = StampaDocumento.DefaultPageSettings.Margins
        End With
        ' On Cancel the defaults set above are kept, and the preview is still shown.
        If PageSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            StampaDocumento.DefaultPageSettings.Landscape = PageSetup.PageSettings.Landscape
            StampaDocumento.DefaultPageSettings.Margins = PageSetup.PageSettings.Margins
            StampaDocumento.DefaultPageSettings.PrinterSettings = PageSetup.PrinterSettings
        End If
        Try

            Stampante.Document = StampaDocumento
            Stampante.ShowDialog()

        Catch ex As Exception
            MostraErrore(ex, "Stampa", "")
        End Try
        ' Runs even when the preview fails, because the exception is caught above.
        RemoveHandler StampaDocumento.PrintPage, AddressOf StampaDocumento_StampaPagina

    End Sub
    ''' <summary>
    ''' PrintPage handler that hands the page's Graphics and StampaDocumento to
    ''' ClsGrafici.StampaGrafico in "S" mode. Any drawing exception is caught and not shown.
    ''' </summary>
    Friend Sub StampaDocumento_StampaPagina(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try


            Dim Grafici As New ClsGrafici
            Dim MyPicture As PictureBox
            MyPicture = FrmGrafico.Grafico

            Dim G12 As Graphics = e.Graphics

            Grafici.StampaGrafico(G12, "S", StampaDocumento)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub CmdTabelle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTabelle.Click
        'Carica tabella
        FrmTabelleDati.Show()
    End Sub
    ''' <summary>
    ''' MnuPuntiAmbienti opens the ambient points dialog, and every other sender opens the single
    ''' point calculation dialog.
    ''' </summary>
    Private Sub CmdCalcoliValoriPunto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcoliValoriPunto.Click, MnuCalcoloValori.Click, mnuPuntoSingolo.Click, MnuPuntiAmbienti.Click
        Try
            Select Case sender.name
                Case "MnuPuntiAmbienti"
                    FrmPuntiAmbienti.ShowDialog()
                Case Else
                    ' The panels' C buttons open it with Scegli and hide Salva; from here it saves.
                    FrmCalcoliValoriPunto.CmdSalva.Visible = True
                    FrmCalcoliValoriPunto.ShowDialog()
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Caoclo Valori Punto")
        End Try
    End Sub
    ''' <summary>
    ''' Lays out a printed page from StampaDocumento's settings. It draws a border, a caption below
    ''' it, then the diagram and the current work through ClsGrafici in "S" mode.
    ''' </summary>
    Private Sub StampaGrafico(ByRef OggettoGrafico As System.Drawing.Graphics, ByVal TipoGraf As String)
        'determino le dimensione del grafico da stampare
        Dim HTotale, BTotale As Integer
        Dim HArea, BArea As Single
        HTotale = StampaDocumento.DefaultPageSettings.Bounds.Size.Height
        BTotale = StampaDocumento.DefaultPageSettings.Bounds.Size.Width


        HArea = StampaDocumento.DefaultPageSettings.PrintableArea.Height
        BArea = StampaDocumento.DefaultPageSettings.PrintableArea.Width

        Dim MargineSinistro As Integer = StampaDocumento.DefaultPageSettings.Margins.Left
        Dim MargineDestro As Integer = StampaDocumento.DefaultPageSettings.Margins.Right
        Dim MargineSuperiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Top
        Dim MargineInferiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Bottom

        ' Each margin sum is subtracted twice. For example, height 1100 with top 20 and bottom 24
        ' gives 1100 - 2*44 = 1012.
        Dim AltezzaUtile As Integer = HTotale - (2 * (MargineSuperiore + MargineInferiore))
        Dim BaseUtile = BTotale - (2 * (MargineDestro + MargineSinistro))

        Dim RapportoB_H = DatiLimitiDiagramma.RapportoB_H
        Dim H0, B0 As Integer
        ' TrovaDimGrafico fills B0 and H0 by reference with a diagram size that fits the usable
        ' area at the RapportoB_H ratio.
        Call New ClsGrafici().TrovaDimGrafico(BaseUtile, AltezzaUtile, RapportoB_H, B0, H0)
        ' When the fitted diagram is narrower, the left margin becomes half the spare width. For
        ' example, BaseUtile 800 and B0 700 give MargineSinistro 50.
        If B0 < BaseUtile Then MargineSinistro = CInt((BaseUtile - B0) / 2)

        Dim tipistampa As New TipoDatiDiagramma
        With tipistampa
            .AltezzaTotale = AltezzaUtile
            .BaseTotale = BaseUtile
            .AltezzaDiagramma = H0
            .BaseDiagramma = B0
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = 80 'variazione ascissa
            .DeltaY = 30 'variazione ordinata
            ' These fixed B0 and H0 values are separate from the fitted diagram size held in the
            ' local B0 and H0 above.
            .B0 = 130
            .H0 = 50
            .Font01 = New Font("Microsoft Sans Serif", 6)
            .Font02 = New Font("Microsoft Sans Serif", 7)
            .Font03 = New Font("Times New Roman", 8)
            .Font04 = New Font("Microsoft Sans Serif", 10)
            .kL = 1.25
        End With

        'Disegna Bordo
        Dim MiaPenna As New Pen(Color.Blue, 2)
        ' The pen is created at width 2 and then thinned to 0.5 before use.
        MiaPenna.Width = 0.5
        Dim MyRectangle As New Rectangle
        With MyRectangle
            .X = MargineSinistro
            .Y = MargineSuperiore
            .Height = AltezzaUtile
            .Width = BaseUtile
        End With
        OggettoGrafico.DrawRectangle(MiaPenna, MyRectangle)
        ''Inserisce la scritta
        Dim Testo As String
        Dim MyFont As New Font("Arial", 8)
        Dim format As New StringFormat
        Dim Rettangolo As New RectangleF

        format.Alignment = StringAlignment.Near
        With Rettangolo
            .Height = 30

            ' The caption box starts at the bottom edge of the border, so the text sits just below
            ' the frame: 30 high and 600 wide.
            .Y = MargineSuperiore + AltezzaUtile

            .Width = 600
            .X = MargineSinistro
        End With
        Testo = "Programma Diagramma Psicrometrico - Prof. Mario Bianchi - Solo per uso Didattico"
        OggettoGrafico.DrawString(Testo, MyFont, Brushes.Black, Rettangolo, format)

        'Disegna Diagramma
        Dim Grafici As New ClsGrafici
        Dim MyPicture As PictureBox
        MyPicture = FrmGrafico.Grafico
        ' The diagram is drawn before the current work so the work lines appear on top of the
        ' grid.
        Grafici.DisegnaDiagramma(OggettoGrafico, tipistampa, "S")

        Grafici.DisegnaLavoroCorrente(OggettoGrafico, tipistampa, "S")
    End Sub

    Private Sub MnuSalvaDati_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim nomefile = "DataSetPsico"

        ' The file name has no folder, so the XML is written relative to the process's current
        ' working directory.
        DsMat.WriteXml(nomefile)
    End Sub
    ''' <summary>
    ''' Fills the six status bar panels from the TipoDiagramma row whose code matches Codice.
    ''' </summary>
    Friend Sub AggiornaPanels(ByVal Codice)
        With BarraStato
            ' All panels are blanked first, so a code with no matching row leaves them empty
            ' instead of showing the previous diagram's limits.
            .Panels("Quota").Text = ""
            .Panels("Tipo").Text = ""
            .Panels("Tmax").Text = ""
            .Panels("Tmin").Text = ""
            .Panels("Xmax").Text = ""
            .Panels("Xmin").Text = ""
        End With

        Dim result As DataRow() = DsMat.TipoDiagramma.Select("CodiceDiagramma like '" & Codice & "'")
        If result.Length > 0 Then
            ' Values come only from the first matching row, each prefixed with its label except
            ' the type name.
            BarraStato.Panels("Quota").Text = "Quota=" & result(0)("Quota").ToString
            BarraStato.Panels("Tipo").Text = result(0)("Tipo").ToString
            BarraStato.Panels("Tmax").Text = "Tmax=" & result(0)("Tmax").ToString
            BarraStato.Panels("Tmin").Text = "Tmin=" & result(0)("Tmin").ToString
            BarraStato.Panels("Xmax").Text = "Xmax=" & result(0)("Xmax").ToString
            BarraStato.Panels("Xmin").Text = "Xmin=" & result(0)("Xmin").ToString
        End If
    End Sub
End Class
