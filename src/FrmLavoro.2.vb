' Edits a single psychrometric work kept in C_LavoroCor: at load any leftover "NUOVO" record is
' removed, a fresh ClsLavoro is built under that key, and combo boxes are bound to filtered
' DataViews. Text boxes, combo boxes and buttons write user input into C_LavoroCor and then call
' Ricalcola, so results follow each edit. Most change handlers return at once unless the sending
' control has focus, so text or selection changes made by code or binding on unfocused controls
' are ignored. A hidden input box is replaced by a label at the same spot, and hiding it resets
' the matching value in C_LavoroCor. Closing the form discards unsaved "NUOVO" data.
Imports DiagrammaPsicrometrico.VbFunzioniGenerali
Imports System.Drawing

Partial Public Class FrmLavoro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so it can appear in the Handles list of CmdTasto_Click.
    ''' </summary>
    Private WithEvents CmdUTA As System.Windows.Forms.Button

    Private CodiceTipoTras As String = "LaCo"
    ''' <summary>
    ''' Replaced in FrmLavoro_Load and whenever a new work is created; it drives the DvPuntiCor
    ''' filter and the key passed to SalvaLavoro.
    ''' </summary>
    Private CodiceLavoro As String = "XXXXXX"

  Public Sub New()
    MyBase.New()
    ' Chiamata richiesta dalla Progettazione Windows Form.
    InitializeComponent()
    ' Must follow InitializeComponent, because it uses the controls and data views created there.
    InizializzaBinding()
    ControllaSchermo()
  End Sub


  '*************************
  '
  Private Sub InizializzaBinding()
    ' With Resume Next, a failing step shows its error and setup goes on with the next statement,
    ' so one bad binding does not stop the rest.
    On Error GoTo EH

    'Finestra dati finale: mostro i valori in tabellare
    Dim FontTesto As New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

    'Nascondo caselle di testo perchè le userò solo in fase di ingresso dati
    TxtPortataAria.Visible = False
    TxtTemperaturaIm.Visible = False
    TxtVolumeAmbiente.Visible = False
    TxtPercentualeRicambiOrario.Visible = False
    TxtNumeriRicircolo.Visible = False
    TxtPortataRicambioAria.Visible = False


    ' Each label takes its box's position so that CambiaVisibilità_VisibleChanged can show it in
    ' the same place when the box is hidden.
    EtiPortataAria.Location = TxtPortataAria.Location
    EtiTemperaturaIm.Location = TxtTemperaturaIm.Location
    EtiPercentualeRicambiOrario.Location = TxtPercentualeRicambiOrario.Location
    EtiNumeriRicircolo.Location = TxtNumeriRicircolo.Location
    EtiVolumeAmbiente.Location = TxtVolumeAmbiente.Location
    EtiPortataRicambioAria.Location = TxtPortataRicambioAria.Location


    'FILTRO l'unità di misura solo per le portate
    DvUnitaMisuraAria.RowFilter = Nothing
    ' Clearing first drops any earlier filter; the LIKE pattern keeps only units whose CodiceGf
    ' starts with "Po".
    DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

    ' A separate view over the same table gives the second unit combo its own current position, so
    ' choosing a unit in one combo does not move the other.
    Dim DvUnitaMisuraRicambio As DataView = New DataView
    DvUnitaMisuraRicambio.Table = VbCreaTabelle.TabUnitaMisura
    DvUnitaMisuraRicambio.RowFilter = "CodiceGf like  'Po%'"

    CmbDatiIngresso.ValueMember = "Codice"
    CmbDatiIngresso.DisplayMember = "Dato"
    CmbDatiIngresso.DataSource = DvDatiIngresso

    ' The index counts rows as DvDatiIngresso currently orders and filters them, so changing that
    ' view changes which entry is chosen.
    CmbDatiIngresso.SelectedIndex = 1 'selez ion LaCo = Mandata + Ambiente 

    'L'unità di misura è condivisa  per Imp. e Pun. I.
    CmbUnitaMisuraAria.ValueMember = "CodiceUM"
    CmbUnitaMisuraAria.DisplayMember = "NomeUM"
    CmbUnitaMisuraAria.DataSource = DvUnitaMisuraAria
    CmbUnitaMisuraAria.SelectedIndex = 1

    CmbUM_PortataRicambioAria.ValueMember = "CodiceUM"
    CmbUM_PortataRicambioAria.DisplayMember = "NomeUM"
    CmbUM_PortataRicambioAria.DataSource = DvUnitaMisuraRicambio
    ' Needs at least seven rows after the 'Po%' filter; otherwise the out-of-range error goes to
    ' EH and Resume Next skips it.
    CmbUM_PortataRicambioAria.SelectedIndex = 6 'Mc/h

    'Dati in intestazione nella pagina dei dati durante il calcolo
    EtiCodiceLavoro_TracciaBreve.DataBindings.Add("Text", BdsLavoroCor, "CodLav_TracciaBreve")
    EtiCodicePuntoE.DataBindings.Add("Text", BdsLavoroCor, "CodicePuntoEsterno")
    EtiCodicePuntoI.DataBindings.Add("Text", BdsLavoroCor, "CodicePuntoInterno")

    Exit Sub
EH:
    ShowError()
    Resume Next
  End Sub


  '*************************
  '
  Private Sub FrmLavoro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    'ELIMINO  LE OSERVAZIONI DEL CALCOLO CHE NON SI SONO SALVATE
    VbGestisciArchivi.CancellaLavoroDataSetCor("NUOVO")
  End Sub

  '****************************
  '
  Private Sub FrmLavoro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' This local hides the field of the same name; the field keeps its own value.
    Dim CodiceTipoTras As String = "LaCo" 'INSERISCO MANDATA E AMBIENTE
    Call Filtra_DvDatiIngresso(CodiceTipoTras)

    'Creo un nuovo oggetto Lavoro
    Try
      'Il lavoro è nuovo: ELIMINO DATI PRECEDENTI SE CI SONO
      VbGestisciArchivi.RimuoveLavoro("NUOVO")

      ' The work is always created under the key "NUOVO", after RimuoveLavoro has cleared any data
      ' left under it.
      C_LavoroCor = New ClsLavoro("NUOVO")
      CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
      ' The status bar panel keyed "Codice_Lavoro" shows the code of the work being edited.
      MdiInizio.BarraStato.Panels.Item("Codice_Lavoro").Text = Me.CodiceLavoro
      ' Copies the units already selected in the combos into the new work, because the unit
      ' handlers ignore changes made while the combos lack focus.
      C_LavoroCor.PortataAriaCodiceUM(False) = Me.CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
      C_LavoroCor.PortataRicambioAriaCodiceUM(False) = Me.CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString
      TxtEtichettaI.CharacterCasing = CharacterCasing.Normal
      TxtEtichettaE.CharacterCasing = CharacterCasing.Normal

      DvPuntiCor.RowFilter = Nothing
      ' Limits the points view to rows of the current work by comparing with the code in quotes.
      DvPuntiCor.RowFilter = "CodiceLavoro = '" & CodiceLavoro & "'"

    Catch ex As Exception
      ' After an error here, Load still goes on to refresh the boxes and recalculate.
      MostraErrore(ex, "Crea lavoro")
    End Try

    'carico i controlli dopo aver caricato C_LavoroCor
    AggiornaCaselleTesto(True)
    Ricalcola()
  End Sub

  '*************************
  '
  Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNuovo.Click, CmdSalva.Click, CmdCancella.Click, CmdDatiProva.Click, CmdCalcola.Click, CmdChiudi.Click, CmdUTA.Click

    ' Dispatch is late-bound on the control's Name, so renaming a button in the designer needs a
    ' matching Case.
    Select Case sender.name
      Case "CmdDatiProva" 'inserisce dati di prova
        AssegnaDatiProva()

      Case "CmdCalcola" '---Esegue il calcolo con il pulsante
        Ricalcola()

      Case "CmdCancella" 'cancella il lavoro dal calcolo corrente
        ' Cancel returns an empty string, which fails the test, so any answer other than s or S
        ' keeps the work.
        Dim TestoPerConferma As String = InputBox("Elimino il lavoro vorrente?", "Attenzione", "S")
        If TestoPerConferma.ToUpper <> "S" Then
          Exit Sub
        End If

        Dim CodiceLavoroDaCancellare As String
        CodiceLavoroDaCancellare = C_LavoroCor.CodiceLavoro(True)

        ' Deletes by the work's own code; a fresh "NUOVO" work is then built in its place.
        VbGestisciArchivi.CancellaLavoroDataSetCor(CodiceLavoroDaCancellare)
        C_LavoroCor = Nothing
        C_LavoroCor = New ClsLavoro("NUOVO")
        CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
        AggiornaCaselleTesto(True)
        ' Set by code while the button has focus, so the combo handler returns early and does not
        ' reset C_LavoroCor itself.
        Me.CmbDatiIngresso.SelectedIndex = 0
        Ricalcola()

      Case "CmdChiudi"

        ' Swaps the panel's content: this form leaves TlpTrasformazioni and FrmDati takes cell
        ' (0,0).
        MdiInizio.TlpTrasformazioni.Controls.Remove(Me)

        MdiInizio.TlpSchemaGrafico.Hide()
        Me.Hide()
        MdiInizio.MnuTrattamenti.Enabled = True

        'Faccio vedere FDati
        MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
        FrmDati.Show()

      Case "CmdSalva"
        ' Saving under CodiceLavoro is what allows CmdNuovo again, since creating a new work turns
        ' it off.
        VbGestisciArchivi.SalvaLavoro(CodiceLavoro, C_LavoroCor)
        Ricalcola()
        CmdNuovo.Enabled = True

      Case "CmdNuovo"
        Dim RisposteMsg As MsgBoxResult

        ' Only Yes goes on; both No and Cancel leave the current work unchanged.
        RisposteMsg = MsgBox("Creo un nuovo Calcolo-Impianto?", MsgBoxStyle.YesNoCancel, "Attenzione")

        'Termino le eventuali editazioni
        BdsLavoroCor.EndEdit()
        BdsTrasformazioniCor.EndEdit()

        If RisposteMsg = MsgBoxResult.Yes Then
          'Elimino dalla memoria l'oggetto C_LavoroCor e lo ricreo
          VbGestisciArchivi.RimuoveLavoro("NUOVO")
          C_LavoroCor = Nothing
          C_LavoroCor = New ClsLavoro("NUOVO")
          CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
        Else
          Exit Sub
        End If

        Me.CmbDatiIngresso.SelectedIndex = 0
        AggiornaCaselleTesto(True)

        Ricalcola()

        'Disabilito il pulsante NUOVO, perchè non devo creare nuove trasformazioni senza avre salvato prima il lavoro
        CmdNuovo.Enabled = False
      Case "CmdUTA"
        MsgBox("Il calcolo della Unità di Trattamento Aria sarà inserita in una versione futura del programma", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Attenzione")
        Exit Sub
    End Select
  End Sub

  '*************************
  '
  Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
    ' Ignores index changes caused by code or data binding, which happen while the combo lacks
    ' focus.
    If sender.focused = False Then Exit Sub

    ' The message shows the code stored before the new selection overwrites it.
    Dim Messaggio As String = "Codice trovato  " & Me.C_LavoroCor.CK_Dati_Calcolo(True)
    Call VBFunzioniGenerali.EtiMsg(Messaggio, 0, MdiInizio)

    'Agggiorna codice dati  ingresso
    Me.C_LavoroCor.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString 'Selezione del tipo di ingresso

    'Aggiorna parametri visualizzati
    Call AggiornaVibilitaTesti(Me.CmbDatiIngresso.SelectedItem("Codice").ToString)

    'Azzera tutti gli stati
    Call Me.C_LavoroCor.Azzera()

    'Aggiorna le caselle di testo
    Call AggiornaCaselleTesto(True)

    Call Ricalcola()

  End Sub

  '****************************************************************
  '
  Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbUnitaMisuraAria.SelectedIndexChanged, CmbUM_PortataRicambioAria.SelectedIndexChanged
    If sender.focused = False Then Exit Sub
    Dim Nomex As String = sender.name

    Select Case sender.name
      Case "CmbUnitaMisuraAria" '---U.M. di tutti i dati le portate
        ' Only the unit of the combo that changed is written to the work.
        Me.C_LavoroCor.PortataAriaCodiceUM(False) = Me.CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
      Case "CmbUM_PortataRicambioAria" '--- U.M. della portata specifica impianti
        Me.C_LavoroCor.PortataRicambioAriaCodiceUM(False) = Me.CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString
    End Select
    If sender.focused = False Then Exit Sub

    Call Ricalcola()
  End Sub

  '*********************************************************
  '
  Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TxtURI.Enter, TxtTemperaturaI.Enter, TxtURE.Enter, TxtTemperaturaE.Enter, TxtPercentualeRicambiOrario.Enter, TxtPotenzaSensibile.Enter, TxtVolumeAmbiente.Enter, TxtPotenzaLatente.Enter, CmbUnitaMisuraAria.Enter, TxtNumeriRicircolo.Enter, TxtNumeriRicircolo.Enter
    ' Late-bound BackColor highlights the control being edited; Controllo_Lascia restores white on
    ' Leave.
    sender.backcolor = Color.LightYellow
  End Sub

  Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As EventArgs) Handles TxtURI.Leave, TxtEtichettaE.Leave, TxtEtichettaI.Leave, TxtTemperaturaI.Leave, TxtURE.Leave, TxtTemperaturaE.Leave, TxtPercentualeRicambiOrario.Leave, TxtPotenzaSensibile.Leave, TxtVolumeAmbiente.Leave, TxtPotenzaLatente.Leave, CmbUnitaMisuraAria.Leave, TxtNumeriRicircolo.Leave
    sender.backcolor = Color.White
  End Sub

  '*************************
  '
  Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As EventArgs) Handles TxtURI.TextChanged, TxtEtichettaE.TextChanged, TxtEtichettaI.TextChanged, TxtTemperaturaI.TextChanged, TxtURE.TextChanged, TxtTemperaturaE.TextChanged, TxtPercentualeRicambiOrario.TextChanged, TxtPotenzaSensibile.TextChanged, TxtVolumeAmbiente.TextChanged, TxtPotenzaLatente.TextChanged, TxtNumeriRicircolo.TextChanged, TxtPortataRicambioAria.TextChanged, TxtTemperaturaIm.TextChanged
    ' Programmatic text updates, such as those from AggiornaCaselleTesto, reach this while the box
    ' lacks focus and are skipped.
    If sender.focused = False Then Exit Sub
    ' Copies the edited box's value into the matching field of the current work before
    ' recalculating.
    Call AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_LavoroCor, False)
    Call Ricalcola()
  End Sub

  '*************************
  ' Il pulsante C riprende il punto interno (PINT) o esterno (PEST) memorizzato
  Private Sub CmdCalcolaPunto1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click
    ' The -2000 starting values are overwritten only when the point is stored.
    Dim Temperatura As Single = -2000
    Dim Umidita As Single = -2000
    Select Case sender.name
      Case "CmdCalcolaPunto1"
        ' True only when a point was stored; then Temperatura and Umidita hold its values, which
        ' replace the interior point of the work.
        If LeggiDatiPuntoMemorizzato("PINT", Temperatura, Umidita) Then
          C_LavoroCor.TemperaturaPi(True) = Temperatura
          C_LavoroCor.UmiditaRelativaPi(True) = Umidita
        End If
      Case "CmdCalcolaPunto2"
        If LeggiDatiPuntoMemorizzato("PEST", Temperatura, Umidita) Then
          C_LavoroCor.TemperaturaPe(True) = Temperatura
          C_LavoroCor.UmiditaRelativaPe(True) = Umidita
        End If
    End Select

    ' Refreshes the boxes whether or not a stored point was read.
    AggiornaCaselleTesto()
    Ricalcola()

    ' The reset-points button on FrmCalcoliValoriPunto is turned off once a stored point has been
    ' offered here.
    FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
  End Sub

  '*************************
  ' La etichetta prende il posto della casella nascosta
  Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNumeriRicircolo.VisibleChanged, TxtTemperaturaIm.VisibleChanged, TxtPercentualeRicambiOrario.VisibleChanged, TxtVolumeAmbiente.VisibleChanged, TxtPortataAria.VisibleChanged
    ' Each label is visible exactly when its box is hidden; the cases cover the boxes in the
    ' Handles list.
    Try
      Select Case sender.name
        Case "TxtPortataAria"
          EtiPortataAria.Visible = Not sender.visible
        Case "TxtTemperaturaIm"
          EtiTemperaturaIm.Visible = Not sender.visible
        Case "TxtVolumeAmbiente"
          EtiVolumeAmbiente.Visible = Not sender.visible
        Case "TxtPercentualeRicambiOrario"
          EtiPercentualeRicambiOrario.Visible = Not sender.visible
        Case "TxtNumeriRicircolo"
          EtiNumeriRicircolo.Visible = Not sender.visible
      End Select
    Catch ex As Exception
      ShowError()
    End Try
    ' A separate Try lets the value reset run even if switching the label failed.
    Try
      ' The hidden box's value goes back to ValoreErrato before its text is cleared.
      If sender.visible = False Then
        Select Case sender.name
          Case "TxtTemperaturaIm"
            C_LavoroCor.TemperaturaPIm(True) = C_LavoroCor.ValoreErrato
          Case "TxtPortataAria"
            C_LavoroCor.PortataAriaP(True) = C_LavoroCor.ValoreErrato
          Case "TxtVolumeAmbiente"
            C_LavoroCor.VolumeAmbiente(True) = C_LavoroCor.ValoreErrato
          Case "TxtPercentualeRicambiOrario"
            C_LavoroCor.PercentualeRicambiOrario(True) = C_LavoroCor.ValoreErrato
          Case "TxtNumeriRicircolo"
            C_LavoroCor.NumeriRicircolo(True) = C_LavoroCor.ValoreErrato
        End Select
        ' Clearing the text raises TextChanged, but Valore_Cambiato returns early because a hidden
        ' box cannot have focus.
        sender.text = ""
      End If
    Catch ex As Exception
      ShowError()
    End Try
  End Sub



End Class
