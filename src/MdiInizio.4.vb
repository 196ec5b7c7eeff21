' Manages the treatment panels of the main MDI window. ApreQuadro shows one treatment form at a
' time in cell (0,0) of TlpTrasformazioni: it calls VerificaTrasformazioneAperta to take out the
' panel already there, sets the FlagSchema that decides what FrmGraficoSchema_Trasformazione
' draws, and passes the code of a saved treatment. A panel that is replaced is hidden, not closed,
' so it can be shown again later. Other handlers save the psychrometric chart or the schema
' diagram as an image, copy a point picked on the diagram into the mixing panel, redraw the chart
' after edits to some grid columns, and erase the current treatments and project data after two
' confirmations.
Partial Public Class MdiInizio
    Inherits System.Windows.Forms.Form


#Region "VBMDIFUNZIONISpeciali"

    ''' <summary>
    ''' NomeQuadro is a menu or button name. Each case follows the same order: the check-and-remove
    ''' call, MdiParent, adding to cell (0,0), FlagSchema, the code to load, then Show. This means
    ''' the flag and the code are set before the form appears. A name that matches no Case opens
    ''' nothing, but the steps after the Select still run.
    ''' </summary>
    Friend Sub ApreQuadro(ByVal NomeQuadro As String, ByVal _CodiceTrasf As String)

        Dim Operazione As String = ""
        Try

            Select Case NomeQuadro
                Case "MnuMiscela", "CmdMiscela"
                    If Not VerificaTrasformazioneAperta("FrmMiscela") Then

                        FrmMiscela.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmMiscela, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "Miscela"
                        ' Each panel that can load a saved treatment takes _CodiceTrasf; an empty
                        ' code opens a new one.
                        FrmMiscela.CodiceTrasDacaricare = _CodiceTrasf
                        FrmMiscela.Show()
                    End If
                ' MnuRiscTitoloCost, MnuRaffTitoloCost and MnuRiscRaffTitoloCost all open the same
                ' FrmRiscRaffTit_cost with the same schema flag. They differ only in the preset
                ' applied to a new treatment, and MnuRiscRaffTitoloCost applies none.
                Case "MnuRiscTitoloCost"
                    If Not VerificaTrasformazioneAperta("FrmRiscRaffTit_cost") Then

                        FrmRiscRaffTit_cost.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmRiscRaffTit_cost, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "RiscRaffTitoloCost"
                        FrmRiscRaffTit_cost.CodiceTrasDacaricare = _CodiceTrasf
                        FrmRiscRaffTit_cost.Show()
                        ' Heating or cooling is the user's choice only with Potenza, Portata; the
                        ' other modes derive it from the end point.
                        ' Solo per una nuova: una riaperta dalla lista tiene modalità e verso salvati.
                        If _CodiceTrasf = "" Then
                            ' This runs after Show, so the form has gone through its first Load
                            ' before the preset is applied. FindStringExact returns -1 when the
                            ' entry is missing, and that leaves the combo with no selection.
                            FrmRiscRaffTit_cost.CmbDatiIngresso.SelectedIndex = FrmRiscRaffTit_cost.CmbDatiIngresso.FindStringExact("Potenza, Portata")
                            ' PerformClick raises the control's Click just as a user click would,
                            ' so the form's own handler fixes the heating direction.
                            FrmRiscRaffTit_cost.CkRiscaldamento.PerformClick()
                        End If
                    End If
                Case "MnuRaffTitoloCost"
                    If Not VerificaTrasformazioneAperta("FrmRiscRaffTit_cost") Then

                        FrmRiscRaffTit_cost.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmRiscRaffTit_cost, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "RiscRaffTitoloCost"
                        FrmRiscRaffTit_cost.CodiceTrasDacaricare = _CodiceTrasf
                        FrmRiscRaffTit_cost.Show()
                        If _CodiceTrasf = "" Then
                            FrmRiscRaffTit_cost.CmbDatiIngresso.SelectedIndex = FrmRiscRaffTit_cost.CmbDatiIngresso.FindStringExact("Potenza, Portata")
                            FrmRiscRaffTit_cost.CkRaffreddamento.PerformClick()
                        End If
                    End If
                Case "MnuLavoro", "MnuAmbienteImpianto"
                    If Not VerificaTrasformazioneAperta("MnuLavoro") Then
                        ' This panel gets no treatment code, so _CodiceTrasf has no effect here.
                        ' It uses the Impianto schema flag, and so does MnuRettaCarichiEsercizio.
                        FrmAmbiente_Impianto.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmAmbiente_Impianto, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "Impianto"
                        Filtra_DvDatiIngresso("LaCo")
                        FrmAmbiente_Impianto.Show()
                    End If

                Case "MnuUmidifica_conAcquaLiquida"
                    If Not VerificaTrasformazioneAperta("FrmUmidifica_AcquaLiquida") Then

                        FrmUmidifica_conAcquaLiquida.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmUmidifica_conAcquaLiquida, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "Umidifica_conAcquaLiquida"
                        FrmUmidifica_conAcquaLiquida.CodiceTrasDacaricare = _CodiceTrasf
                        FrmUmidifica_conAcquaLiquida.Show()
                    End If
                Case "MnuUmidifica_conIniezioneVapore"
                    If Not VerificaTrasformazioneAperta("FrmUmidifica_conIniezioneVapore") Then

                        FrmUmidifica_conIniezioneVapore.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmUmidifica_conIniezioneVapore, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "Umidifica_conIniezioneVapore"
                        FrmUmidifica_conIniezioneVapore.CodiceTrasDacaricare = _CodiceTrasf
                        FrmUmidifica_conIniezioneVapore.Show()
                    End If
                Case "MnuRaffreddaeDeumidifica"
                    If Not VerificaTrasformazioneAperta("FrmRaffConDeumidificazione") Then

                        FrmRaffConDeumidificazione.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmRaffConDeumidificazione, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "RaffreddaeDeumidifica"
                        FrmRaffConDeumidificazione.CodiceTrasDacaricare = _CodiceTrasf
                        FrmRaffConDeumidificazione.Show()
                    End If
                Case "MnuRiscRaffTitoloCost"
                    If Not VerificaTrasformazioneAperta("FrmRiscRaffTit_cost") Then

                        FrmRiscRaffTit_cost.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmRiscRaffTit_cost, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "RiscRaffTitoloCost"
                        FrmRiscRaffTit_cost.CodiceTrasDacaricare = _CodiceTrasf
                        FrmRiscRaffTit_cost.Show()
                    End If
                Case "MnuUmidificaSaturazioneAdiabatica"
                    If Not VerificaTrasformazioneAperta("frmUmidificaSaturazioneAdiabatica") Then

                        frmUmidificaSaturazioneAdiabatica.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(frmUmidificaSaturazioneAdiabatica, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "UmidificaSaturazioneAdiabatica"
                        frmUmidificaSaturazioneAdiabatica.CodiceTrasDacaricare = _CodiceTrasf
                        frmUmidificaSaturazioneAdiabatica.Show()
                    End If
                Case "MnuRettaAmbiente"
                    If Not VerificaTrasformazioneAperta("frmRettaAmbiente") Then
                        frmRettaAmbiente.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(frmRettaAmbiente, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "RettaCarichiAmbiente"
                        frmRettaAmbiente.CodiceTrasDacaricare = _CodiceTrasf
                        frmRettaAmbiente.Show()
                    End If
                Case "MnuRettaCarichiEsercizio"
                    If Not VerificaTrasformazioneAperta("FrmRettaEsercizio") Then
                        FrmRettaEsercizio.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmRettaEsercizio, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "Impianto"
                        FrmRettaEsercizio.CodiceTrasDacaricare = _CodiceTrasf
                        FrmRettaEsercizio.Show()
                    End If
                Case "MnuUmiditaRelativaCostante"
                    If Not VerificaTrasformazioneAperta("FrmUmiditaRelativaCostante") Then
                        FrmUmiditaRelativaCostante.MdiParent = Me
                        TlpTrasformazioni.Controls.Add(FrmUmiditaRelativaCostante, 0, 0)
                        FrmGraficoSchema_Trasformazione.FlagSchema = "UmiditaRelativaCostante"
                        FrmUmiditaRelativaCostante.CodiceTrasDacaricare = _CodiceTrasf
                        FrmUmiditaRelativaCostante.Show()
                    End If
            End Select

            ' Runs for every NomeQuadro, including when VerificaTrasformazioneAperta returned True
            ' or when no Case matched.
            MnuTrattamenti.Enabled = False

            'Mostro lo schema grafico
            TlpSchemaGrafico.Visible = True
            ' Refresh makes the schema diagram redraw at once with the FlagSchema just set.
            FrmGraficoSchema_Trasformazione.Grafico_Schema.Refresh()
            FrmGraficoSchema_Trasformazione.Show()

            MsgBar("", 0)
        Catch ex As Exception
            MostraErrore(ex, "Apre quadro trasformazione", "")
        End Try

    End Sub

    ''' <summary>
    ''' Only one branch of the chain runs. The first listed form that is in the panel and whose name
    ''' differs from nomeForm is removed and hidden, and the function returns False so the caller
    ''' can add the new form. In any other case the function shows the message box and returns True,
    ''' and the caller then adds nothing.
    ''' </summary>
    Function VerificaTrasformazioneAperta(ByVal nomeForm As String) As Boolean

        ' The first three comparisons ignore case; the later ones are exact, so nomeForm has to
        ' match those spellings character for character.
        If TlpTrasformazioni.Controls.Contains(FrmDati) And nomeForm.ToUpper <> "frmDati".ToUpper Then
            TlpTrasformazioni.Controls.Remove(FrmDati)
            FrmDati.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmMiscela) And nomeForm.ToUpper <> "FrmMiscela".ToUpper Then
            TlpTrasformazioni.Controls.Remove(FrmMiscela)
            FrmMiscela.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmRiscRaffTit_cost) And nomeForm.ToUpper <> "FrmRiscRaffTit_cost".ToUpper Then
            TlpTrasformazioni.Controls.Remove(FrmRiscRaffTit_cost)
            FrmRiscRaffTit_cost.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmRaffConDeumidificazione) And nomeForm <> "FrmRaffConDeumidificazione" Then
            TlpTrasformazioni.Controls.Remove(FrmRaffConDeumidificazione)
            FrmRaffConDeumidificazione.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmUmidifica_conAcquaLiquida) And nomeForm <> "FrmUmidifica_conAcquaLiquida" Then
            TlpTrasformazioni.Controls.Remove(FrmUmidifica_conAcquaLiquida)
            FrmUmidifica_conAcquaLiquida.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmUmidifica_conIniezioneVapore) And nomeForm <> "FrmUmidifica_conIniezioneVapore" Then
            TlpTrasformazioni.Controls.Remove(FrmUmidifica_conIniezioneVapore)
            FrmUmidifica_conIniezioneVapore.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(frmUmidificaSaturazioneAdiabatica) And nomeForm <> "frmUmidificaSaturazioneAdiabatica" Then
            TlpTrasformazioni.Controls.Remove(frmUmidificaSaturazioneAdiabatica)
            frmUmidificaSaturazioneAdiabatica.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(frmRettaAmbiente) And nomeForm <> "frmRettaAmbiente" Then
            TlpTrasformazioni.Controls.Remove(frmRettaAmbiente)
            frmRettaAmbiente.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmAmbiente_Impianto) And nomeForm <> "FrmLavoro" Then
            TlpTrasformazioni.Controls.Remove(FrmAmbiente_Impianto)
            FrmAmbiente_Impianto.Hide()

        ElseIf TlpTrasformazioni.Controls.Contains(FrmRettaEsercizio) And nomeForm <> "FrmRettaEsercizio" Then
            TlpTrasformazioni.Controls.Remove(FrmRettaEsercizio)
            FrmRettaEsercizio.Hide()

        Else
            ' Reached when no listed form other than nomeForm is in the panel. That covers an
            ' empty panel and the case where the form named by nomeForm is already the one
            ' showing.
            MsgBox("Errore: Quadro non presente", MsgBoxStyle.Critical, "Attenzione")
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Saves what the chart control currently shows, at its client size, under the name and
    ''' extension chosen in the dialog.
    ''' </summary>
    Private Sub CmdSalvaImmagine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalvaImmagine.Click
        Try
            Dim filename As String

            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "*.jpg|*.jpg|*.png|*.png|*.bmp|*.bmp"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' A chart with zero width or height makes the Bitmap constructor throw, and
                ' MostraErrore then reports it.
                Dim MiaBitMap As New Bitmap(FrmGrafico.Grafico.ClientSize.Width, FrmGrafico.Grafico.ClientSize.Height)

                ' DrawToBitmap copies the control's rendered surface, so whatever the last paint
                ' drew is what gets saved.
                FrmGrafico.Grafico.DrawToBitmap( _
                    MiaBitMap, _
                    New System.Drawing.Rectangle(0, 0, _
                    FrmGrafico.Grafico.ClientSize.Width, _
                    FrmGrafico.Grafico.ClientSize.Height))

                Dim P As New System.Windows.Forms.PictureBox
                P.Image = MiaBitMap
                filename = SaveFileDialog1.FileName
                P.Image.Save(filename)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Salva Immagine", "")
        End Try


    End Sub

    ''' <summary>
    ''' Toggles the table panel. The caller only asks to switch it and does not need to know its
    ''' current state.
    ''' </summary>
    Friend Sub ApreChiudeTabella()

        If TlpTabella.Visible Then
            TlpTabella.Visible = False
        Else
            TlpTabella.Visible = True
        End If
    End Sub

    Private Sub GrdPuntiTrattamentoCor_CellMouseUp( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
        Handles GrdPuntiTrattamentoCor.CellMouseUp

        ' Commits the pending cell edit on mouse up. A value changed by clicking a cell then
        ' raises CellValueChanged right away, instead of waiting until the cell loses focus.
        GrdPuntiTrattamentoCor.EndEdit()

    End Sub

    Private Sub GrdPuntiTrattamentoCor_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPuntiTrattamentoCor.CellValueChanged

        ' Changes made in code while the grid is not focused, such as when rows are loaded or
        ' filled, return here without redrawing. Only user edits reach the redraw below.
        If sender.focused = False Then Exit Sub

        Try

            'Prendo l'indice colonna cambiata
            Dim ColonnaInAtto = GrdPuntiTrattamentoCor.CurrentCell.ColumnIndex

            'Se cambio una di queste colonne allora ridisegno il grafico.
            Select Case ColonnaInAtto
                Case 13, 14, 15
                    ' Only edits to columns 13, 14 and 15 trigger a chart repaint; edits to any
                    ' other column leave the drawing as it is.
                    FrmGrafico.Grafico.Refresh()
            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub AggiungePuntoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAggiungePunto1.Click, MnuAggiungePunto2.Click
        ' The point clicked on the diagram (SING); without it, as for the right click, nothing is done.
        Dim Punti() As DataRow = DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'SING'")
        If Punti.Length = 0 Then Exit Sub
        ' Both menu items share this handler. The sender's Name decides whether the point fills
        ' the first or the second set of boxes. If several rows are labelled SING, the first one
        ' is used.
        Select Case sender.name
            Case "MnuAggiungePunto1"
                ' The clicked point's temperature and relative humidity go into the mixing panel's boxes.
                ' Each box takes the focus first, as when typed, so FrmMiscela reads it and recalculates.
                FrmMiscela.TxtTemperatura1.Focus()
                FrmMiscela.TxtTemperatura1.Text = Punti(0)("t_bs").ToString
                FrmMiscela.TxtUR1.Focus()
                FrmMiscela.TxtUR1.Text = Punti(0)("UR100").ToString
            Case "MnuAggiungePunto2"
                FrmMiscela.TxtTemperatura2.Focus()
                FrmMiscela.TxtTemperatura2.Text = Punti(0)("t_bs").ToString
                FrmMiscela.TxtUR2.Focus()
                FrmMiscela.TxtUR2.Text = Punti(0)("UR100").ToString
        End Select

    End Sub

    Private Sub MnuAzzeraTrattamenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAzzeraTrattamenti.Click
        ' InputBox returns an empty string on Cancel, so only an answer of S or s continues. The
        ' MsgBox that follows is a second, separate confirmation.
        Dim Risposta = InputBox("Elimino le trasformazioni correnti?", "Attenzione", "N")
        If Risposta.ToUpper <> "S" Then Exit Sub

        Dim Messaggio = "Eliminando le traformazioni correnti " & ControlChars.Cr & _
            "Si eliminano anche " & " i punti correnti" & ControlChars.Cr & _
            "Impossibile annullare" & ControlChars.Cr & _
            "Procedo?"
        If MsgBox(Messaggio, MsgBoxStyle.OkCancel, "Attenzione") = MsgBoxResult.Cancel Then Exit Sub

        'Svuoto il dataset cor
        DsCalcoli.PuntiTrattamentoCor.Clear()
        DsCalcoli.TrasformazioneCor.Clear()
        ' Clearing the whole DataSet after the named tables also empties every other table it
        ' holds; DsProgettoCor is handled the same way below.
        DsCalcoli.Clear()

        DsProgettoCor.Ambienti.Clear()
        DsProgettoCor.Zone.Clear()
        DsProgettoCor.Progetto.Clear()
        DsProgettoCor.Clear()

        ' The stored copies are removed as well as the data in memory, so the cleared state cannot
        ' be reloaded.
        Cancella_DatiProgettoCor_XML()
        Cancella_DatiCalcolor_XML()

        'Me lo elimino e lo ricreo
        CAV_PortateAria_Trasformazioni = Nothing
        ' The shared variable now points to a new instance, so nothing from the deleted treatments
        ' stays in the object it refers to.
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni


        ' The repaint runs on tables that are now empty, so the chart shows no points or
        ' treatments.
        FrmGrafico.Grafico.Refresh()
    End Sub

    Private Sub AbakCmdVaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            FrmScegliLinea.Show()

        Catch ex As Exception
            MostraErrore(ex, "Avvio form Miscela", "")
        End Try


    End Sub

    Private Sub MnuPuntiInMemoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPuntiInMemoria.Click
        ' ShowDialog is modal: the main window waits until the list of stored points is closed.
        FrmPuntiInMemoria.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works like CmdSalvaImmagine_Click, but captures the schema diagram of the current treatment
    ''' instead of the chart.
    ''' </summary>
    Private Sub MnuSalvaSchemaGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSalvaSchemaGrafico.Click
        Try
            Dim filename As String

            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "*.jpg|*.jpg|*.png|*.png|*.bmp|*.bmp"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The bitmap takes the client size of Grafico_Schema at the moment of the click. A
                ' zero size ends in MostraErrore.
                Dim MiaBitMap As New Bitmap(FrmGraficoSchema_Trasformazione.Grafico_Schema.ClientSize.Width, FrmGraficoSchema_Trasformazione.Grafico_Schema.ClientSize.Height)

                FrmGraficoSchema_Trasformazione.Grafico_Schema.DrawToBitmap( _
                    MiaBitMap, _
                    New System.Drawing.Rectangle(0, 0, _
                    FrmGraficoSchema_Trasformazione.Grafico_Schema.ClientSize.Width, _
                    FrmGraficoSchema_Trasformazione.Grafico_Schema.ClientSize.Height))

                Dim P As New System.Windows.Forms.PictureBox
                P.Image = MiaBitMap
                filename = SaveFileDialog1.FileName
                P.Image.Save(filename)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Salva Immagine", "")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the liquid-water humidification panel by the same steps as ApreQuadro. It passes no
    ''' treatment code and does not disable MnuTrattamenti or show the schema panel.
    ''' </summary>
    Private Sub CmdTrasformazioneProva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTrasformazioneProva.Click
        If Not VerificaTrasformazioneAperta("FrmUmidifica_AcquaLiquida") Then
            FrmUmidifica_conAcquaLiquida.MdiParent = Me
            TlpTrasformazioni.Controls.Add(FrmUmidifica_conAcquaLiquida, 0, 0)
            FrmGraficoSchema_Trasformazione.FlagSchema = "Umidifica_conAcquaLiquida"
            FrmUmidifica_conAcquaLiquida.Show()
        End If
    End Sub

    Private Sub MnuCreaDiagramma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCreaDiagramma.Click

        ' Modal as well; MnuCreaDiagramma_Click returns only after FrmDatiDiagrammi is closed.
        FrmDatiDiagrammi.ShowDialog()


    End Sub

#End Region

End Class
