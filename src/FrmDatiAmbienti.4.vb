' Binds the room-data text boxes of this form to the C_Ambiente object, and recalculates the room
' and its zone. An edited box is parsed into the property chosen by the control's name, and bad
' input stores C_Ambiente.ValoreErrato instead. Checkboxes show or hide the optional input boxes;
' hiding a box shows its computed label and resets the value. Ricalcola runs the room calculation,
' then the zone totals, then refreshes labels and the chart. AggiornaCaselleTesto works the other
' way, filling the boxes from the object. Key handlers move focus on Enter and filter keystrokes.
Imports DiagrammaPsicrometrico.CLPsicrometria

Partial Public Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

#Region "Gestione Ambiente"
    ''' <summary>
    ''' Dispatches on the late-bound sender.name, so sender must be a control exposing Name and
    ''' Text. EffettuaCalcolo reaches only the air-change number and air-change flow setters. Every
    ''' other numeric box uses its setter's default. An empty box or a lone "-" makes Single.Parse
    ''' throw FormatException. In that case the value becomes ValoreErrato and only the status
    ''' message is shown, because the detailed error needs more than two characters.
    ''' </summary>
    Private Sub AggiornaValore_CaselleTesto_Ambiente(ByVal sender As Object, Optional ByVal EffettuaCalcolo As Boolean = False)
        Try
            Select Case sender.name
                ' Description is copied as plain text, so this case cannot raise FormatException.
                Case "TxtDescrizione" : C_Ambiente.Descrizione = sender.text
                Case "TxtTemperaturaI" : C_Ambiente.TemperaturaPi() = Single.Parse(sender.Text)
                Case "TxtURI" : C_Ambiente.UmiditaRelativaPi() = Single.Parse(sender.Text)
                Case "TxtTemperaturaImm" : C_Ambiente.TemperaturaPIm() = Single.Parse(sender.Text)
                Case "TxtPotenzaSensibile" : C_Ambiente.PotenzaSensibileP() = Single.Parse(sender.Text)
                Case "TxtPotenzaLatente" : C_Ambiente.PotenzaLatenteP() = Single.Parse(sender.Text)
                Case "TxtSuperficieAmbiente" : C_Ambiente.SuperficieAmbiente() = Single.Parse(sender.Text)
                Case "TxtVolumeAmbiente" : C_Ambiente.VolumeAmbiente() = Single.Parse(sender.Text)
                Case "TxtNumeroRicambioAriaEsterna" : C_Ambiente.NumeroRicambiAriaEsterna(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPortataRicambioAria" : C_Ambiente.PortataRicambioAriaP(EffettuaCalcolo) = Single.Parse(sender.Text)
                ' Any new text box routed here needs its own case, or it only produces this
                ' message box.
                Case Else : MsgBox("Manca controllo " & sender.name)

            End Select
        Catch ex As FormatException
            EtiMsg("Il dato inseriro è errato, Valori non aggiornati", 0, MdiInizio)
            ' Called with its default EffettuaCalcolo = True, so resetting a rejected value may
            ' itself trigger a calculation on the properties that accept the flag.
            Call AssegnaValoreErratoCasellaTesto_Lavoro(sender)
            If sender.text.Length > 2 Then MostraErrore(ex)

        Catch ex2 As ConstraintException
            Dim VettRighe() As DataRow

            ' On a constraint violation, every row labelled 'MM' in PuntiTrattamentoCor is deleted
            ' before the error is reported. Rows that were only added are removed outright by
            ' DataRow.Delete; other rows are marked Deleted.
            VettRighe = DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'MM'")

            For Each Riga As DataRow In VettRighe
                Riga.Delete()
            Next
            MostraErrore(ex2, "Calcola Valori Punto")
        Catch ex As InvalidCastException
            ' Cast failures are reported only when the text is longer than one character.
            If sender.text.Length > 1 Then ShowError()
        Catch ex As Exception
            MostraErrore(ex, "Calcola Valori Punto")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors each checkbox into the visibility of its text box. That visibility change then fires
    ''' CambiaVisibilità_VisibleChanged, which swaps the label and resets the value.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    CkNumeroRicambioAriaEsterna.CheckedChanged, CkPortataRicambioAria.CheckedChanged, CkVolumeAmbiente.CheckedChanged

        Select Case sender.name
            Case "CkSuperficieAmbiente" : TxtSuperficieAmbiente.Visible = sender.checked
            Case "CkVolumeAmbiente" : TxtVolumeAmbiente.Visible = sender.checked
            Case "CkNumeroRicambioAriaEsterna" : TxtNumeroRicambioAriaEsterna.Visible = sender.checked
            Case "CkPortataRicambioAria" : TxtPortataRicambioAria.Visible = sender.checked
            Case Else : MsgBox("Controllo CK " & sender.name, MsgBoxStyle.OkOnly, "Attenzione: CK errato")
        End Select
        ' Recalculates only when the checkbox has focus. A state set from code while another
        ' control is focused does not start Ricalcola.
        If sender.focused = False Then Exit Sub
        Call Ricalcola()

    End Sub
    ''' <summary>
    ''' Each input box and its computed label alternate: while the box is hidden, the label shows
    ''' the calculated value instead.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     TxtNumeroRicambioAriaEsterna.VisibleChanged, TxtPortataRicambioAria.VisibleChanged _
     , TxtVolumeAmbiente.VisibleChanged

        Try
            Select Case sender.name
                Case "TxtVolumeAmbiente" : EtiVolumeAmbiente.Visible = Not sender.visible
                Case "TxtNumeroRicambioAriaEsterna" : EtiNumeroRicambioAriaEsterna.Visible = Not sender.visible
                Case "TxtPortataRicambioAria" : EtiPortataRicambioAria.Visible = Not sender.visible
            End Select
        Catch ex As Exception
            ShowError()
        End Try
        Try
            ' The C_Ambiente check guards against visibility events raised before the object is
            ' assigned. Passing False resets the value without asking the setter to recalculate.
            ' Clearing the text means the box starts blank if it is shown again.
            If sender.visible = False And C_Ambiente IsNot Nothing Then
                Call AssegnaValoreErratoCasellaTesto_Lavoro(sender, False)
                sender.text = ""
            End If
        Catch ex As Exception
            ShowError()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the sentinel ValoreErrato into the property matching the box. AggiornaCaselleTesto
    ''' shows any value not greater than this sentinel as an empty box. EffettuaCalcolo is forwarded
    ''' to four of these setters only.
    ''' </summary>
    Private Sub AssegnaValoreErratoCasellaTesto_Lavoro(ByVal sender As Object, Optional ByVal EffettuaCalcolo As Boolean = True)
        'ATTENZIONE all'ordine delle IF e al valore della variabile
        Select Case sender.name
            Case "TxtSuperficieAmbiente" : C_Ambiente.SuperficieAmbiente(EffettuaCalcolo) = C_Ambiente.ValoreErrato
            Case "TxtVolumeAmbiente" : C_Ambiente.VolumeAmbiente() = C_Ambiente.ValoreErrato
            Case "TxtNumeroRicambioAriaEsterna" : C_Ambiente.NumeroRicambiAriaEsterna(EffettuaCalcolo) = C_Ambiente.ValoreErrato
            Case "TxtPortataRicambioAria" : C_Ambiente.PortataRicambioAriaP(EffettuaCalcolo) = C_Ambiente.ValoreErrato
            Case "TxtTemperaturaImm" : C_Ambiente.TemperaturaPIm(EffettuaCalcolo) = C_Ambiente.ValoreErrato
            Case "TxtTemperaturaI" : C_Ambiente.TemperaturaPi() = C_Ambiente.ValoreErrato
            Case "TxtURI" : C_Ambiente.UmiditaRelativaPi() = C_Ambiente.ValoreErrato
            Case "TxtPotenzaSensibile" : C_Ambiente.PotenzaSensibileP() = C_Ambiente.ValoreErrato
            Case "TxtPotenzaLatente" : C_Ambiente.PotenzaLatenteP() = C_Ambiente.ValoreErrato
            Case Else : MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkOnly, "Attenzione : Assegna Valore errato")
        End Select

    End Sub

#End Region
#Region "Gestione Tasti Funzione"
    ''' <summary>
    ''' Lets Enter navigation skip the three checkboxes by removing them from the tab order for the
    ''' duration of one SelectNextControl call.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)
        CkNumeroRicambioAriaEsterna.TabStop = Valore
        CkPortataRicambioAria.TabStop = Valore
        CkVolumeAmbiente.TabStop = Valore

    End Sub


    ''' <summary>
    ''' Enter moves forward to the next tab stop and wraps past the last control. Ctrl+Enter moves
    ''' backward. SuppressKeyPress keeps the Enter from reaching KeyPress or the box. The boolean
    ''' result of SelectNextControl is not used.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSuperficieAmbiente.KeyDown, _
    TxtNumeroRicambioAriaEsterna.KeyDown, TxtVolumeAmbiente.KeyDown, TxtPortataRicambioAria.KeyDown, TxtTemperaturaI.KeyDown, TxtURI.KeyDown, _
    TxtPotenzaLatente.KeyDown, TxtPotenzaSensibile.KeyDown, TxtTemperaturaImm.KeyDown, TxtDescrizione.KeyDown
        Dim Nome As String = sender.name
        Select Case e.KeyValue
            Case Keys.Enter
                If e.Control = False Then
                    e.SuppressKeyPress = True
                    ' Tab stops are switched off before moving and restored right after. Backward
                    ' moves do not do this, so they can land on a checkbox.
                    Call CambiaTabStop(False)
                    If Me.SelectNextControl(Me.ActiveControl, True, True, True, True) = False Then
                    End If
                    Call CambiaTabStop(True)
                Else
                    e.SuppressKeyPress = True
                    Select Case Nome
                        ' Backward from the air-change number jumps straight to the description.
                        ' From the air-change flow it does the same when the number box is hidden.
                        Case "TxtNumeroRicambioAriaEsterna" : TxtDescrizione.Focus()
                        Case "TxtPortataRicambioAria" : If TxtNumeroRicambioAriaEsterna.Visible = False Then
                                TxtDescrizione.Focus()
                            Else
                                If Me.SelectNextControl(Me.ActiveControl, False, True, True, True) = False Then
                                End If
                            End If
                        Case Else
                            If Me.SelectNextControl(Me.ActiveControl, False, True, True, True) = False Then

                            End If
                    End Select

                End If
        End Select
    End Sub

    Private Sub Tasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    TxtNumeroRicambioAriaEsterna.KeyPress, TxtVolumeAmbiente.KeyPress, TxtPortataRicambioAria.KeyPress, TxtTemperaturaI.KeyPress, TxtURI.KeyPress, _
    TxtPotenzaLatente.KeyPress, TxtPotenzaSensibile.KeyPress, TxtSuperficieAmbiente.KeyPress

        ' Works on the character code. A rejected key has Punto cleared to 0, so the box receives
        ' Chr(0) instead of the typed character.
        Dim Punto As Short = Asc(e.KeyChar)
        Select Case sender.name
            ' For these names, the first character typed into an empty box must be a letter A–Z or
            ' a–z, backspace or code 24.
            Case "TxtEtichetta1", "TxtEtichetta2", "TxtEtichettaM"
                If sender.text = "" Then
                    If Punto < Asc("A") And Punto <> 24 And Punto <> Asc(Chr(Keys.Back)) Then
                        Punto = 0
                    ElseIf Punto > Asc("Z") And Punto < Asc("a") Then
                        Punto = 0
                    ElseIf Punto > Asc("z") Then
                        Punto = 0
                    End If
                End If
            Case Else
                ' A character equal to SepC is swapped for Sep before the checks below.
                If Punto = SepC Then Punto = Sep
                ' Below "0", only backspace, code 24, "-", "." and "," pass, and everything above
                ' "9" is rejected. For example, "a" (97) and "/" (47) both become 0, while "-"
                ' (45) passes. Repeated signs or separators still pass, and parsing in
                ' AggiornaValore_CaselleTesto_Ambiente catches them.
                If Punto < Asc("0") And Punto <> Asc(Chr(Keys.Back)) Then ' Vuole solo numeri
                    If Punto <> 24 Then
                        If Punto <> Asc("-") Then
                            If Punto <> Asc(".") Then
                                If Punto <> Asc(",") Then Punto = 0
                            End If
                        End If

                    End If

                ElseIf Punto > Asc("9") Then
                    Punto = 0
                End If
        End Select
        e.KeyChar = Chr(Punto)
    End Sub
#End Region

#Region "Funzioni Form Ambiente"
    ''' <summary>
    ''' Returns False when the room calculation reports CalcoloEffettuato = False, showing
    ''' DatoErrore, or when any exception occurs. The Finally block still refreshes labels, the
    ''' chart and the cursor on those early returns.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            Me.UseWaitCursor = True
            EtiMsg("", 0, MdiInizio)
            Call AzzeraEtichette()

            Call C_Ambiente.CalcolaAmbiente(True)

            If C_Ambiente.CalcoloEffettuato = False Then
                EtiMsg(C_Ambiente.DatoErrore, 0, MdiInizio)

                Return False

            End If

            ' The zone's air-change unit code is taken from the zone combo before CalcolaTotali is
            ' called.
            VbAvvioPsicrometrico.CAV_ProgettoCor.ZonaCor.Cod_UM_PortataRicambio = CmbUM_PortataRicambioAria_Zona.SelectedValue
            VbAvvioPsicrometrico.CAV_ProgettoCor.ZonaCor.CalcolaTotali()

        Catch Ex As Exception
            MostraErrore(Ex, "Ricalcola Ambiente", "")
            Return False
        Finally
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()
            Me.Cursor = Cursors.Arrow

            Me.UseWaitCursor = False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Fills the boxes from C_Ambiente. Values not above ValoreErrato appear empty, and an empty
    ''' description leaves the current text untouched. The separate Try around the unit combo lets
    ''' the combo update even if a text box assignment fails.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)

        Dim ValoreErr As Single = C_Ambiente.ValoreErrato

        Try
            EtiCodiceAmbiente.Text = C_Ambiente.CodiceAmbiente
            If C_Ambiente.Descrizione.Length > 0 Then TxtDescrizione.Text = C_Ambiente.Descrizione
            If C_Ambiente.TemperaturaPi > ValoreErr Then TxtTemperaturaI.Text = C_Ambiente.TemperaturaPi.ToString.Trim Else TxtTemperaturaI.Text = ""
            If C_Ambiente.UmiditaRelativaPi > ValoreErr Then TxtURI.Text = C_Ambiente.UmiditaRelativaPi.ToString.Trim Else TxtURI.Text = ""
            If C_Ambiente.PotenzaSensibileP > ValoreErr Then TxtPotenzaSensibile.Text = C_Ambiente.PotenzaSensibileP().ToString.Trim Else TxtPotenzaSensibile.Text = ""
            If C_Ambiente.PotenzaLatenteP > ValoreErr Then TxtPotenzaLatente.Text = C_Ambiente.PotenzaLatenteP().ToString.Trim Else TxtPotenzaLatente.Text = ""
            If C_Ambiente.TemperaturaPIm > ValoreErr Then TxtTemperaturaImm.Text = C_Ambiente.TemperaturaPIm.ToString.Trim Else TxtTemperaturaImm.Text = ""
            If C_Ambiente.VolumeAmbiente > ValoreErr Then TxtVolumeAmbiente.Text = C_Ambiente.VolumeAmbiente.ToString.Trim Else TxtVolumeAmbiente.Text = ""
            If C_Ambiente.SuperficieAmbiente > ValoreErr Then TxtSuperficieAmbiente.Text = C_Ambiente.SuperficieAmbiente.ToString.Trim Else TxtSuperficieAmbiente.Text = ""
            If C_Ambiente.NumeroRicambiAriaEsterna > ValoreErr Then TxtNumeroRicambioAriaEsterna.Text = C_Ambiente.NumeroRicambiAriaEsterna.ToString.Trim Else TxtNumeroRicambioAriaEsterna.Text = ""
            If C_Ambiente.PortataRicambioAriaP > ValoreErr Then TxtPortataRicambioAria.Text = C_Ambiente.PortataRicambioAriaP.ToString.Trim Else TxtPortataRicambioAria.Text = ""

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
        End Try
        Try

            CmbUM_PortataRicambioAria.SelectedValue = C_Ambiente.PortataRicambioAriaCodiceUM

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
        End Try

    End Sub

    ''' <summary>
    ''' Writes each room and zone result into its label through AggiornaEtichetta, always with
    ''' -1000. If an exception occurs, the labels after the failing one keep their old text and
    ''' False is returned; Ricalcola ignores this result.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean


        Try

            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.FatTer, EtiFattoreTermico, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.PotTot, EtiPotenzaTotale, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.VolAmb, EtiVolumeAmbiente, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.PortAriaRica, EtiPortataRicambioAria, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.NumRicambioAriaOra, EtiNumeroRicambioAriaEsterna, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Ambiente.TempSat, EtiTempSat, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaLatente, EtiPotenzalatente_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaSensibile, EtiPotenzaSensibile_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PotenzaTotale, EtiPotenzaTotale_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.VolumeZona, EtiVolumeAmbiente_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.FattoreTermico, EtiFattoreTermico_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.PortataRicambio, EtiPortataRicambioAria_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.SuperficieZona, EtiSuperficie_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.NumeroRicambiAria, EtiNumeroRicambioAriaEsterna_Zona, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(CAV_ProgettoCor.ZonaCor.TempIm, EtiTemperaturaImm_Zona, -1000)

            Return True
        Catch ex As Exception

            MostraErrore(ex, "Etichette parzialmente aggiornate", "")


        End Try
        Return False
    End Function
    ''' <summary>
    ''' Cleared at the start of Ricalcola, so results from a previous run do not remain if the new
    ''' calculation fails before the labels are refilled.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiPotenzaTotale.Text = ""
        EtiEstivo_Inverno.Text = ""
        EtiPortataRicambioAria.Text = ""
        EtiNumeroRicambioAriaEsterna.Text = ""
    End Sub

#End Region

End Class
