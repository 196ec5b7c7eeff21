''' <summary>
''' Shows climate data in three grids: zones, regions and provinces, all taken from tables of
''' VbAvvioPsicrometrico.CAV_DatiClimatici. The constructor binds them right after
''' InitializeComponent, so the grids are filled before the form loads.
''' </summary>
Public Class FrmDatiClimatici

    Private DvZoneClimatiche As New DataView

    Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        InizializzaBinding()
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click

        Me.Close()

    End Sub

#Region "Funzioni e Procedure varie"

    Private Sub InizializzaBinding()

        Dim FontDGVDati As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        On Error GoTo L0

        ' The zone grid is bound through a DataView rather than the table itself; a Nothing
        ' RowFilter leaves every zone row visible.
        With DvZoneClimatiche
            .Table = VbAvvioPsicrometrico.CAV_DatiClimatici.TabZoneClimatiche
            .RowFilter = Nothing
        End With

        Me.GrdZoneClimatiche.DataSource = DvZoneClimatiche
        Me.GrdRegioni.DataSource = VbAvvioPsicrometrico.CAV_DatiClimatici.TabRegione
        Me.GrdProvince.DataSource = VbAvvioPsicrometrico.CAV_DatiClimatici.TabProvince

        FontDGVDati.Dispose()

        Exit Sub
' On any error ShowError runs, then Resume Next continues after the failing statement, so the
' remaining grids still get bound.
L0:
        ShowError()

        Resume Next

    End Sub


#End Region

    Private Sub FrmDatiClimatici_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
