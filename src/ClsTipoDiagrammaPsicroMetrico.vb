''' <summary>
''' Holds the settings of a chart (altitude, temperature and Titolo ranges, grid intervals) and
''' derives from them the values used to lay the chart out. Property setters only store into private
''' fields, except Quota, which also refreshes Patm. CalcolaValori must be called once the settings
''' are in place. It copies them into Friend fields, picks a diagram type and adjusts the limits for
''' types 3 and 4. It then computes humidity, volume and enthalpy bounds and calls
''' CalcoloDatiPuntiA_B_C_D, which reads those fields to place points A to D. Until that call, the
''' Friend fields hold defaults or the previous run's results.
''' </summary>
Public Class ClsTipoDiagrammaPsicroMetrico


    Friend DatoErrore As String = ""

    Friend CalcoloEffettuato As Boolean = False


    ''' <summary>
    ''' Marker value: DHXmin carries it from the start of CalcolaValori until its real value is
    ''' computed.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000

    Private _DatoErrore As String = "Dati Ambiente: ", _DatoErrore_Routine As String = "DAAM"
    Friend CodiceDiagramma As String = ""
    Friend RapportoB_H As Single 'Base è 133 ALTEZZA E'  in pixel e vale 102 il rapporto fra i due è B/H
    Private _Quota As Integer = 0
    Private _Tmin As Integer = 0, _Tmax As Integer
    Private _Xmin As Integer, _Xmax As Integer
    Private _TMin_UR As Single, _TMax_UR As Single
    Private _DX As Single, _DH As Single, _DV As Single, _DT As Single = 1
    Private _DXU As Single, _DHU As Single, _DVU As Single, _DTU As Single = 5
    Private _UR_Rif As Single, _T_Rif As Single, _Patm As Single
    Friend TipoDiagramma As Integer
    Friend Patm As Single
    Friend DX As Single, DH As Single, DV As Single, DT As Single = 1
    Friend DXU As Single, DHU As Single, DVU As Single, DTU As Single = 5
    Friend UR_Rif As Single, T_Rif As Single


    Friend Vmin As Single, Vmax As Single
    Friend H_Tmin_Xmin As Single, H_Tmax_Xmax As Single, H_Tmax_Xmin As Single, DHXmin As Single
    Friend Tmin_UR As Integer, Tmax_UR As Integer
    Friend UR_TXMax As Single
    Friend X_Tmin As Single, X_Tmax As Single, T_Xmin As Single, T_Xmax As Single
    Friend XMin As Single, XMax As Single, TMin As Single, TMax As Single
    Friend URMax As Single, URMin As Single, UR_Tmax_Xmax As Single, UR_Tmax_Xmin As Single
    Friend X_puntoA As Single, H_PuntoA As Single
    Friend X_puntoB As Single, H_PuntoB As Single
    Friend X_puntoC As Single, H_PuntoC As Single
    Friend X_puntoD As Single, H_PuntoD As Single
    '....................Proprieta'.................................
    Public Property Quota() As Single
        Get
            Return _Quota
        End Get
        Set(ByVal value As Single)
            ' _Quota is an Integer, so the value is stored rounded to a whole number, and Patm is
            ' computed from that rounded altitude.
            _Quota = value
            Patm = PressioneAtmosferica(_Quota, 9)
        End Set
    End Property

    ''' <summary>
    ''' Setters here and below only store; TMin, TMax and the other Friend copies change only when
    ''' CalcolaValori runs.
    ''' </summary>
    Public Property TemperaturaMin() As Integer
        Get
            Return _Tmin
        End Get
        Set(ByVal value As Integer)
            _Tmin = value
        End Set
    End Property
    Public Property TemperaturaMax() As Integer
        Get
            Return _Tmax
        End Get
        Set(ByVal value As Integer)
            _Tmax = value
        End Set
    End Property
    Public Property TemperaturaMin_UR() As Single
        Get
            Return _TMin_UR
        End Get
        Set(ByVal value As Single)
            _TMin_UR = value
        End Set
    End Property
    ''' <summary>
    ''' Declared without a type, so it is an Object property; the value is converted to Single when
    ''' stored, and to an Integer when copied into Tmax_UR.
    ''' </summary>
    Public Property TemperaturaMax_UR()
        Get
            Return _TMax_UR
        End Get
        Set(ByVal value)
            _TMax_UR = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at 1 (_DT), while the _Indicato variant starts at 5 (_DTU).
    ''' </summary>
    Public Property IntervalloTemperatura() As Single
        Get
            Return _DT
        End Get
        Set(ByVal value As Single)
            _DT = value
        End Set
    End Property


    Public Property IntervalloTemperatura_Indicato() As Single
        Get
            Return _DTU
        End Get
        Set(ByVal value As Single)
            _DTU = value
        End Set
    End Property
    Public Property TitoloMin() As Integer
        Get
            Return _Xmin
        End Get
        Set(ByVal value As Integer)
            _Xmin = value
        End Set
    End Property
    Public Property TitoloMax() As Integer
        Get
            Return _Xmax
        End Get
        Set(ByVal value As Integer)
            _Xmax = value
        End Set
    End Property
    Public Property IntervalloTitolo() As Single
        Get
            Return _DX
        End Get
        Set(ByVal value As Single)
            _DX = value
        End Set
    End Property
    Public Property IntervalloTitolo_Indicato() As Single
        Get
            Return _DXU
        End Get
        Set(ByVal value As Single)
            _DXU = value
        End Set
    End Property
    Public Property IntervalloEntalpia() As Single
        Get
            Return _DH
        End Get
        Set(ByVal value As Single)
            _DH = value
        End Set
    End Property
    Public Property IntervalloEntalpia_Indicato() As Single
        Get
            Return _DHU
        End Get
        Set(ByVal value As Single)
            _DHU = value
        End Set
    End Property
    Public Property IntervalloVolumeSpecifico() As Single
        Get
            Return _DV
        End Get
        Set(ByVal value As Single)
            _DV = value
        End Set
    End Property
    Public Property IntervalloVolumeSpecifico_Indicato() As Single
        Get
            Return _DVU
        End Get
        Set(ByVal value As Single)
            _DVU = value
        End Set
    End Property

    ''' <summary>
    ''' Untyped like TemperaturaMax_UR: any value assigned must be convertible to Single.
    ''' </summary>
    Public Property Umidita_Riferimento()
        Get
            Return _UR_Rif
        End Get
        Set(ByVal value)
            _UR_Rif = value
        End Set
    End Property
    Public Property Temperatura_Riferimento()
        Get
            Return _T_Rif
        End Get
        Set(ByVal value)
            _T_Rif = value
        End Set
    End Property

    '....................Proprieta'.................................

    Friend Function CalcolaValori() As Boolean

        ' Working copies are refreshed from the settings on every call, so adjustments made below
        ' (XMax, TMin) never leak back into the properties.
        TMin = _Tmin : TMax = _Tmax : XMin = _Xmin : XMax = _Xmax
        Tmax_UR = _TMax_UR : Tmin_UR = _TMin_UR
        DX = _DX : DH = _DH : DV = _DV : DT = _DT
        DXU = _DXU : DHU = _DHU : DVU = _DVU : DTU = _DTU
        UR_Rif = _UR_Rif : T_Rif = _T_Rif
        DHXmin = ValoreErrato
        _Patm = PressioneAtmosferica(_Quota, 9)
        Patm = _Patm
        ' Titolo settings are divided by 1000 before reaching the helpers; e.g. TitoloMax 30 is
        ' passed as 0.03.
        TipoDiagramma = ValutaTipoDiagramma(_Xmin / 1000.0R, _Xmax / 1000.0R, _Tmin, _Tmax, _Patm)

        Dim Xsat As Single
        ' URMax is the value for the largest Titolo at the lowest temperature, capped at 1; URMin
        ' is fixed at 0.
        URMin = 0 : URMax = CalcolaUmiditaRelativa_Da_Titolo_Temp(_Xmax / 1000.0R, _Tmin, _Patm) : If URMax > 1 Then URMax = 1
        ' Xsat is the same quantity at the highest temperature, also capped at 1. Despite its
        ' name, it is used below only as the second argument to VolumeSpecifico for Vmax.
        Xsat = CalcolaUmiditaRelativa_Da_Titolo_Temp(_Xmax / 1000.0R, _Tmax, _Patm) : If Xsat > 1 Then Xsat = 1
        'Ricavo le X sulla isotema minima
        X_Tmax = XtitoloT(0, URMax, _Patm, _Tmax, 9) * 1000
        ' Both results are multiplied back by 1000 so they share the units of XMin and XMax.
        X_Tmin = XtitoloT(0, URMax, _Patm, _Tmin, 9) * 1000
        ' The search for these temperatures is bounded between -40 and 200.
        T_Xmax = CalcolaTemperatura_Titolo_UR_Tab(_Xmax / 1000.0R, URMax, _Patm, -40, 200)
        T_Xmin = CalcolaTemperatura_Titolo_UR_Tab(_Xmin / 1000.0R, URMax, _Patm, -40, 200)

        ' Only types 3 and 4 change the limits. Type 3 floors the Titolo at Tmax (27.6 gives XMax
        ' 27). Type 4 keeps it unrounded and also raises TMin to T_Xmin. Other types keep the
        ' copied settings.
        Select Case TipoDiagramma
            Case 3

                XMax = Math.Floor(X_Tmax)
            Case 4
                XMax = X_Tmax
                TMin = T_Xmin


        End Select

        ' These use the possibly adjusted XMin, XMax and TMax, whereas Vmin and Vmax below use the
        ' raw _Tmin and _Tmax settings.
        UR_Tmax_Xmin = CalcolaUmiditaRelativa_Da_Titolo_Temp(XMin / 1000, TMax, Patm)
        UR_Tmax_Xmax = CalcolaUmiditaRelativa_Da_Titolo_Temp(XMax / 1000, TMax, Patm)
        ' The 0.005 pulls each volume bound inward from the exact value at the corner.
        Vmin = VolumeSpecifico(_Tmin, 0, _Patm, 8) + 0.005
        Vmax = VolumeSpecifico(_Tmax, Xsat, _Patm, 8) - 0.005
        ' DHXmin, the marker until here, becomes the Xmin line's enthalpy span from Tmin to Tmax.
        DHXmin = EntalpiaAria(_Tmax, _Xmin / 1000, 9) - EntalpiaAria(_Tmin, _Xmin / 1000, 9)
        ' Must come last: the point calculation reads TipoDiagramma, URMax, DHXmin and the
        ' adjusted XMin, XMax and TMin set above.
        CalcoloDatiPuntiA_B_C_D()
        ' The shown code always returns True.
        Return True
    End Function

    ''' <summary>
    ''' Points A to D are (Titolo, enthalpy) pairs with Titolo already divided by 1000. Types 1 and
    ''' 3 share identical steps.
    ''' </summary>
    Private Sub CalcoloDatiPuntiA_B_C_D()
        Dim t As Integer, H As Single, Tin As Integer
        Dim Incl_RA As Single, Intercetta_RA As Single, DHB As Single
        Dim Thin As Single
        If TipoDiagramma = 1 Then
            'Calcolo PuntoA
            X_puntoA = XtitoloT(0, URMax, _Patm, TMin, 9)
            ' A lies on the URMax curve at the lowest temperature.
            t = TMin : H_PuntoA = EntalpiaAria(t, X_puntoA, 9)

            '   Calcolo il punto B (prendo l'incremento in X con sottomultiplo di 20)
            Tin = t : X_puntoB = X_puntoA + (XMax - XMin) / 20000 : H_PuntoB = EntalpiaAria(Tin, X_puntoB, 9)

            'Calcolo il punto D (attenzione posizionato sulla isoterma TMin)
            H_PuntoD = CalcolaTemperatura_Titolo_UR_Tab(XMax / 1000, URMax, _Patm, TMin, TMax) : H_PuntoD = EntalpiaAria(H_PuntoD, XMax / 1000, 9)
            X_puntoD = XMax / 1000
            ' Incl_RA from this call is the slope of line A–D used below; the intercept it returns
            ' is replaced on the next step.
            CalcolaDatiRetta(X_puntoA, H_PuntoA, X_puntoD, H_PuntoD, Incl_RA, Intercetta_RA)
            'Calcolo il punto C (ulitma riga diagramma)
            ' Trovo l'intercetta della retta parallela alle adiabatiche  per il punto B
            Intercetta_RA = H_PuntoB - Incl_RA * X_puntoB
            ' C sits at D's Titolo on the parallel through B. C therefore differs from D by
            ' exactly the vertical distance of B from line A–D.
            X_puntoC = X_puntoD : H_PuntoC = X_puntoC * Incl_RA + Intercetta_RA
        ElseIf TipoDiagramma = 2 Then

            'Calcolo il punto A  (come primo punto a sinistra)
            X_puntoA = XMin / 1000 : t = TMin : H_PuntoA = EntalpiaAria(t, X_puntoA, 9)

            'Calcolo il punto B (ho già la X minima e prendo come T la temperatura minima e traslo di DHXMin
            Tin = t : X_puntoB = X_puntoA : H_PuntoB = EntalpiaAria(Tin, X_puntoB, 9) - DHXmin / 15
            'Calcolo il punto D (attenzione posizionato sulla isoterma TMin)
            Thin = t : H_PuntoD = EntalpiaAria(Thin, XMax / 1000, 9)
            X_puntoD = XMax / 1000
            'Calcolo il punto C (ulitma riga diagramma)
            X_puntoC = X_puntoD : H_PuntoC = H_PuntoD - DHXmin / 15
        ElseIf TipoDiagramma = 3 Then
            'Calcolo PuntoA
            X_puntoA = XtitoloT(0, URMax, _Patm, TMin, 9)
            t = TMin : H_PuntoA = EntalpiaAria(t, X_puntoA, 9)

            '   Calcolo il punto B (prendo l'incremento in X con sottomultiplo di 20)
            Tin = t : X_puntoB = X_puntoA + (XMax - XMin) / 20000 : H_PuntoB = EntalpiaAria(Tin, X_puntoB, 9)

            'Calcolo il punto D (attenzione posizionato sulla isoterma TMin)
            H_PuntoD = CalcolaTemperatura_Titolo_UR_Tab(XMax / 1000, URMax, _Patm, TMin, TMax) : H_PuntoD = EntalpiaAria(H_PuntoD, XMax / 1000, 9)
            X_puntoD = XMax / 1000
            CalcolaDatiRetta(X_puntoA, H_PuntoA, X_puntoD, H_PuntoD, Incl_RA, Intercetta_RA)
            'Calcolo il punto C (ulitma riga diagramma)
            ' Trovo l'intercetta della retta parallela alle adiabatiche  per il punto B
            Intercetta_RA = H_PuntoB - Incl_RA * X_puntoB
            X_puntoC = X_puntoD : H_PuntoC = X_puntoC * Incl_RA + Intercetta_RA
        Else
            ' For type 4 and any other type, only A is set, at Titolo 0 and TMin (which type 4 has
            ' replaced with T_Xmin). B, C and D keep whatever values they held before.
            X_puntoA = 0
            Dim TempIniziale As Single = TMin
            H_PuntoA = EntalpiaAria(TempIniziale, X_puntoA, 9)

        End If
    End Sub

End Class
