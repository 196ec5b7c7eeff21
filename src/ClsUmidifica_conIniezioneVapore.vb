' Models humidification of air by steam injection between an inlet state (point 1) and an outlet
' state (point 2), and works out whichever of the outlet state, steam flow, steam enthalpy and
' temperature, exchanged power and air flow are not given. Each property setter stores a given
' value and, unless told otherwise, reruns CalcolaTrasformazione. That method resets the working
' values and checks point 1. It then counts the point 2 and steam values given, lets
' VerificaEsattezzaDatiForniti reject inconsistent or out-of-range sets, and solves the mass and
' energy balance. CalcolaDatiVaporeIniettato links steam temperature, enthalpy, flow and power,
' and is called again as more values become known. Errors are collected through AggiungiDatoErrore
' and reported as a False result. LeggeDatiTasformazione and LeggeTasformazione reload a stored
' row, the first with an optional recalculation and the second without one.
Imports DiagrammaPsicrometrico.VbFunzioniPsicrometriche

''' <summary>
''' The DefaultMember attribute names PortataCodiceUMVapore as the class's default member for
''' reflection-based access.
''' </summary>
<System.Reflection.DefaultMember("PortataCodiceUMVapore")> Public Class ClsUmidifica_conIniezioneVapore
    Inherits ClsTrasformazioneBase
    ''' <summary>
    ''' Steam flow object: it holds the injected steam flow, its unit code and its specific volume,
    ''' and receives flows solved during a calculation.
    ''' </summary>
    Friend C_PortataVapore As New ClsPortata_Punto

    Private Const cpv As Single = 1.875    ' Calore specifico del vapore
    Private Const cpa As Single = 1.006    ' calore specifico dell'aria
    Private Const Hvs As Single = 2500.0     'Calore latente di vaporizzazione a 0°C
    'Dichiarazione Errore
    Private _DatoErrore As String = "Calcolo Umidicazione Iniezione Vapore: "
    Private ReadOnly _CodiceTipoTras As String = "UMIV"

    '' nuove varibili
    Private _DatoErrore_Routine As String = "UMIV"

    Private _CodiceTrasformazione As String = "UMIV00"
    Private _PortataCodiceUMVapore As String = "kgs"

    Private _Quota As Integer = 0

    ''' <summary>
    ''' These underscore fields keep the values the user supplied, and ValoreErrato marks one as not
    ''' given; the Friend fields below are the working copies that AzzeraValoriCalcolati resets at
    ''' the start of every calculation.
    ''' </summary>
    Private _PotSca As Single = ValoreErrato

    Private _TempVap_Iniet As Single = ValoreErrato  'Temperatura Vapore iniettato
    Private _PortVap_Iniet As Single = ValoreErrato   'Portata Vapore Iniettato
    Private _EntVap_Iniet As Single = ValoreErrato   'Entalpia Vapore Iniettato


    Friend PotSca As Single = ValoreErrato
    Friend EntVap_Iniet As Single = ValoreErrato   'valori Calcolati
    Friend TempVap_Iniet As Single = ValoreErrato
    Friend TempAcq_Reint As Single = ValoreErrato

    Public Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "")
        MyBase.New(_CodiceTrasf, "UMIV", _CodiceLavoro)
        Try

            _CodiceTrasf = MyBase.CodiceTrasformazione
            ' A transformation code must be 5 or 6 characters long; otherwise the constructor
            ' returns before setting the fluid type, the default makeup temperature, the label and
            ' the line colour.
            If MyBase.CodiceTrasformazione.Length < 5 Or MyBase.CodiceTrasformazione.Length > 6 Then
                Exit Sub
            End If
            C_PortataVapore.TipoFluido = "AV"

            ' Makeup water temperature defaults to 9, because VerificaEsattezzaDatiForniti refuses
            ' to calculate without one and also refuses a value of zero or below.
            Me.TemperaturaAcquaReintegro(True) = 9

            MyBase.TracciaBreve(True) = " Umificazione con Iniezione Vapore"
            MyBase.ColoreLinea(True) = Color.Blue.ToArgb()

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, _DatoErrore + "Calcolo Umificazione con IniezioneVapore: Avvio Classe", "")
        End Try
    End Sub ' trasformazione iniezione vapore

#Region "Proprietà Classe"

    ''' <summary>
    ''' Setting the unit passes it on to C_PortataVapore, and recalculates only when a positive
    ''' steam flow is already present, since a unit change alone cannot alter the result otherwise.
    ''' </summary>
    Public Property PortataCodiceUMVapore(Optional ByVal EffettuaRicalcolo As Boolean = True) As String
        Get
            Return _PortataCodiceUMVapore
        End Get
        Set(ByVal value As String)
            _PortataCodiceUMVapore = value
            C_PortataVapore.CodiceUM(True) = _PortataCodiceUMVapore
            If C_PortataVapore(True) > 0 Then
                If EffettuaRicalcolo Then MyBase.CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set
    End Property

    Public Property PotenzaScambiata(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotSca
        End Get
        Set(ByVal value As Single)
            _PotSca = value
            If EffettuaRicalcolo Then MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Property EntalpiaVapore(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _EntVap_Iniet
        End Get
        Set(ByVal value As Single)
            _EntVap_Iniet = value
            If EffettuaRicalcolo Then MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Property TemperaturaVapore(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _TempVap_Iniet
        End Get
        Set(ByVal value As Single)
            ' A negative steam temperature is stored as not given rather than rejected, so the
            ' next calculation treats the temperature as unknown.
            If value < 0 Then
                _TempVap_Iniet = ValoreErrato
            Else
                _TempVap_Iniet = value
            End If
            If EffettuaRicalcolo Then MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Property PortataVaporePV(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortVap_Iniet
        End Get
        Set(ByVal value As Single)
            ' As with the temperature, a negative flow becomes not given. The value is also copied
            ' into C_PortataVapore, which is where the calculation reads the steam flow.
            If value < 0 Then
                _PortVap_Iniet = ValoreErrato
            Else
                _PortVap_Iniet = value
            End If
            C_PortataVapore(True) = _PortVap_Iniet
            If EffettuaRicalcolo Then MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    ''' <summary>
    ''' Returns the steam flow as C_PortataVapore last computed it, which may differ from the value
    ''' supplied through PortataVaporePV.
    ''' </summary>
    Public ReadOnly Property PortVap_Calcolato() As Single
        Get
            Return C_PortataVapore.Valore_Calcolato
        End Get

    End Property
#End Region

#Region "Funzioni Classe"



    ''' <summary>
    ''' Runs the calculation, stores the outcome in CalcoloEffettuato and returns it, for callers
    ''' that only need the success flag.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        Return MyBase.CalcoloEffettuato
    End Function ' RicalcolaTrasformazione()
    ''' <summary>
    ''' Solves the transformation and returns True only when point 2 has been computed and every
    ''' consistency check has passed; any False return leaves the reasons in the error table.
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean
        Dim _NumeroDatiAriaU_P1_Validi As Integer 'VA
        Dim _NumeroDatiPunto2_Validi As Integer   ' VA
        Dim _NumeroDatiVapForniti_Validi As Integer   ' VA

        Dim _EntalpiaAcquaRein As Single  'VA
        Dim _Potenza_h_vap_Iniet As Single  'VA
        Dim _TemperaturaVapore_Iniet As Boolean  'VA

        Dim _RapportoVariazioneEntalpia As Single
        Dim _RapportoVariazioneTitolo As Single



        Dim _sStringa As String = ""
        Dim _siCount As Short = 0
        VBFunzioniGenerali.MsgBar(_sStringa, _siCount)
        ' The error table is emptied so that only messages from this run remain; on success it is
        ' emptied again before returning True.
        TabDatiErrori.Clear()


        'azzera valori calcolati
        Punto1.Portata.AzzeraValoriCalcolati()
        ' Earlier computed results are cleared first so that a value left over from a previous run
        ' cannot count as given data.
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        Me.C_PortataVapore.Valore_Massico(True) = ValoreErrato
        AzzeraValoriCalcolati()

        _DatoErrore_Routine = "Calcola Trasformazione"

        _NumeroDatiAriaU_P1_Validi = 0
        _NumeroDatiPunto2_Validi = 0

        'Verifica che i dati forniti per il punto 1 siano ESATTI
        Punto1.Temperatura(False) = Me.TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = Me.UmiditaRelativaP1(False)
        Punto1.Titolo(False) = Me.TitoloP1(False)

        If Not Punto1.RicalcolaValoriPunto() Then
            DatoErrore = _DatoErrore + "Dati Punto 1 insufficienti"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If


        ' A locked point 2 takes its data from its linked point, so its given values are not
        ' counted; the count stays 0 and the solution follows the case 0 path below.
        If Punto2.Bloccato(True) Then
            If Not AggiornaDatiPunto(Punto2, Punto2.CodicePuntoCollegato, 0) Then
                Return False
            End If
            If Not Punto2.RicalcolaValoriPunto() Then
                DatoErrore = _DatoErrore + " Dati Punto 2 insufficienti"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                Return False
            End If
        Else
            If Me.TemperaturaP2(True) > ValoreErrato Then
                _NumeroDatiPunto2_Validi += 1
            End If

            If Me.TitoloP2(False) > ValoreErrato Then
                _NumeroDatiPunto2_Validi += 1
            End If

            If Me.UmiditaRelativaP2(False) > ValoreErrato Then
                _NumeroDatiPunto2_Validi += 1
            End If
        End If

        'definisce i punti V1 (Ingresso vapore)
        _NumeroDatiVapForniti_Validi = 0
        ' Counts how many of steam temperature, power and steam flow were supplied;
        ' VerificaEsattezzaDatiForniti rejects all three together when air flow is also set.
        If _TempVap_Iniet > ValoreErrato Then _NumeroDatiVapForniti_Validi += 1
        If _PotSca > ValoreErrato Then _NumeroDatiVapForniti_Validi += 1
        If _PortVap_Iniet > ValoreErrato Then _NumeroDatiVapForniti_Validi += 1


        'Verifica che i dati 
        If Not VerificaEsattezzaDatiForniti(_NumeroDatiPunto2_Validi, _NumeroDatiVapForniti_Validi) Then
            Return False
        End If
        _EntalpiaAcquaRein = EntAcq_Reint
        _Potenza_h_vap_Iniet = ValoreErrato

        'Legge Dati Forniti 

        'lascia temperatura acqua di Reintegro
        If Me.TemperaturaAcquaReintegro(True) > ValoreErrato Then Me.TempAcq_Reint = Me.TemperaturaAcquaReintegro(True)
        If _PotSca > ValoreErrato Then PotSca = _PotSca
        If _EntVap_Iniet > ValoreErrato Then EntVap_Iniet = _EntVap_Iniet
        If _TempVap_Iniet > ValoreErrato Then
            TempVap_Iniet = _TempVap_Iniet
            ' The steam specific volume is evaluated at the given injection temperature, or at 100
            ' when none is given, so that C_PortataVapore can convert between its units.
            C_PortataVapore.Volume_Specifico(True) = VolumeSpecificoAcquaVaporeSaturo(_TempVap_Iniet, 0, 9)
        Else
            C_PortataVapore.Volume_Specifico(True) = VolumeSpecificoAcquaVaporeSaturo(100, 0, 9)
        End If

        Punto1.Portata.CalcolaValoriPortata()
        'lascia titolo o temperatura o umidita relativa Punto 2
        If Me.TitoloP2(False) > ValoreErrato Then Punto2.Titolo(False) = Me.TitoloP2(False)
        If Me.TemperaturaP2(True) > ValoreErrato Then Punto2.Temperatura(False) = Me.TemperaturaP2(True)
        If Me.UmiditaRelativaP2(False) > ValoreErrato Then Punto2.UmiditaRelativa(False) = Me.UmiditaRelativaP2(False)

        'Calcola Dati Vapore Iniettato
        _TemperaturaVapore_Iniet = CalcolaDatiVaporeIniettato(_Potenza_h_vap_Iniet, _EntalpiaAcquaRein)
        _sStringa = ""
        _siCount = 0

        VBFunzioniGenerali.MsgBar(_sStringa, _siCount)

        Try
            'calcola le condizioni al punto 2 della trasformazione
            Select Case _NumeroDatiPunto2_Validi

                Case 1  'Equivale a lavorare con una corrente di acqua a quella di vapore
                    ' A steam enthalpy inside this window selects the energy-balance solutions;
                    ' outside it only the mass balance on air and steam flows is used.
                    If EntVap_Iniet > 2600.0# And EntVap_Iniet < 2750.0# Then
                        ' Outlet humidity ratio and steam flow together would over-determine the
                        ' outlet state, so this combination is refused.
                        If Punto2.Titolo(True) > ValoreErrato Then
                            If C_PortataVapore(True) > ValoreErrato Then
                                DatoErrore = "Troppi dati assegnati: Titolo 2 e portata reintegro"
                                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            Else
                                ' Solves T2 from h2 = h1 + hv·(x2−x1) with h2 = 1.006·T2 + x2·(Hvs
                                ' + 1.875·T2), where x2 is the humidity ratio in g/kg divided by
                                ' 1000. The literals are the same values as cpa and cpv.
                                Punto2.Temperatura(False) = ((EntVap_Iniet * ((Punto2.Titolo(True) / 1000.0F) - Punto1.x) + Punto1.h - (Hvs * (Punto2.Titolo(True) / 1000.0F))) / (1.006 + (1.875 * Punto2.Titolo(True) / 1000.0#)))
                            End If
                        Else
                            If Punto2.Temperatura(True) > ValoreErrato Then
                                ' Same balance solved for x2 when T2 is given, then scaled to
                                ' g/kg. For example, h1 = 40, x1 = 0.008, hv = 2676 and T2 = 22
                                ' give 3.54 / 134.75 ≈ 0.0263, which is 26.3 g/kg.
                                Punto2.Titolo(False) = 1000.0# * (EntVap_Iniet * Punto1.x + 1.006 * Punto2.Temperatura(True) - Punto1.h) / (EntVap_Iniet - Hvs - (1.875 * Punto2.Temperatura(True)))
                            Else
                                'usare umidita relativa
                                If Punto2.UmiditaRelativa(True) > ValoreErrato Then
                                    If Punto1.Portata.Massica_Unitaria > ValoreErrato And C_PortataVapore.Massica_Unitaria > ValoreErrato Then
                                        ' With only the outlet relative humidity given, the
                                        ' humidity ratio is taken from the water balance. The
                                        ' relative humidity itself is left to
                                        ' Punto2.RicalcolaValoriPunto.
                                        Punto2.Titolo(False) = 1000.0F * (Punto1.x + (C_PortataVapore.Massica_Unitaria / Punto1.Portata.Massica_Unitaria))
                                    End If
                                End If
                            End If
                        End If
                    Else
                        If C_PortataVapore.Massica_Unitaria > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                            If Punto2.Titolo(True) > ValoreErrato Then
                                DatoErrore = "Troppi dati assegnati. Titolo 2 e portata reintegro"
                                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            Else
                                ' Water mass balance: x2 = x1 + steam flow / air flow. For
                                ' example, x1 = 0.008, steam 0.01 kg/s and air 2 kg/s give (0.008
                                ' + 0.005)·1000 = 13 g/kg.
                                Punto2.Titolo(False) = (Punto1.x + (C_PortataVapore.Massica_Unitaria / Punto1.Portata.Massica_Unitaria)) * 1000
                            End If
                        Else
                            If C_PortataVapore.Massica_Unitaria = ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                If Punto2.Titolo(True) > ValoreErrato Then
                                    'calcola la portata di vapore immessa
                                    C_PortataVapore.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria * ((Punto2.Titolo(True) / 1000.0F) - Punto1.x)
                                    _TemperaturaVapore_Iniet = CalcolaDatiVaporeIniettato(_Potenza_h_vap_Iniet, _EntalpiaAcquaRein)
                                    If EntVap_Iniet > ValoreErrato Then
                                        ' Outlet enthalpy follows from the energy balance,
                                        ' counting all the added water at the steam enthalpy.
                                        Punto2.Entalpia(False) = Punto1.h + EntVap_Iniet * ((Punto2.Titolo(True) / 1000.0F) - Punto1.x)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Case 0 'calcola con valori forniti al punto 1 portvap e entalpia vapore 
                    If Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                        If C_PortataVapore.Massica_Unitaria > ValoreErrato Then
                            ' With no point 2 data, both the outlet humidity ratio and the
                            ' enthalpy come from the inlet state plus the steam added per unit of
                            ' air flow.
                            Punto2.Titolo(False) = 1000.0F * (Punto1.x + (C_PortataVapore.Massica_Unitaria / Punto1.Portata.Massica_Unitaria))
                        End If
                        If EntVap_Iniet > 2660.0# And EntVap_Iniet < 2750.0# Then
                            Punto2.Entalpia(False) = Punto1.h + (EntVap_Iniet * C_PortataVapore.Massica_Unitaria / Punto1.Portata.Massica_Unitaria)
                        End If
                    End If


            End Select

        Catch ex As Exception
            ' A failure in the balance formulas returns False without adding a message to the
            ' error table.
            Return False
        End Try


        ' Two given point 2 values that do not make a valid state point to inconsistent input;
        ' fewer values mean the balances above could not complete the point.
        If Not Punto2.RicalcolaValoriPunto() Then
            If _NumeroDatiPunto2_Validi = 2 Then
                DatoErrore = "I dati del punto 2 sembrano errati"
            Else
                DatoErrore = "Il punto 2 non è stato calcolato"
            End If
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        Else
            ' verifica quale tipo di dati è stato fornito per i punti 1 e due e calcola di conseguenza
            ' la portata di vapore reintegrata e la potenza (se va richiesta)
            ' calcola i valori della trasformazione se necessario 

            'caculo della portata di vapore reintegrata , potenza termica e quota vapore prodotto
            'verifica se la temp vap iniettato è sta fornita o dedotta se dedotta va inserita come dato tabelle


            If Punto2.x - Punto1.x < 0 Then
                DatoErrore = "Il punto 2 non può avere umidità assoluta inferiore  a quella del punto 1"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            'calcola le condizioni al punto 2 della trasformazione

            C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)
            _sStringa = ""
            _siCount = 0
            VBFunzioniGenerali.MsgBar(_sStringa, _siCount)

            _RapportoVariazioneEntalpia = Punto2.h - Punto1.h
            _RapportoVariazioneTitolo = Punto2.x - Punto1.x
            ' If the steam data are still missing, the enthalpy falls back to the base class value
            ' and the temperature is derived from it as saturated steam, so the range checks below
            ' always have values to test.
            If EntVap_Iniet = ValoreErrato Then EntVap_Iniet = EntalpiaVaporeIniettato
            If TempVap_Iniet = ValoreErrato Then TempVap_Iniet = CalcolaTemperaturaAcquaVaporSaturo(EntVap_Iniet, 0, 9)
            _sStringa = ""
            _siCount = 0
            VBFunzioniGenerali.MsgBar(_sStringa, _siCount)
            ' Steam enthalpy must lie between 1000 and 2800 and saturated steam temperature
            ' between 90 and 240; outside these windows the run stops.
            If EntVap_Iniet > 2800.0# Then
                DatoErrore = "Il Valore dell'entalpia del vapore è troppo alto " + EntVap_Iniet.ToString
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            If EntVap_Iniet < 1000.0# Then
                DatoErrore = "Il Valore dell'entalpia del vapore è troppo basso " + EntVap_Iniet.ToString
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            If TempVap_Iniet > 240.0# Then
                DatoErrore = "La tempratura del vapor saturo è troppo alta " + TempVap_Iniet.ToString
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            If TempVap_Iniet < 90.0# Then
                DatoErrore = "La temperatura del vapor saturo è troppo bassa " + TempVap_Iniet.ToString
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

            ' Retried now because point 2, and so possibly the steam flow, may have become known
            ' since the first attempt.
            If _TemperaturaVapore_Iniet = False Then
                _TemperaturaVapore_Iniet = CalcolaDatiVaporeIniettato(_Potenza_h_vap_Iniet, _EntalpiaAcquaRein)
            End If
            _sStringa = ""
            _siCount = 0

            VBFunzioniGenerali.MsgBar(_sStringa, _siCount)

            ' Air flow not given: it is recovered from the steam flow as steam / (x2 − x1), for
            ' example 0.01 / 0.005 = 2 kg/s. The power then follows as air·Δh − steam·makeup
            ' enthalpy.
            If Punto1.Portata(True) = ValoreErrato Then
                If C_PortataVapore.Massica_Unitaria > ValoreErrato Then
                    Punto1.Portata.Valore_Massico(True) = C_PortataVapore.Massica_Unitaria / (Punto2.x - Punto1.x)
                End If

                If PotSca = ValoreErrato And C_PortataVapore.Massica_Unitaria > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                    ' Example: air 2 kg/s with Δh = 15 gives 30, minus steam 0.01 kg/s × 37.8 =
                    ' 0.378, so PotSca = 29.622.
                    PotSca = (Punto1.Portata.Massica_Unitaria * (Punto2.h - Punto1.h)) - (C_PortataVapore.Massica_Unitaria * _EntalpiaAcquaRein)
                End If
            End If

            ' A negative air flow, which arises when the given data invert the humidity change, is
            ' cleared and reported.
            If Punto1.Portata.Valore_Massico(True) > ValoreErrato And Punto1.Portata.Valore_Massico(True) < 0.0 Then  'Portata_Massica < 0
                Punto1.Portata.Valore_Massico(True) = ValoreErrato
                DatoErrore = "La portata dell'aria risulta negativa"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

            'verifica la portata reintegrata
            If Punto1.Portata.Massica_Unitaria > 0.0# Then
                Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
                If C_PortataVapore(True) = ValoreErrato And C_PortataVapore.Valore_Massico(True) = ValoreErrato Then
                    C_PortataVapore.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria * _RapportoVariazioneTitolo

                End If
                ' A negative injected flow means the given data are contradictory, since the
                ' humidity ratio check above already ensured Δx is not negative.
                If C_PortataVapore.Massica_Unitaria < 0.0# Then
                    DatoErrore = "La portata di Iniezione risulta negativa - Dati Inseriti ERRATI"
                    VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
                If _TemperaturaVapore_Iniet = False Then
                    _TemperaturaVapore_Iniet = CalcolaDatiVaporeIniettato(_Potenza_h_vap_Iniet, _EntalpiaAcquaRein)
                End If

            End If
            'Congiunge i due punti nella Trasformazione
            Punto1.AggiungePortata(Punto1(True))
            Punto2.AggiungePortata(Punto2(True))
            AggiornaValoriTrasformazioneDatasetCor()

            TabDatiErrori.Clear()

            _sStringa = ""
            _siCount = 0

            VBFunzioniGenerali.MsgBar(_sStringa, _siCount)


            Return True
        End If
    End Function ' trasformazione()
    ''' <summary>
    ''' Resets the working copies of power, steam enthalpy, steam temperature and makeup
    ''' temperature, so each run starts only from the given values.
    ''' </summary>
    Private Sub AzzeraValoriCalcolati()
        PotSca = ValoreErrato
        EntVap_Iniet = ValoreErrato   'valori Calcolati
        TempVap_Iniet = ValoreErrato
        TempAcq_Reint = ValoreErrato

    End Sub ' azzera valori calcolat
    ''' <summary>
    ''' Clears every given steam-side value and the air flow of point 1, including the steam flow
    ''' held in C_PortataVapore.
    ''' </summary>
    Private Sub AzzeraValoriForniti()
        Me.TemperaturaAcquaReintegro(True) = ValoreErrato

        _TempVap_Iniet = ValoreErrato  'Temperatura Vapore iniettato
        _PortVap_Iniet = ValoreErrato   'Portata Vapore Iniettato
        _EntVap_Iniet = ValoreErrato   'Entalpia Vapore Iniettato
        _PortVap_Iniet = ValoreErrato
        _PotSca = ValoreErrato
        Me.PortataP1(False) = ValoreErrato
        C_PortataVapore(True) = ValoreErrato

    End Sub ' azzera valori forniti
    ''' <summary>
    ''' Delegates the full reset to the base class, optionally keeping point 1.
    ''' </summary>
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        MyBase.AzzeraValoriTrasformazioneBase(AzzeraPunto1)
    End Sub   ' azzera
    ''' <summary>
    ''' Loads the row with the given code from the current transformations table into the base
    ''' fields and points 2 and 3, then recalculates if asked. It returns False only when the row is
    ''' missing.
    ''' </summary>
    Friend Function LeggeDatiTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)
        Dim row As DataRow
        row = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If row Is Nothing Then
            Return False
        End If

        LeggeDatiTasformazioneBase(row)

        Try
            ' A failure while reading the points is shown to the user but does not stop the load
            ' or the recalculation.
            LeggeDatiPunto(Punto3, "")
            If LeggeDatiPunto(Punto2, "") = True Then

            End If
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Legge dati punto 3", "")
        End Try

        If EffettuaRicalcolo Then
            MyBase.CalcoloEffettuato = CalcolaTrasformazione()
        End If
        Return True
    End Function  ' legge dati trasformazione
    ''' <summary>
    ''' Accepts the input only if point 1 can be computed and the combination of point 2 values,
    ''' steam values and air flow is neither over-determined nor out of range. Each rejection adds
    ''' its own message.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(ByVal _ContaDatiPunto2 As Integer, ByVal _ContaDatiVapore As Integer) As Boolean
        ' verifica che i dati richiesti sia per punto numero 2 sia per i dati del vapore
        ' controlla che i dati esatti siano stati forniti
        ' verifiuca quanti dati esatti sono forniti


        ''''''''''''''''''''''''''''''''''''''''''''''''
        ' Verifica Punto 1
        If Punto1.CalcoloEffettuato = False Then
            If Not Me.Punto1.RicalcolaValoriPunto() Then
                DatoErrore = _DatoErrore + " Dati Punto 1 insufficienti"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                Return False
            End If
        Else
            ' The label, makeup temperature and three-steam-values checks run only in this branch,
            ' when point 1 was already calculated.
            If (Punto2.Etichetta(True) = "") Or (Punto1.Etichetta(True) = "") Then
                DatoErrore = _DatoErrore + " Manca etichetta Punto 1 o 2"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                Return False
            End If
            'verifica temperatura acqua reintegro
            If Me.TemperaturaAcquaReintegro(True) = ValoreErrato Then
                DatoErrore = "E' necessario fornire la temperatura dell'acqua di reintegro"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

            ' Fa inserire solo uno dei tre valori esclusivamente
            If (_PotSca > ValoreErrato And _TempVap_Iniet > ValoreErrato And _PortVap_Iniet > ValoreErrato) Then
                DatoErrore = "Non si possono assegnare contemporanemente Potenza, Temperatura e Portata vapore iniettato"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

        End If

        'verifica Punto 1 e 2
        If (Punto1.Portata(True) > ValoreErrato And Me.C_PortataVapore(True) > ValoreErrato And Punto2.Titolo(True) > ValoreErrato) Then

            DatoErrore = "Troppi dati assegnati: Titolo Punto2, Portata Reintegro, Portata aria"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False

        ElseIf (Punto1.Portata(True) > ValoreErrato And Me.C_PortataVapore(True) > ValoreErrato And _PotSca > ValoreErrato And _ContaDatiPunto2 > 1) Then
            DatoErrore = "Troppi dati assegnati: Punto2, Portata Reintegro, Potenza, Portata aria"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf ((Punto1.Portata(True) > ValoreErrato) And (_ContaDatiVapore = 3)) Then
            DatoErrore = "Troppi dati assegnati:  Portata Reintegro, Portata aria, POtenza , Temperatura vapore"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' Two independent properties fix a moist air state, so a third point 2 value is refused.
        If _ContaDatiPunto2 = 3 Then
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If
        If _ContaDatiPunto2 = 2 Then
            If Me.C_PortataVapore(True) > ValoreErrato And Punto1.Portata(True) > ValoreErrato And _TempVap_Iniet > ValoreErrato Then
                DatoErrore = "Troppi dati assegnati: Punto2, Portata Reintegro, Temperatura reintegro, Portata aria"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        If (_TempVap_Iniet > ValoreErrato) Then
            ' A given injection temperature must be between 100 and 150 inclusive.
            If (_TempVap_Iniet < 100.0) Or (_TempVap_Iniet > 150.0) Then
                'dato Errato
                DatoErrore = _DatoErrore + " La temperatura di iniezione del vapore sembra errata"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                Return False
            End If

        End If

        If Me.TemperaturaAcquaReintegro(True) <= 0.0 Then
            DatoErrore = _DatoErrore + " La temperatura dell'acqua di immissione è troppo bassa"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If

        ' Point 2 values are compared with point 1 in matching units: the humidity ratio in g/kg
        ' against x·1000, and the relative humidity in percent against UR as a fraction. Each must
        ' rise, and the temperature must not fall.
        If Me.TitoloP2(False) > ValoreErrato Then
            If Me.TitoloP2(False) <= (Punto1.x * 1000) Then
                DatoErrore = _DatoErrore + "Il titolo del punto finale 2 è inferiore o uguale al titolo del punto inziale 1"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        If Me.UmiditaRelativaP2(False) > ValoreErrato Then
            If Punto1.UR >= (Me.UmiditaRelativaP2(False) / 100) Then
                DatoErrore = "L'umidità relativa del punto 2 è troppo bassa "
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        If Me.TemperaturaP2(True) > ValoreErrato Then
            If Me.TemperaturaP2(True) < Punto1.T Then
                DatoErrore = _DatoErrore + " La temperatura fornita è inferiore a quella del punto inziale 1"
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        Return True
    End Function ' verifica dati forniti
    ''' <summary>
    ''' Completes the steam data. It returns in _h_I the steam enthalpy used, with ValoreErrato on
    ''' failure, and takes the makeup enthalpy in _h_ex. It returns False when fewer than two of
    ''' temperature, power and flow are known or the makeup enthalpy is missing.
    ''' </summary>
    Private Function CalcolaDatiVaporeIniettato(ByRef _h_I As Single, ByVal _h_ex As Single) As Boolean
        ' verifica la temperatura la potente del vapore e il suo volume specifico 
        Dim _sStringa As String = "Calcolo Dati Vapore"
        Dim _siCount As Short = 0
        VBFunzioniGenerali.MsgBar(_sStringa, _siCount)


        _h_I = ValoreErrato

        If TempVap_Iniet = ValoreErrato And PotSca = ValoreErrato And C_PortataVapore.Massica_Unitaria = ValoreErrato Then
            Return False
        Else
            If _h_ex = ValoreErrato Then
                Return False
            End If

            Try
                ' With the temperature known, the enthalpy is the given one or that of saturated
                ' steam at that temperature. Flow then gives power, or power gives flow. For
                ' example, 0.01 kg/s × (2676 − 37.8) ≈ 26.4.
                If TempVap_Iniet > ValoreErrato Then

                    If EntVap_Iniet > ValoreErrato Then
                        _h_I = EntVap_Iniet
                    Else
                        'vapore saturo 
                        _h_I = EntalpiaAcquaVapore(TempVap_Iniet, PressAtm, 9)
                        EntVap_Iniet = _h_I
                    End If
                    If C_PortataVapore.Massica_Unitaria > ValoreErrato Then
                        PotSca = C_PortataVapore.Massica_Unitaria * (_h_I - _h_ex)
                    Else
                        If PotSca > ValoreErrato Then
                            C_PortataVapore.Valore_Massico(True) = PotSca / (_h_I - _h_ex)
                        Else
                            Return False
                        End If
                    End If

                Else
                    ' Without a temperature, flow and power give the enthalpy, h = h_ex + P/flow;
                    ' for example 37.8 + 26.4/0.01 = 2677.8. The temperature is then found as that
                    ' of saturated steam with this enthalpy.
                    If C_PortataVapore.Massica_Unitaria > ValoreErrato And PotSca > ValoreErrato Then
                        _h_I = _h_ex + (_PotSca / C_PortataVapore.Massica_Unitaria)
                        EntVap_Iniet = _h_I
                        TempVap_Iniet = CalcolaTemperaturaAcquaVaporSaturo(_h_I, PressAtm, 9)
                        If TempVap_Iniet = ValoreErrato Then
                            DatoErrore = "La temperatura del vapor saturo è errata " & Math.Round(TempVap_Iniet, 1).ToString()
                            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If
                    Else
                        ' dati forniti errati 
                        Return False
                    End If
                End If
            Catch ex As Exception
                Return False
            End Try
        End If
        Return True

    End Function ' Calcola i Dati del vapore iniettato
    ''' <summary>
    ''' Loads a stored row without recalculating and restores the saved air flow. A missing row, or
    ''' any exception such as CStr meeting a null CodiceLavoro, returns False.
    ''' </summary>
    Friend Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)
        Dim _CodicaLavoro As String
        Dim row As DataRow
        Try
            row = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If row Is Nothing Then
                Return False
            End If
            _CodicaLavoro = CStr(row("CodiceLavoro"))

            '' legge dati 
            LeggeDatiTasformazioneBase(row)
            ' La portata d'aria calcolata è nella riga (Q_m): ai punti come alla fine del calcolo, che senza i dati del vapore non si rifà.
            If Not row.IsNull("Q_m") Then Punto2.Portata.Valore_Massico(True) = row("Q_m") : Punto2.AggiungePortata(Punto2(True))
            ' Point 1 takes the stored flow only when it has none of its own, so an air flow
            ' already given there is kept.
            If Not row.IsNull("Q_m") And Punto1.Portata(True) = ValoreErrato Then Punto1.Portata.Valore_Massico(True) = row("Q_m") : Punto1.AggiungePortata(Punto1(True))

        Catch ex As Exception
            Return False
        End Try


        Return True
    End Function
#End Region '  FUNZIONI


End Class
