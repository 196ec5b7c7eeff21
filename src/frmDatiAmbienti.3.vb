''' <summary>
''' Form di inserimento dati ambientali per il calcolo del carico termico
''' </summary>
Partial Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

    Private WithEvents CmdElimina As System.Windows.Forms.Button

    ''' <summary>
    ''' Rows of DsProgettoCor.Ambienti, filtered in InizializzaBinding to the current project; it is
    ''' the data source of LstAmbienti.
    ''' </summary>
    Public DvAmbientiCor As New DataView
    ''' <summary>
    ''' Holds a placeholder until FrmDatiAmbiente_Load copies in the code of the newly created
    ''' ambiente.
    ''' </summary>
    Public CodiceAmbiente As String = "XXXXXX"

    ''' <summary>
    ''' Controls must exist before InizializzaBinding moves labels and binds the combos and list, so
    ''' InitializeComponent has to run first.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
        InizializzaBinding()
        If Not ControllaSchermo() Then
        End If

    End Sub


    ''' <summary>
    ''' Binds the form's lists to the project data and the unit-of-measure table. Errors go through
    ''' On Error: ShowError reports each failure and Resume Next continues with the next statement,
    ''' so one failing step does not stop the remaining bindings.
    ''' </summary>
    Private Sub InizializzaBinding()
        On Error GoTo ERR_InizializzaBinding
        Dim F As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        With DvAmbientiCor
            .Table = DsProgettoCor.Ambienti
            ' Clearing the filter before setting the new one makes the view start from the whole
            ' table.
            .RowFilter = Nothing
            ' The project code has no wildcard, so LIKE works as an equality match here, and the
            ' list shows only this project's rooms.
            .RowFilter = "CodiceProgetto like  '" & CAV_ProgettoCor.CodiceProgetto & "'"
        End With
        TxtNumeroRicambioAriaEsterna.Visible = False
        ' Each label is placed where its text box sits. For the air-change count, the text box is
        ' hidden, so the label takes its place on screen.
        EtiNumeroRicambioAriaEsterna.Location = TxtNumeroRicambioAriaEsterna.Location
        EtiVolumeAmbiente.Location = TxtVolumeAmbiente.Location
        EtiPortataRicambioAria.Location = TxtPortataRicambioAria.Location


        Dim dv As New DataView

        dv.Table = TabUnitaMisura
        ' Only units whose CodiceGf begins with "Po" are kept, which is the set offered for the
        ' air-change flow rate.
        dv.RowFilter = "CodiceGf like  'Po%'"

        ' The second combo gets its own table copy instead of the same DataView. Two controls
        ' bound to one source share a CurrencyManager, so their selections would move together.
        Dim datatable As System.Data.DataTable = dv.ToTable

        With CmbUM_PortataRicambioAria
            .ValueMember = "CodiceUM"
            .DisplayMember = "NomeUM"
            .DataSource = dv
            ' This selects the seventh entry of the filtered list. If fewer rows exist, the error
            ' goes to the handler and binding goes on.
            .SelectedIndex = 6
        End With

        With CmbUM_PortataRicambioAria_Zona
            .ValueMember = "CodiceUM"
            .DisplayMember = "NomeUM"
            .DataSource = datatable
            .SelectedIndex = 6
        End With

        With LstAmbienti
            .ValueMember = "CodiceAmbiente"
            .DisplayMember = "Descrizione"
            .DataSource = DvAmbientiCor
        End With
        Dim cAmbRip As New ClsTabelle()

        F.Dispose()

        Exit Sub

ERR_InizializzaBinding:
        ShowError()
        Resume Next
    End Sub


    ''' <summary>
    ''' Two separate Try blocks are used so the header labels are still filled even if creating the
    ''' new ambiente fails. The text boxes and the recalculation run in either case.
    ''' </summary>
    Private Sub FrmDatiAmbiente_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MyBase.Load
        Try
            ' "NUOVO" asks ClsAmbiente for a new, unsaved ambiente in the current project and
            ' zone.
            C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, _
                                              CAV_ProgettoCor.ZonaCor.CodiceZona, _
                                              "NUOVO")
            CodiceAmbiente = C_Ambiente.CodiceAmbiente
            ' SelectedItem is a DataRowView, read by column name through late binding. It copies
            ' the combo's default unit into the new ambiente.
            C_Ambiente.PortataRicambioAriaCodiceUM = CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString
        Catch ex As Exception
            MostraErrore(ex, "Carica  Quadro Dati Ambiente", "")
        End Try

        Try
            EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve
            EtiCodiceProgetto.Text = CAV_ProgettoCor.CodiceProgetto
            EtiCodiceZona.Text = CAV_ProgettoCor.ZonaCor.CodiceZona
            EtiDescrizioneZona.Text = CAV_ProgettoCor.ZonaCor.Descrizione
            EtiCodiceAmbiente.Text = C_Ambiente.CodiceAmbiente
        Catch ex As Exception
            MostraErrore(ex, "Quadro Dati Ambiente - Carica dati Proegetto", "")
        End Try
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub


    ''' <summary>
    ''' One handler serves every button. It dispatches on the sender's Name, read through late
    ''' binding.
    ''' </summary>
    Private Sub CmdTasto_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles _
                                    CmdRicalcola.Click, _
                                    CmdDatiProva.Click, _
                                    CmdElimina.Click, _
                                    CmdChiudi.Click, _
                                    CmdSalva.Click, _
                                    CmdNuovo.Click, _
                                    CmdAnnulla.Click

        Dim SenderChiave As String = sender.name
        If SenderChiave = "CmdRicalcola" Or SenderChiave = "CmdCalcola" Then
            Call Ricalcola()
        ElseIf SenderChiave = ("CmdDatiProva") Then
            FrmDatiProvaAmbienti.ShowDialog()
        ElseIf SenderChiave = "CmdElimina" Then
            ' InputBox returns an empty string on Cancel, so only an answer of "S" or "s" deletes.
            Dim Risp As String = InputBox("Elimino l'ambiente corrente?", "Attenzione", "S")
            If Risp.ToUpper = "S" Then
                Dim C As String = C_Ambiente.CodiceAmbiente
                C_Ambiente.EliminaAmbiente(C)
                C_Ambiente = Nothing
                ' After deletion, the form moves to a fresh blank ambiente, and its fields and
                ' totals are refreshed from it.
                C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, _
                                             CAV_ProgettoCor.ZonaCor.CodiceZona, _
                                             "NUOVO")
                AggiornaCaselleTesto(True)
                Ricalcola()
            End If
        ElseIf SenderChiave = "CmdChiudi" Then
            Me.Close()
        ElseIf SenderChiave = "CmdSalva" Then
            C_Ambiente.SalvaAmbiente()
            ' The label is refreshed from the object after saving, so it shows whatever code the
            ' object holds once saved.
            EtiCodiceAmbiente.Text = C_Ambiente.CodiceAmbiente
            CmdNuovo.Enabled = True
        ElseIf SenderChiave = "CmdNuovo" Then
            C_Ambiente = Nothing
            C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, _
                                              CAV_ProgettoCor.ZonaCor.CodiceZona, _
                                              "NUOVO")
            AggiornaCaselleTesto(True)
            Ricalcola()
            ' This stays disabled until CmdSalva re-enables it, so only one unsaved new ambiente
            ' is open at a time.
            CmdNuovo.Enabled = False
            TxtDescrizione.Focus()

        ElseIf SenderChiave = "CmdAnnulla" Then
            Dim C As String = C_Ambiente.CodiceAmbiente
            C_Ambiente = Nothing
            ' Rebuilding the object from its own code throws away the in-memory object, along with
            ' the edits held in it.
            C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, _
                                         CAV_ProgettoCor.ZonaCor.CodiceZona, _
                                         C)
            AggiornaCaselleTesto(True)
            Ricalcola()
        End If

    End Sub
    Private Sub CmdElimina_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs)
        ' This acts only when the button has focus, and it deletes the ambiente selected in the
        ' list, not the one being edited.
        If sender.focused = False Then Exit Sub
        Dim Ch As String = CStr(LstAmbienti.SelectedValue)
        C_Ambiente.EliminaAmbiente(Ch)
    End Sub

    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles CmbUM_PortataRicambioAria.SelectedIndexChanged, _
                                                            CmbUM_PortataRicambioAria_Zona.SelectedIndexChanged


        ' The focus check ignores programmatic changes, such as binding and setting SelectedIndex
        ' in InizializzaBinding, so only user choices change units.
        If sender.focused = False Then Exit Sub
        Dim Ch As String = CStr(sender.name)
        Select Case sender.name
            Case "CmbUM_PortataRicambioAria_Zona"
                ' The zone combo changes the zone's flow unit. It then recomputes the zone totals
                ' and refreshes the form labels before the ambiente is recalculated.
                CAV_ProgettoCor.ZonaCor.Cod_UM_PortataRicambio = CmbUM_PortataRicambioAria_Zona.SelectedItem("CodiceUM").ToString
                CAV_ProgettoCor.ZonaCor.CalcolaTotali()
                AggiornaEtichetteFormCor()
            Case "CmbUM_PortataRicambioAria"
                C_Ambiente.PortataRicambioAriaCodiceUM = CmbUM_PortataRicambioAria.SelectedItem("CodiceUM").ToString


        End Select
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    Private Sub Controllo_Enter(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                       Handles TxtDescrizione.Enter, _
                                TxtURI.enter, _
                                TxtTemperaturaI.Enter, _
                                TxtVolumeAmbiente.enter, _
                                TxtPotenzaLatente.enter, _
                                TxtPotenzaSensibile.enter, _
                                TxtSuperficieAmbiente.enter, _
                                TxtPortataRicambioAria.enter, _
                                TxtNumeroRicambioAriaEsterna.enter, _
                                CmbUM_PortataRicambioAria.Enter
        ' The highlight is removed again in Controllo_Lascia on Leave.
        sender.backcolor = Color.LightYellow
    End Sub

    Private Sub Controllo_Lascia(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                      Handles TxtDescrizione.Leave, _
                               TxtURI.leave, _
                               TxtTemperaturaI.leave, _
                               TxtVolumeAmbiente.leave, _
                               TxtPotenzaLatente.leave, _
                               TxtPotenzaSensibile.leave, _
                               TxtSuperficieAmbiente.leave, _
                               TxtPortataRicambioAria.leave, _
                               TxtNumeroRicambioAriaEsterna.leave, _
                               CmbUM_PortataRicambioAria.Leave

        sender.backcolor = Color.White
    End Sub

    Private Sub Valore_Cambiato(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
                             Handles _
                             TxtDescrizione.TextChanged, _
                             TxtURI.TextChanged, _
                             TxtTemperaturaI.TextChanged, _
                             TxtVolumeAmbiente.TextChanged, _
                             TxtPotenzaLatente.TextChanged, _
                             TxtPotenzaSensibile.TextChanged, _
                             TxtSuperficieAmbiente.TextChanged, _
                             TxtPortataRicambioAria.TextChanged, _
                             TxtNumeroRicambioAriaEsterna.TextChanged, _
                             TxtTemperaturaImm.TextChanged
        ' Text set by code, for example by AggiornaCaselleTesto, does not reach a focused control,
        ' so only typing by the user updates the ambiente.
        If sender.focused = False Then Exit Sub
        AggiornaValore_CaselleTesto_Ambiente(sender, False)

        ' The description has no effect on the load, so editing it skips Ricalcola.
        If sender.name <> "TxtDescrizione" Then Ricalcola()
    End Sub

End Class
