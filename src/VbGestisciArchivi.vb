' Shared routines that read and edit the current calculation, held in the module-level dataset
' DsCalcoli and the views and binding sources over it. Several routines filter those views by a
' code, look up stored treatment points by primary key, or build a free four-character point code.
' Others delete every row of a transformation, job or project across the related tables, and turn
' the placeholder codes "NUOVA" and "NUOVO" into generated codes when saving. Deletions usually
' take a Select snapshot, call Delete on each row, then AcceptChanges, so the rows leave the table
' instead of staying marked Deleted. The remaining routines link transformation points to the
' internal and external points "PINT" and "PEST", and save or load diagram types as XML.
Imports System.Xml

Module VbGestisciArchivi

#Region "GESTIONE DataSet CORRENTE XML"

    ''' <summary>
    ''' Shows only the input rows of one transformation type, ordered by their stored Posizione, by
    ''' resetting and then re-applying the RowFilter on DvDatiIngresso.
    ''' </summary>
    Friend Sub Filtra_DvDatiIngresso(ByRef _Codice As String)
        DvDatiIngresso.RowFilter = Nothing
        DvDatiIngresso.RowFilter = "CodiceTipoTrasformazione = '" & _Codice & "'"
        DvDatiIngresso.Sort = "Posizione  ASC"
    End Sub

    ''' <summary>
    ''' Works like Filtra_DvDatiIngresso but on TabDatiCalcolo's DefaultView, so controls bound to
    ''' the default view show only the rows of the given type.
    ''' </summary>
    Friend Sub Filtra_TabDatiCalcolo(ByRef _Codice As String)
        TabDatiCalcolo.DefaultView.RowFilter = Nothing
        TabDatiCalcolo.DefaultView.RowFilter = "CodiceTipoTrasformazione = '" & _Codice & "'"
        TabDatiCalcolo.DefaultView.Sort = "Posizione  ASC"
    End Sub

    ''' <summary>
    ''' Builds a point code of up to four characters from a label and returns True only when
    ''' PuntiTrattamentoCor has no row with that key; the code goes back through the ByRef
    ''' _CodicePUnto. A four-character label is tried once as written. A shorter label is
    ''' upper-cased and given a growing counter: "A" gives "A001", "A002", and so on. "AB" gives
    ''' "AB01". "ABC" gives "ABC1", and from counter 10 on it gives five characters, such as
    ''' "ABC10".
    ''' </summary>
    Friend Function CreaCodicePunto(ByRef _CodicePUnto As String, _
                                ByVal _EtichettaPredefinita As String, _
                                Optional ByVal CodiceDaCambiare As Boolean = False) As Boolean

        ' --- UTILIZZATA DAL MODULO 'FRM MODIFICA PUNTO' ---
        ' la funzione restituisce vero quando riesce a trovare un codice non ancora esistente.... ed aggiungerlo viene quindi inserito ....
        ' la modifica deve essere effettuata solo in questo programma

        Dim s As String
        Dim l As Integer
        Dim _CodiceControllo As String

        ' A point that already has a four-character code keeps it unless the caller forces a
        ' change; the ByRef code is left untouched on this path.
        If _CodicePUnto.Length = 4 And CodiceDaCambiare = False Then
            Return False
        End If

        ' The label is trimmed and cut to its first four characters, so "ESTERNO" is checked as
        ' "ESTE".
        _CodiceControllo = _EtichettaPredefinita.Trim

        If _CodiceControllo.Length > 4 Then
            _CodiceControllo = _CodiceControllo.Trim.Substring(0, 4)
        End If

        ' Cleared before any attempt, so every later False return leaves the caller's code empty.
        _CodicePUnto = ""

        If _CodiceControllo.Length <= 0 Then Return False

        If _CodiceControllo.Length = 4 Then

            ' The -2000 arguments are only fillers for the optional parameters; the Boolean alone
            ' decides, and False means the key is not used yet.
            If ControllaMemorizzazionePunto(_CodiceControllo, -2000, -2000) = False Then
                _CodicePUnto = _CodiceControllo
                Return True
            End If
        Else
            If _CodiceControllo.Length > 0 And _CodiceControllo.Length < 4 Then

                l = 1

                Do

                    s = l.ToString.Trim
                    ' Count is the prefix length plus the counter's digits, and padding is added
                    ' only to bring totals of 2 or 3 up to four characters. With prefix "AB" and l
                    ' = 7: Count = 3, so s = "07" and the code is "AB07".
                    Dim Count As Integer = s.Trim.Length + _CodiceControllo.Length
                    If Count = 3 Then
                        s = "0" & s
                    ElseIf Count = 2 Then
                        s = "00" & s
                    End If

                    ' Converte in caratteri maiuscoli
                    Dim _CodiceFiltro As String = UCase(_CodiceControllo & s)

                    '   CERCA ANCHE NEL DATASET DEL CALCOLO CORRENTE 
                    If ControllaMemorizzazionePunto(_CodiceFiltro, -2000, -2000) = False Then
                        _CodicePUnto = _CodiceFiltro
                        Return True
                    End If
                    l = l + 1
                    ' Gives up after counter 999, returning False with the code left empty.
                    If l > 999 Then
                        Return False
                    End If
                Loop
            End If
        End If

        ' Reached when a four-character label is already in use.
        Return False

    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                            GESTIONE TABELLA TRASFOMAZIONE DI CALCOLO                        '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

#End Region

#Region "GESTIONI DI SERVIZIO DIAGRAMMA ALL' INIZIO"

    ''' <summary>
    ''' Filters DvPuntiCor with LIKE, so a plain code matches exactly, while a code containing the
    ''' DataView wildcards * or % can match several transformations.
    ''' </summary>
    Friend Sub Filtra_DvPuntiTrattamentoCor(ByRef _CodiceTras As String, _
                                            Optional ByVal NomeColonna As String = "CodiceTrasformazione")
        DvPuntiCor.RowFilter = Nothing
        DvPuntiCor.RowFilter = "CodiceTrasformazione like '" & _CodiceTras & "'"
    End Sub

#End Region

#Region "CONTROLLI SU PUNTI DI TRATTAMENTO"


    ''' <summary>
    ''' Looks up the rows keyed "PINT" and "PEST" in PuntiTrattamentoCor, reports each through a
    ''' ByRef flag, and returns True only when both exist. Each lookup has its own Try, so an error
    ''' on the first still lets the second be checked; a failed lookup leaves its flag False after
    ''' ShowError.
    ''' </summary>
    Friend Function ControllaMemorizzazionePuntiAmbiente(Optional ByRef _FlagInt As Boolean = False, _
                                                    Optional ByRef _FlagEst As Boolean = False) As Boolean
        ' Reset first, so values the caller passed in never survive into the result.
        _FlagInt = False
        _FlagEst = False
        Dim Dr As DataRow

        Try
            Dr = DsCalcoli.PuntiTrattamentoCor.Rows.Find("PINT")
            If Not (Dr Is Nothing) Then
                _FlagInt = True
            End If
        Catch ex As Exception
            ShowError()
        End Try

        Try
            Dr = DsCalcoli.PuntiTrattamentoCor.Rows.Find("PEST")
            If Not (Dr Is Nothing) Then
                _FlagEst = True
            End If
        Catch ex As Exception
            ShowError()
        End Try

        If _FlagInt And _FlagEst Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns True when PuntiTrattamentoCor has a row with this primary key. It returns False when
    ''' there is no such row, or after ShowError when the lookup throws, for example if the table
    ''' lacks a primary key. When found, Temperatura and UmIditaRelativa are read into T and UR if
    ''' they are not null.
    ''' </summary>
    Friend Function ControllaMemorizzazionePunto(ByVal _Codice As String, _
                                             Optional ByVal T As Integer = -2000, _
                                             Optional ByVal UR As Integer = -2000) As Boolean

        Dim Dr As DataRow

        Try
            Dr = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)
            If Not (Dr Is Nothing) Then
                ' Il campo selezionato può essere Null.
                If Not Dr.IsNull("Temperatura") Then
                    T = Dr("Temperatura")
                End If

                If Not Dr.IsNull("UmIditaRelativa") Then
                    UR = Dr("UmIditaRelativa")
                End If

                Return True
                ' la riga contiene già dati precedentemente memorizzati
            End If
        Catch ex As Exception
            ShowError()
        End Try

        Return False
    End Function

#End Region

    ''' <summary>
    ''' Returns the Descrizione of the transformation type with this key from TabTipoTrasformazione,
    ''' or "" when the key is missing or the lookup fails.
    ''' </summary>
    Friend Function LeggeDescrizioneTrasformazione(ByVal _Codice As String) As String

        Dim Dr As DataRow
        Try

            Dr = TabTipoTrasformazione.Rows.Find(_Codice)
            If Not (Dr Is Nothing) Then
                Return Dr("Descrizione")
            End If
        Catch ex As Exception
            ShowError()
        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Same lookup as ControllaMemorizzazionePunto, but it reads the T_bs and UR100 columns into
    ''' the ByRef Single arguments. When a column is null, the caller's variable keeps the value it
    ''' had, which is -2000 when the argument was omitted. True means the row exists, even if both
    ''' columns were null.
    ''' </summary>
    Friend Function LeggiDatiPuntoMemorizzato( _
                ByVal _Codice As String, _
                Optional ByRef _T As Single = -2000, _
                Optional ByRef _UR As Single = -2000) As Boolean

        Dim Dr As DataRow

        Try

            Dr = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)

            If Not (Dr Is Nothing) Then

                ' Il campo selezionato può essere Null.
                If Not Dr.IsNull("T_bs") Then
                    _T = Dr("T_bs")
                End If

                If Not Dr.IsNull("UR100") Then
                    _UR = Dr("UR100")
                End If


                Return True
                ' la riga contiene già dati precedentemente memorizzati
            End If

        Catch ex As Exception
            ShowError()
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Makes each point used by a transformation point back to it. For every TrasformazioneCor row,
    ''' the rows of CodicePuntoIn, CodicePuntoFin and CodicePunto3 in PuntiTrattamentoCor get that
    ''' transformation's code. A point shared by two transformations ends up with the code of the
    ''' one processed last, in table order.
    ''' </summary>
    Friend Function ControllaCorrispondenzaPuntiTrasformazione() As Boolean
        Dim DvPunti As New DataView(DsCalcoli.PuntiTrattamentoCor)
        Try

            'recupera su puntiCollegati (con il filtro) il significato corretto della trasformazione  selezionata, procede quindi ad allineare i riferimenti a tutti i punti....
            For Each RowTras As DataRow In DsCalcoli.TrasformazioneCor.Rows
                Dim _CodiceTras As String = RowTras("CodiceTrasformazione")

                Dim _CodiceP1 As String = RowTras("CodicePuntoIn")
                ' If a referenced point has no row, Find returns Nothing and reading its column
                ' throws. The Catch then reports the error and returns False, leaving the edits
                ' already made pending and not accepted.
                Dim RigaDatiPunto1 As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodiceP1)
                If (RigaDatiPunto1("CodiceTrasformazione") <> _CodiceTras) Then
                    RigaDatiPunto1("CodiceTrasformazione") = _CodiceTras
                End If

                Dim _CodiceP2 As String = RowTras("CodicePuntoFin")
                Dim RigaDatiPunto2 As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodiceP2)
                If (RigaDatiPunto2("CodiceTrasformazione") <> _CodiceTras) Then
                    RigaDatiPunto2("CodiceTrasformazione") = _CodiceTras
                End If

                Dim _CodiceP3 As String = RowTras("CodicePunto3")
                Dim RigaDatiPunto3 As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodiceP3)
                If (RigaDatiPunto3("CodiceTrasformazione") <> _CodiceTras) Then
                    RigaDatiPunto3("CodiceTrasformazione") = _CodiceTras
                End If

            Next

            ' Accepting here makes the realigned codes the rows' original values, so they no
            ' longer show up as pending edits.
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
            Return True
        Catch ex As Exception
            MostraErrore(ex, "ControllaPunti", "")
        End Try
        Return False


    End Function

    ''' <summary>
    ''' Replaces the BindingSource filter so the bound grid lists only transformations of one type;
    ''' _Codice has no declared type and is concatenated as text.
    ''' </summary>
    Friend Sub Filtra_BdsTrasformazioniCor(ByVal _Codice)
        ' collega il binding source con la tabella della zona il codice zona viene passato come parametro
        BdsTrasformazioniCor.RemoveFilter()
        BdsTrasformazioniCor.Filter = "CodiceTipoTrasformazione = '" & _Codice & "'"
    End Sub

#Region "CANCELLA DATI DI CALCOLO"
    ''' <summary>
    ''' Removes one transformation from three tables, in this order: links in PuntiCollegati (by
    ''' C_CodiceTrasformazione), the TrasformazioneCor row, then its treatment points. An empty code
    ''' means the unsaved transformation keyed "NUOVA". Each table is accepted before the next is
    ''' touched, so a failure midway leaves the earlier tables already changed, and the function
    ''' then returns False.
    ''' </summary>
    Friend Function CancellaTrasformazioneDatasetCor(Optional ByVal Codice As String = "") As Boolean
        Dim _CodiceTras As String = Codice
        If Codice = "" Then _CodiceTras = "NUOVA"
        Try
            'se i file non sono  vuoti (NON ESISTE IL CODICE nel caso di una nuova trasformazione) 

            ' PuntiCollegati
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer

            'basta scorrere la tabella per trovare il riferimento...
            DrArray = DsCalcoli.PuntiCollegati.Select("C_CodiceTrasformazione = '" & _CodiceTras & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            ' AcceptChanges removes the rows marked Deleted from the table at once, so they are
            ' neither found again nor carried as pending deletions.
            DsCalcoli.PuntiCollegati.AcceptChanges()

            ' tabella Trasformazione
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceTrasformazione = '" & _CodiceTras & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.TrasformazioneCor.AcceptChanges()

            ' tabella PuntiTrattamento
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = '" & _CodiceTras & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                ' The point code is read before Delete because a deleted row's values can no
                ' longer be read, and the air-flow object has to drop the point before the row
                ' goes.
                Dim _CodicePunto As String = Dr("CodicePunto")
                CAV_PortateAria_Trasformazioni.ScollegaPunto(_CodicePunto)
                Dr.Delete()
            Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

            Return True

        Catch ex As Exception
            MostraErrore(ex, "Elimina Trasformazione", "")
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Deletes the points of one complex transformation, then the transformation itself, accepting
    ''' each table in turn. An empty code does nothing, and any error is swallowed without a
    ''' message.
    ''' </summary>
    Friend Sub CancellaTrasformazioneComplessa(Optional ByVal _CodiceTrasformazione As String = "NUOVA")
        If _CodiceTrasformazione = "" Then Exit Sub
        Try
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer
            DrArray = DsCalcoli.PuntiTrasformazioneComplessa.Select("CodiceTrasformazione = '" & _CodiceTrasformazione & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.PuntiTrasformazioneComplessa.AcceptChanges()

            DrArray = DsCalcoli.TrasformazioneComplessa.Select("CodiceTrasformazione = '" & _CodiceTrasformazione & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()

            Next
            DsCalcoli.TrasformazioneComplessa.AcceptChanges()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the placeholder data of the current calculation: the points and rows of
    ''' transformation "NUOVA", then the points, transformations and job row of job "NUOVO". It
    ''' returns True even when an error was reported.
    ''' </summary>
    Friend Function CancellaDatiCalcolo_Base() As Boolean

        ' tabella PuntiTrattamento correnti
        Try
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceTrasformazione = 'NUOVA'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next

            ' Nuova Trasformazione
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceTrasformazione = 'NUOVA'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next

            ' PuntiTrattamento nUovo lavoro
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceLavoro = 'NUOVO'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next

            ' Trasformazione
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = 'NUOVO'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next

            ' lavoro
            DrArray = DsCalcoli.LavoroCor.Select("CodiceLavoro = 'NUOVO'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next

            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()
            DsCalcoli.TrasformazioneCor.AcceptChanges()
            DsCalcoli.LavoroCor.AcceptChanges()

        Catch ex As Exception
            MostraErrore(ex, "Elimina Trasformazione", "")
        End Try

        ' Runs even after an exception, so deletions made before the failure are committed
        ' together with any pending edits in every table of DsCalcoli.
        DsCalcoli.AcceptChanges()

        Return True
    End Function

#End Region


#Region "GESTIONE DATI / OGGETTI SUI DATASET CORRENTI : TRASFORMAZIONI / LAVORO / PROGETTO"


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                                    GESTIONE TABELLA TRASFOMAZIONE CORRENTE
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

#Region "TRASFORMAZIONI DI CALCOLO CORRENTI"

    ''' <summary>
    ''' Saves the transformation currently keyed "NUOVA" under a newly generated code. It renames
    ''' the row's primary key, gives it a Posizione if it has none, selects it in
    ''' BdsTrasformazioniCor and filters the points view to it. ClasseCorrente is late-bound, so its
    ''' members are resolved at run time. TrasformazioneCor must hold a row keyed "NUOVA"; otherwise
    ''' Find returns Nothing and the assignment below throws to the caller.
    ''' </summary>
    Friend Sub SalvaTrasformazione(ByRef _CodiceTras As String, ByVal ClasseCorrente As Object)
        '  inserisce trasformazione nuova abilitata a nuovi strumenti .... 
        CancellaTrasformazioneComplessa("NUOVA")
        Dim _CodiceTrasNuova As String = ClasseCorrente.CodiceTrasformazione
        Dim _CodiceTipoTrasNew As String = ClasseCorrente.CodiceTipoTrasformazione
        Dim _CodiceLavoroNew As String = ClasseCorrente.Codicelavoro
        Dim Dr As DataRow
        Dim N As Integer

        ' The comparison ignores case; any other code ends the call with nothing renamed.
        If _CodiceTrasNuova.ToUpper <> "NUOVA" Then Return

        ' ora si crea un codice unico, per questa trasformazione 
        Dim _CodiceTrasCreato As String = ""
        ' On failure the user is told and nothing is renamed; the ByRef _CodiceTras keeps its
        ' value.
        If ClasseCorrente.CreaCodiceTrasfomazione(_CodiceTrasCreato, _CodiceTipoTrasNew, _CodiceLavoroNew) = False Then
            MsgBox("CodiceTrasformazione Non creato", MsgBoxStyle.Critical, "Attenzione")
            Exit Sub
        End If

        _CodiceTras = _CodiceTrasCreato
        Dr = DsCalcoli.TrasformazioneCor.Rows.Find(_CodiceTrasNuova)

        Dr("CodiceTRasformazione") = _CodiceTrasCreato

        ' A position of zero or less is replaced by the table's highest position plus one. With
        ' positions 1, 2 and 5 the row gets 6. If this row holds the only value and it is 0, it
        ' gets 1. A negative maximum also gives 1.
        Dim Pos As Integer = CInt(Dr("Posizione"))
        If Pos <= 0 Then
            Pos = CInt(DsCalcoli.TrasformazioneCor.Compute("Max(Posizione)", ""))
            If Pos >= 0 Then
                Pos = Pos + 1
            Else
                Pos = 1
            End If
            Dr("Posizione") = Pos
            ' AcceptChanges runs only in this branch and commits both the new position and the
            ' renamed key; when the position was already positive, those edits stay pending.
            DsCalcoli.TrasformazioneCor.AcceptChanges()
        End If

        'Cerca la riga con il nuovo codice trasformazione
        N = BdsTrasformazioniCor.Find("CodiceTRasformazione", _CodiceTrasCreato)
        BdsTrasformazioniCor.Position = N
        'selezione trasformazione, filtrando la tabella dei punti di trattamento
        ClasseCorrente.CodiceTrasformazione = _CodiceTrasCreato

        Filtra_DvPuntiTrattamentoCor(_CodiceTrasCreato)

    End Sub

    ''' <summary>
    ''' Writes one display setting of a complex transformation: DisegnaTrasformazione, DisegnaLinea,
    ''' SpessoreLinea or TipoLinea. Any other column name, or a missing row, returns False without
    ''' changes. Nothing is accepted here, so the row stays modified until a later AcceptChanges.
    ''' </summary>
    Friend Function AggiornaTrasformazione_Complessa(ByVal _Codice As String, ByVal _NomeColonna As String, ByVal _DatoColonna As Object) As Boolean
        Try
            Dim RigaDati As DataRow = DsCalcoli.TrasformazioneComplessa.Rows.Find(_Codice)
            If RigaDati Is Nothing Then Return False

            Select Case _NomeColonna.Trim
                Case "DisegnaTrasformazione"
                    RigaDati(_NomeColonna) = _DatoColonna
                Case "DisegnaLinea"
                    RigaDati(_NomeColonna) = _DatoColonna
                Case "SpessoreLinea"
                    RigaDati(_NomeColonna) = _DatoColonna
                Case "TipoLinea"
                    RigaDati(_NomeColonna) = _DatoColonna
                Case Else
                    Return False
            End Select
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Memorizza Dato Trasformazione Complessa " & _NomeColonna, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the open project with an empty one. It clears both datasets, drops the current
    ''' project and air-flow objects, builds fresh ones, links the zone's multiple-transformation
    ''' table to DsProgettoCor, and clears the project's XML data. It then shows the new project
    ''' code and redraws the chart. The menu item is checked for the duration; if any step throws,
    ''' it stays checked and the function returns False.
    ''' </summary>
    Friend Function CreaNuovoProgetto() As Boolean
        Try
            MdiInizio.MnuNuovoProgetto.Checked = True

            Dim CodiceProgetto As String = CAV_ProgettoCor.CodiceProgetto

            ' Clearing comes before the new objects are built, so they start from empty tables.
            DsCalcoli.Clear()
            DsProgettoCor.Clear()

            'rimuove il progetto corrente
            CAV_ProgettoCor = Nothing
            CAV_PortateAria_Trasformazioni = Nothing

            CAV_ProgettoCor = New ClsProgetto("")

            '-----------------------------------------------------------------
            ' crea il collegamento della Tabella delle trasformazioni figlie
            ' con la tabella delle trasformazioni generali 
            ' la tabella è vuota e può essere presente solo quando si è 
            ' caricato un progetto
            '-----------------------------------------------------------------
            CAV_ProgettoCor.ZonaCor.TabTrasformazione_Multipla = DsProgettoCor.TabTrasformazione_Multipla

            'crea trasformazione a punti_trattamento per i portate aria_ trasformazioni
            CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni

            Cancella_DatiProgettoCor_XML()

            'crea la trasformazione base e carica i codici lavoro e lavoro corrente, inoltre il codice progetto
            MdiInizio.BarraStato.Panels("Codice_Progetto").Text = CAV_ProgettoCor.CodiceProgetto
            FrmGrafico.Grafico.Refresh()

            MdiInizio.MnuNuovoProgetto.Checked = False
            MsgBar("", 0)
            Return True

        Catch ex As Exception
            MostraErrore(ex, "Crea Nuovo ", "")
        End Try


        Return False
    End Function

    ''' <summary>
    ''' Gives the project its final code. For "NUOVO", a code is first generated into CodiceNuovo,
    ''' and a failure ends the call with nothing changed. CambiaCodiceProgetto then receives the new
    ''' and the previous code, and the new code goes back to the caller and the status bar.
    ''' </summary>
    Friend Sub SalvaProgetto(ByRef _CodiceProgetto As String, ByVal ClasseProgettoCorrente As ClsProgetto)

        Dim CodiceNuovo As String = _CodiceProgetto
        If _CodiceProgetto = "NUOVO" Then
            If ClasseProgettoCorrente.CreaCodiceProgetto(CodiceNuovo) = False Then
                MsgBox("Codice Lavoro Non creato", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
        End If

        Dim CodiceProgettoPrecedente As String = ClasseProgettoCorrente.CodiceProgetto
        ClasseProgettoCorrente.CambiaCodiceProgetto(CodiceNuovo, CodiceProgettoPrecedente)
        _CodiceProgetto = CodiceNuovo

        MdiInizio.BarraStato.Panels("Codice_Progetto").Text = CodiceNuovo


    End Sub

    ''' <summary>
    ''' Clears the whole of DsProgettoCor, whatever the given code, accepts it and writes it to the
    ''' relative file "ProgCor" in the process's current directory. It returns True on success and
    ''' after a concurrency error. It returns False only when another exception is reported.
    ''' </summary>
    Friend Function CancellaProgetto(ByVal Codice As String) As Boolean
        Dim _f As String = "CodiceProgetto like '" & Codice.ToUpper & "'"

        DsProgettoCor.Clear()

        Try
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
        End Try
        Try
        Catch ex As Exception
        End Try

        Try
            DsProgettoCor.AcceptChanges()
            DsProgettoCor.WriteXml("ProgCor")
            Return True
        Catch ex As Data.DBConcurrencyException
            ' A concurrency violation occurred. 
            Dim es As String = "Concurrency violation" & vbCrLf
            ' ex.Row(0) is the first column value of the row that caused the violation, shown to
            ' identify it.
            es = es & ex.Row(0)
            MessageBox.Show(es)
        Catch ex As Exception
            MostraErrore(ex, "Errore in cancella", "")
            Return False
        Finally

        End Try

        Return True

    End Function

#End Region

#Region "GESTIONE DATA SET PER TRASFORMAZIONI E LAVORO 'CALCOLO CORRENTE' "
    ' per il momento ho messo qua le istruzioni che modificano i dati dei dataset 'Corrente'.....

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''  
    '                                         GESTIONE AGGIUNGI DATI AL CORRENTE

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 

    Friend Function CancellaTrasformazioneLavororCor(Optional ByVal Codice As String = "") As Boolean

        ' An empty job code returns False at once. Otherwise the job's treatment points,
        ' transformations and LavoroCor row are deleted and accepted table by table, and the
        ' result is True even when an error was shown.
        If Codice = "" Then Return False

        ' tabella PuntiTrattamento per il lavoro selezionato
        Try
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceLavoro = '" & Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

            'Tabella Trasformazioni
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.TrasformazioneCor.AcceptChanges()

            DrArray = DsCalcoli.LavoroCor.Select("CodiceLavoro = '" & Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.LavoroCor.AcceptChanges()

        Catch ex As Exception
            MostraErrore(ex, "Elimina Trasformazione", "")
        End Try

        Return True


    End Function

    ''' <summary>
    ''' Deletes a job's treatment points and transformations but keeps its LavoroCor row. Each point
    ''' is detached from the air-flow object before its row is deleted, since the code cannot be
    ''' read afterwards. It returns True only when both tables were processed without error.
    ''' </summary>
    Friend Function CancellaDatiLavoro(Optional ByVal _Codice As String = "") As Boolean
        If _Codice = "" Then Return False

        Try
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceLavoro = '" & _Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                CAV_PortateAria_Trasformazioni.ScollegaPunto(Dr("CodicePunto"))
                Dr.Delete()
            Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

            'Tabella Trasformazioni
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & _Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.TrasformazioneCor.AcceptChanges()
            Return True

        Catch ex As Exception
            MostraErrore(ex, "Elimina Lavoro", "")
        End Try

        Return False

    End Function


    ''' <summary>
    ''' Same three-table removal as CancellaTrasformazioneLavororCor, but it returns False when an
    ''' error interrupts it. Unlike CancellaDatiLavoro, it does not detach points from the air-flow
    ''' object.
    ''' </summary>
    Friend Function CancellaLavoroDataSetCor(Optional ByVal _Codice As String = "") As Boolean
        If _Codice = "" Then Return False
        'se i file non sono  vuoti (NON ESISTE IL CODICE nel caso di una nuova trasformazione) 
        ' tabella PuntiTrattamento
        Try
            Dim DrArray As DataRow()
            Dim Dr As DataRow
            Dim J As Integer
            DrArray = DsCalcoli.PuntiTrattamentoCor.Select("CodiceLavoro = '" & _Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

            'Tabella Trasformazioni
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceLavoro = '" & _Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.TrasformazioneCor.AcceptChanges()

            DrArray = DsCalcoli.LavoroCor.Select("CodiceLavoro = '" & _Codice & "'")
            For J = 0 To DrArray.Length - 1
                Dr = DrArray(J)
                Dr.Delete()
            Next
            DsCalcoli.LavoroCor.AcceptChanges()

            Return True

        Catch ex As Exception
            MostraErrore(ex, "Elimina Lavoro", "")
        End Try

        Return False


    End Function

    ''' <summary>
    ''' Marks a job's points, transformations and job row as deleted using a LIKE filter, so
    ''' wildcards in the code widen the match. No AcceptChanges runs here: rows that were Added
    ''' vanish at once, while the others stay marked Deleted until a later AcceptChanges. There is
    ''' no Try, so errors reach the caller.
    ''' </summary>
    Friend Sub RimuoveLavoro(ByVal _Codice As String)
        Dim Filtro As String = "CodiceLavoro like '" & _Codice & "'"
        ' tabella PuntiTrattamento

        Dim DrArray As DataRow()
        Dim Dr As DataRow
        Dim J As Integer
        DrArray = DsCalcoli.PuntiTrattamentoCor.Select(Filtro)
        For J = 0 To DrArray.Length - 1
            Dr = DrArray(J)
            Dr.Delete()
        Next

        'Tabella Trasformazioni
        DrArray = DsCalcoli.TrasformazioneCor.Select(Filtro)
        For J = 0 To DrArray.Length - 1
            Dr = DrArray(J)
            Dr.Delete()
        Next

        DrArray = DsCalcoli.LavoroCor.Select(Filtro)
        For J = 0 To DrArray.Length - 1
            Dr = DrArray(J)
            Dr.Delete()
        Next
    End Sub

#End Region

#Region "SELEZIONE LAVORO CORRENTE E TRASFORMAZIONE CORRENTE E GESTIONE SALVATAGGI "


    ''' <summary>
    ''' Version for a ClsAmbiente_Impianto job; Visual Basic picks between this and the ClsLavoro
    ''' version by the argument's declared type, and both bodies do the same steps.
    ''' </summary>
    Friend Sub SalvaLavoro(ByRef _CodiceLavoro As String, ByVal ClasseLavoroCorrente As ClsAmbiente_Impianto)
        ' QUESTO CODICE LAVORO TRATTA I CODICI LAVORO=='NUOVO
        Dim CodiceNuovo As String = _CodiceLavoro
        If _CodiceLavoro = "NUOVO" Then
            If ClasseLavoroCorrente.CreaCodiceLavoro(CodiceNuovo) = False Then
                MsgBox("Codice Lavoro Non creato", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            ' CreaCodiceLavoro writes the new code into the job, not into its argument.
            CodiceNuovo = ClasseLavoroCorrente.CodiceLavoro
        End If

        Dim CodiceLavoroPrecedente As String = ClasseLavoroCorrente.CodiceLavoro

        ' CambiaCodiceLavoro gets the new and the previous code. The ByRef argument and the
        ' "Codice_Lavoro" status panel are then set to the new code.
        ClasseLavoroCorrente.CambiaCodiceLavoro(CodiceNuovo, CodiceLavoroPrecedente)
        _CodiceLavoro = CodiceNuovo

        MdiInizio.BarraStato.Panels("Codice_Lavoro").Text = CodiceNuovo

    End Sub

    ''' <summary>
    ''' Version for a ClsLavoro job; same steps as the ClsAmbiente_Impianto version.
    ''' </summary>
    Friend Sub SalvaLavoro(ByRef _CodiceLavoro As String, ByVal ClasseLavoroCorrente As ClsLavoro)
        Dim CodiceNuovo As String = _CodiceLavoro
        If _CodiceLavoro = "NUOVO" Then
            If ClasseLavoroCorrente.CreaCodiceLavoro(CodiceNuovo) = False Then
                MsgBox("Codice Lavoro Non creato", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            ' CreaCodiceLavoro writes the new code into the job, not into its argument.
            CodiceNuovo = ClasseLavoroCorrente.CodiceLavoro
        End If

        Dim CodiceLavoroPrecedente As String = ClasseLavoroCorrente.CodiceLavoro

        ClasseLavoroCorrente.CambiaCodiceLavoro(CodiceNuovo, CodiceLavoroPrecedente)
        _CodiceLavoro = CodiceNuovo

        MdiInizio.BarraStato.Panels("Codice_Lavoro").Text = CodiceNuovo

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Has no declared return type, so it returns Object holding a Boolean. It marks every
    ''' transformation of one type as deleted without accepting, so the deletions stay pending. An
    ''' empty type code only shows a message and returns False.
    ''' </summary>
    Friend Function AzzeraTipoTrasformazioneDatasetCor(Optional ByVal _CodiceCor As String = "")
        If _CodiceCor = "" Then
            MsgBox("Per eliminare tipo trasformazione, è necessario inserire il codice del tipo", MsgBoxStyle.Critical, "Errore")
            Return False
        End If
        Dim DrArray As DataRow()
        Try
            DrArray = DsCalcoli.TrasformazioneCor.Select("CodiceTipoTrasformazione = '" & _CodiceCor & "'")
            For J As Integer = 0 To DrArray.Length - 1
                Dim Dr As DataRow = DrArray(J)
                Dr.Delete()
            Next
        Catch ex As Exception
            MostraErrore(ex, "Elimina Trasformazione", "")
            Return False
        End Try
        Return True


    End Function

    ''' <summary>
    ''' Reports whether any table already has a row with this primary key; True means the code is
    ''' taken. Rows.Find throws when the table has no primary key, and nothing here catches it.
    ''' </summary>
    Private Function ControllaMemorizzazioneCodice(ByVal Tabella As DataTable, ByVal Codice As String) As Boolean

        ' Cerca un match esatto sulla chiave primaria

        Dim Prsn As DataRow = Tabella.Rows.Find(Codice)

        If Not (Prsn Is Nothing) Then

            ' il codice è già stato inserito, per cui la memorizzazione non è possibile

            Return True

        End If

        Return False


    End Function

    ''' <summary>
    ''' crea un lavoro ''NUOVO'', una trasformazione vuota 'NUOVA'
    ''' la trasformazione è collegata a codice 'NUOVOLAVORO'
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Carica_DsCalcoli_DatiLavoro() As Boolean

        ' carica valori di partenza
        ' Punto Interno e punto Esterno
        Dim Pa As ClsPuntoDiagramma
        Pa = New ClsPuntoDiagramma
        Pa.Temperatura(False) = 20
        Pa.UmiditaRelativa(True) = 50

        Dim Pb As ClsPuntoDiagramma
        Pb = New ClsPuntoDiagramma
        Pb.Etichetta(True) = "NNEST"
        Pb.Temperatura(False) = 4
        Pb.UmiditaRelativa(True) = 60

        ' L A V O R O 
        ' 
        ' Lavoro corrente 
        Dim Codice As String() = {"LAV001"}
        Dim Descrizione As String() = {"Lavoro generico no dati"}
        Dim Note As String() = {"Esempio calcolo di un calcolo di riscaldemanto invernale " & _
                                            "............... .............. ............... ................ "}
        Try

            For N As Integer = 0 To Codice.Count - 1
                ' Create o riscrive il codice.....
            Next
        Catch ex As Exception
            MostraErrore(ex, "Carica Dati", "")
            Return False
        End Try

        ' crea una nuova riga di trasformazione....
        Try

            Dim Dr As DataRow
            Dr = DsCalcoli.LavoroCor.NewRow
            ' ora crea i codici 
            Dr("CodiceLavoro") = Codice

        Catch ex As Exception
            MostraErrore(ex, "Aggiunge nuovo Lavoro al Dataset", "")

        End Try

        ' Errors while building the job row are shown but do not change the result; only a failure
        ' in the first block returns False.
        Return True
    End Function

    ''' <summary>
    ''' Lets the user pick a folder and writes DsMat.TipoDiagramma there as XML. The file is named
    ''' "DatiDiagramma" plus today's OLE Automation day number and has no extension; for a day
    ''' numbered 45000 it is "DatiDiagramma45000". Cancelling the dialog saves nothing, and so does
    ''' any TipoFile other than "XML".
    ''' </summary>
    Friend Sub SalvaTipoDiagramma(Optional ByVal TipoFile As String = "XML")

        'Salva Tipo di file

        Dim x As Date = Today.ToShortDateString
        Dim DataArchiviazione As String = "DatiDiagramma" & x.ToOADate.ToString
        Dim DirectoryattuAlmenteInUso As String = My.Application.Info.DirectoryPath
        Dim MyFileDialog As New FolderBrowserDialog()
        MyFileDialog.Description = "Scegliere la cartella di memorizzazione, file: " & DataArchiviazione
        MyFileDialog.SelectedPath = Windows.Forms.Application.StartupPath

        If MyFileDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then
            MsgBox("Salvataggio NON effettuato")
            Exit Sub
        End If

        DirectoryattuAlmenteInUso = MyFileDialog.SelectedPath

        If TipoFile = "XML" Then

            Try
                Dim NomeFileComplessivo As String = IO.Path.Combine(DirectoryattuAlmenteInUso, DataArchiviazione)
                DsMat.TipoDiagramma.WriteXml(NomeFileComplessivo)

            Catch ex As Exception
                MostraErrore(ex, "Salva in XML", "")

            End Try

        Else

        End If

    End Sub

    ''' <summary>
    ''' Loads diagram types from the file "DatiDiagramma", a relative path resolved against the
    ''' process's current directory. There is no Try, so a missing or malformed file raises an
    ''' exception to the caller.
    ''' </summary>
    Friend Sub LeggeTipoDiagramma(Optional ByVal TipoFile As String = "XML")

        'CREAZIONE LETTORE
        Dim settingsXml As New XmlReaderSettings()
        Dim letturaXml As XmlReader = XmlReader.Create("DatiDiagramma", settingsXml)

        ' The types read replace those in memory: the diagram code is unique in the table.
        DsMat.TipoDiagramma.Clear()
        DsMat.TipoDiagramma.ReadXml(letturaXml)


    End Sub


#Region "GESTIONE COLLEGAMENTI"

    ''' <summary>
    ''' lancia se possibile una form di collegamento punti
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CollegaPuntiTrasformazione(ByRef C_Trasformazione_Corrente As Object, _
                                     ByVal flagPunto1 As Boolean, _
                                     ByVal flagPunto2 As Boolean)

        ' Scelta records which locked points the user agreed to unlink: -1 none locked, 0 both, 1
        ' point 1, 2 point 2. Answering No to any prompt exits before anything is changed.
        Dim Scelta As Integer = -1
        Dim _TipodiTrasformazione As String

        ' ----------------------------------------------------------------------------------
        '               GESTIONE DEL PUNTO 1 &&& PUNTO 2
        ' ----------------------------------------------------------------------------------
        ' SBLOCCA I PUNTI prima di riaprirli allo scollegamento

        If C_Trasformazione_Corrente.Punto1.Bloccato = True And C_Trasformazione_Corrente.Punto2.Bloccato = True Then
            Dim MyChoice As Microsoft.VisualBasic.MsgBoxResult
            MyChoice = MsgBox("I punti 1 e 2  risultano collegati, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If MyChoice = MsgBoxResult.Yes Then
                Scelta = 0
            Else
                Exit Sub
            End If
        ElseIf C_Trasformazione_Corrente.Punto1.Bloccato = True Then
            Dim MyChoice As Microsoft.VisualBasic.MsgBoxResult
            MyChoice = MsgBox("Il punto 1 risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If MyChoice = MsgBoxResult.Yes Then
                Scelta = 1
            Else
                Exit Sub
            End If
        ElseIf C_Trasformazione_Corrente.Punto2.Bloccato = True Then
            Dim MyChoice As Microsoft.VisualBasic.MsgBoxResult
            MyChoice = MsgBox("Il punto 2 risulta collegato, è necessario eliminare il collegamento, Procedo?", MsgBoxStyle.YesNo, "Attenzione")
            If MyChoice = MsgBoxResult.Yes Then
                Scelta = 2
            Else
                Exit Sub
            End If

        End If

        ' --- --- --- --- ----  --- --- --- --- ----  --- --- --- --- ----  --- --- --- --- ----  --- --- --- --- ---- 
        '           CHIUDE LE LINEE PRECEDENTEMENTE COLLEGATE
        Select Case Scelta
            ' Case 0 appears in both Select blocks, so when both points are locked each is reset,
            ' unlocked and detached.
            Case 0, 1
                ' --- PUNTO 1 --- --- --- --- --- --- ---
                C_Trasformazione_Corrente.Punto1.AzzeraValoriForniti()
                C_Trasformazione_Corrente.Punto1.CodicePuntoCollegato = ""
                C_Trasformazione_Corrente.Punto1.Bloccato = False
                C_Trasformazione_Corrente.azzeracollegamento(C_Trasformazione_Corrente.Punto1.CodicePunto)
                CAV_PortateAria_Trasformazioni.ScollegaPunto(C_Trasformazione_Corrente.Punto1.codicepunto)
        End Select

        Select Case Scelta
            Case 0, 2
                ' --- PUNTO 2 --- --- --- --- --- --- ---
                C_Trasformazione_Corrente.Punto2.AzzeraValoriForniti()
                C_Trasformazione_Corrente.Punto2.CodicePuntoCollegato = ""
                C_Trasformazione_Corrente.Punto2.Bloccato = False
                C_Trasformazione_Corrente.azzeracollegamento(C_Trasformazione_Corrente.Punto2.CodicePunto)
                CAV_PortateAria_Trasformazioni.ScollegaPunto(C_Trasformazione_Corrente.Punto2.codicepunto)
        End Select

        ' Point 3 is detached from the air-flow object on every call, even when neither point 1
        ' nor point 2 was locked.
        CAV_PortateAria_Trasformazioni.ScollegaPunto(C_Trasformazione_Corrente.Punto3.codicepunto)

        '  VERIFICA IL TIPO DI TRASFORMAZIONE DA ESEGUIRE E SELEZIONA L'AUTOSCOLLEGAMENTO

        _TipodiTrasformazione = C_Trasformazione_Corrente.CodiceTipoTrasformazione

        ' lancia il collegamento automatico quando di tratta di miscelazione o di riscaldamento/estate esterno....
        ' senza intervento manuale
        If _TipodiTrasformazione = "MISC" OrElse _TipodiTrasformazione = "REAM" Then
            Dim MyChoice As Microsoft.VisualBasic.MsgBoxResult
            MyChoice = MsgBox("Collego in modo automatico?", MsgBoxStyle.YesNoCancel, "Attenzione")
            If MyChoice = MsgBoxResult.Yes Then
                CollegaAutomaticamentePunti(C_Trasformazione_Corrente)
                Exit Sub
            End If
        End If


        Dim Etichetta As String = C_Trasformazione_Corrente.TracciaBreve
        Dim _CodiceTrasformazioneCor As String = C_Trasformazione_Corrente.CodiceTrasformazione

        ' con questa form si crea collegamento tra punti di trasformazione e punti di trattamento
        ' il collegamento è per due punti (e tutti quelli successivi)
        FrmCollegaPunti.EtiChiamante.Text = Etichetta
        FrmCollegaPunti.ClasseCorrente = C_Trasformazione_Corrente
        FrmCollegaPunti.CodiceFiltro = _CodiceTrasformazioneCor
        FrmCollegaPunti.ShowDialog()

    End Sub

    ''' <summary>
    ''' Links transformation points to the stored internal point "PINT" and external point "PEST"
    ''' without the form. MISC needs both and binds point 1 to PINT and point 2 to PEST. REAM binds
    ''' point 1 to PINT, and REEE binds point 1 to PEST. Any other type changes nothing.
    ''' </summary>
    Private Sub CollegaAutomaticamentePunti(ByRef C_Trasformazione_Corrente As Object)
        ' collega in automatico il punto interno a questa trasformazione

        Dim _TipodiTrasformazione As String = C_Trasformazione_Corrente.CodiceTipoTrasformazione

        Dim DrInt As DataRow = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto("PINT")
        Dim DrEst As DataRow = DsCalcoli.PuntiTrattamentoCor.FindByCodicePunto("PEST")

        Select Case _TipodiTrasformazione
            Case "MISC"
                ' verifica la presenza dei due punti
                If DrInt Is Nothing Or DrEst Is Nothing Then
                    MsgBox("Necessario definire prima i punti INTERNO ed ESTERNO", MsgBoxStyle.Exclamation, "Attenzione")
                    Exit Sub
                End If
                Try
                    ' Provided values are cleared before linking, and Bloccato is set to True,
                    ' which makes CollegaPuntiTrasformazione ask before unlinking on its next
                    ' call.
                    C_Trasformazione_Corrente.Punto1.AzzeraValoriForniti()
                    C_Trasformazione_Corrente.Punto1.CodicePuntoCollegato = "PINT"
                    C_Trasformazione_Corrente.Punto1.Bloccato = True

                    C_Trasformazione_Corrente.Punto2.AzzeraValoriForniti()
                    C_Trasformazione_Corrente.Punto2.CodicePuntoCollegato = "PEST"
                    C_Trasformazione_Corrente.Punto2.Bloccato = True
                Catch ex As Exception
                    MostraErrore(ex, "Collega PUnti", "")
                End Try

            Case "REAM"

                If DrInt Is Nothing Then
                    ' il punto esterno è già stato definito, nel caso di un già scelto est/ragg. può essere utilizzato
                    MsgBox("Necessario definire prima il punto INTERNO", MsgBoxStyle.Exclamation, "Attenzione")
                    Exit Sub
                End If
                Try
                    ' verifica la presenza del punto interno
                    C_Trasformazione_Corrente.Punto1.AzzeraValoriForniti()
                    C_Trasformazione_Corrente.Punto1.CodicePuntoCollegato = "PINT"
                    C_Trasformazione_Corrente.Punto1.Bloccato = True
                Catch ex As Exception
                    MostraErrore(ex, "Collega PUnti", "")
                End Try
            Case "REEE"
                If DrEst Is Nothing Then
                    ' verifica la presenza del punto esterno, nel  caso di un già scelto Interno / Rag può essere utilizzato
                    MsgBox("IL punto Esterno non è stato ancora definito", MsgBoxStyle.Exclamation, "Attenzione")
                    Exit Sub
                End If
                Try
                    C_Trasformazione_Corrente.Punto1.AzzeraValoriForniti()
                    C_Trasformazione_Corrente.Punto1.CodicePuntoCollegato = "PEST"
                    C_Trasformazione_Corrente.Punto1.Bloccato = True
                Catch ex As Exception
                    MostraErrore(ex, "Collega PUnti", "")
                End Try


        End Select

    End Sub

#End Region

#Region "RICALCOLO PROGETTO"


    ''' ------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' un progetto corrente può essere ricalcolato se esiste ed è stato definito il territorio ed il lavoro ,....
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function RicalcoloProgettoCor() As Boolean

        ' preliminarmente viene ricalcolata la zona.....

        Try
            ' Only the zone is recalculated. If no current project exists, the resulting exception
            ' is reported and the function returns False.
            CAV_ProgettoCor.ZonaCor.CalcolaZona()

            Return True
        Catch ex As Exception
            MostraErrore(ex, "Ricalcolo Progetto Corrente", "")

            ' le trasformazioni complesse non vengono aggiunte al progetto persistente ma vengono calcolate in fase dis tampa e salvataggio
        End Try

        Return False

    End Function

#End Region


End Module
