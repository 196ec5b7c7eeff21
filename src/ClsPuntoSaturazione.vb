''' <summary>
''' Finds where the straight line through two psychrometric points, in the enthalpy/humidity-ratio
''' plane, reaches 100 % relative humidity. When the line leaves the drawn range first, it finds a
''' point on the range boundary instead. TrovaPunto copies both points into the class fields and
''' settles the coincident, axis-parallel and near-parallel cases directly. It hands rising-enthalpy
''' lines to TrovaDhPos and falling-enthalpy lines to TrovaDhNeg, which read those fields and so are
''' valid only after TrovaPunto has filled them. TrovaPuntoTS_Base and the Abak functions work from
''' their arguments and locals, sharing only _PressAtm, _Quota, T_min and the constants. Results are
''' written into the caller's ClsPuntoDiagramma together with a label (TS, TX, TT, N3, NN) that
''' records which case produced them, and problems are reported through AggiungiDatoErrore.
''' </summary>
Public Class ClsPuntoSaturazione
    ''' <summary>
    ''' Sentinel that the cached point fields below start from, so -2000 marks a field that
    ''' TrovaPunto has not filled.
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    ''' <summary>
    ''' cpa, cpv and Hvs together give the moist-air enthalpy h = cpa·T + x·(Hvs + cpv·T) in kJ/kg
    ''' that the closed-form crossings below solve; for example T = 20 °C and x = 0.010 kg/kg give
    ''' 20.12 + 25.375 ≈ 45.5 kJ/kg.
    ''' </summary>
    Const cpv As Single = 1.875 'kJ/kg K
    Const cpa As Single = 1.006 'kJ/kg K
    Const Hvs As Single = 2500 'kJ/kg 
    ''' <summary>
    ''' Passed as the routine name when TrovaPunto reports that no saturation point was found.
    ''' </summary>
    Friend _DatoErrore_Routine As String = "Calcolo Punto Saturazione"
    ''' <summary>
    ''' Cleared only after both input points pass validation, so a message from an earlier call
    ''' survives an early return on a missing point.
    ''' </summary>
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Lower temperature limit for the fallbacks: when the line reaches x = 0 at a temperature
    ''' below this, the result is moved onto the T_min isotherm instead of the dry-air axis.
    ''' </summary>
    Friend T_min As Single = 0.0                'Temperatura di saturazione Inferiore ammessa nel campo valori dall'abaco

    Friend T_Rif_Min As Object = 0              'Temperatura che viene tracciato sul punto più a sinistro della curva limite inferiore, il quale poi tende a seguire la curva Xmax
    ''' <summary>
    ''' TrovaDhPos falls back to this isotherm. Because the field is Object, expressions such as cpa
    ''' * T_Rif_Max are resolved at run time on the boxed value.
    ''' </summary>
    Friend T_Rif_Max As Object = 50             'Temperatura che viene tracciato sul punto più in alto della curva limite inferiore 
    Friend X_Rif_Max As Object = 30             'Ascissa verticale agente che compare sulla curva limiteinferiore 
    Private T_Sat_in As Single = -40.0         'Temperatura di saturazione inferiore usata per tracciare la curva limite inferiore
    Private T_Sat_sup As Single = 50.0          'Temperatura di saturazione massima nel campo valori 
    Private x_sup As Single = 90.0              'Titolo Superiore per l'estrapolazione della Temperatura di saturazione 
    Private T_max As Single = 200.0             'Temperatura massima usata per tracciare la curva limite inferiore

    ''' <summary>
    ''' Point 1 and point 2 values are copied here by TrovaPunto, with x in kg/kg (it is multiplied
    ''' by 1000 whenever Titolo is set). TrovaDhPos and TrovaDhNeg read these fields rather than
    ''' taking the points as arguments.
    ''' </summary>
    Private _h1 As Single = ValoreErrato 'Entalpia J/kg punto ad alta temperatura
    Private _x1 As Single = ValoreErrato 'titolo kg/kg punto ad alta temperatura
    Private _T1 As Single = ValoreErrato '°C Temperatura  punto ad alta temperatura
    Private _UR1 As Single = ValoreErrato 'Umidità Relativa punto ad alta temperatura
    Private _t_Ru1 As Single = ValoreErrato '°C temperatura di Ru 100% punto ad alta temperatura

    Private _h2 As Single = ValoreErrato 'Entalpia J/kg punto finale
    Private _x2 As Single = ValoreErrato 'titolo kg/kg punto finale
    Private _T2 As Single = ValoreErrato '°C Temperatura  punto finale
    Private _UR2 As Single = ValoreErrato 'Umidità Relativa punto finale
    Private _t_Ru2 As Single = ValoreErrato '°C temperatura di Ru 100% punto finale

    ''' <summary>
    ''' Differences point 2 minus point 1; their signs choose the branch in TrovaPunto and in the
    ''' two helpers.
    ''' </summary>
    Private _Dx2 As Single = ValoreErrato 'Variazione del titolo  tra il punto finale e iniziale
    Private _Dh2 As Single = ValoreErrato 'Variazione dell'entalpia h  tra il punto finale e iniziale
    Private _DT2 As Single = ValoreErrato 'Variazione della temperatura  tra il punto finale e iniziale
    ''' <summary>
    ''' dx/dh, the inverse of the dh/dx slope m used inside TrovaDhPos and TrovaDhNeg.
    ''' </summary>
    Private Kx_h As Single = ValoreErrato 'coefficiente angolare nel diagramma h-x della retta congiungente i due punti

    ''' <summary>
    ''' Kept in step with _Quota by the constructor and the Quota setter, and used for partial
    ''' pressure and the tabulated humidity lookups.
    ''' </summary>
    Private _PressAtm As Single = 0.0
    Private _Quota As Single = 0.0

    Public Sub New()
        _Quota = 0
        ' Starts at altitude 0 so that _PressAtm is valid before Quota is ever set.
        _PressAtm = PressioneAtmosferica(0, 2)
    End Sub
    ''' <summary>
    ''' Setting the altitude also recomputes _PressAtm; the getter converts the stored Single back
    ''' to Integer.
    ''' </summary>
    Public Property Quota() As Integer
        Get
            Quota = _Quota
        End Get
        Set(Valore As Integer)
            _Quota = Valore
            _PressAtm = PressioneAtmosferica(Valore, 2)
        End Set
    End Property

    ''' <summary>
    ''' Returns the result of whichever branch ran. When TrovaDhPos or TrovaDhNeg fail, the boundary
    ''' point written into _PuntoTs still leaves the result False, so the CalcoloEffettuato check at
    ''' the end is what decides whether an error is logged.
    ''' </summary>
    Friend Function TrovaPunto(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _PuntoTs As ClsPuntoDiagramma) As Boolean
        MsgBar("Trova Punto saturazoine", 0)
        ' Both points must already be computed; without that, their h, x and T could not be read.
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Iniziale", "Calcolo PuntoTS")
            Return False
        End If
        If Not _Punto2.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Finale", "Calcolo PuntoTS")
            Return False
        Else
            DatoErrore = ""
        End If

        TrovaPunto = False
        ' Preset to TS; the axis and boundary branches overwrite it with TX or TT.
        _PuntoTs.Etichetta(True) = "TS"
        _h1 = _Punto1.h
        _x1 = _Punto1.x
        _T1 = _Punto1.T
        _UR1 = _Punto1.UR
        _h2 = _Punto2.h
        _x2 = _Punto2.x
        _T2 = _Punto2.T
        _UR2 = _Punto2.UR
        ' Only _t_Ru2 is copied; _t_Ru1 keeps the sentinel.
        _t_Ru2 = _Punto2.t_Ru
        _Dx2 = (_x2 - _x1)
        _Dh2 = (_h2 - _h1)
        _DT2 = (_T2 - _T1)

        'coefficiente angolare della retta che congiunge i due punti nel piano x-h

        Kx_h = _Dx2 / _Dh2
        ' Kx_h above uses Single division, so a zero _Dh2 yields Infinity or NaN rather than an
        ' exception. The values derived below are read only in the _Dh2 > 0 and _Dh2 < 0 branches,
        ' which are reached with a nonzero _Dh2.
        Dim _Hvs = Hvs
        Dim hInferiore = _h1 + ((0 - _x1) / Kx_h)
        Dim Xmax = DatiLimitiDiagramma.Xmax
        ' Enthalpy where the line meets the Xmax edge; Xmax is in g/kg, hence the division by
        ' 1000.
        Dim hSuperiore = _h1 + (((Xmax / 1000) - _x1) / Kx_h)

        Dim t1_200 = DatiLimitiDiagramma.Tmax
        ' Humidity ratio where the line x = x1 + Kx_h·(h − h1) crosses the isotherm t.
        ' Substituting h = cpa·t + x·(Hvs + cpv·t) and solving for x gives this fraction.
        Dim x1_200 = (_x1 - Kx_h * (_h1 - (cpa * t1_200))) / (1 - Kx_h * ((_Hvs + (cpv * t1_200))))
        Dim t1_0 = DatiLimitiDiagramma.Tmin
        ' The same crossing on the Tmin isotherm. With Tmin = 0, h1 = 50, x1 = 0.010 and Kx_h =
        ' 0.0002, the fraction is (0.010 − 0.010)/(1 − 0.5) = 0.
        Dim x1_0 = (_x1 - Kx_h * (_h1 - (cpa * t1_0))) / (1 - Kx_h * ((_Hvs + (cpv * t1_0))))
        ' Exact degenerate cases are tested first, so the tolerance tests further down only see
        ' differences that are small but nonzero.
        If _Dh2 = 0 And _Dx2 = 0 Then
            AggiungiDatoErrore("I punti 1 e 2 sono coincidenti", "Calcolo TS")
        ElseIf (_Dh2) = 0 Then
            If _Dx2 < 0 Then
                _PuntoTs.Entalpia(False) = _h1
                _PuntoTs.Titolo(False) = 0
                _PuntoTs.Etichetta(True) = "TX"
            ElseIf _Dx2 > 0 Then
                _PuntoTs.Entalpia(False) = _h1
                _PuntoTs.UmiditaRelativa(False) = 100
            End If
            TrovaPunto = _PuntoTs.RicalcolaValoriPunto
        ElseIf (_Dx2) = 0 Then
            If _Dh2 < 0 Then
                _PuntoTs.Titolo(False) = _x1 * 1000
                _PuntoTs.UmiditaRelativa(False) = 100
            Else
                _PuntoTs.Titolo(False) = _x1 * 1000
                _PuntoTs.Temperatura(False) = 100
            End If
            TrovaPunto = _PuntoTs.RicalcolaValoriPunto
        ElseIf Math.Abs(_Punto1.h - _Punto2.h) < 0.00001 Then
            _PuntoTs.Entalpia(False) = (_Punto1.h + _Punto2.h) / 2
            _PuntoTs.UmiditaRelativa(False) = 100
            TrovaPunto = _PuntoTs.RicalcolaValoriPunto
        ElseIf Math.Abs(_Punto1.x - _Punto2.x) * 1000 < 0.00001 Then
            _PuntoTs.Titolo(False) = 1000 * (_Punto1.x + _Punto2.x) / 2
            _PuntoTs.UmiditaRelativa(False) = 100
            TrovaPunto = _PuntoTs.RicalcolaValoriPunto
        ElseIf Math.Abs(_Punto1.T - _Punto2.T) < 0.00001 Then
            _PuntoTs.Temperatura(False) = (_Punto1.T + _Punto2.T) / 2
            _PuntoTs.UmiditaRelativa(False) = 100
            TrovaPunto = _PuntoTs.RicalcolaValoriPunto
        ElseIf _Dh2 > 0 Then
            TrovaPunto = TrovaDhPos(_PuntoTs) 'Caso Raffreddamento H positivo
            If Not TrovaPunto Then
                _PuntoTs.AzzeraValoriForniti()
                ' x1_200 is the crossing on the Tmax isotherm; when it is no larger than Xmax in
                ' kg/kg, the isotherm is reached first.
                If (DatiLimitiDiagramma.Xmax / 1000) >= x1_200 Then
                    _PuntoTs.Etichetta(True) = "TT"
                    _PuntoTs.Titolo(True) = x1_200 * 1000
                    _PuntoTs.Temperatura(True) = t1_200
                Else
                    _PuntoTs.Etichetta(True) = "TX"
                    _PuntoTs.Entalpia(False) = hSuperiore
                    _PuntoTs.Titolo(True) = DatiLimitiDiagramma.Xmax
                End If
            End If
        ElseIf _Dh2 < 0 Then
            TrovaPunto = TrovaDhNeg(_PuntoTs) 'Caso Rafremmaneto H negativo
            If Not TrovaPunto Then
                _PuntoTs.AzzeraValoriForniti()
                _PuntoTs.Etichetta(True) = "TT"
                _PuntoTs.Titolo(False) = x1_0 * 1000
                _PuntoTs.Temperatura(True) = T_min
            End If
        End If
        ' Whichever branch ran, a point that could not be computed is reported with its current T
        ' and x in g/kg.
        If Not _PuntoTs.CalcoloEffettuato Then
            'Qui Deve restare Solo il calcolo sul punto finale e di Partenza 
            DatoErrore = "Punto saturazione non trovato T=" & _PuntoTs.T.ToString & " X=" & _PuntoTs.x1000.ToString
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
        End If
        Exit Function
    End Function

    ''' <summary>
    ''' Handles _Dh2 &gt; 0. With falling moisture it solves in closed form for the x = 0 axis or
    ''' the T_Rif_Max isotherm. With rising moisture it iterates along the saturation curve. It
    ''' returns False when the loop runs out or when its internal fallback is taken.
    ''' </summary>
    Private Function TrovaDhPos(ByRef _PuntoTs As ClsPuntoDiagramma)
        MsgBar("Trova Punto saturazoine calcolo Var H positivo")
        Dim _h As Double
        Dim _Disc As Double
        Dim _T As Single
        ' Slope dh/dx in kJ per kg of water per kg of dry air.
        Dim m = _Dh2 / _Dx2 ' Kh/k

        If _Dx2 < 0 Then
            'coefficiente angolare della retta che congiunge i due punti nel piano x-h
            'in questa porzione del diagramma il coefficiente è negativo, converto in positivo
            Dim _Kx_h = Math.Abs(m)
            Dim _x = 0.0
            ' Enthalpy on the line at x = 0. Here m is negative, so |m| = −m: h1 = 40, x1 = 0.008
            ' and m = −5000 give 40 + 40 = 80.
            _h = _h1 + (_x1 * _Kx_h)
            ' The x = 0 end is used only when its enthalpy stays below this value; otherwise the
            ' T_Rif_Max isotherm is used.
            Dim _he = EntalpiaAria(50, 0, 9)
            If _h < _he Then

                _PuntoTs.Etichetta(True) = "TX"
                _PuntoTs.Titolo(False) = _x * 1000
                _PuntoTs.Entalpia(True) = _h

            Else
                ' Solves h1 + m·(x − x1) = cpa·T + x·(Hvs + cpv·T) for x at T = T_Rif_Max. The
                ' result held in _T is therefore a humidity ratio in kg/kg, scaled by 1000 for
                ' Titolo. With h1 = 40, x1 = 0.008, m = −5000 and T = 50, this gives 29.7/7593.75
                ' ≈ 0.00391, i.e. 3.91 g/kg.
                _Disc = _h1 - (_x1 * m) - (cpa * T_Rif_Max)
                _T = _Disc / (Hvs + (cpv * T_Rif_Max) - m)
                _PuntoTs.Etichetta(True) = "TT"
                _PuntoTs.Titolo(False) = _T * 1000
                _PuntoTs.Temperatura(True) = T_Rif_Max
            End If

        ElseIf _Dx2 > 0 Then
            'ProcedoPerTentativi
            Dim Punto1 As New ClsPuntoDiagramma With {
                .EtichettaPredefinita = "NOMEM"
            }
            ' Scratch point, started saturated at point 2's enthalpy. Each pass moves it along the
            ' saturation curve to the enthalpy that the process line has at its current x.
            Punto1.Quota(False) = _Quota
            Punto1.Etichetta(True) = "C1"
            Punto1.UmiditaRelativa(False) = 100
            Punto1.Entalpia(True) = _h2
            Dim _kx = _Dh2 / _Dx2
            ' The loop stops when two successive saturation temperatures differ by less than
            ' 0.0007 °C, and it makes at most 1000 passes.
            Dim DiffMaxT As Single = 0.0007
            Dim DiffMaxH As Single
            Dim T1, H1, X1 As Single
            X1 = _x2
            For i = 0 To 999
                T1 = Punto1.T
                X1 = Punto1.x
                ' A negative humidity ratio means the iteration has run past the dry-air axis, so
                ' no saturation point exists on this side.
                If X1 < 0 Then
                    If FlagProva Then
                        AggiungiDatoErrore("Punto TS non trovato, Titolo negativo " & X1.ToString, "Calcolo TS")
                    End If
                    Return False
                End If
                ' Enthalpy of the process line at X1: h1 + kx·(X1 − x1). For example h1 = 30, kx =
                ' 4000, x1 = 0.005 and X1 = 0.010 give 50.
                H1 = _h1 - (_kx * (_x1 - X1))
                Punto1.Entalpia(True) = H1

                ' If the scratch point cannot be computed, the line is evaluated at 90 g/kg. The
                ' temperature there decides between the T_Rif_Max crossing (TT) and the 90 g/kg
                ' edge (TX).
                If Not Punto1.CalcoloEffettuato Then
                    ' These locals shadow the fields _h2 and _T2 within this block, so the class
                    ' fields are left unchanged.
                    Dim _X2 As Single = 90.0
                    Dim _h2 = _h1 + ((_X2 / 1000 - _x1) * _kx)
                    Dim _T2 = CalcolaTemperatura_Da_Entalpia_Titolo(_h2, _X2 / 1000)
                    If _T2 > T_Rif_Max Then
                        Dim _Disc2 = _h1 - (_x1 * m) - (cpa * T_Rif_Max)
                        Dim _T3 = _Disc2 / (Hvs + (cpv * T_Rif_Max) - m)
                        'ProcedoPerTentativi

                        _PuntoTs.Etichetta(True) = "TT"
                        _PuntoTs.Titolo(False) = _T3 * 1000
                        _PuntoTs.Temperatura(True) = T_Rif_Max
                    Else
                        _PuntoTs.Etichetta(True) = "TX"
                        _PuntoTs.Titolo(False) = _X2
                        _PuntoTs.Temperatura(True) = _T2

                    End If
                    ' Leaving here still returns False; TrovaPunto then calls AzzeraValoriForniti
                    ' and writes its own fallback point.
                    Exit For
                Else
                    Dim T2 As Single = Punto1.T
                    ' Compares the temperature after the enthalpy update with the one read at the
                    ' start of this pass.
                    DiffMaxH = Math.Abs(T2 - T1)
                    If DiffMaxH < DiffMaxT Then
                        _PuntoTs.Temperatura(False) = T2
                        _PuntoTs.UmiditaRelativa(True) = 100.0
                        If FlagProva Then AggiungiDatoErrore("TS Conta = " & i.ToString & " - " & T2.ToString, "Calcolo TS")
                        Return True
                    End If
                End If
                Punto1.Entalpia(True) = H1
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Handles _Dh2 &lt; 0. Rising moisture is searched by bisection on enthalpy. Falling moisture
    ''' is searched by fixed-point iteration on x. Each search makes at most 100 passes.
    ''' </summary>
    Private Function TrovaDhNeg(ByRef _PuntoTs As ClsPuntoDiagramma)
        MsgBar("Trova PuntoSaturazione Var h negativo")
        If _Dx2 > 0 Then
            Dim Conta As Integer = 0
            Dim m As Single = _Dh2 / _Dx2
            Dim h_sup = _h2
            Dim x_sup = _x2
            ' The bracket spans from point 2's enthalpy (upper) to the enthalpy from EntalpiaAria
            ' at point 2's x and the temperature looked up for that x (lower).
            Dim t_sup = CalcolaTemperatura_Titolo_UR_Tab(x_sup, 1, _PressAtm, 0, 50)
            Dim h_inf = EntalpiaAria(t_sup, x_sup, 9)
            Dim Tolleranza = 0.005
            Do
                ' Midpoint of the current enthalpy bracket; the saturated state at this enthalpy
                ' gives x_test.
                Dim h_test As Single = (h_sup + h_inf) / 2
                Dim _Temp As Single = h_test
                Dim _ur As Single = 1
                Dim _x As Single = 0.0
                Dim t_Ru As Single = CalcolaTemp_Entalpia_UR(_Temp, _ur, _x)
                Dim x_test = XtitoloT_Tab(0, 1, _PressAtm, t_Ru, 9)
                ' Slope from point 1 to the trial saturated state; the state lies on the process
                ' line when this equals m.
                Dim m_test = (h_test - _h1) / (x_test - _x1)
                ' Stops when the bracket is narrower than 0.005 kJ/kg or the two slopes agree
                ' within 0.1.
                If Math.Abs(h_inf - h_sup) < Tolleranza Or Math.Abs(m - m_test) <= 0.1 Then
                    _PuntoTs.Etichetta(True) = "TS"
                    _PuntoTs.UmiditaRelativa(False) = 100
                    _PuntoTs.Temperatura(True) = t_Ru
                    Return True
                ElseIf m_test < m Then
                    h_inf = h_test
                ElseIf m_test > m Then
                    h_sup = h_test
                End If
                Conta += 1
                If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & x_test.ToString, "Calcolo TS")

            Loop While Conta < 100
        ElseIf _Dx2 < 0 Then
            ' Fixed point on x: from a guess x_sup, take the saturation state at that x, then take
            ' x on the process line at that state's enthalpy, and repeat until the two agree.
            Dim m As Single = _Dh2 / _Dx2
            Dim Conta = 0
            Dim _x_sup = _x2  'Titolo di partenza punto 2
            Dim _TolTitolo As Single = 0.00001
            Do
                ' Vapour partial pressure from the humidity ratio, inverting x = 0.622·p/(P − p).
                ' P is _PressAtm, the pressure at this object's Quota.
                ' Example: x = 0.010 at 101325 Pa gives p = 1013.25/0.632 ≈ 1603 Pa.
                Dim _PressioneSat As Single = _x_sup * _PressAtm / (0.622 + _x_sup)
                Dim T_Sat As Single = CalcolaTempPressioneSaturazione_Tab(_PressioneSat, 9)
                Dim h_sat = EntalpiaAria(T_Sat, _x_sup, 9)
                ' x on the process line at enthalpy h_sat, from x = x1 + (h − h1)/m.
                Dim _x_inf As Single = _x1 + ((h_sat - _h1) / m)
                ' A line that reaches x ≤ 0 before saturation ends on the dry-air axis or, if that
                ' is too cold, on the T_min isotherm.
                If _x_inf <= 0 Then
                    ' Enthalpy intercept at x = 0. Dividing by cpa gives the dry-air temperature
                    ' there: h1 = 30, x1 = 0.005 and m = 4000 give 10 kJ/kg, about 9.94 °C.
                    Dim _EntalpiaItaEst As Single = _h1 - (_x1 * _Dh2 / _Dx2)
                    Dim _EntalpiaTmin As Single = _EntalpiaItaEst / cpa
                    If _EntalpiaTmin < T_min Then
                        ' Temperatura più bassa del Range calcolato
                        'definito da Entalpia del punto 1 e 2

                        Dim x_con_t_min As Single = (_h1 - (_x1 * m) - (cpa * T_min)) / ((2500 + (cpv * T_min)) - m)
                        Dim hTmin As Single = _x1 + ((cpa * (T_min - _h1) * _Dx2) / _Dh2)
                        Dim Den As Single = -2499 + (1.2875 * T_min)
                        Dim xTmin As Single = hTmin / Den
                        ' x_con_t_min is the crossing of the line with the T_min isotherm, from
                        ' the same equation as in TrovaDhPos, with 2500 in place of Hvs.
                        _PuntoTs.Etichetta(True) = "TT"
                        _PuntoTs.Titolo(False) = x_con_t_min * 1000
                        _PuntoTs.Temperatura(True) = T_min
                    Else
                        _PuntoTs.Etichetta(True) = "TX"
                        _PuntoTs.Titolo(False) = 0.0
                        _PuntoTs.Temperatura(True) = _EntalpiaTmin
                    End If

                    Return True
                End If
                ' Converged when successive humidity ratios differ by less than 1e-5 kg/kg (0.01
                ' g/kg).
                If Math.Abs(_x_inf - _x_sup) < _TolTitolo Then
                    _PuntoTs.Temperatura(False) = T_Sat
                    _PuntoTs.UmiditaRelativa(True) = 100
                    If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & T_Sat.ToString, "Calcolo TS")
                    Return True
                End If
                Conta += 1
                If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & _x_inf.ToString, "Calcolo TS")
                _x_sup = _x_inf
            Loop While Conta < 100
        End If
        ' Reached when either search runs out of passes or _Dx2 is exactly zero, a case TrovaPunto
        ' settles before calling.
        If FlagProva Then AggiungiDatoErrore("Conta troppo alto", "trova TS0")
        Return False
    End Function

    ''' <summary>
    ''' Returns True whenever both input points are computed; the only value it writes on _PuntoTs
    ''' is the TS label.
    ''' </summary>
    Friend Function AbakTrovaPuntoTS_Base_0(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _PuntoTs As ClsPuntoDiagramma) As Boolean
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Iniziale", "Calcolo PuntoTS")
            Return False
        End If
        If Not _Punto2.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Finale", "Calcolo PuntoTS")
            Return False
        Else
            DatoErrore = ""
        End If
        _PuntoTs.Etichetta(True) = "TS"
        Dim DeltaX12 = (_Punto2.x - _Punto1.x)
        Dim m = _Punto2.h - _Punto1.h
        Dim DeltaT12 = (_Punto2.T - _Punto1.T)

        Dim m_12 As Single = DeltaX12 / m
        Dim Conta = 0
        'trovo il punto d'ingresso nei tre campi:
        Dim Punto1 As New ClsPuntoDiagramma With {
            .EtichettaPredefinita = "NOMEM"
        }
        Punto1.Etichetta(True) = "C1"
        Punto1.UmiditaRelativa(False) = 100
        Punto1.Entalpia(True) = _Punto2.h
        ' The scratch point starts saturated at point 2's enthalpy. Then the input along which the
        ' two points differ least, by raw magnitude, is overwritten with point 2's value. If no
        ' strict minimum exists, none of the branches runs.
        If Math.Abs(DeltaX12) < Math.Abs(m) And Math.Abs(DeltaX12) < Math.Abs(DeltaT12) Then
            Punto1.Titolo(True) = _Punto2.x * 1000
        ElseIf Math.Abs(m) < Math.Abs(DeltaX12) And Math.Abs(m) < Math.Abs(DeltaT12) Then
            Punto1.Entalpia(True) = _Punto2.h
        ElseIf Math.Abs(DeltaT12) < Math.Abs(m) And Math.Abs(DeltaT12) < Math.Abs(DeltaX12) Then
            Punto1.Temperatura(True) = _Punto2.T
        End If
        Do
            Dim _Dx = Punto1.x - _Punto1.x
            Dim _Dh = Punto1.h - _Punto1.h
            Dim M1 = _Dx / _Dh
            Dim _DX2 = (Punto1.x - _Punto2.x)
            Dim _Dh2 = (Punto1.h - _Punto2.h)
            Dim m2 = _DX2 / _Dh2
            Conta += 1
        Loop While Conta < 50
        Dim _h1 = _Punto1.h
        Dim _x1 = _Punto1.x
        Dim _UR = _Punto2.UR
        Dim x1_alto = XtitoloT(0, 100, _PressAtm, -10, 9)

        Dim h1_alto = EntalpiaAria(-10, x1_alto, 9)

        Dim m1_alto = (h1_alto - _h1) / (x1_alto - _x1)
        Dim x1_0 = XtitoloT(0, 0, _PressAtm, 0, 9)
        Dim h1_0 = EntalpiaAria(0, x1_0, 9)
        Dim m1_0 = (h1_0 - _h1) / (x1_0 - _x1)
        Dim x1_100 = XtitoloT(0, 100, _PressAtm, 100, 9)
        Dim h1_100 = EntalpiaAria(100, x1_100, 9)
        Dim m1_100 = (h1_100 - _h1) / (x1_100 - _x1)
        Dim x1_200 = XtitoloT(0, 0, _PressAtm, 200, 9)
        Dim h1_200 = EntalpiaAria(200, x1_200, 9)
        Dim m1_200 = (h1_200 - _h1) / (x1_200 - _x1)
        Dim _Delta As Single = 3
        Dim Tempmin1 = T_min - _Delta
        Return True

    End Function

    ''' <summary>
    ''' Works from locals only, not from the class fields. Degenerate pairs get direct answers,
    ''' same-sign pairs use the x fixed-point search, and the pair with rising enthalpy and falling
    ''' moisture uses a search along the saturation curve. Any path that does not return early
    ''' resets _PuntoTs, labels it NN and returns False.
    ''' </summary>
    Friend Function TrovaPuntoTS_Base(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _PuntoTs As ClsPuntoDiagramma) As Boolean
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Iniziale", "Calcolo PuntoTS")
            Return False
        End If
        If Not _Punto2.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Finale", "Calcolo PuntoTS")
            Return False
        Else
            DatoErrore = ""
        End If
        _PuntoTs.Etichetta(True) = "TS"
        Dim _Dx2 = (_Punto2.x - _Punto1.x)
        Dim _Dh2 = (_Punto2.h - _Punto1.h)
        Dim _H1 = _Punto1.h
        Dim _x1 = _Punto1.x
        Dim _UR2 = _Punto2.UR
        Dim _X2 = _Punto2.x
        Dim _T2 = _Punto2.T
        Dim Conta As Integer = 0

        ' Only constant enthalpy with falling moisture and constant moisture with falling enthalpy
        ' are resolved directly. Other zero-difference pairs reach the generic message below.
        If _Dh2 = 0 And _Dx2 = 0 Then
            AggiungiDatoErrore("I punti 1 e 2 sono coincidenti", "Calcolo TS")
            Return False
        ElseIf (_Dh2) = 0 And _Dx2 < 0 Then
            _PuntoTs.Entalpia(False) = _H1
            _PuntoTs.UmiditaRelativa(True) = 100
            Return True
        ElseIf (_Dh2) < 0 And _Dx2 = 0 Then
            _PuntoTs.Titolo(False) = _x1 * 1000
            _PuntoTs.UmiditaRelativa(True) = 100
            Return True
        Else
            'coefficiente angolare della retta che congiunge i due punti nel piano x-h
            If (_Dh2 < 0 And _Dx2 < 0) Or (_Dh2 > 0 And _Dx2 > 0) Then
                ' Same-sign pair. The iteration matches TrovaDhNeg's falling-moisture search, with
                ' x fed back until two successive guesses agree within DeltaMax.
                Dim m_12 As Single = _Dh2 / _Dx2
                'Procedo per tentativi
                Dim DeltaMax As Single = 0.00001
                Dim x_Sup = _X2
                Do
                    ' Vapour partial pressure for humidity ratio x_Sup at this object's pressure,
                    ' as in TrovaDhNeg.
                    Dim P_Sup As Single = x_Sup * _PressAtm / (0.622 + x_Sup)
                    Dim T_Sat As Single = CalcolaTempPressioneSaturazione_Tab(P_Sup, 9)
                    Dim h_sat = EntalpiaAria(T_Sat, x_Sup, 9)
                    Dim _X_Inf As Single = _x1 + ((h_sat - _H1) / m_12)
                    ' Past the dry-air axis: ends at x = 0, or on the T_min isotherm when the axis
                    ' temperature would be below T_min.
                    If _X_Inf <= 0 Then
                        Dim _EntalpiaItaEst As Single = _H1 - (_x1 * _Dh2 / _Dx2)
                        Dim _EntalpiaTmin As Single = _EntalpiaItaEst / cpa
                        If _EntalpiaTmin < T_min Then
                            ' Temperatura più bassa del Range calcolato ' DEFinita DAL DISEGNO
                            'definito da Entalpia del punto 1 e 2
                            Dim x_con_t_min As Single = (_H1 - (_x1 * m_12) - (cpa * T_min)) / ((2500 + (cpv * T_min)) - m_12)
                            Dim hTmin As Single = _x1 + ((cpa * (T_min - _H1) * _Dx2) / _Dh2)
                            Dim Den As Single = -2499 + (1.2875 * T_min)
                            Dim xTmin As Single = hTmin / Den
                            _PuntoTs.Etichetta(True) = "TT"
                            _PuntoTs.Titolo(False) = x_con_t_min * 1000
                            _PuntoTs.Temperatura(True) = T_min
                        Else
                            _PuntoTs.Etichetta(True) = "TX"
                            _PuntoTs.Titolo(False) = 0.0
                            _PuntoTs.Temperatura(True) = _EntalpiaTmin
                        End If

                        Return True
                    End If
                    If Math.Abs(_X_Inf - x_Sup) < DeltaMax Then
                        _PuntoTs.Temperatura(False) = T_Sat
                        _PuntoTs.UmiditaRelativa(True) = 100
                        If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & T_Sat.ToString, "Calcolo TS")
                        Return True
                    End If
                    Conta += 1
                    If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & _X_Inf.ToString, "Calcolo TS")
                    x_Sup = _X_Inf
                Loop While Conta < 100

            ElseIf _Dh2 > 0 And _Dx2 < 0 Then

                'ProcedoPerTentativi

                Dim _PresSupSat As Single = 0.0016
                ' Scratch saturated point started at point 2's t_Ru. Each pass projects its
                ' enthalpy onto the process line and compares the resulting state with it.
                Dim Punto1 As New ClsPuntoDiagramma With {
                    .EtichettaPredefinita = "NOMEM"
                }
                Punto1.Quota(False) = _Quota
                Punto1.Etichetta(True) = "C1"
                Punto1.UmiditaRelativa(False) = 100
                Punto1.Temperatura(True) = _Punto2.t_Ru
                Do
                    Dim hsat As Single = Punto1.h
                    Dim _Dh_inf = _Punto1.h - Punto1.h
                    ' x on the process line at enthalpy hsat, from x1 − (h1 − hsat)·dx/dh.
                    Dim _X_Inf = _Punto1.x - (_Dh_inf * _Dx2 / _Dh2)
                    If _X_Inf <= 0 Then
                        If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & _X_Inf.ToString, "Calcolo TS")
                        Dim _EntalpiaItaEst As Single = _Punto1.h - (_Punto1.x * _Dh2 / _Dx2)
                        Dim _EntalpiaTmin As Single = _EntalpiaItaEst / cpa
                        If _EntalpiaTmin < T_min Then
                            ' Temperatura più bassa del Range calcolato 'definita da Entalpia del punto 1 e 2
                            Dim hTmin As Single = _Punto1.h - (_Punto1.x * _Dh2 / _Dx2) - (cpa * T_min)
                            Dim Den As Single = Hvs + (cpv * T_min) - (_Dh2 / _Dx2)
                            _X_Inf = hTmin / Den
                            _PuntoTs.Etichetta(True) = "TT"
                            _PuntoTs.Titolo(False) = _X_Inf * 1000
                            _PuntoTs.Temperatura(True) = T_min
                        Else
                            _PuntoTs.Etichetta(True) = "TX"
                            _PuntoTs.Titolo(False) = 0.0
                            _PuntoTs.Temperatura(True) = _EntalpiaTmin
                        End If
                        Return True
                    End If
                    ' The state on the process line at the scratch point's enthalpy; its relative
                    ' humidity shows how close the line is to saturation there.
                    Dim Punto2 As New ClsPuntoDiagramma With {
                        .EtichettaPredefinita = "NOMEM"
                    }
                    Punto2.Quota(False) = _Quota
                    Punto2.Etichetta(True) = "C2"
                    Punto2.Titolo(False) = _X_Inf * 1000
                    Punto2.Entalpia(True) = hsat
                    If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & Punto2.UR100 & " ; " & Punto2.x1000, "Calcolo TS")
                    ' When relative humidity falls instead of rising, the point is put on the
                    ' dry-air axis at _ht0. _ht0 = (h1·x2 − h2·x1)/(x2 − x1) is the line's
                    ' enthalpy at x = 0: h1 = 50, x1 = 0.010, h2 = 60 and x2 = 0.006 give (0.3 −
                    ' 0.6)/(−0.004) = 75.
                    If Punto2.UR < _UR2 Then
                        Dim _ht0 = (_Punto1.h * _Punto2.x - _Punto2.h * _Punto1.x) / _Dx2
                        _PuntoTs.AzzeraValoriPunto()
                        _PuntoTs.Titolo(False) = 0.0
                        _PuntoTs.Entalpia(True) = _ht0
                        If _PuntoTs.T < T_min Then
                            ' Crossing of the line with the 0 °C isotherm, where enthalpy is
                            ' Hvs·x. Both outcomes of this test return False even though _PuntoTs
                            ' has been filled.
                            _X_Inf = (_Punto2.x * _Punto1.h - _Punto1.x * _Punto2.h) / (Hvs * (_Punto2.x - _Punto1.x) + _Punto1.h - _Punto2.h)
                            _PuntoTs.AzzeraValoriPunto()
                            _PuntoTs.Titolo(False) = _X_Inf * 1000
                            _PuntoTs.Temperatura(True) = 0.0
                            _PuntoTs.Etichetta(True) = "TT"
                            Return False
                        Else
                            _PuntoTs.Etichetta(True) = "TX"
                            Return False
                        End If
                    End If
                    ' _PresSupSat is used as the tolerance both for the temperature difference and
                    ' for relative humidity as a fraction of 1.
                    Dim tDiff As Single = Punto1.t_Ru - Punto2.T
                    If Math.Abs(tDiff) < _PresSupSat Then
                        _PuntoTs.UmiditaRelativa(False) = 100
                        _PuntoTs.Temperatura(True) = Punto2.T
                        Return True
                    End If
                    Dim URDiff As Single = Punto2.UR - 1
                    If Math.Abs(URDiff) < _PresSupSat Then
                        _PuntoTs.Temperatura(False) = Punto2.T
                        _PuntoTs.UmiditaRelativa(True) = Punto2.UR100
                        Return True
                    End If
                    ' The N3 label is replaced by NN once the loop exits.
                    If Not Punto2.CalcoloEffettuato Then
                        _PuntoTs.Etichetta(True) = "N3"
                        Exit Do
                    End If
                    Conta += 1
                    ' The next pass starts from the dew-point temperature of the projected state,
                    ' and its humidity becomes the new reference for the falling-humidity test.
                    Punto1.Temperatura(True) = Punto2.t_Ru
                    _UR2 = Punto2.UR
                Loop While Conta < 50
                _PuntoTs.AzzeraValoriPunto()
                _PuntoTs.Etichetta(True) = "NN"
            ElseIf _Dh2 < 0 And _Dx2 > 0 Then
                ' Falling enthalpy with rising moisture is not searched here; it is only reported.
                AggiungiDatoErrore("dh2 = " & _Dh2.ToString & " - dx2  " & _Dx2.ToString, "Calcolo TS")
            Else
                ' Reached for zero enthalpy change with rising moisture, or zero moisture change
                ' with rising enthalpy.
                AggiungiDatoErrore("Generico dh2 = " & _Dh2.ToString & " - dx2  " & _Dx2.ToString, "Calcolo TS")
            End If
        End If
        _PuntoTs.AzzeraValoriPunto()
        _PuntoTs.Etichetta(True) = "NN"
        Return False
    End Function

    ''' <summary>
    ''' Searches the saturated states returned by XtitoloT for the temperature whose enthalpy
    ''' matches Entalpia within 0.02 kJ/kg. It uses a 10 °C window that shifts or halves on each
    ''' pass, and returns −1000 after more than 100 passes.
    ''' </summary>
    Friend Function AbakCalcolaTempSaturEntalpiaCost(ByVal Entalpia As Single) As Single
        ' Pressure comes from DatiLimitiDiagramma.Quota, not from this object's Quota.
        Dim PressAtm = PressioneAtmosferica(DatiLimitiDiagramma.Quota, 2)
        Dim hAria As Double = Entalpia
        Dim temp = DatiLimitiDiagramma.Tmin
        Dim tDelta As Single = 10
        Dim temp1 As Single = temp + tDelta
        Dim delta As Single = 0.02
        Dim x = XtitoloT(0, 1, PressAtm, temp, 9)
        Dim hAria2 As Double
        hAria2 = EntalpiaAria(temp, x, 9)
        Dim DhAria As Double = Math.Abs(hAria2 - hAria)
        ' The lower edge of the diagram is accepted at once when it already matches.
        If DhAria <= delta Then
            Return temp
        End If
        Dim i As Integer = 0
        Do
            Dim x1 = XtitoloT(0, 1, PressAtm, temp1, 9)
            Dim hAria1 As Double = EntalpiaAria(temp1, x1, 9)
            DhAria = Math.Abs(hAria2 - hAria)
            If DhAria <= delta Then
                Return temp
            End If
            Dim dhAria1 = Math.Abs(hAria1 - hAria)
            If dhAria1 <= delta Then
                Return temp1
            End If
            Dim Dif1 = hAria - hAria2
            Dim DifProva1 = hAria - hAria1
            ' The window moves up when both ends are below the target and down when both are
            ' above, which relies on enthalpy rising with temperature along the curve. Otherwise
            ' the upper end is halved. For example, a window from 0 to 10 with the target inside
            ' becomes 0 to 5; if the target then lies above both ends, the window shifts to 5 to
            ' 10.
            If Dif1 > 0 And DifProva1 > 0 Then
                temp = temp1
                temp1 = temp1 + tDelta
            ElseIf Dif1 < 0 And DifProva1 < 0 Then
                temp1 = temp
                temp = temp - tDelta
            Else
                temp1 = (temp1 + temp) / 2
                tDelta = temp1 - temp
                'Controllo Semisoglia
            End If
            x = XtitoloT(0, 1, PressAtm, temp, 9)
            hAria2 = EntalpiaAria(temp, x, 9)
            i += 1
            ' The window is not reset between passes, so the cap is the only bound on a search
            ' that keeps shifting.
            If i > 100 Then
                Exit Do
            End If
        Loop
        Return -1000
    End Function

    ''' <summary>
    ''' Runs the saturation-curve search of TrovaPuntoTS_Base for any pair of points, without the
    ''' sign checks, with a tolerance of 0.001 and at most 50 passes.
    ''' </summary>
    Friend Function AbakTrovaPuntoTS_Base(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _PuntoTs As ClsPuntoDiagramma) As Boolean
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Iniziale", "Calcolo PuntoTS")
            Return False
        End If
        If Not _Punto2.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Finale", "Calcolo PuntoTS")
            Return False
        Else
            DatoErrore = ""
        End If
        _PuntoTs.Etichetta(True) = "TS"
        ' Differences are taken point 1 minus point 2 here, which leaves the ratio dx/dh, and so
        ' the line, unchanged.
        Dim _Dx2 = (_Punto1.x - _Punto2.x)
        Dim _Dh2 = (_Punto1.h - _Punto2.h)
        Dim _t_Ru2 = _Punto2.t_Ru
        Dim _UR2 = _Punto2.UR
        Dim Conta = 0
        Dim m_12 As Single = _Dh2 / _Dx2
        Dim _DeltaTp As Single = 0.001

        Dim Tempmin1 = T_min - 3S 'uso il primo valore che esce dal campo
        Dim Punto1 As New ClsPuntoDiagramma With {
            .EtichettaPredefinita = "NOMEM"
        }
        Punto1.Quota(False) = _Quota
        Punto1.Etichetta(True) = "C1"
        Punto1.UmiditaRelativa(False) = 100
        ' Scratch saturated point started at point 2's t_Ru, as in TrovaPuntoTS_Base.
        Punto1.Temperatura(True) = _Punto2.t_Ru
        Do
            Dim hsat As Single = Punto1.h
            Dim _Dh_inf = _Punto1.h - Punto1.h
            ' x on the process line at the scratch point's enthalpy.
            Dim _X_Inf = _Punto1.x - (_Dh_inf * _Dx2 / _Dh2)
            If _X_Inf <= 0 Then
                If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & _X_Inf.ToString, "Calcolo TS")

                Dim _EntalpiaItaEst As Single = _Punto1.h - (_Punto1.x * _Dh2 / _Dx2)
                Dim _EntalpiaTmin As Single = _EntalpiaItaEst / cpa
                If _EntalpiaTmin < T_min Then
                    ' Temperatura più bassa del Range calcolato
                    'definito da Entalpia del punto 1 e 2
                    Dim hTmin As Single = _Punto1.h - (_Punto1.x * _Dh2 / _Dx2) - (cpa * T_min)
                    Dim Den As Single = Hvs + (cpv * T_min) - (_Dh2 / _Dx2)
                    _X_Inf = hTmin / Den
                    _PuntoTs.Etichetta(True) = "TT"
                    _PuntoTs.Titolo(False) = _X_Inf * 1000
                    _PuntoTs.Temperatura(True) = T_min
                Else
                    _PuntoTs.Etichetta(True) = "TX"
                    _PuntoTs.Titolo(False) = 0.0
                    _PuntoTs.Temperatura(True) = _EntalpiaTmin
                End If

                Return True
            End If
            Dim Punto2 As New ClsPuntoDiagramma With {
                .EtichettaPredefinita = "NOMEM"
            }
            Punto2.Quota(False) = _Quota
            Punto2.Etichetta(True) = "C2"
            Punto2.Titolo(False) = _X_Inf * 1000
            Punto2.Entalpia(True) = hsat
            If FlagProva Then AggiungiDatoErrore("Conta = " & Conta.ToString & " -  " & Punto2.UR100 & " ; " & Punto2.x1000, "Calcolo TS")
            If Punto2.UR < _UR2 Then
                ' The same x = 0 intercept as in TrovaPuntoTS_Base, written with the reversed
                ' differences: (h2·x1 − h1·x2)/(x1 − x2).
                Dim _ht0 = (_Punto2.h * _Punto1.x - _Punto1.h * _Punto2.x) / _Dx2
                _PuntoTs.AzzeraValoriPunto()
                _PuntoTs.Titolo(False) = 0.0
                _PuntoTs.Entalpia(True) = _ht0
                If _PuntoTs.T < T_min Then
                    ' The 0 °C crossing; like the dry-axis case, it returns False with _PuntoTs
                    ' filled.
                    _X_Inf = (_Punto2.x * _Punto1.h - _Punto1.x * _Punto2.h) / (Hvs * (_Punto2.x - _Punto1.x) + _Punto1.h - _Punto2.h)
                    _PuntoTs.AzzeraValoriPunto()
                    _PuntoTs.Titolo(False) = _X_Inf * 1000
                    _PuntoTs.Temperatura(True) = 0.0
                    _PuntoTs.Etichetta(True) = "TT"
                    Return False
                Else
                    _PuntoTs.Etichetta(True) = "TX"
                    Return False
                End If
            End If
            ' Converged when the scratch point's dew point and the projected state's temperature
            ' differ by less than _DeltaTp, or when the projected state's relative humidity is
            ' within _DeltaTp of 1.
            Dim tDiff As Single = Punto1.t_Ru - Punto2.T
            If Math.Abs(tDiff) < _DeltaTp Then
                _PuntoTs.UmiditaRelativa(False) = 100
                _PuntoTs.Temperatura(True) = Punto2.T
                Return True
            End If
            Dim URDiff As Single = Punto2.UR - 1
            If Math.Abs(URDiff) < _DeltaTp Then
                _PuntoTs.Temperatura(False) = Punto2.T
                _PuntoTs.UmiditaRelativa(True) = Punto2.UR100
                Return True
            End If
            If Not Punto2.CalcoloEffettuato Then
                _PuntoTs.Etichetta(True) = "N3"
                Exit Do
            End If
            Conta += 1
            Punto1.Temperatura(True) = Punto2.t_Ru
            _UR2 = Punto2.UR
        Loop While Conta < 50
        ' Reached after 50 passes or when a projected state cannot be computed.
        _PuntoTs.AzzeraValoriPunto()
        _PuntoTs.Etichetta(True) = "NN"
        'Verificare se è interna al campo
        Return False
    End Function

    ''' <summary>
    ''' Fixed-point iteration on temperature, starting from point 2's temperature. Each pass looks
    ''' up the saturation pressure at the trial temperature and computes a new temperature from the
    ''' line's slope and intercept. The loop stops once two successive trials differ by less than
    ''' 0.01 °C, and makes at most 100 passes.
    ''' </summary>
    Friend Function AbakProvaTrovaPuntoTS_Base(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _PuntoTs As ClsPuntoDiagramma) As Boolean
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Iniziale", "Calcolo PuntoTS")
            Return False
        End If
        If Not _Punto2.CalcoloEffettuato Then
            AggiungiDatoErrore("Manca il Punto Finale", "Calcolo PuntoTS")
            Return False
        End If
        Dim _Tsa1 = _Punto1.t_Sa
        Dim _Tsa2 = _Punto1.t_Sa
        Dim Dx = _Punto2.x - _Punto1.x
        Dim Dh = _Punto2.h - _Punto1.h

        _PuntoTs.Etichetta(True) = "TS"
        ' Slope dh/dx and enthalpy intercept at x = 0 of the process line. For example, (x, h) =
        ' (0.010, 50) and (0.006, 30) give a slope of 5000 and an intercept of 0.
        Dim PendenzaAlfa = (_Punto2.h - _Punto1.h) / (_Punto2.x - _Punto1.x)
        Dim ProcAlfa = _Punto1.h - (PendenzaAlfa * _Punto1.x)
        Dim P0 As Single = _PressAtm
        Dim PcpAsec As Single = 1.006 * P0
        Dim PCpA As Single = cpa
        Dim PCpVsec As Single = 1.16625
        Dim _PDisc As Single = -1555
        Dim A1 As Single = ProcAlfa * P0
        Dim B1 As Single = (ProcAlfa)
        Dim C1 As Single = (PendenzaAlfa * 0.622)
        Dim Numeratore As Single = _PDisc - B1 + C1
        Dim Denominatore As Single = PCpA - PCpVsec
        Dim TTentativo As Single = _Punto2.T
        Dim i As Integer = 0
        Do
            Dim _Psaturazione As Single = PressioneSaturazione_Tab(TTentativo, 5, True)
            ' The new trial temperature is computed as a rational expression in the saturation
            ' pressure at the previous trial.
            Dim ts As Single = (Numeratore * _Psaturazione + A1) / (PcpAsec - (Denominatore * _Psaturazione))
            Dim DiffT As Single = Math.Abs(ts - TTentativo)
            If DiffT < 0.01 Then
                _PuntoTs.UmiditaRelativa(False) = 100
                _PuntoTs.Temperatura(True) = ts
                ' A converged temperature of exactly 0 is reported as False, although _PuntoTs has
                ' already been set.
                Return Not (ts = 0)
            End If


            TTentativo = ts
            i += 1
        Loop While i < 100

        Return False
    End Function
End Class
