' Shows a diagram in the Grafico control and turns mouse input into diagram actions. Drawing is
' handed to a ClsGrafici instance, whose zoom factor and offsets are changed by the wheel and
' middle button before each Refresh. A left click inside region RegA clears earlier SING rows in
' DsCalcoli.PuntiTrattamentoCor and builds a new point. That point's moisture and enthalpy come
' from TitoloCor and EntalpiaCor, which map pixels linearly onto the limits in
' VbStrutture.DatiLimitiDiagramma. Mouse position goes into the shared MposiX and MPosiy, with Y
' measured upward from the bottom edge.
Option Explicit On 
Imports System.Math

Public Class FrmGrafico
    ''' <summary>
    ''' Holds the zoom state and offsets that every paint and coordinate conversion in this form
    ''' reads.
    ''' </summary>
    Private C_Disegna As New ClsGrafici
    ''' <summary>
    ''' Set on each paint to the control's background image.
    ''' </summary>
    Friend GraficoBitMap As Bitmap
    Private Pt0() As Point
    Private Pt1() As Point
    Private Pt2() As Point

    Private DatiDiagramma As New VbStrutture.TipoDatiDiagramma
    Private B0 As Integer
    Private H0 As Integer
    Private DeltaX As Integer
    Private DeltaY As Integer

    Friend m_BC As Single
    Friend n_BC As Single

    Private Sub FrmGrafico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The context menu is shown by the right-click branch of the click handler, and only when
        ' a SING point exists.
        Me.ContextMenuStrip = MdiInizio.CMSPuntoGrafico
        ' Zoom starts from Zoom_Grafico. A left click adds a point only while this factor is
        ' 1 (to four decimals: equal wheel steps in and out leave 0.9999999).
        C_Disegna.Flag_ZOOM = Zoom_Grafico
    End Sub

    Private Sub Grafico_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseClick
        'Determino il punto cliccato
        ' Mono sends the wheel to the focused control only; the click gives it to the diagram.
        Grafico.Focus()

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The filter picks the rows of the current point list whose EtichettaPredefinita is
            ' SING.
            Dim RigheTrovate() As System.Data.DataRow = DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")

            If RigheTrovate.Length > 0 Then
                MdiInizio.CMSPuntoGrafico.Show()
            End If

        ElseIf e.Button = Windows.Forms.MouseButtons.Left And Round(C_Disegna.Flag_ZOOM, 4) = 1 Then

            'inserisco un punto nel diagramma corrente.

            Dim Margine As Integer = C_Disegna.Dati_Diagramma.MargineSinistro
            MposiX = e.Location.X
            ' The Y axis is flipped so it grows upward: with height 500, a click at Y 100 gives
            ' 400.
            MPosiy = Grafico.Height - e.Location.Y
            ClickMouse = False

            Dim PuntoMouse As New Point
            ' This converts to the frame of region RegA. With margin 50 and DeltaX 10, a click at
            ' X 120 gives 60; with DeltaY 20 and the Y above, Y gives 380.
            PuntoMouse.X = e.Location.X - Margine - C_Disegna.DeltaX
            PuntoMouse.Y = Grafico.Height - e.Location.Y - C_Disegna.DeltaY


            Dim RigheTrovate() As System.Data.DataRow = DsCalcoli.PuntiTrattamentoCor.Select("Etichettapredefinita = 'SING'")

            ' Earlier SING rows are marked deleted before the new point is built.
            For Each Riga As DataRow In RigheTrovate
                Riga.Delete()
            Next
            If RegA.IsVisible(PuntoMouse) Then
                ' ClickMouse stays True only through the synchronous repaint done by Refresh
                ' below, and is then cleared again.
                ClickMouse = True

                MposiX = e.Location.X
                MPosiy = Grafico.Height - e.Location.Y

                Dim NuovoPunto As New ClsPuntoDiagramma
                Dim ValoreErratoP As Integer = NuovoPunto.ValoreErrato
                Dim Deltax_P As Integer = C_Disegna.DeltaX
                Dim Deltay_P As Integer = C_Disegna.DeltaY
                NuovoPunto.Etichetta(True) = "X_M"
                NuovoPunto.EtichettaPredefinita = "SING"
                NuovoPunto.Quota(True) = Round(Round(VbStrutture.DatiLimitiDiagramma.Quota, 0))
                NuovoPunto.PresAtm = Round(VbStrutture.DatiLimitiDiagramma.Patm)
                ' TitoloCor returns the moisture divided by 1000, so multiplying by 1000 restores
                ' the diagram's units. Titolo(True) is divided back down for EntalpiaCor.
                NuovoPunto.Titolo(False) = TitoloCor(MPosiy - Deltay_P) * 1000
                NuovoPunto.Entalpia(False) = EntalpiaCor(MPosiX - Margine - Deltax_P, NuovoPunto.Titolo(True) / 1000)

                ' The remaining point values are derived only after moisture and enthalpy are set.
                NuovoPunto.RicalcolaValoriPunto()
                NuovoPunto.DisegnaPunto(True) = True
                NuovoPunto.DisegnaLineePunto(True) = True
                NuovoPunto.ScriveValoriPunto(True) = False

            End If

        ElseIf e.Button = Windows.Forms.MouseButtons.Middle Then
            ' Resetting the zoom to 1 and the offsets to 0 lets left clicks add points again.
            C_Disegna.Flag_ZOOM = 1
            C_Disegna.Flag_zoomX = 0
            C_Disegna.Flag_zoomy = 0
        End If
        Grafico.Refresh()
        ClickMouse = False
    End Sub

    Private Sub Grafico_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseMove
        MposiX = e.Location.X
        MPosiy = Grafico.Height - e.Location.Y

        Dim PuntoMouse As New Point
        PuntoMouse.X = e.Location.X - C_Disegna.Dati_Diagramma.MargineSinistro - C_Disegna.DeltaX
        PuntoMouse.Y = Grafico.Height - e.Location.Y - C_Disegna.DeltaY


        ' The cursor becomes a cross only over RegA, where a left click can add a point.
        If RegA.IsVisible(PuntoMouse) Then
            Cursor = Cursors.Cross
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Grafico_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grafico.MouseWheel
        If e.Delta > 0 Then
            ' The bound is checked before the change, so the last step may pass it. Each step in
            ' multiplies by 1.05 and shifts both offsets by 36 pixels.
            If C_Disegna.Flag_ZOOM < 1.628894626777442 Then
                C_Disegna.Flag_ZOOM *= 1.05
                C_Disegna.Flag_zoomX -= 36
                C_Disegna.Flag_zoomy -= 36
            End If
        ElseIf e.Delta < 0 Then
            ' From 1, one step out still passes this test and gives about 0.952. From 0.952 no
            ' further step is taken, so the zoom goes at most one step below 1.
            If C_Disegna.Flag_ZOOM > 0.9974999999999999 Then
                C_Disegna.Flag_ZOOM /= 1.05
                C_Disegna.Flag_zoomX += 36
                C_Disegna.Flag_zoomy += 36
            End If
        End If
        Grafico.Refresh()
    End Sub

    Private Sub Grafico_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Grafico.Paint
        ' The mode string N and the control are passed to the drawing routine, which uses the
        ' current zoom state.
        C_Disegna.DisegnaGrafico(e.Graphics, "N", Grafico)
        ImgCorrente = e.Graphics
        GraficoBitMap = Grafico.BackgroundImage
    End Sub

    Private Sub FrmGrafico_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Grafico.Refresh()
    End Sub


    Private Function TitoloCor(ByVal ValoreCorrente As Integer) As Single
        Dim Titolo_c As Single
        Dim X1, X2 As Single
        X1 = VbStrutture.DatiLimitiDiagramma.Xmin / 1000
        X2 = VbStrutture.DatiLimitiDiagramma.Xmax / 1000
        Dim x As Integer = ValoreCorrente

        Dim Penmax As Integer = YGMax - YGMin

        Try
            ' Linear map from the pixel range YGMin to YGMax onto Xmin/1000 to Xmax/1000. With
            ' Xmin 0, Xmax 30, YGMin 40 and YGMax 440, pixel 240 gives 0.015.
            Titolo_c = (X1) + (X2 - X1) * (x - YGMin) / Penmax
        Catch ex As Exception
            Call MostraErrore(ex, "", "")
            Titolo_c = 0
        End Try
        Return Titolo_c

    End Function


    Private Function EntalpiaCor(ByVal ValoreCorrente As Integer, ByVal TitoloCorrente As Single) As Single
        Dim Entalpia As Single
        Dim X1, X2 As Single
        Dim Y1, Y2 As Single
        Dim Y3, y4 As Single
        X1 = ValoreCorrente
        X2 = TitoloCorrente
        Y1 = VbStrutture.DatiLimitiDiagramma.Tmax
        Y2 = VbStrutture.DatiLimitiDiagramma.DHXmin
        ' Y3 is the enthalpy at Tmax for this moisture, and the range below it spans DHXmin.
        Y3 = VbFunzioniPsicrometriche.EntalpiaAria(Y1, X2, 9)
        y4 = Y3 - Y2

        Dim x As Single = ValoreCorrente
        Dim Penmax As Integer = XGMax - XGMin

        If x > Y3 Then

        ElseIf x < y4 Then

        End If

        Try
            ' Linear map from XGMin to XGMax onto y4 to Y3. With y4 20, Y3 80, XGMin 0 and XGMax
            ' 600, pixel 300 gives 50.
            Entalpia = (y4) + (X1 - XGMin) * (Y3 - y4) / Penmax
        Catch ex As Exception
            Call MostraErrore(ex, "", "")
            Entalpia = 0
        End Try
        Return Entalpia

    End Function

    Private Sub FrmGrafico_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Grafico.Refresh()
    End Sub

    Private Function Aggiorna_Dati_Limiti_Rotella(ByVal Incremento As Integer) As Boolean
        Dim Tmin_ As Single = VbStrutture.DatiLimitiDiagramma.Tmin
        Dim Tmax_ As Single = VbStrutture.DatiLimitiDiagramma.Tmax
        Dim Xmin_ As Single = VbStrutture.DatiLimitiDiagramma.Xmin
        Dim Xmax_ As Integer = VbStrutture.DatiLimitiDiagramma.Xmax

        With VbStrutture.DatiLimitiDiagramma
            ' CodiceDiagramma is set to -1 whenever the limits are shifted. All four limits move
            ' by the same Incremento, and the function always returns True.
            .CodiceDiagramma = -1
            .Tmin = Tmin_ + Incremento
            .Tmax = Tmax_ + Incremento
            .Xmin = Xmin_ + Incremento
            .Xmax = Xmax_ + Incremento
        End With
        Return True
    End Function

End Class
