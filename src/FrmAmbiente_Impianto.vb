''' <summary>
''' Runs a WinForms screen that keeps one ClsAmbiente_Impianto model in C_LavoroCor, lets the user
''' enter its inputs in text boxes and unit combos, and recalculates it after each change. Load
''' builds the model with default values, AggiornaCaselleTesto copies model values into the boxes,
''' and Ricalcola runs the calculation and fills the result labels and the chart. Check boxes decide
''' which quantities are inputs: a checked box shows its text box, and an unchecked one shows a
''' result label in the same spot and sets the model value to ValoreErrato. Most handlers exit
''' unless the sender has focus, so text or selection changes made by code do not start further
''' recalculations. Whenever the model is replaced, its TabTrasformazioni and the DvPuntiCor job
''' filter are set again.
''' </summary>
Public Class FrmAmbiente_Impianto
    ''' <summary>
    ''' Gets its two string columns from CreaTabellaTrasformazioni and is the list source for
    ''' LstTrasf_Multipla; every new model built in this class is given it through its
    ''' TabTrasformazioni property.
    ''' </summary>
    Friend TabTrasformazioni As New DataTable("TabTrasformazioni")
    ''' <summary>
    ''' The current calculation model. Load, New, Delete and the test-data routine each replace it,
    ''' and most handlers use it without a Nothing check, so it must exist before any
    ''' focused-control event can fire.
    ''' </summary>
    Friend C_LavoroCor As ClsAmbiente_Impianto

    Private _CodiceTipoTrasf_Multipla As String = "" ' variabile privata
    Private CodiceTipoTras As String = ""
    ''' <summary>
    ''' Copy of the model's job code, used to filter DvPuntiCor and passed to SalvaLavoro; it is
    ''' refreshed each time C_LavoroCor is replaced.
    ''' </summary>
    Private CodiceLavoro As String = "XXXXXX"
    ''' <summary>
    ''' Only its Filter is set in this class, in Load.
    ''' </summary>
    Private _DvTrasf_Multipla As New System.Windows.Forms.BindingSource

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because every binding below refers to designer-created
        ' controls.
        InizializzaBinding()
    End Sub


    ''' <summary>
    ''' Sets the list and combo data sources, places each computed-result label on its input box,
    ''' and binds three header labels to the shared job BindingSource. With On Error GoTo and Resume
    ''' Next, a failing statement is reported by ShowError and execution continues with the
    ''' statement after it, so the remaining bindings are still attempted.
    ''' </summary>
    Private Sub InizializzaBinding()
        On Error GoTo Errore
        Dim Stile As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        ' Columns must exist before the table becomes the DataSource, because ValueMember and
        ' DisplayMember must name existing columns at that point.
        CreaTabellaTrasformazioni(TabTrasformazioni)
        LstTrasf_Multipla.ValueMember = "CodiceTipoTrasformazione"
        LstTrasf_Multipla.DisplayMember = "Descrizione"
        LstTrasf_Multipla.DataSource = TabTrasformazioni

        'Assegna stesse posizioni
        TxtPortataAria.Visible = False
        TxtTemperaturaIm.Visible = False
        TxtVolumeAmbiente.Visible = False
        TxtPercentualeRicambiOrario.Visible = False
        TxtNumeriRicircolo.Visible = False
        TxtPortataRicambioAria.Visible = False

        ' Each result label takes its text box's exact position, so every row shows either the
        ' input box or the computed label; CambiaVisibilità_VisibleChanged keeps the two mutually
        ' exclusive.
        EtiPortataAria.Location = TxtPortataAria.Location
        EtiTemperaturaIm.Location = TxtTemperaturaIm.Location
        EtiPercentualeRicambiOrario.Location = TxtPercentualeRicambiOrario.Location
        EtiNumeriRicircolo.Location = TxtNumeriRicircolo.Location
        EtiVolumeAmbiente.Location = TxtVolumeAmbiente.Location
        EtiPortataRicambioAria.Location = TxtPortataRicambioAria.Location

        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = Nothing
        ' The LIKE pattern ends in %, so only unit rows whose CodiceGf starts with Po stay in the
        ' shared air-unit view.
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = "CodiceGf like  '" & "Po" & "%'"

        ' A separate DataView over the same unit table gives the second combo its own current
        ' position; bound to the shared view, both combos would move together. It uses the same Po
        ' prefix filter.
        Dim Dv_UnitaRicambioAria As New DataView
        Dv_UnitaRicambioAria.Table = VbCreaTabelle.TabUnitaMisura
        Dv_UnitaRicambioAria.RowFilter = "CodiceGf like  '" & "Po" & "%'"

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = VbAvvioPsicrometrico.DvDatiIngresso


        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = VbAvvioPsicrometrico.DvUnitaMisuraAria

        CmbUM_PortataRicambioAria.ValueMember = "CodiceUM"
        CmbUM_PortataRicambioAria.DisplayMember = "NomeUM"
        CmbUM_PortataRicambioAria.DataSource = Dv_UnitaRicambioAria


        ' These three labels follow the current row of BdsLavoroCor, not C_LavoroCor.
        EtiCodiceLavoro_TracciaBreve.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsLavoroCor, "CodLav_TracciaBreve")
        EtiCodicePuntoI.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsLavoroCor, "CodicePuntoInterno")
        EtiCodicePuntoE.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsLavoroCor, "CodicePuntoEsterno")

        Exit Sub
Errore:
        ShowError()
        Resume Next
    End Sub
    ''' <summary>
    ''' Clears job data from the calculation DataSet through CancellaLavoroDataSetCor with an empty
    ''' code, then disposes the form.
    ''' </summary>
    Private Sub FrmLavoro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        CancellaLavoroDataSetCor("")
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' If DsCalcoli already holds rows, only an answer of S, in either case, clears them. InputBox
    ''' returns an empty string on Cancel, and that also counts as no.
    ''' </summary>
    Private Sub FrmLavoro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If ControllaPresenzaDati() Then
            Dim Risposta = InputBox("Presenti Dati in memoria." & _
                                           ControlChars.NewLine & _
                                            "Necessario cancellarli." & _
                                             ControlChars.NewLine & "Li elimino?", "Attenzione", "S")
            If Risposta.ToUpper = "S" Then
                DsCalcoli.TrasformazioneCor.Clear()
                DsCalcoli.PuntiTrattamentoCor.Clear()
                DsCalcoli.PortateAria.Clear()
                DsCalcoli.AcceptChanges()
                ' Redraws the chart after the clear, so it no longer shows the removed rows.
                FrmGrafico.Grafico.Refresh()
            Else
                Me.Close()
            End If
        End If
        ' Indices 1 and 6 are positions in the filtered unit views, which must hold at least two
        ' and seven rows; this code is outside the Try below, so a shorter list throws here.
        CmbUnitaMisuraAria.SelectedIndex = 1
        CmbUM_PortataRicambioAria.SelectedIndex = 6

        Filtra_DvDatiIngresso("LaCo")

        _DvTrasf_Multipla.Filter = Nothing
        _DvTrasf_Multipla.Filter = "CodiceTipoTrasf_Multipla = '" & "AA" & "'"

        Try

            ' Starts with indoor 25/50 and outdoor 35/60, then copies the combos' selected unit
            ' codes into the model, so the model's units match what the combos show after the
            ' index assignments above.
            C_LavoroCor = Nothing
            C_LavoroCor = New ClsAmbiente_Impianto("NUOVO")
            CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
            C_LavoroCor.TabTrasformazioni = TabTrasformazioni

            C_LavoroCor.TemperaturaPi(True) = 25
            C_LavoroCor.UmiditaRelativaPi(True) = 50

            C_LavoroCor.TemperaturaPe(True) = 35
            C_LavoroCor.UmiditaRelativaPe(True) = 60

            C_LavoroCor.PortataAriaCodiceUM(False) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
            C_LavoroCor.PortataRicambioAriaCodiceUM(False) = CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString

            TxtEtichettaI.CharacterCasing = Windows.Forms.CharacterCasing.Normal
            TxtEtichettaE.CharacterCasing = Windows.Forms.CharacterCasing.Normal

            ' Narrows the shared points view to this job's rows. Every place that replaces
            ' C_LavoroCor repeats this step; without it the view would still show the previous
            ' job's points.
            VbAvvioPsicrometrico.DvPuntiCor.RowFilter = Nothing
            VbAvvioPsicrometrico.DvPuntiCor.RowFilter = "CodiceLavoro = '" & CodiceLavoro & "'"
        Catch ex As Exception
            MostraErrore(ex, "Crea lavoro", "")
        End Try
        ' The boxes are filled from the model before the first calculation, which then fills the
        ' result labels.
        AggiornaCaselleTesto()
        Ricalcola()

    End Sub

    ''' <summary>
    ''' Picks a branch by the sender's Name, so renaming a button in the designer stops its branch
    ''' from matching; the buttons that raise this event are the six in the Handles list.
    ''' </summary>
    Private Sub CmdTasto_Click(sender As System.Object, e As System.EventArgs) Handles CmdChiudi.Click, CmdCalcola.Click, CmdDatiProva.Click, CmdSalva.Click, CmdTrasformazioni.Click, CmdNuovo.Click
        Select Case sender.name
            Case Is = "CmdDatiProva"
                AssegnaDatiProva()
            Case Is = "CmdCalcola"
                Ricalcola()
            Case Is = "CmdCollega"
                AggiornaCaselleTesto()
                Ricalcola()
                FrmGrafico.Grafico.Refresh()

            Case Is = "CmdCancella"
                ' The default answer is S, and a Cancel returns an empty string, which keeps the
                ' job.
                Dim Risposta = InputBox("Elimino il lavoro corrente?", "Attenzione", "S")
                If Risposta.ToUpper = "S" Then

                    ' Reads the old job's code before the model is replaced, so
                    ' CancellaLavoroDataSetCor receives the code of the job being discarded.
                    Dim CodTrasf = C_LavoroCor.CodiceLavoro(True)
                    CancellaLavoroDataSetCor(CodTrasf)

                    C_LavoroCor = Nothing
                    C_LavoroCor = New ClsAmbiente_Impianto("Nuovo")
                    CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
                    C_LavoroCor.TabTrasformazioni = TabTrasformazioni
                    VbAvvioPsicrometrico.DvPuntiCor.RowFilter = "CodiceLavoro = '" & CodiceLavoro & "'"

                    AggiornaCaselleTesto()
                    'Aggiorna combo dati conoscenda
                    CmbDatiIngresso.SelectedIndex = 0
                    Ricalcola()
                End If
            ' Removes this form from the MDI layout panel, hides the chart panel, enables the
            ' treatments menu again and puts FrmDati in cell 0,0 of the same panel.
            Case Is = "CmdChiudi"
                MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
                MdiInizio.TlpSchemaGrafico.Hide()
                Me.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()

            Case Is = "CmdSalva"
                ' Saves under the current code, recalculates, and enables New, which the New
                ' branch disables after it runs.
                SalvaLavoro(CodiceLavoro, C_LavoroCor)
                Ricalcola()
                CmdNuovo.Enabled = True

            Case Is = "CmdNuovo"
                ' Only Yes replaces the calculation, resets the mode combo, refreshes the form and
                ' disables New again; No and Cancel leave the calculation as it was. EndEdit commits
                ' pending row edits before RimuoveLavoro runs.
                Dim risposta = (MsgBox("Creo un nuovo Calcolo-Impianto?", MsgBoxStyle.YesNoCancel, "Attenzione"))
                BdsLavoroCor.EndEdit()
                BdsTrasformazioniCor.EndEdit()
                If risposta = vbYes Then
                    RimuoveLavoro("NUOVO")
                    C_LavoroCor = Nothing
                    C_LavoroCor = New ClsAmbiente_Impianto("Nuovo")
                    CodiceLavoro = C_LavoroCor.CodiceLavoro(True)
                    C_LavoroCor.TabTrasformazioni = TabTrasformazioni
                    VbAvvioPsicrometrico.DvPuntiCor.RowFilter = "CodiceLavoro = '" & CodiceLavoro & "'"
                    'Aggiorna combo dati conoscenda
                    CmbDatiIngresso.SelectedIndex = 0

                    ' The combo index is set while a button has focus, so both CmbDatiIngresso
                    ' handlers exit at their Focused test; that assignment does not change the new
                    ' model's CK_Dati_Calcolo or the check boxes.
                    AggiornaCaselleTesto()
                    Ricalcola()
                    CmdNuovo.Enabled = False
                End If

            Case Is = "CmdTrasformazioni"
                ' Opens the treatment chooser as a modal dialog, so this handler waits until it
                ' closes.
                FrmTrattamentiLavoro_Scelta.ShowDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Runs only for a user selection. It stores the chosen mode code, applies that mode's
    ''' check-box preset, clears the model with Azzera and recalculates.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        If sender.focused = False Then Exit Sub
        ' The message shows the code held before the change, because it is read before the new
        ' selection is stored on the next line.
        EtiMsg("Codice trovato  " & C_LavoroCor.CK_Dati_Calcolo(False), 0, MdiInizio)
        C_LavoroCor.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
        Dim Codice As String

        Codice = CmbDatiIngresso.SelectedItem("Codice").ToString
        ' AggiornaVibilitaTesti changes check boxes, and through their handlers this shows or
        ' hides input boxes and sets hidden quantities to ValoreErrato; it also calls Azzera once
        ' already.
        AggiornaVibilitaTesti(Codice)

        C_LavoroCor.Azzera()

        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub
    ''' <summary>
    ''' Stores the selected unit code in the model for the matching combo, then recalculates;
    ''' selections made by code, such as those in AggiornaCaselleTesto, stop at the Focused test.
    ''' </summary>
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUnitaMisuraAria.SelectedIndexChanged, CmbUM_PortataRicambioAria.SelectedIndexChanged
        If sender.focused = False Then Exit Sub
        Dim NomeCasellaTesto As String = sender.name
        Select Case sender.name
            Case Is = "CmbUnitaMisuraAria"
                C_LavoroCor.PortataAriaCodiceUM(False) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
            Case Is = "CmbUM_PortataRicambioAria"
                C_LavoroCor.PortataRicambioAriaCodiceUM(False) = CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString
        End Select


        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Highlights the control that has focus; Controllo_Lascia resets it to white. The label boxes
    ''' TxtEtichettaI and TxtEtichettaE are in the Leave list but not in this one.
    ''' </summary>
    Private Sub Controllo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPercentualeRicambiOrario.Enter, TxtVolumeAmbiente.Enter, TxtPotenzaSensibile.Enter, TxtPotenzaLatente.Enter, TxtTemperaturaI.Enter, TxtURI.Enter, TxtTemperaturaE.Enter, TxtURE.Enter, TxtNumeriRicircolo.Enter, TxtNumeriRicircolo.Enter, CmbUnitaMisuraAria.Enter
        sender.backcolor = Color.LightYellow
    End Sub

    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumeriRicircolo.Leave, TxtPercentualeRicambiOrario.Leave, TxtVolumeAmbiente.Leave, TxtPotenzaSensibile.Leave, TxtPotenzaLatente.Leave, TxtEtichettaI.Leave, TxtTemperaturaI.Leave, TxtURI.Leave, TxtTemperaturaE.Leave, TxtURE.Leave, TxtEtichettaE.Leave, CmbUnitaMisuraAria.Leave
        sender.backcolor = Color.White
    End Sub

    ''' <summary>
    ''' Recalculates on every text change in a focused box. The Focused test filters out Text
    ''' changes made by code, such as those from AggiornaCaselleTesto or from clearing a hidden box,
    ''' which would otherwise write back into the model and recalculate again.
    ''' </summary>
    Private Sub Valore_Cambiato(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumeriRicircolo.TextChanged, TxtEtichettaI.TextChanged, TxtTemperaturaIm.TextChanged, TxtTemperaturaI.TextChanged, TxtURI.TextChanged, TxtTemperaturaE.TextChanged, TxtURE.TextChanged, TxtEtichettaE.TextChanged, TxtPercentualeRicambiOrario.TextChanged, TxtVolumeAmbiente.TextChanged, TxtPotenzaSensibile.TextChanged, TxtPotenzaLatente.TextChanged, TxtPortataRicambioAria.TextChanged, TxtPortataAria.TextChanged
        If sender.focused = False Then Exit Sub

        ' Writing the box's value into the matching model quantity is left to
        ' AggiornaValore_CaselleTesto_Trasformazioni_Punto.
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_LavoroCor, False)

        Ricalcola()
    End Sub

    ''' <summary>
    ''' Visibility follows every check change, including those made by AggiornaVibilitaTesti;
    ''' validation and recalculation run only for a user click, when the check box has focus.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkNumeriRicircolo.CheckedChanged, CkPercentualeRicambiOrario.CheckedChanged, CkVolumeAmbiente.CheckedChanged, CkTemperaturaIm.CheckedChanged, CkPortataAria.CheckedChanged, CkPortataRicambioAria.CheckedChanged
        Select Case sender.name
            Case Is = "CkTemperaturaIm"
                TxtTemperaturaIm.Visible = sender.checked
            Case Is = "CkPortataAria"
                TxtPortataAria.Visible = sender.checked
            Case Is = "CkVolumeAmbiente"
                TxtVolumeAmbiente.Visible = sender.checked
            Case Is = "CkPercentualeRicambiOrario"
                TxtPercentualeRicambiOrario.Visible = sender.checked
            Case Is = "CkNumeriRicircolo"
                TxtNumeriRicircolo.Visible = sender.checked
            Case Is = "CkPortataRicambioAria"
                TxtPortataRicambioAria.Visible = sender.checked

            Case Else
                ' Reached only if a check box is added to the Handles list without a branch here.
                MsgBox("Controllo CK " & sender.name, MsgBoxStyle.OkOnly, "Attenzione: CK errato")
        End Select

        If sender.focused = False Then Exit Sub
        ' The error label is hidden first and shown only if VerificaControlliSelezionati rejects
        ' the combination; in that case no recalculation runs, so result labels keep their
        ' previous values.
        EtiErrore.Visible = False
        If VerificaControlliSelezionati() = False Then
            EtiErrore.Visible = True
        Else
            Ricalcola()

        End If
    End Sub

    ''' <summary>
    ''' Keeps each input box and its overlaid result label mutually exclusive: a visible box hides
    ''' its label, and a hidden box shows it.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNumeriRicircolo.VisibleChanged, TxtTemperaturaIm.VisibleChanged, TxtPercentualeRicambiOrario.VisibleChanged, TxtVolumeAmbiente.VisibleChanged, TxtPortataAria.VisibleChanged, TxtPortataRicambioAria.VisibleChanged
        Try
            Select Case sender.name
                Case Is = "TxtPortataAria"
                    EtiPortataAria.Visible = Not sender.visible
                Case Is = "TxtTemperaturaIm"
                    EtiTemperaturaIm.Visible = Not sender.visible
                Case Is = "TxtVolumeAmbiente"
                    EtiVolumeAmbiente.Visible = Not sender.visible
                Case Is = "TxtPercentualeRicambiOrario"
                    EtiPercentualeRicambiOrario.Visible = Not sender.visible
                Case Is = "TxtNumeriRicircolo"
                    EtiNumeriRicircolo.Visible = Not sender.visible
                Case Is = "TxtPortataRicambioAria"
                    EtiPortataRicambioAria.Visible = Not sender.visible

            End Select
        Catch ex As Exception
            ShowError()
        End Try
        Try
            ' C_LavoroCor is still Nothing when InizializzaBinding hides the boxes, which is why
            ' it is checked. A hidden box gets its model value set to ValoreErrato and its text
            ' emptied; the emptying does not reach the model through Valore_Cambiato, because a
            ' hidden box cannot have focus.
            If sender.visible = False And C_LavoroCor IsNot Nothing Then
                AssegnaValoreErratoCasellaTesto_Lavoro(sender, False)
                sender.text = ""
            End If
        Catch ex As Exception
            ShowError()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the model's ValoreErrato into the quantity that matches the sender's Name.
    ''' AggiornaCaselleTesto shows only values above ValoreErrato, so these quantities later appear
    ''' as empty boxes.
    ''' </summary>
    Private Sub AssegnaValoreErratoCasellaTesto_Lavoro(ByVal sender As System.Object, Optional ByVal EffettuaCalcolo As Boolean = True)

        Select Case sender.name
            Case Is = "TxtTemperaturaIm"
                C_LavoroCor.TemperaturaPIm(True) = C_LavoroCor.ValoreErrato
            Case Is = "TxtPortataAria"
                C_LavoroCor.PortataAriaP(True) = C_LavoroCor.ValoreErrato
            Case Is = "TxtVolumeAmbiente"
                C_LavoroCor.VolumeAmbiente(True) = C_LavoroCor.ValoreErrato
            Case Is = "TxtPercentualeRicambiOrario"
                C_LavoroCor.PercentualeRicambiOrario(True) = C_LavoroCor.ValoreErrato
            Case Is = "TxtNumeriRicircolo"
                C_LavoroCor.NumeriRicircolo(True) = C_LavoroCor.ValoreErrato
            Case Is = "TxtPortataRicambioAria"
                C_LavoroCor.PortataRicambioAriaP(True) = C_LavoroCor.ValoreErrato
            Case Else
                ' Reached only for a control whose Name has no case here, such as a box added to
                ' the VisibleChanged list without a matching branch.
                MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkOnly, "Attenzione : Assegna Valore errato")
        End Select
    End Sub
    ''' <summary>
    ''' Turns the tab stop of all six option check boxes on or off together; Tasto_Down turns it off
    ''' only for the length of one focus move.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)
        CkNumeriRicircolo.TabStop = Valore
        CkPercentualeRicambiOrario.TabStop = Valore
        CkPortataAria.TabStop = Valore
        CkPortataRicambioAria.TabStop = Valore
        CkTemperaturaIm.TabStop = Valore
        CkVolumeAmbiente.TabStop = Valore
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next input; Ctrl+Enter moves to the previous one. Other keys pass
    ''' through unchanged.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEtichettaE.KeyDown, TxtEtichettaI.KeyDown, TxtNumeriRicircolo.KeyDown, TxtPercentualeRicambiOrario.KeyDown, TxtVolumeAmbiente.KeyDown, TxtPotenzaSensibile.KeyDown, TxtPotenzaLatente.KeyDown, TxtTemperaturaE.KeyDown, TxtURE.KeyDown, TxtTemperaturaI.KeyDown, TxtURI.KeyDown, TxtNumeriRicircolo.KeyDown
        Dim Nome As String = sender.name
        Select Case e.KeyValue
            Case Keys.Enter
                If e.Control = False Then
                    ' Suppressing the key press keeps the Enter character out of the box and away
                    ' from the Tasto_KeyPress filter.
                    e.SuppressKeyPress = True
                    ' With the check boxes out of the tab order, Enter moves from input to input.
                    ' Restoring them right after the move keeps them reachable with Tab.
                    CambiaTabStop(False)
                    ' The arguments are forward, tab stops only, nested controls and wrap, so
                    ' after the last control focus moves back to the first.
                    If Me.SelectNextControl(Me.ActiveControl, True, True, True, True) = False Then
                    End If
                    CambiaTabStop(True)
                Else
                    e.SuppressKeyPress = True
                    If Nome = "TxtEtichetta1" Then
                        TxtPortataRicambioAria.Focus()
                    Else
                        ' Ctrl+Enter moves backward and leaves the check boxes' tab stops on, so
                        ' focus can land on a check box.
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Filters typed characters by ASCII code and turns every rejected key into character code 0.
    ''' </summary>
    Private Sub Tasto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumeriRicircolo.KeyPress, TxtPercentualeRicambiOrario.KeyPress, TxtVolumeAmbiente.KeyPress, TxtPotenzaSensibile.KeyPress, TxtPotenzaLatente.KeyPress, TxtTemperaturaE.KeyPress, TxtURE.KeyPress, TxtTemperaturaI.KeyPress, TxtURI.KeyPress, TxtNumeriRicircolo.KeyPress
        Dim n As Short = (Asc(e.KeyChar))


        Select Case sender.name
            ' For an empty label box, the first character must be a letter: codes below 65 (except
            ' 8 and 24), codes 91 to 96 and codes above 122 are rejected. For example, typing 1
            ' (code 49) first is rejected.
            Case Is = "TxtEtichetta1", Is = "TxtEtichetta2", Is = "TxtEtichettaM"
                If sender.text = "" Then
                    If n < 65 And n <> 24 And n <> 8 Then
                        n = 0
                    ElseIf n > 90 And n < 97 Then
                        n = 0
                    ElseIf n > 122 Then
                        n = 0
                    End If
                End If
            Case Else
                ' A key equal to SepC is replaced by Sep before the range test, so that key is
                ' then judged as Sep.
                If n = SepC Then n = Sep
                ' Numeric boxes keep digits 48 to 57 plus codes 8, 24, 44 comma, 45 minus and 46
                ' period. For example, a (97) is above 57 and rejected, while minus (45) is kept.
                If n < 48 And n <> 24 And n <> 8 And n <> 45 And n <> 46 And n <> 44 Then
                    n = 0
                ElseIf n > 57 Then
                    n = 0
                End If
        End Select
        ' A rejected key is returned as character code 0.
        e.KeyChar = Chr(n)
    End Sub
    Private Sub CmdScegliDiagramma_Click(sender As System.Object, e As System.EventArgs)
        FrmScegliDiagramma.ShowDialog()
    End Sub

    Private Sub CmdCalcolaPunto1_Click(sender As System.Object, e As System.EventArgs) Handles CmdCalcolaPunto1_Int.Click, CmdCalcolaPunto2_Est.Click
        ' The -2000 starting values are overwritten only when LeggiDatiPuntoMemorizzato returns
        ' True. Otherwise the model keeps its current point.
        Dim Temperatura As Single = -2000
        Dim Umidita As Single = -2000
        Select Case sender.name
            Case Is = "CmdCalcolaPunto1_Int", Is = "TxtTemperatura1", Is = "TxtUR1"
                If LeggiDatiPuntoMemorizzato("PINT", Temperatura, Umidita) Then
                    C_LavoroCor.TemperaturaPi(True) = Temperatura
                    C_LavoroCor.UmiditaRelativaPi(True) = Umidita
                End If
            Case Is = "CmdCalcolaPunto2_Est", "TxtTemperatura2", "TxtUR2"
                If LeggiDatiPuntoMemorizzato("PEST", Temperatura, Umidita) Then
                    C_LavoroCor.TemperaturaPe(True) = Temperatura
                    C_LavoroCor.UmiditaRelativaPe(True) = Umidita
                End If
        End Select

        AggiornaCaselleTesto()
        Ricalcola()

        ' Every point load from memory, indoor or outdoor, disables CmdAzzeraPunti on
        ' FrmCalcoliValoriPunto after the recalculation.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False

    End Sub

    ''' <summary>
    ''' Handles the same event as CmbDatiIngresso_SelectedIndexChanged, so a user selection runs
    ''' both: the code is stored twice, Azzera and the recalculation run again, and this one leaves
    ''' the check boxes alone.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        If sender.focused = False Then Exit Sub
        EtiMsg("Codice trovato  " & C_LavoroCor.CK_Dati_Calcolo(False), 0, MdiInizio)
        C_LavoroCor.CK_Dati_Calcolo(False) = CStr(sender.SelectedItem("Codice").ToString)
        C_LavoroCor.Azzera()
        AggiornaCaselleTesto()
        Ricalcola()
    End Sub


#Region "Codic LocalI"
    ''' <summary>
    ''' Sets the six option check boxes to the preset for a mode code. Each preset, checked case by
    ''' case, passes VerificaControlliSelezionati. A change of CheckState fires
    ''' CkCaselleTesto_CheckedChanged, which updates visibility and, through VisibleChanged, sets
    ''' newly hidden quantities to ValoreErrato.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        Select Case Codice
            Case Is = "CkInverno"
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Is = "CkETimPoRic"
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Is = "CkEPoAPoRic"
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Checked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Is = "CkEPoRicPerc"
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Is = "CkEstateRf"
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Is = "CkE004"
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Unchecked
                CkPercentualeRicambiOrario.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Else
                CkPortataAria.CheckState = CheckState.Checked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Checked
        End Select

        ' Azzera runs after the check boxes have changed, so it sees the new set of hidden
        ' quantities.
        C_LavoroCor.Azzera()

        ' The result is not used here, and EtiErrore's visibility is left as it was; only the
        ' message text can change.
        VerificaControlliSelezionati()
    End Sub

    ''' <summary>
    ''' Rebuilds the model with sample values for the current mode and keeps the mode code from the
    ''' old model. The button stays disabled while this runs.
    ''' </summary>
    Private Sub AssegnaDatiProva()

        CmdDatiProva.Enabled = False
        Me.UseWaitCursor = True
        ' The mode code is read before the model is replaced, because the new instance starts with
        ' its own code.
        Dim codiceCK As String = C_LavoroCor.CK_Dati_Calcolo(False)


        C_LavoroCor = Nothing
        C_LavoroCor = New ClsAmbiente_Impianto("NUOVO")
        C_LavoroCor.CK_Dati_Calcolo(False) = codiceCK
        CodiceLavoro = C_LavoroCor.CodiceLavoro(True)

        ' Repeats the steps that each model replacement needs: the DvPuntiCor job filter and the
        ' shared transformation table.
        VbAvvioPsicrometrico.DvPuntiCor.RowFilter = Nothing
        VbAvvioPsicrometrico.DvPuntiCor.RowFilter = "CodiceLavoro = '" & CodiceLavoro & "'"

        C_LavoroCor.TabTrasformazioni = TabTrasformazioni
        EtiMsg("", 0, MdiInizio)
        C_LavoroCor.PuntoINT.Etichetta(True) = "INT"
        C_LavoroCor.PuntoEST.Etichetta(True) = "EST"


        ' Only the six listed mode codes get sample values. For any other code the new model keeps
        ' what its constructor gives, apart from the INT and EST labels set above.
        Select Case codiceCK
            Case Is = "CkInverno"
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.PortataRicambioAriaCodiceUM(False) = "mch"
                C_LavoroCor.TemperaturaPe(False) = 4
                C_LavoroCor.UmiditaRelativaPe(True) = 60
                C_LavoroCor.TemperaturaPi(False) = 20
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.TemperaturaPIm(False) = 35

                C_LavoroCor.PotenzaLatenteP(False) = 3
                C_LavoroCor.PotenzaSensibileP(False) = -20
                C_LavoroCor.VolumeAmbiente(False) = 600
                C_LavoroCor.PortataRicambioAriaP(False) = 1000

            Case Is = "CkETimPoRic"
                C_LavoroCor.PuntoEST.CodiceUMP = "kgh"
                C_LavoroCor.TemperaturaPe(False) = 37
                C_LavoroCor.UmiditaRelativaPe(True) = 50
                C_LavoroCor.TemperaturaPi(False) = 24
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.TemperaturaPIm(False) = 15

                C_LavoroCor.PotenzaLatenteP(False) = 6
                C_LavoroCor.PotenzaSensibileP(False) = 27
                C_LavoroCor.VolumeAmbiente(False) = 1500
                C_LavoroCor.PortataRicambioAriaP(False) = 2030

            Case Is = "CkEPoAPoRic"
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.TemperaturaPe(False) = 37
                C_LavoroCor.UmiditaRelativaPe(True) = 50
                C_LavoroCor.TemperaturaPi(False) = 24
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.PortataAriaP(False) = CDbl(2.7)

                C_LavoroCor.PotenzaLatenteP(False) = CDbl(6)
                C_LavoroCor.PotenzaSensibileP(False) = CDbl(27)
                C_LavoroCor.VolumeAmbiente(False) = 1500
                C_LavoroCor.PortataRicambioAriaP(False) = 2030


            Case Is = "CkEPoRicPerc"
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.TemperaturaPe(False) = CDbl(37)
                C_LavoroCor.UmiditaRelativaPe(True) = CDbl(50)
                C_LavoroCor.TemperaturaPi(False) = CDbl(24)
                C_LavoroCor.UmiditaRelativaPi(True) = CDbl(50)


                'impossibile assegnare contemporaneamente Vol Amb,perc ric. Portata ricambio
                C_LavoroCor.PotenzaLatenteP(False) = CDbl(6)
                C_LavoroCor.PotenzaSensibileP(False) = CDbl(27)
                C_LavoroCor.VolumeAmbiente(False) = CDbl(1500)
                C_LavoroCor.PortataRicambioAriaP(False) = CDbl(2030)
                C_LavoroCor.PercentualeRicambiOrario(False) = 20.0

            Case Is = "CkE004"
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.TemperaturaPe(False) = 37
                C_LavoroCor.UmiditaRelativaPe(True) = 50

                C_LavoroCor.TemperaturaPi(False) = 24
                C_LavoroCor.UmiditaRelativaPi(True) = 50

                C_LavoroCor.PotenzaLatenteP(False) = 4

                C_LavoroCor.PotenzaSensibileP(False) = 27
                C_LavoroCor.NumeriRicircolo(False) = 6
                C_LavoroCor.PortataRicambioAriaP(False) = 2030
                C_LavoroCor.PercentualeRicambiOrario(False) = 20.0


            Case Is = "CkEstateRf"
                C_LavoroCor.PuntoEST.CodiceUMP = "kgh"
                C_LavoroCor.TemperaturaPe(False) = CDbl(32)
                C_LavoroCor.UmiditaRelativaPe(True) = CDbl(50)

                C_LavoroCor.TemperaturaPi(False) = CDbl(25)
                C_LavoroCor.UmiditaRelativaPi(True) = CDbl(50)

                C_LavoroCor.TemperaturaPIm(False) = 15.5
                C_LavoroCor.PotenzaLatenteP(False) = 3.41
                C_LavoroCor.PotenzaSensibileP(False) = 26.99
                C_LavoroCor.VolumeAmbiente(False) = 1425
                C_LavoroCor.PortataRicambioAriaP(False) = 2000
        End Select

        AggiornaCaselleTesto()
        Ricalcola()
        ' The wait cursor set at the start is cleared by Ricalcola's Finally block, not here.
        CmdDatiProva.Enabled = True
    End Sub

#End Region

#Region "Ricalcola Aggiorna"

    ''' <summary>
    ''' Runs the model's calculation and refreshes the results. It returns False only when an
    ''' exception is thrown; a calculation that reports failure through CalcoloEffettuato still
    ''' returns True, with DatoErrore shown in the status message.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            Me.UseWaitCursor = True
            EtiMsg("", 0, MdiInizio)
            ' The status message and three result labels are cleared first. The Finally block
            ' fills the labels again, so they stay blank only if that refill fails partway.
            AzzeraEtichette()

            C_LavoroCor.CalcoloEffettuato = C_LavoroCor.CalcolaLavoro
            If C_LavoroCor.CalcoloEffettuato = False Then
                EtiMsg(C_LavoroCor.DatoErrore, 0, MdiInizio)
            End If

        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            ' The Finally block still runs, so labels, chart and cursor are refreshed even after
            ' an exception.
            Return False
        Finally
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
            Me.UseWaitCursor = False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Copies model values into the input boxes, then selects the model's unit codes in the two
    ''' combos. The two steps have separate Try blocks, so a combo failure does not undo the text
    ''' updates.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim ValoreErrato As Single = C_LavoroCor.ValoreErrato
        Try

            TxtEtichettaI.Text = C_LavoroCor.PuntoINT.Etichetta(True)
            TxtEtichettaE.Text = C_LavoroCor.PuntoEST.Etichetta(True)

            ' A box shows its model value only when it is strictly above ValoreErrato; otherwise
            ' the box is empty. For example, a quantity set to ValoreErrato by
            ' AssegnaValoreErratoCasellaTesto_Lavoro fails the > test and shows as blank.
            If C_LavoroCor.TemperaturaPi(True) > ValoreErrato Then TxtTemperaturaI.Text = C_LavoroCor.TemperaturaPi(True).ToString.Trim Else TxtTemperaturaI.Text = ""
            If C_LavoroCor.UmiditaRelativaPi(True) > ValoreErrato Then TxtURI.Text = C_LavoroCor.UmiditaRelativaPi(True).ToString.Trim Else TxtURI.Text = ""

            If C_LavoroCor.TemperaturaPe(True) > ValoreErrato Then TxtTemperaturaE.Text = C_LavoroCor.TemperaturaPe(True).ToString.Trim Else TxtTemperaturaE.Text = ""
            If C_LavoroCor.UmiditaRelativaPe(True) > ValoreErrato Then TxtURE.Text = C_LavoroCor.UmiditaRelativaPe(True).ToString.Trim Else TxtURE.Text = ""


            If C_LavoroCor.PotenzaSensibileP(True) > ValoreErrato Then TxtPotenzaSensibile.Text = C_LavoroCor.PotenzaSensibileP(True).ToString.Trim Else TxtPotenzaSensibile.Text = ""
            If C_LavoroCor.PotenzaLatenteP(True) > ValoreErrato Then TxtPotenzaLatente.Text = C_LavoroCor.PotenzaLatenteP(True).ToString.Trim Else TxtPotenzaLatente.Text = ""
            If C_LavoroCor.VolumeAmbiente(True) > ValoreErrato Then TxtVolumeAmbiente.Text = C_LavoroCor.VolumeAmbiente(True).ToString.Trim Else TxtVolumeAmbiente.Text = ""
            If C_LavoroCor.PercentualeRicambiOrario(True) > ValoreErrato Then TxtPercentualeRicambiOrario.Text = C_LavoroCor.PercentualeRicambiOrario(True).ToString.Trim Else TxtPercentualeRicambiOrario.Text = ""


            If C_LavoroCor.TemperaturaPIm(True) > ValoreErrato Then TxtTemperaturaIm.Text = C_LavoroCor.TemperaturaPIm(True).ToString.Trim Else TxtTemperaturaIm.Text = ""
            If C_LavoroCor.NumeriRicircolo(True) > ValoreErrato Then TxtNumeriRicircolo.Text = C_LavoroCor.NumeriRicircolo(True).ToString.Trim Else TxtNumeriRicircolo.Text = ""

            If C_LavoroCor.PortataAriaP(True) > ValoreErrato Then TxtPortataAria.Text = C_LavoroCor.PortataAriaP(True).ToString.Trim Else TxtPortataAria.Text = ""
            If C_LavoroCor.PortataRicambioAriaP(True) > ValoreErrato Then TxtPortataRicambioAria.Text = C_LavoroCor.PortataRicambioAriaP(True).ToString.Trim Else TxtPortataRicambioAria.Text = ""

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Try
            CmbUnitaMisuraAria.SelectedValue = C_LavoroCor.PortataAriaCodiceUM(False)
            CmbUM_PortataRicambioAria.SelectedValue = C_LavoroCor.PortataRicambioAriaCodiceUM(False)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            ' If the unit codes cannot be selected, the air-unit combo falls back to index 1, the
            ' same default Load uses.
            CmbUnitaMisuraAria.SelectedIndex = 1
        End Try

    End Sub

    ''' <summary>
    ''' Sends each computed model value to its result label through AggiornaEtichetta, always with
    ''' -1000 as the third argument. The total and air-change flows come from the model's C_Portate
    ''' object. It always returns True, and errors are only reported.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        Try
            AggiornaEtichetta(C_LavoroCor.PotTot, EtiPotenzaTotale, -1000)
            AggiornaEtichetta(C_LavoroCor.C_Portate.C_Totale.Valore_Calcolato, EtiPortataAria, -1000)

            AggiornaEtichetta(C_LavoroCor.C_Portate.C_Ricambio.Valore_Calcolato, EtiPortataRicambioAria, -1000)

            AggiornaEtichetta(C_LavoroCor.TempIm, EtiTemperaturaIm, -1000)
            AggiornaEtichetta(C_LavoroCor.VolAmb, EtiVolumeAmbiente, -1000)
            AggiornaEtichetta(C_LavoroCor.PercRicaOra, EtiPercentualeRicambiOrario, -1000)
            AggiornaEtichetta(C_LavoroCor.NumRiciOra, EtiNumeriRicircolo, -1000)
            EtiEstivo_Inverno.Text = C_LavoroCor.Estivo_Invernale
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Clears the total air flow, total power and season labels; the other result labels keep their
    ''' text until AggiornaEtichetteFormCor overwrites them.
    ''' </summary>
    Private Sub AzzeraEtichette()

        EtiPortataAria.Text = ""

        EtiPotenzaTotale.Text = ""
        EtiEstivo_Inverno.Text = ""
    End Sub
#End Region
#Region "Verifica Controlli SElezionati"
    ''' <summary>
    ''' Air flow and supply temperature cannot both be given, and air change percentage and air
    ''' change flow cannot both be given together with air flow or supply temperature (the two alone
    ''' give the total flow). Only the first conflict found is reported. This function
    ''' sets the message text but not its visibility; the caller decides whether to show it.
    ''' </summary>
    Private Function VerificaControlliSelezionati() As Boolean
        ' Example: with the CkEPoRicPerc preset, air-change percentage and air-change flow are
        ' checked while air flow and supply temperature are not, so the second test is False and
        ' the combination is accepted.
        If CkPortataAria.Checked = True And CkTemperaturaIm.Checked = True Then
            EtiErrore.Text = "Impossiblie selezionare contemporanemanete Portata Aria e Temperatura Immissione"
            Return False
        ElseIf CkPercentualeRicambiOrario.Checked = True And CkPortataRicambioAria.Checked = True And (CkPortataAria.Checked = True Or CkTemperaturaIm.Checked = True) Then
            EtiErrore.Text = "Impossiblie selezionare contemporanemanete Portata Aria Ricambio, Percentuale Aria di Ricambio e Portata Aria o Temperatura Immissione"
            Return False
        Else
            Return True
        End If
    End Function

#End Region
#Region "TABELLA TRASFORMAZIONI"
    ''' <summary>
    ''' Adds the two string columns that InizializzaBinding names as ValueMember and DisplayMember;
    ''' it must run before the table is bound to the list.
    ''' </summary>
    Private Sub CreaTabellaTrasformazioni(ByVal _Tabella As DataTable)
        Try
            With _Tabella
                .Columns.Add("CodiceTipoTrasformazione", Type.GetType("System.String"))
                .Columns.Add("Descrizione", Type.GetType("System.String"))

            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Comando LocalI"

    ''' <summary>
    ''' Hides the indoor and outdoor temperature and humidity input boxes and shows their labels, so
    ''' those four values cannot be typed on this form.
    ''' </summary>
    Friend Sub BloccaTestiCollegati()

        TxtTemperaturaI.Visible = False
        TxtTemperaturaE.Visible = False
        TxtURE.Visible = False
        TxtURI.Visible = False

        EtiTemperaturaE.Visible = True
        EtiTemperaturaI.Visible = True
        EtiURE.Visible = True
        EtiURI.Visible = True

    End Sub
#End Region
    ''' <summary>
    ''' Returns True when either current points or current transformations hold rows. On an
    ''' exception it reports the error and returns False. PortateAria is not checked here, although
    ''' Load clears it together with the other two.
    ''' </summary>
    Private Function ControllaPresenzaDati() As Boolean
        Try
            If DsCalcoli.PuntiTrattamentoCor.Rows.Count > 0 Then
                Return True
            ElseIf DsCalcoli.TrasformazioneCor.Rows.Count > 0 Then
                Return True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Controllo Dati", "")
        End Try
        Return False
    End Function


End Class
