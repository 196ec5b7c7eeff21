Partial Public Class frmRettaAmbiente
    Inherits System.Windows.Forms.Form

#Region "Attivazione Check Box"

    ''' <summary>
    ''' Handles only CkBloccatoPunto1, yet dispatches on sender's name, which is resolved at run
    ''' time because sender is typed as Object. The first Select runs on every change, whether from
    ''' the user or from code. A checked box disables the point 1 label box and hides its
    ''' temperature and relative humidity boxes, so the locked point can't be edited.
    ''' </summary>
    Private Sub CkBloccatoPunto1_CheckedChanged(sender As Object, e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged
        Select Case sender.name
            Case Is = "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not (sender.Checked)
                TxtTemperatura1.Visible = Not (sender.Checked)
                TxtUR1.Visible = Not (sender.Checked)
            Case Is = "CkBloccatoPunto2"
        End Select
        ' Only the user's click gives the box focus. A value assigned from code, as in
        ' LeggeTrasformazione or CmdScegliPunto1_Click, updates the enabled and visible state
        ' above but stops here, leaving the class and the calculation untouched.
        If sender.focused = False Then Exit Sub

        Select Case sender.name
            Case Is = "CkBloccatoPunto1"
                ' The check state becomes Punto1.Bloccato(True) in the class, and the calculation
                ' that follows reads it from there.
                C_RettaAmbiente.Punto1.Bloccato(True) = sender.Checked
            Case Is = "CkBloccatoPunto2"
                C_RettaAmbiente.Punto1.Bloccato(True) = sender.Checked
        End Select

        ' The text boxes are refreshed from the class before Ricalcola, matching the order used
        ' after choosing a point.
        AggiornaCaselleTesto()

        ' Runs after the text boxes are refreshed, so the recalculation and the labels it fills
        ' match the new lock state.
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Reads the current line colour, thickness and point colour from the class into the public
    ''' members of FrmScegliLinea. After the dialog, it copies them back only on a confirmed choice.
    ''' </summary>
    Private Sub CmdTipolinea_Click(sender As Object, e As System.EventArgs) Handles CmdTipolinea.Click
        ' The dialog is loaded with the current style so it opens showing what is already in use.
        FrmScegliLinea.ColoreLinea = C_RettaAmbiente.ColoreLinea(True)
        FrmScegliLinea.Spessorelinea = C_RettaAmbiente.SpessoreLinea
        FrmScegliLinea.ColorePunto = C_RettaAmbiente.ColorePunto(True)

        ' ShowDialog is modal, so the Try below starts only after the dialog has closed. The call
        ' itself sits outside the Try, so an exception raised while showing the dialog is not
        ' caught here.
        FrmScegliLinea.ShowDialog()
        Try
            ' The style is copied back only when SceltaEffettuata is True, so closing the dialog
            ' without choosing leaves the class unchanged.
            If FrmScegliLinea.SceltaEffettuata = True Then
                C_RettaAmbiente.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
                C_RettaAmbiente.SpessoreLinea = FrmScegliLinea.Spessorelinea
                C_RettaAmbiente.ColorePunto(True) = FrmScegliLinea.ColorePunto
                ' Redrawn so the new colours and thickness appear on the chart straight away.
                FrmGrafico.Grafico.Refresh()
            End If
        Catch ex As Exception
            ' Reached when copying back or redrawing throws. Properties already assigned before
            ' the failure stay changed in the class, so the style can end up partly updated.
            MostraErrore(ex, "Cambia Tipo Linea", "")
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Picks a linked point for point 1 through FrmCollegaPunti. The form is then refreshed in a
    ''' fixed order: class, lock box, text boxes, calculation, chart.
    ''' </summary>
    Private Sub CmdScegliPunto1_Click(sender As Object, e As System.EventArgs) Handles CmdScegliPunto1.Click
        ' The calling button's name and CodiceTras as the filter code are passed in before the
        ' dialog opens.
        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        ' The chosen point is applied to the class before the lock box, text boxes and calculation
        ' read from it.
        AggiornaScegliPunto(sender, C_RettaAmbiente, FlagCodicePuntoScelto, True)
        ' The lock check box is set from code while the button holds focus, so its handler stops
        ' at the focus test. That is why the text boxes and Ricalcola are called explicitly below.
        CkBloccatoPunto1.Checked = C_RettaAmbiente.Punto1.Bloccato(True)

        ' Reads back the values AggiornaScegliPunto wrote into the class, so the boxes show the
        ' chosen point before Ricalcola uses them.
        AggiornaCaselleTesto()

        Ricalcola()

        ' Ricalcola already redraws the chart, but it can return early on an exception. This
        ' second redraw still runs in that case, so the chart always reflects the new point.
        FrmGrafico.Grafico.Refresh()

    End Sub

    ''' <summary>
    ''' Serves both calculate buttons. Sender's name picks which point receives the values from
    ''' FrmCalcoliValoriPunto. For point 2 the current calculation mode decides which values are
    ''' taken.
    ''' </summary>
    Private Sub CmdCalcolaValori_Punto_Click(sender As Object, e As System.EventArgs) Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click

        ' For the time the dialog is open, its save button is hidden and its reset-points button
        ' is enabled. The reset button is disabled again once the dialog closes.
        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()

        ' When FlagScelto is False nothing is copied. The text boxes are still refreshed and
        ' Ricalcola still runs below.
        If FrmCalcoliValoriPunto.FlagScelto Then
            Select Case sender.name
                Case Is = "CmdCalcolaPunto1"
                    C_RettaAmbiente.TemperaturaP1(False) = FrmCalcoliValoriPunto.Temperatura
                    C_RettaAmbiente.UmiditaRelativaP1(False) = FrmCalcoliValoriPunto.Umidita

                Case Is = "CmdCalcolaPunto2"
                    ' Only the values that are inputs of the current mode are overwritten. For
                    ' example, in "CkU2_PtL_PtS" only the relative humidity of point 2 is replaced
                    ' and its temperature is kept. Modes not listed here, such as "CkX2_PtL_PtS",
                    ' copy nothing to point 2.
                    Select Case C_RettaAmbiente.CK_Dati_Calcolo(True)
                        Case Is = "CkP2_PrA", "CkP2_Pt"
                            C_RettaAmbiente.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                            C_RettaAmbiente.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita
                        Case Is = "CkT2_PrA_PtT", "CkT2_PtL_PtS"
                            C_RettaAmbiente.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                        Case Is = "CkU2_PtL_PtS"
                            C_RettaAmbiente.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita
                    End Select
            End Select
        End If

        ' Set back after the dialog closes, so the shared dialog is left with the reset button
        ' disabled for its next use.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False

        AggiornaCaselleTesto()

        Ricalcola()

    End Sub


    ''' <summary>
    ''' Fills the read-only result labels from the class. Any exception is reported and leaves the
    ''' later labels unchanged. The function returns True in every case.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean

        ' Sits outside the Try, so an exception here is not reported by this function. It reaches
        ' the caller instead, and True is not returned.
        EtiEtichettaCollegata1.Text = C_RettaAmbiente.Punto1.EtichettaPuntoCollegato

        Try
            '******************************************************************************************************************
            AggiornaEtichetta(C_RettaAmbiente.Punto1.T, EtiTemperatura1, -1000)
            ' Every label is filled through AggiornaEtichetta with the same third argument, -1000.
            ' Point 1 shows only temperature and relative humidity, while point 2 also shows flow
            ' and the scaled humidity ratio.
            AggiornaEtichetta(C_RettaAmbiente.Punto1.UR100, EtiUR1, -1000)
            '******************************************************************************************************************
            AggiornaEtichetta(C_RettaAmbiente.Punto2.Portata.Valore_Calcolato, EtiPortata2, -1000)

            ' Point 2 values come straight from the computed point object, not from the input
            ' getters used by AggiornaCaselleTesto. The labels therefore show results even for
            ' quantities that were not entered.
            AggiornaEtichetta(C_RettaAmbiente.Punto2.T, EtiTemperatura2, -1000)
            AggiornaEtichetta(C_RettaAmbiente.Punto2.UR100, EtiUR2, -1000)
            ' The value is scaled by 1000 before display, so x = 0.0105 shows as 10.5.
            AggiornaEtichetta(C_RettaAmbiente.Punto2.x * 1000, EtiTitolo2, -1000)
            '******************************************************************************************************************
            AggiornaEtichetta(C_RettaAmbiente.C_Dati_Potenze.FatTer, EtiFattoreDiCarico, -1000)

            ' The latent, sensible and total loads and the load factor are read from
            ' C_Dati_Potenze after the calculation, so all of them are shown, whichever two were
            ' entered.
            AggiornaEtichetta(C_RettaAmbiente.C_Dati_Potenze.PotLat, EtiPotenzaLatente, -1000)
            AggiornaEtichetta(C_RettaAmbiente.C_Dati_Potenze.PotSens, EtiPotenzaSensibile, -1000)
            AggiornaEtichetta(C_RettaAmbiente.C_Dati_Potenze.PotTot, EtiPotenzaTotale, -1000)
            '******************************************************************************************************************
            If C_RettaAmbiente.Punto1.T = C_RettaAmbiente.ValoreErrato Or _
            C_RettaAmbiente.Punto2.T = C_RettaAmbiente.ValoreErrato Then
                ' The error test comes first, so a ValoreErrato temperature is never compared as a
                ' real one. It applies when either point carries ValoreErrato.
                EtiTipoTrasformazione.Text = "Errore in T"
            ElseIf C_RettaAmbiente.Punto1.T < C_RettaAmbiente.Punto2.T Then
                ' Point 1 colder than point 2 means heating. For example, 20 against 35 gives
                ' "Invernale". A point 1 at 26 against 14 gives "Estivo", and equal temperatures
                ' also give "Estivo".
                EtiTipoTrasformazione.Text = "Invernale"
            Else : EtiTipoTrasformazione.Text = "Estivo"
            End If
            '******************************************************************************************************************
        Catch ex As Exception
            ' Labels filled before the failing call keep their new text, and those after it keep
            ' whatever they held before. Ricalcola clears most of them first, so those stay empty.
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Aggiorna tutte le caselle presenti sull'interfaccia con i valori
    ''' presi dalla classe
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional AggiornaPunto1 As Boolean = True)
        ' Every box below follows one rule. A value strictly greater than ValoreErrato is shown
        ' trimmed in the current culture's number format. A value equal to or below it empties the
        ' box, so unset inputs appear blank.
        Dim ValoreErrato As Single = C_RettaAmbiente.ValoreErrato


        Try
            '******************************************************************************************************************
            'Aggioen al modulo a tutti i textbox da aggiornare prendengo 
            'i valore dalla classe

            TxtEtichetta1.Text = C_RettaAmbiente.Punto1.Etichetta(True)

            ' The two point labels are copied unconditionally, with no ValoreErrato check, since
            ' they are text.
            TxtEtichetta2.Text = C_RettaAmbiente.Punto2.Etichetta(True)

            '******************************************************************************************************************
            If C_RettaAmbiente.TemperaturaP1(False) > ValoreErrato Then
                ' The getters are called twice per box, once for the test and once for the text,
                ' so both reads go through the same property logic.
                TxtTemperatura1.Text = C_RettaAmbiente.TemperaturaP1(False).ToString.Trim
            Else
                TxtTemperatura1.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.UmiditaRelativaP1(False) > ValoreErrato Then
                TxtUR1.Text = C_RettaAmbiente.UmiditaRelativaP1(False).ToString.Trim
            Else
                TxtUR1.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.TemperaturaP2(True) > ValoreErrato Then
                TxtTemperatura2.Text = C_RettaAmbiente.TemperaturaP2(True).ToString.Trim
            Else
                TxtTemperatura2.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.UmiditaRelativaP2(False) > ValoreErrato Then
                TxtUR2.Text = C_RettaAmbiente.UmiditaRelativaP2(False).ToString.Trim
            Else
                TxtUR2.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.TitoloP2(False) > ValoreErrato Then
                TxtTitolo2.Text = C_RettaAmbiente.TitoloP2(False).ToString.Trim
            Else
                TxtTitolo2.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.PortataP2(True) > ValoreErrato Then
                ' Flow and point 2 temperature are read with the True argument, while the other
                ' point 2 inputs and the loads use False. The same pairing is used in
                ' LeggeTrasformazione.
                TxtPortata2.Text = C_RettaAmbiente.PortataP2(True).ToString.Trim
            Else
                TxtPortata2.Text = ""
            End If
            '******************************************************************************************************************
            If C_RettaAmbiente.PotenzaLatenteP(False) > ValoreErrato Then
                TxtPotenzaLatente.Text = C_RettaAmbiente.PotenzaLatenteP(False).ToString.Trim
            Else
                TxtPotenzaLatente.Text = ""
            End If

            If C_RettaAmbiente.PotenzaSensibileP(False) > ValoreErrato Then
                TxtPotenzaSensibile.Text = C_RettaAmbiente.PotenzaSensibileP(False).ToString.Trim
            Else
                TxtPotenzaSensibile.Text = ""
            End If

            If C_RettaAmbiente.PotenzaTotaleP(False) > ValoreErrato Then
                TxtPotenzaTotale.Text = C_RettaAmbiente.PotenzaTotaleP(False).ToString.Trim
            Else
                TxtPotenzaTotale.Text = ""
            End If

            If C_RettaAmbiente.FattorediCaricoP(False) > ValoreErrato Then
                TxtFattoreDiCarico.Text = C_RettaAmbiente.FattorediCaricoP(False).ToString.Trim
            Else
                TxtFattoreDiCarico.Text = ""
            End If

            '******************************************************************************************************************
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        ' The unit combo has its own Try, so a failure in the text boxes above does not stop it
        ' being set. If the stored code cannot be selected, the first entry is used.
        Try
            ' SelectedValue is matched against the combo's value member. A code that raises here
            ' is reported, and the combo falls back to index 0.
            CmbUnitaMisuraAria.SelectedValue = C_RettaAmbiente.Punto2.CodiceUMP
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisuraAria.SelectedIndex = 0
        End Try
    End Sub

    ''' <summary>
    ''' Counts the checked boxes in two groups, the point 2 state variables and the room loads. Each
    ''' group is then locked or unlocked as a whole. The counts are rebuilt from scratch on every
    ''' call, so the result depends only on the current check states.
    ''' </summary>
    Private Sub VerificaControlliSelezionati()
        Dim totS2 As Integer = 0
        Dim totS3 As Integer = 0

        'Conto quanti CheckBox sono selezionati del
        'le singole sezioni
        If CkTemperatura2.Checked = True Then totS2 = totS2 + 1
        If CkTitolo2.Checked = True Then totS2 = totS2 + 1
        If CkUR2.Checked = True Then totS2 = totS2 + 1
        ' The four load boxes are counted separately from point 2. For example, latent plus
        ' sensible gives 2 and keeps the boxes unlocked, while also checking the total gives 3 and
        ' locks all four.
        If CkFattoreDiCarico.Checked = True Then totS3 += 1
        If CkPotenzaLatente.Checked = True Then totS3 += 1
        If CkPotenzaTotale.Checked = True Then totS3 += 1
        If CkPotenzaSensibile.Checked = True Then totS3 += 1

        ' With temperature, humidity ratio and relative humidity all checked, point 2 is
        ' over-specified. The error label is shown and all three boxes are locked until one is
        ' unchecked. CkPortata2 is not part of this count.
        If totS2 = 3 Then
            EtiErroreDatiPunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
        ElseIf totS2 < 3 Then 'Attivo tutto
            EtiErroreDatiPunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
        End If

        ' Among the four load inputs, three or more checked shows the error and locks all four
        ' boxes. Two or fewer unlocks them.
        If totS3 >= 3 Then
            EtiErroreDatiAmbiente.Visible = True
            TxtFattoreDiCarico.Enabled = False
            TxtPotenzaLatente.Enabled = False
            '###################################
            TxtPotenzaSensibile.Enabled = False
            TxtPotenzaTotale.Enabled = False
        ElseIf totS3 < 3 Then
            EtiErroreDatiAmbiente.Visible = False
            TxtFattoreDiCarico.Enabled = True
            TxtPotenzaLatente.Enabled = True
            '###################################
            TxtPotenzaSensibile.Enabled = True
            TxtPotenzaTotale.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Codice selects which inputs define the transformation. Each case sets every check box so no
    ''' state from an earlier choice is kept. For example, "CkT2_PtL_PtS" checks temperature 2 plus
    ''' the latent and sensible loads. Any unknown code falls to the last case, where only the flow
    ''' is checked.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)

        '******************************************************************************************************************
        'Selezione i check box validi
        '******************************************************************************************************************
        Select Case Codice
            ' Flow, temperature and relative humidity of point 2, with no loads.
            Case Is = "CkP2_PrA"
                CkPortata2.CheckState = CheckState.Checked

                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Checked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Point 2 temperature and relative humidity plus the total load, with flow unchecked.
            Case Is = "CkP2_Pt"
                CkPortata2.CheckState = CheckState.Unchecked

                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Checked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' No case checks more than two point 2 state variables or more than two loads. The
            ' call to VerificaControlliSelezionati at the end therefore always hides both error
            ' labels and unlocks the boxes.
            Case Is = "CkT2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked

                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Flow, point 2 temperature and total load.
            Case Is = "CkT2_PrA_PtT"
                CkPortata2.CheckState = CheckState.Checked

                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Point 2 relative humidity with the latent and sensible loads.
            Case Is = "CkU2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked

                CkTemperatura2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Checked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Point 2 humidity ratio with the latent and sensible loads. This is also the mode
            ' LeggeTrasformazione derives when no flow, temperature or relative humidity is
            ' stored.
            Case Is = "CkX2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked

                CkTemperatura2.CheckState = CheckState.Unchecked

                CkTitolo2.CheckState = CheckState.Checked

                CkUR2.CheckState = CheckState.Unchecked

                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Flow, point 2 humidity ratio and total load.
            Case Is = "CkX2_PrA_PtT"
                CkPortata2.CheckState = CheckState.Checked

                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked

                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            ' Flow with the latent and sensible loads, and no point 2 state variable.
            Case Is = "CkPrA_PS_TL"
                CkPortata2.CheckState = CheckState.Checked

                CkTemperatura2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Unchecked

                CkTitolo2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked

                CkFattoreDiCarico.CheckState = CheckState.Unchecked

            ' Catches any code not listed above, including "CkP1_PA", which LeggeTrasformazione
            ' can produce. Only flow stays checked.
            Case Else
                CkPortata2.CheckState = CheckState.Checked

                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Unchecked

                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
        End Select
        '******************************************************************************************************************

        '******************************************************************************************************************
        'Azzero tutto nella classe
        C_RettaAmbiente.Azzera(True)

        '******************************************************************************************************************
        'Aggiorno lo stato delle caselle di testo
        VerificaControlliSelezionati()
    End Sub

    ''' <summary>
    ''' Clears the flow, point 2 and load result labels at the start of Ricalcola, so a failed run
    ''' does not leave old results beside a new error. The point 1 labels are not cleared here. They
    ''' are rewritten only when AggiornaEtichetteFormCor runs.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiPortata2.Text = ""

        EtiTemperatura2.Text = ""
        EtiUR2.Text = ""
        EtiTitolo2.Text = ""

        EtiPotenzaLatente.Text = ""
        EtiPotenzaSensibile.Text = ""
        EtiPotenzaTotale.Text = ""
        EtiFattoreDiCarico.Text = ""
    End Sub

#Region "Calcolo Dati"
    ''' <summary>
    ''' Loads a stored transformation into the class, then ticks each input check box whose value is
    ''' above ValoreErrato. A read failure shows a message and returns False. An exception while
    ''' setting the check boxes returns False without a message.
    ''' </summary>
    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean
        '******************************************************************************************************************
        If C_RettaAmbiente.LeggeTasformazione(_Codice, True) = False Then
            ' Returns before any check box is touched, so the form keeps the state it had before
            ' the failed read.
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        '***********************************************************************
        Try
            ' Each stored input is tested the same way as in AggiornaCaselleTesto, strictly above
            ' ValoreErrato. A value at or below it leaves its check box unchecked, which marks the
            ' quantity as not entered.
            Dim ValoreErrato As Single = C_RettaAmbiente.ValoreErrato

            '******************************************************************************************************************
            'SCEGLI PUNTO 1
            '******************************************************************************************************************

            'Disorziare punto 1 da punto collegato Collegato su flag principale
            '------------------------------------------------------------------
            CkBloccatoPunto1.Checked = C_RettaAmbiente.Punto1.Bloccato(True)

            '******************************************************************************************************************
            'DATI PUNTO 2
            'TEMPERATURA
            If C_RettaAmbiente.TemperaturaP2(True) > ValoreErrato Then
                ' Values assigned from code here do not have focus, so the lock box set just above
                ' does not trigger a recalculation.
                CkTemperatura2.Checked = True
            Else
                CkTemperatura2.Checked = False
            End If

            '------------------------------------------------------------------
            'UMIDITA RELATIVA
            If C_RettaAmbiente.UmiditaRelativaP2(False) > ValoreErrato Then
                CkUR2.Checked = True
            Else
                CkUR2.Checked = False

            End If

            '-----------------------------------------------------------------
            'TITOLO
            If C_RettaAmbiente.TitoloP2(False) > ValoreErrato Then
                CkTitolo2.Checked = True
            Else
                CkTitolo2.Checked = False

            End If   '-----------------------------------------------------------------

            '******************************************************************************************************************
            'PORTATA
            If C_RettaAmbiente.PortataP2(True) > ValoreErrato Then
                CkPortata2.Checked = True
            Else
                CkPortata2.Checked = False

            End If
            '******************************************************************************************************************
            'DATI AMBIENTE
            'POTENZA LATENTE
            If C_RettaAmbiente.PotenzaLatenteP(False) > ValoreErrato Then
                CkPotenzaLatente.Checked = True
            Else
                CkPotenzaLatente.Checked = False

            End If

            '-----------------------------------------------------------------
            'POTENZA SENSIBILE
            If C_RettaAmbiente.PotenzaSensibileP(False) > ValoreErrato Then
                CkPotenzaSensibile.Checked = True
            Else
                CkPotenzaSensibile.Checked = False

            End If
            '******************************************************************************************************************
            'POTENZA TOTALE
            If C_RettaAmbiente.PotenzaTotaleP(False) > ValoreErrato Then
                CkPotenzaTotale.Checked = True
            Else
                CkPotenzaTotale.Checked = False
            End If

            '-----------------------------------------------------------------
            'FATTORE DI CARICO
            If C_RettaAmbiente.FattorediCaricoP(False) > ValoreErrato Then
                CkFattoreDiCarico.Checked = True
            Else
                CkFattoreDiCarico.Checked = False

            End If
            ' La modalità mostrata è quella dei valori salvati.
            Dim Q2 = CkPortata2.Checked, T2 = CkTemperatura2.Checked, U2 = CkUR2.Checked, X2 = CkTitolo2.Checked, PL = CkPotenzaLatente.Checked
            ' Nested If calls return a single branch, so the mode comes from flow first, then
            ' temperature, humidity ratio and latent load. For example, flow plus temperature
            ' gives "CkT2_PrA_PtT", and flow plus latent alone gives "CkPrA_PS_TL". With no flow
            ' and only relative humidity, the result is "CkU2_PtL_PtS". Flow with none of the
            ' others gives "CkP1_PA".
            Dim Modo As String = If(Q2, If(T2 And U2, "CkP2_PrA", If(T2, "CkT2_PrA_PtT", If(X2, "CkX2_PrA_PtT", If(PL, "CkPrA_PS_TL", "CkP1_PA")))),
                If(T2 And U2, "CkP2_Pt", If(T2, "CkT2_PtL_PtS", If(U2, "CkU2_PtL_PtS", "CkX2_PtL_PtS"))))
            ' The combo is shown first, and CK_Dati_Calcolo is written after it. The stored mode
            ' therefore ends as the one derived above.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            C_RettaAmbiente.CK_Dati_Calcolo(False) = Modo

            '******************************************************************************************************************
        Catch ex As Exception
            ' Returns False with no message. By this point the class already holds the read
            ' transformation, and the check boxes before the failing one have been set.
            Return False
        End Try
        '***********************************************************************

        '******************************************************************************************************************
        'inserisce il flag 
        Return True
    End Function

    ''' <summary>
    ''' Runs the whole calculation cycle: disable save, clear the message and labels, set the
    ''' saturation limits, calculate, reconcile the flows, redraw the chart, fill the labels,
    ''' re-enable save. A False result from the calculation is not an exception, so the cycle still
    ''' ends with save enabled.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try

            '******************************************************************************************************************
            CmdSalva.Enabled = False

            '******************************************************************************************************************
            EtiMsg("", 0, MdiInizio)

            '******************************************************************************************************************
            AzzeraEtichette()

            '******************************************************************************************************************
            'Verifica Validita Punto Saturazione
            '-----------------------------------
            C_RettaAmbiente.C_PuntoSaturazione.T_min = DatiLimitiDiagramma.Tmin
            ' Copied from DatiLimitiDiagramma before every calculation, so the saturation check
            ' uses the chart's current temperature range.
            C_RettaAmbiente.C_PuntoSaturazione.T_Rif_Max = DatiLimitiDiagramma.Tmax

            '******************************************************************************************************************
            C_RettaAmbiente.CalcoloEffettuato = C_RettaAmbiente.CalcolaTrasformazione()

            ' A failed calculation only posts DatoErrore to the message bar. The flow copy, the
            ' chart redraw and the label refresh below still run.
            If C_RettaAmbiente.CalcoloEffettuato = False Then
                EtiMsg(C_RettaAmbiente.DatoErrore, 0, MdiInizio)
            End If
            '***************************************************************************************************************************
            'Riporto i valori di portata ...utilizzo ormai consolidato
            If C_RettaAmbiente.Punto2.Portata.Massica_Unitaria > -2000 And _
              C_RettaAmbiente.Punto1.Portata.Massica_Unitaria = -2000 Then

                ' -2000 marks a flow not yet set. If only point 2 has a flow, it is copied to
                ' point 1, for example 1.2 becomes point 1's Valore_Massico(True), and the reverse
                ' holds for point 2. When both are set, both are -2000, or either is below -2000,
                ' ControllaEsattezzaPorte handles the pair.
                C_RettaAmbiente.Punto1.Portata.Valore_Massico(True) = C_RettaAmbiente.Punto2.Portata.Massica_Unitaria
            ElseIf C_RettaAmbiente.Punto2.Portata.Massica_Unitaria = -2000 And _
              C_RettaAmbiente.Punto1.Portata.Massica_Unitaria > -2000 Then


                C_RettaAmbiente.Punto2.Portata.Valore_Massico(True) = C_RettaAmbiente.Punto1.Portata.Massica_Unitaria
            Else
                'Lancio la funzione che controlla e corregge i valori delle portate.
                C_RettaAmbiente.ControllaEsattezzaPorte()
            End If
            '***************************************************************************************************************************

            FrmGrafico.Grafico.Refresh()

            '******************************************************************************************************************
            AggiornaEtichetteFormCor()
            '******************************************************************************************************************
            CmdSalva.Enabled = True
        Catch ex As Exception
            ' An exception skips the final re-enable, so save stays disabled until a later call
            ' completes.
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        End Try

        '******************************************************************************************************************
        Return True
    End Function

#End Region


    ''' <summary>
    ''' The handler never sets e.Cancel, so it does not stop the form from closing.
    ''' </summary>
    Private Sub frmRettaAmbiente_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The dataset call runs first and the chart is redrawn after it, so the chart reflects the
        ' dataset state at close.
        CancellaTrasformazioneDatasetCor("")
        FrmGrafico.Grafico.Refresh()
    End Sub
End Class
