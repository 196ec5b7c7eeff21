' Edits one steam-injection humidification calculation held in C_Umidifica and keeps the
' current-transformations binding source, the points view and the chart in step with it. Loading,
' through Load and CaricaDatiIniziali, either rereads the transformation named in
' CodiceTrasDacaricare or starts one coded "NUOVA". After that, focused text boxes write into the
' object and call Ricalcola. The input-mode combo decides which text boxes are visible, and hiding
' a field clears its value. Most handlers act only when their control has focus, so values the
' code itself sets do not trigger recalculation. C_Umidifica must be set before any of these
' handlers run, and hiding the form clears it.
Partial Public Class FrmUmidifica_conIniezioneVapore
    Inherits System.Windows.Forms.Form

    Private Sub FrmUmidifica_conIniezioneVapore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CancellaTrasformazioneDatasetCor("")
            Filtra_DvDatiIngresso(C_Umidifica.CodiceTipoTrasformazione)
            ' Changing the index raises CmbDatiIngresso_SelectedIndexChanged against the object
            ' still in place; the combo has no focus, so that handler stops after updating field
            ' visibility.
            CmbDatiIngresso.SelectedIndex = 1
            C_Umidifica = Nothing
            ' VB string comparison treats Nothing as an empty string, so a missing code and an
            ' empty code both take the "NUOVA" branch; any non-empty code is reread.
            If CodiceTrasDacaricare > "" Then
                C_Umidifica = New ClsUmidifica_conIniezioneVapore(CodiceTrasDacaricare, "")
            Else
                C_Umidifica = New ClsUmidifica_conIniezioneVapore("NUOVA", "")
                C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
            End If

            CaricaDatiIniziali()

            ' And evaluates both operands. When the calculation is linked and the total airflow
            ' entry has no point code yet, outlet point 2 becomes the total airflow point and the
            ' flow is updated from it.
            If C_Umidifica.Collegata And CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = "" Then
                AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "TOT", C_Umidifica.Punto2(True), C_Umidifica.Punto1.Bloccato(True))
                CAV_PortateAria_Trasformazioni.AggiornaPortata(C_Umidifica.Punto2, "TOT")
            End If

        Catch ex As Exception
            ShowError()

        Finally

            ' Finally runs after an error too, so the chart is still redrawn and the status bar
            ' shows the input-mode code held by C_Umidifica.
            FrmGrafico.Grafico.Refresh()
            EtiMsg("Codice trovato  " & C_Umidifica.CK_Dati_Calcolo(True), 0, MdiInizio)

        End Try
    End Sub

    Private Sub FrmUmidifica_conIniezioneVapore_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Showing the form with no object builds a new one and reruns the whole load. Hiding it
        ' clears the current dataset, drops the object, detaches the form from TlpTrasformazioni
        ' and redraws the chart.
        If Me.Visible = True Then
            If C_Umidifica Is Nothing Then
                C_Umidifica = New ClsUmidifica_conIniezioneVapore("NUOVA", "")
                FrmUmidifica_conIniezioneVapore_Load(Me, e)
            End If
        ElseIf Me.Visible = False Then
            EtiMsg("", 0, MdiInizio)
            CancellaTrasformazioneDatasetCor("")
            ' From here C_Umidifica is Nothing until the form is shown again;
            ' CmbDatiIngresso_SelectedIndexChanged checks for this, and the other handlers rely on
            ' their Focused checks.
            C_Umidifica = Nothing
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Order matters: set the type code, filter input modes, reread any saved transformation,
    ''' position the binding source on its row, filter its points, fill the text boxes, and only for
    ''' a new transformation recalculate.
    ''' </summary>
    Private Sub CaricaDatiIniziali()
        Dim K As Integer

        CodiceTipoTras = C_Umidifica.CodiceTipoTrasformazione
        Filtra_DvDatiIngresso(CodiceTipoTras)

        'Leggo la trasformazione da caricare
        If CodiceTrasDacaricare > "" Then
            LeggeTrasformazione(CodiceTrasDacaricare)
        End If

        CodiceTras = C_Umidifica.CodiceTrasformazione
        ' Codes other than "NUOVA" reach this call only after LeggeTrasformazione above has run.
        If CodiceTras <> "NUOVA" Then CancellaTrasformazioneDatasetCor("")
        Try
            ' An exception from the lookup or from setting Position is reported through
            ' MostraErrore, and loading continues with the remaining steps.
            K = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = K
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try

        ' The points view is filtered on the CodiceTrasformazione column before
        ' AggiornaCaselleTesto fills the boxes, so the boxes show this transformation's points.
        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
        AggiornaCaselleTesto(True)

        ' Una trasformazione riletta mostra le righe salvate (LeggeTrasformazione).
        If CodiceTrasDacaricare = "" Then Ricalcola()

        MsgBar("", 0)
    End Sub

    ''' <summary>
    ''' One handler serves every button and branches on the sender's Name, read late-bound from
    ''' Object.
    ''' </summary>
    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click, CmdCollega.Click, Cmdcalcola.Click, CmdNuovo.Click, CmddatiProva.Click, CmdSalva.Click

        Select Case sender.name
            Case "CmddatiProva"
                AssegnaDatiProva()

            Case "Cmdcalcola"
                Ricalcola()

            Case "CmdCollega"
                ' After linking, the lock check box copies point 1's lock state, then the boxes
                ' are refilled and the result recalculated and redrawn.
                CollegaPuntiTrasformazione(C_Umidifica, True, False)
                CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato(True)
                AggiornaCaselleTesto(True)
                Ricalcola()
                FrmGrafico.Grafico.Refresh()

            Case "CmdCancella"
                Dim Risp As String
                ' The answer defaults to "S", and ToUpper means "s" also confirms. Cancel returns
                ' an empty string, so nothing is deleted.
                Risp = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If Risp.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    C_Umidifica = Nothing
                    ' If the delete leaves no rows, a fresh "NUOVA" object and a blank row replace
                    ' it. Otherwise the row that became current is reread and calculated.
                    If BdsTrasformazioniCor.Count = 0 Then
                        C_Umidifica = New ClsUmidifica_conIniezioneVapore("NUOVA", "")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_Umidifica.CodiceTrasformazione
                    Else
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_Umidifica = New ClsUmidifica_conIniezioneVapore(CodiceTras, "")
                        C_Umidifica.LeggeDatiTasformazione(CodiceTras, True)
                        C_Umidifica.CalcolaTrasformazione()
                    End If

                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto(True)

                    AggiornaUNitaMisuraInC_Umidifica()
                    CmbUnitaMisuraAria.SelectedValue = C_Umidifica.PortataCodiceUM(False)
                    ' The input mode is reset to the first combo row, and its code is copied into
                    ' the rebuilt object before recalculating.
                    CmbDatiIngresso.SelectedIndex = 0
                    C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                    Ricalcola()
                    FrmGrafico.Grafico.Refresh()
                End If

            Case "CmdChiudi"
                ' Only an unsaved "NUOVA" transformation prompts. Yes saves it and No clears the
                ' current dataset. Either way the form hides, MnuTrattamenti is re-enabled and
                ' FrmDati takes the TlpTrasformazioni panel.
                If C_Umidifica.CodiceTrasformazione = "NUOVA" Then
                    Dim R As MsgBoxResult

                    R = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")

                    If R = MsgBoxResult.Yes Then
                        SalvaTrasformazione(CodiceTras, C_Umidifica)
                    Else
                        CancellaTrasformazioneDatasetCor("")
                    End If
                End If

                MdiInizio.TlpSchemaGrafico.Hide()
                Me.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()

            Case "CmdSalva"
                'Salvo la trasformazione
                SalvaTrasformazione(CodiceTras, C_Umidifica)
                ' Recalculates with the same CodiceTras and object that were just saved.
                Ricalcola()

            Case "CmdNuovo"

                Dim Risp As MsgBoxResult

                Risp = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")

                ' Yes builds a new object and No clears the current one. The steps after End If
                ' run for Yes and No.
                If Risp = MsgBoxResult.Yes Then
                    Dim K As Integer
                    C_Umidifica = Nothing
                    C_Umidifica = New ClsUmidifica_conIniezioneVapore("NUOVA", "")
                    CodiceTras = C_Umidifica.CodiceTrasformazione
                    If CodiceTras <> "NUOVA" Then CancellaTrasformazioneDatasetCor("")
                    Try
                        K = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                        BdsTrasformazioniCor.Position = K
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try
                ElseIf Risp = MsgBoxResult.No Then
                    C_Umidifica.Azzera(True)
                End If
                ' Cancel leaves here after neither branch above ran, so the form and object are
                ' unchanged.
                If Risp = MsgBoxResult.Cancel Then Exit Sub
                Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                ' Both Yes and No reset the input mode to the first combo row, copy its code into
                ' the object, refill the boxes and recalculate.
                CmbDatiIngresso.SelectedIndex = 0
                C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                AggiornaCaselleTesto(True)
                Ricalcola()
                TxtEtichetta1.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' The status bar shows the code held before the change, then the new code is stored with
    ''' argument False and the field visibility is updated.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        Dim S As String
        If C_Umidifica Is Nothing Then Exit Sub
        S = "Codice trovato  " & C_Umidifica.CK_Dati_Calcolo(True)
        EtiMsg(S, 0, MdiInizio)
        C_Umidifica.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
        S = CmbDatiIngresso.SelectedItem("Codice").ToString
        ' Any text box hidden as a result runs CambiaVisibilità_VisibleChanged, which blanks that
        ' field's value.
        AggiornaVibilitaTesti(S)
        ' Only a selection the user made clears the inputs with Azzera(False) and recalculates.
        ' Selections made from code, as in Load or CmdNuovo, stop here.
        If sender.focused = False Then Exit Sub
        C_Umidifica.Azzera(False)
        AggiornaCaselleTesto(True)
        Ricalcola()

    End Sub

    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtEtichetta1.Enter, _
    TxtPortataVapore.Enter, _
    TxtTemperaturaVapore.Enter, _
    TxtPotenzaScambiata.Enter, _
    TxtEntalpiaVapore.Enter, _
    TxtTemperaturaAcquaReintegro.Enter, _
    CmbUnitaMisuraAria.Enter, _
    CmbUnitaMisuraPortataVapore.Enter, _
    CmbDatiIngresso.Enter, _
    TxtUR1.Enter, TxtTemperatura1.Enter, TxtPortata1.Enter, _
    TxtEtichetta2.Enter, TxtTitolo2.Enter, TxtTemperatura2.Enter, TxtUR2.Enter


        ' BackColor is set late-bound through Object; the focused control turns light yellow, and
        ' Controllo_Lascia sets it back to white when focus leaves.
        sender.backcolor = Color.LightYellow

    End Sub

    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtEtichetta1.Leave, _
        TxtPortataVapore.Leave, _
        TxtTemperaturaVapore.Leave, _
        TxtPotenzaScambiata.Leave, _
        TxtEntalpiaVapore.Leave, _
        TxtTemperaturaAcquaReintegro.Leave, _
        CmbUnitaMisuraAria.Leave, _
        CmbUnitaMisuraPortataVapore.Leave, _
        CmbDatiIngresso.Leave, _
        TxtUR1.Leave, TxtTemperatura1.Leave, TxtPortata1.Leave, _
        TxtEtichetta2.Leave, TxtTitolo2.Leave, TxtTemperatura2.Leave, TxtUR2.Leave

        sender.backcolor = Color.White

    End Sub

    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TxtEtichetta1.KeyDown, _
        TxtPortataVapore.KeyDown, _
        TxtTemperaturaVapore.KeyDown, _
        TxtPotenzaScambiata.KeyDown, _
        TxtEntalpiaVapore.KeyDown, _
        TxtTemperaturaAcquaReintegro.KeyDown, _
        TxtUR1.KeyDown, TxtTemperatura1.KeyDown, TxtPortata1.KeyDown, _
        TxtEtichetta2.KeyDown, TxtTitolo2.KeyDown, TxtTemperatura2.KeyDown, TxtUR2.KeyDown

        Dim Tx As String

        Tx = sender.name

        ' SuppressKeyPress keeps Enter from reaching the text box. Plain Enter moves forward
        ' through tab stops, with CambiaTabStop called with False before the move and True after
        ' it. Ctrl+Enter moves backward, except from TxtEtichetta1, which jumps to
        ' TxtPortataVapore.
        Select Case e.KeyValue
            Case Keys.Enter
                If e.Control = False Then
                    e.SuppressKeyPress = True
                    CambiaTabStop(False)
                    If Me.SelectNextControl(Me.ActiveControl, True, True, True, True) = False Then
                    End If
                    CambiaTabStop(True)

                Else
                    e.SuppressKeyPress = True
                    If Tx = "TxtEtichetta1" Then
                        TxtPortataVapore.Focus()
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                End If
        End Select

    End Sub

    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CmbUnitaMisuraAria.SelectedIndexChanged, _
    CmbUnitaMisuraPortataVapore.SelectedIndexChanged

        ' The focus guard ignores index changes made while the combos are being filled. The air
        ' unit is stored with False and the steam unit with True; only the labels are refreshed,
        ' with no recalculation.
        If sender.focused = False Then Exit Sub

        Select Case sender.name

            Case "CmbUnitaMisuraAria"
                C_Umidifica.PortataCodiceUM(False) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString

            Case "CmbUnitaMisuraPortataVapore"
                C_Umidifica.PortataCodiceUMVapore(True) = CmbUnitaMisuraPortataVapore.SelectedItem("CodiceUM").ToString

        End Select

        AggiornaEtichetteFormCor()

    End Sub

    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtPortataVapore.TextChanged, _
    TxtTemperaturaVapore.TextChanged, _
    TxtPotenzaScambiata.TextChanged, _
    TxtEntalpiaVapore.TextChanged, _
    TxtTemperaturaAcquaReintegro.TextChanged, _
    TxtUR1.TextChanged, TxtTemperatura1.TextChanged, TxtPortata1.TextChanged, _
    TxtEtichetta2.TextChanged, TxtTitolo2.TextChanged, TxtTemperatura2.TextChanged, TxtUR2.TextChanged, _
    TxtEtichetta1.TextChanged

        ' Only typing in a focused box writes through and recalculates. Text set by
        ' AggiornaCaselleTesto, or blanked in a hidden box, is ignored here.
        If sender.focused = False Then Exit Sub
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_Umidifica, True)
        Ricalcola()

    End Sub

    ''' <summary>
    ''' Each hidden text box is replaced by its label. For the outlet and steam fields, hiding also
    ''' blanks the text and marks the value as ValoreErrato, so a field left out of the chosen input
    ''' mode is never used as an input. Senza ricalcolo, come UR2 e Titolo2: ricalcola chi ha cambiato
    ''' la voce o la casella (una trasformazione riletta non perde così le sue righe).
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _
    TxtPortataVapore.VisibleChanged, _
    TxtTemperaturaVapore.VisibleChanged, _
    TxtPotenzaScambiata.VisibleChanged, _
    TxtEntalpiaVapore.VisibleChanged, _
    TxtUR1.VisibleChanged, TxtTemperatura1.VisibleChanged, TxtPortata1.VisibleChanged, _
    TxtUR2.VisibleChanged, TxtTemperatura2.VisibleChanged, TxtTitolo2.VisibleChanged

        Select Case sender.name

            ' Inlet temperature and humidity only swap with their labels. Their values are not
            ' cleared, unlike the inlet flow and the outlet and steam fields below.
            Case "TxtTemperatura1"
                EtiTemperatura1.Visible = Not sender.visible

            Case "TxtUR1"
                EtiUR1.Visible = Not sender.visible

            Case "TxtPortata1"
                EtiPortata1.Visible = Not TxtPortata1.Visible
                ' Hiding the inlet flow also clears the label text, so the swapped-in label shows
                ' nothing.
                If TxtPortata1.Visible = False Then C_Umidifica.PortataP1(False) = C_Umidifica.ValoreErrato
                If TxtPortata1.Visible = False Then TxtPortata1.Text = ""
                If TxtPortata1.Visible = False Then EtiPortata1.Text = ""

            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not sender.visible
                If TxtTemperatura2.Visible = False Then C_Umidifica.TemperaturaP2(False) = C_Umidifica.ValoreErrato
                If TxtTemperatura2.Visible = False Then TxtTemperatura2.Text = ""
                If TxtTemperatura2.Visible = False Then EtiTemperatura2.Text = ""

            Case "TxtUR2"
                EtiUR2.Visible = Not sender.visible
                If TxtUR2.Visible = False Then C_Umidifica.UmiditaRelativaP2(False) = C_Umidifica.ValoreErrato
                If TxtUR2.Visible = False Then TxtUR2.Text = ""
                If TxtUR2.Visible = False Then EtiUR2.Text = ""

            Case "TxtTitolo2"
                EtiTitolo2.Visible = Not sender.visible
                If TxtTitolo2.Visible = False Then C_Umidifica.TitoloP2(False) = C_Umidifica.ValoreErrato
                If TxtTitolo2.Visible = False Then TxtTitolo2.Text = ""
                If TxtTitolo2.Visible = False Then EtiTitolo2.Text = ""

            Case "TxtTemperaturaVapore"
                EtiTemperaturaVapore.Visible = Not sender.visible
                If TxtTemperaturaVapore.Visible = False Then C_Umidifica.TemperaturaVapore(False) = C_Umidifica.ValoreErrato
                If TxtTemperaturaVapore.Visible = False Then TxtTemperaturaVapore.Text = ""
                If TxtTemperaturaVapore.Visible = False Then EtiTemperaturaVapore.Text = ""

            Case "TxtPotenzaScambiata"
                EtiPotenzaScambiata.Visible = Not sender.visible
                If TxtPotenzaScambiata.Visible = False Then C_Umidifica.PotenzaScambiata(False) = C_Umidifica.ValoreErrato
                If TxtPotenzaScambiata.Visible = False Then TxtPotenzaScambiata.Text = ""
                If TxtPotenzaScambiata.Visible = False Then EtiPotenzaScambiata.Text = ""

            Case "TxtPortataVapore"
                EtiPortataVapore.Visible = Not sender.visible
                If TxtPortataVapore.Visible = False Then C_Umidifica.PortataVaporePV(False) = C_Umidifica.ValoreErrato
                If TxtPortataVapore.Visible = False Then TxtPortataVapore.Text = ""
                If TxtPortataVapore.Visible = False Then EtiPortataVapore.Text = ""

            Case "TxtEntalpiaVapore"
                EtiEntalpiaVapore.Visible = Not sender.visible
                If TxtEntalpiaVapore.Visible = False Then C_Umidifica.EntalpiaVapore(False) = C_Umidifica.ValoreErrato
                If TxtEntalpiaVapore.Visible = False Then TxtEntalpiaVapore.Text = ""
                If TxtEntalpiaVapore.Visible = False Then EtiEntalpiaVapore.Text = ""

        End Select

    End Sub

    Private Sub CkTrasformazione_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    CkTrasformazione.CheckedChanged, _
    CkPunti.CheckedChanged

        ' The focus guard applies here too. Each flag is stored on the object and in the current
        ' dataset, and then the chart is redrawn.
        If sender.focused = False Then Exit Sub

        Select Case sender.name
            Case "CkTrasformazione"
                C_Umidifica.DisegnaLinee(True) = CkTrasformazione.Checked
                AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
            Case "CkPunti"
                C_Umidifica.DisegnaPunti = CkPunti.Checked
                AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)
        End Select

        FrmGrafico.Grafico.Refresh()
    End Sub
End Class
