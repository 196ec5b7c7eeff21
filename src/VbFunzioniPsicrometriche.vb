' Psychrometric routines for moist air and water. They cover saturation vapour pressure, humidity
' ratio (titolo), relative humidity, enthalpy, specific volume and density, plus the inverse
' problems: finding a temperature from pressure, enthalpy, humidity or volume. Forward values come
' either from a band-wise quartic polynomial (ScegliCoefficienti feeding PressioneSaturazione and
' the derivatives) or from linear interpolation in tables of the dataset DsMat. Almost every
' higher-level routine goes through PressioneSaturazione_Tab, by way of XtitoloT or XtitoloT_Tab
' with UR = 1, to trace the saturation curve. Inverse routines march a temperature bracket, halve
' it, or iterate a fixed point until a tolerance is met. They return the sentinel ValoreErrato (or
' -1000, -4000, ±10 in specific places) when the search fails or the input is out of range.
Imports System.Math

Module VbFunzioniPsicrometriche

    ''' <summary>
    ''' Ra (J/kg K) is the dry-air gas constant used in VolumeSpecifico, MassaVolumica and
    ''' CalcolaTemperaturaVolumeSpecifico_Tab; the module-level cp values are Single and in kJ/kg K,
    ''' while several functions declare their own Double copies.
    ''' </summary>
    Friend Const Ra As Single = 287.13    ' J/kg K
    Friend Const RV As Single = 461.5     ' J/kg K
    Friend Const cpa As Single = 1.006    'kJ/kg K
    Friend Const cpv As Single = 1.875    'kJ/kg K
    ''' <summary>
    ''' cpL is the liquid-water specific heat used in the wet-bulb iteration of Calcola_TBU.
    ''' </summary>
    Friend Const cpL As Single = 4.187    'kJ/kg K a 300 K
    Friend Const Kcnet_Kelv As Single = 273.15    '0.0°C
    ''' <summary>
    ''' Patm0 is the sea-level reference that PressioneAtmosferica lowers linearly with altitude.
    ''' </summary>
    Friend Const Patm0 As Single = 101325  ' Pa

    ' funzione o parametro errato
    Const ValoreErrato As Single = -2000

#Region "FUNZIONI"

    ''' <summary>
    ''' Picks the five polynomial coefficients for the temperature band that contains Temperatura
    ''' and returns them through the ByRef arguments; the Boolean result is True on every path.
    ''' </summary>
    Private Function ScegliCoefficienti(ByVal Temperatura As Single, ByRef CoefA As Double, ByRef CoefB As Double, ByRef CoefC As Double, ByRef CoefD As Double, ByRef CoefE As Double) As Boolean

        Dim Inter As Integer = 0

        ' scelgo gli intervalli
        Dim SelT As Single = Temperatura
        ' VB Select Case takes the first matching Case, so shared bounds go to the lower band:
        ' 10.1 gives band 0, 50.0 gives band 1, 120.0 gives band 2. A temperature outside -40..374
        ' matches nothing and keeps Inter = 0.
        Select Case SelT
            Case -40.0F To 10.1F      ' °C
                Inter = 0
            Case 10.1F To 50.0F       ' °C
                Inter = 1
            Case 50.0F To 120.0F      ' °C
                Inter = 2
            Case 120.0F To 200.0F     ' °C
                Inter = 3
            Case 200.0F To 374.0F      ' °C
                Inter = 4
        End Select


        ' assegno i parametri a c d da usare
        CoefA = Coeff_a(Inter)
        ' Coeff_a..Coeff_e are indexed by band, so every coefficient array must hold at least five
        ' entries (indices 0..4).
        CoefB = Coeff_b(Inter)
        CoefC = Coeff_c(Inter)
        CoefD = Coeff_d(Inter)
        CoefE = Coeff_e(Inter)
        Return True

    End Function

    ''' <summary>
    ''' Calcola la pressione atmosferica Date la Quota livello del mare.
    ''' </summary>
    ''' <param name="_Quota"> </param>
    ''' <param name="Precisione">2 - valore predefinito per la precisione</param>
    ''' <returns>Pressione atmosferica in pascal</returns>
    ''' <remarks>Interna a questa DLL</remarks>
    Friend Function PressioneAtmosferica(ByVal _Quota As Single, Optional ByVal Precisione As Integer = 2) As Single

        ' Linear drop of 100 Pa every 8 m of altitude; for example, _Quota = 800 gives 101325 -
        ' (800/8)*100 = 91325 Pa.
        Return Round(Patm0 - (_Quota / 8) * 100, Precisione)

    End Function


    ''' <summary>
    ''' Calcola la Pressione di saturazione da tabella. Valido anche per punti sotto zero. 
    ''' </summary>
    ''' <param name="Temperatura"></param>
    ''' <param name="UsaTabella"> se True = usa la tabella Pv_Sat.  Altrimenti False la Pressione è calcolata </param>
    ''' <param name="Precisione"></param>
    ''' <returns>Pressione in Pascal</returns>
    ''' <remarks>Interna a questa DLL</remarks>
    Friend Function PressioneSaturazione_Tab(ByVal Temperatura As Single, Optional ByVal Precisione As Integer = 5, Optional ByVal UsaTabella As Boolean = True) As Single
        ' The sentinel is returned unchanged if the interpolation below throws.
        Dim _PressioneTab As Single = ValoreErrato
        Dim Temp As Single = Temperatura
        ' Range guard: anything below -60 °C or at/above 375 °C is rejected before the table is
        ' touched.
        If Temp < -60.0 Or Temp >= 375.0 Then Return ValoreErrato
        ' se tabella vuota esci!
        If DsMat.PvSatFornita.Rows.Count <= 0 Then Return ValoreErrato

        ' The table is copied into a view sorted by ascending temperature, so the last row of the
        ' "<=" selection is the nearest point below Temp and the first row of ">=" is the nearest
        ' point above.
        Dim myView As DataView = New DataView(DsMat.PvSatFornita)
        myView.Sort = "Temperatura  asc"
        Dim DatiTabella As DataTable = myView.ToTable()

        ' The filters embed Temp as text; both include equality, so a Temp that equals a table
        ' temperature picks the same row twice.
        Dim StrRiga1 As String = "Temperatura <= '" & Temp & "'"
        Dim StrRiga2 As String = "Temperatura >= '" & Temp & "'"

        Try
            Dim Righe1() As DataRow = DatiTabella.Select(StrRiga1)
            Dim Righe2() As DataRow = DatiTabella.Select(StrRiga2)

            ' An empty selection (Temp outside the table's own span) raises an index exception
            ' here, which the Catch turns into a MostraErrore call and the sentinel result.
            Dim Pv1 As Single = Righe1(Righe1.Length - 1).Item("PressioneT0_0")
            Dim Pv2 As Single = Righe2(0).Item("PressioneT0_0")
            Dim T1 As Single = Righe1(Righe1.Length - 1).Item("Temperatura")
            Dim T2 As Single = Righe2(0).Item("Temperatura")
            ' Equal pressures cover the exact-match case, where T1 = T2, and avoid a division by
            ' zero in the interpolation.
            If Pv2 = Pv1 Then
                _PressioneTab = Pv1
            Else
                ' Linear interpolation; for example, rows (20, 2000) and (25, 3000) with Temp = 22
                ' give 2000 + 1000*(22-20)/(25-20) = 2400 Pa.
                _PressioneTab = Pv1 + (Pv2 - Pv1) * (Temp - T1) / (T2 - T1)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Calcolo pressione saturazione", "")
        End Try
        Return _PressioneTab

    End Function

    ''' <summary>
    ''' Calcola la Pressione di saturazione, valida per punti sotto zero.
    ''' </summary>
    ''' <param name="Temperatura"></param>
    ''' <param name="Precisione"></param>
    ''' <returns>Pressione in Pascal</returns>
    ''' <remarks>Interna a questa DLL</remarks>
    Friend Function PressioneSaturazione(ByVal Temperatura As Single, Optional ByVal Precisione As Integer = 5) As Single

        ' Unlike the _Tab version, this has no range or table check; out-of-band temperatures are
        ' evaluated with band 0 coefficients.
        Dim CoefA As Double, CoefB As Double, CoefC As Double, CoefD As Double, CoefE As Double
        ScegliCoefficienti(Temperatura, CoefA, CoefB, CoefC, CoefD, CoefE)

        ' Quartic in °C: A + B·T + C·T² + D·T³ + E·T⁴, rounded to Precisione decimals.
        Return Round(CoefA + (CoefB * Temperatura) + (CoefC * Temperatura ^ 2) _
                         + (CoefD * Temperatura ^ 3) + (CoefE * Temperatura ^ 4), Precisione)

    End Function

    ''' <summary>
    ''' Calcola la temperatura della pressione di saturazione da tabella
    ''' </summary>
    ''' <param name="pv">Pressione vapore ( Pascal)</param>
    ''' <param name="Precisione">3</param>
    ''' <returns>Temperatura in °C </returns>
    ''' <remarks></remarks>
    Friend Function CalcolaTempPressioneSaturazione_Tab(ByVal pv As Single, Optional ByVal Precisione As Integer = 3) As Single

        ' Inverse of PressioneSaturazione_Tab: same table, but sorted by pressure and interpolated
        ' for temperature.
        Dim _TemperaturaTab As Single = ValoreErrato
        Dim pv_ric As Single = pv

        ' Accepts pressures between 4 Pa and 22,000,000 Pa; there is no empty-table check here, so
        ' an empty table ends in the Catch.
        If pv_ric < 4.0 Or pv_ric > 22000000.0 Then Return ValoreErrato

        Dim myView As DataView = New DataView(DsMat.PvSatFornita)
        myView.Sort = "PressioneT0_0  asc"
        Dim DatiTabella As DataTable = myView.ToTable()


        ' As in the forward lookup, both filters include equality, so an exact pressure match
        ' yields _T1 = _T2 and skips the division.
        Dim StrRiga1 As String = "PressioneT0_0 <= '" & pv_ric & "'"
        Dim StrRiga2 As String = "PressioneT0_0 >= '" & pv_ric & "'"
        Try
            Dim Righe1() As DataRow = DatiTabella.Select(StrRiga1)
            Dim Righe2() As DataRow = DatiTabella.Select(StrRiga2)

            Dim _Pv1 As Single = Righe1(Righe1.Length - 1).Item("PressioneT0_0")
            Dim _Pv2 As Single = Righe2(0).Item("PressioneT0_0")
            Dim _T1 As Single = Righe1(Righe1.Length - 1).Item("Temperatura")
            Dim _T2 As Single = Righe2(0).Item("Temperatura")

            If _T1 = _T2 Then
                _TemperaturaTab = _T1
            Else
                ' Linear interpolation in pressure; for example, rows (2000 Pa, 20 °C) and (3000
                ' Pa, 25 °C) with pv = 2400 give 20 + 5/1000*400 = 22 °C.
                _TemperaturaTab = _T1 + (_T2 - _T1) / (_Pv2 - _Pv1) * (pv - _Pv1)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Calcola Temperatura della pressione di saturazione", "")
        End Try

        Return _TemperaturaTab


    End Function

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="pv">Pressione vapore ( Pascal)</param>
    ''' <param name="Precisione">2</param>
    ''' <returns>Temperatura in °C </returns>
    ''' <remarks></remarks>
    Friend Function CalcolaTempPressioneSaturazione(ByVal pv As Single, Optional ByVal Precisione As Integer = 2) As Single


        ' -----------------   Cambiare Routine   -------------
        MsgBox("Cambiare Routine:  CalcolaTempPressioneSaturazione  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attenzione")

        ' Each call first shows a modal message box, then searches for the temperature by
        ' bracketing: the window starts at [0, 10] °C and is 10 degrees wide.
        Dim _StepPartizionamento As Double = 10.0
        ' Punto  inziale  = T più bassa
        Dim puntoInizio As Double = 0.0
        ' punto finale
        Dim puntoFine As Double = puntoInizio + _StepPartizionamento
        Dim _selErrore As Single = 0.05
        ' trasformo la pressione
        Dim _Pv_dati As Single = Round(pv, 2)
        ' If the table pressure at 0 °C already matches pv within 0.01 Pa, 0 is returned without
        ' iterating.
        Dim _Pv0 As Double = Round(PressioneSaturazione_Tab(puntoInizio, 5), Precisione)
        If Abs(_Pv0 - _Pv_dati) <= 0.01 Then Return puntoInizio

        Dim contIter As Integer = 0
        Do
            ' funzione iterativa 
            Dim _Pv1 As Double = Round(PressioneSaturazione_Tab(puntoFine, 5), 2)
            ' Both window ends are tested against the current tolerance _selErrore (0.05 Pa at
            ' start) before the window moves.
            If Abs(_Pv0 - _Pv_dati) <= _selErrore Then Return puntoInizio
            If Abs(_Pv1 - _Pv_dati) <= _selErrore Then Return puntoFine
            Dim DifPv0 As Double = (_Pv_dati - _Pv0)
            Dim DifPv1 As Double = (_Pv_dati - _Pv1)

            ' Same sign on both ends means the target lies outside the window, so the window
            ' slides one full step up or down; opposite signs mean it is inside, so the upper end
            ' moves to the midpoint and the step halves.
            If DifPv0 > 0 And DifPv1 > 0 Then
                puntoInizio = puntoFine
                puntoFine += _StepPartizionamento
            ElseIf DifPv0 < 0 And DifPv1 < 0 Then
                puntoFine = puntoInizio
                puntoInizio -= _StepPartizionamento
            Else
                ' segni diversi: dimezzo l'intervallo
                puntoFine = (puntoFine + puntoInizio) / 2.0
                ' After halving, the step equals the new window width, so later slides move by the
                ' reduced width.
                _StepPartizionamento = puntoFine - puntoInizio
            End If

            'calcolo _Pv0 sulla prima temperatura
            _Pv0 = Round(PressioneSaturazione_Tab(puntoInizio, 5), Precisione)               ' reset iterazione
            ' The left end's pressure is recomputed after every move, because the slide and
            ' halving branches may change puntoInizio.
            contIter += 1

            ' When the window has shrunk below 0.00005 without matching, it is re-widened around
            ' puntoInizio by step*contIter*1000 and the tolerance grows by 0.5 Pa. This lets a
            ' search that is stuck at a table kink still finish.
            If _StepPartizionamento < 0.00005 Then
                '______CORREZIONE_______

                _StepPartizionamento = Round(_StepPartizionamento * contIter * 1000.0, 2)
                puntoInizio = puntoInizio - _StepPartizionamento / 2.0
                puntoFine = puntoInizio + _StepPartizionamento
                _Pv0 = Round(PressioneSaturazione_Tab(puntoInizio, 5), Precisione)
                Dim Risultato2 As Double = Round(PressioneSaturazione_Tab(puntoFine, 5), Precisione)

                '______CORREZIONE_______
                _selErrore += 0.5
            Else
                ' The 300-iteration cap is checked only when no re-widening happened in that pass.
                If contIter > 300 Then Exit Do
            End If
        Loop

        ' After the cap, a match within twice the final tolerance is still accepted; otherwise the
        ' sentinel is returned.
        If Abs(_Pv0 - _Pv_dati) <= _selErrore * 2 Then Return puntoInizio

        Return ValoreErrato

    End Function

    ''' <summary>
    ''' Calcola il titolo dell'aria umida
    ''' </summary>
    ''' <param name="PresAtm">Pressione Atmosferica </param>
    ''' <param name="PressSat">Pressione di saturazione </param>
    ''' <param name="UR">umidita relativa</param>
    ''' <param name="Temperatura"></param>
    ''' <param name="Precisione"></param>
    ''' <returns></returns>
    ''' <remarks>Interna a questa DLL</remarks>
    Friend Function XtitoloT(ByVal PressSat As Single, ByVal UR As Single, ByVal PresAtm As Single, Optional ByVal Temperatura As Single = -1000, Optional ByVal Precisione As Integer = 9) As Single

        ' UR = (X/(0.622+X)) * (Pressione / SatPressione)
        If UR = 0 Then Return 0

        ' Humidity ratio x = 0.622·UR·Ps/(P - UR·Ps) in kg water per kg dry air.
        Dim _PressSat As Single = PressSat

        ' Temperatura = -1000 is the "not given" marker: the caller's PressSat is used as-is; any
        ' other temperature replaces it with the table value.
        If Temperatura <> -1000 Then
            _PressSat = PressioneSaturazione_Tab(Temperatura)
        End If

        ' For example, UR = 0.5, Ps = 2000 Pa and P = 101325 Pa give 0.622*1000/100325 ≈ 0.0062.
        Return (Round(0.622 * (UR * _PressSat) / ((PresAtm) - (UR * _PressSat)), Precisione))

    End Function

    ''' <summary>
    ''' Necessita PressSatTab x le condizioni di singolarità
    ''' </summary>
    ''' <param name="_PresAtm">Pressione Atmosferica </param>
    ''' <param name="PressSat">Pressione di saturazione </param>
    ''' <param name="_UR">umidita relativa</param>
    ''' <param name="_Temperatura"></param>
    ''' <param name="Precisione"></param>
    ''' <returns></returns>
    ''' <remarks>Interna a questa DLL</remarks>
    Friend Function XtitoloT_Tab(ByVal PressSat As Single, ByVal _UR As Single, ByVal _PresAtm As Single, Optional ByVal _Temperatura As Single = ValoreErrato, Optional ByVal Precisione As Integer = 9) As Single

        ' UR = (X/(0.622+X)) * (Pressione / SatPressione)
        If _UR = 0 Then Return 0

        ' Same formula as XtitoloT, but the "not given" marker is ValoreErrato; callers in this
        ' module pass PressSat = 0 together with a temperature, so the table pressure is always
        ' used there.
        Dim _PressSat As Single = PressSat
        If _Temperatura <> ValoreErrato Then
            _PressSat = PressioneSaturazione_Tab(_Temperatura)
        End If

        ' A zero UR already returned 0 above; the denominator reaches zero when UR·Ps equals the
        ' total pressure.
        Return (Round(0.622 * (_UR * _PressSat) / ((_PresAtm) - (_UR * _PressSat)), Precisione))

    End Function

    ''' <summary>
    ''' Closed-form inverse of EntalpiaAria for x; for example, T = 20 and h = 40 give (40 -
    ''' 20.12)/(2500 + 37.5) ≈ 0.00783.
    ''' </summary>
    Friend Function CalcoloTitolo_DaEntalpia_Temperatura(ByVal T As Single, ByVal h As Single, Optional ByVal Precisione As Integer = 9) As Object

        ' h = 1.006 * T  + X_titolo (r0 + cpv * T)
        '   = 1.006 * T  + X_titolo (2500 + 1.875T)

        ' X = (H - 1.006 * T ) /(2500 + 1.875 * T)
        Return Round((h - 1.006 * T) / (2500 + 1.875 * T), Precisione)
    End Function

    ''' <summary>
    ''' Inverse of XtitoloT for relative humidity, given x, temperature and total pressure.
    ''' </summary>
    Friend Function CalcolaUmiditaRelativa_Da_Titolo_Temp(ByVal _Titolo As Single, _
                                                          ByVal _Temperatura As Single, _
                                                          ByVal Patm As Single) As Single

        Dim PvSat As Single = PressioneSaturazione_Tab(_Temperatura)
        Dim X As Single = _Titolo
        ' UR = x·P/((0.622 + x)·Ps); for example, x = 0.0062, P = 101325 and Ps = 2000 give about
        ' 0.5.
        Dim UR As Single = ((X) * Patm) / ((0.622 + X) * PvSat)
        ' Results above 1 are replaced by 10 and negatives by -10, so callers can tell
        ' supersaturated or invalid input from a real fraction.
        If UR > 1 Then
            UR = 10
        ElseIf UR < 0 Then
            UR = -10
        End If
        Return UR

    End Function

    ''' <summary>
    ''' Dew point: the vapour partial pressure P·x/(0.622 + x) is found, then inverted through the
    ''' saturation table.
    ''' </summary>
    Friend Function CalcolaTemperaturaRugiada(ByVal PresAtm As Single, ByVal _Titolo As Single) As Single

        ' Rounding to 5 decimals happens before the lookup, whose own range guard rejects
        ' pressures below 4 Pa (x almost zero).
        Dim Pvr As Single = CSng(Round(PresAtm * _Titolo / (0.622 + _Titolo), 5))
        Return CalcolaTempPressioneSaturazione_Tab(Pvr, 3)

    End Function

    ''' <summary>
    ''' Moist-air enthalpy in kJ per kg of dry air; the local Double constants shadow the module's
    ''' Single cpa and cpv.
    ''' </summary>
    Friend Function EntalpiaAria(ByVal _Temperatura As Single, ByVal _XTitolo As Single, Optional ByVal _Precisione As Integer = 9) As Single
        Const cpa As Double = 1.006    'kJ/kg K
        Const cpv As Double = 1.875    'kJ/kg K
        Const r0 As Double = 2500
        'h = 1.006 * T + X *(2500 + 1.875 T)
        If _Temperatura = ValoreErrato Or _XTitolo = ValoreErrato Then Return ValoreErrato

        ' For example, T = 20 and X = 0.01 give 1.006*20 + 0.01*(2500 + 37.5) = 20.12 + 25.375 =
        ' 45.495.
        Return Round(cpa * _Temperatura + _XTitolo * (r0 + cpv * _Temperatura), _Precisione)

    End Function

    Friend Function EntalpiaAcquaLiquida(ByVal Temperatura As Single, ByVal Pressione As Single, Optional ByVal Precisione As Integer = 9) As Single

        Dim H2O_L_h As Single
        ' A sentinel temperature is passed straight back.
        If Temperatura = ValoreErrato Then Return Temperatura

        Dim Patm_bar As Single = Pressione / 100000
        ' Computed in J/kg from 4187·T plus a pressure term of 100·p[bar]; for example, T = 50 and
        ' p = 101325 Pa give 209350 + 101.325 = 209451.3 J/kg, returned as 209.45 kJ/kg.
        H2O_L_h = 4187 * Temperatura + 100 * Patm_bar
        ' in kJ
        Return Round(H2O_L_h / 1000, Precisione)

    End Function
    Friend Function EntalpiaAcquaVapore(ByVal _Temperatura As Single, ByVal Pressione As Single, Optional ByVal Precisione As Integer = 9) As Single

        Dim Patm_bar As Single = Pressione / 100000
        Dim TempInt As Integer = Round(_Temperatura, 0)
        ' tabelle vapore saturo
        'http://www.thermexcel.com/french/tables/vapsat.htm
        If _Temperatura < 100 Or _Temperatura > 130 Then Return -1000

        ' The temperature is rounded to an integer and looked up by exact match, so there is no
        ' interpolation and a missing row gives ValoreErrato.
        Dim StrRiga As String = "Temperatura = '" & TempInt & "'"
        Dim Righe() As DataRow = DsMat.Tables("DatiVaporsaturo").Select(StrRiga)


        If Righe.Length > 0 Then
            Return Righe(0).Item("h_s")
        Else
            Return ValoreErrato
        End If
    End Function

    Friend Function VolumeSpecificoAcquaVaporeSaturo(ByVal _Temperatura As Single, ByVal Pressione As Single, Optional ByVal Precisione As Integer = 9) As Single
        ' http://www.thermexcel.com/french/tables/vapsat.htm
        Dim Patm_bar As Single = Pressione / 100000
        ' CInt rounds half to even, and the interpolation below is evaluated at this integer, so
        ' the fractional part of _Temperatura does not reach the result.
        Dim TempInt As Integer = CInt(_Temperatura)

        If TempInt < 25 Or TempInt > 150 Then
            Return ValoreErrato
        End If

        Dim _TempMin As Single = -1000
        Dim _TempMax As Single = -1000
        Dim _VolumeSatMax As Single = -1000
        Dim _VolumeSatMin As Single = -1000
        Dim StrRiga As String = "temperatura >= '" & TempInt & "'"
        ' The "first row >=" and "last row <=" picks depend on the row order of DatiVaporsaturo
        ' itself, because Select is called without a sort expression here.
        Dim Righe() As DataRow = DsMat.Tables("DatiVaporsaturo").Select(StrRiga)
        If Righe.Length > 0 Then
            _TempMax = Righe(0).Item("Temperatura")
            _VolumeSatMax = Righe(0).Item("v_s")
        End If


        StrRiga = "temperatura <= '" & TempInt & "'"
        Righe = DsMat.Tables("DatiVaporsaturo").Select(StrRiga)
        If Righe.Length > 0 Then
            _TempMin = Righe(Righe.Length - 1).Item("Temperatura")
            _VolumeSatMin = Righe(Righe.Length - 1).Item("v_s")
        End If
        If _TempMax > ValoreErrato And _TempMin > ValoreErrato Then
            'interpolamento interno
            'v++ = v-- + (T - To) * (v+- - v--) / (Tp - T-)
            If _VolumeSatMax = _VolumeSatMin Then
                Return _VolumeSatMin
            Else
                Return _VolumeSatMin + (TempInt - _TempMin) * (_VolumeSatMax - _VolumeSatMin) _
                     / (_TempMax - _TempMin)
            End If
        Else
            Return ValoreErrato
        End If

    End Function

    Friend Function CalcolaTemperaturaAcquaVaporSaturo(ByVal _Entalpia As Single, ByVal Pressione As Single, Optional ByVal Precisione As Integer = 9) As Single

        ' http://www.thermexcel.com/french/tables/vapsat.htm
        Dim Patm_bar As Single = Pressione / 100000
        ' Despite its name, TempInt holds the enthalpy rounded to an integer; only 2500..3000
        ' kJ/kg is accepted.
        Dim TempInt As Integer = Round(_Entalpia, 0)

        If TempInt < 2500 Or TempInt > 3000 Then
            Return ValoreErrato
        End If

        Dim _TempMin As Single = -1000
        Dim _TempMax As Single = -1000
        Dim _Entmax As Single = -1000
        Dim _EntMin As Single = -1000
        ' Bracketing rows are chosen by h_s, relying on the table's stored order as in
        ' VolumeSpecificoAcquaVaporeSaturo.
        Dim StrRiga As String = "h_s >= '" & TempInt & "'"
        Dim Righe() As DataRow = DsMat.Tables("DatiVaporsaturo").Select(StrRiga)
        If Righe.Length > 0 Then
            _TempMax = Righe(0).Item("Temperatura")
            _Entmax = Righe(0).Item("h_s")
        End If

        StrRiga = "h_s <= '" & TempInt & "'"
        Righe = DsMat.Tables("DatiVaporsaturo").Select(StrRiga)
        If Righe.Length > 0 Then
            _TempMin = Righe(Righe.Length - 1).Item("Temperatura")
            _EntMin = Righe(Righe.Length - 1).Item("h_s")
        End If

        ' Both bounds must have been found (still at their -1000 initial values means a selection
        ' came back empty).
        If _TempMax > -1000 And _TempMin > -1000 Then
            'interpolamento interno
            'T++ = To + (h - Ho) * (T+- - To) / (h+- - h+-)
            If _TempMax = _TempMin Then
                Return _TempMin
            Else
                ' Inverse interpolation on the rounded enthalpy: T = Tmin + (h - hmin)·(Tmax -
                ' Tmin)/(hmax - hmin).
                Return _TempMin + (TempInt - _EntMin) * (_TempMax - _TempMin) / (_Entmax - _EntMin)
            End If
        Else
            Return ValoreErrato
        End If

    End Function


    Friend Function AbakCaloreSpecificoMedio(ByVal Temperatura As Single, Optional ByVal Precisione As Integer = 9) As Single

        ' in Kelvin
        Dim Temp As Single = Temperatura + 273.15

        ' Cubic in absolute temperature; for example, 0 °C (273.15 K) gives about 1.79 + 0.0292 +
        ' 0.0437 - 0.0041 ≈ 1.859.
        Return Round(1.79 + 0.0001068 * Temp + 0.0000005859 * Temp ^ 2 - 0.0000000001996 * Temp ^ 3, Precisione)

    End Function

    Friend Function CaloreLatenteAcqua(ByVal Temperatura As Single, ByVal Pressione As Single, Optional ByVal Precisione As Integer = 9) As Single

        'r++ = 4187 T + 100 Pp

        Dim Patm_bar As Single = Pressione / 100000
        ' Same expression as EntalpiaAcquaLiquida but without the division by 1000, so the result
        ' stays in J/kg.
        Return Round(4187 * Temperatura + 100 * Patm_bar, Precisione)

    End Function

    ''' <summary>
    ''' Finds the temperature on the saturation curve (UR = 1) whose moist-air enthalpy equals
    ''' _Entalpia, to within 0.01 kJ/kg.
    ''' </summary>
    Friend Function CalcolaTempSaturEntalpiaCost_TAB(ByVal _Entalpia As Single, Optional ByVal _PresAtm As Single = 101325) As Single
        '   La precisione del calcolo orientata alla visualizzazione 2 cifre dopo la virgola
        Dim hsi As Double
        Dim TsIniziale As Single
        Dim Tra As Single
        Dim Tpa As Single

        Dim StValore As Single
        Dim NumPunti As Single

        Const cpa As Double = 1.006     ' kJ/kg K
        Const cpv As Double = 1.875     ' kJ/kg K
        Const r0 As Single = 2500.0     ' kJ/kg

        hsi = CDbl(_Entalpia)
        ' Kriterio a cui arrivare
        Const Kriterium As Single = 0.01

        ' The first guess treats the air as dry, so it lies above the saturation temperature; the
        ' band table below sets how far to step back.
        TsIniziale = hsi / cpa

        StValore = 50
        NumPunti = 8


        ' Bands share their edge values and the first true branch wins; above 70 the defaults of
        ' 50 and 8 stay. For example, h = 45 gives TsIniziale ≈ 44.73, which falls in the 40..70
        ' band: step back 35 to Tra ≈ 9.73, then move down by 10 if still too high.
        If TsIniziale < 10 Then
            StValore = 3
            NumPunti = 1
        ElseIf TsIniziale >= 10 And TsIniziale <= 20 Then
            StValore = 5
            NumPunti = 3
        ElseIf TsIniziale >= 20 And TsIniziale <= 30.0 Then
            StValore = 20
            NumPunti = 5
        ElseIf TsIniziale >= 30.0 And TsIniziale <= 40.0 Then
            StValore = 30.0
            NumPunti = 8
        ElseIf TsIniziale >= 40.0 And TsIniziale <= 70.0 Then
            StValore = 35.0
            NumPunti = 10
        End If

        Tra = TsIniziale - StValore
        Tpa = XtitoloT_Tab(0, 1, _PresAtm, Tra)
        Dim HPrec As Double = EntalpiaAria(Tra, Tpa)

        ' This loop lowers Tra until the saturated enthalpy is at or below the target, making Tra
        ' a lower bound.
        Do While (HPrec > hsi)
            Tra = Tra - NumPunti
            Tpa = XtitoloT_Tab(0, 1, _PresAtm, Tra)
            HPrec = EntalpiaAria(Tra, Tpa)
        Loop

        ' (hsi - r0 * X)/(cpa + cpv * X)
        Dim TempSup As Single
        ' Upper bound: the temperature at which air holding the lower bound's moisture Tpa reaches
        ' enthalpy hsi. Saturated air there holds at least that much water, so its enthalpy is at
        ' least hsi.
        TempSup = (hsi - r0 * Tpa) / (cpa + cpv * Tpa)
        Dim ino As Integer = 0
        Do
            ' Bisection between the lower bound Tra and the upper bound TempSup; a low midpoint
            ' becomes the new lower bound and refreshes TempSup from its moisture, while a high
            ' midpoint becomes the new TempSup.
            Dim Ace3 As Single = (TempSup + Tra) / 2.0
            Dim Xo_new As Single = XtitoloT_Tab(0, 1, _PresAtm, Ace3)
            Dim Hcal As Double = EntalpiaAria(Ace3, Xo_new)
            If Abs(Hcal - hsi) <= Kriterium Then Return Ace3
            If Hcal < hsi Then
                Tra = Ace3
                Tpa = Xo_new
                HPrec = Hcal
                TempSup = (hsi - r0 * Tpa) / (cpa + cpv * Tpa)
            Else
                TempSup = Ace3
            End If
            ino += 1
            ' After 100 passes the search is handed to CalcolaTempSaturEntalpiaCost, which uses
            ' the diagram's altitude pressure rather than _PresAtm.
            If ino > 100 Then
                Return CalcolaTempSaturEntalpiaCost(_Entalpia)
                Exit Do
            End If
        Loop

        ' valore non attendibile
        Return ValoreErrato

    End Function

    ''' <summary>
    ''' Bracket search along the saturation curve for a given enthalpy, starting from the diagram's
    ''' minimum temperature with a 10-degree window and a 0.02 kJ/kg tolerance.
    ''' </summary>
    Friend Function CalcolaTempSaturEntalpiaCost(ByVal Entalpia As Single) As Single

        ' Total pressure comes from the diagram altitude held in VbStrutture.DatiLimitiDiagramma,
        ' so results follow that shared state.
        Dim _PresAtm = PressioneAtmosferica(VbStrutture.DatiLimitiDiagramma.Quota)
        Dim _Entalpia As Double = Entalpia
        Dim E1_x As Single = VbStrutture.DatiLimitiDiagramma.Tmin         ' occhio può essere sotto zero
        Dim StepParziale As Single = 10.0

        'La precisione del calcolo orientata alla visualizzazione 2 cifre dopo la virgola

        Dim Kriterium As Single = 0.02

        Dim E1_y As Single = XtitoloT_Tab(0, 1, _PresAtm, E1_x)
        Dim E1_h As Double = EntalpiaAria(E1_x, E1_y)
        If Math.Abs(E1_h - _Entalpia) <= Kriterium Then Return E1_x

        Dim E2_x As Single = E1_x + StepParziale
        ' E1_x up to E2_x

        Dim inx As Integer = 0
        Do
            Dim E2_y As Single = XtitoloT_Tab(0, 1, _PresAtm, E2_x)
            Dim E2_h As Double = EntalpiaAria(E2_x, E2_y)
            ' Kriterio di uscita su E1
            If Math.Abs(E1_h - _Entalpia) <= Kriterium Then Return E1_x
            If Math.Abs(E2_h - _Entalpia) <= Kriterium Then Return E2_x
            Dim D1 As Double = _Entalpia - E1_h
            Dim D2 As Double = _Entalpia - E2_h
            ' Same movement rule as CalcolaTempPressioneSaturazione: slide the window while both
            ' ends lie on the same side of the target, halve it once they straddle it.
            If D1 > 0 And D2 > 0 Then
                E1_x = E2_x
                E2_x += StepParziale
            ElseIf D1 < 0 And D2 < 0 Then
                E2_x = E1_x
                E1_x -= StepParziale
            Else
                E2_x = (E2_x + E1_x) / 2.0
                StepParziale = E2_x - E1_x
            End If
            ' reset
            E1_y = XtitoloT_Tab(0, 1, _PresAtm, E1_x)
            ' The left end's enthalpy is recomputed after every move so the next pass compares the
            ' current window.
            E1_h = EntalpiaAria(E1_x, E1_y)

            inx += 1
            ' After 100 passes without a match the sentinel is returned.
            If inx > 100 Then
                Exit Do
            End If

        Loop

        ' valore non attendibile
        Return ValoreErrato
    End Function


    ''' <summary>
    ''' Saturation temperature for an enthalpy, read from the precomputed DatiPunti_Entalpia table
    ''' (columns T_UR100 and Titolo_UR100) and refined by halving.
    ''' </summary>
    Friend Function CalcolaTemp_Sat_EntalpiaCostante(ByVal Entalpia As Single) As Single

        Dim Entalp As Single = Entalpia

        Dim strRiga As String = "Entalpia = '" & Entalp & "'"
        Dim Righe() As DataRow = DsMat.DatiPunti_Entalpia.Select(strRiga)


        ' Exactly one row with that enthalpy is taken directly; zero or several matches fall
        ' through to the search.
        If Righe.Length = 1 Then

            Return Righe(0).Item("T_UR100")

        Else
            strRiga = "Entalpia < '" & Entalp & "'"
            Dim Righe_a() As DataRow = DsMat.DatiPunti_Entalpia.Select(strRiga)

            strRiga = "Entalpia > '" & Entalp & "'"
            Dim Righe_b() As DataRow = DsMat.DatiPunti_Entalpia.Select(strRiga)

            ' Ttra_inf comes from the first row with higher enthalpy and Ttra_sup from the last
            ' row with lower enthalpy, so the table's stored order decides which neighbours are
            ' used.
            Dim Ttra_inf As Single = Righe_b(0).Item("T_UR100")         ' +-
            Dim Ttra_sup As Single = Righe_a(Righe_a.Length - 1).Item("T_UR100") ' --
            Dim X_inf As Single = Righe_b(0).Item("Titolo_UR100")
            Dim X_sup As Single = Righe_a(Righe_a.Length - 1).Item("Titolo_UR100")
            Dim StepPartizionamento As Single = 0.02
            Dim StepParziale As Single = 20.0
            ' Half the bracket width; the first trial point is the midpoint, and each pass halves
            ' the offset and moves one end to the trial point.
            Dim TempNuova As Single = (Ttra_inf - Ttra_sup) / 2.0

            ' isoentalpica: parto dalle temperature a ur 100% che comprendono l'entalpia
            ' e dimezzo l'intervallo fino a trovare il valore

            Dim H_Sup As Single = EntalpiaAria(Ttra_sup, X_sup)
            Dim H_Inf As Single = EntalpiaAria(Ttra_inf, X_inf)
            Dim inx As Integer = 1


            Do
                Dim T_Step As Single = Ttra_sup + TempNuova
                ' Each trial uses the saturated humidity at the diagram's altitude pressure.
                Dim X_step As Single = XtitoloT(0, 1, PressioneAtmosferica(VbStrutture.DatiLimitiDiagramma.Quota), T_Step)
                Dim H_Step As Single = EntalpiaAria(T_Step, X_step)
                If Math.Abs(Entalpia - H_Step) < 0.02 Then
                    ' condizione di uscita
                    Return Round(T_Step, 5)
                ElseIf Entalpia > H_Step Then
                    Ttra_sup = T_Step
                    H_Sup = H_Step
                Else
                    Ttra_inf = T_Step
                    H_Inf = H_Step
                End If
                TempNuova /= 2.0
                inx += 1
                ' StepParziale serves as the pass limit: after 20 passes Ttra_inf, the current
                ' higher-enthalpy end, is returned.
                If inx > StepParziale Then Exit Do
            Loop

            Return Ttra_inf

        End If



    End Function

    Friend Function VolumeSpecifico(ByVal Temperatura As Single, _
                                      ByVal UR As Single, _
                                      ByVal PressAtm As Single, _
                                      Optional ByVal Precisione As Integer = 8) As Single

        Dim Tk As Single = Temperatura + 273.15
        ' Vapour partial pressure is UR times the table saturation pressure; the rest of the total
        ' pressure is dry air.
        Dim Pv_parziale As Single = UR * PressioneSaturazione_Tab(Temperatura)
        Dim Pa_parziale As Single = PressAtm - Pv_parziale
        ' Ideal gas per kg of dry air: v = Ra·T/pa; for example, 20 °C, UR = 0 and 101325 Pa give
        ' 287.13*293.15/101325 ≈ 0.8307 m³/kg.
        Return Round(Ra * Tk / Pa_parziale, Precisione)

    End Function

    ''' <summary>
    ''' Calcola la massa volumica della miscela di aria + acqua in funzione della temperatura
    ''' non è necessario conoscere le pressioni parziali
    ''' </summary>
    ''' <param name="Titolo">Titolo</param>
    ''' <param name="Temperatura">Temperatura</param>
    ''' <param name="PressAtm">Pressione Atmosferica</param>
    ''' <param name="Precisione">Risultato fornito con Precisione a 8 decimali di default</param>
    ''' <returns>kg/metro cubo</returns>
    ''' <remarks></remarks>
    Friend Function MassaVolumica(ByVal Titolo As Single, _
                                  ByVal Temperatura As Single, _
                                  ByVal PressAtm As Single, _
                                  Optional ByVal Precisione As Integer = 8) As Single

        ' Needs only x, temperature and total pressure, with no table lookup.
        Dim X As Single = Titolo
        Dim T As Single = Temperatura + 273.15
        Dim p As Single = PressAtm
        'r++ = 0,622 (p/RaT)*((1+X)/(0,622+X))
        Return Round(0.622 * p / (Ra * T) * ((1 + X) / (0.622 + X)), Precisione)

    End Function

    ' Retro Function

    Friend Function CalcolaPressSat_Da_Titolo_UR(ByVal X As Double, ByVal UR As Single, ByVal Patm As Single) As Single

        ' PressSat = (X * Patm) / (UR * (0.622 + X))
        Return CSng((X * Patm) / (UR * (0.622 + X)))

    End Function


    ''' <summary>
    ''' The pressure is first derived from x and UR as in CalcolaPressSat_Da_Titolo_UR, then
    ''' inverted through the saturation table.
    ''' </summary>
    Friend Function CalcolaTemperatura_Titolo_UR_Tab(ByVal Xt As Double, ByVal UR As Single, ByVal Patm As Single, Optional ByVal T1 As Single = 0.0, Optional ByVal T2 As Single = 50.0) As Single

        ' (Xt * Patm) / (UR * (0.622 + Xt)) = PressSat

        Dim x2 As Double = Xt

        ' PressSat ricavata, la temperatura dalla Tabella Dei Valori
        Dim PressSat As Single = (Patm * x2) / (UR * (0.622 + x2))

        ' The lookup's own guard returns the sentinel for derived pressures below 4 Pa or above 22
        ' MPa.
        Return CalcolaTempPressioneSaturazione_Tab(PressSat, 9)

    End Function


    ''' <summary>
    ''' Closed-form inverse of EntalpiaAria for temperature; for example, h = 45.495 and X = 0.01
    ''' give 20.495/1.02475 = 20.0 °C.
    ''' </summary>
    Friend Function CalcolaTemperatura_Da_Entalpia_Titolo(ByVal Entalpia As Single, ByVal Titolo As Single) As Single

        ' T = (h - X * 2500)/(1.006 + 1.875 * X)
        Return ((Entalpia - Titolo * 2500) / (1.006 + 1.875 * Titolo))


    End Function

    Friend Function CalcolaTemperatura_Da_Entalpia_UR(ByVal Entalpia As Single, ByVal UR As Single, ByVal PresAtm As Single, Optional ByVal Tmax As Single = 50.0) As Single

        ' CInt rounds the enthalpy for band selection only; bands share their edges and the first
        ' match wins, so 120 gets 0.005 and 300 gets 0.01, while values below 10 keep 0.001.
        Dim iCat1 As Integer = CInt(Entalpia)
        Dim phi As Single = 0.001           'Errore
        Dim new_x As Single
        Dim new_a As Single
        ' stimo dove stia la temperatura
        Select Case iCat1
            Case 10 To 120
                phi = 0.005
            Case 120 To 300
                phi = 0.01
            Case Is > 300
                phi = 0.05  ' più ampio del margine reale dell'errore di 0.002
        End Select

        ' Starting guess treats the air as dry, then is capped at 90 and at Tmax.
        new_x = Entalpia / 1.006

        new_a = new_x
        If new_a > 100 Then
            new_a = 90
        End If

        If new_a > Tmax Then
            new_a = Tmax
        End If

        ' Search step starts at a quarter of Tmax; for example, Tmax = 50 gives 12.5.
        Dim step_a As Single = Tmax / 4
        Dim ino As Integer = 0
        Dim new_xc As Single = 0.0
        Dim new_hw As Single = 0.0
        ' Each pass computes the enthalpy at new_a for the given UR. Too high: the final
        ' subtraction moves new_a down a full step. Too low: it moves up one step, halves the
        ' step, and the subtraction leaves a net gain of half the old step.
        Do
            new_xc = XtitoloT_Tab(0, UR, PresAtm, new_a)
            new_hw = 1.006 * new_a + new_xc * (2500 + 1.875 * new_a)
            If Math.Abs(new_hw - Entalpia) < phi Then Exit Do
            If new_hw > Entalpia Then
                ' x diminuisce
            ElseIf new_hw < Entalpia Then
                ' x aumenta
                new_a += step_a
                step_a /= 2.0
            End If
            ' After 400 passes the result is -4000 rather than ValoreErrato.
            If ino = 400 Then
                new_a = -4000
                Exit Do
            End If
            new_a -= step_a
            ino += 1
        Loop
        Return Round(new_a, 5)

    End Function

    Friend Function CalcolaTemperaturaVolumeSpecifico_Tab(ByVal VolumeSpec As Single, ByVal UR As Single, _
                                                          ByVal PresAtm As Single, Optional ByVal Tin As Single = 50.0) As Single



        Dim Cont As Integer = 0
        ' First estimate treats the air as dry: T = P·v/Ra - 273.15; with UR = 0 that is exact and
        ' returned at once.
        Dim T_in As Single = (PresAtm * VolumeSpec / Ra) - 273.15

        ' altamente non lineare    
        ' provo prima con un metodo molto iterativo ma che mi da una prima stima

        ' preparo la prima iterazione
        If UR = 0.0 Then
            Return T_in
        Else
            T_in -= 10.0
        End If

        ' Fixed-point iteration T = (P - UR·Ps(T))·v/Ra - 273.15, up to 50 passes, stopping when
        ' successive values differ by at most 0.005.
        Do
            Dim Pvs_Tin As Single = UR * PressioneSaturazione_Tab(T_in)
            Dim Pa_Tin As Single = PresAtm - Pvs_Tin
            Dim T_new As Single = (Pa_Tin * VolumeSpec / Ra) - 273.15
            If Math.Abs(T_new - T_in) <= 0.005 Then
                Return CSng(Round(T_in, 5))
            Else
                T_in = T_new
            End If
            Cont += 1
        Loop While (Cont < 50)


        ' Metodo più uniforme
        T_in = -40.0
        ' Fallback search from -40 °C with a 20-degree step. Cont is not reset, so it gets the
        ' passes left up to 200, that is 150.
        Dim PassoT As Single = 20.0
        Do
            Dim PressioneSaturazione As Single = PressioneSaturazione_Tab(T_in)
            Dim Ps_a As Single = UR * PressioneSaturazione
            Dim Pa_ar As Single = PresAtm - Ps_a
            Dim rhoa_new As Single = (Ra * (T_in + 273.15)) / Pa_ar
            If Math.Abs(rhoa_new - VolumeSpec) <= 0.001 Then
                Return CSng(Round(T_in, 5))
            Else
                ' A computed volume below the target moves the temperature up (capped at 374 °C);
                ' one above it steps back, halves the step and steps forward again.
                If rhoa_new - VolumeSpec < 0.0 Then
                    T_in += PassoT
                    If T_in > 374 Then T_in = 374
                ElseIf rhoa_new - VolumeSpec > 0.0 Then
                    T_in -= PassoT
                    PassoT /= 2.0
                    T_in += PassoT

                    ' condizioni di uscita:
                    If PassoT < 0.00001 Then
                        Exit Do
                    End If
                End If
            End If
            Cont += 1
        Loop While (Cont < 200)

        ' Reached when both searches run out of passes or the step falls below 0.00001 without a
        ' match.
        Return Round(ValoreErrato, 5)

    End Function

    ''' <summary>
    ''' Bracket search for the temperature with the given enthalpy at a fixed relative humidity; the
    ''' matching humidity ratio is returned through X_Cor.
    ''' </summary>
    Friend Function CalcolaTemp_Entalpia_UR(ByVal Entalpia As Single, ByVal UR As Single, ByRef X_Cor As Single) As Single

        Dim _PresAtm = PressioneAtmosferica(VbStrutture.DatiLimitiDiagramma.Quota)
        Dim _Entalpia As Double = Entalpia
        Dim E1_x As Single = VbStrutture.DatiLimitiDiagramma.Tmin         ' occhio può essere sotto zero
        Dim StepParziale As Single = 10.0

        'La precisione del calcolo orientata alla visualizzazione 2 cifre dopo la virgola

        Dim Kriterium As Single = 0.02
        ' con precisione 0.015 più vicino il valore calcolato al valore esatto
        ' ma aumenta eccessivamente il numero di iterazioni


        Dim E1_UR As Single = UR
        ' XtitoloT is called with PressSat = 0 and a real temperature, so it uses the table
        ' saturation pressure at that temperature.
        Dim E1_y As Single = XtitoloT(0, E1_UR, _PresAtm, E1_x)
        Dim E1_h As Double = EntalpiaAria(E1_x, E1_y)
        If Math.Abs(E1_h - _Entalpia) <= Kriterium Then
            X_Cor = E1_y
            Return E1_x
        End If

        Dim E2_x As Single = E1_x + StepParziale
        ' E1_x up to E2_x

        Dim inx As Integer = 0
        Do
            Dim E2_y As Single = XtitoloT(0, E1_UR, _PresAtm, E2_x)
            Dim E2_h As Double = EntalpiaAria(E2_x, E2_y)
            ' Kriterio di uscita su E1
            If Math.Abs(E1_h - _Entalpia) <= Kriterium Then
                X_Cor = E1_y
                Return E1_x
            End If
            If Math.Abs(E2_h - _Entalpia) <= Kriterium Then
                X_Cor = E2_y
                Return E2_x
            End If
            Dim D1 As Double = _Entalpia - E1_h
            Dim D2 As Double = _Entalpia - E2_h
            ' Same slide-or-halve rule as CalcolaTempSaturEntalpiaCost, with a 0.02 kJ/kg
            ' tolerance and a 100-pass limit.
            If D1 > 0 And D2 > 0 Then
                E1_x = E2_x
                E2_x += StepParziale
            ElseIf D1 < 0 And D2 < 0 Then
                E2_x = E1_x
                E1_x -= StepParziale
            Else
                E2_x = (E2_x + E1_x) / 2.0
                StepParziale = E2_x - E1_x
            End If
            ' reset
            E1_y = XtitoloT(0, E1_UR, _PresAtm, E1_x)
            E1_h = EntalpiaAria(E1_x, E1_y)

            inx += 1
            If inx > 100 Then
                Exit Do
            End If

        Loop

        ' valore non attendibile
        X_Cor = ValoreErrato
        Return ValoreErrato

    End Function


    ''' <summary>
    ''' Wet-bulb temperature from humidity ratio and dry-bulb temperature; the humidity ratio at
    ''' that point is returned through _X_TBU.
    ''' </summary>
    Friend Function Calcola_TBU(ByVal _Titolo As Single, ByVal _Temperatura As Single, ByRef _X_TBU As Single) As Single
        ' 3 parametri   Titolo, Temperatura, <ref> _X_TBU
        Dim _PresAtm As Single = PressioneAtmosferica(VbStrutture.DatiLimitiDiagramma.Quota)
        Dim TitoloTdb As Single = _Titolo
        Dim TdbIn As Single = _Temperatura     ' T_Dry > T_UR100


        ' The iteration starts from the saturation temperature with the same enthalpy as the input
        ' air (UR = 1).
        Dim ab As Single = EntalpiaAria(TdbIn, TitoloTdb)
        Dim _X As Single = -1
        Dim TUR100 As Single = CalcolaTemp_Entalpia_UR(ab, 1.0, _X)       ' Torna anche _X
        ' ---------------------
        Dim Emax As Single = 0.0002
        Dim Cont As Integer = 0
        Dim _ENT As Single = 3
        Dim TbuCorrente As Single = TUR100
        Dim pcj As Single = ValoreErrato   ' Temp
        Dim js As Single = ValoreErrato
        Dim AP As Single = ValoreErrato
        While True
            pcj = XtitoloT(0, 1, _PresAtm, TbuCorrente)
            ' Each pass takes the saturated x at the current guess, computes a new temperature js
            ' from the enthalpy balance, then the saturated x at js.
            js = (ab - 2500 * pcj) / (1.006 + cpL * (pcj - TitoloTdb))
            AP = XtitoloT(0, 1, _PresAtm, js)
            ' Convergence is accepted when either the temperatures or the humidity ratios of two
            ' successive steps agree within 0.0002.
            If Math.Abs(TbuCorrente - js) <= Emax Then
                _X_TBU = pcj
                Return TbuCorrente
            ElseIf Math.Abs(pcj - AP) <= Emax Then
                _X_TBU = AP
                Return js
            Else
                pcj = AP
                TbuCorrente = js
                Cont += 1
                ' After 100 passes both outputs are set to ValoreErrato.
                If Cont > 100 Then Exit While
            End If
        End While
        ' Fuori dal ciclo
        _X_TBU = ValoreErrato
        Return ValoreErrato

    End Function

#End Region

#Region "DERIVATE"
    ''' <summary>
    ''' Derivative of the humidity ratio with respect to temperature, with saturation pressure taken
    ''' from the quartic (not the table): d/dT[0.622·UR·Ps/(P - UR·Ps)].
    ''' </summary>
    Friend Function DerivataXtitoloT(ByVal Temperatura As Single, ByVal UR As Single, ByVal PresAtm As Single) As Single

        Dim CoefA As Double, CoefB As Double, CoefC As Double, CoefD As Double, CoefE As Double
        ScegliCoefficienti(Temperatura, CoefA, CoefB, CoefC, CoefD, CoefE)
        Dim T As Single = Temperatura
        ' Mis_A is the 0.622·UR·Ps'/(P - UR·Ps) term of the quotient rule, and Mis_B is the
        ' 0.622·UR²·Ps·Ps'/(P - UR·Ps)² term; their sum is the derivative.
        Dim Mis_A As Double = (0.622 * (4 * CoefE * T ^ 3 + 3 * CoefD * T ^ 2 + 2 * CoefC * T + CoefB) * UR) _
                                   / (PresAtm - (CoefE * T ^ 4 + CoefD * T ^ 3 + CoefC * T ^ 2 + CoefB * T + CoefA) * UR)
        Dim Mis_B As Double = (0.622 * (4 * CoefE * T ^ 3 + 3 * CoefD * T ^ 2 + 2 * CoefC * T + CoefB) * (CoefE * T ^ 4 + CoefD * T ^ 3 + CoefC * T ^ 2 + CoefB * T + CoefA) * (UR ^ 2)) _
                                  / (PresAtm - (CoefE * T ^ 4 + CoefD * T ^ 3 + CoefC * T ^ 2 + CoefB * T + CoefA) * UR) ^ 2

        Return CSng(Mis_A + Mis_B)

    End Function

    Private Function DerivataPvs(ByVal Temperatura As Single) As Single

        'rp = (QB + 2 * QC * T + 3 * QD * T ^ 2 + 4 * QE * T ^ 3)

        Dim CoefA As Double, CoefB As Double, CoefC As Double, CoefD As Double, CoefE As Double
        ScegliCoefficienti(Temperatura, CoefA, CoefB, CoefC, CoefD, CoefE)

        ' Analytic derivative of the band quartic: B + 2C·T + 3D·T² + 4E·T³, using the same band
        ' choice as PressioneSaturazione.
        Return CSng((CoefB + 2 * CoefC * Temperatura + 3 * CoefD * Temperatura ^ 2 + 4 * CoefE * Temperatura ^ 3))


    End Function

#End Region

End Module
