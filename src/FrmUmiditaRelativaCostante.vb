' Holds the entry panel for one ClsUmiditaRelativaCostante transformation: the text boxes feed
' values into C_UmiditaRelativaCostante, Ricalcola asks that object to recompute, and its results
' come back in labels placed over the boxes, after which the FrmGrafico chart is refreshed. The
' CmbDatiIngresso code chooses which inputs are given, and AggiornaVibilitaTesti with
' VerificaControlliSelezionati turns that code into check box, visibility and enabled states. Most
' change handlers act only when their control has the focus, so values written by code do not flow
' back into the class or start extra recalculations. The class object is rebuilt on Load and
' Nuovo, set to Nothing when the form is hidden, and rebuilt again when it is shown.
Partial Public Class FrmUmiditaRelativaCostante
#Region "disegnare"


    ''' <summary>
    ''' Set by the caller before the form loads: a non-empty code makes Load and CaricaDatiIniziali
    ''' read that saved transformation, while an empty one starts a new transformation.
    ''' </summary>
    Friend CodiceTrasDacaricare As String = ""
    ''' <summary>
    ''' Created here, before the constructor body runs, so the events raised while
    ''' InizializzaBinding binds the combos already find an object to write into; Load replaces it.
    ''' </summary>
    Dim C_UmiditaRelativaCostante As New ClsUmiditaRelativaCostante("", "NESSUNO_")
    ''' <summary>
    ''' Filled once by CaricaDati_Calcolo with one row per input mode.
    ''' </summary>
    Dim _Tabella_Dati_Calcolo As New DataTable
    Dim CodiceTipoTras As String = ""
    ''' <summary>
    ''' Code of the current transformation, used to position BdsTrasformazioniCor, filter the points
    ''' view and save; it is refreshed whenever the class object is replaced.
    ''' </summary>
    Dim CodiceTras As String = ""
    Dim ColoreLinea As Integer

    Public Sub New()
        InitializeComponent()
        InizializzaBinding()
    End Sub

    Private Sub InizializzaBinding()
        ' On any error, ShowError runs and Resume Next carries on with the following statement, so
        ' one failing binding step does not skip the rest.
        On Error GoTo problema

        ' CreaDati_Calcolo prepares the table first, because CaricaDati_Calcolo fills in its
        ' CodiceTipoTrasformazione, Dato, Codice and Posizione columns.
        CreaDati_Calcolo(_Tabella_Dati_Calcolo)
        CaricaDati_Calcolo()


        ' Each result label sits exactly over its input box; CambiaVisibilità later shows the
        ' label only while the box is hidden, so one spot displays either the typed value or the
        ' calculated one.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiPotenzaTotale.Location = TxtPotenzaTotale.Location
        EtiPortata1.Location = TxtPortata1.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
        EtiUR2.Location = TxtUR2.Location
        EtiPortataCondensa.Location = TxtPortataCondensa.Location
        EtiTitolo2.Location = TxtTitolo2.Location

        DvUnitaMisuraAria.RowFilter = Nothing
        ' Only unit rows whose CodiceGf starts with "Po" stay in the view that feeds
        ' CmbUnitaMisura.
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"

        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        ' Setting DataSource raises SelectedIndexChanged, whose handler writes into
        ' C_UmiditaRelativaCostante; this is why that field is built by its initializer.
        CmbDatiIngresso.DataSource = C_UmiditaRelativaCostante.Tabella_Dati_Calcolo
        CmbDatiIngresso.SelectedIndex = 1

        CmbUnitaMisura.ValueMember = "CodiceUM"
        CmbUnitaMisura.DisplayMember = "NomeUM"
        CmbUnitaMisura.DataSource = DvUnitaMisuraAria
        CmbUnitaMisura.SelectedIndex = 1
        ' These labels follow the current row of BdsTrasformazioniCor, so they change whenever its
        ' Position moves.
        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiTracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")

        ' Leaves before the handler label so a run without errors does not fall into ShowError.
        Exit Sub
problema:

        ShowError()
        Resume Next
    End Sub
    Private Sub CaricaDati_Calcolo()
        Try

            ' The two arrays are paired by index and must keep the same length and order: row i
            ' gets code i, description i and Posizione i + 1, so "CkP1_PA" becomes Posizione 1 and
            ' "CkPO_PA" Posizione 4.
            Dim ArrayCodici() As String = {"CkP1_PA", "CkT2_PA", "CkX2_PA", "CkPO_PA"}
            Dim ArrayDescrizioni() As String = {"Punto1 e Portata Aria", "Temp. T2, Portata Aria", "Titolo x2, Portata Aria", "Potenzatermica Po, Portata Aria"}
            Try
                For indice As Integer = 0 To ArrayCodici.Count - 1
                    Dim Riga As DataRow = _Tabella_Dati_Calcolo.NewRow
                    With Riga

                        ' Every row is tagged with the same type code "URCo".
                        .Item("CodiceTipoTrasformazione") = "URCo"
                        .Item("Dato") = ArrayDescrizioni(indice)
                        .Item("Codice") = ArrayCodici(indice)
                        .Item("Posizione") = indice + 1
                    End With


                    _Tabella_Dati_Calcolo.Rows.Add(Riga)

                Next


            Catch ex As Exception
                MostraErrore(ex, "Carica dati Calcolo  Umidità costante ", "")
            End Try
        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Umidità costante", "")
        End Try
    End Sub

    Private Sub FrmUmiditaRelativaCostante_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Clears the working data set before a transformation is created or read, so rows of
            ' an earlier one are not mixed in.
            CancellaTrasformazioneDatasetCor("")
            CmbDatiIngresso.SelectedIndex = 1
            C_UmiditaRelativaCostante = Nothing
            ' Any non-empty code compares greater than "", so this branch reads a saved
            ' transformation; otherwise a "NUOVA" object is built.
            If CodiceTrasDacaricare > "" Then
                C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante(CodiceTrasDacaricare, "NESSUNO_")
            Else

                C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante("NUOVA", "NESSUNO_")

                ' A new transformation takes its input mode from the combo item chosen just above.
                C_UmiditaRelativaCostante.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
            End If
            CaricaDatiIniziali()


        Catch ex As Exception
            ShowError()
        Finally
            ' Runs even after an error, so the chart and the status message always reflect
            ' whatever object is now held.
            FrmGrafico.Grafico.Refresh()
            EtiMsg("Codice trovato  " & C_UmiditaRelativaCostante.CK_Dati_Calcolo(True), 0, MdiInizio)
        End Try
    End Sub

    Private Sub FrmUmiditaRelativaCostante_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            ' Opened again after Chiudi: Load starts a new transformation.
            If C_UmiditaRelativaCostante Is Nothing Then C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante("", "NESSUNO_") : FrmUmiditaRelativaCostante_Load(Me, e)
        ElseIf Me.Visible = False Then
            EtiMsg("", 0, MdiInizio)
            CancellaTrasformazioneDatasetCor("")

            C_UmiditaRelativaCostante = Nothing
            ' Takes the form out of the host panel; CmdChiudi relies on this before putting
            ' FrmDati in the same panel.
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()

        End If

    End Sub

    Private Sub CaricaDatiIniziali()

        ' The type code from the class drives the filter on the input data view before any saved
        ' values are read.
        CodiceTipoTras = C_UmiditaRelativaCostante.CodiceTipoTrasformazione
        Filtra_DvDatiIngresso(CodiceTipoTras)
        If CodiceTrasDacaricare > "" Then
            LeggeTrasformazione(CodiceTrasDacaricare)
        End If

        CodiceTras = C_UmiditaRelativaCostante.CodiceTrasformazione
        ' For a code other than "NUOVA" the working data set is cleared again after
        ' LeggeTrasformazione has filled the class.
        If CodiceTras <> "NUOVA" Then
            CancellaTrasformazioneDatasetCor("")
        End If
        Try
            ' Moves the binding source to the row of this code so the bound code labels show the
            ' current transformation; lookup errors are reported and loading continues.
            Dim pos As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = pos
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try
        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

        ' Order matters: boxes are filled from the class first, then Ricalcola updates labels and
        ' the chart from those values.
        AggiornaCaselleTesto(True)
        Ricalcola()
        MsgBar("", 0)
    End Sub
    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNuovo.Click, CmdCollega.Click, CmdSalva.Click, CmdChiudi.Click, CmdCalcola.Click, CmdDatiProva.Click
        ' One handler serves all six buttons and chooses its action from the sender's name, so
        ' renaming a button in the designer silently disables its case.
        Select Case sender.name
            Case Is = "CmdDatiProva"
                EtiMsg("", 0, MdiInizio)
                Dim NomeCaso As String = ""
                ' The current input mode code is passed as the test case name, so the sample
                ' values depend on the combo selection.
                NomeCaso = C_UmiditaRelativaCostante.CK_Dati_Calcolo(True)
                CmbUnitaMisura.SelectedIndex = 0
                C_UmiditaRelativaCostante.AssegnaDatiProva(NomeCaso)

                AggiornaCaselleTesto()
                Ricalcola()
            Case Is = "CmdCalcola"
                Ricalcola()

            Case Is = "CmdCollega"

                ' After linking, the lock boxes are copied from the points; because they are not
                ' focused here, CkBloccato_CheckedChanged only updates the UI and does not write
                ' back.
                CollegaPuntiTrasformazione(C_UmiditaRelativaCostante, True, True)
                CkBloccatoPunto1.Checked = C_UmiditaRelativaCostante.Punto1.Bloccato(True)
                CkBloccatoPunto2.Checked = C_UmiditaRelativaCostante.Punto2.Bloccato(True)
            Case Is = "CmdCancella"
                Dim result As String
                result = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If result.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()

                    C_UmiditaRelativaCostante = Nothing
                    If BdsTrasformazioniCor.Count = 0 Then

                        C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante("NUOVA", "NESSUNO_")

                        BdsTrasformazioniCor.AddNew()

                        CodiceTras = C_UmiditaRelativaCostante.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante(CodiceTras, "NESSUNO_")
                        C_UmiditaRelativaCostante.CalcolaTrasformazione()

                    End If
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto()
                    CmbUnitaMisura.SelectedValue = C_UmiditaRelativaCostante.PortataCodiceUM(False)

                    CmbDatiIngresso.SelectedIndex = 0
                    Ricalcola()


                End If

            Case Is = "CmdChiudi"

                ' Only a transformation still coded "NUOVA" counts as unsaved; Yes saves it, No
                ' discards its rows from the working data set.
                If C_UmiditaRelativaCostante.CodiceTrasformazione = "NUOVA" Then
                    Dim msg1 As MsgBoxResult
                    msg1 = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                    If msg1 = MsgBoxResult.Yes Then
                        SalvaTrasformazione(CodiceTras, C_UmiditaRelativaCostante)
                    Else
                        CancellaTrasformazioneDatasetCor("")
                    End If
                End If
                MdiInizio.TlpSchemaGrafico.Hide()
                ' Hide fires VisibleChanged, which drops the object and removes this form from the
                ' panel before FrmDati is added at cell 0, 0.
                Me.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)

                FrmDati.Show()


            Case Is = "CmdSalva"
                SalvaTrasformazione(CodiceTras, C_UmiditaRelativaCostante)
                Ricalcola()
            Case Is = "CmdNuovo"
                Dim result As MsgBoxResult
                result = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                ' The commit runs for every answer, Cancel included, since the exit for Cancel
                ' comes later.
                BdsTrasformazioniCor.EndEdit() ' solo commit

                If result = MsgBoxResult.Yes Then
                    C_UmiditaRelativaCostante = Nothing

                    ' Yes replaces the object with a fresh "NUOVA" one; No below keeps the current
                    ' object and code and only resets its values through Azzera(True).
                    C_UmiditaRelativaCostante = New ClsUmiditaRelativaCostante("NUOVA", "NESSUNO_")

                    CodiceTras = C_UmiditaRelativaCostante.CodiceTrasformazione
                    If CodiceTras <> "NUOVA" Then
                        CancellaTrasformazioneDatasetCor("")
                    End If
                    Try
                        Dim pos As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                        BdsTrasformazioniCor.Position = pos
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try

                    ' The unit combo follows the new object's first point; the
                    ' SelectedIndexChanged handler then writes that code back to the class.
                    CmbUnitaMisura.SelectedValue = C_UmiditaRelativaCostante.Punto1.CodiceUMP


                ElseIf result = MsgBoxResult.No Then

                    C_UmiditaRelativaCostante.Azzera(True)
                End If
                If result = MsgBoxResult.Cancel Then Exit Sub

                Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")


                ' Forcing the first mode makes CmbDatiIngresso_SelectedIndexChanged set the mode
                ' code and reset values when the index actually changes.
                CmbDatiIngresso.SelectedIndex = 0
                AggiornaCaselleTesto()
                Ricalcola()
                ' Focus goes to the first label box so typing can start at once.
                TxtEtichetta1.Focus()

        End Select
    End Sub
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbUnitaMisura.KeyDown, TxtEtichetta1.KeyDown, TxtEtichetta2.KeyDown, TxtTemperatura1.KeyDown, TxtUR1.KeyDown, TxtTemperatura2.KeyDown, TxtUR2.KeyDown, TxtPortata1.KeyDown, TxtTitolo2.KeyDown, TxtPotenzaTotale.KeyDown

        Dim Nome As String = ""
        Nome = sender.Name
        ' Down and Up arrows move through the controls in tab order, wrapping at the ends; Enter
        ' (13) falls through to the code below; any other key is left alone.
        Select Case e.KeyValue
            Case 40 'Keys.Down
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Exit Sub
            Case 38 'KEys.UP
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                Exit Sub
            Case 13
            Case Else
                Exit Sub
        End Select

        ' Enter moves forward and Ctrl+Enter moves back; SuppressKeyPress keeps the Enter from
        ' also reaching the box as a character.
        If e.Control = False Then
            e.SuppressKeyPress = True
            If Nome = "TxtFattoreByPass" Then
                TxtEtichetta1.Focus()
            Else
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If

        Else
            e.SuppressKeyPress = True
            ' Ctrl+Enter in TxtEtichetta1 does nothing, so the first box is not left backwards.
            If Nome = "TxtEtichetta1" Then
            Else
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        End If
    End Sub


    Private Sub Tasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPotenzaTotale.KeyPress, TxtPortata1.KeyPress, TxtTitolo2.KeyPress, TxtUR2.KeyPress, TxtTemperatura2.KeyPress, TxtUR1.KeyPress, TxtTemperatura1.KeyPress, TxtEtichetta1.KeyPress, TxtEtichetta2.KeyPress, CmbUnitaMisura.KeyPress


        Dim k As Short
        k = Asc(e.KeyChar) 'carattere ricevuto

        Dim nome As Object
        nome = sender.name
        ' Label boxes restrict only the first character: while the box is empty, anything outside
        ' A to Z and a to z is turned into code 0, except backspace (8) and 24, so a label cannot
        ' start with a digit or symbol.
        If nome = "TxtEtichetta1" Or nome = "TxtEtichetta2" Or nome = "TxtEtichettaM" Then
            If sender.text = "" Then
                If Asc(e.KeyChar) < 65 And Asc(e.KeyChar) <> 24 And Asc(e.KeyChar) <> 8 Then
                    k = 0
                ElseIf Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97 Then
                    k = 0
                ElseIf Asc(e.KeyChar) > 122 Then
                    k = 0
                End If


            End If
        Else
            ' Numeric boxes first turn the SepC key into Sep, then allow only digits, backspace,
            ' 24, minus, point and comma; for example "x" (120) is above 57 and becomes code 0.
            If k = SepC Then k = Sep
            If (k < 48 And k <> 24 And k <> 8 And k <> 45 And k <> 46 And k <> 44) Then
                k = 0
            ElseIf (k > 57) Then
                k = 0
            End If
        End If
        ' The filtered code replaces the typed character, so a rejected key reaches the box as
        ' character 0.
        e.KeyChar = Chr(k)
    End Sub


    Private Sub Controllo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPortata1.Enter, TxtUR1.Enter, TxtTemperatura1.Enter, TxtEtichetta1.Enter, CmbUnitaMisura.Enter, TxtTemperatura2.Enter, TxtUR2.Enter, TxtEtichetta2.Enter, TxtPotenzaTotale.Enter
        ' The box with the focus is tinted LightYellow and turns White again when it is left.
        sender.backcolor = Color.LightYellow
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPortata1.Leave, TxtUR1.Leave, TxtTemperatura1.Leave, TxtEtichetta1.Leave, CmbUnitaMisura.Leave, TxtTemperatura2.Leave, TxtUR2.Leave, TxtEtichetta2.Leave, TxtPotenzaTotale.Leave
        sender.backcolor = Color.White

    End Sub


    Private Sub CmdCalcolaValori_Punto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click
        ' CmdAzzeraPunti is enabled only while this dialog is open for this form and is disabled
        ' again after it closes.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        ' Without Salva the dialog shows Scegli, as when FrmMiscela opens it.
        FrmCalcoliValoriPunto.CmdSalva.Visible = False

        FrmCalcoliValoriPunto.ShowDialog()

        ' Values are copied only when the dialog reports that a point was chosen.
        If FrmCalcoliValoriPunto.FlagScelto Then
            Select Case sender.name
                Case Is = "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"

                    ' Each box takes the focus first, as when typed, so the value reaches the calculation.
                    TxtTemperatura1.Focus()
                    TxtTemperatura1.Text = FrmCalcoliValoriPunto.Temperatura
                    TxtUR1.Focus()
                    TxtUR1.Text = FrmCalcoliValoriPunto.Umidita

                Case Is = "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"

                    ' For the second point the mode decides what is copied: "CkT2_PA" takes only
                    ' the temperature, and any mode not listed copies nothing.
                    Select Case C_UmiditaRelativaCostante.CK_Dati_Calcolo(True)
                        Case Is = "CkT2_PA"
                            TxtTemperatura2.Focus()
                            TxtTemperatura2.Text = FrmCalcoliValoriPunto.Temperatura

                        Case Is = "CkP2_Por"
                            TxtTemperatura2.Text = FrmCalcoliValoriPunto.Temperatura
                            TxtUR2.Text = FrmCalcoliValoriPunto.Umidita


                    End Select
            End Select

        End If
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False

    End Sub
    Private Sub CkGrafico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTrasformazione.Click
        Try

            Select Case sender.name
                Case Is = "CkTrasformazione"
                    ' The line flag is stored both in the class and in the working data set, so
                    ' the chart and later saves agree.
                    C_UmiditaRelativaCostante.DisegnaLinee(True) = CkTrasformazione.Checked
                    AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
                Case Is = "CkPunti"
                    C_UmiditaRelativaCostante.DisegnaPunti = CkPunti.Checked
                    AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)
            End Select

        Catch ex As Exception
            MostraErrore(ex, "Disegna linee", "")
        End Try
        ' Outside the Try, so the chart is redrawn even when storing the flag failed.
        FrmGrafico.Grafico.Refresh()

    End Sub
    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged

        ' The mode is written and the values reset through Azzera(False) before the boxes are
        ' refilled, so the boxes show the reset state of the new mode.
        C_UmiditaRelativaCostante.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        C_UmiditaRelativaCostante.Azzera(False)
        Dim StrTemp As String
        StrTemp = CmbDatiIngresso.SelectedItem("Codice").ToString

        AggiornaVibilitaTesti(StrTemp)

        AggiornaCaselleTesto()

        ' Selections made by code (loading, Nuovo, binding) stop here; only a user choice
        ' recalculates and enables the test data button.
        If sender.focused = False Then Exit Sub

        Ricalcola()
        CmdDatiProva.Enabled = True

    End Sub
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTemperatura1.VisibleChanged, TxtUR1.VisibleChanged, TxtTemperatura2.VisibleChanged, TxtUR2.VisibleChanged, TxtPortata1.VisibleChanged, TxtTitolo2.VisibleChanged, TxtPotenzaTotale.VisibleChanged
        Select Case sender.name
            Case "TxtTemperatura1"
                ' Each label is the opposite of its box: hiding a box reveals the calculated value
                ' in the same spot.
                EtiTemperatura1.Visible = Not sender.visible
            Case "TxtUR1"
                EtiUR1.Visible = Not sender.visible
            Case "TxtPortata1"
                EtiPortata1.Visible = Not sender.visible
            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not sender.visible
            Case "TxtUR2"
                EtiUR2.Visible = Not sender.visible
            Case "TxtTitolo2"
                EtiTitolo2.Visible = Not sender.visible
            Case "TxtFattoreByPass"

            Case "TxtPotenzaTotale"
                EtiPotenzaTotale.Visible = Not sender.visible
            Case "TxtTemperaturaBat"
        End Select

        Try
            ' A hidden box no longer supplies input: its value in the class is set to the error
            ' value and the text cleared; Valore_Cambiato ignores that clear because the box is
            ' not focused.
            If sender.visible = False Then
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_UmiditaRelativaCostante, True)
                sender.text = ""

            End If
        Catch

        End Try

    End Sub

    Private Sub CmdTipolinee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTipolinea.Click

        FrmScegliLinea.ShowDialog()
        Try
            ' The colour chosen in FrmScegliLinea goes into the class; errors in this assignment
            ' are ignored.
            C_UmiditaRelativaCostante.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
        Catch ex As Exception
        End Try


    End Sub
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUnitaMisura.SelectedIndexChanged
        ' Closed, the panel still follows the shared unit list; the changes do not reach a class.
        If C_UmiditaRelativaCostante Is Nothing Then Exit Sub

        ' The unit code goes into the class on every change, but recalculation happens only when
        ' the user changed it.
        C_UmiditaRelativaCostante.PortataCodiceUM(False) = CmbUnitaMisura.SelectedItem("CodiceUM").ToString
        AggiornaUNitaMisuraInC_UmiditaRelativaCostante()
        If sender.focused = False Then Exit Sub
        ' A failed recalculation leaves its message on the status bar; a good one clears it.
        If Not Ricalcola() Then
            EtiMsg("Ricalcolo non effettuato correttamente", 0, MdiInizio)
        Else
            EtiMsg("", 0, MdiInizio)
        End If

    End Sub
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPortata1.TextChanged, TxtTemperatura2.TextChanged, TxtUR2.TextChanged, TxtTemperatura1.TextChanged, TxtUR1.TextChanged, TxtPotenzaTotale.TextChanged, TxtEtichetta2.TextChanged, TxtEtichetta1.TextChanged, TxtTitolo2.TextChanged


        ' Text written by code (AggiornaCaselleTesto, cleared hidden boxes) is skipped; only
        ' typing in the focused box updates the class and recalculates.
        If sender.focused = False Then GoTo Uscita

        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_UmiditaRelativaCostante, True)
        Ricalcola()
Uscita:
    End Sub

    Private Sub CkPuntiAcqua_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CkPunto2.CheckState = CheckState.Checked Then
            If sender.name = "CkTemperaturaAcquaIniettata" Then
            Else

            End If
        End If
    End Sub

    Private Sub CmdScegliPunto1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()
        AggiornaScegliPunto(sender, C_UmiditaRelativaCostante, FlagCodicePuntoScelto, True)
        Try
            Select Case sender.name
                Case Is = "CmdScegliPunto1"
                    CkBloccatoPunto1.Checked = C_UmiditaRelativaCostante.Punto1.Bloccato(True)
                Case Is = "CmdScegliPunto2"
                    CkBloccatoPunto2.Checked = C_UmiditaRelativaCostante.Punto2.Bloccato(True)
            End Select

        Catch ex As Exception
            ShowError()
        End Try

        AggiornaCaselleTesto()
        Ricalcola()
        FrmGrafico.Grafico.Refresh()

    End Sub
    Private Sub CkBloccato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged, CkBloccatoPunto2.CheckedChanged

        Select Case sender.name
            Case "CkBloccatoPunto1"

                ' Locking point 1 makes its temperature and humidity inputs hidden, so their
                ' labels show the linked values, and clears and disables CkPortata1, which in turn
                ' hides TxtPortata1.
                TxtEtichetta1.Enabled = Not sender.Checked
                TxtTemperatura1.Visible = Not sender.Checked
                TxtUR1.Visible = Not sender.Checked

                CkPortata1.Checked = False
                CkPortata1.Enabled = Not sender.Checked

            Case "CkBloccatoPunto2"
                TxtEtichetta2.Enabled = Not sender.Checked
                CkTemperatura2.Enabled = Not sender.Checked
                CkTitolo2.Enabled = Not sender.Checked
                TxtTemperatura2.Visible = Not sender.Checked
                TxtUR2.Visible = Not sender.Checked

        End Select


        ' While either point is locked, the data-set combo and the test-data button stay disabled.
        ' They are enabled again only when no point is locked.
        If CkBloccatoPunto1.Checked Or CkBloccatoPunto2.Checked Then
            CmbDatiIngresso.Enabled = False
            CmdDatiProva.Enabled = False
        Else
            CmbDatiIngresso.Enabled = True
            CmdDatiProva.Enabled = True
        End If
        ' Only a user click writes the lock back to the class; when code copies the state from the
        ' points, nothing is written back.
        If sender.focused = True Then
            Select Case sender.name
                Case Is = "CkBloccatoPunto1"

                    C_UmiditaRelativaCostante.Punto1.Bloccato(True) = sender.Checked

                Case Is = "CkBloccatoPunto2"

                    C_UmiditaRelativaCostante.Punto2.Bloccato(True) = sender.Checked

            End Select

        End If
        ' Boxes and results are refreshed on every lock change, whether made by the user or by
        ' code.
        AggiornaCaselleTesto()

        Ricalcola()

    End Sub
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPortata1.CheckedChanged, CkTemperatura2.CheckedChanged, CkPotenzaTotale.CheckedChanged, CkTitolo2.CheckedChanged
        Select Case sender.name
            Case "CkPortata1"

                ' Each check box shows or hides its own input box; the visibility change then
                ' swaps in the label through CambiaVisibilità.
                TxtPortata1.Visible = sender.checked
            Case "CkTemperatura2"

                TxtTemperatura2.Visible = sender.checked
            Case "CkUR2"
                TxtUR2.Visible = sender.checked
            Case "CkTitolo2"
                TxtTitolo2.Visible = sender.checked
            Case "CkPotenzaTotale"
                TxtPotenzaTotale.Visible = sender.checked

        End Select

        ' Changes made by AggiornaVibilitaTesti stop here, since that routine already runs
        ' VerificaControlliSelezionati itself.
        If sender.focused = False Then Exit Sub

        VerificaControlliSelezionati()


        Ricalcola()


    End Sub

    Private Sub CkPunto2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPunto2.CheckStateChanged
        ' The Indeterminate state marks the second point as in error: the error label appears and
        ' its inputs and the water group are disabled until the state changes.
        If CkPunto2.CheckState = CheckState.Indeterminate Then
            EtiErrorePunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
            GrpDatiAcqua.Enabled = False

        Else
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True

        End If

        ' With point 2 checked and no flow given, the total power choice is disabled, which clears
        ' it through CkDatiAcqua_EnabledChanged.
        If CkPunto2.CheckState = CheckState.Checked And Not CkPortata1.Checked Then
            CkPotenzaTotale.Enabled = False
        Else
            CkPotenzaTotale.Enabled = True
        End If

    End Sub
    Private Sub CkDatiAcqua_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPotenzaTotale.EnabledChanged
        ' Disabling CkPotenzaTotale also unchecks it, which hides TxtPotenzaTotale and marks its
        ' value as an error.
        If sender.Enabled = False Then sender.checked = False
    End Sub
    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiEtichettaCollegata1.TextChanged, EtiEtichettaCollegata2.TextChanged

        ' Linked-point labels are shown only when they have text.
        If sender.text = "" Then sender.visible = False Else sender.visible = True
    End Sub
    Private Function Ricalcola() As Boolean

        Try
            ' Save stays disabled unless the calculation below succeeds, so a failed or throwing
            ' calculation leaves the transformation unsaveable until the next good one.
            CmdSalva.Enabled = False
            ' The class both computes and keeps the success flag; on failure its DatoErrore text
            ' is shown.
            C_UmiditaRelativaCostante.CalcoloEffettuato = C_UmiditaRelativaCostante.CalcolaTrasformazione()

            If C_UmiditaRelativaCostante.CalcoloEffettuato = False Then
                EtiMsg(C_UmiditaRelativaCostante.DatoErrore, 0, MdiInizio)
                Return False
            Else
                EtiMsg("", -1, MdiInizio)
            End If

        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        Finally
            ' Runs on every path, including the early Return False, so the labels and the chart
            ' always show the class's current values.
            AggiornaEtichetteFormCor()
            FrmGrafico.Grafico.Refresh()

        End Try
        ' TabDatiErrori is cleared only after a successful calculation.
        TabDatiErrori.Clear()
        CmdSalva.Enabled = True

        Return True
    End Function
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        ' Maps each mode to the inputs it needs; for example "CkX2_PA" checks Portata1 and
        ' Titolo2, and VerificaControlliSelezionati then counts 2 and disables the total power
        ' choice. "CkP1_PA" matches no case, so the boxes keep their previous states.
        Select Case Codice
            Case Is = "CkPO_PA"
                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = True

            Case Is = "CkT2_PA"

                CkPortata1.Checked = True
                CkTemperatura2.Checked = True
                CkTitolo2.Checked = False
                CkPotenzaTotale.Checked = False

            Case Is = "CkX2_PA"

                CkPortata1.Checked = True
                CkTemperatura2.Checked = False
                CkTitolo2.Checked = True
                CkPotenzaTotale.Checked = False

        End Select

        VerificaControlliSelezionati()

    End Sub
    Private Sub AggiornaEtichetteFormCor()


        EtiEtichettaCollegata1.Text = C_UmiditaRelativaCostante.Punto1.EtichettaPuntoCollegato
        EtiEtichettaCollegata2.Text = C_UmiditaRelativaCostante.Punto2.EtichettaPuntoCollegato

        Try

            ' Point 1 temperature and humidity labels are updated only for real values; the other
            ' labels are always written.
            If C_UmiditaRelativaCostante.Punto1.T <> C_UmiditaRelativaCostante.Punto1.ValoreErrato Then
                VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto1.T, EtiTemperatura1, -1000)
            End If
            If C_UmiditaRelativaCostante.Punto1.UR100 <> C_UmiditaRelativaCostante.Punto1.ValoreErrato Then
                VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto1.UR100, EtiUR1, -1000)
            End If

            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto1.Portata.Valore_Calcolato, EtiPortata1, -1000)

            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto2.T, EtiTemperatura2, -1000)

            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto2.UR100, EtiUR2, -1000)
            ' The second point's x is shown times 1000, so 0.012 appears as 12.
            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.Punto2.x * 1000, EtiTitolo2, -1000)


            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.PotTot, EtiPotenzaTotale, -1000)

            VBFunzioniGenerali.AggiornaEtichetta(C_UmiditaRelativaCostante.PortataCondensa(False), EtiPortataCondensa, -1000)
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

    End Sub
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim Valoreerrato As Single = C_UmiditaRelativaCostante.ValoreErrato
        Try

            TxtEtichetta1.Text = C_UmiditaRelativaCostante.Punto1.Etichetta(True)
            TxtEtichetta2.Text = C_UmiditaRelativaCostante.Punto2.Etichetta(True)

            ' A box is filled only when its value is strictly greater than ValoreErrato; otherwise
            ' it is emptied, so missing values show as blanks rather than as the error value.
            If C_UmiditaRelativaCostante.TemperaturaP1(False) > Valoreerrato Then TxtTemperatura1.Text = C_UmiditaRelativaCostante.TemperaturaP1(False).ToString.Trim Else TxtTemperatura1.Text = ""
            If C_UmiditaRelativaCostante.UmiditaRelativaP1(False) > Valoreerrato Then TxtUR1.Text = C_UmiditaRelativaCostante.UmiditaRelativaP1(False).ToString.Trim Else TxtUR1.Text = ""
            If C_UmiditaRelativaCostante.PortataP1(True) > Valoreerrato Then TxtPortata1.Text = C_UmiditaRelativaCostante.PortataP1(True).ToString.Trim Else TxtPortata1.Text = ""

            If C_UmiditaRelativaCostante.TemperaturaP2(True) > Valoreerrato Then TxtTemperatura2.Text = C_UmiditaRelativaCostante.TemperaturaP2(True).ToString.Trim Else TxtTemperatura2.Text = ""
            If C_UmiditaRelativaCostante.UmiditaRelativaP2(False) > Valoreerrato Then TxtUR2.Text = C_UmiditaRelativaCostante.UmiditaRelativaP2(False).ToString.Trim Else TxtUR2.Text = ""
            If C_UmiditaRelativaCostante.TitoloP2(False) > Valoreerrato Then TxtTitolo2.Text = C_UmiditaRelativaCostante.TitoloP2(False).ToString.Trim Else TxtTitolo2.Text = ""


            If C_UmiditaRelativaCostante.PotenzaTotaleP(False) > Valoreerrato Then TxtPotenzaTotale.Text = C_UmiditaRelativaCostante.PotenzaTotaleP(False).ToString.Trim Else TxtPotenzaTotale.Text = ""

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Try
            ' If the class's unit code cannot be selected, the error is shown and the combo falls
            ' back to its first unit.
            CmbUnitaMisura.SelectedValue = C_UmiditaRelativaCostante.PortataCodiceUM(False)

        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisura.SelectedIndex = 0

        End Try


    End Sub
    Private Sub VerificaControlliSelezionati()

        ' Counts from 1 and adds one for each point 2 choice: both CkTemperatura2 and CkTitolo2
        ' make 3, which disables point 2 and point 1 inputs and shows the error; one of them makes
        ' 2, where a checked CkPortata1 disables total power; none makes 1 and enables everything
        ' again.
        Dim PuntoSelezionato As Integer = 1
        If CkTemperatura2.Checked Then PuntoSelezionato = PuntoSelezionato + 1
        If CkTitolo2.Checked Then PuntoSelezionato = PuntoSelezionato + 1

        If PuntoSelezionato = 3 Then
            EtiErrorePunto2.Visible = True
            TxtTemperatura2.Enabled = False
            TxtTitolo2.Enabled = False
            TxtUR2.Enabled = False
            GrpDatiAcqua.Enabled = False
            GrpPunto1.Enabled = False
        ElseIf PuntoSelezionato = 2 Then
            If CkPortata1.Checked = True Then
                CkPotenzaTotale.Enabled = False
            ElseIf CkPortata1.Checked = False Then
                CkPotenzaTotale.Enabled = True
            End If

        ElseIf PuntoSelezionato < 2 Then
            CkPotenzaTotale.Enabled = True
            EtiErrorePunto2.Visible = False
            TxtTemperatura2.Enabled = True
            TxtTitolo2.Enabled = True
            TxtUR2.Enabled = True
            GrpDatiAcqua.Enabled = True
            GrpPunto1.Enabled = True
        End If

    End Sub

    Private Sub AggiornaUNitaMisuraInC_UmiditaRelativaCostante()

        Try

        Catch ex As Exception
            ShowError()
        End Try


    End Sub

    Friend Function LeggeTrasformazione(ByVal _Codice As String) As Boolean

        ' A failed read stops here with a message, before any control is changed.
        If C_UmiditaRelativaCostante.LeggeTasformazione(_Codice, True) = False Then
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If


        Try
            Dim ValoreErrato As Single = C_UmiditaRelativaCostante.ValoreErrato
            CkBloccatoPunto1.Checked = C_UmiditaRelativaCostante.Punto1.Bloccato(True)
            ' La modalità mostrata è quella dei valori salvati.
            Dim Modo As String = If(C_UmiditaRelativaCostante.TemperaturaP2(True) > ValoreErrato, "CkT2_PA", If(C_UmiditaRelativaCostante.TitoloP2(False) > ValoreErrato, "CkX2_PA",
                If(C_UmiditaRelativaCostante.PotenzaTotaleP(False) > ValoreErrato, "CkPO_PA", "CkP1_PA")))
            ' MostraModalitaSalvata receives the combo, the mode and the combo's own change
            ' handler, and the mode is then stored in the class and in the check boxes.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            C_UmiditaRelativaCostante.CK_Dati_Calcolo(False) = Modo
            AggiornaVibilitaTesti(Modo)


        Catch ex As Exception
            ' Any error while restoring the mode returns False without refilling the boxes or
            ' recalculating.
            Return False
        End Try

        ' Boxes are filled from the values just read, then Ricalcola and the chart refresh show
        ' the saved transformation.
        AggiornaCaselleTesto()
        Ricalcola()


        FrmGrafico.Grafico.Refresh()


        Return True

    End Function

    Private Sub AbakAssegnaDatiProva()

        C_UmiditaRelativaCostante.Azzera(True)

        EtiMsg("", 0, MdiInizio)
        C_UmiditaRelativaCostante.Punto1.Etichetta(True) = "A"

        C_UmiditaRelativaCostante.Punto2.Etichetta(True) = "B"

        CmbUnitaMisura.SelectedIndex = 0


        Select Case C_UmiditaRelativaCostante.CK_Dati_Calcolo(True)

            Case Is = "CkT2_PA"
                C_UmiditaRelativaCostante.TemperaturaP1(False) = 30
                C_UmiditaRelativaCostante.UmiditaRelativaP1(False) = 20
                C_UmiditaRelativaCostante.PortataP1(False) = 1100

                C_UmiditaRelativaCostante.TemperaturaP2(False) = 23

                C_UmiditaRelativaCostante.PortataCodiceUM(False) = "kgh"

            Case Is = "CkX2_PA"


                C_UmiditaRelativaCostante.TemperaturaP1(False) = 30
                C_UmiditaRelativaCostante.UmiditaRelativaP1(True) = 34.02

                C_UmiditaRelativaCostante.PortataP1(False) = 6000


                C_UmiditaRelativaCostante.TitoloP2(False) = 12
                C_UmiditaRelativaCostante.PortataCodiceUM(False) = "mch"
            Case Is = "CkPO_PA"
                C_UmiditaRelativaCostante.TemperaturaP1(False) = 33
                C_UmiditaRelativaCostante.UmiditaRelativaP1(True) = 30
                C_UmiditaRelativaCostante.PortataP1(False) = 900
                C_UmiditaRelativaCostante.PortataCodiceUM(False) = "lis"
                C_UmiditaRelativaCostante.PotenzaTotaleP(False) = 20

            Case Else
                C_UmiditaRelativaCostante.TemperaturaP1(False) = 28

                C_UmiditaRelativaCostante.UmiditaRelativaP1(False) = 50
                C_UmiditaRelativaCostante.PortataP1(False) = 5000

                C_UmiditaRelativaCostante.PortataCodiceUM(False) = "mch"
        End Select


        AggiornaCaselleTesto()
        Ricalcola()

    End Sub


    Private Sub AbakCollegaPunti(ByRef _Nome As String)

        If C_UmiditaRelativaCostante.Punto1.Bloccato(True) Then
            Dim msg As New MsgBoxResult
            msg = MsgBox("Il punto risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If msg = MsgBoxResult.Yes Then
                C_UmiditaRelativaCostante.Punto1.AzzeraValoriForniti()
                C_UmiditaRelativaCostante.Punto1.CodicePuntoCollegato = ""
                C_UmiditaRelativaCostante.Punto1.Bloccato(True) = False
            Else
                Exit Sub
            End If

        End If
        FrmCollegaPunti.EtiChiamante.Text = _Nome
        FrmCollegaPunti.ClasseCorrente = C_UmiditaRelativaCostante
        FrmCollegaPunti.CodiceFiltro = CodiceTras
        FrmCollegaPunti.ShowDialog()

        CkBloccatoPunto1.Checked = C_UmiditaRelativaCostante.Punto1.Bloccato(True)

        AggiornaCaselleTesto()
        Ricalcola()

        FrmGrafico.Grafico.Refresh()

    End Sub
#End Region

End Class
