Public Class ClsUmiditaRelativaCostante
  Inherits ClsTrasformazioneBase
  Friend C_PortataAcquaCondensa As New ClsPortata_Punto

  Private _DatoErrore_Routine As String = "Calcolo Trasformazione"
  Private _DatoErrore As String = "Tasformazione ad umidità relativa costante : " & vbNewLine
  Private ReadOnly _CodiceTipoTras As String = "URCo"
  Private _CodiceTrasformazione As String = "URCo00"
  Private _Quota As Integer = 0
  Private _PotenzaTotale As Single = ValoreErrato
  Private _UM_Portata As String
  Private _Tipo_Portata As String
  Private _Cost_Trasf_UM_Portata As Single
  Friend t2 As Single = ValoreErrato
  Friend UR2 As Single = ValoreErrato
  Friend PotTot As Single = ValoreErrato
  Friend PotSens As Single = ValoreErrato

  Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "NESSUNO_")
    'istanzia le variabili punti
    MyBase.New(_CodiceTrasf, "URCo", _CodiceLavoro)
    Try
      CaricaDati_Calcolo()
      'verifica che il codice della trasformazione sia giusto
      _CodiceTrasf = CodiceTrasformazione
      ' Any code not 5 or 6 characters long leaves the constructor before the condensate fluid,
      ' unit, label and colour are set.
      If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub
      C_PortataAcquaCondensa.TipoFluido = "AL"
      C_PortataAcquaCondensa.CodiceUM(True) = "kgh"
      TracciaBreve(True) = "Umidità Relativa Costante"
      ColoreLinea(True) = Color.Blue.ToArgb
      DisegnaLinee(True) = False

    Catch ex As Exception
      MostraErrore(ex, _DatoErrore & "Avvio Classe", "")
    End Try

  End Sub

  ''' <summary>
  ''' Esegue il calcolo completo della trasformazione
  ''' </summary>
  ''' <returns>True se non ci sono errori</returns>
  ''' <remarks>
  ''' <includesource></includesource>
  ''' </remarks>
  Friend Function RicalcolaTrasformazione() As Boolean
    ' The result is also kept in CalcoloEffettuato, so callers can read it later without
    ' recalculating.
    CalcoloEffettuato = CalcolaTrasformazione()
    Return CalcoloEffettuato
  End Function

  ''' <summary>
  ''' Esegue il calcolo completo della trasformazione
  ''' </summary>
  ''' <returns>True se non ci sono errori</returns>
  ''' <remarks>
  ''' <includesource></includesource>
  ''' </remarks>
  Friend Overrides Function CalcolaTrasformazione() As Boolean
    MsgBar("", 0)

    Dim r As Boolean
    Dim ConteggioDatiPunto2 As Integer
    Dim ContaGiusto As Integer
    r = False

    'conta la quantita di dati necessari forniti
    TabDatiErrori.Clear()
    'azzera tabella punti
    DsCalcoli.Punti_UR_Costante.Clear()
    ' Supplied values are cleared and then reassigned from the current inputs, so values from an
    ' earlier run cannot count as supplied.
    Punto1.AzzeraValoriForniti()
    Punto2.AzzeraValoriForniti()
    Punto3.AzzeraValoriForniti()

    'azzera tutti i valori calcolati per poterli ricalcolare
    AzzeraValoriCalcolati()
    Dim TotalePortate As Integer = 0

    ConteggioDatiPunto2 = 0
    Punto1.Temperatura(False) = TemperaturaP1(False)
    Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
    Punto1.Titolo(False) = TitoloP1(False)
    'se non e' stato ancora calcolato il punto allora ricalcolalo 
    If Punto1.RicalcolaValoriPunto = False Then
      DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
      AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
      r = False
    Else
      ' Relative humidity is held constant, so point 2 inherits it from point 1 and needs just one
      ' more datum.
      Punto2.UmiditaRelativa(False) = Punto1.UR100
      ' ASSEGNA AL PUNTO 1 EVENTUALE PORTATA 2 FORNITA
      If TemperaturaP2(True) > ValoreErrato Then ConteggioDatiPunto2 += 1
      If TitoloP2(False) > ValoreErrato Then ConteggioDatiPunto2 += 1
      'Assegna i dati al punto 2
      Punto2.Temperatura(False) = TemperaturaP2(True)
      Punto2.Titolo(False) = TitoloP2(False)
      'Verifica ed esegue il calcolo del punto2
      Punto2.RicalcolaValoriPunto()

      If ConteggioDatiPunto2 >= 1 And Punto2.RicalcolaValoriPunto() = False Then
        DatoErrore = _DatoErrore & " Dati Punto 2 insufficienti"
        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
        r = False
      Else
        If VerificaEsattezzaDatiForniti(ConteggioDatiPunto2) = False Then
          r = False
        Else

          ' The inlet airflow is set only when one was given; otherwise it is derived from the
          ' power further on.
          If PortataP1(True) > ValoreErrato Then Punto1.Portata(True) = PortataP1(True)

          PotTot = PotenzaTotaleP(False)

          ' ************************************** PER OGNI CASISTICA ************************************
          Try

            ' Relative humidity is fixed, so two more data would over-determine point 2; exactly
            ' one, or none plus power and airflow, is accepted.
            Select Case ConteggioDatiPunto2
              Case Is = 2
                DatoErrore = "Al punto 2 sono stati assegnati troppi dati"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                r = False
                GoTo uscita
              Case Is = 1
                '******************************* UNA CARATTERISTICHE AL PUNTO 2 *******************************
                'devono essere forniti solo un dato , rimane UMIDITA RELATIVA COSTANTE
                If Punto2.RicalcolaValoriPunto = False Then
                  DatoErrore = "I dati del punto 2 sembrano errati"
                  AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                  r = False
                  GoTo uscita
                End If

              Case Is = 0
                '******************************* NESSUN DATO SUL PUNTO 2 *************************************
                'In questo caso va assegnato per forza una portata di acqua condensa, 
                'infatti le proprietà Temperatura, E' gia stata assegnata, 
                If PotTot = ValoreErrato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
                  DatoErrore = "I dati assegnati sono insufficienti"
                  AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                  r = False
                  GoTo uscita
                End If
                If PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                  ' Constant relative humidity leaves only the enthalpy to fix point 2: h2 = h1 -
                  ' power / airflow, with the airflow rounded to 4 decimals. For example h1 = 60,
                  ' power = 20 and airflow = 0.5 give h2 = 20.
                  Punto2.Entalpia(True) = Punto1.h - PotTot / Math.Round(Punto1.Portata.Massica_Unitaria, 4)
                  Dim aa As Single = Punto1.h
                  Dim bb As Single = Punto1.x
                  Dim cc As Single = Punto1.Portata.Massica_Unitaria
                  Dim mmm As Single = PotTot
                End If
              Case Else
                DatoErrore = _DatoErrore & "Errore nella dati punto 2  forniti:" & ConteggioDatiPunto2.ToString
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                r = False
                GoTo uscita
            End Select

            'esegue il calcolo dei due punti
            If Punto2.CalcoloEffettuato = False Then
              DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
              AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
              r = False
              GoTo uscita
            End If
          Catch ex As Exception
            DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            r = False
            GoTo uscita
          End Try
          ' *******************************************************************************************
          ContaGiusto = 0
          'se tutto e` ok calcola le variabili restanti che sono:
          ' -potenza
          ' -pressione di vapore
          ' -genera e calcola i punti per creare il diagramma a umidità costante
          If Punto2.x - Punto1.x >= 0 Then
            ' An outlet humidity ratio equal to or above the inlet one stops the calculation
            ' before any airflow, power or condensate is derived.
            DatoErrore = _DatoErrore & " Il titolo del punto 2 deve essere inferiore al titolo del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            r = False
          ElseIf Punto2.T - Punto1.T >= 0 Then
            DatoErrore = _DatoErrore & " La temperatura del punto 2 deve essere inferiore a quella del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            r = False
          Else
            'Calcolo potenza perdita sensibile
            ' **** calcolo portata se non è stata fornita
            If Punto1.Portata(True) = ValoreErrato And Punto1.Portata.Massica_Unitaria = ValoreErrato Then
              If PotTot > ValoreErrato Then
                ' Airflow is worked back from the power when it was not supplied, e.g. power 10
                ' and h1 - h2 = 20 give 0.5.
                Punto1.Portata.Valore_Massico(True) = PotTot / (Punto1.h - Punto2.h)

              End If
            ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTot = ValoreErrato Then
              ' The reverse case: with a known airflow of 0.5 and h1 - h2 = 20 the power is 10.
              PotTot = Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
            End If

            ' Condensate is the humidity ratio lost times the airflow, e.g. (0.015 - 0.010) * 0.5
            ' = 0.0025. The check above ensures x2 < x1, so this is positive.
            C_PortataAcquaCondensa.Valore_Massico(True) = (Punto1.x - Punto2.x) * Punto1.Portata.Massica_Unitaria
            ' The outlet takes the inlet mass flow: the dry air passes through and only the
            ' condensate leaves it.
            Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria

            Punto1.AggiungePortata(Punto1(True))
            Punto2.AggiungePortata(Punto2(True))
            TrovaPunti_UR_Costante()
            AggiornaValoriTrasformazioneDatasetCor()
            r = True
          End If
        End If
      End If

    End If
uscita:

    Return r
  End Function

  ''' <summary>
  ''' Returns False when point 1 cannot be calculated, point 2 has no label, or too many point 2
  ''' data are given. A count of 2 passes here and is rejected by the caller's Case 2.
  ''' </summary>
  Private Function VerificaEsattezzaDatiForniti(ByVal _Contavalori As Integer) As Boolean
    ' RIESEGUE IL CALCOLO DEL PUNTO 1  per verificarne la correttezza
    If Not Punto1.CalcoloEffettuato Then
      If Punto1.RicalcolaValoriPunto() = False Then
        'errore dati puntpo 1 non calcolabile
        DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
        Return False
      End If
    End If
    ' IMPOSTA PUNTO 2

    If Punto2.Etichetta(True) = "" Then
      DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
      AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
      Return False
    ElseIf TemperaturaP2(True) > ValoreErrato And UmiditaRelativaP2(False) > ValoreErrato And TitoloP2(False) > ValoreErrato Then
      DatoErrore = _DatoErrore & "Troppi dati per il punto 2"
      AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
      Return False
    ElseIf _Contavalori = 3 Then
      DatoErrore = "Troppi dati forniti per la scelta del punto  2"
      AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
      Return False
    End If

    If _Contavalori = 2 Then
      'ci sono già due dati sul punto 2 ( esempio temperaturaP2 e titoloP2 sono dati noti ), 
      ' bisogna modificare UR punto 2 sulla base dei dati noti
    End If


    Return True
  End Function

  Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
    AzzeraValoriTrasformazioneBase(AzzeraPunto1)
    PotTot = ValoreErrato
    PotTot = ValoreErrato

  End Sub

  ''' <summary>
  ''' Returns False when the code is not found in TrasformazioneCor or reading the row throws.
  ''' </summary>
  Friend Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)
    Dim myRow As DataRow
    Dim CodiceLavoro As String

    Try
      ' apre il recordset
      myRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
      If myRow Is Nothing Then
        Return False
      End If
      CodiceLavoro = myRow("CodiceLavoro")
      LeggeDatiTasformazioneBase(myRow)
      ' La portata è data al punto 1.
      If Not myRow.IsNull("Portata") Then PortataP1(False) = myRow("Portata")
    Catch ex As Exception
      Return False
    End Try
    Return True
  End Function

  Friend Sub AzzeraValoriForniti()
    'azzera la potenza perché verrà calcolata in base alle variabili fornite
    PotTot = ValoreErrato
    AzzeraValoriCalcolati()
    CalcoloEffettuato = False
  End Sub

  ''' <summary>
  ''' Only the power values are reset; the points keep their own values.
  ''' </summary>
  Friend Sub AzzeraValoriCalcolati()
    'azzera tutti i valori calcolati per poterli ricalcolare
    PotTot = ValoreErrato
    PotSens = ValoreErrato

    CalcoloEffettuato = False
  End Sub

  ''' <summary>
  ''' Carica dati si calcolo nella tabella Tabella_Dati_Calcolo;
  ''' tali dati servono per l'immissione dati e quindi trasformazione
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub CaricaDati_Calcolo()

    Try
      ' Codes and descriptions are paired by index, so both arrays must keep the same length and
      ' order. Position is 1-based.
      Dim listaCodici() As String = {"CkP1_PA", "CkT2_PA", "CkX2_PA", "CkPO_PA"}
      Dim listaDati() As String = {"Portata Aria", "Temp. T2, Portata Aria", "Titolo x2, Portata Aria", "Potenza termica Po, Portata Aria"}
      Try

        CreaDati_Calcolo(Tabella_Dati_Calcolo)
        For i As Integer = 0 To listaCodici.Count - 1
          Dim row As DataRow = Tabella_Dati_Calcolo.NewRow
          With row
            .Item("CodiceTipoTrasformazione") = "URCo"
            .Item("Dato") = listaDati(i)
            .Item("Codice") = listaCodici(i)
            .Item("Posizione") = i + 1
          End With
          Tabella_Dati_Calcolo.Rows.Add(row)
        Next

      Catch ex As Exception
        MostraErrore(ex, "Carica dati Calcolo  Umidità costante ", "")
      End Try
    Catch ex As Exception
      MostraErrore(ex, "Carica dati Calcolo Umidità costante", "")

    End Try
  End Sub

  ''' <summary>
  ''' The cases match the codes in CaricaDati_Calcolo. "CkP1_PA" and any unknown code fall into Case
  ''' Else, which supplies only point 1 and airflow.
  ''' </summary>
  Friend Sub AssegnaDatiProva(ByVal CK_Dati_Calcolo As String)
    Azzera()
    EtiMsg("", 0, MdiInizio)
    Punto1.Etichetta(True) = "A"
    Punto2.Etichetta(True) = "B"
    Select Case CK_Dati_Calcolo
         ' **************  DATI DA PORTATA ARIA ***************
      Case "CkT2_PA"
        TemperaturaP1(False) = 28
        UmiditaRelativaP1(False) = 80
        PortataP1(False) = 1100
        TemperaturaP2(False) = 23
        PortataCodiceUM(False) = "kgh"
      Case "CkX2_PA"
        TemperaturaP1(False) = 26
        UmiditaRelativaP1(True) = 85
        PortataP1(False) = 6000
        TitoloP2(False) = 12
        PortataCodiceUM(False) = "mch"
      Case "CkPO_PA"
        TemperaturaP1(False) = 25
        UmiditaRelativaP1(True) = 100
        PortataP1(False) = 900
        PortataCodiceUM(False) = "lis"
        PotenzaTotaleP(False) = 20

      Case Else
        TemperaturaP1(False) = 28
        UmiditaRelativaP1(False) = 50
        PortataP1(False) = 5000
        PortataCodiceUM(False) = "mch"
        Exit Select
    End Select
  End Sub

  ''' <summary>
  ''' trova i punti intermedi che servono a produrre il diagramma verace
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub TrovaPunti_UR_Costante()
    Dim dt As Single = DatiLimitiDiagramma.DT
    Dim T1 As Single = Punto1.T
    Dim T2 As Single = Punto2.T
    Dim UR1 As Single = Punto1.UR

    Dim PuntoSuccessivoT As Single = T2
    ' Standard atmospheric pressure in Pa is used for every intermediate point.
    Dim PT As Single = 101325
    Dim dt2 As String = CodiceTrasformazione
    ' The caller has already required T2 < T1, so the step is made negative and temperatures fall
    ' toward T2. With T1 = 28 and a step of 1 the first intermediate point is 27, rounded to a
    ' whole degree.
    If T1 > T2 Then dt = -dt
    PuntoSuccessivoT = Math.Round(T1 + dt, 0)

    Try
      'aggiunge il primo punto
      AggiungiRigaPunti_UR_Costante(Punto1.UR, Punto1.T, Punto1.h, Punto1.x)

      ' legge tutti i punti in tabella dt in tabella dT
      Do While PuntoSuccessivoT > T2
        ' The condition is tested before the body, so only intermediate points warmer than
        ' point 2 are added between the first and last rows.
        Dim Pm As Single = PressioneSaturazione_Tab(PuntoSuccessivoT, 5, True)
        ' Each intermediate humidity ratio uses the inlet relative humidity, so the plotted curve
        ' stays at constant relative humidity.
        Dim xx As Single = XtitoloT(Pm, UR1, PT, -1000, 9)
        Dim ee As Single = EntalpiaAria(PuntoSuccessivoT, xx, 9)
        'aggiunge i punti intermedi
        AggiungiRigaPunti_UR_Costante(UR1, PuntoSuccessivoT, ee, xx)
        'incrementa la temperatura di dt
        PuntoSuccessivoT += dt
      Loop
      'aggiunge l'ultimo punto
      AggiungiRigaPunti_UR_Costante(Punto2.UR, Punto2.T, Punto2.h, Punto2.x)
    Catch ex As Exception
      MostraErrore(ex, "Trova Punti Intermedi", "")
    End Try
  End Sub

  ''' <summary>
  ''' Every row is flagged as a transformation point and tagged with this transformation type and
  ''' the current job code.
  ''' </summary>
  Private Sub AggiungiRigaPunti_UR_Costante(ByVal _UR As Single, ByVal _T As Single, ByVal _h As Single, ByVal _x As Single)
    Try

      Dim row As DataRow = DsCalcoli.Punti_UR_Costante.NewRow
      With row
        .Item("CodiceLavoro") = CodiceLavoro(True)
        .Item("CodiceTipoTrasformazione") = _CodiceTipoTras
        .Item("Punto_Trasformazione") = True
        .Item("UR") = _UR
        .Item("T") = _T
        .Item("H") = _h
        .Item("x") = _x
      End With
      DsCalcoli.Punti_UR_Costante.Rows.Add(row)
    Catch ex As Exception
      MostraErrore(ex, "Aggiungere riga", "")
    End Try
  End Sub
End Class
