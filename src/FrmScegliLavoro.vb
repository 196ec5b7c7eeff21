Public Class FrmScegliLavoro
    ''' <summary>
    ''' Shared by the grid, navigator and label so all three follow the same current row.
    ''' </summary>
    Private BdsLavoro As New BindingSource

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

    Public Sub New()

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BdnLavoro.BindingSource = BdsLavoro
        ' Specifico che il datagridview non deve creare le colonne automaticamente
        GrdLavoro.AutoGenerateColumns = False
        'Collego il datasource al datagridview

        GrdLavoro.DataSource = BdsLavoro
        ' Shows the Descrizione of whichever row the navigator or grid makes current.
        EtiDescrizione.DataBindings.Add("Text", BdsLavoro, "Descrizione")
    End Sub

    Private Sub FrmScegliLavoro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
