' Edits one transformation held in C_Umidifica, either read back by the code the caller puts in
' CodiceTrasDacaricare or created new under the code "NUOVA". The constructor binds combo boxes to
' filtered unit and input-data views, and binds labels to the current row of BdsTrasformazioniCor.
' Load, which VisibleChanged runs again after the object was dropped on hide, builds C_Umidifica
' and calls CaricaDatiIniziali to position the binding source, fill the boxes and recalculate.
' Every button goes through CmdTasto_Click, which picks its action from the sender's name. Each
' step changes the shared fields C_Umidifica and CodiceTras.
Partial Public Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller before the form loads; any non-empty value makes Load and
    ''' CaricaDatiIniziali read that saved transformation, while an empty value starts a new one.
    ''' </summary>
    Friend CodiceTrasDacaricare As String = ""
    ''' <summary>
    ''' Created by the field initializer because InizializzaBinding, run from the constructor,
    ''' already reads CodiceTipoTrasformazione from it; Load replaces it, and hiding the form sets
    ''' it to Nothing.
    ''' </summary>
    Dim C_Umidifica As New ClsUmidifica_conAcquaLiquida("NUOVA", "")
    ''' <summary>
    ''' A separate view over TabUnitaMisura, so the water unit combo keeps its own filter and
    ''' position apart from DvUnitaMisuraAria.
    ''' </summary>
    Dim DvUnitaMisuraAcqua As New DataView
    ''' <summary>
    ''' Cached from C_Umidifica in CaricaDatiIniziali; CodiceTras is the key used for Find, for
    ''' filtering points and for saving.
    ''' </summary>
    Dim CodiceTipoTras As String = ""
    Dim CodiceTras As String = ""
    Dim CodiceTrasFormazione_Zero As String = "UMAL00"

    ''' <summary>
    ''' InitializeComponent must run first because InizializzaBinding moves and binds the designer's
    ''' controls; ControllaSchermo's result decides whether the transformation data group is shown.
    ''' </summary>
    Public Sub New()


        InitializeComponent()
        InizializzaBinding()
        If ControllaSchermo() = False Then
            GrpDatiTrasformazione.Visible = False
        Else
            GrpDatiTrasformazione.Visible = True
        End If
    End Sub
    Private Sub InizializzaBinding()
        ' With Resume Next, a failing statement is reported through ShowError and execution
        ' continues with the following one, so one bad binding does not stop the rest from being
        ' set up.
        On Error GoTo Errore
        Dim FontInput As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        ' Each label is placed exactly over its text box; CambiaVisibilità_VisibleChanged shows
        ' the label whenever the box is hidden, so only one of the pair fills that spot.
        EtiTemperatura1.Location = TxtTemperatura1.Location
        EtiUR1.Location = TxtUR1.Location
        EtiPortata1.Location = TxtPortata1.Location
        EtiTemperatura2.Location = TxtTemperatura2.Location
       EtiUR2.Location = TxtUR2.Location
        EtiTitolo2.Location = TxtTitolo2.Location
        EtiRendimentoUmidificazione.Location = TxtRendimentoUmidificazione.Location
        EtiPortataAcquaReintegro.Location = TxtPortataAcquaReintegro.Location
        EtiPotenzaAcquaIniettata.Location = TxtPotenzaAcquaIniettata.Location
        EtiPortataAcquaIniettata.Location = TxtPortataAcquaIniettata.Location
        EtiTemperaturaAcquaIniettata.Location = TxtTemperaturaAcquaIniettata.Location
        DvUnitaMisuraAria.RowFilter = Nothing
        ' The LIKE pattern keeps only unit rows whose CodiceGf starts with "Po"; the water view
        ' below uses the same filter.
        DvUnitaMisuraAria.RowFilter = "CodiceGf like  'Po%'"
        DvUnitaMisuraAcqua.Table = TabUnitaMisura
        DvUnitaMisuraAcqua.RowFilter = "CodiceGf like  'Po%'"
        CmbDatiIngresso.ValueMember = "Codice"
        CmbDatiIngresso.DisplayMember = "Dato"
        ' The input-data view is filtered to this transformation type before it becomes the
        ' DataSource, so the combo lists only that type's choices.
        Filtra_DvDatiIngresso(C_Umidifica.CodiceTipoTrasformazione)
        CmbDatiIngresso.DataSource = DvDatiIngresso
        ' Index 1 is the second item, so the filtered view needs at least two rows; otherwise the
        ' error handler reports the failure and continues.
        CmbDatiIngresso.SelectedIndex = 1


        CmbUnitaMisuraAria.ValueMember = "CodiceUM"
        CmbUnitaMisuraAria.DisplayMember = "NomeUM"
        CmbUnitaMisuraAria.DataSource = DvUnitaMisuraAria
        CmbUnitaMisuraAria.SelectedIndex = 1

        CmbUnitaMisuraAcqua.ValueMember = "CodiceUM"
        CmbUnitaMisuraAcqua.DisplayMember = "NomeUM"
        CmbUnitaMisuraAcqua.DataSource = DvUnitaMisuraAcqua
        CmbUnitaMisuraAcqua.SelectedIndex = 1

        ' These labels follow BdsTrasformazioniCor.Position, so they change whenever
        ' CaricaDatiIniziali or CmdNuovo moves it.
        EtiCodiceTrasformazione.DataBindings.Add("Text", BdsTrasformazioniCor, "CodiceTrasformazione")
        EtiCodicePunto1.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoIn")
        EtiCodicePunto2.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePuntoFin")
        EtiCodicePunto3.DataBindings.Add("Text", BdsTrasformazioniCor, "CodicePunto3")
        EtiTracciaBreve.DataBindings.Add("Text", BdsTrasformazioniCor, "CodTrasf_TracciaBreve")

        Exit Sub
Errore: ShowError()
        Resume Next
    End Sub

    Private Sub FrmUmidifica_conAcquaLiquida_Load(ByVal sender As System.Object, ByVal E As System.EventArgs) _
    Handles MyBase.Load
        Try
            ' The current dataset is cleared before a new object is built, so rows from a previous
            ' transformation do not stay bound.
            CancellaTrasformazioneDatasetCor("")
            Filtra_DvDatiIngresso(C_Umidifica.CodiceTipoTrasformazione)
            CmbDatiIngresso.SelectedIndex = 1
            C_Umidifica = Nothing
            If CodiceTrasDacaricare > "" Then
                C_Umidifica = New ClsUmidifica_conAcquaLiquida(CodiceTrasDacaricare, "")
            Else
                C_Umidifica = New ClsUmidifica_conAcquaLiquida("NUOVA", "")
                ' Only a new transformation takes its calculation code from the combo item
                ' selected just above; a loaded one keeps the code it was read with.
                C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
            End If
            CaricaDatiIniziali()
            ' VB's And evaluates both sides, so the total flow's CodicePunto is read even when the
            ' transformation is not linked; when linked and that code is empty, Punto2 becomes the
            ' "TOT" flow point.
            If C_Umidifica.Collegata _
            And CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = "" Then
                AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "TOT", C_Umidifica.Punto2(True),
                                   C_Umidifica.Punto1.Bloccato(True))
                CAV_PortateAria_Trasformazioni.AggiornaPortata(C_Umidifica.Punto2, "TOT")
            End If

        Catch ex As Exception
            ShowError()
        Finally
            ' Runs whether or not loading failed, so the chart is redrawn and the status bar shows
            ' the calculation code in every case.
            FrmGrafico.Grafico.Refresh()
            EtiMsg("Codice trovato  " & C_Umidifica.CK_Dati_Calcolo(True), 0, MdiInizio)
        End Try
    End Sub

    Private Sub FrmUmidifica_conAcquaLiquida_VisibleChanged(ByVal sender As System.Object, ByVal E As System.EventArgs) _
    Handles MyBase.VisibleChanged
        ' Showing again after a hide finds C_Umidifica set to Nothing and rebuilds everything by
        ' calling the Load handler directly.
        If Me.Visible = True Then
            If C_Umidifica Is Nothing Then
                C_Umidifica = New ClsUmidifica_conAcquaLiquida("NUOVA", "")
                FrmUmidifica_conAcquaLiquida_Load(Me, E)
            End If
        ElseIf Me.Visible = False Then
            ' Hiding discards the object and the current dataset rows and takes the form out of
            ' TlpTrasformazioni, which is why CmdChiudi can put FrmDati into that panel
            ' afterwards.
            EtiMsg("", 0, MdiInizio)
            CancellaTrasformazioneDatasetCor("")
            C_Umidifica = Nothing
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()
        End If
    End Sub

    Private Sub CaricaDatiIniziali()
        CodiceTipoTras = C_Umidifica.CodiceTipoTrasformazione
        Filtra_DvDatiIngresso(CodiceTipoTras)
        ' A saved transformation is read into the dataset before CodiceTras is taken from the
        ' object, so Find below can locate its row.
        If CodiceTrasDacaricare > "" Then LeggeTrasformazione(CodiceTrasDacaricare)
        CodiceTras = C_Umidifica.CodiceTrasformazione
        If CodiceTras <> "NUOVA" Then
            CancellaTrasformazioneDatasetCor("")
        End If
        Dim PosCor As Integer
        Try
            PosCor = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            BdsTrasformazioniCor.Position = PosCor
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try

        ' The points view must be filtered to this transformation before AggiornaCaselleTesto
        ' fills the boxes from it.
        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
        AggiornaCaselleTesto(True)
        ' The process is recalculated after the boxes are filled, so the results match the shown
        ' inputs. Una trasformazione riletta mostra le righe salvate (LeggeTrasformazione).
        If CodiceTrasDacaricare = "" Then Ricalcola(False)
        MsgBar("", 0)
    End Sub

    Private Sub CmdTasto_Click(ByVal Sender As Object, ByVal E As System.EventArgs) _
       Handles CmddatiProva.Click, CmdNuovo.Click, Cmdcalcola.Click,
       CmdSalva.Click, CmdCollega.Click, CmdChiudi.Click
        ' Dispatch is late bound on the control's Name, so each Case string must match a button
        ' name exactly.
        Select Case Sender.name
            Case "CmddatiProva"
                AssegnaDatiProva()
            Case "Cmdcalcola"
                Ricalcola(False)
            Case "CmdCollega"
                CollegaPuntiTrasformazione(C_Umidifica, True, False)
                ' After linking, the lock checkbox reflects Punto1's locked state, and the boxes,
                ' results and chart are refreshed in that order.
                CkBloccatoPunto1.Checked = C_Umidifica.Punto1.Bloccato(True)
                AggiornaCaselleTesto(True)
                Ricalcola(False)
                FrmGrafico.Grafico.Refresh()
            Case "CmdCancella"
                Dim Risp As String
                ' InputBox returns an empty string on Cancel, so only an answer of "S" in either
                ' case confirms deletion.
                Risp = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If Risp.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    C_Umidifica = Nothing
                    ' When the last row is removed, a fresh "NUOVA" object and an empty row are
                    ' added; otherwise the row that becomes current is loaded and recalculated.
                    If BdsTrasformazioniCor.Count = 0 Then
                        C_Umidifica = New ClsUmidifica_conAcquaLiquida("NUOVA", "")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_Umidifica.CodiceTrasformazione
                    Else : CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_Umidifica = New ClsUmidifica_conAcquaLiquida(CodiceTras, "")
                        C_Umidifica.CalcolaTrasformazione()
                    End If
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto(True)
                    AggiornaUNitaMisuraInC_Umidifica()
                    CmbUnitaMisuraAria.SelectedValue = C_Umidifica.PortataCodiceUM(False)
                    CmbDatiIngresso.SelectedIndex = 0
                    C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                    Ricalcola(False)
                    FrmGrafico.Grafico.Refresh()
                End If

            Case "CmdChiudi"
                ' Only an unsaved "NUOVA" transformation prompts; answering No clears its rows
                ' from the current dataset instead of saving them.
                If C_Umidifica.CodiceTrasformazione = "NUOVA" Then
                    Dim Btn As MsgBoxResult = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                    If Btn = MsgBoxResult.Yes Then
                        SalvaTrasformazione(CodiceTras, C_Umidifica)
                    Else
                        CancellaTrasformazioneDatasetCor("")
                    End If
                End If
                MdiInizio.TlpSchemaGrafico.Hide()
                ' Hiding raises VisibleChanged, which clears C_Umidifica and removes this form
                ' from TlpTrasformazioni before FrmDati is added at cell 0,0.
                Me.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()
            Case "CmdSalva"
                SalvaTrasformazione(CodiceTras, C_Umidifica)

                ' Recalculates right after saving, so the shown results match the stored inputs.
                Ricalcola(False)
            Case "CmdNuovo"
                Dim Btn As MsgBoxResult = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                ' Yes replaces the object with a fresh "NUOVA" one; No keeps it and resets its
                ' values through Azzera(True); Cancel leaves before the refresh steps.
                If Btn = MsgBoxResult.Yes Then
                    C_Umidifica = Nothing
                    C_Umidifica = New ClsUmidifica_conAcquaLiquida("NUOVA", "")

                    CodiceTras = C_Umidifica.CodiceTrasformazione
                    If CodiceTras <> "NUOVA" Then
                        CancellaTrasformazioneDatasetCor("")
                    End If
                    Dim PosCor As Integer
                    Try
                        PosCor = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
                        BdsTrasformazioniCor.Position = PosCor
                    Catch ex As Exception
                        MostraErrore(ex, "Carica Datiniziali", "")
                    End Try

                ElseIf Btn = MsgBoxResult.No Then
                    C_Umidifica.Azzera(True)

                End If
                If Btn = MsgBoxResult.Cancel Then Exit Sub
                    ' Runs for both Yes and No, resetting the input choice to the first item and
                    ' recalculating from the cleared values.
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")

                    CmbDatiIngresso.SelectedIndex = 0
                    C_Umidifica.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString

                    AggiornaCaselleTesto(True)
                    Ricalcola(False)

                    ' Focus goes to the first label box so the user can start typing the new data.
                    TxtEtichetta1.Focus()

        End Select
    End Sub

    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As System.Object, ByVal E As System.EventArgs) _
    Handles CmbDatiIngresso.SelectedIndexChanged
        ' The event also fires while binding and during Load, so it exits while no object exists.
        If C_Umidifica Is Nothing Then Exit Sub
        EtiMsg("Codice trovato  " & C_Umidifica.CK_Dati_Calcolo(True), 0, MdiInizio)
        ' The calculation code and the visible boxes follow every selection change, including ones
        ' made in code.
        C_Umidifica.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
        Dim StrCodice As String
        StrCodice = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(StrCodice)

        ' Only a choice the user makes in the focused combo clears the values and recalculates;
        ' selections made in code during Load, CmdNuovo or deletion keep the data just loaded.
        If sender.focused = False Then Exit Sub

        C_Umidifica.Azzera(False)

        AggiornaCaselleTesto(True)
        Ricalcola(False)

    End Sub

    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As System.Object, ByVal E As System.EventArgs) _
   Handles TxtUR1.VisibleChanged, TxtTemperatura1.VisibleChanged _
   , TxtPortata1.VisibleChanged, TxtUR2.VisibleChanged, TxtTemperatura2.VisibleChanged, TxtTitolo2.VisibleChanged _
   , TxtTemperaturaAcquaIniettata.VisibleChanged, TxtPotenzaAcquaIniettata.VisibleChanged _
   , TxtPortataAcquaIniettata.VisibleChanged, TxtPortataAcquaReintegro.VisibleChanged, TxtRendimentoUmidificazione.VisibleChanged

        ' Each label twin takes the opposite visibility of its text box, so the spot shows either
        ' an editable box or a plain label.
        Select Case sender.name
            Case "TxtUR1"
                EtiUR1.Visible = Not (sender.visible)
            Case "TxtTemperatura1"
                EtiTemperatura1.Visible = Not (sender.visible)
            Case "TxtPortata1"
                EtiPortata1.Visible = Not (sender.visible)
            Case "TxtUR2"
                EtiUR2.Visible = Not (sender.visible)
            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not (sender.visible)
            Case "TxtTitolo2"
                EtiTitolo2.Visible = Not (sender.visible)
            Case "TxtTemperaturaAcquaIniettata"
                EtiTemperaturaAcquaIniettata.Visible = Not (sender.visible)
            Case "TxtPotenzaAcquaIniettata"
                EtiPotenzaAcquaIniettata.Visible = Not (sender.visible)
            Case "TxtPortataAcquaIniettata"
                EtiPortataAcquaIniettata.Visible = Not (sender.visible)
            Case "TxtPortataAcquaReintegro"
                EtiPortataAcquaReintegro.Visible = Not (sender.visible)
            Case "TxtRendimentoUmidificazione"
                EtiRendimentoUmidificazione.Visible = Not (sender.visible)
        End Select
        Try
            ' A box that becomes hidden has its value passed to
            ' AssegnaValoreErratoCasellaTesto_Punto and its text cleared, so hidden inputs keep no
            ' old text; errors here, including when C_Umidifica is Nothing after a hide, are shown
            ' and not rethrown.
            If sender.visible = False Then
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_Umidifica, False)
                sender.text = ""
            End If
        Catch ex As Exception
            ShowError()
        End Try

    End Sub

    Private Sub Controllo_Enter(ByVal sender As System.Object, ByVal E As System.EventArgs) _
    Handles TxtTemperatura1.Enter, TxtUR1.Enter, TxtPortata1.Enter, TxtEtichetta1.Enter, TxtEtichetta2.Enter _
    , TxtTemperatura2.Enter, TxtUR2.Enter, TxtTitolo2.Enter, CmbDatiIngresso.Enter,
    CmbUnitaMisuraAria.Enter, TxtTemperaturaAcquaIniettata.Enter, TxtPotenzaAcquaIniettata.Enter _
   , TxtPortataAcquaIniettata.Enter, TxtPortataAcquaReintegro.Enter, TxtRendimentoUmidificazione.Enter _
   , TxtTemperaturaAcquaReintegro.Enter

        ' Late-bound BackColor highlights whichever input has focus; Controllo_Lascia restores
        ' white.
        sender.backcolor = Color.LightYellow
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As System.Object, ByVal E As System.EventArgs) _
    Handles TxtTemperatura1.Leave _
    , TxtUR1.Leave, TxtPortata1.Leave, TxtEtichetta1.Leave, TxtEtichetta2.Leave, TxtTemperatura2.Leave, TxtUR2.Leave _
    , TxtTitolo2.Leave, CmbDatiIngresso.Leave, CmbUnitaMisuraAria.Leave,
    TxtTemperaturaAcquaIniettata.Leave, TxtPotenzaAcquaIniettata.Leave, TxtPortataAcquaIniettata.Leave _
    , TxtPortataAcquaReintegro.Leave, TxtRendimentoUmidificazione.Leave, TxtTemperaturaAcquaReintegro.Leave


        sender.backcolor = Color.White

    End Sub

        Private Sub CkControllo_Enter(ByVal sender As System.Object, ByVal E As System.EventArgs) _
       Handles CkPortata1.Enter
        ' The flow checkbox uses a stronger yellow than the text boxes while it has focus.
        sender.backcolor = Color.Yellow

    End Sub

    Private Sub CkControllo_Lascia(ByVal sender As System.Object, ByVal E As System.EventArgs) _
   Handles CkPortata1.Leave
        ' Restores the checkbox to white when focus leaves, matching Controllo_Lascia for the
        ' other inputs.
        sender.backcolor = Color.White

    End Sub
End Class
