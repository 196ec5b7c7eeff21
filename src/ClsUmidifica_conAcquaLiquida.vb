''' <summary>
''' Models humidifying an air stream with liquid water as a transformation from Punto1 to Punto2,
''' with Punto3 used by the efficiency and saturation routines. The caller supplies make-up and
''' injected water data through properties whose setters, unless EffettuaRicalcolo is False, rerun
''' CalcolaTrasformazione. That routine clears earlier results and loads both points from the
''' base-class inputs. It checks the mix of supplied data with VerificaEsattezzaDatiForniti, then
''' derives Punto2 from the humidification efficiency, the injected-water data or the make-up flow.
''' Moisture and enthalpy balances then give the air flow and the missing water quantities, stored
''' in the Friend fields and the two water flow objects.
''' </summary>
Public Class ClsUmidifica_conAcquaLiquida
    Inherits ClsTrasformazioneBase
    ''' <summary>
    ''' Flow object for the sprayed water. The constructor sets its fluid type to "AL", and
    ''' PortataAcqua_CodiceUMP keeps its unit code equal to that of C_PortataAcquaReintegro.
    ''' </summary>
    Friend C_PortataAcquaIniettata As New ClsPortata_Punto

    ''' <summary>
    ''' The values 1.875, 1.006 and 2500 are also written as literals in PortAcq_Reint_B and in the
    ''' Punto2 humidity-ratio formula of TrovaPunto2_da_PortIniet_TempIniet, so changing these
    ''' constants does not change those formulas.
    ''' </summary>
    Const cpv As Single = 1.875
    Const cpa As Single = 1.006
    Const Hvs As Single = 2500

    Private _CodiceLavoro As String
    ''' <summary>
    ''' Set only in the constructor to "UMAL", the same type code handed to the base constructor.
    ''' </summary>
    Private ReadOnly _CodiceTipoTras As String
    Private _CodiceTrasformazione As String
    ''' <summary>
    ''' Prefix put in front of some error texts before they reach AggiungiDatoErrore; several
    ''' messages in CalcolaTrasformazione are recorded without it.
    ''' </summary>
    Private _DatoErrore As String
    ''' <summary>
    ''' Routine name stored with each recorded error; it starts as "UMAL" and every run of
    ''' CalcolaTrasformazione replaces it with "Calcola Trasformazione".
    ''' </summary>
    Private _DatoErrore_Routine As String
    ''' <summary>
    ''' Starts as "kgs" but the constructor switches it to "kgh" through PortataAcqua_CodiceUMP,
    ''' unless the transformation code has the wrong length.
    ''' </summary>
    Private _PortataAcqua_CodiceUM As String

    ' ---------------
    ' Dati forniti 
    Private _TempAcq_Reint As Single
    ''' <summary>
    ''' Every supplied field holds ValoreErrato until set, and the calculation treats any value
    ''' greater than ValoreErrato as given. The setters turn negative inputs into ValoreErrato,
    ''' except the injected power, which is stored as passed.
    ''' </summary>
    Private _PortAcq_Reint As Single
    Private _PotAcq_Reint As Single
    Private _TempAcq_Iniet As Single
    Private _PortAcq_Iniet As Single
    Private _PotAcq_Iniet As Single

    ' ---------------
    ' Dati Calcolati 
    Friend TempAcq_Reint As Single
    ''' <summary>
    ''' Results of the last CalcolaTrasformazione. AzzeraValoriCalcolati resets them to ValoreErrato
    ''' at the start of every run, so a run that fails part way leaves only the values filled before
    ''' the failure.
    ''' </summary>
    Friend PotAcq_Reint As Single
    Friend TempAcq_Iniet As Single
    Friend PotAcq_Iniet As Single
    Friend EntAcq_Reint As Single
    Friend EntAcq_Iniet As Single

    ' ---------------
    '
    Public Sub New(Optional ByVal _CodiceTrasf As String = "",
                   Optional ByVal _CodiceLavoro As String = "")
        ' The fields below all start at ValoreErrato, so no water quantity counts as supplied
        ' until one of the setters runs.
        MyBase.New(_CodiceTrasf, "UMAL", _CodiceLavoro)
        _CodiceTipoTras = "UMAL"
        _CodiceTrasformazione = "UMAL00"
        _DatoErrore = "Umidicazione Acq. Liq.: "
        _DatoErrore_Routine = "UMAL"
        _PortataAcqua_CodiceUM = "kgs"

        ' Dati Forniti
        _TempAcq_Reint = ValoreErrato
        _PortAcq_Reint = ValoreErrato
        _PotAcq_Reint = ValoreErrato
        _TempAcq_Iniet = ValoreErrato
        _PortAcq_Iniet = ValoreErrato
        _PotAcq_Iniet = ValoreErrato

        ' Dati Calcolati
        TempAcq_Reint = ValoreErrato
        PotAcq_Reint = ValoreErrato
        TempAcq_Iniet = ValoreErrato
        PotAcq_Iniet = ValoreErrato
        EntAcq_Reint = ValoreErrato
        EntAcq_Iniet = ValoreErrato
        Try
            '
            _CodiceTrasf = CodiceTrasformazione
            ' A code shorter than 5 or longer than 6 characters ends construction here. The trace
            ' text, line colour, fluid type and the "kgh" unit are then never applied.
            If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub
            '
            Me.TracciaBreve(True) = " Umificazione con Acqua Liquida"
            '
            Me.ColoreLinea(True) = Drawing.Color.Blue.ToArgb

            C_PortataAcquaIniettata.TipoFluido = "AL"
            ' Portate d'acqua iniettata e di reintegro in kg/h, come le didascalie del quadro.
            PortataAcqua_CodiceUMP(False) = "kgh"
        Catch ex As Exception
            ' A failure is only shown through MostraErrore; the instance is still created with
            ' whatever was set before the exception.
            MostraErrore(ex, _DatoErrore & "Calcolo Umificazione con Acqua Liquida: Avvio Classe", "")
        End Try
    End Sub


#Region "Proprieta"
    ''' <summary>
    ''' Sprietà usata per definire il codice dell'unità di misura della portata assegnata a questa trasformazione. La conversione è effettuata automaticamente non appena si assegna una portata 
    ''' </summary>
    ''' <param name="EffettuaRicalcolo"> se =0 la trasformazione non viene ricalcolata appena inserito il valore della proprietà. Il calcolo verrà eseguito non appena si richiede un valore di una proprietà senza EffettuaRicalcolo, oppure un valore calcolato </param>
    Public Property PortataAcqua_CodiceUMP(Optional EffettuaRicalcolo As Boolean = True) As String
        Get
            Return _PortataAcqua_CodiceUM
        End Get
        Set(value As String)
            _PortataAcqua_CodiceUM = value

            ' Both water flow objects take the same code, so make-up and injected flows are always
            ' expressed in one unit, the one this property returns.
            C_PortataAcquaReintegro.CodiceUM(True) = value
            C_PortataAcquaIniettata.CodiceUM(True) = value

            ' Changing the unit reruns the whole calculation, because the flow objects convert the
            ' stored values into the new unit.
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

#Region " Dati Trasformazione "
    ''' <summary>
    ''' Writes _TempAcq_Reint, but CalcolaTrasformazione reloads that field from
    ''' TemperaturaAcquaReintegro(True) before using it. During a calculation the make-up
    ''' temperature therefore comes from that property.
    ''' </summary>
    Public Overloads Property TemperaturaAcquaReintegro_Bak(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _TempAcq_Reint
        End Get
        Set(value As Single)
            ' Negative temperatures are stored as not supplied, so 0 is the lowest temperature
            ' that counts as given.
            If value < 0 Then
                _TempAcq_Reint = ValoreErrato
            Else
                _TempAcq_Reint = value
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    ''' <summary>
    ''' The value is copied into C_PortataAcquaReintegro at every calculation and drives the
    ''' moisture balance m_air = m_reint/(x2 − x1).
    ''' </summary>
    Public Overloads Property PortataAcquaReintegroP(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAcq_Reint
        End Get
        Set(value As Single)
            If value < 0 Then
                _PortAcq_Reint = ValoreErrato
            Else
                _PortAcq_Reint = value
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Overloads Property PotenzaAcquaReintegro(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotAcq_Reint
        End Get
        Set(value As Single)
            If value < 0 Then
                _PotAcq_Reint = ValoreErrato
            Else
                _PotAcq_Reint = value
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Overloads Property TemperaturaAcquaIniettata(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _TempAcq_Iniet
        End Get
        Set(value As Single)
            If value < 0 Then
                _TempAcq_Iniet = ValoreErrato
            Else
                _TempAcq_Iniet = value
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    ''' <summary>
    ''' Copied into C_PortataAcquaIniettata at every calculation. It is one of the four items
    ''' counted in _ContaDatiAcq_Iniet.
    ''' </summary>
    Public Overloads Property PortataAcquaIniettataP(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAcq_Iniet
        End Get
        Set(value As Single)
            If value < 0 Then
                _PortAcq_Iniet = ValoreErrato
            Else
                _PortAcq_Iniet = value
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    ''' <summary>
    ''' There is no sign check here. The value counts as supplied whenever it is greater than
    ''' ValoreErrato.
    ''' </summary>
    Public Overloads Property PotenzaAcquaIniettata(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotAcq_Iniet
        End Get
        Set(value As Single)
            _PotAcq_Iniet = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

#End Region

#Region " Risultati Forniti "
    ''' <summary>
    ''' Returns the supplied make-up flow when there is one. Otherwise it returns an estimate
    ''' 1.875·T2·(x2 − x1) from the two points, signed when Segno is True and absolute otherwise.
    ''' Example: x1 = 0.008, x2 = 0.010, T2 = 20 gives 1.875·20·0.002 = 0.075.
    ''' </summary>
    Public ReadOnly Property PortAcq_Reint_B(Optional ByVal Segno As Boolean = False) As Single
        Get
            If _PortAcq_Reint > ValoreErrato Then
                Return _PortAcq_Reint
            Else
                If Segno Then
                    Return 1.875 * (Punto2.x * Punto2.T - Punto1.x * Punto2.T)
                Else
                    Return Math.Abs(1.875 * (Punto2.x * Punto2.T - Punto1.x * Punto2.T))
                End If
            End If
        End Get
    End Property
#End Region

#End Region
#Region " Routine locali "

    ''' <summary>
    ''' Same effect as a setter called with EffettuaRicalcolo True, but it also returns the outcome.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()
        Return CalcoloEffettuato
    End Function

    ''' <summary>
    ''' Returns True only after Punto2 has been recomputed and the flows written back. Each failed
    ''' check records a message through AggiungiDatoErrore and returns False, while an exception
    ''' inside the branch selection returns False with no message.
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean
        Dim _ContaDatiPunto2, _ContaDatiAcq_Iniet, _ContaDatiAcq_Reint As Integer

        Dim _Temp_bu1, _h_b1, _Cpa_bf As Single
        Dim _h_bm As Single
        Dim _h_b3_meno_h_b1, _x_b3_meno_x_b1 As Single

        ' ---------------------
        ' Verifica dati forniti
        Dim _TestoBarra As String = ""
        Dim _Crec As Int16 = 0
        MsgBar(_TestoBarra, _Crec)

        ' Errors from earlier runs are dropped, so TabDatiErrori lists only this run's problems.
        TabDatiErrori.Clear()

        ' Earlier results are wiped before any input is read: Punto1's calculated flow, Punto2 and
        ' Punto3 supplied values, both water mass flows and the Friend result fields. The water
        ' flows are reloaded from the supplied fields further down.
        Punto1.Portata.AzzeraValoriCalcolati()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()
        Me.C_PortataAcquaReintegro.Valore_Massico(True) = ValoreErrato
        Me.C_PortataAcquaIniettata.Valore_Massico(True) = ValoreErrato
        Call AzzeraValoriCalcolati()
        _DatoErrore_Routine = "Calcola Trasformazione"
        _ContaDatiPunto2 = 0 : _ContaDatiAcq_Reint = 0

        ' Punto1 is rebuilt from the base-class inputs; if RicalcolaValoriPunto fails, the run
        ' stops with an insufficient Punto1 data message.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)
        If Punto1.RicalcolaValoriPunto = False Then
            Me.DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        Else
            Punto1.CodiceUMP = Me.PortataCodiceUM(False)
            ' When Punto1.Bloccato is False, the flow given for Punto1 is used. When it is True,
            ' the total of CAV_PortateAria_Trasformazioni takes precedence and the Punto1 flow is
            ' only a fallback. If neither applies, the air flow stays unset and is later solved
            ' from the water balances.
            If Punto1.Bloccato(True) = False And PortataP1(True) > ValoreErrato Then
                Punto1.PortataP(False) = PortataP1(True)
            ElseIf Punto1.Bloccato(True) Then
                If CAV_PortateAria_Trasformazioni.Tot > ValoreErrato Then
                    Punto1.Portata.Valore_Massico(True) = CAV_PortateAria_Trasformazioni.Tot
                ElseIf PortataP1(True) > ValoreErrato Then
                    Punto1.PortataP(False) = PortataP1(True)
                End If
            End If

            Punto2.Temperatura(False) = TemperaturaP2(True)
            Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)
            Punto2.Titolo(False) = TitoloP2(False)
            Punto2.RicalcolaValoriPunto()
            ' The number of Punto2 values entered picks the route. With 0, Punto2 is derived from
            ' water data; with 1, the missing condition comes from efficiency or water data; with
            ' 2, the point is already fixed; 3 is rejected during validation.
            _ContaDatiPunto2 = Punto2.ContaValoriInseriti
            ' An incomplete Punto2 stops the run only when Punto2.Bloccato is True; otherwise it
            ' is allowed because Punto2 will be derived below.
            If Punto2.Bloccato(True) And Not Punto2.CalcoloEffettuato Then
                Me.DatoErrore = _DatoErrore & "Dati Punto 2 insufficienti"
                Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                Return False
            Else
                _TempAcq_Reint = TemperaturaAcquaReintegro(True)
                ' Counts injected temperature, power and flow plus the humidification efficiency.
                ' Example: temperature and flow give 2, so even with no Punto2 values the total 2
                ' passes the minimum check in VerificaEsattezzaDatiForniti.
                _ContaDatiAcq_Iniet = 0
                If _TempAcq_Iniet > ValoreErrato Then _ContaDatiAcq_Iniet += 1
                If _PotAcq_Iniet > ValoreErrato Then _ContaDatiAcq_Iniet += 1
                If _PortAcq_Iniet > ValoreErrato Then _ContaDatiAcq_Iniet += 1
                If RendimentoUmificazione(True) > ValoreErrato Then _ContaDatiAcq_Iniet += 1
                ' VerificaEsattezzaDatiForniti may also recompute Punto1, and it records its own
                ' message when it fails.
                If VerificaEsattezzaDatiForniti(_ContaDatiPunto2, _ContaDatiAcq_Iniet) = False Then Return False

                ' Salvataggio dati forniti dell'acqua
                Me.C_PortataAcquaReintegro(False) = _PortAcq_Reint
                ' The default property takes the raw supplied values. The flow objects convert
                ' them only when CalcolaValoriPortata runs below.
                Me.C_PortataAcquaIniettata(False) = _PortAcq_Iniet

                '
                If _TempAcq_Iniet > ValoreErrato Then
                    TempAcq_Iniet = _TempAcq_Iniet
                    EntAcq_Iniet = EntalpiaAcquaLiquida(TempAcq_Iniet, PressAtm, 9)
                End If
                EntAcq_Reint = EntalpiaAcquaLiquida(_TempAcq_Reint, PressAtm, 9)
                '
                _Temp_bu1 = Punto1.t_Bu
                _h_b1 = EntalpiaAcquaLiquida(_TempAcq_Reint, PressAtm, 9)
                _h_bm = EntalpiaAcquaLiquida(_Temp_bu1, PressAtm, 9)
                ' Starts unset; each branch that needs the injected water enthalpy fills it before
                ' use.
                _Cpa_bf = ValoreErrato
                '
                Me.TempAcq_Reint = _TempAcq_Reint
                Me.TempAcq_Iniet = _TempAcq_Iniet
                Me.PotAcq_Iniet = _PotAcq_Iniet
                Punto1.Portata.CalcolaValoriPortata()
                ' The branches below test Massica_Unitaria, so these conversions must come after
                ' the flows are copied in and before the Select Case.
                Me.C_PortataAcquaIniettata.CalcolaValoriPortata()
                Me.C_PortataAcquaReintegro.CalcolaValoriPortata()
                Try
                    ' Only counts 0 and 1 have a branch. With two Punto2 values the code goes
                    ' straight to recalculating Punto2.
                    Select Case _ContaDatiPunto2
                        Case 1 ' Il Punto2 non deve essere determinato
                            ' With one Punto2 value plus an efficiency,
                            ' TrovaPuntiDaResaUmidificazione is asked to complete Punto2 from
                            ' Punto1 and the efficiency.
                            If RendimentoUmificazione(True) > ValoreErrato Then
                                Dim _RendUmic As Single = RendimentoUmificazione(True)
                                If TrovaPuntiDaResaUmidificazione(Punto1, Punto2, Punto3, _RendUmic) = False Then
                                    Me.DatoErrore = "Il punto 2 non è stato trovato"
                                    Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                            ElseIf CalcolaDatiAcquaIniezione(_h_bm) Then
                                ' se il punto 2 non è fornito, occorre ricavarlo insieme ai dati mancanti dell'acqua.
                                '
                                ' Verifica se portata negativa
                                '
                                If Me.C_PortataAcquaIniettata.Massica_Unitaria < 0 Then
                                    ' A negative injected flow aborts the run. This happens when
                                    ' CalcolaDatiAcquaIniezione divides a positive power by a
                                    ' negative enthalpy difference (injected water below _h_bm).
                                    Me.DatoErrore = "La portata di iniezione risulta negativa - Dati Inseriti ERRATI"
                                    Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                                ' Determina il punto 2 in modo simile a quello con resa, ma con dati in ingresso quali temp e portata iniezione
                                If TrovaPunto2_da_PortIniet_TempIniet(Me.C_PortataAcquaIniettata.Massica_Unitaria,
                                                                  TempAcq_Iniet, _TempAcq_Reint, Punto1, Punto2) = False Then
                                    Me.DatoErrore = "Il punto 2 non è stato trovato - (Da Potenza.... )"
                                    Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                            Else
                                ' Resta solo la possibilità che sia fornito il titolo
                                If Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato Then
                                    ' Last option for one Punto2 value: the make-up flow fixes x2
                                    ' = x1 + m_reint/m_air, stored as Titolo in g/kg. Example: x1
                                    ' = 0.008, make-up 0.02 and air 2 give (0.008 + 0.01)·1000 =
                                    ' 18. The run fails if Punto2 already has a Titolo or the air
                                    ' flow is unknown.
                                    If Punto1.Portata.Massica_Unitaria > ValoreErrato And Punto2.Titolo(True) = ValoreErrato Then
                                        Punto2.Titolo(True) = (Punto1.x + Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria) * 1000
                                    Else
                                        Me.DatoErrore = "Troppi dati assegnati: Titolo 2 e portata reintegro"
                                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                        Return False
                                    End If
                                Else
                                    Me.DatoErrore = "Il punto 2 non è stato trovato - Dati Insufficienti"
                                    Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                            End If

                        ' No Punto2 values were entered, so Punto2 must come from water data. With
                        ' an efficiency, either the injected temperature sets Punto3's temperature
                        ' or the make-up flow sets Punto2's ratio before the efficiency search. If
                        ' neither is available, nothing is set here and the Punto2 recalculation
                        ' further down decides.
                        Case 0 ' Il punto2 deve essere determinato
                            ' allora sono stati forniti uno o più dei dati dell'acqua
                            If RendimentoUmificazione(True) > ValoreErrato Then
                                ' Viene assegnata la temperatura al punto 3. In questa condizione essa coincide con quella di iniezione
                                Dim _RendUmic As Single = RendimentoUmificazione(True)
                                If _TempAcq_Iniet > ValoreErrato Then
                                    TempAcq_Iniet = _TempAcq_Iniet
                                    Punto3.Temperatura(False) = TempAcq_Iniet
                                    If TrovaPuntiDaResaUmidificazione(Punto1, Punto2, Punto3, _RendUmic) = False Then
                                        Me.DatoErrore = "Il punto 2 non è stato trovato"
                                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                        Return False
                                    End If
                                ElseIf _PortAcq_Reint > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                    ' Same moisture balance as in the one-value case; the result
                                    ' is in g/kg because Titolo is x·1000.
                                    Punto2.Titolo(False) = 1000 * (Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria + Punto1.x)
                                    If TrovaPuntiDaResaUmidificazione(Punto1, Punto2, Punto3, _RendUmic) = False Then
                                        Me.DatoErrore = "Il punto 2 non è stato trovato"
                                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                        Return False
                                    End If
                                End If
                            Else
                                ' Controllo se assegnata temperatura
                                If _TempAcq_Iniet > ValoreErrato Then
                                    ' Viene assegnata la temperatura al punto 3. In questa condizione essa coincide con quella di iniezione
                                    TempAcq_Iniet = _TempAcq_Iniet
                                    ' Enthalpy of the injected water at its given temperature,
                                    ' paired with _h_bm in both sub-branches that follow.
                                    _Cpa_bf = EntalpiaAcquaLiquida(_TempAcq_Iniet, PressAtm, 9)

                                    If Me.C_PortataAcquaIniettata.Massica_Unitaria > ValoreErrato Then
                                        ' With a known injected flow, the power follows. When a
                                        ' make-up flow is also known, Punto2 comes from h2 = h1 +
                                        ' (m_reint/m_air)·h_b1 + P/m_air and the moisture balance.
                                        ' Example: h1 = 40, make-up 0.02, air 2, h_b1 = 63, P = 1
                                        ' gives h2 = 40 + 0.63 + 0.5 = 41.13.
                                        PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_Cpa_bf - _h_bm)
                                        If _PortAcq_Reint > ValoreErrato Then
                                            Punto2.Entalpia(False) = Punto1.h + Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria * _h_b1 + PotAcq_Iniet / Punto1.Portata.Massica_Unitaria
                                            Punto2.Titolo(False) = 1000 * (Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria + Punto1.x)
                                        End If
                                    ElseIf _PotAcq_Iniet > ValoreErrato Then
                                        PotAcq_Iniet = _PotAcq_Iniet
                                        ' The reverse case: a given power yields flow =
                                        ' P/(h_injected − _h_bm), for example P = 2 over a
                                        ' difference of 40 gives 0.05. Without a make-up flow,
                                        ' Punto2 receives nothing in this branch.
                                        Me.C_PortataAcquaIniettata.Valore_Massico(True) = _PotAcq_Iniet / (_Cpa_bf - _h_bm)
                                        If _PortAcq_Reint > ValoreErrato Then
                                            Punto2.Entalpia(False) = Punto1.h + Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria * _h_b1 + PotAcq_Iniet / Punto1.Portata.Massica_Unitaria
                                            Punto2.Titolo(False) = 1000 * (Me.C_PortataAcquaReintegro.Massica_Unitaria / Punto1.Portata.Massica_Unitaria + Punto1.x)
                                        End If
                                    End If

                                Else
                                    Me.DatoErrore = "Il punto 2 non è stato trovato - Dati Insufficienti"
                                    Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                            End If
                    End Select
                Catch ex As Exception
                    ' Any exception in the branch selection ends the run with False and adds
                    ' nothing to TabDatiErrori.
                    Return False
                End Try

            End If

            ' 
            ' -------------
            ' RICERCA DEL PUNTO 2
            If Punto2.RicalcolaValoriPunto = False Then
                ' Every route that has not returned ends here, so Punto2 must be computable from
                ' whatever values the branches left on it.
                Me.DatoErrore = "I dati del punto 2 sembrano errati"
                Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                Return False
            Else

                ' ------
                '
                '   Punto Saturazione Adiabatica
                '
                ' ------
                '
                C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)
                ' These differences feed both air-flow balances. Example: x1 = 0.008 and x2 =
                ' 0.010 give 0.002, so a make-up flow of 0.02 means an air flow of 10.
                _h_b3_meno_h_b1 = Punto2.h - Punto1.h
                _x_b3_meno_x_b1 = Punto2.x - Punto1.x

                If _x_b3_meno_x_b1 < 0 Then
                    '(TITOLO INFERIORE) allora deve essere ammessa la portata negativa in modo da segnalare l'anomalia. 
                    C_PortataAcquaReintegro.FlagAccettaValoriNegativi = True
                End If

                ' -------------------------------
                ' CALCOLO DELLA PORTATA DELL'ARIA
                If Punto1.Portata(True) = ValoreErrato Then
                    ' When no air flow is known it is solved from the balances. Combinations that
                    ' would over-determine the system, such as make-up flow with injected power,
                    ' or make-up flow with injected flow and temperature, are rejected first.
                    If Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato And _PotAcq_Iniet > ValoreErrato Then
                        Me.DatoErrore = "Troppi dati assegnati: Punto2, Portata Reintegro, Potenza"
                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                        Return False
                    ElseIf Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato And Me.C_PortataAcquaIniettata.Massica_Unitaria > ValoreErrato And _TempAcq_Iniet > ValoreErrato Then
                        Me.DatoErrore = "Troppi dati assegnati: Punto2, Portata Reintegro, Temperatura reintegro e Portata reintegro"
                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                        Return False
                    ElseIf Punto2.x > ValoreErrato And Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato Then
                        If _PotAcq_Iniet > ValoreErrato Then
                            Me.DatoErrore = "Non possono essere forniti contemporaneamente Portata reintegro, Punto2.x, Potenza scambiata"
                            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                            Return False
                        Else
                            ' The moisture balance gives m_air = m_reint/(x2 − x1), then the
                            ' enthalpy balance gives the injected power m_air·(h2 − h1) −
                            ' m_reint·h_b1. Example: 0.02/0.002 = 10; with h2 − h1 = 5 and h_b1 =
                            ' 63, the power is 50 − 1.26 = 48.74.
                            Punto1.Portata.Valore_Massico(True) = Me.C_PortataAcquaReintegro.Massica_Unitaria / (Punto2.x - Punto1.x)
                            PotAcq_Iniet = Punto1.Portata.Massica_Unitaria * (Punto2.h - Punto1.h) - Me.C_PortataAcquaReintegro.Massica_Unitaria * _h_b1
                        End If
                    ElseIf Punto1.Portata(True) = ValoreErrato And PotAcq_Iniet > ValoreErrato And Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato Then
                        '...a patto che la portata e la potenza associate al punto 1 siano nulle
                        Punto1.Portata.Valore_Massico(True) = (Me.C_PortataAcquaReintegro.Massica_Unitaria * _h_b1 + PotAcq_Iniet) / (Punto2.h - Punto1.h)
                    End If

                    ' Controllo esistenza  portata
                    If Punto1.Portata.Valore_Massico(True) < 0 Then     ' Aggiunto per inserire correttamente i valori negativi
                        ' A negative air flow is cleared and recorded, but the run goes on instead
                        ' of returning.
                        Punto1.Portata.Valore_Massico(True) = ValoreErrato
                        Me.DatoErrore = "La portata dell'aria risulta negativa"
                        Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                    End If

                    If Me.C_PortataAcquaReintegro.Massica_Unitaria > ValoreErrato Then
                        ' Whenever a make-up flow exists, the air flow is recomputed from the
                        ' moisture balance, replacing any value set just above.
                        Punto1.Portata.Valore_Massico(True) = Me.C_PortataAcquaReintegro.Massica_Unitaria / (Punto2.x - Punto1.x)
                        ' Risoluzione del sistema a due equazioni.  Per definire la temperatura dell'acqua in entrata
                        ' occorrono: Temperatura reintegro, Portata reintegro , Portata di iniezione .
                        If _TempAcq_Iniet > ValoreErrato Then  ' Applica la 1^ eq. 
                            '
                            ' Valuta portata di iniezione dalla temperatura di iniezione. La temperatura reintegro è già stata fornita dall'utente
                            '
                            TempAcq_Iniet = _TempAcq_Iniet
                            ' With the injected temperature given, the injected flow is (m_air·(h2
                            ' − h1) − m_reint·h_b1)/(h_injected − _h_bm). Example: 48.74 over a
                            ' difference of 40 gives about 1.22. A negative flow aborts the run.
                            _Cpa_bf = EntalpiaAcquaLiquida(_TempAcq_Iniet, PressAtm, 9)
                            Me.C_PortataAcquaIniettata.Valore_Massico(True) = (Punto1.Portata.Massica_Unitaria * (Punto2.h - Punto1.h) - _
                                Me.C_PortataAcquaReintegro.Massica_Unitaria * _h_b1) / (_Cpa_bf - _h_bm)

                            If Me.C_PortataAcquaIniettata.Valore_Massico(True) < 0 Then
                                Me.DatoErrore = "La portata di Iniezione risulta negaiva - Dati Inseriti ERRATI"
                                Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                            PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_Cpa_bf - _h_bm)

                        ElseIf Me.C_PortataAcquaIniettata.Massica_Unitaria > ValoreErrato Then
                            ' Ricava la temperatura di iniezione, dal momento che la portata è nota. 
                            _Cpa_bf = _h_bm + Punto1.Portata.Massica_Unitaria / Me.C_PortataAcquaIniettata.Massica_Unitaria * (Punto2.h - Punto1.h) - Me.C_PortataAcquaReintegro.Massica_Unitaria / Me.C_PortataAcquaIniettata.Massica_Unitaria * _h_b1
                            ' With the injected flow known instead, the same balance is solved for
                            ' the injected enthalpy, then temperature = enthalpy/4.187. For
                            ' example 83.74 gives 20. A negative temperature is recorded and
                            ' aborts the run.
                            TempAcq_Iniet = _Cpa_bf / 4.187  ' entalpia acqua cp liq=4.187
                            If TempAcq_Iniet < 0 Then
                                Me.DatoErrore = "La temperatura dell'acqua iniettata è negativa"
                                Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                                TempAcq_Iniet = ValoreErrato
                                Return False
                            End If
                            PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_Cpa_bf - _h_bm)
                        End If

                    End If

                End If


                ' Ora è possibile calcolare i dati restanti
                If Punto1.Portata.Massica_Unitaria > 0 Then
                    ' Once an air flow exists, Punto2 carries the same flow. A make-up flow that
                    ' is still unset is taken as m_air·(x2 − x1).
                    Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
                    If Me.C_PortataAcquaReintegro(True) = ValoreErrato And Me.C_PortataAcquaReintegro.Valore_Massico(True) = ValoreErrato Then Me.C_PortataAcquaReintegro.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria * _x_b3_meno_x_b1
                    '
                    If (_TempAcq_Iniet > ValoreErrato And _PotAcq_Iniet = ValoreErrato) And Me.C_PortataAcquaIniettata(True) = ValoreErrato And Me.C_PortataAcquaIniettata.Valore_Massico(True) = ValoreErrato Then
                        TempAcq_Iniet = _TempAcq_Iniet

                        _Cpa_bf = 4.187 * _TempAcq_Iniet
                        C_PortataAcquaIniettata.Valore_Massico(True) = (Punto1.Portata.Massica_Unitaria * _h_b3_meno_h_b1 - Me.C_PortataAcquaReintegro.Massica_Unitaria * _h_b1) / (_Cpa_bf - _h_bm)
                        If Me.C_PortataAcquaIniettata.Valore_Massico(True) < 0 Then
                            Me.DatoErrore = "La portata di Iniezione risulta negaiva - Dati Inseriti ERRATI"
                            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If
                        PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_Cpa_bf - _h_bm)
                    ElseIf _PortAcq_Iniet > ValoreErrato And _TempAcq_Iniet = ValoreErrato And _PotAcq_Iniet = ValoreErrato Then
                        ' If only the injected flow was supplied, the balance gives the injected
                        ' enthalpy, and from it the temperature (enthalpy/4.187) and the power.
                        _Cpa_bf = _h_bm + Punto1.Portata.Massica_Unitaria / C_PortataAcquaIniettata.Massica_Unitaria * (Punto2.h - Punto1.h) - Me.C_PortataAcquaReintegro.Massica_Unitaria / Me.C_PortataAcquaIniettata.Massica_Unitaria * _h_b1
                        TempAcq_Iniet = _Cpa_bf / 4.187
                        PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_Cpa_bf - _h_bm)
                    End If
                End If

                ' Both points register their flows and AggiornaValoriTrasformazioneDatasetCor
                ' runs; this is the only path on which the routine returns True.
                Punto1.AggiungePortata(Punto1(True))
                Punto2.AggiungePortata(Punto2(True))
                AggiornaValoriTrasformazioneDatasetCor()

                Return True

            End If
        End If

    End Function

    ''' <summary>
    ''' Completes Punto2 from the injected flow and temperature plus exactly one of Punto2's ratio,
    ''' temperature or relative humidity. It returns False when a required input is unset or when
    ''' more than one Punto2 value is present. Energy terms are measured against the liquid enthalpy
    ''' at TemperaturaAcquaBacino.
    ''' </summary>
    Private Function TrovaPunto2_da_PortIniet_TempIniet(_PortIniet As Single, _TempIniet As Single, _TempReint As Single,
                                                        _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma) As Boolean

        ' Determina il punto fisico di uscita dalle spruzzatrici di un impianto, ovvero il punto 2.
        ' Viene preso al centro del bacino di cui viene fornita solo la temperatura di ingresso iniezione

        ' Esegue anche il calcolo della portata (h_b2 - h_b1)

        Dim _Temp_bacino As Single
        ' Air mass flow of Punto1; every ratio below divides by it, so it must be set (checked
        ' above).
        Dim _PortA As Single
        Dim _CpA_Iniet, _CpA_Reint, _CpA_Bacino As Single


        ' ------------------------------
        ' Verifiche iniziali ingressi  

        ' ---------------------
        ' Verifica punto 1
        If _Punto1.CalcoloEffettuato = False Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Portata e Temepratura")
            Return False
        End If
        ' Verifica portata iniezione 

        If _PortIniet = ValoreErrato Then
            AggiungiDatoErrore("La portata di iniezione non è stata assegnata", "Trova Punto da Portata e Temepratura")
            Return False
        End If
        ' Verifica portata aria punto 1
        If _Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            AggiungiDatoErrore("La portata dell'aria non è stata assegnata", "Trova Punto da Portata e Temepratura")
            Return False
        End If

        ' Verifica temperatura iniezione
        If _TempIniet = ValoreErrato Then
            AggiungiDatoErrore("La temperatura di iniezione non è stata assegnata", "Trova Punto da Portata e Temepratura")
            Return False
        End If

        ' Verifica dati fisici Punto2
        If _Punto2.Titolo(True) = ValoreErrato And _Punto2.Temperatura(True) = ValoreErrato And _Punto2.UmiditaRelativa(True) = ValoreErrato Then
            AggiungiDatoErrore("Non è stato assegnato nessun valore del punto 2", "Trova Punto da Portata e Temepratura")
            Return False
        End If
        '
        ' ---------------------
        ' Calcola proprietà derivabili
        _Temp_bacino = TemperaturaAcquaBacino
        _PortA = Punto1.Portata.Massica_Unitaria
        _CpA_Iniet = EntalpiaAcquaLiquida(_TempIniet, PressAtm, 9)
        _CpA_Reint = EntalpiaAcquaLiquida(_TempReint, PressAtm, 9)
        _CpA_Bacino = EntalpiaAcquaLiquida(_Temp_bacino, PressAtm, 9)
        '
        ' ------------------
        ' Calcolo del punto2
        '
        If _Punto2.Titolo(True) > ValoreErrato Then
            If _Punto2.Temperatura(True) > ValoreErrato Or _Punto2.UmiditaRelativa(True) > ValoreErrato Then
                Return False
            End If

            Dim _x As Single = _Punto2.Titolo(True) / 1000
            ' Ratio given: h2 = h1 + (x2 − x1)·h_reint + (m_injected/m_air)·(h_injected −
            ' h_bacino). Example: h1 = 40, a ratio gain of 0.002, h_reint = 63, flow ratio 0.05
            ' and enthalpy difference 20 give 40 + 0.126 + 1 = 41.126.
            Dim _h As Single = _Punto1.h + (_x - _Punto1.x) * _CpA_Reint + _PortIniet / _PortA * (_CpA_Iniet - _CpA_Bacino)
            Punto2.AzzeraValoriCalcolati()
            Punto2.Entalpia(True) = _h
            ' Success depends on Punto2 completing its remaining properties once the enthalpy is
            ' set.
            If _Punto2.CalcoloEffettuato Then
                Return True
            Else
                Return False
            End If

        ElseIf _Punto2.Temperatura(True) > ValoreErrato Then
            If _Punto2.Titolo(True) > ValoreErrato Or _Punto2.UmiditaRelativa(True) > ValoreErrato Then
                Return False
            End If
            '
            _Punto2.AzzeraValoriCalcolati()
            Dim _Temp As Single = Punto2.Temperatura(True)
            ' Temperature given: the balance is combined with h = 1.006·t + x·(2500 + 1.875·t) and
            ' solved for x. The denominator therefore subtracts the make-up enthalpy; the result
            ' is stored as Titolo in g/kg.
            Dim _x_Punto2 As Single = (C_PortataAcquaIniettata.Massica_Unitaria / Punto1.Portata.Massica_Unitaria * (_CpA_Iniet - _CpA_Bacino) - Punto1.x * _CpA_Reint - 1.006 * _Temp + Punto1.h) / (2500 + 1.875 * _Temp - _CpA_Reint)
            _Punto2.Titolo(True) = _x_Punto2 * 1000
            If _Punto2.CalcoloEffettuato Then
                Return True
            Else
                Return False
            End If

        ' Partendo dall'umidità relativa del punto 2, determina il titolo necessario
        ElseIf _Punto2.UmiditaRelativa(True) > ValoreErrato Then
            If _Punto2.Temperatura(True) > ValoreErrato Or _Punto2.Titolo(True) > ValoreErrato Then
                Return False
            End If

            Dim Ur As Single = _Punto2.UmiditaRelativa(True)
            _Punto2.AzzeraValoriCalcolati()

            ' Per ricavare la entalpia e quindi il titolo, occorre individuare la temperatura. Pertanto inizializza un punto con titolo incognito e con umidità relativa nota.
            Dim _h_Iniz As Single = _Punto1.h - Punto1.x * 4.187 * _Temp_bacino + _PortIniet / _PortA * 4.187 * (_TempIniet - _Temp_bacino)
            ' Relative humidity given: the temperature is unknown, so a working point with that
            ' humidity is iterated. Each pass sets its enthalpy to _h_Iniz + x·4.187·t_bacino
            ' using the point's current ratio. It stops when the change falls below 0.001, and
            ' returns False after 50 passes. The first guess is Punto1.h.
            Dim _Ciclo As Integer = 0
            Dim _PuntoLavoro As New ClsPuntoDiagramma
            _PuntoLavoro.EtichettaPredefinita = "NOMEM"
            _PuntoLavoro.Etichetta(True) = "C1"
            _PuntoLavoro.UmiditaRelativa(False) = Ur
            _PuntoLavoro.Entalpia(True) = Punto1.h

            Do
                Dim _x As Single = _PuntoLavoro.x
                Dim _h_lavoro As Single = _x * 4.187 * _Temp_bacino + _h_Iniz
                If Math.Abs(_h_lavoro - _PuntoLavoro.h) < 0.001 Then
                    ' The converged enthalpy goes to Punto2 and True is returned without checking
                    ' Punto2.CalcoloEffettuato.
                    Punto2.Entalpia(True) = _h_lavoro
                    Return True
                Else
                    _PuntoLavoro.Entalpia(True) = _h_lavoro
                End If

                _Ciclo += 1
            Loop Until _Ciclo >= 50
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Full reset of base values (Punto1 only when AzzeraPunto1 is True), computed results and
    ''' supplied inputs; no calculation is run afterwards.
    ''' </summary>
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
        AzzeraValoriCalcolati()
        AzzeraValoriForniti()
    End Sub

    Private Sub AzzeraValoriForniti()
        _TempAcq_Reint = ValoreErrato
        _PortAcq_Reint = ValoreErrato
        _PotAcq_Reint = ValoreErrato
        _TempAcq_Iniet = ValoreErrato
        _PortAcq_Iniet = ValoreErrato
        _PotAcq_Iniet = ValoreErrato

        ' Besides the water inputs, this also clears the Punto1 flow and the make-up flow object,
        ' so a following calculation must get its air flow again.
        Me.PortataP1(False) = ValoreErrato
        Me.C_PortataAcquaReintegro(True) = ValoreErrato
    End Sub

    Private Sub AzzeraValoriCalcolati()
        TempAcq_Reint = ValoreErrato
        PotAcq_Reint = ValoreErrato
        TempAcq_Iniet = ValoreErrato
        PotAcq_Iniet = ValoreErrato
        EntAcq_Reint = ValoreErrato
        EntAcq_Iniet = ValoreErrato
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure is recorded and returns False. Punto1 must be
    ''' computable, and Punto2 plus water values must number at least two. Punto2 needs a label,
    ''' under three values and no efficiency when it has two values or a relative humidity. Water
    ''' values must stay under four, not all three injected quantities may be given, and a make-up
    ''' temperature must exist.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(_ContaDatiPunto2 As Integer, _ContaDatiAcq_Iniet As Integer) As Boolean

        ' ---------------------
        ' VERIFICA ESATTEZZA DEI DATI ASSEGNATI AL PUNTO 2

        ' Verifica che il punto 1 sia stato calcolato
        If Punto1.CalcoloEffettuato = False Then
            If Punto1.RicalcolaValoriPunto = False Then
                Me.DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
                Call AggiungiDatoErrore(Me.DatoErrore, "Calcola Trasformazione")
                Return False
            End If
        End If
        ' Example: one Punto2 value and no water data total 1, which fails here before any other
        ' rule.
        If _ContaDatiPunto2 + _ContaDatiAcq_Iniet < 2 Then
            Me.DatoErrore = "Necessario fornire i dati punto 2 e/o Dati acqua"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf Punto2.Etichetta(True) = "" Then
            Me.DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            Call AggiungiDatoErrore(Me.DatoErrore, "Calcola Trasformazione")
            Return False
        ElseIf _ContaDatiPunto2 = 3 Then
            Me.DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _ContaDatiAcq_Iniet >= 4 Then
            Me.DatoErrore = "Forniti troppi dati dell'acqua"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _ContaDatiPunto2 = 2 And Me.RendimentoUmificazione(True) > ValoreErrato Then
            Me.DatoErrore = "Non si possono assegnare contemporanemente punto 2 e resa umidificazione"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf Me.RendimentoUmificazione(True) > ValoreErrato And Me.UmiditaRelativaP2(False) > ValoreErrato Then
            Me.DatoErrore = "Non si possono assegnare contemporanemente Umidità punto 2 e resa umidificazione"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _PotAcq_Iniet > ValoreErrato And _TempAcq_Iniet > ValoreErrato And _PortAcq_Iniet > ValoreErrato Then
            Me.DatoErrore = "Non si possono assegnare contemporanemente Potenza, Temperatura e Portata acqua iniettata"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _TempAcq_Reint = ValoreErrato Then
            Me.DatoErrore = "E' necessario fornire la temperatura dell'acqua di reintegro"
            Call AggiungiDatoErrore(Me.DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        Return True
    End Function

#End Region ' Routine locali

    ''' <summary>
    ''' Fills the missing one of injected temperature, flow and power from the other two, relative
    ''' to the reference enthalpy _h_b. It returns False when fewer than two are known, when _h_b is
    ''' unset, or on an exception. Its tests read TempAcq_Iniet and PotAcq_Iniet, which
    ''' CalcolaTrasformazione copies from the supplied fields before calling it.
    ''' </summary>
    Private Function CalcolaDatiAcquaIniezione(_h_b As Single) As Boolean
        Dim _cpA_iniet As Single = ValoreErrato
        If _TempAcq_Iniet = ValoreErrato And _PotAcq_Iniet = ValoreErrato And Me.C_PortataAcquaIniettata.Massica_Unitaria = ValoreErrato Then
            Return False
        ElseIf _h_b = ValoreErrato Then
            Return False
        Else
            Try
                If TempAcq_Iniet > ValoreErrato And Me.C_PortataAcquaIniettata.Massica_Unitaria > ValoreErrato Then
                    _cpA_iniet = EntalpiaAcquaLiquida(_TempAcq_Iniet, PressAtm, 9)
                    PotAcq_Iniet = Me.C_PortataAcquaIniettata.Massica_Unitaria * (_cpA_iniet - _h_b)

                ElseIf PotAcq_Iniet > ValoreErrato And TempAcq_Iniet > ValoreErrato Then
                    _cpA_iniet = EntalpiaAcquaLiquida(_TempAcq_Iniet, PressAtm, 9)
                    Me.C_PortataAcquaIniettata.Valore_Massico(True) = _PotAcq_Iniet / (_cpA_iniet - _h_b)
                ElseIf Me.C_PortataAcquaIniettata.Massica_Unitaria > ValoreErrato And PotAcq_Iniet > ValoreErrato Then
                    ' la temperatura in entrata è calcolata in dipendenza di una assegnata portata acqua iniettata 
                    ' e di una assegnata potenza acqua iniettata
                    _cpA_iniet = _h_b + _PotAcq_Iniet / Me.C_PortataAcquaIniettata.Massica_Unitaria
                    ' Example: _h_b = 80, power 1 and flow 0.2 give enthalpy 85, so 85/4.187 ≈
                    ' 20.3. A negative result becomes ValoreErrato, yet the function still returns
                    ' True.
                    TempAcq_Iniet = _cpA_iniet / 4.187
                    If TempAcq_Iniet < 0 Then TempAcq_Iniet = ValoreErrato
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

            Return True
        End If
    End Function

    ''' <summary>
    '''Verifica l'esistenza del codice della trasformazione nella tabella, e ne legge i dati passandoli in unità di misura tecniche.
    ''' </summary>
    ''' <param name="_Codice"> Codice della trasformazione richiesta</param>
    ''' <returns> Restituisce false se il codice non è stato trovato</returns>
    Friend Overloads Function LeggeTasformazione(_Codice As String, Optional EffettuaRicalcolo As Boolean = True)
        Try
            ' DataRowCollection.Find needs a primary key on TrasformazioneCor; without one it
            ' throws, which lands in the Catch and returns False.
            Dim _Row As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If _Row Is Nothing Then
                Return False
            End If
            Dim _CodiceLavoro As String = _Row("CodiceLavoro")
            Call LeggeDatiTasformazioneBase(_Row)
            ' La portata d'aria calcolata è nella riga (Q_m): ai punti come alla fine del calcolo, che senza i dati dell'acqua non si rifà.
            If Not _Row.IsNull("Q_m") Then Punto2.Portata.Valore_Massico(True) = _Row("Q_m") : Punto2.AggiungePortata(Punto2(True))
            If Not _Row.IsNull("Q_m") And Punto1.Portata(True) = ValoreErrato Then Punto1.Portata.Valore_Massico(True) = _Row("Q_m") : Punto1.AggiungePortata(Punto1(True))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Reads the row like LeggeTasformazione, then loads Punto3 and Punto2 with LeggeDatiPunto and,
    ''' when EffettuaRicalcolo is True, reruns the calculation. It returns True whenever the row
    ''' exists, whatever the later steps do. Exceptions from the point reads are shown through
    ''' MostraErrore rather than returned.
    ''' </summary>
    Friend Overloads Function AbakLeggeDatiTasformazione(_Codice As String, Optional EffettuaRicalcolo As Boolean = True)
        Dim _Row As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If _Row Is Nothing Then Return False

        Call LeggeDatiTasformazioneBase(_Row)

        Try
            Call LeggeDatiPunto(Punto3, "")
            If LeggeDatiPunto(Punto2, "") = True Then

            End If

        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try
        '
        If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        Return True
    End Function

End Class
