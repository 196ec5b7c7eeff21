' Drives the adiabatic-saturation humidification form, pushing user input into the shared
' C_Umidifica object and recalculating. One button handler picks its action from the sender's
' Name, so those strings must match the designer names exactly. The input-mode combo decides which
' text boxes are visible. The visibility handler swaps each hidden box for its label and clears
' its value. Text and combo handlers act only when the sender has focus, so that programmatic
' refreshes by AggiornaCaselleTesto do not feed back into C_Umidifica. Key handlers filter typed
' characters and route Enter through a custom focus order.
Partial Public Class frmUmidificaSaturazioneAdiabatica
    Inherits System.Windows.Forms.Form


    Private Sub CmdTasto_Click(sender As Object, e As EventArgs) Handles _
            Cmdcalcola.Click, _
            CmdCollega.Click, _
            CmdSalva.Click, _
            CmdNuovo.Click, _
            CmdDatiProva.Click, _
            CmdChiudi.Click

        ' Dispatch is by the sender's Name rather than by reference, so "Cmdcalcola" must keep its
        ' lowercase c to match the control.
        Select Case sender.name
            Case "CmdDatiProva"
                AssegnaDatiProva()
            Case "Cmdcalcola"
                Ricalcola()
            Case "CmdCollega"
                ' After linking, the lock check box is re-read from point 1, because linking can
                ' change whether that point is locked.
                CollegaPuntiTrasformazione(C_Umidifica, True, False)
                CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato(True)
                AggiornaCaselleTesto(True)
                Ricalcola()
                ' The chart is repainted only here, because linking changes the points it draws.
                FrmGrafico.Grafico.Refresh()
            Case "CmdCancella"
                Dim RispostaUtente As String
                RispostaUtente = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If RispostaUtente.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()
                    C_Umidifica = Nothing
                    If BdsTrasformazioniCor.Count = 0 Then
                        C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica("NUOVA", "")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_Umidifica.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica(CodiceTras, "")
                        C_Umidifica.CalcolaTrasformazione()
                    End If
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto(True)
                    CmbUnitaMisuraAria.SelectedValue = C_Umidifica.PortataCodiceUM(False)
                    CmbDatiIngresso.SelectedIndex = 0
                    Ricalcola()
                End If

            Case "CmdChiudi"
                ' A code still equal to "NUOVA" means the transformation was never saved, so the
                ' user must choose between saving it and dropping its rows from the dataset before
                ' the form goes away.
                If C_Umidifica.CodiceTrasformazione = "NUOVA" Then
                    Dim scelta As MsgBoxResult = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                    If scelta = MsgBoxResult.Yes Then
                        SalvaTrasformazione(CodiceTras, C_Umidifica)
                    Else
                        CancellaTrasformazioneDatasetCor("")
                    End If
                End If
                ' The form is hidden, not closed, and FrmDati is put back in cell (0,0) of the
                ' transformation layout, so C_Umidifica and CodiceTras survive for the next time
                ' the form is shown.
                MdiInizio.TlpSchemaGrafico.Hide()
                Me.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()

            Case "CmdSalva"
                SalvaTrasformazione(CodiceTras, C_Umidifica)
                Ricalcola()

            Case "CmdNuovo"
                Dim Scelta As MsgBoxResult
                Scelta = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                ' EndEdit runs before the answer is checked, so pending edits are committed even
                ' when the user then cancels.
                BdsTrasformazioniCor.EndEdit()
                If Scelta = MsgBoxResult.Yes Then
                    C_Umidifica = Nothing
                    C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica("NUOVA", "")
                    CodiceTras = C_Umidifica.CodiceTrasformazione
                    If CodiceTras <> "NUOVA" Then CancellaTrasformazioneDatasetCor("")
                    Try
                        Dim i As Integer
                        ' Find returns the row index whose CodiceTrasformazione equals the new
                        ' code; any failure while positioning is reported through MostraErrore
                        ' instead of being raised.
                        i = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                        BdsTrasformazioniCor.Position = i
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try
                    CmbUnitaMisuraAria.SelectedValue = C_Umidifica.Punto1.CodiceUMP
                ElseIf Scelta = MsgBoxResult.No Then
                    ' No keeps the current transformation and its code but clears its values
                    ' through Azzera(True).
                    C_Umidifica.Azzera(True)
                End If
                ' Cancel leaves here, after EndEdit has already run.
                If Scelta = MsgBoxResult.Cancel Then Exit Sub
                ' These steps run for Yes and No.
                Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                CmbDatiIngresso.SelectedIndex = 0
                AggiornaCaselleTesto(True)
                Ricalcola()
                TxtEtichetta1.Focus()
        End Select

    End Sub
    ''' <summary>
    ''' Loads a fixed sample case for the current input mode, so the calculation can be tried
    ''' without typing. Unknown or unlisted modes fall to the Else branch, which sets only point 1.
    ''' </summary>
    Private Sub AssegnaDatiProva()
        Dim NomeTrasf As String
        ' Clearing first ensures that values left over from another mode do not mix with the
        ' sample.
        C_Umidifica.Azzera(True)
        NomeTrasf = ""
        EtiMsg(NomeTrasf, 0, MdiInizio)
        C_Umidifica.Punto1.Etichetta(True) = "A"
        C_Umidifica.Punto2.Etichetta(True) = "B"
        ' Selecting index 0 only sets a starting unit, because every branch below then sets
        ' PortataCodiceUM explicitly.
        CmbUnitaMisuraAria.SelectedIndex = 0

        ' Example: in mode CkT2_PA, point 1 gets 30 and 20 with flow 1100 in "kgh", and point 2
        ' gets only temperature 23. The other point-2 values are left to Ricalcola.
        Select Case C_Umidifica.CK_Dati_Calcolo(True)
            Case "CkT2_PA"
                C_Umidifica.TemperaturaP1(False) = 30
                C_Umidifica.UmiditaRelativaP1(False) = 20
                C_Umidifica.PortataP1(False) = 1100
                C_Umidifica.TemperaturaP2(False) = 23
                C_Umidifica.PortataCodiceUM(False) = "kgh"
            Case "CkU2_PA"
                C_Umidifica.TemperaturaP1(False) = 25
                C_Umidifica.UmiditaRelativaP1(False) = 30
                C_Umidifica.PortataP1(False) = 12000
                C_Umidifica.UmiditaRelativaP2(False) = 80
                C_Umidifica.PortataCodiceUM(False) = "mch"
            Case "CkX2_PA"
                C_Umidifica.TemperaturaP1(False) = 30
                C_Umidifica.UmiditaRelativaP1(True) = 34.02
                C_Umidifica.PortataP1(False) = 6000
                C_Umidifica.TitoloP2(False) = 12
                C_Umidifica.PortataCodiceUM(False) = "mch"
            Case "CkRU_PA"
                C_Umidifica.TemperaturaP1(False) = 33
                C_Umidifica.UmiditaRelativaP1(True) = 30
                C_Umidifica.PortataP1(False) = 900
                C_Umidifica.PortataCodiceUM(False) = "lis"
                C_Umidifica.RendimentoUmificazione(True) = 70
            Case Else
                C_Umidifica.TemperaturaP1(False) = 28
                C_Umidifica.UmiditaRelativaP1(False) = 50
                C_Umidifica.PortataP1(False) = 5000
                C_Umidifica.PortataCodiceUM(False) = "mch"

        End Select

        ' Values are written to the model first and copied to the text boxes afterwards, then
        ' Ricalcola runs once on the complete set.
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub
    Private Sub CmdChiudi_Click(sender As System.Object, e As System.EventArgs)
        MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
        MdiInizio.TlpSchemaGrafico.Hide()
        Me.Close()
        FrmDati.MdiParent = MdiInizio
        MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
        FrmDati.Show()
    End Sub

    Private Sub CmdSalva_Click(sender As System.Object, e As System.EventArgs)
        SalvaTrasformazione(CodiceTras, C_Umidifica)
        Ricalcola()
    End Sub


    ''' <summary>
    ''' Each input box has a matching label that is shown whenever the box is hidden, so the field
    ''' always shows either an editable value or a read-only label.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(sender As Object, e As EventArgs) Handles _
            TxtEtichetta1.VisibleChanged, _
            TxtPortata1.VisibleChanged, _
            TxtTemperatura1.VisibleChanged, _
            TxtUR1.VisibleChanged, _
            TxtPortataAcqua.VisibleChanged, _
            TxtRendimentoUmidificazione.VisibleChanged, _
            TxtTemperaturaAcqua.VisibleChanged, _
            TxtTitolo2.VisibleChanged, _
            TxtTemperatura2.VisibleChanged, _
            TxtUR2.VisibleChanged, _
            TxtEtichetta2.VisibleChanged

        Select Case sender.name
            Case "TxtTemperatura1" : EtiTemperatura1.Visible = Not (sender.visible)
            Case "TxtUR1" : EtiUR1.Visible = Not (sender.visible)
            Case "TxtPortata1" : EtiPortata1.Visible = Not (sender.visible)

            Case "TxtUR2" : EtiUR2.Visible = Not (sender.visible)
            Case "TxtTemperatura2" : EtiTemperatura2.Visible = Not (sender.visible)
            Case "TxtTitolo2" : EtiTitolo2.Visible = Not (sender.visible)

            Case "TxtPortataAcqua" : EtiPortataAcqua.Visible = Not (sender.visible)
            Case "TxtTemperaturaIngressoAcqua"
            Case "TxtRendimentoUmidificazione" : EtiRendimentoUmidificazione.Visible = Not (sender.visible)
        End Select
        ' Any exception from clearing a hidden box is swallowed, so the visibility change itself
        ' always completes.
        Try
            'solo se invisibile
            If sender.visible = False Then

                ' The model is updated before the text is blanked, while the box still identifies
                ' which point value it carries.
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_Umidifica, True)
                sender.text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the input mode. The model is reset and the text boxes refreshed on every change,
    ''' but recalculation and the extra visibility rules run only when the user changed the combo
    ''' while it had focus.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        Dim valore As String
        ' The mode code is written before Azzera(False) so that the reset and the visibility
        ' update both see the new mode.
        C_Umidifica.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        C_Umidifica.Azzera(False)
        valore = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(valore)
        'assegno valori alle caselle di testo
        AggiornaCaselleTesto(True)

        ' Programmatic selections, such as setting SelectedIndex to 0 in the button handler, stop
        ' here after the refresh and never recalculate.
        If sender.focused = False Then Exit Sub
        Ricalcola()
        Me.CmdDatiProva.Enabled = True
        C_Umidifica.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        ' In the four listed modes only the point-1 flow box and at most one point-2 box stay
        ' editable. Modes not listed keep the visibility set by AggiornaVibilitaTesti.
        Select Case C_Umidifica.CK_Dati_Calcolo(True)
            Case "CkPoA_PA"
                ' The point-1 flow stays hidden while point 1 is locked.
                TxtPortata1.Visible = Not CkBloccatoPunto1.Checked
                TxtTemperatura2.Visible = False
                TxtUR2.Visible = False
                TxtTitolo2.Visible = False
                TxtTemperaturaAcqua.Visible = False
                TxtPortataAcqua.Visible = False
                TxtRendimentoUmidificazione.Visible = False
            Case "CkT2_PA"
                TxtPortata1.Visible = Not CkBloccatoPunto1.Checked
                TxtTemperatura2.Visible = True
                TxtUR2.Visible = False
                TxtTitolo2.Visible = False
                TxtTemperaturaAcqua.Visible = False
                TxtPortataAcqua.Visible = False
                TxtRendimentoUmidificazione.Visible = False
            Case "CkU2_PA"
                TxtPortata1.Visible = Not CkBloccatoPunto1.Checked
                TxtTemperatura2.Visible = False
                TxtUR2.Visible = True
                TxtTitolo2.Visible = False
                TxtTemperaturaAcqua.Visible = False
                TxtPortataAcqua.Visible = False
                TxtRendimentoUmidificazione.Visible = False
            Case "CkX2_PA"
                TxtPortata1.Visible = Not CkBloccatoPunto1.Checked
                TxtTemperatura2.Visible = False
                TxtUR2.Visible = False
                TxtTitolo2.Visible = True
                TxtTemperaturaAcqua.Visible = False
                TxtPortataAcqua.Visible = False
                TxtRendimentoUmidificazione.Visible = False

        End Select


        ' Hiding boxes above clears their values through the visibility handler, so the model is
        ' reset, the mode reasserted and the form recalculated once more.
        If sender.focused = False Then Exit Sub
        AggiornaCaselleTesto(True)
        C_Umidifica.Azzera(False)
        C_Umidifica.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Enter moves forward and Ctrl+Enter moves backward through the inputs, with fixed jumps at
    ''' the ends of each group.
    ''' </summary>
    Private Sub Tasto_Down(sender As Object, e As KeyEventArgs) Handles _
            TxtEtichetta1.KeyDown, _
            TxtPortata1.KeyDown, _
            TxtTemperatura1.KeyDown, _
            TxtUR1.KeyDown, _
            TxtPortataAcqua.KeyDown, _
            TxtRendimentoUmidificazione.KeyDown, _
            TxtTemperaturaAcqua.KeyDown, _
            TxtTitolo2.KeyDown, _
            TxtTemperatura2.KeyDown, _
            TxtUR2.KeyDown, _
            TxtEtichetta2.KeyDown, _
            CmbUnitaMisuraAria.KeyDown
        ' Tab stops on the check boxes are turned off during navigation so SelectNextControl skips
        ' them. They are turned back on at the end of this handler.
        CkPortata1.TabStop = False
        CkTemperatura2.TabStop = False
        CkTitolo2.TabStop = False
        CkUR2.TabStop = False
        Dim NomeControllo As String = sender.name
        Select Case e.KeyValue
            Case Keys.Enter
                If e.Control = False Then
                    ' Suppressing the key press stops Enter from reaching the KeyPress filter and
                    ' the text box.
                    e.SuppressKeyPress = True
                    ' The last input, TxtPortataAcqua, wraps to the first, TxtEtichetta1. Point-1
                    ' flow or its unit jumps to the point-2 label, and the point-2 humidity ratio
                    ' jumps to the water temperature.
                    If NomeControllo = "TxtPortataAcqua" Then
                        TxtEtichetta1.Focus()
                    ElseIf NomeControllo = "TxtPortata1" Or NomeControllo = "CmbUnitaMisuraAria" Then
                        TxtEtichetta2.Focus()
                    ElseIf NomeControllo = "TxtTitolo2" Then
                        TxtTemperaturaAcqua.Focus()
                    Else
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    e.SuppressKeyPress = True
                    ' Backward from the first input wraps to the last input, mirroring the forward
                    ' wrap.
                    If NomeControllo = "TxtEtichetta1" Then
                        TxtPortataAcqua.Focus()
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                End If
        End Select
        CkPortata1.TabStop = True
        CkTemperatura2.TabStop = True
        CkTitolo2.TabStop = True
        CkUR2.TabStop = True
    End Sub

    ''' <summary>
    ''' Filters typed characters. Code 0 replaces any rejected character.
    ''' </summary>
    Private Sub Tasto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
        TxtEtichetta1.KeyPress, _
        TxtPortata1.KeyPress, _
        TxtTemperatura1.KeyPress, _
        TxtUR1.KeyPress, _
        TxtPortataAcqua.KeyPress, _
        TxtRendimentoUmidificazione.KeyPress, _
        TxtTemperaturaAcqua.KeyPress, _
        TxtTitolo2.KeyPress, _
        TxtTemperatura2.KeyPress, _
        TxtUR2.KeyPress, _
        TxtEtichetta2.KeyPress, _
        CmbUnitaMisuraAria.KeyPress

        ' Asc gives the character code that the range tests below compare against.
        Dim N As Int16 = Asc(e.KeyChar)
        Select Case sender.name
            Case "TxtEtichetta1", "TxtEtichetta2", "TxtEtichettaM"
                ' Only the first character of a label is checked, so a label must start with an
                ' ASCII letter but may continue with anything.
                If sender.text = "" Then
                    ' Example: typing "5" into an empty label gives N=53, which is below 65, so N
                    ' becomes 0. Codes 8 and 24 pass through.
                    If N < 65 And N <> 24 And N <> 8 Then
                        N = 0
                    ElseIf N > 90 And N < 97 Then
                        N = 0
                    ElseIf N > 122 Then
                        N = 0
                    End If
                End If
            Case Else
                ' The SepC code is mapped to Sep before the range test, so that separator is
                ' accepted as the other one.
                If N = SepC Then N = Sep
                ' Numeric boxes accept digits 48–57, minus (45), period (46), comma (44), and
                ' codes 8 and 24. For example, "a" (97) is above 57 and becomes 0.
                If N < 48 And N <> 24 And N <> 8 And N <> 45 And N <> 46 And N <> 44 Then
                    N = 0
                ElseIf N > 57 Then
                    N = 0
                End If
        End Select
        e.KeyChar = Chr(N)

    End Sub
    Private Sub Controllo_Lascia(sender As Object, e As EventArgs) Handles _
         CmbDatiIngresso.Leave, _
        CmbUnitaMisuraAria.Leave, _
        TxtEtichetta1.Leave, _
       TxtPortata1.Leave, _
       TxtTemperatura1.Leave, _
       TxtUR1.Leave, _
       TxtPortataAcqua.Leave, _
       TxtRendimentoUmidificazione.Leave, _
       TxtTemperaturaAcqua.Leave, _
       TxtTitolo2.Leave, _
       TxtTemperatura2.Leave, _
       TxtUR2.Leave, _
       TxtEtichetta2.Leave

        sender.backcolor = Color.White
    End Sub
    ''' <summary>
    ''' The focused input is tinted light yellow, and Controllo_Lascia returns it to white on leave.
    ''' </summary>
    Private Sub Controllo_Enter(sender As Object, e As EventArgs) Handles _
        CmbUnitaMisuraAria.Enter, _
        CmbDatiIngresso.Enter, _
        TxtEtichetta1.Enter, _
        TxtPortata1.Enter, _
        TxtTemperatura1.Enter, _
        TxtUR1.Enter, _
        TxtPortataAcqua.Enter, _
        TxtRendimentoUmidificazione.Enter, _
        TxtTemperaturaAcqua.Enter, _
        TxtTitolo2.Enter, _
        TxtTemperatura2.Enter, _
        TxtUR2.Enter, _
        TxtEtichetta2.Enter

        sender.backcolor = Color.LightYellow
    End Sub

    ''' <summary>
    ''' Pushes each edited value into C_Umidifica and recalculates on every keystroke.
    ''' </summary>
    Private Sub Valore_Cambiato(sender As Object, e As EventArgs) Handles _
        TxtEtichetta1.TextChanged, _
        TxtPortata1.TextChanged, _
        TxtTemperatura1.TextChanged, _
        TxtUR1.TextChanged, _
        TxtPortataAcqua.TextChanged, _
        TxtRendimentoUmidificazione.TextChanged, _
        TxtTitolo2.TextChanged, _
        TxtTemperatura2.TextChanged, _
        TxtUR2.TextChanged, _
        TxtEtichetta2.TextChanged

        ' Text set by AggiornaCaselleTesto arrives while the box is not focused and is ignored,
        ' which prevents a refresh-update-recalculate loop.
        If sender.focused = False Then Exit Sub
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_Umidifica, True)
        Ricalcola()
    End Sub

    Private Sub CmbUnitaMisura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        CmbUnitaMisuraAria.SelectedIndexChanged
        ' As with the text boxes, only a user change made while the combo has focus updates the
        ' flow unit and recalculates.
        If sender.focused = False Then Exit Sub
        Select Case sender.name
            Case "CmbUnitaMisuraAria" : C_Umidifica.PortataCodiceUM(False) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
            Case "CmbUnitaMisuraAcqua":
        End Select

        Ricalcola()
    End Sub

End Class
