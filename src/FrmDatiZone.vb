' A Windows form for viewing and editing the thermal zones of the current project. The form keeps
' one current zone object, C_ZonaCor. Edits in the text boxes are written straight into that
' object, and AggiornaCaselleTesto copies its values back into the boxes. The zone list is bound
' to the project's Zone table, and the command buttons create, store, delete or select a zone on
' the shared project object CAV_ProgettoCor. The Load handler must assign C_ZonaCor before any
' other handler runs, because every handler reads it without checking for Nothing.
Partial Public Class FrmDatiZone
    ''' <summary>
    ''' The zone that every handler reads and writes. Load assigns it, and CmdNuovo or a user
    ''' selection in the zone list replaces it.
    ''' </summary>
    Private C_ZonaCor As ClsZona
    ''' <summary>
    ''' A view over DsProgettoCor.Zone that acts as the data source of the zone list.
    ''' </summary>
    Private DvZoneCor As New DataView
    Private CodiceZona As String = "XXXXXX"
    ''' <summary>
    ''' Holds the code of the zone most recently created with CmdNuovo.
    ''' </summary>
    Private _CodiceZonaCorrente As String = ""

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Call InizializzaBinding()      'Da eseguire sempre, indipendentemente dalla costruzione a oggetti
    End Sub
    ''' <summary>
    ''' Binds the zone list and the building-category combo box. On Error with Resume Next reports a
    ''' failing statement through ShowError and then continues with the next one, so one failed
    ''' binding does not leave the other control unbound.
    ''' </summary>
    Private Sub InizializzaBinding()

        On Error GoTo gesterr
        Dim Carattere As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        DvZoneCor.Table = DsProgettoCor.Zone

        ' The list displays Descrizione while SelectedValue returns CodiceZona, which the
        ' selection handler passes to ClsZona.
        LstZoneTermiche.ValueMember = "CodiceZona"
        LstZoneTermiche.DisplayMember = "Descrizione"
        LstZoneTermiche.DataSource = DvZoneCor

        'Categorie Edificio
        CmbCategoriaEdifici.ValueMember = "Codice"
        CmbCategoriaEdifici.DisplayMember = "CodiceCategoria"
        CmbCategoriaEdifici.DataSource = TabCategoriaEdifici

        Carattere.Dispose()

        Exit Sub
gesterr:
        Call ShowError()
        Resume Next

    End Sub

    ''' <summary>
    ''' One handler for all five buttons, chosen by the control's Name through late binding. A
    ''' button with any other name does nothing.
    ''' </summary>
    Private Sub Comandi_CMD(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CmdNuovo.Click, CmdMemorizza.Click, CmdElimina.Click, CmdScegli.Click, CmdChiudi.Click

        Select Case sender.name
            Case "CmdElimina"
                C_ZonaCor.CancellaZonaCor(C_ZonaCor.CodiceZona)
                ' Commits the pending changes on the Zone table after the zone has been removed,
                ' and the boxes are then refreshed from C_ZonaCor.
                DsProgettoCor.Zone.AcceptChanges()
                Call AggiornaCaselleTesto()

            Case "CmdChiudi"
                Me.Close()

            Case "CmdMemorizza"
                Call C_ZonaCor.MemorizzaZonaCorrente()

            Case "CmdNuovo"
                C_ZonaCor = Nothing
                ' A new zone gets the project code and the code "NUOVA" and is added to the
                ' project's zone collection before the boxes are refreshed.
                C_ZonaCor = New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA")
                CAV_ProgettoCor.Zone.Add(C_ZonaCor)
                Call AggiornaCaselleTesto()

                _CodiceZonaCorrente = C_ZonaCor.CodiceZona
            Case "CmdScegli"
                ' Makes this zone the project's current zone, stores the project, shows the zone
                ' code in the "Codice_Zona" status-bar panel and closes the form.
                CAV_ProgettoCor.CodiceZonaCorrente = C_ZonaCor.CodiceZona
                CAV_ProgettoCor.ZonaCor = Nothing
                CAV_ProgettoCor.ZonaCor = C_ZonaCor
                CAV_ProgettoCor.MemorizzaProgettoCorrente()
                MdiInizio.BarraStato.Panels("Codice_Zona").Text = C_ZonaCor.CodiceZona
                Me.Close()
            Case Else
                Exit Sub
        End Select

    End Sub

    Private Sub FrmDatiZone_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Picks the starting zone. With one or more zones it takes index 0; for example, with 3
        ' zones it takes the first. With none it creates a zone with an empty code and adds it, so
        ' C_ZonaCor is set in every case.
        If CAV_ProgettoCor.Zone.Count = 1 Then
            C_ZonaCor = CAV_ProgettoCor.Zone(0)
        ElseIf CAV_ProgettoCor.Zone.Count = 0 Then
            C_ZonaCor = New ClsZona(CAV_ProgettoCor.CodiceProgetto, "")
            CAV_ProgettoCor.Zone.Add(C_ZonaCor)
        Else
            C_ZonaCor = CAV_ProgettoCor.Zone(0)
        End If
        EtiDescrizioneProgetto.Text = CAV_ProgettoCor.DescrizioneBreve
        EtiCodiceZona.Text = C_ZonaCor.CodiceZona
        EtiCodiceProgetto.Text = C_ZonaCor.CodiceProgetto
        Call AggiornaCaselleTesto()
    End Sub

    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles TxtDescrizione.Enter, TxtTemperaturaEsternaEstate.Enter, TxtTemperaturaEsternaInverno.Enter, _
           TxtUREsternaEstate.Enter, TxtUREsternaInverno.Enter
        ' Highlights the box that has focus; Controllo_Lascia restores white on leave.
        sender.backcolor = Color.LightYellow
    End Sub
    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtDescrizione.Leave, TxtTemperaturaEsternaEstate.Leave, TxtTemperaturaEsternaInverno.Leave, _
           TxtUREsternaEstate.Leave, TxtUREsternaInverno.Leave
        sender.backcolor = Color.White
    End Sub
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtDescrizione.TextChanged, TxtTemperaturaEsternaEstate.TextChanged, TxtTemperaturaEsternaInverno.TextChanged, _
           TxtUREsternaEstate.TextChanged, TxtUREsternaInverno.TextChanged
        ' AggiornaCaselleTesto also raises TextChanged when it sets Text. Ignoring changes in
        ' boxes without focus keeps those refreshes from being written back into the zone.
        If sender.focused = False Then Exit Sub
        Try
            Select Case sender.name
                Case "TxtDescrizione"
                    C_ZonaCor.Descrizione = sender.Text

                Case "TxtTemperaturaEsternaEstate"
                    ' Single.Parse follows the current culture, so the decimal separator the user
                    ' types must match it.
                    C_ZonaCor.TemperaturaEsternaEstate = Single.Parse(sender.Text)
                Case "TxtTemperaturaEsternaInverno"
                    C_ZonaCor.TemperaturaEsternaInverno = Single.Parse(sender.Text)

                Case "TxtUREsternaEstate"
                    C_ZonaCor.UmiditaRelativaEsternaEstate = Single.Parse(sender.Text)
                Case "TxtUREsternaInverno"
                    C_ZonaCor.UmiditaRelativaEsternaInverno = Single.Parse(sender.Text)

                Case Else
                    MsgBox("Manca controllo " & sender.name)
            End Select
        Catch FmtErr As FormatException
            Call EtiMsg("Il dato inseriro è errato, Valori non aggiornati", 0, MdiInizio)
            Call AssegnaValoreErratoCasellaTesto_ZONE(sender)
            If sender.text.Length > 2 Then Call MostraErrore(FmtErr, "Inserimento Dati Zona")
        Catch ConstraintEx As ConstraintException
            Call MostraErrore(ConstraintEx, "Dati Zona")
        Catch InvalidCastError As InvalidCastException
            If sender.text.Length > 1 Then Call ShowError()
        Catch ex As Exception
            Call MostraErrore(ex, "Dati Zona")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the point-calculation dialog modally with its reset button enabled. Only when
    ''' FlagScelto is set are its temperature and humidity copied into the summer values; afterwards
    ''' the reset button is disabled again.
    ''' </summary>
    Private Sub CmdCalcolaPunto1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcolaPunto1.Click
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()

        If FrmCalcoliValoriPunto.FlagScelto Then
            C_ZonaCor.TemperaturaEsternaEstate = FrmCalcoliValoriPunto.Temperatura
            C_ZonaCor.UmiditaRelativaEsternaEstate = FrmCalcoliValoriPunto.Umidita
            Call AggiornaCaselleTesto()
        End If

        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
    End Sub

    ''' <summary>
    ''' Marks the field behind the given box as invalid: an empty description, or ValoreErrato for
    ''' the numeric values. AggiornaCaselleTesto later shows that value as a blank box.
    ''' </summary>
    Private Sub AssegnaValoreErratoCasellaTesto_ZONE(ByVal sender As Object, Optional ByVal EffettuaCalcolo As Boolean = True)
        Select Case sender.name
            Case "TxtDescrizione"
                C_ZonaCor.Descrizione = ""
            Case "TxtTemperaturaEsternaEstate"
                C_ZonaCor.TemperaturaEsternaEstate = C_ZonaCor.ValoreErrato
            Case "TxtTemperaturaEsternaInverno"
                C_ZonaCor.TemperaturaEsternaInverno = C_ZonaCor.ValoreErrato
            Case "TxtUREsternaEstate"
                C_ZonaCor.UmiditaRelativaEsternaEstate = C_ZonaCor.ValoreErrato
            Case "TxtUREsternaInverno"
                C_ZonaCor.UmiditaRelativaEsternaInverno = C_ZonaCor.ValoreErrato
            Case Else
                MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkOnly, "Attenzione : Assegna Valore errato")
        End Select
    End Sub

    ''' <summary>
    ''' Copies the zone into the boxes. A numeric value is shown only if it is strictly greater than
    ''' ValoreErrato, so a value equal to ValoreErrato appears as an empty box. An exception stops
    ''' the copy partway, leaving the remaining boxes with their old text.
    ''' </summary>
    Private Sub AggiornaCaselleTesto(Optional ByVal AggiornaPunto1 As Boolean = True)

        Dim ValErrato As Single = C_ZonaCor.ValoreErrato
        Try
            TxtDescrizione.Text = C_ZonaCor.Descrizione
            EtiCodiceZona.Text = C_ZonaCor.CodiceZona

            If C_ZonaCor.TemperaturaEsternaEstate > ValErrato Then
                TxtTemperaturaEsternaEstate.Text = C_ZonaCor.TemperaturaEsternaEstate.ToString.Trim
            Else
                TxtTemperaturaEsternaEstate.Text = ""
            End If

            If C_ZonaCor.UmiditaRelativaEsternaEstate > ValErrato Then
                TxtUREsternaEstate.Text = C_ZonaCor.UmiditaRelativaEsternaEstate.ToString.Trim
            Else
                TxtUREsternaEstate.Text = ""
            End If

            If C_ZonaCor.TemperaturaEsternaInverno > ValErrato Then
                TxtTemperaturaEsternaInverno.Text = C_ZonaCor.TemperaturaEsternaInverno.ToString.Trim
            Else
                TxtTemperaturaEsternaInverno.Text = ""
            End If
            If C_ZonaCor.UmiditaRelativaEsternaInverno > ValErrato Then
                TxtUREsternaInverno.Text = C_ZonaCor.UmiditaRelativaEsternaInverno.ToString.Trim
            Else
                TxtUREsternaInverno.Text = ""
            End If
        Catch ex As Exception
            MostraErrore(ex, "Caselle testo  parzialmente aggiornate")
        End Try

    End Sub

    Private Sub LstZoneTermiche_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstZoneTermiche.SelectedIndexChanged
        ' Acts only on selections made by the user, which skips index changes raised by data
        ' binding.
        If sender.focused = False Then Exit Sub

        Dim val As String
        val = LstZoneTermiche.SelectedValue

        C_ZonaCor = Nothing
        ' Builds a new zone object from the project code and the CodiceZona of the selected row.
        C_ZonaCor = New ClsZona(CAV_ProgettoCor.CodiceProgetto, val)

        Call AggiornaCaselleTesto()
    End Sub

    Private Sub CmbCategoriaEdifici_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCategoriaEdifici.SelectedIndexChanged
        ' Shows the DescrizioneCategoria field of the selected category item, read through late
        ' binding.
        EtiDescrizioneCategoria.Text = CmbCategoriaEdifici.SelectedItem.item("DescrizioneCategoria")
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub
End Class
