''' <summary>
''' Shows the rows of DsCalcoli.PuntiTrattamentoCor in an editable grid through a DataView, which
''' the constructor points at that table before Load binds it. Ticking a flag in the grid redraws
''' the chart on FrmGrafico, and the print button hands the same data to Stampa_PuntiTrattamentoCor.
''' </summary>
Public Class FrmPuntiInMemoria
    Private DvPuntiInMemoria As New DataView
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali inizializzazioni dopo la chiamata a InitializeComponent().
        DvPuntiInMemoria.Table = DsCalcoli.PuntiTrattamentoCor

    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub FrmPuntiInMemoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim FontTestata As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            With GrdPuntiTrattamentoCor
                ' Only the columns defined in the designer are shown, so any other table columns
                ' stay hidden from the grid.
                .AutoGenerateColumns = False
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .MultiSelect = False
                .ColumnHeadersDefaultCellStyle.Font = FontTestata
                ' Binding through the view means edits in the grid are written into the table that
                ' the constructor set.
                .DataSource = DvPuntiInMemoria
            End With

        Catch ex As Exception


        End Try
    End Sub
    '------------------------------------------------------------------------
    Private Sub GrdPuntiTrattamentoCor_CellValueChanged(ByVal sender As System.Object, _
                                                                              ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPuntiTrattamentoCor.CellValueChanged
        Try

            ' The column comes from the current cell, and the numbers below are positions in the
            ' designer's column order, so moving or inserting columns changes which edits trigger
            ' the redraw.
            Dim Col As Integer = GrdPuntiTrattamentoCor.CurrentCell.ColumnIndex
            Select Case Col
                Case 15, 16, 17 'includo in modo che se cambio il flag di uan linea nella griglia dei punti
                    'in memoria aggiorni il grafico
                    FrmGrafico.Grafico.Refresh()

            End Select
        
        Catch ex As Exception

        End Try
    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub GrdPuntiTrattamentoCor_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdPuntiTrattamentoCor.CellMouseUp
        ' Committing the edit on mouse up makes a checkbox click raise CellValueChanged at once,
        ' instead of only when the user leaves the cell, so the chart updates straight away.
        GrdPuntiTrattamentoCor.EndEdit()
    End Sub
    '------------------------------------------------------------------------------------------
    Private Sub CmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStampa.Click
        Stampa_PuntiTrattamentoCor(False)
    End Sub
    '-------------------------------------------------------------------------------------
End Class
