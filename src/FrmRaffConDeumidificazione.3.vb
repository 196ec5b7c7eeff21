' Edits one air-treatment transformation held in C_RaffConDeumidificazione, with two air points
' set by temperature and relative humidity, plus flow, coil temperature, bypass factor and power.
' The state shared by the handlers is that object, the code in CodiceTras and the
' BdsTrasformazioniCor binding source. Load builds the object, positions the binding source on its
' code and fills the boxes. After that, typed values pass through Valore_Cambiato into the object
' and trigger Ricalcola, the two combos change the input mode and the flow unit, and the command
' buttons save, start a new transformation, link points or close. Most handlers write back or
' recalculate only when the sender has focus, so values that code puts into the controls do not
' start a calculation.
Partial Public Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The object is built from the saved code in CodiceTrasDacaricare or as "NUOVA". CodiceTras is
    ''' then read back from the object rather than from CodiceTrasDacaricare, so every later lookup
    ''' uses the code the object reports. Any exception in the sequence goes to ShowError, and the
    ''' form stays open with whatever had been set up to that point.
    ''' </summary>
    Private Sub FrmRaffConDeumidificazione_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CancellaTrasformazioneDatasetCor("")

        C_RaffConDeumidificazione = Nothing

        Try

            ' String comparison: any non-empty code is greater than the empty string, and Nothing
            ' counts as empty, so this only tests whether there is a code to load.
            If CodiceTrasDacaricare > "" Then

                C_RaffConDeumidificazione = New ClsRaffConDeumidificazione(CodiceTrasDacaricare, "NESSUNO_")

            Else

                C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", "NESSUNO_")

            End If

            AzzeravisibilitaTesti()

            CodiceTras = C_RaffConDeumidificazione.CodiceTrasformazione
            If CodiceTras <> "NUOVA" Then
                CancellaTrasformazioneDatasetCor("")
            End If
            'esegue una select su BDs_Trasformazioni in base a codiceTrasformazione

            BloccaTestiCollegati()
            ' Una trasformazione salvata si legge dopo aver azzerato le caselle, che ne toglierebbero i valori.
            If CodiceTrasDacaricare > "" Then LeggeTrasformazione(CodiceTrasDacaricare)
            Dim J As Integer
            ' Find returns -1 when no row has this code. The position is moved only on a match, so
            ' a code with no row leaves the binding source where it was.
            J = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)

            If J >= 0 Then BdsTrasformazioniCor.Position = J
            ' Point rows are filtered by the same code that was used to position the binding
            ' source.
            Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
            AggiornaCaselleTesto(True)

            ' Una trasformazione riletta mostra le righe salvate (LeggeTrasformazione).
            If CodiceTrasDacaricare = "" Then Ricalcola()
            MsgBar("", 0)

        Catch ex As Exception
            ShowError()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same steps as Load in a different order. The saved transformation is read before
    ''' CodiceTras is taken from the object, and Ricalcola runs even when a saved transformation was
    ''' read.
    ''' </summary>
    Private Sub CaricaDatiIniziali()

        If CodiceTrasDacaricare > "" Then

            LeggeTrasformazione(CodiceTrasDacaricare)
        End If
        CodiceTras = C_RaffConDeumidificazione.CodiceTrasformazione
        If CodiceTras <> "NUOVA" Then
            CancellaTrasformazioneDatasetCor("")
        End If

        'esegue una select su BDs_Trasformazioni in base a codiceTrasformazione
        Dim J As Integer
        ' J is -1 when no row matches. Unlike Load, it is assigned here without the J >= 0 guard,
        ' and an exception from either call goes to MostraErrore instead of stopping the method.
        Try
            J = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)

            BdsTrasformazioniCor.Position = J
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try

        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
        AggiornaCaselleTesto(True)
        Ricalcola()
        MsgBar("", 0)
    End Sub

#Region "CmdTasti"

    ''' <summary>
    ''' One handler serves all command buttons and chooses a branch by the late-bound Name of the
    ''' sender, so renaming a button makes its branch stop matching.
    ''' </summary>
    Private Sub CmdTasto_Click(sender As System.Object, e As System.EventArgs) Handles CmdSalva.Click, _
                                                                                      CmdNuovo.Click, _
                                                                                      CmdCalcola.Click, _
                                                                                      CmdCollega.Click, _
                                                                                      CmdChiudi.Click, _
                                                                                      CmdDatiProva.Click

        Select Case sender.name
            Case "CmdDatiProva"
                AssegnaDatiProva()

            Case "CmdCalcola"

                Ricalcola()

            Case "CmdCollega"
                ' BloccaTestiCollegati is called after linking the points, in the same order Load
                ' uses.
                CollegaPuntiTrasformazione(C_RaffConDeumidificazione, True, True)

                BloccaTestiCollegati()

            Case "CmdCancella"

                Dim nuovoVal As String = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If nuovoVal.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()
                    C_RaffConDeumidificazione = Nothing

                    'qui non può essere nessuna altra trasformazione che utilizzi
                    'questa trasformazione complessa
                    CancellaTrasformazioneComplessa(CodiceTras)

                    If BdsTrasformazioniCor.Count = 0 Then
                        C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", "NESSUNO_")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_RaffConDeumidificazione.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_RaffConDeumidificazione = New ClsRaffConDeumidificazione(CodiceTras, "NESSUNO_")
                        C_RaffConDeumidificazione.CalcolaTrasformazione()
                    End If
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto(True)
                    CmbUnitaMisura.SelectedValue = C_RaffConDeumidificazione.PortataCodiceUM(False)

                    CmbDatiIngresso.SelectedIndex = 0
                    Ricalcola()
                End If


            Case "CmdChiudi"
                ' Close does not end this method. After the form closes, the menu is re-enabled,
                ' FrmDati is put back into cell (0,0) of TlpTrasformazioni and shown.
                Me.Close()
                MDIinizio.MnuTrattamenti.Enabled = True
                MDIinizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()
            Case "CmdSalva"

                ' SalvaTrasformazione receives the form's code and object, and the recalculation
                ' runs only after the save.
                SalvaTrasformazione(CodiceTras, C_RaffConDeumidificazione)
                Ricalcola()
            Case "CmdNuovo"

                ' A transformation still coded "NUOVA" has not been saved, so starting another new
                ' one is refused until it is.
                If CodiceTras = "NUOVA" Then

                    MsgBox("E' necessario salvare prima la trasformazione corrente", MsgBoxStyle.Critical, "Attenzione")
                    Exit Sub
                End If

                Dim risposta As MsgBoxResult = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                ' EndEdit runs before the answer is checked, so pending edits on the current row
                ' are committed even when the user picks Cancel.
                BdsTrasformazioniCor.EndEdit()

                If risposta = MsgBoxResult.Yes Then

                    BdsTrasformazioniCor.EndEdit()
                    C_RaffConDeumidificazione = Nothing

                    ' Yes creates a fresh object with the code "NUOVA". No keeps the current code
                    ' and only resets its values with Azzera(True). Cancel changes neither and
                    ' leaves the form as it is.
                    C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", "NESSUNO_")

                    CodiceTras = C_RaffConDeumidificazione.CodiceTrasformazione

                    ' The object was just built with "NUOVA", so this branch runs only if the
                    ' constructor reports some other code.
                    If CodiceTras <> "NUOVA" Then
                        CancellaTrasformazioneDatasetCor("")
                    End If

                    'esegue una select su BDs_Trasformazioni in base a codiceTrasformazione
                    Try
                        Dim J As Integer
                        ' As in CaricaDatiIniziali, -1 from Find is assigned without a check, and
                        ' exceptions go to MostraErrore.
                        J = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)

                        BdsTrasformazioniCor.Position = J
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try

                    ' When this changes the unit combo's selection, the combo's
                    ' SelectedIndexChanged handler writes the unit into the new object. That
                    ' handler does not recalculate, because the combo does not have focus.
                    CmbUnitaMisura.SelectedValue = C_RaffConDeumidificazione.Punto1.CodiceUMP

                ElseIf risposta = MsgBoxResult.No Then


                    C_RaffConDeumidificazione.Azzera(True)

                End If
                ' Cancel leaves here, after EndEdit has run but before any filtering or refresh.
                If risposta = MsgBoxResult.Cancel Then Exit Sub

                Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                ' When this changes the index, CmbDatiIngresso_SelectedIndexChanged sets the mode
                ' and calls Azzera(False). Because the combo is not focused, that handler skips
                ' Ricalcola, which is called below once the boxes are refreshed.
                CmbDatiIngresso.SelectedIndex = 0
                AggiornaCaselleTesto(True)
                Ricalcola()
                TxtEtichetta1.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Makes arrow keys and Return move focus through the fields: Down and Up go to the next and
    ''' previous tab stop, wrapping at the ends. Return goes forward and Ctrl+Return goes backward.
    ''' </summary>
    Private Sub Tasto_Down(sender As Object, e As System.Windows.Forms.KeyEventArgs) _
                           Handles TxtPotenzaTotale.KeyDown, _
                           TxtTemperatura1.KeyDown, _
                           TxtUR1.KeyDown, _
                           TxtEtichetta1.KeyDown, _
                           CmbUnitaMisura.KeyDown, _
                           TxtPortata1.KeyDown, _
                           TxtTemperatura2.KeyDown, _
                           TxtUR2.KeyDown, _
                           TxtEtichetta2.KeyDown, _
                           TxtTemperaturaBat.KeyDown, _
                           TxtPotenzaTermicaBatteria.KeyDown, _
                           TxtFattoreByPass.KeyDown, _
                           TxtTitolo2.KeyDown
        Dim nome As String = sender.name

        ' Only Down, Up and Return are handled here, and every other key passes through unchanged.
        Select Case e.KeyValue
            Case Keys.Down
                SelectNextControl(ActiveControl, True, True, True, True)
                Exit Sub

            Case Keys.Up
                SelectNextControl(ActiveControl, False, True, True, True)
                Exit Sub
            Case Keys.Return
                GoTo A
            Case Else
                Exit Sub
        End Select

A:
        ' Return without Ctrl goes forward. From TxtFattoreByPass it jumps straight to
        ' TxtEtichetta1, closing the loop of fields.
        If Not (e.Control) Then
            ' SuppressKeyPress stops the Return character from reaching Tasto_KeyPress and the
            ' box.
            e.SuppressKeyPress = True
            If nome = "TxtFattoreByPass" Then
                TxtEtichetta1.Focus()
            Else
                SelectNextControl(ActiveControl, True, True, True, True)
            End If
        Else
            e.SuppressKeyPress = True

            ' Ctrl+Return in TxtEtichetta1 does nothing, so moving backward stops at the first
            ' field instead of wrapping.
            If nome = "TxtEtichetta1" Then
            Else
                SelectNextControl(ActiveControl, False, True, True, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Filters typed characters before they reach the box: label boxes must start with a letter,
    ''' and numeric boxes accept only digits, signs and separators. A rejected key is turned into
    ''' character 0 instead of the typed one.
    ''' </summary>
    Private Sub Tasto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
                               Handles TxtFattoreByPass.KeyPress, _
                               TxtTemperaturaBat.KeyPress, _
                               CmbUnitaMisura.KeyPress, _
                               TxtUR1.KeyPress, _
                               TxtTemperatura1.KeyPress, _
                               TxtPortata1.KeyPress, _
                               TxtUR2.KeyPress, _
                               TxtTemperatura2.KeyPress, _
                               TxtPotenzaTotale.KeyPress, _
                               TxtPotenzaTermicaBatteria.KeyPress, _
                               TxtTitolo2.KeyPress, _
                               TxtEtichetta2.KeyPress, _
                               TxtEtichetta1.KeyPress

        Dim CodiceTasto As Short
        CodiceTasto = Asc(e.KeyChar)
        Dim nome As Object = sender.name

        ' Label boxes are checked only while empty, so only their first character is restricted.
        If nome = "TxtEtichetta1" Or nome = "TxtEtichetta2" Or nome = "TxtEtichettaM" Then

            If sender.text = "" Then
                ' With empty text, three ranges are dropped. The first is codes below 65 ("A"),
                ' except 24 and Back (8). The second is 91 to 96, the signs between "Z" and "a".
                ' The third is anything above 122 ("z"). So "7" (55) is dropped and "k" (107) is
                ' kept.
                If CodiceTasto < Asc("A") And CodiceTasto <> 24 And CodiceTasto <> Keys.Back Then
                    CodiceTasto = 0
                ElseIf CodiceTasto > 90 And CodiceTasto < 97 Then
                    CodiceTasto = 0
                ElseIf CodiceTasto > 122 Then
                    CodiceTasto = 0
                End If
            End If
        Else

            ' SepC is swapped for Sep before the range checks, so Sep is the character that is
            ' checked and inserted.
            If CodiceTasto = SepC Then CodiceTasto = Sep


            ' Numeric boxes keep digits 48 to 57, "-", ".", ",", Back and 24. For example, space
            ' (32) and "/" (47) are below "0" and not listed, so they are dropped, and "e" (101)
            ' is above "9" and dropped too.
            If CodiceTasto < Asc("0") And CodiceTasto <> 24 And CodiceTasto <> Keys.Back And CodiceTasto <> Asc("-") And CodiceTasto <> Asc(".") And CodiceTasto <> Asc(",") Then
                CodiceTasto = 0
            ElseIf CodiceTasto > Asc("9") Then
                CodiceTasto = 0
            End If
        End If

        ' Rejected keys were set to 0 above, so Chr(0) replaces the typed character.
        e.KeyChar = Chr(CodiceTasto)

    End Sub

#End Region
    ''' <summary>
    ''' Paints the box that receives focus light yellow, and Controllo_Lascia paints it white again
    ''' on leave. Together they mark the field being edited.
    ''' </summary>
    Private Sub Controllo_Enter(sender As Object, e As System.EventArgs) Handles TxtPotenzaTotale.Enter, _
                                                                                 TxtUR1.Enter, _
                                                                                 TxtEtichetta1.Enter, _
                                                                                 TxtTemperatura1.Enter, _
                                                                                 TxtUR2.Enter, _
                                                                                 TxtTemperatura2.Enter, _
                                                                                 TxtEtichetta2.Enter, _
                                                                                 CmbUnitaMisura.Enter, _
                                                                                 TxtPortata1.Enter, _
                                                                                 TxtFattoreByPass.Enter, _
                                                                                 TxtTemperaturaBat.Enter, _
                                                                                 TxtPotenzaTermicaBatteria.Enter
        sender.backcolor = Color.LightYellow

    End Sub

    Private Sub Controllo_Lascia(sender As Object, e As System.EventArgs) Handles TxtPotenzaTotale.Leave, _
                                                                                  TxtUR1.Leave, _
                                                                                  TxtEtichetta1.Leave, _
                                                                                  TxtTemperatura1.Leave, _
                                                                                  TxtUR2.Leave, _
                                                                                  TxtTemperatura2.Leave, _
                                                                                  TxtEtichetta2.Leave, _
                                                                                  CmbUnitaMisura.Leave, _
                                                                                  TxtPortata1.Leave, _
                                                                                  TxtFattoreByPass.Leave, _
                                                                                  TxtTemperaturaBat.Leave, _
                                                                                  TxtPotenzaTermicaBatteria.Leave
        sender.backcolor = Color.White
    End Sub


    ''' <summary>
    ''' Opens FrmCalcoliValoriPunto as a modal dialog to compute a point. If a point was chosen, its
    ''' temperature and humidity are copied into the point-1 boxes.
    ''' </summary>
    Private Sub AbakCmdCalcolaValori_Punto_Click(sender As Object, e As EventArgs) Handles CmdCalcolaPunto1.Click


        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        ' Senza Salva il quadro mostra Scegli, come quando lo apre FrmMiscela.
        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        ' ShowDialog blocks until the dialog closes, so FlagScelto and the values are read only
        ' after the user has finished.
        FrmCalcoliValoriPunto.ShowDialog()

        If FrmCalcoliValoriPunto.FlagScelto Then

            Select Case sender.name
                Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                    ' Ogni casella prende prima il fuoco, come quando si scrive, perché il valore arrivi al calcolo.
                    TxtTemperatura1.Focus()
                    TxtTemperatura1.Text = FrmCalcoliValoriPunto.Temperatura
                    TxtUR1.Focus()
                    TxtUR1.Text = FrmCalcoliValoriPunto.Umidita

                    'Punti diversi per trasformazioni
                Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                    Select Case C_RaffConDeumidificazione.CK_Dati_Calcolo(True)

                        Case "CkT2_PB_PT"
                            TxtTemperatura2.Text = FrmCalcoliValoriPunto.Temperatura


                        Case "CkP2_Por"
                            TxtTemperatura2.Text = FrmCalcoliValoriPunto.Temperatura
                            TxtUR2.Text = FrmCalcoliValoriPunto.Umidita


                    End Select

            End Select
        End If


        ' The reset button is disabled again after the dialog closes, whether or not a point was
        ' chosen.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
    End Sub

#Region "Linee"

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so setting Checked from code does not run it. Each
    ''' box copies its state into the object and into the dataset.
    ''' </summary>
    Private Sub CkGrafico_CheckedChanged(sender As Object, e As System.EventArgs) Handles CkPunti.Click, _
                                                                                          CkTrasformazione.Click, _
                                                                                          Ck_TrasformazioneComplessa.Click

        Try

            Select Case CStr(sender.name)
                Case "CkTrasformazione"
                    C_RaffConDeumidificazione.DisegnaLinee(True) = CkTrasformazione.Checked
                    AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
                Case "CkPunti"
                    C_RaffConDeumidificazione.DisegnaPunti = CkPunti.Checked

                    AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)

                Case "Ck_TrasformazioneComplessa"

                    C_RaffConDeumidificazione.DisegnaTrasformazioneComplessa(True) = Ck_TrasformazioneComplessa.Checked

                    ' Turning the complex transformation on or off also recalculates it with the
                    ' new state.
                    CalcolaTrasformazioneComplessa(C_RaffConDeumidificazione, Ck_TrasformazioneComplessa.Checked)

            End Select
        Catch ex As Exception
            MostraErrore(ex, "Disegna linee", "")
        End Try

        ' The refresh sits outside the Try, so the graph is redrawn even when setting a flag
        ' failed.
        FrmGrafico.Grafico.Refresh()

    End Sub

#End Region

#Region "CmbDatiIngresso"

    ''' <summary>
    ''' Sets the object's input mode from the "Codice" column of the selected item and clears its
    ''' values with Azzera(False). It then shows the boxes that mode uses and refills them.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged

        C_RaffConDeumidificazione.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        C_RaffConDeumidificazione.Azzera(False)

        Dim ck As String = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(ck)
        AggiornaCaselleTesto(True)

        ' A change made by code, such as CmdNuovo setting SelectedIndex to 0, stops here after the
        ' reset. Only a change the user makes in the focused combo recalculates and enables
        ' CmdDatiProva.
        If sender.focused = False Then Exit Sub
        Ricalcola()
        CmdDatiProva.Enabled = True

    End Sub


#End Region

#Region "Modifica visibilità"
    ''' <summary>
    ''' Each box has an Eti label twin that is shown in its place while the box is hidden.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(sender As Object, e As System.EventArgs) Handles TxtPotenzaTotale.VisibleChanged, _
                                                                                                  TxtUR1.VisibleChanged, _
                                                                                                  TxtTemperatura1.VisibleChanged, _
                                                                                                  TxtTitolo2.VisibleChanged, _
                                                                                                 TxtFattoreByPass.VisibleChanged, _
                                                                                                 TxtPotenzaTermicaBatteria.VisibleChanged, _
                                                                                                 TxtTemperaturaBat.VisibleChanged, _
                                                                                                 TxtPortata1.VisibleChanged, _
                                                                                                 TxtTemperatura2.VisibleChanged, _
                                                                                                 TxtUR2.VisibleChanged

        Select Case sender.name
            Case "TxtTemperatura1"
                ' The label's visibility is always the inverse of the box's.
                EtiTemperatura1.Visible = Not (sender.visible)
            Case "TxtUR1"
                EtiUR1.visible = Not (sender.visible)
            Case "TxtPortata1"
                EtiPortata1.visible = Not (sender.visible)
            Case "TxtTemperatura2"
                EtiTemperatura2.visible = Not (sender.visible)
            Case "TxtUR2"
                EtiUR2.visible = Not (sender.visible)
            Case "TxtTitolo2"
                EtiTitolo2.visible = Not (sender.visible)
            Case "TxtFattoreByPass"
                EtiFattoreByPass.visible = Not (sender.visible)
            Case "TxtPotenzaTotale"
                EtiPotenzaTotale.visible = Not (sender.visible)
            Case "TxtPotenzaTermicaBatteria"
                EtiPotenzaTermicaBatteria.visible = Not (sender.visible)
            Case "TxtTemperaturaBat"
                EtiTemperaturaBat.visible = Not (sender.visible)
        End Select

        ' Visible reads as False whenever the box or any container holding it is hidden. Errors
        ' from marking or clearing the box are ignored.
        Try

            ' A hidden field is first marked in the object as having no valid value, then emptied.
            ' It cannot have focus, so the TextChanged caused by clearing it never writes back.
            ' Senza ricalcolo: ricalcola chi ha cambiato voce o casella (una trasformazione riletta non perde così le sue righe).
            If sender.visible = False Then
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_RaffConDeumidificazione, False)
                sender.text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the line chooser as a modal dialog and copies its ColoreLinea into the object after it
    ''' closes, whatever the user did there. Any exception is ignored.
    ''' </summary>
    Private Sub CmdTipolinee_Click(sender As System.Object, e As System.EventArgs) Handles CmdTipolinea.Click

        FrmScegliLinea.ShowDialog()
        Try
            C_RaffConDeumidificazione.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Writes the "CodiceUM" column of the chosen item into the object as the flow unit, then calls
    ''' AggiornaUNitaMisuraInC_RaffConDeumidificazione. Only a change made while the combo has focus
    ''' recalculates.
    ''' </summary>
    Private Sub CmbUnitaMisura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbUnitaMisura.SelectedIndexChanged

        C_RaffConDeumidificazione.PortataCodiceUM(False) = CmbUnitaMisura.SelectedItem("CodiceUM").ToString
        AggiornaUNitaMisuraInC_RaffConDeumidificazione()

        If sender.focused = False Then Exit Sub

        ' Ricalcola returns a Boolean: False shows a message on MDIinizio, and True clears it.
        If Not (Ricalcola()) Then
            EtiMsg("Ricalcolo non effettuato correttamente", 0, MDIinizio)
        Else
            EtiMsg("", 0, MDIinizio)

        End If

    End Sub


    ''' <summary>
    ''' Sends a typed value into the object and recalculates, so every keystroke in a focused box
    ''' produces a new result.
    ''' </summary>
    Private Sub Valore_Cambiato(sender As Object, e As EventArgs) Handles TxtPotenzaTotale.TextChanged, _
                                                                          TxtUR1.TextChanged, _
                                                                          TxtEtichetta1.TextChanged, _
                                                                          TxtTemperatura1.TextChanged, _
                                                                          TxtUR2.TextChanged, _
                                                                          TxtTemperatura2.TextChanged, _
                                                                          TxtEtichetta2.TextChanged, _
                                                                          TxtPortata1.TextChanged, _
                                                                          TxtFattoreByPass.TextChanged, _
                                                                          TxtTemperaturaBat.TextChanged, _
                                                                          TxtPotenzaTermicaBatteria.TextChanged, _
                                                                          TxtTitolo2.TextChanged

        ' Only the focused box writes back. Text set by code into an unfocused box, such as the
        ' clearing in CambiaVisibilità_VisibleChanged, raises this event but is ignored here.
        If sender.focused = False Then
        Else

            AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_RaffConDeumidificazione, True)
            Ricalcola()
        End If

    End Sub



End Class
