' Lets the user enter an interior and an exterior air point, as temperature and relative humidity
' at a chosen altitude, and computes their properties through two ClsPuntoDiagramma objects,
' showing the results of whichever point the two paired check boxes select. On load each point is
' filled from a stored PINT/PEST row when LeggiDatiPuntoMemorizzato finds one, otherwise from
' default values tagged SING. Edits to the boxes and the altitude go into the point objects and
' rerun CalcolaValori. A shared click handler saves points into PuntiTrattamentoCor under
' PINT/PEST tags and sets what the chart draws. Rows still tagged SING are deleted when the form
' opens and closes, so temporary points do not outlive the form.
Option Explicit On
Public Class FrmPuntiAmbienti

    ''' <summary>
    ''' Sentinel meaning "value not given": the load step treats any temperature or humidity that is
    ''' not above -2000 as missing.
    ''' </summary>
    Dim ValoreErrato As Integer = -2000
    ''' <summary>
    ''' Both points live as long as the form and are shared by every handler. Their default-indexer
    ''' value, PuntoCorXXX(True), is the code used to find their rows in PuntiTrattamentoCor.
    ''' </summary>
    Dim PuntoCorEST As New ClsPuntoDiagramma        ' dati del punto corrente
    Dim PuntoCorINT As New ClsPuntoDiagramma        ' dati del punto corrente

    Private Sub FrmPuntiAmbienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Removes temporary SING rows left from an earlier opening before new ones can appear. The
        ' rows are only marked Deleted here and stay so until a later AcceptChanges, while Select
        ' already skips them.
        Dim row_Dati() As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")
        For Each MyRow As DataRow In row_Dati
            MyRow.Delete()
        Next

        ' ****************  inizio memorizzazione PUNTO INT
        Dim T_PintDB, UR_PintDB As Single
        ' Seeded with the sentinel, so a value the read leaves untouched stays recognisable as
        ' missing.
        T_PintDB = ValoreErrato
        UR_PintDB = ValoreErrato
        ' A stored interior point takes the PINT code and the INT label. Otherwise the point
        ' starts at 25 and 50 under the temporary SING tag, so a first run shows 25 and 50 in the
        ' boxes.
        If LeggiDatiPuntoMemorizzato("PINT", T_PintDB, UR_PintDB) Then
            PuntoCorINT(True) = "PINT"
            PuntoCorINT.Etichetta(True) = "INT"
            PuntoCorINT.Temperatura(False) = T_PintDB
            PuntoCorINT.UmiditaRelativa(True) = UR_PintDB
        Else
            PuntoCorINT.Etichetta(True) = "XI"
            PuntoCorINT.EtichettaPredefinita = "SING"
            PuntoCorINT.Temperatura(False) = 25
            PuntoCorINT.UmiditaRelativa(False) = 50
        End If
        ' ****************  fine memorizzazione PUNTO INT

        ' ****************  inizio memorizzazione PUNTO EST
        Dim T_PestDB, UR_PestDB As Single
        T_PestDB = ValoreErrato
        UR_PestDB = ValoreErrato
        ' Same steps for the exterior point: PEST/EST when stored, 31 and 65 as defaults.
        If LeggiDatiPuntoMemorizzato("PEST", T_PestDB, UR_PestDB) Then
            PuntoCorEST(True) = "PEST"
            PuntoCorEST.Etichetta(True) = "EST"
            PuntoCorEST.Temperatura(False) = T_PestDB
            PuntoCorEST.UmiditaRelativa(False) = UR_PestDB
        Else
            PuntoCorEST.Etichetta(True) = "XE"
            PuntoCorEST.EtichettaPredefinita = "SING"
            PuntoCorEST.Temperatura(False) = 31
            PuntoCorEST.UmiditaRelativa(False) = 65
        End If
        ' ****************  fine memorizzazione PUNTO EST

        ' ****************  inizio aggiorno valori in form PUNTO INT
        If PuntoCorINT.Temperatura(True) > ValoreErrato Then
            ' For each value the point wins when it is above the sentinel and is copied into the
            ' box. Only a missing value is taken back from the box's design-time text. Setting
            ' Text here does not trigger a recalculation, because ValoreCambiato_TextChanged
            ' ignores unfocused boxes.
            TxtT_Bs_Int.Text = PuntoCorINT.Temperatura(True).ToString
        Else
            PuntoCorINT.Temperatura(False) = Single.Parse(TxtT_Bs_Int.Text)
        End If
        If PuntoCorINT.UmiditaRelativa(True) > ValoreErrato Then
            Txt_UR100_Int.Text = PuntoCorINT.UmiditaRelativa(True).ToString
        Else
            PuntoCorINT.UmiditaRelativa(False) = Single.Parse(Txt_UR100_Int.Text)
        End If
        ' ****************  fine aggiorno valori in form PUNTO INT

        ' ****************  inizio aggiorno valori in form PUNTO EST
        If PuntoCorEST.Temperatura(True) > ValoreErrato Then
            TxtT_Bs_Est.Text = PuntoCorEST.Temperatura(True).ToString
        Else
            PuntoCorEST.Temperatura(False) = Single.Parse(TxtT_Bs_Est.Text)
        End If
        If PuntoCorEST.UmiditaRelativa(True) > ValoreErrato Then
            Txt_UR100_Est.Text = PuntoCorEST.UmiditaRelativa(True).ToString
        Else
            PuntoCorEST.UmiditaRelativa(False) = Single.Parse(Txt_UR100_Est.Text)
        End If
        ' ****************  fine aggiorno valori in form PUNTO EST

        Dim QuotaDiagramma As Integer = Convert.ToInt32(NUQuota.Value)
        ' The pressure label depends only on altitude. This block is repeated in
        ' NUQuota_ValueChanged, so both copies must be changed together.
        EtiPressAtm.Text = PressioneAtmosferica(QuotaDiagramma, 2).ToString("N0")

        ' Chart options are allowed only when the form's altitude equals the diagram's. At any
        ' other altitude they are unchecked and then disabled; unchecking raises CmdCalcola_Click,
        ' which also clears the points' drawing flags.
        If QuotaDiagramma = DatiLimitiDiagramma.Quota Then
            CkLineeGrafico.Enabled = True
            CkGraficoEtichetta.Enabled = True
        Else
            CkLineeGrafico.Checked = False
            CkGraficoEtichetta.Checked = False
            CkLineeGrafico.Enabled = False
            CkGraficoEtichetta.Enabled = False
        End If
        ' Computes both points and fills the labels for the selected one.
        CalcolaValori()
    End Sub
    Private Sub ValoreCambiato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtT_Bs_Int.TextChanged, _
            TxtT_Bs_Est.TextChanged, Txt_UR100_Est.TextChanged, Txt_UR100_Int.TextChanged

        ' Only user typing goes on: text set from code, as in the load step, arrives on an
        ' unfocused box and is ignored. sender is late-bound, so the names tested below must match
        ' the designer's control names.
        If sender.focused = False Then Exit Sub

        ' A text that is not a number, such as an empty box or a lone sign while typing, leaves the
        ' value as not given (ValoreErrato), so the point is not calculated until a number is typed.
        Dim Valore As Single = ValoreErrato
        Try
            Valore = Single.Parse(sender.Text)
        Catch ex As FormatException
        End Try
        ' The box name decides which point and which property receive the value. For example,
        ' clearing TxtT_Bs_Int sets the interior temperature to -2000.
        Select Case sender.name
            Case "TxtT_Bs_Est"
                PuntoCorEST.Temperatura(False) = Valore
            Case "TxtT_Bs_Int"
                PuntoCorINT.Temperatura(False) = Valore
            Case "Txt_UR100_Est"
                PuntoCorEST.UmiditaRelativa(False) = Valore
            Case "Txt_UR100_Int"
                PuntoCorINT.UmiditaRelativa(False) = Valore
        End Select
        CalcolaValori()
    End Sub
    Private Sub CkCkAriaInterna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkAriaInterna.CheckedChanged, CkAriaEsterna.CheckedChanged
        ' The two boxes work as a pair: ticking one unticks the other. The focus test stops
        ' recursion, because the change made to the other box raises this handler again for an
        ' unfocused control.
        If sender.focused = False Then Exit Sub
        Select Case sender.name
            Case "CkAriaInterna"
                CkAriaEsterna.Checked = Not CkAriaInterna.Checked
            Case "CkAriaEsterna"
                CkAriaInterna.Checked = Not CkAriaEsterna.Checked
        End Select
        CalcolaValori()

    End Sub
    Private Sub NUQuota_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUQuota.ValueChanged
        Dim QuotaDiagramma As Integer = Convert.ToInt32(NUQuota.Value)
        EtiPressAtm.Text = PressioneAtmosferica(QuotaDiagramma, 2).ToString("N0")

        If QuotaDiagramma = DatiLimitiDiagramma.Quota Then
            CkLineeGrafico.Enabled = True
            CkGraficoEtichetta.Enabled = True
        Else
            CkLineeGrafico.Checked = False
            CkGraficoEtichetta.Checked = False
            CkLineeGrafico.Enabled = False
            CkGraficoEtichetta.Enabled = False
        End If
        ' The label and check boxes are always updated, but the points are recalculated only for a
        ' user change, so setting NUQuota from code does not run CalcolaValori.
        If sender.ContainsFocus = False Then Exit Sub

        CalcolaValori()
    End Sub

    ''' <summary>
    ''' One handler serves the save buttons and the chart-option check boxes, dispatched by control
    ''' name. CmdSalva saves both points; CmdSalvaINT and CmdSalvaEST save one each.
    ''' </summary>
    Private Sub CmdCalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCalcola.Click, _
         CmdSalva.Click, CkLineeGrafico.CheckedChanged, CkGraficoEtichetta.CheckedChanged, CkScriveValoriPunto.CheckedChanged, _
         CmdSalvaINT.Click, CmdSalvaEST.Click
        Select Case sender.name
            Case "CmdSalva", "CmdSalvaINT", "CmdSalvaEST"
                If sender.name = "CmdSalva" Or sender.name = "CmdSalvaINT" Then
                    ' Recalculates first, so a point whose inputs are missing or invalid is
                    ' refused before any row is touched.
                    PuntoCorINT.RicalcolaValoriPunto()
                    If PuntoCorINT.CalcoloEffettuato = False Then
                        MsgBox("I dati del Punto Interno sembrano errati - Salvataggio non effettuato", MsgBoxStyle.Critical, "Attenzione")
                    Else
                        ' Rows.Find looks up the table's primary key with the point's current
                        ' code. When no row exists, the point adds itself under PINT and is looked
                        ' up again. If both lookups fail the sub exits, so with CmdSalva the
                        ' exterior point is not saved and the chart is not refreshed.
                        Dim RigaQueryInt As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Find(PuntoCorINT(True))
                        If RigaQueryInt Is Nothing Then
                            PuntoCorINT.AggiungePuntoIntabella("PINT")
                            RigaQueryInt = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Find(PuntoCorINT(True))
                            If RigaQueryInt Is Nothing Then
                                MsgBox("SalvaTaggio punto interno Non effettuato", MsgBoxStyle.Critical, "Attenzione")
                                Exit Sub
                            End If
                        End If
                        ' Retagging both point and row as PINT takes them out of the SING filter
                        ' used by the load step and by CancellaPunti_SING on close, so the saved
                        ' row outlives the form.
                        PuntoCorINT.Etichetta(True) = "INT"
                        PuntoCorINT.EtichettaPredefinita = "PINT"
                        PuntoCorINT(True) = "PINT"
                        RigaQueryInt.Item("CodicePunto") = "PINT"
                        RigaQueryInt.Item("Etichetta") = "INT"
                        RigaQueryInt.Item("EtichettaPredefinita") = "PINT"
                        RigaQueryInt.Item("CodiceTrasformazione") = "PNES"
                        PuntoCorINT.RicalcolaValoriPunto()
                    End If
                End If
                If sender.name = "CmdSalva" Or sender.name = "CmdSalvaEST" Then
                    ' Same steps for the exterior point under PEST and EST.
                    PuntoCorEST.RicalcolaValoriPunto()
                    If PuntoCorEST.CalcoloEffettuato = False Then
                        MsgBox("I dati del Punto Esterno sembrano errati - Salvataggio non effettuato", MsgBoxStyle.Critical, "Attenzione")
                    Else
                        Dim RigaQueryEst As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Find(PuntoCorEST(True))
                        If RigaQueryEst Is Nothing Then
                            PuntoCorEST.AggiungePuntoIntabella("PEST")
                            RigaQueryEst = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Find(PuntoCorEST(True))
                            If RigaQueryEst Is Nothing Then
                                MsgBox("SalvaTaggio punto esterno Non effettuato", MsgBoxStyle.Critical, "Attenzione")
                                Exit Sub
                            End If
                        End If
                        PuntoCorEST.Etichetta(True) = "EST"
                        PuntoCorEST.EtichettaPredefinita = "PEST"
                        PuntoCorEST(True) = "PEST"
                        RigaQueryEst.Item("CodicePunto") = "PEST"
                        RigaQueryEst.Item("Etichetta") = "EST"
                        RigaQueryEst.Item("EtichettaPredefinita") = "PEST"
                        RigaQueryEst.Item("CodiceTrasformazione") = "PNES"
                        PuntoCorEST.RicalcolaValoriPunto()
                    End If
                End If
                Try
                    ' Redraws so the saved points appear with their new labels; drawing errors are
                    ' reported rather than raised.
                    FrmGrafico.Grafico.Refresh()
                Catch ex As Exception
                    MostraErrore(ex, "Aggiorna disegna punto", "")
                End Try
            Case "CmdCalcola"
                CalcolaValori()
            Case "CkGraficoEtichetta"
                Try
                    ' Both points receive the same CheckState, so they follow one chart setting
                    ' together.
                    PuntoCorINT.DisegnaPunto(True) = CkGraficoEtichetta.CheckState
                    PuntoCorEST.DisegnaPunto(True) = CkGraficoEtichetta.CheckState

                    FrmGrafico.Grafico.Refresh()
                Catch ex As Exception
                    MostraErrore(ex, "Aggiorna disegna punto", "")
                End Try

            Case "CkLineeGrafico"
                PuntoCorINT.DisegnaLineePunto(True) = CkLineeGrafico.CheckState
                PuntoCorEST.DisegnaLineePunto(True) = CkLineeGrafico.CheckState
                Try
                    FrmGrafico.Grafico.Refresh()
                Catch ex As Exception
                    MostraErrore(ex, "Aggiorna disegna punto", "")
                End Try

            Case "CkScriveValoriPunto"
                PuntoCorINT.ScriveValoriPunto(True) = CkScriveValoriPunto.CheckState
                PuntoCorEST.ScriveValoriPunto(True) = CkScriveValoriPunto.CheckState
                Try
                    FrmGrafico.Grafico.Refresh()
                Catch ex As Exception
                    MostraErrore(ex, "Aggiorna disegna punto", "")
                End Try

        End Select

    End Sub

    Private Sub AbakCmdSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only retags a point in memory, and only when exactly one of the two boxes is checked; no
        ' row in PuntiTrattamentoCor is changed here.
        If CkAriaInterna.Checked = True And CkAriaEsterna.Checked = False Then
            ' memorizzo punto interno
            PuntoCorINT.Etichetta(True) = "INT"
            PuntoCorINT.EtichettaPredefinita = "PINT"
        ElseIf CkAriaInterna.Checked = False And CkAriaEsterna.Checked = True Then
            ' memorizzo punto esterno
            PuntoCorEST.Etichetta(True) = "EST"
            PuntoCorEST.EtichettaPredefinita = "PEST"
        End If
        FrmGrafico.Grafico.Refresh()
    End Sub
    Private Sub CalcolaValori(Optional ByVal Punto As String = "Tutti")
        'Punto  = "INT"   calcola e aggiorna dati punto interno
        '         "EST"   calcola e aggiorna dati punto esterno
        '         "Tutti" calcola e aggiorna dati punto interno e punto esterno
        MsgBarra("Calcolo Valori", 0, Me)
        ' Labels are cleared first, so a point that fails to calculate leaves them empty instead
        ' of showing old values.
        AzzeraEtichettePunto_cost()
        If Punto = "Tutti" Or Punto = "INT" Then
            ' Altitude is copied from NUQuota before each recalculation, so the results use the
            ' current spinner value.
            PuntoCorINT.Quota(True) = Convert.ToInt32(NUQuota.Value) ' imposto la quota in base all'effettivo valore della quota (in m)
            PuntoCorINT.RicalcolaValoriPunto()
            Try
                If PuntoCorINT.CalcoloEffettuato = True Then
                    MsgBarra("Pronto", 0, Me)
                Else
                    MsgBarra(PuntoCorINT.DatoErrore, 0, Me)
                End If
            Catch ex As Exception
                MostraErrore(ex, "Calcolo Valori Errore nei calcoli", "")
            End Try
        End If
        If Punto = "Tutti" Or Punto = "EST" Then
            PuntoCorEST.Quota(True) = Convert.ToInt32(NUQuota.Value) ' imposto la quota in base all'effettivo valore della quota (in m)
            PuntoCorEST.RicalcolaValoriPunto()
            Try
                If PuntoCorEST.CalcoloEffettuato = True Then
                    MsgBarra("Pronto", 0, Me)
                Else
                    MsgBarra(PuntoCorEST.DatoErrore, 0, Me)
                End If
            Catch ex As Exception
                MostraErrore(ex, "Calcolo Valori Errore nei calcoli", "")
            End Try
        End If
        ' The exterior point is tried first. The interior one is shown only if its box is checked
        ' and the exterior one was not shown. If neither applies, the labels stay empty.
        If CkAriaEsterna.Checked = True And PuntoCorEST.CalcoloEffettuato = True Then
            AggiornaEtichettePunto_cost(PuntoCorEST)
        ElseIf CkAriaInterna.Checked = True And PuntoCorINT.CalcoloEffettuato = True Then
            AggiornaEtichettePunto_cost(PuntoCorINT)
        End If

        ' Redraws the chart only when one of the drawing options for these points is on.
        If CkGraficoEtichetta.Checked = True Or CkLineeGrafico.Checked = True Then
            FrmGrafico.Grafico.Refresh()
        End If

        MsgBarra("", 0, Me)
    End Sub

    Private Function AggiornaEtichettePunto_cost(ByVal PUNTO As ClsPuntoDiagramma) As Boolean
        Try
            ' EtiPressAtm is overwritten here with the point's own pressure. An exception stops at
            ' the failing label, leaves the later labels empty from the earlier clearing, and
            ' returns False.
            AggiornaEtichetta(PUNTO.PresAtm, EtiPressAtm, -1000)
            AggiornaEtichetta(PUNTO.h, EtiHInt, -1000)
            AggiornaEtichetta(PUNTO.x1000, EtiXInt, -1000)
            AggiornaEtichetta(PUNTO.T, EtiT_bsInt, -1000)
            AggiornaEtichetta(PUNTO.UR100, EtiURInt, -1000)
            AggiornaEtichetta(PUNTO.t_Bu, EtiT_buInt, -1000)
            AggiornaEtichetta(PUNTO.t_Sa, EtiT_saInt, -1000)
            AggiornaEtichetta(PUNTO.t_Ru, EtiT_dsInt, -1000)
            AggiornaEtichetta(PUNTO.vs, EtiV_sInt, -1000)
            AggiornaEtichetta(PUNTO.pvSat, EtiPvSatInt, 2)
            AggiornaEtichetta(PUNTO.pv, EtiPvInt, 2)

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            Return False
        End Try
        Return True
    End Function

    Private Sub AzzeraEtichettePunto_cost()
        '  questa procedura azzera le etichette calcolate
        Try
            ' EtiPressAtm is not cleared because it depends only on altitude and is set by the
            ' load and NUQuota handlers.
            EtiXInt.Text = ""
            EtiHInt.Text = ""
            EtiT_buInt.Text = ""
            EtiT_bsInt.Text = ""
            EtiURInt.Text = ""
            EtiT_saInt.Text = ""
            EtiT_dsInt.Text = ""
            EtiV_sInt.Text = ""
            EtiPvInt.Text = ""
            EtiPvSatInt.Text = ""
        Catch ex As Exception
            MostraErrore(ex, "Calcolo Valori Azzera Valori", "")
        End Try
    End Sub
    Private Sub CmdCancela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        ' Deletes the saved row of the selected point. The "Int" and "EST" spellings must match
        ' the tests in CancellaPunti_SING.
        If CkAriaInterna.Checked = True Then
            CancellaPunti_SING("Int")
        ElseIf CkAriaEsterna.Checked = True Then
            CancellaPunti_SING("EST")
        End If
        FrmGrafico.Grafico.Refresh()
    End Sub
    Private Sub FrmPuntiAmbienti_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Removes the temporary rows so the chart no longer draws points that were never saved.
        CancellaPunti_SING()
        FrmGrafico.Grafico.Refresh()
    End Sub

    Private Sub CancellaPunti_SING(Optional ByVal _Punto As String = "Tutti")

        ' "Int" and "EST" delete only a PINT/PEST row whose code equals the point's current code,
        ' so an interior point still on a temporary code deletes nothing. The default case removes
        ' SING rows that belong to either point.
        If _Punto = "Int" Then
            Dim row_Dati() As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto = 'PINT'")
            For Each MyRow As DataRow In row_Dati
                If MyRow.Item("CodicePunto") = PuntoCorINT(True) Then
                    MyRow.Delete()
                End If
            Next
        ElseIf _Punto = "EST" Then
            Dim row_Dati() As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto = 'PEST'")
            For Each MyRow As DataRow In row_Dati
                If MyRow.Item("CodicePunto") = PuntoCorEST(True) Then
                    MyRow.Delete()
                End If
            Next


        Else
            Dim row_Dati() As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")

            For Each MyRow As DataRow In row_Dati
                If MyRow.Item("CodicePunto") = PuntoCorINT(True) Then
                    MyRow.Delete()
                ElseIf MyRow.Item("CodicePunto") = PuntoCorEST(True) Then
                    MyRow.Delete()
                End If
            Next

        End If
        ' AcceptChanges commits every pending change in the table. It drops the deleted rows,
        ' including those marked on load, and makes the edits from a save the new original values.
        VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

    End Sub
End Class
