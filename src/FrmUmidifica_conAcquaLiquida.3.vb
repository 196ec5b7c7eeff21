' Event handlers for a form that sets up an air humidification with liquid water and shows its
' results. Keyboard, unit, text, checkbox and dialog events all write into the shared model
' C_Umidifica. Ricalcola then recomputes the transformation and refreshes the result labels and
' the chart in FrmGrafico. Most handlers check sender.focused, so that only user actions write or
' recalculate; changes made by code are used just to keep the controls in step. Values are pushed
' into the model before Ricalcola runs. AggiornaCaselleTesto then reloads the text boxes from the
' model.
Imports DiagrammaPsicrometrico.VBFunzioniGenerali
Imports DiagrammaPsicrometrico.VbGeneraliPsicrometriche
Partial Public Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Down and Up move focus forward or back among tab stops, wrapping at the ends. Enter moves
    ''' forward and Ctrl+Enter moves back. SuppressKeyPress stops the Enter key from reaching the
    ''' text box.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles TxtPortata1.KeyDown, TxtTemperatura1.KeyDown, TxtTemperatura2.KeyDown, TxtTitolo2.KeyDown, TxtUR1.KeyDown, _
    TxtUR2.KeyDown, TxtPortataAcquaIniettata.KeyDown, TxtPortataAcquaReintegro.KeyDown, TxtTemperaturaAcquaIniettata.KeyDown, _
    TxtPotenzaAcquaIniettata.KeyDown, TxtRendimentoUmidificazione.KeyDown, TxtTemperaturaAcquaReintegro.KeyDown

        Select Case e.KeyValue
            Case Keys.Down
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Case Keys.Up
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Case Keys.Enter
                If Not e.Control Then
                    e.SuppressKeyPress = True
                    ' Removing the checkboxes and unit combo from the tab order for the move makes
                    ' Enter jump from one input box to the next. TabStop is restored straight
                    ' afterwards so Tab still visits them. Down and Up don't do this, so they can
                    ' land on the checkboxes.
                    CambiaTabStop(False)
                    If Not Me.SelectNextControl(Me.ActiveControl, True, True, True, True) Then
                    End If
                    CambiaTabStop(True)
                Else
                    e.SuppressKeyPress = True
                    CambiaTabStop(False)
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    CambiaTabStop(True)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' CmbUnitaMisuraAcqua is not in this list, so Enter navigation can still stop on it.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)
        CkPortata1.TabStop = Valore
        CkTemperatura2.TabStop = Valore
        CkUR2.TabStop = Valore
        CkTitolo2.TabStop = Valore
        CkPortataAcquaIniettata.TabStop = Valore
        CkPortataAcquaReintegro.TabStop = Valore
        CkTemperaturaAcquaIniettata.TabStop = Valore
        CkPotenzaAcquaIniettata.TabStop = Valore
        CkRendimentoUmidificazione.TabStop = Valore
        CmbUnitaMisuraAria.TabStop = Valore
        CmbDatiIngresso.TabStop = Valore
    End Sub
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CmbUnitaMisuraAria.SelectedIndexChanged, CmbUnitaMisuraAcqua.SelectedIndexChanged
        ' Selection events can fire before the model exists; they are ignored then.
        If C_Umidifica Is Nothing Then Exit Sub
        ' The branch is chosen by the control's name, read late-bound from sender.
        Select Case sender.name
            Case "CmbUnitaMisuraAria"
                ' Both units are stored on the model (the water one also in its captions), even when
                ' the change comes from code. Only a user selection recalculates.
                C_Umidifica.PortataCodiceUM(False) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
            Case "CmbUnitaMisuraAcqua"
                C_Umidifica.PortataAcqua_CodiceUMP(False) = CmbUnitaMisuraAcqua.SelectedItem("CodiceUM").ToString
                ' The same bracketed unit name is shown by both water-flow captions.
                Label9.Text = "[" & CmbUnitaMisuraAcqua.SelectedItem("NomeUM").ToString & "]" : EtiUM_PRi.Text = Label9.Text
        End Select
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtPortata1.TextChanged, TxtTemperatura1.TextChanged, TxtTemperatura2.TextChanged, TxtTitolo2.TextChanged, TxtUR1.TextChanged, _
    TxtUR2.TextChanged, TxtPortataAcquaIniettata.TextChanged, TxtPortataAcquaReintegro.TextChanged, TxtTemperaturaAcquaIniettata.TextChanged, TxtPotenzaAcquaIniettata.TextChanged, _
    TxtRendimentoUmidificazione.TextChanged, TxtTemperaturaAcquaReintegro.TextChanged, TxtEtichetta1.TextChanged, TxtEtichetta2.TextChanged
        ' Text set by code, such as by AggiornaCaselleTesto, raises this event on unfocused boxes
        ' and is ignored. Only typing reaches the model.
        If sender.focused = False Then Exit Sub
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_Umidifica, True)
        Ricalcola(True)
    End Sub
    Private Sub CkTrasformazione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CkTrasformazione.CheckedChanged, CkPunti.CheckedChanged
        ' The drawing flag is kept in two places, on the model and in the current dataset, then
        ' the chart is repainted.
        If sender.focused = False Then Exit Sub
        Select Case sender.name
            Case "CkTrasformazione"
                C_Umidifica.DisegnaLinee = CkTrasformazione.Checked
                AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
            Case "CkPunti"
                C_Umidifica.DisegnaPunti = CkPunti.Checked
                AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)
        End Select
        FrmGrafico.Grafico.Refresh()
    End Sub
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CkTemperaturaAcquaIniettata.CheckedChanged, CkPortataAcquaIniettata.CheckedChanged, CkRendimentoUmidificazione.CheckedChanged, CkPortataAcquaReintegro.CheckedChanged, CkPortata1.CheckedChanged, _
    CkPotenzaAcquaIniettata.CheckedChanged, CkTemperatura2.CheckedChanged, CkTitolo2.CheckedChanged, CkUR2.CheckedChanged
        ' Visibility follows the checkbox even when the change comes from code. This keeps each
        ' text box in step with checkboxes set by other handlers. Recalculation happens only on a
        ' user click.
        Select Case sender.name
            Case "CkPortata1" : TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2" : TxtTemperatura2.Visible = sender.checked
            Case "CkUR2" : TxtUR2.Visible = sender.checked
            Case "CkTitolo2" : TxtTitolo2.Visible = sender.checked
            Case "CkTemperaturaAcquaIniettata" : TxtTemperaturaAcquaIniettata.Visible = sender.checked
            Case "CkPotenzaAcquaIniettata" : TxtPotenzaAcquaIniettata.Visible = sender.checked
            Case "CkPortataAcquaReintegro" : TxtPortataAcquaReintegro.Visible = sender.checked
            Case "CkPortataAcquaIniettata" : TxtPortataAcquaIniettata.Visible = sender.checked
            Case "CkRendimentoUmidificazione" : TxtRendimentoUmidificazione.Visible = sender.checked
        End Select
        VerificaControlliSelezionati()
        If sender.focused = False Then Exit Sub
        Ricalcola()

    End Sub
    Private Sub CkDatiAcqaua_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CkRendimentoUmidificazione.EnabledChanged
        ' Disabling the efficiency checkbox clears it, which through CkCaselleTesto_CheckedChanged
        ' hides TxtRendimentoUmidificazione.
        If sender.Enabled = False Then sender.Checked = False
    End Sub
    Private Sub CkPunto2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkPunto2.CheckStateChanged
        ' CkPunto2 uses three states. Indeterminate disables every point-2 input and the water
        ' group. Checked leaves them enabled but turns off the injected-flow choice, and disables
        ' the make-up flow, efficiency and power choices. Unchecked enables them all.
        If CkPunto2.CheckState = CheckState.Indeterminate Then
            TxtTemperatura2.Enabled = False : TxtTitolo2.Enabled = False : TxtUR2.Enabled = False : GrpDatiAcqua.Enabled = False
        Else
            TxtTemperatura2.Enabled = True : TxtTitolo2.Enabled = True : TxtUR2.Enabled = True : GrpDatiAcqua.Enabled = True
        End If
        If CkPunto2.CheckState = CheckState.Checked Then
            CkPortataAcquaIniettata.CheckState = CheckState.Unchecked : CkPortataAcquaReintegro.Enabled = False : CkRendimentoUmidificazione.Enabled = False : CkPotenzaAcquaIniettata.Enabled = False
        Else
            CkPortataAcquaReintegro.Enabled = True : CkRendimentoUmidificazione.Enabled = True : CkPotenzaAcquaIniettata.Enabled = True
        End If
    End Sub
    Private Sub CkPuntiAcqua_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With point 2 checked, the injected-water temperature and injected-flow checkboxes are
        ' kept opposite. Checking the temperature box unchecks the flow box, and unchecking it
        ' checks the flow box.
        If CkPunto2.CheckState = CheckState.Checked Then
            If sender.name = "CkTemperaturaAcquaIniettata" Then CkPortataAcquaIniettata.Checked = Not CkTemperaturaAcquaIniettata.Checked Else CkTemperaturaAcquaIniettata.Checked = Not CkPortataAcquaIniettata.Checked
        End If
    End Sub
    Private Sub CkPuntiAcqua_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CkRendimentoUmidificazione.EnabledChanged
        If sender.Enabled = False Then sender.CheckState = CheckState.Unchecked
    End Sub
    Private Sub CmdTipolinee_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CmdTipolinee.Click
        ' The dialog is seeded with the current colour and thickness and read back after it
        ' closes. An exception in the write-back is swallowed, and then the chart is not
        ' refreshed.
        FrmScegliLinea.ColoreLinea = C_Umidifica.ColoreLinea(True)
        FrmScegliLinea.Spessorelinea = C_Umidifica.SpessoreLinea
        FrmScegliLinea.ShowDialog()
        Try
            C_Umidifica.ColoreLinea = FrmScegliLinea.ColoreLinea
            C_Umidifica.Spessorelinea = FrmScegliLinea.Spessorelinea
            FrmGrafico.Grafico.Refresh()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CmdCalcolaValori_Punto_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtUR2.MouseDoubleClick, TxtUR1.MouseDoubleClick, TxtTemperatura2.MouseDoubleClick, TxtTemperatura1.MouseDoubleClick, CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click
        ' The save button is hidden and point reset is allowed only while this dialog is open. It
        ' is disabled again afterwards.
        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()
        ' FlagScelto tells whether the user confirmed a value. The text box names make a
        ' double-click act like the button of the same point.
        If FrmCalcoliValoriPunto.FlagScelto = True Then
            Select Case sender.name
                Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                    C_Umidifica.TemperaturaP1(False) = FrmCalcoliValoriPunto.Temperatura
                    C_Umidifica.UmiditaRelativaP1(False) = FrmCalcoliValoriPunto.Umidita
                Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                    ' Point 2 takes values only in the "CkT2_PS_PT" mode (temperature only) and
                    ' the "CkP2_PoI" mode (temperature and humidity). In any other input mode the
                    ' dialog's values are dropped.
                    Select Case C_Umidifica.CK_Dati_Calcolo
                        Case "CkT2_PS_PT"
                            C_Umidifica.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                        Case "CkP2_PoI"
                            C_Umidifica.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                            C_Umidifica.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita
                    End Select
            End Select
        End If
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
        ' Text boxes are reloaded and the model recalculated even if nothing was chosen.
        AggiornaCaselleTesto(True)
        Ricalcola(False)
    End Sub
    Private Sub CmdScegliPunto1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The caller's name is passed to the link dialog in EtiChiamante, and its list is filtered
        ' by this form's CodiceTras. AggiornaScegliPunto then applies the choice using
        ' FlagCodicePuntoScelto.
        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = Me.CodiceTras
        FrmCollegaPunti.ShowDialog()
        AggiornaScegliPunto(sender, C_Umidifica, FlagCodicePuntoScelto)
        ' Copying the lock state from the model raises CkBloccato_CheckedChanged. That handler
        ' does not write back, because the box is unfocused, but it does recalculate.
        CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato
        AggiornaCaselleTesto()
        Ricalcola()
        FrmGrafico.Grafico.Refresh()
    End Sub
    Private Sub CkBloccato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CkBloccatoPunto1.CheckedChanged
        Select Case sender.name
            Case "CkBloccatoPunto1"
                ' A locked point 1 hides its temperature and humidity boxes and freezes its label.
                ' It also clears and disables its flow choice, which through
                ' CkCaselleTesto_CheckedChanged hides TxtPortata1.
                TxtEtichetta1.Enabled = Not sender.Checked : TxtTemperatura1.Visible = Not sender.Checked : TxtUR1.Visible = Not sender.Checked
                CkPortata1.Checked = False : CkPortata1.Enabled = Not sender.Checked
        End Select
        ' The model is written only on a user click. Syncing the box from the model therefore
        ' never loops back into it.
        If sender.focused = True Then
            Select Case sender.name
                Case "CkBloccatoPunto1"
                    C_Umidifica.Punto1.Bloccato = sender.Checked
            End Select
        End If
        AggiornaCaselleTesto()
        Ricalcola()
    End Sub
    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles EtiEtichettaCollegata2.TextChanged, EtiEtichettaCollegata1.TextChanged
        ' An empty linked-point caption hides its label.
        If sender.text = "" Then sender.visible = False Else sender.visible = True
    End Sub
    Private Function Ricalcola(Optional ByVal _Ricalcoloeffettuato As Boolean = False) As Boolean
        Try
            Me.UseWaitCursor = True
            C_Umidifica.RicalcolaTrasformazione()
            ' If the model reports no result, its DatoErrore is shown in the MdiInizio message
            ' area and False is returned. On success the message is cleared.
            If C_Umidifica.CalcoloEffettuato = False Then EtiMsg(C_Umidifica.DatoErrore, 0, MdiInizio) : Return False Else EtiMsg("", 0, MdiInizio)
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione") : Return False
        Finally
            ' Finally runs on every exit, including the early Returns. Labels, chart and cursor
            ' are therefore always refreshed, even after an error.
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()
            Me.UseWaitCursor = False
        End Try
        ' This is reached only on success, so TabDatiErrori is kept whenever the calculation
        ' fails.
        TabDatiErrori.Clear()
        Return True
    End Function
    Private Sub AggiornaUNitaMisuraInC_Umidifica()
        C_Umidifica.PortataCodiceUM = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
    End Sub
    Private Function AggiornaEtichetteFormCor() As Boolean
        ' The linked-point captions are set outside the Try block. Through
        ' EtiEtichettaCollegata_TextChanged they also show or hide themselves.
        EtiEtichettaCollegata1.Text = C_Umidifica.Punto1.EtichettaPuntoCollegato
        EtiEtichettaCollegata2.Text = C_Umidifica.Punto2.EtichettaPuntoCollegato
        Try
            AggiornaEtichetta(C_Umidifica.Punto1.Portata.Valore_Calcolato, EtiPortata1)
            AggiornaEtichetta(C_Umidifica.Punto1.T, EtiTemperatura1)
            AggiornaEtichetta(C_Umidifica.Punto1.UR100, EtiUR1)
            AggiornaEtichetta(C_Umidifica.Punto2.T, EtiTemperatura2)
            AggiornaEtichetta(C_Umidifica.Punto2.UR100, EtiUR2)
            ' Humidity ratios are multiplied by 1000 for display; for example x = 0.0085 appears
            ' as 8.5.
            AggiornaEtichetta(C_Umidifica.Punto2.x * 1000, EtiTitolo2)
            AggiornaEtichetta(C_Umidifica.TempAcq_Iniet, EtiTemperaturaAcquaIniettata)
            AggiornaEtichetta(C_Umidifica.PotAcq_Iniet, EtiPotenzaAcquaIniettata)
            AggiornaEtichetta(C_Umidifica.C_PortataAcquaIniettata.Valore_Calcolato, EtiPortataAcquaIniettata)
            AggiornaEtichetta(C_Umidifica.C_PortataAcquaReintegro.Valore_Calcolato, EtiPortataAcquaReintegro)
            AggiornaEtichetta(C_Umidifica.ResaTrasformazione, EtiRendimentoUmidificazione)
            AggiornaEtichetta(C_Umidifica.TemperaturaAcquaBacino, EtiTemperaturaAcquaBacino)
            AggiornaEtichetta(C_Umidifica.d_h, EtiDifEntalpia)
            AggiornaEtichetta(C_Umidifica.d_T, EtiDifTemperatura)
            AggiornaEtichetta(C_Umidifica.d_x * 1000, EtiDifTitolo)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
        End Try
        Return True
    End Function
End Class
