' The form lets the user pick up to two air-treatment transformations for the current zone of the
' current project and recalculates that zone. The constructor runs InitializeComponent and then
' InizializzaBinding, which binds the grid to the zone's transformation table, gives each option
' button a four-letter code and fills the flow-unit combo. Checking an option button stores its
' code and text, and AggiungeTrasformazione writes them into a new table row. A "RADE" row opens
' the battery dialog, whose results go into the current row. Ricalcola runs the zone calculation,
' then refreshes the check boxes, the labels and the chart form.
#Region "Imports"

Imports DiagrammaPsicrometrico.VbCreaTabelle
Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.VBFunzioniGenerali

#End Region

Public Class FrmTrattamentiLavoro_Scelta

#Region "Dichiarazioni"

    ''' <summary>
    ''' The battery object taken from the current zone, handed to FrmDatiBatteria and read back
    ''' after that dialog closes.
    ''' </summary>
    Friend C_Batteria As ClsBatteriaRaffreddamento

    ''' <summary>
    ''' Code and text of the option button that last became checked, set from its Tag and Text; they
    ''' are cleared to empty when a button becomes unchecked, and AggiungeTrasformazione refuses to
    ''' add while the code is empty.
    ''' </summary>
    Private _CodiceCor As String = ""
    Private _DescrizioneCor As String = ""
    Private _CodiceTipoTrasf_Multipla As String = ""
    Private _DVTrasformazione_Multipla As New DataView
    ''' <summary>
    ''' Same table object as the zone's TabTrasformazione_Multipla (assigned in InizializzaBinding),
    ''' so rows created with NewRow here can be added to the zone's table.
    ''' </summary>
    Private TabTrasformazione_Multipla As DataTable
    ''' <summary>
    ''' Sits between the zone table and the grid; its Position and Current pick the row that delete
    ''' and the battery data act on.
    ''' </summary>
    Private _BdsTrasformazione_Multipla As New BindingSource

#End Region

#Region "Instanze"

    ''' <summary>
    ''' Costruttore 
    ''' </summary>
    ''' <remarks></remarks>

    Public Sub New()

        ' Must run first: InizializzaBinding sets properties on the controls that
        ' InitializeComponent creates.
        Me.InitializeComponent()

        Me.InizializzaBinding()

    End Sub

    ''' <summary>
    ''' Routine di loading 
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub InizializzaBinding()
        ' Any error jumps to L0, which shows the error and skips the rest of the setup, including
        ' the handler wiring at the end.
        On Error GoTo L0
        TabTrasformazione_Multipla = CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla
        C_Batteria = CAV_ProgettoCor.ZonaCor.C_Batteria
        Dim _DVNomeUM As New DataView
        _DVNomeUM.Table = TabUnitaMisura
        ' The LIKE pattern with % keeps only units whose CodiceGf starts with "Po"; ToTable then
        ' copies the filtered rows into the combo's own table.
        _DVNomeUM.RowFilter = "CodiceGf like  'Po%'"
        Dim _TabNomeUM As DataTable = _DVNomeUM.ToTable
        _BdsTrasformazione_Multipla.DataSource = CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla
        _DVTrasformazione_Multipla.Table = CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla
        GrdTrasformazione.AutoGenerateColumns = False
        GrdTrasformazione.DataSource = _BdsTrasformazione_Multipla
        ' These tags become CodiceTipoTrasformazione in added rows; "RADE" is the code that
        ' triggers the battery dialog.
        OpzMiscela.Tag = "MISC"
        OpzRaffreddamento_TitoloCostante.Tag = "RATC"
        OpzRiscaldamento_TitoloCostante.Tag = "RITC"
        OpzRaffreddamento_Deumidificazione.Tag = "RADE"
        OpzUmidificazione_Acqua_Liquida.Tag = "UMAL"
        OpzUmidicazione_Iniezione_Vapore.Tag = "UMIV"
        OpzUmdifica_Saturazione_Adiabatica.Tag = "UMSA"
        OpzUmidità_relativa_costante.Tag = "URCo"
        CmbUM_PortataRicambioAria_Zona.ValueMember = "CodiceUM"
        CmbUM_PortataRicambioAria_Zona.DisplayMember = "NomeUM"
        CmbUM_PortataRicambioAria_Zona.DataSource = _TabNomeUM
        ' Picks the seventh filtered unit as the default; if the filter yields fewer than seven
        ' rows this throws and control goes to L0. Load later reads SelectedValue from this
        ' choice.
        CmbUM_PortataRicambioAria_Zona.SelectedIndex = 6
        AddHandler BarraStato_Trattamento.DrawItem, AddressOf Me.DrawCustomStatusBarPanel
        ' Wired after the grid is bound, so the Add and Delete buttons are re-evaluated whenever
        ' the current row moves.
        AddHandler _BdsTrasformazione_Multipla.PositionChanged, AddressOf BdsTrasf_Multipla_CambiaPosizione
        Exit Sub
L0:
        VBFunzioniGenerali.ShowError()
        Exit Sub
        Resume Next

    End Sub


#End Region

#Region "Routine Load Form"

    Private Sub FrmTrattamentiLavoro_Scelta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _TempIn As Single
        Dim _UmRelIn As Single
        ' The temperature and humidity variables for the stored points "PINT" and "PEST" are
        ' filled here; they are only shown in the status bar panels below.
        LeggiDatiPuntoMemorizzato("PINT", _TempIn, _UmRelIn)
        Dim _TempEst As Single
        Dim _UmRelEst As Single
        LeggiDatiPuntoMemorizzato("PEST", _TempEst, _UmRelEst)
        Try
            ' The unit code is written to the zone before CalcolaTotali runs.
            CAV_ProgettoCor.ZonaCor.Cod_UM_PortataRicambio = CStr(Me.CmbUM_PortataRicambioAria_Zona.SelectedValue)
            If (CAV_ProgettoCor.ZonaCor.CalcolaTotali = False) Then
                Dim _message As String = "Dati zona non  forniti o errati   " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Necessario Inserire i dati " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & " degli ambienti della zona climatica "
                MsgBox(_message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attenzione")
                ' Closing here does not end the method: the Finally block and the label and status
                ' bar code after the Try still run.
                Me.Close()
            End If
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Zona", "")
        Finally
            ' In Finally, the labels and the supply temperature box are refreshed even when
            ' CalcolaTotali fails or throws.
            AggiornaEtichetteFormCor()
            Me.TxtTemperaturaIm.Text = CAV_ProgettoCor.ZonaCor.TempIm.ToString
        End Try
        Me.EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve
        Me.EtiDescrizioneZona.Text = CAV_ProgettoCor.ZonaCor.Descrizione
        Try
            ' Panels are looked up by key; an unknown key throws, and the error is reported by the
            ' Catch below.
            Me.BarraStato_Trattamento.Panels("Codice_Zona").Text = CAV_ProgettoCor.ZonaCor.CodiceZona
            Me.BarraStato_Trattamento.Panels("Codice_Progetto").Text = CAV_ProgettoCor.CodiceProgetto
            Me.BarraStato_Trattamento.Panels("TempEst").Text = _TempEst.ToString
            Me.BarraStato_Trattamento.Panels("TempInt").Text = _TempIn.ToString
            Me.BarraStato_Trattamento.Panels("UREst").Text = _UmRelEst.ToString
            Me.BarraStato_Trattamento.Panels("URInt").Text = _UmRelIn.ToString
        Catch ex As Exception
            MostraErrore(ex, "Quadro Dati Ambiente - Carica dati Proegetto", "")
        End Try

    End Sub

    Private Sub TxtTemperaturaIm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTemperaturaIm.TextChanged
        ' Only typing by the user counts: the Text set in Load while the box has no focus does not
        ' start a recalculation.
        If sender.focused = False Then Exit Sub
        ' -2000 marks an invalid temperature, the same sentinel tested elsewhere with "> -2000".
        ' For example, "25" gives 25, while "150", "-5" or "abc" (where the parse throws) all give
        ' -2000.
        Dim _temperatura As Single = -2000
        Try
            _temperatura = Single.Parse(CStr(sender.Text))
            If _temperatura < 0 Or _temperatura > 100 Then
                _temperatura = -2000
            End If
        Catch ex As Exception
            _temperatura = -2000
        End Try
        CAV_ProgettoCor.ZonaCor.TemperaturaImmissione = _temperatura
        ' Every accepted keystroke stores the value and recalculates the zone at once.
        Ricalcola()
    End Sub


    ''' <summary>
    ''' One handler serves all four buttons and dispatches on the sender's Name through late
    ''' binding.
    ''' </summary>
    Private Sub Comandi_CMD(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCalcola.Click, CmdAggiunge.Click, CmdChiudi.Click, CmdElimina.Click
        Select Case sender.name
            Case "CmdCalcola" 'Si lancia il comando di ricalcola gli impianti
                Me.UseWaitCursor = True
                Ricalcola()
                Me.UseWaitCursor = False
            Case "CmdChiudi"
                Me.Close()
            Case "CmdAggiunge"
                AggiungeTrasformazione()
                ' Delete is enabled after every add attempt, including one that
                ' AggiungeTrasformazione refused.
                Me.CmdElimina.Enabled = True
            Case "CmdElimina"
                ' Position is -1 when the source is empty, so nothing is removed in that case.
                Dim _Pos As Integer = _BdsTrasformazione_Multipla.Position
                If _Pos >= 0 Then
                    _BdsTrasformazione_Multipla.RemoveAt(_Pos)
                End If
                If _BdsTrasformazione_Multipla.Count <= 0 Then
                    CmdElimina.Enabled = False
                End If
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all eight option buttons; the sender is used through late binding.
    ''' </summary>
    Private Sub OpzMiscela_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpzMiscela.CheckedChanged, OpzRaffreddamento_TitoloCostante.CheckedChanged, OpzRiscaldamento_TitoloCostante.CheckedChanged, OpzRaffreddamento_Deumidificazione.CheckedChanged, OpzUmdifica_Saturazione_Adiabatica.CheckedChanged, OpzUmidificazione_Acqua_Liquida.CheckedChanged, OpzUmidicazione_Iniezione_Vapore.CheckedChanged, OpzUmidità_relativa_costante.CheckedChanged
        If sender.Checked = True Then
            sender.BackColor = Color.GreenYellow
            _CodiceCor = sender.tag
            _DescrizioneCor = sender.text
        Else
            sender.BackColor = Control.DefaultBackColor
            _CodiceCor = ""
            _DescrizioneCor = ""
        End If
    End Sub

    Private Sub AggiungeTrasformazione()

        If _CodiceCor = "" Then
            MsgBox("Nessun elemento selezionato - Impossibile aggiungere", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attenzione")
            Exit Sub
        End If
        Try
            ' Caps the list at two rows: with two rows present the third add is refused with a
            ' message.
            If _BdsTrasformazione_Multipla.Count >= 2 Then ' Si vuole aggiungere solo due azzioni alla volta

                MsgBox("Numero massimo di trasformazioni è 2", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Attenzione")

            Else ' si aggiunge una nuova posizione
                Dim _nuovaRiga As DataRow = TabTrasformazione_Multipla.NewRow()
                ' The row is keyed by the current zone code, and the type code and text come from
                ' the checked option button.
                _nuovaRiga("CodiceTrasf_Multipla") = CAV_ProgettoCor.CodiceZonaCorrente
                _nuovaRiga("CodiceTipoTrasformazione") = _CodiceCor
                _nuovaRiga("Descrizione") = _DescrizioneCor
                CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla.Rows.Add(_nuovaRiga)
                ' Commits the new row at once, so it is held as unchanged data rather than as a
                ' pending insert.
                CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla.AcceptChanges()
                If _CodiceCor = "RADE" Then
                    Try
                        ' I dati batteria vanno nella riga appena aggiunta, anche se è la seconda.
                        _BdsTrasformazione_Multipla.MoveLast()
                        ' The dialog writes its results into _BdsTrasformazione_Multipla.Current,
                        ' which MoveLast has just set to the new row.
                        ApreQuadroDatiBatteria()
                    Catch ex As Exception
                        MostraErrore(ex, "Apre quadro Batteria", "")
                    End Try
                End If

            End If
        Catch ex As Exception
            MostraErrore(ex, "Aggiunge trasformazione", "")
        End Try

    End Sub

    Private Sub BdsTrasf_Multipla_CambiaPosizione(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Add stays enabled while there are fewer than three rows; with two rows the click
            ' still reaches the limit check in AggiungeTrasformazione.
            If _BdsTrasformazione_Multipla.Count < 3 Then
                Me.CmdAggiunge.Enabled = True
            Else
                Me.CmdAggiunge.Enabled = False
            End If
            If _BdsTrasformazione_Multipla.Count < 0 Then
                Me.CmdElimina.Enabled = False
            Else
                Me.CmdElimina.Enabled = True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Cambia Posizione", "")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the battery dialog modally on the shared C_Batteria, then copies its bypass factor and
    ''' coil temperature into the status bar and the current row. A value of -2000 or lower counts
    ''' as not set, which clears the panel and stores DBNull; for example, a bypass factor of 15
    ''' shows "15 %" and stores 15. With no current row, Current throws and the error is reported.
    ''' </summary>
    Private Sub ApreQuadroDatiBatteria()
        Try
            FrmDatiBatteria.C_Batteria = C_Batteria
            FrmDatiBatteria.ShowDialog()
            If C_Batteria.FattoreByPass > -2000 Then
                Me.BarraStato_Trattamento.Panels("Fatt_ByPass").Text = C_Batteria.FattoreByPass.ToString & " %"
                _BdsTrasformazione_Multipla.Current("Fatt_ByPass") = C_Batteria.FattoreByPass
            Else
                Me.BarraStato_Trattamento.Panels("Fatt_ByPass").Text = ""
                _BdsTrasformazione_Multipla.Current("Fatt_ByPass") = DBNull.Value
            End If
            If C_Batteria.TemperaturaBatteria > -2000 Then
                Me.BarraStato_Trattamento.Panels("Temp_Batt").Text = CStr(C_Batteria.TemperaturaBatteria)
                _BdsTrasformazione_Multipla.Current("Temp_Batt") = C_Batteria.TemperaturaBatteria
            Else
                Me.BarraStato_Trattamento.Panels("Temp_Batt").Text = ""
                _BdsTrasformazione_Multipla.Current("Temp_Batt") = DBNull.Value
            End If
        Catch ex As Exception
            MostraErrore(ex, "Apre Quadro Batteraia", "")
        End Try
    End Sub

    ''' <summary>
    ''' Passes each zone total with its label and -1000 to AggiornaEtichetta. Returns True only when
    ''' every label was updated; on an error the later labels keep their old text and False is
    ''' returned.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        Try
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaLatente, EtiPotenzalatente_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaSensibile, EtiPotenzaSensibile_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaTotale, EtiPotenzaTotale_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.VolumeZona, EtiVolumeAmbiente_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.FattoreTermico, EtiFattoreTermico_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PortataRicambio, EtiPortataRicambioAria_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.SuperficieZona, EtiSuperficie_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.NumeroRicambiAria, EtiNumeroRicambioAriaEsterna_Zona, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.TempIm, EtiTemperaturaImmissione, -1000)
            AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PortataTotale, EtiPortataTotaleAria, -1000)
            EtiUnitaPortataTotale.Text = CAV_ProgettoCor.ZonaCor.NomeUMTotale
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' First resets all three checks to unchecked and red, so flags from an earlier calculation
    ''' never persist, then turns green each one the last CalcolaZona set on C_ImpiantoBase.
    ''' </summary>
    Private Sub Aggiorna_CK()
        Me.CkMiscela.Checked = False
        Me.CkRettaAmbiente.Checked = False
        Me.CkRettaEsecizio.Checked = False
        Me.EtiRettaAmbiente.BackColor = Color.Red
        Me.EtiRettaEsercizio.BackColor = Color.Red
        Me.EtiMescolamentoAdiabatico.BackColor = Color.Red
        If CAV_ProgettoCor.ZonaCor.C_ImpiantoBase.Ck_Miscela = True Then
            Me.CkMiscela.Checked = True
            Me.EtiMescolamentoAdiabatico.BackColor = Color.LightGreen
        End If
        If CAV_ProgettoCor.ZonaCor.C_ImpiantoBase.Ck_RettaAmbiente = True Then
            Me.CkRettaAmbiente.Checked = True
            Me.EtiRettaAmbiente.BackColor = Color.LightGreen
        End If
        If CAV_ProgettoCor.ZonaCor.C_ImpiantoBase.Ck_RettaEsercizio = True Then
            Me.CkRettaEsecizio.Checked = True
            Me.EtiRettaEsercizio.BackColor = Color.LightGreen
        End If
        AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PortataTotale, EtiPortataTotaleAria, -1000)
        EtiUnitaPortataTotale.Text = CAV_ProgettoCor.ZonaCor.NomeUMTotale
    End Sub

    Private Sub AbakCmdElimina_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _Message As String
        Dim _Titolo As String
        Dim _Risp As Integer
        ' Runs only when the sender has focus, then asks for confirmation before any removal.
        If sender.focused = False Then Exit Sub
        _Message = "Elimino la trasformazione corrente?"
        _Titolo = "Attenzione"
        _Risp = MsgBox(_Message, MsgBoxStyle.YesNo, _Titolo)
        If _Risp = vbNo Then Exit Sub


        ' Rows of type "REAM" and "MISC" are protected; only other types reach RemoveAt.
        If _BdsTrasformazione_Multipla.Current("CodiceTipoTrasformazione") = "REAM" Then
            _Message = "Impossibile eliminare la retta ambiente"
            MsgBox(_Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, _Titolo)
        ElseIf _BdsTrasformazione_Multipla.Current("CodiceTipoTrasformazione") = "MISC" Then
            _Message = "Impossibile eliminare la trasformazione di mescolmento in quanto le portate sono diverse"
            MsgBox(_Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, _Titolo)
        Else
            Try
                Try
                    Dim _Pos As Integer = _BdsTrasformazione_Multipla.Position
                    _BdsTrasformazione_Multipla.RemoveAt(_Pos)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "General Error")
                End Try
            Finally
            End Try
            If _BdsTrasformazione_Multipla.Count <= 0 Then
                Me.CmdElimina.Enabled = False
            End If
            ' Re-enables Add with the same under-three rule used by the position handler.
            If _BdsTrasformazione_Multipla.Count < 3 Then
                Me.CmdAggiunge.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the message label and TabDatiErrori before CalcolaZona, so only errors from this run
    ''' are shown; on failure the zone's DatoErrore text is shown in red. It returns False only on
    ''' an exception, not when CalcolaZona reports failure.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            Me.EtiMessaggio.BackColor = Color.Empty
            Me.EtiMessaggio.ForeColor = Color.Black
            Me.EtiMessaggio.Text = ""
            TabDatiErrori.Clear()
            If (CAV_ProgettoCor.ZonaCor.CalcolaZona() = False) Then
                Me.EtiMessaggio.BackColor = Color.Red
                Me.EtiMessaggio.ForeColor = Color.White
                Me.EtiMessaggio.Text = CAV_ProgettoCor.ZonaCor.DatoErrore
            End If
            Aggiorna_CK()
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            ' The chart on FrmGrafico is refreshed in Finally, so it redraws even after an
            ' exception.
            FrmGrafico.Grafico.Refresh()
        End Try
        ' Clears the wait cursor here as well, though an exception returns before this line.
        Me.UseWaitCursor = False
        Return True
    End Function

    Private Sub CmbUM_PortataRicambioAria_Zona_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUM_PortataRicambioAria_Zona.SelectedIndexChanged
        ' The focus check stops the binding and the default SelectedIndex set in
        ' InizializzaBinding from triggering recalculation.
        If sender.focused = False Then Exit Sub
        Dim _nomeObject As String = sender.name
        Select Case sender.name
            Case "CmbUM_PortataRicambioAria_Zona"
                ' SelectedItem is a row of the filtered unit table, so its CodiceUM column gives
                ' the code; the totals and labels are then recomputed with it.
                CAV_ProgettoCor.ZonaCor.Cod_UM_PortataRicambio = CmbUM_PortataRicambioAria_Zona.SelectedItem("CodiceUM").ToString
                CAV_ProgettoCor.ZonaCor.CalcolaTotali()
                AggiornaEtichetteFormCor()
            Case Else
                If sender.focused = False Then Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Routine di gestione della barra di stato 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub DrawCustomStatusBarPanel(ByVal sender As Object, ByVal e As StatusBarDrawItemEventArgs)
        ' Paints the panel background, then draws the panel text centred both ways within the same
        ' bounds using the status bar's font.
        e.Graphics.FillRectangle(Brushes.AliceBlue, e.Bounds)
        Dim strFormat As New StringFormat
        strFormat.LineAlignment = StringAlignment.Center
        strFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString(e.Panel.Text, Me.BarraStato_Trattamento.Font, Brushes.DarkBlue, New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height), strFormat)
    End Sub

    Private Sub GrdTrasformazione_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdTrasformazione.CellContentClick
        ' Reads the type of the grid's current row; clicking a cell in a "RADE" row reopens the
        ' battery dialog for that row.
        Dim _CodiceTipoTrasf As String = _BdsTrasformazione_Multipla.Current.item("CodiceTipoTrasformazione")
        Select Case _CodiceTipoTrasf
            Case "RADE"
                ApreQuadroDatiBatteria()
        End Select
    End Sub

    Private Sub AbakListBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' Index is -1 when there is no item to draw, so nothing is painted.
        If e.Index < 0 Then Exit Sub
        e.Graphics.FillRectangle(Brushes.White, e.Bounds)
        e.DrawFocusRectangle()
        ' Every item gets a white background and a focus rectangle; the selected item is then
        ' repainted blue. No text is drawn.
        If e.Index = sender.selectedindex Then
            e.Graphics.FillRectangle(Brushes.Blue, e.Bounds)
            e.DrawFocusRectangle()
        End If
    End Sub

    Private Sub AbakAggiornacoloreListview()
        Dim _ColorVerde As New SolidBrush(Color.LawnGreen)
        Dim _ColorBlu As New SolidBrush(Color.LightBlue)

    End Sub

    Private Sub AbakLstElencoTrasformazioni_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim _ColorneroTesto As New SolidBrush(Color.Black)
        Dim _ColorVerde As New SolidBrush(Color.LawnGreen)
        Dim _ColorBlu As New SolidBrush(Color.LightBlue)
        Dim _ColornerO As New SolidBrush(Color.Black)

        Dim _index As Integer
        Dim _text As String

        _index = sender.SelectedIndex
        _text = ""
        Dim _rect As Rectangle = e.Bounds
        Dim _centra As New StringFormat
        _centra.Alignment = StringAlignment.Center

        ' The colour follows the parity of the list's SelectedIndex, not of e.Index: index 0 or 2
        ' gives green, 3 gives blue, and -1 (no selection) gives -1 Mod 2 = -1, which also gives
        ' blue.
        Select Case _index Mod 2
            Case 0
                e.Graphics.FillRectangle(_ColorVerde, _rect)
            Case Else
                e.Graphics.FillRectangle(_ColorBlu, _rect)
        End Select
        ' The brushes created above are disposed once the fill is done.
        _ColorBlu.Dispose()
        _ColorVerde.Dispose()
        _ColornerO.Dispose()

    End Sub

#End Region

End Class
