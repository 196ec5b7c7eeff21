' Drives the form for an adiabatic-saturation humidification transform by linking its checkboxes
' and text boxes to the C_Umidifica calculation object. Checkbox handlers show or hide the input
' boxes for point-1 flow, the point-2 quantities and the water data, then recalculate through
' Ricalcola. Ricalcola asks C_Umidifica to calculate, reports its error text, and always refreshes
' the result labels and the chart. AggiornaCaselleTesto copies supplied values back into the boxes
' and leaves a box empty when its value is not above ValoreErrato. The checkbox handlers
' recalculate or write to the model only when the sender has focus, so checkboxes set from code,
' as in LeggeTrasformazione and AggiornaVibilitaTesti, never start a calculation.
Partial Public Class frmUmidificaSaturazioneAdiabatica
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each handled checkbox shows or hides its matching text box, and then the point-2 consistency
    ''' check runs. A recalculation follows only for a user click.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkPortata1.CheckedChanged, CkTitolo2.CheckedChanged, CkUR2.CheckedChanged, CkTemperatura2.CheckedChanged, CkPortataAcqua.CheckedChanged, CkRendimentoUmidificazione.CheckedChanged, CkTemperaturaAcqua.CheckedChanged

        ' sender is declared Object, so name and checked are resolved by late binding at run time.
        Select Case sender.name
            Case "CkPortata1"
                TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2"
                TxtTemperatura2.Visible = sender.checked

            Case "CkUR2"
                TxtUR2.Visible = sender.checked

            Case "CkTitolo2"
                TxtTitolo2.Visible = sender.checked


            Case "CkPortataAcqua"
                TxtPortataAcqua.Visible = sender.checked
            Case "CkRendimentoUmidificazione"
                TxtRendimentoUmidificazione.Visible = sender.checked
            Case "CkTemperaturaAcqua"
                TxtTemperaturaAcqua.Visible = sender.checked
            Case "CkPotenzaTotale"
        End Select

        ' This runs on every change, including changes made from code, so the error label and the
        ' enabled state always match the current boxes even when no recalculation follows.
        Call VerificaControlliSelezionati()

        ' For example, when AggiornaVibilitaTesti sets CkTemperatura2.Checked to True, this
        ' handler fires, but that checkbox has no focus, so it exits here and the caller decides
        ' when to call Ricalcola.
        If sender.focused = False Then Exit Sub

        Call Ricalcola()

    End Sub

    ''' <summary>
    ''' The Indeterminate state locks the point-2 boxes and the water group in the same way that
    ''' VerificaControlliSelezionati does when two or more point-2 quantities are checked.
    ''' </summary>
    Private Sub CkPunto2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkPunto2.CheckStateChanged

        If Me.CkPunto2.CheckState = CheckState.Indeterminate Then
            EtiErrorePunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
            GrpDatiAcqua.Enabled = False
        Else
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True
        End If

        'Evita che sia possibile eseguire controlli al punto 2 quando è da calcolare la portata d'aria
        If (Me.CkPunto2.CheckState = CheckState.Checked) And (CkPortata1.Checked = False) Then
            ' Disabling the box also clears its check through CkDatiAcqaua_EnabledChanged, so the
            ' efficiency cannot stay selected while the box is disabled.
            CkRendimentoUmidificazione.Enabled = False
        Else
            CkRendimentoUmidificazione.Enabled = True
        End If


    End Sub

    Private Sub CkDatiAcqaua_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkRendimentoUmidificazione.EnabledChanged

        ' Clearing Checked fires CkCaselleTesto_CheckedChanged, which hides
        ' TxtRendimentoUmidificazione. A disabled control cannot hold focus, so that handler does
        ' not recalculate.
        If sender.Enabled = False Then sender.Checked = False

    End Sub
    ''' <summary>
    ''' A locked point 1 takes its values from a linked point, so its label is disabled, the
    ''' temperature and RH boxes are hidden, and the flow box is unchecked and disabled.
    ''' CkBloccatoPunto2 changes nothing here.
    ''' </summary>
    Private Sub CkBloccatoPunto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged, CkBloccatoPunto2.CheckedChanged

        Select Case sender.name
            Case "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not sender.Checked
                TxtTemperatura1.Visible = Not sender.Checked
                TxtUR1.Visible = Not sender.Checked

                ' The flow box is cleared on both lock and unlock, so after an unlock it stays
                ' unchecked until the user or AggiornaVibilitaTesti checks it again.
                Me.CkPortata1.Checked = False
                CkPortata1.Enabled = Not sender.Checked


            Case "CkBloccatoPunto2"

        End Select

        ' Only a user click writes the lock to the model. When LeggeTrasformazione or CollegaPunti
        ' sets Checked from Punto1.Bloccato, the model already holds that value.
        If sender.focused = False Then Exit Sub

        If sender.name = "CkBloccatoPunto1" Then
            C_Umidifica.Punto1.Bloccato = sender.Checked
        ElseIf sender.name = "CkBloccatoPunto2" Then

        End If

        ' The boxes are refreshed before recalculating, so the shown inputs match the values the
        ' calculation reads.
        Call AggiornaCaselleTesto()
        Call Ricalcola()

    End Sub


    ''' <summary>
    ''' Returns True only when CalcolaTrasformazione succeeds without an exception. The Finally
    ''' block runs even after Return False, so the labels and the chart are redrawn whether the
    ''' calculation succeeds, fails or throws.
    ''' </summary>
    Private Function Ricalcola() As Boolean

        Try


            ' The outcome is stored on C_Umidifica as well as tested here.
            C_Umidifica.CalcoloEffettuato = C_Umidifica.CalcolaTrasformazione()

            If C_Umidifica.CalcoloEffettuato = False Then
                ' The calculator's own error text goes to EtiMsg along with MdiInizio.
                Call EtiMsg(C_Umidifica.DatoErrore, 0, MdiInizio)
                Return False
            End If

        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            Call AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Fills the boxes with supplied values, not calculated ones. For example, TemperaturaP1 = 20
    ''' gives "20", and a value at or below ValoreErrato gives an empty box. One Try covers every
    ''' box, so an exception stops the remaining boxes from updating.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)

        ' The threshold is read once so that every comparison below uses the same value.
        Dim ValoreErr As Single = C_Umidifica.ValoreErrato

        Try


            TxtEtichetta1.Text = C_Umidifica.Punto1.Etichetta
            TxtEtichetta2.Text = C_Umidifica.Punto2.Etichetta

            If C_Umidifica.TemperaturaP1 > ValoreErr Then
                TxtTemperatura1.Text = C_Umidifica.TemperaturaP1.ToString.Trim
            Else
                TxtTemperatura1.Text = ""
            End If

            If C_Umidifica.UmiditaRelativaP1 > ValoreErr Then
                TxtUR1.Text = C_Umidifica.UmiditaRelativaP1.ToString.Trim
            Else
                TxtUR1.Text = ""
            End If

            If C_Umidifica.PortataP1() > ValoreErr Then
                TxtPortata1.Text = C_Umidifica.PortataP1.ToString.Trim
            Else
                TxtPortata1.Text = ""
            End If

            ' The air-flow unit combo is set from the stored unit code, so the displayed flow and
            ' its unit stay together.
            CmbUnitaMisuraAria.SelectedValue = C_Umidifica.PortataCodiceUM

            If C_Umidifica.TemperaturaP2 > ValoreErr Then
                TxtTemperatura2.Text = C_Umidifica.TemperaturaP2.ToString.Trim
            Else
                TxtTemperatura2.Text = ""
            End If

            If C_Umidifica.UmiditaRelativaP2 > ValoreErr Then
                TxtUR2.Text = C_Umidifica.UmiditaRelativaP2.ToString.Trim
            Else
                TxtUR2.Text = ""
            End If

            If C_Umidifica.TitoloP2 > ValoreErr Then
                TxtTitolo2.Text = C_Umidifica.TitoloP2.ToString.Trim
            Else
                TxtTitolo2.Text = ""
            End If


            ' PortataAcqua_ValoreFornito is the supplied water flow. The calculated flow is shown
            ' in EtiPortataAcqua by AggiornaEtichetteFormCor.
            If C_Umidifica.PortataAcqua_ValoreFornito() > ValoreErr Then
                TxtPortataAcqua.Text = C_Umidifica.PortataAcqua_ValoreFornito().ToString.Trim
            Else
                TxtPortataAcqua.Text = ""
            End If

            If C_Umidifica.TemperaturaAcqua() > ValoreErr Then
                TxtTemperaturaAcqua.Text = C_Umidifica.TemperaturaAcqua.ToString.Trim
            Else
                TxtTemperaturaAcqua.Text = ""
            End If
            If C_Umidifica.RendimentoUmificazione() > ValoreErr Then
                TxtRendimentoUmidificazione.Text = C_Umidifica.RendimentoUmificazione.ToString.Trim
            Else
                TxtRendimentoUmidificazione.Text = ""
            End If

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate")

        End Try

    End Sub

    ''' <summary>
    ''' Shows the calculated state of both points and of the water side in labels, separate from the
    ''' supplied values in the boxes. Every value is passed with the same -1000 argument to
    ''' AggiornaEtichetta. It returns True even after an exception, which is only displayed.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean

        Try


            EtiEtichettaCollegata1.Text = C_Umidifica.Punto1.EtichettaPuntoCollegato



            AggiornaEtichetta(C_Umidifica.Punto1.T, EtiTemperatura1, -1000)
            AggiornaEtichetta(C_Umidifica.Punto1.UR100, EtiUR1, -1000)

            AggiornaEtichetta(C_Umidifica.Punto2.T, EtiTemperatura2, -1000)
            AggiornaEtichetta(C_Umidifica.Punto2.UR100, EtiUR2, -1000)
            ' The point-2 ratio x is scaled by 1000 before display, so 0.008 shows as 8.
            AggiornaEtichetta(C_Umidifica.Punto2.x * 1000, EtiTitolo2, -1000)

            AggiornaEtichetta(C_Umidifica.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)

            AggiornaEtichetta(C_Umidifica.ResaTrasformazione, EtiRendimentoUmidificazione, -1000)

            AggiornaEtichetta(C_Umidifica.T_Acqua, EtiTemperaturaIngressoAcqua, -1000)

            AggiornaEtichetta(C_Umidifica.PortataAcquaUmidificazione, EtiPortataAcqua, -1000)

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Counts how many of T2, x2 and UR2 are checked. For example, T2 and UR2 checked gives conta =
    ''' 2, which shows the error label and locks the point-2 boxes and the water group. The value 0
    ''' or 1 unlocks them. conta starts at 0 as an Integer default.
    ''' </summary>
    Private Sub VerificaControlliSelezionati()

        Dim conta As Integer


        If CkTemperatura2.Checked Then conta = conta + 1
        If CkTitolo2.Checked Then conta = conta + 1
        If CkUR2.Checked Then conta = conta + 1

        If conta >= 2 Then
            EtiErrorePunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
            GrpDatiAcqua.Enabled = False
        Else
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True
        End If


    End Sub

    Private Sub AssegnaValoreErratoCasellaTesto(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The codes match those loaded by CaricaDati_Calcolo. Each one leaves the air flow box checked
    ''' (left alone while point 1 is locked: the linked point gives the flow) plus at most one
    ''' outlet quantity. "CkP1_PA" and any unknown code fall to Case Else, which leaves only the
    ''' flow checked.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)

        Select Case Codice
            Case "CkT2_PA"
                If Not CkBloccatoPunto1.Checked Then Me.CkPortata1.Checked = True
                ' Checking T2 before clearing UR2 can briefly leave two point-2 boxes checked, for
                ' example when coming from CkU2_PA. Because VerificaControlliSelezionati runs on
                ' each change, the error clears once UR2 is unchecked.
                Me.CkTemperatura2.Checked = True
                Me.CkUR2.Checked = False
                Me.CkTitolo2.Checked = False
                Me.CkPortataAcqua.Checked = False
                Me.CkRendimentoUmidificazione.Checked = False
            Case "CkU2_PA"
                If Not CkBloccatoPunto1.Checked Then Me.CkPortata1.Checked = True
                Me.CkTemperatura2.Checked = False
                Me.CkUR2.Checked = True
                Me.CkTitolo2.Checked = False
                Me.CkPortataAcqua.Checked = False
                Me.CkRendimentoUmidificazione.Checked = False
            Case "CkX2_PA"
                If Not CkBloccatoPunto1.Checked Then Me.CkPortata1.Checked = True
                Me.CkTemperatura2.Checked = False
                Me.CkUR2.Checked = False
                Me.CkTitolo2.Checked = True
                Me.CkPortataAcqua.Checked = False
                Me.CkRendimentoUmidificazione.Checked = False

            Case "CkRU_PA"
                If Not CkBloccatoPunto1.Checked Then Me.CkPortata1.Checked = True
                Me.CkTemperatura2.Checked = False
                Me.CkUR2.Checked = False
                Me.CkTitolo2.Checked = False
                Me.CkPortataAcqua.Checked = False
                Me.CkRendimentoUmidificazione.Checked = True

            Case Else
                If Not CkBloccatoPunto1.Checked Then Me.CkPortata1.Checked = True
                Me.CkTemperatura2.Checked = False
                Me.CkUR2.Checked = False
                Me.CkTitolo2.Checked = False
                Me.CkPortataAcqua.Checked = False
                Me.CkRendimentoUmidificazione.Checked = False
        End Select


    End Sub

    ''' <summary>
    ''' Opens the point-values dialog modally with Salva hidden. If the user makes a choice, the
    ''' parsed temperature and humidity go to point 1 or point 2, depending on the sender's name.
    ''' </summary>
    Private Sub CmdCalcolaPunto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click

        With FrmCalcoliValoriPunto
            .CmdAzzeraPunti.Enabled = True
            ' Without Salva the dialog shows Scegli, as when FrmMiscela opens it.
            .CmdSalva.Visible = False

            .ShowDialog()

            If .FlagScelto = True Then 'L'utente non ha annullato il comando
                Select Case sender.name
                    Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                        C_Umidifica.TemperaturaP1() = Single.Parse(.Temperatura)
                        C_Umidifica.UmiditaRelativaP1 = Single.Parse(.Umidita)

                    Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                        C_Umidifica.TemperaturaP2 = Single.Parse(.Temperatura)
                        C_Umidifica.UmiditaRelativaP2 = Single.Parse(.Umidita)


                End Select
            End If

        End With

        ' The boxes and results are refreshed even when the dialog was cancelled.
        Call AggiornaCaselleTesto()
        Call Ricalcola()

    End Sub

    ''' <summary>
    ''' The dialog starts from the current line colour, thickness and point colour, and the values
    ''' are written back and the chart redrawn only when SceltaEffettuata is True.
    ''' </summary>
    Private Sub CmdTipolinee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTipolinee.Click
        FrmScegliLinea.ColoreLinea = C_Umidifica.ColoreLinea(True)
        FrmScegliLinea.Spessorelinea = C_Umidifica.SpessoreLinea
        FrmScegliLinea.ColorePunto = C_Umidifica.ColorePunto(True)
        FrmScegliLinea.ShowDialog()

        Try
            If FrmScegliLinea.SceltaEffettuata = True Then
                C_Umidifica.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
                C_Umidifica.SpessoreLinea = FrmScegliLinea.Spessorelinea
                C_Umidifica.ColorePunto(True) = FrmScegliLinea.ColorePunto

                FrmGrafico.Grafico.Refresh()
            End If
        Catch ex As Exception
            MostraErrore(ex, "Cambia Tipo Linea", "")
        End Try
    End Sub

    ''' <summary>
    ''' The sender's name goes to the link dialog as its caller, and AggiornaScegliPunto then
    ''' applies the chosen point to C_Umidifica.
    ''' </summary>
    Private Sub CmdScegliPunto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        AggiornaScegliPunto(sender, C_Umidifica, FlagCodicePuntoScelto, True)

        ' Setting Checked fires CkBloccatoPunto_CheckedChanged, which updates the point-1
        ' controls. Without focus, that handler does not write back to Punto1.Bloccato, which is
        ' already current.
        CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato


        AggiornaCaselleTesto()
        Call Ricalcola()
        FrmGrafico.Grafico.Refresh()


    End Sub

    ''' <summary>
    ''' For a linked point 1, the user must first confirm removing the link. Yes clears the supplied
    ''' values, the link code and the lock. No leaves everything unchanged and never opens the
    ''' dialog.
    ''' </summary>
    Private Sub CollegaPunti(ByRef _Nome As String)

        Dim ris As MsgBoxResult

        If C_Umidifica.Punto1.Bloccato() = True Then
            ris = MsgBox("Il punto risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attenzione")

            If ris = MsgBoxResult.Yes Then
                C_Umidifica.Punto1.AzzeraValoriForniti()
                C_Umidifica.Punto1.CodicePuntoCollegato = ""
                C_Umidifica.Punto1.Bloccato() = False
            Else
                Exit Sub
            End If
        End If


        ' The dialog receives the caller name, this form's calculation object and the CodiceTras
        ' filter.
        FrmCollegaPunti.EtiChiamante.Text = _Nome
        FrmCollegaPunti.ClasseCorrente = C_Umidifica
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato

        AggiornaCaselleTesto()
        Call Ricalcola()
        FrmGrafico.Grafico.Refresh()

    End Sub

    ''' <summary>
    ''' Returns False with a message if reading fails, or silently if setting the mode throws. In
    ''' that second case, the boxes, results and chart are not refreshed.
    ''' </summary>
    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean

        If C_Umidifica.LeggeTasformazione(_Codice) = False Then
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        Try


            Dim ValoreErr As Single = C_Umidifica.ValoreErrato

            ' The lock is set before the mode, so AggiornaVibilitaTesti sees it and leaves the
            ' flow box alone for a linked point.
            CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato
            ' La modalità mostrata è quella dei valori salvati.
            Dim Modo As String = If(C_Umidifica.TemperaturaP2(True) > ValoreErr, "CkT2_PA", If(C_Umidifica.UmiditaRelativaP2(False) > ValoreErr, "CkU2_PA",
                If(C_Umidifica.TitoloP2(False) > ValoreErr, "CkX2_PA", "CkP1_PA")))
            ' The mode is chosen by priority: T2, then UR2, then x2, otherwise CkP1_PA. For
            ' example, a saved T2 of 25 and UR2 of 60 gives CkT2_PA. CkRU_PA is never chosen here.
            ' The code is then shown, stored in CK_Dati_Calcolo and applied to the checkboxes.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            C_Umidifica.CK_Dati_Calcolo(False) = Modo
            AggiornaVibilitaTesti(Modo)

        Catch
            Return False
        End Try

        Call AggiornaCaselleTesto()
        Ricalcola()
        FrmGrafico.Grafico.Refresh()

        Return True


    End Function

    Private Sub EtiEtichettaCollegata1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiEtichettaCollegata1.TextChanged

        ' The linked-point label is hidden whenever its text is empty, which happens when point 1
        ' has no linked label.
        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If

    End Sub

    ''' <summary>
    ''' Appends one row per input mode to _Tabella_Dati_Calcolo under the transform code "UMSA". The
    ''' codes are the ones AggiornaVibilitaTesti and LeggeTrasformazione use.
    ''' </summary>
    Private Sub CaricaDati_Calcolo()

        Try


            Dim ElencoCodici() As String = {"CkP1_PA", "CkT2_PA", "CkU2_PA", "CkX2_PA", "CkRU_PA"}
            Dim ElencoDati() As String = {"Punto1 e Portata Aria", "Temp. T2, Portata Aria", "Um.Rel. UR2, Portata Aria", "Titolo x2, Portata Aria", "Rendimento Umidificazione, Portata Aria"}

            Try

                For I = 0 To ElencoCodici.Count - 1
                    Dim _new As DataRow = _Tabella_Dati_Calcolo.NewRow
                    With _new
                        .Item("CodiceTipoTrasformazione") = "UMSA"
                        .Item("Dato") = ElencoDati(I)
                        .Item("Codice") = ElencoCodici(I)
                        ' Positions are 1-based in list order, so CkP1_PA is 1 and CkRU_PA is 5.
                        .Item("Posizione") = I + 1

                    End With


                    _Tabella_Dati_Calcolo.Rows.Add(_new)
                Next

            Catch ex As Exception
                MostraErrore(ex, "Carica dati Calcolo  Raffreddamento con deumidicazione ", "")
            End Try


        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")
        End Try

    End Sub

End Class
