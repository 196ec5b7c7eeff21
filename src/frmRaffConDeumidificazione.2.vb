' Sets up a form for a cooling-with-dehumidification transformation and tears it down when it is
' hidden. The constructor calls InizializzaBinding, which builds and fills the input-data table,
' filters the unit view, places labels over their text boxes and binds combos and code labels.
' When the form is hidden, a transformation whose code is still "NUOVA" is saved or cancelled on
' the user's answer. The form then releases its calculation object, removes itself from
' MdiInizio's layout panel and refreshes the chart.
Partial Public Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents CmdCalcola As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button

    Friend CodiceTrasDacaricare As String = ""

    ''' <summary>
    ''' Released in the VisibleChanged handler each time the form is hidden.
    ''' </summary>
    Dim C_RaffConDeumidificazione As New ClsRaffConDeumidificazione("", "NESSUNO_")

    Private _Tabella_Dati_Calcolo As New Data.DataTable

    Dim CodiceTipoTras As String = "RADE"
    Dim CodiceTras As String = ""

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        InizializzaBinding()

    End Sub
    ''' <summary>
    ''' With Resume Next, a failing step shows an error and the remaining bindings still run.
    ''' </summary>
    Private Sub InizializzaBinding()
        On Error GoTo L0
        ' The table must exist before it becomes CmbDatiIngresso's data source.
        CreaDati_Calcolo(_Tabella_Dati_Calcolo)

        CaricaDati_Calcolo()

        DvUnitaMisuraAria.RowFilter = vbNullString
        ' The LIKE pattern keeps only units whose CodiceGf starts with "Po", such as "Po1", and
        ' drops "Te1".
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        Filtra_DvDatiIngresso(CodiceTipoTras)

        EtiTemperatura1.Location = TxtTemperatura1.Location 'Posto le etichette nella posizione delle tasto
        EtiUR1.Location = TxtUR1.Location
        EtiPotenzaTotale.Location = TxtPotenzaTotale.Location
        EtiPotenzaTermicaBatteria.Location = TxtPotenzaTermicaBatteria.Location
        EtiPortata1.Location = TxtPortata1.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiFattoreByPass.Location = TxtFattoreByPass.Location
        EtiTemperaturaBat.Location = TxtTemperaturaBat.Location
        EtiTitolo2.Location = TxtTitolo2.Location

        ' Codice and Dato are set as members before DataSource, so the binding uses those columns.
        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo

        CmbUnitaMisura.ValueMember = "CodiceUM"
        CmbUnitaMisura.DisplayMember = "NomeUM"
        CmbUnitaMisura.DataSource = DvUnitaMisuraAria
        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiTracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")
        Exit Sub
L0:
        ShowError()
        Resume Next
    End Sub

    Private Sub FrmRaffConDeumidificazione_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' The cleanup runs only on hiding, not on showing.
        If Not Me.Visible Then
            If C_RaffConDeumidificazione.CodiceTrasformazione = "NUOVA" Then
                Dim Risposta As MsgBoxResult = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                If Risposta = MsgBoxResult.Yes Then
                    ' Choosing Yes saves under CodiceTras, and choosing No deletes the unsaved
                    ' transformation.
                    SalvaTrasformazione(CodiceTras, C_RaffConDeumidificazione)
                Else
                    CancellaTrasformazioneDatasetCor("")
                End If
            End If
            C_RaffConDeumidificazione = Nothing

            Dim Messaggio As String = ""
            Dim Tempo As Short = 0
            EtiMsg(Messaggio, Tempo, MdiInizio)
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()

        End If

    End Sub

End Class
