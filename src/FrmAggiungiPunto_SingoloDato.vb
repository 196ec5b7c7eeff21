''' <summary>
''' Shows the rows of DsCalcoli.PuntiTrattamentoCor in a grid through a DataView that the
''' constructor points at that table, which Load then binds to the grid.
''' </summary>
Public Class FrmAggiungiPunto_SingoloDato

    Dim DvPuntiInMemoria As New Data.DataView

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent()
        DvPuntiInMemoria.Table = DsCalcoli.PuntiTrattamentoCor


    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub FrmAggiungiPunto_SingoloDato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Dim FontIntestaz As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            With GrdPuntiTrattamentoCor
                ' Columns are not generated from the table, so the grid shows only the columns
                ' defined in the designer.
                .AutoGenerateColumns = False
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .MultiSelect = False
                .ColumnHeadersDefaultCellStyle.Font = FontIntestaz
                .DataSource = DvPuntiInMemoria
            End With

        Catch ex As Exception

        End Try

    End Sub


End Class
