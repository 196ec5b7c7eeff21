''' <summary>
''' Lets the user pick one entry of DsSupporto.TipoTrasf_Multipla and exposes its code in
''' CodiceScelto. The constructor binds two BindingSources to the grids. Each position change of the
''' type source re-filters the Trasf_Multipla source, so its grid shows only rows with the same
''' CodiceTipoTrasf_Multipla. Load moves to the last type row and clears CodiceScelto and
''' FlagCodiceTras, and only CmdScegli sets CodiceScelto.
''' </summary>
Public Class FrmScegliTrattamento

    ''' <summary>
    ''' Stays empty unless CmdScegli is clicked, and Load resets it each time the form loads.
    ''' </summary>
    Friend CodiceScelto As String = ""
    Private _CodiceTipoTrasf_Multipla As String = ""

    Private _BdsTrasf_Multipla As New BindingSource
    Private _BdsTipoTrasf_Multipla As New BindingSource

    Sub New()
        InitializeComponent() 'DON'T TOUCH THIS CODE.

        'InitializeComponent mustn't be called twice (in the first line in the form constructor).
        Call InizializzaBinding()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent because it uses the grids and label created there.
    ''' </summary>
    Private Sub InizializzaBinding()
        ' With Resume Next, a failing step is reported and the remaining binding steps still run.
        On Error GoTo L0

        Dim CaratteristicaFont As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        _BdsTrasf_Multipla.DataSource = DsSupporto.Trasf_Multipla
        _BdsTipoTrasf_Multipla.DataSource = DsSupporto.TipoTrasf_Multipla

        GrdTrasformazione.AutoGenerateColumns = False
        GrdTrasformazione.DataSource = _BdsTrasf_Multipla

        GrdTipoTrasf_Multipla.AutoGenerateColumns = False
        GrdTipoTrasf_Multipla.DataSource = _BdsTipoTrasf_Multipla

        EtiCodiceTipoTrasf_Multipla.DataBindings.Add("Text", _
                                            _BdsTipoTrasf_Multipla, "CodiceTipoTrasf_Multipla")

        ' Hooked after the data sources are set, so the detail filter follows every later row
        ' change in the type grid.
        AddHandler _BdsTipoTrasf_Multipla.PositionChanged, AddressOf BdsTipoTrasf_Multipla_CambiaPosizione

        Exit Sub
L0:
        ShowError()
        Resume Next
    End Sub

    Private Sub FrmScegliTrattamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' When this changes the position, PositionChanged filters the detail grid before the
            ' user acts.
            _BdsTipoTrasf_Multipla.MoveLast()
            FlagCodiceTras = ""
            CodiceScelto = ""

        Catch ex As Exception
            ShowError()
        End Try
    End Sub

    Private Sub CmdScegli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdScegli.Click
        Try
            ' If there is no current row the lookup fails, the error is shown, and CodiceScelto
            ' keeps its previous value.
            CodiceScelto = _BdsTipoTrasf_Multipla.Current("CodiceTipoTrasf_Multipla")
        Catch ex As Exception
            MostraErrore(ex, "Scelta Codice Trasmissione", "")
        End Try
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub BdsTipoTrasf_Multipla_CambiaPosizione(ByVal sender As Object, ByVal e As EventArgs)
        ' With no current type row the lookup throws NullReferenceException, which is swallowed
        ' silently and leaves the filter cleared.
        Try
            _BdsTrasf_Multipla.Filter = Nothing
            ' For a current code A1 the filter becomes CodiceTipoTrasf_Multipla = 'A1'.
            _BdsTrasf_Multipla.Filter = "CodiceTipoTrasf_Multipla = '" & _BdsTipoTrasf_Multipla.Current.item("CodiceTipoTrasf_Multipla") & "'"
        Catch InvalidCastEx As InvalidCastException
            MostraErrore(InvalidCastEx, "Cambia Posizione", "")
        Catch NullPointerEx As NullReferenceException
        Catch Ex As Exception
            MostraErrore(Ex, "Cambia Posizione", "")
        End Try
    End Sub

    Private Sub CmdNuovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdNuovo.Click

    End Sub

    Private Sub ELDAZACmbTipoTrasf_Multipla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The combo index is used directly as the type source position, so both must list rows
            ' in the same order.
            _BdsTipoTrasf_Multipla.Position = sender.SelectedIndex
        Catch ex As Exception
            MostraErrore(ex, "Cambia POsizione", "Seleziona")
        End Try
    End Sub

End Class
