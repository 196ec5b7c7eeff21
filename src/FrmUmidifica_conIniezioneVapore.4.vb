' Drives the form for a humidification-by-steam-injection transformation. The form shares one
' C_Umidifica object with its handlers. Check boxes show or hide their paired input boxes, lock
' toggles freeze a point's inputs, and buttons open modal dialogs for point values, line style or
' linked points. Each handler writes the user's choice into C_Umidifica and then calls Ricalcola,
' which runs CalcolaTrasformazione, reports any error, repaints the chart and fills the result
' labels. AggiornaCaselleTesto copies stored values back into the text boxes. Handlers skip the
' model update and recalculation when the triggering control is not focused, so check states set
' from code do not recalculate.
Imports System.Windows.Forms.Control

Partial Public Class FrmUmidifica_conIniezioneVapore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every optional-input check box. It matches the sender by control name, so
    ''' a renamed check box falls through the Select and its text box visibility no longer follows
    ''' it.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(sender As Object, e As EventArgs) Handles _
CkTitolo2.CheckedChanged, CkUR2.CheckedChanged, CkTemperatura2.CheckedChanged, _
CkPotenzaScambiata.CheckedChanged, CkEntalpiaVapore.CheckedChanged _
, CkTemperaturaVapore.CheckedChanged, CkPortataVapore.CheckedChanged, CkPortata1.CheckedChanged

        'verifica voce selezionata causa richiamo della sub
        'gestisce visibilita della caselle di testo a seconda della voce che si
        'seleziona.

        Select Case sender.name
            Case "CkPortata1"
                TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2"
                TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"
                TxtUR2.Visible = sender.checked
            Case "CkTitolo2"
                TxtTitolo2.Visible = sender.checked
            Case "CkTemperaturaVapore"
                TxtTemperaturaVapore.Visible = sender.checked
            Case "CkPotenzaScambiata"
                TxtPotenzaScambiata.Visible = sender.checked
            Case "CkPortataVapore"
                TxtPortataVapore.Visible = sender.checked
            Case "CkEntalpiaVapore"
                TxtEntalpiaVapore.Visible = sender.checked
        End Select
        ' This runs before the focus test, so the selection state is rechecked even when a box was
        ' changed from code, for example when CkBloccatoPunto_CheckedChanged clears CkPortata1.
        VerificaControlliSelezionati()
        ' A check box changed from code is normally not focused, so only a user click reaches
        ' Ricalcola.
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub
    ''' <summary>
    ''' Locking point 1 disables its label, hides its temperature and humidity boxes, and clears and
    ''' disables the flow check box. Locking point 2 disables its temperature and humidity check
    ''' boxes and hides their text boxes.
    ''' </summary>
    Private Sub CkBloccatoPunto_CheckedChanged(sender As Object, e As EventArgs) Handles _
CkBloccatoPunto1.CheckedChanged, CkBloccatoPunto2.CheckedChanged


        Select Case sender.name
            Case "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not sender.Checked
                TxtTemperatura1.Visible = Not sender.Checked
                TxtUR1.Visible = Not sender.Checked
                ' This line clears CkPortata1 on both lock and unlock, which fires
                ' CkCaselleTesto_CheckedChanged and hides TxtPortata1.
                CkPortata1.Checked = False
                CkPortata1.Enabled = Not sender.Checked
            Case "CkBloccatoPunto2"
                TxtEtichetta2.Enabled = Not sender.Checked
                CkTemperatura2.Enabled = Not sender.Checked
                CkUR2.Enabled = Not sender.Checked
                ' On unlock a box reappears only if its check box is ticked. For example,
                ' unlocking with CkUR2 unchecked keeps TxtUR2 hidden.
                TxtTemperatura2.Visible = Not sender.Checked AndAlso CkTemperatura2.Checked
                TxtUR2.Visible = Not sender.Checked AndAlso CkUR2.Checked


        End Select
        ' When CmdScegliPunto1_Click sets the box from the model, it is not focused. Only the
        ' visibility above is updated, and the lock flag is not written back.
        If sender.focused = False Then Exit Sub

        If sender.name = "CkBloccatoPunto1" Then

            C_Umidifica.Punto1.Bloccato = sender.Checked
        ElseIf sender.name = "CkBloccatoPunto2" Then

            C_Umidifica.Punto2.Bloccato = sender.Checked
        End If


        ' The text boxes are reloaded after the lock flag changes because the stored point values
        ' may now differ.
        AggiornaCaselleTesto()
        Ricalcola()
    End Sub


    ''' <summary>
    ''' Toggles the tab stop of the option check boxes and the two combo boxes together. Text boxes
    ''' and buttons are not touched.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)
        CkPortata1.TabStop = Valore
        CkTemperatura2.TabStop = Valore
        CkUR2.TabStop = Valore
        CkTitolo2.TabStop = Valore
        CkEntalpiaVapore.TabStop = Valore
        CkTemperaturaVapore.TabStop = Valore
        CkPortataVapore.TabStop = Valore
        CkPotenzaScambiata.TabStop = Valore

        CmbUnitaMisuraAria.TabStop = Valore
        CmbDatiIngresso.TabStop = Valore
    End Sub
    ''' <summary>
    ''' Replaces the transformation with a new one built with "NUOVA" and filters the point list by
    ''' its code. It selects the first input mode and stores that row's Codice in CK_Dati_Calcolo
    ''' before filling the boxes, because AggiornaCaselleTesto and Ricalcola read the new object.
    ''' </summary>
    Private Sub CmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        C_Umidifica = Nothing
        C_Umidifica = New ClsUmidifica_conIniezioneVapore("NUOVA")
        CodiceTras = C_Umidifica.CodiceTrasformazione
        Filtra_DvPuntiTrattamentoCor(CodiceTras)


        ' The combo must hold at least one row. SelectedItem("Codice") reads that column of the
        ' bound row.
        CmbDatiIngresso.SelectedIndex = 0
        C_Umidifica.CK_Dati_Calcolo = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaCaselleTesto()

        Ricalcola()

        TxtEtichetta1.Focus()
    End Sub
    Private Sub CmdSalva_Click(sender As Object, e As EventArgs)

        ' Saving is followed by a recalculation, which also re-enables CmdSalva when it succeeds.
        SalvaTrasformazione(CodiceTras, C_Umidifica)
        Ricalcola()


    End Sub
    ''' <summary>
    ''' Opens the shared FrmCalcoliValoriPunto modally, with save hidden and reset enabled. If the
    ''' user confirms (FlagScelto), the returned temperature and humidity go to the point that
    ''' matches the sender's name.
    ''' </summary>
    Private Sub CmdCalcolaValori_Punto_Click(sender As Object, e As EventArgs) Handles CmdCalcolaPunto1.Click, _
        TxtTemperatura1.MouseDoubleClick, TxtUR1.MouseDoubleClick, _
CmdCalcolaPunto2.Click, TxtTemperatura2.MouseDoubleClick, TxtUR2.MouseDoubleClick

        'il bottone e le caselle permettono di azzerare parzialmente il punto associato
        'e di ricalcolare. I valori delle caselle non bloccate viene ricalcolato.

        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()

        If FrmCalcoliValoriPunto.FlagScelto Then
            Select Case sender.name
                Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                    C_Umidifica.TemperaturaP1(False) = FrmCalcoliValoriPunto.Temperatura
                    C_Umidifica.UmiditaRelativaP1(False) = FrmCalcoliValoriPunto.Umidita

                Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                    ' For point 2, what is copied depends on the input mode: "CkT2_PS_PT" takes
                    ' temperature only, "CkP2_Por" takes temperature and humidity, and any other
                    ' mode copies nothing.
                    Select Case C_Umidifica.CK_Dati_Calcolo
                        Case "CkT2_PS_PT"
                            C_Umidifica.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                        Case "CkP2_Por"
                            C_Umidifica.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                            C_Umidifica.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita

                    End Select

            End Select
        End If
        ' The dialog is a shared instance, so the reset button is disabled again to leave it as
        ' other callers expect.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
        ' The text boxes are refreshed even when the dialog was cancelled.
        AggiornaCaselleTesto(True)
        Ricalcola()

    End Sub


    ''' <summary>
    ''' Removes this form from TlpTrasformazioni, hides the chart panel and the form, then puts
    ''' FrmDati back in cell 0,0 and shows it.
    ''' </summary>
    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MdiInizio.TlpTrasformazioni.Controls.Remove(Me)

        'ora rimetto a posto il dato
        MdiInizio.TlpSchemaGrafico.Hide()
        Me.Hide()
        MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
        FrmDati.Show()
    End Sub


    Private Sub CmdCalcola_Click(sender As Object, e As EventArgs)

        Ricalcola()

    End Sub

    Private Sub CdmDatiProva_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the colour and thickness chosen in FrmScegliLinea into the model and repaints the
    ''' chart. Any exception is swallowed, so a failed read keeps the previous style.
    ''' </summary>
    Private Sub CmdTipolinee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTipolinee.Click, CmdTipolinea.Click
        FrmScegliLinea.ShowDialog()
        Try
            C_Umidifica.ColoreLinea = FrmScegliLinea.ColoreLinea
            C_Umidifica.SpessoreLinea = FrmScegliLinea.Spessorelinea
            FrmGrafico.Grafico.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens FrmCollegaPunti with the caller's name and a filter on CodiceTras. AggiornaScegliPunto
    ''' then applies the chosen point. The lock check box is synced to Punto1.Bloccato, and refresh
    ''' and recalculation are called explicitly here because that unfocused box does not trigger
    ''' them.
    ''' </summary>
    Private Sub CmdScegliPunto1_Click(sender As Object, e As EventArgs)
        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()


        AggiornaScegliPunto(sender, C_Umidifica, FlagCodicePuntoScelto)

        CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato

        AggiornaCaselleTesto()
        Ricalcola()
        FrmGrafico.Grafico.Refresh()
    End Sub
    ''' <summary>
    ''' Shows a linked-point label only while it has text, so a point with no link leaves no empty
    ''' space.
    ''' </summary>
    Private Sub EtiEtichettaCollegata_TextChanged(sender As Object, e As EventArgs) Handles EtiEtichettaCollegata1.TextChanged, _
    EtiEtichettaCollegata2.TextChanged
        If sender.text = "" Then

            sender.visible = False
        Else
            sender.visible = True
        End If
    End Sub
    ''' <summary>
    ''' Returns False only when a step throws, after showing the error. CmdSalva then stays
    ''' disabled, so saving is possible only after a recalculation that completes. A calculation
    ''' that reports failure still returns True and shows DatoErrore.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        'Ricalcola la trasformazione
        'Azzera le etichette
        Dim MsgTmp As String
        Dim TmpTipoMsg As Short

        Try
            CmdSalva.Enabled = False

            MsgTmp = ""
            TmpTipoMsg = 0
            ' Passing an empty message with type 0 clears whatever message MdiInizio was showing.
            EtiMsg(MsgTmp, TmpTipoMsg, MdiInizio)

            ' Results are cleared first so that values from the previous run do not stay visible
            ' if the calculation fails.
            AzzeraEtichette()
            'Riempie le etichette per i punti che hanno voci da calcolare

            C_Umidifica.CalcoloEffettuato = C_Umidifica.CalcolaTrasformazione

            If C_Umidifica.CalcoloEffettuato = False Then
                TmpTipoMsg = 0
                EtiMsg(C_Umidifica.DatoErrore, TmpTipoMsg, MdiInizio)
            End If

            FrmGrafico.Grafico.Refresh()
            AggiornaEtichetteFormCor()

        Catch ex As Exception
            Call mostraerrore(ex, "Ricalcola Trasformazione", "")
            Ricalcola = False
            Exit Function

        End Try

        ' TabDatiErrori is cleared only on the path without exceptions.
        TabDatiErrori.Clear()
        CmdSalva.Enabled = True
        Ricalcola = True
    End Function
    ''' <summary>
    ''' Blanks every input text box of both points and of the steam section.
    ''' </summary>
    Private Sub AzzeraCaselleTesto()
        TxtEtichetta1.Text = ""
        TxtEtichetta2.Text = ""
        TxtTemperatura1.Text = ""
        TxtUR1.Text = ""
        TxtPortata1.Text = ""

        TxtTemperatura2.Text = ""
        TxtUR2.Text = ""
        TxtTitolo2.Text = ""

        TxtPortataVapore.Text = ""
        TxtTemperaturaVapore.Text = ""
        TxtEntalpiaVapore.Text = ""
        TxtPotenzaScambiata.Text = ""

    End Sub
    ''' <summary>
    ''' Blanks the computed-result labels. EtiTemperatura1 and EtiUR1 are not cleared here.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiPortata1.Text = ""
        EtiTemperatura2.Text = ""
        EtiUR2.Text = ""
        EtiTitolo2.Text = ""
        EtiPortataVapore.Text = ""
        EtiEntalpiaVapore.Text = ""
        EtiPotenzaScambiata.Text = ""
        EtiTemperaturaVapore.Text = ""
    End Sub
    ''' <summary>
    ''' Stores the CodiceUM column of the selected air unit row as the model's PortataCodiceUM.
    ''' </summary>
    Private Sub AggiornaUNitaMisuraInC_Umidifica()

        C_Umidifica.PortataCodiceUM = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString

    End Sub
    ''' <summary>
    ''' Writes the linked-point names and computed values into the labels. It returns True even when
    ''' an exception stopped it partway and an error was shown.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        'aggiorna solo le etichette collegate ai valori del calcolo
        Const QtaDecimali As Integer = -1000

        Try

            EtiEtichettaCollegata1.Text = C_Umidifica.Punto1.EtichettaPuntoCollegato
            EtiEtichettaCollegata2.Text = C_Umidifica.Punto2.EtichettaPuntoCollegato

            ' Point 1 labels are written only when the value differs from that point's
            ' ValoreErrato, otherwise they keep their previous text.
            If C_Umidifica.Punto1.T <> C_Umidifica.Punto1.ValoreErrato Then AggiornaEtichetta(C_Umidifica.Punto1.T, EtiTemperatura1, QtaDecimali)
            If C_Umidifica.Punto1.UR100 <> C_Umidifica.Punto1.ValoreErrato Then AggiornaEtichetta(C_Umidifica.Punto1.UR100, EtiUR1, QtaDecimali)

            If C_Umidifica.Punto2.T <> C_Umidifica.Punto2.ValoreErrato Then AggiornaEtichetta(C_Umidifica.Punto2.T, EtiTemperatura2, QtaDecimali)

            If C_Umidifica.Punto2.UR100 <> C_Umidifica.Punto2.ValoreErrato Then AggiornaEtichetta(C_Umidifica.Punto2.UR100, EtiUR2, QtaDecimali)

            AggiornaEtichetta(C_Umidifica.Punto1.Portata.Valore_Calcolato, EtiPortata1, QtaDecimali)

            ' These calls write the point 2 temperature and humidity labels again without the
            ' ValoreErrato check, so the unguarded value is what ends up shown.
            AggiornaEtichetta(C_Umidifica.Punto2.T, EtiTemperatura2, QtaDecimali)
            AggiornaEtichetta(C_Umidifica.Punto2.UR100, EtiUR2, QtaDecimali)
            AggiornaEtichetta(C_Umidifica.Punto2.x1000, EtiTitolo2, QtaDecimali)

            AggiornaEtichetta(C_Umidifica.EntVap_Iniet, EtiEntalpiaVapore, QtaDecimali)
            AggiornaEtichetta(C_Umidifica.PotSca, EtiPotenzaScambiata, QtaDecimali)
            AggiornaEtichetta(C_Umidifica.TempVap_Iniet, EtiTemperaturaVapore, QtaDecimali)
            AggiornaEtichetta(C_Umidifica.PortVap_Calcolato, EtiPortataVapore, QtaDecimali)

        Catch ex As Exception
            Call mostraerrore(ex, "Etichette parzialmente aggiornate", "")

        End Try
        AggiornaEtichetteFormCor = True
    End Function
    ''' <summary>
    ''' Loads the model's stored inputs into the text boxes. A value is shown only if it is strictly
    ''' greater than C_Umidifica.ValoreErrato, otherwise the box is left blank.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional AggiornaPunto1 As Boolean = True)

        Dim ValoreErrore As Single

        ValoreErrore = C_Umidifica.ValoreErrato

        ' Each Try block stands alone, so a failure in one does not stop the unit combo boxes from
        ' being set.
        Try


            TxtEtichetta1.Text = C_Umidifica.Punto1.Etichetta
            TxtEtichetta2.Text = C_Umidifica.Punto2.Etichetta

            'Se esiste carica la temperatura del punto 1 sempre, altrimenti lascia vuoto
            If C_Umidifica.TemperaturaP1 > ValoreErrore Then
                TxtTemperatura1.Text = C_Umidifica.TemperaturaP1.ToString.Trim
            Else
                TxtTemperatura1.Text = ""
            End If

            If C_Umidifica.UmiditaRelativaP1 > ValoreErrore Then
                TxtUR1.Text = C_Umidifica.UmiditaRelativaP1.ToString.Trim
            Else
                TxtUR1.Text = ""
            End If

            ' The flow rate is read from Punto1.PortataP directly rather than through a
            ' C_Umidifica property.
            If C_Umidifica.Punto1.PortataP > ValoreErrore Then
                TxtPortata1.Text = C_Umidifica.Punto1.PortataP.ToString.Trim
            Else
                TxtPortata1.Text = ""
            End If


            If C_Umidifica.TemperaturaP2 > ValoreErrore Then
                TxtTemperatura2.Text = C_Umidifica.TemperaturaP2.ToString.Trim
            Else
                TxtTemperatura2.Text = ""
            End If

            If C_Umidifica.UmiditaRelativaP2 > ValoreErrore Then
                TxtUR2.Text = C_Umidifica.UmiditaRelativaP2.ToString.Trim
            Else
                TxtUR2.Text = ""
            End If

            If C_Umidifica.TitoloP2 > ValoreErrore Then
                TxtTitolo2.Text = C_Umidifica.TitoloP2.ToString.Trim
            Else
                TxtTitolo2.Text = ""
            End If
            If C_Umidifica.TemperaturaVapore > ValoreErrore Then
                TxtTemperaturaVapore.Text = C_Umidifica.TemperaturaVapore.ToString.Trim
            Else
                TxtTemperaturaVapore.Text = ""
            End If
            If C_Umidifica.EntalpiaVapore > ValoreErrore Then
                TxtEntalpiaVapore.Text = C_Umidifica.EntalpiaVapore.ToString.Trim
            Else
                TxtEntalpiaVapore.Text = ""
            End If
            If C_Umidifica.PotenzaScambiata > ValoreErrore Then
                TxtPotenzaScambiata.Text = C_Umidifica.PotenzaScambiata.ToString.Trim
            Else
                TxtPotenzaScambiata.Text = ""
            End If
            If C_Umidifica.PortataVaporePV > ValoreErrore Then
                TxtPortataVapore.Text = C_Umidifica.PortataVaporePV.ToString.Trim
            Else
                TxtPortataVapore.Text = ""
            End If

        Catch ex As Exception
            Call mostraerrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Try
            ' If this assignment throws, the combo falls back to its first entry after the error
            ' is shown.
            CmbUnitaMisuraAria.SelectedValue = C_Umidifica.Punto1.CodiceUMP

        Catch ex As Exception
            Call mostraerrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisuraAria.SelectedIndex = 0

        End Try
        Try
            ' Same fallback as above, for the steam flow unit.
            CmbUnitaMisuraPortataVapore.SelectedValue = C_Umidifica.PortataCodiceUMVapore

        Catch ex As Exception
            Call mostraerrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisuraPortataVapore.SelectedIndex = 0

        End Try


    End Sub


End Class
