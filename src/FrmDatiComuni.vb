''' <summary>
''' Form whose only shown behavior is closing itself when CmdChiudi is clicked.
''' </summary>
Public Class FrmDatiComuni

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click

        Close()
    End Sub
End Class
