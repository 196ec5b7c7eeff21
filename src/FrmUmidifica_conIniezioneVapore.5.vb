' Keeps the steam-injection humidification form in step with the chosen calculation mode, a code
' string such as "CkP2_PrA" naming which quantities the user supplies. AggiornaVibilitaTesti ticks
' the matching input checkboxes, AssegnaDatiProva loads sample values for the current mode into
' C_Umidifica, and LeggeTrasformazione infers the mode back from the stored point-2 values. The
' point 1 and point 2 lock checkboxes gate both the checkbox resets and the sample values, so a
' locked point keeps its data. After data changes, AggiornaCaselleTesto runs first, then Ricalcola
' or AggiornaEtichetteFormCor refreshes the results.
Partial Public Class FrmUmidifica_conIniezioneVapore
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' For each mode code, ticks the quantities that mode treats as given. The point-1 flow box
  ''' changes only when point 1 is unlocked, and the point-2 boxes (temperature, relative humidity,
  ''' humidity ratio) only when point 2 is unlocked. The four steam-side boxes are set every time,
  ''' whatever the locks. For example, "CkT2_PrVPrA" with point 2 unlocked ticks Temperatura2 and
  ''' PortataVapore and clears UR2, Titolo2 and the other steam boxes.
  ''' </summary>
  Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
    Select Case Codice
      Case "CkP2_PrA"
        'P1, P2, PortArai (temperatura 2)
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Checked
          Me.CkUR2.CheckState = CheckState.Checked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Unchecked
        Me.CkPotenzaScambiata.CheckState = CheckState.Unchecked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      Case "CkP2_Pt"
        'P1, P2, Potenaza Scambiata 
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Unchecked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Checked
          Me.CkUR2.CheckState = CheckState.Checked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Unchecked
        Me.CkPotenzaScambiata.CheckState = CheckState.Checked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      Case "CkX2_PtPrA"
        'P1, Potenza Scambiata, Portata Aria
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Unchecked
          Me.CkUR2.CheckState = CheckState.Unchecked
          Me.CkTitolo2.CheckState = CheckState.Checked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Unchecked
        Me.CkPotenzaScambiata.CheckState = CheckState.Checked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      Case "CkT2_PrVPrA"
        'P1, P2, Portata Aria
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Checked
          Me.CkUR2.CheckState = CheckState.Unchecked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Checked
        Me.CkPotenzaScambiata.CheckState = CheckState.Unchecked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      ' Point 1, air flow, relative humidity UR2 and steam flow are the givens here.
      Case "CkUR2_PrA"
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Unchecked
          Me.CkUR2.CheckState = CheckState.Checked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Checked
        Me.CkPotenzaScambiata.CheckState = CheckState.Unchecked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      Case "CkPrA_PrVPt"
        'P1, Portadta Aria 1, portata vapore, potenza scambiata
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Unchecked
          Me.CkUR2.CheckState = CheckState.Unchecked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Checked
        Me.CkPotenzaScambiata.CheckState = CheckState.Checked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
      Case "CkPrA_PrVTV"
        'P1, Portata Aria, Portata VApore, Temperatura Vapore
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Unchecked
          Me.CkUR2.CheckState = CheckState.Unchecked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Checked
        Me.CkPotenzaScambiata.CheckState = CheckState.Unchecked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Checked
      ' Reached for "CkP1_PA" and for any unknown code, so only the point-1 flow stays ticked.
      Case Else
        If Not Me.CkBloccatoPunto1.Checked Then Me.CkPortata1.CheckState = CheckState.Checked
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.CkTemperatura2.CheckState = CheckState.Unchecked
          Me.CkTitolo2.CheckState = CheckState.Unchecked
          Me.CkUR2.CheckState = CheckState.Unchecked
        End If
        Me.CkPortataVapore.CheckState = CheckState.Unchecked
        Me.CkPotenzaScambiata.CheckState = CheckState.Unchecked
        Me.CkEntalpiaVapore.CheckState = CheckState.Unchecked
        Me.CkTemperaturaVapore.CheckState = CheckState.Unchecked
    End Select
    ' The check runs after every mode change because a locked point 2 keeps its earlier ticks,
    ' which may now clash.
    Me.VerificaControlliSelezionati()
  End Sub
  ''' <summary>
  ''' Point 2 takes at most two of temperature, humidity ratio and relative humidity. With all three
  ''' ticked (count 3) it shows the error label and disables the three text boxes and the steam
  ''' group. A count of 0, 1 or 2 re-enables them all.
  ''' </summary>
  Private Sub VerificaControlliSelezionati()
    Dim _contacheck As Integer = 0
    If Me.CkTemperatura2.Checked Then _contacheck = _contacheck + 1
    If Me.CkTitolo2.Checked Then _contacheck = _contacheck + 1
    If Me.CkUR2.Checked Then _contacheck = _contacheck + 1
    If _contacheck > 2 Then
      Me.EtiErroreDatiPunto2.Visible = True
      Me.TxtTemperatura2.Enabled = False
      Me.TxtTitolo2.Enabled = False
      Me.TxtUR2.Enabled = False
      Me.GrpDatiVapore.Enabled = False
    Else
      Me.EtiErroreDatiPunto2.Visible = False
      Me.TxtTemperatura2.Enabled = True
      Me.TxtTitolo2.Enabled = True
      Me.TxtUR2.Enabled = True
      Me.GrpDatiVapore.Enabled = True
    End If
  End Sub
  Private Sub AssegnaDatiProva()
    ' The button stays disabled until the fill and the recalculation below have finished.
    Me.CmddatiProva.Enabled = False
    ' Everything is cleared before the sample values go in, so nothing from the previous mode is
    ' left behind.
    Me.C_Umidifica.Azzera(True)

    Call Me.AzzeraCaselleTesto()
    Call Me.AzzeraEtichette()
    Call VBFunzioniGenerali.EtiMsg("", 0, MdiInizio)
    Me.C_Umidifica.Punto1.Etichetta(True) = "A"
    Me.C_Umidifica.Punto2.Etichetta(True) = "B"
    Me.C_Umidifica.PortataCodiceUM(False) = "kgh"

    ' The mode comes from the calculation object, not from the checkboxes, so it must be set
    ' before this runs.
    Select Case Me.C_Umidifica.CK_Dati_Calcolo(True)
      Case "CkP2_PrA"
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mch"
          Me.C_Umidifica.TemperaturaP1(False) = 25
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 2000
        End If
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.C_Umidifica.TemperaturaP2(False) = 26
          Me.C_Umidifica.UmiditaRelativaP2(False) = 60
        End If
      Case "CkP2_Pt"
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "kgh"
          Me.C_Umidifica.TemperaturaP1(False) = 29
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30

        End If
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.C_Umidifica.TemperaturaP2(False) = 29.7
          Me.C_Umidifica.UmiditaRelativaP2(False) = 50
        End If
        ' Steam-side and power values are written whatever the locks, since they belong to no
        ' point.
        Me.C_Umidifica.PotenzaScambiata(False) = 12.5

     Case "CkX2_PtPrA"
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mcs"
          Me.C_Umidifica.TemperaturaP1(False) = 28
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 3
        End If
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.C_Umidifica.TitoloP2(False) = 11
        End If

        Me.C_Umidifica.PotenzaScambiata(False) = 24.4
      Case "CkT2_PrVPrA"
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "lim"
          Me.C_Umidifica.TemperaturaP1(False) = 23
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 55000
        End If
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.C_Umidifica.TemperaturaP2(False) = 24
        End If
        Me.C_Umidifica.PortataVaporePV(False) = 25
      Case "CkUR2_PrA"
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mch"
          Me.C_Umidifica.TemperaturaP1(False) = 20
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 7950
        End If
        If Not Me.CkBloccatoPunto2.Checked Then
          Me.C_Umidifica.UmiditaRelativaP2(False) = 50
        End If
        Me.C_Umidifica.PortataVaporePV(False) = 30
      ' No point-2 values are set: in this mode point 2 is a result, not an input.
      Case "CkPrA_PrVPt"

        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mch"
          Me.C_Umidifica.TemperaturaP1(False) = 24
          Me.C_Umidifica.UmiditaRelativaP1(False) = 40
          Me.C_Umidifica.Punto1.PortataP(False) = 11500
        End If
        Me.C_Umidifica.PortataVaporePV(False) = 90
        Me.C_Umidifica.PotenzaScambiata(False) = 66
      Case "CkPrA_PrVTV"

        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mch"
          Me.C_Umidifica.TemperaturaP1(False) = 24
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 11800
        End If
        Me.C_Umidifica.PortataVaporePV(False) = 94
        Me.C_Umidifica.TemperaturaVapore(False) = 105
      ' The fallback fills only point 1, leaving every other input empty.
      Case Else
        If Not Me.CkBloccatoPunto1.Checked Then
          Me.C_Umidifica.Punto1.CodiceUMP = "mch"
          Me.C_Umidifica.TemperaturaP1(False) = 25
          Me.C_Umidifica.UmiditaRelativaP1(False) = 30
          Me.C_Umidifica.Punto1.PortataP(False) = 500
        End If

    End Select
    ' Text boxes are refreshed from the object first, then the results are recalculated from the
    ' new data.
    Me.AggiornaCaselleTesto(True)
    Me.Ricalcola()
    Me.CmddatiProva.Enabled = True
  End Sub
  ''' <summary>
  ''' Links point 1 to another stored point. If point 1 is already linked, the user must confirm
  ''' removing the link, which clears its supplied values, link code and lock. Answering No leaves
  ''' everything unchanged and opens no dialog.
  ''' </summary>
  Private Sub AbakCollegaPunti(ByRef _Nome As String)
    If Me.C_Umidifica.Punto1.Bloccato(True) Then
      Dim _RP As MsgBoxResult
      _RP = MsgBox("Il punto risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
      If _RP = MsgBoxResult.Yes Then
        Me.C_Umidifica.Punto1.AzzeraValoriForniti()
        Me.C_Umidifica.Punto1.CodicePuntoCollegato = ""
        Me.C_Umidifica.Punto1.Bloccato(True) = False
      Else
        Exit Sub
      End If
    End If
    FrmCollegaPunti.EtiChiamante.Text = _Nome
    FrmCollegaPunti.ClasseCorrente = Me.C_Umidifica
    FrmCollegaPunti.CodiceFiltro = Me.CodiceTras
    ' ShowDialog blocks until the dialog closes, so the lines below read whatever lock state the
    ' dialog left.
    FrmCollegaPunti.ShowDialog()

    ' The lock checkbox is re-synced because the dialog may or may not have set a new link.
    Me.CkBloccatoPunto1.Checked = Me.C_Umidifica.Punto1.Bloccato(True)
    Me.AggiornaCaselleTesto(True)
    Call Me.Ricalcola()
    FrmGrafico.Grafico.Refresh()

  End Sub
  ''' <summary>
  ''' Loads a saved transformation and restores its mode. It returns False if the read fails (with a
  ''' message) or any step of the mode restore throws, and True otherwise.
  ''' </summary>
  Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean
    If Me.C_Umidifica.LeggeTasformazione(_Codice, True) = False Then
      MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
      Return False
    End If
    Try
      Dim ErroreR As Single
      ' Any stored value greater than this marker counts as present.
      ErroreR = Me.C_Umidifica.ValoreErrato
      Me.CkBloccatoPunto1.Checked = Me.C_Umidifica.Punto1.Bloccato(True)
      ' La modalità mostrata segue i valori salvati del punto 2 (i dati del vapore non si salvano).
      Dim Modo As String = If(C_Umidifica.TemperaturaP2(True) > ErroreR, If(C_Umidifica.UmiditaRelativaP2(False) > ErroreR, "CkP2_PrA", "CkT2_PrVPrA"),
        If(C_Umidifica.UmiditaRelativaP2(False) > ErroreR, "CkUR2_PrA", If(C_Umidifica.TitoloP2(False) > ErroreR, "CkX2_PtPrA", "CkP1_PA")))
      MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
      ' The mode is stored in the object before the checkboxes are updated, matching what
      ' AssegnaDatiProva later reads.
      C_Umidifica.CK_Dati_Calcolo(False) = Modo
      AggiornaVibilitaTesti(Modo)
    Catch ex As Exception
      ' On this path the text boxes, labels and chart are not refreshed.
      Return False
    End Try

    Me.AggiornaCaselleTesto(True)
    ' Mostra i risultati salvati senza ricalcolo: senza i dati del vapore il calcolo fallirebbe e svuoterebbe le righe.
    Me.AggiornaEtichetteFormCor()
    FrmGrafico.Grafico.Refresh()
    Return True
  End Function

  ''' <summary>
  ''' Fills the mode lookup table from two parallel arrays: index i pairs a code with its
  ''' description, and Posizione runs from 1 to 8. The loop is bounded by _Codice, so _Dati must be
  ''' at least as long. Any exception, including a missing column, is reported through MostraErrore
  ''' and stops the fill partway.
  ''' </summary>
  Private Sub CaricaDati_Calcolo()

    Try
      Dim _Codice() As String = {"CkP1_PA", "CkP2_Pt", "CkP2_PrA", "CkX2_PtPrA", "CkT2_PrVPrA", "CkUR2_PrA", "CkPrA_PrVPt", "CkPrA_PrVTV"}
      Dim _Dati() As String = {"Punto 1 e Portata Aria", "Punto P2, Potenza Scambiata ", "Punto P2, Portata Aria", "Titolo X2, Potenza Scambiata, Port. Aria", "Temp. T2, Port. Vapore, Portata Aria", "Um. Rel. UR2, Port. Aria", "Port. Aria, Port. Vapore, Pot. Scambiata", "Port. Aria, Port. Vapore, Temper. Vapore"}
      For _Cont As Integer = 0 To _Codice.Count - 1
        Dim r As DataRow = _Tabella_Dati_Calcolo.NewRow()
        With r
          .Item("CodiceTipoTrasformazione") = "UMIV".ToUpper
          .Item("Dato") = _Dati(_Cont)
          .Item("Codice") = _Codice(_Cont)
          .Item("Posizione") = _Cont + 1
        End With
        _Tabella_Dati_Calcolo.Rows.Add(r)
      Next
    Catch ex As Exception
      Call VBFunzioniGenerali.MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")
    End Try
  End Sub
End Class
