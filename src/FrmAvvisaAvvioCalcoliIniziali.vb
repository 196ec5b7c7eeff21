''' <summary>
''' Sets the progress bar's lower bound to zero when the form loads.
''' </summary>
Public Class FrmAvvisaAvvioCalcoliIniziali

    Private Sub FrmAvvisaAvvioCalcoliIniziali_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressCalcola.Minimum = 0
    End Sub
End Class
