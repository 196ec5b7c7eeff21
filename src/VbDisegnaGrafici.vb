' Draws the working content of a psychrometric chart, meaning treatment points and transformation
' lines, and prepares the chart limits that drawing relies on. AggiornaDatiLimiti reads a diagram
' definition into DatiLimitiDiagramma and into the table calculator. DisegnaLavoroCorrente then
' walks the calculation dataset: it sends each point row to DisegnaPunto and draws each straight
' or polyline transformation itself. Every chart position goes through XXcor and Ycor, which map
' enthalpy and titolo onto the XGMin/XGMax and YGMin/YGMax pixel extents using
' DatiLimitiDiagramma, so the limits have to be loaded before anything is drawn. Each label is
' drawn between a pair of ScaleTransform(1,-1) calls, so text positions use negated y values.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Module VbDisegnaGrafici

    Friend GraficoInMemoria As System.Drawing.Graphics

    ''' <summary>
    ''' Draws in three passes, each reading its own table from DsCalcoli: treatment points, then
    ''' straight transformations, then complex transformations as polylines. Later passes paint over
    ''' earlier ones, so lines lie on top of point markers and labels. Failures in the point pass
    ''' and in the polyline pass are shown through MostraErrore, and drawing moves on to the next
    ''' pass.
    ''' </summary>
    Friend Function DisegnaLavoroCorrente(ByRef e As System.Drawing.Graphics,
                                          ByVal DatiDiagramma As VbStrutture.TipoDatiDiagramma, ByVal TipoGraf As String) As Boolean
        Dim RigaPunto As System.Data.DataRow
        Dim ZonaPercorso As System.Drawing.Rectangle
        Dim FormattoStringa As New System.Drawing.StringFormat()
        Dim Carattere As Font = DatiDiagramma.Font04
        Dim go As Graphics ' Rappresenta l'area dello schermo nella quale il grafico deve essere stampato
        Dim SpessoreLineeAssi As Single
        Dim SpessoreLineeIsoterme As Single
        Dim SpessoreLineeRegione As Single
        Dim SpessorePunti As Single
        ' go is another name for the caller's Graphics, so transforms applied inside DisegnaPunto
        ' act on this same object.
        go = e
        Dim TesIC() As Single = {7, 4, 7, 4}
        ' "V" selects the thicker widths and a 7-4 dash pattern. Any other value selects thinner
        ' widths and a 10-4 pattern. DisegnaPunto makes the same choice again for its own pens.
        If TipoGraf = "V" Then
            SpessoreLineeAssi = 1
            SpessoreLineeIsoterme = 1.5
            SpessoreLineeRegione = 2
            SpessorePunti = 3
        Else
            SpessoreLineeAssi = 0.2
            SpessoreLineeIsoterme = 0.7
            SpessoreLineeRegione = 1
            SpessorePunti = 1.5
            TesIC = {10, 4, 10, 4}
        End If
        Dim ScritturaAssi As New Pen(Color.Blue, 0)
        ScritturaAssi.Width = SpessoreLineeRegione
        Dim PenRegione As New Pen(Color.Red, 0)
        PenRegione.Width = SpessoreLineeRegione

        Dim puntiTrattamento() As DataRow
        ' SCRIVI I PUNTI
        Try
            ' Points flagged for drawing are split into two selections. Rows labelled 'Sing' are
            ' drawn last, so their markers and text sit on top of the others.
            puntiTrattamento = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("DisegnaPunto = True and " _
            & "EtichettaPredefinita not = 'Sing'")
            For Each RigaPunto In puntiTrattamento
                DisegnaPunto(go, RigaPunto, DatiDiagramma, TipoGraf)
            Next
            Dim punto_Singolare() As DataRow
            punto_Singolare = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Select("DisegnaPunto = True and " _
             & "Etichettapredefinita = 'Sing'")

            For Each RigaPuntoSingolare In punto_Singolare
                DisegnaPunto(go, RigaPuntoSingolare, DatiDiagramma, TipoGraf)
            Next

        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Disegna Punto", "")
        End Try

        ' Disegna trasformazioni calcolate con i punti
        Dim SelezioneTrasformazioni As String = "DisegnaLinea = 'True'"

        ' Each selected row is one straight segment. Its end coordinates are read from the C_
        ' columns of the same row, not looked up in the points table.
        Dim Trasformazioni() As Data.DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Select(SelezioneTrasformazioni)
        Dim RigaT As DataRow
        For Each RigaT In Trasformazioni
            Dim ColoreLinea As Integer = CInt(RigaT("ColoreLinea"))
            ' A stored colour equal to -983041 is replaced with blue before the pen is built.
            ' Every other integer is used as an ARGB value unchanged.
            If ColoreLinea = -983041 Then
                ColoreLinea = Color.Blue.ToArgb
            End If
            ' The width is taken straight from the row, in the units of the Graphics' current
            ' transform. TipoLinea 1 gives a solid line and any other value a dashed one.
            Dim SpessoreLinea As Short = CShort(RigaT("Spessorelinea"))
            Dim TipoLinea As Short = CShort(RigaT("TipoLinea"))
            Dim Pennello As New System.Drawing.Pen(Color.FromArgb(ColoreLinea), 0)
            Pennello.Width = SpessoreLinea
            With Pennello
                .Color = Color.FromArgb(ColoreLinea)
                If TipoLinea = 1 Then
                    ' linea progettata
                    .DashStyle = DashStyle.Solid
                Else
                    ' linea sperimentale
                    .DashStyle = Drawing2D.DashStyle.Dash
                End If
                .Width = SpessoreLinea
            End With

            Dim tbs1 As Single
            Dim x2 As Single
            Dim h1 As Single
            Dim x1 As Single
            Dim LineaIn As System.Drawing.Point
            Dim LineaFin As System.Drawing.Point
            ' Rows that lack either endpoint code are skipped without any message.
            If Not RigaT.IsNull("CodicePuntoin") And Not RigaT.IsNull("CodicePuntoFin") Then
                ' REAM rows end the segment at point 3 instead of the final point. A null in any
                ' coordinate column makes CSng throw InvalidCastException, which is swallowed, so
                ' that row is silently not drawn. Other errors are reported and the loop continues
                ' with the next row.
                Try
                    ' Calcola se è una trasformazione REAM
                    If RigaT("CodiceTipoTrasformazione") = "REAM" Then
                        ' trasformazione REAM
                        tbs1 = CSng(RigaT("C_Punto3_h"))
                        x2 = CSng(RigaT("C_Punto3_x"))
                    Else
                        ' Calcola le trasformazioni complesse
                        tbs1 = CSng(RigaT("C_PuntoFin_h"))
                        x2 = CSng(RigaT("C_PuntoFin_x"))
                    End If
                    h1 = CSng(RigaT("C_PuntoIn_h"))
                    x1 = CSng(RigaT("C_PuntoIn_x"))
                    ' XXcor needs both enthalpy and titolo because the horizontal scale is shifted
                    ' per titolo. Ycor needs only titolo.
                    LineaIn.X = XXcor(h1, x1, TipoGraf)
                    LineaIn.Y = Ycor(x1, TipoGraf)
                    LineaFin.X = XXcor(tbs1, x2, TipoGraf)
                    LineaFin.Y = Ycor(x2, TipoGraf)
                    go.DrawLine(Pennello, LineaIn, LineaFin)
                Catch err1 As InvalidCastException
                Catch Err As Exception
                    VBFunzioniGenerali.MostraErrore(Err, "Disegna Grafico Trasformazione", "")
                End Try
            End If
        Next
        ' Disegna le trasformazioni complesse
        SelezioneTrasformazioni = "Ck_TrasformazioneComplessa = True"
        Dim CoordinateTrasfComplessa() As Data.DataRow
        ' The whole polyline loop shares one Try, so the first failure ends it. A transformation
        ' with fewer than two stored points leaves an array too short for DrawLines, which
        ' rejects it. True is returned in every case.
        Try
            ' Each selected row supplies only the line style. Its vertices are the
            ' Punti_UR_Costante rows that carry the same CodiceTRasformazione.
            CoordinateTrasfComplessa = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.Select(SelezioneTrasformazioni)
            Dim Riga2 As DataRow
            For Each Riga2 In CoordinateTrasfComplessa
                Dim ColoreLinea As Integer = CInt(Riga2("ColoreLinea"))
                If ColoreLinea = -983041 Then
                    ColoreLinea = Color.Blue.ToArgb
                End If
                Dim SpessoreLinea As Short = CShort(Riga2("Spessorelinea"))
                Dim TipoLinea As Short = CShort(Riga2("TipoLinea"))
                Dim Pennello As New Pen(Color.FromArgb(ColoreLinea), 0)
                Pennello.Width = SpessoreLinea
                With Pennello
                    .Color = Color.FromArgb(ColoreLinea)
                    If TipoLinea = 1 Then
                        .DashStyle = DashStyle.Solid
                    Else
                        .DashStyle = DashStyle.Dash
                    End If
                    .Width = SpessoreLinea
                End With
                Dim NumeroPunti As Integer
                ' A LIKE pattern with no wildcard characters matches the code exactly. The count
                ' here and the selection below use the identical filter and return the same rows,
                ' so i2 stays inside PuntiPolilinea.
                NumeroPunti = VbAvvioPsicrometrico.DsCalcoli.Punti_UR_Costante.Select("CodiceTRasformazione like '" & Riga2("CodiceTRasformazione") & "'").Length
                Dim PuntiPolilinea(0 To NumeroPunti - 1) As Point
                Dim i2 As Integer = 0
                Dim Punti_UR_Trasf() As DataRow
                Punti_UR_Trasf = VbAvvioPsicrometrico.DsCalcoli.Punti_UR_Costante.Select("CodiceTRasformazione like '" & Riga2("CodiceTRasformazione") & "'")
                Dim PuntoPolilinea As Data.DataRow
                ' Vertices are stored in the order Select returns them, and the polyline follows
                ' that order.
                For Each PuntoPolilinea In Punti_UR_Trasf
                    Dim h_Punto As Single = CSng(PuntoPolilinea("H"))

                    Dim x_Punto As Single = CSng(PuntoPolilinea("x"))
                    PuntiPolilinea(i2).X = XXcor(h_Punto, x_Punto, TipoGraf)
                    PuntiPolilinea(i2).Y = Ycor(x_Punto, TipoGraf)
                    i2 = i2 + 1
                Next
                go.DrawLines(Pennello, PuntiPolilinea)

            Next
            DisegnaLavoroCorrente = True
        Catch Err1 As InvalidCastException
            DisegnaLavoroCorrente = True

        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Disegna Grafico Trasformazione", "")
            DisegnaLavoroCorrente = True

        End Try
    End Function


    ''' <summary>
    ''' Draws one treatment point as a small filled marker. A Bloccato point then gets a red ring.
    ''' Any other point gets its Etichetta and, depending on row flags, a three-line value box and a
    ''' set of dashed construction lines with labels. Positions come from XXcor and Ycor. Each text
    ''' block sits between two ScaleTransform(1,-1) calls, so the net transform is unchanged when
    ''' the sub returns normally.
    ''' </summary>
    Friend Sub DisegnaPunto(ByRef OggettoGrafico As System.Drawing.Graphics, ByVal PuntoCor As DataRow,
                            ByVal DatiDiagramma As VbStrutture.TipoDatiDiagramma, ByVal TipoGraf As String)
        ' Points with Quota above 200, or with a null h or x, are not drawn at all.
        If PuntoCor("Quota") > 200 Then
            ' Il punto è oltre il limite di quota
            Exit Sub
        End If
        If PuntoCor.IsNull("h") Then
            Exit Sub
        End If
        If PuntoCor.IsNull("x") Then
            Exit Sub
        End If
        Dim FormattoStringa As New System.Drawing.StringFormat()
        Dim CaraterePunto As New Font("Microsoft Sans Serif", 7)
        Dim CarattereEtich As New Font("Microsoft Sans Serif", 8)
        Dim CarattereEtichettaPunti As New Font("Microsoft Sans Serif", 11, FontStyle.Italic)
        Dim CarattereRefCuP As New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
        Dim CarattereRefCuForm As New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
        Dim CarattereAssiGrafii As New Font("Microsoft Sans Serif", 10, FontStyle.Bold)

        Dim SpessoreLineeAssi As Single
        Dim SpessoreLineeIsoterme As Single
        Dim SpessoreLineeRegione As Single
        Dim SpessorePunti As Single
        ' TesIC becomes the dash pattern of PenIC2, the pen used for every construction line
        ' below.
        Dim TesIC() As Single = {7, 4, 7, 4}
        If TipoGraf = "V" Then
            SpessoreLineeAssi = 1
            SpessoreLineeIsoterme = 1.5
            SpessoreLineeRegione = 2
            SpessorePunti = 3
        Else
            SpessoreLineeAssi = 0.2
            SpessoreLineeIsoterme = 0.7
            SpessoreLineeRegione = 1
            SpessorePunti = 1.5
            TesIC = {10, 4, 10, 4}
        End If
        Dim ScritturaAssi As New Pen(Color.Blue, 0)
        ScritturaAssi.Width = SpessoreLineeAssi
        Dim PenTit As New Pen(Color.Blue, 0)
        PenTit.Width = SpessoreLineeIsoterme
        Dim PennIC As New Pen(Color.Blue, 0)
        PennIC.Width = SpessoreLineeRegione
        Dim PenIC2 As New Pen(Color.Blue, 1)
        PenIC2.Width = SpessoreLineeIsoterme
        PenIC2.DashPattern = TesIC
        Dim PenRegione As New Pen(Color.Red, 0)
        PenRegione.Width = SpessoreLineeRegione
        ' ColoreLinea feeds both the outline pen and the fill brush, so the marker is a single
        ' colour.
        Dim ColoreLinea As Integer = CInt(PuntoCor("ColoreLinea"))
        Dim PennelloPunto As New System.Drawing.Pen(Color.FromArgb(ColoreLinea), 0)
        PennelloPunto.Width = SpessoreLineeRegione
        Dim Pennello2 As New System.Drawing.SolidBrush(Color.FromArgb(ColoreLinea))
        Dim h1 As Single
        Dim x1 As Single
        Dim Rettangolo1 As Rectangle
        Dim bh As Single
        Dim bx As Single

        ' The marker side is CInt(3 * 1.5) = CInt(4.5) = 4, because CInt rounds halves to even.
        ' The rectangle is then centred on the mapped point, e.g. bh = 100 gives X = CInt(98) =
        ' 98.
        Dim RaggioPunto As Integer = 3
        Rettangolo1.Height = CInt(RaggioPunto * 1.5)
        Rettangolo1.Width = Rettangolo1.Height
        h1 = CSng(PuntoCor("h"))
        x1 = CSng(PuntoCor("x"))
        bh = XXcor(h1, x1, TipoGraf)
        bx = Ycor(x1, TipoGraf)
        Rettangolo1.X = CInt(bh - Rettangolo1.Width / 2)
        Rettangolo1.Y = CInt(bx - Rettangolo1.Height / 2)
        OggettoGrafico.FillRectangle(Pennello2, Rettangolo1)
        OggettoGrafico.DrawEllipse(PennelloPunto, Rettangolo1)
        ' A Bloccato point gets only a red circle of diameter 2 * RaggioPunto = 6 centred on the
        ' point, with no text or lines. The ElseIf branch takes every other case.
        Dim BloccatoRataU As Boolean = CBool(PuntoCor("Bloccato"))
        If BloccatoRataU = True Then
            Rettangolo1.Height = RaggioPunto * 2
            Rettangolo1.Width = Rettangolo1.Height
            Rettangolo1.X = CInt(XXcor(h1, x1, TipoGraf) - RaggioPunto * 2 / 2)
            Rettangolo1.Y = CInt(Ycor(x1, TipoGraf) - RaggioPunto * 2 / 2)
            OggettoGrafico.DrawEllipse(PenRegione, Rettangolo1)
        ElseIf BloccatoRataU = False Then
            Dim Rettangolo2 As Rectangle
            Dim Rettangolo3 As Rectangle
            'Inizio trasposizione etichette

            Try
                ' ScaleTransform multiplies the current transform, so flipping y here and again
                ' after DrawString restores the original. The Catch also flips back, so an error
                ' between the two calls does not leave later drawing upside down.
                OggettoGrafico.ScaleTransform(1, -1) ' restituisce al dispositivo il valore secondo agli assi di Windows

                Dim Etichetta As String = CStr(PuntoCor("Etichetta"))

                Etichetta = Etichetta.Trim
                'Operazioni di layout per visualizzare l'etichetta del punto
                Rettangolo2.Width = 32
                Rettangolo2.Height = 15
                ' In the flipped space the point's y becomes -bx, so the box starts RaggioPunto to
                ' the right of the point and RaggioPunto beyond it along the flipped axis. Text
                ' that does not fit the fixed 32 by 15 box is wrapped or cut by DrawString's
                ' layout rectangle.
                Rettangolo2.Y = CInt(-bx + RaggioPunto)
                Rettangolo2.X = CInt(bh + RaggioPunto)

                ' A transparent fill paints nothing. Unlike the other label boxes, this one does
                ' not hide the lines beneath it.
                OggettoGrafico.FillRectangle(Brushes.Transparent, Rettangolo2)
                OggettoGrafico.DrawString(PuntoCor("Etichetta"), CarattereAssiGrafii, Brushes.Blue, Rettangolo2, FormattoStringa)
                ' Ripristina le coordinadte inverse
                OggettoGrafico.ScaleTransform(1, -1)
            Catch Err As Exception
                OggettoGrafico.ScaleTransform(1, -1)
                VBFunzioniGenerali.MostraErrore(Err, "Disegna Grafico Punti", "")
            End Try

            'Fine trasposizione etichetta


            If PuntoCor("ScriveValoriPunto") = True Then
                'Inizio trasposizione valori

                Try
                    ' The flip and the restore follow the same pattern as the label block above,
                    ' including the extra flip in the Catch.
                    OggettoGrafico.ScaleTransform(1, -1) ' restituisce al dispositivo il valore secondo agli assi di Windows

                    Dim valore_ascissa As Single = CSng(PuntoCor("x_1000"))
                    Dim valore_tbs As Single = CSng(PuntoCor("t_bs"))
                    Dim valore_UR_100 As Single = CSng(PuntoCor("UR100"))

                    'Operazioni di layout per visualizzare i valori del punto
                    Dim t_etichetta1 As String
                    ' x_1000 is shown with two decimals, t_bs and UR100 with one. For example,
                    ' x_1000 = 8.456 gives "x= 8.46 [g/kg]", and the decimal separator follows the
                    ' current culture.
                    t_etichetta1 = "x= " & valore_ascissa.ToString("N2") & " [g/kg]"
                    Dim t_etichetta2 As String
                    t_etichetta2 = "tbs= " & valore_tbs.ToString("N1") & " [°C]"
                    Dim t_etichetta3 As String
                    t_etichetta3 = "UR= " & valore_UR_100.ToString("N1") & " [%]"
                    Dim Etichetta_punto As String = t_etichetta1 & vbCrLf & t_etichetta2 & vbCrLf & t_etichetta3
                    Rettangolo3.Width = 100
                    Rettangolo3.Height = 40
                    ' The white 100 by 40 box is placed 2 * RaggioPunto to the right of the point
                    ' and 11 * RaggioPunto = 33 units away from it along the flipped axis, Y =
                    ' -(bx + 33). The white fill hides whatever was drawn beneath it.
                    Rettangolo3.Y = CInt(-(bx + 11 * RaggioPunto))
                    Rettangolo3.X = CInt(bh + 2 * RaggioPunto)
                    OggettoGrafico.FillRectangle(Brushes.White, Rettangolo3)
                    OggettoGrafico.DrawString(Etichetta_punto, CarattereRefCuForm, Brushes.Blue,
                                                  Rettangolo3, FormattoStringa)
                    ' Ripristina le coordinadte inverse
                    OggettoGrafico.ScaleTransform(1, -1)
                Catch Err As Exception
                    OggettoGrafico.ScaleTransform(1, -1)
                    VBFunzioniGenerali.MostraErrore(Err, "Disegna Grafico Punti", "")
                End Try

                'Fine trasposizione valori
            End If
            ' Construction lines, all drawn with the dashed PenIC2: the isotherm, the line of
            ' constant titolo, the t_ru path, the t_Bu path through the saturation point, and the
            ' constant-enthalpy line. Each gets a label in a box near one of its ends.
            If PuntoCor("DisegnaLineePunto") = True Then
                ' Label boxes are 1.2 times the font's line height tall and 100 wide. The enthalpy
                ' label later widens its box to 110.
                Rettangolo2.Height = CInt(CarattereAssiGrafii.Height * 1.2)
                Rettangolo2.Width = 100
                Dim xa As Single
                xa = CSng(PuntoCor("x"))
                Dim EntalpiaPuntoH As Single
                ' The enthalpy at t_ru and the point's titolo gives bt, where the horizontal run
                ' of the t_ru path ends.
                EntalpiaPuntoH = EntalpiaAria(CSng(PuntoCor("t_ru")), xa, 9)
                Dim xb As Single
                ' Xmin is held in g/kg, and dividing by 1000 gives titolo in kg/kg, the unit
                ' passed to XXcor, Ycor and EntalpiaAria here. For example, Xmin 2 becomes 0.002.
                xb = DatiLimitiDiagramma.Xmin / 1000
                Dim EntalpiaIntersezioneIsotermaXMin As Single
                ' (bc, bb) is where the point's t_bs isotherm meets the Xmin row. It is the lower
                ' end of the isotherm drawn below.
                EntalpiaIntersezioneIsotermaXMin = EntalpiaAria(CSng(PuntoCor("t_bs")), xb, 9)
                Dim bc As Single
                bc = XXcor(EntalpiaIntersezioneIsotermaXMin, xb, TipoGraf)
                Dim bb As Single
                bb = Ycor(xb, TipoGraf)
                Dim xd As Single
                ' bd is the horizontal position of the Tmax, Xmax corner and serves as the right
                ' end of the constant-titolo line.
                xd = CSng(DatiLimitiDiagramma.Xmax / 1000)
                Dim EntalpiaXMax As Single
                EntalpiaXMax = EntalpiaAria(DatiLimitiDiagramma.Tmax, xd, 9)
                Dim bd As Single
                bd = XXcor(EntalpiaXMax, xd, TipoGraf)
                Dim bt As Single
                bt = XXcor(EntalpiaPuntoH, xa, TipoGraf)

                Dim r1 As Single
                ' r1 and r2 are the t_Ru and t_Bu enthalpies at Xmin. bRH1 and bRH2 turn them into
                ' the horizontal ends of the t_ru and t_Bu paths at y 0.
                r1 = EntalpiaAria(CSng(PuntoCor("t_Ru")), xb, 9)
                Dim tr As Single
                'Calcolo che proieta il punto sulla retta di umidità relativa costante corrispondente al punto
                tr = EntalpiaAria(CSng(PuntoCor("t_Ru")), CSng(PuntoCor("x")), 9)
                Dim bRH1 As Single
                bRH1 = XXcor(r1, xb, TipoGraf)
                Dim r2 As Single
                r2 = EntalpiaAria(CSng(PuntoCor("t_Bu")), xb, 9)
                Dim bRH2 As Single
                bRH2 = XXcor(r2, xb, TipoGraf)
                Dim end1(2) As System.Drawing.Point
                ' The construction lines start from the marker's corner shifted by RaggioPunto,
                ' which with a 4-wide marker lies within a unit of the mapped point.
                end1(0).X = Rettangolo1.X + RaggioPunto
                end1(0).Y = Rettangolo1.Y + RaggioPunto
                end1(1).X = CInt(bc)
                end1(1).Y = CInt(bb)
                end1(2).X = CInt(bd)
                ' end1(2) keeps the point's y, so the segment end1(0) to end1(2) is a line of
                ' constant titolo running out to bd.
                end1(2).Y = Rettangolo1.Y + RaggioPunto

                Dim end2(2) As System.Drawing.Point
                end2(0).X = Rettangolo1.X + RaggioPunto
                end2(0).Y = Rettangolo1.Y + RaggioPunto
                ' end2 first runs horizontally, at the point's titolo, to the t_ru position, then
                ' drops to bRH1 at y 0.
                end2(1).X = CInt(bt)
                end2(1).Y = Rettangolo1.Y + RaggioPunto
                end2(2).X = CInt(bRH1)
                end2(2).Y = 0
                Dim t_bs As Single = CSng(PuntoCor("t_bs"))
                ' Each line is drawn before its label, so the white label box covers the part of
                ' the line beneath it.
                OggettoGrafico.DrawLine(PenIC2, end1(0), end1(2))
                OggettoGrafico.ScaleTransform(1, -1) ' restituisce al dispositivo il valore secondo agli assi di Windows
                ' The tbs label is centred on bc and sits just past bb in the flipped space, Y =
                ' -(bb + Height).
                Rettangolo2.X = CInt(bc - Rettangolo2.Width / 2)
                Rettangolo2.Y = CInt(-(bb + Rettangolo2.Height))
                OggettoGrafico.FillRectangle(Brushes.White, Rettangolo2)
                OggettoGrafico.DrawString("tbs= " & t_bs.ToString("N1") & " [°C]", CarattereAssiGrafii, Brushes.Blue, Rettangolo2, FormattoStringa)
                OggettoGrafico.ScaleTransform(1, -1)

                Dim x_1000 As Single = CSng(PuntoCor("x_1000"))
                OggettoGrafico.DrawLine(PenIC2, end1(0), end1(1))
                OggettoGrafico.ScaleTransform(1, -1) ' restituisce al dispositivo il valore secondo agli assi di Windows
                ' The x label is right-aligned to end1(2).X, so it ends at the chart's right edge.
                Rettangolo2.X = CInt(end1(2).X - Rettangolo2.Width)
                Rettangolo2.Y = CInt((-(end1(2).Y + Rettangolo2.Height)))
                OggettoGrafico.FillRectangle(Brushes.White, Rettangolo2)
                OggettoGrafico.DrawString("x= " & x_1000.ToString("N1") & " [g/kg]", CarattereAssiGrafii,
                                          Brushes.Blue, Rettangolo2, FormattoStringa)

                OggettoGrafico.ScaleTransform(1, -1)
                Dim valore_trug As Single = CSng(PuntoCor("t_ru"))
                OggettoGrafico.DrawLines(PenIC2, end2)
                OggettoGrafico.ScaleTransform(1, -1)
                Rettangolo2.X = CInt(end2(1).X)
                Rettangolo2.Y = CInt((-(end2(1).Y + Rettangolo2.Height)))
                OggettoGrafico.FillRectangle(Brushes.White, Rettangolo2)
                OggettoGrafico.DrawString("trug=" & valore_trug.ToString("N1") & " [°C]", CarattereAssiGrafii,
                                          Brushes.Blue, Rettangolo2, FormattoStringa)
                OggettoGrafico.ScaleTransform(1, -1)

                ' Linee del bulbo umido passanti per il punto di saturazione
                Dim TitoloSaturazione As Single
                ' TitoloSaturazione is the titolo at URMax and the row's t_Sa. Paired with the
                ' point's own h, it gives the saturation point (bSat, ySat) at the same enthalpy
                ' as the point.
                TitoloSaturazione = XtitoloT(0, DatiLimitiDiagramma.URMax, CSng(PuntoCor("PresAtm")), CSng(PuntoCor("t_Sa")), 9)
                Dim bSat As Single
                bSat = XXcor(CSng(PuntoCor("h")), TitoloSaturazione, TipoGraf)
                Dim ySat As Single
                ySat = Ycor(TitoloSaturazione, TipoGraf)
                ' end3 runs from the saturation point to the t_Bu position at y 0. end4 joins the
                ' saturation point back to the point itself.
                Dim end3(1) As System.Drawing.Point
                end3(0).X = CInt(bSat)
                end3(0).Y = CInt(ySat)
                end3(1).X = CInt(bRH2)
                end3(1).Y = 0
                OggettoGrafico.DrawLines(PenIC2, end3)
                Dim end4(1) As System.Drawing.Point
                end4(0).X = CInt(bSat)
                end4(0).Y = CInt(ySat)
                end4(1).X = CInt(bh)
                end4(1).Y = CInt(bx)
                OggettoGrafico.DrawLines(PenIC2, end4)
                Dim valore_tbu As Single = CSng(PuntoCor("t_Bu"))
                OggettoGrafico.ScaleTransform(1, -1)
                ' XXcor and Ycor return Integer, so these values go into the rectangle without
                ' CInt.
                Rettangolo2.X = XXcor(CSng(PuntoCor("h")), TitoloSaturazione, TipoGraf)
                Rettangolo2.Y = -(Ycor(TitoloSaturazione, TipoGraf) + Rettangolo2.Height)
                OggettoGrafico.FillRectangle(Brushes.White, Rettangolo2)
                OggettoGrafico.DrawString("tbu= " & valore_tbu.ToString("N1") & " [°C]", CarattereAssiGrafii,
                                          Brushes.Blue, Rettangolo2, FormattoStringa)
                OggettoGrafico.ScaleTransform(1, -1)

                ' Punti limite della regione del diagramma
                Dim PuntoA As System.Drawing.Point
                Dim PuntoB As System.Drawing.Point
                Dim PuntoC As System.Drawing.Point
                Dim PuntoD As System.Drawing.Point
                ' The corner points come from AggiornaDatiLimiti. For a TipoDiagramma outside 1 to
                ' 3 they stay at (0,0), and the clipping below works against those zeros.
                If DatiLimitiDiagramma.TipoDiagramma = 1 Or DatiLimitiDiagramma.TipoDiagramma = 2 Or DatiLimitiDiagramma.TipoDiagramma = 3 Then
                    PuntoA.X = XXcor(DatiLimitiDiagramma.H_PuntoA, DatiLimitiDiagramma.X_puntoA, TipoGraf)
                    PuntoA.Y = Ycor(DatiLimitiDiagramma.X_puntoA, TipoGraf)
                    PuntoB.X = XXcor(DatiLimitiDiagramma.H_PuntoB, DatiLimitiDiagramma.X_puntoB, TipoGraf)
                    PuntoB.Y = Ycor(DatiLimitiDiagramma.X_puntoB, TipoGraf)
                    PuntoC.X = XXcor(DatiLimitiDiagramma.H_PuntoC, DatiLimitiDiagramma.X_puntoC, TipoGraf)
                    PuntoC.Y = Ycor(DatiLimitiDiagramma.X_puntoC, TipoGraf)
                    PuntoD.X = XXcor(DatiLimitiDiagramma.H_PuntoD, DatiLimitiDiagramma.X_PuntoD, TipoGraf)
                    PuntoD.Y = Ycor(DatiLimitiDiagramma.X_PuntoD, TipoGraf)
                End If
                Dim PendenzaIsoentalpica As Single
                Dim Patm As Single
                Patm = DatiLimitiDiagramma.Patm
                ' Calcola la pendenza delle isoentalpiche nel grafico
                Try
                    ' The pixel slope of constant-enthalpy lines comes from two chart points that
                    ' share EntalpiaMax, one at TitoloMin and one at TitoloMedio. TitoloMedio
                    ' solves h = 1.006 t + x (2500 + 1.875 t) for x at TempMedia. For example, h
                    ' 100 and t 20 give x = 79.88 / 2537.5 ≈ 0.0315.
                    Dim TempMax As Integer = DatiLimitiDiagramma.Tmax
                    Dim TempMin As Integer = DatiLimitiDiagramma.Tmin
                    Dim TitoloMin As Single = CSng(DatiLimitiDiagramma.Xmin / 1000)
                    Dim EntalpiaMax As Single = DatiLimitiDiagramma.H_Tmax_Xmax
                    Dim TempMedia As Integer = CInt(Math.Round((TempMax + TempMin) / 2, 0))
                    Dim TitoloMedio As Single = CSng((EntalpiaMax - 1.006 * TempMedia) / (2500 + 1.875 * TempMedia))
                    ' If that titolo would lie above saturation (relative humidity over 1), the
                    ' temperature is moved up and the titolo recomputed. For example, Tmin -10 and
                    ' Tmax 50 give TempMedia 20, which becomes 50 - Round(13.33) = 37. If this Try
                    ' fails, PendenzaIsoentalpica stays 0.
                    If CalcolaUmiditaRelativa_Da_Titolo_Temp(TitoloMedio, TempMedia, Patm) > 1 Then
                        TempMedia = CInt(DatiLimitiDiagramma.Tmax - Math.Abs(Math.Round(TempMedia * 2 / 3, 0)))
                        TitoloMedio = CSng((EntalpiaMax - 1.006 * TempMedia) / (2500 + 1.875 * TempMedia))
                    End If
                    Dim bTitoloMin As Single = XXcor(EntalpiaMax, TitoloMin, TipoGraf)
                    Dim yTitoloMin As Single = Ycor(TitoloMin, TipoGraf)
                    Dim bTitoloMedio As Single = XXcor(EntalpiaMax, TitoloMedio, TipoGraf)
                    Dim yTitoloMedio As Single = Ycor(TitoloMedio, TipoGraf)
                    PendenzaIsoentalpica = (yTitoloMin - yTitoloMedio) / (bTitoloMin - bTitoloMedio)
                Catch Err As Exception
                    VBFunzioniGenerali.MostraErrore(Err, "Calcola Pendenza", "")
                End Try
                Dim PendenzaRegione As Single
                Dim IntercettaRegione As Single
                ' The two outputs are used below as the slope and intercept of the B-C boundary in
                ' pixel space.
                VBFunzioniGenerali.CalcolaDatiRetta(PuntoB.X, PuntoB.Y, PuntoC.X, PuntoC.Y, PendenzaRegione, IntercettaRegione)
                Dim IntercettaIsoentalpica As Single
                ' This is the intercept of the constant-enthalpy line through the saturation point
                ' end4(0), in the same y = m x + q form.
                IntercettaIsoentalpica = end4(0).Y - PendenzaIsoentalpica * end4(0).X
                Dim xIntersezione As Single
                ' Setting m1 x + q1 equal to m2 x + q2 gives x = (q1 - q2) / (m2 - m1). For
                ' example, the isoenthalpic y = -2x + 500 and the boundary y = 0.5x + 100 meet at
                ' x = 400 / 2.5 = 160, y = 180.
                xIntersezione = (IntercettaIsoentalpica - IntercettaRegione) / (PendenzaRegione - PendenzaIsoentalpica)
                Dim yIntersezione As Single
                yIntersezione = PendenzaRegione * xIntersezione + IntercettaRegione
                ' For types other than 2 the end is pulled back inside the outline. Left of B, it
                ' moves to A.X on the same enthalpy line. Above C, it is capped at C.Y and x is
                ' solved again on that line. Type 2 keeps the raw intersection.
                If DatiLimitiDiagramma.TipoDiagramma <> 2 Then
                    If xIntersezione < PuntoB.X Then
                        xIntersezione = PuntoA.X
                        yIntersezione = PendenzaIsoentalpica * xIntersezione + IntercettaIsoentalpica
                    ElseIf yIntersezione > PuntoC.Y Then
                        yIntersezione = PuntoC.Y
                        xIntersezione = (yIntersezione - IntercettaIsoentalpica) / PendenzaIsoentalpica
                    End If
                End If
                Dim valore_h As Single = CSng(PuntoCor("h"))
                Dim end5(1) As System.Drawing.Point
                end5(0) = New System.Drawing.Point(end4(0).X, end4(0).Y)
                end5(1) = New System.Drawing.Point(CInt(xIntersezione), CInt(yIntersezione))
                OggettoGrafico.DrawLine(PenIC2, end5(0), end5(1))
                OggettoGrafico.ScaleTransform(1, -1)
                Rettangolo2.Width = 110
                Rettangolo2.X = end5(1).X
                Rettangolo2.Y = -end5(1).Y - Rettangolo2.Height
                OggettoGrafico.FillRectangle(Brushes.White, Rettangolo2)
                OggettoGrafico.DrawString("h = " & valore_h.ToString("N1") & " [kJ/kg]", CarattereAssiGrafii,
                                          Brushes.Blue, Rettangolo2, FormattoStringa)
                OggettoGrafico.ScaleTransform(1, -1)

            End If
        End If 'fine if blocco
        ' Fonts, pens and brushes are created on each call and released here.
        CaraterePunto.Dispose()
        CarattereEtich.Dispose()
        CarattereEtichettaPunti.Dispose()
        CarattereRefCuP.Dispose()
        CarattereRefCuForm.Dispose()
        CarattereAssiGrafii.Dispose()
        ScritturaAssi.Dispose()
        PenTit.Dispose()
        PennIC.Dispose()
        PenIC2.Dispose()
        PenRegione.Dispose()
        PennelloPunto.Dispose()
        Pennello2.Dispose()
        FormattoStringa.Dispose()
    End Sub


    ''' <summary>
    ''' Draws one transformation row as a straight segment in the row's colour and width, solid
    ''' whatever its TipoLinea. The segment runs from the start point to the final point, or to
    ''' point 3 for REAM rows.
    ''' </summary>
    Friend Sub DisegnaLineaRettaAmbiente(ByRef OggettoGrafico As System.Drawing.Graphics, ByVal RigaCor As DataRow, ByVal TipoGraf As String)
        Dim Colore As Integer = CInt(RigaCor("ColoreLinea"))
        Dim spessore As Short = CShort(RigaCor("Spessorelinea"))
        Dim Pen1 As New System.Drawing.Pen(Color.FromArgb(Colore), 0)
        Pen1.Width = spessore


        Dim tbs1 As Single
        Dim x2 As Single
        Dim h1 As Single
        Dim x1 As Single
        Try
            ' Exit Try leaves without drawing when any of the four start or final coordinates is
            ' null. For REAM rows the point 3 columns are not checked here, so a null there
            ' reaches CSng and is reported through MostraErrore.
            If RigaCor.IsNull("C_PuntoFin_h") Or RigaCor.IsNull("C_PuntoFin_x") Or RigaCor.IsNull("C_PuntoIn_h") Or RigaCor.IsNull("C_PuntoIn_x") Then
                Exit Try
            End If
            If RigaCor("CodiceTipoTrasformazione") = "REAM" Then
                tbs1 = CSng(RigaCor("C_Punto3_h"))
                x2 = CSng(RigaCor("C_Punto3_x"))
            Else
                tbs1 = CSng(RigaCor("C_PuntoFin_h"))
                x2 = CSng(RigaCor("C_PuntoFin_x"))
            End If

            h1 = CSng(RigaCor("C_PuntoIn_h"))
            x1 = CSng(RigaCor("C_PuntoIn_x"))
            Dim PuntoA As System.Drawing.Point
            PuntoA.X = XXcor(h1, x1, TipoGraf)
            PuntoA.Y = Ycor(x1, TipoGraf)

            Dim PuntoB As System.Drawing.Point
            PuntoB.X = XXcor(tbs1, x2, TipoGraf)
            PuntoB.Y = Ycor(x2, TipoGraf)

            OggettoGrafico.DrawLine(Pen1, PuntoA, PuntoB)
        Catch err1 As InvalidCastException
            VBFunzioniGenerali.MostraErrore(err1, "Disegna Grafico: Disegna linea Retta A", "")
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Disegna Grafico: Disegna linea Retta A", "")
        End Try

    End Sub

    ''' <summary>
    ''' Clamps a pixel x into XGMin..XGMax and maps it linearly onto the PuntiAsseX range. For
    ''' example, with XGMin 0, XGMax 100 and a range of 10 to 50, an input of 25 gives 10 + 40 * 25
    ''' / 100 = 20. An error is shown and gives 0.
    ''' </summary>
    Private Function Ncor(ByVal XCorrente As Integer) As Single
        Dim x1 = PuntiAsseX.Min
        Dim x2 = PuntiAsseX.Max
        Dim XC As Single = XCorrente
        If XC > XGMax Then XC = XGMax Else If XC < XGMin Then XC = XGMin
        Try
            Ncor = CSng(x1 + (x2 - x1) * (XC - XGMin) / (XGMax - XGMin))
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "", "")
            Ncor = 0
        End Try
    End Function

    ''' <summary>
    ''' The horizontal scale for a given titolo is a window of width DHXmin ending at the Tmax
    ''' enthalpy h90, with h1 = h90 - DHXmin mapped to XGMin and h90 to XGMax. For example, h90 100,
    ''' DHXmin 80, XGMin 0, XGMax 800 and h 60 give 800 * 40 / 80 = 400. When DHXmin is 0 the result
    ''' is not finite, CInt overflows, and the Catch returns 0.
    ''' </summary>
    Private Function XXcor(ByVal EntalpiaCorrente As Single, ByVal TitoloCorrente As Single,
                           ByVal TipoGrafico As String) As Integer
        ' Calcola la posizione X del punto corretto
        Dim h90 As Single
        Dim h_X As Single
        Dim h1 As Single
        Dim TempMax As Single = DatiLimitiDiagramma.Tmax
        h_X = CSng(DatiLimitiDiagramma.DHXmin)
        h90 = EntalpiaAria(TempMax, TitoloCorrente, 9)
        h1 = h90 - h_X
        Dim h As Single
        h = EntalpiaCorrente
        Dim DGX As Integer = XGMax - XGMin
        Try
            Return CInt(XGMin + DGX * (h - h1) / (h90 - h1))
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Calcola Valori  XXcor", "")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Titolo in kg/kg is scaled by 1000 to compare with Xmin and Xmax, then mapped linearly onto
    ''' YGMin..YGMax. For example, with Xmin 0, Xmax 30 and a 0 to 600 span, titolo 0.015 gives x 15
    ''' and y 300. Only values below Xmin are clamped; a value above Xmax maps past YGMax.
    ''' </summary>
    Private Function Ycor(ByVal ValoreCorrente As Single, ByVal TipoGrafico As String) As Integer
        Dim x1 As Single
        x1 = DatiLimitiDiagramma.Xmin
        Dim x2 As Single
        x2 = DatiLimitiDiagramma.Xmax
        Dim x As Single
        x = ValoreCorrente * 1000
        Dim DeltaY As Integer = YGMax - YGMin
        If x > x2 Then

        ElseIf x < x1 Then
            x = x1
        End If
        Try
            Return CInt(YGMin + DeltaY * (x - x1) / (x2 - x1))
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "CalcolaValori Ycor", "")
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Inverse of Ycor: turns a pixel y back into titolo in kg/kg with no clamping. In the example
    ''' above, y 300 gives 0 + 0.03 * 300 / 600 = 0.015.
    ''' </summary>
    Private Function TitoloCor(ByVal ValoreCorrente As Integer) As Single
        ' Calcola il valore corrente del titolo dal titolo minimo x1 al titolo massimo x2
        Dim x1 As Single
        x1 = DatiLimitiDiagramma.Xmin / 1000
        Dim x2 As Single
        x2 = CSng(DatiLimitiDiagramma.Xmax / 1000)
        Dim y As Integer
        y = ValoreCorrente
        Dim DX As Integer = YGMax - YGMin
        Try
            Return x1 + (x2 - x1) * (y - YGMin) / DX
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Calcolo EntalpiaCor", "")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Inverse of XXcor for a given titolo: turns a pixel x into enthalpy inside the DHXmin-wide
    ''' window ending at the Tmax enthalpy. Continuing the XXcor example, pixel 400 gives 20 + 400 *
    ''' 80 / 800 = 60. The value passed in is a pixel position, not a temperature.
    ''' </summary>
    Private Function EntalpiaCor(ByVal ValoreCorrente As Integer, ByVal TitoloCorrente As Single) As Single
        ' Calcola il valore dell'entalpia corretta
        Dim titolo As Single
        titolo = TitoloCorrente
        Dim tbs As Single
        tbs = CSng(ValoreCorrente)
        Dim h_Tmax_Xmin01 As Single
        h_Tmax_Xmin01 = EntalpiaAria(DatiLimitiDiagramma.Tmax, TitoloCorrente, 9)
        Dim h_Tmax_Xmin02 As Single
        h_Tmax_Xmin02 = h_Tmax_Xmin01 - DatiLimitiDiagramma.DHXmin
        Dim x As Single
        x = ValoreCorrente
        Dim H_XDelta As Integer = (XGMax - XGMin)
        Try
            Return h_Tmax_Xmin02 + (tbs - CSng(XGMin)) * (h_Tmax_Xmin01 - h_Tmax_Xmin02) / H_XDelta
        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "Calcolo EntalpiaCor", "")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds the chart outline as a polygon. It takes the Tmax edge from Xmax to Xmin, the Tmin
    ''' corner at Xmin, and for type 2 also the Tmin corner at Xmax. The ur = '1' curve points
    ''' follow, in the order Select returns them. The polygon is closed from the last point back to
    ''' the first, so that stored order decides whether the outline crosses itself.
    ''' </summary>
    Private Function DefinisceRegione() As Boolean
        Dim i As Integer
        Dim DefRegione() As System.Drawing.Point
        ' ReDim(2) gives three corners. Type 2 gets a fourth, and the DefRegione.Length = 4 test
        ' below is how that case is recognised.
        ReDim DefRegione(2)
        If DatiLimitiDiagramma.TipoDiagramma = 2 Then
            ReDim DefRegione(3)

        End If
        Dim entalpia As Single
        Dim Titolo As Single
        entalpia = EntalpiaAria(DatiLimitiDiagramma.Tmax, CSng(DatiLimitiDiagramma.Xmax / 1000), 9)
        Titolo = CSng(DatiLimitiDiagramma.Xmax / 1000)
        ' XXcor and Ycor ignore the empty chart-type argument here, so the outline uses the same
        ' mapping as the drawing code.
        DefRegione(0).X = XXcor(entalpia, Titolo, "")
        DefRegione(0).Y = Ycor(Titolo, "")

        entalpia = EntalpiaAria(DatiLimitiDiagramma.Tmax, DatiLimitiDiagramma.Xmin / 1000, 9)
        Titolo = DatiLimitiDiagramma.Xmin / 1000
        DefRegione(1).X = XXcor(entalpia, Titolo, "")
        DefRegione(1).Y = Ycor(Titolo, "")

        entalpia = EntalpiaAria(DatiLimitiDiagramma.Tmin, DatiLimitiDiagramma.Xmin / 1000, 9)
        Titolo = DatiLimitiDiagramma.Xmin / 1000
        DefRegione(2).X = XXcor(entalpia, Titolo, "")
        DefRegione(2).Y = Ycor(Titolo, "")
        If DefRegione.Length = 4 Then
            entalpia = EntalpiaAria(DatiLimitiDiagramma.Tmin, CSng(DatiLimitiDiagramma.Xmax / 1000), 9)
            Titolo = CSng(DatiLimitiDiagramma.Xmax / 1000)
            DefRegione(3).X = XXcor(entalpia, Titolo, "")
            DefRegione(3).Y = Ycor(Titolo, "")
        End If

        ' The filter compares ur with the string '1'. Only curve rows stored with that value for
        ' the current diagram are taken, and if there are none, PuntiUR is empty and the outline
        ' is just the corners.
        Dim Select_UR As String = "CodiceDiagramma = '" & DatiLimitiDiagramma.CodiceDiagramma & "'" &
            " and ur = '1'"
        Dim RigaSeleUR() As Data.DataRow = VbAvvioPsicrometrico.DsMat.DatiPunti_UR.Select(Select_UR)
        ' aggiunge i punti dell'UR corrente
        Dim PuntiUR(0 To RigaSeleUR.Length - 1) As System.Drawing.Point
        For i = 0 To RigaSeleUR.Length - 1
            PuntiUR(i).X = XXcor(CSng(RigaSeleUR(i)("Entalpia")),
                                 CSng(RigaSeleUR(i)("Titolo")), "")
            PuntiUR(i).Y = Ycor(CSng(RigaSeleUR(i)("Titolo")), "")
        Next
        Dim NumPunti As Integer
        NumPunti = DefRegione.Length + PuntiUR.Length
        ' Corners come first and curve points follow, copied into one array so AddPolygon receives
        ' a single closed path.
        Dim PuntiRegione(0 To NumPunti - 1) As System.Drawing.Point
        Try
            Dim PercorsoRegione As GraphicsPath

            For i = 0 To DefRegione.Length - 1
                PuntiRegione(i) = DefRegione(i)
            Next
            For i = DefRegione.Length To PuntiRegione.Length - 1
                PuntiRegione(i) = PuntiUR(i - DefRegione.Length)
            Next

            PercorsoRegione = New Drawing2D.GraphicsPath
            PercorsoRegione.AddPolygon(PuntiRegione)
            ' The result is stored in RegA. True is returned even when building the path fails,
            ' and RegA then keeps whatever it held before.
            RegA = New Region(PercorsoRegione)


        Catch Err As Exception
            VBFunzioniGenerali.MostraErrore(Err, "", "")
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Loads a diagram definition by code. With no matching row it returns False and changes
    ''' nothing. Otherwise it passes the parameters to the table calculator, fills
    ''' DatiLimitiDiagramma with limits, spacings, enthalpy references and corner points A to D, and
    ''' returns True. All the drawing and mapping code reads these limits.
    ''' </summary>
    Friend Function AggiornaDatiLimiti(ByVal Codice As String) As Boolean
        Dim Riga() As System.Data.DataRow
        ' A LIKE pattern without wildcards matches the code exactly. Only the first matching row
        ' is used.
        Riga = VbAvvioPsicrometrico.DsMat.TipoDiagramma.Select("CodiceDiagramma like '" & Codice & "'")
        Dim Quota As Integer

        If Riga.Length = 0 Then
            ' I dati non sono presenti
            AggiornaDatiLimiti = False
            Exit Function
        End If
        With VbAvvioPsicrometrico.CAV_Tabelle_Valori_UR_H
            ' Prende tutti i parametri che servono per creare le tabelle a partire da UR= 0 ed energia = 0
            .TemperaturaMax = CInt(Riga(0)("TMax"))
            .TemperaturaMin = CInt(Riga(0)("TMin"))
            .TitoloMax = CInt(Riga(0)("XMax"))
            .TitoloMin = CInt(Riga(0)("XMin"))
            .Quota = CSng(Riga(0)("Quota"))
            .UR_Rif = CSng(Riga(0)("UR_Rif"))
            .IntervalloTitolo = CSng(Riga(0)("DX"))
            .IntervalloEntalpia = CSng(Riga(0)("DH"))
            .IntervalloVolumeSpecifico = CSng(Riga(0)("DV"))
            .IntervalloTemperatura = CSng(Riga(0)("DT"))
            .IntervalloTitolo_Indicato = CSng(Riga(0)("DXU"))
            .IntervalloEntalpia_Indicato = CSng(Riga(0)("DHU"))
            .IntervalloVolumeSpecifico_Indicato = CSng(Riga(0)("DVU"))
            .IntervalloTemperatura_Indicato = CSng(Riga(0)("DTU"))
            .RapportoB_H = CSng(Riga(0)("RapportoB_H"))
            .Tmin_UR = CInt(Riga(0)("TMin_UR"))
            .Tmax_UR = CInt(Riga(0)("TMax_UR"))
            ' CalcolaValori runs last, after every parameter has been assigned.
            .CalcolaValori()
        End With

        Dim vTbsMin As Integer
        Dim vTbsMax As Integer
        Dim vXMax As Single
        Dim vXMin As Single
        Dim vUmaxRH As Single
        Dim RiferimentoUR As Single
        Dim TipoDiagramma As Integer
        Dim Patm As Single
        Quota = CInt(Riga(0)("Quota"))
        Patm = CSng(Riga(0)("Press_Atmosferica"))
        vTbsMin = CInt(Riga(0)("TMin"))
        vTbsMax = CInt(Riga(0)("TMax"))
        vXMax = CSng(Riga(0)("XMax"))
        vXMin = CSng(Riga(0)("XMin"))
        ' UR_max is stored as a percentage and turned into a fraction, e.g. 95 becomes 0.95. This
        ' fraction is what gets stored in URMax and passed to XtitoloT.
        vUmaxRH = CSng(Riga(0)("UR_max") / 100)
        TipoDiagramma = CInt(Riga(0)("TipoDiagramma"))

        Dim RHMin As Single
        Dim RHMax As Single
        Dim XPuntoA As Single
        Dim XpuntoD As Single
        Dim tMax As Single
        Dim tMin As Single

        ' RHMin and RHMax are the relative humidities at Tmax for Xmin and for Xmax. They are
        ' stored as URMin and UR_Tmax_Xmax.
        RHMin = CalcolaUmiditaRelativa_Da_Titolo_Temp((vXMin / 1000), vTbsMax, Patm)

        RHMax = CalcolaUmiditaRelativa_Da_Titolo_Temp((vXMax / 1000), vTbsMax, Patm)

        XPuntoA = XtitoloT(0, vUmaxRH, Patm, vTbsMax, 9) * 1000
        XpuntoD = XtitoloT(0, vUmaxRH, Patm, vTbsMin, 9) * 1000

        tMax = CalcolaTemperatura_Titolo_UR_Tab((vXMax / 1000), vUmaxRH, Patm, -40, 200)
        tMin = CalcolaTemperatura_Titolo_UR_Tab((vXMin / 1000), vUmaxRH, Patm, -40, 200)
        With DatiLimitiDiagramma
            .CodiceDiagramma = Codice
            .Quota = Quota
            .Patm = Patm
            .Tmin = vTbsMin
            .Tmax = vTbsMax
            .Xmin = vXMin
            .Xmax = vXMax
            .URRif = CSng(Riga(0)("UR_Rif"))
            .DX = CSng(Riga(0)("DX"))
            .DH = CSng(Riga(0)("DH"))
            .DV = CSng(Riga(0)("DV"))
            .DT = CSng(Riga(0)("DT"))
            .DXU = CSng(Riga(0)("DXU"))
            .DHU = CSng(Riga(0)("DHU"))
            .DVU = CSng(Riga(0)("DVU"))
            .DTU = CSng(Riga(0)("DTU"))
            .RapportoB_H = CSng(Riga(0)("RapportoB_H"))
            .Tmin_UR = CInt(Riga(0)("TMin_UR"))
            .Tmax_UR = CInt(Riga(0)("TMax_UR"))
            .H_Tmin_Xmin = CSng(Riga(0)("H_Tmin_Xmin"))
            .H_Tmax_Xmax = CSng(Riga(0)("H_Tmax_Xmax"))
            .H_Tmax_Xmin = CSng(Riga(0)("H_Tmax_Xmin"))
            .DHXmin = CSng(Riga(0)("DH_Xmin"))
            .Vmin = CSng(Riga(0)("VolumeMin"))
            .Vmax = CSng(Riga(0)("VolumeMax"))
            .URMax = vUmaxRH
            .URMin = RHMin
            .UR_Tmax_Xmax = RHMax
            ' Type 1: A is the URMax titolo at Tmin, and B sits at Tmin a twentieth of the titolo
            ' range further on. For example, XMin 0 and XMax 30 give 30 / 20000 = 0.0015 kg/kg. D
            ' lies at Xmax on the URMax curve, its temperature searched between TMin and TMax. C
            ' lies at Xmax on the line through B with the slope of A-D in the (titolo, enthalpy)
            ' plane.
            If TipoDiagramma = 1 Then
                .X_puntoA = XtitoloT(0, vUmaxRH, Patm, vTbsMin, 9)
                Dim Temper As Integer
                Temper = vTbsMin
                .H_PuntoA = EntalpiaAria(Temper, .X_puntoA, 9)
                Temper = vTbsMin
                .X_puntoB = .X_puntoA + (vXMax - vXMin) / 20000
                .H_PuntoB = EntalpiaAria(Temper, .X_puntoB, 9)
                Dim TempPuntoD As Single
                TempPuntoD = CalcolaTemperatura_Titolo_UR_Tab(vXMax / 1000, vUmaxRH, Patm, vTbsMin, vTbsMax)
                .H_PuntoD = EntalpiaAria(TempPuntoD, vXMax / 1000, 9)
                .X_PuntoD = vXMax / 1000
                Dim pendenza As Single
                Dim Intercetta As Single
                ' Only the slope is used. The intercept is recomputed so the line passes through
                ' B.
                VBFunzioniGenerali.CalcolaDatiRetta(.X_puntoA, .H_PuntoA, .X_PuntoD, .H_PuntoD, pendenza, Intercetta)
                Dim InterceptMin As Single
                InterceptMin = .H_PuntoB - pendenza * .X_puntoB
                .X_puntoC = .X_PuntoD
                .H_PuntoC = .X_puntoC * pendenza + InterceptMin
            ElseIf TipoDiagramma = 2 Then
                .X_puntoA = vXMin / 1000
                Dim Temper As Integer
                Temper = vTbsMin
                .H_PuntoA = EntalpiaAria(Temper, .X_puntoA, 9)
                Dim Temper2 As Integer
                Temper2 = Temper
                .X_puntoB = .X_puntoA
                .H_PuntoB = EntalpiaAria(Temper2, .X_puntoB, 9) - .DHXmin / 15
                Dim Temper3 As Single
                Temper3 = Temper
                .H_PuntoD = EntalpiaAria(Temper3, vXMax / 1000, 9)
                .X_PuntoD = vXMax / 1000
                .X_puntoC = .X_PuntoD
                .H_PuntoC = .H_PuntoD - .DHXmin / 15
            ElseIf TipoDiagramma = 3 Then
                .X_puntoA = XtitoloT(0, vUmaxRH, Patm, vTbsMin, 9)
                Dim Temper As Integer
                Temper = vTbsMin
                .H_PuntoA = EntalpiaAria(Temper, .X_puntoA, 9)
                Temper = vTbsMin
                .X_puntoB = .X_puntoA + (vXMax - vXMin) / 20000
                .H_PuntoB = EntalpiaAria(Temper, .X_puntoB, 9)
                Dim TempPuntoD As Single
                TempPuntoD = CalcolaTemperatura_Titolo_UR_Tab(vXMax / 1000, vUmaxRH, Patm, vTbsMin, vTbsMax)
                .H_PuntoD = EntalpiaAria(TempPuntoD, vXMax / 1000, 9)
                .X_PuntoD = vXMax / 1000
                Dim pendenza As Single
                Dim Intercetta As Single
                VBFunzioniGenerali.CalcolaDatiRetta(.X_puntoA, .H_PuntoA, .X_PuntoD, .H_PuntoD, pendenza, Intercetta)
                Dim InterceptMin As Single
                InterceptMin = .H_PuntoB - pendenza * .X_puntoB
                .X_puntoC = .X_PuntoD
                .H_PuntoC = .X_puntoC * pendenza + InterceptMin
            Else
                .X_puntoA = 0
                Dim Temper As Integer
                Temper = .Tmin
                .H_PuntoA = EntalpiaAria(Temper, .X_puntoA, 9)
            End If
            .TipoDiagramma = TipoDiagramma
        End With

        Return True
    End Function


End Module
