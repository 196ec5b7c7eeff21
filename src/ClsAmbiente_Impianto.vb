' Holds the inputs and results of one psychrometric job built from an interior point, an exterior
' point and sensible and latent loads. User-supplied values sit in private fields that start at
' the ValoreErrato sentinel. Properties store them, usually forward them to the two points, and
' can trigger CalcolaLavoro. CalcolaLavoro validates the inputs, builds a fresh ClsImpiantoBase,
' copies its flows and results into the Friend fields and C_Portate, then prepares a
' ClsCalcoloImpianto from the base plant's operating line. The constructor must run first: it
' writes the job row in DsCalcoli.LavoroCor and loads or initialises the points PINT and PEST.
Imports System.Data
#Region "CLASSE Ambiente e Impianto"
#Region "CLASSE Ambiente E Impianto"
Public Class ClsAmbiente_Impianto
    ''' <summary>
    ''' Sentinel meaning "value not given". Every check in the class tests against it, so a stored
    ''' -2000 counts as missing while any larger number, negative ones included, counts as supplied.
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    Friend DatoErrore_Routine As String = "Lavoro Corrente"
    Private _DatoErrore_Routine As String = "Lavoro Corrente"
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    Public TracciaBreve As String = "Lavoro Corrente  "
    Public Traccia As String = ""
    Public Descrizione As String = ""

    Friend PuntoINT As New ClsPuntoDiagramma
    Friend PuntoEST As New ClsPuntoDiagramma


    Friend PuntoESTEstate As New ClsPuntoDiagramma
    Friend PuntoESTInverno As New ClsPuntoDiagramma

    Public C_ImpiantoBase As ClsImpiantoBase
    Public C_Impianto As ClsCalcoloImpianto
    Friend C_Batteria As New ClsBatteriaRaffreddamento
    Friend C_Portate As New ClsPortateAria_Zona
    'Tabella relativa al tipo trasformazione e agli effetti
    Friend TabTrasformazioni As DataTable
    Friend TabTrasformazione_Multipla As DataTable

    Private ReadOnly _CodiceTipoTras As String = "LACO"   'Codice trasformazione lavoro Corrente
    Private _CodiceLavoro As String = ""
    'nuova versione
    'Dati comuni a tutto l'impianto
    Private _Quota As Integer = 0
    Private _CodiceUM_Portata As String = "kgs" 'codice unità misura portata ARIA FORNITA
    Private _NomeUM_Portata As String
    Private _Tipo_Portata As String
    Private _Cost_Trasf_UM_Portata As Single

    Private _CodiceUM_PortataRicambio As String = "kgs" 'codice unità misura  portata ricircolo FORNITA
    Private _NomeUM_PortataRicambio As String
    Private _Tipo_PortataRicambio As String
    Private _Cost_Trasf_UM_PortataRicambio As Single

    Private _CK_Dati_Calcolo As String = ""

    'Dati forniti dall'utente=ValoreErrato
    Private _Q1 As Single = ValoreErrato
    Private _ti As Single = ValoreErrato
    Private _URi As Single = ValoreErrato
    Private _Q2 As Single = ValoreErrato
    Private _te As Single = ValoreErrato
    Private _URe As Single = ValoreErrato
    Private _PotLat As Single = ValoreErrato
    Private _PotSens As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato
    Private _TempIm As Single = ValoreErrato
    Private _VolAmb As Single = ValoreErrato
    Private _PercRicaOra As Single = ValoreErrato
    Private _NumRiciOra As Single = ValoreErrato
    Private _PortAria As Single = ValoreErrato
    Private _PortAriaRica As Single = ValoreErrato

    'Dati Calcolati Impianto Base
    Friend PotLat As Single = ValoreErrato
    Friend PotSens As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend TempIm As Single = ValoreErrato
    Friend VolAmb As Single = ValoreErrato
    Friend PercRicaOra As Single = ValoreErrato
    Friend NumRiciOra As Single = ValoreErrato
    Friend PercRici As Single = ValoreErrato
    Friend SuperficieAmbiente As Single = ValoreErrato
    Friend FattoreTermico As Single = ValoreErrato
    Friend PortataTotale As Single = ValoreErrato
    Friend PortataRicambio As Single = ValoreErrato
    Friend NomeUMTotale As String = ""
    Friend PortataTotaleMassica As Single = ValoreErrato
    Friend PortataRicambioMassica As Single = ValoreErrato
    Friend Cod_UM_PortataTotale As String = ""
    Friend Cod_UM_PortataRicambio As String = ""

    Friend TemperaturaImmissione As Integer = ValoreErrato
    Private _PresAtm As Single = ValoreErrato
    Friend ti_EST As Single = ValoreErrato
    Friend URi_EST As Single = ValoreErrato
    Friend ti_INV As Single = ValoreErrato
    Friend URi_INV As Single = ValoreErrato
    ''' <summary>
    ''' "NUOVO" is always removed first, even when the call returns at once for an empty code.
    ''' "NUOVO" jumps past code generation; any other code is ignored and replaced by a generated
    ''' one.
    ''' </summary>
    Public Sub New(Optional ByVal _Codice As String = "")
        VbGestisciArchivi.RimuoveLavoro("NUOVO")
        Select Case _Codice.ToUpper
            Case "" : Exit Sub
            Case "NUOVO"
                _CodiceLavoro = "NUOVO"
                GoTo DatiNuovoLavoro
        End Select
        'Se  il lavoro è codice LACO allora creo un lavoro  nuovo
        CreaCodiceLavoro(_CodiceLavoro)
        If _CodiceLavoro.Length <> 8 Then
            MsgBox("Il codice del lavoro corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Lavoro")
            Exit Sub
        End If
DatiNuovoLavoro:

        ' A failed insert, e.g. a duplicate key in LavoroCor, is shown by SalvaNuovoLavoro and the
        ' constructor goes on regardless.
        Try : SalvaNuovoLavoro() : Catch ex As Exception : End Try

        Try
            PuntoEST = New ClsPuntoDiagramma
            PuntoINT = New ClsPuntoDiagramma
            'Memorizzo punto Ambiente interno
            If Not PuntoINT.LeggeDatiPunto("PINT") Then
                With PuntoINT
                    .Etichetta(True) = "INT"
                    .EtichettaPredefinita = "PINT"
                    .CodicePunto(True) = "PINT"
                    .ColoreLinea = Color.Green.ToArgb
                    .Quota(True) = _Quota
                    .Portata.CodiceUM(True) = _CodiceUM_Portata
                End With
            End If
            If Not PuntoEST.LeggeDatiPunto("PEST") Then
                'Memorizza dati punto  esterno
                With PuntoEST
                    .Etichetta(True) = "EST"
                    .EtichettaPredefinita = "PEST"
                    .CodicePunto(True) = "PEST"
                    .ColoreLinea = Color.Green.ToArgb
                    .Quota(True) = _Quota
                    .Portata.CodiceUM(True) = _CodiceUM_Portata
                End With
            End If
            ' Only readings above the sentinel are copied into the inputs, so a point without
            ' temperature or humidity leaves the field at ValoreErrato.
            If PuntoINT.Temperatura(True) > ValoreErrato Then _ti = PuntoINT.Temperatura(True)
            If PuntoEST.Temperatura(True) > ValoreErrato Then _te = PuntoEST.Temperatura(True)
            If PuntoINT.UmiditaRelativa(True) > ValoreErrato Then _URi = PuntoINT.UmiditaRelativa(True)
            If PuntoEST.UmiditaRelativa(True) > ValoreErrato Then _URe = PuntoEST.UmiditaRelativa(True)

        Catch ex As Exception
            MostraErrore(ex, "Calcolo lavoro: Avvio Classe - Assegna Valore Punti errato", "")
        End Try


    End Sub
#Region "PROPRIETA NUOVE"
    Public Property Quota As Integer
        Get
            Return _Quota
        End Get
        Set(value As Integer)
            ' Changing altitude recomputes the atmospheric pressure and pushes the altitude to
            ' both points, keeping them on the same pressure.
            _Quota = value
            _PresAtm = VbFunzioniPsicrometriche.PressioneAtmosferica(Me.Quota, 2)
            PuntoINT.Quota(True) = value
            PuntoEST.Quota(True) = value
        End Set
    End Property
    Public Property CodiceLavoro(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _CodiceLavoro
        End Get
        Set(value As String)
            ' Only codes of up to 8 characters are stored. The save below writes the current
            ' _CodiceLavoro either way.
            If value.Length <= 8 Then
                _CodiceLavoro = value
            End If
            If EffettuaSalvataggio Then
                AggiornaLavoroIntabella(_CodiceLavoro, "CodiceLavoro")
            End If

        End Set
    End Property
    ''' <summary>
    ''' Recalculates only when the value actually changes and the caller asks for it; setting the
    ''' same string twice does nothing.
    ''' </summary>
    Public Property CK_Dati_Calcolo(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CK_Dati_Calcolo
        End Get
        Set(value As String)
            If _CK_Dati_Calcolo <> value Then
                _CK_Dati_Calcolo = value
                If EffettuaRicalcolo Then
                    CalcoloEffettuato = CalcolaLavoro()
                End If
            End If
        End Set
    End Property
    Public Property EtichettaInt(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return PuntoINT.Etichetta(True)
        End Get
        Set(ByVal value As String)
            PuntoINT.Etichetta(EffettuaSalvataggio) = value
        End Set
    End Property
    Public Property EtichettaEst(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return PuntoEST.Etichetta(True)
        End Get
        Set(ByVal value As String)
            PuntoEST.Etichetta(EffettuaSalvataggio) = value
        End Set
    End Property
    ''' <summary>
    ''' Unit code of the total air flow. CalcolaLavoro hands it to the base plant's total-flow
    ''' object. It defaults to no recalculation, unlike most setters here.
    ''' </summary>
    Public Property PortataAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_Portata
        End Get
        Set(value As String)
            _CodiceUM_Portata = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaLavoro()
            End If
        End Set
    End Property
    Public Property PortataRicambioAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_PortataRicambio
        End Get
        Set(value As String)
            _CodiceUM_PortataRicambio = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaLavoro()
            End If
        End Set
    End Property
    Public Property PortataPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q1
        End Get

        Set(value As Single)
            ' The recalculation flag is also passed to the point as its save flag, so a caller
            ' that skips recalculation also skips the point's save.
            _Q1 = value
            PuntoINT.PortataP(EffettuaRicalcolo) = _Q1
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property PortataPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q2
        End Get


        Set(value As Single)
            _Q2 = value
            PuntoEST.PortataP(EffettuaRicalcolo) = _Q2
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property TemperaturaPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _ti
        End Get


        Set(value As Single)
            _ti = value
            ' Also written to PuntoINT, which is what CalcolaLavoro reads through the point rather
            ' than through _ti.
            PuntoINT.Temperatura(True) = value
        End Set
    End Property
    Public Property TemperaturaPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _te
        End Get


        Set(value As Single)
            _te = value
            PuntoEST.Temperatura(True) = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property UmiditaRelativaPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _URi
        End Get

        Set(value As Single)
            _URi = value
            PuntoINT.UmiditaRelativa(True) = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property UmiditaRelativaPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _URe
        End Get
        Set(value As Single)
            _URe = value
            PuntoEST.UmiditaRelativa(True) = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property


    Public Property PotenzaLatenteP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotLat
        End Get


        Set(value As Single)
            _PotLat = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property PotenzaSensibileP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotSens
        End Get
        Set(value As Single)
            _PotSens = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property PortataAriaP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAria
        End Get
        Set(value As Single)
            _PortAria = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property PortataRicambioAriaP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAriaRica
        End Get
        Set(value As Single)
            _PortAriaRica = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property

    Public Property TemperaturaPIm(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _TempIm
        End Get
        Set(value As Single)
            _TempIm = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaLavoro()
        End Set
    End Property
    Public Property VolumeAmbiente(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _VolAmb
        End Get


        Set(value As Single)
            _VolAmb = value
        End Set
    End Property
    Public Property PercentualeRicambiOrario(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PercRicaOra
        End Get
        Set(value As Single)
            _PercRicaOra = value
        End Set
    End Property
    Public Property NumeriRicircolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _NumRiciOra
        End Get
        Set(value As Single)
            _NumRiciOra = value
        End Set
    End Property
    ''' <summary>
    ''' Compares interior and exterior temperature. Interior 26 and exterior 32 gives "Estivo";
    ''' equal temperatures fall to "Invernale"; either missing gives "".
    ''' </summary>
    Public ReadOnly Property Estivo_Invernale As String
        Get
            If PuntoINT.T = ValoreErrato Or PuntoEST.T = ValoreErrato Then Return ""
            If PuntoINT.T < PuntoEST.T Then
                Return "Estivo"
            ElseIf PuntoINT.T > PuntoEST.T Then
                Return "Invernale"
            Else : Return "Invernale"
            End If
        End Get

    End Property

#End Region
    ''' <summary>
    ''' Same as CalcolaLavoro but also returns the stored outcome, for callers that need both.
    ''' </summary>
    Friend Function RicalcolaCalcolaLavoro() As Boolean
        CalcoloEffettuato = CalcolaLavoro()
        Return CalcoloEffettuato
    End Function
    ''' <summary>
    ''' Validation order matters: both points computed, then sensible load, then latent load, then
    ''' the flow set. The first failure logs to the freshly cleared error table and returns False
    ''' before any plant object is rebuilt.
    ''' </summary>
    Friend Function CalcolaLavoro() As Boolean
        Dim Msg As String = ""
        Dim Val As Short = 0
        MsgBar(Msg, Val)
        TabDatiErrori.Clear()
        '1 controllo correttezza e completezza dati
        If Not PuntoEST.CalcoloEffettuato Or Not PuntoINT.CalcoloEffettuato Then
            'sicuramente lavoro errato se non sono defiiti i due punti. Esce

            DatoErrore = "Errore. I punti interno ed esterno devono essere definiti"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Return False
        End If
        If _PotSens <= ValoreErrato Then
            DatoErrore = "Errore. Potenza sensibile non fornita"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Return False
        End If
        If _PotLat <= ValoreErrato Then
            DatoErrore = "Errore. Potenza latente non fornita"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Return False
        End If
        ' At most two of air changes, total flow and exchange flow may be given. For example total
        ' flow plus exchange flow is accepted, while adding air changes as well is rejected.
        If _NumRiciOra > ValoreErrato And _PortAria > ValoreErrato And _PortAriaRica > ValoreErrato Then
            DatoErrore = "Assegnati Troppi valori: Portata Totale, Portata Ricirolo Numero Ricircolo"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Return False
        End If

        'se  non solo PotSens, PotLat Punto Interno e punto esterno non è possibile calcolare il lavoro. Esce
        'Se manca solo una di queste informazioni allora deve chiedere
        'quale tipo di dati vuole inserire e assegnarla alla variabile già predisposta


        'lavoro può essere ipoteticamente calcolabile
        'Leggo i dati per prima cosa.
        PotSens = _PotSens
        PotLat = _PotLat
        ' Total load is the plain sum: 1500 sensible plus 500 latent gives 2000.
        PotTot = _PotSens + _PotLat

        ti_EST = PuntoINT.T
        URi_EST = PuntoINT.UR100


        'Nome della tabella: Lavoro corrente. metto il nome nel messaggio di errore
        C_ImpiantoBase = Nothing
        ' A new base plant is built on every call, so no result from a previous run can leak into
        ' this one.
        C_ImpiantoBase = New ClsImpiantoBase
        C_ImpiantoBase.C_PortataRicambio = New ClsPortata_Punto
        C_ImpiantoBase.C_PortataTotale = New ClsPortata_Punto

        C_ImpiantoBase.CodiceZona = "Nessuna"
        C_ImpiantoBase.CodiceImpianto = _CodiceLavoro
        C_ImpiantoBase.PuntoINT = PuntoINT
        C_ImpiantoBase.PuntoEST = PuntoEST
        C_ImpiantoBase.PotLat = _PotLat
        C_ImpiantoBase.PotSens = _PotSens
        C_ImpiantoBase.C_PortataRicambio.CodiceUM(True) = _CodiceUM_PortataRicambio
        C_ImpiantoBase.C_PortataTotale.CodiceUM(True) = _CodiceUM_Portata
        ' The exchange flow converts between volume and mass with the exterior point's specific
        ' volume.
        C_ImpiantoBase.C_PortataRicambio.Volume_Specifico(True) = PuntoEST.vs
        ' In a single-line If every colon-separated statement belongs to the Then branch. The flow
        ' is only assigned, and its mass per unit copied, when a value was supplied.
        If _PortAriaRica > ValoreErrato Then C_ImpiantoBase.C_PortataRicambio(True) = _PortAriaRica : C_ImpiantoBase.PortAriaRica = C_ImpiantoBase.C_PortataRicambio.Massica_Unitaria
        If _PortAria > ValoreErrato Then C_ImpiantoBase.C_PortataTotale(True) = _PortAria : C_ImpiantoBase.PortAria = C_ImpiantoBase.C_PortataTotale.Massica_Unitaria
        If _TempIm > ValoreErrato Then C_ImpiantoBase.TempIm = _TempIm
        If _VolAmb > ValoreErrato Then C_ImpiantoBase.VolAmb = _VolAmb
        If _NumRiciOra > ValoreErrato Then C_ImpiantoBase.NumRiciOra = _NumRiciOra
        If _PercRicaOra > ValoreErrato Then C_ImpiantoBase.PercRicaOra = _PercRicaOra

        ' Everything set above is input to RicalcolaImpianto; values left unset are left for the
        ' base plant to derive.
        C_ImpiantoBase.RicalcolaImpianto()
        PortataTotale = C_ImpiantoBase.C_PortataTotale.Valore_Calcolato
        NomeUMTotale = "[" & C_ImpiantoBase.C_PortataTotale.NomeUM & "]"

        ' C_Portate gets the base plant's flow objects, so the coherence check below reads the
        ' same exchange flow the plant computed.
        C_Portate.C_Totale = C_ImpiantoBase.C_PortataTotale
        C_Portate.C_Ricambio = C_ImpiantoBase.C_PortataRicambio
        ' I risultati vanno nei dati calcolati, non nei dati forniti: il ricalcolo seguente non li
        ' riprende come dati dell'utente.
        NumRiciOra = C_ImpiantoBase.NumRiciOra
        PercRicaOra = C_ImpiantoBase.PercRicaOra
        VolAmb = C_ImpiantoBase.VolAmb
        ' Supply temperature comes from the second point of the room line when that line exists,
        ' otherwise it goes back to the sentinel.
        If C_ImpiantoBase.Ck_RettaAmbiente Then TempIm = C_ImpiantoBase.C_RettaAmbiente.Punto2.T Else TempIm = ValoreErrato
        ' Derived values are copied before this check, so on failure they still show what the base
        ' plant left. The message comes from the base plant itself.
        If Not C_ImpiantoBase.CalcoloEffettuato Then
            DatoErrore = C_ImpiantoBase.DatoErrore
            Return False
        End If

        'Controllo che Portata< PortataRicambio siano formalmente coerenti
        If C_ImpiantoBase.C_PortataTotale.Valore_Massico(True) < C_Portate.C_Ricambio.Valore_Massico(True) Then

            DatoErrore = "La portata totale è inferiore alla portata di ricambio"

            AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
            Return False
        End If


        C_Impianto = Nothing
        ' The full plant takes its zone and project code from the current project rather than from
        ' this job. It runs between the operating line's two points and shares this object's coil.
        ' It is only prepared here, not calculated.
        C_Impianto = New ClsCalcoloImpianto
        C_Impianto.TabTrasformazioni = TabTrasformazione_Multipla
        C_Impianto.CodiceZona = CAV_ProgettoCor.ZonaCor.CodiceZona
        C_Impianto.CodiceImpianto = CAV_ProgettoCor.CodiceProgetto
        C_Impianto.PuntoFinale = C_ImpiantoBase.C_RettaEsercizio.Punto2
        C_Impianto.PuntoIniziale = C_ImpiantoBase.C_RettaEsercizio.Punto1
        C_Impianto.C_Batteria = C_Batteria


        Return True

    End Function

    'Ok ma la eseguo al momento di uscire 
    Friend Function AggiornaValorilavoroDatasetCor() As Boolean
        Try
            'Controllo se nel dataset esiste già il lavoro corrente. 
            If BdsLavoroCor.Count = 0 Then
                SalvaNuovoLavoro()
            End If
            AggiornaValoriForniti()

        Catch ex As Exception
            MostraErrore(ex, "Memorizza lavoro Corrente", "")
            Return False
        End Try
        Return True
    End Function
    Friend Function CreaCodiceLavoro(ByRef CodiceLavoro As String)
        Dim DataStr As String = Date.Today.ToOADate().ToString
        Dim lavoro As String = "LAV" & DataStr
        Dim i As Integer = 65
        While i < 90
            If Not ControllaMemorizzazioneLavoro(lavoro) Then
                _CodiceLavoro = lavoro
                Return True
            Else
                lavoro = "LA" & Chr(i + 1) & DataStr
            End If
        End While
        Dim datateest As Date = DateSerial(2999, 1, 1)
        lavoro = "LAV" & DataStr
        While datateest > DateSerial(2050, 1, 1)
            If Not ControllaMemorizzazioneLavoro(lavoro) Then
                _CodiceLavoro = lavoro
                Return True
            Else
                datateest = datateest.AddDays(-1)
                lavoro = "LAV" & datateest.ToOADate().ToString
            End If
        End While
        Return False
    End Function

    ''' <summary>
    ''' The three plant lines only exist after a CalcolaLavoro has built C_ImpiantoBase. Before
    ''' that, the failure is swallowed and only the job code changes.
    ''' </summary>
    Friend Sub CambiaCodiceLavoro(ByVal _NuovoCodice As String, Optional ByVal _VecchioCodice As String = "NUOVO")
        Me.CodiceLavoro(True) = _NuovoCodice


        Try
            C_ImpiantoBase.C_RettaAmbiente.CodiceLavoro(True) = _NuovoCodice
            C_ImpiantoBase.C_RettaEsercizio.CodiceLavoro(True) = _NuovoCodice
            C_ImpiantoBase.C_Miscela.CodiceLavoro(True) = _NuovoCodice
        Catch ex As Exception

        End Try
    End Sub
    Private Function ControllaMemorizzazioneLavoro(ByVal Codice As String) As Boolean
        Dim RowLavoro As DataRow = DsCalcoli.LavoroCor.Rows.Find(Codice)
        Return False
    End Function
    Friend Function Azzera() As Boolean
        ' Order: clear points, then inputs. The CalcolaLavoro call then resets the error table and
        ' always fails at its first checks, because sensible load is now missing. The flag is
        ' forced False and the cleared inputs are written to the row as nulls.
        PuntoINT.AzzeraValoriPunto()
        PuntoEST.AzzeraValoriPunto()
        AzzeraValoriForniti()
        CalcolaLavoro()
        CalcoloEffettuato = False
        AggiornaValoriForniti()
        Return True

    End Function
    ''' <summary>
    ''' Resets only the user inputs; the derived Friend fields keep their last values until the next
    ''' successful calculation.
    ''' </summary>
    Private Sub AzzeraValoriForniti()
        Try
        Catch ex As Exception
        End Try
        _ti = ValoreErrato
        _URi = ValoreErrato
        _Q1 = ValoreErrato
        _te = ValoreErrato
        _URe = ValoreErrato
        _Q2 = ValoreErrato
        _PercRicaOra = ValoreErrato
        _PotLat = ValoreErrato
        _PotSens = ValoreErrato
        _TempIm = ValoreErrato
        _VolAmb = ValoreErrato
        _NumRiciOra = ValoreErrato
        _PortAria = ValoreErrato
        _PortAriaRica = ValoreErrato
        _PotTot = ValoreErrato

    End Sub
    ''' <summary>
    ''' Rows.Add fails on a duplicate CodiceLavoro key and the failure is reported here.
    ''' AcceptChanges on the whole dataset leaves the new row, and any other pending edit, marked
    ''' unchanged.
    ''' </summary>
    Private Function SalvaNuovoLavoro()
        Dim RigaLavoro As DataRow = DsCalcoli.LavoroCor.NewRow
        Try
            RigaLavoro.Item("CodiceLavoro") = _CodiceLavoro
            RigaLavoro.Item("Descrizione") = Me.Descrizione
            RigaLavoro.Item("TracciaBreve") = TracciaBreve
            RigaLavoro.Item("DataCreazione") = Date.Now
            DsCalcoli.LavoroCor.Rows.Add(RigaLavoro)
            DsCalcoli.AcceptChanges()
        Catch ex As Exception
            MostraErrore(ex, "Salva Nuovo lavoro " & _CodiceLavoro.ToString, "")
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Writes five inputs to the job row found by code: a supplied value is stored, a sentinel
    ''' becomes DBNull. A VolAmb of 250 is saved as 250; one of -2000 is saved as null. Returns
    ''' False when no row has this code.
    ''' </summary>
    Private Function AggiornaValoriForniti()

        Dim RigaLavoro As DataRow = DsCalcoli.LavoroCor.Rows.Find(_CodiceLavoro)
        If IsNothing(RigaLavoro) Then Return False
        Try
            If _PotLat > ValoreErrato Then RigaLavoro.Item("PotenzaLatente") = _PotLat Else RigaLavoro.Item("PotenzaLatente") = DBNull.Value
            If _PotSens > ValoreErrato Then RigaLavoro.Item("PotenzaSensibile") = _PotSens Else RigaLavoro.Item("PotenzaSensibile") = DBNull.Value


            If _VolAmb > ValoreErrato Then RigaLavoro.Item("VolumeAmbiente") = _VolAmb Else RigaLavoro.Item("VolumeAmbiente") = DBNull.Value
            If _PercRicaOra > ValoreErrato Then RigaLavoro.Item("RicambioOrario") = _PercRicaOra Else RigaLavoro.Item("RicambioOrario") = DBNull.Value
            If _TempIm > ValoreErrato Then RigaLavoro.Item("TemperaturaImmissione") = _TempIm Else RigaLavoro.Item("TemperaturaImmissione") = DBNull.Value
        Catch ex As Exception
            MostraErrore(ex, "Aggiorno valori forniti lavoro " & _CodiceLavoro.ToString, "")
            Return False
        End Try
        DsCalcoli.LavoroCor.AcceptChanges()
        Return True

    End Function

    ''' <summary>
    ''' Writes to whichever row BdsLavoroCor currently points at. Only the three listed column names
    ''' are accepted; any other shows a message and returns False.
    ''' </summary>
    Private Function AggiornaLavoroIntabella(ByVal _Codice As String, ByVal _NomeColonna As String) As Boolean
        Try

            Select Case _NomeColonna.Trim
                Case "CodiceLavoro"
                    BdsLavoroCor.Current(_NomeColonna) = _CodiceLavoro
                Case "TracciaBreve"
                    BdsLavoroCor.Current(_NomeColonna) = TracciaBreve
                Case "Traccia"
                    BdsLavoroCor.Current(_NomeColonna) = Traccia
                Case Else : MsgBox("Colonna" & _NomeColonna, MsgBoxStyle.Critical, "Attenzione") : Return False
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Memorizza lavoro " & _NomeColonna, "")
            Return False
        End Try

        Return True
    End Function
    'Serve solo per i dati calcolati.
    'La tabella Lavoro deve servire solo per i dati SALVATI DAL PROGRAMMA. 
    Private Function AbakAzzeraValoriLavoroDataset(ByRef _Codice As String) As Boolean
        ' Nulls the same five columns that AggiornaValoriForniti fills. It still returns True
        ' after an exception, and False only when the code has no row.
        Dim RigaLavoro As DataRow = DsCalcoli.LavoroCor.Rows.Find(_Codice)
        If IsNothing(RigaLavoro) Then Return False
        Try
            RigaLavoro("PotenzaSensibile") = DBNull.Value
            RigaLavoro("PotenzaLatente") = DBNull.Value

            RigaLavoro("VolumeAmbiente") = DBNull.Value
            RigaLavoro("RicambioOrario") = DBNull.Value
            RigaLavoro("TemperaturaImmissione") = DBNull.Value
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Valori calcolati Punto", "")
        End Try


        Return True
    End Function

End Class
#End Region
#End Region
