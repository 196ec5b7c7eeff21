Public Class FrmAggiungeTrasformazione
    Public Sub New()
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        InizializzaBinding()
        '' Aggiungere le eventuali istruzioni aggiuntive dopo la chiamata a InitializeComponent().

    End Sub
#Region " InizializzaBinding "

    Private Sub InizializzaBinding()
        'x controlli sull'errore
        On Error GoTo Err_Binding

        'Popolamento del Combo tipo Trasformazione
        CmbDatiTrasformazione.DataSource = DsCalcoli.TipoTrasformazioni
        CmbDatiTrasformazione.DisplayMember = "NomeTipoTrasformazione"
        CmbDatiTrasformazione.ValueMember = "CodiceTipoTrasformazione"

        ' Binding to the same source as the combo shares its position, so picking a type in either
        ' control selects it in the other.
        LstDatiTrasformazione.DataSource = DsCalcoli.TipoTrasformazioni
        LstDatiTrasformazione.DisplayMember = "NomeTipoTrasformazione"
        LstDatiTrasformazione.ValueMember = "CodiceTipoTrasformazione"

        Exit Sub
Err_Binding:
        ShowError()
        ' After an error the next statement still runs, so one failing assignment does not leave
        ' the remaining binding undone.
        Resume Next

    End Sub

#End Region


    Private Sub FrmAggiungeTrasformazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub
End Class
