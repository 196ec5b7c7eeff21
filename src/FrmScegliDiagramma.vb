''' <summary>
''' Lets the user pick a diagram type from the DsMat.TipoDiagramma table, shows the selected row's
''' Quota, atmospheric pressure, temperature and Titolo limits, and applies the choice. Applying
''' stores the selected value in CodiceDiagramma, passes it to AggiornaDatiLimiti and
''' MdiInizio.AggiornaPanels, then redraws the chart on FrmGrafico.
''' </summary>
Public Class FrmScegliDiagramma

    Private Sub FrmScegliDiagramma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LstTipoDiagramma.DataSource = DsMat.TipoDiagramma
        ' Setting DataSource has already raised SelectedIndexChanged and selected the first row;
        ' this then selects the second row when the table holds one.
        If LstTipoDiagramma.Items.Count > 1 Then LstTipoDiagramma.SelectedIndex = 1

    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click

        Try
            CodiceDiagramma = LstTipoDiagramma.SelectedValue
            AggiornaDatiLimiti(CodiceDiagramma)
            MdiInizio.AggiornaPanels(CodiceDiagramma)
        Catch ex As Exception
            ' An exception in any of the three steps skips the ones after it, yet the chart below
            ' is still refreshed with whatever state was already updated.
            MostraErrore(ex, "Carica tipo diagramma", "")
        End Try

        'Ridisegna il grafico.
        FrmGrafico.Grafico.Refresh()

    End Sub

    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click

        SalvaTipoDiagramma("XML")

    End Sub

    Private Sub LstTipoDiagramma_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstTipoDiagramma.SelectedIndexChanged

        ' SelectedItem is the bound row, indexed here by column name, so renaming a table column
        ' breaks these lookups at run time.
        EtiQuota.Text = LstTipoDiagramma.SelectedItem("Quota").ToString
        EtiPressioneAtmosferica.Text = LstTipoDiagramma.SelectedItem("Press_Atmosferica").ToString
        EtiTempMassima.Text = LstTipoDiagramma.SelectedItem("TemperaturaMax").ToString
        EtiTempMinima.Text = LstTipoDiagramma.SelectedItem("TemperaturaMin").ToString
        EtiTitoloMassimo.Text = LstTipoDiagramma.SelectedItem("TitoloMax").ToString
        EtiTitoloMinimo.Text = LstTipoDiagramma.SelectedItem("TitoloMin").ToString

    End Sub

    Private Sub CmdCreaQuadro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCreaQuadro.Click

        ' ShowDialog is modal, so this handler does not return until that form closes.
        FrmDatiDiagrammi.ShowDialog()

    End Sub
End Class
