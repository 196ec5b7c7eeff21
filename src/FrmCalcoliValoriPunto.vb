''' <summary>
''' A Windows form that computes one moist-air point on the psychrometric diagram from two values
''' typed by the user. A group of checkboxes selects which pair the two boxes hold, such as
''' temperature and relative humidity, or humidity ratio and enthalpy. The altitude comes from
''' NUQuota. Each edit, altitude change or pair change runs CalcolaValori, which builds a
''' ClsPuntoDiagramma, fills the result labels, writes to the status bar through MsgBarra and can
''' redraw FrmGrafico.Grafico. Rows in DsCalcoli.PuntiTrattamentoCor tagged SING are deleted on
''' load, on each calculation and on closing, and the drawing checkboxes rewrite their flags. The
''' last result stays readable through the Friend fields FlagScelto, Temperatura and Umidita.
''' </summary>
Public Class FrmCalcoliValoriPunto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True only by CmdScegli, and set back to False on every activation and by
    ''' CmdAzzeraPunti, so it is True only while the user has pressed Scegli since the form was last
    ''' activated.
    ''' </summary>
    Friend FlagScelto As Boolean = False
    ''' <summary>
    ''' Sentinel for a failed calculation. Field initializers run in order, so Temperatura and
    ''' Umidita below start at -2000. CalcolaValori then overwrites this with the point's own
    ''' sentinel.
    ''' </summary>
    Friend ValoreErrato As Single = -2000
    ''' <summary>
    ''' Dry-bulb temperature of the last successful calculation, or ValoreErrato after a failed one.
    ''' </summary>
    Friend Temperatura As Single = ValoreErrato
    Friend Umidita As Single = ValoreErrato

    ''' <summary>
    ''' Code of the last successfully calculated point; CmdSalva_Click looks the row up by this key,
    ''' and it stays empty until a calculation succeeds.
    ''' </summary>
    Private _CodiceCor As String = ""
    Private Sub FrmCalcoliValoriPunto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Permette di uscire senza salvare nulla
        '
        ' Cancella tutti i valori presenti nella tabella temporanea
        Dim Righe As DataRow()
        ' Select returns an array, so deleting rows inside the loop does not disturb the
        ' iteration.
        Dim rgx As DataRow
        'PuntiTrattamentoCor
        Righe = DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")
        For Each rgx In Righe
            rgx.Delete()
        Next

        ' Ricarica il grafico
        FrmGrafico.Refresh()

    End Sub
    Private Sub FrmCalcoliValoriPunto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim OQuota As Integer
        ' Cancella l'eventuale punto in tabella corrente.
        Dim Righe As DataRow()
        Dim rgx As DataRow
        'PuntiTrattamentoCor
        Righe = DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")
        For Each rgx In Righe
            rgx.Delete()
        Next

        CmdScegli.Visible = True
        CkTemperaturaUmidita.Checked = True
        OQuota = CInt(NUQuota.Value)
        ' The pressure label is set here from the altitude alone; AzzeraEtichettePunto_cost never
        ' clears it, and later calculations overwrite it with the point's PresAtm.
        Me.EtiPressAtm.Text = CStr(PressioneAtmosferica(OQuota, 2).ToString("N0"))

        ' A point is only drawable when the chosen altitude matches the one the diagram was built
        ' for. Unchecking the boxes here raises their CheckedChanged, which runs CmdCalcola_Click
        ' and resets the SING rows' drawing flags.
        If OQuota = DatiLimitiDiagramma.Quota Then
            ' Posso ricalcolare una pressione di quota diversa 
            Me.CkLinee.Enabled = True
            Me.CkGrafico.Enabled = True
        Else
            ' Non posso tracciare punti su un diagramma con pressione diversa
            Me.CkLinee.Checked = False
            Me.CkGrafico.Checked = False
            Me.CkLinee.Enabled = False
            Me.CkGrafico.Enabled = False
        End If

        ' consente di calcolare i valori certamente sapendo dove si è aperta la maschera
        CalcolaValori()
    End Sub
    Private Sub FrmCalcoliValoriPunto_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form comes to the front, any earlier choice is cancelled.
        FlagScelto = False
    End Sub
    Private Sub TxtCella_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtV1.KeyPress, TxtV2.KeyPress
        '
        'Consente l'inserimento solo dei numeri, punto, virgola, cancella verso sinistra e cancella cella precedente
        ' Asc di 46 punto  e 44 virgola
        ' Cancella a sinistra 8
        ' Cancella a destra 24(combinazione di tasti  neg)
        ' 45 segno ( -)
        '
        Dim CodiceTasto As Short
        '
        ' Modifica il carattere in SEP che definisce il separatore del sistema
        CodiceTasto = CShort(Asc(e.KeyChar))
        ' The code is remapped before filtering, so a SepC key is tested as Sep.
        If CodiceTasto = SepC Then CodiceTasto = CShort(Sep)

        ' Controlla gli altri caratteri 
        If CodiceTasto < 48 And CodiceTasto <> 24 And CodiceTasto <> 8 And CodiceTasto <> 45 And CodiceTasto <> 46 And CodiceTasto <> 44 Then
            CodiceTasto = 0
        ElseIf CodiceTasto > 57 Then
            CodiceTasto = 0
        End If
        e.KeyChar = Chr(CodiceTasto)

    End Sub
    Private Sub Tasto_Giu(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtV2.KeyDown, TxtV1.KeyDown
        Dim Nome_Controllo As String
        Dim CodiceTasto As Integer
        Nome_Controllo = CStr(sender.name)
        CodiceTasto = e.KeyValue

        ' Only Enter is handled; all other keys pass through unchanged.
        Select Case CodiceTasto
            Case 13 'esegue la funzione di Tab = enter

                If e.Control = False Then
                    ' Enter moves focus to the other value box whether or not Ctrl is held, so the
                    ' two branches behave the same. Suppressing the key press keeps Enter from
                    ' reaching KeyPress.
                    e.SuppressKeyPress = True ' " questo serve a togliere il segnale enter dal successivo controllo"
                    If Nome_Controllo = "TxtV2" Then
                        TxtV1.Focus()
                    Else
                        TxtV2.Focus()
                    End If
                Else
                    e.SuppressKeyPress = True ' " questo serve a bloccare il beep del windows" quando si preme enter"
                    If Nome_Controllo = "TxtV1" Then
                        TxtV2.Focus()
                    Else
                        TxtV1.Focus()
                    End If
                End If
            Case Else

        End Select
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtV1.Leave, TxtV2.Leave
        ' Together with Controllo_Enter, only the box that has focus is highlighted.
        sender.backcolor = Color.White
    End Sub
    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtV1.Enter, TxtV2.Enter
        sender.backcolor = Color.LightYellow
    End Sub
    ''' <summary>
    ''' One handler for the Calcola button and the three drawing checkboxes; it branches on the
    ''' sender's Name.
    ''' </summary>
    Private Sub CmdCalcola_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcola.Click _
                                                                                 , CkGrafico.CheckedChanged _
                                                                                 , CkLinee.CheckedChanged _
                                                                                 , CkScriveValoriPunto.CheckedChanged
        '
        Dim NomeObj As Object
        Dim SqlWhere As String
        Dim rgxs As DataRow()
        Dim Rgx As DataRow

        NomeObj = sender.name
        ' The button recalculates from scratch, while the checkboxes only change how the existing
        ' point is drawn, without recalculating.
        If NomeObj = "CmdCalcola" Then
            CalcolaValori()
        ElseIf NomeObj = "CkGrafico" Then
            '
            ' Modifica il valore di "DisegnaPunto" nella tabella punto corrente
            Try
                SqlWhere = "EtichettaPredefinita = 'SING'"
                rgxs = DsCalcoli.PuntiTrattamentoCor.Select(SqlWhere)
                ' Every SING row gets all three flags from the current checkbox states, not just
                ' the one that changed, so the three branches end in the same row state.
                For Each Rgx In rgxs
                    Rgx.Item("DisegnaPunto") = CkGrafico.CheckState
                    Rgx.Item("DisegnaLineePunto") = CkLinee.CheckState
                    Rgx.Item("ScriveValoriPunto") = CkScriveValoriPunto.CheckState
                Next
                FrmGrafico.Grafico.Refresh()

            Catch ex As Exception
                ' Errors are shown to the user and not rethrown, so a failed update leaves the
                ' rows as they were before the failing assignment.
                MostraErrore(ex, "Aggiorna disegna punto", "")
            End Try

        ElseIf NomeObj = "CkLinee" Then
            '
            ' Modifica il valore di "DisegnaLineePunto" nella tabella punto corrente
            Try
                SqlWhere = "EtichettaPredefinita = 'SING'"
                rgxs = DsCalcoli.PuntiTrattamentoCor.Select(SqlWhere)
                For Each Rgx In rgxs
                    Rgx.Item("DisegnaPunto") = CkGrafico.CheckState
                    Rgx.Item("DisegnaLineePunto") = CkLinee.CheckState
                    Rgx.Item("ScriveValoriPunto") = CkScriveValoriPunto.CheckState
                Next
                FrmGrafico.Grafico.Refresh()

            Catch ex As Exception
                MostraErrore(ex, "Aggiorna disegna punto", "")
            End Try
        ElseIf NomeObj = "CkScriveValoriPunto" Then
            ' Cambia la scritta dei valori del punto in grafico
            Try
                SqlWhere = "EtichettaPredefinita = 'SING'"
                rgxs = DsCalcoli.PuntiTrattamentoCor.Select(SqlWhere)
                For Each Rgx In rgxs
                    Rgx.Item("DisegnaPunto") = CkGrafico.CheckState
                    Rgx.Item("DisegnaLineePunto") = CkLinee.CheckState
                    Rgx.Item("ScriveValoriPunto") = CkScriveValoriPunto.CheckState
                Next
                FrmGrafico.Grafico.Refresh()

            Catch ex As Exception
                MostraErrore(ex, "Aggiorna disegna punto", "")
            End Try
        End If
    End Sub
    Private Sub ValoreCambiato_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtV1.TextChanged, TxtV2.TextChanged
        ' Skips changes not made by the user typing, such as text set by code, so only real edits
        ' trigger a recalculation.
        If sender.focused = False Then Exit Sub

        CalcolaValori()
    End Sub
    Private Sub NUQuota_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUQuota.ValueChanged
        Dim Quo As Integer
        Quo = CInt(NUQuota.Value)
        EtiPressAtm.Text = CStr(PressioneAtmosferica(Quo, 2).ToString("N0"))

        If Quo = DatiLimitiDiagramma.Quota Then
            ' Posso ricalcolare una pressione di quota diversa 
            Me.CkLinee.Enabled = True
            Me.CkGrafico.Enabled = True
        Else
            ' Non posso tracciare punti su un diagramma con pressione diversa
            Me.CkLinee.Checked = False
            Me.CkGrafico.Checked = False
            Me.CkLinee.Enabled = False
            Me.CkGrafico.Enabled = False
        End If
        ' ContainsFocus is also true when the focus is in a child control, such as the
        ' NumericUpDown's edit box. The labels and checkboxes above are updated even when the
        ' change came from code, but recalculation needs user focus.
        If sender.ContainsFocus = False Then Exit Sub

        CalcolaValori()
    End Sub
    Private Sub Cambiovalore_CK(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTemperaturaUmidita.CheckedChanged _
                                                                                   , CkTemperaturaEntalpia.CheckedChanged _
                                                                                   , CkTitoloEntalpia.CheckedChanged _
                                                                                   , CkTemperaturaTitolo.CheckedChanged _
                                                                                   , CkTitoloTBU.CheckedChanged _
                                                                                   , CkTBS_TBU.CheckedChanged _
                                                                                   , CkTitoloUR.CheckedChanged _
                                                                                   , CkEntalpiaUR.CheckedChanged
        Dim NomeObj As Object
        ' Aggiorna le etichette  
        NomeObj = sender.name
        If NomeObj = "CkTemperaturaUmidita" Then
            Me.EtiV1.Text = "t_bs"
            Me.EtiV2.Text = "UR"
            Me.EtiUM1.Text = "[°C]"
            Me.EtiUM2.Text = " [%] "
            Me.EtiLegenda.Text = "tbs: Temperatura " & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "UR: Umidità Relativa"
        ElseIf NomeObj = "CkTBS_TBU" Then
            Me.EtiV1.Text = "t_bs"
            Me.EtiV2.Text = "t_bu"
            Me.EtiUM1.Text = "[°C]"
            Me.EtiUM2.Text = "[°C]"
            Me.EtiLegenda.Text = "tbs: Temperatura" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "tbu: Temperat. bulbo umido"
        ElseIf NomeObj = "CkTemperaturaTitolo" Then
            Me.EtiV1.Text = "t_bs"
            Me.EtiV2.Text = "x"
            Me.EtiUM1.Text = " [°C] "
            Me.EtiUM2.Text = "[g/kg]"
            Me.EtiLegenda.Text = "tbs: Temperatura" & Chr(10) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "x:  Titolo"
        ElseIf NomeObj = "CkTemperaturaEntalpia" Then
            Me.EtiV1.Text = "t_bs"
            Me.EtiV2.Text = "h"
            Me.EtiUM1.Text = " [°C] "
            Me.EtiUM2.Text = "[kJ/kg]"
            Me.EtiLegenda.Text = "tbs: Temperatura" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "h: Entalpia"

        ElseIf NomeObj = "CkTitoloEntalpia" Then
            Me.EtiV1.Text = "x"
            Me.EtiV2.Text = "h"
            Me.EtiUM1.Text = "[g/kg]"
            Me.EtiUM2.Text = "[kJ/kg]"
            Me.EtiLegenda.Text = "x:  Titolo" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "h: Entalpia"

        ElseIf NomeObj = "CkTitoloTBU" Then
            Me.EtiV1.Text = "x"
            Me.EtiV2.Text = "tbu"
            Me.EtiUM1.Text = "[g/kg]"
            Me.EtiUM2.Text = "[°C]"
            Me.EtiLegenda.Text = "x:  Titolo" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "tbu: Temperat. bulbo umido"
        ElseIf NomeObj = "CkTitoloUR" Then
            Me.EtiV1.Text = "x"
            Me.EtiV2.Text = "U.R."
            Me.EtiUM1.Text = "[g/kg]"
            Me.EtiUM2.Text = "[%]"
            Me.EtiLegenda.Text = "x:  Titolo" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "UR: Umidità Relativa"
        ElseIf NomeObj = "CkEntalpiaUR" Then
            Me.EtiV1.Text = "h"
            Me.EtiV2.Text = "U.R."
            Me.EtiUM1.Text = "[kJ/kg]"
            Me.EtiUM2.Text = "[%]"
            Me.EtiLegenda.Text = "h:  Entalipia" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Me.EtiLegenda.Text = Me.EtiLegenda.Text & "UR: Umidità Relativa"
        End If

        ' Programmatic changes, such as the Load handler checking CkTemperaturaUmidita, only
        ' update the labels; a recalculation needs the checkbox to have focus.
        If sender.focused = True Then CalcolaValori()
    End Sub


    Private Sub CalcolaValori()
        Dim Punto As ClsPuntoDiagramma
        Dim OldBar As String
        Dim NuovoStato As Short
        Dim TestoValore As String
        Dim Valore1 As Single
        Dim Valore2 As Single
        Dim Quo As Integer

        ' The status bar shows "Calcolo Valori" while working, then "Pronto" or the point's error
        ' text, and is cleared at the end.
        OldBar = "Calcolo Valori"
        NuovoStato = 0
        MsgBarra(OldBar, NuovoStato, Me)
        '
        'CALCOLO
        ' Cancella tutti i valori presenti nella tabella temporanea
        Dim Righe As DataRow()
        Dim rgx As DataRow
        'PuntiTrattamentoCor
        Righe = DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")
        For Each rgx In Righe
            rgx.Delete()
        Next

        ' Azzera le etichette  
        AzzeraEtichettePunto_cost()
        ' Crea un punto vuoto 
        Punto = New ClsPuntoDiagramma()
        ' From here on, the form's sentinel is whatever ClsPuntoDiagramma uses.
        ValoreErrato = Punto.ValoreErrato
        Punto.Etichetta(True) = "X"
        Punto.EtichettaPredefinita = "SING"
        Quo = CInt(Me.NUQuota.Value)
        ' The point is built at the altitude in NUQuota, so its pressure can differ from the
        ' diagram's when the drawing checkboxes are disabled.
        Punto.Quota(True) = Quo

        Punto.DisegnaPunto(True) = CBool(Me.CkGrafico.CheckState)
        Punto.DisegnaLineePunto(True) = CBool(Me.CkLinee.CheckState)
        Try
            ' Val reads only a period as the decimal separator and stops at the first character it
            ' cannot use. So "23,5" becomes "23.5" and then 23.5, "1,2,3" gives 1.2, and empty
            ' text gives 0.
            TestoValore = Me.TxtV1.Text.Replace(",", ".")
            Valore1 = CSng(Val(TestoValore))
            TestoValore = Me.TxtV2.Text.Replace(",", ".")
            Valore2 = CSng(Val(TestoValore))

            ' lo scrive nel tipo inserito
            If Me.CkTemperaturaTitolo.Checked = True Then
                ' tplo
                Punto.Temperatura(False) = Valore1
                Punto.Titolo(True) = Valore2
            ElseIf Me.CkTemperaturaEntalpia.Checked = True Then
                'tpH
                Punto.Temperatura(False) = Valore1
                Punto.Entalpia(True) = Valore2
            ElseIf Me.CkTemperaturaUmidita.Checked = True Then
                ' tpUR
                Punto.Temperatura(False) = Valore1
                Punto.UmiditaRelativa(True) = Valore2

            ElseIf Me.CkTBS_TBU.Checked = True Then
                Punto.Temperatura(False) = Valore1
                Punto.TemperaturaBU(True) = Valore2

            ElseIf Me.CkTitoloEntalpia.Checked = True Then
                Punto.Titolo(False) = Valore1
                Punto.Entalpia(True) = Valore2
            ElseIf Me.CkTitoloTBU.Checked = True Then
                Punto.Titolo(False) = Valore1
                Punto.TemperaturaBU(True) = Valore2
            ElseIf Me.CkTitoloUR.Checked = True Then
                Punto.Titolo(False) = Valore1
                Punto.UmiditaRelativa(True) = Valore2
            ElseIf Me.CkEntalpiaUR.Checked = True Then
                Punto.Entalpia(False) = Valore1
                Punto.UmiditaRelativa(True) = Valore2
            End If

            ' On success the key of the calculated point is kept in _CodiceCor for CmdSalva_Click.
            ' On failure only Temperatura and Umidita are reset, so _CodiceCor keeps the previous
            ' code.
            If Punto.CalcoloEffettuato = True Then
                ' In "Punto" Ci sono già tutti i dati 
                Temperatura = Punto.T
                Umidita = Punto.UR100
                _CodiceCor = Punto.CodicePunto(True)

                OldBar = "Pronto"
                NuovoStato = 0
                MsgBarra(OldBar, NuovoStato, Me)
            Else
                Temperatura = ValoreErrato
                Umidita = ValoreErrato
                NuovoStato = 0
                ' The status bar shows the point's own error text instead of "Pronto".
                MsgBarra(Punto.DatoErrore, NuovoStato, Me)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Calcolo Valori Errore nei calcoli", "")
        End Try

        ' Aggiorna etichette
        AggiornaEtichettePunto_cost(Punto)

        ' Redraws only when something about the point is to be drawn.
        If (CkGrafico.Checked Or CkLinee.Checked) Then
            ' Può disegnare il punto temporaneo
            FrmGrafico.Grafico.Refresh()  ' Ricarica il Grafico 
        End If

        OldBar = ""
        NuovoStato = 0
        MsgBarra(OldBar, NuovoStato, Me)

    End Sub
    ''' <summary>
    ''' Copies each computed quantity into its label through AggiornaEtichetta. The pressures pass 2
    ''' as the last argument, the rest pass -1000. It runs after CalcolaValori's try block, so the
    ''' labels are filled even when the calculation threw.
    ''' </summary>
    Private Function AggiornaEtichettePunto_cost(ByVal PUNTO As ClsPuntoDiagramma) As Boolean
        '
        ' Permette di visualizzare i dati del punto passato alcune informazioni
        Dim Valore As Single
        '
        Try

            ' Pressione Atmosferica dipende da eventuale V1 o V2 
            Valore = PUNTO.PresAtm
            ' The pressure label shows the point's PresAtm, replacing the value computed from the
            ' altitude alone.
            AggiornaEtichetta(Valore, Me.EtiPressAtm, -1000)

            ' Entalpia
            Valore = PUNTO.h
            AggiornaEtichetta(Valore, EtiH, -1000)

            ' Titolo
            Valore = PUNTO.x1000
            AggiornaEtichetta(Valore, EtiX, -1000)

            ' Temperatura bulbo secco
            Valore = PUNTO.T
            AggiornaEtichetta(Valore, EtiT_bs, -1000)

            ' Umidita Relativa
            Valore = PUNTO.UR100
            AggiornaEtichetta(Valore, EtiUR, -1000)

            ' Temperatura bulbo umido
            Valore = PUNTO.t_Bu
            AggiornaEtichetta(Valore, EtiT_bu, -1000)

            ' Temperatura saturazione adiabatica
            Valore = PUNTO.t_Sa
            AggiornaEtichetta(Valore, EtiT_sa, -1000)

            ' Temperatura di rugiada
            Valore = PUNTO.t_Ru
            AggiornaEtichetta(Valore, EtiT_ds, -1000)

            ' Calcola Volume Specifico
            Valore = PUNTO.vs
            AggiornaEtichetta(Valore, EtiV_s, -1000)

            ' Calcola Pressione di Saturazione
            Valore = PUNTO.pvSat
            AggiornaEtichetta(Valore, EtiPvSat, 2)

            ' Calcola Pressione parziale di Vapore
            Valore = PUNTO.pv
            AggiornaEtichetta(Valore, EtiPv, 2)

        Catch ex As Exception
            ' An exception stops the sequence: labels before the failing one are already updated,
            ' later ones keep their cleared text, and False is returned.
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Clears the ten result labels so a failed calculation shows no stale values. EtiPressAtm is
    ''' left as it is.
    ''' </summary>
    Private Sub AzzeraEtichettePunto_cost()
        '
        ' Permette di azzerare il valore di tutte le etichette 
        '
        Try
            Me.EtiX.Text = ""
            Me.EtiH.Text = ""
            Me.EtiT_bu.Text = ""
            Me.EtiT_bs.Text = ""
            Me.EtiUR.Text = ""

            Me.EtiT_sa.Text = ""
            Me.EtiT_ds.Text = ""
            Me.EtiV_s.Text = ""
            Me.EtiPv.Text = ""
            Me.EtiPvSat.Text = ""
        Catch ex As Exception
            MostraErrore(ex, "Calcolo Valori Azzera Valori", "")
        End Try
    End Sub

    ''' <summary>
    ''' Only resets FlagScelto; no rows or drawing are touched here.
    ''' </summary>
    Private Sub CmdAzzeraPunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAzzeraPunti.Click
        ' Azzera i punti da visualizzare sulla grafica 

        FlagScelto = False
    End Sub
    Private Sub CmdSalva_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSalva.VisibleChanged
        ' Lo cambia di segno 
        CmdScegli.Visible = CmdSalva.Visible = False
        CmdAzzeraPunti.Visible = CmdSalva.Visible = False
    End Sub
    Private Sub CmdSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        ' Preme salva il punto corrente 
        '
        Dim RigaCor As DataRow

        ' Cerca il punto 
        RigaCor = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodiceCor)
        If RigaCor Is Nothing Then Exit Sub
        '
        FrmSalvaPunto.CodiceCor = _CodiceCor
        ' The code and the row are handed to FrmSalvaPunto before ShowDialog, which blocks until
        ' that dialog closes.
        FrmSalvaPunto.RigaCor = RigaCor
        FrmSalvaPunto.ShowDialog()

    End Sub
    ''' <summary>
    ''' Builds two points with fixed values: an indoor one labelled INT (24 °C, 50%) and an outdoor
    ''' one labelled EST (32 °C, 53%), both at the altitude in NUQuota. Each is drawn without lines
    ''' and has its own line colour. The graph is then redrawn and the status bar cleared.
    ''' </summary>
    Private Sub ABakCmdDatiProva_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Inserisce i dati per interno (24 °C 50%) ed esterno (32 °C 53%) per effettuare dei calcoli di prova 
        Dim Punto As ClsPuntoDiagramma
        Dim PuntoE As ClsPuntoDiagramma
        Dim Quo As Integer

        Try
            Punto = New ClsPuntoDiagramma()
            Punto.Etichetta(True) = "INT"
            Punto.CodicePunto(True) = "PINT"
            Punto.EtichettaPredefinita = "PINT"
            Quo = CInt(Me.NUQuota.Value)
            Punto.Quota(True) = Quo
            Punto.DisegnaPunto(True) = True
            Punto.DisegnaLineePunto(True) = False

            ' As in CalcolaValori, temperature is set first with False, then relative humidity
            ' with True.
            Punto.Temperatura(False) = 24
            Punto.UmiditaRelativa(True) = 50

            Punto.ColoreLinea = Color.Black.ToArgb


            ' esterno
            PuntoE = New ClsPuntoDiagramma()
            PuntoE.Etichetta(True) = "EST"
            PuntoE.CodicePunto(True) = "PEST"
            PuntoE.EtichettaPredefinita = "PEST"
            Quo = CInt(Me.NUQuota.Value)
            PuntoE.Quota(True) = Quo
            PuntoE.DisegnaPunto(True) = True
            PuntoE.DisegnaLineePunto(True) = False

            PuntoE.Temperatura(False) = 32
            PuntoE.UmiditaRelativa(True) = 53

            PuntoE.ColoreLinea = Color.Green.ToArgb


        Catch ex As Exception
            MostraErrore(ex, "Calcolo Valori Errore nei calcoli", "")
        End Try

        ' Runs after the try block, so the graph is redrawn and the status bar cleared even if
        ' building the points threw.
        FrmGrafico.Grafico.Refresh()  ' Ricarica il Grafico 

        Dim OldBar As String
        Dim NuovoStato As Short
        OldBar = ""
        NuovoStato = 0
        MsgBarra(OldBar, NuovoStato, Me)
    End Sub

    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click
        ' Marks that the user accepted the current point; Temperatura and Umidita hold its values,
        ' or ValoreErrato if the last calculation failed.
        FlagScelto = True
    End Sub
End Class
