''' <summary>
''' Edits the current project's descriptive and outdoor design data, held in the shared
''' VbAvvioPsicrometrico.CAV_ProgettoCor object, through text boxes and a climate-zone combo box. On
''' load the form shows the stored project when LeggeProgettoCorrente returns True; otherwise it
''' first fills the object with sample values. Data moves both ways: AggiornaCaselleTesto copies the
''' object into the controls, and the TextChanged and SelectedIndexChanged handlers copy user edits
''' back. Those handlers act only for the focused control, so programmatic refreshes do not write
''' back. Rejected numeric input is stored as -2000, and the refresh shows any number not above
''' ValoreErrato as an empty box.
''' </summary>
Public Class FrmDatiProgetto


    Public Sub New()
        ' chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        'inizializza il legame tra alcune caselle di controllo ed il database..
        InizializzaBinding()
    End Sub

    ''' <summary>
    ''' Binds the climate-zone combo to the TabZoneClimatiche table, using its Zona column both as
    ''' shown text and as SelectedValue, so AggiornaCaselleTesto can later select the stored zone by
    ''' value.
    ''' </summary>
    Private Sub InizializzaBinding()
        ' Any error is shown, and execution resumes at the statement after the one that failed, so
        ' the remaining binding steps still run.
        On Error GoTo Problema

        Dim myFont As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        CmbZonaClimatica.ValueMember = "Zona"
        CmbZonaClimatica.DisplayMember = "Zona"
        ' Setting DataSource and SelectedIndex raises SelectedIndexChanged, but that handler
        ' ignores it because the combo does not have focus yet.
        CmbZonaClimatica.DataSource = VbCreaTabelle.TabZoneClimatiche
        'il valor epredefinito è un valore corrispondende ad un tabella
        CmbZonaClimatica.SelectedIndex = 1
        Exit Sub

Problema:
        VBFunzioniGenerali.ShowError()
        Resume Next
    End Sub


    ''' <summary>
    ''' When LeggeProgettoCorrente returns False, the object is filled with sample data before the
    ''' boxes are refreshed, so the form opens with values either way.
    ''' </summary>
    Private Sub FrmDatiProgetto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If VbAvvioPsicrometrico.CAV_ProgettoCor.LeggeProgettoCorrente Then
            AggiornaCaselleTesto()
        Else
            CaricaDatiProva()
            AggiornaCaselleTesto()
        End If
    End Sub

    ''' <summary>
    ''' One handler for three buttons, chosen by control name through late binding. Memorizza stores
    ''' the project and also writes the XML file; Chiudi only stores it before closing and disposing
    ''' the form.
    ''' </summary>
    Private Sub Comandi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMemorizza.Click, CmdDatiProva.Click, CmdChiudi.Click

        Select Case sender.name
            Case "CmdMemorizza"
                CAV_ProgettoCor.MemorizzaProgettoCorrente()
                Call VbAvvioPsicrometrico.SalvaDati_ProgettoCor_XML()
            Case "CmdDatiProva"
                ' Sample data overwrites the current values in the shared object, and the boxes
                ' are then redrawn from it.
                CaricaDatiProva()
                AggiornaCaselleTesto()
            Case "CmdChiudi"
                CAV_ProgettoCor.MemorizzaProgettoCorrente()
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtComune.KeyDown, TxtDescrizione.KeyDown, _
    TxtDescrizioneEstesa.KeyDown, TxtPogettista.KeyDown, TxtCommittente.KeyDown, TxtQuota.KeyDown
        If sender.name <> "TxtDescrizioneEstesa" Then
            Select Case e.KeyValue
                ' In single-line boxes, plain Enter is suppressed and focus moves to the next tab
                ' stop, wrapping at the end, like Tab. Ctrl+Enter is only suppressed.
                Case 13 'ENTER
                    If e.Control = False Then 'replica del tab
                        e.SuppressKeyPress = True
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        ' Replaces whatever control SelectNextControl picked, so leaving TxtQuota
                        ' with Enter lands on TxtDescrizione.
                        If sender.name = "TxtQuota" Then TxtDescrizione.Focus()
                    Else
                        e.SuppressKeyPress = True
                    End If
            End Select
        Else  'E' la txtdescrizione estesa 
            ' In the extended description, plain Enter is not handled here, and Ctrl+Enter moves
            ' to the next control without being suppressed.
            If e.KeyValue = 13 Then
                If e.Control = True Then ' 'replica del tab
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters typed characters for the numeric boxes by rewriting KeyChar; rejected keys become
    ''' Chr(0).
    ''' </summary>
    Private Sub Tasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtQuota.KeyPress, TxtTemperaturaEsternaEstate.KeyPress, _
    TxtTemperaturaEsternaInverno.KeyPress, TxtUREsternaEstate.KeyPress, TxtUREsternaInverno.KeyPress
        'Permette la digitazzione solo a valori corretti
        Dim Carattere As Short = Asc(e.KeyChar)
        Select Case sender.name
            Case "TxtEtichetta1", "TxtEtichetta2", "TxtEtichettaM"
                If sender.text = "" Then 'è il primo carattere
                    If Carattere < 65 And Carattere <> 24 And Carattere <> 8 Then
                        Carattere = 0
                    ElseIf Carattere > 90 And Carattere < 97 Then
                        Carattere = 0
                    ElseIf Carattere > 122 Then
                        Carattere = 0
                    End If
                End If
            Case Else
                ' A character equal to SepC is converted to Sep before the range test.
                If Carattere = SepC Then Carattere = Sep
                ' Allowed are digits 48-57, backspace 8, code 24, minus 45, period 46 and comma
                ' 44. For example, 'a' (97) is above 57 and becomes 0, while '-' (45) passes
                ' unchanged.
                If Carattere < 48 And Carattere <> 24 And Carattere <> 8 And Carattere <> 45 And Carattere <> 46 And Carattere <> 44 Then
                    Carattere = 0
                ElseIf Carattere > 57 Then
                    Carattere = 0
                End If
        End Select
        e.KeyChar = Chr(Carattere)
    End Sub


    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescrizione.Enter, TxtDescrizioneEstesa.Enter, _
    TxtComune.Enter, TxtCommittente.Enter, TxtPogettista.Enter, TxtQuota.Enter

        ' Highlights the box holding focus; Controllo_Lascia resets it to white.
        sender.backcolor = Color.LightYellow
    End Sub

    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescrizione.Leave, TxtDescrizioneEstesa.Leave, _
    TxtComune.Leave, TxtCommittente.Leave, TxtPogettista.Leave, TxtQuota.Leave
        sender.backcolor = Color.White
    End Sub


    Private Sub CmbZonaClimatica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbZonaClimatica.SelectedIndexChanged

        ' Only a change the user makes in the focused combo is copied to the project; selections
        ' made by binding or by AggiornaCaselleTesto are ignored.
        If sender.focused = False Then Exit Sub
        ' Reads the Zona column of the selected row, the same column used as ValueMember.
        VbAvvioPsicrometrico.CAV_ProgettoCor.ZonaClimatica = CmbZonaClimatica.SelectedItem("Zona").ToString

    End Sub

    ''' <summary>
    ''' Opens the point-calculation dialog modally with its reset button enabled, and disables the
    ''' button again afterwards whatever the outcome.
    ''' </summary>
    Private Sub CmdCalcolaPunto1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcolaPunto1.Click
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.ShowDialog()

        ' Only when the dialog reports a chosen point are its temperature and humidity copied to
        ' the summer values and the boxes refreshed.
        If FrmCalcoliValoriPunto.FlagScelto Then
            VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaEstate = FrmCalcoliValoriPunto.Temperatura
            VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaEstate = FrmCalcoliValoriPunto.Umidita
            AggiornaCaselleTesto()
        End If

        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
    End Sub


    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtDescrizione.TextChanged, TxtDescrizioneEstesa.TextChanged, TxtPogettista.TextChanged, TxtCommittente.TextChanged, TxtComune.TextChanged, _
    TxtQuota.TextChanged, TxtTemperaturaEsternaEstate.TextChanged, TxtUREsternaInverno.TextChanged, TxtTemperaturaEsternaInverno.TextChanged, TxtUREsternaEstate.TextChanged
        ' The focus check limits this to user typing; the assignments in AggiornaCaselleTesto
        ' change the Text of unfocused boxes and are skipped.
        If sender.focused = False Then Exit Sub

        Try
            ' Clears any previous error message before trying the new value.
            MsgBar("", 0)
            EtiMsg("", 0, My.Forms.MdiInizio)
            Select Case sender.name
                Case "TxtPogettista"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Progettista = sender.Text
                Case "TxtDescrizioneEstesa"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneEstesa = sender.Text
                Case "TxtDescrizione"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneBreve = sender.Text
                Case "TxtComune"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Comune = sender.Text
                Case "TxtCommittente"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Committente = sender.Text
                Case "TxtQuota"
                    ' Parsed as Single with the current culture, then rounded by CInt, so "4.6"
                    ' stores 5 and "2.5" stores 2 (round half to even).
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Quota = CInt(Single.Parse(sender.text))
                Case "TxtTemperaturaEsternaEstate"
                    ' Single.Parse throws FormatException on empty or malformed text, which leads
                    ' to the -2000 marker. CSng, used for the other three fields, throws
                    ' InvalidCastException instead, which leaves the stored value unchanged.
                    VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaEstate = Single.Parse(sender.text)
                Case "TxtTemperaturaEsternaInverno"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaInverno = CSng(sender.Text)
                Case "TxtUREsternaEstate"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaEstate = CSng(sender.Text)
                Case "TxtUREsternaInverno"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaInverno = CSng(sender.Text)
                Case Else
                    MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkCancel, "Attenzione")
            End Select
        Catch er As FormatException
            ' For malformed input the user is told, and the field is set to its marker through
            ' AssegnaValoreErratoCasellaTesto_Lavoro.
            MsgBar("Il dato inseriro è errato, Valori non aggiornati", 0)
            EtiMsg("Il dato inseriro è errato, Valori non aggiornati", 0, My.Forms.MdiInizio)
            AssegnaValoreErratoCasellaTesto_Lavoro(sender)
        Catch er As ConstraintException
            VBFunzioniGenerali.MostraErrore(er, "Inserimento dati progeto", "")
        Catch er As InvalidCastException
            ' For the CSng fields, an empty box or a single character such as "-" fails silently,
            ' so clearing a field or starting a negative number shows no error; longer invalid
            ' text is reported.
            If sender.text.Length > 1 Then VBFunzioniGenerali.ShowError()
        Catch er As Exception
            EtiMsg("Il dato inseriro è errato, Valori non aggiornati", 0, My.Forms.MdiInizio)
            AssegnaValoreErratoCasellaTesto_Lavoro(sender)
        End Try
    End Sub


    Private Sub AggiornaCaselleTesto()
        ' Any number not greater than ValoreErrato is shown as an empty box rather than as its
        ' value.
        Dim punto As Single = VbAvvioPsicrometrico.CAV_ProgettoCor.ValoreErrato
        Try
            TxtCommittente.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.Committente
            TxtDescrizione.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneBreve
            TxtPogettista.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.Progettista
            TxtComune.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.Comune
            TxtDescrizioneEstesa.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneEstesa
            If VbAvvioPsicrometrico.CAV_ProgettoCor.Quota > punto Then
                TxtQuota.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.Quota.ToString
            Else
                TxtQuota.Text = ""
            End If

            If VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaEstate > punto Then
                TxtTemperaturaEsternaEstate.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaEstate
            Else
                TxtTemperaturaEsternaEstate.Text = ""
            End If

            If VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaInverno > punto Then
                TxtTemperaturaEsternaInverno.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaInverno
            Else
                TxtTemperaturaEsternaInverno.Text = ""
            End If

            If VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaEstate > punto Then
                TxtUREsternaEstate.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaEstate
            Else
                TxtUREsternaEstate.Text = ""
            End If

            If VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaInverno > punto Then
                TxtUREsternaInverno.Text = VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaInverno
            Else
                TxtUREsternaInverno.Text = ""
            End If
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Caselle Testo parzialmente aggiornate", "")
        End Try
        ' The combo is set in its own Try, so a failure in the text boxes still lets the zone be
        ' selected, and a zone that cannot be selected falls back to the first row.
        Try
            CmbZonaClimatica.SelectedValue = CAV_ProgettoCor.ZonaClimatica
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Caselle Testo parzialmente aggiornate", "")
            CmbZonaClimatica.SelectedIndex = 0
        End Try

    End Sub

    ''' <summary>
    ''' Writes fixed sample values into the shared project object only; callers follow with
    ''' AggiornaCaselleTesto to show them.
    ''' </summary>
    Private Sub CaricaDatiProva()
        Dim descrizionestesa As String
        descrizionestesa = "Calcolo delle trasformazioni per un impianto di condizionamento sito A " & vbCrLf
        descrizionestesa = descrizionestesa & "Salerno via .........  "

        With VbAvvioPsicrometrico.CAV_ProgettoCor
            .DescrizioneBreve = " Prova Descrizione Dati"
            .Progettista = "Prova Progettista"
            .Committente = "Prova Committente"
            .Comune = "Prova Comune"
            .Quota = 4
            .DescrizioneEstesa = descrizionestesa
            .ZonaClimatica = "C"
            .DescrizioneEstesa = descrizionestesa
            .TemperaturaEsternaEstate = 32
            .TemperaturaEsternaInverno = 2
            .UREsternaEstate = 50
            .UREsternaInverno = 60

        End With

    End Sub

    ''' <summary>
    ''' Replaces the value of the field tied to sender after bad input: text fields become empty
    ''' strings and numeric ones -2000, which AggiornaCaselleTesto compares against ValoreErrato
    ''' when redrawing.
    ''' </summary>
    Private Sub AssegnaValoreErratoCasellaTesto_Lavoro(ByVal sender As Object)
        Try

            Select Case sender.name
                Case "TxtPogettista"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Progettista = ""
                Case "TxtDescrizioneEstesa"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneEstesa = ""
                Case "TxtDescrizione"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.DescrizioneBreve = ""
                Case "TxtComune"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Comune = ""
                Case "TxtCommittente"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Committente = ""
                Case "TxtQuota"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.Quota = -2000
                Case "TxtTemperaturaEsternaEstate"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaEstate = -2000
                Case "TxtTemperaturaEsternaInverno"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.TemperaturaEsternaInverno = -2000
                Case "TxtUREsternaEstate"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaEstate = -2000
                Case "TxtUREsternaInverno"
                    VbAvvioPsicrometrico.CAV_ProgettoCor.UREsternaInverno = -2000
                Case Else
                    MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkCancel, "Attenzione")
            End Select
        Catch er As ConstraintException
            ' A ConstraintException raised while setting the marker is reported here rather than
            ' propagated back to Valore_Cambiato.
            VBFunzioniGenerali.MostraErrore(er, "Inserimento Dati Errati  - Progetto", "")
        End Try

    End Sub

    Private Sub CmdMemorizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CAV_ProgettoCor.MemorizzaProgettoCorrente()
    End Sub

    Private Sub CmdDatiProva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call CaricaDatiProva()
        AggiornaCaselleTesto()
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CAV_ProgettoCor.MemorizzaProgettoCorrente()
        Me.Close()
        Me.Dispose()
    End Sub
End Class
