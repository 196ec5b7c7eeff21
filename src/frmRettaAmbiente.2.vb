' Edits one transformation shown on the shared chart, tying its labels to the
' current-transformations binding source and its input combos to the calculation-data table and
' the air units view. The constructor builds the table and bindings once. On Load a
' ClsRettaAmbiente is created, either from CodiceTrasDacaricare or as "NUOVA", and then
' CaricaDatiIniziali positions the binding source, filters the points, refreshes the text boxes
' and recalculates. C_RettaAmbiente is the state that every step shares, so it must be set before
' CaricaDatiIniziali runs. The visibility handler rebuilds that object when the form is shown and
' tears the form down when it is hidden.
Partial Public Class frmRettaAmbiente
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents CmddatiProva As System.Windows.Forms.Button
    Private WithEvents Cmdcalcola As System.Windows.Forms.Button
    Private WithEvents CmdChiudi As System.Windows.Forms.Button

#Region "Variabili e costanti"

    ''' <summary>
    ''' Set by the caller before the form loads: any non-empty code loads that transformation, while
    ''' an empty string creates a new one coded "NUOVA".
    ''' </summary>
    Public CodiceTrasDacaricare As String = ""   ' variabile pubblica per caricare nel from la tasformazione da modificare
    ''' <summary>
    ''' Replaced on Load and when the form is shown, so this first instance with empty codes is only
    ''' a placeholder.
    ''' </summary>
    Dim C_RettaAmbiente As New ClsRettaAmbiente("", "")
    Dim DvUnitaMisuraAcqua As New DataView


    Dim CodiceTipoTras As String = ""
    Dim CodiceTras As String = ""


    ''' <summary>
    ''' Filled by CreaDati_Calcolo and used as the DataSource of CmbDatiIngresso, whose "Codice"
    ''' column becomes CK_Dati_Calcolo for new transformations.
    ''' </summary>
    Private _Tabella_Dati_Calcolo As New System.Data.DataTable
    Private CodiceTrasFormazione_Zero As String = "REAM00"

#End Region

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Runs after InitializeComponent because it uses the controls that the designer creates.
        Call InizializzaBinding()

    End Sub
    Private Sub InizializzaBinding()

        ' Every failing statement jumps to L0, shows the error and resumes at the next statement,
        ' so one failed binding does not stop the later ones.
        On Error GoTo L0

        'CREAZIONE DELLA TABELLA PER SETTACCIARE I DATI DI PROGETTAZIONE
        Call VbCreaTabelle.CreaDati_Calcolo(_Tabella_Dati_Calcolo)


        Call CaricaDati_Calcolo()

        ' Each label is placed exactly over its text box, so the two share one spot on the form.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location

        EtiPortata2.Location = TxtPortata2.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiTitolo2.Location = TxtTitolo2.Location
        EtiPotenzaLatente.Location = TxtPotenzaLatente.Location
        EtiPotenzaSensibile.Location = TxtPotenzaSensibile.Location
        EtiPotenzaTotale.Location = TxtPotenzaTotale.Location
        EtiFattoreDiCarico.Location = TxtFattoreDiCarico.Location


        ' The error labels take the positions of the Eti_E1 and Eti_E2 markers.
        EtiErroreDatiAmbiente.Location = Eti_E1.Location
        EtiErroreDatiPunto2.Location = Eti_E2.Location

        '******************************************************************************************
        'CARICO I DATI PER LA COMBO DATI INGRESSO
        '******************************************************************************************
        DvUnitaMisuraAria.RowFilter = Nothing


        ' The LIKE pattern keeps only units whose CodiceGf starts with "Po".
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo
        '******************************************************************************************
        'CARICO I DATI PER LA COMBO UNITA DI MISURA ARIA
        '******************************************************************************************

        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = DvUnitaMisuraAria
        ' Index 1 is the second row of the filtered view; with fewer rows the error goes through
        ' L0 and execution resumes.
        CmbUnitaMisuraAria.SelectedIndex = 1
        '******************************************************************************************
        'BINDING DEL CODICE TRASFORMAZIONE
        '******************************************************************************************

        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        ' These bindings follow the current row of BdsTrasformazioniCor, so setting its Position
        ' in CaricaDatiIniziali updates all these labels.
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePunto3")

        EtiCodTrasf_TracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")


        Exit Sub
L0:
        Call VBFunzioniGenerali.ShowError()
        Resume Next


    End Sub


    Private Sub frmRettaAmbiente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Clears the current-transformation data before a new object is built for the form.
            Call VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")
            CmbDatiIngresso.SelectedIndex = 1

            C_RettaAmbiente = Nothing
            ' String comparison with "" is true for any non-empty code.
            If CodiceTrasDacaricare > "" Then
                C_RettaAmbiente = New ClsRettaAmbiente(CodiceTrasDacaricare, "")

            Else
                C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", "")

                ' A new transformation takes its calculation mode from the "Codice" column of the
                ' selected combo row, and the text boxes are then shown to match that mode.
                C_RettaAmbiente.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                Call AggiornaVibilitaTesti(C_RettaAmbiente.CK_Dati_Calcolo(True))

            End If

            Call CaricaDatiIniziali()

            ' And does not short-circuit, so both sides are evaluated; the linked point is updated
            ' from Punto2 only when the flow's point code is still empty.
            If C_RettaAmbiente.Collegata And CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = "" Then
                Call VbGeneraliPsicrometriche.AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "TOT", C_RettaAmbiente.Punto2(True), C_RettaAmbiente.Punto1.Bloccato(True))

                CAV_PortateAria_Trasformazioni.AggiornaPortata(C_RettaAmbiente.Punto2, "TOT")

            End If

        Catch ex As Exception
            Call VBFunzioniGenerali.ShowError()
        Finally
            ' Being in Finally, the chart refresh and the status message run even after an error.
            Call FrmGrafico.Grafico.Refresh()

            Call VBFunzioniGenerali.EtiMsg("Codice trovato  " & C_RettaAmbiente.CK_Dati_Calcolo(True), 0, MdiInizio)


        End Try


    End Sub
    Private Sub frmRettaAmbiente_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.Visible Then

            ' The object is rebuilt the same way as in Load.
            C_RettaAmbiente = Nothing
            If CodiceTrasDacaricare > "" Then
                C_RettaAmbiente = New ClsRettaAmbiente(CodiceTrasDacaricare, "")

            Else
                C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", "")

                C_RettaAmbiente.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString

            End If

            If IsNothing(C_RettaAmbiente) Then
                C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", "")
            End If

        ElseIf Not Me.Visible Then
            ' When hidden, the form clears the message, drops the object and the current data,
            ' leaves the TlpTrasformazioni container and redraws the chart.
            Call VBFunzioniGenerali.EtiMsg("", 0, MdiInizio)
            C_RettaAmbiente = Nothing

            Call VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")

            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)

            FrmGrafico.Grafico.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Requires C_RettaAmbiente to be set, because both of its codes are read here.
    ''' </summary>
    Private Sub CaricaDatiIniziali()

        CodiceTipoTras = C_RettaAmbiente.CodiceTipoTrasformazione
        Call VbGestisciArchivi.Filtra_DvDatiIngresso(CodiceTipoTras)


        If CodiceTrasDacaricare > "" Then
            Call LeggeTrasformazione(CodiceTrasDacaricare)
        End If

        CodiceTras = C_RettaAmbiente.CodiceTrasformazione

        If CodiceTras <> "NUOVA" Then Call VbGestisciArchivi.CancellaTrasformazioneDatasetCor("")
        Dim Pos As Integer
        Try
            ' Find searches the CodiceTrasformazione column, and any exception from the search or
            ' from the positioning is reported and not rethrown.
            Pos = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = Pos
        Catch ex As Exception
            Call VBFunzioniGenerali.MostraErrore(ex, "Carica Datiniziali", "")

        End Try


        Call VbGestisciArchivi.Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

        ' The points are filtered before this step, so the text boxes and Ricalcola see only this
        ' transformation's points.
        Call AggiornaCaselleTesto(True)

        Call Ricalcola()
        Call VBFunzioniGenerali.MsgBar("", 0)

    End Sub


End Class
