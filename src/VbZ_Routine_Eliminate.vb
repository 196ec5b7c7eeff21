' Builds the point tables of a psychrometric chart for each diagram row in DsMat.TipoDiagramma. It
' produces lines of constant temperature, humidity ratio, relative humidity, enthalpy and specific
' volume, each written as rows tagged with CodiceDiagramma into its own DsMat.DatiPunti_* table.
' CalcolaValori walks every diagram and fills only the tables that hold no rows yet for that code,
' while CalcolaValoriRiga recomputes all five families for a single row. Each family routine reads
' its ranges and steps from the same TipoDiagramma row, walks a range with a fixed step, and
' clamps line endpoints to the chart limits before computing humidity ratio and enthalpy through
' XtitoloT, EntalpiaAria and the saturation and inverse helpers. The DsMat tables are shared
' module-level state, so rows accumulate across calls.
Imports System.Math

Module VbZ_Routine_Eliminate

    ''----------------------------------------------------------------------
    '' CALCOLO VALORI -------------------------------------------
    ''-------------------------------------------------------------------------------

    Private Function CalcolaValori() As Boolean
        Dim NumeroMaxRighe As Integer
        Dim CondizioneSql As String

        ' The progress bar runs from 0 to the number of diagram rows and is incremented once per
        ' row, so it is full when the loop ends.
        NumeroMaxRighe = DsMat.TipoDiagramma.Rows.Count
        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Minimum = 0
        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Maximum = NumeroMaxRighe
        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Value = 0

        Try
            '    ' 1.  Leggi CodiceDiagramma , igrometrici, pressione ecc...
            For Each RigaCor As DataRow In DsMat.TipoDiagramma.Rows
                ' The same quoted filter is reused for the five existence checks below.
                CondizioneSql = "CodiceDiagramma = '" & RigaCor("CodiceDiagramma") & "'"
                FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Increment(1)

                ' A family is computed only when its table has no rows for this code, so a partly
                ' filled dataset gets just the missing families and rerunning adds no duplicates.
                If DsMat.DatiPunti_Temperatura.Select(CondizioneSql).Count = 0 Then
                    CalcolaValoriTemperatura(RigaCor)
                End If
                If DsMat.DatiPunti_Titolo.Select(CondizioneSql).Count = 0 Then
                    CalcolaValoriTitolo(RigaCor)
                End If
                If DsMat.DatiPunti_UR.Select(CondizioneSql).Count = 0 Then
                    CalcolaValori_UR(RigaCor)
                End If
                If DsMat.DatiPunti_Entalpia.Select(CondizioneSql).Count = 0 Then
                    CalcolaValoriEntalpia(RigaCor)
                End If
                If DsMat.DatiPunti_VolumeSpecifico.Select(CondizioneSql).Count = 0 Then
                    CalcolaValoriVolumeSpecifico(RigaCor)
                End If
            Next
        Catch ex As System.Exception
            ' An exception from any row shows the error and then End terminates the application,
            ' so True is the only value this function returns.
            MostraErrore(ex, "Carica Valori", "")
            End
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Recomputes all five families for one diagram row, in the same order as CalcolaValori. It
    ''' does not check for existing rows, so new rows are appended to whatever the tables already
    ''' hold for that code. MsgBar reports each stage, and an exception ends the application.
    ''' </summary>
    Friend Function CalcolaValoriRiga(ByVal RigaCor As DataRow) As Boolean

        Try
            MsgBar("Calcola Temperatura", 0)
            CalcolaValoriTemperatura(RigaCor)
            MsgBar("Calcola Titolo", 0)
            CalcolaValoriTitolo(RigaCor)
            MsgBar("Calcola Umidità relativa", 0)
            CalcolaValori_UR(RigaCor)
            MsgBar("Calcola Entalpia", 0)
            CalcolaValoriEntalpia(RigaCor)
            MsgBar("Calcola Volume Specifico ", 0)
            CalcolaValoriVolumeSpecifico(RigaCor)

        Catch ex As System.Exception
            MostraErrore(ex, "Carica Valori", "")
            End
        End Try

        MsgBar("Fine calcolo Valori", 0)

        Return True

    End Function

    Private Function CalcolaValoriTemperatura(ByVal RigaCor As DataRow) As Boolean
        Dim Titolo_UR0, Titolo_UR100, TitoloMinUR As Single
        Dim Entalpia_UR0, Entalpia_UR100 As Single
        Dim Cod As String
        Dim Quota As Single
        Dim XMax, TMin, TMax, PressAtmosferica As Single
        Dim DX, URMaxPercento, URMax, URMin As Single
        ''
        Cod = RigaCor("CodiceDiagramma")
        Quota = RigaCor("Quota")
        ' xMax is divided by 1000 so it sits on the same scale as the humidity ratios from
        ' XtitoloT that are compared against it below.
        XMax = RigaCor("xMax") / 1000
        ' The temperature step comes from the DT column; for example, TMin -10, TMax 50 and DT 5
        ' give 13 lines at -10, -5, ..., 50.
        DX = RigaCor("DT")
        URMaxPercento = RigaCor("UR_Max") / 100
        URMin = RigaCor("UR_Min") / 100
        TitoloMinUR = RigaCor("UR_TXMax") / 100
        PressAtmosferica = RigaCor("Press_Atmosferica")
        TMin = RigaCor("TMin")
        TMax = RigaCor("TMax")
        ''

        For ValTemp As Single = TMin To TMax Step DX
            ' The dry end of each temperature line is the humidity ratio at UR_Min, with its
            ' enthalpy.
            Titolo_UR0 = XtitoloT(0, URMin, PressAtmosferica, ValTemp, 9)
            Entalpia_UR0 = EntalpiaAria(ValTemp, Titolo_UR0, 9)
            Titolo_UR100 = XtitoloT(0, URMaxPercento, PressAtmosferica, ValTemp, 9)
            ' A negative humidity ratio at UR_Max is not used; the UR that yields XMax at this
            ' temperature is found instead, so the line ends on the XMax boundary. A non-negative
            ' value is simply capped at XMax.
            If Titolo_UR100 < 0 Then
                Dim v = CalcolaUmiditaRelativa_Da_Titolo_Temp(XMax, ValTemp, PressAtmosferica)
                Titolo_UR100 = XtitoloT(0, v, PressAtmosferica, ValTemp, 9)
            Else
                If Titolo_UR100 > XMax Then
                    Titolo_UR100 = XMax
                End If
            End If

            Entalpia_UR100 = EntalpiaAria(ValTemp, Titolo_UR100, 9)
            Dim riga As DataRow = DsMat.DatiPunti_Temperatura.NewRow
            riga("CodiceDiagramma") = Cod
            riga("Temperatura") = ValTemp
            riga("Entalpia_UR0") = Entalpia_UR0
            riga("Entalpia_UR100") = Entalpia_UR100
            riga("Titolo_UR0") = Titolo_UR0
            riga("Titolo_UR100") = Titolo_UR100
            DsMat.DatiPunti_Temperatura.Rows.Add(riga)
        Next

        Return True

    End Function
    Private Function CalcolaValoriEntalpia(ByVal RigaCor As DataRow) As Boolean
        Try

            Dim Cod As String
            Dim Quota As Single
            Dim PressAtmosferica As Single

            Dim XMin, XMax, hTxMin, hTxMax As Single
            Dim TMin, TMax As Single
            Dim DH, DHU As Single
            Dim URMax, URMin As Single
            Dim ValInizialeTxMin, ValInizialeTxMax As Integer
            ''
            Cod = RigaCor("CodiceDiagramma")
            Quota = RigaCor("Quota")
            PressAtmosferica = RigaCor("Press_Atmosferica")

            DHU = RigaCor("DHU")
            DH = RigaCor("DH")
            TMin = RigaCor("TMin")
            TMax = RigaCor("TMax")
            XMin = RigaCor("XMin")
            XMax = RigaCor("XMax")
            hTxMin = RigaCor("H_Tmin_Xmin")
            hTxMax = RigaCor("H_Tmax_Xmax")
            ' The enthalpy loop bounds are the two integers that TrovaIntervalloEsterno fills from
            ' the corner enthalpies and DH.
            TrovaIntervalloEsterno(hTxMin, hTxMax, DH, ValInizialeTxMin, ValInizialeTxMax)


            URMax = RigaCor("UR_Max") / 100
            URMin = RigaCor("UR_Min") / 100

            Dim Titolo_UR0, TitoloMinUR As Single
            Dim Entalpia_UR0, Entalpia_UR100 As Single
            ''
            ''

            TitoloMinUR = TMin
            For Entalpia As Single = ValInizialeTxMin To ValInizialeTxMax Step DH
                ' This solves h = 1.006 t + x(2500 + 1.875 t) with x = 0; for example, h = 50.3
                ' gives t = 50.
                Dim T_UR0 As Single = Entalpia / 1.006
                Dim Titolo_UR100 As Single = 0
                Dim T_UR100 As Single


                T_UR100 = CalcolaTemperatura_Da_Entalpia_UR(Entalpia, URMax, PressAtmosferica, TMax)

                If T_UR100 > 0 Then TitoloMinUR = T_UR100

                Dim titolo_UR100_Max As Single
                titolo_UR100_Max = XtitoloT(0, URMax, PressAtmosferica, T_UR100, 9)
                ' When the dry end lies beyond TMax it is pinned there and x is solved from the
                ' same formula. For example, h = 50.3 and TMax = 40 give (50.3 - 40.24) / 2575 ≈
                ' 0.0039. Without this clamp the value stays 0.
                If T_UR0 > TMax Then
                    T_UR0 = TMax
                    Titolo_UR100 = (Entalpia - 1.006 * T_UR0) / (2500 + 1.875 * T_UR0)
                End If

                ' A wet end below TMin is moved to TMin, and its humidity ratio is solved from the
                ' enthalpy formula.
                If T_UR100 < TMin Then
                    T_UR100 = TMin
                    titolo_UR100_Max = (Entalpia - 1.006 * T_UR100) / (2500 + 1.875 * T_UR100)
                End If

                ' XMax is read unscaled in this routine, hence the division here. After capping,
                ' the same formula is solved for t so the endpoint stays on this enthalpy line.
                If titolo_UR100_Max > (XMax / 1000) Then
                    titolo_UR100_Max = (XMax / 1000)
                    T_UR100 = (Entalpia - 2500 * titolo_UR100_Max) / (1.006 + 1.875 * titolo_UR100_Max)
                End If

                Dim riga As DataRow = DsMat.DatiPunti_Entalpia.NewRow
                riga("CodiceDiagramma") = Cod
                riga("Entalpia") = Entalpia
                riga("T_UR0") = T_UR0
                riga("T_UR100") = T_UR100
                ' The Titolo_UR0 column receives Titolo_UR100, which is 0 unless T_UR0 was clamped
                ' at TMax.
                riga("Titolo_UR0") = Titolo_UR100
                riga("Titolo_UR100") = titolo_UR100_Max
                ' Enthalpies that are multiples of DHU are flagged; with DH 1 and DHU 10, for
                ' example, 20 and 30 are flagged but 21 is not. FlagLineeMisura is set on every
                ' row.
                If Entalpia Mod DHU = 0 Then riga("FlagLineeInterne") = True
                riga("FlagLineeMisura") = True
                DsMat.DatiPunti_Entalpia.Rows.Add(riga)
            Next

        Catch ex As System.Exception
            MostraErrore(ex, "Calcola Punti Entalpia", "")
            ' Unlike the other routines, an error here returns False instead of ending the
            ' application.
            Return False
        End Try

        Return True

    End Function

    Private Function CalcolaValoriVolumeSpecifico(ByVal RigaCor As DataRow) As Boolean

        Dim PressAtmosferica As Single
        Dim Cod As String
        Dim TAriaSecca As Single
        Dim TAriaUmidita As Single

        Dim TMin, TMax As Single
        Dim TAriaSeccaMax As Single
        Dim DT, DV As Single
        Dim VolumeMin, VolumeMax, XMax, URMaxPercento, URMaxPercentoTolta As Single
        Dim URMinPercento, URMinPercentoTolta As Single

        Dim Titolo_UR0_Tab, Titolo_UR100_Tab As Single
        Dim Entalpia_UR0, Entalpia_UR100 As Single
        Dim TemperaturaUR0_Tab, TemperaturaUR100_Tab As Single


        PressAtmosferica = RigaCor("Press_Atmosferica")
        Cod = RigaCor("CodiceDiagramma")
        TMin = RigaCor("TMin")
        TMax = RigaCor("TMax")
        TAriaSeccaMax = TMax
        XMax = RigaCor("XMax") / 1000
        DV = RigaCor("DV")
        If Cod = "03" Then TAriaSecca = 0
        URMaxPercento = RigaCor("UR_Max") / 100
        URMinPercento = RigaCor("UR_Min") / 100
        VolumeMin = RigaCor("VolumeMin")
        VolumeMax = RigaCor("VolumeMax")

        Dim VolumeSpecifico As Single
        Dim Titolo_UR100 As Single
        Dim Temperatura_UR100 As Single
        Dim Temperatura_UR0 As Single
        Dim Titolo_UR0 As Single
        Dim DeltaV As Single
        DeltaV = DV
        ' Rewriting the loop variable with Round each pass discards the accumulated Single error
        ' of the step. It keeps 3 decimals when DV < 0.01 and 2 otherwise.
        For VolumeSpecifico = VolumeMin To VolumeMax Step DeltaV
            If DV < 0.01 Then
                VolumeSpecifico = Round(VolumeSpecifico, 3)
            Else
                VolumeSpecifico = Round(VolumeSpecifico, 2)
            End If
            ' The UR limits are reset every pass so a clamp on one volume does not carry into the
            ' next.
            URMinPercentoTolta = URMinPercento
            URMaxPercentoTolta = URMaxPercento
            ' These are the temperatures where this volume line meets the UR_Min and UR_Max
            ' curves.
            TemperaturaUR0_Tab = CalcolaTemperaturaVolumeSpecifico_Tab(VolumeSpecifico, URMinPercento, PressAtmosferica, 50)
            TemperaturaUR100_Tab = CalcolaTemperaturaVolumeSpecifico_Tab(VolumeSpecifico, URMaxPercento, PressAtmosferica, 50)
            ' When the dry end passes TMax it is pinned at TMax. Ra·T/v gives the dry-air partial
            ' pressure, the rest of the atmospheric pressure is vapour, and that divided by the
            ' saturation pressure at TMax is the UR used instead of UR_Min. Because of the Else,
            ' at most one end is clamped per volume.
            If TemperaturaUR0_Tab > TMax Then
                TemperaturaUR0_Tab = TMax
                Dim Entalp As Single
                Dim Press_Sat As Single
                Entalp = (Ra * (TemperaturaUR0_Tab + 273.15)) / VolumeSpecifico
                Press_Sat = PressioneSaturazione_Tab(TMax, 5, True)
                URMinPercentoTolta = (PressAtmosferica - Entalp) / Press_Sat
            Else
                ' This is the same reasoning for a wet end below TMin, giving the UR used instead
                ' of UR_Max.
                If TemperaturaUR100_Tab < TMin Then
                    TemperaturaUR100_Tab = TMin
                    Dim UR_Max_Fin As Single
                    Dim PSaturazione As Single
                    PSaturazione = PressioneSaturazione_Tab(TemperaturaUR100_Tab, 5, True)
                    UR_Max_Fin = (Ra * (TemperaturaUR100_Tab + 273.15)) / VolumeSpecifico   ' metodo 2 calcolo pr. parz
                    URMaxPercentoTolta = (PressAtmosferica - UR_Max_Fin) / PSaturazione
                End If

            End If

            Titolo_UR0 = XtitoloT(0, URMinPercentoTolta, PressAtmosferica, TemperaturaUR0_Tab, 9)
            Entalpia_UR0 = EntalpiaAria(TemperaturaUR0_Tab, Titolo_UR0, 9)


            Titolo_UR100 = XtitoloT(0, URMaxPercentoTolta, PressAtmosferica, TemperaturaUR100_Tab, 9)
            ' After capping x at XMax, the vapour pressure x·p/(0.622 + x) is removed from p to
            ' get the dry-air pressure. The temperature then follows from v = Ra·T/p_a, keeping
            ' the endpoint on this volume line.
            If Titolo_UR100 > XMax Then
                Titolo_UR100 = XMax
                Dim PressParziale As Single
                PressParziale = PressAtmosferica - (Titolo_UR100 * PressAtmosferica) / (0.622 + Titolo_UR100)
                TemperaturaUR100_Tab = (PressParziale * VolumeSpecifico) / Ra - 273.15
            End If

            Entalpia_UR100 = EntalpiaAria(TemperaturaUR100_Tab, Titolo_UR100, 9)

            Dim riga As DataRow = DsMat.DatiPunti_VolumeSpecifico.NewRow

            riga("CodiceDiagramma") = Cod
            riga("VolumeSpecifico") = VolumeSpecifico
            riga("Titolo_UR0") = Titolo_UR0
            riga("Titolo_UR100") = Titolo_UR100
            riga("Entalpia_UR0") = Entalpia_UR0
            riga("Entalpia_UR100") = Entalpia_UR100
            riga("T_UR0") = TemperaturaUR0_Tab
            riga("T_UR100") = TemperaturaUR100_Tab


            DsMat.DatiPunti_VolumeSpecifico.Rows.Add(riga)
        Next

        Return True

    End Function

    Private Function CalcolaValori_UR(ByVal RigaCor As DataRow) As Boolean
        ' False stays the result when the early exit below is taken.
        CalcolaValori_UR = False

        Dim PressAtmosferica As Single
        Dim Cod As String
        Dim TAriaSecca As Single
        Dim Titolo_UR100 As Single

        Dim TMin, TMax, TminUR, TMaxUR As Single
        Dim TMaxPosibile, TminPosibile As Single
        Dim DT, XUR, DX As Single
        Dim URMax, URMin As Single

        PressAtmosferica = RigaCor("Press_Atmosferica")
        Cod = RigaCor("CodiceDiagramma")
        TMin = RigaCor("TMin")
        TMax = RigaCor("TMax")
        TminUR = RigaCor("Tmin_UR")
        TMaxUR = RigaCor("Tmax_UR")
        DT = RigaCor("DT")
        URMax = RigaCor("UR_Max") / 100
        URMin = RigaCor("UR_Min") / 100

        ' Controllo per limitare la UR verso l'alto

        If TMaxUR > T_Max_UR Then
            TMaxUR = T_Max_UR
        End If
        ' The lower start for UR curves is raised to TMin; above this, the upper limit was capped
        ' at the module-level T_Max_UR.
        If TminUR < TMin Then
            TminUR = TMin
        End If
        ' No UR curves are drawn if the chart starts at or above the UR temperature limit.
        If TMin >= TMaxUR Then Exit Function

        Dim DisegnaSoloUR100 As Boolean
        Dim CurvaParallela As Boolean
        Dim Ur As Integer
        Dim RagioniValoriBar As Integer
        Dim ValTemp As Single
        Dim Valori10in10 As Boolean
        ' Ur holds whole percentages, stepping by 10 while above 10 and then by 5. For example,
        ' UR_Max 100 and UR_Min 5 give 100, 90, ..., 20, 10, 5.
        Ur = Round(URMax * 100, 0)
        Do Until Ur < Round(URMin * 100, 0)
            XUR = Round(Ur / 100, 2)
            Dim Titolo_MaxImo As Single
            Dim Titolo_Minimo As Single

            ' Despite its name, Titolo_MaxImo holds the temperature at which the XUR curve reaches
            ' Xmax/1000, capped at TMax.
            Titolo_MaxImo = CalcolaTemperatura_Titolo_UR_Tab(RigaCor("Xmax") / 1000, XUR, PressAtmosferica, TMin, TMax)
            If Titolo_MaxImo > TMax Then
                Titolo_MaxImo = TMax
            ElseIf ValYMax > TMaxUR Then
                Titolo_MaxImo = TMaxUR
            End If

            ValTemp = TminUR
            ' Curves at 100, 0 and 50 start at TMin. Because that case is listed first, 0 never
            ' takes the midpoint branch. Curves below 10 start midway; for example, Titolo_MaxImo
            ' 30 and TMin -10 start Ur 5 at 10.
            Select Case Ur
                Case 100, 0, 50
                    ValTemp = TMin
                Case Is < 10
                    ValTemp = Round((Titolo_MaxImo + TMin) / 2, 0)
            End Select


            Do

                ' Clamping here makes the last point of each curve fall exactly on the nearer
                ' limit.
                If ValTemp > TMaxUR Then
                    ValTemp = TMaxUR
                ElseIf ValTemp > Titolo_MaxImo Then
                    ValTemp = Titolo_MaxImo
                End If

                Dim PSaturazione As Single
                PSaturazione = PressioneSaturazione_Tab(ValTemp, 5, True)

                Dim TitoloUR As Single
                ' The saturation pressure computed just above is passed to XtitoloT together with
                ' the fraction XUR.
                TitoloUR = XtitoloT(PSaturazione, XUR, PressAtmosferica, -1000, 9)
                Dim EntalpiaUR As Single
                EntalpiaUR = EntalpiaAria(ValTemp, TitoloUR, 9)

                Dim riga As DataRow = DsMat.DatiPunti_UR.NewRow
                riga("CodiceDiagramma") = Cod
                riga("UR") = XUR
                riga("Temperatura") = ValTemp
                riga("Entalpia") = EntalpiaUR
                riga("Titolo") = TitoloUR
                DsMat.DatiPunti_UR.Rows.Add(riga)
                ' The loop exits only after writing the point at the limit, so every curve gets at
                ' least one row.
                If ValTemp >= Titolo_MaxImo Or ValTemp >= TMaxUR Then
                    Exit Do
                Else
                    ValTemp = ValTemp + DT
                End If
            Loop
            If Ur > 10 Then
                Ur = Ur - 10
            Else
                Ur = Ur - 5
            End If
        Loop

        CalcolaValori_UR = True

    End Function

    Private Function CalcolaValoriTitolo(ByVal RigaCor As DataRow) As Boolean
        CalcolaValoriTitolo = False


        Dim PressAtmosferica As Single
        Dim Cod As String
        Dim TAriaSecca As Single
        Dim TAriaUmidita As Single
        Dim XMax, DX, TMin, TMax, Titolo_UR0, Titolo_UR100, TitoloMinUR As Single
        Dim Entalpia_UR0, Entalpia_UR100 As Single
        Dim URMaxPercento, URMinPercento As Single

        PressAtmosferica = RigaCor("Press_Atmosferica")
        Cod = RigaCor("CodiceDiagramma")
        ' Xmax is kept on the stored scale here; each loop value is divided by 1000 into
        ' TitoloReale.
        XMax = RigaCor("Xmax")
        TMax = RigaCor("TMax")
        TMin = RigaCor("TMin")
        DX = RigaCor("Dx")
        URMaxPercento = RigaCor("UR_Max") / 100
        URMinPercento = RigaCor("UR_Min") / 100

        ' This is the saturation humidity ratio at TMin, scaled by 1000 and rounded to 2 decimals
        ' so it compares with the loop's Titolo.
        TitoloMinUR = Round(XtitoloT(0, 1, PressAtmosferica, TMin, 9) * 1000, 2)

        For Titolo As Single = RigaCor("XMin") To RigaCor("XMax") Step DX
            Dim TitoloReale As Single = Titolo / 1000
            Dim TAriaUmiditaTitolo As Single = TMin
            ' Lines below that value reach TMin before saturation and start there. Higher lines
            ' start where they meet the UR_Max curve, but never below TMin.
            If Titolo >= TitoloMinUR Then
                TAriaUmiditaTitolo = CalcolaTemperatura_Titolo_UR_Tab(TitoloReale, URMaxPercento, PressAtmosferica, TMin, TMax)
                If TAriaUmiditaTitolo < TMin Then TAriaUmiditaTitolo = TMin
            End If
            Dim EntalpiaUR0 As Single
            Dim EntalpiaUR100 As Single
            EntalpiaUR0 = EntalpiaAria(TAriaUmiditaTitolo, TitoloReale, 9)
            EntalpiaUR100 = EntalpiaAria(TMax, TitoloReale, 9)
            Dim riga As DataRow = DsMat.DatiPunti_Titolo.NewRow

            riga("CodiceDiagramma") = Cod
            riga("Titolo") = TitoloReale
            ' The _UR0 columns hold the start point (on UR_Max or at TMin), and the _UR100 columns
            ' hold the end at TMax.
            riga("Entalpia_UR0") = EntalpiaUR0
            riga("Entalpia_UR100") = EntalpiaUR100
            riga("T_UR0") = TAriaUmiditaTitolo
            riga("T_UR100") = TMax
            DsMat.DatiPunti_Titolo.Rows.Add(riga)
        Next

        CalcolaValoriTitolo = True

    End Function

End Module
