' The main MDI window sets itself up on load. It warns when the screen height is under 850 pixels,
' gives the MDI client area the form's back colour, fills the status bar and binds the grids and
' the error combo to shared data. It then docks the chart and data child forms into its table
' panels. Test buttons, grids and menus appear only when FlagProva is True. Two click handlers
' route menu items and buttons by the sender's Name, so one click on MnuNuovoProgetto reaches both
' handlers.
Imports System.Drawing.Printing

Partial Public Class MdiInizio
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdPortate As System.Windows.Forms.Button

    Private Sub MdiInizio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is only a warning: after the message the form keeps loading, with its font reduced
        ' to 9 points.
        If Schermo.RisoluzioneY < 850 Then
            Me.Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Regular)
            Dim sTesto As String = "La risoluzione verticale deve essere almeno di 1024, " & vbCrLf &
                                   "con risoluzioni inferiori alcuni dati potrebbero non essere visualizzati" & vbCrLf & vbCrLf
            sTesto = sTesto & "RisolUzione trovata:  x = " & Schermo.RisoluzioneX.ToString & "   e y = " & Schermo.RisoluzioneY.ToString & vbCrLf & vbCrLf
            sTesto = sTesto & "Controllare ridimensionameto schermo e, se possible, cambiare la percentuale "
            MsgBox(sTesto, MsgBoxStyle.Critical, "Attenzione")
        End If

        'Colora lo sfondo
        Dim Controllo As Control
        Dim ClientMDI As MdiClient
        For Each Controllo In Me.Controls
            Try
                ' CType throws for every control that is not an MdiClient, and the empty Catch
                ' swallows that, so only the MdiClient gets recoloured.
                ClientMDI = CType(Controllo, MdiClient)
                ClientMDI.BackColor = Me.BackColor
            Catch ex As Exception

            End Try
        Next Controllo

        ' DrawCustomStatusBarPanel paints the status bar panels that are owner-drawn; the Data and
        ' Codice_Progetto panels are found by key.
        AddHandler BarraStato.DrawItem, AddressOf DrawCustomStatusBarPanel
        BarraStato.Panels("Data").Text = Today.ToShortDateString
        BarraStato.Panels("Codice_Progetto").Text = CAV_ProgettoCor.CodiceProgetto
        CmbDatoErrore.DataSource = TabDatiErrori
        CmbDatoErrore.DisplayMember = "Errore"

        ' One font object is shared by the column headers of both grids, and by the test grid's
        ' cells in test mode.
        Dim fondoStd As New Font("Microsoft Sans Serif", 8.0!, FontStyle.Regular)
        With GrdPuntiTrattamentoCor
            ' With column generation off, the grid shows only its designer-defined columns and
            ' ignores any other fields of the data source.
            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .ColumnHeadersDefaultCellStyle.Font = fondoStd

            .DataSource = DvPuntiCor
        End With

        GrdDatiAmbienti.DataSource = DsProgettoCor.Ambienti

        ' The sort is set before the grid is bound, so transformations show up ordered by
        ' Posizione from the first paint.
        BdsTrasformazioniCor.Sort = "Posizione"
        With GrdTrasformazioniCor
            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .ColumnHeadersDefaultCellStyle.Font = fondoStd
            .DataSource = BdsTrasformazioniCor

        End With


        ' Test mode exposes the diagnostic controls and binds the raw DsCalcoli tables to the
        ' extra grids.
        If FlagProva = True Then
            CmdTrasformazioneProva.Visible = True
            Cmdprova.Visible = True
            CmdTabelle.Visible = True
            MnuSalvaSchemaGrafico.Enabled = True
            MnuRettaAmbiente.Enabled = True
            MnuSalvaArchiviDiagramma.Enabled = True
            MnuLeggeArchiviDiagramma.Enabled = True

            GrdPunti.DataSource = DsCalcoli.PuntiTrattamentoCor
            GrdPunti.DefaultCellStyle.Font = fondoStd
            GrdTrasformazione.DataSource = DsCalcoli.TrasformazioneCor
            GrdPunti.Visible = True
            GrdTrasformazione.Visible = True
            CmbDatoErrore.Visible = True
            PnlComandi.Visible = True
            MnuDatiClimatici.Enabled = True
            MnuDatiPortate.Enabled = True
        End If
        Try


            ' Setting MdiParent first makes the form non-top-level, which Controls.Add requires.
            ' Removing the border and docking it makes it fill cell 0,0 of the schema panel.
            FrmGraficoSchema_Trasformazione.MdiParent = Me
            FrmGraficoSchema_Trasformazione.FormBorderStyle = FormBorderStyle.None
            FrmGraficoSchema_Trasformazione.Dock = DockStyle.Fill
            TlpSchemaGrafico.Controls.Add(FrmGraficoSchema_Trasformazione, 0, 0)

            FrmGrafico.MdiParent = Me
            FrmGrafico.WindowState = FormWindowState.Maximized
            FrmGrafico.Show()

            FrmDati.MdiParent = Me
            ' Both alternative panels start hidden, so FrmDati in TlpTrasformazioni is what the
            ' user sees first.
            TlpTabella.Visible = False
            TlpSchemaGrafico.Visible = False
            TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
            FrmDati.Show()


        Catch ex As Exception
            ' A failure while attaching the child forms is reported, and loading still finishes.
            MostraErrore(ex, "Carica Dati", "")
        End Try

    End Sub

    ''' <summary>
    ''' Mono maximizes each MDI child it shows while FrmGrafico is maximized, the panels held in the
    ''' table panels too; a maximized panel and its table cell then resize each other without end.
    ''' </summary>
    Private Sub MdiInizio_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        ' Quadro is typed Object, so WindowState is resolved at run time. AndAlso ensures that
        ' only Form instances are touched.
        For Each Quadro As Object In TlpTrasformazioni.Controls
            If TypeOf Quadro Is Form AndAlso Quadro.WindowState = FormWindowState.Maximized Then Quadro.WindowState = FormWindowState.Normal
        Next
    End Sub

    ''' <summary>
    ''' Buttons and menu items both expose Name, so one handler dispatches them by a late-bound
    ''' lookup. Senders not matched below simply return.
    ''' </summary>
    Private Sub ApreQuadriProgetto(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuSalvaProgetto.Click, MnuImpostaPagina.Click, CmdChiudi.Click, MnuLeggiProgetto.Click, MnuNuovoProgetto.Click, MnuStampante.Click, MnuChiudi.Click
        Try
            Dim sender_name = sender.name
            If sender_name = "MnuLeggiLavoro" Then
                MsgBox("Routine non presente", MsgBoxStyle.Critical, "Attenzione")
            ElseIf sender_name = "MnuNuovoProgetto" Then
                Dim Risp As MsgBoxResult
                Risp = MsgBox("Creando un nuovo progetto si eliminano i dati di quelo corrente, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
                ' The current project is replaced only on an explicit Yes; No leaves everything
                ' untouched.
                If Risp = MsgBoxResult.Yes Then
                    CreaNuovoProgetto()
                End If
            ElseIf sender_name = "MnuSalvaProgetto" Then
                MsgBox("Routine non presente", MsgBoxStyle.Critical, "Attenzione")
            ElseIf sender_name = "MnuLeggiProgetto" Then
                MsgBox("Routine non presente", MsgBoxStyle.Critical, "Attenzione")

            ElseIf sender_name = "MnuStampante" Then
                StampaDialogoBase.Document = DocumentoCampione
                StampaDialogoBase.ShowDialog()

            ElseIf sender_name = "MnuImpostaPagina" Then
                PgsPaginaCampione.Document = DocumentoCampione

                PgsPaginaCampione.AllowPrinter = True
                PgsPaginaCampione.ShowNetwork = True

                ' Once the dialog closes, the margins and paper size are taken from the document
                ' and Landscape is forced to False, whichever button the user pressed.
                PgsPaginaCampione.ShowDialog()
                With DocumentoCampione.DefaultPageSettings
                    .PaperSize = PgsPaginaCampione.Document.DefaultPageSettings.PaperSize
                    .Landscape = False
                    .Margins.Top = PgsPaginaCampione.Document.DefaultPageSettings.Margins.Top
                    .Margins.Bottom = PgsPaginaCampione.Document.DefaultPageSettings.Margins.Bottom
                    .Margins.Left = PgsPaginaCampione.Document.DefaultPageSettings.Margins.Left
                    .Margins.Right = PgsPaginaCampione.Document.DefaultPageSettings.Margins.Right
                End With

            ElseIf sender_name = "CmdChiudi" OrElse sender_name = "MnuChiudi" Then
                ' End stops the process at once without raising the closing events, so the XML
                ' backup must run before it.
                BackupDati_Calcolo_XML()
                End
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Aprequadro")
        End Try
    End Sub

    ''' <summary>
    ''' MnuNuovoProgetto is also wired here but matches no branch, so this handler ignores it and
    ''' ApreQuadriProgetto does the work.
    ''' </summary>
    Private Sub ApreQuadriDati(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuDatiProgetto.Click,
                                                                                            MnuDatiZone.Click,
                                                                                            MnuDatiAmbienti.Click,
                                                                                            mnuTrattamenti_UTA.Click,
                                                                                            MnuNuovoProgetto.Click


        Try
            Dim sender_name = sender.name
            If sender_name = "MnuDatiProgetto" Then
                ' The dialog is modal, so the description label is refreshed only after it closes.
                FrmDatiProgetto.ShowDialog()
                FrmDati.EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve
            ElseIf sender_name = "MnuDatiZone" Then
                ' ControllaPresenzaDati decides whether the zone dialog may open; it gets the same
                ' sender and event arguments.
                If ControllaPresenzaDati(sender, e) Then FrmDatiZone.ShowDialog()

            ElseIf sender_name = "MnuDatiAmbienti" Then
                If ControllaPresenzaDati(sender, e) Then FrmDatiAmbienti.ShowDialog()

            ElseIf sender_name = "mnuTrattamenti_UTA" Then
                If ControllaPresenzaDati(sender, e) Then FrmTrattamentiLavoro_Scelta.ShowDialog()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MostraErrore(ex, "Comando " & sender.name.ToString, "Apre quadro Dati")
        End Try
    End Sub

End Class
