''' <summary>
''' Draws schematic pictures of air-treatment processes on a caller-supplied GDI+ Graphics:
''' two-stream mixing, heating or cooling across a coil, cooling with condensate removal, spray and
''' steam humidification, room sensible/latent loads, and a plant layout with recirculation. The
''' constructor stores a kind string and a height and width, and DisegnaGraficoSchema uses the kind
''' to pick one drawing routine. Each routine first moves the Graphics origin, and some also flip
''' the Y axis so it grows upward. It then draws casings, dashed guide lines, arrows and labels in
''' coordinates relative to that origin. Routines share the stored dimensions, the class-level pens
''' and fonts, and two helpers: DatiLinea computes arrow end points and DisegnaTriangolo draws the
''' valve symbol.
''' </summary>
Public Class ClsGraficiSchema

    ''' <summary>
    ''' Selector read by DisegnaGraficoSchema; set by the constructor or the TipoGrafico property,
    ''' and compared against literal kind names.
    ''' </summary>
    Private _TipoGrafico As String = ""
    ''' <summary>
    ''' Height stored by the constructor; routines without size parameters use it to place the
    ''' origin, e.g. 250 puts the axis 125 px down in Mescolamento.
    ''' </summary>
    Private _Altezza As Integer = 0
    ''' <summary>
    ''' Width stored by the constructor; routines without size parameters end the dashed horizontal
    ''' axis a little short of it.
    ''' </summary>
    Private _Base As Integer = 0
    ''' <summary>
    ''' Changing this after construction changes which routine the next DisegnaGraficoSchema call
    ''' runs; the stored dimensions stay the same.
    ''' </summary>
    Public Property TipoGrafico() As String
        Get
            Return _TipoGrafico
        End Get
        Set(ByVal value As String)
            _TipoGrafico = value
        End Set
    End Property
#Region "variabili da trasferire in funzione esterna "
    Private _Rett As Rectangle
    ''' <summary>
    ''' Friend so other code in the assembly can read or change the same StringFormat instance.
    ''' </summary>
    Friend FormatoStringa As New StringFormat
    ''' <summary>
    ''' Fonts shared by all drawing calls. _Font09 is the regular label font, _Font09N the bold one
    ''' for the Q, Qb, Condensa L and Ambiente labels, and _Font10 the label font of the plant
    ''' diagram.
    ''' </summary>
    Private _Font01 = New Font("Microsoft Sans Serif", 7)
    Private _Font02 = New Font("Microsoft Sans Serif", 8)
    Private _Font03 = New Font("Microsoft Sans Serif", 11, FontStyle.Italic)
    Private _Font09 = New Font("Microsoft Sans Serif", 9)
    Private _Font09N = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
    Private Font08 As New Font("Arial", 8)
    Private _Font10 = New Font("Microsoft Sans Serif", 10)

    ''' <summary>
    ''' Blue 2 px outline pen for casings, nozzle boxes and rooms. It lives at class level, so every
    ''' routine strokes with this same instance and none of them disposes it.
    ''' </summary>
    Private PennaBlu As New Pen(Color.Blue, 2)
#End Region

    ''' <summary>
    ''' H_G and B_G become the stored height and width. Several routines divide by them, so callers
    ''' pass pixel sizes of the target area.
    ''' </summary>
    Public Sub New(ByVal Tipo_G As String, ByVal H_G As Integer, ByVal B_G As Integer)
        _TipoGrafico = Tipo_G
        _Altezza = H_G
        _Base = B_G
    End Sub
    '=============================================================================================
    Friend Sub DisegnaGraficoSchema(ByRef Grafico As Graphics, Optional ByRef Base As Integer = 330, Optional ByRef Altezza As Integer = 250)
        ' An unmatched kind draws nothing and leaves the Graphics untouched. Every matched routine
        ' changes the Graphics transform and leaves the translation in place, so a second call on
        ' the same Graphics starts from an already shifted origin.
        Select Case _TipoGrafico
            ' Mixing uses fixed pixel coordinates and only the stored width and height.
            Case "Miscela" : Mescolamento(Grafico)
#Region "Good RcR"
            Case "RiscRaffTitoloCost" : RiscRaffTit_cost(Grafico)
            ' The two spray and steam humidifiers take their layout size from the Base and Altezza
            ' arguments (default 330 x 250), not from the constructor values. The routines receive
            ' them ByVal, so the ByRef arguments are never changed.
            Case "Umidifica_conAcquaLiquida" : UmidificazioneAcquaSpruzzatori(Grafico, Base, Altezza)
            Case "Umidifica_conIniezioneVapore" : UmidificazioneAcquaSpruzzatoriVapore(Grafico, Base, Altezza)
            Case "RaffreddaeDeumidifica" : RaffreddaeDeumidifica(Grafico)
            ' The kind name and the routine name differ here: UmidificaSaturazioneAdiabatica runs
            ' Umidifica_conAcquaLiquida, while the kind Umidifica_conAcquaLiquida runs the spray
            ' routine above.
            Case "UmidificaSaturazioneAdiabatica" : Umidifica_conAcquaLiquida(Grafico)
#End Region
#Region "More Good"
            ' These three receive the constructor width and height as their frame size and scale
            ' their geometry from it.
            Case "RettaCarichiAmbiente" : RettaCarichiAmbiente(Grafico, _Base, _Altezza)
            Case "Impianto" : Impianto(Grafico, _Base, _Altezza)
            Case "UmiditaRelativaCostante" : UmiditaRelativaCostante(Grafico, _Base, _Altezza)

#End Region
        End Select
    End Sub
    '========================================================================6
    Friend Sub Mescolamento(ByRef Grafico As Graphics)
        ' Draws two inlet ducts joining into one outlet, with flow arrows, section lines and the
        ' labels Punto 1, Punto 2 and Punto M.
        Dim X1, Y1 As Integer
        X1 = 10 : Y1 = 10
        Dim X0, Y0 As Integer : X0 = 0 : Y0 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Try
            ' Moves the origin 5 px right and half the height down, so y = 0 is the horizontal
            ' axis and positive Y points down the screen; with height 250 the axis sits at y =
            ' 125. If this fails, MostraErrore reports it and drawing continues in the
            ' untranslated frame.
            Grafico.TranslateTransform(5, Altezza / 2)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' Nine vertices traced in order form a Y shape. The upper duct runs (50,-40)…(100,-100),
        ' the lower one (50,40)…(100,100), they meet in the box from x 164 to 270, y -40 to 40,
        ' and the notch at (90,0) separates the two inlets.
        Dim X() As Integer = {50, 100, 164, 270, 270, 164, 100, 50, 90}
        Dim Y() As Integer = {40, 100, 40, 40, -40, -40, -100, -40, 0}
        Try
            Const minIndex As Integer = 2
            Dim pts(8) As Point
            For i As Integer = 0 To 8
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            ' DrawPolygon closes the outline from the ninth point back to (50,40).
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(2) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        ' The axis stops 30 px short of the stored width.
        Punti(1).X = Base - 30 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim dx As Integer = 50
        ' The 3 px pen has an arrowhead end cap, so each line drawn with it points toward its
        ' second point.
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor

        ' Inlet arrows go (50,95)→(100,45) and (50,-95)→(100,-45), along the two ducts toward the
        ' junction. The third arrow, (230,0)→(300,0), leaves the outlet.
        Grafico.DrawLine(penna, 50, 95, 50 + dx, 95 - dx)
        Grafico.DrawLine(penna, 50, -95, 50 + dx, -95 + dx)
        Grafico.DrawLine(penna, 50 + 200 - 20, 0 + 0, 50 + 200 + dx, 0 + 0)

        ' Assigning a new array switches the same pen to even dashes for the section lines that
        ' follow.
        dashValues = {6, 5, 6, 5}
        blackPen.DashPattern = dashValues
        ' Vertical dashed section at x 265 across the outlet box, from y -60 to 60.
        Punti(0).X = 265 : Punti(0).Y = -60
        Punti(1).X = Punti(0).X : Punti(1).Y = 60
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        ' Diagonal dashed sections across the mouths of the lower and upper ducts.
        Punti(0).X = 50 : Punti(0).Y = 30
        Punti(1).X = 112 : Punti(1).Y = 105
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 50 : Punti(0).Y = -30
        Punti(1).X = 112 : Punti(1).Y = -105
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        ' Labels sit in 50 x 30 boxes: Punto 2 below the axis by the lower duct, Punto 1 above it
        ' by the upper duct, Punto M right of the outlet.
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 13
        rect.Y = 13
        Dim Contenuto As String = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Y = -28
        Contenuto = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Y = -18
        rect.X = 275
        Contenuto = "Punto M"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        ' Only objects created in this routine are disposed; PennaBlu and the fonts stay usable
        ' for later calls.
        blackPen.Dispose()
        penna.Dispose()
        formato1.Dispose()
    End Sub
    '
    Friend Sub RiscRaffTit_cost(ByRef Grafico As Graphics)
        ' Draws a straight duct with a finned coil, inlet and outlet arrows, and a two-way heat
        ' arrow labelled Q.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Try
            ' Same origin as Mescolamento: 5 px right, half the stored height down, Y pointing
            ' down.
            Grafico.TranslateTransform(5, Altezza / 2)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' Casing from (20,-60), 280 wide and 120 high, so it spans x 20 to 300 and y -60 to 60.
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        RectangleStato.X = 20
        RectangleStato.Y = -60
        RectangleStato.Height = 120
        RectangleStato.Width = 280
        Grafico.DrawRectangle(PennaBlu, RectangleStato)
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(2) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        ' The axis ends 10 px short of the stored width.
        Punti(1).X = Base - 10 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        dashValues = {6, 5, 6, 5}
        blackPen.DashPattern = dashValues
        ' Dashed section lines at x 30 and x 290, just inside both casing ends and 10 px taller
        ' than the casing on each side.
        Punti(0).X = 30 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 290 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Dim dx As Integer = 70
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' Inlet arrow (0,0)→(70,0) and outlet arrow (250,0)→(320,0).
        Grafico.DrawLine(penna, 0 + 0, 0 + 0, 0 + 0 + dx, 0 + 0)
        Grafico.DrawLine(penna, 50 + 200 + 0, 0 + 0, 50 + 200 + 0 + dx, 0 + 0)

        ' Two opposite arrows near the Q label. The first runs (190,-23)→(240,-40), because -(23 +
        ' 50/3) = -39.67 rounds to -40 when stored in an Integer field. The second runs from
        ' (240,-27) back to (190,-10).
        dx = 50
        Punti(0).X = 200 - 10
        Punti(0).Y = -(33 - 10)
        Punti(1).X = Punti(0).X + dx
        Punti(1).Y = -(23 + dx / 3)
        Grafico.DrawLine(penna, Punti(0), Punti(1))
        Punti(1).X = Punti(0).X
        Punti(1).Y = -(20 - 10)
        Punti(0).X = Punti(0).X + dx
        Punti(0).Y = -(10 + dx / 3)
        Grafico.DrawLine(penna, Punti(0), Punti(1))
        ' Width 0 makes GDI+ draw one-pixel lines whatever the transform scale.
        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        Dim Offset As Integer = 105
        Dim Offset1 As Integer = Offset + 100
        Dim dxP As Integer = 8
        ' Fin lines from x 105 to 205 at y 0, ±8 … ±56; for i = 0 both strokes land on y = 0.
        For i As Integer = 0 To 7
            Dim YRiga As Integer = i * dxP
            Punti(0).X = Offset
            Punti(0).Y = YRiga
            Punti(1).X = Offset1
            Punti(1).Y = YRiga
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
            Punti(0).X = Offset
            Punti(0).Y = 0 - YRiga
            Punti(1).X = Offset1
            Punti(1).Y = 0 - YRiga
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Next
        blackPen.Width = 2
        ' Open polyline for the coil tube: it enters at (130,-90), zigzags between y 50 and -50
        ' every 10 px, and leaves at (180,-90). DrawLines does not join the last point to the
        ' first.
        Dim X() As Integer = {130, 130, 140, 140, 150, 150, 160, 160, 170, 170, 180, 180}
        Dim Y() As Integer = {-90, 50, 50, -50, -50, 50, 50, -50, -50, 50, 50, -90}
        Try
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawLines(blackPen, pts)
        Catch ex As Exception
            ShowError()
        End Try

        ' Punto 1 above the inlet at (10,-90), Punto 2 above the outlet at (270,-90), bold Q at
        ' (240,-40) beside the heat arrows.
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 10
        rect.Y = -90
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 270
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 240
        rect.Y = -40
        Contenuto = "Q"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)
        blackPen.Dispose()
        penna.Dispose()
        formato1.Dispose()
    End Sub
    '
    Friend Sub RaffreddaeDeumidifica(ByRef Grafico As Graphics)
        ' Draws a duct with a cooling coil, a condensate basin with drain, and labels Qb and
        ' Condensa L.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Try
            ' Dividing by 2.5 instead of 2 puts the axis higher (100 px down for height 250),
            ' leaving room below for the basin and drain.
            Grafico.TranslateTransform(5, Altezza / 2.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        Try

            Dim DX1 As Integer = 20
            Dim DX2 As Integer = 280
            ' Twelve vertices: the casing top from (20,-60) to (300,-60), then down to (300,60).
            ' From there a basin slopes to (240,90) and (80,90) and rises back to (60,60). A notch
            ' from x 150 to 170 rises to y 70 between the two basin bottoms.
            Dim X() As Integer = {DX1, DX1 + DX2, DX1 + DX2, DX1 + DX2 - 40, DX1 + DX2 - 60, DX1 + 150, DX1 + 150, _
                                  DX1 + 130, DX1 + 130, DX1 + 60, DX1 + 40, DX1}
            Dim Y() As Integer = {-60, -60, 60, 60, 90, 90, 70, 70, 90, 90, 60, 60}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
            ' Drain spout under the notch: down 25 px from (170,90) to (170,115), across to
            ' (150,115), and back up to (150,90).
            Dim VapreP(3) As Point
            VapreP(0).X = pts(5).X : VapreP(0).Y = pts(5).Y
            VapreP(1).X = VapreP(0).X : VapreP(1).Y = VapreP(0).Y + 25
            VapreP(2).X = pts(8).X : VapreP(2).Y = VapreP(1).Y
            VapreP(3).X = pts(8).X : VapreP(3).Y = pts(8).Y
            Grafico.DrawLines(PennaBlu, VapreP)
        Catch ex As Exception
            ShowError()
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(2) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = Base - 10 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim dx As Integer = 70
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' Inlet arrow (0,0)→(70,0); the outlet arrow starts at x 260, 10 px further right than in
        ' RiscRaffTit_cost.
        Grafico.DrawLine(penna, 0 + 0, 0 + 0, 0 + 0 + dx, 0 + 0)
        Grafico.DrawLine(penna, 50 + 200 + 10, 0 + 0, 50 + 200 + 10 + dx, 0 + 0)

        dx = 50
        Punti(0).X = 200 - 10
        Punti(0).Y = -(33 - 10)
        Punti(1).X = Punti(0).X + dx
        Punti(1).Y = -(23 + dx / 3)
        ' Points are passed in reverse, so the single heat arrow ends on (190,-23) pointing toward
        ' the coil.
        Grafico.DrawLine(penna, Punti(1), Punti(0))
        ' Condensate arrow down through the drain at x 160: 80 + 50 * 1.05 = 132.5, which the
        ' Integer field rounds to 132 (half to even).
        Punti(0).X = 190 - 30
        Punti(0).Y = 100 - 20
        Punti(1).X = Punti(0).X
        Punti(1).Y = Punti(0).Y + dx * 1.05
        Grafico.DrawLine(penna, Punti(0), Punti(1))
        dashValues = {6, 5, 6, 5}
        blackPen.DashPattern = dashValues
        Punti(0).X = 30 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 290 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        ' Dashed line across the drain mouth at y 107, from x 120 to 200.
        Punti(0).X = 120 : Punti(0).Y = 90 + 17
        Punti(1).X = 200 : Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        Dim Offset As Integer = 105
        Dim Offset1 As Integer = Offset + 100
        Dim dxP As Integer = 8
        For i As Integer = 0 To 7
            Dim Y As Integer = i * dxP
            Punti(0).X = Offset
            Punti(0).Y = Y
            Punti(1).X = Offset1
            Punti(1).Y = Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
            Punti(0).X = Offset
            Punti(0).Y = 0 - Y
            Punti(1).X = Offset1
            Punti(1).Y = 0 - Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Next
        Try

            blackPen.Width = 2
            Dim X() As Integer = {130, 130, 140, 140, 150, 150, 160, 160, 170, 170, 180, 180}
            Dim Y() As Integer = {-90, 50, 50, -50, -50, 50, 50, -50, -50, 50, 50, -90}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawLines(blackPen, pts)
        Catch ex As Exception
            ShowError()
        End Try

        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 10
        rect.Y = -90
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 270
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 240
        rect.Y = -40
        Contenuto = "Qb"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)
        '
        rect.X = 200
        rect.Y = 90 + 7
        rect.Width = 77
        Contenuto = "Condensa L"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)

        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        ' Short solid one-pixel strokes between y 70 and 86, inside the basin, show the collected
        ' water.
        Punti(0).X = 255
        Punti(0).Y = 70
        Punti(1).X = 67
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 69
        Punti(0).Y = 75
        Punti(1).X = 139
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 175
        Punti(0).Y = 76
        Punti(1).X = 250
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 75
        Punti(0).Y = 80
        Punti(1).X = 141
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 182
        Punti(0).Y = 82
        Punti(1).X = 235
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 173
        Punti(0).Y = 86
        Punti(1).X = 230
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 75
        Punti(0).Y = 84
        Punti(1).X = 145
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 190
        Punti(0).Y = 83
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        Punti(0).X = 75
        Punti(0).Y = 87
        Punti(1).X = 170
        Punti(1).Y = Punti(0).Y
        Punti(0).X = 160
        Punti(0).Y = 95
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        blackPen.Dispose()
        penna.Dispose()
        formato1.Dispose()
    End Sub
    '
    Friend Sub UmidificazioneAcquaSpruzzatori(ByRef Grafico As Graphics, ByVal _BaseQuadro As Integer, ByVal _AltezzaQuadro As Integer)
        ' Draws a humidifier with spray nozzles, a circulating pump, a water basin with makeup
        ' valve, and labelled arrows. Every size comes from _BaseQuadro and _AltezzaQuadro; the
        ' figures below use 330 x 250.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Dim FattoreForma As Single = _BaseQuadro / _AltezzaQuadro
        Try
            ' Translates first and then scales by (1,-1), so the origin stays 250 / 3.5 ≈ 71 px
            ' from the top and Y grows upward from there. Everything up to the second
            ' ScaleTransform uses this flipped frame.
            Grafico.TranslateTransform(0, _AltezzaQuadro / 3.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Grafico.ScaleTransform(1, -1)
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim Penna1 As New Pen(Color.Black, 1)
        Dim Penna2 As New Pen(Color.Black, 2)
        Dim Penna3 As New Pen(Color.Black, 1)
        Penna3.DashPattern = dashValues
        Dim Punti(1) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        ' The dash-dot axis spans the full frame width.
        Punti(1).X = _BaseQuadro : Punti(1).Y = 0
        Grafico.DrawLine(Penna3, Punti(0), Punti(1))

        ' DX1 is a tenth of the width and DX2 the width left between margins: 330 / 5 / 2 = 33,
        ' 330 - 66 = 264. DY1 = 250 / 5.5 = 45.45, stored as 45, and DY2 = 90.
        Dim DX1 As Integer = _BaseQuadro / 5 / 2
        Dim DX2 As Integer = _BaseQuadro - 2 * DX1
        '
        Dim DY1 As Integer = _AltezzaQuadro / 5.5
        Dim DY2 As Integer = 2 * DY1

        ' Pentola
        Try
            ' Casing and basin are drawn as one open polyline. With 330 x 250, X = 33, 297, 297,
            ' 271, 249, 81, 59, 33, 33 and Y = 45, 45, -45, -45, -60, -60, -45, -45, 45. That
            ' gives a rectangle x 33..297, y -45..45, with a trapezoid hanging below from x
            ' 59..271 to x 81..249 at y -60.
            Dim PuntoRife_l As Integer = DX1
            Dim LarghezzaRife As Integer = DX2
            Dim AltezzaRife As Integer = DY1
            Dim DX_Fondo As Integer = LarghezzaRife / 10
            Dim PuntoRife_r As Integer = LarghezzaRife - DX_Fondo
            Dim DY_Coperchio As Integer = AltezzaRife / 3
            Dim DX_Coperchio As Integer = PuntoRife_r / 11
            Dim X() As Integer = {PuntoRife_l, PuntoRife_l + LarghezzaRife, _
                                  PuntoRife_l + LarghezzaRife, _
                                  PuntoRife_l + PuntoRife_r, _
                                  PuntoRife_l + PuntoRife_r - DX_Coperchio, _
                                  PuntoRife_l + DX_Fondo + DX_Coperchio, _
                                  PuntoRife_l + DX_Fondo, _
                                  PuntoRife_l, _
                                  PuntoRife_l}
            Dim Y() As Integer = {AltezzaRife, _
                                AltezzaRife, _
                                -AltezzaRife, _
                                -AltezzaRife, _
                                -AltezzaRife - DY_Coperchio, _
                                -AltezzaRife - DY_Coperchio, _
                                -AltezzaRife, _
                                -AltezzaRife, _
                                AltezzaRife}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            ' The last point repeats (33,45), so DrawLines closes the outline without DrawPolygon.
            Grafico.DrawLines(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' spruzzatori
        Try
            ' DX = 264 / 3.2 = 82.5, rounded half to even to 82, so the nozzle box spans x 115 to
            ' 215, y -135 to -99 (height 90 / 2.5 = 36).
            Dim DX As Integer = DX2 / 3.2   'distanza dal lato sinistro del rettangolo
            Dim Ugello As New Rectangle : Ugello.X = DX1 + DX : Ugello.Y = -DY1 - DY2 : Ugello.Width = DX2 - 2 * DX : Ugello.Height = DY2 / 2.5
            Grafico.DrawRectangle(PennaBlu, Ugello)
        Catch ex As Exception
            ShowError()
        End Try
        Try
            ' The pipe starts at the basin bottom (Vapore_Y = -45 - 15 = -60) at x 297 - 264 / 4.8
            ' = 242, and runs down to y -45 - 90 + 18 = -117.
            Dim Vapore_L As Integer = DX1 + DX2 / 10   'Punto sinistro vapore
            Dim Vapore_Y As Integer = -DY1 - DY1 / 3  'Punto estremo vapore
            Dim Vapore_X As Integer = _BaseQuadro - 2 * Vapore_L  'Dimensione orizzontale vapore
            Dim Vapore_H As Integer = _AltezzaQuadro / 6  'Dimensione verticale vapore
            Dim DX_Solido As Integer = DX2 / 3.2
            Punti(0).X = DX1 + DX2 - DX2 / 4.8 : Punti(0).Y = Vapore_Y
            Punti(1).X = Punti(0).X : Punti(1).Y = -DY1 - DY2 + DY2 / 5
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            Punti(0).X = Punti(1).X : Punti(0).Y = Punti(1).Y : Punti(1).X = DX1 + DX2 - DX_Solido : Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            Punti(0).X = DX1 + DX_Solido : Punti(0).Y = Punti(1).Y : Punti(1).X = DX1 + DX2 / 4.8 : Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            Dim DiamFrecc As Integer = 26   'Diametro freccia
            ' The riser from (88,-117) stops at y -100, the bottom of the 26 px pump circle.
            Punti(0).X = Punti(1).X : Punti(0).Y = Punti(1).Y : Punti(1).X = Punti(0).X : Punti(1).Y = Punti(0).Y + 30 - DiamFrecc / 2
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            Dim EllipseR As New RectangleF
            ' The circle box starts at (75,-100), so the circle spans y -100 to -74 and is centred
            ' on x 88.
            EllipseR.X = Punti(1).X - DiamFrecc / 2 : EllipseR.Y = Punti(0).Y + 30 - DiamFrecc / 2
            EllipseR.Width = DiamFrecc : EllipseR.Height = EllipseR.Width
            Grafico.DrawEllipse(Penna2, EllipseR)
            ' Vapore_X is reused as a fixed 110 px riser length. It runs from the top of the
            ' circle (-74) up to y 36, just inside the casing top at 45.
            Vapore_X = 110
            Punti(0).X = Punti(1).X : Punti(0).Y = Punti(1).Y + DiamFrecc : Punti(1).Y = Punti(0).Y + Vapore_X
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            ' Riempimento freccia
            Dim AngoloRad As Single = Math.PI / 3 / 2
            Dim dx As Single = EllipseR.Height * Math.Cos(AngoloRad) * Math.Sin(AngoloRad)
            Dim DY As Single = EllipseR.Height * Math.Cos(AngoloRad) ^ 2
            Dim Quarta(2) As Point
            Quarta(0).X = EllipseR.X + EllipseR.Width / 2 : Quarta(0).Y = EllipseR.Y + EllipseR.Height
            Quarta(1).X = Quarta(0).X + dx : Quarta(1).Y = Quarta(0).Y - DY
            Quarta(2).X = Quarta(0).X - dx : Quarta(2).Y = Quarta(1).Y
            Grafico.FillPolygon(Brushes.Black, Quarta)
        Catch ex As Exception
            ShowError()
        End Try
        ' Zig Zag canale vapore
        Try
            ' Three chevrons start at the riser top (88,36). The yy entries give tips at y 31, 0
            ' and -31, so the middle one stays at ±10 around the axis, and the outer ones mirror
            ' each other about it.
            Dim ULX As Integer = Punti(1).X : Dim ULY As Integer = Punti(1).Y
            Dim AltezzaZ As Integer = 10
            Dim largh As Integer = 10
            Dim C As Integer = 50
            Dim xx() As Integer = {ULX - 10, ULX, ULX - 10, ULX - 10, ULX, ULX - 10, ULX - 10, ULX, ULX - 10}
            Dim yy() As Integer = {ULY + 5, ULY - 5, ULY - 15, 10, 0, -10, _
                                   0 - ULY + 15, 0 - ULY + 5, 0 - ULY - 5}
            ' Step 3 takes the points in groups of three, one chevron per group.
            For i As Integer = 0 To 6 Step 3
                Dim PuntiZ(2) As Point
                PuntiZ(0).X = xx(0 + i) : PuntiZ(0).Y = yy(0 + i)
                PuntiZ(1).X = xx(1 + i) : PuntiZ(1).Y = yy(1 + i)
                PuntiZ(2).X = xx(2 + i) : PuntiZ(2).Y = yy(2 + i)
                Grafico.DrawLines(Penna2, PuntiZ)
            Next
        Catch ex As Exception
            ShowError()
        End Try
        'Canaletta
        Try
            ' Wavy channel near the bottom of the frame. lb = 66, dxPasso = 7, LSx = 165 - 31.43 →
            ' 134, H = 119 and h_c = 40. The line drops from y -159 to -119, waves between -112
            ' and -126 every 14 px, and ends back at -159 at x 197.
            Dim lb As Integer = _BaseQuadro / 5, dxPasso As Integer = lb / 10, da As Integer = lb - dxPasso
            Dim LSx As Integer = _BaseQuadro / 2 - lb / 2.1, H As Integer = _AltezzaQuadro / 2.1
            Dim h_c As Integer = H / 3, dxOnda As Integer = dxPasso * 2
            Dim dx3 As Integer = dxOnda / 2, dyOnda As Integer = dxOnda / 2
            Dim dx2_2 As Integer = dxOnda * 2, dx2_3 As Integer = dxOnda * 3, dx2_4 As Integer = dxOnda * 4
            Dim C As Integer = 50
            Dim x() As Integer = {LSx, LSx, LSx + dyOnda, LSx + dxOnda, LSx + dx2_2, LSx + dx2_3, LSx + dx2_4, LSx + dx2_4 + dyOnda, LSx + dx2_4 + dyOnda}
            Dim y() As Integer = {-H - h_c, -H, -H + dx3, -H - dx3, -H + dx3, -H - dx3, -H + dx3, -H, -H - h_c}
            Dim PointC(x.Count - 1) As Point
            For i As Integer = 0 To x.Count - 1
                PointC(i).X = x(i)
                PointC(i).Y = y(i)
            Next
            Grafico.DrawLines(Penna1, PointC)
        Catch ex As Exception
            ShowError()
        End Try
        ' frecce
        Dim PenFreccie As New Pen(Color.Black, 3)
        PenFreccie.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        PenFreccie.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' punto 1 freccia in entrata
        Dim Xa1 As Integer = DX2 / 4
        Punti(0).X = 0 : Punti(0).Y = 0
        DatiLinea(Punti(0), Punti(1), 0, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' freccia punto 2
        Punti(0).X = DX1 + DX2 - Xa1 / 2
        Punti(1).Y = 0
        DatiLinea(Punti(0), Punti(1), 0, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        'freccia acqua di reintegro
        Xa1 = DX2 / 10
        ' Makeup arrow at y -45 - 90 / 7 ≈ -58, from x 0 to 26 (264 / 10 = 26.4 rounded).
        Punti(0).X = 0 : Punti(0).Y = 0 - DY1 - DY2 / 7
        DatiLinea(Punti(0), Punti(1), 0, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' Freccia acqua spruzzata
        Xa1 = DX2 / 7
        Punti(0).X = DX2 / 1.7
        Punti(0).Y = 0 - DY2 - DY2 / 2.5
        ' At -75° with length 38, cos ≈ 0.259 and sin ≈ -0.966, so (155,-126) goes to (165,-163),
        ' pointing down toward the channel. The second pair is drawn with its points swapped, so
        ' its arrow points back up to (176,-126).
        DatiLinea(Punti(0), Punti(1), -75, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        Punti(0).X = DX2 / 1.5
        DatiLinea(Punti(0), Punti(1), -75, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(1), Punti(0))
        '
        'linee livello acqua bacino
        Penna1.DashStyle = Drawing2D.DashStyle.Solid
        Penna1.Width = 0
        ' Three water-level strokes step upward and get wider, like the sloping basin walls. They
        ' run (77,-56)→(253,-56), then (68,-52)→(259,-52), then (62,-48)→(266,-48); the half
        ' values -51.5 and -47.5 round to even.
        Dim XT As Integer = DX1 + DX2 / 6
        Dim YT As Integer = 0 - DY1 - DY2 / 8
        Punti(0).X = XT
        Punti(0).Y = YT
        Punti(1).X = XT + DX2 / 1.5
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        Punti(0).X = Punti(0).X - 9
        Punti(0).Y = Punti(0).Y + DY2 / 20
        Punti(1).X = XT + DX2 / 1.45
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        Punti(0).X = Punti(0).X - 6
        Punti(0).Y = Punti(0).Y + DY2 / 20
        Punti(1).X = XT + DX2 / 1.4
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        'valvola acqua di reintegro
        Try

            Penna1.Width = 1
            ' The valve sits on the makeup line: a pipe from (0,-58) to (29,-58), two back-to-back
            ' triangles that meet at x 36, and a pipe on from 43 to 76.
            Punti(0).X = 0
            Punti(0).Y = 0 - DY1 - DY2 / 7
            Punti(1).X = Punti(0).X + DX2 / 9
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            Dim Xt1 As Integer = Punti(1).X : Dim DXt1 As Integer = 7 : Dim Yt1 As Integer = Punti(1).Y : Dim DYt1 As Integer = 6
            DisegnaTriangolo(Xt1, Yt1, DXt1, DYt1, Penna2, Grafico, 0)
            DisegnaTriangolo(Xt1 + DXt1, Yt1, DXt1, DYt1, Penna2, Grafico, 1)
            Punti(0).X = Punti(1).X + 2 * DXt1
            Punti(1).X = Punti(0).X + DX2 / 8
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
        Catch ex As Exception
            ShowError()
        End Try
        ' linee tratteggiate ausiliarie
        Dim dashValues1() As Single = {6, 5, 6, 5}
        Penna1.Width = 0
        Penna1.DashPattern = dashValues1
        ReDim Punti(1)
        Punti(0).X = DX1 + DX2 / 40
        Punti(0).Y = 0 - DY1 - DY2 / 20
        Punti(1).X = Punti(0).X : Punti(1).Y = DY1 + DY2 / 10
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        Punti(0).X = DX1 + DX2 - DX2 / 40
        Punti(1).X = Punti(0).X
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        '
        Punti(0).X = DX2 / 10.2
        Punti(0).Y = 0 - DY2 / 1.2
        Punti(1).X = Punti(0).X : Punti(1).Y = Punti(0).Y + DY2 / 2.5
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        '
        Punti(0).X = DX2 / 3.9
        Punti(0).Y = 0 - DY2 / 1.3
        Punti(1).X = Punti(0).X + DX2 / 1.4
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        ' Flips Y back so text draws upright. The translation stays, so from here on positive Y is
        ' below the axis and the label Y values are in that screen-down sense.
        Grafico.ScaleTransform(1, -1)

        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        ' Punto 1 sits at (26.4,-67.5), above the inlet on screen; Punto 2 uses the same Y near
        ' the outlet.
        rect.X = DX1 - DX2 / 40
        rect.Y = 0 - DY1 - DY2 / 4
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        '
        rect.X = DX1 + DX2 - DX2 / 10
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Height = 45
        rect.Width = 65
        ' These labels use fixed Y offsets (73, 60, 32) together with X values scaled from DX2, so
        ' text and drawing stay aligned only for frames near the default size.
        rect.X = 0
        rect.Y = 73
        Contenuto = "Acqua Reintegro - Punto Ex"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)

        rect.Width = 150
        rect.X = DX2 / 1.4
        rect.Y = DY2 * 1.7
        Contenuto = "Potenza Scambiata - Q"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)

        rect.Width = 60
        rect.Height = 60
        rect.X = DX2 - DX2 / 23
        rect.Y = 60
        Contenuto = "Acqua Ricircolo - Iniettata - Punti I - b"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 180
        rect.Height = 60
        rect.X = DX2 - DX2 / 1.7
        rect.Y = 32
        Contenuto = "Acqua bacino - Punto b"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        Penna1.Dispose()
        Penna2.Dispose()
        Penna3.Dispose()
        PenFreccie.Dispose()
        formato1.Dispose()

    End Sub
    '
    Friend Sub UmidificazioneAcquaSpruzzatoriVapore(ByRef Grafico As Graphics, ByVal _BaseQuadro As Integer, ByVal _AltezzaQuadro As Integer)
        ' Same frame, casing and flipped axis as UmidificazioneAcquaSpruzzatori, but water comes
        ' in as steam through a lance, with no pump or spray arrows. The figures below use 330 x
        ' 250.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Dim FattoreForma As Single = _BaseQuadro / _AltezzaQuadro
        Try
            Grafico.TranslateTransform(0, _AltezzaQuadro / 3.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Grafico.ScaleTransform(1, -1)
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim Penna1 As New Pen(Color.Black, 1)
        Dim Penna2 As New Pen(Color.Black, 2)
        Dim Penna3 As New Pen(Color.Black, 1)
        Penna3.DashPattern = dashValues
        Dim Punti(1) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = _BaseQuadro : Punti(1).Y = 0
        Grafico.DrawLine(Penna3, Punti(0), Punti(1))

        Dim DX1 As Integer = _BaseQuadro / 5 / 2
        ' DX1 = 33, DX2 = 264, DY1 = 45 and DY2 = 90, the same as in the spray routine.
        Dim DX2 As Integer = _BaseQuadro - 2 * DX1
        '
        Dim DY1 As Integer = _AltezzaQuadro / 5.5
        Dim DY2 As Integer = 2 * DY1

        ' Pentola
        Try
            Dim PuntoRife_l As Integer = DX1
            Dim LarghezzaRife As Integer = DX2
            Dim AltezzaRife As Integer = DY1
            Dim DX_Fondo As Integer = LarghezzaRife / 10
            Dim PuntoRife_r As Integer = LarghezzaRife - DX_Fondo
            Dim DY_Coperchio As Integer = AltezzaRife / 3
            Dim DX_Coperchio As Integer = PuntoRife_r / 11
            ' Only four X values are given, and the loop takes its length from X, so this is a
            ' plain closed rectangle from (33,45) to (297,-45).
            Dim X() As Integer = {PuntoRife_l, PuntoRife_l + LarghezzaRife, _
                                  PuntoRife_l + LarghezzaRife, _
                                  PuntoRife_l}
            Dim Y() As Integer = {AltezzaRife, _
                                AltezzaRife, _
                                -AltezzaRife, _
                                -AltezzaRife, _
                                -AltezzaRife}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' spruzzatori
        Dim Ugello As Rectangle
        Try
            Dim DX As Integer = DX2 / 3.2   'distanza dal lato sinistro del rettangolo
            ' The nozzle box is the same as in the spray routine: x 115 to 215, y -135 to -99.
            Ugello = New Rectangle : Ugello.X = DX1 + DX : Ugello.Y = -DY1 - DY2 : Ugello.Width = DX2 - 2 * DX : Ugello.Height = DY2 / 2.5
            Grafico.DrawRectangle(PennaBlu, Ugello)
        Catch ex As Exception
            ShowError()
        End Try
        ' Kept as Single because it is reused below for the makeup-water height: 2 · -60 = -120.
        Dim Vapore_Y As Single = (-DY1 - DY1 / 3) 'Punto estremo vapore
        Try
            Dim Vapore_L As Integer = DX1 + DX2 / 10   'Punto sinistro vapore
            Dim Vapore_YInt As Integer = Vapore_Y
            Dim Vapore_X As Integer = _BaseQuadro - 2 * Vapore_L  'Dimensione orizzontale vapore
            Dim Vapore_H As Integer = _AltezzaQuadro / 6  'Dimensione verticale vapore
            Dim DX_Solido As Integer = DX2 / 3.2
            ' The steam pipe starts at (215,-117) and runs right to 215 + 82 / 3.5 ≈ 238. It then
            ' rises by 82 · 1.9 = 155.8 to y 39, just under the casing top.
            Punti(0).X = DX1 + DX2 - DX_Solido
            Punti(0).Y = (-DY1) - DY2 + DY2 / 5
            Punti(1).X = Punti(0).X + DX_Solido / 3.5
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            '
            Punti(0).X = Punti(1).X : Punti(0).Y = Punti(1).Y : Punti(1).X = Punti(0).X : Punti(1).Y = Punti(1).Y + DX_Solido * 1.9
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            ' zig zag vapore
            Try
                ' Chevrons hang from 8 px below the lance top (238,31). Their tips sit at y 26, 0
                ' and -26, and the middle one is fixed at ±10 as in the spray routine.
                Dim DiamFrecc As Integer = 8
                Dim xP As Integer = Punti(1).X
                Dim yP As Integer = Punti(1).Y - DiamFrecc
                Dim X() As Integer = {xP - 10, xP, xP - 10, xP - 10, xP, xP - 10, xP - 10, xP, xP - 10}
                Dim Y() As Integer = {yP + 5, yP - 5, yP - 15, +10, +0, -10, 0 - yP + 15, 0 - yP + 5, 0 - yP - 5}
                For i As Integer = 0 To 6 Step 3
                    Dim PuntoB(2) As Point
                    PuntoB(0).X = X(0 + i)
                    PuntoB(0).Y = Y(0 + i)
                    PuntoB(1).X = X(1 + i)
                    PuntoB(1).Y = Y(1 + i)
                    PuntoB(2).X = X(2 + i)
                    PuntoB(2).Y = Y(2 + i)
                    Grafico.DrawLines(Penna2, PuntoB)
                Next
            Catch ex As Exception
                ShowError()
            End Try

        Catch ex As Exception
            ShowError()
        End Try

        Try
            ' The same wavy channel as in the spray routine, with the same numbers.
            Dim lb As Integer = _BaseQuadro / 5, dxPasso As Integer = lb / 10, da As Integer = lb - dxPasso
            Dim LSx As Integer = _BaseQuadro / 2 - lb / 2.1, H As Integer = _AltezzaQuadro / 2.1
            Dim h_c As Integer = H / 3, dxOnda As Integer = dxPasso * 2
            Dim dx3 As Integer = dxOnda / 2, dyOnda As Integer = dxOnda / 2
            Dim dx2_2 As Integer = dxOnda * 2, dx2_3 As Integer = dxOnda * 3, dx2_4 As Integer = dxOnda * 4
            Dim C As Integer = 50
            Dim x() As Integer = {LSx, LSx, LSx + dyOnda, LSx + dxOnda, LSx + dx2_2, LSx + dx2_3, LSx + dx2_4, LSx + dx2_4 + dyOnda, LSx + dx2_4 + dyOnda}
            Dim y() As Integer = {-H - h_c, -H, -H + dx3, -H - dx3, -H + dx3, -H - dx3, -H + dx3, -H, -H - h_c}
            Dim PointC(x.Count - 1) As Point
            For i As Integer = 0 To x.Count - 1
                PointC(i).X = x(i)
                PointC(i).Y = y(i)
            Next
            Grafico.DrawLines(Penna1, PointC)
        Catch ex As Exception
            ShowError()
        End Try
        '
        Dim Y_AriaSecca As Integer = 2 * Vapore_Y

        ' frecce
        Dim PenFreccie As New Pen(Color.Black, 3)
        PenFreccie.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        PenFreccie.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' punto 1 freccia in entrata
        Dim Xa1 As Integer = DX2 / 4
        Punti(0).X = 0 : Punti(0).Y = 0
        DatiLinea(Punti(0), Punti(1), 0, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' freccia punto 2
        Punti(0).X = DX1 + DX2 - Xa1 / 2
        Punti(1).Y = 0
        DatiLinea(Punti(0), Punti(1), 0, Xa1)

        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        'freccia acqua di reintegro
        Xa1 = DX2 / 10
        Punti(0).X = 0 : Punti(0).Y = Y_AriaSecca
        DatiLinea(Punti(0), Punti(1), 0, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' Freccia vapore
        Xa1 = DX2 / 6
        Punti(0).X = DX2 / 1.6
        Punti(0).Y = 0 - DY2 - DY2 / 2.5
        DatiLinea(Punti(0), Punti(1), -75, Xa1)
        Grafico.DrawLine(PenFreccie, Punti(1), Punti(0))
        'valvola acqua di reintegro

        Try

            Penna1.Width = 1
            ' The valve line starts at the casing edge x 33, not at 0. The triangles meet at x 69
            ' and the pipe continues from 76 to 114.
            Punti(0).X = DX1
            Punti(0).Y = Y_AriaSecca
            Punti(1).X = Punti(0).X + DX2 / 9
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
            Dim Xt1 As Integer = Punti(1).X : Dim DXt1 As Integer = 7 : Dim Yt1 As Integer = Punti(1).Y : Dim DYt1 As Integer = 6
            DisegnaTriangolo(Xt1, Yt1, DXt1, DYt1, Penna2, Grafico, 0)
            DisegnaTriangolo(Xt1 + DXt1, Yt1, DXt1, DYt1, Penna2, Grafico, 1)
            Punti(0).X = Punti(1).X + 2 * DXt1
            Punti(1).X = Punti(0).X + DX2 / 7
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(Penna2, Punti(0), Punti(1))
        Catch ex As Exception
            ShowError()
        End Try
        Dim dashValues1() As Single = {6, 5, 6, 5}
        Penna1.Width = 0
        Penna1.DashPattern = dashValues1
        ReDim Punti(1)
        Punti(0).X = DX1 + DX2 / 40
        Punti(0).Y = 0 - DY1 - DY2 / 20
        Punti(1).X = Punti(0).X : Punti(1).Y = DY1 + DY2 / 10
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        Punti(0).X = DX1 + DX2 - DX2 / 40
        Punti(1).X = Punti(0).X
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        '
        Punti(0).X = DX2 / 7
        Punti(0).Y = 0 - DY2 * 1.5
        Punti(1).X = Punti(0).X : Punti(1).Y = Punti(0).Y + DY2 / 2.5
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        '
        Punti(0).X = DX2 / 1.19
        Punti(0).Y = 0 - DY2 / 1.5
        Punti(1).X = Punti(0).X + DX2 / 8
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        ' scale
        Grafico.ScaleTransform(1, -1)
        '
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = DX1 - DX2 / 45
        rect.Y = 0 - DY1 - DY2 / 4
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        '
        rect.X = DX1 + DX2 - DX2 / 10
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Height = 45
        rect.Width = 98
        rect.X = 0
        ' The fixed label rows at y 135 and 153 line up with the lower makeup pipe at the default
        ' size.
        rect.Y = 135
        Contenuto = "Acqua Reintegro - Punto Ex"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 150
        rect.X = DX2 / 1.45
        rect.Y = 153
        Contenuto = "Potenza Scambiata - Q"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 50
        rect.Height = 30
        rect.X = DX2 - DX2 / 3.0
        rect.Y = 50
        Contenuto = "Punto I"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 80
        rect.Height = 60
        rect.X = DX2 - DX2 / 2.9
        rect.Y = 14
        Contenuto = "Vapor d'acqua"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        Penna1.Dispose()
        Penna2.Dispose()
        Penna3.Dispose()
        PenFreccie.Dispose()
        formato1.Dispose()
    End Sub
    '
    Friend Sub Umidifica_conAcquaLiquida(ByRef Grafico As Graphics)
        ' Draws adiabatic humidification: a duct over a wide liquid-water basin, with inlet,
        ' outlet and makeup arrows, a valve, and Acqua and Ex labels.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Try
            ' The origin is 5 px right and the stored height / 2.5 down, with Y pointing down, as
            ' in RaffreddaeDeumidifica.
            Grafico.TranslateTransform(5, Altezza / 2.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        Try
            Dim DX1 As Integer = 20
            Dim DX2 As Integer = 280
            ' Ten vertices: the casing x 20..300, y -60..60, and below it a basin that narrows
            ' from (255,70) and (65,70) to a flat bottom from x 80 to 240 at y 100.
            Dim X() As Integer = {DX1, DX1 + DX2, DX1 + DX2, DX1 + DX2 - 40, DX1 + DX2 - 45, DX1 + DX2 - 60, _
                                    DX1 + 60, DX1 + 45, DX1 + 40, DX1}
            Dim Y() As Integer = {-60, -60, 60, 60, 70, _
                                  100, 100, 70, 60, 60}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(1) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        ' The axis ends 20 px short of the stored width.
        Punti(1).X = Base - 20 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim Frecce As Integer = 70
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' DatiLinea with angle 0 sets Punti(1) 70 px right of Punti(0), giving (0,0)→(70,0) and
        ' then (250,0)→(320,0).
        DatiLinea(Punti(0), Punti(1), 0, Frecce)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        Punti(0).X = 250
        DatiLinea(Punti(0), Punti(1), 0, Frecce)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        Frecce = 30
        ' The makeup arrow runs from (-1,86) to (29,86). The 10 px end set on the next lines is
        ' replaced by DatiLinea.
        Punti(0).X = -1 : Punti(0).Y = 90 - 4
        Punti(1).X = Punti(0).X + 10
        Punti(1).Y = Punti(0).Y
        DatiLinea(Punti(0), Punti(1), 0, Frecce)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        ' Solid one-pixel strokes from y 70 to 95 fill the basin as water lines; the one at y 76
        ' is marked as the condensing line.
        Punti(0).X = 255
        Punti(0).Y = 70
        Punti(1).X = 65
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 66
        Punti(0).Y = 75
        Punti(1).X = 105
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 110
        Punti(0).Y = 78
        Punti(1).X = 195
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        'linea condensante
        Punti(0).X = 210
        Punti(0).Y = 90 - 14
        Punti(1).X = 250
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 101
        Punti(0).Y = 91
        Punti(1).X = 195
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 190
        Punti(0).Y = 83
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 75
        Punti(0).Y = 87
        Punti(1).X = 170
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 160
        Punti(0).Y = 95
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Try

            ' Valve on the makeup pipe: line (30,86)–(45,86), triangles meeting at x 52, and a
            ' line from 59 to 74. A failure here is ignored and drawing goes on with the next
            ' section.
            blackPen.Width = 1
            Punti(0).X = 30
            Punti(0).Y = 90 - 4
            Punti(1).X = Punti(0).X + 15
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
            Dim Xt1 As Integer = Punti(1).X : Dim DXt1 As Integer = 7 : Dim Yt1 As Integer = Punti(0).Y : Dim DYt1 As Integer = 6
            DisegnaTriangolo(Xt1, Yt1, DXt1, DYt1, blackPen, Grafico, 0)
            DisegnaTriangolo(Xt1 + DXt1, Yt1, DXt1, DYt1, blackPen, Grafico, 1)
            '
            Punti(0).X = Punti(1).X + 2 * DXt1
            Punti(0).Y = 90 - 4
            Punti(1).X = Punti(0).X + 15
            Punti(1).Y = Punti(0).Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Catch ex As Exception

        End Try
        '
        ' linee tratteggiate laterali
        Dim dashValues1() As Single = {6, 5, 6, 5}
        blackPen.Width = 0
        blackPen.DashPattern = dashValues1
        ReDim Punti(2)
        ' Dashed sections at x 30 and 290, and a short one at x 40 from y 65 to 105 marking the
        ' makeup entry point Ex.
        Punti(0).X = 30 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 290 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 40 : Punti(0).Y = 90 - 25
        Punti(1).X = 40 : Punti(1).Y = 105
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 10
        rect.Y = -90
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        '
        rect.X = 270
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 0
        rect.Y = 70
        Contenuto = "Acqua"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)


        ' Ex is written under that dashed marker, 5 px to its left.
        rect.X = 40 - 5
        rect.Y = 90 + 15
        Contenuto = "Ex"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        blackPen.Dispose()
        penna.Dispose()
        formato1.Dispose()
    End Sub
    ' 
    Friend Sub RettaCarichiAmbiente(ByRef Grafico As Graphics, ByVal _BaseQuadro As Integer, ByVal _AltezzaQuadro As Integer)
        ' Draws the room-load diagram: a room with air entering on the left and leaving on the
        ' right, and pairs of 60° arrows for latent and sensible heat gains and losses. Sizes come
        ' from the frame arguments; the figures use 330 x 250.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Dim FattoreForma As Single = _BaseQuadro / _AltezzaQuadro
        Try
            ' The origin goes to half the frame height and Y is flipped, so positive Y is above
            ' the axis until the second ScaleTransform.
            Grafico.TranslateTransform(0, _AltezzaQuadro / 2)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Grafico.ScaleTransform(1, -1)
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(1) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = _BaseQuadro : Punti(1).Y = 0
        '
        Dim Penna1 As New Pen(Color.Black, 1)
        Dim Penna2 As New Pen(Color.Black, 2)
        ' DX1 = 330 / 35 ≈ 9.43, stored as 9, and DX2 = 27. DY1 = 250 / 20 = 12.5, which rounds
        ' half to even to 12.
        Dim DX1 As Integer = _BaseQuadro / 35
        Dim DX2 As Integer = 3 * DX1
        Dim XI As Integer = 0
        Dim DY1 As Integer = _AltezzaQuadro / 20
        Dim XIF As Integer = _BaseQuadro - DX1
        Dim YIF As Integer = _AltezzaQuadro / 2 - DY1
        '
        Try
            Dim LSx As Integer = DX2 + DX1, LareRoom As Integer = DX1, AltezzaRife As Integer = DY1 * 4
            Dim DX_Fondo As Integer = LareRoom / 10
            Dim PuntoRife_r As Integer = LareRoom - DX_Fondo
            Dim DY_Coperchio As Integer = AltezzaRife / 3
            Dim DX_Coperchio As Integer = PuntoRife_r / 11
            ' Thirteen vertices trace the room from x 36 to 279 and y -96 to 96. An inlet stub
            ' sticks out left (x 18..36, y 24..72) and an outlet stub right (x 279..297, y
            ' -72..-24); the outline closes back at (36,0).
            Dim X() As Integer = {LSx, LSx, _
                                  LSx - DX1 * 2, LSx - DX1 * 2, _
                                  LSx, LSx, _
                                  LSx + 27 * DX1, LSx + 27 * DX1, _
                                  LSx + 29 * DX1, LSx + 29 * DX1, _
                                  LSx + 27 * DX1, LSx + 27 * DX1, _
                                  LSx}
            Dim Y() As Integer = {0, DY1 * 2, _
                                  DY1 * 2, DY1 * 6, _
                                  DY1 * 6, DY1 * 8, _
                                  DY1 * 8, 0 - DY1 * 2, _
                                  0 - DY1 * 2, 0 - DY1 * 6, _
                                  0 - DY1 * 6, 0 - DY1 * 8, _
                                  0 - DY1 * 8}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' linee tratteggiate
        Dim dashValues1() As Single = {6, 5, 6, 5}
        Penna1.Width = 0
        Penna1.DashPattern = dashValues1
        ReDim Punti(1)
        ' Dashed sections across the inlet (x 27, y 12..84) and the outlet (x 288, y -12..-84).
        Punti(0).X = DX2 : Punti(0).Y = DY1
        Punti(1).X = Punti(0).X : Punti(1).Y = Punti(0).Y + 6 * DY1
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))
        Punti(0).X = DX2 + 28 * DX1 + DX1 : Punti(0).Y = 0 - DY1
        Punti(1).X = Punti(0).X : Punti(1).Y = Punti(0).Y - 6 * DY1
        Grafico.DrawLine(Penna1, Punti(0), Punti(1))

        Dim PenFreccie As New Pen(Color.Black, 3)
        PenFreccie.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        PenFreccie.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' Every arrow here is 4 · DX1 = 36 px long.
        Dim Fre As Integer = 4 * DX1
        '  linea punta freccia in dentro
        Punti(0).X = DX2 - 2.2 * DX1
        Punti(0).Y = 4 * DY1
        DatiLinea(Punti(0), Punti(1), 0, Fre)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' linea punta freccia in fuori
        Punti(0).X = DX2 + 26 * DX1 + 0.9 * DX1
        Punti(0).Y = 0 - 4 * DY1
        DatiLinea(Punti(0), Punti(1), 0, Fre)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' Genera la punta della freccia Qsens  in dentro
        Punti(0).X = DX2 + 9 * DX1
        Punti(0).Y = 6.5 * DY1
        DatiLinea(Punti(0), Punti(1), 60, Fre, 1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        ' Freccia Sensibile in fuori
        Punti(0).X = DX2 + 10 * DX1
        Punti(0).Y = 6.5 * DY1
        DatiLinea(Punti(0), Punti(1), 60, Fre, -1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        'punta della freccia Qlatent dentro
        Punti(0).X = DX2 + 19 * DX1
        Punti(0).Y = 6.5 * DY1
        DatiLinea(Punti(0), Punti(1), 60, Fre, 1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))
        'Freccia esterna diagonale Qlat
        Punti(0).X = DX2 + 20 * DX1
        Punti(0).Y = 6.5 * DY1
        DatiLinea(Punti(0), Punti(1), 60, Fre, -1)
        Grafico.DrawLine(PenFreccie, Punti(0), Punti(1))

        ' Flips Y back for text: labels above the axis now use negative Y, e.g. Punto 2 at -3.9 ·
        ' 12 = -46.8 near the inlet.
        Grafico.ScaleTransform(1, -1)
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 80
        rect.X = DX2 - DX1 / 45
        rect.Y = -3.9 * DY1
        Dim Contenuto As String = "Punto 2 (Im) "
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Y = 2.5 * DY1
        rect.X = DX2 + 21 * DX1
        Contenuto = "Punto 1 (Am)"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Height = 45
        rect.Width = 70
        rect.X = 10 * DX1
        rect.Y = -6.3 * DY1
        Contenuto = "Potenza Latente QL"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        '
        rect.Width = 80
        rect.X = 20 * DX1
        rect.Y = -6.3 * DY1
        Contenuto = "Potenza Sensibile  QS"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)

        rect.Width = 60
        rect.Height = 30
        rect.X = 15 * DX1
        rect.Y = 0
        Contenuto = "Ambiente"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)
        rect.Width = 70
        rect.Height = 20
        rect.X = 24.8 * DX1
        rect.Y = -9.1 * DY1
        ' Plus and minus signs at y -109.2 go above the arrow ends. Their X values (24.8 and 22.1
        ' DX1, then 14.5 and 12 DX1) match the latent and sensible pairs.
        Contenuto = "+"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 70
        rect.Height = 20
        rect.X = 22.1 * DX1
        rect.Y = -9.1 * DY1
        Contenuto = "-"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        '

        rect.Width = 20
        rect.Height = 20
        rect.X = 14.5 * DX1
        rect.Y = -9.1 * DY1
        Contenuto = "+ "
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Width = 20
        rect.Height = 20
        rect.X = 12 * DX1
        rect.Y = -9.1 * DY1
        Contenuto = "-"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        blackPen.Dispose()
        Penna1.Dispose()
        Penna2.Dispose()
        PenFreccie.Dispose()
        formato1.Dispose()
    End Sub
    '
    Friend Sub Impianto(ByRef Grafico As Graphics, ByVal _BaseQuadro As Integer, ByVal _AltezzaQuadro As Integer)
        ' Draws the plant layout: a room (INT), an air handling unit (UTA), outdoor air (EST),
        ' recirculation and supply paths, and flow labels. The figures use 330 x 250.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Dim FattoreForma As Single = _BaseQuadro / _AltezzaQuadro
        Try
            ' Translating by the full height and then flipping puts y = 0 on the bottom edge with
            ' Y growing upward, so the room and the unit stack from the bottom.
            Grafico.TranslateTransform(0, _AltezzaQuadro)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Grafico.ScaleTransform(1, -1)
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim BluePen As New Pen(Color.Blue, 1)
        BluePen.DashPattern = dashValues
        Dim Penna1 As New Pen(Color.Black, 1)
        Dim Penna2 As New Pen(Color.Black, 2)
        ' DX1 = 9, DX2 = 27 and DY1 = 12, as in RettaCarichiAmbiente. Room and unit share LSx =
        ' 135 and width 126.
        Dim DX1 As Integer = _BaseQuadro / 35
        Dim DX2 As Integer = 3 * DX1
        Dim XI As Integer = 0
        Dim DY1 As Integer = _AltezzaQuadro / 20
        Dim XIF As Integer = _BaseQuadro - DX1
        Dim YIF As Integer = _AltezzaQuadro / 2 - DY1
        '
        Dim LarghezzaRect As Integer = DX1 * 14
        Dim AltezzaRect As Integer = DX1 * 7
        Dim LSx As Integer = DX1 * 15
        ' recinto 1
        Try
            ' Room box from y 24 to 108.
            Dim RectI As New Rectangle
            RectI.X = LSx
            RectI.Y = DY1 * 2
            RectI.Height = DY1 * 7
            RectI.Width = LarghezzaRect
            Grafico.DrawRectangle(PennaBlu, RectI)
        Catch ex As Exception

            ShowError()
        End Try
        ' recinto 2
        Try
            ' The unit box from y 144 to 216 is drawn with the dashed blue pen to set it apart
            ' from the room.
            Dim RectI As New Rectangle
            RectI.X = LSx
            RectI.Y = DY1 * 12
            RectI.Height = DY1 * 6
            RectI.Width = LarghezzaRect
            Grafico.DrawRectangle(BluePen, RectI)
        Catch ex As Exception
            ShowError()
        End Try

        Dim PenNuvola As New Pen(Color.Black, 3)
        PenNuvola.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        PenNuvola.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        '
        Dim PointX(1) As Point, Raggio As Integer = DX1
        ' Outdoor air: DX2 / 2 = 13.5 rounds to 14, so the arrow runs (14,180)→(50,180). It enters
        ' a circle of radius 9 spanning x 50..68, then continues from 68 to the unit's left edge
        ' at 135.
        PointX(0).X = DX2 / 2
        PointX(0).Y = DY1 * 15
        PointX(1).X = PointX(0).X + 4 * DX1
        PointX(1).Y = PointX(0).Y
        '
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        Dim Rect12 As New RectangleF
        Rect12.Height = Raggio * 2
        Rect12.Width = Raggio * 2
        Rect12.X = PointX(1).X
        Rect12.Y = PointX(1).Y - Raggio
        Grafico.DrawEllipse(PenNuvola, Rect12)
        '
        PointX(0).X = PointX(1).X + 2 * Raggio
        PointX(1).X = DX1 * 15
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))

        ' Swapping the caps puts the arrowhead on the first point, so the lower run at y 66 points
        ' left: from the room to the circle, then out to x 14 as exhaust.
        PenNuvola.EndCap = System.Drawing.Drawing2D.LineCap.Flat
        PenNuvola.StartCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor

        PointX(0).X = DX2 / 2
        PointX(0).Y = DY1 * 5.5
        PointX(1).X = PointX(0).X + 4 * DX1
        PointX(1).Y = PointX(0).Y
        '
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        Rect12.X = PointX(1).X
        Rect12.Y = PointX(1).Y - Raggio
        Grafico.DrawEllipse(PenNuvola, Rect12)
        '
        PointX(0).X = PointX(1).X + 2 * Raggio
        PointX(1).X = DX1 * 15
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        ' The recirculation link between the two circles runs at x 13.5 + 36 + 9 = 58.5, rounded
        ' to 58, from y 171 down to 75. With the start cap it points up into the outdoor-air
        ' circle.
        PointX(1).X = DX2 / 2 + 4 * DX1 + Raggio
        PointX(1).Y = DY1 * 5.5 + Raggio
        PointX(0).X = PointX(1).X
        PointX(0).Y = DY1 * 15 - Raggio
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        ''
        PenNuvola.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        PenNuvola.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        PointX(0).X = LSx + LarghezzaRect : PointX(0).Y = DY1 * 15
        PointX(1).X = PointX(0).X + 4 * DX1 : PointX(1).Y = PointX(0).Y
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        PointX(0).X = PointX(1).X : PointX(0).Y = PointX(1).Y : PointX(1).Y = PointX(0).Y - DY1 * 10.5
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        PointX(0).X = PointX(1).X : PointX(0).Y = PointX(1).Y : PointX(1).Y = PointX(0).Y
        'freccia verso sinistra
        PointX(1).X = PointX(0).X - 4 * Raggio
        Grafico.DrawLine(PenNuvola, PointX(0), PointX(1))
        ' Flips Y back for text; the labels use negative Y, counted up from the bottom edge.
        Grafico.ScaleTransform(1, -1)
        '
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 80
        rect.X = LSx + 4 * Raggio
        rect.Y = -DY1 * 5
        Dim Contenuto As String = "Ambiente"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = LSx + 5 * Raggio
        rect.Y = -DY1 * 7
        Contenuto = "INT"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = LSx + 5 * Raggio
        rect.Y = -DY1 * 15
        Contenuto = "UTA"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = Raggio / 1.5
        rect.Y = -DY1 * 17
        Contenuto = "EST"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = LSx - 6 * Raggio
        rect.Y = -DY1 * 18
        ' Portata Totale is written twice, beside the supply leaving the unit (y -216) and beside
        ' the return leaving the room (y -96).
        Contenuto = "Portata Totale"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        ' secondo testo
        rect.Y = -DY1 * 8
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = LSx - 14 * Raggio
        rect.Y = -DY1 * 10
        Contenuto = "Portata Ricircolo"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        rect.X = Raggio / 1.5
        rect.Y = -DY1 * 15
        Contenuto = "Portata Ricambio"
        Grafico.DrawString(Contenuto, _Font10, Brushes.Black, rect, formato1)
        blackPen.Dispose()
        BluePen.Dispose()
        Penna1.Dispose()
        Penna2.Dispose()
        PenNuvola.Dispose()
        formato1.Dispose()

    End Sub
    ''' <summary>
    ''' Draws a duct with a finned coil and a basin, plus an outlet arrow that has a circle around
    ''' its start; it uses the stored dimensions and fixed coordinates.
    ''' </summary>
    Friend Sub Umidifica(ByRef Grafico As Graphics)
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Try
            ' The origin is 5 px right and the stored height / 2.5 down, with Y pointing down.
            Grafico.TranslateTransform(5, Altezza / 2.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        Try
            Dim DX1 As Integer = 20
            Dim DX2 As Integer = 280
            ' Eight vertices: the casing x 20..300, y -60..60, with a trapezoidal basin below down
            ' to y 100 between x 80 and 240.
            Dim X() As Integer = {DX1, DX1 + DX2, DX1 + DX2, DX1 + DX2 - 40, DX1 + DX2 - 60, _
                                  DX1 + 60, DX1 + 40, DX1}
            Dim Y() As Integer = {-60, -60, 60, 60, 100, _
                                  100, 60, 60}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(1) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = Base - 20 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim Frecce As Integer = 70
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' Arrows (0,0)→(70,0) and (250,0)→(320,0), as in Umidifica_conAcquaLiquida.
        DatiLinea(Punti(0), Punti(1), 0, Frecce)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        Punti(0).X = 250
        DatiLinea(Punti(0), Punti(1), 0, Frecce)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        ' At 15° from (250,0) with length 70 the end is (318,18). The circle that follows is
        ' centred on (250,0) with radius 70.
        DatiLinea(Punti(0), Punti(1), 15, Frecce, 1, 1)

        Grafico.DrawLine(penna, Punti(0), Punti(1))
        Dim rect1 As New RectangleF
        rect1.Height = Frecce * 2
        rect1.Width = Frecce * 2
        rect1.X = Punti(0).X - Frecce
        rect1.Y = Punti(0).Y - Frecce
        Grafico.DrawEllipse(penna, rect1)
        ' linee tratteggiate laterali
        Dim dashValues1() As Single = {6, 5, 6, 5}
        blackPen.DashPattern = dashValues1
        ReDim Punti(2)
        Punti(0).X = 30 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 290 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        ' Fins and coil are the same as in RiscRaffTit_cost: 8 pairs of fin lines from x 105 to
        ' 205 and the zigzag tube from (130,-90) to (180,-90).
        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        Dim Offset As Integer = 105
        Dim Offset1 As Integer = Offset + 100
        Dim dxP As Integer = 8
        For i As Integer = 0 To 7
            Dim Y As Integer = i * dxP
            Punti(0).X = Offset
            Punti(0).Y = Y
            Punti(1).X = Offset1
            Punti(1).Y = Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
            Punti(0).X = Offset
            Punti(0).Y = 0 - Y
            Punti(1).X = Offset1
            Punti(1).Y = 0 - Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Next
        Try

            blackPen.Width = 2
            Dim X() As Integer = {130, 130, 140, 140, 150, 150, 160, 160, 170, 170, 180, 180}
            Dim Y() As Integer = {-90, 50, 50, -50, -50, 50, 50, -50, -50, 50, 50, -90}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawLines(blackPen, pts)
        Catch ex As Exception
            ShowError()
        End Try

        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 10
        rect.Y = -90
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 270
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
    End Sub
    '
    Friend Sub UmiditaRelativaCostante(ByRef Grafico As Graphics, ByVal _BaseQuadro As Integer, ByVal _AltezzaQuadro As Integer)
        ' Draws the same duct, coil, basin, drain and water lines as RaffreddaeDeumidifica, with
        ' the heat label Q instead of Qb. The frame arguments only feed the shape ratio; the
        ' layout uses fixed coordinates and the stored height and width.
        Dim X1, Y1 As Integer
        X1 = 0 : Y1 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base
        Dim FattoreForma As Single = _BaseQuadro / _AltezzaQuadro
        Try
            ' The origin is 5 px right and the stored height / 2.5 down, with Y pointing down.
            Grafico.TranslateTransform(5, Altezza / 2.5)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        Try
            Dim DX1 As Integer = 20
            Dim DX2 As Integer = 280
            ' The vertices match RaffreddaeDeumidifica: casing, basin, drain notch from x 150 to
            ' 170, and the drain spout below it.
            Dim X() As Integer = {DX1, DX1 + DX2, DX1 + DX2, DX1 + DX2 - 40, DX1 + DX2 - 60, DX1 + 150, DX1 + 150, _
                                  DX1 + 130, DX1 + 130, DX1 + 60, DX1 + 40, DX1}
            Dim Y() As Integer = {-60, -60, 60, 60, 90, 90, 70, 70, 90, 90, 60, 60}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
            Dim VapreP(3) As Point
            VapreP(0).X = pts(5).X : VapreP(0).Y = pts(5).Y
            VapreP(1).X = VapreP(0).X : VapreP(1).Y = VapreP(0).Y + 25
            VapreP(2).X = pts(8).X : VapreP(2).Y = VapreP(1).Y
            VapreP(3).X = pts(8).X : VapreP(3).Y = pts(8).Y
            Grafico.DrawLines(PennaBlu, VapreP)
        Catch ex As Exception
            ShowError()
        End Try
        ' linea isoentalpica
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(2) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = Base - 10 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Dim dx As Integer = 70
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Grafico.DrawLine(penna, 0 + 0, 0 + 0, 0 + 0 + dx, 0 + 0)
        Grafico.DrawLine(penna, 50 + 200 + 10, 0 + 0, 50 + 200 + 10 + dx, 0 + 0)

        dx = 50
        Punti(0).X = 200 - 10
        Punti(0).Y = -(33 - 10)
        Punti(1).X = Punti(0).X + dx
        Punti(1).Y = -(23 + dx / 3)
        ' A single heat arrow ending at (190,-23), and the condensate arrow from (160,80) to
        ' (160,132) (80 + 52.5 rounded half to even).
        Grafico.DrawLine(penna, Punti(1), Punti(0))
        Punti(0).X = 190 - 30
        Punti(0).Y = 100 - 20
        Punti(1).X = Punti(0).X
        Punti(1).Y = Punti(0).Y + dx * 1.05
        Grafico.DrawLine(penna, Punti(0), Punti(1))
        dashValues = {6, 5, 6, 5}
        blackPen.DashPattern = dashValues
        Punti(0).X = 30 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))

        Punti(0).X = 290 : Punti(0).Y = -70
        Punti(1).X = Punti(0).X : Punti(1).Y = 70
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 120 : Punti(0).Y = 90 + 17
        Punti(1).X = 200 : Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        Dim Offset As Integer = 105
        Dim Offset1 As Integer = Offset + 100
        Dim dxP As Integer = 8
        For i As Integer = 0 To 7
            Dim Y As Integer = i * dxP
            Punti(0).X = Offset
            Punti(0).Y = Y
            Punti(1).X = Offset1
            Punti(1).Y = Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
            Punti(0).X = Offset
            Punti(0).Y = 0 - Y
            Punti(1).X = Offset1
            Punti(1).Y = 0 - Y
            Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Next
        Try

            blackPen.Width = 2
            Dim X() As Integer = {130, 130, 140, 140, 150, 150, 160, 160, 170, 170, 180, 180}
            Dim Y() As Integer = {-90, 50, 50, -50, -50, 50, 50, -50, -50, 50, 50, -90}
            Const minIndex As Integer = 2
            Dim pts(X.Count - 1) As Point
            For i As Integer = 0 To X.Count - 1
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawLines(blackPen, pts)
        Catch ex As Exception
            ShowError()
        End Try

        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 10
        rect.Y = -90
        Dim Contenuto As String = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 270
        Contenuto = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.X = 240
        rect.Y = -40
        Contenuto = "Q"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)
        '
        rect.X = 200
        rect.Y = 90 + 7
        rect.Width = 77
        Contenuto = "Condensa L"
        Grafico.DrawString(Contenuto, _Font09N, Brushes.Black, rect, formato1)

        blackPen.DashStyle = Drawing2D.DashStyle.Solid
        blackPen.Width = 0
        ' Solid one-pixel strokes from y 70 to 86 show water in the basin.
        Punti(0).X = 255
        Punti(0).Y = 70
        Punti(1).X = 67
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 69
        Punti(0).Y = 75
        Punti(1).X = 139
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 175
        Punti(0).Y = 76
        Punti(1).X = 250
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 75
        Punti(0).Y = 80
        Punti(1).X = 141
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 182
        Punti(0).Y = 82
        Punti(1).X = 235
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 173
        Punti(0).Y = 86
        Punti(1).X = 230
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 75
        Punti(0).Y = 84
        Punti(1).X = 145
        Punti(1).Y = Punti(0).Y
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        Punti(0).X = 190
        Punti(0).Y = 83
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        Punti(0).X = 75
        Punti(0).Y = 87
        Punti(1).X = 170
        Punti(1).Y = Punti(0).Y
        Punti(0).X = 160
        Punti(0).Y = 95
        Punti(1).X = 240
        Punti(1).Y = Punti(0).Y
        blackPen.Dispose()
        penna.Dispose()
        formato1.Dispose()
    End Sub
    '
#Region "Edit Grafico"
    ''' <summary>
    ''' Sets P2 to the point Lunghezza away from P1 along Angolo, in degrees measured in the current
    ''' Graphics frame. When the Y axis points down, positive angles go downward on screen; in the
    ''' flipped routines they go upward. With Orientamento = -1 the two points are swapped
    ''' afterwards, so a pen with an end-cap arrow points back at the original start. The function
    ''' returns False only if an exception occurs; the callers here ignore the result.
    ''' </summary>
    Private Function DatiLinea(ByRef P1 As Point, ByRef P2 As Point, ByVal Angolo As Single, ByVal Lunghezza As Single, _
                                       Optional ByVal Orientamento As Integer = 1, Optional ByVal Punto As Integer = -1) As Boolean
        Try

            ' P2 starts as a copy of P1, so whatever P2 held before the call has no effect on the
            ' result.
            P2.X = P1.X : P2.Y = P1.Y
            ' The horizontal cases avoid trigonometry so the end stays exactly on P1's row; e.g.
            ' (0,0) at angle 0 with length 66 gives exactly (66,0).
            If Angolo = 0 Then
                P2.Y = P1.Y : P2.X = P1.X + Lunghezza
            ElseIf Angolo = 180 Then
                P2.Y = P1.Y : P2.X = P1.X - Lunghezza
            Else
                ' Converts the angle to radians and works in Single: (108,78) at 60° with length
                ' 36 gives (126, 109.18). The Integer Point fields round the results half to even,
                ' and a result too large for Integer throws, which makes the function return
                ' False.
                Dim X As Single = P1.X : Dim Y As Single = P1.Y : Dim AngR As Single = (Angolo * Math.PI / 180)
                Dim XR As Single = X + Lunghezza * Math.Cos(AngR)
                Dim YR As Single = Y + Lunghezza * Math.Sin(AngR)
                P2.X = XR
                P2.Y = YR
            End If
            ' The swap uses temporaries so that both points come out exchanged, not copied:
            ' (108,78)/(126,109) becomes (126,109)/(108,78).
            If Orientamento = -1 Then
                Dim pa As Integer = P2.X, PB As Integer = P2.Y
                P2.X = P1.X
                P2.Y = P1.Y
                P1.X = pa
                P1.Y = PB
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
#End Region
    '
    Friend Sub AbakDisegnaGraficoSchema(ByRef Grafico As Graphics)
        ' Draws the mixing figure of Mescolamento without its dashed section lines. The axis runs
        ' 10 px short of the width and the Punto 1 and Punto 2 labels sit farther from the axis,
        ' at y -80 and 60.
        Dim X1, Y1 As Integer
        X1 = 10 : Y1 = 10
        Dim X0, Y0 As Integer : X0 = 0 : Y0 = 0
        Dim Altezza As Integer = _Altezza
        Dim Base As Integer = _Base

        Try
            ' The origin is 5 px right and half the stored height down, with Y pointing down.
            Grafico.TranslateTransform(5, Altezza / 2)
            ' Specifies the rendering quality of a Graphics object.
            Grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try
        Dim RectangleStato As Rectangle
        RectangleStato = New Rectangle
        RectangleStato.X = 0
        RectangleStato.Y = 0
        RectangleStato.Height = 50
        RectangleStato.Width = 50
        Dim dashValues() As Single = {5, 2, 15, 4}
        Dim blackPen As New Pen(Color.Black, 1)
        blackPen.DashPattern = dashValues
        Dim Punti(2) As Point
        ' => Linea isoentalpica Orizzontale
        Punti(0).X = 0 : Punti(0).Y = 0
        Punti(1).X = Base - 10 : Punti(1).Y = 0
        Grafico.DrawLine(blackPen, Punti(0), Punti(1))
        ' Nine vertices, the same two inlet ducts and mixing box as in Mescolamento.
        Dim X() As Integer = {50, 100, 164, 270, 270, 164, 100, 50, 90}
        Dim Y() As Integer = {40, 100, 40, 40, -40, -40, -100, -40, 0}
        Try
            Const minIndex As Integer = 2
            Dim pts(8) As Point
            For i As Integer = 0 To 8
                pts(i).X = X(i)
                pts(i).Y = Y(i)
            Next
            Grafico.DrawPolygon(PennaBlu, pts)
        Catch ex As Exception
            ShowError()
        End Try
        Dim dx As Integer = 50
        Dim penna As New Pen(Color.Black, 3)
        penna.StartCap = System.Drawing.Drawing2D.LineCap.Flat
        penna.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor

        ' Arrows along both inlet ducts toward the junction and out of the outlet, identical to
        ' Mescolamento.
        Grafico.DrawLine(penna, 50, 95, 50 + dx, 95 - dx)
        Grafico.DrawLine(penna, 50, -95, 50 + dx, -95 + dx)
        Grafico.DrawLine(penna, 50 + 200 - 20, 0 + 0, 50 + 200 + dx, 0 + 0)
        Dim formato1 As New StringFormat
        Dim rect As New RectangleF
        formato1.Alignment = StringAlignment.Near
        rect.Height = 30
        rect.Width = 50
        rect.X = 25
        rect.Y = 60
        Dim Contenuto As String = "Punto 2"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Y = -80
        Contenuto = "Punto 1"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
        rect.Y = -18
        rect.X = 275
        Contenuto = "Punto M"
        Grafico.DrawString(Contenuto, _Font09, Brushes.Black, rect, formato1)
    End Sub

    '
#Region "Funzioni Grafico"
    '
    Private Sub PROVA()
        ' Converts the fixed values 70 and 5 through Xcor and Ycor into a point; both calls return
        ' -2000.
        Dim Primo As Point
        Primo = New Point
        Primo.X = Xcor(70, "V")
        Primo.Y = Ycor(5, "V")
        Try
            Dim Rectangle As Rectangle
            Rectangle = New Rectangle
        Catch ex As Exception
            ShowError()
        End Try
    End Sub
    '
    '
    Friend Function Xcor(ByVal ValoreCorrente As Single, Optional ByVal TipoGrafico As String = "V") As Integer
        ' Returns -2000, which the code marks as an impossible value, for any input. The Try block
        ' holds no statements, so the 0 return in the Catch cannot be reached.
        Dim valore As Single = ValoreCorrente
        Try
        Catch ex As Exception
            MostraErrore(ex, "", "")
            Return 0 ' valore Impossibile
        End Try
        Return -2000 ' Valore Impossibile
    End Function
    '
    '
    Friend Function Ycor(ByVal ValoreCorrente As Single, Optional ByVal TipoGrafico As String = "V") As Integer
        ' Like Xcor, returns -2000 for any input.
        Try
        Catch ex As Exception
            MostraErrore(ex, "CalcolaValori Ycor", "")
            Return 0 ' valore Impossibile
        End Try

        Return -2000 ' Valore Impossibile
    End Function
    ' 
    Private Sub DisegnaTriangolo(ByVal Xin As Integer, ByVal Yin As Integer, ByVal DX As Integer, ByVal DY As Integer, _
                                 ByVal Penna As Pen, ByRef Grafico As Graphics, Optional ByVal tipo As Integer = 0)
        ' Draws one half of the valve symbol as a 4-point polygon. With tipo 0 the flat side is
        ' the vertical edge at Xin, from Yin - DY to Yin + DY, and the apex is at (Xin + DX, Yin).
        ' With any other tipo the flat side is at Xin + DX and the apex at (Xin, Yin). Failures
        ' are passed to ShowError.
        Try

            Dim a(3), b(3) As Integer
            ' Callers draw tipo 0 at Xin and tipo 1 at Xin + DX, so the two apexes meet: for
            ' (29,-58) with DX 7 and DY 6 the flat sides are at x 29 and 43 and both tips touch at
            ' (36,-58).
            If tipo = 0 Then
                a(0) = Xin : b(0) = Yin
                a(1) = Xin : b(1) = Yin + DY
                a(2) = Xin + DX : b(2) = Yin
                a(3) = Xin : b(3) = Yin - DY

            Else
                a(0) = Xin : b(0) = Yin
                a(1) = Xin + DX : b(1) = Yin + DY
                a(2) = Xin + DX : b(2) = Yin
                a(3) = Xin + DX : b(3) = Yin - DY

            End If
            ' The array length follows the four entries of a, so the midpoint (Xin, Yin) or (Xin +
            ' DX, Yin) is a collinear extra vertex and the outline is a triangle.
            Dim pointsT(a.Count - 1) As Point
            For it As Integer = 0 To a.Count - 1
                pointsT(it).X = a(it)
                pointsT(it).Y = b(it)
            Next
            Grafico.DrawPolygon(Penna, pointsT)
        Catch ex As Exception
            ShowError()
        End Try
    End Sub
#End Region

End Class
