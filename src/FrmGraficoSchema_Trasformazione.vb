' Draws a scheme in Grafico_Schema on every repaint, building a new ClsGraficiSchema from
' FlagSchema and the host panel's size less 5 pixels.
Imports System.Drawing
Imports System.Math

Public Class FrmGraficoSchema_Trasformazione
    ''' <summary>
    ''' FlagSchema is read on each paint, so a change shows on the next repaint.
    ''' </summary>
    Friend FlagSchema As String = ""


    Private Sub Grafico_Schema_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

    Private Sub Grafico_Schema_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Grafico_Schema.Paint

        Dim AltezzaSchema As Integer = MdiInizio.TlpSchemaGrafico.Height - 5
        Dim LarghezzaSchema As Integer = MdiInizio.TlpSchemaGrafico.Width - 5

        Dim C_Disegna As New ClsGraficiSchema(FlagSchema, AltezzaSchema, LarghezzaSchema)
        C_Disegna.DisegnaGraficoSchema(e.Graphics, 330, 250)
    End Sub
End Class
