Imports System.Math
Imports System.Drawing.Drawing2D
Public Class ClsGrafico_DiagrammaUTA
    Inherits ClsGrafico_DatiGenerali
    Private DatiDiagramma As VbStrutture.TipoDatiDiagramma = Nothing
    Private B0 As Integer
    Private H0 As Integer
    '' scostamento orizzontale
    Private DeltaX As Integer
    '' scostamento verticale
    Private DeltaY As Integer


    Friend Sub DisegnaGraficoUTA(ByRef e As Graphics, ByVal TipoGraf As String, ByVal Grafico As PictureBox)
        Dim G As Graphics = e
        Dim H, B As Integer ''dimensione reale dell'area disponibile
        ' Width and height minus one give the last drawable pixel, so the frame fits inside the
        ' box.
        H = Grafico.Height - 1
        B = Grafico.Width - 1
        ' These locals hide the class fields B0 and H0, which this method leaves unchanged.
        Dim B0, H0 As Integer
        B0 = 130
        H0 = 80

        Dim MargSx, MargSup As Integer

        Dim H1, B1 As Integer ''dimensione finale per il diagramma

        MargSx = 0 : MargSup = 0

        Dim H_Graf, B_Graf As Integer

        B1 = B : H1 = H


        TrovaDimGrafico(B1, H1, VbStrutture.DatiLimitiDiagramma.RapportoB_H, B_Graf, H_Graf)


        ' Centres the diagram horizontally. The "/" result is rounded to even on assignment, so
        ' 200 / 2 gives 100 and 101 / 2 = 50.5 gives 50.
        If B_Graf < B1 Then MargSx = (B1 - B_Graf) / 2
        DeltaX = 80
        DeltaY = 50
        ''useremo B_Graf e H_Graf estesi tra le dimensioni di progetto B e H e non B1 e H1 che sono
        '' le dimensioni disponibili al netto delle soglie
        With DatiDiagramma
            .AltezzaTotale = H1
            .BaseTotale = B1
            .AltezzaDiagramma = H_Graf
            .BaseDiagramma = B_Graf
            .MargineSinistro = MargSx
            .MargineSuperiore = MargSup
            .DeltaX = DeltaX
            .DeltaY = DeltaY
            .B0 = B0
            .H0 = H0
            .Font01 = Font07
            .Font02 = Font08
            .Font03 = Font11I
            .Font04 = Font09B
            .kL = 1

        End With
        Dim ctrRect As New Rectangle
        With ctrRect
            .X = MargSx
            .Y = MargSup + 1
            .Height = H1 - 2
            .Width = B1 - 2 * MargSx
        End With

        Dim format As New StringFormat
        Dim m_RectF As New RectangleF
        format.Alignment = StringAlignment.Near
        m_RectF.Height = 30
        ' The caption is placed along the bottom edge, inside the available height H1.
        m_RectF.Y = MargSup + H1 - m_RectF.Height
        m_RectF.Width = 400
        m_RectF.X = MargSx
        Dim sNomeProgetto As String = "Programma Diagramma Psicrometrico - Prof. Luca Bianchi - Disegno UTA"
        G.DrawString(sNomeProgetto, Font08, Brushes.Black, m_RectF, format)

    End Sub
End Class
