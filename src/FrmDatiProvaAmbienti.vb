''' <summary>
''' A form for trying out room climate calculations. The constructor fills an in-memory table with
''' six sample cases and binds it to the combo. It also binds the room list to the project's rooms.
''' Load then creates a blank "NUOVO" room object that every handler works on. Picking a case resets
''' that object, loads the case's fixed values, calculates and refreshes the labels. Picking a room
''' from the list instead reads the stored room and calculates it. The selection handlers return
''' early unless their control has focus, so selection changes made by binding code do not run them.
''' </summary>
Public Class FrmDatiProvaAmbienti
    ''' <summary>
    ''' View over the project's Ambienti rows, filtered to the current project code in
    ''' InizializzaBinding and used as the list's data source.
    ''' </summary>
    Dim DvAmbientiCor As New DataView

    ''' <summary>
    ''' The room object every handler reads, fills, calculates or deletes; it is Nothing until Load
    ''' runs and stays Nothing if construction fails there.
    ''' </summary>
    Private C_Ambiente As ClsAmbiente
    ''' <summary>
    ''' Copied from the new room at Load and used only to build the default description in
    ''' AssegnaDatiProva; the "NUOVO" and delete buttons do not update it.
    ''' </summary>
    Private CodiceAmbiente As String = "XXXXXX"
    ''' <summary>
    ''' Holds the six sample cases built by CaricaDati_Calcolo and shown in CmbDatiIngresso.
    ''' </summary>
    Dim _Tabella_Dati_Calcolo As New DataTable
    Public Sub New()
        InitializeComponent()

        InizializzaBinding()
    End Sub
    Private Sub InizializzaBinding()
        ' Any error shows a message and execution resumes at the statement after the failing one,
        ' so binding continues past a failure.
        On Error GoTo L0

        Dim Stile_Eti_Valore As Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        VbCreaTabelle.CreaDati_Calcolo(_Tabella_Dati_Calcolo)
        CaricaDati_Calcolo(_Tabella_Dati_Calcolo)

        With DvAmbientiCor
            .Table = DsProgettoCor.Ambienti
            ' The filter is cleared before the new one is applied.
            .RowFilter = Nothing
            ' The pattern has no wildcards, so LIKE matches only rows whose project code equals
            ' the current one.
            .RowFilter = "CodiceProgetto like  '" & CAV_ProgettoCor.CodiceProgetto & "'"
        End With

        With CmbDatiIngresso
            .ValueMember = "Codice"
            .DisplayMember = "Dato"
            .DataSource = _Tabella_Dati_Calcolo
            ' Selects the second row, which is "Estate  SALA 1" when the table holds only the rows
            ' CaricaDati_Calcolo adds. This fires SelectedIndexChanged before Load has created
            ' C_Ambiente, and the focus check in that handler stops it.
            .SelectedIndex = 1
        End With


        With LstAmbienti
            .ValueMember = "CodiceAmbiente"
            .DisplayMember = "Descrizione"
            .DataSource = DvAmbientiCor

        End With
        Dim adattatore As New ClsTabelle

        Exit Sub

L0:     ShowError()
        Resume Next

    End Sub


    '           |--> sto sfruttando l'ereditarietà dei controlli 
    '           |--->qui faccio notare che il procedimento è astratto rispetto ai 
    '                pulsanti associati al click. 
    '                Potevano prevedere il salvataggio, un altra azione ...

    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNuovo.Click, CmdChiudi.Click, CmdSalva.Click, CmdAnnulla.Click, CmdElimina.Click
        ' Late-bound read of the button's name; the Select below dispatches on it.
        Dim Tasto As Object = sender.name

        Select Case Tasto
            Case "CmdElimina"
                ' The default answer is "S", and the comparison ignores case. Cancel returns an
                ' empty string, which deletes nothing.
                Dim Risposta As String = InputBox("Elimino l'ambiente corrente?", "Attenzione", "S")
                If Risposta.ToUpper = "S" Then
                    ' Deletes the room currently held in C_Ambiente, not the one selected in the
                    ' list, then replaces it with a fresh "NUOVO" room.
                    Dim riga_correnteStr As String = C_Ambiente.CodiceAmbiente
                    C_Ambiente.EliminaAmbiente(riga_correnteStr)
                    C_Ambiente = Nothing
                    C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, CAV_ProgettoCor.ZonaCor.CodiceZona, "NUOVO")
                End If
            Case "CmdChiudi"
                Me.Close()
            Case "CmdSalva"
                C_Ambiente.SalvaAmbiente()
                ' Shows the code the room holds once SalvaAmbiente returns.
                EtiCodiceAmbiente.Text = C_Ambiente.CodiceAmbiente
                CmdNuovo.Enabled = True
            Case "CmdNuovo"
                C_Ambiente = Nothing
                C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, CAV_ProgettoCor.ZonaCor.CodiceZona, "NUOVO")
                ' Stays disabled until CmdSalva re-enables it.
                CmdNuovo.Enabled = False
        End Select


    End Sub

    ''' <summary>
    ''' Deletes the room selected in the list, and only when the sender has focus.
    ''' </summary>
    Private Sub CmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If sender.focused = False Then
            Exit Sub
        End If

        Dim CodiceSelezionato As String = CType(LstAmbienti.SelectedValue, String)
        C_Ambiente.EliminaAmbiente(CodiceSelezionato)
    End Sub

    Private Sub CmbDatiIngresso_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged

        If sender.focused = False Then
            Exit Sub
        End If
        Me.UseWaitCursor = True
        EtiCKDati.Text = sender.SelectedItem("Codice").ToString

        ' Reports the case code the room held before the new one is written on the next line.
        EtiMsg("Codice trovato  " & C_Ambiente.CK_Dati_Calcolo(False), 0, My.Forms.MdiInizio)
        With C_Ambiente
            ' The code must be stored before AssegnaDatiProva runs, because that method picks its
            ' values by reading it back.
            .CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
            .Azzera("Tutto")
            '-------   Assegno i dati di prova in C_Ambiente
            AssegnaDatiProva()
            .CalcolaAmbiente(True)
        End With

        AggiornaEtichetteFormCor()

        Me.UseWaitCursor = False

    End Sub
    ''' <summary>
    ''' Returns True when every label is set. On an exception it reports the error and returns
    ''' False, and labels set before the failure keep their new values.
    ''' </summary>
    Private Function AggiornaEtichetteFormCor() As Boolean
        Try
            EtiCodiceAmbiente.Text = C_Ambiente.CodiceAmbiente
            EtiDescrizione.Text = C_Ambiente.Descrizione

            AggiornaEtichetta(C_Ambiente.TemperaturaPi(False), EtiTemperaturaI, -1000)
            AggiornaEtichetta(C_Ambiente.UmiditaRelativaPi(False), EtiURI, -1000)
            AggiornaEtichetta(C_Ambiente.PotenzaLatenteP(False), EtiPotenzaLatente, -1000)
            AggiornaEtichetta(C_Ambiente.PotenzaSensibileP(False), EtiPotenzaSensibile, -1000)
            AggiornaEtichetta(C_Ambiente.TemperaturaPIm(False), EtiTemperaturaImm, -1000)
            AggiornaEtichetta(C_Ambiente.VolumeAmbiente(False), EtiVolumeAmbiente, -1000)
            AggiornaEtichetta(C_Ambiente.SuperficieAmbiente(False), EtiSuperficieAmbiente, -1000)
            AggiornaEtichetta(C_Ambiente.NumRicambioAriaOra, EtiNumeroRicambioAriaEsterna, -1000)
            AggiornaEtichetta(C_Ambiente.PortAriaRica, EtiPortataRicambioAria, -1000)
            EtiUM_PortataRicambioAria.Text = C_Ambiente.NomeUM_PortataRicambio
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Etichette parzialmente aggiornate", "")
            GoTo EsciFunzione
        End Try
EsciFunzione:
        Return False
    End Function
    Private Sub FrmDatiProvaAmbienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every row from CaricaDati_Calcolo carries "LaCo" as CodiceTipoTrasformazione.
        Filtra_DvDatiIngresso("LaCo")
        Try
            ' Creates a blank room in the current project's current zone.
            C_Ambiente = New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, CAV_ProgettoCor.ZonaCor.CodiceZona, "NUOVO")
            CodiceAmbiente = C_Ambiente.CodiceAmbiente

        Catch ex As Exception
            MostraErrore(ex, "Carica  Quadro Dati Ambiente", "")
            Exit Sub
        End Try


    End Sub
    Private Sub LstAmbienti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstAmbienti.SelectedIndexChanged

        If sender.focused = False Then
            Exit Sub
        End If
        ' Clears the room before reading the selected one, so values from the previous room do not
        ' carry over.
        C_Ambiente.Azzera("Tutto")

        Dim CodiceSelezionato As String = CType(LstAmbienti.SelectedValue, String)
        C_Ambiente.LeggeAmbienteCorrente(CodiceSelezionato)
        C_Ambiente.CalcolaAmbiente(True)
        AggiornaEtichetteFormCor()

    End Sub

    ''' <summary>
    ''' Fills C_Ambiente with fixed test values for the case code it holds. For example, "Estate
    ''' SALA 2" gives code CKE_SALA_02: 24 inside, 14 for TemperaturaPIm, 50 humidity, 39 area, 117
    ''' volume, 480 flow in "mch". A code matching no case sets only the description and the air
    ''' flow unit.
    ''' </summary>
    Private Sub AssegnaDatiProva()
        C_Ambiente.Azzera("Tutto")
        EtiMsg("", 0, My.Forms.MdiInizio)
        ' Only CkInverno keeps this default description; every other case overwrites it.
        C_Ambiente.Descrizione = "Ambiente n" & CodiceAmbiente
        C_Ambiente.PortataAriaCodiceUM(False) = "mch"
        Select Case C_Ambiente.CK_Dati_Calcolo(False)
            Case "CkInverno"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 20
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.TemperaturaPIm(False) = 15
                C_Ambiente.SuperficieAmbiente(False) = 50
                C_Ambiente.PotenzaLatenteP(False) = 3
                C_Ambiente.PotenzaSensibileP(False) = -20
                C_Ambiente.VolumeAmbiente(False) = 200
                C_Ambiente.PortataRicambioAriaP(False) = 1000
            Case "CKE_SALA_01"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.Descrizione = "Sala 01"
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(False) = 50
                C_Ambiente.TemperaturaPIm(False) = 16
                C_Ambiente.SuperficieAmbiente(False) = 43
                C_Ambiente.PotenzaLatenteP(False) = 2.1
                C_Ambiente.PotenzaSensibileP(False) = 5.1
                C_Ambiente.VolumeAmbiente(False) = 130
                C_Ambiente.PortataRicambioAriaP(False) = 590
            Case "CKE_SALA_02"
                C_Ambiente.Descrizione = "Sala 02"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPIm(False) = 14
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.PotenzaLatenteP(False) = 1.3
                C_Ambiente.PotenzaSensibileP(False) = 3.2
                C_Ambiente.VolumeAmbiente(False) = 117
                C_Ambiente.PortataRicambioAriaP(False) = 480
                C_Ambiente.SuperficieAmbiente(False) = 39
            Case "CKE_SALA_03"
                C_Ambiente.Descrizione = "Sala 03"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 26
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.SuperficieAmbiente(False) = 43
                C_Ambiente.TemperaturaPIm(False) = 16
                C_Ambiente.PotenzaLatenteP(False) = 2.7
                C_Ambiente.PotenzaSensibileP(False) = 6.4
                C_Ambiente.VolumeAmbiente(False) = 129
                C_Ambiente.PortataRicambioAriaP(False) = 560
            Case "CKE_SALA_04"
                C_Ambiente.Descrizione = "Sala 04"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.PotenzaLatenteP(False) = 4.5
                C_Ambiente.PotenzaSensibileP(False) = 18.6
                ' This case sets the air-change count instead of the volume and leaves
                ' TemperaturaPIm unset.
                C_Ambiente.NumeroRicambiAriaEsterna(False) = 6
                C_Ambiente.PortataRicambioAriaP(False) = 1900
                C_Ambiente.SuperficieAmbiente(False) = 80
            Case "CkEstateRf"
                C_Ambiente.Descrizione = "Sala 05"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 25
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.SuperficieAmbiente(False) = 20
                C_Ambiente.PotenzaLatenteP(False) = 3.41
                C_Ambiente.PotenzaSensibileP(False) = 26.99
                C_Ambiente.VolumeAmbiente(False) = 1425
                C_Ambiente.PortataRicambioAriaP(False) = 2000

        End Select

    End Sub

    ''' <summary>
    ''' Appends one row per sample case to the given table. The table must already have the four
    ''' columns used below.
    ''' </summary>
    Private Sub CaricaDati_Calcolo(ByVal _Tabella As DataTable)
        Try

            Dim Riga_Tabella As DataRow

            'Questa parte di programmazione serve a rompere la dipendenza tra 
            'l ordine di assegnazione e la posizione dei dati in tabella

            Dim Voci_Colonna_Str() As String = {"CkInverno", "CKE_SALA_01", "CKE_SALA_02", "CKE_SALA_03", _
                                                "CKE_SALA_04", "CkEstateRf"}
            ' Parallel to Voci_Colonna_Str, index for index. The loop is bounded by the code
            ' array, so a shorter label array raises an error after the earlier rows are added.
            Dim Voci_Colonna_Dato() As String = {"Inverno", "Estate  SALA 1", "Estate  SALA 2", "Estate  SALA 3", _
                                                 "Estate  SALA 4", "Estate Raff"}
            Dim I As Integer
            Try
                For I = 0 To Voci_Colonna_Str.Count - 1 ' Assegno i dati alla colonna
                    Riga_Tabella = _Tabella.NewRow
                    With Riga_Tabella
                        .Item("CodiceTipoTrasformazione") = "LaCo"
                        .Item("Dato") = Voci_Colonna_Dato(I)
                        .Item("Codice") = Voci_Colonna_Str(I)
                        ' Positions run from 1 to 6 in array order.
                        .Item("Posizione") = I + 1

                    End With
                    _Tabella.Rows.Add(Riga_Tabella)

                Next

            Catch ex As Exception
                ' Handles errors inside the loop; rows added before the failure stay in the table.
                MostraErrore(ex, "Carica dati Retta Smbiente ", "")
                Exit Sub
            End Try
        Catch ex As Exception
            ' Handles errors raised outside the inner loop block.
            MostraErrore(ex, "Carica dati Calcolo Dati Ambiente ", "")
            Exit Sub
        End Try
    End Sub
End Class
