' Sets up the form's controls and data bindings when it is constructed. The constructor builds the
' designer controls and then runs InizializzaBinding. That method prepares and loads the
' calculation table, and moves each Eti label onto the position of its matching Txt box. It also
' filters the unit-of-measure views to codes starting with "Po", fills the three combo boxes and
' binds the code labels to the shared current-transformation binding source. Last, it shows a
' temperature read from the C_Umidifica object.
Option Explicit On

Imports DiagrammaPsicrometrico.VBFunzioniGenerali
Imports DiagrammaPsicrometrico.ClsModuliTrasf
Imports DiagrammaPsicrometrico.VBFunzioniGrafico
Imports System.Data.DataSet
Imports System.Data.OleDb

Partial Public Class FrmUmidifica_conIniezioneVapore
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods attach to these buttons' events through Handles clauses.
    ''' </summary>
    Private WithEvents CmdNuovo As System.Windows.Forms.Button
    Private WithEvents CmdSalva As System.Windows.Forms.Button
    Private WithEvents CmdCollega As System.Windows.Forms.Button
    Private WithEvents Cmdcalcola As System.Windows.Forms.Button

    Friend CodiceTrasDacaricare As String = ""
    ''' <summary>
    ''' Created as a field initializer, so it exists before InizializzaBinding reads
    ''' CodiceTipoTrasformazione and TemperaturaAcquaReintegro from it.
    ''' </summary>
    Private C_Umidifica As New ClsUmidifica_conIniezioneVapore("NUOVA", "")

    Private _Tabella_Dati_Calcolo As New DataTable
    ''' <summary>
    ''' This view belongs to the form, so its filter stays separate from the shared
    ''' DvUnitaMisuraAria view.
    ''' </summary>
    Private DvUnitaMisuraAcqua As New DataView

    Private CodiceTipoTras As String = ""
    Private CodiceTras As String = ""

    ' Codice trasformazione Zero
    Private CodiceTrasFormazione_Zero As String = "UMIV00"

    ''' <summary>
    ''' InitializeComponent must run first, because InizializzaBinding uses the controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        InizializzaBinding()
    End Sub


    Private Sub InizializzaBinding()
        ' If a statement fails, the error is shown and execution resumes at the next statement, so
        ' the rest of the setup still runs.
        On Error GoTo Errore

        ' Creo la tabella campi alla quale collegherò i controlli
        Dim vFontRegular As New System.Drawing.Font("Microsoft Sans Serif", 8, _
                                                    System.Drawing.FontStyle.Regular)

        ' -------------------- Tcalcolata ----------------------------------


        CreaDati_Calcolo(_Tabella_Dati_Calcolo)
        ' The table is created first and loaded second.
        CaricaDati_Calcolo()


        '---------- INIZIALIZZA POSIZIONE CONTROLLI --------------------------------------

        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiPortata1.Location = TxtPortata1.Location


        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiTitolo2.Location = TxtTitolo2.Location

        EtiEntalpiaVapore.Location = TxtEntalpiaVapore.Location
        EtiPotenzaScambiata.Location = TxtPotenzaScambiata.Location
        EtiPortataVapore.Location = TxtPortataVapore.Location
        EtiTemperaturaVapore.Location = TxtTemperaturaVapore.Location
        '----------Carico_Proprieta_Controlli ---------------------Tabella UmidificaConIniezione

        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = Nothing
        ' The filter is cleared and then set on a view owned by VbAvvioPsicrometrico, so other
        ' code using that view also sees the "Po" filter.
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        DvUnitaMisuraAcqua.Table = VbCreaTabelle.TabUnitaMisura
        DvUnitaMisuraAcqua.RowFilter = "CodiceGf like  'Po%'"


        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = VbAvvioPsicrometrico.DvUnitaMisuraAria
        ' Index 1 selects the second filtered row; with fewer than two rows the assignment raises
        ' an error, which goes to the handler.
        CmbUnitaMisuraAria.SelectedIndex = 1


        CmbUnitaMisuraPortataVapore.ValueMember = "CodiceUM"
        CmbUnitaMisuraPortataVapore.DisplayMember = "NomeUM"
        CmbUnitaMisuraPortataVapore.DataSource = DvUnitaMisuraAcqua
        CmbUnitaMisuraPortataVapore.SelectedIndex = 1

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        ' The shared list is filtered before it becomes the DataSource, so the combo lists only
        ' rows for this transformation type.
        Filtra_DvDatiIngresso(C_Umidifica.CodiceTipoTrasformazione)
        CmbDatiIngresso.DataSource = VbAvvioPsicrometrico.DvDatiIngresso
        CmbDatiIngresso.SelectedIndex = 1


        '-------------------------------------------------------------------
        '----------------------------------------------------------------------

        EtiCodiceTrasformazione.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodiceTrasformazione")
        ' These labels follow whichever record is current in BdsTrasformazioniCor.
        EtiCodicePunto1.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePunto3")

        EtiTracciaBreve.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodTrasf_TracciaBreve")


        TxtTemperaturaAcquaReintegro.Text = C_Umidifica.TemperaturaAcquaReintegro(True)

        ' Stops the normal path from running into the error handler.
        Exit Sub
Errore:
        ShowError()
        Resume Next

    End Sub

End Class
