''' <summary>
''' Builds, for each diagram row in the TipoDiagramma table, the point tables a psychrometric chart
''' is drawn from: lines of constant temperature, humidity ratio, relative humidity, enthalpy,
''' specific volume and wet-bulb temperature. CalcolaValoriCompleti walks TipoDiagramma, advances a
''' progress bar and hands each row to CalcolaValoriSingoloDiagramma. That method calls one private
''' builder per DatiPunti_* table, and only when that table has no rows yet for the row's
''' CodiceDiagramma. Each builder reads its limits and steps from the diagram row and steps a Single
''' loop variable. It clamps each line's end points to the chart's temperature and humidity-ratio
''' limits with helpers such as XtitoloT and EntalpiaAria, and appends one row per step to DsMatTab.
''' AzzeraDsMat empties the six point tables so that the next pass recomputes everything.
''' </summary>
Public Class ClsTabelle_Valori_UR_H
    Inherits DiagrammaPsicrometrico.ClsTipoDiagrammaPsicroMetrico

    ''' <summary>
    ''' Holds TipoDiagramma, whose rows give each diagram's limits and steps, and the six
    ''' DatiPunti_* tables the builders fill; every point row carries the CodiceDiagramma of the
    ''' diagram it belongs to.
    ''' </summary>
    Friend DsMatTab As New DataSet

    ''' <summary>
    ''' Empties the six point tables but keeps TipoDiagramma, so the next
    ''' CalcolaValoriSingoloDiagramma finds no rows for any code and rebuilds every table. Each
    ''' named table must already exist in DsMatTab, since Tables(name) yields Nothing for an absent
    ''' one.
    ''' </summary>
    Friend Sub AzzeraDsMat()
        DsMatTab.Tables("DatiPunti_Temperatura").Clear()
        DsMatTab.Tables("DatiPunti_Titolo").Clear()
        DsMatTab.Tables("DatiPunti_UR").Clear()
        DsMatTab.Tables("DatiPunti_Entalpia").Clear()
        DsMatTab.Tables("DatiPunti_VolumeSpecifico").Clear()
        DsMatTab.Tables("DatiPunti_TBU").Clear()
    End Sub

    ''' <summary>
    ''' Runs every diagram row through CalcolaValoriSingoloDiagramma while driving the progress bar
    ''' on FrmAvvisaAvvioCalcoliIniziali from 0 to the row count; whenever it returns at all, it
    ''' returns True.
    ''' </summary>
    Friend Function CalcolaValoriCompleti() As Boolean

        Dim NumeroRighe As Integer = DsMatTab.Tables("TipoDiagramma").Rows.Count

        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Minimum = 0
        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Maximum = NumeroRighe
        FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Value = 0

        Try
            For Each RigaCor As DataRow In DsMatTab.Tables("TipoDiagramma").Rows

                ' The bar is advanced before the row is computed, so it reaches Maximum when the
                ' last diagram starts rather than when it finishes.
                FrmAvvisaAvvioCalcoliIniziali.ProgressCalcola.Increment(1)
                CalcolaValoriSingoloDiagramma(RigaCor)

            Next

        Catch ex As Exception
            ' An exception that escapes the loop is reported and then End stops the whole
            ' application. Errors raised while computing one diagram are caught inside
            ' CalcolaValoriSingoloDiagramma, so the loop moves on to the next row.
            MostraErrore(ex, "Carica Valori", "")
            End
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Fills the six point tables for one diagram, skipping any table that already holds rows for
    ''' its code; repeated calls therefore add no duplicates, and only AzzeraDsMat forces a rebuild.
    ''' Each builder reads only RigaCor, so the order matters only in that an exception skips the
    ''' remaining builders for this diagram, while rows already added stay.
    ''' </summary>
    Friend Sub CalcolaValoriSingoloDiagramma(ByVal RigaCor As DataRow)

        Try


            ' Filter expression for DataTable.Select; for example, code 03 gives CodiceDiagramma =
            ' '03'.
            Dim Condizione As String = "CodiceDiagramma = '" & RigaCor("CodiceDiagramma") & "'"

            If DsMatTab.Tables("DatiPunti_Temperatura").Select(Condizione).Count = 0 Then
                CalcolaValoriTemperatura(RigaCor)

            End If

            If DsMatTab.Tables("DatiPunti_Titolo").Select(Condizione).Count = 0 Then
                CalcolaValoriTitolo(RigaCor)

            End If

            If DsMatTab.Tables("DatiPunti_UR").Select(Condizione).Count = 0 Then
                CalcolaValori_UR(RigaCor)

            End If

            If DsMatTab.Tables("DatiPunti_Entalpia").Select(Condizione).Count = 0 Then
                CalcolaValoriEntalpia(RigaCor)

            End If

            If DsMatTab.Tables("DatiPunti_VolumeSpecifico").Select(Condizione).Count = 0 Then
                CalcolaValoriVolumeSpecifico(RigaCor)

            End If

            If DsMatTab.Tables("DatiPunti_TBU").Select(Condizione).Count = 0 Then
                CalcolaValori_TBU(RigaCor)

            End If

        Catch ex As Exception
            MostraErrore(ex, "Calcolo Valori Dati Datiagramma ", "")
        End Try

    End Sub



#Region "Calcolo di una tabella per tipo"


#Region "Tabella_Temp"

    ''' <summary>
    ''' Temperature lines: for each Temp from TMin to TMax in steps of DT (which must be positive
    ''' for the loop to end), stores the humidity ratio and enthalpy at UR_Min and at UR_Max, the
    ''' two ends of the line.
    ''' </summary>
    Private Function CalcolaValoriTemperatura(ByVal RigaCor As DataRow) As Boolean

        Dim CodDiag As String = RigaCor("CodiceDiagramma")
        Dim Quota As Single = RigaCor("Quota")
        ' xMax is divided by 1000 to match the scale of the ratios XtitoloT returns, since the two
        ' are compared directly below.
        Dim XMax As Single = RigaCor("xMax") / 1000


        Dim DT As Single = RigaCor("DT")
        Dim UR As Single = RigaCor("UR_Max") / 100

        Dim UR_XY_MIN As Single = RigaCor("UR_Min") / 100
        Dim UR_TX_MAX As Single = RigaCor("UR_TXMax") / 100

        Dim Pa As Single = RigaCor("Press_Atmosferica")

        Dim TMin As Single = RigaCor("TMin")
        Dim TMax As Single = RigaCor("TMax")


        For Temp As Single = TMin To TMax Step DT

            Dim ValoreXT_UR_0 As Single = XtitoloT(0, UR_XY_MIN, Pa, Temp, 9)
            Dim ValoreH_UR_0 As Single = EntalpiaAria(Temp, ValoreXT_UR_0, 9)

            Dim ValoreXT_UR_100 As Single = XtitoloT(0, UR, Pa, Temp, 9)
            Dim ValoreH_UR_100 As Single


            ' A negative ratio from XtitoloT is replaced by the ratio at the relative humidity
            ' that yields XMax at this temperature; a ratio above XMax is cut to XMax.
            If ValoreXT_UR_100 < 0 Then

                Dim NewUR As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(XMax, Temp, Pa)

                ValoreXT_UR_100 = XtitoloT(0, NewUR, Pa, Temp, 9)

            ElseIf ValoreXT_UR_100 > XMax Then

                ValoreXT_UR_100 = XMax

            End If

            ' The upper enthalpy is computed only after the ratio is final, so it matches the
            ' adjusted point.
            ValoreH_UR_100 = EntalpiaAria(Temp, ValoreXT_UR_100, 9)

            Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_Temperatura").NewRow()

            RowNew("CodiceDiagramma") = CodDiag

            RowNew("Temperatura") = Temp

            RowNew("Entalpia_UR0") = ValoreH_UR_0
            RowNew("Entalpia_UR100") = ValoreH_UR_100

            RowNew("Titolo_UR0") = ValoreXT_UR_0
            RowNew("Titolo_UR100") = ValoreXT_UR_100

            DsMatTab.Tables("DatiPunti_Temperatura").Rows.Add(RowNew)

        Next

        Return True

    End Function

#End Region

#Region "Tabella_Titolo"

    ''' <summary>
    ''' Constant humidity-ratio lines: X runs from XMin to XMax in steps of Dx on the row's
    ''' thousandfold scale and is stored divided by 1000. The left end lies on the UR_Max curve or
    ''' at TMin, and the right end is always at TMax.
    ''' </summary>
    Private Function CalcolaValoriTitolo(ByVal RigaCor As DataRow) As Boolean

        Dim BoolReturn As Boolean = False

        Dim Pa As Single = RigaCor("Press_Atmosferica")

        Dim CodDiag As String = RigaCor("CodiceDiagramma")
        Dim XmaxRiga As Single = RigaCor("Xmax")
        Dim TMax As Single = RigaCor("TMax")
        Dim TMin As Single = RigaCor("TMin")
        Dim Dx As Single = RigaCor("Dx")

        Dim UR_Max As Single = RigaCor("UR_Max") / 100
        Dim UR_Min As Single = RigaCor("UR_Min") / 100


        ' Ratio at UR 1 and TMin, scaled by 1000 and rounded to two decimals so that it compares
        ' with X. With ValYMax 3.5, X = 2 starts at TMin, while X = 6 searches for its
        ' temperature.
        Dim ValYMax As Single = Math.Round((XtitoloT(0, 1, Pa, TMin, 9) * 1000), 2)

        Dim XMin As Single = RigaCor("XMin")
        Dim XMax As Single = RigaCor("XMax")

        For X As Single = XMin To XMax Step Dx

            Dim YVal As Single = X / 1000!

            Dim TRet As Single = TMin

            If X >= ValYMax Then

                ' For X at or above ValYMax, the left end is the temperature at which UR_Max
                ' reaches this ratio, held at no less than TMin.
                TRet = CalcolaTemperatura_Titolo_UR_Tab(YVal, UR_Max, Pa, TMin, TMax)

                If TRet < TMin Then
                    TRet = TMin
                End If


            End If

            ' Both ends share YVal and differ only in temperature.
            Dim Sat0 As Single = EntalpiaAria(TRet, YVal, 9)
            Dim Sat100 As Single = EntalpiaAria(TMax, YVal, 9)

            Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_Titolo").NewRow()
            RowNew("CodiceDiagramma") = CodDiag
            RowNew("Titolo") = YVal
            RowNew("Entalpia_UR0") = Sat0
            RowNew("Entalpia_UR100") = Sat100

            RowNew("T_UR0") = TRet
            RowNew("T_UR100") = TMax

            DsMatTab.Tables("DatiPunti_Titolo").Rows.Add(RowNew)

        Next

        BoolReturn = True
        Return BoolReturn

    End Function
#End Region

#Region "Tabella_Entalpia"

    ''' <summary>
    ''' Enthalpy lines: steps h by DH and, for each value, stores a dry end and an end on the UR_Max
    ''' curve. T_UR0 receives the dry-end temperature and Titolo_UR0 its ratio, which is 0 unless
    ''' the end is moved to TMax. Errors are reported and return False.
    ''' </summary>
    Private Function CalcolaValoriEntalpia(ByVal RigaCor As DataRow) As Boolean

        Try

            Dim CodDiag As String = RigaCor("CodiceDiagramma")
            Dim Quota As Single = RigaCor("Quota")
            Dim Pa As Single = RigaCor("Press_Atmosferica")

            Dim DHU As Single = RigaCor("DHU")
            Dim DH As Single = RigaCor("DH")


            Dim TMin As Single = RigaCor("TMin")
            Dim TMax As Single = RigaCor("TMax")

            Dim XMin As Single = RigaCor("XMin")
            Dim XMax As Single = RigaCor("XMax")


            Dim Entalpia_Tmin_Xmin As Single = RigaCor("H_Tmin_Xmin")
            Dim Entalpia_Tmax_Xmax As Single = RigaCor("H_Tmax_Xmax")

            Dim Intervallo_Min As Integer
            Dim Intervallo_Max As Integer

            ' Intervallo_Min and Intervallo_Max are used as loop limits after this call, which
            ' receives the corner enthalpies H_Tmin_Xmin and H_Tmax_Xmax and DH converted with
            ' CInt.
            TrovaIntervalloEsterno(Entalpia_Tmin_Xmin, Entalpia_Tmax_Xmax, CInt(DH), Intervallo_Min, Intervallo_Max)


            Dim UR_Max As Single = RigaCor("UR_Max") / 100
            Dim UR_Min As Single = RigaCor("UR_Min") / 100

            Dim Tmin_UR100 As Single = TMin

            ' The formulas below invert the moist-air relation h = 1.006·t + x·(2500 + 1.875·t).
            For Entalpia As Single = Intervallo_Min To Intervallo_Max Step DH

                ' Dry-end temperature: with x = 0 the relation becomes h = 1.006·t.
                Dim XMax_UR1 As Single = Entalpia / 1.006

                Dim TMin_UR0 As Single = 0


                ' Temperature at which air at UR_Max has this enthalpy; its ratio then follows
                ' from XtitoloT.
                Dim NewTutilitiX As Single = CalcolaTemperatura_Da_Entalpia_UR(Entalpia, UR_Max, Pa, TMax)
                Dim NewXut As Single
                Dim TMin_UR1_temp As Single

                If NewTutilitiX > 0 Then

                    Tmin_UR100 = NewTutilitiX

                End If

                NewXut = XtitoloT(0, UR_Max, Pa, NewTutilitiX, 9)

                ' Past TMax, the dry end moves to TMax and its ratio is solved from h. For
                ' example, h = 50 and TMax = 45: 50/1.006 ≈ 49.7 exceeds 45, so x = (50 −
                ' 45.27)/(2500 + 84.375) ≈ 0.00183.
                If XMax_UR1 > TMax Then

                    XMax_UR1 = TMax
                    TMin_UR0 = (Entalpia - 1.006 * XMax_UR1) / (2.5 * 10 ^ 3 + 1.875 * XMax_UR1)

                End If

                ' Below TMin, the saturated end moves to TMin and its ratio is solved from h at
                ' that temperature.
                If NewTutilitiX < TMin Then

                    NewTutilitiX = TMin
                    NewXut = (Entalpia - 1.006 * NewTutilitiX) / (2.5 * 10 ^ 3 + 1.875 * NewTutilitiX)

                End If

                ' Above XMax/1000, the ratio is cut to that value and the temperature is solved
                ' from h at the fixed ratio. This check runs last, so it overrides the TMin
                ' adjustment.
                If NewXut > XMax / 1000 Then

                    NewXut = XMax / 1000

                    NewTutilitiX = (Entalpia - 2500 * NewXut) / (1.006 + 1.875 * NewXut)

                End If




                Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_Entalpia").NewRow()

                RowNew("CodiceDiagramma") = CodDiag


                RowNew("Entalpia") = Entalpia
                RowNew("T_UR0") = XMax_UR1
                RowNew("T_UR100") = NewTutilitiX
                RowNew("Titolo_UR0") = TMin_UR0
                RowNew("Titolo_UR100") = NewXut

                ' Rows whose enthalpy is a whole multiple of DHU get FlagLineeInterne; with DH = 5
                ' and DHU = 10, rows 10 and 20 are flagged but 15 is not. Other rows keep the
                ' column default, while FlagLineeMisura is set on every row.
                If Entalpia Mod DHU = 0 Then
                    RowNew("FlagLineeInterne") = True
                End If
                RowNew("FlagLineeMisura") = True

                DsMatTab.Tables("DatiPunti_Entalpia").Rows.Add(RowNew)

            Next

            Return True

        Catch ex As Exception
            MostraErrore(ex, "Calcola Punti Entalpia", "")
            Return False
        End Try

    End Function

#End Region

#Region "Tabella_VolumeSpecifico"

    ''' <summary>
    ''' Specific-volume lines: for each VD from VolumeMin to VolumeMax by DV, finds the temperatures
    ''' with that volume at UR_Min and at UR_Max. It corrects an end that falls past TMax, TMin or
    ''' XMax, then stores both ends with their ratio and enthalpy.
    ''' </summary>
    Private Function CalcolaValoriVolumeSpecifico(ByVal RigaCor As DataRow) As Boolean

        Dim Pa As Single = RigaCor("Press_Atmosferica")
        Dim CodDiag As String = RigaCor("CodiceDiagramma")
        Dim TMin As Single = RigaCor("TMin") 'temperatura minima aria 
        Dim TMax As Single = RigaCor("TMax") 'temperatura massima aria 

        Dim T_Minimo_UR0 As Single
        Dim T_Minimo_UR100 As Single = TMax

        Dim XMax_UR100 As Single = RigaCor("XMax") / 1000 'X max diagramma 
        Dim DVolume As Single = RigaCor("DV")
        Dim XMin_UR1 As Single
        If CodDiag = "03" Then
            XMin_UR1 = 0
        End If

        Dim UR_Max As Single = RigaCor("UR_Max") / 100
        Dim UR_Min As Single = RigaCor("UR_Min") / 100


        Dim VDMin As Single = RigaCor("VolumeMin")
        Dim VDmax As Single = RigaCor("VolumeMax")


        For VD As Single = VDMin To VDmax Step DVolume

            Dim TControR1_UR1 As Single

            ' Rounding the loop variable itself removes the drift of adding a Single step, and the
            ' next step starts from the rounded value. For example, 0.8500001 becomes 0.85 when DV
            ' is 0.01 or more; finer steps keep three decimals.
            If DVolume < 0.01 Then
                VD = Math.Round(VD, 3)
            Else
                VD = Math.Round(VD, 2)
            End If

            Dim NewXUt As Single
            Dim NewXut_UR0_test As Single = UR_Min
            Dim NewXut_UR100 As Single = UR_Max
            Dim NewTutili_UR0 As Single = CalcolaTemperaturaVolumeSpecifico_Tab(VD, NewXut_UR0_test, Pa, 50)
            Dim NewTutilitiX As Single = CalcolaTemperaturaVolumeSpecifico_Tab(VD, NewXut_UR100, Pa, 50)
            Dim NewH As Single

            Dim TemperaturaUt As Single
            Dim HaggiuntaUr0 As Single
            Dim NewXut_UR0


            ' Because of ElseIf, at most one correction runs per step. A UR_Min end beyond TMax is
            ' pinned to TMax and its humidity input replaced; otherwise, a UR_Max end below TMin
            ' is pinned to TMin.
            If NewTutili_UR0 > TMax Then
                NewTutili_UR0 = TMax

                'Volume specifco a Tmax e X Costante 
                TemperaturaUt = Ra * (NewTutili_UR0 + 273.15) / VD

                ' Calcola Pressione Vapore a Tmax
                Dim PressioneVaporeTMax As Single = PressioneSaturazione_Tab(TMax, 5, True)
                'uso la differenzadi Pressioni per calcolare Xut
                Dim NewXut_UR0_Alternativo As Single = (Pa - TemperaturaUt) / PressioneVaporeTMax

                ' The pressure difference divided by the saturation pressure at TMax replaces
                ' UR_Min as the humidity passed to XtitoloT below.
                NewXut_UR0_test = NewXut_UR0_Alternativo

            ElseIf NewTutilitiX < TMin Then
                'assegno tempertura minima 
                NewTutilitiX = TMin
                'Calcolo pressione vapore a temoeratura minima di Ut 
                Dim PressioneVaporeTMIN As Single = PressioneSaturazione_Tab(NewTutilitiX, 5, True)
                'Calolo volume specifico sulla tmperatura minima 
                HaggiuntaUr0 = Ra * (NewTutilitiX + 273.15) / VD
                'uso la differenzadi Pressioni per calcolare Xut
                Dim NewXut_UR100_Alternativo As Single = (Pa - HaggiuntaUr0) / PressioneVaporeTMIN


                ' The same construction at TMin replaces UR_Max for the upper end.
                NewXut_UR100 = NewXut_UR100_Alternativo
            End If

            ' Lower end: the ratio at the possibly replaced humidity and NewTutili_UR0, then its
            ' enthalpy.
            TControR1_UR1 = XtitoloT(0, NewXut_UR0_test, Pa, NewTutili_UR0, 9)


            NewH = EntalpiaAria(NewTutili_UR0, TControR1_UR1, 9)

            NewXUt = XtitoloT(0, NewXut_UR100, Pa, NewTutilitiX, 9)

            ' Above XMax, the ratio is cut to XMax and the temperature is solved back from VD. Pa
            ' minus the vapour pressure from x = 0.622·pv/(Pa − pv) gives a pressure; times VD
            ' over Ra, that gives an absolute temperature, hence the − 273.15.
            If NewXUt > XMax_UR100 Then

                NewXUt = XMax_UR100

                Dim NewTemperaturaControXmax As Single = Pa - NewXUt * Pa / (0.622 + NewXUt)
                NewTutilitiX = (NewTemperaturaControXmax * VD) / Ra - 273.15

            End If

            ' Enthalpy of the upper end after any XMax correction.
            Dim H0 As Single = EntalpiaAria(NewTutilitiX, NewXUt, 9)
            'inserimento dati  su tabella 


            Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_VolumeSpecifico").NewRow()

            RowNew("CodiceDiagramma") = CodDiag

            RowNew("VolumeSpecifico") = VD
            RowNew("Titolo_UR0") = TControR1_UR1
            RowNew("Titolo_UR100") = NewXUt
            RowNew("Entalpia_UR0") = NewH
            RowNew("Entalpia_UR100") = H0

            RowNew("T_UR0") = NewTutili_UR0
            RowNew("T_UR100") = NewTutilitiX


            DsMatTab.Tables("DatiPunti_VolumeSpecifico").Rows.Add(RowNew)

        Next

        Return True
    End Function
#End Region

#Region "Tabella_TBU_T"

    ''' <summary>
    ''' Wet-bulb lines: for each TBU, the upper end is the saturated point at TBU, with ratio xs and
    ''' enthalpy hs. The dry end satisfies h = hs − cpL·TBU·(xs − x) with x = 0, or is moved to TMax
    ''' with its ratio solved when it lies beyond.
    ''' </summary>
    Private Function CalcolaValori_TBU(ByVal RigaCor As DataRow) As Boolean

        Dim Pa As Single = RigaCor("Press_Atmosferica")
        Dim CodDiag As String = RigaCor("CodiceDiagramma")

        Dim TMin As Single = RigaCor("TMin") 'temperatura minima aria 
        Dim TMax As Single = RigaCor("TMax") 'temperatura massima aria 

        Dim T_Max_UR0 As Single = TMax
        Dim T_Min_UR100 As Single

        Dim XMax_UR100 As Single = RigaCor("XMax") / 1000 'X max diagramma 

        Dim DT As Single = RigaCor("DTU")
        ' Upper TBU limit is TemperaturaMax minus (DTU + 1); for example, 50 and DTU 2 give 47.
        ' Code CO instead runs up to T_Xmax with the DT step.
        Dim TemperaturaSatUR100 As Single = RigaCor("TemperaturaMax") - (DT + 1)

        If CodDiag = "CO" Then
            TemperaturaSatUR100 = RigaCor("T_Xmax")
            DT = RigaCor("DT")

        End If

        Dim UR_Max As Single = RigaCor("UR_Max") / 100
        Dim UR_Min As Single = RigaCor("UR_Min") / 100
        Dim TemperaturaObbligatoria As Single = RigaCor("TemperaturaMIn")

        ' The loop starts at TemperaturaMIn whatever TMin is, and DT must be positive.
        For TBU As Single = TemperaturaObbligatoria To TemperaturaSatUR100 Step DT

            Dim TS_UR100 As Single = TBU

            Dim Pd_Sat As Single = PressioneSaturazione_Tab(TS_UR100, 5, True)
            Dim XsaturoT100 As Single = XtitoloT(Pd_Sat, 1.0F, Pa, TS_UR100, 9)


            Dim H_TBU_UR100 As Single = EntalpiaAria(TS_UR100, XsaturoT100, 9)

            Dim T_UR0 As Single

            ' With x = 0 the relation reduces to 1.006·t = hs − cpL·TBU·xs.
            T_UR0 = (H_TBU_UR100 - (cpL * TS_UR100 * XsaturoT100)) / 1.006

            Dim X_UR0 As Single = 0

            If T_UR0 > TMax Then

                T_UR0 = TMax

                ' Solves 1.006·t + x·(2500 + 1.875·t) = hs − cpL·TBU·(xs − x) for x at t = TMax.
                X_UR0 = (H_TBU_UR100 - 1.006 * T_UR0 - (cpL * TS_UR100 * XsaturoT100)) / (2500 + 1.875 * T_UR0 - cpL * TS_UR100)

            End If

            Dim H_UR0 As Single = EntalpiaAria(T_UR0, X_UR0, 9)

            ' A saturated ratio above XMax is cut to XMax, the temperature is solved from hs at
            ' that ratio, and the enthalpy is recomputed; the dry end computed above stays
            ' unchanged.
            If XsaturoT100 > XMax_UR100 Then

                XsaturoT100 = XMax_UR100

                TS_UR100 = (H_TBU_UR100 - cpL * TBU * XsaturoT100 - (2500 - cpL * TBU) * XsaturoT100) / (1.006 + 1.875 * XsaturoT100)

                H_TBU_UR100 = EntalpiaAria(TS_UR100, XsaturoT100, 9)

            End If

            Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_TBU").NewRow()

            RowNew("CodiceDiagramma") = CodDiag

            RowNew("T_UR100") = TS_UR100
            RowNew("TBU") = TBU
            RowNew("Titolo_UR0") = X_UR0
            RowNew("Titolo_UR100") = XsaturoT100
            RowNew("Entalpia_UR0") = H_UR0
            RowNew("Entalpia_UR100") = H_TBU_UR100
            RowNew("T_UR0") = T_UR0
            RowNew("T_UR100") = TS_UR100



            DsMatTab.Tables("DatiPunti_TBU").Rows.Add(RowNew)

        Next


        Return True
    End Function
#End Region
#Region "Tabella_UR_X_Y"

    ''' <summary>
    ''' Relative-humidity curves: steps IntUr from UR_Max·100 down to UR_Min·100 and adds points for
    ''' each value from a start temperature up to where that humidity reaches Xmax. Returns False
    ''' and adds nothing when TMin is not below Tmax_UR; the table then stays empty for this code,
    ''' so a later CalcolaValoriSingoloDiagramma call tries again.
    ''' </summary>
    Private Function CalcolaValori_UR(ByVal RigaCor As DataRow) As Boolean

        Dim BoolReturn As Boolean = False

        Dim Pa As Single = RigaCor("Press_Atmosferica")

        Dim CodDiag As String = RigaCor("CodiceDiagramma")

        Dim TMin As Single = RigaCor("TMin")
        Dim TMax As Single = RigaCor("TMax")
        Dim Tmin_UR As Single = RigaCor("Tmin_UR")
        Dim Tmax_UR As Single = RigaCor("Tmax_UR")

        Dim Dt As Single = RigaCor("DT")

        Dim UR_Max As Single = RigaCor("UR_Max") / 100
        Dim UR_Min As Single = RigaCor("UR_Min") / 100

        ' Tmax_UR from the row is capped at T_Max_UR, and Tmin_UR is raised to TMin.
        If Tmax_UR > T_Max_UR Then
            Tmax_UR = T_Max_UR
        End If

        If Tmin_UR < TMin Then

            Tmin_UR = TMin

        End If

        If TMin >= Tmax_UR Then

            BoolReturn = False

        Else

            Dim IntUr As Integer = Math.Round(UR_Max * 100, 0)

            Do While IntUr >= Math.Round(UR_Min * 100, 0)


                Dim UR As Single = Math.Round((IntUr) / 100, 2)
                ' Right end of the curve: the temperature at which this humidity gives the row's
                ' Xmax ratio. It is capped at TMax, or at Tmax_UR when ValYMax exceeds Tmax_UR.
                Dim TMaxUr As Single = CalcolaTemperatura_Titolo_UR_Tab(RigaCor("Xmax") / 1000, UR, Pa, TMin, TMax)

                If TMaxUr > TMax Then

                    TMaxUr = TMax

                ElseIf ValYMax > Tmax_UR Then

                    TMaxUr = Tmax_UR

                End If


                Dim TMinUr As Single = Tmin_UR

                ' The 100, 50 and 0 curves start at TMin, and those below 10 start at the rounded
                ' midpoint of TMaxUr and TMin (40 and −10 give 15). All others start at Tmin_UR; 0
                ' matches the first Case, so it starts at TMin.
                Select Case IntUr

                    Case 100, 0, 50

                        TMinUr = TMin

                    Case Is < 10

                        TMinUr = Math.Round(((TMaxUr + TMin) / 2), 0)

                End Select

                ' Each pass clamps the temperature to Tmax_UR and TMaxUr before adding a row, so
                ' the last row lands exactly on the limit. The loop exits once that limit is
                ' reached, so Dt must be positive.
                Do


                    If TMinUr > Tmax_UR Then
                        TMinUr = Tmax_UR
                    ElseIf TMinUr > TMaxUr Then
                        TMinUr = TMaxUr
                    End If


                    ' The saturation pressure at TMinUr is computed first and passed to XtitoloT
                    ' with −1000 as the temperature, unlike the other calls, which pass 0 and a
                    ' temperature.
                    Dim Pa_T_UR_100 As Single = PressioneSaturazione_Tab(TMinUr, 5, True)
                    Dim X_T_UR_Max As Single = XtitoloT(Pa_T_UR_100, UR, Pa, -1000, 9)

                    Dim H_T_UR_100 As Single = EntalpiaAria(TMinUr, X_T_UR_Max, 9)

                    'Inserimento dati su tabella

                    Dim RowNew As DataRow = DsMatTab.Tables("DatiPunti_UR").NewRow()

                    RowNew("CodiceDiagramma") = CodDiag

                    RowNew("UR") = UR
                    RowNew("Temperatura") = TMinUr
                    RowNew("Entalpia") = H_T_UR_100
                    RowNew("Titolo") = X_T_UR_Max

                    DsMatTab.Tables("DatiPunti_UR").Rows.Add(RowNew)

                    If TMinUr >= TMaxUr Or TMinUr >= Tmax_UR Then
                        Exit Do
                    End If

                    TMinUr += Dt

                Loop


                ' Steps of 10 down to 10, then steps of 5: with 100 and 0, the curves are 100, 90,
                ' …, 10, 5 and 0, and the loop stops at −5.
                If IntUr > 10 Then
                    IntUr -= 10
                Else
                    IntUr -= 5
                End If


            Loop

            BoolReturn = True

        End If


        Return BoolReturn


    End Function



#End Region
#End Region

End Class
