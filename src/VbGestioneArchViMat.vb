' Fills the material-data tables of DsMat and DsMatCo with fixed diagram settings and
' saturation-pressure values, then derives the entries that are not typed in. Diagram rows are
' built from literal values, and each row is passed to CompletaRigadati. CompletaRigadati works
' out the row's humidity limits, titolo limits, volumes and diagram type from the row's own
' inputs. The pressure table is seeded from literal arrays and extended by linear interpolation:
' CompletaTabellaPressione adds whole-degree rows, then Carica_DSMat_TabellaPressione writes
' tenth-of-a-degree values into each row. Each DsMat loader acts only when its table is empty, but
' the tenth-of-a-degree pass runs again on every call.
Imports System.Math

Module VbGestioneArchviMat

    ''' <summary>
    ''' Builds the single diagram row of DsMatCo, covering -40 to 200 and titolo 0 to 100. There is
    ''' no emptiness check, so each call adds one more row.
    ''' </summary>
    Friend Sub Carica_DsMatCo()

        Dim rigaDS As DataRow

        rigaDS = DsMatCo.TipoDiagramma.NewRow
        With rigaDS
            .Item("CodiceDiagramma") = "01"
            .Item("Tipo") = "Valori Diagramma completo quota mare "
            .Item("Quota") = 0

            .Item("TemperaturaMin") = -40
            .Item("TemperaturaMax") = 200
            .Item("TitoloMin") = 0
            .Item("TitoloMax") = 100

            .Item("TMin_UR") = -40
            .Item("TMax_UR") = 100
            .Item("UR_Rif") = 100
            .Item("DT") = 1
            .Item("DTU") = 1
            .Item("DV") = 0.01
            .Item("DVU") = 0.01
            .Item("DX") = 0.1
            .Item("DXU") = 0.1
            .Item("DH") = 1
            .Item("DHU") = 1
            .Item("RapportoB_H") = 1.5

        End With

        ' The row is in the table before CompletaRigadati runs. CompletaRigadati writes its
        ' derived columns into this same row object. It returns False after reporting an error if
        ' any input cannot be read.
        DsMatCo.TipoDiagramma.Rows.Add(rigaDS)

        CompletaRigadati(rigaDS)

    End Sub
    Public Sub Carica_DSMat()
        Dim rigaDS As DataRow
        ' Diagram rows are created only on first load, so a repeated call does not duplicate them.
        If DsMat.TipoDiagramma.Rows.Count = 0 Then
            ' Index i of every array below describes diagram i, so all arrays must keep the same
            ' order. Each array needs at least as many entries as NomeDiagramma, which has seven.
            ' Adding a diagram means appending a value to every array.
            Dim NomeDiagramma() = New String() {"Bassa Temperatura", "Temperatura Ambiente", "Temperatura Alta", "Temperatura Alta 2", "Completo", _
                                                "Temperatura Ambiente 2", "Temperatura Ambiente Quota 100"}
            Dim CodiceDiagramma() = New String() {"01", "02", "03", "04", "CO", "05", "06"}
            Dim Tipo(4) As VbStrutture.TipoCoefficienti

            Dim Quota() As Single = {0, 0, 0, 0, 0, 0, 100}

            Dim TemperaturaMin() As Single = {-40, 0, 10, 100, -40, -10, -5}
            Dim TemperaturaMax() As Single = {10, 50, 120, 200, 200, 50, 50}
            Dim DT() As Single = {1, 1, 2, 5, 10, 1, 1}
            Dim DTU() As Single = {5, 5, 10, 10, 50, 5, 5}

            Dim TMin_UR() As Single = {-30, 0, 10, 100, -30, -5, -5}
            Dim TMax_UR() As Single = {100, 100, 100, 100, 200, 100, 100}

            Dim DV() As Single = {0.01, 0.01, 0.05, 0.05, 0.05, 0.01, 0.01}
            Dim DVU() As Single = {0.01, 0.01, 0.05, 0.05, 0.1, 0.01, 0.01}

            ' Declared with upper bound 6 and never assigned, so all seven entries stay 0 and
            ' every diagram starts at titolo 0.
            Dim TitoloMin(6) As Single
            Dim TitoloMax() As Single = {5, 30, 90, 90, 90, 30, 40}

            Dim DX() As Single = {0.2, 1.0, 2.0, 2.0, 2.0, 1.0, 1.0}
            Dim DXU() As Single = {0.2, 5.0, 10.0, 10.0, 10, 5, 5}

            Dim DH() As Single = {1, 2, 2, 5, 5, 2, 2}
            Dim DHU() As Single = {5, 10, 10, 20, 20, 10, 10}

            Dim UR_Rif() As Single = {30, 50, 100, 100, 100, 40, 50}

            Dim RapportoB_H() As Single = {1.5, 1.5, 0.9, 0.9, 1.5, 1.5, 1.5}
            '----------------------
            For i = 0 To NomeDiagramma.Count - 1
                rigaDS = DsMat.TipoDiagramma.NewRow
                With rigaDS
                    .Item("CodiceDiagramma") = CodiceDiagramma(i)
                    .Item("Tipo") = NomeDiagramma(i)
                    .Item("Quota") = Quota(i)
                    .Item("TemperaturaMin") = TemperaturaMin(i)
                    .Item("TemperaturaMax") = TemperaturaMax(i)
                    .Item("TitoloMin") = TitoloMin(i)
                    .Item("TitoloMax") = TitoloMax(i)

                    .Item("TMin_UR") = TMin_UR(i)
                    .Item("TMax_UR") = TMax_UR(i)
                    .Item("UR_Rif") = UR_Rif(i)
                    .Item("DT") = DT(i)
                    .Item("DTU") = DTU(i)
                    .Item("DV") = DV(i)
                    .Item("DVU") = DVU(i)
                    .Item("DX") = DX(i)
                    .Item("DXU") = DXU(i)
                    .Item("DH") = DH(i)
                    .Item("DHU") = DHU(i)
                    .Item("RapportoB_H") = RapportoB_H(i)
                End With
                ' As in Carica_DsMatCo, the row is added before completion, so CompletaRigadati
                ' fills a row that is already in the table.
                DsMat.TipoDiagramma.Rows.Add(rigaDS)
                '-------CALCOLA IL RESTO
                CompletaRigadati(rigaDS)
            Next
        End If

        ' Builds rows from -30 in steps of 0.1 up to 50, then in steps of 1 up to 100, then in
        ' steps of 10 up to 370. A fixed final row at 374.15 is added after 370.
        If DsMat.PressioneSaturazione.Rows.Count = 0 Then

            Dim TemperaturaSingle As Single = -30
            Dim deltaT As Single = 0.1
            Do
                Dim PressioneAria As Single = Round(PressioneSaturazione_Tab(TemperaturaSingle, 5, True), 3)

                rigaDS = DsMat.PressioneSaturazione.NewRow
                rigaDS.Item("pressione") = PressioneAria
                rigaDS.Item("Temperatura") = Math.Round(TemperaturaSingle, 2)
                DsMat.PressioneSaturazione.Rows.Add(rigaDS)
                '-----------------------
                Select Case TemperaturaSingle
                    ' The step grows tenfold after writing the row for 50 and again after the row
                    ' for 100. The temperatures therefore run 49.9, 50, 51 and then 99, 100, 110.
                    Case 50, 100
                        deltaT *= 10
                    ' After the 370 row, a literal row at 374.15 is added. The next temperature,
                    ' 380, exceeds 374.25 and ends the loop.
                    Case 370
                        rigaDS = DsMat.PressioneSaturazione.NewRow
                        rigaDS.Item("pressione") = 22120000
                        rigaDS.Item("Temperatura") = Math.Round(374.15, 2)
                        DsMat.PressioneSaturazione.Rows.Add(rigaDS)
                End Select
                ' Rounding to one decimal stops repeated Single additions of 0.1 from drifting.
                ' This lets the sum land exactly on 50, 100 and 370, which the Select Case tests
                ' for equality.
                TemperaturaSingle = Round(TemperaturaSingle + deltaT, 1)
            Loop Until TemperaturaSingle > 374.25

        End If

    End Sub

    ''' <summary>
    ''' Seeds PvSatFornita from four pairs of literal arrays, but only when the table is empty. It
    ''' then lets CompletaTabellaPressione fill the missing whole degrees. On every call it also
    ''' recomputes ten interpolated values inside each one-degree interval.
    ''' </summary>
    Friend Sub Carica_DSMat_TabellaPressione()

        If DsMat.PvSatFornita.Rows.Count = 0 Then

            ' Spacing is 1 degree from -60 to -50, 2 degrees from -50 to -10, and 1 degree from
            ' -10 to 20. The other temperature arrays continue in 1-degree steps to 100, then
            ' 10-degree steps to 370, then end at 374.15.
            Dim temp() As Single = New Single() {-60.0, -59, -58, -57, -56, -55, -54, -53, -52, -51, -50, -48, -46, -44, -42, -40, -38, -36, -34, -32, -30, -28, -26, -24, -22, -20, _
                                                 -18, -16, -14, -12, -10, -9, -8, -7, -6, -5, -4, -3, -2, -1, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20}

            Dim PressioneT0_0() As Single = New Single() {1.08, 1.24, 1.41, 1.61, 1.84, 2.09, 2.38, 2.71, 3.07, 3.48, 3.987, 5.507, 6.432, 8.112, 10.224, _
                    13.151, 16.077, 20.038, 24.911, 30.819, 36.45, 46.693, 57.189, 69.864, 85.394, 103.588, 124.832, 150.542, 181.073, 217.176, 260.634, 283.709, 309.751, _
                    337.926, 368.484, 402.78, 437.075, 475.67, 517.448, 562.205, 609.407, 656.608, 705.427, 757.47, 812.824, 873.67, 934.514, 1001.223, 1070.708, 1147.222, _
                    1229.471, 1311.719, 1401.571, 1496.712, 1597.426, 1707.219, 1817.013, 1936.496, 2062.729, 2196.038, 2339.826}


            Dim temp2() As Single = New Single() {21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 49, 50}

            Dim PressioneT0_1 As Single() = New Single() {2483.614, 2642.701, 2808.242, 2986.646, 3173.458, 3360.269, 3564.378, 3779.021, 4004.702, 4248.293, 4491.884, 4754.332, 5029.914, _
                                                          5319.042, 5630.141, 5941.239, 6275.257, 6625.39, 6992.182, 7385.414, 7778.646, 8200.145, 8640.878, 9101.652, 9594.521, _
                                                          10087.39, 10614.04, 11164.06, 11737.98, 12350.26}

            Dim temp3() As Single = New Single() {51, 52, 53, 54, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, 75, _
                                                  76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100}

            Dim PressioneT0_2 As Single() = New Single() {12961, 13613, 14293, 15002, 15741, 16511, 17313, 18147, 19016, 19920, 20860, 21840, 22860, 23910, 25010, 26150, 27330, _
                        28560, 29840, 31160, 32530, 33960, 35430, 36960, 38550, 40190, 41890, 43650, 45470, 47360, 49310, 51330, 53420, 55570, _
                        57800, 60110, 62490, 64950, 67490, 70110, 72810, 75610, 78490, 81460, 84530, 87690, 90940, 94300, 97760, 101330}

            Dim temp4() As Single = New Single() {110, 120, 130, 140, 150, 160, 170, 180, 190, 200, 210, 220, 230, 240, 250, 260, 270, 280, 290, 300, 310, 320, 330, 340, 350, 360, 370, 374.15}

            Dim PressioneT0_3 As Single() = New Single() {143270, 198540, 270130, 361400, 476000, 618100, 792000, 1002700, 1255100, 1554900, 1907700, 2319800, 2797600, _
                                                        3347800, 3977600, 4694300, 5505800, 6420200, 7446100, 8592700, 9870000, 11289000, 12863000, 14605000, 16535000, 18675000, 21054000, 22120000}

            ' Each loop reads its pressure array by the index of its temperature array, so each
            ' pair must have matching order and length.
            For i = 0 To temp.Count - 1
                Dim rigaDS = DsMat.PvSatFornita.NewRow
                With rigaDS
                    .Item("Temperatura") = temp(i)
                    .Item("PressioneT0_0") = Math.Round(PressioneT0_0(i), 3)
                End With
                DsMat.PvSatFornita.Rows.Add(rigaDS)
            Next
            For i = 0 To temp2.Count - 1
                Dim rigaDS = DsMat.PvSatFornita.NewRow
                With rigaDS
                    .Item("Temperatura") = temp2(i)
                    .Item("PressioneT0_0") = Math.Round(PressioneT0_1(i), 3)
                End With
                DsMat.PvSatFornita.Rows.Add(rigaDS)
            Next
            For i = 0 To temp3.Count - 1
                Dim rigaDS = DsMat.PvSatFornita.NewRow
                With rigaDS
                    .Item("Temperatura") = temp3(i)
                    .Item("PressioneT0_0") = Math.Round(PressioneT0_2(i), 3)
                End With
                DsMat.PvSatFornita.Rows.Add(rigaDS)
            Next
            For i = 0 To temp4.Count - 1
                Dim rigaDS = DsMat.PvSatFornita.NewRow
                With rigaDS
                    .Item("Temperatura") = temp4(i)
                    .Item("PressioneT0_0") = Math.Round(PressioneT0_3(i), 3)
                End With
                DsMat.PvSatFornita.Rows.Add(rigaDS)
            Next

            ' The seed rows were added in ascending temperature order. CompletaTabellaPressione
            ' walks them by position and appends its interpolated rows at the end of the table.
            CompletaTabellaPressione()
        End If

        ' Sorting the view puts the appended rows back into temperature order, which the pairwise
        ' scan below needs.
        Dim dv = New DataView(DsMat.PvSatFornita)
        dv.Sort = "Temperatura ASC"

        For i = 0 To dv.Count - 2
            Dim T0 As Single = dv(i)("Temperatura")
            Dim P0 As Single = dv(i)("PressioneT0_0")
            Dim T1 As Single = dv(i + 1)("Temperatura")
            Dim P1 As Single = dv(i + 1)("PressioneT0_0")

            ' Only exact one-degree neighbours get tenth-of-a-degree values. Pairs 10 degrees
            ' apart above 100, and the last row, keep those columns unset.
            If T1 - T0 = 1.0 Then
                For ii = 1 To 10 ' Completiamo con 0.1 °C
                    Dim TDelta As Single = (T0 + (0.1 * ii))
                    ' Linear interpolation between the two rows. For example, with T0=0,
                    ' P0=609.407, T1=1 and P1=656.608, ii=1 gives 609.407 + 0.1×47.201 = 614.1271.
                    Dim Pdelta As Single = Math.Round(P0 + (TDelta - T0) * (P1 - P0) / (T1 - T0), 4)
                    ' Writes by column position, filling positions 2 through 11 of the lower row,
                    ' so this depends on the table's column order. At ii=10, TDelta equals T1, so
                    ' the last of the ten values equals P1.
                    dv(i)(ii + 1) = Pdelta
                Next
            End If

        Next

    End Sub
    ''' <summary>
    ''' Inserts one row per whole degree inside gaps of the seeded pressure table, using a straight
    ''' line between each pair of neighbouring rows.
    ''' </summary>
    Private Function CompletaTabellaPressione() As Boolean
        Dim deltaTemp As Single
        Dim Tempiniziale As Single
        Dim PressioneIniziale As Single
        Dim Tempfinale As Single
        Dim PressioneFinale As Single

        Dim i As Integer = 0
        Do
            Tempiniziale = DsMat.PvSatFornita.Rows(i)("Temperatura")
            PressioneIniziale = DsMat.PvSatFornita.Rows(i)("PressioneT0_0")
            Tempfinale = DsMat.PvSatFornita.Rows(i + 1)("Temperatura")
            PressioneFinale = DsMat.PvSatFornita.Rows(i + 1)("PressioneT0_0")

            deltaTemp = Tempfinale - Tempiniziale

            ' Only gaps strictly between 1 and 10 degrees are filled. In the seeded data these are
            ' the two-degree steps between -50 and -10.
            If Tempfinale - Tempiniziale > 1 And Tempfinale - Tempiniziale < 10 Then
                Dim passo As Single = 1
                Dim temp As Double
                Dim pressione As Single
                temp = Math.Round(Tempiniziale + passo, 1)
                Do
                    ' For example, from -50 (3.987) to -48 (5.507) deltaTemp is 2. At -49 the
                    ' result is 3.987 + 1×1.52/2 = 4.747.
                    pressione = Math.Round(PressioneIniziale + (temp - Tempiniziale) * (PressioneFinale - PressioneIniziale) / deltaTemp, 3)


                    Dim rigads = DsMat.PvSatFornita.NewRow
                    With rigads
                        .Item("Temperatura") = temp
                        .Item("PressioneT0_0") = pressione
                    End With
                    ' New rows go after the seed rows, so indices i and i+1 keep walking the
                    ' original ascending order.
                    DsMat.PvSatFornita.Rows.Add(rigads)

                    temp = Math.Round(temp + passo, 1)
                Loop While temp < Tempfinale
            End If

            ' The scan stops after the pair ending at -10, the end of the two-degree stretch. A
            ' row at or above -10 must come before the table runs out of rows.
            If Tempfinale >= -10 Then Exit Do
            i += 1
        Loop

        Return True
    End Function

    ''' <summary>
    ''' Fills whole-degree gaps of the caller's steam table by interpolating pressure, h_i, h_s, v_i
    ''' and v_s linearly between neighbouring rows. Rows are read by position, so the table must be
    ''' in ascending temperature order.
    ''' </summary>
    Friend Function CompletaTabellaVaporSaturo(ByRef TabellaVapore As DataTable) As Boolean
        Dim deltaTemp As Single

        Dim Tempiniziale As Single
        Dim PressioneIniziale As Single
        Dim hiniziale As Single
        Dim hsiniziale As Single
        Dim viniziale As Single
        Dim vsiniziale As Single

        Dim Tempfinale As Single
        Dim PressioneFinale As Single
        Dim hifinale As Single
        Dim hsfinale As Single
        Dim vifinale As Single
        Dim vsfinale As Single

        Dim i As Integer = 0
        Do
            Tempiniziale = TabellaVapore.Rows(i)("Temperatura")

            Tempfinale = TabellaVapore.Rows(i + 1)("Temperatura")

            deltaTemp = Tempfinale - Tempiniziale

            If Tempfinale - Tempiniziale > 1 And Tempfinale - Tempiniziale < 10 Then
                Dim passo As Single = 1
                Dim temp As Double
                Dim pressione As Single
                Dim hi As Single
                Dim hs As Single
                Dim vi As Single
                Dim vs As Single

                temp = Math.Round(Tempiniziale + passo, 1)

                ' Endpoint values are read only for pairs that need filling, so rows outside these
                ' gaps may hold any values in these columns.
                PressioneIniziale = TabellaVapore.Rows(i)("Pressione")

                hiniziale = TabellaVapore.Rows(i)("h_i")
                hsiniziale = TabellaVapore.Rows(i)("h_s")
                viniziale = TabellaVapore.Rows(i)("v_i")
                vsiniziale = TabellaVapore.Rows(i)("v_s")

                PressioneFinale = TabellaVapore.Rows(i + 1)("Pressione")
                hifinale = TabellaVapore.Rows(i + 1)("h_i")
                hsfinale = TabellaVapore.Rows(i + 1)("h_s")
                vifinale = TabellaVapore.Rows(i + 1)("v_i")
                vsfinale = TabellaVapore.Rows(i + 1)("v_s")

                Do
                    pressione = Math.Round(PressioneIniziale + (temp - Tempiniziale) * (PressioneFinale - PressioneIniziale) / deltaTemp, 3)

                    hi = Math.Round(hiniziale + (temp - Tempiniziale) * (hifinale - hiniziale) / deltaTemp, 3)
                    hs = Math.Round(hsiniziale + (temp - Tempiniziale) * (hsfinale - hsiniziale) / deltaTemp, 3)
                    ' v_i is rounded to seven decimals, while the other interpolated quantities
                    ' keep three.
                    vi = Math.Round(viniziale + (temp - Tempiniziale) * (vifinale - viniziale) / deltaTemp, 7)
                    vs = Math.Round(vsiniziale + (temp - Tempiniziale) * (vsfinale - vsiniziale) / deltaTemp, 3)

                    Dim rigads = TabellaVapore.NewRow
                    With rigads
                        .Item("Temperatura") = temp
                        .Item("Pressione") = pressione
                        .Item("h_i") = hi
                        .Item("h_s") = hs
                        .Item("v_i") = vi
                        .Item("v_s") = vs
                    End With
                    ' Added rows go to the end of the table, so the positional scan keeps visiting
                    ' the original rows first.
                    TabellaVapore.Rows.Add(rigads)

                    temp = Math.Round(temp + passo, 1)
                Loop While temp < Tempfinale
            End If

            ' The scan ends after the first pair whose upper temperature reaches 150. Such a row
            ' must exist among the rows reached, or Rows(i+1) runs past the end.
            If Tempfinale >= 150 Then Exit Do
            i += 1
        Loop
    End Function

    ''' <summary>
    ''' Reads the row's range inputs, derives the humidity limits, titolo limits and volume limits
    ''' from them, and writes all results back into the same row. It returns False after reporting
    ''' any exception.
    ''' </summary>
    Friend Function CompletaRigadati(ByRef Riga As DataRow) As Boolean
        Dim _TipoDiagramma As Integer

        Try

            Dim ValQuota As Single = Riga.Item("Quota")

            Dim TemperaturaMin As Single = Riga.Item("TemperaturaMin")
            Dim TemperaturaMax As Single = Riga.Item("TemperaturaMax")
            Dim TitoloMax As Single = Riga.Item("TitoloMax")
            Dim TitoloMin As Single = Riga.Item("TitoloMin")

            ' Neither loader assigns Press_Atmosferica. If the column holds DBNull, this
            ' conversion throws, and the Catch reports the error.
            Dim PressioneAria As Single = Riga.Item("Press_Atmosferica")

            '-------------------------   VALUTO TIPO DIAGRAMMA ---------------------------------
            'Attenzione: procedura utilizata anche in GeneraTuttiTraccioni --- eventuali modifiche anche li

            _TipoDiagramma = ValutaTipoDiagramma(TitoloMin / 1000, TitoloMax / 1000, TemperaturaMin, TemperaturaMax, PressioneAria)

            Dim TurminUr As Single = Riga.Item("TMin_UR")
            '----------------

            Dim URmax As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(TitoloMax / 1000, TemperaturaMin, PressioneAria)
            ' Clipped so that relative humidity, used here as a fraction, never exceeds 1.
            If URmax > 1 Then URmax = 1

            Dim URmaxTx As Single = CalcolaUmiditaRelativa_Da_Titolo_Temp(TitoloMax / 1000, TemperaturaMax, PressioneAria)
            If URmaxTx > 1 Then URmaxTx = 1

            Dim Xmax As Single
            ' Both X values use URmax, the humidity that TitoloMax gives at TemperaturaMin. They
            ' are evaluated at the two ends of the temperature range.
            Xmax = XtitoloT(0.0F, URmax, PressioneAria, TemperaturaMax, 9) * 1000

            Dim Xmin As Single
            Xmin = XtitoloT(0.0F, URmax, PressioneAria, TemperaturaMin, 9) * 1000

            Dim Tmax, Tmin As Single 'temperature corrispondenti ai titoli massimo e minimo
            ' The search range is always -40 to 200, whatever the row's own temperature range is.
            Tmax = CalcolaTemperatura_Titolo_UR_Tab(TitoloMax / 1000, URmax, PressioneAria, -40.0F, 200.0F)

            Tmin = CalcolaTemperatura_Titolo_UR_Tab(TitoloMin / 1000, URmax, PressioneAria, -40.0F, 200.0F)

            'Ricavo temperature e titoli minimi e massimi

            Select Case _TipoDiagramma
                ' For type 3, the upper titolo limit becomes Xmax rounded down to a whole number.
                Case Is = 3 ' temperatura Alta
                    TitoloMax = Math.Floor(Xmax)

                ' For type 4, both the upper titolo limit and the lower temperature are replaced
                ' by derived values.
                Case Is = 4 ' temperatura Alta 2
                    TitoloMax = Xmax
                    TemperaturaMin = Tmin
            End Select

            ' Computed after the Select Case, so for type 4 the minimum volume uses Tmin. The
            ' 0.005 offsets pull both volume limits inward.
            Dim Volume_min As Single = VolumeSpecifico(TemperaturaMin, 0, PressioneAria, 8) + 0.005
            Dim Volume_max As Single = VolumeSpecifico(TemperaturaMax, URmaxTx, PressioneAria, 8) - 0.005


            With Riga
                ' Xmin and Xmax already carry one factor of 1000 from above, and are multiplied by
                ' 1000 again before storage.
                .Item("X_Tmin") = Math.Round(Xmin * 1000, 2)
                .Item("X_Tmax") = Math.Round(Xmax * 1000, 2)
                .Item("T_Xmin") = Math.Round(Tmin, 2)

                .Item("T_Xmax") = Math.Round(Tmax, 2)

                .Item("VolumeMin") = Math.Round(Volume_min, 2)
                .Item("VolumeMax") = Math.Round(Volume_max, 2)

                .Item("UR_Max") = Math.Round(URmax * 100, 2)
                .Item("UR_Min") = 0

                .Item("UR_TXMax") = Math.Round(URmaxTx * 100, 2)

                ' These columns hold the possibly adjusted limits. The input columns
                ' TemperaturaMin and TitoloMax keep their original values.
                .Item("TMax") = TemperaturaMax
                .Item("TMin") = TemperaturaMin
                .Item("XMax") = TitoloMax
                .Item("XMin") = TitoloMin

                .Item("TipoDiagramma") = _TipoDiagramma

            End With

        Catch ex As Exception
            ' All writes sit at the end of the Try. An exception while reading or computing
            ' therefore leaves the row's derived columns unchanged before False is returned.
            Call MostraErrore(ex, "Completa riga Dati", "")
            Return False
        End Try

        Return True

    End Function

End Module
