Public Class ClsZona
    ''' <summary>
    ''' Questa classe definisce tutti i parametri della zona da climatizzare. 
    ''' Ad ogni passo applicativo viene verificata la coerenza del dato utile per il passo esecutivo
    ''' </summary>
    ''' <remarks></remarks>

    Public ValoreErrato As Integer = -2000 '' usato per segnalare errori sui dati
    Friend DatoErrore_Routine As String = "Progetto Corrente" '' usato per segnalare errori sui dati
    Private _DatoErrore_Routine As String = "Progetto Corrente" '' usato per segnalare errori sui dati
    Friend DatoErrore As String = ""

    Friend CalcoloEffettuato As Boolean = False '' indicatore di avvenuto calcolo

    Friend CodiceProgetto As String = ""
    Friend Descrizione As String = ""

    Friend PuntoINT As New ClsPuntoDiagramma '' Punto Interno
    Friend PuntoEST As New ClsPuntoDiagramma '' Punto Esterno

    Friend PuntoESTEstate As New ClsPuntoDiagramma '' Punto Esterno estate
    Friend PuntoESTInverno As New ClsPuntoDiagramma '' Punto Esterno inverno


    Friend TabAmbienti As DataTable
    Friend TabTrasformazione_Multipla As DataTable

    Public C_ImpiantoBase As ClsImpiantoBase '' Classe impianto di trattamento aria di base
    Public C_Impianto As ClsCalcoloImpianto '' Classe impianto di trattamento aria
    Friend C_Batteria As New ClsBatteriaRaffreddamento '' Classe Batteria di Raffreddamento aria

    Friend C_Portate As New ClsPortateAria_Zona '' Classe portate aria 

    Private _CodiceZona As String = "Z00"
    Public ReadOnly Property CodiceZona() As String
        Get
            Return _CodiceZona
        End Get
    End Property

    Friend FlagPeriodo As String = ""
    ''' <summary>
    ''' Unset readings hold the ValoreErrato sentinel, -2000. Writes and checks treat a value as
    ''' present only when it is greater than that sentinel.
    ''' </summary>
    Private _te_EST As Single = ValoreErrato
    ''' <summary>
    ''' Specifica la temperatura esterna estiva per la zona
    ''' </summary>
    ''' <param name="EffettuaRicalcolo"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TemperaturaEsternaEstate(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _te_EST
        End Get
        Set(ByVal value As Single)
            _te_EST = value
            ' The value is always stored. The point is recomputed only when EffettuaRicalcolo is
            ' True, and CalcoloEffettuato then takes that result.
            If Not EffettuaRicalcolo Then Exit Property
            CalcoloEffettuato = PuntoESTEstate.RicalcolaValoriPunto()
        End Set
    End Property
    Private _URe_EST As Single = ValoreErrato
    ''' <summary>
    ''' Specifica l'umidità relativa esterna estiva per la zona
    ''' </summary>
    ''' <param name="EffettuaRicalcolo"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UmiditaRelativaEsternaEstate(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _URe_EST
        End Get
        Set(ByVal value As Single)
            _URe_EST = value
            If Not EffettuaRicalcolo Then Exit Property
            CalcoloEffettuato = PuntoESTEstate.RicalcolaValoriPunto()
        End Set
    End Property
    Private _te_INV As Single = ValoreErrato
    ''' <summary>
    ''' Specifica la temperatura esterna invernale per la zona
    ''' </summary>
    ''' <param name="EffettuaRicalcolo"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TemperaturaEsternaInverno(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _te_INV
        End Get
        Set(ByVal value As Single)
            _te_INV = value
            If Not EffettuaRicalcolo Then Exit Property
            ' The winter setters recompute PuntoESTInverno, the summer ones PuntoESTEstate.
            CalcoloEffettuato = PuntoESTInverno.RicalcolaValoriPunto()
        End Set
    End Property
    Private _URe_INV As Single = ValoreErrato
    ''' <summary>
    ''' Specifica l'umidità relativa esterna invernale per la zona
    ''' </summary>
    ''' <param name="EffettuaRicalcolo"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UmiditaRelativaEsternaInverno(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _URe_INV
        End Get
        Set(ByVal value As Single)
            _URe_INV = value
            If Not EffettuaRicalcolo Then Exit Property
            CalcoloEffettuato = PuntoESTInverno.RicalcolaValoriPunto()
        End Set
    End Property
    ''' <summary>
    ''' Takes the first code from Z001 up to Z999 that is not yet a key of the Zone table and stores
    ''' it in _CodiceZona. For example, 7 gives Z007, 42 gives Z042 and 123 gives Z123.
    ''' </summary>
    Friend Function CreaCodiceZona(ByRef CodiceZona As String) As Boolean
        ''crea il codice per la zona corrente
        Dim ind As Integer = 0
        Dim tmpCod As String = ""
        While True
            ind += 1
            If ind <= 9 Then
                tmpCod = "Z00" & ind.ToString.Trim
            ElseIf ind <= 99 Then
                tmpCod = "Z0" & ind.ToString.Trim
            ElseIf ind <= 999 Then
                tmpCod = "Z" & ind.ToString.Trim
            End If
            If ControllaMemorizzazioneZona(tmpCod) = False Then
                _CodiceZona = tmpCod
                CreaCodiceZona = True
                Exit While
            End If
            ' When all 999 codes are taken, _CodiceZona is left untouched and False is returned.
            If ind > 999 Then
                CreaCodiceZona = False
                Exit While
            End If
        End While
    End Function
    Private DataCreazione As Date
    Private _TempIm As Single = ValoreErrato
    ''' <summary>
    ''' Specifica la temperatura di immissione dell'aria trattata al termine del processo di trattamento aria (Raffreddamento, Riscaldamento, Ecc ..)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TemperaturaImmissione(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _TempIm
        End Get
        Set(ByVal value As Single)
            _TempIm = value
            If Not EffettuaRicalcolo Then Exit Property
            ' With EffettuaRicalcolo set, a change of supply temperature reruns the whole zone
            ' calculation.
            CalcoloEffettuato = CalcolaZona()
        End Set
    End Property
  
    ''' <summary>
    ''' These totals stay at the sentinel until CalcolaTotali or AzzeraDati sets them.
    ''' </summary>
    Friend PotenzaLatente As Single = ValoreErrato
    Friend PotenzaSensibile As Single = ValoreErrato
    Friend PotenzaTotale As Single = ValoreErrato
    Friend VolumeZona As Single = ValoreErrato
    Friend SuperficieZona As Single = ValoreErrato
    Friend FattoreTermico As Single = ValoreErrato
    Friend PercentualeRicambio As Single = ValoreErrato
    Friend PercentualeRicircolo As Single = ValoreErrato
    Friend PortataTotale As Single = ValoreErrato
    Friend PortataRicambio As Single = ValoreErrato 'portata aria di rinnovo
    Friend NomeUMTotale As String = ""
    Friend PortataTotaleMassica As Single = ValoreErrato
    Friend PortataRicambioMassica As Single = ValoreErrato

    Friend Cod_UM_PortataTotale As String = "" '' codice dell'unità di misura della portata totale
    Friend Cod_UM_PortataRicambio As String = "" '' codice dell'unità di misura della portata di ricambio

    Friend ti_EST As Single = ValoreErrato
    Friend URi_EST As Single = ValoreErrato
    Friend ti_INV As Single = ValoreErrato
    Friend URi_INV As Single = ValoreErrato
    ''' <summary>
    ''' Specifica la minima temperatura di immissione dell'aria trattata tra tutti gli ambienti della zona
    ''' </summary>
    ''' <remarks></remarks>
    Friend TempIm As Single = ValoreErrato
    Friend NumeroRicambiAria As Single = 0
    ''' <summary>
    ''' **** Inizializza tutti i dati relativi alla zona di progetto ****	
    ''' </summary>
    ''' <param name="_CodiceProgetto">
    ''' </param>
    ''' <param name="_Codice">
    ''' </param>
    ''' <remarks>
    ''' Inizializza tutti i dati relativi alla zona di progetto ****	
    ''' Inizializza tutte le tabelle e carica quelle esistenti nel database del progetto.****	
    ''' Verifica che tuti i dati esistano in corrispondenza con quelli della sottomaschera della maschera dei progetti termici
    ''' </remarks>
    Public Sub New(ByVal _CodiceProgetto As String, Optional ByVal _Codice As String = "")
        ' The field refers to the project dataset's table itself, so rows added through the zone
        ' land in the dataset.
        TabTrasformazione_Multipla = VbAvvioPsicrometrico.DsProgettoCor.TabTrasformazione_Multipla

        Select Case _Codice
            Case "" '' crea la nuova zona e ne attribuisce un codice
                ' An empty code loads the first stored zone and leaves the constructor. A new code
                ' is made only when the table is empty or the read fails.
                If LeggeZonaCorrente("") = False Then
                    ' se non esistono progetti termici crea un progetto termico nuovo
                    _CodiceZona = ""
                    CreaCodiceZona(_CodiceZona)
                    ' Generated codes are always four characters. A code of any other length means
                    ' no free code was found.
                    If Not _CodiceZona.Length = 4 Then
                        MsgBox("Il codice della Zona Termica  corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Zona Termica")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Case "NUOVA" '' crea la nuova zona e ne attribuisce un codice
                CreaCodiceZona(_CodiceZona)
                ' Here a failed search leaves the initial "Z00", whose length of three triggers
                ' the message.
                If Not _CodiceZona.Length = 4 Then
                    MsgBox("Il codice della Zona Termica  corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Zona Termica")
                    Exit Sub
                End If
            Case Else '' ipotizza che venga specificato un codice zona in ingresso
                _CodiceZona = _Codice
                If Not LeggeZonaCorrente(_Codice) Then
                    MsgBox("Il codice della zona corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Zona Termica")
                End If
                ' Loaded zones leave before the defaults below, so only new zones get them.
                Exit Sub
        End Select

        ' Keeps a project code already read from a zone row.
        If CodiceProgetto = "" Then CodiceProgetto = _CodiceProgetto
        Descrizione = "Zona Corrente : nuova  zona  " & CodiceZona
        ' Default outdoor design conditions for a new zone: 35 °C and 50 % in summer, 2 °C and 40
        ' % in winter.
        _te_EST = 35
        _URe_EST = 50
        _te_INV = 2
        _URe_INV = 40

    End Sub
    ''' <summary>
    ''' crea la tabella utilizzata per la creazione del systema di trasformazione multipla della zona corrente
    ''' La tabella ha gli stessi campi della tabella TabTrasfromazione_Multipla
    ''' che nascerà dall'ampliamento e dall'aggiornamento della corrispondente tabella
    ''' del programma Abak
    ''' </summary>
    Private Sub AbakCreaTabellaTrasformazione()
        Try
            ' Columns are added to the shared dataset table. If the table already has these names,
            ' Columns.Add throws and the error is only shown.
            Dim Tabella As DataTable = TabTrasformazione_Multipla
            Dim ColCodTrasfMult As New DataColumn("CodiceTrasf_Multipla")
            With ColCodTrasfMult
                .DataType = System.Type.GetType("System.String")
                .Caption = "Codice Trasformazione Multipla"
            End With
            Tabella.Columns.Add(ColCodTrasfMult)
            Dim ColCodTipoTrasf As New DataColumn("CodiceTipoTrasformazione")
            With ColCodTipoTrasf
                .DataType = System.Type.GetType("System.String")
                .Caption = "Codice Trasformazione Multipla"
                .MaxLength = 5
            End With
            Tabella.Columns.Add(ColCodTipoTrasf)
            Dim ColDescTrasf As New DataColumn("Descrizione")
            With ColDescTrasf
                .DataType = System.Type.GetType("System.String")
                .Caption = "Descrizione"
                .MaxLength = 150
            End With
            Tabella.Columns.Add(ColDescTrasf)
            Tabella = Nothing
        Catch ex As Exception
            MostraErrore(ex, "", "Creatabella")
        End Try
    End Sub
    Private Function ControllaMemorizzazioneZona(ByVal _Codice As String) As Boolean
        '' controlla se la zona è già memorizzata nel database
        Dim Criterio As String = _Codice
        ' Rows.Find matches on the Zone table's primary key and throws if the table has none.
        Dim Row As DataRow = VbAvvioPsicrometrico.DsProgettoCor.Zone.Rows.Find(Criterio)

        If Not Row Is Nothing Then
            Return True
        Else
            Return False
        End If
    End Function
    Friend Function MemorizzaZonaCorrente() As Boolean
        '' Memorizza la zona Corrente
        Dim tmpCod As String = CodiceProgetto
        Dim Row As DataRow
        Dim Aggiungi As Boolean = False
        ' An existing row is updated in place. A new row enters the table only after every field
        ' has been set, so a failed assignment never leaves a half-filled row.
        If ControllaMemorizzazioneZona(_CodiceZona) Then
            Row = VbAvvioPsicrometrico.DsProgettoCor.Zone.Rows.Find(_CodiceZona)
        Else
            Row = VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").NewRow
            Row("CodiceZona") = CodiceZona
            Row("CodiceProgetto") = CodiceProgetto
            Aggiungi = True
        End If
        Try
            ' An empty description leaves the stored description of an existing row unchanged.
            If Descrizione.Length > 0 Then Row("Descrizione") = Descrizione
            If _te_EST > ValoreErrato Then
                Row("TemperaturaEstiva") = _te_EST
            Else
                Row("TemperaturaEstiva") = DBNull.Value
            End If
            ' Unset readings other than the summer temperature leave the row's previous value
            ' unchanged.
            If _URe_EST > ValoreErrato Then Row("UmiditaRelativaEstiva") = _URe_EST
            If _te_INV > ValoreErrato Then Row("TemperaturaInverno") = _te_INV
            If _URe_INV > ValoreErrato Then Row("UmiditaRelativaInverno") = _URe_INV
            ' The creation date is overwritten with today on every save.
            Row("DataCreazione") = Today()
            If Aggiungi Then VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").Rows.Add(Row)
            Return True
        Catch ex As Exception
            Call MostraErrore(ex, "Memorizza Progetto corrente, codice: " & CodiceProgetto.ToString, "")
            Return False
        End Try
    End Function
    Private Function ControllaMemorizzazioneZonaCorrente(ByVal _Codice As String) As Boolean
        '' controlla se la zona è già memorizzata nel database
        Try
            ' Unlike ControllaMemorizzazioneZona, any exception here is shown and reported as "not
            ' stored".
            Dim Row As DataRow = VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").Rows.Find(_Codice)

            If Not Row Is Nothing Then
                Return True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Controlla Codice Progetto", "")
        End Try
        Return False

    End Function
    Friend Function LeggeZonaCorrente(Optional ByVal _Codice As String = "") As Boolean
        ''Legge il progetto di cui è specificato il codice in quella di defaul e lo carica in quello corrente.
        ''il valore di default di _Codice è "" indica che viene caricato il progetto corrente
        ''carica anche tutte le tabelle del progetto corrente
        If VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").Rows.Count = 0 Then Return False

        Dim rwProgetto As DataRow
        If _Codice = "" Then
            ' With no code, the first row of the table is read, whatever zone is current.
            rwProgetto = VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").Rows(0)
        Else
            ' verifica se il codice della zona di default precedentemente confermato è memorizzato nel database delle zone di default
            ' e in questo caso memorizza quella corrente
            If ControllaMemorizzazioneZona(_Codice) Then
                rwProgetto = VbAvvioPsicrometrico.DsProgettoCor.Tables("Zone").Rows.Find(_Codice)
            Else
                MsgBox("Codice Zona Non Trovato", MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If
        End If
        Try
            CodiceProgetto = rwProgetto("CodiceProgetto")
            _CodiceZona = rwProgetto("CodiceZona")
            ' A null description or creation date makes the conversion throw. Fields read before
            ' it keep their new values and False is returned.
            Descrizione = rwProgetto("Descrizione")
            ' Null columns map back to the sentinel, matching the way unset values are skipped on
            ' save.
            If Not rwProgetto.IsNull("TemperaturaEstiva") Then
                _te_EST = rwProgetto("TemperaturaEstiva")
            Else
                _te_EST = ValoreErrato
            End If
            If Not rwProgetto.IsNull("UmiditaRelativaEstiva") Then
                _URe_EST = rwProgetto("UmiditaRelativaEstiva")
            Else
                _URe_EST = ValoreErrato
            End If
            If Not rwProgetto.IsNull("TemperaturaInverno") Then
                _te_INV = rwProgetto("TemperaturaInverno")
            Else
                _te_INV = ValoreErrato
            End If
            If Not rwProgetto.IsNull("UmiditaRelativaInverno") Then
                _URe_INV = rwProgetto("UmiditaRelativaInverno")
            Else
                _URe_INV = ValoreErrato
            End If
            DataCreazione = rwProgetto("DataCreazione")
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Lettura Zona termica corrente, codice: " & CodiceZona.ToString, "")
        End Try
        Return False
    End Function
    Friend Function CancellaZonaCor(Optional ByVal _CodiceCor As String = "") As Boolean
        If _CodiceCor = "" Then
            Return False
        Else
            Try
                Dim rowZoneCor() As DataRow = VbAvvioPsicrometrico.DsProgettoCor.Zone.Select("CodiceZona = '" & _CodiceCor & "'")
                For Each row As DataRow In rowZoneCor
                    ' Rows added since the last AcceptChanges are removed at once; the others are
                    ' only marked Deleted.
                    row.Delete()
                Next
            Catch ex As Exception
                DatoErrore = "Errore nella cancellazione della zona"
                Return False
            End Try
            ' True is also returned when no row matched the code.
            Return True
        End If
    End Function
    
    Friend Sub AzzeraDati()
        ' serve per azzerare i dati degli ambienti di progetto 
        PotenzaLatente = 0
        PotenzaSensibile = 0
        PotenzaTotale = 0
        PortataTotaleMassica = 0
        PortataRicambioMassica = 0

        VolumeZona = 0
        SuperficieZona = 0
        FattoreTermico = 0

        Cod_UM_PortataTotale = ""
        Cod_UM_PortataRicambio = ""
        PortataTotale = 0
        PortataRicambio = 0
    End Sub
    Friend Function CalcolaTotali() As Boolean
        ''questa procedura calcola e riporta in alcune variabili di Progettocorrente i
        ''totali necessari ai calcoli successivi

        Dim TabAmb As DataTable = VbAvvioPsicrometrico.DsProgettoCor.Ambienti
        Dim Filtro_Criterio_Zona As String = "CodiceZona = '" & CodiceZona & "'"
        Dim RowAmb_Zona() As DataRow = _
            VbAvvioPsicrometrico.DsProgettoCor.Ambienti.Select(Filtro_Criterio_Zona)
        ' With no rooms in the zone, False is returned and the previous totals stay.
        If Not RowAmb_Zona.Length > 0 Then Return False
        Try
            ' A sum over only null cells yields DBNull; its conversion throws and ends in
            ' ShowError.
            PotenzaLatente = TabAmb.Compute("Sum(PotLat)", Filtro_Criterio_Zona)
            PotenzaSensibile = TabAmb.Compute("Sum(PotSens)", Filtro_Criterio_Zona)
            PotenzaTotale = TabAmb.Compute("Sum(PotTot)", Filtro_Criterio_Zona)
            VolumeZona = TabAmb.Compute("Sum(VolAmb)", Filtro_Criterio_Zona)
            SuperficieZona = TabAmb.Compute("Sum(SupAmb)", Filtro_Criterio_Zona)

            PortataRicambioMassica = TabAmb.Compute("Sum(PortAriaRicaMassica)", Filtro_Criterio_Zona)

            C_Portate.C_Ricambio.CodiceUM(True) = Cod_UM_PortataRicambio
            C_Portate.C_Ricambio.Valore_Massico(True) = PortataRicambioMassica

            PortataRicambio = C_Portate.C_Ricambio.Valore_Calcolato
            ' The air change count is this flow times 3600 over the volume, for example 0.5 × 3600
            ' / 900 = 2. A zero volume gives Infinity, not an exception.
            Dim Portata_Volumetrica_Unitaria As Single = C_Portate.C_Ricambio.Volumetrica_Unitaria
            '' questo risultato viene trasmesso all'impianto generale e di zona
            NumeroRicambiAria = Portata_Volumetrica_Unitaria * 3600 / VolumeZona
            ' With a zero total load this Single division gives NaN or Infinity instead of
            ' throwing.
            FattoreTermico = PotenzaSensibile / PotenzaTotale
            '' calcola la minima temperatura di immissione dell'aria trattata tra tutti gli ambienti della zona
            Try
                ' Only rooms with a positive supply temperature count. If there are none, Min
                ' yields DBNull, the conversion throws, and the sentinel is kept.
                TempIm = TabAmb.Compute("Min(TempIm)", Filtro_Criterio_Zona & " and TempIm > 0")
            Catch ex As Exception
                TempIm = ValoreErrato

            End Try
                
            Return True
        Catch
            Call ShowError()
        End Try
        Return False
    End Function
    Friend Function RicalcolaZona() As Boolean
        CalcoloEffettuato = CalcolaZona()
        Return CalcoloEffettuato
    End Function
    Friend Function CalcolaZona() As Boolean
        ''procedura preparata per calcolare tutti dati della zona
        Dim Esito As Boolean = False

        Dim percorso As String = ""
        Dim ind As Short = 0
        MsgBar(percorso, ind)
        ' Clears the messages of earlier runs before new ones are added.
        TabDatiErrori.Clear() ''necessario per cancellare tutte le segnalazioni di errore 
        ' A False result here does not stop the calculation; the totals from before are used.
        CalcolaTotali()
        PuntoINT.LeggeDatiPunto("PINT")
        PuntoEST.LeggeDatiPunto("PEST")
        PuntoINT.RicalcolaValoriPunto()
        PuntoEST.RicalcolaValoriPunto()
        If PuntoEST.CalcoloEffettuato = False Or PuntoINT.CalcoloEffettuato = False Then
            DatoErrore = "Errore. I punti interno ed esterno devono essere definiti"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Return False
        End If
        ti_EST = PuntoINT.T
        URi_EST = PuntoINT.UR100
        C_ImpiantoBase = Nothing
        ' A fresh base plant, with new flow objects, is built on every run, so nothing carries
        ' over from the previous calculation.
        C_ImpiantoBase = New ClsImpiantoBase
        ''inizializza quella disponibile
        ''prepara l'oggetto

        C_ImpiantoBase.C_PortataRicambio = New ClsPortata_Punto
        C_ImpiantoBase.C_PortataTotale = New ClsPortata_Punto


        ' Zone and project codes come from the project's current zone, not from this object.
        C_ImpiantoBase.CodiceZona = CAV_ProgettoCor.ZonaCor.CodiceZona
        C_ImpiantoBase.CodiceImpianto = CAV_ProgettoCor.CodiceProgetto


        '' con dati di progetto
        C_ImpiantoBase.PuntoINT = PuntoINT
        C_ImpiantoBase.PuntoEST = PuntoEST
        C_ImpiantoBase.PotLat = PotenzaLatente
        C_ImpiantoBase.PotSens = PotenzaSensibile
        C_ImpiantoBase.VolAmb = VolumeZona
        C_ImpiantoBase.TempIm = TempIm
        C_ImpiantoBase.CodiceUM_PortataRicambio = C_Portate.C_Ricambio.CodiceUM(True)
        C_ImpiantoBase.PortAriaRica = PortataRicambioMassica
        ' Both flow unit codes are taken from the fresh-air flow.
        C_ImpiantoBase.CodiceUM_PortataTotale = C_Portate.C_Ricambio.CodiceUM(True)


        ' A supply temperature set through TemperaturaImmissione overrides the rooms' minimum.
        If _TempIm > ValoreErrato Then C_ImpiantoBase.TempIm = _TempIm
        Call C_ImpiantoBase.RicalcolaImpianto()
        ' The unit code is applied after the plant is computed, before the value is read in that
        ' unit.
        C_ImpiantoBase.C_PortataTotale.CodiceUM(True) = C_Portate.C_Ricambio.CodiceUM(True)
        PortataTotale = C_ImpiantoBase.C_PortataTotale.Valore_Calcolato
        NomeUMTotale = "[" + C_ImpiantoBase.C_PortataTotale.NomeUM + "]"
        ' C_Totale and the base plant's total flow become one shared object.
        C_Portate.C_Totale = C_ImpiantoBase.C_PortataTotale

        ' The flows above are updated even when the base calculation failed.
        If C_ImpiantoBase.CalcoloEffettuato = False Then
            DatoErrore = C_ImpiantoBase.DatoErrore
            Return False
        End If
        ' The total mass flow must be at least the fresh-air mass flow.
        If C_ImpiantoBase.C_PortataTotale.Valore_Massico(True) < C_Portate.C_Ricambio.Valore_Massico(True) Then
            DatoErrore = "La portata totale è inferiore alla portata di ricambio"
            AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
            Return False
        End If

        C_Impianto = Nothing
        C_Impianto = New ClsCalcoloImpianto
        C_Impianto.TabTrasformazioni = TabTrasformazione_Multipla
        C_Impianto.CodiceZona = CAV_ProgettoCor.ZonaCor.CodiceZona
        C_Impianto.CodiceImpianto = CAV_ProgettoCor.CodiceProgetto
        ' The treatment plant runs along the base plant's operating line, from Punto1 to Punto2.
        C_Impianto.PuntoFinale = C_ImpiantoBase.C_RettaEsercizio.Punto2
        C_Impianto.PuntoIniziale = C_ImpiantoBase.C_RettaEsercizio.Punto1
        ' The cooling coil object is shared with the plant, not copied.
        C_Impianto.C_Batteria = C_Batteria

        C_Impianto.RicalcolaImpianto()

        ' True is returned whatever the treatment plant calculation yields.
        Return True

    End Function
End Class
