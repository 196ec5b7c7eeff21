' Handles the events of a form that edits one transformation, held in the shared object
' C_RettaAmbiente, and keeps it in step with the binding source BdsTrasformazioniCor, the text
' boxes and the chart in FrmGrafico. Most handlers write a value into C_RettaAmbiente, refresh the
' boxes with AggiornaCaselleTesto, and then call Ricalcola, in that order, so the calculation sees
' the new value. Check boxes show or hide text boxes. Hiding a box starts a second handler that
' clears the matching property to ValoreErrato and shows a label in its place. Many handlers
' return unless the sender has focus, so values set by code do not write back into the object or
' start another recalculation.
Imports DiagrammaPsicrometrico.VBFunzioniGenerali
Imports DiagrammaPsicrometrico.VbGeneraliPsicrometriche

Imports DiagrammaPsicrometrico.VbGestisciArchivi
Imports DiagrammaPsicrometrico.VbForms

Partial Public Class frmRettaAmbiente
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the action for each command button, chosen by the sender's Name, so the Case strings
    ''' must match the control names exactly.
    ''' </summary>
    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmdNuovo.Click, CmdSalva.Click, CmdCollega.Click, CmddatiProva.Click, _
                Cmdcalcola.Click, CmdChiudi.Click, CmdCalcolaPotenze.Click

        Select Case sender.name

            Case "CmddatiProva"

                ' The button stays disabled while the sample data loads, so a second click cannot
                ' start another load, and it is enabled again once Ricalcola returns.
                CmddatiProva.Enabled = False
                Call EtiMsg("", 0, MdiInizio)

                ' The current input-data code decides which sample set AssegnaDatiProva loads into
                ' the object. The boxes are refreshed from the object before the recalculation
                ' runs.
                Dim TxDati As String = C_RettaAmbiente.CK_Dati_Calcolo(True)

                C_RettaAmbiente.AssegnaDatiProva(TxDati)
                Call Me.AggiornaCaselleTesto(True)


                Call Ricalcola()

                CmddatiProva.Enabled = True

            Case "Cmdcalcola"
                Call Ricalcola()

            Case "CmdCollega"

                ' Links the points, then copies the Punto2 flow rate to the linked point through
                ' AggiornaPuntoCollegato_Portata. The boxes and the calculation are brought up to
                ' date before the chart is refreshed, so the chart draws the recalculated values.
                Call CollegaPuntiTrasformazione(C_RettaAmbiente, True, False)
                AggiornaParametriBloccati()

                Call AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "TOT", _
                                                    C_RettaAmbiente.Punto2(True), C_RettaAmbiente.Punto1.Bloccato(True))

                ' aggiorno i valori delle caselle di testo
                Call Me.AggiornaCaselleTesto(True)

                Call Ricalcola()

                FrmGrafico.Grafico.Refresh()

            Case "CmdCancella"

                Dim Risposta As String
                Risposta = InputBox("Elimino la trasformazione corrente?", _
                                   "Attenzione", "S")

                If Risposta.ToUpper = "S" Then

                    BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()

                    C_RettaAmbiente = Nothing

                    If BdsTrasformazioniCor.Count = 0 Then
                        C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", "")

                        BdsTrasformazioniCor.AddNew()

                        CodiceTras = C_RettaAmbiente.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")

                        C_RettaAmbiente = New ClsRettaAmbiente(CodiceTras, "")
                        C_RettaAmbiente.CalcolaTrasformazione()
                    End If

                    ' lo utilizzo per aggiorare il combo dei dati
                    Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                    Call Me.AggiornaCaselleTesto(True)

                    CmbUnitaMisuraAria.SelectedValue = C_RettaAmbiente.PortataCodiceUM(False)
                    CmbDatiIngresso.SelectedIndex = 0
                    Call Ricalcola()

                End If ' risposta="s" 

            Case "CmdChiudi"

                ' prima controllo se tutto è ok

                If C_RettaAmbiente.CodiceTrasformazione = "NUOVA" Then
                    Dim Msg As String
                    Msg = "La trasformazione non è stata salvata, la salvo?"

                    Dim risposta As MsgBoxResult
                    risposta = MsgBox(Msg, vbYesNo, "Attenzione")

                    If risposta = vbYes Then
                        SalvaTrasformazione(CodiceTras, C_RettaAmbiente)
                    End If
                End If

                ' After disposal, the current transformation's rows are cleared from the working
                ' dataset, the chart panel is hidden, the treatments menu is re-enabled, and
                ' FrmDati goes back into cell 0,0 of the transformations panel.
                MyBase.Dispose()

                CancellaTrasformazioneDatasetCor("")

                MdiInizio.TlpSchemaGrafico.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True

                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()

            Case "CmdSalva"

                ' Recalculating after the save brings the displayed results up to date with the
                ' stored data.
                Call SalvaTrasformazione(CodiceTras, C_RettaAmbiente)

                Call Ricalcola()

            Case "CmdNuovo"
                ' apro una nuova trasformazione

                Dim Msg As MsgBoxResult

                ' Yes creates a new transformation, No clears the current one, and Cancel leaves
                ' it as it is. The list is refreshed and recalculated for Yes and No.
                Msg = MsgBox("Creo una NUOVA trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")

                ' Pending edits are committed before any branch runs, including Cancel, so even a
                ' cancelled request ends the current edit on the binding source.
                BdsTrasformazioniCor.EndEdit()

                If Msg = vbYes Then


                    C_RettaAmbiente = Nothing


                    ' The new object is built with the code "NUOVA". CodiceTras is then read back
                    ' from it, and the dataset rows are cleared only if the object reports a
                    ' different code.
                    C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", "")

                    CodiceTras = C_RettaAmbiente.CodiceTrasformazione

                    If CodiceTras <> "NUOVA" Then
                        CancellaTrasformazioneDatasetCor("")
                    End If


                    Try
                        Dim riga As Integer
                        ' Moves the binding source to the row whose CodiceTrasformazione matches
                        ' CodiceTras. Any exception is reported through MostraErrore instead of
                        ' stopping the handler.
                        riga = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                        BdsTrasformazioniCor.Position = riga
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try

                    ' The air unit combo takes the unit code of the new object's first point.
                    CmbUnitaMisuraAria.SelectedValue = C_RettaAmbiente.Punto1.CodiceUMP

                Else

                    ' No keeps the same transformation but clears its values with Azzera(True).
                    ' Yes has already replaced the object.
                    If Msg = vbNo Then
                        C_RettaAmbiente.Azzera(True)
                    End If

                End If
                ' Cancel leaves here, so the filter, the boxes and the calculation below run only
                ' for Yes and No.
                If Msg = vbCancel Then Exit Sub

                ' Filters the point data for CodiceTras. After Yes this is the new code, and after
                ' No it is the code that was already current.
                Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                ' Setting the index by code raises SelectedIndexChanged, but that handler stops
                ' after its message because the combo does not have focus.
                CmbDatiIngresso.SelectedIndex = 0
                Call AggiornaCaselleTesto(True)
                Call Ricalcola()

                TxtEtichetta1.Focus()

            Case "CmdCalcolaPotenze"


        End Select
    End Sub
    ''' <summary>
    ''' Save is enabled only while the code label shows CodiceTrasFormazione_Zero, and disabled for
    ''' any other text.
    ''' </summary>
    Private Sub EtiCodiceTrasformazione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles EtiCodiceTrasformazione.TextChanged
        If EtiCodiceTrasformazione.Text = CodiceTrasFormazione_Zero Then
            CmdSalva.Enabled = True
        Else
            CmdSalva.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Changing the input-data choice selects which values the user types in. The matching boxes
    ''' are shown, the object's values are cleared, and everything is recalculated.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbDatiIngresso.SelectedIndexChanged

        Dim Notifica As String

        ' The status message is shown for every change, including changes made by code. Any
        ' exception while building it is ignored, so the rest of the handler still runs.
        Try
            Notifica = "Codice trovato " & " " & C_RettaAmbiente.CK_Dati_Calcolo(True)

            Call EtiMsg(Notifica, 0, MdiInizio)

        Catch ex As Exception

        End Try

        ' Only a change made by the user, with the combo focused, goes on to change the
        ' calculation mode. A change made by code, such as SelectedIndex = 0 in the button
        ' handler, stops here.
        If sender.focused = False Then Exit Sub

        ' solo se sono in focus


        C_RettaAmbiente.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString

        ' dall'oggetto mi prendo il nome della proprieta 
        Dim Codice As String = CmbDatiIngresso.SelectedItem("Codice").ToString
        ' AggiornaVibilitaTesti runs before Azzera and the refresh, so the refresh works on the
        ' box layout for the new code.
        AggiornaVibilitaTesti(Codice)


        C_RettaAmbiente.Azzera(False)

        Call AggiornaCaselleTesto(True)


        Call Ricalcola()
    End Sub


#Region "azioni_comuni_ai_controli_form"


    ' Controllo = Textbox
    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtUR2.Enter, TxtEtichetta2.Enter, TxtTemperatura2.Enter, TxtTitolo2.Enter, _
                TxtFattoreDiCarico.Enter, TxtPotenzaSensibile.Enter, TxtPotenzaLatente.Enter, _
                TxtUR1.Enter, TxtTemperatura1.Enter, CmbUnitaMisuraAria.Enter, TxtEtichetta1.Enter, _
                CmbDatiIngresso.Enter, TxtPotenzaTotale.Enter
        ' Highlights the control that receives focus, and Controllo_Lascia restores white when
        ' focus leaves.
        sender.backcolor = Color.LightYellow
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtUR2.Leave, TxtEtichetta2.Leave, TxtTemperatura2.Leave, TxtTitolo2.Leave, _
                TxtFattoreDiCarico.Leave, TxtPotenzaSensibile.Leave, TxtPotenzaLatente.Leave, _
                TxtUR1.Leave, TxtTemperatura1.Leave, CmbUnitaMisuraAria.Leave, TxtEtichetta1.Leave, _
                CmbDatiIngresso.Leave, TxtPotenzaTotale.Leave
        sender.backcolor = Color.White
    End Sub
    ''' <summary>
    ''' Makes Enter act as Tab among the edit boxes, and makes Ctrl+Enter move back.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TxtUR2.KeyDown, TxtEtichetta2.KeyDown, TxtTemperatura2.KeyDown, TxtTitolo2.KeyDown, _
                TxtFattoreDiCarico.KeyDown, TxtPotenzaSensibile.KeyDown, TxtPotenzaLatente.KeyDown, _
                TxtUR1.KeyDown, TxtTemperatura1.KeyDown, TxtPortata2.KeyDown, TxtEtichetta1.KeyDown, _
                TxtPotenzaTotale.KeyDown

        Dim Nome As String
        Dim Tasto As Integer

        Nome = sender.name
        Tasto = e.KeyValue

        Select Case Tasto
            Case Keys.Enter ' 13 Enter

                ' dò il tab
                If Not e.Control Then

                    ' mette nella lista dei tabstop solo quelli che vede 

                    e.SuppressKeyPress = True
                    ' Check boxes and combos are taken out of the tab order, so the forward move
                    ' lands only on a box. Their TabStop is restored straight after the move.
                    Call CambiaTabStop(False)


                    ' The arguments are forward, tab stops only, nested controls included, and
                    ' wrap around at the end. The result is not used.
                    If Not Me.SelectNextControl(Me.ActiveControl, True, True, True, True) Then
                    End If
                    Call CambiaTabStop(True)

                    Exit Sub

                End If

                ' Ctrl+Enter from TxtEtichetta1 jumps to TxtFattoreDiCarico. From any other box it
                ' steps back, with the check boxes and combos still in the tab order.
                e.SuppressKeyPress = True
                If Nome = "TxtEtichetta1" Then
                    TxtFattoreDiCarico.Focus()
                Else
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End If

        End Select


    End Sub
    ''' <summary>
    ''' Turns TabStop on or off for the eight option check boxes and the two combos together. The
    ''' Enter handling calls it with False before a move and True after it.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)

        CkPortata2.TabStop = Valore
        CkTemperatura2.TabStop = Valore
        CkUR2.TabStop = Valore
        CkTitolo2.TabStop = Valore

        CkFattoreDiCarico.TabStop = Valore
        CkPotenzaLatente.TabStop = Valore
        CkPotenzaSensibile.TabStop = Valore
        CkPotenzaTotale.TabStop = Valore

        CmbUnitaMisuraAria.TabStop = Valore

        CmbDatiIngresso.TabStop = Valore

    End Sub

    ' ComboBox = TipoUM
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbUnitaMisuraAria.SelectedIndexChanged


        ' Only a user selection updates the flow unit code. A selection set by code changes
        ' neither the object nor the labels.
        If sender.focused = False Then Exit Sub

        ' solo se sono in focus
        Dim Nome As String
        Nome = sender.name

        Select Case Nome

            Case "CmbUnitaMisuraAria"

                ' salvo solo il codice dell'unità di misura della portata
                ' che verrà utilizzato nei calcoli
                C_RettaAmbiente.PortataCodiceUM(True) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString

        End Select

        ' The form labels are refreshed after the unit code is stored, so they show the unit of
        ' the new selection.
        Call AggiornaEtichetteFormCor()

    End Sub

    ' CASELLE TESTO
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtUR2.TextChanged, TxtEtichetta2.TextChanged, TxtTemperatura2.TextChanged, _
                TxtTitolo2.TextChanged, TxtFattoreDiCarico.TextChanged, TxtPotenzaSensibile.TextChanged, _
                TxtPotenzaLatente.TextChanged, TxtUR1.TextChanged, TxtTemperatura1.TextChanged, _
                TxtPortata2.TextChanged, TxtEtichetta1.TextChanged, TxtPotenzaTotale.TextChanged

        ' Text written by code, such as by AggiornaCaselleTesto, is ignored here. Only typing in
        ' the focused box writes back to the object and recalculates.
        If sender.focused = False Then Exit Sub

        Dim pshyc As Object

        pshyc = sender
        ' The box itself is passed to a shared routine that stores its text in the matching
        ' property of C_RettaAmbiente. The recalculation then uses the new value.
        Call AggiornaValore_CaselleTesto_Trasformazioni_Punto(pshyc, C_RettaAmbiente, True)

        Call Ricalcola()

    End Sub

    ''' <summary>
    ''' Keeps each optional box and its label in step: the label shows while the box is hidden. For
    ''' example, unchecking CkUR2 hides TxtUR2, this handler then shows EtiUR2, sets
    ''' UmiditaRelativaP2 to ValoreErrato and blanks both texts, so that value is treated as unset.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtUR2.VisibleChanged, TxtTemperatura2.VisibleChanged, TxtTitolo2.VisibleChanged, _
                TxtFattoreDiCarico.VisibleChanged, TxtPotenzaSensibile.VisibleChanged, _
                TxtPotenzaLatente.VisibleChanged, TxtUR1.VisibleChanged, TxtTemperatura1.VisibleChanged, _
                TxtPortata2.VisibleChanged, TxtPotenzaTotale.VisibleChanged

        Dim Nome As String

        Nome = sender.name

        Select Case Nome

            Case "TxtTemperatura1"
                ' The label's visibility is taken from sender, while the test below reads the
                ' named box. Both refer to the same control in this Case.
                EtiTemperatura1.Visible = Not sender.visible
                If TxtTemperatura1.Visible = False Then
                    C_RettaAmbiente.TemperaturaP1(False) = C_RettaAmbiente.ValoreErrato
                    TxtTemperatura1.Text = ""
                    EtiTemperatura1.Text = ""
                End If
            Case "TxtUR1"
                EtiUR1.Visible = Not sender.visible
                If TxtUR1.Visible = False Then
                    C_RettaAmbiente.UmiditaRelativaP1(False) = C_RettaAmbiente.ValoreErrato
                    TxtUR1.Text = ""
                    EtiUR1.Text = ""
                End If


            ' This Case reads TxtPortata2 directly instead of sender. The Boolean passed to each
            ' property setter differs from Case to Case and is kept exactly as it stands.
            Case "TxtPortata2"
                EtiPortata2.Visible = Not TxtPortata2.Visible
                If TxtPortata2.Visible = False Then
                    C_RettaAmbiente.PortataP2(True) = C_RettaAmbiente.ValoreErrato
                    TxtPortata2.Text = ""
                    EtiPortata2.Text = ""
                End If
            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not sender.visible
                If TxtTemperatura2.Visible = False Then
                    C_RettaAmbiente.TemperaturaP2(True) = C_RettaAmbiente.ValoreErrato
                    TxtTemperatura2.Text = ""
                    EtiTemperatura2.Text = ""
                End If
            Case "TxtUR2"
                EtiUR2.Visible = Not sender.visible
                If TxtUR2.Visible = False Then
                    C_RettaAmbiente.UmiditaRelativaP2(False) = C_RettaAmbiente.ValoreErrato
                    TxtUR2.Text = ""
                    EtiUR2.Text = ""
                End If
            Case "TxtTitolo2"
                EtiTitolo2.Visible = Not sender.visible
                If TxtTitolo2.Visible = False Then
                    C_RettaAmbiente.TitoloP2(False) = C_RettaAmbiente.ValoreErrato
                    TxtTitolo2.Text = ""
                    EtiTitolo2.Text = ""
                End If

            Case "TxtPotenzaSensibile"
                EtiPotenzaSensibile.Visible = Not sender.visible
                If TxtPotenzaSensibile.Visible = False Then
                    C_RettaAmbiente.PotenzaSensibileP(False) = C_RettaAmbiente.ValoreErrato
                    TxtPotenzaSensibile.Text = ""
                    EtiPotenzaSensibile.Text = ""
                End If
            Case "TxtPotenzaLatente"
                EtiPotenzaLatente.Visible = Not sender.visible
                If TxtPotenzaLatente.Visible = False Then
                    C_RettaAmbiente.PotenzaLatenteP(False) = C_RettaAmbiente.ValoreErrato
                    TxtPotenzaLatente.Text = ""
                    EtiPotenzaLatente.Text = ""
                End If
            Case "TxtFattoreDiCarico"
                EtiFattoreDiCarico.Visible = Not sender.visible
                If TxtFattoreDiCarico.Visible = False Then
                    C_RettaAmbiente.FattorediCaricoP(False) = C_RettaAmbiente.ValoreErrato
                    TxtFattoreDiCarico.Text = ""
                    EtiFattoreDiCarico.Text = ""
                End If

            Case "TxtPotenzaTotale"
                EtiPotenzaTotale.Visible = Not sender.visible
                If TxtPotenzaTotale.Visible = False Then
                    C_RettaAmbiente.PotenzaTotaleP(False) = C_RettaAmbiente.ValoreErrato
                    TxtPotenzaTotale.Text = ""
                    EtiPotenzaTotale.Text = ""
                End If
        End Select

    End Sub
    ''' <summary>
    ''' The linked-point label is shown only while it has text, so an empty link leaves no blank
    ''' label on the form.
    ''' </summary>
    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles EtiEtichettaCollegata1.TextChanged

        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If

    End Sub
    Private Sub CkTrasformazione_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) _
        Handles CkPunti.CheckedChanged, CkTrasformazione.CheckedChanged

        ' Only a click by the user changes the drawing flags. A change made by code does not
        ' update the object, the dataset or the chart.
        If sender.focused = False Then Exit Sub

        Dim Nome As String
        Dim A As Boolean
        Nome = sender.name

        Select Case Nome

            Case "CkTrasformazione"

                ' The flag is set on the object first. The dataset routine then updates the data
                ' row, and Checked is set again from A afterwards, so the box matches the value
                ' used for the dataset.
                C_RettaAmbiente.DisegnaLinee(True) = CkTrasformazione.Checked
                ' la funziona aggiorna anche il datarow nascondendo o meno il punto ()
                ' e chiude la trasformazione del dataset (infatti la torna agai modificata)

                Dim Ck = CkTrasformazione
                A = Ck.Checked
                AggiornaDisegnaLineeDatasetCor(A)
                Ck.Checked = A

            Case "CkPunti"
                ' la funziona aggiorna anche il datarow nascondendo o meno il punto ()
                ' e chiude la trasformazione del dataset (infatti la torna agai modificata)

                C_RettaAmbiente.DisegnaPunti = CkPunti.Checked

                Dim ck = CkPunti
                A = ck.Checked
                AggiornaDisegnaPuntiDatasetCor(A)
                ck.Checked = A

        End Select

        ' The chart is redrawn so a changed lines or points flag shows at once.
        FrmGrafico.Grafico.Refresh()

    End Sub
    ''' <summary>
    ''' Each option check box shows or hides its text box. Hiding a box starts
    ''' CambiaVisibilità_VisibleChanged, which clears the matching value in the object.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CkTitolo2.CheckedChanged, CkUR2.CheckedChanged, CkTemperatura2.CheckedChanged, _
                CkPotenzaSensibile.CheckedChanged, CkPotenzaLatente.CheckedChanged, _
                CkFattoreDiCarico.CheckedChanged, CkPortata2.CheckedChanged, CkPotenzaTotale.CheckedChanged

        Dim Nome As String
        Nome = sender.name

        Select Case Nome
            Case "CkPortata2"
                TxtPortata2.Visible = sender.checked
            Case "CkTemperatura2"
                TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"
                TxtUR2.Visible = sender.checked
            Case "CkTitolo2"
                TxtTitolo2.Visible = sender.checked

            Case "CkPotenzaTotale"
                TxtPotenzaTotale.Visible = sender.checked
            Case "CkPotenzaLatente"
                TxtPotenzaLatente.Visible = sender.checked
            Case "CkPotenzaSensibile"
                TxtPotenzaSensibile.Visible = sender.checked
            Case "CkFattoreDiCarico"
                TxtFattoreDiCarico.Visible = sender.checked

        End Select

        ' VerificaControlliSelezionati runs for every change, including changes made by code. The
        ' recalculation below runs only for a user click.
        Call VerificaControlliSelezionati()
        ' aggiorno
        If sender.focused = False Then Exit Sub

        Call Ricalcola()
    End Sub

#End Region

End Class
