Public Class AvvioTest
    <Fact>
    Public Sub AvvioApreMdiInizioConIlDiagramma()
        AvviaProgramma()
        For i = 1 To 50 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
        For Each c As Control In Programma.Forms.MdiInizio.Controls : Console.WriteLine(c.GetType.Name & " " & c.Name & " " & c.Bounds.ToString & " " & c.Dock.ToString & " vis=" & c.Visible) : Next
        Programma.Forms.MdiInizio.PerformLayout()
        Dim G = Programma.Forms.FrmGrafico
        Console.WriteLine("mdi=" & Programma.Forms.MdiInizio.Bounds.ToString & Programma.Forms.MdiInizio.Visible)
        Console.WriteLine("Grafico visible=" & G.Visible & " bounds=" & G.Bounds.ToString & " grafico=" & G.Grafico.Bounds.ToString & " ws=" & G.WindowState.ToString & " parent=" & If(G.Parent Is Nothing, "-", G.Parent.GetType.Name & G.Parent.Bounds.ToString))
        Assert.True(G.Visible)
    End Sub
End Class
