''' <summary>
''' Coil data of a cooling and dehumidifying row: bypass factor in % and coil temperature in °C.
''' A blank box means not set (ValoreErratoP). OK writes both into C_Batteria, Annulla changes
''' nothing.
''' </summary>
Public Class FrmDatiBatteria

    ''' <summary>
    ''' Must be assigned before ShowDialog.
    ''' </summary>
    Friend C_Batteria As ClsBatteriaRaffreddamento

    ''' <summary>
    ''' The form is shown again on every row, so the boxes are filled each time it becomes visible.
    ''' </summary>
    Private Sub FrmDatiBatteria_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        If C_Batteria.FattoreByPass > ValoreErratoP Then TxtFattoreByPass.Text = C_Batteria.FattoreByPass.ToString Else TxtFattoreByPass.Text = ""
        If C_Batteria.TemperaturaBatteria > ValoreErratoP Then TxtTemperaturaBat.Text = C_Batteria.TemperaturaBatteria.ToString Else TxtTemperaturaBat.Text = ""
        TxtFattoreByPass.Focus()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        Dim FattoreByPass As Single = ValoreErratoP
        Dim TemperaturaBatteria As Single = ValoreErratoP
        Try
            ' Both values are read before either is written, so a wrong entry changes nothing.
            If TxtFattoreByPass.Text.Trim <> "" Then FattoreByPass = Single.Parse(TxtFattoreByPass.Text)
            If TxtTemperaturaBat.Text.Trim <> "" Then TemperaturaBatteria = Single.Parse(TxtTemperaturaBat.Text)
        Catch ex As Exception
            MsgBox("Il dato inserito è errato", MsgBoxStyle.Critical, "Attenzione")
            Exit Sub
        End Try
        C_Batteria.FattoreByPass = FattoreByPass
        C_Batteria.TemperaturaBatteria = TemperaturaBatteria
        Me.Close()
    End Sub

    Private Sub CmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnnulla.Click
        Me.Close()
    End Sub

End Class
