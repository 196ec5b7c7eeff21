''' <summary>
''' Form that shows the saturation-pressure table from DsMat.PvSatFornita, sorted by ascending
''' temperature, in a grid and a navigator that share one BindingSource. Clicking the filter box
''' narrows that shared source to a single temperature. Two text boxes convert temperature to
''' pressure and pressure to temperature as the user types.
''' </summary>
Public Class FrmTabellaPresSat

    Dim BdsPressioneSturazione As New BindingSource

    Private Sub FrmTabellaPresSat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono: la casella del filtro prende la larghezza dal testo (vuota sarebbe larga 0) e non
        ' riporta alla voce il clic sulla sua casella.
        TxtFiltroTemperatura.Control.MinimumSize = New Size(150, 0)
        AddHandler TxtFiltroTemperatura.Control.Click, AddressOf TxtFiltroTemperatura_Click
        Try
            ' If DsMat is Nothing, the NullReferenceException branch shows the message and no
            ' source is set, so Count stays 0 and the check below stops the load.
            BdsPressioneSturazione.DataSource = DsMat.PvSatFornita
            BdsPressioneSturazione.Sort = "Temperatura ASC"
        Catch ex As NullReferenceException
            MsgBar("Servizi non di ruolo non trovati", 0)
        Catch ex As Exception
            MostraErrore(ex, "Archivi", "")
        End Try

        ' An empty or unloaded table leaves the grid and navigator unbound.
        If BdsPressioneSturazione.Count = 0 Then
            MsgBox("Nessun dato in memoria", MsgBoxStyle.Critical, "Attenzione")
            Exit Sub
        End If

        BdvPressioneSaturazione.BindingSource = BdsPressioneSturazione
        GrdPvsFornita.DataSource = BdsPressioneSturazione
        GrdPvsFornita.Focus()
    End Sub


    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub TxtFiltroTemperatura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFiltroTemperatura.Click
        Try
            ' Text that is not a number throws, and the catch removes the filter. The filter is
            ' written with invariant culture so the decimal is a dot, and it is an exact match: 25
            ' keeps only rows whose Temperatura equals 25.
            Dim stringa As Single = CType(TxtFiltroTemperatura.Text, Single)
            BdsPressioneSturazione.Filter = ""
            BdsPressioneSturazione.Filter = "Temperatura = " & stringa.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            BdsPressioneSturazione.Filter = ""
        End Try
    End Sub

    Private Sub TxtTemperatura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTemperatura.TextChanged
        Try
            ' Text that cannot be converted, such as an empty box, throws; the empty catch leaves
            ' the previous result in the label.
            Dim ft As Single = CType(TxtTemperatura.Text, Single)
            Dim ris As Single = PressioneSaturazione_Tab(ft, 3, True)
            EtiPressione.Text = ris.ToString(Format("N3", ""))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtPressione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPressione.TextChanged
        Try
            Dim pf As Single = CType(TxtPressione.Text, Single)
            Dim ris As Single = CalcolaTempPressioneSaturazione_Tab(pf, 3)
            EtiTemperatura.Text = ris.ToString(Format("N3", ""))
        Catch ex As Exception
        End Try
    End Sub

End Class
