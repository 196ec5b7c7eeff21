''' <summary>
''' Draws the UTA diagram inside the Grafico_UTA control by handing its Paint event to a
''' ClsGrafico_DiagrammaUTA instance.
''' </summary>
Public Class Frm_UTA

#Region "Variabili"
    ''' <summary>
    ''' One drawing object is created with the form and reused for every repaint.
    ''' </summary>
    Dim C_Disegna As New ClsGrafico_DiagrammaUTA
#End Region

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub Grafico_UTA_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Grafico_UTA.Paint

        ' The drawing works on the Graphics supplied by this paint event and also receives the
        ' control itself.
        C_Disegna.DisegnaGraficoUTA(e.Graphics, "N", Grafico_UTA)

    End Sub

    Private Sub Frm_UTA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ResizeEnd fires once after the user finishes resizing, so the diagram is redrawn for the new
    ''' size.
    ''' </summary>
    Private Sub Frm_UTA_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        Grafico_UTA.Refresh()
    End Sub

    Private Sub Panel6_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel6.Paint

    End Sub

    Private Sub TlpTrasformazioni_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TlpTrasformazioni.Paint

    End Sub
End Class
