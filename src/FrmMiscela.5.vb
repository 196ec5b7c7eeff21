' Partial form code for a calculation that mixes two air streams into a third point, all held in
' the shared C_Miscela object. LeggeTrasformazione loads a stored transformation, sets the input
' checkboxes from which saved values are valid, and derives the input mode. It then fills the text
' boxes through AggiornaCaselleTesto and runs Ricalcola. Ricalcola clears the result labels, asks
' C_Miscela to recompute, and always refills the labels and redraws the graph. The six mode codes
' built in CaricaDati_Calcolo are the same codes that AggiornaVibilitaTesti switches on to decide
' which checkboxes count as input data.
Partial Public Class FrmMiscela
    Inherits System.Windows.Forms.Form


#Region "Metodi privati"
    ''' <summary>
    ''' Copies computed values from C_Miscela into the result labels. Temperature and humidity for
    ''' points 1 and 2 are written only when they differ from the error marker, so those labels keep
    ''' whatever they held before; Ricalcola blanks them first through AzzeraEtichette. The function
    ''' returns True even after an exception has been reported, so callers cannot use the result to
    ''' detect partial updates.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        Try
            EtiEtichettaCollegata1.Text = C_Miscela.Punto1.EtichettaPuntoCollegato
            EtiEtichettaCollegata2.Text = C_Miscela.Punto2.EtichettaPuntoCollegato
            If C_Miscela.Punto1.T <> C_Miscela.Punto1.ValoreErrato _
                Then VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto1.T, EtiTemperatura1, -1000)
            If C_Miscela.Punto1.UR100 <> C_Miscela.Punto1.ValoreErrato _
                Then VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto1.UR100, EtiUR1, -1000)
            If C_Miscela.Punto2.T <> C_Miscela.Punto2.ValoreErrato _
                Then VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto2.T, EtiTemperatura2, -1000)
            If C_Miscela.Punto2.UR100 <> C_Miscela.Punto2.ValoreErrato _
                Then VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto2.UR100, EtiUR2, -1000)

            VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto3.T, EtiTemperaturaM, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto3.UR100, EtiURM, -1000)
            VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto3.Portata.Valore_Calcolato, EtiPortataM, -1000)

            ' The percentage option swaps which labels get which values. When it is checked, the
            ' main flow labels show the shares times 100 (a Q1Perc of 0.35 shows as 35) and the M
            ' labels show the computed flows. When it is unchecked, the two sets are reversed.
            If Ck_PortateInPercentuale.Checked = True _
                Then
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Q1Perc * 100, EtiPortata1, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Q2Perc * 100, EtiPortata2, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto1.Portata.Valore_Calcolato, EtiPortata1M, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto2.Portata.Valore_Calcolato, EtiPortata2M, -1000)

            Else
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Punto2.Portata.Valore_Calcolato, EtiPortata2, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Q1Perc * 100, EtiPortata1M, -1000)
                VBFunzioniGenerali.AggiornaEtichetta(C_Miscela.Q2Perc * 100, EtiPortata2M, -1000)
            End If
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns False when the model rejects the data or an exception occurs, and True otherwise.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        'Ricalcola la trasformazione
        Try
            ' The save button stays disabled while recalculating and is re-enabled in Finally,
            ' which also runs on both Return False paths.
            CmdSalva.Enabled = False
            EtiMsg("", 0, MdiInizio)
            ' Blanking the labels first keeps stale results from surviving, because
            ' AggiornaEtichetteFormCor skips invalid point values instead of clearing them.
            AzzeraEtichette()
            If C_Miscela.RicalcolaTrasformazione() = False Then
                EtiMsg(C_Miscela.DatoErrore, 0, MdiInizio)
                Return False
            End If
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            ' The labels and graph are refreshed even on failure, so the user sees whatever
            ' partial results the model holds.
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()
            CmdSalva.Enabled = True
        End Try
        ' The error table is cleared only after a successful calculation, because both failure
        ' paths return before reaching this line.
        TabDatiErrori.Clear()
        Return True
    End Function


    ''' <summary>
    ''' Fills the input text boxes from the model. Each value greater than the error marker is shown
    ''' trimmed, and any value at or below the marker leaves its box empty.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        'Viene svolta prima dell'inizializzazione del grafico e non inseriscono i dati nel layer
        Dim ValoreNull As Single = C_Miscela.ValoreErrato
        Try

            TxtEtichetta1.Text = C_Miscela.Punto1.Etichetta
            TxtEtichetta2.Text = C_Miscela.Punto2.Etichetta
            TxtEtichettaM.Text = C_Miscela.Punto3.Etichetta

            'Temperature
            If C_Miscela.TemperaturaP1 > ValoreNull _
                Then
                TxtTemperatura1.Text = (C_Miscela.TemperaturaP1).ToString.Trim
            Else
                TxtTemperatura1.Text = ""
            End If

            'UR1
            If C_Miscela.UmiditaRelativaP1 > ValoreNull _
                Then
                TxtUR1.Text = (C_Miscela.UmiditaRelativaP1).ToString.Trim
            Else
                TxtUR1.Text = ""
            End If

            'Portata1
            If C_Miscela.PortataP1 > ValoreNull _
                Then
                TxtPortata1.Text = (C_Miscela.PortataP1).ToString.Trim
            Else
                TxtPortata1.Text = ""
            End If

            'Temperatura2
            If C_Miscela.TemperaturaP2 > ValoreNull _
                Then
                TxtTemperatura2.Text = (C_Miscela.TemperaturaP2).ToString.Trim
            Else
                TxtTemperatura2.Text = ""
            End If

            'UR2
            If C_Miscela.UmiditaRelativaP2 > ValoreNull _
             Then
                TxtUR2.Text = (C_Miscela.UmiditaRelativaP2).ToString.Trim
            Else
                TxtUR2.Text = ""
            End If
            'Portata2
            If C_Miscela.PortataP2 > ValoreNull _
                Then
                TxtPortata2.Text = (C_Miscela.PortataP2).ToString.Trim
            Else
                TxtPortata2.Text = ""
            End If

            'Temperatura Mix
            If C_Miscela.TemperaturaPM > ValoreNull _
                Then
                TxtTemperaturaM.Text = (C_Miscela.TemperaturaPM).ToString.Trim
            Else
                TxtTemperaturaM.Text = ""
            End If

            'UR mix
            If C_Miscela.UmiditaRelativaPM > ValoreNull _
                Then
                TxtURM.Text = (C_Miscela.UmiditaRelativaPM).ToString.Trim
            Else
                TxtURM.Text = ""
            End If

            'Portata Mix
            If C_Miscela.PortataPM > ValoreNull _
                Then
                TxtPortataM.Text = (C_Miscela.PortataPM).ToString.Trim
            Else
                TxtPortataM.Text = ""
            End If
        Catch ex As Exception : VBFunzioniGenerali.MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        ' Setting the unit combo is in its own Try so that a unit code missing from the list does
        ' not undo the text box updates. On failure the combo falls back to its first entry.
        Try
            CmbUnitaMisura.SelectedValue = C_Miscela.PortataCodiceUM
        Catch ex As Exception : VBFunzioniGenerali.MostraErrore(ex, "Etichette parzialmente aggiornate", "") : CmbUnitaMisura.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Clears every result label, including EtiPortataMM, which AggiornaEtichetteFormCor never
    ''' writes, so that label stays blank after a recalculation.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiTemperatura1.Text = ""
        EtiUR1.Text = ""
        EtiTemperatura2.Text = ""
        EtiUR2.Text = ""
        EtiPortata1.Text = ""
        EtiPortata1M.Text = ""
        EtiPortata2.Text = ""
        EtiPortata2M.Text = ""
        EtiPortataM.Text = ""
        EtiPortataMM.Text = ""
        EtiTemperaturaM.Text = ""
        EtiURM.Text = ""
    End Sub

    ''' <summary>
    ''' Sets whether the input checkboxes and the mode selectors take part in tab navigation.
    ''' CkPortata2 and CkPortataM keep a tab stop whatever Valore is.
    ''' </summary>
    Private Sub CambiaTabStop_CaselleCK(ByVal Valore As Boolean)

        CkPortata1.TabStop = Valore
        CkTemperatura2.TabStop = Valore
        CkUR2.TabStop = Valore
        CkPortata2.TabStop = True
        CkTemperaturaM.TabStop = Valore
        CkURM.TabStop = Valore
        CkPortataM.TabStop = True
        CmbDatiIngresso.TabStop = Valore
        Ck_PortateInPercentuale.TabStop = Valore
        CkPunti.TabStop = Valore

    End Sub

    ''' <summary>
    ''' Applies an input mode code by checking the boxes whose values are treated as data and
    ''' unchecking the rest. In every mode except CkT3_P3_PM, point 2 temperature and humidity are
    ''' checked only when point 2 is not blocked. A code that matches no case changes nothing but
    ''' the final CkPortataM rule.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        '20190228 per il miscelatore le caselle dei flussi sono in movimento e quindi da verificare
        Select Case Codice
            Case "CkP1_P2"
                'Tecnico 
                Ck_PortateInPercentuale.Enabled = False
                If CkBloccatoPunto2.Checked = False Then
                    CkTemperatura2.Checked = True
                    CkUR2.Checked = True
                End If
                CkURM.Checked = False
                CkTemperaturaM.Checked = False
                CkPortataM.Checked = False
                CkPortata1.Checked = True
                CkPortata2.Checked = True
            Case "CkP1_PM" 'OK 20190226
                Ck_PortateInPercentuale.Enabled = True
                If CkBloccatoPunto2.Checked = False Then
                    CkTemperatura2.Checked = True
                    CkUR2.Checked = True
                End If
                CkURM.Checked = False
                CkTemperaturaM.Checked = False
                CkPortataM.Checked = True
                CkPortata1.Checked = True
                CkPortata2.Checked = False
            Case "CkP2_PM" 'OK 20190226
                Ck_PortateInPercentuale.Enabled = True
                If CkBloccatoPunto2.Checked = False Then
                    CkTemperatura2.Checked = True
                    CkUR2.Checked = True
                End If
                CkURM.Checked = False
                CkTemperaturaM.Checked = False
                CkPortataM.Checked = True
                CkPortata1.Checked = False
                CkPortata2.Checked = True
            Case "CkTM_PM" 'OK 20190227
                Ck_PortateInPercentuale.Enabled = True
                If CkBloccatoPunto2.Checked = False Then
                    CkTemperatura2.Checked = True
                    CkUR2.Checked = True
                End If
                CkURM.Checked = False
                CkTemperaturaM.Checked = True
                CkPortataM.Checked = True
                CkPortata1.Checked = False
                CkPortata2.Checked = False
                ' This overrides the Enabled = True set at the start of this case, so in this mode
                ' the percentage option ends up disabled.
                Ck_PortateInPercentuale.Enabled = False
            Case "CkURM_PM"
                Ck_PortateInPercentuale.Enabled = False
                If CkBloccatoPunto2.Checked = False Then
                    CkTemperatura2.Checked = True
                    CkUR2.Checked = True
                End If
                CkURM.Checked = True
                CkTemperaturaM.Checked = False
                CkPortataM.Checked = True
                CkPortata1.Checked = False
                CkPortata2.Checked = False
            Case "CkT3_P3_PM"
                Ck_PortateInPercentuale.Enabled = False
                ' Both statements after Then belong to the single-line If, so point 2 humidity is
                ' unchecked only when point 2 is not blocked.
                If CkBloccatoPunto2.Checked = False Then CkTemperatura2.Checked = True : CkUR2.Checked = False
                CkTemperaturaM.Checked = True
                CkURM.Checked = True
                CkPortataM.Checked = True
                CkPortata1.Checked = False
                CkPortata2.Checked = False
        End Select
        'Portata miscela presa dalla portata totale collegata (CaricaDatiIniziali): non è un dato
        If Not CkPortataM.Enabled Then CkPortataM.Checked = False

    End Sub

    ''' <summary>
    ''' Replaces the model with a fresh one built under the code "NUOVA". If the new object reports
    ''' a different code, the working transformation in the dataset is deleted. The shared binding
    ''' source is then moved to the row with that code, and the unit combo is set from point 1.
    ''' </summary>
    Private Sub CreaNuovaTrasormazione()
        C_Miscela = Nothing
        C_Miscela = New ClsMiscela("NUOVA", "")
        CodiceTras = C_Miscela.CodiceTrasformazione
        If CodiceTras <> "NUOVA" Then VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")
        Try
            Dim PosizioneRiga As Integer = VbAvvioPsicrometrico.BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            VbAvvioPsicrometrico.BdsTrasformazioniCor.Position = PosizioneRiga
        Catch ex As Exception : VBFunzioniGenerali.MostraErrore(ex, "Carica Datiniziali", "")
        End Try
        CmbUnitaMisura.SelectedValue = C_Miscela.Punto1.CodiceUMP
    End Sub

    ''' <summary>
    ''' Returns False if the model cannot read the stored data, or if setting the checkboxes throws.
    ''' In that second case it returns before the text boxes are filled or any recalculation runs.
    ''' </summary>
    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean


        If C_Miscela.LeggeDatiTasformazione(_Codice) = False Then
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            LeggeTrasformazione = False
        Else
            Try
                Dim ValoreNull As Single = C_Miscela.ValoreErrato
                CkBloccatoPunto1.Checked = C_Miscela.Punto1.Bloccato
                CkBloccatoPunto2.Checked = C_Miscela.Punto2.Bloccato
                ' Each checkbox is checked only when its saved value is greater than the error
                ' marker, so the checkbox states reflect which inputs were actually stored.
                If C_Miscela.TemperaturaP2 > ValoreNull Then CkTemperatura2.Checked = True Else CkTemperatura2.Checked = False
                If C_Miscela.UmiditaRelativaP2 > ValoreNull Then CkUR2.Checked = True Else CkUR2.Checked = False
                If C_Miscela.TemperaturaPM > ValoreNull Then CkTemperaturaM.Checked = True Else CkTemperaturaM.Checked = False
                If C_Miscela.UmiditaRelativaPM > ValoreNull Then CkURM.Checked = True Else CkURM.Checked = False
                If C_Miscela.PortataP1 > ValoreNull Then CkPortata1.Checked = True Else CkPortata1.Checked = False
                If C_Miscela.PortataP2 > ValoreNull Then CkPortata2.Checked = True Else CkPortata2.Checked = False
                If C_Miscela.PortataPM > ValoreNull Then CkPortataM.Checked = True Else CkPortataM.Checked = False
                ' La modalità mostrata è quella dei valori salvati.
                Dim Modo As String = If(CkPortata1.Checked And CkPortata2.Checked, "CkP1_P2", If(CkPortata1.Checked, "CkP1_PM", If(CkPortata2.Checked, "CkP2_PM",
                    If(CkTemperaturaM.Checked And CkURM.Checked, "CkT3_P3_PM", If(CkURM.Checked, "CkURM_PM", "CkTM_PM")))))
                ' The selection-changed handler is passed along with the saved mode.
                MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
                C_Miscela.CK_Dati_Calcolo(False) = Modo
            Catch ex As Exception : LeggeTrasformazione = False
                Return LeggeTrasformazione
            End Try
            ' The text boxes are filled only after the model has been read, and the recalculation
            ' follows so that the labels match the loaded data.
            AggiornaCaselleTesto()
            Ricalcola()
            FrmGrafico.Grafico.Refresh()
            LeggeTrasformazione = True
        End If

    End Function


    ''' <summary>
    ''' Runs only when at least one of the two points is blocked. It copies mass flow values from
    ''' C_PortateAria into the shared transformation flows, but only for flows whose point codes
    ''' match: total, fresh air and recirculation are each checked on their own.
    ''' </summary>
    Friend Sub AggiornaPortateCav()
        If C_Miscela.Punto1.Bloccato = False And C_Miscela.Punto2.Bloccato = False Then Exit Sub
        If VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = C_PortateAria.C_PortataTotale.CodicePunto _
            Then VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataTotale.Valore_Massico = C_PortateAria.C_PortataTotale.Valore_Massico
        If VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataRicambio.CodicePunto = C_PortateAria.C_PortataRicambio.CodicePunto _
            Then VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataRicambio.Valore_Massico = C_PortateAria.C_PortataRicambio.Valore_Massico
        If VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataRicircolo.CodicePunto = C_PortateAria.C_PortataRicircolo.CodicePunto _
            Then VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataRicircolo.Valore_Massico = C_PortateAria.C_PortataRicircolo.Valore_Massico

    End Sub

    ''' <summary>
    ''' Acts only when the shared total flow has a non-empty point code. If that code differs from
    ''' point 3, the mixing flow checkbox is unchecked and hidden; otherwise it is checked and
    ''' shown. The function returns False in every case.
    ''' </summary>
    Private Function AggiornaCollegamenti() As Boolean
        If VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto > "" _
            Then
            If VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto <> C_Miscela.Punto3.CodicePunto _
               Then CkPortataM.Checked = False : CkPortataM.Visible = False _
            Else CkPortataM.Checked = True : CkPortataM.Visible = True
        End If
        Return False
    End Function

    Private Function ControllaDatiPortate() As Boolean
        Return False

    End Function

    ''' <summary>
    ''' Resets the point 2 temperature and humidity checkboxes to unchecked and enabled. It then
    ''' applies the blocking state of each point from the model.
    ''' </summary>
    Friend Sub BloccaTestiCollegati()
        CkTemperatura2.Checked = False
        CkTemperatura2.Enabled = True
        CkUR2.Checked = False
        CkUR2.Enabled = True
        CkBloccatoPunto1.Checked = C_Miscela.Punto1.Bloccato
        ' When point 2 is blocked, the linked parameter decides what changes. "TU" sets the point
        ' 2 block checkbox, "TE" locks the temperature box, "UR" locks the humidity box, and "TI"
        ' changes nothing. An unblocked point 2 has both boxes checked and enabled.
        If C_Miscela.Punto2.Bloccato Then
            If C_Miscela.Punto2.ParametroCollegato = "TU" Then
                CkBloccatoPunto2.Checked = C_Miscela.Punto2.Bloccato
            Else
                If C_Miscela.Punto2.ParametroCollegato = "TI" Then
                ElseIf C_Miscela.Punto2.ParametroCollegato = "TE" Then
                    CkTemperatura2.Checked = False
                    CkTemperatura2.Enabled = False
                ElseIf C_Miscela.Punto2.ParametroCollegato = "UR" Then
                    CkUR2.Checked = False
                    CkUR2.Enabled = False
                End If
            End If
        Else
            CkBloccatoPunto2.Checked = False
            CkTemperatura2.Checked = True
            CkTemperatura2.Enabled = True
            CkUR2.Checked = True
            CkUR2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Appends one row per input mode to the calculation-data table, each tagged with the current
    ''' transformation type. Rows are added without clearing the table first, so a second call
    ''' duplicates them.
    ''' </summary>
    Private Sub CaricaDati_Calcolo()
        Try
            ' These codes must match the Case labels in AggiornaVibilitaTesti and the values
            ' derived in LeggeTrasformazione. The descriptions pair with the codes by index, so
            ' both arrays must keep the same order and length.
            Dim Ck_Tab_Codici() As String = {"CkP1_P2", "CkP1_PM", "CkP2_PM", "CkTM_PM", "CkURM_PM", "CkT3_P3_PM"}
            Dim Ck_Tab_Descrizione() As String = {"Punto 2, Portata 1, Portata 2", "Punto 2, Portata 1, Portata Miscela", _
                                                  "Punto 2, Portata 2, Portata Miscela", "Punto 2, Temp. Miscela, Port. Miscela", _
                                                 "Punto 2, U.R. Miscela, Port. Miscela", "Punto 3, Temp. Punto2, Port. Miscela"}
            For I As Integer = 0 To Ck_Tab_Codici.Count - 1
                Dim Riga As DataRow = _Tabella_Dati_Calcolo.NewRow
                With Riga
                    .Item("CodiceTipoTrasformazione") = CodiceTipoTras
                    .Item("Dato") = Ck_Tab_Descrizione(I)
                    .Item("Codice") = Ck_Tab_Codici(I)
                    ' Position is one-based: the first code, CkP1_P2, gets 1 and the last,
                    ' CkT3_P3_PM, gets 6.
                    .Item("Posizione") = I + 1
                End With
                _Tabella_Dati_Calcolo.Rows.Add(Riga)
            Next
        Catch ex As Exception : VBFunzioniGenerali.MostraErrore(ex, "Carica dati Calcolo Miscela ", "")
        End Try
    End Sub
#End Region
End Class
