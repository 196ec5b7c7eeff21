''' <summary>
''' Shows the DatiVaporSaturo table of DsMat in a grid sorted by rising temperature, with a filter
''' box and a separate temperature entry box. Load binds one BindingSource to both the navigator and
''' the grid, and the filter and close handlers work on that same source.
''' </summary>
Public Class FrmDatiVaporSaturo
    Dim BdsDatiVaporSaturo As New BindingSource

    Private Sub FrmDatiVaporSaturo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono: la casella del filtro prende la larghezza dal testo (vuota sarebbe larga 0) e non
        ' riporta alla voce il clic sulla sua casella.
        TxtFiltroTemperatura.Control.MinimumSize = New Size(150, 0)
        AddHandler TxtFiltroTemperatura.Control.Click, AddressOf TxtFiltroTemperatura_Click
        Try

            BdsDatiVaporSaturo.DataSource = DsMat.Tables("DatiVaporSaturo")
            BdsDatiVaporSaturo.Sort = "Temperatura ASC"
        Catch Me_Exception As System.NullReferenceException
            MsgBar("Servizi non di ruolo non trovati", 0)
        Catch Me_Exception As Exception
            MostraErrore(Me_Exception, "Archivi", "")
        End Try

        ' This is also reached after either exception, since no source was set and Count is 0, so
        ' the grid is never bound.
        If BdsDatiVaporSaturo.Count = 0 Then
            MsgBox("Nessun dato in memoria", MsgBoxStyle.Critical, "Attenzione")
            Exit Sub
        End If



        BdvDatiVaporSaturo.BindingSource = BdsDatiVaporSaturo
        GrdDatiVaporSaturo.DataSource = BdsDatiVaporSaturo
        GrdDatiVaporSaturo.Focus()
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub TxtFiltroTemperatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFiltroTemperatura.Click
        Try
            Dim MySearchString As Single

            ' CSng reads the current culture, so any unparsable text, including empty, throws and
            ' the catch clears the filter to show every row.
            MySearchString = CSng(TxtFiltroTemperatura.Text)

            BdsDatiVaporSaturo.Filter = ""
            ' InvariantCulture writes a '.' decimal in the filter expression, e.g. "100,5" under
            ' Italian culture becomes "Temperatura = 100.5".
            BdsDatiVaporSaturo.Filter = "Temperatura = " & MySearchString.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            BdsDatiVaporSaturo.Filter = ""
        End Try
    End Sub

    Private Sub TxtTemperatura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTemperatura.TextChanged
        Try
            ' Partial or invalid text throws, and the empty catch leaves the label as it was.
            Dim ft As Single = CType(TxtTemperatura.Text, Single)
            Dim ris As Single = PressioneSaturazione_Tab(ft, 3, True)
            EtiPressione.Text = ris.ToString(Format("N3", ""))
        Catch ex As Exception
        End Try
    End Sub

End Class
