' Shows and edits a humidification that uses liquid water, moving values between the shared
' C_Umidifica object and the form's text boxes, check boxes and unit combos. A mode code such as
' "CkP2_TAI" picks which point-2 and water check boxes are ticked, and the enable/disable rules
' then follow from those ticks. Sample data, point linking and loading a saved transformation all
' write into C_Umidifica first and then refresh the text boxes. Sample data and linking then
' recalculate; loading does not. CkBloccatoPunto1 mirrors whether point 1 is locked, and when it
' is ticked the point-1 inputs are left untouched. After linking or loading, the chart on
' FrmGrafico is redrawn.
Partial Public Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

#Region "Declaration"

    ' Classe Umidifica
    ' Codice Trasformazione

#End Region

#Region "Sub"

    ''' <summary>
    ''' Copies every value held by C_Umidifica into its text box. A value is shown only when it is
    ''' strictly greater than C_Umidifica.ValoreErrato; anything equal to or below that threshold
    ''' leaves the box empty. Each getter is read twice, once for the test and once for the text, so
    ''' both reads must return the same value.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim ValoreErrato As Single
        ' The threshold is read once, so every comparison below uses the same cut-off.
        ValoreErrato = C_Umidifica.ValoreErrato

        ' If a getter throws, boxes above that point are already updated and boxes below keep
        ' their old text. The message reports the update as partial rather than aborting the form.
        Try
            ' Aggiorna Etichette
            TxtEtichetta1.Text = C_Umidifica.Punto1.Etichetta(True)
            TxtEtichetta2.Text = C_Umidifica.Punto2.Etichetta(True)
            If C_Umidifica.TemperaturaP1(False) > ValoreErrato Then
                TxtTemperatura1.Text = C_Umidifica.TemperaturaP1(False).ToString.Trim()
            Else
                TxtTemperatura1.Text = ""
            End If
            If C_Umidifica.UmiditaRelativaP1(False) > ValoreErrato Then
                TxtUR1.Text = C_Umidifica.UmiditaRelativaP1(False).ToString.Trim()
            Else
                TxtUR1.Text = ""
            End If

            If C_Umidifica.PortataP1(True) > ValoreErrato Then
                TxtPortata1.Text = C_Umidifica.PortataP1(True).ToString.Trim
            Else
                TxtPortata1.Text = ""
            End If

            If C_Umidifica.TemperaturaP2(True) > ValoreErrato Then
                TxtTemperatura2.Text = C_Umidifica.TemperaturaP2(True).ToString.Trim()
            Else
                TxtTemperatura2.Text = ""
            End If
            If C_Umidifica.UmiditaRelativaP2(False) > ValoreErrato Then
                TxtUR2.Text = C_Umidifica.UmiditaRelativaP2(False).ToString.Trim()
            Else
                TxtUR2.Text = ""
            End If
            If C_Umidifica.TitoloP2(False) > ValoreErrato Then
                TxtTitolo2.Text = C_Umidifica.TitoloP2(False).ToString.Trim()
            Else
                TxtTitolo2.Text = ""
            End If
            If C_Umidifica.RendimentoUmificazione(True) > ValoreErrato Then
                TxtRendimentoUmidificazione.Text = C_Umidifica.RendimentoUmificazione(True).ToString.Trim()
            Else
                TxtRendimentoUmidificazione.Text = ""
            End If
            If C_Umidifica.PortataAcquaReintegroP(True) > ValoreErrato Then
                TxtPortataAcquaReintegro.Text = C_Umidifica.PortataAcquaReintegroP(True).ToString.Trim()
            Else
                TxtPortataAcquaReintegro.Text = ""
            End If
            If C_Umidifica.TemperaturaAcquaReintegro(True) > ValoreErrato Then
                TxtTemperaturaAcquaReintegro.Text = C_Umidifica.TemperaturaAcquaReintegro(True).ToString.Trim()
            Else
                TxtTemperaturaAcquaReintegro.Text = ""
            End If
            If C_Umidifica.PotenzaAcquaIniettata(True) > ValoreErrato Then
                TxtPotenzaAcquaIniettata.Text = C_Umidifica.PotenzaAcquaIniettata(True).ToString.Trim()
            Else
                TxtPotenzaAcquaIniettata.Text = ""
            End If
            If C_Umidifica.PortataAcquaIniettataP(True) > ValoreErrato Then
                TxtPortataAcquaIniettata.Text = C_Umidifica.PortataAcquaIniettataP(True).ToString.Trim()
            Else
                TxtPortataAcquaIniettata.Text = ""
            End If
            If C_Umidifica.TemperaturaAcquaIniettata(True) > ValoreErrato Then
                TxtTemperaturaAcquaIniettata.Text = C_Umidifica.TemperaturaAcquaIniettata(True).ToString.Trim()
            Else
                TxtTemperaturaAcquaIniettata.Text = ""
            End If

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

        ' The unit combos are in their own Try, so they are still set when the text-box block
        ' fails. On failure only the air-flow combo is reset to its first entry.
        Try
            CmbUnitaMisuraAria.SelectedValue = C_Umidifica.PortataCodiceUM(False)
            CmbUnitaMisuraAcqua.SelectedValue = C_Umidifica.PortataAcqua_CodiceUMP
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisuraAria.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Applies the rules that follow from the current ticks. It counts how many of temperature,
    ''' title and relative humidity are ticked for point 2. Three means point 2 is over-specified:
    ''' the error label appears and the point-2 boxes and water group are locked. Fewer than three
    ''' unlocks them. The later checks then run on top of this state, so their order decides the
    ''' final enabled flags.
    ''' </summary>
    Private Sub VerificaControlliSelezionati()
        Dim NumeroSelezionati As Integer

        ' Controlla se ne sono stati selezionati 2
        NumeroSelezionati = 0

        If CkTemperatura2.Checked = True Then NumeroSelezionati += 1
        If CkTitolo2.Checked = True Then NumeroSelezionati += 1
        If CkUR2.Checked = True Then NumeroSelezionati += 1
        ' With three ticked, the four water check boxes keep whatever enabled state they had
        ' before; the Select only changes them in the 0–2 branch.
        Select Case NumeroSelezionati
            Case 3
                ' Tutto attivo
                EtiErrorePunto2.Visible = True
                TxtTemperatura2.Enabled = False
                TxtTitolo2.Enabled = False
                TxtUR2.Enabled = False
                GrpDatiAcqua.Enabled = False

            Case Is < 3
                EtiErrorePunto2.Visible = False
                TxtTemperatura2.Enabled = True
                TxtTitolo2.Enabled = True
                TxtUR2.Enabled = True
                GrpDatiAcqua.Enabled = True
                ' Example: "CkP2_PoI" ticks temperature 2, RH 2 and flow 1, giving a count of 2
                ' with CkPortata1 ticked. Of the four water options, only injected-water flow
                ' stays enabled.
                If NumeroSelezionati = 2 And CkPortata1.Checked = True Then
                    ' Se si selezionano 2 caselle, bisogna controllare se si vuole solo avere 
                    ' l'aumento di umidità assoluta senza avere la richiesta di portata di umidità iniettata
                    CkPortataAcquaIniettata.Enabled = True
                    CkPortataAcquaReintegro.Enabled = False
                    CkRendimentoUmidificazione.Enabled = False
                    CkPotenzaAcquaIniettata.Enabled = False
                Else
                    CkPortataAcquaReintegro.Enabled = True
                    CkRendimentoUmidificazione.Enabled = True
                    CkPotenzaAcquaIniettata.Enabled = True
                End If

        End Select

        ' Il rendimento di umidificazione e l'UR non possono essere richieste contemporaneamente
        If CkUR2.Checked = True Then
            ' This runs after the Select, so a ticked RH 2 disables efficiency even where the
            ' branch above had just enabled it. The two options are mutually exclusive, and
            ' whichever is ticked locks the other.
            CkRendimentoUmidificazione.Enabled = False
            CkUR2.Enabled = True
        ElseIf CkRendimentoUmidificazione.Checked = True Then
            CkUR2.Enabled = False
        Else
            CkUR2.Enabled = True
            CkRendimentoUmidificazione.Enabled = True
        End If

        ' Gestione dell'abilitazione delle portate/temperature
        If CkTemperaturaAcquaIniettata.Checked = True And CkPortataAcquaIniettata.Checked = True And
            CkPotenzaAcquaIniettata.Checked = True Then
            ' The warning appears only when temperature, flow and power of the injected water are
            ' all ticked; with any two or fewer ticked it is hidden.
            EtiErroreDatiAcqua.Visible = True
        Else
            EtiErroreDatiAcqua.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the object, clears the message line, ticks the boxes for the current mode and then
    ''' fills sample inputs for that mode. The order matters: the boxes are refreshed before
    ''' Ricalcola, so the sample inputs are already visible when results are computed. The button is
    ''' disabled while this runs and re-enabled at the end.
    ''' </summary>
    Private Sub AssegnaDatiProva()
        ' Assegna i Valori Corretti
        CmddatiProva.Enabled = False

        ' Azzera clears the previous inputs, so each branch below only has to set the values its
        ' mode needs.
        C_Umidifica.Azzera(True)
        Dim Testo As String = ""
        Dim TipoMesssaggio As Short = 0
        ' An empty text is passed, which clears any earlier message before the new sample is
        ' shown.
        EtiMsg(Testo, TipoMesssaggio, MdiInizio)

        ' Check states are set from the current mode before any value is assigned, so the enabled
        ' flags match the inputs about to be written.
        AggiornaVibilitaTesti(C_Umidifica.CK_Dati_Calcolo(True))

        ' Sample points are always labelled "A" and "B", overwriting any earlier labels.
        C_Umidifica.Punto1.Etichetta(True) = "A"
        C_Umidifica.Punto2.Etichetta(True) = "B"

        ' Each branch writes the point-2 and water inputs that match the boxes
        ' AggiornaVibilitaTesti ticks for the same code. For example, "CkP2_TAI" sets T2 21, RH2
        ' 50 and injected-water temperature 15, matching its ticks on temperature 2, RH 2 and
        ' injected-water temperature. Make-up water temperature is set in every branch.
        Select Case C_Umidifica.CK_Dati_Calcolo(True)
            Case "CkP2_TAI"
                ' Point-1 values are written only when point 1 is not locked, so a linked point
                ' keeps the values it got from the link.
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.TemperaturaP1(False) = 25
                    C_Umidifica.UmiditaRelativaP1(False) = 35
                    C_Umidifica.PortataP1(False) = 2000
                    ' Each point-1 sample pairs its flow with a unit code; changing one without
                    ' the other changes the meaning of the number.
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                End If
                C_Umidifica.TemperaturaP2(False) = 21
                C_Umidifica.UmiditaRelativaP2(False) = 50
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.TemperaturaAcquaIniettata(False) = 15
            Case "CkP2_PoI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.TemperaturaP1(False) = 33
                    C_Umidifica.UmiditaRelativaP1(False) = 20
                    C_Umidifica.PortataP1(False) = 100
                    C_Umidifica.PortataCodiceUM(False) = "kgh"
                End If
                C_Umidifica.TemperaturaP2(False) = 20
                C_Umidifica.UmiditaRelativaP2(False) = 70
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.PortataAcquaIniettataP(False) = 15
            Case "CkT2_RU_TAI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.TemperaturaP1(False) = 30
                    C_Umidifica.UmiditaRelativaP1(True) = 30
                    C_Umidifica.PortataP1(False) = 1000
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                End If
                C_Umidifica.TemperaturaP2(False) = 22
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.RendimentoUmificazione(False) = 75
                C_Umidifica.TemperaturaAcquaIniettata(False) = 35
            Case "CkUR2_RU_TAI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.PortataCodiceUM(False) = "mcs"
                    C_Umidifica.TemperaturaP1(False) = 25
                    C_Umidifica.UmiditaRelativaP1(False) = 40
                    C_Umidifica.PortataP1(False) = 3000
                End If
                C_Umidifica.UmiditaRelativaP2(False) = 70
                C_Umidifica.TemperaturaAcquaReintegro(False) = 11
                C_Umidifica.RendimentoUmificazione(False) = 75
                C_Umidifica.TemperaturaAcquaIniettata(False) = 33
            Case "CkX2_RU_TAI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                    C_Umidifica.TemperaturaP1(False) = 25
                    C_Umidifica.UmiditaRelativaP1(True) = 50
                    C_Umidifica.PortataP1(False) = 3000
                End If
                C_Umidifica.TitoloP2(False) = 18
                C_Umidifica.TemperaturaAcquaReintegro(False) = 11
                C_Umidifica.RendimentoUmificazione(False) = 60
                C_Umidifica.TemperaturaAcquaIniettata(False) = 33
            Case "CkU2_TAI_PtI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.PortataCodiceUM(False) = "kgh"
                    C_Umidifica.TemperaturaP1(False) = 28
                    C_Umidifica.UmiditaRelativaP1(False) = 40
                    C_Umidifica.PortataP1(False) = 1500
                End If
                C_Umidifica.UmiditaRelativaP2(False) = 80
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.TemperaturaAcquaIniettata(False) = 30
                C_Umidifica.PotenzaAcquaIniettata(False) = 2
            Case "CkX2_TAI_PtI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.TemperaturaP1(False) = 30
                    C_Umidifica.UmiditaRelativaP1(False) = 40
                    C_Umidifica.PortataP1(False) = 2000
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                End If
                C_Umidifica.TitoloP2(False) = 15
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.TemperaturaAcquaIniettata(False) = 25
                C_Umidifica.PotenzaAcquaIniettata(False) = 2
            Case "CkT2_TAI_PtI"
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                    C_Umidifica.TemperaturaP1(False) = 25
                    C_Umidifica.UmiditaRelativaP1(False) = 50
                    C_Umidifica.PortataP1(False) = 3000
                End If
                C_Umidifica.TemperaturaP2(False) = 20
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
                C_Umidifica.PotenzaAcquaIniettata(False) = 5
                C_Umidifica.TemperaturaAcquaIniettata(False) = 20
            ' Catches every other code, including "CkP1_PoA" chosen when loading. Only point 1 and
            ' make-up water temperature get samples, matching the branch in AggiornaVibilitaTesti
            ' that unticks every point-2 and water box.
            Case Else
                If CkBloccatoPunto1.Checked = False Then
                    C_Umidifica.PortataCodiceUM(False) = "mch"
                    C_Umidifica.TemperaturaP1(False) = 25
                    C_Umidifica.UmiditaRelativaP1(False) = 30
                    C_Umidifica.PortataP1(False) = 7000
                End If
                C_Umidifica.TemperaturaAcquaReintegro(False) = 10
        End Select

        ' aggiorno le txtBox
        AggiornaCaselleTesto()

        ' Ricalcola
        Ricalcola(False)

        ' Re-enabled only here, after Ricalcola has returned.
        CmddatiProva.Enabled = True

    End Sub

    ''' <summary>
    ''' Maps a mode code to tick states for point 2 and the water options. Codice is only read,
    ''' never reassigned. CkPortata1 is changed only for "CkP2_PoI" and the fallback, and only while
    ''' point 1 is unlocked. Every other branch leaves it as it was.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        ' selezionando il pulsante selezionato vengono 
        ' scelte le caselle da selezionare in quanto letture.
        Select Case Codice
            Case "CkP2_TAI"
                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Checked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Unchecked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked
            ' This is the one named mode that also ticks flow 1. That tick, together with the
            ' count of 2, is what narrows the water options in VerificaControlliSelezionati.
            Case "CkP2_PoI"
                If CkBloccatoPunto1.Checked = False Then CkPortata1.CheckState = CheckState.Checked
                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Checked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Unchecked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Unchecked
                CkPortataAcquaIniettata.CheckState = CheckState.Checked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked
            ' Ticks temperature 2 and efficiency. The count is then 1, so the point-2 boxes stay
            ' enabled and the efficiency tick disables RH 2.
            Case "CkT2_RU_TAI"
                CkTemperatura2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Unchecked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Checked
            Case "CkX2_RU_TAI"
                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Unchecked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Checked
            Case "CkU2_TAI_PtI"
                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Checked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Checked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked
            Case "CkX2_TAI_PtI"
                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Checked
                CkUR2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Checked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked
            Case "CkT2_TAI_PtI"
                CkTemperatura2.CheckState = CheckState.Checked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Checked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Checked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked
            ' Any unknown code unticks all point-2 and water boxes, leaving only point 1 to be
            ' specified.
            Case Else
                If CkBloccatoPunto1.Checked = False Then CkPortata1.CheckState = CheckState.Checked
                CkTemperatura2.CheckState = CheckState.Unchecked
                CkTitolo2.CheckState = CheckState.Unchecked
                CkUR2.CheckState = CheckState.Unchecked
                CkPortataAcquaReintegro.CheckState = CheckState.Unchecked
                CkPotenzaAcquaIniettata.CheckState = CheckState.Unchecked
                CkTemperaturaAcquaIniettata.CheckState = CheckState.Unchecked
                CkPortataAcquaIniettata.CheckState = CheckState.Unchecked
                CkRendimentoUmidificazione.CheckState = CheckState.Unchecked

        End Select

        ' Gestione Abilita Checkbox
        VerificaControlliSelezionati()

    End Sub

    ''' <summary>
    ''' Opens the point-linking dialog for point 1. If the point is already locked, the user must
    ''' first agree to unlink it. Answering No exits before the dialog is shown, and nothing is
    ''' changed. Answering Yes clears the supplied values, the linked code and the lock before the
    ''' dialog opens.
    ''' </summary>
    Private Sub CollegaPunti(ByRef _Nome As String)
        Dim Risposta As MsgBoxResult

        If C_Umidifica.Punto1.Bloccato(True) = True Then
            Risposta = MsgBox("Il punto risulta collegato, è necessario eliminare il collegamento, Procedo?",
                            MsgBoxStyle.YesNo, "Attenzione")
            If Risposta = MsgBoxResult.Yes Then
                C_Umidifica.Punto1.AzzeraValoriForniti()
                C_Umidifica.Punto1.CodicePuntoCollegato = ""
                C_Umidifica.Punto1.Bloccato(True) = False
            Else
                Exit Sub
            End If
        End If

        ' The caller name, the current object and the filter code are set before ShowDialog, so
        ' the modal dialog can read them when it opens.
        FrmCollegaPunti.EtiChiamante.Text = _Nome
        FrmCollegaPunti.ClasseCorrente = C_Umidifica
        FrmCollegaPunti.CodiceFiltro = CodiceTras

        FrmCollegaPunti.ShowDialog()

        ' Whatever lock state the dialog leaves on point 1 is mirrored into the check box. That
        ' tick then decides whether later sample data may overwrite point 1.
        CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato(True)

        ' Text boxes are refreshed from the object before Ricalcola, and the chart is redrawn last
        ' so it reflects the recalculated state.
        AggiornaCaselleTesto()

        Ricalcola(False)

        FrmGrafico.Grafico.Refresh()


    End Sub

    ' Funzione che legge i dati della trasformazione
    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean

        ' Legge i dati della trasformazione
        If C_Umidifica.LeggeTasformazione(_Codice, True) = False Then
            ' When the read fails, the form is left as it was and False tells the caller nothing
            ' was shown.
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        ' Visualizza i dati
        Try
            Dim ValoriErrati As Single

            ' The same threshold as AggiornaCaselleTesto is used, so a value that counts as valid
            ' here is also one that gets displayed.
            ValoriErrati = C_Umidifica.ValoreErrato

            ' Seleziona le caselle in base alla trasformazione scelta
            CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato(True)
            ' La modalità mostrata segue i valori salvati del punto 2 (i dati dell'acqua non si salvano).
            Dim Modo As String = If(C_Umidifica.TemperaturaP2(True) > ValoriErrati, If(C_Umidifica.UmiditaRelativaP2(False) > ValoriErrati, "CkP2_PoI", "CkT2_TAI_PtI"),
                If(C_Umidifica.UmiditaRelativaP2(False) > ValoriErrati, "CkU2_TAI_PtI", If(C_Umidifica.TitoloP2(False) > ValoriErrati, "CkX2_TAI_PtI", "CkP1_PoA")))
            ' The mode chosen above works like this: valid T2 and RH2 give "CkP2_PoI"; T2 alone
            ' gives "CkT2_TAI_PtI"; RH2 alone gives "CkU2_TAI_PtI"; title alone gives
            ' "CkX2_TAI_PtI"; none gives "CkP1_PoA", which falls into the Case Else branches
            ' elsewhere. The combo is passed along with its SelectedIndexChanged handler.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            ' The mode is stored on the object and then used to tick the boxes. The stored code
            ' and the form's check states therefore describe the same mode.
            C_Umidifica.CK_Dati_Calcolo(False) = Modo
            AggiornaVibilitaTesti(Modo)
        Catch ex As Exception
            ' At this point the object already holds the loaded data, but the boxes may be only
            ' partly ticked. False reports that the display step did not finish.
            Return False
        End Try

        ' aggiorno le txtBox
        AggiornaCaselleTesto()

        ' Mostra i risultati salvati senza ricalcolo: senza i dati dell'acqua il calcolo fallirebbe e svuoterebbe le righe.
        AggiornaEtichetteFormCor()

        ' The chart is redrawn only after the text boxes and result labels show the loaded values.
        FrmGrafico.Grafico.Refresh()

        ' True means both the read and the display succeeded.
        Return True
    End Function

#End Region

End Class
