' Menu and button handlers for the main MDI form: saving the diagram dataset DsMat as XML files,
' picking a diagram file to read, opening the secondary data windows, setting the working altitude
' on both diagram limit sets, toggling the two table panels, arranging child windows and
' previewing the grid printout. Printing shares the form's StampaDocumento: the grid-drawing
' PrintPage handler is attached just before the preview and detached after it, so it is active
' only during that call. Most handlers only delegate to other forms or modules.
Imports System.IO

Partial Public Class MdiInizio
    Inherits System.Windows.Forms.Form

#Region " Differenti leggi archivi DiagrammaPsicrometrico "


    ''' <summary>
    ''' Stabilisce se usare una serie di archivi o un'altra (diversa unita o directory)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MnuLeggeArchiviDiagramma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLeggeArchiviDiagramma.Click

        Dim NomeArchivi As String

        ' The dialog opens with this name already in the file box, so the user can confirm the
        ' usual file directly.
        NomeArchivi = "DatiDiagramma"

        Dim DirectoryArchivi As String
        DirectoryArchivi = Application.StartupPath

        ' The first filter entry lists only XML files; the second lists every file.
        Dim Filterdialogo As String = "(*.xml)|*.xml |Tutti i documenti (*.*)|*.*"
        Dim NomeFile As String = ""
        Dim PercorsoFile As String = ""

        If DirectoryArchivi = "" Then
            DirectoryArchivi = Application.StartupPath
        End If

        Dim dlgOpenFile As New OpenFileDialog

        Try

            With dlgOpenFile
                .Title = "Fornire la posizione del file " & NomeArchivi
                .Filter = Filterdialogo
                .InitialDirectory = DirectoryArchivi
                .FileName = NomeArchivi
                .Multiselect = False
                .ShowReadOnly = True
                .DefaultExt = Filterdialogo
                .ShowDialog()

                ' An empty FileName ends the handler without reading anything.
                If .FileName = "" Then
                    Exit Sub   'Annullato dall'utente 
                Else

                    PercorsoFile = .FileName
                    NomeFile = .SafeFileName

                End If

            End With

        Catch ex As Exception
            ' A failure in the dialog is reported and execution continues, so PercorsoFile can
            ' still be empty after this block.
            VBFunzioniGenerali.ShowError()
        End Try

        Try
            Exit Sub
        Catch ex As Exception
            VBFunzioniGenerali.ShowError()
        End Try

        Try

            Dim MioXMLReader As System.Xml.XmlReader
            Dim MioXMLReaderSettings As System.Xml.XmlReaderSettings = New System.Xml.XmlReaderSettings

            MioXMLReader = System.Xml.XmlReader.Create(PercorsoFile, MioXMLReaderSettings)

        Catch ex As Exception
            VBFunzioniGenerali.ShowError()
        End Try

    End Sub

    Private Sub MnuSalvaArchiviDiagramma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalvaArchiviDiagramma.Click

        Dim percorso As String = My.Application.Info.DirectoryPath

        ' A folder browser is used instead of a save-file dialog because both file names are fixed
        ' and only the folder is chosen.
        Dim saveFileDialog1 As New System.Windows.Forms.FolderBrowserDialog

        saveFileDialog1.Description = "Scegliere la cartella di memorizzazione, file: "
        saveFileDialog1.SelectedPath = Application.StartupPath

        If Not (saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

            ' On cancel, no file is written and the user is told so.
            MsgBox("Salvataggio NON effettuato")

        Else

            percorso = saveFileDialog1.SelectedPath

            Try

                ' The TipoDiagramma table is written to its own file first; the whole dataset,
                ' TipoDiagramma included, then goes to DatiDiagramma.XML. If the second write
                ' fails, the first file stays written and the error is shown.
                Dim NomeFile As String = percorso & "\TipoDiagramma" & ".XML"

                DsMat.TipoDiagramma.WriteXml(NomeFile)

                NomeFile = percorso & "\DatiDiagramma" & ".XML"

                DsMat.WriteXml(NomeFile)

            Catch ex As Exception
                VBFunzioniGenerali.MostraErrore(ex, "Salva in XML", "")
            End Try

        End If

    End Sub
#End Region

#Region " Mostra tabella dei punti principali (Temperatura al variare della pressione) "

    Private Sub MnuPressioniSaturazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPressioniSaturazione.Click

        ' ShowDialog makes the table window modal, so the main form waits until it is closed.
        FrmTabellaPresSat.ShowDialog()

    End Sub

#End Region

#Region " Mostra dati di Volume Specifico e Entalpia per vapor saturo "

    Private Sub MnuDatiVaporSaturo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuDatiVaporSaturo.Click

        FrmDatiVaporSaturo.ShowDialog()

    End Sub

#End Region

#Region " Modifica quota di lavoro "

    Private Sub MnuQuotaCorrente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuQuotaCorrente.Click

        Dim Quota As Integer
        ' CInt rounds to the nearest integer, with halves going to even. The limits are updated
        ' whenever QuotaCorrente differs from the altitude they already hold. For example, 120.5
        ' rounds to 120 in Quota, while both limit sets receive 120.5.
        Quota = CInt(QuotaCorrente)

        ' Returns early only when both limit sets already hold QuotaCorrente. If only one differs,
        ' both are assigned again, which leaves them equal.
        If DatiLimitiDiagramma.Quota = QuotaCorrente AndAlso DatiLimitiDiagrammaCo.Quota = QuotaCorrente Then
            Exit Sub
        Else
            With DatiLimitiDiagramma
                .Quota = QuotaCorrente
            End With
            With DatiLimitiDiagrammaCo
                .Quota = QuotaCorrente
            End With
        End If


    End Sub

#End Region

#Region " Apre finestra per la prova della classe GestioneCurve in ClsGestioneCurve.vb "

    ''' <summary>
    ''' Apre finestra Gestione Classi per prove test (x progetto)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmdprova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdprova.Click

        FrmProvaClasse.ShowDialog()

    End Sub

#End Region

#Region " Scelta TrasformazioniVisualizzazioni Griglia o tabella punti trasformazioni "

    Private Sub CmdTabellaTrasformazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        CmdTabellaTrasformazioni.Click, _
        CmdTabellaPunti.Click, _
        MnuTabellaValoriPunto.Click


        ' The shared handler tells its three sources apart by reading the control name late-bound
        ' from sender. Renaming a control without updating the Case strings leaves its clicks
        ' ignored.
        Dim NomeControllo As Object = sender.name

        Select Case NomeControllo

            Case "CmdTabellaTrasformazioni"

                ' The two panels are kept mutually exclusive. Showing the transformations panel
                ' hides the points table and disables the points button until the panel is hidden
                ' again.
                TlpTabella.Visible = False

                If TlpTrasformazioniCor.Visible = True Then

                    TlpTrasformazioniCor.Visible = False
                    CmdTabellaPunti.Enabled = True

                Else

                    TlpTrasformazioniCor.Visible = True
                    CmdTabellaPunti.Enabled = False

                End If

            ' The menu item follows the same path as the points button. It also hides the
            ' transformations panel and re-enables the points button, so it can switch panels even
            ' while that button is disabled.
            Case "CmdTabellaPunti", "MnuTabellaValoriPunto"

                TlpTrasformazioniCor.Visible = False
                CmdTabellaPunti.Enabled = True

                If TlpTabella.Visible = True Then

                    TlpTabella.Visible = False
                    CmdTabellaTrasformazioni.Enabled = True

                Else

                    TlpTabella.Visible = True
                    CmdTabellaTrasformazioni.Enabled = False

                End If

        End Select

    End Sub

#End Region

#Region " GESTIONE DATI DELLE PORTATE "

    ''' <summary>
    ''' Apre la finestra di gestione delle Portate
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MnuDatiPortate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDatiPortate.Click, CmdPortate.Click

        ' Show opens the flow-rate window without blocking, unlike the modal ShowDialog used for
        ' the tables, so the main form stays usable while it is open.
        FrmDati_Vari.Show()

    End Sub

    ''' <summary>
    ''' Azzera Valori delle portate
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AzzeraPortateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AzzeraPortateToolStripMenuItem.Click

        ' Resetting the flow values is left entirely to CAV_PortateAria_Trasformazioni.
        CAV_PortateAria_Trasformazioni.AzzeraValori()

    End Sub

#End Region

#Region " Controllo della corrispondenza tra righe della griglia e delle tabelle  FRONTESPIZIO "

    ''' <summary>
    ''' Controlla la corrispondenza tra Righe della griglia e riga Frontespizio
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ControllaDatiPuntiTrasformazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControllaDatiPuntiTrasformazione.Click

        ' The check that grid rows match the cover-sheet rows is done entirely in
        ' VbGestisciArchivi.
        VbGestisciArchivi.ControllaCorrispondenzaPuntiTrasformazione()

    End Sub

#End Region

#Region " Riquadro Dati Climatici "

    Private Sub MnuDatiClimatici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDatiClimatici.Click

        FrmDatiClimatici.Show()

    End Sub

#End Region

#Region " Disposizione Quadri "

    Private Sub EldazaMnuPosizioneQuadri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The layout is chosen from the sender's name. Any name other than the three listed leaves
        ' the child windows where they are.
        Dim NomeVoce As Object = sender.name

        Select Case NomeVoce

            Case "MnuCascata"
                LayoutMdi(MdiLayout.Cascade)
            Case "MnuOrizzontali"
                LayoutMdi(MdiLayout.TileHorizontal)
            Case "MnuVerticali"
                LayoutMdi(MdiLayout.TileVertical)

        End Select

    End Sub

#End Region

#Region " Stamp Documento / preview stampa documento"

    ''' <summary>
    ''' Mostra la stampa del frontespizio, vecchio metodo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MnuFoglioMillimetrato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFoglioMillimetrato.Click

        Dim MioDlgPreview As New ClsPrintPreviewDialogSelectPrinter

        Dim DlgSeleziona As Windows.Forms.PageSetupDialog

        With StampaDocumento

            ' PrintDocument margins are in hundredths of an inch, so each value is passed through
            ' VBFunzioniGenerali.TrasformainCentPollici before assignment.
            With .DefaultPageSettings

                With .Margins
                    .Bottom = VBFunzioniGenerali.TrasformainCentPollici(6)
                    .Left = VBFunzioniGenerali.TrasformainCentPollici(5)
                    .Right = VBFunzioniGenerali.TrasformainCentPollici(5)
                    .Top = VBFunzioniGenerali.TrasformainCentPollici(5)
                End With

            End With

            ' The handler is added here and removed after the preview. Without the RemoveHandler,
            ' each click would add another subscription, and every page would be drawn once per
            ' earlier click.
            AddHandler StampaDocumento.PrintPage, AddressOf DocumentoStampa_StampaGriglia

        End With

        DlgSeleziona = New PageSetupDialog

        ' EnableMetric makes the setup dialog show and convert margins in millimetres while
        ' storing them in hundredths of an inch.
        DlgSeleziona.EnableMetric = True
        DlgSeleziona.Document = StampaDocumento
        ' The setup dialog starts from the margins just set, so the user sees them as the
        ' defaults.
        DlgSeleziona.PageSettings.Margins = StampaDocumento.DefaultPageSettings.Margins

        ' Orientation, margins and printer are copied back only on OK. On cancel, the preview uses
        ' the margins set above and the previous orientation and printer.
        If (DlgSeleziona.ShowDialog = Windows.Forms.DialogResult.OK) Then
            StampaDocumento.DefaultPageSettings.Landscape = DlgSeleziona.PageSettings.Landscape
            StampaDocumento.DefaultPageSettings.Margins = DlgSeleziona.PageSettings.Margins
            StampaDocumento.DefaultPageSettings.PrinterSettings = DlgSeleziona.PrinterSettings
        End If


        Try

            MioDlgPreview.Document = StampaDocumento

            ' The preview raises PrintPage on StampaDocumento, which reaches
            ' DocumentoStampa_StampaGriglia while the handler is attached.
            MioDlgPreview.ShowDialog()

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Stampa", "")

        End Try
        RemoveHandler StampaDocumento.PrintPage, AddressOf DocumentoStampa_StampaGriglia


    End Sub

    ''' <summary>
    ''' Controlla Foglio stampa / pagina; riquadro
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Friend Sub DocumentoStampa_StampaGriglia _
    (ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Every page is drawn by VbStampaFunzioni.StampaGriglia with the page's event arguments,
        ' so whether more pages follow is decided there.
        VbStampaFunzioni.StampaGriglia(e)

    End Sub

#End Region

#Region " Visualizzazione dati Ambienti "

    Private Sub CmdDatiAmbienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Each call flips the grid's visibility, so two calls in a row restore the starting state.
        If GrdDatiAmbienti.Visible = False Then
            GrdDatiAmbienti.Visible = True
        ElseIf GrdDatiAmbienti.Visible = True Then
            GrdDatiAmbienti.Visible = False
        End If

    End Sub

#End Region

End Class
