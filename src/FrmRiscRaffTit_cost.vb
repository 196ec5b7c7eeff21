' Edits one transformation kept in a ClsRiscRaffTit_Cost instance. The user picks which pair of
' inputs drives the calculation from a small in-memory table, then types point 1 and point 2
' values, and each change ends in Ricalcola, which recalculates, writes the computed values into
' labels and refreshes the shared chart. Each text box shares its location with a label, so a
' visible box is an input and a hidden one lets its label show the computed value. Many handlers
' act only when their sender has focus, so that values filled in by code do not start a
' recalculation. Hiding the form drops the instance and clears the current dataset, and showing it
' again reruns Load.
Option Explicit On

Public Class FrmRiscRaffTit_cost


    ''' <summary>
    ''' Set by the caller before the form is shown. A non-empty code makes Load read that saved
    ''' transformation; an empty string starts a new one. The test `&gt; ""` is true for any
    ''' non-empty string.
    ''' </summary>
    Friend CodiceTrasDacaricare As String = ""

    ''' <summary>
    ''' This first instance exists so that handlers fired during InizializzaBinding and at the start
    ''' of Load have an object to write to. Load replaces it, hiding the form sets it to Nothing,
    ''' and VisibleChanged builds a new one before calling Load again.
    ''' </summary>
    Private C_RiscRaffTit_Cost As New ClsRiscRaffTit_Cost("", "NESSUNO_")
    ''' <summary>
    ''' Holds the five calculation modes built by CaricaDati_Calcolo and bound to CmbDatiIngresso.
    ''' Its column Codice is the mode key that the rest of the form switches on.
    ''' </summary>
    Private _Tabella_Dati_Calcolo As New DataTable
    ''' <summary>
    ''' Read from the instance in CaricaDatiIniziali and used there to filter DvDatiIngresso.
    ''' </summary>
    Private CodiceTipoTras As String = ""
    ''' <summary>
    ''' Code of the transformation on screen, "NUOVA" while unsaved. It filters the point rows and
    ''' is passed to SalvaTrasformazione and to FrmCollegaPunti as the filter code.
    ''' </summary>
    Private CodiceTras As String = ""
    Private CodiceTrasFormazione_Zero As String = "RRTC00"


    ''' <summary>
    ''' InizializzaBinding runs after InitializeComponent because it needs the designer's controls
    ''' and binding sources to exist.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        InizializzaBinding()
    End Sub

    ''' <summary>
    ''' With On Error, each failing statement shows the error and execution resumes at the next one,
    ''' so one bad binding does not stop the others from being set up.
    ''' </summary>
    Private Sub InizializzaBinding()
        On Error GoTo L0

        ' The columns must exist before CaricaDati_Calcolo adds rows that fill
        ' CodiceTipoTrasformazione, Dato, Codice and Posizione.
        CreaDati_Calcolo(_Tabella_Dati_Calcolo)
        CaricaDati_Calcolo()

        ' Each label is placed exactly over its text box. CambiaVisibilità_VisibleChanged shows
        ' the label whenever the box is hidden, so the same spot shows either the typed input or
        ' the computed result.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiPotenzaTotale.Location = TxtPotenzaTotale.Location
        EtiPortata1.Location = TxtPortata1.Location

        Dim Fnt As New Font("Microsoft Sans Serif", 8.0!, FontStyle.Regular)
        'Imposta la Tabella per il Combo delle unità di misura
        'Questo combo ha solo  le unità di misura senza i tipi
        '********************

        DvUnitaMisuraAria.RowFilter = Nothing
        ' LIKE with % keeps the unit rows whose CodiceGf starts with "Po".
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        'Impostazione della tabella per il combo delle caselle tipo
        'di portata
        '*******************************************************
        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        ' DataSource is assigned after ValueMember and DisplayMember, so the combo binds with the
        ' right columns from the start.
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo

        CmbUnitaMisura.ValueMember = "CodiceUM"
        CmbUnitaMisura.DisplayMember = "NomeUM"
        CmbUnitaMisura.DataSource = DvUnitaMisuraAria
        ' Moving to index 1 and back to 0 makes SelectedIndexChanged fire even when binding has
        ' already left the combo at 0, so the first unit is written to the instance. The filtered
        ' view needs at least two rows, or setting index 1 throws and On Error moves on.
        CmbUnitaMisura.SelectedIndex = 1
        CmbUnitaMisura.SelectedIndex = 0


        ' These labels follow whichever row of BdsTrasformazioniCor is current, so they change
        ' when CaricaDatiIniziali sets Position.
        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePunto3")
        EtiTracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")
        Exit Sub
L0:
        ShowError()
        Resume Next
    End Sub

    ''' <summary>
    ''' Load clears the current dataset, builds the instance for a saved or new transformation,
    ''' loads its data, and for a linked transformation ties the "TOT" flow of
    ''' CAV_PortateAria_Trasformazioni to point 2.
    ''' </summary>
    Private Sub FrmRiscRaffTit_cost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            CancellaTrasformazioneDatasetCor("")
            ' Index 1 is the "CkUR2_Port" row in the table order. If the index changes,
            ' CmbDatiIngresso_SelectedIndexChanged fires and writes to the instance that exists
            ' before the replacement just below.
            Me.CmbDatiIngresso.SelectedIndex = 1

            ' The instance is replaced here, so mode values written by the handler above are lost.
            ' The new-transformation branch copies the mode again by hand.
            C_RiscRaffTit_Cost = Nothing

            If CodiceTrasDacaricare > "" Then
                C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost(CodiceTrasDacaricare, "NESSUNO_")
            Else
                C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_")
                ' The mode comes from the selected row. With index 1 this is "CkUR2_Port", which
                ' AggiornaVibilitaTesti then turns into flow and UR2 input boxes.
                C_RiscRaffTit_Cost.CK_Dati_Calcolo(True) = Me.CmbDatiIngresso.SelectedItem("Codice").ToString
                ' Una nuova ha il punto 1 libero e le caselle della sua modalità, anche dopo una riaperta
                ' collegata nella stessa modalità (l'indice non cambia e SelectedIndexChanged non scatta).
                Me.CkBloccatoPunto1.Checked = False
                AggiornaVibilitaTesti(C_RiscRaffTit_Cost.CK_Dati_Calcolo(True))
            End If
            ' Reads the saved data when a code is set, positions the binding source, fills the
            ' boxes and recalculates.
            CaricaDatiIniziali()

            'Metto il punto puntotrasformatomcess10 in condiz di nco essere spostato
            If C_RiscRaffTit_Cost.Collegata And CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = "" Then
                ' Runs when the transformation is linked and the total flow has no point code yet.
                ' Point 2 becomes the "TOT" flow's point, using point 1's locked state, and the
                ' flow is then updated from point 2.
                AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "TOT", C_RiscRaffTit_Cost.Punto2(True), C_RiscRaffTit_Cost.Punto1.Bloccato(True))
                CAV_PortateAria_Trasformazioni.AggiornaPortata(C_RiscRaffTit_Cost.Punto2, "TOT")
            End If

        Catch ex As Exception
            ShowError()
        Finally
            ' Runs after an error too, so the chart and the status message with the mode code are
            ' refreshed in every case.
            FrmGrafico.Grafico.Refresh()
            EtiMsg("Codice trovato  " & C_RiscRaffTit_Cost.CK_Dati_Calcolo(True), 0, MdiInizio)
        End Try

    End Sub

    ''' <summary>
    ''' Load fires once per form instance, so a reopened form has to rerun it by hand. The Nothing
    ''' check tells a reopen apart from any other show.
    ''' </summary>
    Private Sub FrmRiscRaffTit_cost_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Opened again after Chiudi: Load starts a new transformation.
            If C_RiscRaffTit_Cost Is Nothing Then C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost("", "NESSUNO_") : FrmRiscRaffTit_cost_Load(Me, e)
        ElseIf Me.Visible = False Then
            EtiMsg("", 0, MdiInizio)


            ' Hiding clears the current dataset, drops the instance and takes the form out of
            ' TlpTrasformazioni. Setting the instance to Nothing is what makes the next show
            ' reload.
            CancellaTrasformazioneDatasetCor("")
            C_RiscRaffTit_Cost = Nothing
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Order matters: the type filter first, then the saved data, then the binding source position
    ''' and point filter, then the boxes, and the recalculation last.
    ''' </summary>
    Private Sub CaricaDatiIniziali()
        Dim RigaP As Integer

        CodiceTipoTras = C_RiscRaffTit_Cost.CodiceTipoTrasformazione
        Filtra_DvDatiIngresso(CodiceTipoTras)

        If CodiceTrasDacaricare > "" Then
            ' LeggeTrasformazione also sets the mode, the lock and the direction check boxes, and
            ' recalculates on its own.
            LeggeTrasformazione(CodiceTrasDacaricare)
        End If

        CodiceTras = C_RiscRaffTit_Cost.CodiceTrasformazione
        ' For a saved transformation the current dataset is cleared before the row is looked up.
        ' For "NUOVA" it is kept.
        If CodiceTras <> "NUOVA" Then
            CancellaTrasformazioneDatasetCor("")
        End If

        Try
            ' If locating the row throws, the error is shown and loading goes on with the position
            ' unchanged.
            RigaP = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = RigaP
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try
        ' Limits the point rows to those of this transformation's code.
        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")


        ' The boxes are filled from the instance before Ricalcola, so the labels computed
        ' afterwards match the inputs shown.
        AggiornaCaselleTesto()

        Ricalcola()

        MsgBar("", 0)

    End Sub

    ''' <summary>
    ''' One handler serves several buttons and branches on the sender's name, reached through late
    ''' binding on Object.
    ''' </summary>
    Private Sub CmdTasto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmddatiProva.Click, Cmdcalcola.Click, CmdCollega.Click, CmdNuovo.Click _
    , CmdChiudi.Click, CmdSalva.Click


        Try
            Select Case sender.name

                Case "CmddatiProva"
                    AssegnaDatiProva()
                Case "Cmdcalcola"
                    Ricalcola()
                Case "CmdCollega"
                    ' After linking, the lock check box mirrors point 1. Its CheckedChanged
                    ' handler hides the point 1 inputs, then the boxes are reloaded and the result
                    ' recalculated.
                    CollegaPuntiTrasformazione(C_RiscRaffTit_Cost, True, False)
                    Me.CkBloccatoPunto1.Checked = C_RiscRaffTit_Cost.Punto1.Bloccato(True)
                    AggiornaCaselleTesto()
                    Ricalcola()
                    FrmGrafico.Grafico.Refresh()

                Case "CmdCancella"

                    Dim Rispo As String
                    ' Only an answer of "S" in either case deletes. Cancelling the InputBox
                    ' returns an empty string and leaves the data untouched.
                    Rispo = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")

                    If Rispo.ToUpper = "S" Then
                        BdsTrasformazioniCor.RemoveCurrent()
                        BdsTrasformazioniCor.EndEdit()
                        C_RiscRaffTit_Cost = Nothing

                        ' When no row is left, a new "NUOVA" row is added. Otherwise the first
                        ' remaining transformation is read and calculated in a new instance.
                        If BdsTrasformazioniCor.Count = 0 Then
                            C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_")
                            BdsTrasformazioniCor.AddNew()
                            CodiceTras = C_RiscRaffTit_Cost.CodiceTrasformazione
                        Else
                            BdsTrasformazioniCor.MoveFirst()
                            CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                            C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost(CodiceTras, "NESSUNO_")
                            C_RiscRaffTit_Cost.LeggeDatiTasformazione(CodiceTras, True)
                            C_RiscRaffTit_Cost.CalcolaTrasformazione()
                        End If
                        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                        AggiornaCaselleTesto()

                        Me.CmbUnitaMisura.SelectedValue = C_RiscRaffTit_Cost.PortataCodiceUM(False)

                        ' Index 0 is "CkT2_Port". When this changes the selection, the mode
                        ' handler resets the values through Azzera(False).
                        Me.CmbDatiIngresso.SelectedIndex = 0
                        Ricalcola()
                    End If

                Case "CmdChiudi"
                    ' A code still "NUOVA" means the transformation was never saved. Yes saves it;
                    ' No clears the current dataset.
                    If C_RiscRaffTit_Cost.CodiceTrasformazione = "NUOVA" Then
                        Dim Risp As MsgBoxResult = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                        If Risp = MsgBoxResult.Yes Then
                            SalvaTrasformazione(CodiceTras, C_RiscRaffTit_Cost)
                        Else
                            CancellaTrasformazioneDatasetCor("")
                        End If
                    End If
                    MdiInizio.TlpSchemaGrafico.Hide()
                    ' Hide raises VisibleChanged, which drops the instance and removes this form
                    ' from TlpTrasformazioni before FrmDati is put into cell 0,0.
                    Me.Hide()

                    MdiInizio.MnuTrattamenti.Enabled = True

                    MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)

                    FrmDati.Show()
                Case "CmdSalva"
                    ' Ricalcola after saving refreshes the labels and turns CmdSalva back on.
                    SalvaTrasformazione(CodiceTras, C_RiscRaffTit_Cost)
                    Ricalcola()
                Case "CmdNuovo"

                    Dim Risp As MsgBoxResult = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")

                    ' Pending edits are committed whatever the answer. Cancel changes no data and
                    ' skips the refresh below.
                    BdsTrasformazioniCor.EndEdit()

                    ' Yes starts a new instance. The dataset is cleared only if the new instance
                    ' reports a code other than "NUOVA".
                    If Risp = MsgBoxResult.Yes Then

                        C_RiscRaffTit_Cost = Nothing
                        C_RiscRaffTit_Cost = New ClsRiscRaffTit_Cost("NUOVA", "NESSUNO_")
                        CodiceTras = C_RiscRaffTit_Cost.CodiceTrasformazione

                        If CodiceTras <> "NUOVA" Then CancellaTrasformazioneDatasetCor("")
                        Try
                            Dim RigaP As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                            BdsTrasformazioniCor.Position = RigaP
                        Catch ex As Exception
                            MostraErrore(ex, "Carica Datiniziali", "")
                        End Try

                        ' The unit combo follows point 1's unit code of the new instance. Setting
                        ' it raises the unit handler, which writes the unit back.
                        Me.CmbUnitaMisura.SelectedValue = C_RiscRaffTit_Cost.Punto1.CodiceUMP
                    ElseIf Risp = MsgBoxResult.No Then
                        ' No keeps the same transformation and code but resets its values through
                        ' Azzera(True).
                        C_RiscRaffTit_Cost.Azzera(True)
                    End If
                    If Risp = MsgBoxResult.Cancel Then Exit Sub

                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    Me.CmbDatiIngresso.SelectedIndex = 0

                    AggiornaCaselleTesto()

                    Ricalcola()
                    TxtEtichetta1.Focus()

            End Select

        Catch ex As Exception
            MostraErrore(ex, "Tasto_clik " & sender.name, "")
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves the focus forward and Ctrl+Enter moves it back. Special jumps wrap the order:
    ''' from TxtPotenzaTotale to TxtEtichetta1, from CmbUnitaMisura to TxtEtichetta2, and back from
    ''' TxtEtichetta1 to TxtPotenzaTotale.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles CmbUnitaMisura.KeyDown, TxtEtichetta1.KeyDown, TxtEtichetta2.KeyDown, TxtPotenzaTotale.KeyDown,
          TxtTemperatura1.KeyDown, TxtUR1.KeyDown, TxtTemperatura2.KeyDown,
          TxtUR2.KeyDown, TxtPortata1.KeyDown, CkRaffreddamento.KeyDown, CkRiscaldamento.KeyDown

        ' 13 is the character code of the Enter key.
        Const Accapo As Integer = 13

        Dim NomeControllo As String = sender.name

        Select Case e.KeyValue
            Case Accapo
                ' These check boxes leave the tab order while the focus moves, so
                ' SelectNextControl goes from box to box. They are put back once the move is done.
                CkPortata1.TabStop = False
                CkTemperatura2.TabStop = False
                CkUR2.TabStop = False
                CkPotenzaTotale.TabStop = False

                If Not e.Control Then
                    ' Suppressing the key press stops the Enter key from reaching the control, so
                    ' it adds no character and gives no beep.
                    e.SuppressKeyPress = True
                    Select Case NomeControllo
                        Case "TxtPotenzaTotale" : Me.TxtEtichetta1.Focus()
                        Case "CmbUnitaMisura" : TxtEtichetta2.Focus()

                        Case Else : Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End Select
                Else
                    e.SuppressKeyPress = True
                    Select Case NomeControllo
                        Case "TxtEtichetta1" : Me.TxtPotenzaTotale.Focus()

                        Case Else : Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End Select
                End If
                CkPortata1.TabStop = True
                CkTemperatura2.TabStop = True
                CkUR2.TabStop = True
                CkPotenzaTotale.TabStop = True
        End Select
    End Sub

    ''' <summary>
    ''' Filters typed characters by setting KeyChar to character 0, which drops the key. Code 8 is
    ''' backspace and 24 is Ctrl+X; both pass in every box.
    ''' </summary>
    Private Sub Tasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles TxtEtichetta1.KeyPress, TxtEtichetta2.KeyPress, TxtPotenzaTotale.KeyPress,
          TxtTemperatura1.KeyPress, TxtUR1.KeyPress, TxtTemperatura2.KeyPress,
          TxtUR2.KeyPress, TxtPortata1.KeyPress
        Dim AsciiKey As Short = Asc(e.KeyChar)

        Dim _Nome As Object = sender.name

        ' In an empty label box the first character must be a letter. For example "1" (49) is
        ' below "A" (65) and is dropped, and "[" (91) falls between "Z" and "a" and is dropped.
        ' Once the box has text, any character passes.
        If _Nome = "TxtEtichetta1" Or _Nome = "TxtEtichetta2" Or _Nome = "TxtEtichettaM" Then

            If sender.text = "" Then
                If AsciiKey < Asc("A") And AsciiKey <> 24 And AsciiKey <> 8 Then
                    AsciiKey = 0
                ElseIf AsciiKey > Asc("Z") And AsciiKey < 97 Then
                    AsciiKey = 0
                ElseIf AsciiKey > Asc("z") Then
                    AsciiKey = 0
                End If
            End If
        Else
            'Controllo lettura  numero e voci tipo testo
            If AsciiKey = SepC Then
                ' A key equal to SepC is replaced with Sep before the numeric checks, so both
                ' separators arrive as the same character.
                AsciiKey = Sep
            End If
            ' Numeric boxes accept digits, "-" (45), "." (46), "," (44), backspace and Ctrl+X.
            ' Letters are above "9" and are dropped, and so are Enter and Tab, which are below
            ' "0".
            If AsciiKey < Asc("0") And AsciiKey <> 24 And AsciiKey <> 8 And AsciiKey <> 45 And AsciiKey <> 46 And AsciiKey <> 44 Then
                AsciiKey = 0
            ElseIf AsciiKey > Asc("9") Then
                AsciiKey = 0
            End If
        End If

        e.KeyChar = Chr(AsciiKey)

    End Sub

    Private Sub Controllo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtEtichetta1.Enter, TxtEtichetta2.Enter, TxtPotenzaTotale.Enter,
          TxtTemperatura1.Enter, TxtUR1.Enter, TxtTemperatura2.Enter,
          TxtUR2.Enter, TxtPortata1.Enter

        ' The box with focus is yellow and turns white again in Controllo_Leave.
        sender.backcolor = Color.LightYellow
    End Sub

    Private Sub Controllo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtEtichetta1.Leave, TxtEtichetta2.Leave, TxtPotenzaTotale.Leave,
          TxtTemperatura1.Leave, TxtUR1.Leave, TxtTemperatura2.Leave,
          TxtUR2.Leave, TxtPortata1.Leave

        sender.backcolor = Color.White
    End Sub

    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUnitaMisura.SelectedIndexChanged
        ' Closed, the panel still follows the shared unit list; the changes do not reach a class.
        If C_RiscRaffTit_Cost Is Nothing Then Exit Sub
        ' Every index change writes the unit to the instance, including changes made by
        ' AggiornaCaselleTesto. A recalculation follows only when the user changed the unit, so
        ' loading does not recalculate again and again.
        C_RiscRaffTit_Cost.PortataCodiceUM(False) = Me.CmbUnitaMisura.SelectedItem("CodiceUM").ToString
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    Private Sub CmdTipolinee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTipolinea.Click

        Try
            ' The colour and thickness are read back whatever way the dialog was closed.
            FrmScegliLinea.ShowDialog()
            C_RiscRaffTit_Cost.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
            C_RiscRaffTit_Cost.SpessoreLinea = FrmScegliLinea.Spessorelinea
            FrmGrafico.Grafico.Refresh()
        Catch ex As Exception
            MostraErrore(ex, "Cambio Colore Linea", "")
        End Try

    End Sub

    Private Sub CmdCalcolaValori_Punto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click

        ' CmdAzzeraPunti is on only while this form uses the dialog and is turned off after it
        ' closes.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        ' Without Salva the dialog shows Scegli, as when FrmMiscela opens it.
        FrmCalcoliValoriPunto.CmdSalva.Visible = False

        FrmCalcoliValoriPunto.ShowDialog()

        ' Without a choice in the dialog, no box changes.
        If FrmCalcoliValoriPunto.FlagScelto Then
            Select Case sender.name

                Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                    ' Each box takes the focus first, as when typed, so the value reaches the calculation.
                    Me.TxtTemperatura1.Focus()
                    Me.TxtTemperatura1.Text = FrmCalcoliValoriPunto.Temperatura
                    Me.TxtUR1.Focus()
                    Me.TxtUR1.Text = FrmCalcoliValoriPunto.Umidita

                Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                    ' Point 2 takes only the value that is an input in the current mode:
                    ' temperature for the T2 modes, humidity for the UR2 modes. In "CkPot_Port"
                    ' nothing is copied.
                    Select Case C_RiscRaffTit_Cost.CK_Dati_Calcolo(True)
                        Case "CkT2_Pot", "CkT2_Port"
                            Me.TxtTemperatura2.Focus()
                            Me.TxtTemperatura2.Text = FrmCalcoliValoriPunto.Temperatura
                        Case "CkUR2_Port", "CkUR2_Pot"
                            Me.TxtUR2.Focus()
                            Me.TxtUR2.Text = FrmCalcoliValoriPunto.Umidita
                    End Select

            End Select
        End If

        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
    End Sub

    Private Sub EldazaCmdCalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ricalcola()
    End Sub

    Private Sub CmdScegliPunto1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The dialog receives the caller's name and the transformation code as its filter.
        ' AggiornaScegliPunto then applies the chosen point through FlagCodicePuntoScelto.
        FrmCollegaPunti.EtiChiamante.Text = sender.name

        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        AggiornaScegliPunto(sender, C_RiscRaffTit_Cost, FlagCodicePuntoScelto, True)

        ' The lock check box mirrors point 1 after the choice, which changes the visible inputs
        ' before the boxes are reloaded.
        Me.CkBloccatoPunto1.Checked = C_RiscRaffTit_Cost.Punto1.Bloccato(True)

        AggiornaCaselleTesto()

        Ricalcola()
        FrmGrafico.Grafico.Refresh()

    End Sub

    Private Sub CkTrasformazione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkTrasformazione.CheckedChanged
        Try
            Select Case sender.name

                Case "CkTrasformazione"
                    ' The line-drawing flag is kept both in the instance and in the current
                    ' dataset, and the chart is refreshed even if this throws.
                    C_RiscRaffTit_Cost.DisegnaLinee(True) = Me.CkTrasformazione.Checked
                    AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
                Case "CkPunti"
                    C_RiscRaffTit_Cost.DisegnaPunti() = Me.CkPunti.Checked
                    AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)

            End Select


        Catch ex As Exception
            MostraErrore(ex, "Disegna linee", "")
        End Try
        FrmGrafico.Grafico.Refresh()
    End Sub

    ''' <summary>
    ''' A mode change writes the code to the instance, resets its values, clears the computed labels
    ''' and sets which boxes are inputs. Only a change made by the user recalculates.
    ''' </summary>
    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged

        ' SelectedItem is a row view of _Tabella_Dati_Calcolo, read by its Codice column through
        ' late binding.
        C_RiscRaffTit_Cost.CK_Dati_Calcolo(True) = Me.CmbDatiIngresso.Selecteditem("Codice").ToString

        C_RiscRaffTit_Cost.Azzera(False)
        AzzeraEtichette()
        AggiornaVibilitaTesti(Me.CmbDatiIngresso.SelectedItem("Codice").ToString)
        AggiornaCaselleTesto()

        If sender.focused = False Then Exit Sub
        Me.Ricalcola()
        CmddatiProva.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the two direction check boxes in opposite colours: when cooling is green, heating
    ''' turns transparent, and the other way round.
    ''' </summary>
    Private Sub CkRaffreddamento_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkRaffreddamento.BackColorChanged

        Select Case CType(sender.BackColor, Color)
            Case Is = Color.MediumSpringGreen : Me.CkRiscaldamento.BackColor = Color.Transparent
            Case Else : Me.CkRiscaldamento.BackColor = Color.MediumSpringGreen
        End Select
    End Sub

    Private Sub CkRiscaldamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkRiscaldamento.Click, CkRaffreddamento.Click
        ' Both check boxes set the heating flag from CkRiscaldamento. When CalcoloEffettuato is
        ' False afterwards, the instance's error is recorded under "Cambio Tipo".
        C_RiscRaffTit_Cost.Ck_Riscaldamento(True) = Me.CkRiscaldamento.Checked

        If C_RiscRaffTit_Cost.CalcoloEffettuato = False Then
            AggiungiDatoErrore(C_RiscRaffTit_Cost.DatoErrore, "Cambio Tipo")
        End If
        FrmGrafico.Grafico.Refresh()
        AggiornaEtichetteFormCor()

    End Sub


    Private Sub CkRaffreddamento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkRaffreddamento.CheckedChanged
        If sender.Checked = True Then
            ' Turning green or transparent raises the BackColorChanged handler, which gives
            ' heating the opposite colour.
            sender.BackColor = Color.MediumSpringGreen
        Else
            sender.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Locking point 1 disables its label box and hides its T1 and UR1 boxes, so the labels show
    ''' the linked values. The point 1 flow box is also switched off.
    ''' </summary>
    Private Sub CkBloccato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged
        Select Case sender.name
            Case "CkBloccatoPunto1"
                'Indica che il punto è Binded porto lo stato del Check 
                '  della portata in egual modo
                Me.TxtEtichetta1.Enabled = Not sender.Checked
                Me.TxtTemperatura1.Visible = Not sender.Checked
                Me.TxtUR1.Visible = Not sender.Checked
                ' The point 1 flow input is cleared on lock and on unlock alike.
                Me.CkPortata1.Checked = False
                Me.CkPortata1.Enabled = Not sender.Checked

            Case "CkBloccatoPunto2"
        End Select
        ' Only a user click writes the lock to the instance. Checks set by code merely mirror the
        ' instance.
        If sender.focused = True Then
            If sender.name = "CkBloccatoPunto1" Then
                C_RiscRaffTit_Cost.Punto1.Bloccato(True) = sender.Checked
            ElseIf sender.name = "CkBloccatoPunto2" Then
            End If
        End If

        AggiornaCaselleTesto()
        Ricalcola()

    End Sub

    ''' <summary>
    ''' Each check box shows or hides its input box. Hiding a box raises
    ''' CambiaVisibilità_VisibleChanged, which takes its value out of the calculation.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CkPortata1.CheckedChanged, CkTemperatura2.CheckedChanged, CkUR2.CheckedChanged, CkPotenzaTotale.CheckedChanged

        Select Case sender.name
            Case "CkPortata1"        : Me.TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2"    : Me.TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"             : Me.TxtUR2.Visible = sender.checked
            Case "CkTemperatura2"    : Me.TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"             : Me.TxtUR2.Visible = sender.checked
            Case "CkPotenzaTotale"   : Me.TxtPotenzaTotale.Visible = sender.checked
        End Select

        ' A change made by code, for example from AggiornaVibilitaTesti, does not recalculate
        ' here.
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtPotenzaTotale.VisibleChanged, TxtPortata1.VisibleChanged,
              TxtTemperatura1.VisibleChanged, TxtTemperatura2.VisibleChanged,
              TxtUR1.VisibleChanged, TxtUR2.VisibleChanged

        ' The label under the box becomes visible when the box is hidden, and the other way round.
        Select Case sender.name
            Case "TxtTemperatura1" : Me.EtiTemperatura1.Visible = Not sender.visible
            Case "TxtUR1" : Me.EtiUR1.Visible = Not sender.visible

            Case "TxtPortata1" : Me.EtiPortata1.Visible = Not sender.visible
            Case "TxtTitolo2" : Me.EtiTitolo2.Visible = Not sender.visible
            Case "TxtTemperatura2" : Me.EtiTemperatura2.Visible = Not sender.visible
            Case "TxtUR2" : Me.EtiUR2.Visible = Not sender.visible
            Case "TxtPotenzaTotale" : Me.EtiPotenzaTotale.Visible = Not sender.visible
        End Select
        Try
            ' A hidden box is passed with the instance to AssegnaValoreErratoCasellaTesto_Punto
            ' and then emptied. The empty text reaches ValoreTesto_TextChanged, which ignores it
            ' because the box has no focus.
            If sender.visible = False Then
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_RiscRaffTit_Cost, False)
                sender.text = ""
            End If
        Catch ex As Exception
            ShowError()
        End Try

    End Sub

    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles EtiEtichettaCollegata1.TextChanged, EtiEtichettaCollegata2.TextChanged

        ' A label for a linked point shows only while it has text.
        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If

    End Sub

    Private Sub ValoreTesto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtEtichetta1.TextChanged, TxtEtichetta2.TextChanged, TxtPortata1.TextChanged,
            TxtPotenzaTotale.TextChanged, TxtTemperatura1.TextChanged,
            TxtTemperatura2.TextChanged, TxtUR1.TextChanged, TxtUR2.TextChanged

        ' Only text typed into a focused box goes to the instance and recalculates, on each
        ' keystroke. Text set by AggiornaCaselleTesto is ignored, so filling the boxes does not
        ' loop back.
        If sender.focused = False Then Exit Sub
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_RiscRaffTit_Cost, True)
        Ricalcola()

    End Sub

    ''' <summary>
    ''' Passing True skips the calculation and uses the CalcoloEffettuato value already stored.
    ''' Returns False when the calculation fails or throws, and shows DatoErrore in the status bar.
    ''' </summary>
    Private Function Ricalcola(Optional ByVal _Ricalcoloeffettuato As Boolean = False) As Boolean

        Try
            ' CmdSalva stays disabled during the calculation. The Finally block turns it back on
            ' and refreshes the labels and the chart on every path.
            Me.CmdSalva.Enabled = False

            If _Ricalcoloeffettuato = False Then C_RiscRaffTit_Cost.CalcoloEffettuato = C_RiscRaffTit_Cost.CalcolaTrasformazione()

            If C_RiscRaffTit_Cost.CalcoloEffettuato = False Then
                EtiMsg(C_RiscRaffTit_Cost.DatoErrore, 0, MdiInizio)
                Return False
            Else
                EtiMsg("", 0, MdiInizio)
            End If

        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()
            Me.CmdSalva.Enabled = True
        End Try

        ' Reached only after a successful calculation, since every failure path returns from
        ' inside the Try, so recorded errors survive a failed run.
        TabDatiErrori.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Decides which quantities are inputs for each mode: T2 or UR2 for point 2, plus either point
    ''' 1 flow (Port) or total power (Pot). The direction check boxes are enabled only for
    ''' "CkPot_Port"; in the other modes AggiornaEtichetteFormCor sets cooling from the result. A
    ''' locked point 1 keeps its flow check box, and an unknown code changes nothing.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)


        Select Case Codice
            Case "CkT2_Pot"
                If Not CkBloccatoPunto1.Checked Then CkPortata1.Checked = False
                CkUR2.Checked = False
                CkTemperatura2.Checked = True
                CkPotenzaTotale.Checked = True
                CkRaffreddamento.Enabled = False
                CkRiscaldamento.Enabled = False

            Case "CkT2_Port"
                If Not CkBloccatoPunto1.Checked Then CkPortata1.Checked = True
                CkUR2.Checked = False
                CkTemperatura2.Checked = True
                CkPotenzaTotale.Checked = False
                CkRaffreddamento.Enabled = False
                CkRiscaldamento.Enabled = False

            Case "CkUR2_Port"
                If Not CkBloccatoPunto1.Checked Then CkPortata1.Checked = True
                CkUR2.Checked = True
                CkTemperatura2.Checked = False
                CkPotenzaTotale.Checked = False
                CkRaffreddamento.Enabled = False
                CkRiscaldamento.Enabled = False

            Case "CkUR2_Pot"
                If Not CkBloccatoPunto1.Checked Then CkPortata1.Checked = False
                CkUR2.Checked = True
                CkTemperatura2.Checked = False
                CkPotenzaTotale.Checked = True
                CkRaffreddamento.Enabled = False
                CkRiscaldamento.Enabled = False

            Case "CkPot_Port"
                If Not CkBloccatoPunto1.Checked Then CkPortata1.Checked = True
                CkUR2.Checked = False
                CkTemperatura2.Checked = False
                CkPotenzaTotale.Checked = True
                CkRaffreddamento.Enabled = True
                CkRiscaldamento.Enabled = True
            Case Else

        End Select

    End Sub

    Private Function AggiornaEtichetteFormCor() As Boolean
        ' The labels for linked points take their text from the instance's points. Empty text
        ' hides them through EtiEtichettaCollegata_TextChanged.
        EtiEtichettaCollegata1.Text = C_RiscRaffTit_Cost.Punto1.EtichettaPuntoCollegato
        EtiEtichettaCollegata2.Text = C_RiscRaffTit_Cost.Punto2.EtichettaPuntoCollegato

        Try
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto1.T, EtiTemperatura1, -1000)
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto1.UR100, EtiUR1, -1000)

            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto2.T, EtiTemperatura2, -1000)
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto2.UR100, EtiUR2, -1000)
            ' EtiTitolo2 shows point 2's x multiplied by 1000.
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto2.x * 1000, EtiTitolo2, -1000)

            AggiornaEtichetta(C_RiscRaffTit_Cost.PotTot, EtiPotenzaTotale, -1000)
            AggiornaEtichetta(C_RiscRaffTit_Cost.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)
            ' While the direction check boxes are disabled, cooling follows the computed result.
            ' Its CheckedChanged and BackColorChanged handlers then recolour both boxes.
            If CkRaffreddamento.Enabled = False Then
                CkRaffreddamento.Checked = C_RiscRaffTit_Cost.Raffreddamento
            End If


        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        Finally

        End Try

        Return True
    End Function


    ''' <summary>
    ''' Each box shows the instance's value only when it is greater than ValoreErrato. A value equal
    ''' to or below it leaves the box empty.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim ValoreErrato As Single = C_RiscRaffTit_Cost.ValoreErrato
        Try
            TxtEtichetta1.Text = C_RiscRaffTit_Cost.Punto1.Etichetta(True)
            TxtEtichetta2.Text = C_RiscRaffTit_Cost.Punto2.Etichetta(True)

            If C_RiscRaffTit_Cost.TemperaturaP1(False) > ValoreErrato Then
                TxtTemperatura1.Text = C_RiscRaffTit_Cost.TemperaturaP1(False).ToString.Trim
            Else
                TxtTemperatura1.Text = ""
            End If

            If C_RiscRaffTit_Cost.UmiditaRelativaP1(False) > ValoreErrato Then
                TxtUR1.Text = C_RiscRaffTit_Cost.UmiditaRelativaP1(False).ToString.Trim
            Else
                TxtUR1.Text = ""
            End If

            If C_RiscRaffTit_Cost.TemperaturaP2(True) > ValoreErrato Then
                TxtTemperatura2.Text = C_RiscRaffTit_Cost.TemperaturaP2(True).ToString.Trim
            Else
                TxtTemperatura2.Text = ""
            End If

            If C_RiscRaffTit_Cost.UmiditaRelativaP2(False) > ValoreErrato Then
                TxtUR2.Text = C_RiscRaffTit_Cost.UmiditaRelativaP2(False).ToString.Trim
            Else
                TxtUR2.Text = ""
            End If


            If C_RiscRaffTit_Cost.PotenzaTotaleP(False) > ValoreErrato Then
                TxtPotenzaTotale.Text = C_RiscRaffTit_Cost.PotenzaTotaleP(False).ToString.Trim
            Else
                TxtPotenzaTotale.Text = ""
            End If

            If C_RiscRaffTit_Cost.PortataP1(True) > ValoreErrato Then
                TxtPortata1.Text = C_RiscRaffTit_Cost.PortataP1(True).ToString.Trim
            Else
                TxtPortata1.Text = ""
            End If

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

        Try
            ' Setting SelectedValue raises the unit handler, which writes the same unit back. If
            ' setting it throws, the combo falls back to its first unit.
            CmbUnitaMisura.SelectedValue = C_RiscRaffTit_Cost.PortataCodiceUM(False)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisura.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Clears point 2, flow and power labels. The point 1 temperature and humidity labels are left
    ''' as they are.
    ''' </summary>
    Sub AzzeraEtichette()
        EtiTemperatura2.Text = ""
        EtiUR2.Text = ""
        EtiTitolo2.Text = ""
        EtiPortata1.Text = ""
        EtiPotenzaTotale.Text = ""
    End Sub

    ''' <summary>
    ''' Loads sample values for the current mode after a reset. Point 1 values are set only when
    ''' point 1 is not locked, so linked values stay. For example "CkPot_Port" gives 30 and 50 at
    ''' point 1, 9000 in "kgh" and a power of 20.
    ''' </summary>
    Private Sub AssegnaDatiProva()

        C_RiscRaffTit_Cost.Azzera(True)

        ' The visibility is reapplied first, so the boxes filled below match the mode's inputs.
        AggiornaVibilitaTesti(C_RiscRaffTit_Cost.CK_Dati_Calcolo(True))

        C_RiscRaffTit_Cost.Punto1.Etichetta(True) = "A"
        C_RiscRaffTit_Cost.Punto2.Etichetta(True) = "B"

        Select Case C_RiscRaffTit_Cost.CK_Dati_Calcolo(True)
            Case "CkPot_Port"
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 30.0!
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 50.0!
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "kgh"
                    C_RiscRaffTit_Cost.PortataP1(False) = 9000
                End If
                C_RiscRaffTit_Cost.PotenzaTotaleP(False) = 20.0!
                C_RiscRaffTit_Cost.Ck_Riscaldamento(True) = CkRiscaldamento.Checked

            Case "CkUR2_Pot"
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "mch"
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 18
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 20
                End If
                C_RiscRaffTit_Cost.UmiditaRelativaP2(False) = 50
                C_RiscRaffTit_Cost.PotenzaTotaleP(False) = 15.0!

            Case "CkT2_Port"
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "mch"
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 5.0!
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 80.0!
                End If

                C_RiscRaffTit_Cost.TemperaturaP2(False) = 35.0!
                C_RiscRaffTit_Cost.PortataP1(False) = 4000

            Case "CkT2_Pot"
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "mch"
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 25.0!
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 50.0!
                End If

                C_RiscRaffTit_Cost.TemperaturaP2(False) = 17.0!
                C_RiscRaffTit_Cost.PotenzaTotaleP(False) = 5.0!

            Case "CkUR2_Port"
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "lih"
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 20.0!
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 50.0!
                End If

                C_RiscRaffTit_Cost.UmiditaRelativaP2(False) = 35.0!
                C_RiscRaffTit_Cost.PortataP1(False) = 700.0!

            Case Else
                If Not CkBloccatoPunto1.Checked Then
                    C_RiscRaffTit_Cost.TemperaturaP1(False) = 20.0!
                    C_RiscRaffTit_Cost.UmiditaRelativaP1(False) = 50.0!
                    C_RiscRaffTit_Cost.PortataCodiceUM(False) = "mch"
                End If
        End Select

        AggiornaCaselleTesto()

        ' A failed calculation replaces the status message with a generic one.
        If Ricalcola() = False Then
            EtiMsg("Ricalcolo non effettuato correttamente", 0, MdiInizio)
        End If

        CmddatiProva.Enabled = True
    End Sub

    Private Sub CollegaPunti(ByRef _Nome As String)

        ' A point that is already linked must lose its supplied values, its linked code and its
        ' lock before a new link is chosen. Answering No leaves everything unchanged.
        If C_RiscRaffTit_Cost.Punto1.Bloccato(True) Then

            Dim Risp As MsgBoxResult
            Risp = MsgBox("Il punto risulta collegato, è necessario eliminare il collegamento, Procedo?",
                      MsgBoxStyle.YesNo, "Attenzione")
            If Risp = MsgBoxResult.Yes Then
                C_RiscRaffTit_Cost.Punto1.AzzeraValoriForniti()
                C_RiscRaffTit_Cost.Punto1.CodicePuntoCollegato = ""
                C_RiscRaffTit_Cost.Punto1.Bloccato(True) = False
            Else
                Exit Sub
            End If
        End If

        FrmCollegaPunti.EtiChiamante.Text = _Nome

        ' The dialog works directly on this instance, so the link it makes is read back through
        ' Punto1 after it closes.
        FrmCollegaPunti.ClasseCorrente = C_RiscRaffTit_Cost
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        Me.CkBloccatoPunto1.Checked = C_RiscRaffTit_Cost.Punto1.Bloccato(True)

        AggiornaCaselleTesto()
        Ricalcola()
        FrmGrafico.Grafico.Refresh()

    End Sub

    ''' <summary>
    ''' Reads a saved transformation into the instance, works out which mode it was saved in from
    ''' the values present, and shows that mode without resetting the data. Returns False if the
    ''' read or that setup fails.
    ''' </summary>
    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean

        ' A failed read stops here with a message, before any control is touched.
        If C_RiscRaffTit_Cost.LeggeDatiTasformazione(_Codice, True) = False Then
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        Try
            Dim ValoreErrato As Single = C_RiscRaffTit_Cost.ValoreErrato

            Me.CkBloccatoPunto1.Checked = C_RiscRaffTit_Cost.Punto1.Bloccato(True)
            ' La modalità e il verso mostrati seguono i valori salvati, che la scelta da codice non azzera;
            ' il punto 2 collegato (Trattamenti - UTA) dà T2, il punto 1 collegato la portata.
            Dim Modo As String = If(C_RiscRaffTit_Cost.Punto2.Bloccato(True), "CkT2_Port", If(C_RiscRaffTit_Cost.TemperaturaP2(True) > ValoreErrato, "CkT2_", If(C_RiscRaffTit_Cost.UmiditaRelativaP2(False) > ValoreErrato, "CkUR2_", "CkPot_")) _
                & If(C_RiscRaffTit_Cost.PortataP1(True) > ValoreErrato, "Port", "Pot"))
            ' For example, with point 2 not locked, T2 above ValoreErrato and flow above it, the
            ' code is "CkT2_" & "Port" = "CkT2_Port". A locked point 2 gives "CkT2_Port" outright.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            C_RiscRaffTit_Cost.CK_Dati_Calcolo(False) = Modo
            AggiornaVibilitaTesti(Modo)
            ' Come quelli del punto 1 collegato, i valori del punto 2 collegato si leggono nelle etichette.
            If C_RiscRaffTit_Cost.Punto2.Bloccato(True) Then CkTemperatura2.Checked = False
            ' The heating box comes from the instance, and cooling is set to the opposite.
            CkRiscaldamento.Checked = C_RiscRaffTit_Cost.Ck_Riscaldamento : CkRaffreddamento.Checked = Not CkRiscaldamento.Checked
        Catch ex As Exception
            ' Errors after the read return False without refreshing the boxes or recalculating.
            Return False
        End Try

        AggiornaCaselleTesto()

        Ricalcola()

        FrmGrafico.Grafico.Refresh()

        Return True

    End Function

    ''' <summary>
    ''' Fills the mode table in this fixed order with Posizione 1 to 5, so index 0 is "CkT2_Port"
    ''' and index 1 is "CkUR2_Port", the indexes that Load and the buttons select. Each row gets the
    ''' type code "RRTC", and an error while adding is reported without stopping the form.
    ''' </summary>
    Private Sub CaricaDati_Calcolo()

        Try

            Dim CodiciFunz() As String = {"CkT2_Port", "CkUR2_Port", "CkT2_Pot", "CkUR2_Pot", "CkPot_Port"}
            Dim DatiCalcolo() As String = {"Temperatura T2,  Portata",
                                           "Umidità Relativa 2, Portata",
                                           "Temperatura T2, Potenza",
                                           "Umidità Relativa 2, Potenza",
                                           "Potenza, Portata"}

            For Cont As Integer = 0 To CodiciFunz.Count - 1

                Dim RigaDa As DataRow
                RigaDa = _Tabella_Dati_Calcolo.NewRow
                With RigaDa
                    .Item("CodiceTipoTrasformazione") = "RRTC".ToUpper
                    .Item("Dato") = DatiCalcolo(Cont)
                    .Item("Codice") = CodiciFunz(Cont)
                    .Item("Posizione") = Cont + 1
                End With
                _Tabella_Dati_Calcolo.Rows.Add(RigaDa)

            Next

        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo  Raffreddamento/Riscaldamento sensibile ", "")
        End Try

    End Sub


End Class
