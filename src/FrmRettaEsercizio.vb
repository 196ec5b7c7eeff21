''' <summary>
''' A WinForms form that edits one transformation between point 1 and point 2, held in
''' C_RettaEsercizio, from a chosen set of inputs: air flow, latent, sensible and total power, and
''' load factor. The constructor fills the input-set table and binds the combos. Load then builds or
''' reads the object and shows its values in the text boxes. The input set chosen in CmbDatiIngresso
''' ticks the quantity checkboxes, which show or hide their text boxes. Each edit the user makes is
''' written into the object and passed to Ricalcola, which recalculates, redraws FrmGrafico.Grafico
''' and refreshes the result labels. Most handlers return early when the sender is not focused, so
''' values set from code do not write back or loop.
''' </summary>
Public Class FrmRettaEsercizio
    ''' <summary>
    ''' Code of a saved transformation for Load to read. It is Friend so other code can set it
    ''' before the form is shown. An empty string makes Load create a new "NUOVA" transformation
    ''' instead.
    ''' </summary>
    Friend CodiceTrasDacaricare As String = ""
    ''' <summary>
    ''' Calculation object that every handler reads and writes. Load replaces it, and hiding the
    ''' form sets it to Nothing, which is the signal VisibleChanged uses to run Load again.
    ''' </summary>
    Friend C_RettaEsercizio As New ClsRettaEsercizio("", "")
    Private DvUnitaMisuraAcqua As New DataView
    ''' <summary>
    ''' Input-set table (Codice, Dato, Posizione, CodiceTipoTrasformazione) filled by
    ''' CaricaDati_Calcolo and used as the DataSource of CmbDatiIngresso.
    ''' </summary>
    Private _Tabella_Dati_Calcolo As New DataTable
    Private CodiceTipoTras As String = ""
    ''' <summary>
    ''' Code of the transformation being edited. It is used to find its row in BdsTrasformazioniCor,
    ''' to filter its points and as the key for SalvaTrasformazione.
    ''' </summary>
    Private CodiceTras As String = ""
    ''' <summary>
    ''' Code passed to CancellaTrasformazioneDatasetCor when the form closes.
    ''' </summary>
    Private CodiceTrasFormazione_Zero As String = "REAM00"

#Region "Inizializzazioni"

    ''' <summary>
    ''' InizializzaBinding must run after InitializeComponent, because it sets the locations and
    ''' data sources of controls that the designer code creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        InizializzaBinding()
    End Sub

    Private Sub InizializzaBinding()
        On Error GoTo L0
        ' The table first gets its columns from VbCreaTabelle and then its rows. Both steps must
        ' come before the table becomes the DataSource of CmbDatiIngresso below.
        Call VbCreaTabelle.CreaDati_Calcolo(_Tabella_Dati_Calcolo)
        Call CaricaDati_Calcolo()

        ' Each result label is placed exactly over its text box, so the pair share one spot.
        ' CambiaVisibilità_VisibleChanged shows the label when the box is hidden.
        EtiPortata2.Location = TxtPortata2.Location
        EtiPotenzaLatente.Location = TxtPotenzaLatente.Location
        EtiPotenzaSensibile.Location = TxtPotenzaSensibile.Location
        EtiPotenzaTotale.Location = TxtPotenzaTotale.Location
        EtiFattoreDiCarico.Location = TxtFattoreDiCarico.Location

        ' The two error labels take the positions of Eti_E1 and Eti_E2.
        ' VerificaControlliSelezionati shows or hides them.
        EtiErroreDatiAmbiente.Location = Eti_E1.Location
        EtiErroreDatiPunto2.Location = Eti_E2.Location

        ' The shared unit view is cleared first and then filtered to units whose CodiceGf starts
        ' with "Po". This way a filter left by other code is replaced and only flow-rate units
        ' reach CmbUnitaMisuraAria.
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = Nothing
        VbAvvioPsicrometrico.DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'" 'filtra le portate
        ' ValueMember and DisplayMember are set before DataSource, so the binding uses the Codice
        ' and Dato columns from the start.
        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        CmbDatiIngresso.DataSource = _Tabella_Dati_Calcolo

        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = VbAvvioPsicrometrico.DvUnitaMisuraAria

        ' The second flow unit is the default. With fewer than two units this assignment throws,
        ' and the error handler reports it and goes on. AggiornaCaselleTesto later replaces the
        ' choice with Punto2.CodiceUMP.
        CmbUnitaMisuraAria.SelectedIndex = 1

        'Etichette
        EtiCodiceTrasformazione.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodiceTrasformazione")
        ' These labels are bound to the current row of BdsTrasformazioniCor, so they change
        ' whenever Load or the command buttons move its Position.
        EtiCodicePunto1.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodicePunto3")
        EtiCodTrasf_TracciaBreve.DataBindings.Add("Text", VbAvvioPsicrometrico.BdsTrasformazioniCor, "CodTrasf_TracciaBreve")

        ' Stops the normal path from falling into the error handler below.
        Exit Sub
L0:
        Call ShowError()
        ' After ShowError, Resume Next continues at the statement after the one that failed, so
        ' one failing binding does not skip the others.
        Resume Next
    End Sub

    ''' <summary>
    ''' On close, the transformation data stored under CodiceTrasFormazione_Zero is removed from the
    ''' current dataset, and the chart is redrawn so that it no longer shows it.
    ''' </summary>
    Private Sub frmRettaEsercizio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call CancellaTrasformazioneDatasetCor(CodiceTrasFormazione_Zero)
        FrmGrafico.Grafico.Refresh()
    End Sub

    ''' <summary>
    ''' Load also runs from VisibleChanged whenever the form is shown with C_RettaEsercizio set to
    ''' Nothing. So each hide and show rebuilds the object from CodiceTrasDacaricare.
    ''' </summary>
    Private Sub frmRettaEsercizio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call CancellaTrasformazioneDatasetCor("")
        ' The object is cleared before it is rebuilt. If the constructor below throws, it stays
        ' Nothing, and the next time the form becomes visible Load runs again.
        C_RettaEsercizio = Nothing
        Try
            ' For strings, > "" is true for any non-empty code, so only a real code takes the
            ' loading branch.
            If CodiceTrasDacaricare > "" Then
                C_RettaEsercizio = New ClsRettaEsercizio(CodiceTrasDacaricare, "")
                ' Le caselle si azzerano prima di leggere, perché azzerate dopo ne toglierebbero i valori.
                Call AzzeravisibilitaTesti()
                Call LeggeTrasformazione(CodiceTrasDacaricare)
            Else
                C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", "")
                ' A new transformation takes its input set from the combo's current row; right
                ' after binding that is the first row, "CkP1_PA". AggiornaVibilitaTesti then ticks
                ' the matching checkboxes and calls Azzera(True) on the new object.
                C_RettaEsercizio.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                Call AggiornaVibilitaTesti(C_RettaEsercizio.CK_Dati_Calcolo(True))
            End If

            CodiceTras = C_RettaEsercizio.CodiceTrasformazione
            ' The second clearing of the current dataset runs only for a transformation read from
            ' storage, not for "NUOVA".
            If CodiceTras <> "NUOVA" Then
                Call CancellaTrasformazioneDatasetCor("")
            End If

            ' Find returns -1 when no row has this code. Position is moved only for a row that was
            ' found, so the bound labels otherwise stay on the row they had.
            Dim rw As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            If rw >= 0 Then BdsTrasformazioniCor.Position = rw
            Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
            ' The boxes are filled from the object first, so that Ricalcola and the labels work
            ' from the same values the user sees.
            Call AggiornaCaselleTesto(True)
            Call Ricalcola()

            Call MsgBar("", 0)
        Catch ex As Exception
            Call ShowError()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same sequence as Load, and also filters DvDatiIngresso by the object's type
    ''' code. Here the result of Find is assigned to Position directly, and any exception that
    ''' assignment raises goes to MostraErrore while the rest of the steps still run.
    ''' </summary>
    Private Sub CaricaDatiIniziali()
        CodiceTipoTras = C_RettaEsercizio.CodiceTipoTrasformazione
        Call Filtra_DvDatiIngresso(CodiceTipoTras)

        If CodiceTrasDacaricare > "" Then
            Call LeggeTrasformazione(CodiceTrasDacaricare)
        End If

        CodiceTras = C_RettaEsercizio.CodiceTrasformazione
        If CodiceTras <> "NUOVA" Then
            Call CancellaTrasformazioneDatasetCor("")
        End If

        Try
            Dim rw As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = rw
        Catch ex As Exception
            Call MostraErrore(ex, "Carica Datiniziali", "")
        End Try

        Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
        Call AggiornaCaselleTesto(True)
        Call Ricalcola()

        Call MsgBar("", 0)
    End Sub

    ''' <summary>
    ''' Showing the form reloads it only when the object was dropped. Hiding it clears the message
    ''' bar and the current transformation data, drops the object, takes the form out of
    ''' TlpTrasformazioni and redraws the chart. CmdChiudi relies on this through Me.Hide.
    ''' </summary>
    Private Sub frmRettaesercizio_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            If C_RettaEsercizio Is Nothing Then Call frmRettaEsercizio_Load(Me, e)
        ElseIf Me.Visible = False Then
            Call EtiMsg("", 0, MdiInizio)
            Call CancellaTrasformazioneDatasetCor("")
            C_RettaEsercizio = Nothing
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()
        End If
    End Sub
#End Region

#Region "Comandi"
    ''' <summary>
    ''' One handler serves six buttons and picks its action by the control's Name through late
    ''' binding. A name that matches no case does nothing.
    ''' </summary>
    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click, CmddatiProva.Click, Cmdcalcola.Click, CmdCollega.Click, CmdNuovo.Click, CmdSalva.Click
        Select Case sender.name
            Case "CmddatiProva"
                Call AssegnaDatiProva()
            Case "Cmdcalcola"
                Call Ricalcola()
            Case "CmdCollega"
                ' After the points are linked, the lock checkbox is synced with Punto1.Bloccato.
                ' If that changes its state, CkBloccato_CheckedChanged runs without writing back,
                ' because the checkbox is not focused. The boxes and results are then refreshed
                ' here as well.
                Call CollegaPuntiTrasformazione(C_RettaEsercizio, True, False)
                CkBloccatoPunto1.Checked = C_RettaEsercizio.Punto1.Bloccato(True)
                Call AggiornaCaselleTesto(True)
                Call Ricalcola()
                FrmGrafico.Grafico.Refresh()
            Case "CmdCancella"
                Dim Risposta As String
                ' The InputBox offers "S" as the default. ToUpper also accepts "s"; any other
                ' answer, including the empty string that Cancel returns, keeps the
                ' transformation.
                Risposta = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If Risposta.ToUpper = "S" Then
                    VbAvvioPsicrometrico.BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()
                    C_RettaEsercizio = Nothing
                    ' When the removal leaves no rows, a new "NUOVA" object and a new row are
                    ' created. Otherwise the first remaining row is loaded and calculated.
                    If BdsTrasformazioniCor.Count = 0 Then
                        C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", "")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_RettaEsercizio.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_RettaEsercizio = New ClsRettaEsercizio(CodiceTras, "")
                        C_RettaEsercizio.CalcolaTrasformazione()
                    End If

                    Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                    Call AggiornaCaselleTesto(True)
                    ' Setting SelectedIndex to 0 raises CmbDatiIngresso_SelectedIndexChanged only
                    ' if the index actually changes. That handler stores the first mode and ticks
                    ' its checkboxes, but does not recalculate, because the combo is not focused.
                    CmbUnitaMisuraAria.SelectedValue = C_RettaEsercizio.PortataCodiceUM(False)
                    CmbDatiIngresso.SelectedIndex = 0
                    Call Ricalcola()
                End If
            Case "CmdChiudi"
                ' Only an unsaved "NUOVA" transformation prompts. Yes saves it under CodiceTras;
                ' No removes its data from the current dataset. A saved transformation closes
                ' without asking.
                If C_RettaEsercizio.CodiceTrasformazione = "NUOVA" Then
                    Dim Risposta As MsgBoxResult
                    Risposta = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                    If Risposta = MsgBoxResult.Yes Then
                        Call SalvaTrasformazione(CodiceTras, C_RettaEsercizio)
                    Else
                        Call CancellaTrasformazioneDatasetCor("")
                    End If
                End If

                'TOLGO LO SCHEMA GRAFICO
                MdiInizio.TlpSchemaGrafico.Hide()

                ' Hiding raises VisibleChanged, which drops C_RettaEsercizio and removes this form
                ' from TlpTrasformazioni before FrmDati is placed in cell 0,0 of the same panel.
                Me.Hide()

                'AGGIUNGEREI IL MENU DELLA MASCHERA INIZIALE
                MdiInizio.MnuTrattamenti.Enabled = True

                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()


            Case "CmdSalva"
                '*** SALVARE 
                Call SalvaTrasformazione(CodiceTras, C_RettaEsercizio)
                ' Recalculating after the save refreshes the labels and turns CmdSalva back on.
                Call Ricalcola()
            Case "CmdNuovo"
                Dim risposta As MsgBoxResult
                ' Yes discards the current transformation's data and starts a new "NUOVA" object
                ' positioned on its row. No keeps the transformation but resets its values with
                ' Azzera(True). Cancel leaves before the shared steps below.
                risposta = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                If risposta = MsgBoxResult.Yes Then
                    CodiceTras = C_RettaEsercizio.CodiceTrasformazione
                    Call CancellaTrasformazioneDatasetCor(CodiceTras)

                    C_RettaEsercizio = Nothing
                    C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", "")
                    CodiceTras = C_RettaEsercizio.CodiceTrasformazione


                    ' Pending edits on the binding source are committed before Find searches its
                    ' rows.
                    BdsTrasformazioniCor.EndEdit()
                    Try
                        Dim rw As Integer = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)

                        BdsTrasformazioniCor.Position = rw
                    Catch ex As Exception
                        Call MostraErrore(ex, "Carica Datiniziali", "")
                    End Try
                ElseIf risposta = MsgBoxResult.No Then
                    C_RettaEsercizio.Azzera(True)
                End If
                If risposta = MsgBoxResult.Cancel Then Exit Sub

                ' Yes and No reach these lines. In both cases the input
                ' set is reset to the first entry and the form recalculated.
                Call Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                CmbDatiIngresso.SelectedIndex = 0
                Call AggiornaCaselleTesto(True)
                Call Ricalcola()
                TxtEtichetta1.Focus()
        End Select
    End Sub

    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        ' The message shows the mode code read before the new one is stored on the next line, so
        ' it is the code that was in effect before this change.
        Call EtiMsg("Codice trovato  " & C_RettaEsercizio.CK_Dati_Calcolo(True), 0, MdiInizio)

        C_RettaEsercizio.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
        ' AggiornaVibilitaTesti runs on every change, including changes made from code. It ticks
        ' the boxes for the mode and also calls Azzera(True) on the object.
        Call AggiornaVibilitaTesti(CmbDatiIngresso.SelectedItem("Codice").ToString)

        ' Only a selection made by the user also calls Azzera(False) and recalculates. Selections
        ' set by Load, CmdNuovo or LeggeTrasformazione stop after the checkboxes are updated.
        If sender.focused = False Then
            Exit Sub
        Else
            C_RettaEsercizio.Azzera(False)
            Call AggiornaCaselleTesto(True)
            Call Ricalcola()
        End If
    End Sub
#End Region

#Region "TEXTBOX"
    ''' <summary>
    ''' The focused entry control is highlighted in light yellow, and Controllo_Lascia restores
    ''' white when focus leaves.
    ''' </summary>
    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEtichetta1.Enter, CmbDatiIngresso.Enter, CmbUnitaMisuraAria.Enter
        sender.backcolor = Color.LightYellow
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEtichetta1.Leave, CmbDatiIngresso.Leave, CmbUnitaMisuraAria.Leave
        sender.backcolor = Color.White
    End Sub
    ''' <summary>
    ''' Enter moves to the next control. While it moves, the checkboxes and combos are taken out of
    ''' the tab order, so focus lands on the next text box, and they are restored afterwards.
    ''' Ctrl+Enter moves backwards with all tab stops in place, except from TxtEtichetta1, which
    ''' jumps straight to TxtFattoreDiCarico. SuppressKeyPress keeps the Enter key from reaching the
    ''' text box.
    ''' </summary>
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEtichetta1.KeyDown, TxtEtichetta2.KeyDown, TxtPortata2.KeyDown, TxtFattoreDiCarico.KeyDown, TxtPotenzaSensibile.KeyDown, TxtPotenzaLatente.KeyDown, TxtPotenzaTotale.KeyDown
        Dim Name As String = sender.name
        Select Case e.KeyValue
            Case Keys.Enter
                If e.Control = False Then
                    e.SuppressKeyPress = True
                    Call CambiaTabStop(False)

                    If Me.SelectNextControl(Me.ActiveControl, True, True, True, True) = False Then
                    End If
                    Call CambiaTabStop(True)
                Else
                    e.SuppressKeyPress = True
                    If Name = "TxtEtichetta1" Then
                        TxtFattoreDiCarico.Focus()
                    Else
                        Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Switches the tab stop of the five quantity checkboxes and the two combos together.
    ''' Tasto_Down sets them off before moving focus and back on after.
    ''' </summary>
    Private Sub CambiaTabStop(ByVal Valore As Boolean)
        CkPortata2.TabStop = Valore

        CkFattoreDiCarico.TabStop = Valore
        CkPotenzaLatente.TabStop = Valore
        CkPotenzaSensibile.TabStop = Valore
        CkPotenzaTotale.TabStop = Valore

        CmbUnitaMisuraAria.TabStop = Valore
        CmbDatiIngresso.TabStop = Valore
    End Sub
#End Region

#Region "Abak"

    ''' <summary>
    ''' Only a unit picked by the user is stored in PortataCodiceUM. The result labels are then
    ''' refreshed without running Ricalcola.
    ''' </summary>
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUnitaMisuraAria.SelectedIndexChanged
        If sender.focused = False Then
            Exit Sub
        Else
            Select Case sender.name
                Case "CmbUnitaMisuraAria"
                    C_RettaEsercizio.PortataCodiceUM(True) = CmbUnitaMisuraAria.SelectedItem("CodiceUM").ToString
            End Select
            Call AggiornaEtichetteFormCor()
        End If

    End Sub
#End Region

#Region "CAMBIA VALORE TESTO"

    ''' <summary>
    ''' Only typing in a focused box writes its value into the object and recalculates, once per
    ''' keystroke. Text set by AggiornaCaselleTesto or by clearing code raises this event too, but
    ''' stops at the focus test.
    ''' </summary>
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEtichetta1.TextChanged, TxtEtichetta2.TextChanged, TxtPortata2.TextChanged, TxtFattoreDiCarico.TextChanged, TxtPotenzaSensibile.TextChanged, TxtPotenzaLatente.TextChanged, TxtPotenzaTotale.TextChanged
        If sender.focused = False Then Exit Sub

        Call AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_RettaEsercizio, True)

        Call Ricalcola()
    End Sub

    ''' <summary>
    ''' When a quantity box is hidden, its paired label is shown. For flow, powers and load factor
    ''' the object's value is also set to ValoreErrato and both box and label are emptied, so a
    ''' hidden input no longer feeds the calculation.
    ''' </summary>
    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFattoreDiCarico.VisibleChanged

        Select Case sender.name
            Case "TxtTemperatura1"
                EtiTemperatura1.Visible = Not sender.visible
            Case "TxtUR1"
                EtiUR1.Visible = Not sender.visible
            Case "TxtPortata2"
                EtiPortata2.Visible = Not TxtPortata2.Visible
                If TxtPortata2.Visible = False Then
                    C_RettaEsercizio.PortataP2(True) = C_RettaEsercizio.ValoreErrato
                    TxtPortata2.Text = ""
                    EtiPortata2.Text = ""
                End If
            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not sender.visible
            Case "TxtUR2"
                EtiUR2.Visible = Not sender.visible

            Case "TxtTitolo2"

            Case "TxtPotenzaSensibile"
                EtiPotenzaSensibile.Visible = Not sender.visible
                If TxtPotenzaSensibile.Visible = False Then
                    C_RettaEsercizio.PotenzaSensibileP(False) = C_RettaEsercizio.ValoreErrato
                    TxtPotenzaSensibile.Text = ""
                    EtiPotenzaSensibile.Text = ""
                End If
            Case "TxtPotenzaLatente"
                EtiPotenzaLatente.Visible = Not sender.visible
                If TxtPotenzaLatente.Visible = False Then
                    C_RettaEsercizio.PotenzaLatenteP(False) = C_RettaEsercizio.ValoreErrato
                    TxtPotenzaLatente.Text = ""
                    EtiPotenzaLatente.Text = ""
                End If
            Case "TxtFattoreDiCarico"
                EtiFattoreDiCarico.Visible = Not sender.visible
                If TxtFattoreDiCarico.Visible = False Then
                    C_RettaEsercizio.FattoreTermicoP(False) = C_RettaEsercizio.ValoreErrato
                    TxtFattoreDiCarico.Text = ""
                    EtiFattoreDiCarico.Text = ""
                End If
            Case "TxtPotenzaTotale"
                EtiPotenzaTotale.Visible = Not sender.visible
                If TxtPotenzaTotale.Visible = False Then
                    C_RettaEsercizio.PotenzaTotaleP(False) = C_RettaEsercizio.ValoreErrato
                    TxtPotenzaTotale.Text = ""
                    EtiPotenzaTotale.Text = ""
                End If
        End Select
    End Sub
#End Region

#Region "GESTIONE ETICHETTE COLLEGATE"
    ''' <summary>
    ''' A linked-point label is visible only while it holds text. AggiornaEtichetteFormCor fills
    ''' these labels from EtichettaPuntoCollegato.
    ''' </summary>
    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiEtichettaCollegata1.TextChanged, EtiEtichettaCollegata2.TextChanged
        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If
    End Sub

#End Region

#Region "DISEGNA PUNTI E DISEGNA LINEE"

    ''' <summary>
    ''' A click by the user on either drawing option is written both into the object and into the
    ''' current dataset, and then the chart is redrawn so the line or points appear or disappear.
    ''' </summary>
    Private Sub CkTrasformazione_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTrasformazione.CheckedChanged, CkPunti.CheckedChanged
        If sender.focused = False Then
            Exit Sub
        Else
            Select Case sender.name
                Case "CkTrasformazione"
                    C_RettaEsercizio.DisegnaLinee(True) = CkTrasformazione.Checked
                    Call AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
                Case "CkPunti"
                    C_RettaEsercizio.DisegnaPunti = CkPunti.Checked
                    Call AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)
            End Select

            FrmGrafico.Grafico.Refresh()
        End If
    End Sub
#End Region

#Region "TESTI PER ACCETTARE VALORI"
    ''' <summary>
    ''' Each quantity checkbox shows or hides its text box, and VerificaControlliSelezionati then
    ''' checks how many power entries are active. Only a click by the user recalculates; the ticks
    ''' set by AggiornaVibilitaTesti or LeggeTrasformazione do not.
    ''' </summary>
    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPortata2.CheckedChanged, CkPotenzaTotale.CheckedChanged, CkPotenzaLatente.CheckedChanged, CkPotenzaSensibile.CheckedChanged, CkFattoreDiCarico.CheckedChanged
        Select Case sender.name
            Case "CkPortata2"
                TxtPortata2.Visible = sender.checked
            Case "CkPotenzaTotale"
                TxtPotenzaTotale.Visible = sender.checked
            Case "CkPotenzaLatente"
                TxtPotenzaLatente.Visible = sender.checked
            Case "CkPotenzaSensibile"
                TxtPotenzaSensibile.Visible = sender.checked
            Case "CkFattoreDiCarico"
                TxtFattoreDiCarico.Visible = sender.checked
        End Select
        Call VerificaControlliSelezionati()

        If sender.focused = False Then
            Exit Sub
        Else
            Call Ricalcola()
        End If
    End Sub
#End Region

#Region "Casella Bloccato"
    ''' <summary>
    ''' Locking point 1 disables its label box, the input-set combo and the test-data button. Only a
    ''' click by the user writes Bloccato into the object, but every change of state refreshes the
    ''' boxes and recalculates.
    ''' </summary>
    Private Sub CkBloccato_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged
        Select Case sender.name
            Case "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not sender.Checked
            Case "CkBloccatoPunto2"
                TxtEtichetta2.Enabled = Not sender.Checked
        End Select

        ' While point 1 is locked, Not sender.Checked is False for this sender, so both controls
        ' are disabled. Unlocking enables them again.
        If CkBloccatoPunto1.Checked = True Then
            CmbDatiIngresso.Enabled = Not sender.Checked
            CmddatiProva.Enabled = Not sender.Checked
        Else
            CmbDatiIngresso.Enabled = True
            CmddatiProva.Enabled = True
        End If

        If sender.focused = True Then
            If sender.name = "CkBloccatoPunto1" Then
                C_RettaEsercizio.Punto1.Bloccato(True) = sender.Checked
            ElseIf sender.name = "CkBloccatoPunto2" Then
                C_RettaEsercizio.Punto2.Bloccato(True) = sender.Checked
            End If
        End If

        Call AggiornaCaselleTesto(True)
        Call Ricalcola()
    End Sub
#End Region

#Region " Tipo Linea"
    ''' <summary>
    ''' The current line colour, thickness and point colour are copied into FrmScegliLinea, which is
    ''' shown modally. They are copied back, and the chart redrawn, only when SceltaEffettuata is
    ''' True.
    ''' </summary>
    Private Sub CmdTipolinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmScegliLinea.ColoreLinea = C_RettaEsercizio.ColoreLinea(True)
        FrmScegliLinea.Spessorelinea = C_RettaEsercizio.SpessoreLinea
        FrmScegliLinea.ColorePunto = C_RettaEsercizio.ColorePunto(True)
        FrmScegliLinea.ShowDialog()

        Try
            If FrmScegliLinea.SceltaEffettuata = True Then
                C_RettaEsercizio.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
                C_RettaEsercizio.SpessoreLinea = FrmScegliLinea.Spessorelinea
                C_RettaEsercizio.ColorePunto(True) = FrmScegliLinea.ColorePunto

                FrmGrafico.Grafico.Refresh()
            End If
        Catch ex As Exception
            Call MostraErrore(ex, "Cambia Tipo Linea", "")
        End Try
    End Sub
#End Region

#Region "Scegli Punto"
    ''' <summary>
    ''' The dialog receives the caller's name, the transformation code to filter by, and the Punto1
    ''' or Punto2 object of the button pressed. After it closes, the boxes, the results and the
    ''' chart are refreshed from that point object.
    ''' </summary>
    Private Sub CmdScegliPunto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegliPunto1.Click, CmdScegliPunto2.Click
        FrmCollegaPunti.EtiChiamante.Text = sender.name
        FrmCollegaPunti.CodiceFiltro = CodiceTras


        Select Case sender.name
            Case "CmdScegliPunto1"
                FrmCollegaPunti.Punto = C_RettaEsercizio.Punto1
            Case "CmdScegliPunto2"
                FrmCollegaPunti.Punto = C_RettaEsercizio.Punto2
        End Select

        FrmCollegaPunti.ShowDialog()

        Try
            Select Case sender.name
                Case "CmdScegliPunto1"

                Case "CmdScegliPunto2"

            End Select
        Catch ex As Exception
            Call ShowError()
        End Try

        Call AggiornaCaselleTesto(True)
        Call Ricalcola()
        FrmGrafico.Grafico.Refresh()
    End Sub

    ''' <summary>
    ''' In the helper dialog the save button is hidden and the reset button enabled only while it is
    ''' shown. When FlagScelto is set, point 1 gets both temperature and humidity. Point 2 gets both
    ''' for CkP2_PrA and CkP2_Pt, only temperature for the two T2 modes, and only humidity for
    ''' CkU2_PtL_PtS. Other modes copy nothing into point 2.
    ''' </summary>
    Private Sub CmdCalcolaValori_Punto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click
        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()

        If FrmCalcoliValoriPunto.FlagScelto Then
            Select Case sender.name
                Case "CmdCalcolaPunto1"
                    C_RettaEsercizio.TemperaturaP1(False) = FrmCalcoliValoriPunto.Temperatura
                    C_RettaEsercizio.UmiditaRelativaP1(False) = FrmCalcoliValoriPunto.Umidita
                Case "CmdCalcolaPunto2"
                    Select Case C_RettaEsercizio.CK_Dati_Calcolo(True)
                        Case "CkP2_PrA", "CkP2_Pt"
                            C_RettaEsercizio.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                            C_RettaEsercizio.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita
                        Case "CkT2_PtL_PtS", "CkT2_PrA_PtT"
                            C_RettaEsercizio.TemperaturaP2(False) = FrmCalcoliValoriPunto.Temperatura
                        Case "CkU2_PtL_PtS"
                            C_RettaEsercizio.UmiditaRelativaP2(False) = FrmCalcoliValoriPunto.Umidita
                    End Select
            End Select
        End If

        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False

        Call AggiornaCaselleTesto(True)
        Call Ricalcola()
    End Sub
#End Region

#Region "PROCEDURE GENERALI"
    ''' <summary>
    ''' The read-only result labels are filled from the computed points and powers, and each value
    ''' goes through AggiornaEtichetta with -1000 as its third argument. The function returns True
    ''' even when an exception was caught and only part of the labels were written.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        EtiEtichettaCollegata1.Text = C_RettaEsercizio.Punto1.EtichettaPuntoCollegato
        EtiEtichettaCollegata2.Text = C_RettaEsercizio.Punto2.EtichettaPuntoCollegato

        Try
            Call AggiornaEtichetta(C_RettaEsercizio.Punto1.T, EtiTemperatura1, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.Punto1.UR100, EtiUR1, -1000)

            Call AggiornaEtichetta(C_RettaEsercizio.Punto2.Portata.Valore_Calcolato, EtiPortata2, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.Punto2.T, EtiTemperatura2, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.Punto2.UR100, EtiUR2, -1000)

            'DATI VAPORE 
            Call AggiornaEtichetta(C_RettaEsercizio.C_Dati_Potenze.FatTer100, EtiFattoreDiCarico, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.C_Dati_Potenze.PotLat, EtiPotenzaLatente, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.C_Dati_Potenze.PotSens, EtiPotenzaSensibile, -1000)
            Call AggiornaEtichetta(C_RettaEsercizio.C_Dati_Potenze.PotTot, EtiPotenzaTotale, -1000)

            ' If either temperature is ValoreErrato the label reads "Errore in T". Otherwise T1
            ' below T2 gives "Invernale" (for example 20 and 30), and anything else, including
            ' equal temperatures, gives "Estivo" (for example 26 and 20).
            If C_RettaEsercizio.Punto1.T = C_RettaEsercizio.ValoreErrato Or C_RettaEsercizio.Punto2.T = C_RettaEsercizio.ValoreErrato Then
                EtiTipoTrasformazione.Text = "Errore in T"
            ElseIf C_RettaEsercizio.Punto1.T < C_RettaEsercizio.Punto2.T Then
                EtiTipoTrasformazione.Text = "Invernale"
            Else
                EtiTipoTrasformazione.Text = "Estivo"
            End If
        Catch ex As Exception
            Call MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' A quantity is written into its box only when it is greater than ValoreErrato; otherwise the
    ''' box is emptied, so the marker value is not shown. For example, a PortataP2 equal to
    ''' ValoreErrato leaves TxtPortata2 blank.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)
        Dim ValErrato As Single
        ValErrato = C_RettaEsercizio.ValoreErrato

        Try

            TxtEtichetta1.Text = C_RettaEsercizio.Punto1.Etichetta(True)
            TxtEtichetta2.Text = C_RettaEsercizio.Punto2.Etichetta(True)
            If C_RettaEsercizio.PortataP2(True) > ValErrato Then
                TxtPortata2.Text = C_RettaEsercizio.PortataP2(True).ToString.Trim
            Else
                TxtPortata2.Text = ""
            End If

            If C_RettaEsercizio.PotenzaLatenteP(False) > ValErrato Then
                TxtPotenzaLatente.Text = C_RettaEsercizio.PotenzaLatenteP(False).ToString.Trim
            Else
                TxtPotenzaLatente.Text = ""
            End If

            If C_RettaEsercizio.PotenzaSensibileP(False) > ValErrato Then
                TxtPotenzaSensibile.Text = C_RettaEsercizio.PotenzaSensibileP(False).ToString.Trim
            Else
                TxtPotenzaSensibile.Text = ""
            End If

            If C_RettaEsercizio.PotenzaTotaleP(False) > ValErrato Then
                TxtPotenzaTotale.Text = C_RettaEsercizio.PotenzaTotaleP(False).ToString.Trim
            Else
                TxtPotenzaTotale.Text = ""
            End If

            If C_RettaEsercizio.FattoreTermicoP(False) > ValErrato Then
                TxtFattoreDiCarico.Text = C_RettaEsercizio.FattoreTermicoP(False).ToString.Trim
            Else
                TxtFattoreDiCarico.Text = ""
            End If
        Catch ex As Exception
            Call MostraErrore(ex, "Etichette parzialmente aggiornate", "")
        End Try

        'CORRISPONDE AL CAMPO CODICEUMP
        Try
            ' The air-unit combo follows Punto2.CodiceUMP. If this assignment throws, the error is
            ' reported and the first unit is selected.
            CmbUnitaMisuraAria.SelectedValue = C_RettaEsercizio.Punto2.CodiceUMP
        Catch ex As Exception
            Call MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            CmbUnitaMisuraAria.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Among the power entries only load factor, latent, total and sensible are counted. Flow is
    ''' not counted.
    ''' </summary>
    Private Sub VerificaControlliSelezionati()
        'LA PROCEDURA OCCORRE PERCHE ALCUNI DATI NON POSSONO ESSERE PRESI IN CONTO
        'SE SI SCEGLIE DI LAVORARE CON PIù DI UNA VOCE DELLE POTENZE.
        'NELLA CASELLE DI TESTO
        Dim cnt1 As Integer = 0
        Dim cnt2 As Integer = 0

        'Controllo sui dati ambiente
        If CkFattoreDiCarico.Checked = True Then cnt2 += 1
        If CkPotenzaLatente.Checked = True Then cnt2 += 1
        If CkPotenzaTotale.Checked = True Then cnt2 += 1
        If CkPotenzaSensibile.Checked = True Then cnt2 += 1

        If cnt1 = 3 Then '3 perchè  PtS, PtL e PtT
            EtiErroreDatiPunto2.Visible = True
        ElseIf cnt1 < 3 Then
            EtiErroreDatiPunto2.Visible = False
            If cnt1 = 2 And CkPortata2.Checked = True Then
            Else
            End If
        End If

        ' With three or more checked, for example latent, sensible and total, the error label
        ' appears and all four power boxes are disabled. With two, such as latent and sensible,
        ' the label is hidden and the boxes are enabled.
        If cnt2 >= 3 Then '3 Perchè PtS, PtL e PtT
            EtiErroreDatiAmbiente.Visible = True
            TxtFattoreDiCarico.Enabled = False
            TxtPotenzaLatente.Enabled = False
            TxtPotenzaSensibile.Enabled = False
            TxtPotenzaTotale.Enabled = False
        ElseIf cnt2 < 3 Then
            EtiErroreDatiAmbiente.Visible = False
            TxtFattoreDiCarico.Enabled = True
            TxtPotenzaLatente.Enabled = True
            TxtPotenzaSensibile.Enabled = True
            TxtPotenzaTotale.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Maps an input-set code to the quantity checkboxes it needs. P2_PrA uses flow only. P2_Pt
    ''' uses total power. T2, U2 and X2 with PtL_PtS use latent and sensible. T2 and X2 with PrA_PtT
    ''' use flow and total. PrA_PS_TL uses flow, latent and sensible. Any other code, including
    ''' CkP1_PA, uses flow only. Each change fires CkCaselleTesto_CheckedChanged, which shows or
    ''' hides the boxes.
    ''' </summary>
    Private Sub AggiornaVibilitaTesti(ByRef Codice As String)
        Select Case Codice
            Case "CkP2_PrA" 'PuntoELA2
                CkPortata2.CheckState = CheckState.Checked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkP2_Pt" 'PuntoTA2
                CkPortata2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkT2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkT2_PrA_PtT"
                CkPortata2.CheckState = CheckState.Checked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkU2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkX2_PtL_PtS"
                CkPortata2.CheckState = CheckState.Unchecked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkX2_PrA_PtT"
                CkPortata2.CheckState = CheckState.Checked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Checked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case "CkPrA_PS_TL"
                CkPortata2.CheckState = CheckState.Checked
                CkPotenzaLatente.CheckState = CheckState.Checked
                CkPotenzaSensibile.CheckState = CheckState.Checked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
            Case Else
                CkPortata2.CheckState = CheckState.Checked
                CkPotenzaLatente.CheckState = CheckState.Unchecked
                CkPotenzaSensibile.CheckState = CheckState.Unchecked
                CkPotenzaTotale.CheckState = CheckState.Unchecked
                CkFattoreDiCarico.CheckState = CheckState.Unchecked
        End Select

        ' After the boxes are set, the object's values are reset, and the count of active power
        ' entries is checked once more. No pattern here ticks more than two power entries.
        C_RettaEsercizio.Azzera(True)
        Call VerificaControlliSelezionati()
    End Sub

    ''' <summary>
    ''' CmdSalva stays disabled while the calculation runs. It is enabled again only if no exception
    ''' occurs; otherwise the function returns False and the button stays off.
    ''' </summary>
    Private Function Ricalcola() As Boolean
        Try
            CmdSalva.Enabled = False
            Call EtiMsg("", 0, MdiInizio)

            Call AzzeraEtichette()

            ' The diagram's temperature limits are copied into the saturation helper before each
            ' calculation, so the calculation works within the current chart range.
            C_RettaEsercizio.C_PuntoSaturazione.T_min = DatiLimitiDiagramma.Tmin
            C_RettaEsercizio.C_PuntoSaturazione.T_Rif_Max = DatiLimitiDiagramma.Tmax

            C_RettaEsercizio.CalcoloEffettuato = C_RettaEsercizio.CalcolaTrasformazione()

            ' A calculation that fails shows DatoErrore in the message bar, but the chart and
            ' labels are still refreshed, so the labels cleared by AzzeraEtichette stay empty or
            ' show what is left.
            If C_RettaEsercizio.CalcoloEffettuato = False Then
                Call EtiMsg(C_RettaEsercizio.DatoErrore, 0, MdiInizio)
            End If

            FrmGrafico.Grafico.Refresh()

            Call AggiornaEtichetteFormCor()

            CmdSalva.Enabled = True
        Catch ex As Exception
            Call MostraErrore(ex, "Ricalcola Trasformazione", "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Empties all seven text boxes. Because none of them is focused at that moment,
    ''' Valore_Cambiato does not write the empty text back.
    ''' </summary>
    Private Sub AbakAzzeraCaselleTesto()
        TxtEtichetta1.Text = ""
        TxtEtichetta2.Text = ""
        TxtPortata2.Text = ""
        TxtPotenzaLatente.Text = ""
        TxtPotenzaSensibile.Text = ""
        TxtPotenzaTotale.Text = ""
        TxtFattoreDiCarico.Text = ""

    End Sub
    ''' <summary>
    ''' Clears the point 2 and power result labels so values from an earlier calculation do not
    ''' remain. AggiornaEtichetteFormCor rewrites these labels and the point 1 labels.
    ''' </summary>
    Private Sub AzzeraEtichette()
        EtiPortata2.Text = ""
        EtiTemperatura2.Text = ""
        EtiUR2.Text = ""
        EtiPotenzaLatente.Text = ""
        EtiPotenzaSensibile.Text = ""
        EtiPotenzaTotale.Text = ""
        EtiFattoreDiCarico.Text = ""

    End Sub
#End Region

#Region "DATI CARICATI"
    ''' <summary>
    ''' Reads the saved transformation into the object and rebuilds the form from it. It returns
    ''' False when the read fails and True otherwise. Load calls AzzeravisibilitaTesti first, so
    ''' only the checkboxes for saved values end up ticked.
    ''' </summary>
    Private Function LeggeTrasformazione(ByVal _Codice As String)
        If C_RettaEsercizio.LeggeTasformazione(_Codice, True) = False Then
            MsgBox("Errore nella letura dei dati della trasformazione", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If

        Try
            'Punto RETTA 
            Dim ValErrato As Single
            ValErrato = C_RettaEsercizio.ValoreErrato

            ' Setting the lock checkbox from code fires its handler, which refreshes and
            ' recalculates but does not write back, because the checkbox is not focused.
            CkBloccatoPunto1.Checked = C_RettaEsercizio.Punto1.Bloccato(True)


            If C_RettaEsercizio.PotenzaLatenteP(False) > ValErrato Then
                CkPotenzaLatente.Checked = True
            Else
                CkPotenzaLatente.Checked = False
            End If
            ' Le caselle e la modalità mostrate sono quelle dei valori salvati.
            CkPortata2.Checked = C_RettaEsercizio.PortataP2(True) > ValErrato
            CkPotenzaTotale.Checked = C_RettaEsercizio.PotenzaTotaleP(False) > ValErrato
            CkPotenzaSensibile.Checked = C_RettaEsercizio.PotenzaSensibileP(False) > ValErrato
            CkFattoreDiCarico.Checked = C_RettaEsercizio.FattorediCaricoP(False) > ValErrato
            ' Il punto 2 collegato (nell'UTA al punto d'immissione) dà il punto e, senza potenza totale, la portata.
            Dim B2 = C_RettaEsercizio.Punto2.Bloccato(True)
            Dim Q2 = CkPortata2.Checked Or (B2 And Not CkPotenzaTotale.Checked), T2 = B2 Or C_RettaEsercizio.TemperaturaP2(True) > ValErrato, U2 = B2 Or C_RettaEsercizio.UmiditaRelativaP2(False) > ValErrato,
                X2 = C_RettaEsercizio.TitoloP2(False) > ValErrato, PL = CkPotenzaLatente.Checked
            ' Fallbacks: with flow but none of T2, X2 or latent power the mode is "CkP1_PA".
            ' Without flow, T2 or UR2 the mode is "CkX2_PtL_PtS", whatever X2 is. X2 and latent
            ' power only affect the branch with flow.
            Dim Modo As String = If(Q2, If(T2 And U2, "CkP2_PrA", If(T2, "CkT2_PrA_PtT", If(X2, "CkX2_PrA_PtT", If(PL, "CkPrA_PS_TL", "CkP1_PA")))),
                If(T2 And U2, "CkP2_Pt", If(T2, "CkT2_PtL_PtS", If(U2, "CkU2_PtL_PtS", "CkX2_PtL_PtS"))))
            ' The deduced mode is shown in the combo through MostraModalitaSalvata and then stored
            ' in the object, so CK_Dati_Calcolo matches what the combo displays.
            MostraModalitaSalvata(CmbDatiIngresso, Modo, AddressOf CmbDatiIngresso_SelectedIndexChanged)
            C_RettaEsercizio.CK_Dati_Calcolo(False) = Modo

        Catch ex As Exception
            ' On an exception the refresh and recalculation here are skipped. When called from
            ' Load, Load still refreshes the boxes and recalculates afterwards.
            Return False
        End Try

        Call AggiornaCaselleTesto(True)


        Call Ricalcola()
        FrmGrafico.Grafico.Refresh()

        Return True
    End Function
#End Region


#Region "ASSEGNA DATI PROVA"
    ''' <summary>
    ''' Fills the object with sample values for the current input mode after resetting it with
    ''' Azzera(True). The button is disabled while this runs and enabled again at the end.
    ''' </summary>
    Friend Sub AssegnaDatiProva()
        CmddatiProva.Enabled = False

        C_RettaEsercizio.Azzera(True)


        Call EtiMsg("", 0, MdiInizio)
        'IL CODICE VIENE EREDITATO DALLA ETICHETTA NELLE TRASFORMAZIONI
        C_RettaEsercizio.Punto1.Etichetta(True) = "INT"
        C_RettaEsercizio.Punto2.Etichetta(True) = "IMM"

        Select Case C_RettaEsercizio.CK_Dati_Calcolo(True)
            Case "CkP2_PrA" 'Punto2, portata aria'
                ' The unit codes "mch", "kgh" and "mcs" must exist as CodiceUM in the flow-unit
                ' list for AggiornaCaselleTesto to select them in the combo. Modes that set no
                ' unit leave CodiceUMP as it stands after Azzera(True).
                C_RettaEsercizio.Punto2.CodiceUMP = "mch"
                C_RettaEsercizio.TemperaturaP1(False) = 26
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.PortataP2(False) = 2000
                C_RettaEsercizio.TemperaturaP2(False) = 20
                C_RettaEsercizio.UmiditaRelativaP2(False) = 60
            Case "CkP2_Pt" 'PuntoTA2
                C_RettaEsercizio.Punto2.CodiceUMP = "kgh"
                C_RettaEsercizio.TemperaturaP1(False) = 20
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.TemperaturaP2(False) = 15
                C_RettaEsercizio.UmiditaRelativaP2(False) = 60
                C_RettaEsercizio.PotenzaTotaleP(False) = 100
            Case "CkT2_PtL_PtS" ' Temper + PotLat + potsens
                C_RettaEsercizio.TemperaturaP1(False) = 20
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.TemperaturaP2(False) = 30
                C_RettaEsercizio.PotenzaSensibileP(False) = -100
                C_RettaEsercizio.PotenzaLatenteP(False) = -50
            Case "CkT2_PrA_PtT" ' temper + portata + potTotale
                C_RettaEsercizio.Punto2.CodiceUMP = "kgh"
                C_RettaEsercizio.TemperaturaP1(False) = 25
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.PortataP2(False) = 21000
                C_RettaEsercizio.TemperaturaP2(False) = 16
                C_RettaEsercizio.PotenzaTotaleP(False) = 80
            Case "CkU2_PtL_PtS" ' ur + potloa+ potsens
                C_RettaEsercizio.TemperaturaP1(False) = 26
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.UmiditaRelativaP2(False) = 60
                C_RettaEsercizio.PotenzaSensibileP(False) = 39
                C_RettaEsercizio.PotenzaLatenteP(False) = 28
            Case "CkX2_PtL_PtS" 'titolo X + potlat + pot sens 
                C_RettaEsercizio.TemperaturaP1(False) = 21
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.TitoloP2(False) = 7
                C_RettaEsercizio.PotenzaSensibileP(False) = 90
                C_RettaEsercizio.PotenzaLatenteP(False) = 46
            Case "CkX2_PrA_PtT" 'titolo X + portata aria + Pot Tot
                C_RettaEsercizio.Punto2.CodiceUMP = "mcs"
                C_RettaEsercizio.TemperaturaP1(False) = 25
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50

                C_RettaEsercizio.TitoloP2(False) = 9
                C_RettaEsercizio.PotenzaTotaleP(False) = 40
                C_RettaEsercizio.PortataP2(False) = 5

            Case "CkPrA_PS_TL"  'portata aria+ pot sens + lat
                C_RettaEsercizio.Punto2.CodiceUMP = "mch"
                C_RettaEsercizio.TemperaturaP1(False) = 26
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.PotenzaLatenteP(False) = -30
                C_RettaEsercizio.PotenzaSensibileP(False) = 90
                C_RettaEsercizio.PortataP2(False) = 38000
            ' Any mode not listed, which for the table built by CaricaDati_Calcolo is "CkP1_PA",
            ' gets point 1 and a flow of 5000 only.
            Case Else 'Punto1 e Portata Aria
                C_RettaEsercizio.Punto2.CodiceUMP = "mch"
                C_RettaEsercizio.TemperaturaP1(False) = 22
                C_RettaEsercizio.UmiditaRelativaP1(False) = 50
                C_RettaEsercizio.PortataP2(False) = 5000
        End Select

        Call AggiornaCaselleTesto(True)
        Call Ricalcola()

        CmddatiProva.Enabled = True
    End Sub
#End Region

#Region "COLLEGA PUNTI"
    ''' <summary>
    ''' First removes any existing links, with one prompt for both points or one for whichever point
    ''' is locked; answering No returns with nothing changed. It then asks how to link. Yes links
    ''' point 1 to "PINT" and point 2 to "PEST", but only if a "PINT" row exists in
    ''' PuntiTrattamentoCor. No opens FrmCollegaPunti with all three point options enabled. Cancel
    ''' leaves the points unlinked if they were unlinked above.
    ''' </summary>
    Private Sub BakCollegaPunti(ByRef _Nome As String)
        Dim risposta As MsgBoxResult

        'DOPO AVER VERIFICATO LO STATO DEI PUNTI LI SCOLLEGO

        If C_RettaEsercizio.Punto1.Bloccato(True) = True And C_RettaEsercizio.Punto2.Bloccato(True) = True Then
            risposta = MsgBox("I punti 1 e 2  risultano collegati, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If risposta = MsgBoxResult.Yes Then
                'CANCELLO I DATI DEL MITTENTE
                C_RettaEsercizio.Punto1.AzzeraValoriForniti()
                C_RettaEsercizio.Punto1.CodicePuntoCollegato = ""
                C_RettaEsercizio.Punto1.Bloccato(True) = False
                'CANCELLO I DATI DEL DESTINATARIO'
                C_RettaEsercizio.Punto2.AzzeraValoriForniti()
                C_RettaEsercizio.Punto2.CodicePuntoCollegato = ""
                C_RettaEsercizio.Punto2.Bloccato(True) = False
            Else
                Exit Sub
            End If
        ElseIf C_RettaEsercizio.Punto1.Bloccato(True) = True Then
            risposta = MsgBox("Il punto 1 risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If risposta = MsgBoxResult.Yes Then
                C_RettaEsercizio.Punto1.AzzeraValoriForniti()
                C_RettaEsercizio.Punto1.CodicePuntoCollegato = ""
                C_RettaEsercizio.Punto1.Bloccato(True) = False
            Else
                Exit Sub
            End If
        ElseIf C_RettaEsercizio.Punto2.Bloccato(True) = True Then
            risposta = MsgBox("Il punto 2 risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If risposta = MsgBoxResult.Yes Then
                C_RettaEsercizio.Punto2.AzzeraValoriForniti()
                C_RettaEsercizio.Punto2.CodicePuntoCollegato = ""
                C_RettaEsercizio.Punto2.Bloccato(True) = False
            Else
                Exit Sub
            End If
        End If

        risposta = MsgBox("Collego in modo automatico?", MsgBoxStyle.YesNoCancel, "Attenzione")
        If risposta = MsgBoxResult.Yes Then
            'siccome vado a collegare l'1 all'int ecc controllo che almeno ci sia il punto interno.
            Dim DrPI As DataRow
            DrPI = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto("PINT")
            If DrPI Is Nothing Then
                MsgBox("IL punto interno non è stato ancora definito", MsgBoxStyle.Exclamation, "Attenzione")
                Exit Sub
            End If

            Try
                C_RettaEsercizio.Punto1.AzzeraValoriForniti()
                C_RettaEsercizio.Punto1.CodicePuntoCollegato = "PINT"
                C_RettaEsercizio.Punto1.Bloccato(True) = True


                C_RettaEsercizio.Punto2.AzzeraValoriForniti()
                C_RettaEsercizio.Punto2.CodicePuntoCollegato = "PEST"
                C_RettaEsercizio.Punto2.Bloccato(True) = True

            Catch ex As Exception
                Call MostraErrore(ex, "Collega PUnti", "")
            End Try
        ElseIf risposta = MsgBoxResult.No Then
            'COLLEGA A PUNTO 
            FrmCollegaPunti.Ck_Punto1.Enabled = True
            FrmCollegaPunti.Ck_Punto2.Enabled = True
            FrmCollegaPunti.Ck_Punto3.Enabled = True

            FrmCollegaPunti.EtiChiamante.Text = _Nome
            FrmCollegaPunti.CodiceFiltro = CodiceTras

            FrmCollegaPunti.ShowDialog()

            ' An empty CodiceScelto means no point was chosen. Otherwise the first of Ck_Punto1,
            ' Ck_Punto2 and Ck_Punto3 that is still enabled decides which point is linked, cleared
            ' of its given values and locked.
            If FrmCollegaPunti.CodiceScelto <> "" Then
                If FrmCollegaPunti.Ck_Punto1.Enabled = True Then
                    C_RettaEsercizio.Punto1.AzzeraValoriForniti()
                    C_RettaEsercizio.Punto1.CodicePuntoCollegato = FrmCollegaPunti.CodiceScelto
                    C_RettaEsercizio.Punto1.Bloccato(True) = True
                ElseIf FrmCollegaPunti.Ck_Punto2.Enabled = True Then

                    C_RettaEsercizio.Punto2.AzzeraValoriForniti()
                    C_RettaEsercizio.Punto2.CodicePuntoCollegato = FrmCollegaPunti.CodiceScelto
                    C_RettaEsercizio.Punto2.Bloccato(True) = True

                ElseIf FrmCollegaPunti.Ck_Punto3.Enabled = True Then
                    C_RettaEsercizio.Punto3.AzzeraValoriForniti()
                    C_RettaEsercizio.Punto3.CodicePuntoCollegato = FrmCollegaPunti.CodiceScelto
                    C_RettaEsercizio.Punto3.Bloccato(True) = True
                End If
            End If
        Else
            Call MsgBar("Richiesta annullata", 0)
            Exit Sub
        End If

        ' The lock checkbox is synced and the boxes and chart refreshed, so the new links show
        ' immediately after either way of linking.
        CkBloccatoPunto1.Checked = C_RettaEsercizio.Punto1.Bloccato(True)
        Call AggiornaCaselleTesto(True)
        Call Ricalcola()
        FrmGrafico.Grafico.Refresh()
    End Sub
#End Region

#Region "MENU TIPO LINEA COLORE PUNTI"

    ''' <summary>
    ''' The current line colour, thickness and point colour are copied into FrmScegliLinea, which is
    ''' shown modally. If SceltaEffettuata is False the object is left as it was and the chart is
    ''' not redrawn.
    ''' </summary>
    Private Sub CmdTipolinea_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTipolinea.Click
        FrmScegliLinea.ColoreLinea = C_RettaEsercizio.ColoreLinea(True)
        FrmScegliLinea.Spessorelinea = C_RettaEsercizio.SpessoreLinea
        FrmScegliLinea.ColorePunto = C_RettaEsercizio.ColorePunto(True)
        FrmScegliLinea.ShowDialog()

        Try
            If FrmScegliLinea.SceltaEffettuata = True Then
                C_RettaEsercizio.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
                C_RettaEsercizio.SpessoreLinea = FrmScegliLinea.Spessorelinea
                C_RettaEsercizio.ColorePunto(True) = FrmScegliLinea.ColorePunto

                FrmGrafico.Grafico.Refresh()
            End If
        Catch ex As Exception
            Call MostraErrore(ex, "Cambia Tipo Linea", "")
        End Try
    End Sub
#End Region

#Region "Dati calcolo"

    Private Sub CaricaDati_Calcolo()
        Dim Codice() As String
        Dim Dato() As String
        Dim Cnt As Integer
        Dim DrDati As DataRow

        Try
            ' Codice and Dato are parallel arrays: the entry at each index forms one combo row.
            ' Codes must match the Select Case strings in AggiornaVibilitaTesti, AssegnaDatiProva,
            ' CmdCalcolaValori_Punto_Click and LeggeTrasformazione.
            Codice = New String() {"CkP1_PA", "CkP2_PrA", "CkP2_Pt", "CkT2_PtL_PtS", "CkT2_PrA_PtT", "CkU2_PtL_PtS", "CkX2_PtL_PtS", "CkX2_PrA_PtT", "CkPrA_PS_TL"}
            Dato = New String() {"Punto1 e Portata Aria", "Punto P2, Portata Aria", "Punto P2, Potenza Totale ", "Temp T2, Pot. Latente, Pot. Sensibile", "Temp T2, Portata Aria, Pot. Totale", "Um.Rel. UR2, Pot. Latente, Pot. Sensibile", _
                                 "Titolo X2, Pot. Latente, Pot. Sensibile", "Titolo X2, Portata Aria, Pot. Totale", "Port. Aria, Pot. Latente, Pot. Sensibile"}

            Try
                ' Posizione is 1-based, so "CkP1_PA" at index 0 gets Posizione 1 and is the row
                ' the combo starts on. If Dato were shorter than Codice, the exception would be
                ' reported, but the rows already added would stay.
                For Cnt = 0 To Codice.Count - 1

                    DrDati = _Tabella_Dati_Calcolo.NewRow

                    With DrDati
                        .Item("CodiceTipoTrasformazione") = "REES"
                        .Item("Dato") = Dato(Cnt)
                        .Item("Codice") = Codice(Cnt)
                        .Item("Posizione") = Cnt + 1
                    End With

                    _Tabella_Dati_Calcolo.Rows.Add(DrDati)
                Next
            Catch ex As Exception
                Call MostraErrore(ex, "Carica dati Retta Ambiente ", "")
            End Try

        Catch ex As Exception
            Call MostraErrore(ex, "Carica dati Calcolo Retta Esercizio ", "")
        End Try
    End Sub
#End Region

#Region "AZZERA COLLEGAMENTI SE TROPPI"
    ''' <summary>
    ''' Unticks all five quantity checkboxes. Each change hides its text box through
    ''' CkCaselleTesto_CheckedChanged, and the count of power entries is checked again.
    ''' </summary>
    Private Sub AzzeravisibilitaTesti()
        CkFattoreDiCarico.Checked = False
        CkPortata2.Checked = False
        CkPotenzaTotale.Checked = False
        CkPotenzaLatente.Checked = False
        CkPotenzaSensibile.Checked = False
    End Sub
#End Region

#Region "BLOCCATI COLLEGATI"
    ''' <summary>
    ''' Unticks every quantity checkbox, which hides all their text boxes, and then syncs the lock
    ''' checkbox with Punto1.Bloccato, which recalculates if its state changes.
    ''' </summary>
    Friend Sub BloccaTestiCollegati()
        CkFattoreDiCarico.Checked = False
        CkPortata2.Checked = False
        CkPotenzaTotale.Checked = False
        CkPotenzaLatente.Checked = False
        CkPotenzaSensibile.Checked = False

        CkBloccatoPunto1.Checked = C_RettaEsercizio.Punto1.Bloccato(True)


        If C_RettaEsercizio.Punto2.Bloccato(True) = True Then
            If C_RettaEsercizio.Punto2.ParametroCollegato(True) = "TU" Then 'Temperatura utente derivata
            ElseIf C_RettaEsercizio.Punto2.ParametroCollegato(True) = "TI" Then 'Temperatura umida Derivata
            ElseIf C_RettaEsercizio.Punto2.ParametroCollegato(True) = "TE" Then 'Temperatura Entalpia Derivata
            ElseIf C_RettaEsercizio.Punto2.ParametroCollegato(True) = "UR" Then 'Umidità Relativa
            End If
        Else
        End If
    End Sub
#End Region


End Class
