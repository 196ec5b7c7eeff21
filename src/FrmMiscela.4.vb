Partial Public Class FrmMiscela
    Inherits System.Windows.Forms.Form

#Region "Eventi"
    '-------------------------------------------------------------------------------------
    '                   gestione eventi della maschera
    '-------------------------------------------------------------------------------------
    Private Sub FrmMiscela_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                '-------------------------------------------------------------------------------------
                '               La struttura del codice è :
                '1.  Crea un dataset con la trasformazione da modificare (LeggeTrasformazione - se presente)
                '2.  Visualizza i dati della tarsformazione
                '3.  Si può cambiare il tipo di trasformazione
                '4.  I punti collegati reciprocamente vengono bloccati (MI blocooPunti)
                '-------------------------------------------------------------------------------------
                CancellaTrasformazioneDatasetCor("")
                ' Set before ClsMiscela is built, because a new transformation reads its
                ' calculation code from SelectedItem. The change handler does nothing here, since
                ' the combo has no focus during Load.
                CmbDatiIngresso.SelectedIndex = 1
                'Creo le istanze di classe PORTATEARIA e MISCELA 
                C_Miscela = Nothing

                ' Comparing a string with "" is true for any non-empty text; Nothing compares as
                ' "", so it also opens a new transformation.
                If CodiceTrasDacaricare > "" Then
                    'Carica la trasformazione in archivio facendo il calcolo dei punti e portate
                    C_Miscela = New ClsMiscela(CodiceTrasDacaricare, "")
                Else
                    'Trasformazione nuova
                    C_Miscela = New ClsMiscela("NUOVA", "")
                    C_Miscela.CK_Dati_Calcolo(True) = CmbDatiIngresso.SelectedItem("Codice").ToString
                End If
                ' Must follow the creation of C_Miscela, since CaricaDatiIniziali reads from it
                ' straight away.
                CaricaDatiIniziali()
                ' Le caselle sono quelle della modalità mostrata (CaricaDatiIniziali toglie la spunta a CkPortataM).
                AggiornaVibilitaTesti(CmbDatiIngresso.SelectedItem("Codice").ToString)
                'Aggiorno il punto collegato in Trasformazione
                If C_Miscela.Punto1.Bloccato(True) And CAV_PortateAria_Trasformazioni.C_PortataRicambio.CodicePunto = "" Then
                    ' A point is linked only when it is locked and the stored flow has no point
                    ' yet (empty CodicePunto). Punto1 goes to the "RICA" flow and Punto2 to
                    ' "RICI"; flows that already carry a point are left as they are.
                    AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "RICA", C_Miscela.Punto1.CodicePunto(True), C_Miscela.Punto1.Bloccato(True))
                    'Aggiorno la portata Ricambio
                    CAV_PortateAria_Trasformazioni.AggiornaPortata(C_Miscela.Punto1, "RICA")
                End If
                If C_Miscela.Punto2.Bloccato(True) And CAV_PortateAria_Trasformazioni.C_PortataRicircolo.CodicePunto = "" Then
                    AggiornaPuntoCollegato_Portata(CAV_PortateAria_Trasformazioni, "RICI", C_Miscela.Punto2.CodicePunto(True), C_Miscela.Punto2.Bloccato(True))
                    'Aggiorno la portata Ricircolo
                    CAV_PortateAria_Trasformazioni.AggiornaPortata(C_Miscela.Punto2, "RICI")
                End If
            Catch ex As Exception
                ShowError()

            Finally
                FrmGrafico.Grafico.Refresh()
                EtiMsg("Codice trovato  " & C_Miscela.CK_Dati_Calcolo(True), 0, MdiInizio)
            End Try
        Catch ex As Exception
            ShowError()
        End Try
    End Sub

    ''' <summary>
    ''' Hiding the form discards the working transformation. Locks are released, check boxes
    ''' re-enabled, C_Miscela set to Nothing and the form taken out of TlpTrasformazioni. Becoming
    ''' visible does nothing.
    ''' </summary>
    Private Sub FrmMiscela_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '-------------------------------------------------------------------------------------
        'Abilita le modifiche di estate inverno dopo aver confermato la perdita
        'della trasformazione senza salvare
        '-------------------------------------------------------------------------------------
        If Me.Visible = True Then
        ElseIf Me.Visible = False Then
            CkBloccatoPunto1.Checked = False
            CkBloccatoPunto2.Checked = False
            CkTemperatura2.Enabled = True
            CkUR2.Enabled = True
            CkPortataM.Enabled = True
            EtiMsg("", 0, MdiInizio)
            C_Miscela = Nothing
            CancellaTrasformazioneDatasetCor("")
            'Levo la maschera dalla tabella 
            MdiInizio.TlpTrasformazioni.Controls.Remove(Me)
            FrmGrafico.Grafico.Refresh()
        End If
    End Sub

    Private Sub FrmMiscela_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Cancella il dataset da  filtrare e disegnabare sul grafico
        CancellaTrasformazioneDatasetCor("")
        'Disegna senza il grafico poichè le trasformazioni sono state cancellate
        FrmGrafico.Grafico.Refresh()
    End Sub

#End Region
#Region "Routine Private"

    ''' <summary>
    ''' Only codes of exactly 6 characters are loaded; "NUOVA" has 5, so it never reaches
    ''' LeggeTrasformazione.
    ''' </summary>
    Friend Sub CaricaDatiTrasformazione(ByVal _CodiceTras As String)
        'Carica i dati della trasformazione
        If _CodiceTras.Length = 6 Then LeggeTrasformazione(_CodiceTras)
    End Sub

    Private Sub CaricaDatiIniziali()
        '-------------------------------------------------------------------------------------
        '               Carica i dati iniziali nella maschera
        '
        '-------------------------------------------------------------------------------------
        Dim PuntoIstanza As Integer
        CodiceTipoTras = C_Miscela.CodiceTipoTrasformazione
        'Filtra il dataset delle Miscele
        Filtra_DvDatiIngresso(CodiceTipoTras)
        'Aggiorna le maschere collegate in Punto Dataset PE DViewPuntoMisto e data set Trasformazione(CheckBox)
        If CodiceTrasDacaricare > "" Then
            'Carica la trasformazione dalla matrice in memoria 
            LeggeTrasformazione(CodiceTrasDacaricare)
        End If
        'Filtra il Dscontrollo + le tabelle collegate di dOPunti e DOIstanzePunto +
        'Legge il codice trsformazione nella classe (il codice poù essere diverso da quello richiesto e quindi controllo)
        CodiceTras = C_Miscela.CodiceTrasformazione
        ' The class may hold a different code from the one requested, so CodiceTras is read back
        ' from it. The current dataset is cleared for any stored transformation.
        If CodiceTras <> "NUOVA" Then CancellaTrasformazioneDatasetCor("")

        ' A failed search or positioning is only reported; loading goes on with the collegamenti,
        ' boxes and recalculation.
        Try
            'Cerco il punto corrispondente nel found
            PuntoIstanza = BdsTrasformazioniCor.Find("CodiceTrasformazione", CodiceTras)
            'cerco il punto nel Dataset dei punti attivi 
            BdsTrasformazioniCor.Position = PuntoIstanza
        Catch ex As Exception
            MostraErrore(ex, "Carica Datiniziali", "")
        End Try
        AggiornaCollegamenti()
        ' When linked, the M flow check box is hidden and disabled only if the total flow's point
        ' differs from Punto3 and Tot is above -2000. Otherwise it keeps its state. When not
        ' linked, it is always unchecked, enabled and visible.
        If C_Miscela.Collegata Then
            'Punto RA in quanto anche la portata Ricambio è collegata
            'Se ho il punto collegato di Portata totale in realazione alla portata Miscela
            '   ed è differente da quello selezioonato nel puntomisto 
            If CAV_PortateAria_Trasformazioni.Tot > -2000 _
            And CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto <> C_Miscela.Punto3.CodicePunto(True) Then
                'Punto M blocccato , Punto2 bloccato e portata 3 modificabile
                C_Miscela.CK_PortataM_Bloccata = True
                'Modificazione portate
                CkPortataM.Checked = False
                CkPortataM.Enabled = False
                CkPortataM.Visible = False
            End If
        Else
            'Modificazione portate
            C_Miscela.CK_PortataM_Bloccata = False
            CkPortataM.Checked = C_Miscela.PortataPM > C_Miscela.ValoreErrato
            CkPortataM.Enabled = True
            CkPortataM.Visible = True
        End If
        ' Order matters: filter the points of CodiceTras, fill the boxes, then recalculate.
        Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
        AggiornaCaselleTesto(True)
        Ricalcola()
        MsgBar("", 0)
    End Sub

    Private Sub CmdTasto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        CmdChiudi.Click, CmdCalcola.Click, CmdDatiProva.Click, CmdNuovo.Click, CmdSalva.Click, CmdCollega.Click
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss
        '                           Carica dati prova 
        '                           ricalcola dati
        '                           Chiude
        '                           Collega punti
        '                           Salva
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss

        Select Case sender.name
            Case "CmdDatiProva"
                '-------------------------------------------------------------------------------------
                '           Carica i dati di prova
                'Nella classe la proprietà CK_Dati_calcolo contiene già la codifica del punto da calcolare
                '-------------------------------------------------------------------------------------
                Dim Codice As String
                ' Stays disabled until CmbDatiIngresso is changed by the user.
                CmdDatiProva.Enabled = False
                C_Miscela.Azzera(True)
                EtiMsg("", 0, MdiInizio)
                ' The code is read after the reset, then the test values are assigned for that
                ' input combination in the first unit.
                Codice = C_Miscela.CK_Dati_Calcolo(True)
                CmbUnitaMisura.SelectedIndex = 0
                C_Miscela.AssegnaDatiProva(Codice)
                AggiornaCaselleTesto(True)
                Ricalcola()
            Case "CmdCalcola"
                Ricalcola()
            Case "CmdCollega"
                'Collega i puntio impostati come bloccati
                CollegaPuntiTrasformazione(C_Miscela, True, True)
                ' Linked points are locked in their boxes before the boxes are refreshed and the
                ' chart is redrawn.
                BloccaTestiCollegati()
                AggiornaCaselleTesto(True)
                Ricalcola()
                FrmGrafico.Grafico.Refresh()
            Case "CmdCancella"
                '-------------------------------------------------------------------------------------
                '               Cancella la trasformazione corrente
                '   !!! il codice può cancellare un punto utilizzato dalla calibrazione che
                '       in quel caso e null
                '-------------------------------------------------------------------------------------
                Dim Rtn As String
                ' The default answer is "S", and only "S" or "s" deletes. Cancel returns an empty
                ' string, so nothing is removed.
                Rtn = InputBox("Elimino la trasformazione corrente?", "Attenzione", "S")
                If Rtn.ToUpper = "S" Then
                    BdsTrasformazioniCor.RemoveCurrent()
                    BdsTrasformazioniCor.EndEdit()
                    C_Miscela = Nothing
                    ' If no transformation is left, a new "NUOVA" one with a blank row takes its
                    ' place. Otherwise the first row is loaded and recalculated.
                    If BdsTrasformazioniCor.Count = 0 Then
                        C_Miscela = New ClsMiscela("NUOVA", "")
                        BdsTrasformazioniCor.AddNew()
                        CodiceTras = C_Miscela.CodiceTrasformazione
                    Else
                        BdsTrasformazioniCor.MoveFirst()
                        CodiceTras = BdsTrasformazioniCor.Current("CodiceTRasformazione")
                        C_Miscela = New ClsMiscela(CodiceTras, "")
                        C_Miscela.LeggeDatiTasformazione(CodiceTras, True)
                        C_Miscela.CalcolaTrasformazione()
                    End If
                    Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                    AggiornaCaselleTesto(True)
                    CmbUnitaMisura.SelectedValue = C_Miscela.PortataCodiceUM(False)
                    CmbDatiIngresso.SelectedIndex = 0
                    Ricalcola()
                End If
            Case "CmdChiudi"
                ' Only an unsaved transformation ("NUOVA") asks to be saved before closing.
                If C_Miscela.CodiceTrasformazione = "NUOVA" Then
                    Dim Risp As MsgBoxResult
                    Risp = MsgBox("La trasformazione non è stata salvata, la salvo?", MsgBoxStyle.YesNo, "Attenzione")
                    If Risp = MsgBoxResult.Yes Then
                        SalvaTrasformazione(CodiceTras, C_Miscela)
                    End If
                End If
                Dispose()
                CancellaTrasformazioneDatasetCor("")
                FrmGrafico.Grafico.Refresh()
                ' The panel is handed back to FrmDati in cell 0,0.
                MdiInizio.TlpSchemaGrafico.Hide()
                MdiInizio.MnuTrattamenti.Enabled = True
                MdiInizio.TlpTrasformazioni.Controls.Add(FrmDati, 0, 0)
                FrmDati.Show()

            Case "CmdSalva"
                SalvaTrasformazione(CodiceTras, C_Miscela)
                Ricalcola()
            Case "CmdNuovo"
                Dim rtn As MsgBoxResult
                ' Yes creates a new record, No resets the current one, Cancel leaves the form as it
                ' is. For Yes and No the points are filtered again, the input combo goes back to 0
                ' and the form recalculates.
                rtn = MsgBox("Creo una nuova trasformazione?", MsgBoxStyle.YesNoCancel, "Attenzione")
                ' Pending edits are committed whatever the answer.
                BdsTrasformazioniCor.EndEdit()
                If rtn = MsgBoxResult.Yes Then
                    'Creo un nuovo record
                    CreaNuovaTrasormazione()
                    'Imposto la prima maschera del programma in modo da fare vedere la locazione 
                    'della nuova trasformazione
                ElseIf rtn = MsgBoxResult.No Then
                    'Azzero la trasformazione
                    C_Miscela.Azzera(True)
                End If
                If rtn = MsgBoxResult.Cancel Then Exit Sub
                Filtra_DvPuntiTrattamentoCor(CodiceTras, "CodiceTrasformazione")
                CmbDatiIngresso.SelectedIndex = 0
                AggiornaCaselleTesto(True)
                Ricalcola()
                TxtEtichetta1.Focus()
        End Select
    End Sub

#Region "Gestione testi e combo"
    '-------------------------------------------------------------------------------------
    '               gestione eventi generici della maschera
    '-------------------------------------------------------------------------------------
    Private Sub Tasto_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        TxtEtichetta2.KeyDown, TxtPortataM.KeyDown, TxtEtichettaM.KeyDown, TxtPortata2.KeyDown, TxtPortata1.KeyDown, _
        TxtUR2.KeyDown, TxtUR1.KeyDown, TxtTemperatura1.KeyDown, TxtTemperatura2.KeyDown, TxtTemperaturaM.KeyDown, _
        TxtEtichetta1.KeyDown, CmbUnitaMisura.KeyDown, TxtURM.KeyDown
        Dim KeyCode As Integer = e.KeyValue
        Select Case KeyCode
            ' Enter moves to the next control; Ctrl+Enter is swallowed without moving.
            Case 13  'Passo al successivo
                If e.Control = False Then
                    e.SuppressKeyPress = True
                    ' The tab-stop change is undone right after the move, so only Enter navigation
                    ' sees it.
                    CambiaTabStop_CaselleCK(False)
                    ' Forward, tab stops only, nested controls included, wrapping from the last
                    ' control to the first.
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    CambiaTabStop_CaselleCK(True)
                Else
                    e.SuppressKeyPress = True

                End If
        End Select
    End Sub

    Private Sub Tasto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
            TxtEtichetta2.KeyPress, TxtURM.KeyPress, TxtPortataM.KeyPress, TxtEtichettaM.KeyPress, TxtPortata2.KeyPress, _
            TxtPortata1.KeyPress, TxtUR2.KeyPress, TxtUR1.KeyPress, TxtTemperatura1.KeyPress, TxtTemperatura2.KeyPress, _
            TxtTemperaturaM.KeyPress, TxtEtichetta1.KeyPress, CmbUnitaMisura.KeyPress
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss
        '                           gestione tasto premuto sulle maschere
        '   12/02/11        Fa la gestione delle caselle in cui si vede la virgola al posto del punto come
        '                   separatore
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss
        Dim KeyCode As Int16 = Asc(e.KeyChar)
        Select Case sender.name
            Case "TxtEtichetta1", "TxtEtichetta2", "TxtEtichettaM"
                'Caselle delle etichette
                If sender.text = "" Then
                    ' The label filter applies only to the first character, while the box is
                    ' empty. It must be an ASCII letter (65-90 or 97-122), backspace or code 24.
                    ' After that, any character is allowed.
                    If KeyCode < 65 And KeyCode <> 8 And KeyCode <> 24 Then KeyCode = 0
                    If KeyCode > 90 And KeyCode < 97 Then KeyCode = 0
                    If KeyCode > 122 Then KeyCode = 0
                End If

            Case Else
                'Caselle numeriche
                If KeyCode = SepC Then KeyCode = Sep
                ' Numeric boxes accept only digits plus, below "0", backspace (8), code 24, "-"
                ' (45), "." (46) and "," (44). Anything above "9" (57) is cleared, so letters
                ' never reach a value box.
                If KeyCode < 48 And KeyCode <> 8 And KeyCode <> 24 Then If KeyCode <> 45 And KeyCode <> 46 _
                                And KeyCode <> 44 Then KeyCode = 0
                If KeyCode > 57 Then KeyCode = 0
        End Select
        ' Every rejected key has been turned into code 0 above; this writes the filtered code back
        ' into the event.
        e.KeyChar = Chr(KeyCode)
    End Sub

    Private Sub Controllo_Lascia(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
         TxtEtichetta2.Leave, TxtPortataM.Leave, TxtEtichettaM.Leave, TxtPortata2.Leave, TxtPortata1.Leave, _
         TxtUR2.Leave, TxtUR1.Leave, TxtTemperatura1.Leave, TxtTemperatura2.Leave, TxtTemperaturaM.Leave, _
         TxtEtichetta1.Leave, CmbUnitaMisura.Leave, TxtURM.Leave
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss
        '                           sto lasciando una casella 
        '                          (Colora lo sfondo di bianco la casella) 01/08/2010
        'ssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssssss
        sender.backcolor = Drawing.Color.White
    End Sub

    Private Sub Controllo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtEtichetta2.Enter, TxtPortataM.Enter, TxtEtichettaM.Enter, TxtPortata2.Enter, TxtPortata1.Enter, _
        TxtUR2.Enter, TxtUR1.Enter, TxtTemperatura1.Enter, TxtTemperatura2.Enter, TxtTemperaturaM.Enter, _
         TxtEtichetta1.Enter, CmbUnitaMisura.Enter, TxtURM.Enter
        '-------------------------------------------------------------------------------------
        ' Entra in una casella colorata casella 
        '-------------------------------------------------------------------------------------
        sender.backcolor = Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' Only the box that has focus updates C_Miscela and recalculates; text set from code in other
    ''' boxes is ignored here.
    ''' </summary>
    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtURM.TextChanged, TxtTemperaturaM.TextChanged, TxtPortataM.TextChanged, TxtEtichettaM.TextChanged, _
         TxtEtichetta2.TextChanged, TxtPortata2.TextChanged, TxtUR2.TextChanged, TxtTemperatura2.TextChanged, _
         TxtPortata1.TextChanged, TxtUR1.TextChanged, TxtTemperatura1.TextChanged, TxtEtichetta1.TextChanged
        '-------------------------------------------------------------------------------------
        '       cambiato il valore della casella di testo(Temperatura, umidita' ecc 
        '-------------------------------------------------------------------------------------
        If sender.focused = False Then Exit Sub
        'Divide nel testo la parte alfabetica da quella numerica e 
        AggiornaValore_CaselleTesto_Trasformazioni_Punto(sender, C_Miscela, False)
        Ricalcola()
    End Sub


    ''' <summary>
    ''' The unit code and label follow every selection, including ones set from code. Recalculation
    ''' happens only when the user picks a unit.
    ''' </summary>
    Private Sub CmbUnitaMisura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUnitaMisura.SelectedIndexChanged
        'Aggiorna la codifica della proprietà unita misura in c_miscela
        C_Miscela.PortataCodiceUM(False) = CmbUnitaMisura.SelectedItem("CodiceUM").ToString
        AggiornaUNitaMisuraInC_MIscela()
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    Private Sub CmbDatiIngresso_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDatiIngresso.SelectedIndexChanged
        '-------------------------------------------------------------------------------------
        '           Carica dati ingresso
        '-------------------------------------------------------------------------------------
        Dim Codice As String
        'Evitiamo l'evento al caricamento della maschera
        If sender.focused = False Then Exit Sub
        Codice = CmbDatiIngresso.SelectedItem("Codice").ToString
        AggiornaVibilitaTesti(Codice)
        ' Test data can be loaded again once the input combination changes.
        CmdDatiProva.Enabled = True
        'Azzero tutti i valori di ingresso
        C_Miscela.Azzera(False)
        'aggiorna le caselle di testo della trasformazione
        AggiornaCaselleTesto(True)

        ' Assigned after Azzera and the box refresh; Ricalcola below then runs with the new input
        ' combination.
        C_Miscela.CK_Dati_Calcolo(True) = sender.SelectedItem("Codice").ToString
        'ricalcola la trasformazione
        Ricalcola()
    End Sub

    Private Sub AggiornaUNitaMisuraInC_MIscela()
        '-------------------------------------------------------------------------------------
        '           Memorizza la codifica massa in c_miescela
        '-------------------------------------------------------------------------------------
        If Not Ck_PortateInPercentuale.Checked Or Not Ck_PortateInPercentuale.Enabled Then
            ' The flow unit label changes only when flows are not shown in percent, or the percent
            ' box is disabled.
            EtiUM_P1.Text = CmbUnitaMisura.Text
        End If
    End Sub

    ''' <summary>
    ''' The Trasformazione box drives the lines and the Punti box drives the points. Each value goes
    ''' into both C_Miscela and the current dataset before the chart is redrawn. Errors are reported
    ''' instead of stopping the form.
    ''' </summary>
    Private Sub CkGrafico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPunti.CheckedChanged, CkTrasformazione.CheckedChanged
        '-------------------------------------------------------------------------------------
        'Gestisce le proprietà Disegna in c_miscela + la proprietà checkbox
        ' in caso di disegna true in tot per tutte le altre false
        '-------------------------------------------------------------------------------------
        Try
            Select Case sender.name
                Case "CkTrasformazione"
                    C_Miscela.DisegnaLinee(True) = CkTrasformazione.Checked
                    AggiornaDisegnaLineeDatasetCor(CkTrasformazione.Checked)
                Case "CkPunti"
                    C_Miscela.DisegnaPunti = CkPunti.Checked
                    AggiornaDisegnaPuntiDatasetCor(CkPunti.Checked)
            End Select
            FrmGrafico.Grafico.Refresh()

        Catch ex As Exception
            MostraErrore(ex, "Aggiorna grafici", "")
        End Try
    End Sub

    Private Sub CkBloccato_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkBloccatoPunto1.CheckedChanged, CkBloccatoPunto2.CheckedChanged
        Select Case sender.name
            Case "CkBloccatoPunto1"
                TxtEtichetta1.Enabled = Not sender.Checked
                TxtTemperatura1.Visible = Not sender.Checked
                TxtUR1.Visible = Not sender.Checked
                CkPortata1.Checked = False
                CkPortata1.Enabled = Not sender.Checked
            Case "CkBloccatoPunto2"
                TxtEtichetta2.Enabled = Not sender.Checked
                CkTemperatura2.Enabled = Not sender.Checked
                CkUR2.Enabled = Not sender.Checked
                TxtTemperatura2.Visible = Not sender.Checked
                TxtUR2.Visible = Not sender.Checked
        End Select
        If CkBloccatoPunto1.Checked Or CkBloccatoPunto2.Checked Then
            CmbDatiIngresso.Enabled = False
            CmdDatiProva.Enabled = False
        Else
            CmbDatiIngresso.Enabled = True
            CmdDatiProva.Enabled = True
        End If
        If sender.focused = True Then
            If sender.name = "CkBloccatoPunto1" Then
                C_Miscela.Punto1.Bloccato(True) = sender.Checked
            ElseIf sender.name = "CkBloccatoPunto2" Then
                C_Miscela.Punto2.Bloccato(True) = sender.Checked
            End If
        End If
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub

    Private Sub CkCaselleTesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPortata1.CheckedChanged, CkPortata2.CheckedChanged, _
        CkPortataM.CheckedChanged, CkTemperatura2.CheckedChanged, CkTemperaturaM.CheckedChanged, CkUR2.CheckedChanged, CkURM.CheckedChanged
        Select Case sender.name
            Case "CkPortata1"
                TxtPortata1.Visible = sender.checked
            Case "CkPortata2"
                TxtPortata2.Visible = sender.checked
            Case "CkPortataM"
                TxtPortataM.Visible = sender.checked
            Case "CkTemperatura2"
                TxtTemperatura2.Visible = sender.checked
            Case "CkTemperaturaM"
                TxtTemperaturaM.Visible = sender.checked
            Case "CkUR2"
                TxtUR2.Visible = sender.checked
            Case "CkURM"
                TxtURM.Visible = sender.checked
        End Select
        If sender.focused = False Then Exit Sub
        Ricalcola()
    End Sub

    Private Sub Ck_PortateInPercentuale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ck_PortateInPercentuale.CheckedChanged
        'Portate dei punti 1 e 2 in percentuale della portata miscela
        C_Miscela.Ck_PortateInPercentuale(True) = Ck_PortateInPercentuale.Checked
        If Ck_PortateInPercentuale.Checked Then
            EtiUM_P1.Text = "%"
        Else
            AggiornaUNitaMisuraInC_MIscela()
        End If
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub

    Private Sub Ck_PortateInPercentuale_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ck_PortateInPercentuale.EnabledChanged
        If sender.Enabled = False Then
            sender.Checked = False
        End If
    End Sub

    Private Sub EtiEtichettaCollegata_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiEtichettaCollegata1.TextChanged, EtiEtichettaCollegata2.TextChanged
        If sender.text = "" Then
            sender.visible = False
        Else
            sender.visible = True
        End If
    End Sub

    Private Sub CambiaVisibilità_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtPortata1.VisibleChanged, TxtTemperatura1.VisibleChanged, TxtUR1.VisibleChanged, _
        TxtPortata2.VisibleChanged, TxtTemperatura2.VisibleChanged, TxtUR2.VisibleChanged, _
        TxtPortataM.VisibleChanged, TxtTemperaturaM.VisibleChanged, TxtURM.VisibleChanged
        Select Case sender.name
            Case "TxtPortata1"
                EtiPortata1.Visible = Not (sender.visible)
            Case "TxtTemperatura1"
                EtiTemperatura1.Visible = Not (sender.visible)
            Case "TxtUR1"
                EtiUR1.Visible = Not (sender.visible)
            Case "TxtPortata2"
                EtiPortata2.Visible = Not (sender.visible)
            Case "TxtTemperatura2"
                EtiTemperatura2.Visible = Not (sender.visible)
            Case "TxtUR2"
                EtiUR2.Visible = Not (sender.visible)
            Case "TxtPortataM"
                EtiPortataM.Visible = Not (sender.visible)
            Case "TxtTemperaturaM"
                EtiTemperaturaM.Visible = Not (sender.visible)
            Case "TxtURM"
                EtiURM.Visible = Not (sender.visible)
        End Select
        Try
            If sender.visible = False Then
                AssegnaValoreErratoCasellaTesto_Punto(sender, C_Miscela, False)
                sender.text = ""
            End If
        Catch ex As Exception
            ShowError()
        End Try
    End Sub

    Private Sub CmdCalcolaValori_Punto_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TxtUR1.MouseDoubleClick, TxtTemperatura1.MouseDoubleClick, _
       CmdCalcolaPunto1.Click, CmdCalcolaPunto2.Click, TxtUR2.MouseDoubleClick, TxtTemperatura2.MouseDoubleClick

        '-------------------------------------------------------------------------------------
        ' Se clicchi sul tastoin cui hai clikke la maschera passa al punto.
        '-------------------------------------------------------------------------------------
        'Cambia la maschera di uscita
        FrmCalcoliValoriPunto.CmdSalva.Visible = False
        ' The dialog is set up for this form before it opens: no save button, reset enabled.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = True
        FrmCalcoliValoriPunto.BarraStato.Panels.Item("Codice_Punto").Text = EtiCodicePunto1.Text
        FrmCalcoliValoriPunto.ShowDialog()
        'Se è stato scelto un punto regolare aggiorna i valori del punto 
        If FrmCalcoliValoriPunto.FlagScelto = True Then
            Select Case sender.name
                Case "CmdCalcolaPunto1", "TxtTemperatura1", "TxtUR1"
                    C_Miscela.TemperaturaP1(False) = Single.Parse(FrmCalcoliValoriPunto.Temperatura)
                    C_Miscela.UmiditaRelativaP1(False) = Single.Parse(FrmCalcoliValoriPunto.Umidita)
                Case "CmdCalcolaPunto2", "TxtTemperatura2", "TxtUR2"
                    C_Miscela.TemperaturaP2(True) = Single.Parse(FrmCalcoliValoriPunto.Temperatura)
                    C_Miscela.UmiditaRelativaP2(False) = Single.Parse(FrmCalcoliValoriPunto.Umidita)
            End Select
        End If

        'aggiorno le caselle di testo della trasformazione
        AggiornaCaselleTesto(True)
        'ricalcola la trasformazione
        Ricalcola()
        ' The dialog is shared, so the reset button is turned off again after use.
        FrmCalcoliValoriPunto.CmdAzzeraPunti.Enabled = False
    End Sub

    Private Sub CmdTipolinee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdTipolinea.Click
        '-------------------------------------------------------------------------------------
        '       Crea la finestra di scelta della linea
        '-------------------------------------------------------------------------------------
        FrmScegliLinea.ShowDialog()
        Try
            ' Colour and thickness are copied back however the dialog was closed.
            C_Miscela.ColoreLinea(True) = FrmScegliLinea.ColoreLinea
            C_Miscela.SpessoreLinea = FrmScegliLinea.Spessorelinea
            FrmGrafico.Grafico.Refresh()
        Catch ex As Exception
            MostraErrore(ex, "Cambia Tipo Linea", "")
        End Try
    End Sub

#End Region

#Region "Testi delle etichette per modifiche come PLUS"
    Private Sub EtiUM_P1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiUM_P1.TextChanged
        ' The point 2 unit label mirrors point 1, so setting EtiUM_P1 is enough.
        EtiUM_P2.Text = EtiUM_P1.Text
    End Sub

    Private Sub CambiaVisibilità_Etichetta(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiPortata1M.VisibleChanged
        Select Case sender.name
            Case "EtiPortata1M"
                ' The point 2 flow label shows and hides with the point 1 label.
                EtiPortata2M.Visible = EtiPortata1M.Visible
        End Select
    End Sub

#End Region

#End Region

End Class
