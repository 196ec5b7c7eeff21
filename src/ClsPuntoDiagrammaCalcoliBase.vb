''' <summary>
''' Computes the state of a moist-air point from exactly two supplied properties among temperature,
''' humidity ratio (g/kg), relative humidity (percent), enthalpy and wet-bulb temperature, at a
''' pressure derived from altitude. Supplied values sit in the underscored fields, and derived ones
''' in the Friend fields, where x is in kg/kg and UR is a fraction. ValoreErrato marks either kind
''' as missing. Setters store a value and by default call CalcolaValoriPunto. That method checks the
''' count, resolves T and x from the supplied pair, rejects points above saturation, then derives
''' the remaining properties. Failures set DatoErrore, pass it to AggiungiDatoErrore and return
''' False.
''' </summary>
Public Class ClsPuntoDiagrammaCalcoliBase
    ''' <summary>
    ''' Sentinel for "not supplied" or "not computed": inputs count only when strictly greater than
    ''' -2000.
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    Friend DatoErrore As String = ""
    Private _DatoErrore_Routine As String = "Calcolo punto"
    Friend CalcoloEffettuato As Boolean
    Friend CodiceDiagramma As String
    ''' <summary>
    ''' Tmax bounds only the temperature derived in the humidity-ratio branch. The input range check
    ''' and the temperature search use the literals -40 and 200 instead of these fields.
    ''' </summary>
    Friend Tmax As Single = 200, Tmin As Single = -40, QuotaMax As Single
    Private _PrecisionePredefinita As Single = 5
    ''' <summary>
    ''' 101325 is the standard sea-level pressure in pascals. The constructor replaces it with
    ''' PressioneAtmosferica(0, 2).
    ''' </summary>
    Private _PreAtm0 As Single = 101325

    Private _Quota As Integer = 0
    ''' <summary>
    ''' Inputs as supplied. The calculation reads them but never writes them, so the caller's pair
    ''' survives recalculation and AzzeraValoriCalcolati.
    ''' </summary>
    Private _T As Single = ValoreErrato  ' in gradi 25
    Private _x As Single = ValoreErrato    ' in grammi su chilogrammi 7,5
    Private _t_BU As Single = ValoreErrato
    Private _h As Single = ValoreErrato
    Private _UR As Single = ValoreErrato
    Private _NumeroPunto As Integer = 0
    Private _Q As Single = ValoreErrato
    Private _Q_CodiceUM As String = ""

    ''' <summary>
    ''' Decimal places used to round derived values, with offsets: the default 5 rounds h and pv to
    ''' 3 places and the derived UR to 6. Math.Round accepts 0 to 15 digits only, so a value below 2
    ''' makes the final step throw; the method catches that and returns False.
    ''' </summary>
    Private _PrecisioneDeicalcoli As Integer = _PrecisionePredefinita


    ''' <summary>
    ''' Results of the last calculation, overwritten on each run. UR here is a fraction and x is in
    ''' kg/kg.
    ''' </summary>
    Friend PresAtm As Single = _PreAtm0
    Friend T As Single = ValoreErrato ' in gradi 25
    Friend x As Single = ValoreErrato    ' in grammi su chilogrammi 7,5
    Friend t_Bu As Single = ValoreErrato 'in gradi centigradi

    Friend h As Single = ValoreErrato  ' kj/kg
    Friend UR As Single = ValoreErrato ' deve essere un nr compreso tra 0 - 1
    Friend vs As Single = ValoreErrato   'm3/kg
    Friend m_v As Single = ValoreErrato
    Friend pv As Single = ValoreErrato
    Friend pvSat As Single = ValoreErrato
    Friend t_Ru As Single = ValoreErrato
    Friend t_Sa As Single = ValoreErrato
    Friend x_tsa As Single = ValoreErrato
    Friend h_TBU As Single = ValoreErrato
    Friend h_Tru As Single = ValoreErrato

    Public Sub New()
        PresAtm = PressioneAtmosferica(0, 2)
        CalcoloEffettuato = False
        _PrecisioneDeicalcoli = _PrecisionePredefinita
    End Sub

    Public Property PrecisioneDeicalcoli() As Single
        Get
            Return _PrecisioneDeicalcoli
        End Get
        Set(ByVal value As Single)
            ' The field is Integer, so a Single assigned here is rounded to even: 4.5 becomes 4
            ' and 5.5 becomes 6.
            _PrecisioneDeicalcoli = value
        End Set
    End Property

    Public Property Quota(Optional ByVal EffettuaRicalcolo As Boolean = True) As Integer
        Get
            Return _Quota
        End Get
        Set(ByVal value As Integer)
            ' PresAtm is updated before the recalculation so the new altitude's pressure is used.
            ' Unlike the other setters, an unchanged value still recalculates.
            _Quota = value
            PresAtm = PressioneAtmosferica(value, 2)
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property

    Public Property Temperatura(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _T
        End Get
        Set(ByVal value As Single)
            ' Assigning the value already held skips recalculation. Use RicalcolaValoriPunto to
            ' force one.
            If _T <> value Then
                _T = value
                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaValoriPunto()
                End If
            End If
        End Set
    End Property

    Public Property Titolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _x
        End Get
        Set(ByVal value As Single)
            ' Expected in g/kg, as the calculation divides it by 1000. No equality check, so every
            ' assignment can recalculate.
            _x = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    Public Property Entalpia(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _h
        End Get
        Set(ByVal value As Single)
            If _h <> value Then
                _h = value
                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaValoriPunto()
                End If
            End If
        End Set
    End Property
    Public Property UmiditaRelativa(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _UR
        End Get
        Set(ByVal value As Single)
            If _UR <> value Then
                ' Only 0 to 100 inclusive is kept. Anything else, for example 120, clears the
                ' input, which can leave one supplied value and fail the count check.
                Select Case value
                    Case 0 To 100
                        _UR = value
                    Case Else
                        _UR = ValoreErrato
                End Select
                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaValoriPunto()
                End If
            End If
        End Set
    End Property
    Public Property TemperaturaBU(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _t_BU
        End Get
        Set(ByVal value As Single)
            If _t_BU <> value Then
                _t_BU = value
                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaValoriPunto()
                End If
            End If
        End Set
    End Property

    '.....................................................................................................................
    Public Property PortataP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q
        End Get
        Set(ByVal value As Single)
            _Q = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Converts the fraction back to percent. When UR holds the sentinel this returns -200000, not
    ''' ValoreErrato.
    ''' </summary>
    Public ReadOnly Property UR100() As Single
        Get
            Return UR * 100
        End Get
    End Property

    ''' <summary>
    ''' Converts kg/kg to g/kg. The sentinel likewise scales to -2000000.
    ''' </summary>
    Public ReadOnly Property x1000() As Single
        Get
            Return x * 1000
        End Get
    End Property


#Region "Metodi pubblici"


    ''' <summary>
    ''' Recomputes from the stored inputs without changing them and returns the same outcome it
    ''' stores in CalcoloEffettuato.
    ''' </summary>
    Friend Function RicalcolaValoriPunto() As Boolean
        CalcoloEffettuato = CalcolaValoriPunto()
        Return CalcoloEffettuato
    End Function

    ''' <summary>
    ''' The branch is picked by the first supplied input in the order T, x, then positive UR. Each
    ''' branch uses the second input to obtain T and x, and everything else is derived from those
    ''' two at the end.
    ''' </summary>
    Private Function CalcolaValoriPunto() As Boolean
        Dim EseguitorePrincipale As Boolean = False
        ' The derived fields listed below are reset so a failed run cannot leave results from an
        ' earlier pair. t_Sa, x_tsa, h_TBU, h_Tru and m_v are reset only when the final step
        ' recomputes them.
        RimuoveDatoErroreRoutine(_DatoErrore_Routine)
        DatoErrore = ""

        T = ValoreErrato 'Temperatura
        x = ValoreErrato ' Titolo
        t_Bu = ValoreErrato ' Temperatura bulbo umido
        h = ValoreErrato ' entalpia
        UR = ValoreErrato 'Umidità relativa 
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato

        '--------------------------------------------------Verificare se I Dati Forniti Sono sufficienti
        If VerificaEsattezzaDatiForniti() = False Then
            Return False
        End If
        '-------------------------------Prime Verifiche di ok  
        Dim xsat2 As Single

        '-------------------Avere l'esattezza della temperatura -------------------------------------------------------------

        If _T > ValoreErrato Then
            ' With T known, the second input is taken in the order UR, wet-bulb, x, h. pvSat is
            ' computed here and reused at the end.
            T = Math.Round(_T, 5)
            pvSat = Math.Round(PressioneSaturazione_Tab(T, 5, True), 3)
            If _UR >= 0 And _UR <= 100 Then
                UR = _UR / 100
                x = XtitoloT_Tab(0, UR, PresAtm, T, 9)
            ElseIf _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                ' The saturated humidity at the wet-bulb temperature gives the saturated enthalpy
                ' there, which is used as the point's enthalpy. x then follows from inverting h =
                ' 1.006·T + x·(2500 + 1.875·T).
                xsat2 = XtitoloT_Tab(0, 1, PresAtm, t_Bu, 9)
                h = EntalpiaAria(t_Bu, xsat2, 9)
                x = (h - 1.006 * T) / (2500 + 1.875 * T)
            ElseIf _x > ValoreErrato Then
                ' The input is in g/kg, so 7.5 becomes 0.0075 kg/kg.
                x = _x / 1000
            ElseIf _h > ValoreErrato Then

                ' Example: T 25 and h 50 give x = (50 − 25.15) / 2546.875 ≈ 0.00976 kg/kg, about
                ' 9.76 g/kg.
                h = _h
                x = (h - 1.006 * T) / (2500 + 1.875 * T)

            Else
                DatoErrore = "Errore nei dati inseriti _T "
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

            '.........................
        ElseIf _x > ValoreErrato Then
            ' posso calcolare Xsat solo se il punto è inserito
            x = Math.Round(_x / 1000, 7)
            ' With x known, T comes from the same enthalpy formula solved for temperature, or from
            ' a search when UR is the partner. Example: x 0.01 and h 50 give T = 25 / 1.02475 ≈
            ' 24.40.
            If _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                xsat2 = XtitoloT_Tab(0, 1, PresAtm, t_Bu, 9)
                h = EntalpiaAria(t_Bu, xsat2, 9)
                T = (h - 2500 * x) / (1.006 + 1.875 * x)
            ElseIf _h > ValoreErrato Then
                h = _h
                T = (h - 2500 * x) / (1.006 + 1.875 * x)
            ElseIf _UR > ValoreErrato Then
                UR = _UR / 100
                ' The search bounds are the literals -40 and 200, not the Tmin and Tmax fields.
                T = CalcolaTemperatura_Titolo_UR_Tab(x, UR, PresAtm, -40, 200)

            Else
                DatoErrore = "Errore nei dati inseriti _x "
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            ' A high derived T fails the run and is reset to the sentinel before returning.
            If T > Tmax Then
                DatoErrore = "Temperatura troppo elevata xsat= " & T.ToString
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                T = ValoreErrato
                Return False
            End If
        ElseIf _UR > 0 Then
            ' Reached only with neither T nor x, so the count check guarantees that the partner is
            ' h or the wet-bulb temperature. A UR of exactly 0 does not enter this branch and ends
            ' in the Else below.
            UR = Math.Round(_UR / 100, _PrecisioneDeicalcoli)
            If _h > ValoreErrato Then
                h = Math.Round(_h, _PrecisioneDeicalcoli)
                ' The wet-bulb temperature is the saturation temperature at constant enthalpy. At
                ' 100 percent the point is saturated, so T equals it without a search.
                t_Bu = CalcolaTempSaturEntalpiaCost_TAB(_h, PresAtm)
                If _UR >= 100 Then T = t_Bu Else T = CalcolaTemperatura_Da_Entalpia_UR(h, UR, PresAtm, 50)
                ' This value is overwritten by the final step when the calculation succeeds.
                h_TBU = _h
                x = CalcoloTitolo_DaEntalpia_Temperatura(T, _h, 6)
            ElseIf _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                xsat2 = XtitoloT_Tab(0, 1, PresAtm, t_Bu, 9)
                h = EntalpiaAria(t_Bu, xsat2, 9)
                If _UR >= 100 Then T = t_Bu Else T = CalcolaTemperatura_Da_Entalpia_UR(h, UR, PresAtm, 50)
                x = CalcoloTitolo_DaEntalpia_Temperatura(T, h, 6)
            End If
        Else
            ' Reached when the pair has none of T, x or a positive UR, for example h with the
            ' wet-bulb temperature.
            If _h > ValoreErrato Then
                DatoErrore = "Errore nei dati inseriti _h   "
                DatoErrore = "Errore nei dati inseriti  "
            End If
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If
        ' The saturation humidity at T (UR = 1) is used to reject supersaturated points.
        Dim Xsat As Single = ValoreErrato
        If T > ValoreErrato Then
            Xsat = XtitoloT_Tab(0, 1, PresAtm, Math.Round(T, 3), 9)
        End If
        ' Guards against a branch that left T or x unresolved.
        If x = ValoreErrato Or T = ValoreErrato Then
            DatoErrore = "Dati insufficienti "
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        ' A point is rejected only when x exceeds Xsat after rounding to 4 places and also by more
        ' than 0.00001. For example, Xsat 0.02000 with x 0.02001 passes because both round to
        ' 0.0200.
        If (Math.Round(Xsat, 4) < Math.Round(x, 4)) And (Xsat - x) < -0.00001 Then
            MsgBar("Il punto non appartiene al diagramma xsat= " & (Xsat * 1000).ToString, 0)
            DatoErrore = "Il punto non appartiene al diagramma xsat= " & (Xsat * 1000).ToString
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        Try
            ' verificato il punto qui 
            T = Math.Round(T, 5)
            ' Only values still at the sentinel are filled, so those computed from the inputs keep
            ' their branch values. For example, h from a wet-bulb input is not recomputed.
            x = Math.Round(x, 7)
            If h = ValoreErrato Then h = Math.Round(EntalpiaAria(T, x, 9), _PrecisioneDeicalcoli - 2)
            If UR = ValoreErrato Then UR = Math.Round(CalcolaUmiditaRelativa_Da_Titolo_Temp(x, T, PresAtm), _PrecisioneDeicalcoli + 1)
            If t_Bu = ValoreErrato Then t_Bu = Math.Round(CalcolaTempSaturEntalpiaCost_TAB(h, PresAtm), _PrecisioneDeicalcoli)
            If pvSat = ValoreErrato Then pvSat = Math.Round(PressioneSaturazione_Tab(T, 5, True), _PrecisioneDeicalcoli - 2)
            ' Partial vapour pressure is relative humidity times saturation pressure, with UR as a
            ' fraction.
            pv = Math.Round(UR * pvSat, _PrecisioneDeicalcoli - 2)
            vs = VolumeSpecifico(T, UR, PresAtm, _PrecisioneDeicalcoli)
            m_v = 1 / vs
            ' t_Sa is computed from h the same way as t_Bu at the previous step. When the two
            ' differ by more than 0.05, t_Bu is replaced by t_Sa, and the message box appears only
            ' when VbAvvioPsicrometrico.FlagProva is True.
            t_Sa = Math.Round(CalcolaTempSaturEntalpiaCost_TAB(h, PresAtm), _PrecisioneDeicalcoli)
            t_Ru = Math.Round(CalcolaTemperaturaRugiada(PresAtm, x), _PrecisioneDeicalcoli)
            h_TBU = Math.Round(EntalpiaAria(t_Bu, x, 9), _PrecisioneDeicalcoli)
            h_Tru = Math.Round(EntalpiaAria(t_Ru, x, 9), _PrecisioneDeicalcoli)
            x_tsa = Math.Round(XtitoloT(0, 1, PresAtm, t_Sa, 9), _PrecisioneDeicalcoli)
            If Math.Abs(t_Sa - t_Bu) > 0.05 Then
                If VbAvvioPsicrometrico.FlagProva = True Then MsgBox("Valori Temperatura saturazione adiabatica da controllare t_bu= " & t_Bu.ToString & "  tsa" & t_Sa.ToString, MsgBoxStyle.Critical, "Calcolo valori punto")
                t_Bu = t_Sa
            End If
        Catch ex As Exception
            ' Any exception from the helper functions, including a Math.Round digit count out of
            ' range, ends the run as a failure.
            DatoErrore = "Errore nel calcolo valori punto "
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Metodo Privato di uso interno utilizzato come  verifica di Alidità dei dati Forniti
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti() As Boolean
        ' Exactly two of the five inputs must be supplied. Afterwards _T is range-checked if
        ' present, otherwise _x, for example _T 250 fails with the -40 to 200 message.
        Dim NumeroDiDati_Imputs As Integer = 0
        If _T > ValoreErrato Then NumeroDiDati_Imputs += 1
        If _UR > ValoreErrato Then NumeroDiDati_Imputs += 1
        If _x > ValoreErrato Then NumeroDiDati_Imputs += 1
        If _h > ValoreErrato Then NumeroDiDati_Imputs += 1
        If _t_BU > ValoreErrato Then NumeroDiDati_Imputs += 1
        If NumeroDiDati_Imputs <> 2 Then
            DatoErrore = "Il numero di dati asseganti al punto deve essere 2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        Else
            If _T > ValoreErrato Then
                If _T < -40 Or _T > 200 Then
                    DatoErrore = "Errore: La temperatura deve essere compresa tra -40 e 200 °C "
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            ElseIf _x > ValoreErrato Then
                If _x < 0 Or _x > 90 Then
                    DatoErrore = "Errore: Il titolo deve essere compreso tra 0 e 90 [g/kg] "
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            ElseIf _UR > ValoreErrato Then
                If _UR < 0 And _UR > 100 Then
                    DatoErrore = "Errore: L'umidità deve essere compresa tra 0 e 100 [g/kg] "
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
            Return True
        End If

    End Function
    ''' <summary>
    ''' Full reset: clears the inputs, including the flow and its unit code, clears the derived
    ''' values and restores the default precision.
    ''' </summary>
    Friend Sub AzzeraValoriPunto()
        _T = ValoreErrato
        _x = ValoreErrato
        _t_BU = ValoreErrato
        _h = ValoreErrato
        _UR = ValoreErrato
        _Q = ValoreErrato
        _Q_CodiceUM = ""

        T = ValoreErrato
        x = ValoreErrato
        t_Bu = ValoreErrato
        h = ValoreErrato
        UR = ValoreErrato
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato
        _PrecisioneDeicalcoli = _PrecisionePredefinita
        CalcoloEffettuato = False
    End Sub
    ''' <summary>
    ''' Clears every input, including the flow, and the derived values, but keeps the precision,
    ''' unit code and altitude.
    ''' </summary>
    Public Sub AzzeraValoriForniti()
        _T = ValoreErrato
        _x = ValoreErrato
        _t_BU = ValoreErrato
        _h = ValoreErrato
        _UR = ValoreErrato
        _Q = ValoreErrato
        AzzeraValoriCalcolati()
    End Sub
    ''' <summary>
    ''' Clears the same derived fields that CalcolaValoriPunto resets at its start, plus the flag.
    ''' The inputs are kept, so RicalcolaValoriPunto can rebuild the point.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()

        T = ValoreErrato ' Temperatura
        x = ValoreErrato ' Titolo
        t_Bu = ValoreErrato ' Temperatura bulbo umido
        h = ValoreErrato ' entalpia
        UR = ValoreErrato 'Umidità relativa
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato
        CalcoloEffettuato = False
    End Sub
#End Region

End Class
