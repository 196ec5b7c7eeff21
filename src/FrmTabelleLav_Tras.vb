''' <summary>
''' Shows and edits the current treatment points and transformations through grids bound to
''' DsCalcoli tables, and redraws the chart on FrmGrafico after a click or a finished edit in the
''' points grid.
''' </summary>
Public Class FrmTabelleLav_Tras

    Private Sub FrmTabelleLav_Tras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Leaves a gap of one fifth of the form's height below it: MdiInizio top 0, height 800 and
        ' form height 200 give Top 560, bottom 760.
        Me.Top = MdiInizio.Top + MdiInizio.Height - Me.Height * 1.2
        Dim font As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        With GrdPuntiTrattamentoCor

            .AutoGenerateColumns = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            .MultiSelect = False
            .ColumnHeadersDefaultCellStyle.Font = font
            .DataSource = DsCalcoli.PuntiTrattamentoCor

        End With

        ' Uses the same table as the first grid, so both show the same rows.
        Me.GrdPuntoDiagramma.DataSource = DsCalcoli.PuntiTrattamentoCor
        Me.GrdTrasformazioni.DataSource = DsCalcoli.TrasformazioneCor

    End Sub


    Private Sub GrdPuntiTrattamentoCor_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPuntiTrattamentoCor.CellContentClick

        FrmGrafico.Grafico.Refresh()

    End Sub


    Private Sub GrdPuntiTrattamentoCor_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPuntiTrattamentoCor.CellEndEdit

        FrmGrafico.Grafico.Refresh()

    End Sub

End Class
