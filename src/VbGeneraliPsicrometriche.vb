Imports System.Data.SqlClient
Imports System.Environment
Imports System.IO '.Path
Imports System.Data

Module VbGeneraliPsicrometriche

    ''' <summary>
    ''' aggiorna il codice del punto collegato, scelto dalla tabella associata, al acmpo testo del punto (1 o 2) da cui si è richiamata la funzione
    ''' </summary>
    ''' <param name="sender">il nome del comando del punto da aggiornare</param>
    ''' <param name="ClasseCorrente">purto o trasformazione</param>
    ''' <param name="CodiceTrovato">codice da aggiornare </param>
    ''' <param name="EffettuaCalcolo">Dovrà calcolare il nuovo punto collegato al codice trovato?</param>
    ''' <remarks></remarks>
    Friend Sub AggiornaScegliPunto(ByVal sender As Object, ByRef ClasseCorrente As Object, ByVal CodiceTrovato As String, _
                              Optional ByVal EffettuaCalcolo As Boolean = True)
        Dim RisCod As DataRow
        RisCod = DsCalcoli.PuntiTrattamentoCor.Rows.Find(CodiceTrovato)
        ' Only the two choose-point buttons act. Any other sender leaves the class untouched.
        Select Case sender.name
            Case "CmdScegliPunto1"
                'aggiorna il punto relativo e solleva la richiesta per il ricalcolo delle temperatura o titolo o ...
                ClasseCorrente.Punto1.AzzeraValoriForniti()
                ClasseCorrente.Punto1.CodicePuntoCollegato = FlagCodicePuntoScelto
                ClasseCorrente.Punto1.Bloccato = True
            Case "CmdScegliPunto2"
                'aggiorna il punto relativo e solleva la richiesta per il ricalcolo delle temperatura o titolo o ...
                ClasseCorrente.Punto2.AzzeraValoriForniti()
                ClasseCorrente.Punto2.CodicePuntoCollegato = FlagCodicePuntoScelto
                ClasseCorrente.Punto2.Bloccato = True
        End Select

    End Sub


    ''' <summary>
    ''' Copies the text of the sender box onto the matching property of ClasseCorrente.
    ''' EffettuaCalcolo is passed wherever the property takes it.
    ''' </summary>
    Friend Sub AggiornaValore_CaselleTesto_Trasformazioni_Punto(ByVal sender As Object, ByRef ClasseCorrente As Object, _
                                                Optional ByVal EffettuaCalcolo As Boolean = True)
        Try
            ' sender is late bound, so it must expose name and text, and the match is on the exact
            ' control name. Every input box needs a case here and a matching case in
            ' AssegnaValoreErratoCasellaTesto_Punto. Without both, the "Manca controllo" message
            ' appears.
            Select Case sender.name
                'TAB="datiInput" Totale Comandi 48
                'pPunto 1------------------------------------------------
                Case "TxtEtichetta1"
                    ' Labels are copied as typed and never parsed, so they cannot raise
                    ' FormatException.
                    ClasseCorrente.Punto1.Etichetta = sender.text
                Case "TxtTemperatura1"
                    ' Single.Parse uses the current culture, so the expected decimal separator
                    ' depends on the Windows regional settings. Empty text raises FormatException.
                    ' A number beyond the Single range raises OverflowException, which goes to the
                    ' generic handler and is not reset to ValoreErrato.
                    ClasseCorrente.TemperaturaP1(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtUR1"
                    ClasseCorrente.UmiditaRelativaP1(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPortata1"
                    ClasseCorrente.PortataP1(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'pPunto 2----------------------------------------------
                Case "TxtEtichetta2"
                    ClasseCorrente.Punto2.Etichetta = (sender.Text)
                Case "TxtTemperatura2"
                    ClasseCorrente.TemperaturaP2(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtUR2"
                    ClasseCorrente.UmiditaRelativaP2(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtTitolo2"
                    ClasseCorrente.TitoloP2(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPortata2"
                    ClasseCorrente.PortataP2(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'PuntoM---------------------------------------------------------------------
                Case "TxtEtichettaM"
                    ClasseCorrente.Portata3.Punto.Etichetta = (sender.Text)
                Case "TxtPortataM"
                    ClasseCorrente.PortataPM(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtTemperaturaM"
                    ClasseCorrente.TemperaturaPM(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtURM"
                    ClasseCorrente.UmiditaRelativaPM(EffettuaCalcolo) = Single.Parse(sender.Text)
                    'Dati Potenze-----------------------------------------------------
                Case "TxtPotenzaTotale"
                    ClasseCorrente.PotenzatotaleP(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPotenzaSensibile"
                    ClasseCorrente.PotenzaSensibileP(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPotenzaLatente"
                    ClasseCorrente.PotenzaLatenteP(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPotenzaTermicaBatteria"
                    ClasseCorrente.PotenzaBatteriaP(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtFattoreByPass"
                    ClasseCorrente.FattoreByPass(EffettuaCalcolo) = Single.Parse(sender.Text)
                    'setta alla classe Acqua la temperatura dell'acqua
                Case "TxtTemperaturaBat"
                    ClasseCorrente.TemperaturaBatteria(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtPortataAcqua"
                    ClasseCorrente.PortataAcqua_ValoreFornito(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtTemperaturaAcqua"
                    ClasseCorrente.TemperaturaAcqua(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'proprietà della classe vapore
                Case "TxtRendimentoUmidificazione"
                    ClasseCorrente.RendimentoUmificazione(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxTxtEntalpiaAcqua"
                    ClasseCorrente.EntalpiaVapore(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPortataAcquaReintegro"
                    ClasseCorrente.PortataAcquaReintegroP(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtTemperaturaAcquaReintegro"
                    ClasseCorrente.TemperaturaAcquaReintegro(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtTemperaturaAcquaIniettata"
                    ClasseCorrente.TemperaturaAcquaIniettata(EffettuaCalcolo) = Single.Parse(sender.Text)
                    'solleciter+ il ricalcolo del punto portata vapore
                Case "TxtPortataAcquaIniettata"
                    ClasseCorrente.PortataAcquaIniettataP(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtPotenzaAcquaIniettata"
                    ClasseCorrente.PotenzaAcquaIniettata(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'dati vapore
                Case "TxtTemperaturaAcquaReintegro"
                    ClasseCorrente.TemperaturaAcquaReintegro = Single.Parse(sender.Text)
                Case "TxtPortataVapore"
                    ClasseCorrente.PortataVaporePV(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtTemperaturaVapore"
                    ClasseCorrente.TemperaturaVapore(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtPotenzaScambiata"
                    ClasseCorrente.PotenzaScambiata(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtFattoreDiCarico"
                    ClasseCorrente.FattoreDiCaricoP(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'Dati ambiente
                Case "TxtVolumeAmbiente"
                    ClasseCorrente.VolumeAmbiente(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtRicambioOrario"
                    ClasseCorrente.RicambioOrario(EffettuaCalcolo) = Single.Parse(sender.Text)

                    'Dati INserimento
                    'Punto I
                Case "TxtEtichettaI"
                    ClasseCorrente.EtichettaInt = (sender.text)
                Case "TxtEtichettaE"
                    ClasseCorrente.EtichettaEst = (sender.Text)
                    'DATI PUNTO i
                Case "TxtTemperaturaI"
                    ClasseCorrente.TemperaturaPi(EffettuaCalcolo) = Single.Parse(sender.Text)
                    'PUNTO E
                Case "TxtTemperaturaE"
                    ClasseCorrente.TemperaturaPe(EffettuaCalcolo) = Single.Parse(sender.Text)

                Case "TxtURI"
                    ClasseCorrente.UmiditaRelativaPi(EffettuaCalcolo) = Single.Parse(sender.Text)
                Case "TxtURE"

                    ClasseCorrente.UmiditaRelativaPe(EffettuaCalcolo) = Single.Parse(sender.Text)
                    'Punto Immissione
                Case "TxtTemperaturaIm"             '50
                    ' These assignments do not pass EffettuaCalcolo.
                    ClasseCorrente.TemperaturaPIm = Single.Parse(sender.Text)
                    'Dati Portata Aria

                Case "TxtPortataAria"
                    ClasseCorrente.PortataAriaP = Single.Parse(sender.Text)

                Case "TxtPercentualeRicambiOrario"
                    ClasseCorrente.PercentualeRicambiOrario = Single.Parse(sender.Text)

                Case "TxtNumeriRicircolo"
                    ClasseCorrente.NumeriRicircolo = Single.Parse(sender.Text)
                Case "TxtPortataRicambioAria"
                    ClasseCorrente.PortataRicambioAriaP = Single.Parse(sender.Text)
                Case Else
                    MsgBox("Manca controllo " & sender.name, vbOK, "Attenzione")
            End Select
        Catch ex As System.FormatException
            Dim Msg As String = "Il dato inseriro è errato, Valori non aggiornati"
            Dim bOk As Short = 0
            'Visualizza via Messaggi in MDI principale
            EtiMsg(Msg, bOk, MdiInizio)
            ' The failed box's property is overwritten with ClasseCorrente.ValoreErrato, so the
            ' previous value is not kept. EffettuaCalcolo is not passed on, so the reset always
            ' uses the default True.
            Call AssegnaValoreErratoCasellaTesto_Punto(sender, ClasseCorrente)
            ' Texts of one or two characters, such as "", "-" or ".", are reset quietly with only
            ' the status message. Longer texts also get the detailed error dialog.
            If sender.text.Length > 2 Then Call MostraErrore(ex, "Inserimento Dati")
        Catch ex As System.Data.ConstraintException
            Dim Righe As DataRow()
            ' DataTable.Select returns an array, so deleting rows inside the loop does not disturb
            ' the iteration. After a constraint violation, the 'MM' rows are removed as a group.
            Righe = DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = 'MM'")
            'cancello tutto quello che stava insieme
            For Each Riga As DataRow In Righe
                Riga.Delete()
            Next
            Call MostraErrore(ex, "Calcola Valori Punto")
        Catch ex As System.InvalidCastException    '(o direttamente ad Exception)
            ' A single-character text produces no error display.
            If sender.text.Length > 1 Then ShowError()
        Catch ex As Exception
            ' Any other failure, including overflow from Single.Parse, is only reported. The class
            ' keeps whatever state the setter left.
            Call MostraErrore(ex, "Calcola Valori Punto")
        End Try

    End Sub
    ''' <summary>
    ''' Writes ClasseCorrente.ValoreErrato into the property tied to the box, and "" for the first
    ''' point's label. The cases and property names must mirror those in
    ''' AggiornaValore_CaselleTesto_Trasformazioni_Punto.
    ''' </summary>
    Friend Sub AssegnaValoreErratoCasellaTesto_Punto(ByVal sender As Object, ByRef ClasseCorrente As Object, Optional ByVal EffettuaCalcolo As Boolean = True)
        Try
            Select Case sender.name
                'TAB="datiInput" Totale Comandi 48
                'pPunto 1------------------------------------------------
            Case "TxtEtichetta1"
                ClasseCorrente.Punto1.Etichetta = ("")
            Case "TxtTemperatura1"
                ClasseCorrente.TemperaturaP1(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtUR1"
                ClasseCorrente.UmiditaRelativaP1(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

            Case "TxtPortata1"
                ClasseCorrente.PortataP1(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

                'pPunto 2----------------------------------------------
            Case "TxtTemperatura2"
                ClasseCorrente.TemperaturaP2(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtUR2"
                ClasseCorrente.UmiditaRelativaP2(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTitolo2"
                ClasseCorrente.TitoloP2(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPortata2"
                ClasseCorrente.PortataP2(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
                'PuntoM---------------------------------------------------------------------
            Case "TxtPortataM"
                ClasseCorrente.PortataPM(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaM"
                ClasseCorrente.TemperaturaPM(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtURM"
                ClasseCorrente.UmiditaRelativaPM(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
                'Dati Potenze----------------------------------------------------------------------
            Case "TxtPotenzaSensibile"
                ClasseCorrente.PotenzaSensibileP(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPotenzaTotale"
                ClasseCorrente.PotenzaTotaleP(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPotenzaLatente"
                ClasseCorrente.PotenzaLatenteP = (ClasseCorrente.ValoreErrato)
            Case "TxtPotenzaTermicaBatteria"
                ClasseCorrente.PotenzaBatteriaP(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

            Case "TxtFattoreByPass"
                ClasseCorrente.FattoreByPass(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

            Case "TxtTemperaturaBat"
                ClasseCorrente.TemperaturaBatteria(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

            Case "TxtPotenzaAcqua"
                ClasseCorrente.PotenzaAcqua(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPortataAcqua"
                ClasseCorrente.PortataAcqua_ValoreFornito(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaAcqua"
                ClasseCorrente.TemperaturaAcqua(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

                '(isTrasformazione)Batteria-----------------------------------────────────────────────────
            Case "TxtPortataAcquaReintegro"
                ClasseCorrente.PortataAcquaReintegroP(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaAcquaReintegro"
                ClasseCorrente.TemperaturaAcquaReintegro(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaAcquaIniettata"
                ClasseCorrente.TemperaturaAcquaIniettata(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPortataAcquaIniettata"
                ClasseCorrente.PortataAcquaIniettataP(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPotenzaAcquaIniettata"
                ClasseCorrente.PotenzaAcquaIniettata(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtRendimentoUmidificazione"
                ClasseCorrente.RendimentoUmificazione(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtPortataVapore"
                ClasseCorrente.PortataVaporePV(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaVapore"
                ClasseCorrente.TemperaturaVapore(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
                '-Potenza scambiata
            Case "TxtPotenzaScambiata" '10
                'sia nelle lavorazioni sia nella batteria a vapore
                ClasseCorrente.PotenzaScambiata(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
                'fattore di carico
            Case "TxtFattoreDiCarico"
                ClasseCorrente.FattoreDiCaricoP = (ClasseCorrente.ValoreErrato)

                'Dati ambiente
            Case "TxtVolumeAmbiente"
                ClasseCorrente.VolumeAmbiente = (ClasseCorrente.ValoreErrato)
            Case "TxtRicambioOrario"
                ClasseCorrente.RicambioOrario = (ClasseCorrente.ValoreErrato)

                'Dati INserimento
            Case "TxtTemperaturaI"
                ClasseCorrente.TemperaturaPi(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtTemperaturaE"
                ClasseCorrente.TemperaturaPe(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtURI"
                ClasseCorrente.UmiditaRelativaPi(EffettuaCalcolo) = ClasseCorrente.ValoreErrato
            Case "TxtURE"
                ClasseCorrente.UmiditaRelativaPe(EffettuaCalcolo) = ClasseCorrente.ValoreErrato

                '(isTrasformazione) Punto di Immissione
            Case "TxtTemperaturaIm"
                ClasseCorrente.TemperaturaPIm = ClasseCorrente.ValoreErrato
                'Dati Portata Aria
            Case "TxtPortataAria"
                ClasseCorrente.PortataAriaP = ClasseCorrente.ValoreErrato
           Case "TxtVolumeAmbiente"
                ClasseCorrente.VolumeAmbiente = (ClasseCorrente.ValoreErrato)
            Case "TxtPercentualeRicambiOrario"
                ClasseCorrente.PercentualeRicambiOrario = (ClasseCorrente.ValoreErrato)
            Case "TxtNumeriRicircolo"
                ClasseCorrente.NumeriRicircolo = (ClasseCorrente.ValoreErrato)
            Case "TxtPortataRicambioAria"
                ClasseCorrente.PortataRicambioAriaP = (ClasseCorrente.ValoreErrato)

            Case Else
                MsgBox("Manca controllo " & sender.name, vbOKOnly, "Attenzione : Assegna Valore errato")
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Assegna Dato Errato")
        End Try
    End Sub

    ''' <summary>
    ''' Mostra la modalità di una trasformazione riletta: sceglie la voce di Cmb per codice (Mono
    ''' ordina la lista) senza il gestore del cambio, che azzererebbe i valori appena letti.
    ''' </summary>
    Friend Sub MostraModalitaSalvata(ByVal Cmb As ComboBox, ByVal Codice As String, ByVal Gestore As EventHandler)
        RemoveHandler Cmb.SelectedIndexChanged, Gestore
        Cmb.SelectedItem = Cmb.Items.Cast(Of DataRowView).First(Function(Voce) Voce("Codice") = Codice)
        AddHandler Cmb.SelectedIndexChanged, Gestore
    End Sub


    ''' <summary>
    ''' 'Aggiorna PuntoCollegato_Portata
    ''' 
    ''' •	Questa procedura aggiorna le portate della trasformazione. 
    ''' Qualora il punto sia stato modificato dalla sua portata originale si è invocato un ricalcolo isTrasformazione direttamente sulla portata del 
    ''' punto appartenente alla classe Trasformazioni. 
    ''' Nella procedura che seguono l’aggiornamento delle 4 portate avviene nella seguente procedura attraverso una routine ricorsiva, che ritorna true oppure false
    ''' </summary>
    ''' <param name="_CavPortateAria">Classe relativa alle portate da modificare</param>
    ''' <param name="_CodicePunto">codice del punto da collegare</param>
    ''' <param name="_Tipo">tipo di portata da collegare</param>
    ''' <param name="_Collegamento">Indica se eseguire il collelgamneto o lo scollegamento</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function AggiornaPuntoCollegato_Portata(ByRef _CavPortateAria As ClsPortateAria_Trasformazioni, _
                             ByVal _Tipo As String, ByVal _CodicePunto As String, _
                             ByVal _Collegamento As Boolean)
        Dim quanteVolte As Integer = 0
        Dim TipoPCompare As String = ""
        ' quanteVolte counts how many of the three slots (total, fresh air, recirculation) already
        ' hold this point code. An empty _CodicePunto also matches every slot that is still empty,
        ' so with two free slots the count is 2 and the duplicate message below appears.
        If _CodicePunto = _CavPortateAria.C_PortataTotale.CodicePunto Then quanteVolte = quanteVolte + 1 : TipoPCompare = "TOT"
        If _CodicePunto = _CavPortateAria.C_PortataRicambio.CodicePunto Then quanteVolte = quanteVolte + 1 : TipoPCompare = "RICA"
        If _CodicePunto = _CavPortateAria.C_PortataRicircolo.CodicePunto Then quanteVolte = quanteVolte + 1 : TipoPCompare = "RICI"

        ' A point may sit in at most one of the three flow slots. If it is found in two or more,
        ' nothing is changed and the function returns False.
        If quanteVolte > 1 Then
            MsgBox("Errore: inserito due volte lo stesso punto", MsgBoxStyle.Critical, "ATTENZIONE - Collegamento punti portata")
            Return False
        ElseIf quanteVolte = 0 And Not _Collegamento Then
            Return False
        Else

            ' Each type block follows the same rules. If the slot holds this code and this is an
            ' unlink, the slot is cleared. If it holds this code and this is a link, the slot
            ' stays as it is. An empty slot takes the code on a link. A slot held by another point
            ' is left alone. Every branch that changes the link also writes -2000 to
            ' Valore_Massico, so keep that value the same across the three blocks.
            If _Tipo = "TOT" Then
                If _CavPortateAria.C_PortataTotale.CodicePunto = _CodicePunto And Not _Collegamento Then
                    _CavPortateAria.C_PortataTotale.CodicePunto = ""
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000

                ElseIf _CavPortateAria.C_PortataTotale.CodicePunto = _CodicePunto And _Collegamento Then
                    'FORSE PER ABAK esiste solo questo caso 
                ElseIf _CavPortateAria.C_PortataTotale.CodicePunto = "" And _Collegamento Then
                    _CavPortateAria.C_PortataTotale.CodicePunto = _CodicePunto
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataTotale.CodicePunto = "" And Not _Collegamento Then
                    'non dovrebbe mai capitare; ci vuole 1 punto attraverso cui è invocata la funzione!!!(ABAK?)
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataTotale.CodicePunto <> "" And _CavPortateAria.C_PortataTotale.CodicePunto <> _CodicePunto Then
                    Return False
                Else
                    MsgBox("Errore:  tipo TOT", MsgBoxStyle.Critical, "ATTENZIONE - Collegamento punti portata")
                    Return False
                End If

            ElseIf _Tipo = "RICA" Then
                If _CavPortateAria.C_PortataRicambio.CodicePunto = _CodicePunto And Not _Collegamento Then
                    _CavPortateAria.C_PortataRicambio.CodicePunto = ""
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicambio.CodicePunto = _CodicePunto And _Collegamento Then
                    'FORSE PER ABAK esiste solo questo caso 
                ElseIf _CavPortateAria.C_PortataRicambio.CodicePunto = "" And _Collegamento Then
                    _CavPortateAria.C_PortataRicambio.CodicePunto = _CodicePunto
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicambio.CodicePunto = "" And Not _Collegamento Then
                    'non dovrebbe mai capitare; ci vuole 1 punto attraverso cui è invocata la funzione!!!(ABAK?)
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicambio.CodicePunto <> "" And _CodicePunto <> "" Then
                    Return False
                Else
                    MsgBox("Errore:  tipo RICA", MsgBoxStyle.Critical, "ATTENZIONE - Collegamento punti portata")
                End If


            ElseIf _Tipo = "RICI" Then
                If _CavPortateAria.C_PortataRicircolo.CodicePunto = _CodicePunto And Not _Collegamento Then
                    _CavPortateAria.C_PortataRicircolo.CodicePunto = ""
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicircolo.CodicePunto = _CodicePunto And _Collegamento Then
                    'FORSE PER ABAK esiste solo questo caso 
                ElseIf _CavPortateAria.C_PortataRicircolo.CodicePunto = "" And _Collegamento Then
                    _CavPortateAria.C_PortataRicircolo.CodicePunto = _CodicePunto
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicircolo.CodicePunto = "" And Not _Collegamento Then
                    'non dovrebbe mai capitare; ci vuole 1 punto attraverso cui è invocata la funzione!!!(ABAK?)
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = -2000
                ElseIf _CavPortateAria.C_PortataRicircolo.CodicePunto <> "" And _CodicePunto <> "" Then
                    Return False
                Else
                    MsgBox("Errore:  tipo RICI", MsgBoxStyle.Critical, "ATTENZIONE - Collegamento punti portata")
                End If


            Else
                ' A type other than TOT, RICA or RICI changes nothing and returns False.
                MsgBox("Errore: Codice TipoPOrtata errato", MsgBoxStyle.Critical, "ATTENZIONE - Collegamento punti portata")
                Return False
            End If
            Return True
        End If
    End Function


    ''' <summary>
    ''' AbakAggiornaPuntiCollegati che aggiorna i punti/portate collegati da ABAK, quindi qualora siano stati modificati!!!
    ''' </summary>
    ''' <param name="_Punto1">Punto 1 della trasformazione corrente</param>
    ''' <param name="_Punto2">Punto 2 della trasformazione corrente</param>
    ''' <param name="_Punto3">Punto 3 della trasformazione corrente</param>
    ''' <remarks></remarks>
    Friend Sub AbakAggiornaPuntiCollegati(ByRef _CavPortateAria As ClsPortateAria_Trasformazioni, _
                                            ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma, _
                                            ByVal _CodiceTipo As String)
        '
        'CODICE DA SKETCH e USTILIZZZATO PER I PUNTI MODIFICATI MA NON QUELLI COLEGATI
        '
        Select Case _CodiceTipo
            ' Only the MISC type is handled; any other code leaves the slots unchanged. Punto1 works
            ' on the total slot and Punto2 on the fresh-air slot; a slot holds the point's own code.
            Case "MISC"
                'Punto Totale
                'controllo il punto totale
                If _Punto1.Bloccato Then
                    If _CavPortateAria.C_PortataTotale.CodicePunto = "" Then
                        _CavPortateAria.C_PortataTotale.CodicePunto = _Punto1.CodicePunto
                    ElseIf _CavPortateAria.C_PortataTotale.CodicePunto <> _Punto1.CodicePunto Then
                        MsgBox("Errore nel collegamento", MsgBoxStyle.Critical, "Attenzione")
                    End If
                Else
                    ' A point that is no longer bound frees the slot only if the slot still holds
                    ' its own code.
                    If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto1.CodicePunto Then
                        _CavPortateAria.C_PortataTotale.CodicePunto = ""
                    End If
                End If

                ' punto Ricambio
                If _Punto2.Bloccato Then
                    If _CavPortateAria.C_PortataRicambio.CodicePunto = "" Then
                        _CavPortateAria.C_PortataRicambio.CodicePunto = _Punto2.CodicePunto
                    ElseIf _CavPortateAria.C_PortataRicambio.CodicePunto <> _Punto2.CodicePunto Then
                        MsgBox("Errore nel collegamento", MsgBoxStyle.Critical, "Attenzione")
                    End If
                Else
                    If _CavPortateAria.C_PortataRicambio.CodicePunto = _Punto2.CodicePunto Then
                        _CavPortateAria.C_PortataRicambio.CodicePunto = ""
                    End If
                End If

        End Select

    End Sub


    ''' <summary>
    ''' AbakAggiornaPuntiCollegati che aggiorna le portate quali sono state aggiornate da ABAK e quando invocata fuori dalle operazioni!!!
    ''' </summary>
    ''' <param name="_Punto1">Punto 1 della trasformazione corrente</param>
    ''' <param name="_Punto2">Punto 2 della trasformazione corrente</param>
    ''' <param name="_Punto3">Punto 3 della trasformazione corrente</param>
    ''' <remarks></remarks>
    Friend Function AbakAggiornaPortateCav(ByRef _CavPortateAria As ClsPortateAria_Trasformazioni, _
                                      ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma, _
                                      ByVal _CodiceTipo As String) As Boolean
        ' AbakAggiornaPortateCav, Abak_AggiornaPortateCav and ABAK_CaricaValoriPortate have the
        ' same body, so a change must be made in all three.
        Select Case _CodiceTipo
            Case "MISC"
                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                'Punto Ricircolo

                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto3.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000
                Else
                    ' Values at or below ValoreErrato count as unset and are not copied.
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto3.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                ' punto Ricambio
                If _CavPortateAria.C_PortataRicambio.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicambio.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = _CavPortateAria.Rica
                End If


                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                If _CavPortateAria.C_PortataRicircolo.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicircolo.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Rici
                End If
            Case Else
                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = CAV_PortateAria_Trasformazioni.Tot
                End If

        End Select
        ' Always returns True, so the result carries no error state.
        Return True
    End Function
    ''' <summary>
    ''' Ricalcola punti is trasfornmazione corrente
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function Abak_RicalcolaF(ByVal sender, ByRef ClasseCorrente) As Boolean
        Try
            sender.AzzeraEtichette()
            'eseguo il calcolo in ingresso per controllarne la validità
            ClasseCorrente.CalcoloEffettuato = ClasseCorrente.CalcolaTrasformazione
            If ClasseCorrente.CalcoloEffettuato = False Then
                EtiMsg(ClasseCorrente.DatoErrore, 0, MdiInizio)
                Return False
            Else
                ' An empty text with -1 clears the status message after a valid calculation.
                EtiMsg("", -1, MdiInizio)
            End If
            sender.AggiornaEtichetteFormCor()
        Catch ex As Exception
            MostraErrore(ex, "Ricalcola Trasformazione")
            Return False
        Finally
            ' The chart is refreshed in Finally, so it redraws on success, after a failed
            ' calculation and after an exception.
            FrmGrafico.Grafico.Refresh()
        End Try

        'rimuovo gli errori eventualemente presenti in ambiente applicazione, perch+ sono stati presi in considerazione!!!'
        VbCreaTabelle.TabDatiErrori.Clear()
        Return True
    End Function


    Friend Sub Abak_CollegaPunti(ByVal _C_PortateAria As ClsPortateAria_Trasformazioni, _
                                                ByVal _CavPortateAria As ClsPortateAria_Trasformazioni)


        ' An empty total slot in _CavPortateAria takes both the point code and Massica_Unitaria
        ' from _C_PortateAria.
        If _CavPortateAria.C_PortataTotale.CodicePunto = "" Then
            _CavPortateAria.C_PortataTotale.CodicePunto = _C_PortateAria.C_PortataTotale.CodicePunto
            _CavPortateAria.C_PortataTotale.Valore_Massico = _C_PortateAria.C_PortataTotale.Massica_Unitaria
        Else
            If _CavPortateAria.C_PortataTotale.CodicePunto <> _C_PortateAria.C_PortataTotale.CodicePunto Then
                _C_PortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.C_PortataTotale.Massica_Unitaria
            ElseIf _CavPortateAria.C_PortataTotale.CodicePunto = _C_PortateAria.C_PortataTotale.CodicePunto Then
                _CavPortateAria.C_PortataTotale.Valore_Massico = _C_PortateAria.C_PortataTotale.Massica_Unitaria
            End If

        End If

    End Sub

    Friend Function Abak_Carica_ValoriPortate(ByVal _C_PortateAria As ClsPortateAria_Trasformazioni, _
                                        ByVal _CavPortateAria As ClsPortateAria_Trasformazioni) As Boolean
        Try

            ' Codes are copied before values. An exception partway through leaves _C_PortateAria
            ' partly updated and returns False.
            _C_PortateAria.C_PortataTotale.CodicePunto = _CavPortateAria.C_PortataTotale.CodicePunto
            _C_PortateAria.C_PortataRicambio.CodicePunto = _CavPortateAria.C_PortataRicambio.CodicePunto
            _C_PortateAria.C_PortataRicircolo.CodicePunto = _CavPortateAria.C_PortataRicircolo.CodicePunto

            _C_PortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.C_PortataTotale.Valore_Massico
            _C_PortateAria.C_PortataRicambio.Valore_Massico = _CavPortateAria.C_PortataRicambio.Valore_Massico
            _C_PortateAria.C_PortataRicircolo.Valore_Massico = _CavPortateAria.C_PortataRicircolo.Valore_Massico
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Portate")
        End Try
        Return False
    End Function

    'compila CAV_T ,utile per lo SCENARIO
    ''' <summary>
    ''' Compila CAV_T ,utile per lo SCENARIO
    ''' </summary>
    ''' <returns></returns>
    Friend Function Abak_Carica_Portate_IN_CAV(ByVal _C_PortateAria As ClsPortateAria_Trasformazioni, ByVal _CodiceTipo As String) As Boolean
        Try

            ' Writes the module-level CAV_PortateAria_Trasformazioni, not a parameter, so every
            ' user of that module field sees the change. An exception partway through leaves it
            ' partly copied and returns False.
            CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = _C_PortateAria.C_PortataTotale.CodicePunto
            CAV_PortateAria_Trasformazioni.C_PortataRicambio.CodicePunto = _C_PortateAria.C_PortataRicambio.CodicePunto
            CAV_PortateAria_Trasformazioni.C_PortataRicircolo.CodicePunto = _C_PortateAria.C_PortataRicircolo.CodicePunto
            CAV_PortateAria_Trasformazioni.C_PortataTotale.Valore_Massico = _C_PortateAria.C_PortataTotale.Valore_Massico
            CAV_PortateAria_Trasformazioni.C_PortataRicambio.Valore_Massico = _C_PortateAria.C_PortataRicambio.Valore_Massico
            CAV_PortateAria_Trasformazioni.C_PortataRicircolo.Valore_Massico = _C_PortateAria.C_PortataRicircolo.Valore_Massico

            Return True
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Portate")
        End Try
        Return False
    End Function


    ' imposto uno stato di errore con variabileCAVIni per utilizzare le portate già cvaricate qaul tipo errato
    ''' <summary>
    ''' ipimosto uno stato di errore con variabileCAVIni per utilizzare le portate già cvaricate qaul tipo errato
    ''' </summary>
    ''' <param name="_CavPortateAria">Classe portata aria iniziale</param>
    ''' <remarks></remarks>
    Friend Function Abak_AggiornaPortateCav(ByRef _CavPortateAria As ClsPortateAria_Trasformazioni, _
                                                   ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma, _
                                                   ByVal _CodiceTipo As String) As Boolean
        ' Same body as AbakAggiornaPortateCav and ABAK_CaricaValoriPortate.
        Select Case _CodiceTipo
            Case "MISC"
                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                'Punto Ricircolo

                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto3.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto3.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                ' punto Ricambio
                If _CavPortateAria.C_PortataRicambio.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicambio.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = _CavPortateAria.Rica
                End If


                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                If _CavPortateAria.C_PortataRicircolo.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicircolo.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Rici
                End If
            Case Else
                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = CAV_PortateAria_Trasformazioni.Tot
                End If

        End Select
        Return True
    End Function
    ''' <summary>
    ''' assegna le variabile dell'ambiente di abaco
    '''  ooss in DsAbaco.DatiPuntoC.
    ''' le assegnazioni avvengono dall'evento change della casella portata e non dalla chiamata diciamo standard con il calcolo (invocalcola trasformazione!!!!)
    ''' </summary>
    ''' <param name="_CavPortateAria"></param>
    ''' <param name="_Punto1"></param>
    ''' <param name="_Punto2"></param>
    ''' <param name="_Punto3"></param>
    ''' <param name="_CodiceTipo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function ABAK_CaricaValoriPortate(ByRef _CavPortateAria As ClsPortateAria_Trasformazioni, _
                                                    ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma, _
                                                    ByVal _CodiceTipo As String) As Boolean
        ' Same body as AbakAggiornaPortateCav and Abak_AggiornaPortateCav. The assignments run on
        ' every call to this function, not only from the flow box's change event.
        Select Case _CodiceTipo
            Case "MISC"
                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                'Punto Ricircolo

                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto3.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = -2000
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto3.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                ' punto Ricambio
                If _CavPortateAria.C_PortataRicambio.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataRicambio.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicambio.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = _CavPortateAria.Rica
                End If


                'punto Ricircolo----aggironata cin ABAK portata arricciamo al vlore errato e quindi non varia(non ha fatot abak!!!!!!)
                'PROPRIETA'DA ClasseSupSub-----cerco di renderlo accattivante serve pr CAMBIAMENTO PORTATI
                'attraverso Ricircolo mediante ABAK
                If _CavPortateAria.C_PortataRicircolo.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataRicircolo.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataRicircolo.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Rici
                End If
            Case Else
                'Punto Totale
                'controllo il punto totale
                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto1.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto1.Portata.Valore_Massico = _CavPortateAria.Tot
                End If

                If _CavPortateAria.C_PortataTotale.CodicePunto = _Punto2.CodicePunto Then
                    _CavPortateAria.C_PortataTotale.Valore_Massico = _CavPortateAria.ValoreErrato
                Else
                    If _CavPortateAria.C_PortataTotale.Valore_Massico > _CavPortateAria.ValoreErrato Then _Punto2.Portata.Valore_Massico = CAV_PortateAria_Trasformazioni.Tot
                End If

        End Select
        Return True
    End Function
End Module
