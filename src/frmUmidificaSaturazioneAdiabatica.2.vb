' Form that sets up and drives one adiabatic saturation humidification transformation. The
' constructor builds the input-data table, lays out the labels and binds the combos and code
' labels to shared binding sources. Load either creates a new ClsUmidifica_SaturazioneAdiabatica
' or loads the one named by CodiceTrasDacaricare. CaricaDatiIniziali then positions the shared
' transformation binding source, filters its points and recalculates. VisibleChanged tears this
' state down when the form is hidden and rebuilds it when the form is shown again after
' C_Umidifica was cleared.
Partial Public Class frmUmidificaSaturazioneAdiabatica
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents CmdDatiProva As System.Windows.Forms.Button
    Private WithEvents Cmdcalcola As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button

    ''' <summary>
    ''' Set by the caller before Load. Any non-empty code loads that stored transformation, and an
    ''' empty one starts a new one.
    ''' </summary>
    Public CodiceTrasDacaricare As String = ""
    ''' <summary>
    ''' Replaced in Load. Setting it to Nothing on hide is the signal VisibleChanged uses to rebuild
    ''' the transformation on the next show.
    ''' </summary>
    Dim C_Umidifica As ClsUmidifica_SaturazioneAdiabatica = New ClsUmidifica_SaturazioneAdiabatica("", "")
    Dim DvUnitaMisuraAcqua As DataView = New DataView
    Dim _Tabella_Dati_Calcolo As DataTable = New DataTable
    Dim CodiceTipoTras As String = ""
    Dim CodiceTras As String = ""
    Dim CodiceTrasFormazione_Zero As String = "UMSA00"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InizializzaBinding()

    End Sub
    Private Sub InizializzaBinding()
        ' A failing step shows the error and resumes at the next statement, so later layout and
        ' bindings still run.
        On Error GoTo Gesterr
        Dim Tasto = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        '/
        '/ definizione del Data table composto dai dati relativi ad un processo 
        '/
        VbCreaTabelle.CreaDati_Calcolo(_Tabella_Dati_Calcolo)

        ' The table is filled here, after its columns are defined and before CmbDatiIngresso is
        ' bound to it.
        CaricaDati_Calcolo()


        ' Each label takes the exact position of its text box.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiPortata1.Location = TxtPortata1.Location


        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiTitolo2.Location = TxtTitolo2.Location


        EtiRendimentoUmidificazione.Location = TxtRendimentoUmidificazione.Location
        EtiPortataAcqua.Location = TxtPortataAcqua.Location
        EtiTemperaturaIngressoAcqua.Location = TxtTemperaturaAcqua.Location


        ' The filter is cleared first and then set on the shared DvUnitaMisuraAria view, so it
        ' applies wherever that view is bound.
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = Nothing
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        DvUnitaMisuraAcqua.Table = VbCreaTabelle.TabUnitaMisura
        DvUnitaMisuraAcqua.RowFilter = "CodiceGf like  'Po%'"

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo
        ' Index 1 needs at least two rows. With fewer rows the error handler shows the error and
        ' execution continues.
        CmbDatiIngresso.SelectedIndex = 1

        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = VbAvvioPsicrometrico.DvUnitaMisuraAria
        CmbUnitaMisuraAria.SelectedIndex = 1

        ' These labels follow the current row of the shared BdsTrasformazioniCor, so they change
        ' when CaricaDatiIniziali moves its Position.
        EtiCodiceTrasformazione.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePunto3")
        EtiTracciaBreve.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodTrasf_TracciaBreve")

        Exit Sub
Gesterr:
        ShowError()
        Resume Next
    End Sub

    Private Sub frmUmidificaSaturazioneAdiabatica_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")

            CmbDatiIngresso.SelectedIndex = 1
            C_Umidifica = Nothing
            ' In a string comparison, > "" is true for any non-empty code.
            If CodiceTrasDacaricare > "" Then
                C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica(CodiceTrasDacaricare, "")
            Else
                C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica("NUOVA", "")
                ' A new transformation takes its input-data code from the combo row selected just
                ' above.
                C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                ' Una nuova ha il punto 1 libero, anche dopo una riaperta col punto 1 collegato.
                CkBloccatoPunto1.Checked = False
            End If
            CaricaDatiIniziali()
            ' Only for a linked transformation whose total air flow has no point yet, the total
            ' flow is tied to the arrival point 2.
            If (C_Umidifica.Collegata) And (VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = "") Then
                AggiornaPuntoCollegato_Portata(VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni, "TOT", C_Umidifica.Punto2(True), C_Umidifica.Punto1.Bloccato(True))
                VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.AggiornaPortata(C_Umidifica.Punto2, "TOT") 'aggiorna portata punto Arrivo
            End If
        Catch ex As Exception
            ShowError()
        Finally
            ' Runs after an error too, so the chart refresh and the code message always follow
            ' loading.
            FrmGrafico.Grafico.Refresh()
            EtiMsg("Codice trovato  " & C_Umidifica.CK_Dati_Calcolo(True), 0, MdiInizio)
        End Try
    End Sub

    Private Sub frmUmidificaSaturazioneAdiabatica_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        ' Cleanup runs only when the form is hidden, not when it is shown.
        ' Opened again after Chiudi: Load starts a new transformation.
        If Me.Visible And C_Umidifica Is Nothing Then C_Umidifica = New ClsUmidifica_SaturazioneAdiabatica("", "") : frmUmidificaSaturazioneAdiabatica_Load(Me, e)
        If Me.Visible Then Exit Sub
        If Not Me.Visible Then
            EtiMsg("", 0, MdiInizio)

            ' On hide, the current dataset is cleared and the object is dropped, and the form is
            ' removed from the transformations panel.
            VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")
            C_Umidifica = Nothing
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()
        End If
    End Sub
    Private Sub CaricaDatiIniziali()


        CodiceTipoTras = C_Umidifica.CodiceTipoTrasformazione

        Filtra_DvDatiIngresso(CodiceTipoTras)

        ' Reads the stored transformation before its code is taken from C_Umidifica.
        If CodiceTrasDacaricare > "" Then
            LeggeTrasformazione(CodiceTrasDacaricare)
        End If
        CodiceTras = C_Umidifica.CodiceTrasformazione
        If Not (CodiceTras = "NUOVA") Then
            VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")
        End If

        Dim Ipos As Integer
        Try
            ' Find looks up the code in the shared binding source, and a failure is reported
            ' through MostraErrore without stopping the rest of the method.
            Ipos = VbAvvioPsicrometrico.BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            VbAvvioPsicrometrico.BdsTrasformazioniCor.Position = Ipos
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try



        ' Points are filtered to this code before the text boxes are filled and Ricalcola runs.
        VbGestisciArchivi.Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

        AggiornaCaselleTesto(True)
        Ricalcola()
        MsgBar("", 0)
    End Sub


End Class
