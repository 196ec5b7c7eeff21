' Builds a pie chart with a legend from the rows of dgvValues. Column 0 holds the value, column 1
' the caption and column 2 an Italian color name. Each row becomes a ColorLabel and a PiePiece
' that share one brush, and all items are drawn onto a new bitmap that replaces the picture box
' image.
Imports System.Drawing.Drawing2D
Public Class FrmProvaClasse

    Private Items As New List(Of GraphItem)

    Private Sub cmdDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDraw.Click

        Items.Clear()
        Dim ValoreTOT As Single
        Dim ValoreTMP, ValoreSommAng As Single
        Dim row As DataGridViewRow
        ' Sums the first cell of every row to get the total used for percentages and angles.
        For Each row In dgvValues.Rows
            If row.Cells Is Nothing Then Continue For
            ValoreTOT += row.Cells.Item(0).Value
        Next
        ValoreSommAng = 0

        Dim PosiYSCor As Integer = 20
        For Each row In dgvValues.Rows
            ' The grid's last row is left out of the chart.
            If row.Cells Is Nothing OrElse row.Index = dgvValues.RowCount - 1 Then Continue For
            ValoreTMP = row.Cells.Item(0).Value
            Dim testoCor As String = String.Format("{0} ({1:N2}  -  {2:N2}%)", row.Cells(1).Value, ValoreTMP, ValoreTMP * 100 / ValoreTOT)
            Dim colore As Brush

            Select Case row.Cells(2).Value
                Case ("Rosso") : colore = Brushes.Red
                Case ("Arancio") : colore = Brushes.Orange
                Case ("Giallo") : colore = Brushes.Yellow
                Case ("Verde") : colore = Brushes.Green
                Case ("Azzurro") : colore = Brushes.LightBlue
                Case ("Indaco") : colore = Brushes.Blue
                Case ("Viola") : colore = Brushes.Violet
                Case ("Nero") : colore = Brushes.Black
            End Select


            Dim lb As New ColorLabel(testoCor)
            lb.ColorBrush = colore
            lb.Location = New Point(280, PosiYSCor)

            ' Slices are laid end to end. For example, values 30 and 10 (total 40) give a slice
            ' starting at 0 with sweep 270, then one starting at 270 with sweep 90, labeled 75%
            ' and 25%.
            Dim PieCor As New PiePiece(New Point(150, 125), 100, ValoreSommAng, ValoreTMP * 360 / ValoreTOT)
            PieCor.ColorBrush = colore

            ValoreSommAng += ValoreTMP * 360 / ValoreTOT
            PosiYSCor += 20

            Items.Add(lb)
            Items.Add(PieCor)


        Next

        Dim b As New Bitmap(imgPreview.Width, imgPreview.Height)

        Dim g As Graphics = Graphics.FromImage(b)
        g.SmoothingMode = SmoothingMode.AntiAlias
        For Each I As GraphItem In Items
            I.Draw(g)
        Next

        g.Flush()
        g.Dispose()

        ' The previous image is disposed only after the new one is assigned, so the picture box
        ' never holds a disposed image.
        Dim vecchia As Image = imgPreview.Image
        imgPreview.Image = b
        If vecchia IsNot Nothing Then vecchia.Dispose()


    End Sub
End Class
