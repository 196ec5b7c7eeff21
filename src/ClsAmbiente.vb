''' <summary>
''' ClsAmbiente
''' <list type="bullet">
'''    <item>Gestisce gli ambienti. </item>
'''    <item>Calcola, dati 2 parametri, la portata massica di aria esterna da immettere in ambiente 
'''    per ricambio aria occorrente</item>
''' </list>
''' </summary>
''' <remarks>I 2 parametri inseribili sono tra: VolumeAmbiente, 
''' Ricambio d'aria orario (kg/s),Ricambi d'aria orario espressi in m&#179;/h 
''' , numero intero di Ricambi d'aria orario, 
''' Percenuale ricambio d'aria in ambiente.</remarks>
Public Class ClsAmbiente

#Region "Dichiarazione Variabili"
    '******************************Dichiarazioni*************************
    Const cpv As Single = 1.875 'Calore specifico del vapor d'acqua a pressione costante (kJ/kg/K) 
    ''' <summary>
    ''' Used with cpv in TrovaPuntidaFattoreTermicoAmbiente as the denominator term Hvs + cpv·T. At
    ''' T = 26 °C this is 2500 + 1.875 × 26 = 2548.75.
    ''' </summary>
    Const cpa As Single = 1.006 ' (kJ/kgda/K)
    Const Hvs As Single = 2500 'Calore latente di vaporizzazione
    ''' <summary>
    ''' Sentinel for "not given". Every supplied or calculated quantity starts at this value, and
    ''' the code treats a value as known only when it is greater than it. It is copied into PuntoINT
    ''' so the point uses the same convention.
    ''' </summary>
    Public ValoreErrato As Integer = -2000

    ''' <summary>
    ''' Passed to AggiungiDatoErrore as the routine name, so messages from this class carry the tag
    ''' "Ambiente".
    ''' </summary>
    Friend DatoErrore_Routine As String = "Ambiente"  'Usato per aggiungere dati all'Errore
    Private _DatoErrore_Routine As String = "Ambiente"  'Usato per aggiungere dati all'Errore
    Friend DatoErrore As String = ""

    ''' <summary>
    ''' Set to True only at the end of a successful CalcolaAmbiente. SalvaAmbiente and
    ''' MemorizzaAmbienteCorrente refuse to write while it is False.
    ''' </summary>
    Friend CalcoloEffettuato As Boolean = False

    Public TracciaBreve As String = "Ambiente Corrente  "  'Testo
    Public Traccia As String = ""   'Testo
    Public Descrizione As String = "" 'Testo

    ''' <summary>
    ''' Stored rows are not read through this field. Lookups and writes go through
    ''' VbAvvioPsicrometrico.DsProgettoCor.
    ''' </summary>
    Friend TabellaAmbienti As DataTable
    Friend CodiceProgetto As String = ""
    Friend CodiceZona As String = ""
    ''' <summary>
    ''' Rebuilt from scratch on each CalcolaAmbiente run from _TempInt, _URInt, _Quota and the total
    ''' flow unit.
    ''' </summary>
    Public PuntoINT As ClsPuntoDiagramma  'Punto all'interno dell'Ambiente

    ''' <summary>
    ''' Holds the air-change flow in the unit _CodiceUM_PortataRicambio. It is Nothing until
    ''' CalcolaAmbiente gets past the power checks.
    ''' </summary>
    Friend C_PortataRicambio As ClsPortata_Punto
    Friend C_Potenze As ClsDatiPotenze

    Private _CodiceAmbiente As String = ""
    Private _CK_Dati_Calcolo As String = ""
    ''' <summary>
    ''' Underscored fields hold the values supplied by the user or read from the row. The same-named
    ''' fields without the underscore hold values derived by CalcolaAmbiente.
    ''' </summary>
    Private _TempInt As Single = ValoreErrato 'Temperatura interna in gradi centigradi
    Private _URInt As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato
    Private _PotLat As Single = ValoreErrato
    Private _PotSens As Single = ValoreErrato

    ''' <summary>
    ''' Altitude passed to PuntoINT.Quota and written to the Quota column by AggiornaValoriForniti.
    ''' </summary>
    Private _Quota As Integer = 0

    ''' <summary>
    ''' Unit code for the total flow, used for PuntoINT.Portata and stored in
    ''' CodiceUnMisPortataTotale.
    ''' </summary>
    Private _CodiceUM_Portata As String = "kgs"        'Codice unità di misura
    Private _NomeUM_Portata As String         'Testo Breve Unità di Misura
    Private _Tipo_Portata As String          'Tipo unità di misura (M , C , F )
    Private _Cost_Trasf_UM_Portata As Single 'Costante di trasformazione all'unità di misura del S.I (kg/s)


    ''' <summary>
    ''' Unit code for the air-change flow. It becomes C_PortataRicambio.CodiceUM, so PortAriaRica is
    ''' expressed in this unit.
    ''' </summary>
    Private _CodiceUM_PortataRicambio As String = "kgs"        'Codice unità di misura
    Private _NomeUM_PortataRicambio As String         'Testo Breve Unità di Misura
    Private _Tipo_PortataRicambio As String          'Tipo unità di misura (M , C , F )
    Private _Cost_Trasf_UM_PortataRicambio As Single

    Private _Q1 As Single = ValoreErrato 'Quantità in S.I.
    Private _Q2 As Single = ValoreErrato
    Friend PotLat As Single = ValoreErrato 'Potenza Latente
    Friend PotSens As Single = ValoreErrato 'Potenza sensibile
    Friend PotTot As Single = ValoreErrato 'Potenza totale
    Friend FatTer As Single = ValoreErrato 'Fattore Termico 
    Friend TempIm As Single = ValoreErrato 'Temperatura immissione
    Private _SupAmb As Single = ValoreErrato 'Superficie Ambiente
    Private _VolAmb As Single = ValoreErrato
    Private _PercRicaOra As Single = ValoreErrato 'Percentuale Ricambio Orario

    Private _PortAriaTot As Single = ValoreErrato
    Private _PortAriaRica As Single = ValoreErrato

    ''' <summary>
    ''' Working copy of the hourly air changes. The pair VolAmb × NumRicambioAriaOra = m³/h links
    ''' volume, air changes and flow in Aggiorna_VolAmb_NumRicambioAriaOra_PortAriaRica.
    ''' </summary>
    Friend NumRicambioAriaOra As Single = ValoreErrato
    Private _NumRicambioAriaOra As Single = ValoreErrato 'Ricambi Aria Orario
    Private _TempIm As Single = ValoreErrato

    'Singoli da Salvare

    Friend PercRiciOra As Single = ValoreErrato
    Friend PercRicaOra As Single = ValoreErrato
    Friend VolAmb As Single = ValoreErrato
    Friend SupAmb As Single = ValoreErrato
    Friend PortAriaTot As Single = ValoreErrato
    Friend PortAriaRica As Single = ValoreErrato
    ''' <summary>
    ''' Mass flow taken from C_PortataRicambio.Massica_Unitaria after the air-change calculation,
    ''' and stored in the PortAriaRicaMassica column.
    ''' </summary>
    Friend PortAriaTotMassica As Single = ValoreErrato
    Friend PortAriaRicaMassica As Single = ValoreErrato

    ''' <summary>
    ''' Temperature of the saturated point found from the room thermal factor.
    ''' </summary>
    Friend TempSat As Single = ValoreErrato 'In Gradi centigradi 
    Friend VolSpec As Single = ValoreErrato


    ''' <summary>
    ''' Read from the row on load. MemorizzaAmbienteCorrente sets the column to Today only when it
    ''' creates the row.
    ''' </summary>
    Friend DataCreazione As Date = Nothing

    '******************************Fine Dichiarazioni*************************

#End Region

#Region "Properties"
    '******************************Inizio Properties*************************
    Private _PresAtm As Single = ValoreErrato
    '******************************Fine Properties*************************
#End Region

#Region "Metodi"
    '******************************Inizio Metodi*************************
    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <param name="_CodiceProgetto">Codice Progetto</param>
    ''' <param name="_CodiceZona">Codice Zona</param>
    ''' <param name="_Codice">Codice Ambiente corrente</param>
    Public Sub New(ByVal _CodiceProgetto As String, ByVal _CodiceZona As String, Optional ByVal _Codice As String = "")
        ' The zone code is the second half of the key used by every Rows.Find in this class, so it
        ' must be set before LeggeAmbienteCorrente runs.
        CodiceZona = _CodiceZona
        CodiceProgetto = _CodiceProgetto
        ' An empty code or "NUOVO" gives an unsaved room that keeps the placeholder code until
        ' SalvaAmbiente assigns a real one. Any other code loads the stored row, which also runs
        ' CalcolaAmbiente without storing.
        Select Case _Codice
            Case "", "NUOVO"
                _CodiceAmbiente = "NUOVO"
                Exit Sub
        End Select
        Call LeggeAmbienteCorrente(_Codice)
    End Sub
    ''' <summary>
    ''' Codice Ambiente Corrente
    ''' </summary>
    Public ReadOnly Property CodiceAmbiente() As String
        'Cambio di stato
        Get
            Return _CodiceAmbiente
        End Get
    End Property
    ''' <summary>
    ''' Temperatura in uscita ventilconvettore
    ''' </summary>
    Public Property TemperaturaPi(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _TempInt
        End Get
        Set(ByVal value As Single)
            ' Each setter with this pattern stores the value and recalculates only when
            ' EffettuaRicalcolo is True. Because CalcolaAmbiente stores by default, a
            ' recalculating set also writes the row into the dataset.
            _TempInt = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Umidità relativa in uscita ambiente
    ''' </summary>
    Public Property UmiditaRelativaPi(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _URInt
        End Get
        Set(ByVal value As Single)
            _URInt = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Temperatura immissione aria in ambiente
    ''' </summary>
    Public Property TemperaturaPIm(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _TempIm
        End Get
        Set(ByVal value As Single)
            _TempIm = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Potenza totale Ambiente
    ''' </summary>
    Public Property PotenzaTotaleP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotTot
        End Get
        Set(ByVal value As Single)
            _PotTot = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Potenza Latente Ambiente (kcal/h)
    ''' </summary>
    Public Property PotenzaLatenteP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotLat
        End Get
        Set(ByVal value As Single)
            _PotLat = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property

    ''' <summary>
    ''' Potenza Sensibile Ambiente (kcal/h)
    ''' </summary>
    Public Property PotenzaSensibileP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotSens
        End Get
        Set(ByVal value As Single)
            _PotSens = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Portata Aria totale (Unità di misura assegnata)
    ''' </summary>
    Public Property PortataAriaP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PortAriaTot
        End Get
        Set(ByVal value As Single)
            _PortAriaTot = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Portata Ricambio Aria Totale (Unità di misura assegnata)
    ''' </summary>
    Public Property PortataRicambioAriaP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PortAriaRica
        End Get
        Set(ByVal value As Single)
            _PortAriaRica = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Superficie Pavimento (mq)
    ''' </summary>
    Public Property SuperficieAmbiente(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _SupAmb
        End Get
        Set(ByVal value As Single)
            _SupAmb = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Volume (Mc)
    ''' </summary>
    Public Property VolumeAmbiente(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _VolAmb
        End Get
        Set(ByVal value As Single)
            _VolAmb = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Percentuale di ricambi aria ogni ora
    ''' </summary>
    Public Property PercentualeRicambioOrario(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PercRicaOra
        End Get
        Set(ByVal value As Single)
            _PercRicaOra = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Numero di Volte l'ambiente è ricambiato da aria esterna
    ''' </summary>
    Public Property NumeroRicambiAriaEsterna(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _NumRicambioAriaOra
        End Get
        Set(ByVal value As Single)
            _NumRicambioAriaOra = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Codice unità di misura per la portata dell'aria
    ''' </summary>
    Public Property PortataAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_Portata
        End Get
        Set(ByVal value As String)
            _CodiceUM_Portata = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Codice unità di misura per la portata di ricambio aria
    ''' </summary>
    Public Property PortataRicambioAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_PortataRicambio
        End Get
        Set(ByVal value As String)
            _CodiceUM_PortataRicambio = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
        End Set
    End Property
    ''' <summary>
    ''' Codici (max 2) parametri di cui viene fornito il valore
    ''' </summary>
    ''' <param name="EffettuaRicalcolo">Effettua ricalcolo (default false)</param>
    Public Property CK_Dati_Calcolo(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CK_Dati_Calcolo
        End Get
        Set(ByVal value As String)
            ' Unlike the other setters, an unchanged value triggers neither assignment nor
            ' recalculation.
            If _CK_Dati_Calcolo <> value Then
                _CK_Dati_Calcolo = value
                If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaAmbiente()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nome unità di misura con la quale viene calcolata la portata aria di ricambio
    ''' </summary>
    Public ReadOnly Property NomeUM_PortataRicambio() As String
        Get
            ' Needs C_PortataRicambio, which exists only after a CalcolaAmbiente run has passed
            ' its power checks.
            Return C_PortataRicambio.NomeUM
        End Get
    End Property
    ''' <summary>
    ''' Calcola grandezze ambiente
    ''' </summary>
    ''' <param name="Flag_Memorizza">Memorizza Valori sul database(Default True)</param>
    Friend Function CalcolaAmbiente(Optional ByVal Flag_Memorizza As Boolean = True) As Boolean
        ' Cleared first so that any early Return False leaves the room marked as not calculated.
        CalcoloEffettuato = False
        Dim Punto_Calcolo As ClsPuntoDiagramma
        Dim RetVal As Boolean

        'Aggiorna barra di Stato
        Dim Barra As String = "" : Dim Livello As Short = 0
        MsgBar(Barra, Livello)

        ' Emptied before any check below can call AggiungiDatoErrore.
        TabDatiErrori.Clear()
        ' Helper objects and derived values from an earlier run are dropped, so a failure partway
        ' leaves nothing stale behind.
        C_PortataRicambio = Nothing
        C_Potenze = Nothing : PuntoINT = Nothing
        'Azzera valori calcolati
        AzzeraValoriCalcolati()

        'Costruisce punto interno ambienete 
        Try
            'Punto interno ambiente
            PuntoINT = New ClsPuntoDiagramma
            ' The point gets the same sentinel, then the unit, altitude, temperature and relative
            ' humidity. Its CalcoloEffettuato is checked only after all of these are set.
            PuntoINT.ValoreErrato = ValoreErrato
            PuntoINT.EtichettaPredefinita = "NOMEM"
            PuntoINT.Etichetta = "NOMEM"
            PuntoINT.Portata.CodiceUM = _CodiceUM_Portata
            PuntoINT.Quota = _Quota
            PuntoINT.Temperatura = _TempInt
            PuntoINT.UmiditaRelativa = _URInt
            'Calcolo punto
            If Not PuntoINT.CalcoloEffettuato Then
                DatoErrore = "Errore. mancano i dati dell'ambiente interno"
                AggiungiDatoErrore(DatoErrore, DatoErrore_Routine)
                Return False
            End If
        Catch ex As Exception
            ' An exception here is reported and execution continues with the steps below.
            MostraErrore(ex, DatoErrore_Routine, "Calcolo punti ambienti")
        End Try


        ' Supplied surface, volume and supply temperature are copied into the derived fields only
        ' when they were given.
        If _SupAmb > ValoreErrato Then SupAmb = _SupAmb
        If _VolAmb > ValoreErrato Then VolAmb = _VolAmb
        If _TempIm > ValoreErrato Then TempIm = _TempIm


        Select Case True
            ' At least one of sensible or latent power is needed, and either alone is enough. Both
            ' at or below the sentinel stops the calculation.
            Case _PotSens <= ValoreErrato And _PotLat <= ValoreErrato
                DatoErrore = "Errore: Necessario fornire almeno una delle due potenze   "
                AggiungiDatoErrore(DatoErrore, DatoErrore_Routine)
                Return False
        End Select

        'Calcolo potenze
        C_Potenze = New ClsDatiPotenze
        ' The sensible power is set before the latent one. C_Potenze.CalcoloEffettuato is then
        ' tested to decide whether the powers are usable.
        C_Potenze.PotenzaSensibile = _PotSens
        C_Potenze.PotenzaLatente(True) = _PotLat

        'Controllo errori calcolo potenze
        If Not C_Potenze.CalcoloEffettuato Then
            DatoErrore = "Errore nel calcolo delle potenze"
            AggiungiDatoErrore(DatoErrore, "Calcolo Potenze")
            Return False
        End If

        'Aggiorna variabili potenze
        PotSens = C_Potenze.PotSens
        PotLat = C_Potenze.PotLat
        PotTot = C_Potenze.PotTot
        FatTer = C_Potenze.FatTer

        'Trova punti teorici

        'Punto teorico su Fattore termico (Umidità relativa 100%)
        Punto_Calcolo = New ClsPuntoDiagramma
        Punto_Calcolo.Etichetta = "NOMEM"
        ' Finds the point at 100 % relative humidity on the line through PuntoINT with slope set
        ' by FatTer. Only its temperature is kept.
        TrovaPuntidaFattoreTermicoAmbiente(PuntoINT, Punto_Calcolo, FatTer)

        TempSat = Punto_Calcolo.T


        '*******Calcolo Portata ricambio aria
        C_PortataRicambio = New ClsPortata_Punto
        C_PortataRicambio.CodiceUM = _CodiceUM_PortataRicambio
        ' The supplied air-change flow is loaded only if given. Otherwise C_PortataRicambio stays
        ' empty and may be filled from volume × air changes.
        If _PortAriaRica > ValoreErrato Then C_PortataRicambio.Portata(True) = _PortAriaRica

        'Aggiorna VolAmb, NumRicambioAriaOra, PortAriaRica
        Call Aggiorna_VolAmb_NumRicambioAriaOra_PortAriaRica()

        ' Read after the update, so it reflects either the supplied flow or the one derived from
        ' volume and air changes.
        PortAriaRica = C_PortataRicambio.Valore_Calcolato
        PortAriaRicaMassica = C_PortataRicambio.Massica_Unitaria

        'Aggiorna Variabili
        If Not (VolAmb > 0 And NumRicambioAriaOra >= 0 And PortAriaRica >= 0) Then Call Aggiorna_VolAmb_NumRicambioAriaOra_PortAriaRica()

        CalcoloEffettuato = True

        ' LeggeAmbienteCorrente passes False, so loading a row recalculates without writing it
        ' back.
        If Flag_Memorizza Then Call MemorizzaAmbienteCorrente()
        RetVal = True

        Return RetVal
    End Function
    ''' <summary>
    ''' Aggiorna VolAmb, NumRicambioAriaOra, PortAriaRica in base ai dati assegnati
    ''' </summary>
    Friend Function Aggiorna_VolAmb_NumRicambioAriaOra_PortAriaRica() As Boolean
        'Controllo se dati errati
        If _VolAmb > 0 And _NumRicambioAriaOra > 0 And _PortAriaRica > 0 Then
            DatoErrore = "Assegnati troppi dati: " &
                          " volume, portata ricambio, " &
                          " numero ricambio aria esterna" &
                          " - Eliminare uno"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If


        'Verifica dati forniti
        If _VolAmb > 0 And VolAmb = ValoreErrato Then
            'Assegna Volume Ambiente
            VolAmb = _VolAmb
        End If

        ' The test is >= 0, so an explicit zero air changes counts as given.
        If _NumRicambioAriaOra >= 0 And NumRicambioAriaOra = ValoreErrato Then
            'Assegna Numero di Ricambi d'aria orario esterna
            NumRicambioAriaOra = _NumRicambioAriaOra
        End If


        ' A known mass flow means C_PortataRicambio already holds a flow, so its value in the
        ' chosen unit is taken directly.
        If C_PortataRicambio.Massica_Unitaria > ValoreErrato Then
            'Portata volumetrica specifica ricambio
            PortAriaRica = C_PortataRicambio.Valore_Calcolato
        End If

        If _PortAriaRica >= 0 And PortAriaRica = ValoreErrato Then
            'Assegna Portata aria di ricambio esterna
            PortAriaRica = _PortAriaRica
        End If

        'Verifica valori
        If VolAmb > 0 And NumRicambioAriaOra >= 0 And PortAriaRica >= 0 Then
            DatoErrore = "Valori già calcolati"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If


        If VolAmb > 0 Then

            If NumRicambioAriaOra >= 0 Then
                'Calcolo della portata ricambio aria esterna
                Dim Ris1 As Single = VolAmb * NumRicambioAriaOra
                Dim Portata_Punto As New ClsPortata_Punto
                Portata_Punto.CodiceUM = "mch"
                Portata_Punto.Portata(True) = Ris1
                C_PortataRicambio.Valore_Massico = Portata_Punto.Massica_Unitaria
                PortAriaRica = C_PortataRicambio.Valore_Calcolato

            Else
                'Calcolo Numero Ricambi orario esterno
                If C_PortataRicambio.Volumetrica_Unitaria >= 0 Then NumRicambioAriaOra = C_PortataRicambio.Volumetrica_Unitaria * 3600 / VolAmb
            End If
        Else
            ' NumRicambioAriaOra > 0 prevents division by zero. For example, a flow giving 360
            ' m³/h with 3 changes per hour yields a volume of 120 m³.
            If NumRicambioAriaOra > 0 And PortAriaRica >= 0 Then
                'Calcolo volume ambiente
                VolAmb = C_PortataRicambio.Volumetrica_Unitaria * 3600 / NumRicambioAriaOra
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' Crea codice Ambiente (max. 999 ambienti per zona)
    ''' </summary>
    Friend Function CreaCodiceAmbiente(ByRef _CodiceCorr As String) As Boolean
        ' The output code is blanked first, so a caller sees "" whenever no free code is returned.
        _CodiceCorr = ""
        Dim Cont As Integer = 0
        Dim Codice As String = ""
        Do
            Cont += 1
            ' Zero-pads to three digits: Cont = 7 gives "A007", 42 gives "A042" and 123 gives
            ' "A123". The first code not yet stored in this zone is returned.
            If Cont <= 9 Then
                Codice = "A" & "00" + Cont.ToString.Trim
            ElseIf Cont <= 99 Then
                Codice = "A" & "0" + Cont.ToString.Trim
            ElseIf Cont <= 999 Then
                Codice = "A" + Cont.ToString.Trim
            End If
            If Not ControllaMemorizzazioneAmbiente(Codice) Then
                _CodiceCorr = Codice
                Return True
            End If
            ' The loop ends with False once the counter passes 999, which bounds the number of
            ' rooms per zone.
            If Cont > 999 Then
                Return False
            End If
        Loop
    End Function
    ''' <summary>
    ''' Controlla se prodotto già memorizzato
    ''' </summary>
    Private Function ControllaMemorizzazioneAmbiente(ByVal _Codice As String) As Boolean
        ' Rows.Find with a two-element array matches a two-column primary key in this order: room
        ' code, then zone code.
        Dim K(1) As Object
        K(0) = _Codice : K(1) = CodiceZona
        Dim Riga As DataRow = VbAvvioPsicrometrico.DsProgettoCor.Ambienti.Rows.Find(K)
        If Riga IsNot Nothing Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Trova riga tabella. 
    ''' </summary>
    ''' <param name="_Codice">Codice Ambiente</param>
    Private Function TrovaRigaAmbiente(ByVal _Codice As String, ByRef _Riga As DataRow) As Boolean
        ' Any lookup exception is reported and turned into False, with _Riga left as Find set it
        ' or as it was.
        Try
            Dim K(1) As Object
            K(0) = _Codice : K(1) = CodiceZona
            _Riga = VbAvvioPsicrometrico.DsProgettoCor.Ambienti.Rows.Find(K)
            If _Riga IsNot Nothing Then Return True
        Catch ex As Exception
            MostraErrore(ex, "Cerca riga in tabella ambiente", "calcola ambiente")
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Azzera Valori
    ''' </summary>
    ''' <param name="_FlagTipo">Valori da azzerare: "Tutto" , "Forniti" , "Calcolati" 
    ''' (Default "Tutto")
    ''' </param>
    Friend Function Azzera(Optional ByVal _FlagTipo As String = "Tutto") As Boolean
        Try
            ' "Tutto" clears both groups. Any other string clears only the matching group. An
            ' unrecognised flag clears nothing, but still marks the room not calculated and
            ' returns True.
            If _FlagTipo = "Tutto" Or _FlagTipo = "Forniti" Then Call AzzeraValoriForniti()
            If _FlagTipo = "Tutto" Or _FlagTipo = "Calcolati" Then Call AzzeraValoriCalcolati()
            CalcoloEffettuato = False
            Return True
        Catch
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Azzera Valori Forniti
    ''' </summary>
    Private Sub AzzeraValoriForniti()
        ' Supplied values go back to the sentinel so every "> ValoreErrato" test reads them as not
        ' given.
        _TempInt = ValoreErrato
        _URInt = ValoreErrato
        _PercRicaOra = ValoreErrato
        _PotLat = ValoreErrato
        _PotSens = ValoreErrato
        _SupAmb = ValoreErrato
        _VolAmb = ValoreErrato
        _NumRicambioAriaOra = ValoreErrato
        _PortAriaTot = ValoreErrato
        _PortAriaRica = ValoreErrato
        _PotTot = ValoreErrato
    End Sub
    ''' <summary>
    ''' Azzera Valori calcolati
    ''' </summary>
    Private Sub AzzeraValoriCalcolati()
        PotLat = ValoreErrato
        PotSens = ValoreErrato
        PotTot = ValoreErrato
        TempIm = ValoreErrato
        ' Volume and surface restart at 0 rather than the sentinel, which the "> 0" tests in
        ' Aggiorna_VolAmb_NumRicambioAriaOra_PortAriaRica treat as not yet known.
        VolAmb = 0
        SupAmb = 0
        NumRicambioAriaOra = ValoreErrato
        PortAriaTot = ValoreErrato
        PortAriaRica = ValoreErrato
        PercRicaOra = ValoreErrato
        PercRiciOra = ValoreErrato
        TempSat = ValoreErrato
        FatTer = ValoreErrato
    End Sub
    ''' <summary>
    ''' Trova Punto del diagramma Teorico 
    ''' a partire da Punto ambiente interno e fattore termico
    ''' Fattore termico Ambiente calcolato fornita la temperatura
    ''' con Umidità relativa al 100 %
    ''' </summary>
    ''' <param name="_Punto1">punto 1</param>
    ''' <param name="_PuntoUR100">Punto con umidità relativa al 100%</param>
    ''' <param name="_FattoreTermicoAmbiente">Umidità Relativa obbligatoria per trovare il punto</param>
    Private Function TrovaPuntidaFattoreTermicoAmbiente(ByVal _Punto1 As ClsPuntoDiagramma, _
                                                        ByRef _PuntoUR100 As ClsPuntoDiagramma, _
                                                        ByVal _FattoreTermicoAmbiente As Single) As Boolean


        'Cpv titolo calcolo entalpia Hvs = calore latente di vaporizzazione
        'Fattore Ambiente fp=q1/q2= Hi - Hairs / (hi - hm)

        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
            Return False
        End If
        If _FattoreTermicoAmbiente = ValoreErrato Then
            AggiungiDatoErrore("IL fattore termico deve essere fornito", "Trova Punto da Fattore termico")
            Return False
        End If

        ' With factor 1 the (Ft − 1) term of the formula vanishes, so the humidity ratio equals
        ' the starting point's. It is converted to g/kg by × 1000 and set at 100 % humidity, with
        ' no iteration.
        If _FattoreTermicoAmbiente = 1.0 Then
            _PuntoUR100.Titolo = _Punto1.x * 1000
            _PuntoUR100.UmiditaRelativa = 100  'Imposta umidità relativa del punto 
            Return True
        End If


        Dim h_Punto1 As Single = _Punto1.h  'Entalpia del punto iniziale
        Dim UR_Punto1 As Single = _Punto1.UR  'Umidità Relativa
        Dim URNew As Single = 1.0 'Umidità relativa
        ' Initial guess for the saturated point is 20 °C below the room, but not below −15 °C. The
        ' starting humidity ratio and enthalpy for the first pass come from this guess.
        Dim TempCalcolo As Single = _Punto1.T - 20 'Temperatura in gradi centigadi
        Dim TitoloIterCorr As Single  'Titolo Iterato (visualizzato) corrente (precedentemente calcolato)
        Dim h_PuntoNew As Single 'Entalpia del nuovo punto
        Dim FtAmbiente As Single = _FattoreTermicoAmbiente  'Fattore termico 

        _PuntoUR100.UmiditaRelativa = URNew * 100  'Imposta umidità relativa del punto 
        If TempCalcolo < -15 Then TempCalcolo = -15

        Dim IterLoop As Integer = 0


        ' If the starting point's relative humidity exceeds URNew, the guess moves 20 °C above the
        ' room instead, capped at 100 °C.
        If URNew < UR_Punto1 Then
            TempCalcolo = _Punto1.T + 20
            If TempCalcolo > 100 Then
                TempCalcolo = 100
            End If
        End If
        _PresAtm = _Punto1.PresAtm
        TitoloIterCorr = (XtitoloT_Tab(0, URNew, _PresAtm, TempCalcolo))
        h_PuntoNew = EntalpiaAria(TempCalcolo, TitoloIterCorr)

        Do
            'Aggiorna Dati Punto
            Dim TitoloNewIter As Single = (((FtAmbiente - 1) * (h_Punto1 - h_PuntoNew)) _
                                        + (Hvs + cpv * _Punto1.T) * _Punto1.x) _
                                        / (Hvs + cpv * _Punto1.T)

            _PuntoUR100.Titolo = TitoloNewIter * 1000

            ' Setting Titolo on the saturated point updates its enthalpy. That new enthalpy feeds
            ' the same formula again to check whether the humidity ratio has settled.
            h_PuntoNew = _PuntoUR100.h

            TitoloIterCorr = (((FtAmbiente - 1) * (h_Punto1 - h_PuntoNew)) _
                                        + (Hvs + cpv * _Punto1.T) * _Punto1.x) _
                                        / (Hvs + cpv * _Punto1.T)

            IterLoop += 1
            ' The search is limited to 100 passes. When it does not settle, False is returned and
            ' the point keeps its last humidity ratio.
            If IterLoop > 100 Then Return False

            ' Converged once two successive humidity ratios differ by less than 0.01 g/kg. Their
            ' mean is stored as the result.
            If 1000 * Math.Abs(TitoloIterCorr - TitoloNewIter) < 0.01 Then

                _PuntoUR100.Titolo = 1000 * (TitoloIterCorr + TitoloNewIter) / 2
                Exit Do
            End If
        Loop

        Return True
    End Function
    ''' <summary>
    ''' Legge Ambiente corrente
    ''' </summary>
    ''' <param name="_CodiceCor">Codice punto</param>
    Friend Function LeggeAmbienteCorrente(Optional ByVal _CodiceCor As String = "") As Boolean
        Dim Riga As DataRow
        ' An empty table returns False before any row is touched.
        If VbAvvioPsicrometrico.DsProgettoCor.Tables("Ambienti").Rows.Count = 0 Then
            Return False
        Else
            ' With no code given, the first row of the table is loaded, whatever its zone.
            If _CodiceCor = "" Then
                Riga = VbAvvioPsicrometrico.DsProgettoCor.Tables("Ambienti").Rows(0)
            Else
                If Not TrovaRigaAmbiente(_CodiceCor, Riga) Then
                    MsgBox("Codice Ambiente non trovato", MsgBoxStyle.Critical, "Attenzione")
                    Return False
                End If
            End If
        End If

        Try
            CodiceProgetto = CStr(Riga("CodiceProgetto"))
            _CodiceAmbiente = CStr(Riga("CodiceAmbiente"))
            Descrizione = CStr(Riga("Descrizione"))
            ' Each nullable column maps DBNull to the sentinel, so an absent stored value reads as
            ' not supplied.
            If Not Riga.IsNull("TemperaturaInterna") Then : _TempInt = CSng(Riga("TemperaturaInterna")) : Else : _TempInt = ValoreErrato : End If
            If Not Riga.IsNull("UmiditaRelativaInterna") Then : _URInt = CSng(Riga("UmiditaRelativaInterna")) : Else : _URInt = ValoreErrato : End If
            If Not Riga.IsNull("PotenzaSensibile") Then : _PotSens = CSng(Riga("PotenzaSensibile")) : Else : _PotSens = ValoreErrato : End If
            If Not Riga.IsNull("PotenzaLatente") Then : _PotLat = CSng(Riga("Potenzalatente")) : Else : _PotLat = ValoreErrato : End If
            If Not Riga.IsNull("SuperficieAmbiente") Then : _SupAmb = CSng(Riga("SuperficieAmbiente")) : Else : _SupAmb = ValoreErrato : End If
            If Not Riga.IsNull("VolumeAmbiente") Then : _VolAmb = CSng(Riga("VolumeAmbiente")) : Else : _VolAmb = ValoreErrato : End If
            If Not Riga.IsNull("TemperaturaImmissione") Then : _TempIm = CSng(Riga("TemperaturaImmissione")) : Else : _TempIm = ValoreErrato : End If
            If Not Riga.IsNull("PortataRicambioAria") Then : _PortAriaRica = CSng(Riga("PortataRicambioAria")) : Else : _PortAriaRica = ValoreErrato : End If
            If Not Riga.IsNull("NumeroRicambiOrario") Then : _NumRicambioAriaOra = CSng(Riga("NumeroRicambiOrario")) : Else : _NumRicambioAriaOra = ValoreErrato : End If
            If Not Riga.IsNull("PercentualeRicambioOrario") Then : _PercRicaOra = CSng(Riga("PercentualeRicambioOrario")) : Else : _PercRicaOra = ValoreErrato : End If
            ' Unit codes and creation date are read without null checks. A DBNull there makes the
            ' conversion throw, which the Catch turns into False.
            _CodiceUM_Portata = CStr(Riga("CodiceUnMisPortataTotale"))
            _CodiceUM_PortataRicambio = CStr(Riga("CodiceUnMisPortataRicambio"))
            DataCreazione = CDate(Riga("DataCreazione"))
            Call CalcolaAmbiente(False)

            Return True
        Catch ex As Exception
            MostraErrore(ex, "Lettura Zona termica corrente, codice: " & CodiceZona.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Elimina ambiente dal database
    ''' </summary>
    ''' <param name="_CodiceCor">Codice Ambiente</param>
    Friend Function EliminaAmbiente(ByVal _CodiceCor As String)
        Dim Riga As DataRow
        If TrovaRigaAmbiente(_CodiceCor, Riga) Then
            ' Delete only marks or removes the row inside the dataset. Nothing here writes to a
            ' database.
            Riga.Delete()
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Salva Ambiente corrente sul DB
    ''' </summary>
    Friend Function SalvaAmbiente() As Boolean

        Try
            If Descrizione = "" Then
                MsgBox("Manca la descrizione", MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If

            If Not CalcoloEffettuato Then
                MsgBox("I dati inseriti non sono congruenti", MsgBoxStyle.Critical, "Attenzione")
                Return False
            End If

            ' A room still called "NUOVO" gets the next free code. If a recalculation already
            ' stored a row under "NUOVO", that row's key is renamed, so the store below updates it
            ' instead of adding a second row.
            If _CodiceAmbiente = "NUOVO" Then
                'Crea Codice Nuovo
                Dim _CodicePuntoCor As String
                CreaCodiceAmbiente(_CodicePuntoCor)
                Dim Riga As DataRow
                If TrovaRigaAmbiente(_CodiceAmbiente, Riga) Then
                    Riga("CodiceAmbiente") = _CodicePuntoCor
                End If
                _CodiceAmbiente = _CodicePuntoCor

            End If
            ' Any exception above is swallowed, and the method falls through to return False.
            Return MemorizzaAmbienteCorrente()

        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Memorizza punto sul database
    ''' </summary>
    Friend Function MemorizzaAmbienteCorrente() As Boolean
        ' Unlike SalvaAmbiente, a missing description is filled in rather than rejected, so
        ' recalculations can store unnamed rooms.
        If Descrizione = "" Then Descrizione = "Ambiente non definito"
        If Not CalcoloEffettuato Then
            MsgBox("I dati inseriti non sono congruenti", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If
        Dim NewRow As Boolean = False
        Dim Riga As DataRow

        ' An existing row for this room and zone is updated in place. Otherwise a detached row is
        ' built and added only after all columns are filled.
        If ControllaMemorizzazioneAmbiente(CodiceAmbiente) Then
            'Aggiorna Riga
            TrovaRigaAmbiente(_CodiceAmbiente, Riga)
        Else
            NewRow = True
            Riga = VbAvvioPsicrometrico.DsProgettoCor.Tables("Ambienti").NewRow
        End If

        Try

            With Riga
                .Item("CodiceProgetto") = CodiceProgetto

                .Item("CodiceZona") = CodiceZona
                .Item("CodiceAmbiente") = _CodiceAmbiente
                .Item("Descrizione") = Descrizione

                ' Supplied values are written when given; a value that is now missing is
                ' cleared to DBNull.
                If _TempInt > ValoreErrato Then .Item("TemperaturaInterna") = _TempInt Else .Item("TemperaturaInterna") = DBNull.Value
                If _URInt > ValoreErrato Then .Item("UmiditaRelativaInterna") = _URInt Else .Item("UmiditaRelativaInterna") = DBNull.Value
                If _PotLat > ValoreErrato Then .Item("PotenzaLatente") = _PotLat Else .Item("PotenzaLatente") = DBNull.Value
                If _PotSens > ValoreErrato Then .Item("PotenzaSensibile") = _PotSens Else .Item("PotenzaSensibile") = DBNull.Value
                If _PotTot > ValoreErrato Then .Item("PotenzaTotale") = _PotTot Else .Item("PotenzaTotale") = DBNull.Value
                'Temperatura immissione
                If _TempIm > ValoreErrato Then .Item("TemperaturaImmissione") = _TempIm Else .Item("TemperaturaImmissione") = DBNull.Value
                If _SupAmb > ValoreErrato Then .Item("SuperficieAmbiente") = _SupAmb Else .Item("SuperficieAmbiente") = DBNull.Value
                If _VolAmb > ValoreErrato Then .Item("VolumeAmbiente") = _VolAmb Else .Item("VolumeAmbiente") = DBNull.Value
                ' Air changes and air-change percentage use "> 0", so a zero is stored as DBNull
                ' rather than as 0.
                If _NumRicambioAriaOra > 0 Then .Item("NUmeroRicambiOrario") = _NumRicambioAriaOra Else .Item("NUmeroRicambiOrario") = DBNull.Value
                If _PercRicaOra > 0 Then .Item("PercentualeRicambioOrario") = _PercRicaOra Else .Item("PercentualeRicambioOrario") = DBNull.Value
                If _PortAriaRica > ValoreErrato Then .Item("PortataRicambioAria") = _PortAriaRica Else .Item("PortataRicambioAria") = DBNull.Value
                If _PortAriaTot > ValoreErrato Then .Item("PortataTotaleAria") = _PortAriaTot Else .Item("PortataTotaleAria") = DBNull.Value
                ' Written only when positive. Otherwise the row keeps any thermal factor it
                ' already had.
                If FatTer > 0 Then .Item("FatTer") = FatTer
                .Item("CodiceUnMisPortataTotale") = _CodiceUM_Portata
                .Item("CodiceUnMisPortataRicambio") = _CodiceUM_PortataRicambio

                ' The short columns hold the derived values, while the descriptive columns above
                ' hold the supplied ones.
                .Item("PotSens") = PotSens
                .Item("PotLat") = PotLat
                .Item("PotTot") = PotTot

                .Item("VolAmb") = VolAmb
                .Item("RicOr") = NumRicambioAriaOra
                .Item("NumRicOr") = NumRicambioAriaOra
                .Item("PercRicOr") = PercRiciOra
                .Item("PortTot") = PortAriaTot
                .Item("PortRic") = PortAriaRica

                .Item("PortAriaTotMassica") = PortAriaTotMassica
                .Item("PortAriaRicaMassica") = PortAriaRicaMassica

                If SupAmb > ValoreErrato Then .Item("SupAmb") = SupAmb
                If VolSpec > ValoreErrato Then .Item("VolSpec") = VolSpec
                If TempIm > ValoreErrato Then .Item("TempIm") = TempIm


                ' Set to today's date only when the row is created.
                If NewRow Then .Item("DataCreazione") = Today

                ' Adding the row last means it enters the table with all its columns set.
                If NewRow Then VbAvvioPsicrometrico.DsProgettoCor.Tables("Ambienti").Rows.Add(Riga)

            End With
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Memorizza Progetto corrente, codice: " & CodiceProgetto.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Aggiorna Valori punto
    ''' </summary>
    ''' <param name="_Codice">Codice punto</param>
    Private Function AggiornaAmbiente_Valori(ByRef _Codice As String) As Boolean
        ' Finds the row by the single code in DsCalcoli.PuntiTrattamentoCor, not in the Ambienti
        ' table. Supplied values are written before calculated ones.
        Dim RigaPunto As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)

        If RigaPunto Is Nothing Then
            Return False
        End If
        Try
            Call AggiornaValoriForniti(RigaPunto)
            Call AggiornaValoriCalcolati(RigaPunto)
        Catch ex As Exception
            MostraErrore(ex, "Aggiunge valori del punto alla riga")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Azzera Valori Punto su DataSet
    ''' </summary>
    ''' <param name="_Codice">Codice Punto</param>
    Private Function AzzeraValoriAmbienteDataset(ByRef _Codice As String) As Boolean

        ' Uses a single-value key on the Ambienti table. A missing row returns False before any
        ' column is cleared.
        Dim Riga As DataRow = VbAvvioPsicrometrico.DsProgettoCor.Ambienti.Rows.Find(_Codice)
        If Riga Is Nothing Then Return False
        Try
            Riga("CalcoloEffettuato") = False
            'Cancella Valori

            Riga("Entalpia") = DBNull.Value
            Riga("Titolo") = DBNull.Value
            Riga("Temperatura") = DBNull.Value
            Riga("UmiditaRelativa") = DBNull.Value
            Riga("TemperaturaBU") = DBNull.Value
            Riga("Portata") = DBNull.Value

            Riga("h") = DBNull.Value
            Riga("x") = DBNull.Value
            Riga("t_bs") = DBNull.Value
            Riga("UR") = DBNull.Value
            Riga("p_v") = DBNull.Value
            Riga("p_vs") = DBNull.Value
            Riga("v_s") = DBNull.Value
            Riga("m_v") = DBNull.Value
            Riga("t_ru") = DBNull.Value
            Riga("t_BU") = DBNull.Value
            Riga("T_sa") = DBNull.Value
            Riga("H_TBU") = DBNull.Value
            Riga("H_TRU") = DBNull.Value
            Riga("Q_m") = DBNull.Value
            Riga("Q_v") = DBNull.Value
            Riga("PresAtm") = DBNull.Value

        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Valori calcolati Punto")
        End Try
        ' AcceptChanges runs even after a caught exception, so the cleared values become the row's
        ' baseline instead of pending edits.
        Riga.AcceptChanges()
        Return True

    End Function
    ''' <summary>
    ''' Aggiorna valori forniti punto
    ''' </summary>
    ''' <param name="Riga">Riga da aggiornare</param>
    Private Function AggiornaValoriForniti(ByRef Riga As DataRow) As Boolean
        ' Every supplied column is cleared to DBNull first, outside the Try. The Try then refills
        ' only the values that are given, so stale values do not survive.
        Riga("PotenzaSensibile") = DBNull.Value
        Riga("PotenzaLatente") = DBNull.Value
        Riga("PotenzaTotale") = DBNull.Value
        Riga("VolumeAmbiente") = DBNull.Value
        Riga("RicambioOrario") = DBNull.Value
        Riga("TemperaturaImmissione") = DBNull.Value
        Riga("NumeriRicircolo") = DBNull.Value
        Riga("PercentualeRicambioOrario") = DBNull.Value

        Riga("CodiceUnMisPortataTotale") = DBNull.Value
        Riga("PortataTotaleAria") = DBNull.Value
        Riga("CodiceUnMisPortataRicambio") = DBNull.Value
        Riga("PortataRicambioAria") = DBNull.Value
        Try
            ' Quota is always written, while powers, volume and surface are written only when
            ' above the sentinel.
            Riga("Quota") = _Quota

            If _PotLat > ValoreErrato Then Riga("PotenzaLatente") = _PotLat
            If _PotSens > ValoreErrato Then Riga("PotenzaSensibile") = _PotSens

            If _VolAmb > ValoreErrato Then Riga("VolumeAmbiente") = _VolAmb

            If _SupAmb > ValoreErrato Then Riga("SuperficieAmbiente") = _SupAmb

        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Valori Forniti Punto")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Aggiorna valori calcolati punto
    ''' </summary>
    ''' <param name="Riga">Riga da aggiornare</param>
    Private Function AggiornaValoriCalcolati(ByRef Riga As DataRow) As Boolean
        Try

        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Valori calcolati Punto")
            Return False
        End Try
        Return True
    End Function
    '******************************Fine Metodi*************************
#End Region


End Class
