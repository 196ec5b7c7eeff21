' Keeps the cooling-with-dehumidification form and its calculation object
' C_RaffConDeumidificazione in step. Values move from the object into the text boxes, and the
' check boxes are enabled according to which point 2 quantities are given. Sample data are loaded
' per calculation mode, a saved transformation is read back and its mode inferred, and the table
' of modes is built. Any value not greater than the object's ValoreErrato counts as unset
' throughout. The mode codes listed in CaricaDati_Calcolo are the same strings matched by the
' sample loaders and produced by LeggeTrasformazione, so all three must change together.
Partial Public Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form


#Region "Aggiorna variabili classe"



    ''' <summary>
    ''' Copies every stored quantity into its text box, leaving the box blank when the value is not
    ''' above ValoreErrato. For example, an unset TemperaturaP2 shows as an empty TxtTemperatura2
    ''' rather than the marker number.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional AggiornaPunto1 As Boolean = True)
        ' Read once so that every comparison below uses the same unset marker.
        Dim ValoreErrato As Single = C_RaffConDeumidificazione.ValoreErrato
        Try
            TxtEtichetta1.Text = C_RaffConDeumidificazione.Punto1.Etichetta(True)
            TxtEtichetta2.Text = C_RaffConDeumidificazione.Punto2.Etichetta(True)

            ' Each line reads the property twice, once for the test and once for the text, so the
            ' shown value is the one that passed the test only if the getter returns the same
            ' value both times.
            If C_RaffConDeumidificazione.TemperaturaP1(False) > ValoreErrato Then TxtTemperatura1.Text = C_RaffConDeumidificazione.TemperaturaP1(False).ToString.Trim Else TxtTemperatura1.Text = ""
            If C_RaffConDeumidificazione.UmiditaRelativaP1(False) > ValoreErrato Then TxtUR1.Text = C_RaffConDeumidificazione.UmiditaRelativaP1(False).ToString.Trim Else TxtUR1.Text = ""
            If C_RaffConDeumidificazione.PortataP1(True) > ValoreErrato Then TxtPortata1.Text = C_RaffConDeumidificazione.PortataP1(True).ToString.Trim Else TxtPortata1.Text = ""

            If C_RaffConDeumidificazione.TemperaturaP2(True) > ValoreErrato Then TxtTemperatura2.Text = C_RaffConDeumidificazione.TemperaturaP2(True).ToString.Trim Else TxtTemperatura2.Text = ""
            If C_RaffConDeumidificazione.UmiditaRelativaP2(False) > ValoreErrato Then TxtUR2.Text = C_RaffConDeumidificazione.UmiditaRelativaP2(False).ToString.Trim Else TxtUR2.Text = ""

            If C_RaffConDeumidificazione.TitoloP2(False) > ValoreErrato Then TxtTitolo2.Text = C_RaffConDeumidificazione.TitoloP2(False).ToString.Trim Else TxtTitolo2.Text = ""

            If C_RaffConDeumidificazione.PotenzaTotaleP(False) > ValoreErrato Then TxtPotenzaTotale.Text = C_RaffConDeumidificazione.PotenzaTotaleP(False).ToString.Trim Else TxtPotenzaTotale.Text = ""

            If C_RaffConDeumidificazione.PotenzaBatteriaP(False) > ValoreErrato Then TxtPotenzaTermicaBatteria.Text = C_RaffConDeumidificazione.PotenzaBatteriaP(False).ToString.Trim Else TxtPotenzaTermicaBatteria.Text = ""

            If C_RaffConDeumidificazione.FattoreByPass(False) > ValoreErrato Then TxtFattoreByPass.Text = C_RaffConDeumidificazione.FattoreByPass(False).ToString.Trim Else TxtFattoreByPass.Text = ""

            If C_RaffConDeumidificazione.TemperaturaBatteria(False) > ValoreErrato Then TxtTemperaturaBat.Text = C_RaffConDeumidificazione.TemperaturaBatteria(False).ToString.Trim Else TxtTemperaturaBat.Text = ""

        Catch ex As Exception
            ' Boxes assigned before the failing property keep their new text and the rest keep
            ' their old text, hence the "partially updated" message.
            VBFunzioniGenerali.MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

        ' Kept in its own Try, so the unit combo is still set even when filling the text boxes
        ' above failed.
        Try
            CmbUnitaMisura.SelectedValue = C_RaffConDeumidificazione.PortataCodiceUM(False)
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            ' Falls back to the first unit in the list when the stored unit code cannot be
            ' selected.
            CmbUnitaMisura.SelectedIndex = 0
        End Try


    End Sub

    ''' <summary>
    ''' Counts how many of the three point 2 quantities are ticked and enables or disables the other
    ''' inputs so that the ticked set stays a valid combination.
    ''' </summary>
    Private Sub VerificaControlliSelezionati()
        Dim N As Integer = 0

        If CkTemperatura2.Checked Then N += 1
        If CkTitolo2.Checked Then N += 1
        If CkUR2.Checked Then N += 1

        '-------------Assegna le variabili------------------
        If N = 3 Then
            ' Three point 2 quantities over-determine the state, so the error label shows and the
            ' point 1, water data and point 2 boxes are locked. The N = 2 and N < 2 branches unlock
            ' them again.
            EtiErrorePunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
            GrpDatiAcqua.Enabled = False
            GrpPunto1.Enabled = False

        ElseIf N = 2 Then
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True
            GrpPunto1.Enabled = True
            ' With two point 2 quantities, point 2 is fixed, so the battery temperature and bypass
            ' factor inputs are turned off.
            CkFattoreByPass.Enabled = False
            CkTemperaturaBat.Enabled = False
            ' With flow also given, the two power inputs are disabled; without flow, one of the
            ' two powers must supply the missing datum.
            If CkPortata1.Checked Then
                CkPotenzaTermicaBatteria.Enabled = False
                CkPotenzaTotale.Enabled = False
            ElseIf CkPortata1.Checked = False Then
                CkPotenzaTermicaBatteria.Enabled = True
                CkPotenzaTotale.Enabled = True
                ' Both powers are not accepted together in this branch. The pair is detected by
                ' the bitwise And of the two Booleans, which is True only when both are True.
                If (CkPotenzaTotale.Checked And CkPotenzaTermicaBatteria.Checked) = True Then
                    MsgBox("Non si possono assegnare contemporanemente  Potenza Totale e Potenza batteria", MsgBoxStyle.Critical, "Attenzione")
                    ' 0 And anything evaluates to 0, which converts to False, so this always
                    ' clears CkPotenzaTotale and leaves the battery power ticked.
                    CkPotenzaTotale.Checked = (0 And Not CkPotenzaTermicaBatteria.Checked)
                End If

            End If
        ElseIf N < 2 Then
            ' With N below 2, a ticked UR2 can only mean it is the sole point 2 quantity. The
            ' warning is shown, but the box is not unticked.
            If CkUR2.Checked Then
                MsgBox("Non si può assegnare solo UR2", MsgBoxStyle.Critical, "Attenzione")
            End If
            ' With fewer than two point 2 quantities, every input is re-enabled and the error
            ' label is hidden.
            CkPotenzaTotale.Enabled = True
            CkPotenzaTermicaBatteria.Enabled = True
            CkFattoreByPass.Enabled = True
            CkTemperaturaBat.Enabled = True
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True
            GrpPunto1.Enabled = True

        End If

    End Sub

    Private Sub AggiornaUNitaMisuraInC_RaffConDeumidificazione()
        Try

        Catch ex As Exception
            VBFunzioniGenerali.ShowError()
        End Try

    End Sub

#End Region

#Region "Chiamate asincrone"


#End Region

#Region "Gestione dei dati di questa trasformazione"

    ''' <summary>
    ''' Fills the calculation object with sample values for the selected mode and then recalculates.
    ''' The button stays disabled while this runs, so a second click cannot start a nested run.
    ''' </summary>
    Private Sub AssegnaDatiProva()
        'Operazioni preliminari
        CmdDatiProva.Enabled = False
        ' Azzera il Form
        C_RaffConDeumidificazione.Azzera(True)
        ' Aggiorna Etichette
        Dim Codice As String = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(Codice)
        ' The default point labels are set after Azzera, so the reset does not wipe them.
        C_RaffConDeumidificazione.Punto1.Etichetta(True) = "AD"
        C_RaffConDeumidificazione.Punto2.Etichetta(True) = "BD"
        ' Index 3 of the unit combo is used only as a starting unit. Each case below then
        ' overwrites PortataCodiceUM with its own code.
        CmbUnitaMisura.SelectedIndex = 3
        C_RaffConDeumidificazione.PortataCodiceUM(False) = CmbUnitaMisura.SelectedItem("CodiceUM").ToString

        ' The branch follows the mode stored in the object, not the local Codice. Any code without
        ' a case of its own, such as "CkP1_PA", gets only point 1 and the flow.
        Select Case C_RaffConDeumidificazione.CK_Dati_Calcolo(True)
            Case "CkPo_PB_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgh"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 37.7
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 45
                C_RaffConDeumidificazione.PortataP1(False) = 3500
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 8
                C_RaffConDeumidificazione.PotenzaBatteriaP(False) = 18
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 5

            Case "CkPo_Tb_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "lis"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 32
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 45
                C_RaffConDeumidificazione.PortataP1(False) = 700
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 10
                C_RaffConDeumidificazione.FattoreByPass(False) = 15

            Case "CkP2_Por"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50
                C_RaffConDeumidificazione.TemperaturaP2(False) = 27
                C_RaffConDeumidificazione.UmiditaRelativaP2(False) = 68
                C_RaffConDeumidificazione.PortataP1(False) = 15000


            Case "CkT2_PB_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgs"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 28
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50
                C_RaffConDeumidificazione.TemperaturaP2(False) = 15
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 10
                C_RaffConDeumidificazione.PotenzaBatteriaP(False) = 9.95

            Case "CkX2_Tb_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 34
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 49
                C_RaffConDeumidificazione.TitoloP2(False) = 10
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 10
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 10

            Case "CkX2_Po_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 33
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50.3
                C_RaffConDeumidificazione.TitoloP2(False) = 10
                C_RaffConDeumidificazione.FattoreByPass(False) = 15
                C_RaffConDeumidificazione.PortataP1(False) = 15000


            Case "CkT2_Po_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgh"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 60
                C_RaffConDeumidificazione.TemperaturaP2(False) = 20
                C_RaffConDeumidificazione.FattoreByPass(False) = 20
                C_RaffConDeumidificazione.PortataP1(False) = 6000

            ' Point 1 at 35 degrees and 50 percent relative humidity, with 10000 in "mch", is the
            ' minimum that the point-1-and-flow mode needs.
            Case Else
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50
                C_RaffConDeumidificazione.PortataP1(False) = 10000
        End Select

        ' The text boxes are refreshed from the object before Ricalcola, so the shown inputs match
        ' the values that the calculation uses.
        AggiornaCaselleTesto()
        Ricalcola()
        CmdDatiProva.Enabled = True
    End Sub


    ''' <summary>
    ''' Saves the current object under CodiceTras and then recalculates, so the form reflects the
    ''' saved state.
    ''' </summary>
    Private Sub CmdSalva_Click(sender As Object, e As EventArgs)
        VbGestisciArchivi.SalvaTrasformazione(CodiceTras, C_RaffConDeumidificazione)
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Same steps as AssegnaDatiProva. Only the "CkT2_PB_PT" sample differs: 34.7 degrees, 50.3
    ''' percent, T2 of 20, total power 45 and battery power 44, instead of 28, 50, 15, 10 and 9.95.
    ''' </summary>
    Private Sub CmdDatiProva_Click(sender As Object, e As EventArgs)
        'Operazioni preliminari
        CmdDatiProva.Enabled = False
        ' Azzera il Form
        C_RaffConDeumidificazione.Azzera(True)
        ' Aggiorna Etichette
        Dim Codice As String = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(Codice)
        C_RaffConDeumidificazione.Punto1.Etichetta(True) = "AD"
        C_RaffConDeumidificazione.Punto2.Etichetta(True) = "BD"
        CmbUnitaMisura.SelectedIndex = 3
        C_RaffConDeumidificazione.PortataCodiceUM(False) = CmbUnitaMisura.SelectedItem("CodiceUM").ToString
        Select Case C_RaffConDeumidificazione.CK_Dati_Calcolo(True)

            Case "CkPo_PB_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgh"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 37.7
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 45
                C_RaffConDeumidificazione.PortataP1(False) = 3500
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 8
                C_RaffConDeumidificazione.PotenzaBatteriaP(False) = 18
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 5

            Case "CkPo_Tb_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "lis"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 32
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 45
                C_RaffConDeumidificazione.PortataP1(False) = 700
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 10
                C_RaffConDeumidificazione.FattoreByPass(False) = 15

            Case "CkP2_Por"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50
                C_RaffConDeumidificazione.TemperaturaP2(False) = 27
                C_RaffConDeumidificazione.UmiditaRelativaP2(False) = 68
                C_RaffConDeumidificazione.PortataP1(False) = 15000


            Case "CkT2_PB_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgs"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 34.7
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50.3
                C_RaffConDeumidificazione.TemperaturaP2(False) = 20
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 45
                C_RaffConDeumidificazione.PotenzaBatteriaP(False) = 44

            Case "CkX2_Tb_PT"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 34
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 49
                C_RaffConDeumidificazione.TitoloP2(False) = 10
                C_RaffConDeumidificazione.TemperaturaBatteria(False) = 10
                C_RaffConDeumidificazione.PotenzaTotaleP(False) = 10

            Case "CkX2_Po_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 33
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50.3
                C_RaffConDeumidificazione.TitoloP2(False) = 10
                C_RaffConDeumidificazione.FattoreByPass(False) = 15
                C_RaffConDeumidificazione.PortataP1(False) = 15000

            Case "CkT2_Po_Fb"
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "kgh"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 60

                C_RaffConDeumidificazione.TemperaturaP2(False) = 20
                C_RaffConDeumidificazione.FattoreByPass(False) = 20
                C_RaffConDeumidificazione.PortataP1(False) = 6000
            Case Else
                C_RaffConDeumidificazione.PortataCodiceUM(False) = "mch"
                C_RaffConDeumidificazione.TemperaturaP1(False) = 35
                C_RaffConDeumidificazione.UmiditaRelativaP1(False) = 50
                C_RaffConDeumidificazione.PortataP1(False) = 10000
        End Select

        AggiornaCaselleTesto()
        Ricalcola()
        CmdDatiProva.Enabled = True

    End Sub


    ' Vero mentre LeggeTrasformazione mostra il collegamento del punto 1 letto.
    Private Rilettura As Boolean

    ''' <summary>
    ''' Loads a saved transformation by code, rebuilds the input mode from which values were saved,
    ''' and shows the stored results. It returns False on a read failure (after a message) or on any
    ''' exception during setup (silently).
    ''' </summary>
    Friend Function LeggeTrasformazione(_Codice As String) As Boolean
        If C_RaffConDeumidificazione.LeggeTasformazione(_Codice, True) = False Then
            MsgBox("Errore nella lettura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        Try
            Dim ValoreErrato As Single = C_RaffConDeumidificazione.ValoreErrato
            ' La modalità mostrata è quella dei valori salvati (i dati della batteria non si salvano):
            ' T2 o X2 dati, portata data, potenza totale data, punto TS dato dalla temperatura della batteria.
            With C_RaffConDeumidificazione
                ' The flow counts as given only when it is above the unset marker.
                Dim Portata As Boolean = .PortataP1(True) > ValoreErrato
                ' Picks the mode from the saved values. With T2 set, a set UR2 gives "CkP2_Por",
                ' otherwise flow decides between "CkT2_Po_Fb" and "CkT2_PB_PT". With T2 unset, an
                ' unset X2 gives "CkP1_PA", then no flow gives "CkX2_Tb_PT", a set total power
                ' gives "CkPo_PB_PT", and a set point 3 temperature gives "CkPo_Tb_Fb". For
                ' example, X2 = 10 with flow 15000, no total power and no point 3 temperature ends
                ' in "CkX2_Po_Fb".
                Dim Modo As String = If(.TemperaturaP2(True) > ValoreErrato, If(.UmiditaRelativaP2(False) > ValoreErrato, "CkP2_Por", If(Portata, "CkT2_Po_Fb", "CkT2_PB_PT")),
                    If(.TitoloP2(False) = ValoreErrato, "CkP1_PA", If(Not Portata, "CkX2_Tb_PT", If(.PotenzaTotaleP > ValoreErrato, "CkPo_PB_PT", If(.Punto3.Temperatura > ValoreErrato, "CkPo_Tb_Fb", "CkX2_Po_Fb")))))
                ' The combo, the inferred code and the combo's change handler are passed together,
                ' so the combo shows the inferred mode.
                MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
                ' The mode is stored in the object before AggiornaVibilitaTesti, so the check
                ' boxes below reflect the inferred mode.
                .CK_Dati_Calcolo(False) = Modo
                AggiornaVibilitaTesti(Modo)
                ' I dati della batteria della modalità vengono dai punti salvati.
                If CkTemperaturaBat.Checked Then .TemperaturaBatteria = .Punto3.T
                ' Battery inputs are restored only for the quantities that the inferred mode
                ' ticks. The battery power is rounded to two decimals for display.
                If CkFattoreByPass.Checked Then .FattoreByPass = .FattByPass_B
                If CkPotenzaTermicaBatteria.Checked Then .PotenzaBatteriaP = Math.Round(.PotenzaTermicaBatteria_B, 2)
                ' Potenza totale non data (UTA): si mostra quella calcolata.
                If .PotenzaTotaleP = ValoreErrato Then CkPotenzaTotale.Checked = False
                ' Un punto 1 collegato mostra le sue caselle (CkBloccato_CheckedChanged) senza ricalcolo.
                Rilettura = True : CkBloccatoPunto1.Checked = .Punto1.Bloccato(True) : Rilettura = False
            End With
        Catch ex As Exception
            ' Any failure while restoring the mode returns False without a message, and the text
            ' boxes are left as they were.
            Return False
        End Try


        ' Boxes are filled only after the mode and battery values are restored, so they show the
        ' complete reconstructed input.
        AggiornaCaselleTesto()
        ' Mostra i risultati salvati senza ricalcolo: senza i dati della batteria il calcolo svuoterebbe le righe.
        AggiornaEtichetteFormCor()
        FrmGrafico.Grafico.Refresh()
        Return True
    End Function

    ''' <summary>
    ''' Opens the single-datum point dialog modally. The form waits until the dialog closes.
    ''' </summary>
    Private Sub CmdCalcolaPunto2_Click(sender As Object, e As EventArgs) Handles CmdCalcolaPunto2.Click
        FrmAggiungiPunto_SingoloDato.ShowDialog()


    End Sub

    ''' <summary>
    ''' Unticks all eight input check boxes, leaving no quantity marked as given.
    ''' </summary>
    Private Sub AzzeravisibilitaTesti()
        CkPortata1.Checked = False
        CkTemperatura2.Checked = False
        CkUR2.Checked = False
        CkTitolo2.Checked = False
        CkPotenzaTotale.Checked = False
        CkPotenzaTermicaBatteria.Checked = False
        CkFattoreByPass.Checked = False
        CkTemperaturaBat.Checked = False

    End Sub

    ''' <summary>
    ''' Builds one row per calculation mode in _Tabella_Dati_Calcolo, pairing each code with its
    ''' description.
    ''' </summary>
    Private Sub CaricaDati_Calcolo()

        Try

            Dim Metodi(), Descrizione() As String

            ' Metodi and Descrizione are matched by index, so a code and its description must sit
            ' at the same position in both arrays.
            Metodi = {"CkP1_PA", "CkT2_PB_PT", "CkX2_Tb_PT", "CkPo_PB_PT", "CkPo_Tb_Fb", "CkP2_Por", "CkX2_Po_Fb", "CkT2_Po_Fb"}
            Descrizione = {"Punto 1 e Portata Aria", "Temperatura T2, Pot. Batteria, Pot.Totale", "Titolo X2, Temper.Batteria, Pot.Totale", "Portata, Pot.Batteria, Pot.Totale, Temper.Batteria", "Portata, Temper. Batteria, Fattore ByPass", "Punto 2, Portata", "Titolo X2, Portata, Fattore ByPass", "Temperatura T2, Portata, Fattore ByPass"}


            ' Metodi.Count is 8, so eight rows are added in array order.
            For I As Integer = 0 To Metodi.Count - 1
                Dim Row As DataRow = _Tabella_Dati_Calcolo.NewRow

                With Row
                    ' Every row carries the transformation type "RADE", the upper-case form of
                    ' "RaDe".
                    .Item("CodiceTipoTrasformazione") = "RaDe".ToUpper
                    .Item("Dato") = Descrizione(I)
                    .Item("Codice") = Metodi(I)
                    ' Posizione is one-based: the first mode, "CkP1_PA", gets 1 and the last,
                    ' "CkT2_Po_Fb", gets 8.
                    .Item("Posizione") = I + 1
                End With
                _Tabella_Dati_Calcolo.Rows.Add(Row)
            Next

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Carica dati Calcolo  Raffreddamento con deumidicazione ", "")

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' This label click handler, like the two below, has an empty body, so clicking the label has
    ''' no effect.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub
End Class
