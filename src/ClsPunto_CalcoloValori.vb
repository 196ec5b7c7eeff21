' Computes the moist-air state of one psychrometric point from two of temperature, relative
' humidity and humidity ratio, at the atmospheric pressure for a given altitude.
' CalcolaValoriPunto_T_UR_x first resets the Friend result fields to ValoreErrato, then validates
' and converts the inputs. It rejects points whose humidity ratio exceeds saturation at that
' temperature. It then fills enthalpy, relative humidity, wet-bulb, dew-point and
' adiabatic-saturation temperatures, vapour pressures, specific volume and density. Results are
' read from the fields afterwards, and DatoErrore holds the last error.
Imports System.Math

Public Class ClsPunto_CalcoloValori
    Friend DatoErrore As String = ""
    Dim _DatoErrore_Routine As String = "Calcolo punto"
    Public ValoreErrato As Integer = -2000
    ''' <summary>
    ''' Upper bound applied after solving temperature from humidity ratio and relative humidity; the
    ''' input range check uses the literals -40 and 200.
    ''' </summary>
    Friend Tmax As Single = 200  ' Temperatura massima accettabile
    Friend Tmin As Single = -40  ' Temperatura minima accettabile
    ''' <summary>
    ''' Base number of decimals: enthalpy and pressures are rounded to 3, relative humidity to 6,
    ''' and temperatures and derived enthalpies to 5.
    ''' </summary>
    Dim _PrecisioneDeicalcoli As Integer = 5
    'Risultati del calcolo in Unità di Misura standard--------------------------------------------------
    Friend T As Single = ValoreErrato   ' Temperatura 
    Friend x As Single = ValoreErrato    ' Titolo
    Friend t_Bu As Single = ValoreErrato   'Temperatura bulbo umido 
    Friend h As Single = ValoreErrato   ' Entalpia 
    Friend UR As Single = ValoreErrato   ' Umidità relativa Cgr/Dgr
    Friend vs As Single = ValoreErrato   ' Volume specifci
    Friend m_v As Single = ValoreErrato   ' densita 
    Friend pv As Single = ValoreErrato   ' Pressione parziale vapore 
    Friend pvSat As Single = ValoreErrato   ' Pressione parziale vapore  saturazione
    Friend t_Ru As Single = ValoreErrato   ' temperatura  Rugiada
    Friend t_Sa As Single = ValoreErrato   'Temperatura saturazione adiabatica
    Friend x_tsa As Single = ValoreErrato   'Titolo corrispondente a temperatura di saturazione adiabatica
    Friend h_TBU As Single = ValoreErrato   'Entalpia temperatura bulbo umido
    Friend h_Tru As Single = ValoreErrato   'Entalpia temperatura rugiada
    '---------------------------------------------------------------------------------------------------


    Private Function CalcolaValoriPunto_T_UR_x(ByVal T_cor As Single, ByVal UR_Cor As Single,
                Optional ByVal Quota_cor As Single = 0, Optional ByVal x_cor As Single = -2000) As Boolean
        'Calcolo i valori di un punto noti 2 valori 
        'T_cor = temperatura in [°c]
        'UR_Cor= Umidità relativa in [%]
        'x_cor = Titolo in g/Kg 
        Dim Mittente As String = ""
        ' Pressure from altitude (default 0) feeds every humidity-ratio and temperature conversion
        ' below, so the altitude shifts the whole point.
        Dim PA As Single = PressioneAtmosferica(Quota_cor, 2)
        DatoErrore = ""
        '-----Inizializzo-------------------------------------------------------
        T = ValoreErrato
        x = ValoreErrato
        t_Bu = ValoreErrato
        h = ValoreErrato
        UR = ValoreErrato
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato


        'Verifico validitò dei dati in ingresso e li assegno-----------------------
        If (T_cor = ValoreErrato And x_cor = ValoreErrato) Or (UR_Cor = ValoreErrato And x_cor = ValoreErrato) Then
            'Manca uno dei dati di  temperatura / umidità relativa
            DatoErrore = "Errore: Mancano i dati di Temperatura e/o umidità relativa " & Mittente
            ' The inputs pass only when they include the humidity ratio, or both temperature and
            ' relative humidity.
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        Else
            ' Only the first supplied value, in the order temperature, humidity ratio, relative
            ' humidity, is range-checked here.
            If T_cor > ValoreErrato Then
                If T_cor < -40 Or T_cor > 200 Then
                    ' temperatura errata
                    DatoErrore = "Errore: La temperatura deve essere compresa tra -40 e 200 °C " & Mittente
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            ElseIf x_cor > ValoreErrato Then
                If x_cor < 0 Or x_cor > 90 Then
                    ' titolo errato
                    DatoErrore = "Errore: Il titolo deve essere compreso tra 0 e 90 [g/kg] " & Mittente
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If

            ElseIf UR_Cor > ValoreErrato Then
                If UR_Cor < 0.0 And UR_Cor > 100.0 Then
                    'UR errata
                    DatoErrore = "Errore: L'umidità deve essere compresa tra 0 e 100 [g/kg] " & Mittente
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
            ''assegno i valori---------------------------------------------------------
            If T_cor > ValoreErrato Then
                ' Temperature path: saturation pressure comes from the table at T. A relative
                ' humidity in 0..100 takes precedence, so UR_Cor 50 becomes 0.5 and x is solved at
                ' PA; otherwise x_cor in g/kg becomes kg/kg, 10 giving 0.01.
                T = Round(T_cor, 5)
                pvSat = Round(PressioneSaturazione_Tab(T, 5, True), 3)
                'Calcolo titolo-------------------------------------------------------------------
                If UR_Cor >= 0 And UR_Cor <= 100.0 Then
                    UR = UR_Cor / 100.0
                    x = XtitoloT_Tab(0, UR, PA, T, 9)
                ElseIf x_cor > ValoreErrato Then
                    x = x_cor / 1000.0
                Else
                    'dati non validi
                    DatoErrore = "Errore nei dati inseriti _T " & Mittente
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
                '----------------------------------------------------------------------------------

            ElseIf x_cor > ValoreErrato Then
                ' Humidity-ratio path without temperature: x_cor 10 g/kg becomes 0.01 kg/kg, and T
                ' is solved from x and UR within -40..200 °C, so relative humidity is required
                ' here.
                x = Round(x_cor / 1000.0, 7)


                If UR_Cor > ValoreErrato Then 'Se c'è il valore di Umidità relativa 
                    UR = UR_Cor / 100.0
                    T = CalcolaTemperatura_Titolo_UR_Tab(x, UR, PA, -40, 200)
                Else
                    'dati non validi
                    DatoErrore = "Errore nei dati inseriti _x " & Mittente
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
                ' A solved temperature above Tmax is cleared back to the sentinel and rejected.
                If T > Tmax Then
                    DatoErrore = "Temperatura troppo elevata xsat= " & T.ToString
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    T = ValoreErrato
                    Return False
                End If
            Else
                'dati non validi
                DatoErrore = "Errore nei dati inseriti  " & Mittente
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False

            End If
            '------assegnati
        End If
        '-----verifico ora appartenanza al diagramma psrimetrico
        Dim xsat As Single = ValoreErrato
        '---------Controllo appartenenza al diagramma

        If T > ValoreErrato Then
            ' Saturation humidity ratio at T (UR 1.0) is the upper limit for the point.
            xsat = XtitoloT_Tab(0.0, 1.0, PA, Round(T, 3), 9)
        End If

        If x = ValoreErrato Or T = ValoreErrato Then
            'punto non definito o dati insufficienti
            DatoErrore = "Dati insufficienti " & Mittente
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf Round(xsat, 4) < Round(x, 4) And xsat - x < -0.00001 Then
            MsgBar("Il punto non appartiene al diagramma xsat= " & (xsat * 1000).ToString, 0)
            DatoErrore = "Il punto non appartiene al diagramma xsat= " & (xsat * 1000).ToString
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        Try


            '------Calcolo valori------------------------------------------------------------------


            T = Round(T, 5)
            x = Round(x, 7)

            Dim t_Bu_1 As Single = -1
            Dim t_bu2 As Single = Calcola_TBU(x, T, t_Bu_1)

            If h = ValoreErrato Then
                h = Round(EntalpiaAria(T, x, 9), _PrecisioneDeicalcoli - 2)
            End If

            If UR = ValoreErrato Then
                UR = Round(CalcolaUmiditaRelativa_Da_Titolo_Temp(x, T, PA), _PrecisioneDeicalcoli + 1)
            End If
            If t_Bu = ValoreErrato Then
                t_Bu = Round(CalcolaTempSaturEntalpiaCost_TAB(h, PA), _PrecisioneDeicalcoli)
            End If
            If pvSat = ValoreErrato Then
                pvSat = Round(PressioneSaturazione_Tab(T, 5, True), _PrecisioneDeicalcoli - 2)

            End If

            ' Vapour pressure is relative humidity times saturation pressure, e.g. UR 0.5 and
            ' pvSat 3.2 give 1.6; density is the reciprocal of specific volume.
            pv = Round(UR * pvSat, _PrecisioneDeicalcoli - 2)
            vs = VolumeSpecifico(T, UR, PA, _PrecisioneDeicalcoli)
            m_v = 1.0 / vs

            ' The adiabatic-saturation temperature uses the same constant-enthalpy saturation
            ' lookup as t_Bu; x_tsa is the saturation humidity ratio there, taken from XtitoloT
            ' rather than the tabulated variant.
            t_Sa = Round(CalcolaTempSaturEntalpiaCost_TAB(h, PA), _PrecisioneDeicalcoli)
            t_Ru = Round(CalcolaTemperaturaRugiada(PA, x), _PrecisioneDeicalcoli)
            h_TBU = Round(EntalpiaAria(t_Bu, x, 9), _PrecisioneDeicalcoli)
            h_Tru = Round(EntalpiaAria(t_Ru, x, 9), _PrecisioneDeicalcoli)
            x_tsa = Round(XtitoloT(0.0, 1.0, PA, t_Sa, 9), _PrecisioneDeicalcoli)

            ' When the two temperatures differ by more than 0.05, the wet-bulb value is replaced
            ' by the adiabatic-saturation one; the message box appears only when FlagProva is set.
            If Math.Abs(t_Sa - t_Bu) > 0.05 Then
                If FlagProva Then MsgBox("Valori Temperatura saturazione adiabatica da controllare t_bu= " & t_Bu.ToString & "  tsa" & t_Sa.ToString, vbCritical, "Calcolo valori punto")
                t_Bu = t_Sa
            End If

            Return True
        Catch ex As Exception
            ' Any exception during the calculation becomes a logged error and a False result, and
            ' the result fields may then be partly filled.
            DatoErrore = "Errore nel calcolo valori punto " & Mittente
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Exit Try
        End Try
        Return False
    End Function


End Class
