' Models one psychrometric air transformation between up to four diagram points and keeps it in
' step with the TrasformazioneCor row of the shared DsCalcoli dataset. The constructor hands job
' and transformation codes, units, labels and altitude to Punto0–Punto3 and inserts a row when the
' code is new. Property setters store a given value, sometimes push it into a point, and then
' either rewrite one column or call the overridable CalcolaTrasformazione.
' LeggeDatiTasformazioneBase and LeggeDatiPunto rebuild the object from stored rows, and
' AggiornaValoriTrasformazioneDatasetCor writes given and computed values back. The Trova* solvers
' derive unknown points from a bypass factor, a humidification yield, a straight line through two
' points or the exchanged powers, while the read-only properties turn the computed points into
' heats, powers, flows and ratios, with ValoreErrato marking anything unset or not computed.
Imports System
Imports DiagrammaPsicrometrico.VBFunzioniGenerali
Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.VbFunzioniPsicrometriche
Imports DiagrammaPsicrometrico.VbStrutture
Imports System.Data
Imports System.Math
Imports System.Convert


Public Class ClsTrasformazioneBase

#Region "Variabili Private"


   ''' <summary>
   ''' Routine name attached to the messages that VerificaEsattezzaDatiBase and the point solvers
   ''' pass to AggiungiDatoErrore.
   ''' </summary>
   Private _DatoErrore_Routine As String = "Calcolo Trasformazione"

#End Region

#Region "Variabili Pubbliche"
   ''' <summary>
   ''' Sentinel meaning "not given" or "not computed". Every numeric input below starts at it, and
   ''' presence is tested with &gt; ValoreErrato, so any value of -2000 or lower counts as missing.
   ''' The constructor copies it into the points and thermal factors. Changing it later does not
   ''' touch those copies or the fields already initialised from it.
   ''' </summary>
   Public ValoreErrato As Integer = -2000

   Friend DatoErrore_Routine As String = "Calcolo Trasformazione"
   ''' <summary>
   ''' DatoErrore holds the last message built by the checks and solvers. CalcoloEffettuato stores
   ''' the Boolean returned by the latest CalcolaTrasformazione call made from a setter. Collegata
   ''' becomes True when LeggeDatiTasformazioneBase reads the stored flag as set or finds any loaded
   ''' point Bloccato.
   ''' </summary>
   Friend DatoErrore As String = ""
   Friend CalcoloEffettuato As Boolean = False
   Friend Collegata As Boolean = False
   ''' <summary>
   ''' Created with no columns; EldazaCreaDati_Calcolo adds CodiceTipoTrasformazione, Codice, Dato
   ''' and Posizione.
   ''' </summary>
   Public Tabella_Dati_Calcolo As New DataTable

   Friend TabLavori As DataTable
   Friend TabTrasformazioni As DataTable
   Friend TabPunti As DataTable
   ''' <summary>
   ''' Punto1 and Punto2 are the start and end of the transformation in every delta, heat, power and
   ''' flow result below. Punto3 is the third point: the solvers place a saturated point there and
   ''' label it "TS", and for "MISC" it carries the mix whose flow is reported. Punto0 receives the
   ''' temperature given through TemperaturaP1 and is labelled "NOMEM".
   ''' </summary>
   Public Punto0 As New ClsPuntoDiagramma
   Public Punto1 As New ClsPuntoDiagramma
   Public Punto2 As New ClsPuntoDiagramma
   Public Punto3 As New ClsPuntoDiagramma
   ''' <summary>
   ''' Holds the computed powers and thermal factor. AggiornaValoriCalcolati copies PotTot, PotLat,
   ''' PotSens and FatTer into the row only when each is above the sentinel.
   ''' </summary>
   Public C_Dati_Potenze As New ClsDatiPotenze
   Public C_PortataAcquaReintegro As New ClsPortata_Punto
   Public C_PuntoSaturazione As New ClsPuntoSaturazione
   Public C_PortataTotale As New ClsPortata_Punto

   ''' <summary>
   ''' In this class only their sentinel is assigned, in the constructor.
   ''' </summary>
   Friend FattoreTermico As New ClsFattoreTermico
   Friend FattoreTermicoAmbiente As New ClsFattoreTermico
   Friend FattoreTermicoTotale As New ClsFattoreTermico

   Friend CodiceDiagramma As String
   ''' <summary>
   ''' Copied from DatiLimitiDiagramma.Tmin by the constructor; stays 0 if that read throws.
   ''' </summary>
   Friend T_min As Single = 0

#End Region

#Region "Variabili Etichette"

   Private _Etichetta As String = ""
   Private _TracciaBreve As String = "Trasformazione di prova base dato da cambiare "
   Private _CodiceTipoTrasformazione As String = ""
   Private _NumeroTrasformazione As String = "00"
   Private _CodiceTrasformazione As String = ""
   ''' <summary>
   ''' Default job code, kept when the constructor receives an empty one.
   ''' </summary>
   Private _CodiceLavoro As String = "NESSUNO_"
   Private _Quota As Integer = 0
   Private Flagcalcolo As String
   Private _DisegnaLinee As Boolean = True
   Private _SpessoreLinea As Short = 2
   Private _DisegnaTrasf_Comp As Boolean = True
   Private _CalcolaTrasf_Comp As Boolean = False

   Private _NomeUM_Portata As String
   Private _Tipo_Portata As String
   Private _Cost_Trasf_UM_Portata As Single
   ''' <summary>
   ''' Air-flow unit code pushed to every point. "kgs" is also what AzzeraValoriTrasformazioneBase
   ''' restores. The make-up water flow has its own unit in _CodPortUMAcq_Reint.
   ''' </summary>
   Private _CodiceUM_Portata As String = "kgs"
   Private _CK_Dati_Calcolo As String = ""

#End Region
#Region "Dati di ingresso"
   ''' <summary>
   ''' Input mirror: each setter stores the value exactly as given. The checks and solvers read
   ''' these fields (for instance _t1 in the bypass solvers) independently of what the points have
   ''' computed. All start at the sentinel, so a field never assigned reads as not given.
   ''' </summary>
   Private _Q1 As Single = ValoreErrato
   Private _Q2 As Single = ValoreErrato
   Private _Q3 As Single = ValoreErrato
   Private _Q1_Calcolato As Single = ValoreErrato
   Private _Q2_Calcolato As Single = ValoreErrato
   Private _Q3_Calcolato As Single = ValoreErrato
   Private _t1 As Single = ValoreErrato
   Private _t2 As Single = ValoreErrato
   Private _t3 As Single = ValoreErrato
   Private _UR1 As Single = ValoreErrato
   Private _UR2 As Single = ValoreErrato
   Private _UR3 As Single = ValoreErrato
   Private _x1 As Single = ValoreErrato
   Private _x2 As Single = ValoreErrato
   Private _x3 As Single = ValoreErrato
   Private _PotBat As Single = ValoreErrato
   Private _PotTot As Single = ValoreErrato
   Private _PotLat As Single = ValoreErrato
   Private _PotSens As Single = ValoreErrato
   Private _FatTer As Single = ValoreErrato
   Private _FatCar As Single = ValoreErrato
   Private _TempAcq_Reint As Single = ValoreErrato
   Private _PortAcq_Reint As Single = ValoreErrato
   Private _CodPortUMAcq_Reint As String = "kgh"
   Private _RendUmid As Single = ValoreErrato
   Private _InclTras As Single = ValoreErrato
   Private _TipoLinea As Integer = 1
   ''' <summary>
   ''' Colours are stored as ARGB integers. The default blue in _ColorePunto is also what the
   ''' constructor hands to Punto3 as its line colour.
   ''' </summary>
   Private _ColoreLinea As Integer = Color.Blue.ToArgb
   Private _ColorePunto As Integer = Color.Blue.ToArgb

#End Region

#Region "Dati Per calcoli"
   ''' <summary>
   ''' EntAcq_Reint is derived in the TemperaturaAcquaReintegro setter. PortMassica is written to
   ''' the row by AggiornaValoriCalcolati when set and reset by AzzeraValoriTrasformazioneBase.
   ''' </summary>
   Friend EntAcq_Reint As Single = ValoreErrato
   Friend RendUmid As Single = ValoreErrato
   Friend PotBat As Single = ValoreErrato
   Friend PortMassica As Single = ValoreErrato
   Private InclTras As Single = ValoreErrato
   ''' <summary>
   ''' 101325 Pa is the standard sea-level atmosphere. The constructor and the Quota setter replace
   ''' it with PressioneAtmosferica for the current altitude, and the water-enthalpy and saturation
   ''' look-ups in the solvers read it through PressAtm.
   ''' </summary>
   Private _PressAtm As Single = 101325

#End Region

#Region "COSTRUTTORE - FUNZIONI PREPARAZIONE  - INIZIALIZZAZIONE DATI"


#Region "Funzioni di generazione Codice trasformazione"
   ''' <summary>
   ''' An empty code builds an object with nothing assigned. A code that is neither six characters
   ''' long nor "NUOVA" leaves the points unset and saves nothing.
   ''' </summary>
   Public Sub New(ByRef _CodTrasf As String, ByVal _CodTipoTrasf As String, ByVal _CodLav As String)

      If _CodTrasf = "" Then Exit Sub ' Non è possibile generare una trasformazione senza conoscere almeno il codice
      _CodiceTipoTrasformazione = _CodTipoTrasf
      ' An empty job code keeps the "NESSUNO_" default. Only the ByVal parameter is reassigned
      ' here, so the caller's string is unaffected.
      If _CodLav = "" Then
         _CodLav = _CodiceLavoro
      Else
         _CodiceLavoro = _CodLav
      End If
      ' Six characters is the length CreaCodiceTrasfomazione produces: four type characters plus
      ' two digits, such as "MISC01". "NUOVA" is the only other form accepted. Any other code
      ' returns with the type and job codes already stored.
      If _CodTrasf.Length <> 6 Then
         If _CodTrasf = "NUOVA" Then
            _CodiceTrasformazione = "NUOVA"
         Else
            Exit Sub ' codice errato
         End If
      Else
         _CodiceTrasformazione = _CodTrasf
      End If
         '************************************************************************
         'Costruttore trassformazioni
         'Deve essere Chiamato dopo avere valorizzato il _CodiceTrasformazione (00 -99)
         '************************************************************************

         C_PortataAcquaReintegro.TipoFluido = "AL"
         ' Quota is still 0 at this point, so the pressure is the one for altitude 0. The Quota
         ' setter recomputes it when the altitude changes.
         _PressAtm = PressioneAtmosferica(Quota, 2)
         ' Any exception while reading the diagram limits is swallowed, leaving T_min at 0.
         Try
            T_min = DatiLimitiDiagramma.Tmin
         Catch ex As Exception
         End Try

         'assegnazione delle costanti
         Try
            Punto0.ValoreErrato = ValoreErrato
            Punto1.ValoreErrato = ValoreErrato
            Punto2.ValoreErrato = ValoreErrato
            Punto3.ValoreErrato = ValoreErrato

            ' Codes reach the points before SalvaNuovaTrasformazione runs at the end of the
            ' constructor. That method writes Punto1(True), Punto2(True) and Punto3(True) into the
            ' new row; these are the values LeggeDatiPunto uses as PuntiTrattamentoCor keys.
            Punto0.CodiceLavoro = _CodiceLavoro
            Punto1.CodiceLavoro = _CodiceLavoro
            Punto2.CodiceLavoro = _CodiceLavoro
            Punto3.CodiceLavoro = _CodiceLavoro
            Punto0.CodiceTrasformazione = _CodiceTrasformazione
            Punto1.CodiceTrasformazione = _CodiceTrasformazione
            Punto2.CodiceTrasformazione = _CodiceTrasformazione
            Punto3.CodiceTrasformazione = _CodiceTrasformazione

            ' Fixed line colours: black for point 1, green for point 2, and _ColorePunto (blue
            ' unless changed) for point 3. Punto0 keeps its own default.
            Punto1.ColoreLinea = Color.Black.ToArgb
            Punto2.ColoreLinea = Color.Green.ToArgb
            Punto3.ColoreLinea = _ColorePunto
            FattoreTermico.ValoreErrato = ValoreErrato
            FattoreTermicoAmbiente.ValoreErrato = ValoreErrato
            FattoreTermicoTotale.ValoreErrato = ValoreErrato

         Catch ex As Exception
            MostraErrore(ex, "Calcolo Trasformazioni: Avvio Classe - Assegna Valore errato")
         End Try


         'codici portate
         Try
            ' Type, name and conversion constant are cached from Punto3.Portata once the unit code
            ' is on the points. Tipo_Portata, NomeUM, PortataUnitaMisura and Cost_Trasf_UM_Portata
            ' return these copies until PortataCodiceUM refreshes them.
            Punto0.CodiceUMP = _CodiceUM_Portata
            Punto1.CodiceUMP = _CodiceUM_Portata
            Punto2.CodiceUMP = _CodiceUM_Portata
            Punto3.CodiceUMP = _CodiceUM_Portata


            _Tipo_Portata = Punto3.Portata.TipoPortata
            _NomeUM_Portata = Punto3.Portata.NomeUM
            _Cost_Trasf_UM_Portata = Punto3.Portata.Cost_Trasf_UM_Portata
         Catch ex As Exception
            MostraErrore(ex, "Calcolo Trasfromazioni: Avvio Classe - Codici Portate")
         End Try


         ' etichette predefinite
         Try
            ' Una trasformazione già memorizzata ritrova i suoi punti in LeggeDatiTasformazioneBase.
            If Not ControllaMemorizzazioneTrasformazione(_CodiceTrasformazione) Then
               Punto0.EtichettaPredefinita = "0"
               Punto1.EtichettaPredefinita = "A"
               Punto2.EtichettaPredefinita = "B"
               Punto3.EtichettaPredefinita = "C"
            End If

            ' Display labels are reset on every construction, while default labels are given only
            ' to codes not yet stored. A "MISC" mix labels its third point "ME" instead of "C".
            Punto0.Etichetta = "NOMEM"
            Punto1.Etichetta = "A"
            Punto2.Etichetta = "B"
            Punto3.Etichetta = "C"
            If _CodTipoTrasf = "MISC" Then Punto3.Etichetta = "ME"
         Catch ex As Exception
            MostraErrore(ex, "Calcolo trasformazione: Avvio Classe  - Etichetta predefinite")
         End Try


         'quota
         Try
            ' _Quota is 0 during construction. Later changes go through the Quota property, which
            ' also updates C_PuntoSaturazione.
            Punto0.Quota = _Quota
            Punto1.Quota = _Quota
            Punto2.Quota = _Quota
            Punto3.Quota = _Quota
         Catch ex As Exception
            MostraErrore(ex, "Calcolo trasformazione: Avvio Classe Miscela - Quota")
         End Try
         Try
            ' Keeps one row per code: the row is inserted only when Rows.Find finds no row for
            ' this code, and Rows.Find requires TrasformazioneCor to have a primary key. With
            ' "NUOVA", the first construction inserts a row keyed "NUOVA" and later ones insert
            ' nothing.
            If Not ControllaMemorizzazioneTrasformazione(_CodiceTrasformazione) Then SalvaNuovaTrasformazione()
         Catch ex As Exception
            MostraErrore(ex, "Salvo nuova Trasformazione" & CodiceTrasformazione.ToString)
         End Try


   End Sub



#End Region

#Region "Proprietà"

   ''' <summary>
   ''' The save flag is accepted, but the setter changes only the in-memory label;
   ''' AggiornaTrasformazioneInTabella has no action for "Etichetta" either. A label of "NOMEM"
   ''' makes SalvaNuovaTrasformazione refuse to insert a row.
   ''' </summary>
   Public Property Etichetta(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
      Get
         Return _Etichetta
      End Get
      Set(ByVal value As String)
         _Etichetta = value
      End Set
   End Property

   ''' <summary>
   ''' AggiornaTrasformazioneInTabella has no case for "ColorePunto" and returns False, so this
   ''' value stays in memory whatever the flag. It is also not copied to Punto3, which took its
   ''' colour from _ColorePunto at construction.
   ''' </summary>
   Public Property ColorePunto(Optional ByVal EffettuaSalvataggio As Boolean = True) As Integer
      Get
         Return _ColorePunto
      End Get
      Set(ByVal value As Integer)
         _ColorePunto = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "ColorePunto")
      End Set
   End Property

   ''' <summary>
   ''' Pattern for the display setters: store the value, then, unless False is passed, write the one
   ''' matching column of this transformation's row. With no row for the current code the update
   ''' returns False and only memory changes. Passing False lets a loader set several values without
   ''' touching the table.
   ''' </summary>
   Public Property ColoreLinea(Optional ByVal EffettuaSalvataggio As Boolean = True) As Integer
      Get
         Return _ColoreLinea
      End Get
      Set(ByVal value As Integer)
         _ColoreLinea = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "ColoreLinea")
      End Set
   End Property

   Public Property SpessoreLinea(Optional ByVal EffettuaSalvataggio As Boolean = True) As Short
      Get
         Return _SpessoreLinea
      End Get
      Set(ByVal value As Short)
         _SpessoreLinea = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "SpessoreLinea")
      End Set
   End Property

   Public Property TracciaBreve(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
      Get
         Return _TracciaBreve
      End Get
      Set(ByVal value As String)
         _TracciaBreve = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "TracciaBreve")
      End Set
   End Property

   Public Property TipoLinea(Optional ByVal EffettuaSalvataggio As Boolean = True) As Integer
      Get
         Return _TipoLinea
      End Get
      Set(ByVal value As Integer)
         _TipoLinea = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "TipoLinea")
      End Set
   End Property

   ''' <summary>
   ''' Acts only on a real change: it recomputes the atmospheric pressure, pushes the altitude to
   ''' all four points and the saturation point, then recalculates. In this class
   ''' CalcolaTrasformazione returns False, so unless a derived class overrides it,
   ''' CalcoloEffettuato ends False after every recalculating setter.
   ''' </summary>
   Public Property Quota() As Integer
      Get
         Return _Quota
      End Get
      Set(ByVal value As Integer)
         If Not value = _Quota Then
            _Quota = value
            _PressAtm = PressioneAtmosferica(Quota, 2)
            Punto0.Quota = value
            Punto1.Quota = value
            Punto2.Quota = value
            Punto3.Quota = value
            C_PuntoSaturazione.Quota = value
            CalcoloEffettuato = CalcolaTrasformazione()
         End If
      End Set
   End Property

   ''' <summary>
   ''' Affects points 1 to 3 only; Punto0's drawing flag is left as it is.
   ''' </summary>
   Public WriteOnly Property DisegnaPunti() As Boolean
      Set(ByVal value As Boolean)
         Punto1.DisegnaPunto = value
         Punto2.DisegnaPunto = value
         Punto3.DisegnaPunto = value
      End Set
   End Property

   Public Property DisegnaLinee(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
      Get
         Return _DisegnaLinee
      End Get
      Set(ByVal value As Boolean)
         _DisegnaLinee = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "DisegnaLinea")
      End Set
   End Property

   ''' <summary>
   ''' Saved column names differ from the property names: "DisegnaLinea" for DisegnaLinee and
   ''' "Ck_TrasformazioneComplessa" here. AggiornaTrasformazioneInTabella recognises only these
   ''' spellings.
   ''' </summary>
   Public Property DisegnaTrasformazioneComplessa(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
      Get
         Return _DisegnaTrasf_Comp
      End Get
      Set(ByVal value As Boolean)
         _DisegnaTrasf_Comp = value
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "Ck_TrasformazioneComplessa")
      End Set
   End Property

   ''' <summary>
   ''' Renames in memory only: the points follow, but the stored row keeps its key. Later
   ''' single-column saves look up the row for the new code, and
   ''' AggiornaValoriTrasformazioneDatasetCor inserts a fresh row if none exists under it.
   ''' </summary>
   Public Property CodiceTrasformazione() As String
      Get
         Return _CodiceTrasformazione
      End Get
      Set(ByVal value As String)
         _CodiceTrasformazione = value
         Punto0.CodiceTrasformazione = _CodiceTrasformazione
         Punto1.CodiceTrasformazione = _CodiceTrasformazione
         Punto2.CodiceTrasformazione = _CodiceTrasformazione
         Punto3.CodiceTrasformazione = _CodiceTrasformazione
      End Set
   End Property

   ''' <summary>
   ''' Unlike CodiceTrasformazione, a job change is saved by default, into the CodiceLavoro column
   ''' of the existing row.
   ''' </summary>
   Public Property CodiceLavoro(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
      Get
         Return _CodiceLavoro
      End Get
      Set(ByVal value As String)
         _CodiceLavoro = value
         Punto0.CodiceLavoro = _CodiceLavoro
         Punto1.CodiceLavoro = _CodiceLavoro
         Punto2.CodiceLavoro = _CodiceLavoro
         Punto3.CodiceLavoro = _CodiceLavoro
         If EffettuaSalvataggio Then AggiornaTrasformazioneInTabella(_CodiceTrasformazione, "CodiceLavoro")
      End Set
   End Property

   ''' <summary>
   ''' Pushes the unit to all points and refreshes the cached type, name and conversion constant,
   ''' reading them here from Punto1 (the constructor reads Punto3). Recalculation is off by
   ''' default, and LeggeDatiTasformazioneBase uses it that way to restore the unit before reading
   ''' the points.
   ''' </summary>
   Public Property PortataCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
      Get
         Return _CodiceUM_Portata
      End Get
      Set(ByVal value As String)
         _CodiceUM_Portata = value
         Punto0.CodiceUMP = _CodiceUM_Portata
         Punto1.CodiceUMP = _CodiceUM_Portata
         Punto2.CodiceUMP = _CodiceUM_Portata
         Punto3.CodiceUMP = _CodiceUM_Portata
         _Tipo_Portata = Punto1.Portata.TipoPortata
         _NomeUM_Portata = Punto1.Portata.NomeUM
         _Cost_Trasf_UM_Portata = Punto1.Portata.Cost_Trasf_UM_Portata
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' Writes the same air-flow unit field as PortataCodiceUM and differs only in recalculating by
   ''' default. The make-up water unit is the one set through CodiceUMPortataAcquaReintegro.
   ''' </summary>
   Public Property PortataAcquaReintegro_CodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = True) As String
      Get
         Return _CodiceUM_Portata
      End Get
      Set(ByVal value As String)
         _CodiceUM_Portata = value
         Punto0.CodiceUMP = _CodiceUM_Portata
         Punto1.CodiceUMP = _CodiceUM_Portata
         Punto2.CodiceUMP = _CodiceUM_Portata
         Punto3.CodiceUMP = _CodiceUM_Portata
         _Tipo_Portata = Punto1.Portata.TipoPortata
         _NomeUM_Portata = Punto1.Portata.NomeUM
         _Cost_Trasf_UM_Portata = Punto1.Portata.Cost_Trasf_UM_Portata
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' Recalculates only when the value actually changes, so assigning the same string twice causes
   ''' at most one calculation.
   ''' </summary>
   Public Property CK_Dati_Calcolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As String
      Get
         Return _CK_Dati_Calcolo
      End Get
      Set(ByVal value As String)
         If _CK_Dati_Calcolo <> value Then
            _CK_Dati_Calcolo = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
         End If
      End Set
   End Property

   ''' <summary>
   ''' The point receives the flow with its own recalculation turned off. Only the
   ''' transformation-level CalcolaTrasformazione may follow, and the three flow setters run it by
   ''' default.
   ''' </summary>
   Public Property PortataP1(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _Q1
      End Get
      Set(ByVal value As Single)
         _Q1 = value
         Punto1.PortataP(False) = _Q1
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PortataP2(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _Q2
      End Get
      Set(ByVal value As Single)
         _Q2 = value
         Punto2.PortataP(False) = _Q2
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PortataP3(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _Q3
      End Get
      Set(ByVal value As Single)
         _Q3 = value
         Punto3.PortataP(False) = _Q3
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' Besides _t1, the value goes to Punto0 rather than Punto1, and the same flag is passed to
   ''' Punto0's Temperatura. The bypass solvers read _t1 directly as the inlet temperature.
   ''' </summary>
   Public Property TemperaturaP1(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _t1
      End Get
      Set(ByVal value As Single)
         _t1 = value
         Punto0.Temperatura(EffettuaRicalcolo) = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' The point 2 and point 3 temperature setters store only the field. Unlike TemperaturaP1, they
   ''' recalculate by default.
   ''' </summary>
   Public Property TemperaturaP2(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _t2
      End Get
      Set(ByVal value As Single)
         _t2 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property TemperaturaP3(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _t3
      End Get
      Set(ByVal value As Single)
         _t3 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' The relative-humidity and Titolo setters store only the field. VerificaEsattezzaDatiBase
   ''' rejects a point for which temperature, relative humidity and Titolo are all given.
   ''' </summary>
   Public Property UmiditaRelativaP1(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _UR1
      End Get
      Set(ByVal value As Single)
         _UR1 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property UmiditaRelativaP2(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _UR2
      End Get
      Set(ByVal value As Single)
         _UR2 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property UmiditaRelativaP3(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _UR3
      End Get
      Set(ByVal value As Single)
         _UR3 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property TitoloP1(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _x1
      End Get
      Set(ByVal value As Single)
         _x1 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property TitoloP2(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _x2
      End Get
      Set(ByVal value As Single)
         _x2 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property TitoloP3(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _x3
      End Get
      Set(ByVal value As Single)
         _x3 = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' Unlike PortataP1 to PortataP3, the flag is passed to the point as well, so with True both the
   ''' point and the transformation recalculate.
   ''' </summary>
   Public Property PortataP2_Calcolato(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _Q2_Calcolato
      End Get
      Set(ByVal value As Single)
         _Q2_Calcolato = value
         Punto2.PortataP(EffettuaRicalcolo) = _Q2_Calcolato
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PortataP3_Calcolato(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _Q3_Calcolato
      End Get
      Set(ByVal value As Single)
         _Q3_Calcolato = value
         Punto3.PortataP(EffettuaRicalcolo) = _Q3_Calcolato
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' Given powers and factors are only stored. AggiornaValoriForniti writes those above the
   ''' sentinel to the row, and LeggeDatiTasformazioneBase reads them back.
   ''' </summary>
   Public Property PotenzaTotaleP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _PotTot
      End Get
      Set(ByVal value As Single)
         _PotTot = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PotenzaLatenteP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _PotLat
      End Get
      Set(ByVal value As Single)
         _PotLat = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PotenzaSensibileP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _PotSens
      End Get
      Set(ByVal value As Single)
         _PotSens = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property FattoreTermicoP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _FatTer
      End Get
      Set(ByVal value As Single)
         _FatTer = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property FattorediCaricoP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _FatCar
      End Get
      Set(ByVal value As Single)
         _FatCar = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property InclinazioneTrasformazione(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _InclTras
      End Get
      Set(ByVal value As Single)
         _InclTras = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' A negative temperature stores the sentinel in both the temperature and its enthalpy; 0 and
   ''' above gives EntalpiaAcquaLiquida at the current PressAtm. For example, -5 leaves both at
   ''' -2000, while 15 stores 15 and its liquid-water enthalpy. Recalculates by default.
   ''' </summary>
   Public Property TemperaturaAcquaReintegro(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _TempAcq_Reint
      End Get
      Set(ByVal value As Single)
         If value < 0 Then
            _TempAcq_Reint = ValoreErrato
            EntAcq_Reint = ValoreErrato
         Else
            _TempAcq_Reint = value
            EntAcq_Reint = EntalpiaAcquaLiquida(_TempAcq_Reint, PressAtm, 9)
         End If
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' A negative flow becomes the sentinel before the value goes to C_PortataAcquaReintegro through
   ''' its default property, which receives the same flag.
   ''' </summary>
   Public Property PortataAcquaReintegroP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _PortAcq_Reint
      End Get
      Set(ByVal value As Single)
         If value < 0 Then
            _PortAcq_Reint = ValoreErrato
         Else
            _PortAcq_Reint = value
         End If
         C_PortataAcquaReintegro(EffettuaRicalcolo) = _PortAcq_Reint
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' The make-up water unit is separate from the air-flow unit and goes only to
   ''' C_PortataAcquaReintegro.
   ''' </summary>
   Public Property CodiceUMPortataAcquaReintegro(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
      Get
         Return _CodPortUMAcq_Reint
      End Get
      Set(ByVal value As String)
         _CodPortUMAcq_Reint = value
         C_PortataAcquaReintegro.CodiceUM = _CodPortUMAcq_Reint
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public Property PotenzaBatteriaP(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
      Get
         Return _PotBat
      End Get
      Set(ByVal value As Single)
         _PotBat = value
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   ''' <summary>
   ''' A percentage: ResaTrasformazione compares it with its own rounded result, and the
   ''' humidification solver accepts 0 to 100. Negative input becomes the sentinel; recalculation is
   ''' on by default.
   ''' </summary>
   Public Property RendimentoUmificazione(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
      Get
         Return _RendUmid
      End Get
      Set(ByVal value As Single)
         If value < 0 Then
            _RendUmid = ValoreErrato
         Else
            _RendUmid = value
         End If
         If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
      End Set
   End Property

   Public ReadOnly Property CodiceTipoTrasformazione() As String
      Get
         Return _CodiceTipoTrasformazione
      End Get
   End Property

   Public ReadOnly Property PressAtm() As Single
      Get
         Return _PressAtm
      End Get
   End Property

   Public ReadOnly Property Tipo_Portata() As String
      Get
         Return _Tipo_Portata
      End Get
   End Property

   Public ReadOnly Property NomeUM() As String
      Get
         Return _NomeUM_Portata
      End Get
   End Property

   ''' <summary>
   ''' Returns the same cached unit name as NomeUM.
   ''' </summary>
   Public ReadOnly Property PortataUnitaMisura() As String
      Get
         Return _NomeUM_Portata
      End Get
   End Property

   Public ReadOnly Property Cost_Trasf_UM_Portata() As Single
      Get
         Return _Cost_Trasf_UM_Portata
      End Get
   End Property

   ''' <summary>
   ''' For "MISC" the delivered flow is the mix at point 3; otherwise it is point 2, or point 1
   ''' where the flow is given at the inlet (RRTC, URCo).
   ''' </summary>
   Public ReadOnly Property _Portata_Tras_Fornita() As Single
      Get
         If _CodiceTipoTrasformazione = "MISC" Then
            Return _Q3
         ElseIf _Q2 > ValoreErrato Then
            Return _Q2
         Else
            Return _Q1
         End If
      End Get
   End Property

   ''' <summary>
   ''' The computed mass flow comes from point 3 for "MISC" and from point 2 otherwise, the same
   ''' choice _Portata_Tras_Fornita makes.
   ''' </summary>
   Public ReadOnly Property _Q_m_Tras_Calcolata() As Single
      Get
         If _CodiceTipoTrasformazione = "MISC" Then
            Return Punto3.Portata.Massica_Unitaria
         Else
            Return Punto2.Portata.Massica_Unitaria
         End If
      End Get
   End Property

   Public ReadOnly Property _Q_v_Tras_Calcolata() As Single
      Get
         If _CodiceTipoTrasformazione = "MISC" Then
            Return Punto3.Portata.Volumetrica_Unitaria
         Else
            Return Punto2.Portata.Volumetrica_Unitaria
         End If
      End Get
   End Property

   ''' <summary>
   ''' Trimmed type code plus "00": "RRTC" gives "RRTC00", and an empty type gives an empty string.
   ''' </summary>
   Public ReadOnly Property CodiceTrasFormazione_Zero() As String
      Get
         If CodiceTipoTrasformazione = "" Then
            Return ""
         Else
            Return CodiceTipoTrasformazione.Trim & "00"
         End If
      End Get
   End Property

   ''' <summary>
   ''' This and the results below require both points to be computed and return the sentinel
   ''' otherwise. Segno keeps the direction: h1 = 50 and h2 = 40 give -10 with Segno and 10 without.
   ''' </summary>
   Public ReadOnly Property CaloreTotaleTrasformazione(Optional ByVal Segno As Boolean = False) As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return ValoreErrato
         Else
            If Segno Then
               Return Punto2.h - Punto1.h
            Else
               Return Abs(Punto2.h - Punto1.h)
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' 2500 is the latent heat of vaporisation (kJ/kg at 0 °C) in the moist-air enthalpy h = 1.006·t
   ''' + x·(2500 + 1.875·t) that the line solvers use. With x1 = 0.008 and x2 = 0.010 the result is
   ''' 5.
   ''' </summary>
   Public ReadOnly Property CaloreLatenteTrasformazione(Optional ByVal Segno As Boolean = False) As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return ValoreErrato
         Else
            If Segno Then
               Return 2500 * (Punto2.x - Punto1.x)
            Else
               Return Abs(2500 * (Punto2.x - Punto1.x))
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' Both terms use Punto2.T, so the result is 1.875·T2·(x2 − x1). T2 = 20, x1 = 0.008 and x2 =
   ''' 0.010 give 0.075.
   ''' </summary>
   Public ReadOnly Property CaloreSensibileTrasformazione(Optional ByVal Segno As Boolean = False) As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return ValoreErrato
         Else
            If Segno Then
               Return 1.875 * (Punto2.x * Punto2.T - Punto1.x * Punto2.T)
            Else
               Return Abs(1.875 * (Punto2.x * Punto2.T - Punto1.x * Punto2.T))
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' Enthalpy difference times point 1's mass flow; also the sentinel when that flow is unset. Δh
   ''' = -10 with a flow of 2 gives -20 with Segno and 20 without; with kg/s and kJ/kg the product
   ''' is in kW.
   ''' </summary>
   Public ReadOnly Property PotenzaTotaleTrasformazione(Optional ByVal Segno As Boolean = False) As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            If Segno Then
               Return (Punto2.h - Punto1.h) * Punto1.Portata.Massica_Unitaria
            Else
               Return Abs((Punto2.h - Punto1.h) * Punto1.Portata.Massica_Unitaria)
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' Needs point 3 labelled "TS", as the bypass and humidification solvers label it. The air-side
   ''' duty is reduced by the heat carried off by the condensate at the coil temperature. For
   ''' example, m = 2, h1 = 50 and h2 = 30 give 40. With x1 = 0.010 and x2 = 0.008, PortataCondensa
   ''' is 4; scaled back by 1000 and multiplied by 4.187 and T3 = 10, that is 0.167, leaving 39.83.
   ''' </summary>
   Public ReadOnly Property PotenzaTermicaBatteria_B() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Not Punto3.CalcoloEffettuato Or Punto3.Etichetta <> "TS" Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            Return Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h) - PortataCondensa(False) / 1000 * 4.187 * Punto3.T
         End If
      End Get
   End Property

   ''' <summary>
   ''' Opposite sign convention to PotenzaTotaleTrasformazione with Segno: the result is positive
   ''' when enthalpy falls from point 1 to point 2. For example, h1 = 50, h2 = 30 and a flow of 2
   ''' give 40.
   ''' </summary>
   Public ReadOnly Property PotenzaTotale_B() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            Return (Punto1.h - Punto2.h) * Punto1.Portata.Massica_Unitaria
         End If
      End Get
   End Property

   ''' <summary>
   ''' Sensible share of the enthalpy drop: b is EntalpiaAria at the inlet temperature with the
   ''' outlet Titolo, so b − h2 is the part of the drop due to temperature alone. h1 = 50, h2 = 30
   ''' and b = 45 give 15/20 = 0.75. With h1 = h2 the Single division yields infinity or NaN rather
   ''' than an exception.
   ''' </summary>
   Public ReadOnly Property FattoreTermico_B() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Not Punto3.CalcoloEffettuato Or Punto3.Etichetta <> "TS" Then
            Return ValoreErrato
         Else
            Dim a As Single = Punto1.h - Punto2.h
            Dim b As Single = EntalpiaAria(Punto1.T, Punto2.x, 9)
            Dim c As Single = b - Punto2.h
            Return c / a
         End If
      End Get
   End Property

   ''' <summary>
   ''' Bypass factor in percent, from the Titolo positions (x3 − x2)/(x3 − x1): x1 = 0.010, x2 =
   ''' 0.008 and x3 = 0.006 give 50. A ratio outside 0 to 1 is set to the sentinel before the final
   ''' scaling, so it comes back as -200000.
   ''' </summary>
   Public ReadOnly Property FattByPass_B() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Not Punto3.CalcoloEffettuato Or Punto3.Etichetta <> "TS" Then
            Return ValoreErrato
         Else
            Dim a As Single = (Punto3.x - Punto2.x) / (Punto3.x - Punto1.x)
            If a > 1 Or a < 0 Then a = ValoreErrato
            Return Round(a * 100, 2)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Yield (x2 − x1)/(x3 − x1) in percent: x1 = 0.006, x2 = 0.009 and x3 = 0.010 give 75. Above 1,
   ''' the scaled sentinel -200000 is returned. When a positive RendimentoUmificazione is set and
   ''' differs from the result by more than 0.05, the plain sentinel is returned, so 75 against a
   ''' given 80 yields -2000.
   ''' </summary>
   Public ReadOnly Property ResaTrasformazione() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Not Punto3.CalcoloEffettuato Or Punto3.Etichetta <> "TS" Then
            Return ValoreErrato
         Else
            Dim a As Single = (Punto2.x - Punto1.x) / (Punto3.x - Punto1.x)
            If a > 1 Then
               a = ValoreErrato
            ElseIf _RendUmid > 0 And Abs(Round(a * 100, 2) - RendimentoUmificazione(True)) > 0.05 Then
               Return ValoreErrato
            End If
            Return Round(a * 100, 2)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Water added is mass flow times Δx times 1000: a flow of 2 and Δx = 0.001 give 2 (g/s when the
   ''' flow is in kg/s). A falling Titolo returns the sentinel, and Δx = 0 returns 0.
   ''' </summary>
   Public ReadOnly Property PortataAcquaUmidificazione() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            Dim a As Single = Punto2.x - Punto1.x
            If a < 0 Then
               Return ValoreErrato
            Else
               Dim b As Single = Punto1.Portata.Massica_Unitaria * a * 1000
               If b < 0 Then b = ValoreErrato
               Return Round(b, 5)
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' Mirror of PortataAcquaUmidificazione for drying: a rising Titolo returns the sentinel. A flow
   ''' of 2 and Δx = -0.002 give 4, or -4 with VisualizzaSegno. PotenzaTermicaBatteria_B uses the
   ''' unsigned form.
   ''' </summary>
   Public ReadOnly Property PortataCondensa(Optional ByVal VisualizzaSegno As Boolean = False) As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            Dim a As Single = Punto2.x - Punto1.x
            If a > 0 Then
               Return ValoreErrato
            Else
               Dim b As Single = Punto1.Portata.Massica_Unitaria * a * 1000
               If VisualizzaSegno Then
                  Return Round(b, 5)
               Else
                  Return Abs(Round(b, 5))
               End If
            End If
         End If
      End Get
   End Property

   ''' <summary>
   ''' The coil temperature is point 3's temperature rounded to two decimals, available only when
   ''' point 3 is labelled "TS".
   ''' </summary>
   Public ReadOnly Property TemperaturaBatteria_SL() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Not Punto3.CalcoloEffettuato Or Punto3.Etichetta <> "TS" Then
            Return ValoreErrato
         Else
            Return Round(Punto3.T, 2)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Slope Δh/Δx of the transformation: h1 = 40, h2 = 45, x1 = 0.008 and x2 = 0.010 give 2500.
   ''' Equal Titolo values give infinity or NaN.
   ''' </summary>
   Public ReadOnly Property EntalpiaVaporeIniettato() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return ValoreErrato
         Else
            Return (Punto2.h - Punto1.h) / (Punto2.x - Punto1.x)
         End If
      End Get
   End Property

   ''' <summary>
   ''' Same product as PortataAcquaUmidificazione, but times 3600 instead of 1000 and without a sign
   ''' check. A flow of 2 and Δx = 0.002 give 14.4 (kg/h for a flow in kg/s), and drying gives a
   ''' negative value.
   ''' </summary>
   Public ReadOnly Property PortataAcquaReintegro() As Single
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Or Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Return ValoreErrato
         Else
            Dim a As Single = Punto1.Portata.Massica_Unitaria * (Punto2.x - Punto1.x) * 3600
            Return Round(a, 5)
         End If
      End Get
   End Property

   ''' <summary>
   ''' The deltas are returned as strings for the row columns; when either point is not computed
   ''' they are "-2000".
   ''' </summary>
   Public ReadOnly Property d_T() As String
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return CStr(ValoreErrato)
         Else
            Return CStr(Punto2.T - Punto1.T)
         End If
      End Get
   End Property

   Public ReadOnly Property d_x() As String
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return CStr(ValoreErrato)
         Else
            Return CStr(Punto2.x - Punto1.x)
         End If
      End Get
   End Property

   Public ReadOnly Property d_h() As String
      Get
         If Not Punto1.CalcoloEffettuato Or Not Punto2.CalcoloEffettuato Then
            Return CStr(ValoreErrato)
         Else
            Return CStr(Punto2.h - Punto1.h)
         End If
      End Get
   End Property

   Public ReadOnly Property TemperaturaAcquaBacino() As Single
      Get
         If Not Punto1.CalcoloEffettuato Then
            Return ValoreErrato
         Else
            Return Punto1.t_Bu
         End If
      End Get
   End Property

   ''' <summary>
   ''' Parses the strings from d_h and d_x with CDbl, which uses the same current culture as CStr,
   ''' so the decimal separator survives the round trip. A d_x of "0" returns the sentinel instead
   ''' of dividing.
   ''' </summary>
   Friend Function d_h_fratto_d_x() As Single
      If Not CDbl(d_x) = 0 Then
         Return CDbl(d_h) / CDbl(d_x)
      Else
         Return ValoreErrato
      End If
   End Function

   Friend Function d_x_fratto_d_h() As Single
      If Not CDbl(d_h) = 0 Then
         Return CDbl(d_x) / CDbl(d_h)
      Else
         Return ValoreErrato
      End If
   End Function

   ''' <summary>
   ''' Hook that every recalculating setter calls; the base version computes nothing and reports
   ''' failure.
   ''' </summary>
   Friend Overridable Function CalcolaTrasformazione() As Boolean
      Return False
   End Function

   ''' <summary>
   ''' Returns the object to the not-given state for a new calculation. Point 1 and its inputs are
   ''' reset only when asked. Points 2, 3 and 0, point 2's temperature, humidity, Titolo and flow,
   ''' the yield and the make-up water settings are always reset. _x3, _Q3 and the given powers and
   ''' factors are left as they are. The make-up water temperature goes back to 9 and its unit to
   ''' "kgh".
   ''' </summary>
   Friend Overridable Function AzzeraValoriTrasformazioneBase(ByVal AzzeraPunto1 As Boolean) As Boolean
      If AzzeraPunto1 Then
         Punto1.AzzeraValoriPunto()
         _t1 = ValoreErrato
         _UR1 = ValoreErrato
         _x1 = ValoreErrato
         _Q1 = ValoreErrato
      End If
      Punto2.AzzeraValoriPunto()
      _t2 = ValoreErrato
      _UR2 = ValoreErrato
      _x2 = ValoreErrato
      _Q2 = ValoreErrato
      Punto3.AzzeraValoriPunto()
      _t3 = ValoreErrato
      _UR3 = ValoreErrato
      Punto0.AzzeraValoriPunto()
      ' Going through the property keeps the points and the cached unit data in step, with
      ' recalculation off.
      PortataCodiceUM(False) = "kgs"
      PortMassica = ValoreErrato
      _RendUmid = ValoreErrato
      _TempAcq_Reint = 9
      _CodPortUMAcq_Reint = "kgh"
      _PortAcq_Reint = ValoreErrato
      C_PortataAcquaReintegro.AzzeraValoriCalcolati()
      Return True
   End Function

#End Region


#Region "Funzioni Elaborazione Codice Trasfromazione"
   ''' <summary>
   ''' Builds the first free code for a four-character type: the type plus a two-digit number from
   ''' 01 to 99, upper-cased. For example, "misc" gives "MISC01", or "MISC02" if "MISC01" is already
   ''' stored. A type of another length or an empty job code sets the ByRef code to "" and returns
   ''' False. When all 99 numbers are taken it returns False and leaves the argument as it was. The
   ''' job code is only checked, not made part of the code, so numbers are shared across jobs in
   ''' TrasformazioneCor.
   ''' </summary>
   Public Function CreaCodiceTrasfomazione(ByRef _CodTrasformazione As String, ByVal _CodTipo As String, ByVal _CodLavoro As String) As Boolean

      Dim _CodTipoTrasf, _CodiceNuovaTrasformazione, _NumerTrasformazione As String
      Dim _Numero, ii As Integer

      If _CodTipo.Length <> 4 Then
         _CodTrasformazione = ""
         Return False
      End If
      If _CodLavoro = "" Then
         _CodTrasformazione = ""
         Return False
      End If


      _CodTipoTrasf = _CodTipo
      _Numero = 0
      For ii = 1 To 99
         _NumerTrasformazione = ii.ToString.Trim
         ' Pads 1 to 9 with a leading zero so every code has six characters, the length the
         ' constructor accepts.
         If _NumerTrasformazione.Length < 2 Then _NumerTrasformazione = "0" & _NumerTrasformazione
         _CodiceNuovaTrasformazione = _CodTipoTrasf & _NumerTrasformazione
         _CodiceNuovaTrasformazione = UCase(_CodiceNuovaTrasformazione)

         If ControllaMemorizzazioneCodice(_CodiceNuovaTrasformazione, "TrasformazioneCor") = False Then
            _CodTrasformazione = _CodiceNuovaTrasformazione
            Return True
         End If
      Next ii
      Return False
   End Function
   ''' <summary>
   ''' Looks a key up in TrasformazioneCor or PuntiTrattamentoCor by table name. Any other name, or
   ''' an exception (shown through ShowError), counts as not stored.
   ''' </summary>
   Private Function ControllaMemorizzazioneCodice(ByVal Codice As String, ByVal Tabella As String) As Boolean

      Try

         If Tabella = "TrasformazioneCor" Then
            Dim Riga As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(Codice)
            If Not Riga Is Nothing Then Return True

         ElseIf Tabella = "PuntoCor" Then
            Dim Riga0 As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Codice)
            If Not Riga0 Is Nothing Then Return True
         End If

      Catch ex As Exception
         ShowError()
      End Try
      Return False


   End Function

   ''' <summary>
   ''' Same look-up as above but without a Try: a table with no primary key makes Rows.Find throw
   ''' MissingPrimaryKeyException to the caller. In the constructor, that caller is inside a Try.
   ''' </summary>
   Private Function ControllaMemorizzazioneTrasformazione(ByVal _Codice As String) As Boolean

      Dim Riga As DataRow

      Riga = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
      If Not Riga Is Nothing Then Return True
      Return False

   End Function
#End Region

   ''' <summary>
   ''' Inserts the row for a new transformation with its codes, display settings and point keys.
   ''' </summary>
   Private Function SalvaNuovaTrasformazione() As Boolean

      'salva una nuova trasformazione
      Dim Riga As DataRow
      Dim DatoLeggito As Integer = 1
      ' A transformation labelled "NOMEM" is never stored; the status bar reports it and the
      ' method returns False.
      If _Etichetta = "NOMEM" Then
         MsgBar("Trasformazione non registratata")
         Return False
      End If
      Riga = DsCalcoli.TrasformazioneCor.NewRow

      Try
         Riga("posizione") = 0 ' la trasformazione deve essere verificata e acqisita dal chiamante
         Riga("CodiceTrasformazione") = _CodiceTrasformazione
         Riga("CodiceLavoro") = _CodiceLavoro
         Riga("CodiceTipoTrasformazione") = _CodiceTipoTrasformazione
         Riga("TracciaBreve") = TracciaBreve
         Riga("DisegnaLinea") = _DisegnaLinee
         Riga("ColoreLinea") = _ColoreLinea
         Riga("SpessoreLinea") = _SpessoreLinea

         ' Point keys are stored for these twelve type codes only. Rows of other types get no
         ' CodicePuntoIn, CodicePuntoFin or CodicePunto3, all of which LeggeDatiTasformazioneBase
         ' reads.
         Select Case _CodiceTipoTrasformazione
            Case "MISC", "RRTC", "RADE", "UMSA", "UMAL", "UMIV", "REAM", "REES", "URCo", "RITC", "RATC", "SAAD"
               Riga("CodicePuntoIn") = Punto1(True)
               Riga("CodicePuntoFin") = Punto2(True)
               Riga("CodicePunto3") = Punto3(True)

         End Select


         DsCalcoli.TrasformazioneCor.Rows.Add(Riga)
         ' AcceptChanges on the whole DsCalcoli marks every pending change in every table as
         ' unchanged, not just this row, so later change tracking will not see any of them.
         DsCalcoli.AcceptChanges()
      Catch ex As Exception
         MostraErrore(ex, "Salva Nuova Trasformazione" & _CodiceTrasformazione.ToString)
         Return False
      End Try
      Return True

   End Function

   ''' <summary>
   ''' Writes given and computed values into this transformation's row, inserting the row first if
   ''' the code has none. If the insert is refused (a "NOMEM" label), the second look-up finds
   ''' nothing and the method still returns True.
   ''' </summary>
   Friend Function AggiornaValoriTrasformazioneDatasetCor() As Boolean
      ' aggiorna i dati della trasformazione nel database provvisorio
      Dim Riga As DataRow


      Try
         Riga = DsCalcoli.TrasformazioneCor.Rows.Find(CodiceTrasformazione)
         If Not Riga Is Nothing Then
            AggiornaValoriForniti(Riga)
            AggiornaValoriCalcolati(Riga)
         Else
            SalvaNuovaTrasformazione()
            Dim RigaNuova As DataRow
            RigaNuova = DsCalcoli.TrasformazioneCor.Rows.Find(CodiceTrasformazione)
            If Not RigaNuova Is Nothing Then
               AggiornaValoriForniti(RigaNuova)
               AggiornaValoriCalcolati(RigaNuova)
            End If
         End If

      Catch ex As Exception
         MostraErrore(ex, "Memorizza Trasformazione Corrente")
         Return False
      End Try

      Return True
   End Function

   ''' <summary>
   ''' Writes the three deltas unless the type is "MISC". The switch reads the object's type code,
   ''' not the row's.
   ''' </summary>
   Private Function AggiungiDatiTrasformazioneDataSetCor(ByRef Riga As DataRow, Optional ByVal NumeroLinea As Integer = 0) As Boolean
      Try

         Dim _CodiceTrasformazione As String = Riga("CodiceTipoTrasformazione")
         Select Case CodiceTipoTrasformazione
            Case "MISC"
            Case Else
               Riga("D_T") = d_T
               Riga("D_h") = d_h
               Riga("d_x") = d_x
         End Select
      Catch ex As Exception
         ShowError()
         Return False
      End Try
      Return True
   End Function

   ''' <summary>
   ''' The given-value columns are cleared to DBNull first, so a value no longer given does not
   ''' survive from an earlier save. Then only values above the sentinel are written back. The
   ''' clearing sits outside the Try, so a missing column throws to the caller, whose own Try
   ''' reports it.
   ''' </summary>
   Private Function AggiornaValoriForniti(ByRef Riga As DataRow) As Boolean

      'inizializzo i valori
      Riga("PotenzaLatente") = System.DBNull.Value
      Riga("PotenzaSensibile") = System.DBNull.Value
      Riga("PotenzaTotale") = System.DBNull.Value
      Riga("FattorediCarico") = System.DBNull.Value
      Riga("Portata") = System.DBNull.Value
      Riga("FatByPass") = System.DBNull.Value

      Try
         ' La riga tiene il suo Ck_TrasformazioneCollegata: letta, Collegata è True per ogni punto bloccato e riaprire cambierebbe la riga.
         Riga("CodiceUnitaMisura") = _CodiceUM_Portata

         If _PotLat > ValoreErrato Then
            Riga("PotenzaLatente") = _PotLat
         End If
         If _PotSens > ValoreErrato Then
            Riga("PotenzaSensibile") = _PotSens
         End If
         If _PotTot > ValoreErrato Then
            Riga("PotenzaTotale") = _PotTot
         End If
         If _FatCar > ValoreErrato Then
            Riga("FattorediCarico") = _FatCar
         End If

         ' The flow written is the one _Portata_Tras_Fornita picks: Q3 for "MISC", otherwise Q2,
         ' or Q1 when Q2 is unset.
         If _Portata_Tras_Fornita > ValoreErrato Then
            Riga("Portata") = _Portata_Tras_Fornita
         End If

      Catch ex As Exception
         MostraErrore(ex, "Aggiorna Valori Forniti Trasformazione")
         Return False
      End Try
      Return True

   End Function
   ''' <summary>
   ''' Among the computed columns, only Q_m and Q_v are cleared first. The power, factor and
   ''' PortMassica columns are written when set and otherwise keep whatever the row already held.
   ''' </summary>
   Private Function AggiornaValoriCalcolati(ByRef Riga As DataRow) As Boolean

      Riga("Q_m") = System.DBNull.Value
      Riga("Q_v") = System.DBNull.Value

      Try

         Dim _Codice_TipoTrasformazione As String = Riga("CodiceTipoTrasformazione")

         If C_Dati_Potenze.PotTot > ValoreErrato Then
            Riga("PotTot") = C_Dati_Potenze.PotTot
         End If
         If C_Dati_Potenze.PotLat > ValoreErrato Then
            Riga("PotLat") = C_Dati_Potenze.PotLat
         End If
         If C_Dati_Potenze.PotSens > ValoreErrato Then
            Riga("PotSens") = C_Dati_Potenze.PotSens
         End If
         If C_Dati_Potenze.FatTer > ValoreErrato Then
            Riga("FatTer") = C_Dati_Potenze.FatTer
         End If
         If _Q_m_Tras_Calcolata > ValoreErrato Then
            Riga("Q_m") = _Q_m_Tras_Calcolata
         End If
         If _Q_v_Tras_Calcolata > ValoreErrato Then
            Riga("Q_v") = _Q_v_Tras_Calcolata
         End If
         If PortMassica > ValoreErrato Then
            Riga("PortMassica") = PortMassica
         End If

         ' The deltas are written as the strings from d_T, d_h and d_x, so a pair of uncomputed
         ' points stores "-2000"; "MISC" rows get none.
         Select Case CodiceTipoTrasformazione
            Case "MISC"
            Case Else
               Riga("D_T") = d_T
               Riga("D_h") = d_h
               Riga("d_x") = d_x
         End Select
      Catch ex As Exception
         MostraErrore(ex, "Aggiorna Valori Calcolati Trasformazione")
         Return False
      End Try

      Return True

   End Function

   ''' <summary>
   ''' Writes one display or code column of the row found for _Codice; the column name is trimmed
   ''' before matching. Returns False when the row is missing, the name is unknown or the write
   ''' fails.
   ''' </summary>
   Private Function AggiornaTrasformazioneInTabella(ByVal _Codice As String, ByVal NomeColonna As String) As Boolean
      Try

         Dim Riga As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
         If Riga Is Nothing Then Return False

         Select Case NomeColonna.Trim
            Case "TracciaBreve" : Riga(NomeColonna) = _TracciaBreve
            ' These names are recognised but write nothing, so they return True without changing
            ' the row.
            Case "Etichetta" :
            Case "DisegnaLinea" :  Riga(NomeColonna) = _DisegnaLinee
            Case "CodicePuntoCollegato" :
            Case "EtichettaPuntoCollegato" :
            Case "CodicePunto" :
            Case "CodiceLavoro" : Riga(NomeColonna) = _CodiceLavoro
            Case "CodiceTrasformazione" :
            Case "ColoreLinea" : Riga(NomeColonna) = _ColoreLinea
            Case "SpessoreLinea" : Riga(NomeColonna) = _SpessoreLinea
            Case "TipoLinea" : Riga(NomeColonna) = _TipoLinea
            Case "Ck_TrasformazioneComplessa" : Riga(NomeColonna) = _DisegnaTrasf_Comp
            Case Else
               Return False
         End Select

      Catch ex As Exception
         MostraErrore(ex, "Memorizza Dato " & NomeColonna)
         Return False

      End Try
      Return True

   End Function

   Public Function LeggeDatiTasformazioneBase(ByRef Riga As DataRow) As Boolean
      ' legge dai dati del dataset come datarow
      If Riga Is Nothing Then Return False
      ' These columns, CK_TrasformazioneCollegata included, must not be DBNull. The direct
      ' assignments cannot convert DBNull and there is no Try, so the exception reaches the
      ' caller.
      _CodiceTrasformazione = Riga("CodiceTrasformazione")
      _CodiceLavoro = Riga("CodiceLavoro")
      _CodiceTipoTrasformazione = Riga("CodiceTipoTrasformazione")
      _TracciaBreve = Riga("TracciaBreve")
      _DisegnaLinee = Riga("DisegnaLinea")
      _ColoreLinea = Riga("ColoreLinea")
      _SpessoreLinea = Riga("SpessoreLinea")
      Collegata = Riga("CK_TrasformazioneCollegata")

      ' Optional given values are copied only when not DBNull; otherwise the fields keep their
      ' previous values.
      If IsDBNull(Riga("PotenzaTotale")) = False Then _PotTot = Riga("PotenzaTotale")
      If IsDBNull(Riga("PotenzaLatente")) = False Then _PotLat = Riga("PotenzaLatente")
      If IsDBNull(Riga("PotenzaSensibile")) = False Then _PotSens = Riga("PotenzaSensibile")
      ' "FattoreDicarico" differs only in case from "FattorediCarico", which AggiornaValoriForniti
      ' writes. DataColumnCollection falls back to a case-insensitive name match, so both reach
      ' the same column; the same holds for "CodicePuntoFIN" below.
      If IsDBNull(Riga("FattoreDicarico")) = False Then _FatCar = Riga("FattoreDicarico")

      ' L'unità prima dei punti, che la riscrivono nelle loro righe quando si ricalcolano.
      If IsDBNull(Riga("CodiceUnitaMisura")) = False Then PortataCodiceUM() = Riga("CodiceUnitaMisura")
      ' Each point reloads itself from the keys SalvaNuovaTrasformazione stored, after the unit
      ' above is already on the points.
      Punto1.LeggeDatiPunto(Riga("CodicePuntoIn"))
      Punto2.LeggeDatiPunto(Riga("CodicePuntoFIN"))
      Punto3.LeggeDatiPunto(Riga("CodicePunto3"))

      ' Collegata is raised when any of the three points is Bloccato, in addition to the stored
      ' flag; it is never lowered here.
      If Punto2.Bloccato Or Punto1.Bloccato Or Punto3.Bloccato Then Collegata = True

      If Not Punto1.Bloccato Then
         ' Unblocked points copy their values into the given fields, without recalculating: a
         ' calculation before all is loaded would clear the saved rows. The caller recalculates.
         TemperaturaP1() = Punto1.Temperatura
         UmiditaRelativaP1() = Punto1.UmiditaRelativa
         TitoloP1() = Punto1.Titolo
         PortataP1(False) = Punto1.PortataP
      End If

      ' Only points 1 and 2 are mirrored into the input fields. _t3, _UR3 and _x3 keep their
      ' previous values, as do the fields of any blocked point.
      If Not Punto2.Bloccato Then
         TemperaturaP2(False) = Punto2.Temperatura
         UmiditaRelativaP2() = Punto2.UmiditaRelativa
         TitoloP2() = Punto2.Titolo
         PortataP2(False) = Punto2.PortataP
      End If

      Return True

   End Function

   ''' <summary>
   ''' Loads a point from PuntiTrattamentoCor by the given code or, when none is given, by
   ''' PuntoCor(True). Codes and display settings are copied first. A Bloccato point then gets its
   ''' linked code and nothing else, leaving its values to AggiornaDatiPunto. A free point receives
   ''' each stored value that is not null.
   ''' </summary>
   Friend Function LeggeDatiPunto(ByRef PuntoCor As ClsPuntoDiagramma, Optional ByVal _Cod As String = "") As Object
      'Legge il punto dalla tabella del dataset
      'se la tabella del dataset non contiene punti, è possibile assegnare un punto 
      '1) con i seguenti parametro DB(Codiceunitàoperativa, CodiceTipoTrasformazione, CodiceTrasformazione, Etichetta)
      '2) _Cod  come stringa di 8 caratteri secondo la codifica del dataset 
      Dim _CodicePuntoCor As String = _Cod
      Try
         If _Cod = "" Then _CodicePuntoCor = PuntoCor(True)

         Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodicePuntoCor)
         '   Verifca se il punto è già memorizzato
         If Riga Is Nothing Then Return False ' cioè il punto può essere scelto dagli altri punti
         PuntoCor.CodiceTrasformazione = Riga("CodiceTrasformazione")
         PuntoCor.Etichetta = Riga("Etichetta")
         PuntoCor.Quota = Riga("Quota")
         PuntoCor.DisegnaPunto = Riga("DisegnaPunto")
         PuntoCor.DisegnaLineePunto = Riga("DisegnaLineePunto")
         PuntoCor.ColoreLinea = Riga("ColoreLinea")

         If Riga("Bloccato") = True Then
            PuntoCor.Bloccato = True
            PuntoCor.CodicePuntoCollegato = Riga("CodicePUntoCollegato")
            Return True
         Else
            ' Se il punto non è calcolato
            ' cioè contiene solo le caratteristiche grafiche come il colore, il tipo, la quota ed il diagramma
            ' si possono assegnare solo i dati
            Try
               If Riga.IsNull("Temperatura") = False Then PuntoCor.Temperatura() = Riga("Temperatura")
               If Riga.IsNull("UmiditaRelativa") = False Then PuntoCor.UmiditaRelativa() = Riga("UmiditaRelativa")
               If Riga.IsNull("Entalpia") = False Then PuntoCor.Entalpia() = Riga("Entalpia")
               If Riga.IsNull("Titolo") = False Then PuntoCor.Titolo() = Riga("Titolo")
               If Riga.IsNull("TemperaturaBU") = False Then PuntoCor.TemperaturaBU() = Riga("TemperaturaBU")
               If Riga.IsNull("PresAtm") = False Then PuntoCor.PresAtm = Riga("PresAtm")
               If Riga.IsNull("Portata") = False Then PuntoCor.PortataP() = Riga("Portata")

            Catch ex As Exception
               MostraErrore(ex, "Legge dati punto - codice " & _Cod)
            End Try

         End If

      Catch ex As Exception
         MostraErrore(ex, "Legge dati punto")

      End Try

      ' Returns True once a row was found, even when reading its values failed; that failure is
      ' only reported through MostraErrore.
      Return True

   End Function

   ''' <summary>
   ''' Copies values from the row of the point this one is linked to: Puntocor.CodicePuntoCollegato,
   ''' which LeggeDatiPunto sets for blocked points. What is copied depends on
   ''' Puntocor.ParametroCollegato. It reads T_bs, Ur100, x_1000, h and Q_m rather than the
   ''' given-value columns LeggeDatiPunto reads.
   ''' </summary>
   Friend Function AggiornaDatiPunto(ByRef Puntocor As ClsPuntoDiagramma, ByVal _CodicePuntoCor As String, Optional ByRef ParametriCollegato As Integer = 0) As Boolean

      ' Procedura di controllo 
      ' Accertiamo che il punto sia bloccato
      Dim _Codice As String = Puntocor.CodicePuntoCollegato

      Dim _ParCollegato As String = Puntocor.ParametroCollegato
      Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)
      If Riga Is Nothing Then Return False

      ' ParametriCollegato reports how many state properties were taken: 2 for "TU" (temperature
      ' and humidity), 1 for a single one, 0 for "XX" or an error. An unrecognised code leaves 1
      ' and copies nothing. A missing row returns False with the argument untouched. Every branch
      ' also copies the mass flow Q_m when present.
      ParametriCollegato = 1
      Try


         Select Case _ParCollegato
            Case "TU"
               If IsDBNull(Riga("T_bs")) = False Then Puntocor.Temperatura = Riga("T_bs")
               If IsDBNull(Riga("Ur100")) = False Then Puntocor.UmiditaRelativa = Riga("Ur100")
               If IsDBNull(Riga("Q_m")) = False Then Puntocor.Portata.Valore_Massico = Riga("Q_m")
               ParametriCollegato = 2
            Case "TE"
               If IsDBNull(Riga("T_bs")) = False Then Puntocor.Temperatura = Riga("T_bs")
               If IsDBNull(Riga("Q_m")) = False Then Puntocor.Portata.Valore_Massico = Riga("Q_m")
            Case "TI"
               If IsDBNull(Riga("x_1000")) = False Then Puntocor.Titolo = Riga("x_1000")
               If IsDBNull(Riga("Q_m")) = False Then Puntocor.Portata.Valore_Massico = Riga("Q_m")
            Case "UR"
               If IsDBNull(Riga("Ur100")) = False Then Puntocor.UmiditaRelativa = Riga("Ur100")
               If IsDBNull(Riga("Q_m")) = False Then Puntocor.Portata.Valore_Massico = Riga("Q_m")
            Case "EN"
               If IsDBNull(Riga("h")) = False Then Puntocor.Entalpia = Riga("h")
               If IsDBNull(Riga("Q_m")) = False Then Puntocor.Portata.Valore_Massico = Riga("Q_m")
            Case "XX"
               ParametriCollegato = 0
               Return False
         End Select

      Catch ex As Exception
         MostraErrore(ex, "Scegli Punto " & _Codice)
         ParametriCollegato = 0
         Return False
      End Try
      Return True
   End Function

   ''' <summary>
   ''' Finds the PuntiCollegati row by _Codice and writes that same code into its
   ''' CodicePuntoCollegato column; no row means no change.
   ''' </summary>
   Public Sub AzzeraCollegamento(ByVal _Codice As String)
      Try

         Dim Riga As DataRow = DsCalcoli.PuntiCollegati.Rows.Find(_Codice)
         If Not Riga Is Nothing Then Riga("CodicePuntoCollegato") = _Codice

      Catch ex As Exception
         MostraErrore(ex, "Azzera collegamento", "Punti collegati")
      End Try

   End Sub


   ''' <summary>
   ''' Pre-checks before a calculation. Both points need a label, with point 2 checked first. No
   ''' point may have temperature, relative humidity and Titolo all given, and neither caller count
   ''' may reach 3. The first failure sets DatoErrore (prefixed by _DatoErrore for the first four
   ''' checks), logs it and returns False; _DatoErrore itself is only read.
   ''' </summary>
   Friend Function VerificaEsattezzaDatiBase(ByVal _Contavalori1 As Integer, ByVal _Contavalori2 As Integer, ByRef _DatoErrore As String) As Boolean

      If Punto2.Etichetta = "" Then
         DatoErrore = _DatoErrore & " Manca etichetta al punto 2 "
         AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
         Return False
      End If

      If Punto1.Etichetta = "" Then
         DatoErrore = _DatoErrore & " Manca etichetta al punto 1"
         AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
         Return False
      End If
      If TemperaturaP2() > ValoreErrato And UmiditaRelativaP2(False) > ValoreErrato And TitoloP2(False) > ValoreErrato Then
         DatoErrore = _DatoErrore & "Troppi dati per il punto 2"
         AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

         Return False
      End If
      If TemperaturaP1(False) > ValoreErrato And UmiditaRelativaP1(False) > ValoreErrato And TitoloP1(False) > ValoreErrato Then
         DatoErrore = _DatoErrore & "Troppi dati per il punto 2"
         AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
         Return False
      End If
      If _Contavalori2 = 3 Then
         DatoErrore = "Troppi dati forniti per la scelta del punto  2"
         AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
         Return False
      End If
      If _Contavalori1 = 3 Then
         DatoErrore = "Troppi dati forniti per la scelta del punto  1"
         AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
         Return False
      End If

      Return True
   End Function

   ''' <summary>
   ''' Uses the humidification yield ε = (x2 − x1)/(x3 − x1), with point 3 saturated and labelled
   ''' "TS". Given point 1, ε in percent and one property of point 2, it places point 3 and
   ''' completes point 2 on the straight line from point 1 to point 3. Titolo is x in g/kg, hence
   ''' the /1000 and ·1000 conversions.
   ''' </summary>
   Friend Function TrovaPuntiDaResaUmidificazione(ByVal _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _ResaUmidificazione As Single) As Boolean
      '   'Da dati di una irniezione a vapore 
      '   'e resa della umidificazione, 
      '   'trovare i punti 2 e 3 della trasformazione
      '   ' 1) _FattoreBypass sia compreso tra 0 e 100
      '
      ' controllo su punto 1
      Dim x3, _titolo2 As Single

      If _Punto1.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _ResaUmidificazione = ValoreErrato Then
         AggiungiDatoErrore("La resa della umidificazione deve essere fornita", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _ResaUmidificazione < 0 Then
         AggiungiDatoErrore("La resa della umidificazione non può essere negativa", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _ResaUmidificazione > 100 Then
         AggiungiDatoErrore("La resa della umidificazione non può essere maggiore di 100", "Trova Punto da Resa Umifiazione")
         Return False
      End If


      'Eliminiamo il contributo acqua liquida
      _Punto3.Etichetta = "TS"

      'controllo se il punto 2 è già calcolato
      ' la funzione non può assegnare due valori al punto 2
      ' un solo valore va fornito
      ' Eventuali valori forniti precedentemente sono cancellati
      '       e il punto viene ricalcolato con i dati forniti al momento

      _ResaUmidificazione /= 100

      ' Titolo given: x3 = x1 + (x2 − x1)/ε. For example, x1 = 0.006, Titolo 9 and ε = 0.75 give
      ' x3 = 0.010, so point 3 becomes Titolo 10 at 100 %. A second property on point 2 makes this
      ' branch return False.
      If _Punto2.Titolo > ValoreErrato Then
         If _Punto2.Temperatura > ValoreErrato Or _Punto2.UmiditaRelativa > ValoreErrato Then Return False
         _titolo2 = _Punto2.Titolo
         x3 = _Punto1.x + (_titolo2 / 1000 - _Punto1.x) / _ResaUmidificazione
         _Punto3.AzzeraValoriForniti()
         _Punto3.Titolo = x3 * 1000
         _Punto3.UmiditaRelativa = 100
         ' If the saturated point cannot be computed, its inputs are cleared and it is relabelled
         ' "NT".
         If _Punto3.CalcoloEffettuato = False Then
            _Punto3.AzzeraValoriForniti()
            _Punto3.Etichetta = "NT"
            Return False
         End If

         _Punto2.AzzeraValoriForniti()
         _Punto2.Titolo = _titolo2
         ' h2 = h1 + (h3 − h1)·ε puts point 2 on the line at the same fraction ε as its Titolo. On
         ' failure, point 2 is left holding only its Titolo.
         _Punto2.Entalpia = _Punto1.h + ((_Punto3.h - _Punto1.h) * _ResaUmidificazione)
         If _Punto2.CalcoloEffettuato = False Then
            _Punto2.AzzeraValoriForniti()
            _Punto2.Titolo = _titolo2
            Return False
         End If
         Return True
      End If
      ' Se ipunto 2 è fornito come temperatura
      If _Punto2.Temperatura > ValoreErrato Then
         ' Temperature given: the first guess scales temperatures the way Titolo values were
         ' scaled, T3 = T1 + (T2 − T1)/ε, so T1 = 30, T2 = 24 and ε = 0.75 give T3 = 22. The loop
         ' then corrects point 3 through enthalpy. The guess and the loop read this object's
         ' Punto1, Punto2 and Punto3, so the arguments must be those same points.
         If _Punto2.Titolo > ValoreErrato Or _Punto2.UmiditaRelativa > ValoreErrato Then Return False

         Dim TemperaturaP2 As Single = Punto2.Temperatura
         _Punto2.AzzeraValoriForniti()
         _Punto3.AzzeraValoriForniti()
         _Punto2.Temperatura = TemperaturaP2

         _Punto3.UmiditaRelativa = 100
         _Punto3.Temperatura = _Punto1.T + (TemperaturaP2 - Punto1.T) / _ResaUmidificazione

         If Not _Punto3.CalcoloEffettuato Then

            _Punto3.Etichetta = "NT"
            _Punto3.AzzeraValoriForniti()
            Return False
         End If
         Dim x3Cor As Single
         ' Each pass sets point 2's Titolo on the line from point 1 to the current point 3. It
         ' then clears point 3's temperature and places point 3 by enthalpy, h3 = h1 + (h2 −
         ' h1)/ε. It stops once x3 moves by 0.00001 kg/kg or less; there is no pass limit.
         Do
            x3Cor = Me.Punto3.x
            _Punto2.Titolo = (_Punto1.x + ((Punto3.x - Punto1.x) * _ResaUmidificazione)) * 1000
            If Not _Punto2.CalcoloEffettuato Then
               _Punto2.AzzeraValoriForniti()
               _Punto2.Temperatura = TemperaturaP2
               Return False
            End If
            _Punto3.Temperatura = ValoreErrato
            _Punto3.Entalpia = _Punto1.h + ((_Punto2.h - _Punto1.h) / _ResaUmidificazione)

            If Math.Abs(Punto3.x - x3Cor) <= 0.00001 Then Exit Do
         Loop
         Return True

      End If

      ' Se il punto 2 è fornito come umidità relativa
      If _Punto2.UmiditaRelativa > ValoreErrato Then
         ' Relative humidity on point 2 cannot be combined with a yield; the error is logged and
         ' nothing is changed.
         DatoErrore = "Non si possono assegnare contemporanemente UMidità punto 2 e resa umidificazione"
         AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
         Return False
      End If

      'Se il punto 3 è già calcolato
      If _Punto3.Temperatura > ValoreErrato Then
         ' With no point 2 property but a point 3 temperature, point 3 is saturated and point 2 is
         ' set at the fraction ε of both enthalpy and Titolo. With neither, the method returns
         ' True without computing anything.
         _Punto3.UmiditaRelativa = 100
         If Not _Punto3.CalcoloEffettuato Then Return False
         _Punto2.Entalpia = _Punto1.h + ((_Punto3.h - _Punto1.h) * _ResaUmidificazione)
         _Punto2.Titolo = (_Punto1.x + ((_Punto3.x - _Punto1.x) * _ResaUmidificazione)) * 1000
         If Not _Punto2.CalcoloEffettuato Then Return False
      End If
      Return True
   End Function

   ''' <summary>
   ''' Uses the coil bypass factor a = (x3 − x2)/(x3 − x1), the same definition FattByPass_B
   ''' reports: point 2 is a mix of a parts of point 1 and 1 − a parts of the saturated point 3.
   ''' Given point 1, a in percent and one property of point 2, it solves point 3 and completes
   ''' point 2.
   ''' </summary>
   Friend Function TrovaPuntiDaFattoreByPass(ByVal _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _FattoreBypass As Single) As Boolean
      '******************************************************************************************************************
      '
      ' Calcolo delle trasformazioni con punto 2 fornito
      '
      '1) trova_punto2_daFattoreByPass_X_T_H_UR procedura di calcolo                                    
      '
      '******************************************************************************************************************
      ' La procedura si basa su due prove
      '   x3 solo funzione di T2 e UR2
      '   x3 solo funzione di T2 e UR2 è T
      '
      '******************************************************************************************************************
      '
      ' controllo variabili esterne
      ' _Punto1 Il punto 1 deve essere calcolato
      ' _Punto2 Deve contenere x2 oppure h2 oppure _TBS2  + _UR2
      '

      If _Punto1.CalcoloEffettuato = False Then
         AggiungiDatoErrore("IL punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _FattoreBypass = ValoreErrato Then
         AggiungiDatoErrore("La resa della umidificazione deve essere fornita", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _FattoreBypass < 0 Then
         AggiungiDatoErrore("La resa della umidificazione non può essere negativa", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      If _FattoreBypass > 100 Then
         AggiungiDatoErrore("La resa della umidificazione non può essere maggiore di 100", "Trova Punto da Resa Umifiazione")
         Return False
      End If

      '
      ' controllo se il punto 2 è già calcolato
      ' la funzione non può assegnare tre valori al punto 2
      ' un solo valore va fornito
      ' Eventuali valori forniti precedentemente sono cancellati
      '       e il punto viene ricalcolato con i dati forniti al momento
      '

      Dim a, x1, x2, b As Single
      ' b is 1 − a rounded to three decimals and weights point 3 in the enthalpy mix. At a = 0,
      ' point 3 coincides with point 2.
      a = _FattoreBypass / 100
      b = Round(1 - a, 3)
      ' Titolo given: x3 = (a·x1 − x2)/(a − 1). With a = 0.2, x1 = 0.010 and x2 = 0.008 this gives
      ' 0.0075, and 0.2·0.010 + 0.8·0.0075 gives back 0.008. This branch reads this object's
      ' Punto1, Punto2 and Punto3, not the arguments.
      If _Punto2.x > ValoreErrato Then
         If _Punto2.T > ValoreErrato Or _Punto2.UR > ValoreErrato Then Return False
         x1 = Punto1.x
         x2 = Punto2.x
         Dim x3 As Single = (a * x1 - x2) / (a - 1)
         Punto3.Titolo = x3 * 1000
         Punto3.UmiditaRelativa = 100
         If Punto3.CalcoloEffettuato Then Punto3.Etichetta = "TS"
         ' h2 = a·h1 + b·h3 completes point 2 by applying the same mixing rule to enthalpy.
         Punto2.Entalpia = (Punto1.h * a) + (Punto3.h * b)
         If Not Punto2.RicalcolaValoriPunto Then
            DatoErrore = DatoErrore & "Errore nel calcolo del punto 2"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
         End If

      ElseIf _Punto2.T > ValoreErrato Then
         If _Punto2.x > ValoreErrato Or _Punto2.UR > ValoreErrato Then Return False

         ' Temperature given: point 3 is first estimated by mixing temperatures, T3 = (a·t1 −
         ' T2)/(a − 1), where t1 is _t1 from TemperaturaP1, not Punto1.T. For example, a = 0.2, t1
         ' = 30 and T2 = 14 give 10.
         Dim T2 As Single = Punto2.T
         _Punto2.AzzeraValoriPunto()
         _Punto3.AzzeraValoriPunto()
         _Punto2.Temperatura = T2
         _Punto3.UmiditaRelativa = 100
         _Punto3.Temperatura = (a * _t1 - T2) / (a - 1)


         If Not _Punto3.CalcoloEffettuato Then Return False

         Dim x3cor As Single   'variabile temporsanea
         Dim DeltaX As Single
         ' Refines point 3: x2 comes from the mix of x1 and x3, then point 3 is placed by
         ' enthalpy, h3 = (a·h1 − h2)/(a − 1). The loop stops when x3 changes by 0.0005 g/kg or
         ' less and labels point 3 "TS"; there is no pass limit.
         Do
            x3cor = Punto3.x
            _Punto2.Titolo = (a * (Punto1.x - Punto3.x) + Punto3.x) * 1000
            If Not _Punto2.CalcoloEffettuato Then Return False

            _Punto3.Temperatura = ValoreErrato
            _Punto3.Entalpia = ((a * _Punto1.h) - _Punto2.h) / (a - 1)

            DeltaX = Math.Abs(Punto3.x - x3cor) * 1000
            If Math.Abs(Punto3.x - x3cor) * 1000 <= 0.0005 Then
               Punto3.Etichetta = "TS"
               Exit Do
            End If
         Loop
      ElseIf _Punto2.UR > ValoreErrato Then
         If _Punto2.T > ValoreErrato Or _Punto2.x > ValoreErrato Then Return False

         ' Relative humidity given: points 2 and 3 are reset to that humidity and to 100 %, and
         ' the method returns True without solving the mix.
         Dim URP2 As Single = Punto2.UR100
         _Punto2.AzzeraValoriPunto()
         _Punto3.AzzeraValoriPunto()

         _Punto2.UmiditaRelativa = URP2
         _Punto3.UmiditaRelativa = 100

      End If

      Return True

   End Function

   ''' <summary>
   ''' Bypass mix with either point unknown, point 3 being the saturated point and a the bypass
   ''' fraction. In the Titolo and enthalpy branches, the point with the larger value is treated as
   ''' the inlet. The unknown point must carry one of x, T, h or UR. If RicalcolaValoriPunto already
   ''' succeeds for it, the method returns True at once.
   ''' </summary>
   Friend Function TrovaPuntiIncognitiDaFattoreByPass(ByVal _PuntoDato As ClsPuntoDiagramma, ByRef _PuntoIncognito As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _FattoreBypass As Single) As Boolean
      '******************************************************************************************************************
      '
      ' Calcolo del punto incognito dato un punto e il fattore di by pass
      '
      '******************************************************************************************************************
      '
      ' controllo variabili esterne
      ' _PuntoDato Il punto dato deve essere calcolato
      ' _PuntoIncognito Deve contenere x oppure h oppure T oppure UR
      '

      If _PuntoDato.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Deve essere fornito almeno un punto", "Trova Punto da Fattore BY Pass")
         Return False
      End If

      If _FattoreBypass = ValoreErrato Then
         AggiungiDatoErrore("Il fattore BY Pass deve essere fornito", "Trova Punto da Fattore BY Pass")
         Return False
      End If

      If _FattoreBypass < 0 Then
         AggiungiDatoErrore("Il fattore BY Pass  non può essere negativa", "Trova Punto da Fattore BY Pass")
         Return False
      End If

      If _FattoreBypass > 100 Then
         AggiungiDatoErrore("Il fattore BY Pass  non può essere maggiore di 100", "Trova Punto da Fattore BY Pass")
         Return False
      End If

      '
      ' controllo se il punto incognito è già calcolato
      ' Eventuali valori forniti precedentemente sono cancellati
      '       e il punto viene ricalcolato con i dati forniti al momento
      '
      Dim a, x1, x2, b As Single
      a = _FattoreBypass / 100
      b = Round(1 - a, 3)
      If _PuntoIncognito.RicalcolaValoriPunto Then Return True

      If _PuntoIncognito.x > ValoreErrato Then
         If _PuntoIncognito.T > ValoreErrato Or _PuntoIncognito.UR > ValoreErrato Then Return False
         x1 = _PuntoDato.x
         x2 = _PuntoIncognito.x
         Dim x1N, x2N As Single
         x1N = _PuntoDato.x
         x2N = _PuntoIncognito.x

         ' The swap makes x1N the larger Titolo, so the formula x3 = (a·x1N − x2N)/(a − 1) works
         ' whichever point is known.
         If x2N > x1N Then
            Dim x1Temp As Single = x1N
            x1N = x2N
            x2N = x1Temp
         End If

         Dim x3 As Single = (a * x1N - x2N) / (a - 1)
         _Punto3.Titolo = x3 * 1000
         _Punto3.UmiditaRelativa = 100
         If _Punto3.CalcoloEffettuato Then _Punto3.Etichetta = "TS"

         ' If the known point is the inlet, the unknown outlet gets h = h3 + a·(hdato − h3); if it
         ' is the outlet, the unknown inlet gets h = h3 + (hdato − h3)/a. For example, a = 0.2, h3
         ' = 19 and a known inlet of 50 give the outlet 25.2. Equal Titolo values leave the
         ' enthalpy unset.
         If _PuntoDato.x > _PuntoIncognito.x Then
            _PuntoIncognito.Entalpia = _Punto3.h + (a * (_PuntoDato.h - _Punto3.h))
         ElseIf _PuntoDato.x < _PuntoIncognito.x Then
            _PuntoIncognito.Entalpia = _Punto3.h + (_PuntoDato.h - _Punto3.h) / a
         End If

         If Not _PuntoIncognito.RicalcolaValoriPunto Then
            DatoErrore = DatoErrore & "Errore nel calcolo del punto cercato"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
         End If

      ElseIf _PuntoIncognito.T > ValoreErrato Then
         If _PuntoIncognito.x > ValoreErrato Or _PuntoIncognito.UR > ValoreErrato Then Return False

         ' Temperature given: same estimate and loop as in TrovaPuntiDaFattoreByPass, reading _t1
         ' and Punto1.x as the inlet, so this branch assumes the known point is this object's
         ' point 1.
         Dim T2 As Single = _PuntoIncognito.T
         _PuntoIncognito.AzzeraValoriPunto()
         _Punto3.AzzeraValoriPunto()
         _PuntoIncognito.Temperatura = T2
         _Punto3.UmiditaRelativa = 100
         _Punto3.Temperatura = (a * _t1 - T2) / (a - 1)


         If Not _Punto3.CalcoloEffettuato Then Return False

         Dim x3cor As Single   'variabile temporsanea
         Dim DeltaX As Single
         Do
            x3cor = Punto3.x
            _PuntoIncognito.Titolo = (a * (Punto1.x - Punto3.x) + Punto3.x) * 1000
            If Not _PuntoIncognito.CalcoloEffettuato Then Return False

            _Punto3.Temperatura = ValoreErrato

            _Punto3.Entalpia = ((a * _PuntoDato.h) - _PuntoIncognito.h) / (a - 1)

            DeltaX = Math.Abs(Punto3.x - x3cor) * 1000
            If Math.Abs(Punto3.x - x3cor) * 1000 <= 0.0005 Then
               Punto3.Etichetta = "TS"
               Exit Do
            End If
         Loop

      ElseIf _PuntoIncognito.h > ValoreErrato Then

         ' Enthalpy given: x1N holds the unknown point's enthalpy. After the swap, x1N is the
         ' lower and h2N the higher enthalpy, and h3 = (low − a·high)/(1 − a). For example, a =
         ' 0.2, high 50 and low 25.2 give h3 = 19, matching the Titolo example above.
         Dim h1N, h2N, x1N, x3N As Single
         h1N = _PuntoIncognito.h
         h2N = _PuntoDato.h
         x1N = _PuntoIncognito.h

         If x1N > h2N Then
            Dim x1Temp As Single = x1N
            x1N = h2N
            h2N = x1Temp
         End If

         x3N = (x1N - a * h2N) / (1 - a)
         _Punto3.Entalpia = x3N
         _Punto3.UmiditaRelativa = 100
         If _Punto3.CalcoloEffettuato Then _Punto3.Etichetta = "TS"

         ' The unknown point's Titolo follows the same inlet/outlet rule the Titolo branch applies
         ' to enthalpy.
         If _PuntoDato.h > _PuntoIncognito.h Then
            _PuntoIncognito.Titolo = (_Punto3.x + (a * (_PuntoDato.x - _Punto3.x))) * 1000
         ElseIf _PuntoDato.h < _PuntoIncognito.h Then
            _PuntoIncognito.Titolo = (_Punto3.x + ((_PuntoDato.x - _Punto3.x) / a)) * 1000
         End If

         If Not _PuntoIncognito.RicalcolaValoriPunto Then
            DatoErrore = DatoErrore & "Errore nel calcolo del punto cercato"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
         End If

      ElseIf _PuntoIncognito.UR > ValoreErrato Then
         If _PuntoIncognito.T > ValoreErrato Or _PuntoIncognito.x > ValoreErrato Then Return False

         ' Relative humidity given: the value is read from this object's Punto2, then the unknown
         ' point and point 3 are reset to that humidity and to 100 %; nothing further is solved.
         Dim URP2 As Single = Punto2.UR100
         _PuntoIncognito.AzzeraValoriPunto()
         _Punto3.AzzeraValoriPunto()

         _PuntoIncognito.UmiditaRelativa = URP2
         _Punto3.UmiditaRelativa = 100

      End If

      Return True
   End Function
   '*****************************************************************************************************
   '
   ' FUNZIONI PER IL CALCOLO DEI PUNTI SUCCESSIVI
   '
   '*****************************************************************************************************
   Friend Function Trova_Punto2_daP1_P3_X_T_UR(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma) As Boolean

      'cerco eventuali errori
      Punto2.RicalcolaValoriPunto
      ' Places point 2 on the straight line from point 1 to the computed point 3. After asking
      ' this object's Punto2 to recalculate, it counts Punto2's given properties, which must be
      ' exactly one. Point 2 already computed together with point 3 is rejected as too many data.
      Dim VariabiliAssegnate As Integer = 0
      If Punto2.T > ValoreErrato Then VariabiliAssegnate += 1
      If Punto2.x > ValoreErrato Then VariabiliAssegnate += 1
      If Punto2.UR > ValoreErrato Then VariabiliAssegnate += 1
      If _Punto1.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto 2")
         Return False
      End If
      If _Punto3.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto 3 deve essere Calcolato", "Trova Punto 2")
         Return False
      End If
      If VariabiliAssegnate > 1 Then
         AggiungiDatoErrore("I dati forniti relativi al punto2 sono troppi", "Trova Punto 2 ")
         Return False
      End If
      If VariabiliAssegnate < 1 Then
         AggiungiDatoErrore("E' necessario fanire almeno un aparmetro del punto 2 ", "Trova Punto 2 ")
         Return False
      End If
      If Punto2.CalcoloEffettuato And Punto3.CalcoloEffettuato Then
         AggiungiDatoErrore("Troppi Dati Forniti", "Trova Punto 2")
         Return False
      End If

      'assegno le variabili
      Dim h1, h2, h3, x1, x2, x3, T1, T2, T3 As Single
      h1 = Punto1.h
      h3 = Punto3.h
      x1 = Punto1.x
      x3 = Punto3.x
      T1 = Punto1.T
      T3 = Punto3.T

      ' cerco eventuali errori se forniti dei due valori della temperatura e del titolo 
      '
      If _Punto2.x > ValoreErrato Then
         Dim x2Temp As Single = _Punto2.x
         ' A Titolo must lie strictly between x3 and x1, with x3 below x1. For x1 = 0.010 and x3 =
         ' 0.006, only 0.006 < x2 < 0.010 passes.
         If x2Temp <= x3 Or x2Temp >= x1 Then
            DatoErrore = "Il titolo x2 deve essere compreso tra x1 ed x3"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
         End If


         ' Linear interpolation of enthalpy along the line: h1 = 50, h3 = 20 and x2 = 0.008 give
         ' h2 = 35.
         Punto2.Entalpia = h1 + (h3 - h1) * (x2Temp - x1) / (x3 - x1)
      ElseIf _Punto2.T > ValoreErrato Then
         Dim T2Temp As Single = _Punto2.T
         ' A temperature outside T3 ≤ T2 ≤ T1 is ignored, and the result is whatever point 2
         ' already holds.
         If T2Temp <= T1 And T2Temp >= T3 Then

            Dim a As Single
            Dim b As Single
            Dim xCalcolato2 As Single

            ' Intersects the line h = a·x + b with the moist-air enthalpy h = 1.006·T + x·(2500 +
            ' 1.875·T) at T2. With the points above, a = 7500 and b = -25, so T2 = 15 gives x2 ≈
            ' 0.00806.
            a = (h3 - h1) / (x3 - x1)
            b = h1 - a * x1
            xCalcolato2 = (b - (1.006 * T2Temp)) / (2500 + (1.875 * T2Temp) - a)
            Punto2.Titolo = xCalcolato2 * 1000

         End If
      ElseIf _Punto2.UR > ValoreErrato Then
         ' Relative humidity cannot fix a point on the line; the error is logged and the result
         ' reports point 2's state.
         Dim URTemp As Single = _Punto2.UR100
         AggiungiDatoErrore("Non è possibile fare calcolo con la umidità relativa", "Trova Punto 2")
      End If
      Return Punto2.CalcoloEffettuato
   End Function
   ''' <summary>
   ''' General form of the line construction: the unknown point lies on the straight line through A
   ''' and B, and exactly one of its x, T, h or UR must be given. Outside the span of A and B the
   ''' same formulas extrapolate; the range is not checked.
   ''' </summary>
   Friend Function Trova_PuntoIncognito_daAltriduePunti_X_T_UR(ByRef _PuntoInc As ClsPuntoDiagramma, ByVal _PuntoA As ClsPuntoDiagramma, ByRef _PuntoB As ClsPuntoDiagramma) As Boolean

      'cerco eventuali errori
      _PuntoInc.RicalcolaValoriPunto
      Dim VariabiliAssegnate As Integer = 0
      If _PuntoInc.T > ValoreErrato Then VariabiliAssegnate += 1
      If _PuntoInc.x > ValoreErrato Then VariabiliAssegnate += 1
      If _PuntoInc.UR > ValoreErrato Then VariabiliAssegnate += 1
      If _PuntoInc.h > ValoreErrato Then VariabiliAssegnate += 1
      If _PuntoA.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto A deve essere fornito", "Trova Punto Dati Due Punti")
         Return False
      End If
      If _PuntoB.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto B deve essere Calcolato", "Trova Punto Dati Due Punti")
         Return False
      End If
      If VariabiliAssegnate > 1 Then
         AggiungiDatoErrore("I dati forniti relativi al punto  incognito sono troppi", "Trova Punto Dati Due Punti  ")
         Return False
      End If
      If VariabiliAssegnate < 1 Then
         AggiungiDatoErrore("E' necessario fornire almeno un parametro del punto incognito ", "Trova Punto Dati Due Punti  ")
         Return False
      End If
      ' Rejected only when the unknown point and both line points are all already computed.
      If _PuntoInc.CalcoloEffettuato And _PuntoB.CalcoloEffettuato And _PuntoA.CalcoloEffettuato Then
         AggiungiDatoErrore("Troppi Dati Forniti", "Trova Punto 2")
         Return False
      End If

      'assegno le variabili
      Dim h1, h2, h3, x1, x2, x3, T1, T2, T3 As Single
      h1 = _PuntoA.h
      h2 = _PuntoB.h

      x1 = _PuntoA.x
      x2 = _PuntoB.x

      T1 = _PuntoA.T
      T2 = _PuntoB.T
      ' cerco eventuali errori se forniti dei due valori della temperatura e del titolo 
      '
      If _PuntoInc.x > ValoreErrato Then
         Dim xI_Temp As Single = _PuntoInc.x

         ' Titolo given: the enthalpy comes from interpolation between A and B, h = h1 + (h2 −
         ' h1)(x − x1)/(x2 − x1).
         _PuntoInc.Entalpia() = h1 + ((h2 - h1) * (xI_Temp - x1) / (x2 - x1))

      ElseIf _PuntoInc.T > ValoreErrato Then
         Dim TI_Temp As Single = _PuntoInc.T
         Dim a As Single
         Dim b As Single
         Dim xCalcolato2 As Single

         a = (h2 - h1) / (x2 - x1)
         b = h1 - (a * x1)
         ' Temperature given: the same line–enthalpy intersection as in
         ' Trova_Punto2_daP1_P3_X_T_UR.
         xCalcolato2 = (b - (1.006 * TI_Temp)) / (2500 + (1.875 * TI_Temp) - a)
         _PuntoInc.Titolo = xCalcolato2 * 1000
      ElseIf _PuntoInc.h > ValoreErrato Then
         Dim hI_temp As Single = _PuntoInc.h
         '
         Dim a As Single
         Dim c As Single

         ' Enthalpy given: x = (h − h2)/a + x2 inverts the line. A = (0.010, 50), B = (0.006, 20)
         ' and h = 35 give a = 7500 and x = 0.008.
         a = (h2 - h1) / (x2 - x1)         'coefficiente angolale
         c = (hI_temp - h2) / a + x2
         _PuntoInc.Titolo = c * 1000

      ElseIf _PuntoInc.UR > ValoreErrato Then
         Dim URTemp As Single = _PuntoInc.UR100
         AggiungiDatoErrore("Non è possibile fare calcolo con la umidità relativa", "Trova Punto 2")
      End If
      Return _PuntoInc.CalcoloEffettuato
   End Function

   ''' <summary>
   ''' Searches for point 2 from point 1, the total power and the coil power, with point 3 as a
   ''' saturated point. It requires exactly one given property of _Punto2. It proceeds only when
   ''' point 1 has no mass flow; with a flow set, it logs that the calculation is not possible. The
   ''' result is Punto2.CalcoloEffettuato unless a branch returns True earlier.
   ''' </summary>
   Friend Function Trova_Punto2_daP1_Qt_Qb_X_T_UR(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _PotenzaTotale As Single, ByVal _PotenzaBatteria As Single) As Boolean

      'Cerco Automaticamente il punto 2 a partire da : 
      '---------------------'
      'Punto 1            '
      'Potenza Scambiata   '
      'Portata totale      '
      'Portata Batteria    

      'cerco eventuali errori

      Dim VariabiliAssegnate As Integer = 0
      If _Punto2.Temperatura > ValoreErrato Then VariabiliAssegnate += 1
      If _Punto2.Titolo > ValoreErrato Then VariabiliAssegnate += 1
      If _Punto2.UmiditaRelativa > ValoreErrato Then VariabiliAssegnate += 1
      If _Punto1.CalcoloEffettuato = False Then
         AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto 2")
         Return False
      End If
      If VariabiliAssegnate > 1 Then
         AggiungiDatoErrore("I dati forniti relativi al punto2 sono troppi", "Trova Punto 2 ")
         Return False
      End If
      If VariabiliAssegnate < 1 Then
         AggiungiDatoErrore("E' necessario fanire almeno un parmetro del punto 2 ", "Trova Punto 2 ")
         Return False
      End If
      If Punto2.CalcoloEffettuato And Punto3.CalcoloEffettuato Then
         AggiungiDatoErrore("Troppi Dati Forniti", "Trova Punto 2")
         Return False
      End If

      Dim h1, x1, T1 As Single
      Dim PotenzaTot As Single = _PotenzaTotale
      Dim PotenzaBat As Single = _PotenzaBatteria

      h1 = Punto1.h
      x1 = Punto1.x
      T1 = Punto1.T
      ' Point 3 is made saturated before any branch; each branch then supplies its temperature.
      Punto3.UmiditaRelativa = 100

      Dim QT As Single = Punto1.Portata.Massica_Unitaria
      If QT = ValoreErrato Then
         If _Punto2.Titolo > ValoreErrato Then             '
            Dim x2Des As Single = _Punto2.Titolo / 1000
            ' Titolo given: TiniP1 comes from CalcolaTemperatura_Titolo_UR_Tab for x2 with bounds
            ' 0 and 50. The first step covers two thirds of the gap from TiniP1 to T1.
            Dim TiniP1 As Single = CalcolaTemperatura_Titolo_UR_Tab(x2Des, 1, PressAtm, 0, 50)
            Dim _N_Iterazioni As Integer = 0
            Dim PasT As Single = (Punto1.T - TiniP1) * 2 / 3
            Dim t2d As Single = Punto1.T - PasT

            ' Each pass gives Punto2 the current temperature and moves the next one towards T1,
            ' shrinking the remaining step to two thirds. For example, T1 = 30 and TiniP1 = 12
            ' give 18, 22, 24.67 and so on. The loop repeats while _Punto2 reports a completed
            ' calculation, with no pass limit.
            Do
               Punto2.Temperatura = t2d
               PasT = PasT * 2 / 3
               t2d = Punto1.T - PasT
            Loop While _Punto2.CalcoloEffettuato

            ' At most 50 passes. Each pass derives point 3's temperature from the powers, then
            ' compares point 2's position along the line from point 3 to point 1 in enthalpy and
            ' in Titolo. Agreement within 0.0001 ends with True. When the enthalpy ratio is
            ' larger, t2d moves halfway towards T1; otherwise it is kept.
            Do
               Dim x21 As Single = Punto2.h
               Dim Delta_x2 As Single = PotenzaTot / (h1 - x21)
               Dim DelataX As Single = Delta_x2 * (x1 - x2Des)
               Dim DeltaPotenza As Single = PotenzaTot - PotenzaBat
               Dim Tfinale1 As Single = DeltaPotenza / DelataX
               Dim TSUp As Single = Tfinale1 / 4.187
               Punto3.Temperatura = TSUp
               Punto2.Temperatura = t2d
               Dim ResaUmid_P2 As Single = (Punto2.h - Punto3.h) / (Punto1.h - Punto3.h)
               Dim ResaUmid_P2_X As Single = (Punto2.x - Punto3.x) / (Punto1.x - Punto3.x)
               If Math.Abs(ResaUmid_P2 - ResaUmid_P2_X) <= 0.0001 Then
                  Return True
               End If
               If ResaUmid_P2 > ResaUmid_P2_X Then
                  t2d = (T1 + t2d) / 2
               End If
               Punto2.Temperatura = t2d

               _N_Iterazioni += 1
            Loop Until _N_Iterazioni >= 50


         ElseIf _Punto2.Temperatura > ValoreErrato Then
            ' Temperature given: bisection on the saturated-point temperature t3 between x3inf,
            ' which holds a temperature starting at 0, and t2d. It runs for at most 30 passes, and
            ' failure logs an error.
            Dim DeltaPotenza As Single = PotenzaTot - PotenzaBat
            Dim t2d As Single = _Punto2.Temperatura
            Dim h2 As Single = EntalpiaAria(t2d, 0, 9)
            '
            ' Ricerca di un punto temperatura sottosatura
            '
            Dim x2 As Single = XtitoloT_Tab(-10, 1, PressAtm, t2d, 9)
            Dim h2sat As Single = EntalpiaAria(t2d, x2, 9)

            Dim xinf As Single = x1
            If x2 < x1 Then xinf = x2
            Dim x3inf As Single = 0
            Dim t3sup As Single = t2d
            Dim _N_Iterazioni As Integer = 0
            ' A scratch point labelled "NOMEM" and held at 100 % probes each candidate t3 without
            ' touching Punto3.
            Dim Punto_Immaginario As New ClsPuntoDiagramma
            Punto_Immaginario.EtichettaPredefinita = "NOMEM"
            Punto_Immaginario.Etichetta = "NOMEM"
            Punto_Immaginario.UmiditaRelativa = 100

            '
            Do
               Dim t3 As Single = (x3inf + t3sup) / 2
               Punto_Immaginario.Temperatura = t3
               '
               Dim ResaUmidPunto1_Punto3 As Single = (Punto1.h - Punto_Immaginario.h) / (Punto1.x - Punto_Immaginario.x)
               ' x2i is where the line from point 1 through the candidate saturated point meets
               ' temperature T2, found by the same line–enthalpy intersection used elsewhere.
               Dim x2i As Single = (Punto_Immaginario.h - (ResaUmidPunto1_Punto3 * Punto_Immaginario.x) - (1.006 * t2d)) / (2500 + (1.875 * t2d) - ResaUmidPunto1_Punto3)
               Dim h3is As Single = EntalpiaAcquaLiquida(t3, PressAtm, 9)
               Dim deltx3is As Single = DeltaPotenza / h3is
               Dim deltx2x3 As Single = deltx3is / (x1 - x2i)
               Dim x1_3is As Single = Punto1.h - PotenzaTot / deltx2x3
               Dim x31p As Single = (x1_3is - Punto_Immaginario.h) / (Punto1.h - Punto_Immaginario.h)
               Dim x31x As Single = ((x2i - Punto_Immaginario.x)) / (Punto1.x - Punto_Immaginario.x)
               ' x31p and x31x are point 2's position along the line from the candidate to point
               ' 1: once from the power balance, once from Titolo. Within 0.0002, point 2 and
               ' point 3 are fixed and point 3 is labelled "TS". A larger power-based position
               ' raises the lower bound; otherwise the upper bound drops.
               If Math.Abs(x31p - x31x) <= 0.0002 Then
                  Punto2.Titolo = x2i * 1000
                  Punto3.Temperatura = t3
                  Punto3.Etichetta = "TS"
                  Return True
               Else
                  If x31p > x31x Then
                     x3inf = t3
                  Else
                     t3sup = t3
                  End If
               End If
               _N_Iterazioni += 1
            Loop Until _N_Iterazioni >= 30
            AggiungiDatoErrore("Non è possibile fare calcolo con la Temperatura", "Trova Punto 2")
         ElseIf _Punto2.UmiditaRelativa > ValoreErrato Then
            Dim URTemp As Single = _Punto2.UmiditaRelativa
            AggiungiDatoErrore("Non è possibile fare calcolo con la umidità relativa", "Trova Punto 2")
         End If
      Else
         AggiungiDatoErrore("Non è possibile fare calcolo con Potenza Totale . Potenza batteria, Portata", "Trova Punto 2")
      End If
      '
      Return Punto2.CalcoloEffettuato
   End Function

   ''' <summary>
   ''' Handles special cases where points 1 and 2 share a property: equal enthalpy, equal Titolo
   ''' (within 0.00001 g/kg) or equal temperature, tested in that order. Point 3 is then placed at
   ''' 100 % at the average of that property; h1 = h2 = 40 gives a saturated point 3 at h = 40. True
   ''' means a case matched, not that point 3 was computed.
   ''' </summary>
   Friend Function ConfrontaDatiPunti() As Boolean
      'Confronta i datiP1 e P2 e assegna la trasformazione che rispetta tutti dati
      '
      If Math.Abs(Punto1.h - Punto2.h) < 0.00001 Then     'press default
         Punto3.Entalpia = (Punto1.h + Punto2.h) / 2
         Punto3.UmiditaRelativa = 100
         Return True
      ElseIf Math.Abs(Punto1.x - Punto2.x) * 1000 < 0.00001 Then     'press default
         Punto3.Titolo = 1000 * (Punto1.x + Punto2.x) / 2
         Punto3.UmiditaRelativa = 100
         Return True
      ElseIf Math.Abs(Punto1.T - Punto2.T) < 0.00001 Then       'press defaul
         Punto3.Temperatura = (Punto1.T + Punto2.T) / 2
         Punto3.UmiditaRelativa = 100
         Return True
      End If
      Return False
   End Function

   ''' <summary>
   ''' Adds the four columns to Tabella_Dati_Calcolo. On a second call Columns.Add meets the
   ''' existing names and throws DuplicateNameException, which the Catch reports.
   ''' </summary>
   Private Sub EldazaCreaDati_Calcolo()

      'carica la tabella trasformazioni.default
      Try

         With Tabella_Dati_Calcolo
            Dim CampoTipo As New DataColumn("CodiceTipoTrasformazione")
            CampoTipo.DataType = System.Type.GetType("System.String")
            .Columns.Add(CampoTipo)

            Dim CampoTag As New DataColumn("Codice")
            CampoTag.DataType = System.Type.GetType("System.String")
            .Columns.Add(CampoTag)

            Dim CampoDato As New DataColumn("Dato")
            CampoDato.DataType = System.Type.GetType("System.String")
            .Columns.Add(CampoDato)

            Dim CampoPosizione As New DataColumn("Posizione")
            CampoPosizione.DataType = System.Type.GetType("System.Single")
            .Columns.Add(CampoPosizione)
         End With


      Catch ex As Exception
         MostraErrore(ex, "Creazione tabella")
      End Try


   End Sub

   ''' <summary>
   ''' Appends one row to Punti_UR_Costante with the job code and the given state values. An empty
   ''' type falls back to this transformation's type, and an empty code or label leaves that column
   ''' unassigned. The row is added without AcceptChanges, so it stays in the Added state.
   ''' </summary>
   Friend Sub AggiungiRigaPuntiIntermedi(ByVal _UR As Single, ByVal _T As Single, ByVal _h As Single, ByVal _x As Single,
                             Optional ByVal _CodiceTrasf As String = "",
                             Optional ByVal _CodiceTipoTrasf As String = "",
                             Optional ByVal _Etichetta As String = "",
                             Optional ByVal _Punto_Trasformazione As Boolean = False)

      If _CodiceTipoTrasf = "" Then _CodiceTipoTrasf = _CodiceTipoTrasformazione
      Try

         With DsCalcoli.Punti_UR_Costante
            Dim Riga As DataRow = DsCalcoli.Punti_UR_Costante.NewRow
            Riga("CodiceLavoro") = Me.CodiceLavoro
            If _CodiceTrasf <> "" Then Riga("CodiceTrasformazione") = _CodiceTrasf
            Riga("CodiceTipoTrasformazione") = _CodiceTipoTrasf

            If _Etichetta <> "" Then Riga("Etichetta") = _Etichetta
            Riga("Punto_Trasformazione") = _Punto_Trasformazione
            Riga("UR") = _UR
            Riga("T") = _T
            Riga("H") = _h
            Riga("x") = _x

            DsCalcoli.Punti_UR_Costante.Rows.Add(Riga)
         End With
      Catch ex As Exception
         MostraErrore(ex, "Aggiungere riga")
      End Try
   End Sub

   ''' <summary>
   ''' Makes points 1 and 2 carry one mass flow; declared without a return type, so callers receive
   ''' the Boolean as Object. A shared total attached to either point is cleared first. A flow known
   ''' on only one point is copied to the other; otherwise the flow comes from the shared total,
   ''' then PortataP1, then PortataP2. After both are recalculated, any set flow must match exactly:
   ''' 2 on point 1 and nothing on point 2 ends with 2 on both and True.
   ''' </summary>
   Friend Function AggiornaPortatePunti()
      Try

         If CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = Me.Punto1(True) Then
            CAV_PortateAria_Trasformazioni.C_PortataTotale.Azzeravalori()
         ElseIf CAV_PortateAria_Trasformazioni.C_PortataTotale.CodicePunto = Me.Punto2(True) Then
            CAV_PortateAria_Trasformazioni.C_PortataTotale.Azzeravalori()
         End If

         If Punto1.Portata.Massica_Unitaria > ValoreErrato And Punto2.Portata.Massica_Unitaria = ValoreErrato Then
            Punto2.Portata.Valore_Massico = Punto1.Portata.Massica_Unitaria
         ElseIf Punto2.Portata.Massica_Unitaria > ValoreErrato And Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Punto1.Portata.Valore_Massico = Punto2.Portata.Massica_Unitaria
         Else
            If CAV_PortateAria_Trasformazioni.Tot > ValoreErrato Then
               Punto1.Portata.Valore_Massico = CAV_PortateAria_Trasformazioni.Tot
            ElseIf PortataP1(True) > ValoreErrato Then
               Punto1.PortataP() = PortataP1(True)
            ElseIf PortataP2(True) > ValoreErrato Then
               Punto2.PortataP() = PortataP2(True)
            End If
         End If
         Punto1.Portata.CalcolaValoriPortata()
         Punto2.Portata.CalcolaValoriPortata()
         ' Exact Single equality: 2 against 2.0001 fails and logs "Errore nelle portatate".
         If Punto1.Portata.Massica_Unitaria > ValoreErrato Or Punto2.Portata.Massica_Unitaria > ValoreErrato Then
            If Not Punto1.Portata.Massica_Unitaria = Punto2.Portata.Massica_Unitaria Then
               DatoErrore = "Errore nelle portatate"
               AggiungiDatoErrore(DatoErrore, "AggiornaPOrtate Punto")
               Return False
            End If
         End If

         Return True
      Catch ex As Exception
         MostraErrore(ex, "Aggiorna Le portate dei punti")
      End Try
      Return False
   End Function

   ''' <summary>
   ''' Same exact-equality check as the end of AggiornaPortatePunti, without changing any flow;
   ''' returns True when neither point has a flow.
   ''' </summary>
   Friend Function ControllaEsattezzaPorte() As Boolean
      ' controlla che le portate dei punti coincidano
      If Punto1.Portata.Massica_Unitaria > ValoreErrato Or Punto2.Portata.Massica_Unitaria > ValoreErrato Then
         If Not Punto1.Portata.Massica_Unitaria = Punto2.Portata.Massica_Unitaria Then
            DatoErrore = "Errore nelle portatate"
            AggiungiDatoErrore(DatoErrore, "AggiornaPOrtate Punto")
            Return False
         End If
      End If
      Return True
   End Function

#End Region

  End Class
