Public Class AvvioTest
    ''' <summary>
    ''' After the splash, Main loads the tables, computes the saturation limits and opens MdiInizio
    ''' with FrmGrafico, which draws the diagram of the type in use, and FrmDati beside it.
    ''' </summary>
    <Fact>
    Public Sub AvvioApreMdiInizioConIlDiagrammaDisegnato()
        AvviaProgramma()
        Assert.True(X_Sat_Max > X_Sat_Min AndAlso X_Sat_Min > 0)
        Assert.True(Programma.Forms.FrmDati.Visible)
        Dim Grafico = Programma.Forms.FrmGrafico.Grafico
        Assert.True(Grafico.Width > 500 AndAlso Grafico.Height > 400)
        Using Immagine As New Bitmap(Grafico.Width, Grafico.Height)
            Grafico.DrawToBitmap(Immagine, New Rectangle(0, 0, Grafico.Width, Grafico.Height))
            Dim Disegnati As Integer = 0
            For x As Integer = 0 To Immagine.Width - 1 Step 4
                For y As Integer = 0 To Immagine.Height - 1 Step 4
                    If Immagine.GetPixel(x, y).ToArgb <> Grafico.BackColor.ToArgb Then Disegnati += 1
                Next
            Next
            Assert.True(Disegnati > Immagine.Width * Immagine.Height / 16 / 10, "diagramma non disegnato: " & Disegnati)
        End Using
    End Sub
End Class
