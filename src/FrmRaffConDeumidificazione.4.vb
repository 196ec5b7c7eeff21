' Runs a cooling-with-dehumidification transformation between two air points: check boxes choose
' which input text boxes are shown, and a point can be locked to values from another point. Each
' handler reacts to the user, updates the shared C_RaffConDeumidificazione model where needed,
' then calls Ricalcola. Ricalcola runs CalcolaTrasformazione, reports any error, and then
' refreshes the result labels and the chart through AggiornaEtichetteFormCor. Handlers check the
' sender's Focused state, so changes made by code don't write back to the model or trigger extra
' recalculations.
Partial Public Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disabled at the start of Ricalcola and enabled again only after a successful calculation, so
    ''' saving is possible only while the results are valid.
    ''' </summary>
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    ''' <summary>
    ''' Enabled and disabled together with CmbDatiIngresso in CkBloccato_CheckedChanged, and off
    ''' while either point is locked.
    ''' </summary>
    Private WithEvents CmdDatiProva As System.Windows.Forms.Button

#Region "Controlli Form"

    Private Sub AbaKCkPuntiAcqua_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CkPunto2.CheckState = CheckState.Checked Then
            If sender.name = "CkTemperaturaAcquaIniettata" Then
            Else

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Works for both point buttons; the sender's name is passed to the linking dialog as its
    ''' caller and later picks which point's lock flag is copied back.
    ''' </summary>
    Private Sub CmdScegliPunto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' collegamento di un punto
        My.Forms.FrmCollegaPunti.EtiChiamante.Text = sender.name
        My.Forms.FrmCollegaPunti.CodiceFiltro = CodiceTras
        ' Modal, so AggiornaScegliPunto reads the choice only after the dialog has closed.
        My.Forms.FrmCollegaPunti.ShowDialog()
        AggiornaScegliPunto(sender, C_RaffConDeumidificazione, FlagCodicePuntoScelto, True)
        Try
            Select Case sender.name
                Case "CmdScegliPunto1"
                    ' Setting Checked from code raises CkBloccato_CheckedChanged, but the box has
                    ' no focus, so the lock flag is not written back to the model.
                    CkBloccatoPunto1.Checked = C_RaffConDeumidificazione.Punto1.Bloccato(True)
                Case "CmdScegliPunto2"
                    CkBloccatoPunto2.Checked = C_RaffConDeumidificazione.Punto2.Bloccato(True)
            End Select
        Catch ex As Exception
            ShowError()
        End Try
        ' Text boxes and results are refreshed even when copying the lock flag failed.
        AggiornaCaselleTesto(True)
        Ricalcola()
        My.Forms.FrmGrafico.Grafico.Refresh()
    End Sub

    ''' <summary>
    ''' Shows or hides a point's inputs by its lock state; a locked point shows none of its own
    ''' temperature or humidity text boxes.
    ''' </summary>
    Private Sub CkBloccato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged, CkBloccatoPunto2.CheckedChanged
        Select Case sender.name
            Case "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not sender.Checked
                TxtTemperatura1.Visible = Not sender.Checked
                TxtUR1.Visible = Not sender.Checked
                ' Flow is cleared whether the point is being locked or unlocked; while locked it
                ' also can't be checked again.
                CkPortata1.Checked = False
                CkPortata1.Enabled = Not sender.Checked
            Case "CkBloccatoPunto2"
                TxtEtichetta2.Enabled = Not sender.Checked
                CkTemperatura2.Enabled = Not sender.Checked
                CkUR2.Enabled = Not sender.Checked
                CkTitolo2.Enabled = Not sender.Checked
                TxtTemperatura2.Visible = Not sender.Checked
                TxtUR2.Visible = Not sender.Checked
        End Select
        ' While either point is locked, the data combo and the test data button stay disabled.
        ' They are enabled again only when no point is locked.
        If CkBloccatoPunto1.Checked Or CkBloccatoPunto2.Checked Then
            CmbDatiIngresso.Enabled = False
            CmdDatiProva.Enabled = False
        Else
            CmbDatiIngresso.Enabled = True
            CmdDatiProva.Enabled = True
        End If
        ' Only a user click on the box writes the lock flag to the model; Checked values set by
        ' BloccaTestiCollegati or CmdScegliPunto1_Click are display only.
        If sender.focused = True Then
            If sender.name = "CkBloccatoPunto1" Then
                C_RaffConDeumidificazione.Punto1.Bloccato(True) = sender.Checked
            ElseIf sender.name = "CkBloccatoPunto2" Then
                C_RaffConDeumidificazione.Punto2.Bloccato(True) = sender.Checked
            End If
        End If
        AggiornaCaselleTesto(True)
        ' Rilettura skips the recalculation while the flag is set, so several lock changes don't
        ' each cause a calculation.
        If Not Rilettura Then Ricalcola()
    End Sub

    ''' <summary>
    ''' Each check box shows or hides its matching text box; checks made from code, for example by
    ''' AggiornaVibilitaTesti or by the EnabledChanged handler, change visibility only.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPortata1.CheckedChanged, CkTemperatura2.CheckedChanged, CkUR2.CheckedChanged, CkTitolo2.CheckedChanged, CkPotenzaTotale.CheckedChanged, CkPotenzaTermicaBatteria.CheckedChanged, CkFattoreByPass.CheckedChanged, CkTemperaturaBat.CheckedChanged
        Select Case sender.name
            Case "CkPortata1"
                TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2"
                TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"
                TxtUR2.Visible = sender.checked
            Case "CkTitolo2"
                TxtTitolo2.Visible = sender.checked
            Case "CkTemperaturaBat"
                TxtTemperaturaBat.Visible = sender.checked
            Case "CkPotenzaTotale"
                TxtPotenzaTotale.Visible = sender.checked
            Case "CkFattoreByPass"
                TxtFattoreByPass.Visible = sender.checked
            Case "CkPotenzaTermicaBatteria"
                TxtPotenzaTermicaBatteria.Visible = sender.checked
        End Select
        ' Only a user click goes on to validate the chosen combination and recalculate.
        If sender.focused = False Then
            Exit Sub
        End If
        VerificaControlliSelezionati()
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Indeterminate marks point 2 as invalid: the error label appears and its inputs and the water
    ''' group are locked.
    ''' </summary>
    Private Sub CkPunto2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPunto2.CheckStateChanged
        If CkPunto2.CheckState = CheckState.Indeterminate Then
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
        ' With point 2 checked and no inlet flow chosen, the four power and battery options are
        ' disabled; CkDatiAcqua_EnabledChanged then unchecks them and hides their text boxes.
        If CkPunto2.CheckState = CheckState.Checked And CkPortata1.Checked = False Then
            CkPotenzaTotale.Enabled = False
            CkPotenzaTermicaBatteria.Enabled = False
            CkFattoreByPass.Enabled = False
            CkTemperaturaBat.Enabled = False
        Else
            CkPotenzaTotale.Enabled = True
            CkPotenzaTermicaBatteria.Enabled = True
            CkFattoreByPass.Enabled = True
            CkTemperaturaBat.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps a disabled option from staying selected, so hidden inputs never take part in the
    ''' calculation.
    ''' </summary>
    Private Sub CkDatiAcqua_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTemperaturaBat.EnabledChanged, CkPotenzaTotale.EnabledChanged, CkPotenzaTermicaBatteria.EnabledChanged, CkFattoreByPass.EnabledChanged
        If sender.Enabled = False Then
            sender.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Linked-point labels are filled by AggiornaEtichetteFormCor; an empty text hides the label
    ''' for a point with no link.
    ''' </summary>
    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiEtichettaCollegata1.TextChanged, EtiEtichettaCollegata2.TextChanged
        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Brings point 2's check boxes into line with the model's link. First all three are unchecked
    ''' and enabled, then the linked parameter code picks what is locked.
    ''' </summary>
    Friend Sub BloccaTestiCollegati()
        CkTitolo2.Checked = False
        CkTitolo2.Enabled = True
        CkTemperatura2.Checked = False
        CkTemperatura2.Enabled = True
        CkUR2.Checked = False
        CkUR2.Enabled = True
        CkBloccatoPunto1.Checked = C_RaffConDeumidificazione.Punto1.Bloccato(True)
        If C_RaffConDeumidificazione.Punto2.Bloccato(True) Then
            ' "TU" locks the whole point; "TI", "TE" and "UR" each disable only the title,
            ' temperature or humidity box, and the other two stay unchecked but enabled from the
            ' reset above.
            If C_RaffConDeumidificazione.Punto2.ParametroCollegato(True) = "TU" Then
                CkBloccatoPunto2.Checked = C_RaffConDeumidificazione.Punto2.Bloccato(True)
            ElseIf C_RaffConDeumidificazione.Punto2.ParametroCollegato(True) = "TI" Then
                CkTitolo2.Checked = False
                CkTitolo2.Enabled = False
            ElseIf C_RaffConDeumidificazione.Punto2.ParametroCollegato(True) = "TE" Then
                CkTemperatura2.Checked = False
                CkTemperatura2.Enabled = False
            ElseIf C_RaffConDeumidificazione.Punto2.ParametroCollegato(True) = "UR" Then
                CkUR2.Checked = False
                CkUR2.Enabled = False
            End If
        Else
            CkBloccatoPunto2.Checked = False
            CkTitolo2.Checked = True
            CkTitolo2.Enabled = True
            CkTemperatura2.Checked = True
            CkTemperatura2.Enabled = True
            CkUR2.Checked = True
            CkUR2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the model calculation succeeds. The result is also stored in
    ''' CalcoloEffettuato, so other code can read whether the current values are valid.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            CmdSalva.Enabled = False
            C_RaffConDeumidificazione.CalcoloEffettuato = C_RaffConDeumidificazione.CalcolaTrasformazione()
            If C_RaffConDeumidificazione.CalcoloEffettuato = False Then
                ' On failure the model's error text is shown in the main window and Save stays
                ' disabled.
                EtiMsg(C_RaffConDeumidificazione.DatoErrore, 0, My.Forms.MdiInizio)
                Return False
            Else
                EtiMsg("", -1, My.Forms.MdiInizio)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            AggiornaEtichetteFormCor()
            My.Forms.FrmGrafico.Grafico.Refresh()
        End Try
        ' Reached only on success; early returns leave the previous error table as it was.
        TabDatiErrori.Clear()
        CmdSalva.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' Applies a preset that names the inputs to use, for example "CkPo_Tb_Fb" checks flow, bypass
    ''' factor and battery temperature and unchecks the other five. Any unknown code leaves only
    ''' flow checked.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        Select Case Codice
            Case "CkT2_PB_PT"
                CkPortata1.Checked = False
                CkTemperatura2.Checked = True
                CkUR2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = True
                CkPotenzaTermicaBatteria.Checked = True
                CkFattoreByPass.Checked = False
                CkTemperaturaBat.Checked = False
            Case "CkPo_PB_PT"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkUR2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = True
                CkPotenzaTermicaBatteria.Checked = True
                CkFattoreByPass.Checked = False
                CkTemperaturaBat.Checked = True
            Case "CkPo_Tb_Fb"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkUR2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = False
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = True
                CkTemperaturaBat.Checked = True
            Case "CkP2_Por"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = True
                CkUR2.Checked = True
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = False
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = False
                CkTemperaturaBat.Checked = False
            Case "CkX2_Po_Fb"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkUR2.Checked = False
                CkTitolo2.Checked = True
                CkPotenzaTotale.Checked = False
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = True
                CkTemperaturaBat.Checked = False
            Case "CkX2_Tb_PT"
                CkPortata1.Checked = False
                CkTemperatura2.Checked = False
                CkUR2.Checked = False
                CkTitolo2.Checked = True
                CkPotenzaTotale.Checked = True
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = False
                CkTemperaturaBat.Checked = True
            Case "CkT2_Po_Fb"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = True
                CkUR2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = False
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = True
                CkTemperaturaBat.Checked = False
            Case Else
                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkUR2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = False
                CkPotenzaTermicaBatteria.Checked = False
                CkFattoreByPass.Checked = False
                CkTemperaturaBat.Checked = False
        End Select
        ' Each Checked assignment above has already toggled its text box through
        ' CkCaselleTesto_CheckedChanged; the combination is validated once at the end.
        VerificaControlliSelezionati()
    End Sub

    ''' <summary>
    ''' Copies the model's computed values into the result labels; it is called from the Finally
    ''' block of Ricalcola.
    ''' </summary>
    Private Sub AggiornaEtichetteFormCor()
        EtiEtichettaCollegata1.Text = C_RaffConDeumidificazione.Punto1.EtichettaPuntoCollegato
        EtiEtichettaCollegata2.Text = C_RaffConDeumidificazione.Punto2.EtichettaPuntoCollegato
        Try
            ' Point 1's temperature and humidity labels keep their last value when the model
            ' reports ValoreErrato; point 2's labels are updated without this check.
            If C_RaffConDeumidificazione.Punto1.T <> C_RaffConDeumidificazione.Punto1.ValoreErrato Then
                AggiornaEtichetta(C_RaffConDeumidificazione.Punto1.T, EtiTemperatura1, -1000)
            End If
            If C_RaffConDeumidificazione.Punto1.UR100 <> C_RaffConDeumidificazione.Punto1.ValoreErrato Then
                AggiornaEtichetta(C_RaffConDeumidificazione.Punto1.UR100, EtiUR1, -1000)
            End If
            AggiornaEtichetta(C_RaffConDeumidificazione.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)

            AggiornaEtichetta(C_RaffConDeumidificazione.Punto2.T, EtiTemperatura2, -1000)
            AggiornaEtichetta(C_RaffConDeumidificazione.Punto2.UR100, EtiUR2, -1000)
            ' The title is multiplied by 1000 before display, so 0.0085 appears as 8.5.
            AggiornaEtichetta(C_RaffConDeumidificazione.Punto2.x * 1000, EtiTitolo2, -1000)

            AggiornaEtichetta(C_RaffConDeumidificazione.PotenzaTermicaBatteria_B, EtiPotenzaTermicaBatteria, -1000)
            AggiornaEtichetta(C_RaffConDeumidificazione.PotTot, EtiPotenzaTotale, -1000)
            AggiornaEtichetta(C_RaffConDeumidificazione.FattByPass_B, EtiFattoreByPass, -1000)
            AggiornaEtichetta(C_RaffConDeumidificazione.TempBatt, EtiTemperaturaBat, -1000)

            AggiornaEtichetta(C_RaffConDeumidificazione.PortataCondensa(False), EtiPortataCondensa, -1000)
            AggiornaEtichetta(C_RaffConDeumidificazione.FattoreTermico_B, EtiFattoreTermico, -1000)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

    End Sub


End Class
