' Drives the air-treatment calculation form around the shared C_LavoroCor object. A mode code
' picks which of six input check boxes are on. A sample loader fills C_LavoroCor with a fixed set
' of values for the mode returned by CK_Dati_Calcolo, fills the text boxes from it, and then
' recalculates. Ricalcola runs C_LavoroCor.CalcolaLavoro and shows DatoErrore on failure; in every
' outcome it rewrites the result labels and redraws the chart on FrmGrafico. Both the mode switch
' and the sample loader call C_LavoroCor.Azzera, and VerificaControlliSelezionati rejects
' conflicting check-box choices through EtiErrore.
Partial Public Class FrmLavoro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch checks CkPortataRicambioAria; the branches differ in which of air flow, supply
    ''' temperature, room volume, hourly exchange percentage and recirculation count go with it.
    ''' CkInverno, CkETimPoRic and CkEstateRf give the same set: supply temperature, volume and
    ''' exchange flow. Any code not listed falls to Case Else. The Boolean from the final check is
    ''' discarded, so only its message in EtiErrore remains.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        Select Case Codice
            Case "CkInverno"
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CkETimPoRic" 'estate
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CkEPoAPoRic" 'estate
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Checked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CkEPoRicPerc" 'estate
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CkEstateRf"
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkNumeriRicircolo.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            ' CkE004 is the only branch that leaves room volume unchecked. With percentage and
            ' exchange flow on but air flow and supply temperature off, it passes both rules in
            ' VerificaControlliSelezionati.
            Case "CkE004"
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataAria.CheckState = CheckState.Unchecked
                CkVolumeAmbiente.CheckState = CheckState.Unchecked
                CkPercentualeRicambiOrario.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            ' Case Else checks air flow but neither supply temperature nor percentage, so neither
            ' conflict rule fires.
            Case Else
                CkPortataAria.CheckState = CheckState.Checked
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPercentualeRicambiOrario.CheckState = CheckState.Unchecked
                CkTemperaturaIm.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
                CkNumeriRicircolo.CheckState = CheckState.Checked
        End Select
        ' Runs after whichever branch was taken, so every mode change resets C_LavoroCor before
        ' the selection is checked.
        C_LavoroCor.Azzera()
        Call VerificaControlliSelezionati()
    End Sub


    ''' <summary>
    ''' The wait cursor switched on here is switched off by the Finally block in Ricalcola, which
    ''' this method calls at the end.
    ''' </summary>
    Private Sub AssegnaDatiProva()
        CmdDatiProva.Enabled = False
        Me.UseWaitCursor = True
        C_LavoroCor.Azzera()
        EtiMsg("", 0, MdiInizio)
        C_LavoroCor.PuntoINT.Etichetta(True) = "INT"
        C_LavoroCor.PuntoEST.Etichetta(True) = "EST"

        ' The optional inputs each sample sets match the boxes AggiornaVibilitaTesti checks for
        ' the same code. For example, CkEPoAPoRic sets an air flow of 2.7 in kgs and no supply
        ' temperature, while CkE004 sets recirculation 6 and percentage 20 but no room volume. A
        ' code matching no case leaves only the INT and EST labels set.
        Select Case C_LavoroCor.CK_Dati_Calcolo(True)
            Case Is = "CkInverno"
                C_LavoroCor.PuntoEST.CodiceUMP = "mch"
                C_LavoroCor.TemperaturaPe(False) = 4
                C_LavoroCor.UmiditaRelativaPe(True) = 60
                C_LavoroCor.TemperaturaPi(False) = 20
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.TemperaturaPIm(False) = 35
                C_LavoroCor.PotenzaLatenteP(False) = 3
                ' The winter sample is the only one with a negative sensible power.
                ' AggiornaCaselleTesto shows this -20 only if it is above ValoreErrato.
                C_LavoroCor.PotenzaSensibileP(False) = -20
                C_LavoroCor.VolumeAmbiente(False) = 600
                C_LavoroCor.PortataRicambioAriaP(False) = 1000
            Case Is = "CkETimPoRic" 'estate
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
            Case Is = "CkEPoAPoRic" 'estate
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.TemperaturaPe(False) = 37
                C_LavoroCor.UmiditaRelativaPe(True) = 50
                C_LavoroCor.TemperaturaPi(False) = 24
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.PortataAriaP(False) = 2.7
                C_LavoroCor.PotenzaLatenteP(False) = 6
                C_LavoroCor.PotenzaSensibileP(False) = 27
                C_LavoroCor.VolumeAmbiente(False) = 1500
                C_LavoroCor.PortataRicambioAriaP(False) = 2030
            Case Is = "CkEPoRicPerc" 'estate
                C_LavoroCor.PortataAriaCodiceUM(False) = "kgs"
                C_LavoroCor.TemperaturaPe(False) = 37
                C_LavoroCor.UmiditaRelativaPe(True) = 50
                C_LavoroCor.TemperaturaPi(False) = 24
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.PotenzaLatenteP(False) = 6
                C_LavoroCor.PotenzaSensibileP(False) = 27
                C_LavoroCor.VolumeAmbiente(False) = 1500
                C_LavoroCor.PortataRicambioAriaP(False) = 2030
                C_LavoroCor.PercentualeRicambiOrario(False) = 20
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
                C_LavoroCor.PercentualeRicambiOrario(False) = 20
            Case Is = "CkEstateRf"
                C_LavoroCor.PuntoEST.CodiceUMP = "kgh"
                C_LavoroCor.TemperaturaPe(False) = 32
                C_LavoroCor.UmiditaRelativaPe(True) = 50
                C_LavoroCor.TemperaturaPi(False) = 25
                C_LavoroCor.UmiditaRelativaPi(True) = 50
                C_LavoroCor.TemperaturaPIm(False) = 15.5
                C_LavoroCor.PotenzaLatenteP(False) = 3.41
                C_LavoroCor.PotenzaSensibileP(False) = 26.99
                C_LavoroCor.VolumeAmbiente(False) = 1425
                C_LavoroCor.PortataRicambioAriaP(False) = 2000
        End Select
        ' Done after the sample values and before the text boxes and the calculation, so
        ' CalcolaLavoro sees Punto1 of the room line already linked to the INT point's code and
        ' locked.
        C_LavoroCor.C_RettaAmbiente.Punto1.CodicePuntoCollegato = C_LavoroCor.PuntoINT.Codice(True)
        C_LavoroCor.C_RettaAmbiente.Punto1.Bloccato(True) = True
        ' The text boxes are filled before Ricalcola, so they show the sample inputs even when the
        ' calculation then fails.
        Call AggiornaCaselleTesto()
        Call Ricalcola()
        ' Re-enabled once Ricalcola returns, whatever it returned, because its result is not
        ' checked here.
        CmdDatiProva.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns True only when CalcolaLavoro returns True without throwing. The Finally block still
    ''' runs on both Return False paths, so labels and chart are refreshed in every outcome.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            Me.UseWaitCursor = True
            Call EtiMsg("", 0, MdiInizio)
            ' The three summary labels are cleared before calculating; the Finally block then
            ' rewrites the result labels from whatever state C_LavoroCor is left in.
            Call AzzeraEtichette()
            C_LavoroCor.CalcoloEffettuato = C_LavoroCor.CalcolaLavoro()
            If C_LavoroCor.CalcoloEffettuato = False Then
                Call EtiMsg(C_LavoroCor.DatoErrore, 0, MdiInizio)
                Return False
            End If
        Catch ex As Exception
            ' An exception is reported here and becomes a False result instead of reaching the
            ' caller.
            MostraErrore(ex, "Ricalcola Trasformazione")
            Return False
        Finally
            Call AggiornaEtichetteFormCor()
            ' The chart is redrawn even after a failure, so it always reflects the current state
            ' of C_LavoroCor.
            FrmGrafico.Grafico.Refresh()
            Me.Cursor = Cursors.Arrow
            Me.UseWaitCursor = False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Each numeric input is shown only when it is strictly above C_LavoroCor.ValoreErrato;
    ''' otherwise its box is blanked. A value exactly equal to ValoreErrato is therefore shown as
    ''' empty.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim ValoreErrato As Single = C_LavoroCor.ValoreErrato

        ' The text boxes and the unit combo boxes are in separate Try blocks, so an error while
        ' filling a text box still lets both unit combos update.
        Try
            TxtEtichettaI.Text = C_LavoroCor.PuntoINT.Etichetta(True)
            TxtEtichettaE.Text = C_LavoroCor.PuntoEST.Etichetta(True)
            If C_LavoroCor.TemperaturaPi(True) > ValoreErrato Then
                TxtTemperaturaI.Text = C_LavoroCor.TemperaturaPi(True).ToString.Trim
            Else
                TxtTemperaturaI.Text = ""
            End If
            If C_LavoroCor.UmiditaRelativaPi(True) > ValoreErrato Then
                TxtURI.Text = C_LavoroCor.UmiditaRelativaPi(True).ToString.Trim
            Else
                TxtURI.Text = ""
            End If
            If C_LavoroCor.TemperaturaPe(True) > ValoreErrato Then
                TxtTemperaturaE.Text = C_LavoroCor.TemperaturaPe(True).ToString.Trim
            Else
                TxtTemperaturaE.Text = ""
            End If
            If C_LavoroCor.UmiditaRelativaPe(True) > ValoreErrato Then
                TxtURE.Text = C_LavoroCor.UmiditaRelativaPe(True).ToString.Trim
            Else
                TxtURE.Text = ""
            End If

            If C_LavoroCor.PotenzaSensibileP(True) > ValoreErrato Then
                TxtPotenzaSensibile.Text = C_LavoroCor.PotenzaSensibileP(True).ToString.Trim
            Else
                TxtPotenzaSensibile.Text = ""
            End If
            If C_LavoroCor.PotenzaLatenteP(True) > ValoreErrato Then
                TxtPotenzaLatente.Text = C_LavoroCor.PotenzaLatenteP(True).ToString.Trim
            Else
                TxtPotenzaLatente.Text = ""
            End If
            If C_LavoroCor.VolumeAmbiente(True) > ValoreErrato Then
                TxtVolumeAmbiente.Text = C_LavoroCor.VolumeAmbiente(True).ToString.Trim
            Else
                TxtVolumeAmbiente.Text = ""
            End If
            If C_LavoroCor.PercentualeRicambiOrario(True) > ValoreErrato Then
                TxtPercentualeRicambiOrario.Text = C_LavoroCor.PercentualeRicambiOrario(True).ToString.Trim
            Else
                TxtPercentualeRicambiOrario.Text = ""
            End If
            If C_LavoroCor.TemperaturaPIm(True) > ValoreErrato Then
                TxtTemperaturaIm.Text = C_LavoroCor.TemperaturaPIm(True).ToString.Trim
            Else
                TxtTemperaturaIm.Text = ""
            End If
            If C_LavoroCor.NumeriRicircolo(True) > ValoreErrato Then
                TxtNumeriRicircolo.Text = C_LavoroCor.NumeriRicircolo(True).ToString.Trim
            Else
                TxtNumeriRicircolo.Text = ""
            End If
            If C_LavoroCor.PortataAriaP(True) > ValoreErrato Then
                TxtPortataAria.Text = C_LavoroCor.PortataAriaP(True).ToString.Trim
            Else
                TxtPortataAria.Text = ""
            End If
            If C_LavoroCor.PortataRicambioAriaP(True) > ValoreErrato Then
                TxtPortataRicambioAria.Text = C_LavoroCor.PortataRicambioAriaP(True).ToString.Trim
            Else
                TxtPortataRicambioAria.Text = ""
            End If
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
        End Try
        Try
            ' Setting SelectedValue selects the combo item whose value matches the stored unit
            ' code.
            CmbUnitaMisuraAria.SelectedValue = C_LavoroCor.PortataAriaCodiceUM(False)
            CmbUM_PortataRicambioAria.SelectedValue = C_LavoroCor.PortataRicambioAriaCodiceUM(False)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
            ' The fallback resets only the air-flow unit combo, to its second item; the
            ' exchange-flow combo keeps its previous selection.
            CmbUnitaMisuraAria.SelectedIndex = 1
        End Try

    End Sub

    ''' <summary>
    ''' Each computed result goes to AggiornaEtichetta with the same -1000 argument. The air-flow
    ''' label takes the computed flow of Punto2 on the room line. The return value is True in every
    ''' case, including after the Catch has run.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        Try
            Call AggiornaEtichetta(C_LavoroCor.PotTot, EtiPotenzaTotale, -1000)
            Call AggiornaEtichetta(C_LavoroCor.C_RettaAmbiente.Punto2.Portata.Valore_Calcolato, EtiPortataAria, -1000)
            Call AggiornaEtichetta(C_LavoroCor.TempIm, EtiTemperaturaIm, -1000)
            Call AggiornaEtichetta(C_LavoroCor.VolAmb, EtiVolumeAmbiente, -1000)
            Call AggiornaEtichetta(C_LavoroCor.PercRicaOra, EtiPercentualeRicambiOrario, -1000)
            Call AggiornaEtichetta(C_LavoroCor.NumRiciOra, EtiNumeriRicircolo, -1000)
            ' The season label's text is copied directly from C_LavoroCor.Estivo_Invernale.
            EtiEstivo_Inverno.Text = C_LavoroCor.Estivo_Invernale
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Clears only the air flow, total power and season labels. The other result labels keep their
    ''' text until AggiornaEtichetteFormCor rewrites them.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiPortataAria.Text = ""
        EtiPotenzaTotale.Text = ""
        EtiEstivo_Inverno.Text = ""
    End Sub

    ''' <summary>
    ''' Rejects two combinations of options that cannot be chosen together: air flow with supply
    ''' temperature, and exchange flow with exchange percentage when air flow or supply temperature
    ''' already fixes the total (the two alone give the total, as in CkEPoRicPerc and CkE004). The
    ''' first conflict found sets the message and returns False. When neither conflicts, EtiErrore
    ''' is left empty.
    ''' </summary>
    Private Function VerificaControlliSelezionati() As Boolean
        ' Cleared first, so a message left by an earlier check disappears once the selection
        ' becomes valid.
        EtiErrore.Text = ""
        If CkPortataAria.Checked And CkTemperaturaIm.Checked Then
            EtiErrore.Text = "Impossiblie selezionare contemporanemanete Portata Aria e Temperatura Immissione"
            Return False
        End If
        ' Example: with percentage, exchange flow and supply temperature all checked, this rule
        ' fails. The same two with neither air flow nor supply temperature checked, as
        ' CkEPoRicPerc sets them, passes.
        If CkPercentualeRicambiOrario.Checked And CkPortataRicambioAria.Checked And (CkPortataAria.Checked Or CkTemperaturaIm.Checked) Then
            EtiErrore.Text = "Impossiblie selezionare contemporanemanete Portata Aria Ricambio, Percentuale Aria di Ricambio e Portata Aria o Temperatura Immissione"
            Return False
        End If
        Return True
    End Function

End Class
