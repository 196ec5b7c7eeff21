''' <summary>
''' Lets the user classify one point row, RigaCor, as an internal, external or custom-labelled
''' point; the caller must set RigaCor before the form loads. Each choice writes the label, point
''' code and line colour straight into that row. It then refreshes FrmGrafico's chart so the change
''' shows at once. Saving marks the row and accepts the changes on DsCalcoli.PuntiTrattamentoCor,
''' while cancelling only closes the form.
''' </summary>
Public Class FrmSalvaPunto

    Friend CodiceCor As String = ""
    Dim EtichettaPredefinita As String
    Friend RigaCor As DataRow
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        EtiEtichetta.Location = TxtEtichetta.Location
        Me.Location = FrmCalcoliValoriPunto.Location
    End Sub
    Private Sub FrmSalvaPunto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If this assignment throws, the internal and external boxes are disabled, so every
            ' checkbox change then falls into the custom-label branch.
            RigaCor.Item("DisegnaPunto") = True
        Catch ex As Exception
            CkInterno.Enabled = False
            CkEsterno.Enabled = False
        End Try
        EtiUR.Text = RigaCor.Item("UR100")
        EtiTemperatura.Text = RigaCor.Item("t_bs")
        EtiEtichetta.Text = RigaCor.Item("Etichetta")
        EtiCodicePunto.Text = RigaCor.Item("CodicePunto")
        CodiceCor = RigaCor.Item("CodicePunto")
        FrmGrafico.Grafico.Refresh()
    End Sub

    Private Sub CkInterno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkInterno.CheckedChanged, CkEsterno.CheckedChanged, CkAltro.CheckedChanged
        ' Skips events raised before RigaCor has been assigned.
        If RigaCor Is Nothing Then Exit Sub
        TxtEtichetta.Visible = False
        ' Interno is tested first, so it wins if both boxes are checked.
        If CkInterno.Enabled And CkInterno.Checked Then
            EtichettaPredefinita = "PINT"
            RigaCor.Item("Etichetta") = "INT"
            RigaCor.Item("CodicePunto") = "PINT"
            RigaCor.Item("ColoreLinea") = Color.Black.ToArgb
        ElseIf CkEsterno.Enabled And CkEsterno.Checked Then
            EtichettaPredefinita = "PEST"
            RigaCor.Item("Etichetta") = "EST"
            RigaCor.Item("CodicePunto") = "PEST"
            RigaCor.Item("ColoreLinea") = Color.Green.ToArgb
        Else
            TxtEtichetta.Visible = True
            EtichettaPredefinita = "XX"
            Dim CodicePuntoUscita As String = ""
            ' CodicePuntoUscita is passed to CreaCodicePunto with the "XX" prefix, and its value
            ' afterwards becomes the point code, while the user types the label.
            CreaCodicePunto(CodicePuntoUscita, EtichettaPredefinita, False)
            RigaCor.Item("CodicePunto") = CodicePuntoUscita
            RigaCor.Item("ColoreLinea") = Color.Green.ToArgb
        End If
        EtiEtichetta.Text = RigaCor.Item("Etichetta")
        EtiCodicePunto.Text = RigaCor.Item("CodicePunto")
        CodiceCor = RigaCor.Item("CodicePunto")
        FrmGrafico.Grafico.Refresh()
    End Sub

    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        RigaCor.Item("EtichettaPredefinita") = "S"
        ' AcceptChanges commits pending edits for the whole table, not only RigaCor.
        DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
        FrmGrafico.Grafico.Refresh()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub TxtEtichetta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEtichetta.TextChanged
        ' Only the user's typing in the focused box updates the row, so text set from code never
        ' overwrites Etichetta.
        If sender.focused = False Then Exit Sub
        RigaCor.Item("Etichetta") = TxtEtichetta.Text
    End Sub

    Private Sub TxtEtichetta_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEtichetta.VisibleChanged
        EtiEtichetta.Visible = Not TxtEtichetta.Visible
    End Sub

    Private Sub CmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnnulla.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
