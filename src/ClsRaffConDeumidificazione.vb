''' <summary>
''' Computes a cooling-with-dehumidification process between an inlet state Punto1 and an outlet
''' state Punto2, using Punto3 as the saturated point labelled "TS" that the process line reaches at
''' the battery temperature. CalcolaTrasformazione resets all three points, reloads them and the
''' inputs (bypass factor, battery temperature, total and battery power, air flow) from base-class
''' accessors, and validates them through VerificaEsattezzaDatiForniti. It then solves whichever
''' point is incomplete from the fully known one. The Friend fields PotTot, PotTerBat, TempBatt and
''' FatByPass are working copies shared by those steps. LeggeTasformazione restores saved results
''' from a dataset row, and TrovaPuntiIntermedi builds the drawn path along the saturation curve.
''' </summary>
Public Class ClsRaffConDeumidificazione
    Inherits ClsTrasformazioneBase
    ''' <summary>
    ''' Condensate mass flow, configured in the constructor as fluid "AL" in "kgh". It is filled
    ''' only when total power, battery power and battery temperature are all known, as (PotTot −
    ''' PotTerBat) divided by the liquid-water enthalpy at the battery temperature.
    ''' </summary>
    Friend C_PortataAcquaCondensa As New ClsPortata_Punto
#Region "Dichiarazioni Variabili"
    Private _DatoErrore_Routine As String = "Calcolo Trasformazione"
    Private _DatoErrore As String = "Calcolo Raffred. con Deumidif. : " & vbCrLf
    ''' <summary>
    ''' Same type code that the constructor passes literally to the base class.
    ''' </summary>
    Private ReadOnly _CodiceTipoTras As String = "RADE"
    Private _Quota As Integer = 0
    Private _PotenzaTotale As Single = ValoreErrato
    ''' <summary>
    ''' Battery temperature as set through TemperaturaBatteria; ValoreErrato means not provided.
    ''' CalcolaTrasformazione validates this backing value first and only then copies it into
    ''' TempBatt.
    ''' </summary>
    Private _TempBatt As Single = ValoreErrato
    ''' <summary>
    ''' Bypass factor in percent, 0 to 100, as set through FattoreByPass. Out-of-range values are
    ''' stored as ValoreErrato, so later checks treat them as not provided.
    ''' </summary>
    Private _FatByPass As Single = ValoreErrato
    Private _UM_Portata As String
    Private _Tipo_Portata As String
    Private _Cost_Trasf_UM_Portata As Single
    Friend t2 As Single = ValoreErrato
    Friend UR2 As Single = ValoreErrato
    ''' <summary>
    ''' Working total power, loaded from PotenzaTotaleP on each calculation. When it was not given,
    ''' it is derived afterwards as mass flow times (h1 − h2), and it is written to C_Dati_Potenze
    ''' on success.
    ''' </summary>
    Friend PotTot As Single = ValoreErrato
    ''' <summary>
    ''' Working battery power, loaded from PotenzaBatteriaP. Together with a known mass flow it
    ''' selects the branches that solve the outlet from the heat removed at the coil.
    ''' </summary>
    Friend PotTerBat As Single = ValoreErrato
    ''' <summary>
    ''' Working copies of the bypass factor and battery temperature. TempBatt is overwritten with
    ''' Punto3.T whenever Punto3 ends labelled "TS", so after a run it reflects the saturation point
    ''' actually found.
    ''' </summary>
    Friend FatByPass As Single = ValoreErrato
    Friend TempBatt As Single = ValoreErrato
    ''' <summary>
    ''' Sensible and latent power. Only Copia_BAK_CalcolaTrasformazione copies them from
    ''' C_Dati_Potenze, and AzzeraValoriCalcolati resets them.
    ''' </summary>
    Friend PotSens As Single = ValoreErrato
    Friend PotLat As Single = ValoreErrato
#End Region


#Region "Costruttore"
    ''' <summary>
    ''' Passes "RADE" as type code to the base constructor, which sets CodiceTrasformazione.
    ''' Condensate flow, trace label and line colour are configured only when that code has 5 or 6
    ''' characters; otherwise the sub returns before setting them.
    ''' </summary>
    Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "NESSUNO_")
        MyBase.New(_CodiceTrasf, "RADE", _CodiceLavoro)
        Try
            _CodiceTrasf = CodiceTrasformazione
            If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub
            C_PortataAcquaCondensa.TipoFluido = "AL"
            C_PortataAcquaCondensa.CodiceUM(True) = "kgh"

            TracciaBreve(True) = " Raffreddamento con deumidificazione"
            ColoreLinea(True) = Color.Blue.ToArgb
        Catch Err As Exception
            ' Any exception during setup is reported with the class error prefix, and construction
            ' still completes.
            MostraErrore(Err, _DatoErrore & "Avvio Classe", "")
        End Try
    End Sub
    ''' <summary>
    ''' Setting the same value again returns at once, so no recalculation happens even when
    ''' EffettuaRicalcolo is True. For example, 120 is stored as ValoreErrato, while 35 is stored as
    ''' is.
    ''' </summary>
    Public Property FattoreByPass(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _FatByPass
        End Get
        Set(value As Single)
            If _FatByPass = value Then Return
            If value < 0 Or value > 100 Then
                _FatByPass = ValoreErrato
            Else
                _FatByPass = value
            End If
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike FattoreByPass there is no equality short-circuit, so every set with EffettuaRicalcolo
    ''' recalculates. Values at or below −60 become ValoreErrato. Values above −60 but below −30 are
    ''' kept here, then rejected later by the −30 checks in the calculation and in
    ''' VerificaEsattezzaDatiForniti.
    ''' </summary>
    Public Property TemperaturaBatteria(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Set(ByVal value As Single)
            If value <= -60 Then
                _TempBatt = ValoreErrato
            Else
                _TempBatt = value
            End If
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set
        Get
            Return _TempBatt
        End Get
    End Property
#End Region

#Region "Metodi: Calcolo Trasformazione"

    ''' <summary>
    ''' Recomputes and stores the outcome in CalcoloEffettuato, so callers get the same value the
    ''' object now reports.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()
        RicalcolaTrasformazione = CalcoloEffettuato
    End Function

    ''' <summary>
    ''' Solves the process in a fixed order: reset, reload inputs into Punto1 and Punto2, validate
    ''' counts, settle the air flow, place the battery point, and solve the missing point (from
    ''' Punto1 if it is complete, otherwise from Punto2). It then checks that the outlet is colder
    ''' and drier, finds the saturation point, derives flow or total power and stores the powers.
    ''' Errors go through AggiungiDatoErrore, and the result is True only when Punto3 ends labelled
    ''' "TS".
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean
        ' BARRA PROGRESSIONE
        MsgBar("", 0)

        Dim _Alt As Integer
        Dim _Entalpia1, _Entalpia2, _u As Single
        Dim _TitoloAumento, _C2, _m As Single
        Dim _T2_TS As Single
        Dim _Contavalori1, _Contavalori2 As Integer

        _Entalpia1 = ValoreErrato : _Entalpia2 = ValoreErrato
        ' An enthalpy input is used only when the point's linked parameter is "h"; otherwise it
        ' stays ValoreErrato so it does not count as a given value.
        If Me.Punto1.ParametroCollegato(True) = "h" Then
            _Entalpia1 = Me.Punto1.Entalpia(True)
        End If
        If Me.Punto2.ParametroCollegato(True) = "h" Then
            _Entalpia2 = Me.Punto2.Entalpia(True)
        End If


        CalcolaTrasformazione = False
        ' ------------------------------------------------------------------------ INIZIO ROUTINE
        TabDatiErrori.Clear()


        ' All three points, the power record and the working copies are cleared before reloading,
        ' so values derived by a previous run cannot be mistaken for inputs now. This also clears
        ' TempBatt and FatByPass, which are reloaded from the backing fields further down.
        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()
        C_Dati_Potenze.AzzeraValori()
        AzzeraValoriCalcolati()

        _Contavalori1 = 0
        _Contavalori2 = 0


        ' IMPOSTAZIONE DEL PUNTO 1 
        Punto1.Temperatura() = TemperaturaP1()
        Punto1.UmiditaRelativa() = UmiditaRelativaP1()
        Punto1.Titolo() = TitoloP1()
        Punto1.Entalpia() = _Entalpia1
        Punto1.RicalcolaValoriPunto()
        ' Number of values entered for Punto1. Together with the matching count for Punto2, it
        ' selects the Case 0, 1 or 2 branches below.
        _Contavalori1 = Punto1.ContaValoriInseriti()

        ' IMPOSTAZIONE DEL PUNTO 2 
        Punto2.Temperatura() = TemperaturaP2(True)
        Punto2.UmiditaRelativa() = UmiditaRelativaP2()
        Punto2.Titolo() = TitoloP2()
        Punto2.Entalpia() = _Entalpia2
        Punto2.RicalcolaValoriPunto()
        _Contavalori2 = Punto2.ContaValoriInseriti()


        ' At least one of the two points must be fully determined, since every branch below solves
        ' the other point starting from it.
        If Punto1.CalcoloEffettuato = False And Punto2.CalcoloEffettuato = False Then
            DatoErrore = _DatoErrore & "Dati Punti insufficienti - Necessario fornirne almeno uno"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
            Exit Function
        End If


        ' Two values given but the point still not computed means the pair does not define a valid
        ' state, so the run stops before solving anything.
        If _Contavalori1 = 2 And Punto1.CalcoloEffettuato = False Then
            DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
            Exit Function
        ElseIf _Contavalori2 = 2 And Punto2.CalcoloEffettuato = False Then
            DatoErrore = _DatoErrore & " Dati Punto 2 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
            Exit Function
        End If



        ' Validation reads the backing fields _FatByPass and _TempBatt directly, because the
        ' working copies have just been cleared and are set only later.
        If VerificaEsattezzaDatiForniti(_Contavalori1, _Contavalori2) = False Then
            CalcolaTrasformazione = False : Exit Function
        End If

        ' Both points use the transformation's flow unit, so the mass flows compared below are in
        ' the same unit.
        Punto1.CodiceUMP = Me.PortataCodiceUM
        Punto2.CodiceUMP = Me.PortataCodiceUM

        ' Flow is settled in priority order. A mass flow present on only one point is copied to
        ' the other; otherwise an unlocked Punto1 takes PortataP1. A locked Punto1 without mass
        ' flow takes the total from CAV_PortateAria_Trasformazioni, falling back to PortataP1.
        If Punto1.Portata.Massica_Unitaria > ValoreErrato And Punto2.Portata.Massica_Unitaria = ValoreErrato Then
            Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
        ElseIf Punto2.Portata.Massica_Unitaria > ValoreErrato And Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Punto1.Portata.Valore_Massico(True) = Punto2.Portata.Massica_Unitaria
        ElseIf Not Punto1.Bloccato(True) And Me.PortataP1(True) > ValoreErrato Then
            Punto1.PortataP() = Me.PortataP1(True)
        ElseIf Punto1.Bloccato(True) And Punto1.Portata.Valore_Massico(True) = ValoreErrato Then
            If CAV_PortateAria_Trasformazioni.Tot > ValoreErrato Then
                Punto1.Portata.Valore_Massico(True) = CAV_PortateAria_Trasformazioni.Tot
            ElseIf Me.PortataP1(True) > ValoreErrato Then
                Punto1.PortataP() = Me.PortataP1(True)
            End If
        End If

        ' 7-Calcolodatipunti
        Punto1.Portata.CalcolaValoriPortata()


        ' Powers are copied from the base-class accessors into the working fields that the
        ' branches below read and may derive further.
        PotTot = PotenzaTotaleP
        PotTerBat = PotenzaBatteriaP

        TempBatt = _TempBatt
        FatByPass = _FatByPass


        ' A given battery temperature must lie below the temperature of each known point and must
        ' not be below −30. It then fixes Punto3 as the saturated state at that temperature.
        If TempBatt > ValoreErrato Then
            If Punto1.T > ValoreErrato Then
                If TempBatt > Punto1.T Then
                    DatoErrore = "La temperatura della batteria deve essere inferiore a quella del punto 1"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
            If Punto2.T > ValoreErrato Then
                If TempBatt > Punto2.T Then
                    DatoErrore = "La temperatura della batteria deve essere inferiore a quella del punto 2"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
            If TempBatt < -30 Then
                DatoErrore = "La temperatura della batteria è troppo bassa"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            Punto3.Temperatura() = TempBatt '
            ' Relative humidity 100 places Punto3 on the saturation curve.
            Punto3.UmiditaRelativa(True) = 100 '
            ' The "TS" label marks Punto3 as the battery point; the final success test and the
            ' TempBatt read-back both depend on it.
            If Punto3.CalcoloEffettuato Then
                Punto3.Etichetta(True) = "TS" '
            End If
        End If


        ' Punto1 is fully known, so this branch solves Punto2, choosing by how many Punto2 values
        ' were entered.
        If Punto1.CalcoloEffettuato Then

            Try
                Select Case _Contavalori2
                    ' Punto2 is also complete, so a battery point given as well over-determines
                    ' the process; it is rejected and Punto2's computed values are cleared.
                    ' Otherwise TrovaPunto locates the saturation point on the line through the
                    ' two states.
                    Case 2
                        If Punto3.CalcoloEffettuato Then
                            DatoErrore = "Non è possible assegnare contempranemente Punto TS e Punto 2"
                            Punto2.AzzeraValoriCalcolati()
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        Else
                            ' Recomputes Punto2 from its entered pair; a failure means the pair is
                            ' inconsistent.
                            If Punto2.RicalcolaValoriPunto() = False Then
                                DatoErrore = "I dati del punto 2 sembrano errati"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                            ' 8-Calcoloretta

                            C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)
                        End If

                    ' Punto2 is partially known. The solvers are tried in order: bypass factor,
                    ' then a battery point, then both powers. If none applies, Punto2 stays
                    ' uncomputed and is reported after the Select.
                    Case 1
                        ' ************************************************************************ TROVO PUNTO 2
                        If FatByPass > ValoreErrato Then
                            ' Solves Punto2 and Punto3 from Punto1, Punto2's partial data and the
                            ' bypass percentage.
                            If Not TrovaPuntiIncognitiDaFattoreByPass(Punto1, Punto2, Punto3, FatByPass) Then
                                DatoErrore = "Il punto 2 non è stato trovato"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                        ElseIf Punto3.CalcoloEffettuato Then
                            ' With the battery point known, Punto2 is passed first as the unknown
                            ' to be found from Punto1 and Punto3. The Punto2-known branch mirrors
                            ' this by passing Punto1 first.
                            If Not Trova_PuntoIncognito_daAltriduePunti_X_T_UR(Punto2, Punto1, Punto3) Then
                                CalcolaTrasformazione = False : Exit Function
                            End If
                        ElseIf PotTot > ValoreErrato And PotTerBat > ValoreErrato Then
                            ' Both total and battery power are given, so Punto2 and Punto3 are
                            ' solved from Punto1 by the shared helper.
                            If Not Trova_Punto2_daP1_Qt_Qb_X_T_UR(Punto1, Punto2, Punto3, PotTot, PotTerBat) Then
                                CalcolaTrasformazione = False : Exit Function
                            End If
                            Exit Select
                        End If

                    ' No Punto2 values: the outlet is built from Punto1 using the bypass factor, a
                    ' battery temperature or the powers.
                    Case 0
                        If FatByPass > ValoreErrato Then
                            ' Converts percent to a fraction; for example, 20 gives 0.2.
                            Dim fb As Single = FatByPass / 100

                            ' If Punto2 already holds any property, the bypass solver uses it.
                            If Punto2.T > ValoreErrato Or Punto2.x > ValoreErrato Or Punto2.UR > ValoreErrato _
                           Or Punto2.h > ValoreErrato Then
                                If Not TrovaPuntiDaFattoreByPass(Punto1, Punto2, Punto3, FatByPass) Then
                                    DatoErrore = "Il punto 2 non è stato trovato"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                            ElseIf TempBatt > ValoreErrato Then
                                ' The outlet is a mix of inlet air (share c1) and saturated air at
                                ' the battery (share c2 = 1 − c1, rounded to three decimals).
                                Dim c1 As Single = _FatByPass / 100
                                Dim c2 As Single = Math.Round(1 - c1, 3)

                                Punto3.Etichetta(True) = "TS"
                                Punto3.Temperatura() = TempBatt '
                                Punto3.UmiditaRelativa(True) = 100 '

                                If Not Punto3.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del Punto Batteria"
                                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                                End If

                                ' Worked case: bypass 20 gives c1 0.2 and c2 0.8. With x1 0.010,
                                ' x3 0.006, h1 50 and h3 20, the outlet gets x 0.0068 (set as 6.8,
                                ' because Titolo takes x times 1000) and h 26.
                                Punto2.Titolo() = (Punto1.x * c1 + Punto3.x * c2) * 1000
                                Punto2.Entalpia(True) = Punto1.h * c1 + Punto3.h * c2
                                If Not Punto2.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
                                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                                End If

                            ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                ' Total power already fixes the outlet enthalpy, so a battery
                                ' power or temperature on top counts as an extra input and is
                                ' refused.
                                If PotTerBat > ValoreErrato Or TempBatt > ValoreErrato Then
                                    DatoErrore = _DatoErrore & "Troppi dati forniti"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                                ' Outlet enthalpy is h2 = h1 − PotTot/m. The saturation enthalpy
                                ' then follows from the bypass mix h2 = fb·h1 + (1 − fb)·h3.
                                ' Example: h1 50, PotTot 30, m 1 and fb 0.2 give h2 20 and h3 =
                                ' (20 − 10)/0.8 = 12.5.
                                Dim c1 As Single = Punto1.h - PotTot / Punto1.Portata.Massica_Unitaria
                                Punto3.Entalpia() = (c1 - fb * Punto1.h) / (1 - fb)

                                ' Enthalpy plus 100 % humidity locates Punto3 on the saturation
                                ' curve.
                                Punto3.UmiditaRelativa(True) = 100 '
                                Punto3.Etichetta(True) = "TS"

                                If Not Punto3.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto di saturazione"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                                ' A saturation point warmer than the inlet cannot be reached by
                                ' cooling, so the run stops.
                                If Punto3.T > Punto1.T Then
                                    DatoErrore = _DatoErrore & "La temperatura del punto di saturazione è superiore a quella del punto 1"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                                ' Applies the same mix rule to humidity ratio: x2 = x3 + fb·(x1 −
                                ' x3).
                                Punto2.Entalpia() = c1
                                Punto2.Titolo(True) = (Punto3.x + fb * (Punto1.x - Punto3.x)) * 1000 '

                            ElseIf PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                ' With only battery power and flow, this case is not computed. The
                                ' notice is shown, Punto2 stays uncomputed, and the check after
                                ' the Select logs the error.
                                AvvisaCalcoloNonImplementato()
                            End If


                        ElseIf Punto3.CalcoloEffettuato Then
                            ' The battery point is given without a bypass factor, so the battery
                            ' temperature is read back from Punto3.
                            TempBatt = Punto3.T
                            If Not Punto3.CalcoloEffettuato Then
                                DatoErrore = _DatoErrore & "Errore nella temperatura della batteria"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                            ' _c1 is the slope dh/dx of the straight line through Punto1 and
                            ' Punto3, and it stays 0 when both have the same humidity ratio. For
                            ' example, h1 50, x1 0.010, h3 20 and x3 0.006 give 30/0.004 = 7500.
                            Dim _c1 As Single = 0
                            Dim _entalpia1b As Single = Punto1.h
                            Dim _entalpia3 As Single = Punto3.h
                            Dim _Titolo1 As Single = Punto1.x
                            Dim _Titolo3 As Single = Punto3.x
                            If _Titolo1 <> _Titolo3 Then
                                _c1 = (_entalpia1b - _entalpia3) / (_Titolo1 - _Titolo3)
                            End If


                            '------------------------------------------------------------------------- calcolo temperatura batteria

                            If PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                ' From battery power: x2 = x1 − PotTerBat / (m·(_c1 −
                                ' 1.875·TempBatt)), and h2 then follows on the same line. The
                                ' result is kept only if it lies between Punto1 and Punto3 (h2 ≥
                                ' h3 and x2 ≥ x3); otherwise Punto2 stays uncomputed.
                                Dim _c3_TempBatt As Single = 1.875 * TempBatt
                                Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                                Dim _c5_PotBat As Single = PotTerBat
                                Dim _aa_Part1 As Single = _Titolo1 - (_c5_PotBat / (_c4_PortMass * (_c1 - _c3_TempBatt)))
                                Dim _c6_Entalpia2b As Single = _entalpia1b - _c1 * (_Titolo1 - _aa_Part1)

                                If _c6_Entalpia2b >= _entalpia3 And _aa_Part1 >= _Titolo3 Then
                                    Punto2.Titolo(True) = _aa_Part1 * 1000 '
                                    Punto2.Entalpia(True) = _c6_Entalpia2b
                                End If
                            ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then

                                ' From total power: h2 = h1 − PotTot/m, and x2 is found by moving
                                ' along the line with slope _c1. With the slope 7500 above, PotTot
                                ' 15 and m 1, h2 is 35 and x2 is 0.010 − 15/7500 = 0.008. This is
                                ' accepted because 35 ≥ 20 and 0.008 ≥ 0.006.
                                TempBatt = Punto3.T  ' Ricavo  da Punto 3
                                Dim c3_TempBatt As Single = 1.875 * TempBatt
                                Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                                Dim _c5_PotTot As Single = PotTot
                                Dim _c6_EntalpPunto2b As Single = _entalpia1b - _c5_PotTot / _c4_PortMass
                                Dim _aa_PartQ As Single = _Titolo1 - (_entalpia1b - _c6_EntalpPunto2b) / _c1

                                If _c6_EntalpPunto2b >= _entalpia3 And _aa_PartQ >= _Titolo3 Then
                                    Punto2.Titolo(True) = _aa_PartQ * 1000 '
                                    Punto2.Entalpia(True) = _c6_EntalpPunto2b
                                End If
                            End If

                        ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTerBat > ValoreErrato And PotTot > ValoreErrato And TempBatt > ValoreErrato Then

                            ' Flow, both powers and battery temperature are all given. The part of
                            ' PotTot not taken by the battery, divided by the liquid-water
                            ' enthalpy at the battery temperature, gives the condensate flow, and
                            ' x2 drops by condensate over air flow. Example: PotTot − PotTerBat =
                            ' 0.84, water enthalpy 42 and m 4 give condensate 0.02 and x2 = x1 −
                            ' 0.005. _TitoloAumento holds h2 = h1 − PotTot/m.
                            _m = Punto1.h
                            _u = Punto1.x
                            _T2_TS = VbFunzioniPsicrometriche.EntalpiaAcquaLiquida(_TempBatt, PressAtm, 9)

                            _TitoloAumento = _m - PotTot / Punto1.Portata.Massica_Unitaria
                            C_PortataAcquaCondensa.Valore_Massico(True) = (PotTot - PotTerBat) / _T2_TS
                            _C2 = (_u) - (C_PortataAcquaCondensa.Massica_Unitaria / Punto1.Portata.Massica_Unitaria)
                            Punto2.Titolo() = _C2 * 1000
                            Punto2.Entalpia(True) = _TitoloAumento

                        End If

                    ' A count outside 0–2 cannot be mapped to any branch.
                    Case Else
                        DatoErrore = _DatoErrore & "Errore nella dati punto 2  forniti:" & _Contavalori2.ToString()
                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                        Return False
                End Select

                ' Only logs the error; the run continues to the shared checks below.
                If Not Punto2.CalcoloEffettuato Then
                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                End If


            Catch ex As Exception
                ' The exception is shown, and execution continues with the shared checks.
                MostraErrore(ex, "Calcola Trasformazione", "")
            End Try
        ElseIf Punto2.CalcoloEffettuato Then

            ' Only Punto2 is fully known, so the same recipes run in reverse to recover Punto1,
            ' selected by the Punto1 value count.
            Try

                Select Case _Contavalori1
                    Case 2
                        ' As in the forward branch, a battery point alongside two complete points
                        ' over-determines the process, so Punto1's computed values are cleared.
                        If Punto3.CalcoloEffettuato Then
                            DatoErrore = "Non è possible assegnare contempranemente Punto TS e Punto 1 e Punto 2 "
                            Punto1.AzzeraValoriCalcolati()
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        Else
                            If Punto1.RicalcolaValoriPunto() = False Then
                                DatoErrore = "I dati del punto 1 sembrano errati"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                            ' 8-Calcoloretta

                            C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)
                        End If

                    Case 1
                        ' ************************************************************************ TROVO PUNTO 1

                        If FatByPass > ValoreErrato Then
                            ' Points are passed swapped, so the bypass solver finds Punto1 from
                            ' Punto2.
                            If Not TrovaPuntiIncognitiDaFattoreByPass(Punto2, Punto1, Punto3, FatByPass) Then

                                DatoErrore = "Il punto 1 non è stato trovato"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                        ElseIf Punto3.CalcoloEffettuato Then
                            If Not Trova_PuntoIncognito_daAltriduePunti_X_T_UR(Punto1, Punto2, Punto3) Then
                                CalcolaTrasformazione = False : Exit Function
                            End If
                        ElseIf PotTot > ValoreErrato And PotTerBat > ValoreErrato Then
                            ' Called with the same argument order as in the Punto1-known branch.
                            If Not Trova_Punto2_daP1_Qt_Qb_X_T_UR(Punto1, Punto2, Punto3, PotTot, PotTerBat) Then
                                CalcolaTrasformazione = False : Exit Function
                            End If
                        End If


                    Case 0
                        If FatByPass > ValoreErrato Then
                            Dim fb As Single = FatByPass / 100

                            ' When Punto1 has some property present,
                            ' TrovaPuntiIncognitiDaFattoreByPass is used with the points swapped,
                            ' as in Case 1.
                            If Punto1.T > ValoreErrato Or Punto1.x > ValoreErrato Or Punto1.UR > ValoreErrato Then
                                If Not TrovaPuntiIncognitiDaFattoreByPass(Punto2, Punto1, Punto3, FatByPass) Then
                                    DatoErrore = "Il punto 1 non è stato trovato"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                            ElseIf TempBatt > ValoreErrato Then
                                ' Inverts the mixing rule: x1 = (x2 − c2·x3)/c1, and likewise for
                                ' h. With the numbers of the forward example, (0.0068 −
                                ' 0.0048)/0.2 gives back x1 0.010.
                                Dim c1 As Single = _FatByPass / 100
                                Dim c2 As Single = Math.Round(1 - c1, 3)

                                Punto3.Etichetta(True) = "TS"
                                Punto3.Temperatura() = TempBatt '
                                Punto3.UmiditaRelativa(True) = 100 '

                                If Not Punto3.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del Punto Batteria"
                                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                                End If

                                Punto1.Titolo() = (Punto2.x - Punto3.x * c2) / c1 * 1000
                                Punto1.Entalpia(True) = (Punto2.h - Punto3.h * c2) / c1
                                If Not Punto1.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto 1"
                                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                                End If


                            ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then

                                ' Applies the same extra-input rejection as the forward branch.
                                If PotTerBat > ValoreErrato Or TempBatt > ValoreErrato Then
                                    DatoErrore = _DatoErrore & "Troppi dati forniti"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                                ' Inlet enthalpy is h1 = h2 + PotTot/m, using Punto1's flow; h3
                                ' and x1 then invert the bypass mix. Example: h2 20, PotTot 30, m
                                ' 1 and fb 0.2 give h1 50 and h3 12.5, matching the forward
                                ' example.
                                Dim c1 As Single = Punto2.h + PotTot / Punto1.Portata.Massica_Unitaria
                                Punto3.Entalpia() = (Punto2.h - fb * c1) / (1 - fb)

                                Punto3.UmiditaRelativa(True) = 100 '
                                Punto3.Etichetta(True) = "TS"

                                If Not Punto3.CalcoloEffettuato Then
                                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto di saturazione"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                                ' The saturation point must not be warmer than the known outlet.
                                If Punto3.T > Punto2.T Then
                                    DatoErrore = _DatoErrore & "La temperatura del punto di saturazione è superiore a quella del punto 2"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If

                                Punto1.Entalpia() = c1
                                ' Solves the mix rule for the inlet: x1 = x3 + (x2 − x3)/fb.
                                Punto1.Titolo(True) = (Punto3.x + (Punto2.x - Punto3.x) / fb) * 1000 '

                            ElseIf PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                AvvisaCalcoloNonImplementato()
                            End If


                        ElseIf Punto3.CalcoloEffettuato Then


                            ' Battery point known: this block follows the forward formulas line
                            ' for line, reading Punto1's h and x and writing Punto2.
                            TempBatt = Punto3.T
                            If Not Punto3.CalcoloEffettuato Then
                                DatoErrore = _DatoErrore & "Errore nella temperatura della batteria"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If


                            Dim _c1 As Single = 0
                            Dim _entalpia1b As Single = Punto1.h
                            Dim _entalpia3 As Single = Punto3.h
                            Dim _Titolo1 As Single = Punto1.x
                            Dim _Titolo3 As Single = Punto3.x
                            If _Titolo1 <> _Titolo3 Then
                                _c1 = (_entalpia1b - _entalpia3) / (_Titolo1 - _Titolo3)
                            End If


                            '------------------------------------------------------------------------- calcolo temperatura batteria

                            If PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                                Dim _c3_TempBatt As Single = 1.875 * TempBatt
                                Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                                Dim _c5_PotBat As Single = PotTerBat
                                Dim _aa_Part1 As Single = _Titolo1 - (_c5_PotBat / (_c4_PortMass * (_c1 - _c3_TempBatt)))
                                Dim _c6_Entalpia2b As Single = _entalpia1b - _c1 * (_Titolo1 - _aa_Part1)

                                If _c6_Entalpia2b >= _entalpia3 And _aa_Part1 >= _Titolo3 Then
                                    Punto2.Titolo(True) = _aa_Part1 * 1000 '
                                    Punto2.Entalpia(True) = _c6_Entalpia2b
                                End If
                            ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then

                                TempBatt = Punto3.T  ' Ricavo  da Punto 3
                                Dim c3_TempBatt As Single = 1.875 * TempBatt
                                Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                                Dim _c5_PotTot As Single = PotTot
                                Dim _c6_EntalpPunto2b As Single = _entalpia1b - _c5_PotTot / _c4_PortMass
                                Dim _aa_PartQ As Single = _Titolo1 - (_entalpia1b - _c6_EntalpPunto2b) / _c1

                                If _c6_EntalpPunto2b >= _entalpia3 And _aa_PartQ >= _Titolo3 Then
                                    Punto2.Titolo(True) = _aa_PartQ * 1000 '
                                    Punto2.Entalpia(True) = _c6_EntalpPunto2b
                                End If
                            End If
                        ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTerBat > ValoreErrato And PotTot > ValoreErrato And TempBatt > ValoreErrato Then
                            ' All four inputs known: the inverse of the forward case, adding
                            ' PotTot/m to h2 and condensate/m to x2 to obtain Punto1. The flow
                            ' used is still Punto1's.
                            _m = Punto2.h
                            _u = Punto2.x
                            _T2_TS = VbFunzioniPsicrometriche.EntalpiaAcquaLiquida(_TempBatt, PressAtm, 9)

                            _TitoloAumento = _m + PotTot / Punto1.Portata.Massica_Unitaria
                            C_PortataAcquaCondensa.Valore_Massico(True) = (PotTot - PotTerBat) / _T2_TS
                            _C2 = (_u) + (C_PortataAcquaCondensa.Massica_Unitaria / Punto1.Portata.Massica_Unitaria)
                            Punto1.Titolo() = _C2 * 1000
                            Punto1.Entalpia(True) = _TitoloAumento
                        End If

                    Case Else
                        DatoErrore = _DatoErrore & "Errore nella dati punto 2  forniti:" & _Contavalori2.ToString()
                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                        Return False
                End Select

                ' Logs a failure to obtain Punto1 but continues.
                If Not Punto1.CalcoloEffettuato Then
                    DatoErrore = _DatoErrore & "Errore nel calcolo del punto 1"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                End If

            Catch ex As Exception
                ' Unlike the Punto1-known branch, an exception here ends the calculation with
                ' False.
                MostraErrore(ex, "Calcola Trasformazione", "")
                Return False
            End Try

        End If
        
        ' Controllo se timore  che il titolo del punto 2 sia maggiore del titolo del punto 1
        _Alt = 0

        ' Common checks for both branches: cooling with dehumidification must lower both the
        ' humidity ratio and the temperature, so equal values are rejected too.
        If Punto2.x - Punto1.x >= 0 Then
            DatoErrore = _DatoErrore & " Il titolo del punto 2 deve essere inferiore al titolo del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
            Exit Function
        ElseIf Punto2.T - Punto1.T >= 0 Then
            DatoErrore = _DatoErrore & " La temperatura del punto 2 deve essere inferiore a quella del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
            Exit Function
        End If

        ' Controllo se timore che la retta della tramsformazione non tocchi la curva di saturazione
        If Not Punto3.CalcoloEffettuato Then
            ' If no branch fixed Punto3, it is sought where the line through Punto1 and Punto2
            ' meets the saturation curve; finding no intersection ends the run.
            If Not C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3) Then
                DatoErrore = _DatoErrore & " La retta della trasformazione non tocca la curva di saturazione"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                CalcolaTrasformazione = False
                Exit Function
            End If
        End If


        ' The battery temperature reported after the run is the saturation point actually reached.
        If Punto3.Etichetta(True) = "TS" Then
            TempBatt = Punto3.T
        End If

        ' When Punto1 has no flow, it is derived from total power as m = PotTot/(h1 − h2), for
        ' example 30/(50 − 20) = 1. Otherwise it is derived from battery power after removing the
        ' condensate enthalpy (x1 − x2)·hw, and PotTot is then recomputed from that flow.
        If Punto1.Portata(True) = ValoreErrato And Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            If PotTot > ValoreErrato Then
                Punto1.Portata.Valore_Massico(True) = PotTot / (Punto1.h - Punto2.h)
            ElseIf PotTerBat > ValoreErrato Then
                Dim c1 As Single = VbFunzioniPsicrometriche.EntalpiaAcquaLiquida(TempBatt, PressAtm, 9)
                ' Example: h1 − h2 = 30, x1 − x2 = 0.004 and hw 42 give a divisor of 29.832, so
                ' PotTerBat 29.832 yields m 1 and PotTot 30.
                Punto1.Portata.Valore_Massico(True) = PotTerBat / (Punto1.h - Punto2.h - (Punto1.x - Punto2.x) * c1)
                PotTot = Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
            End If
        ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTot = ValoreErrato Then
            ' Flow is known but total power is not, so PotTot = m·(h1 − h2).
            PotTot = Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
        End If

        ' The outlet carries the same mass flow as the inlet.
        Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria '

        ' Aggiungo la portata ai punti della trasformazione in modo che possa poi essere letta nella tabella di comentino
        Punto1.AggiungePortata(Punto1(True))
        Punto2.AggiungePortata(Punto2(True))

        CalcolaTrasformazioneComplessa(Me, DisegnaTrasformazioneComplessa(True))

        ' Success requires Punto3 labelled "TS". Otherwise the run is reported as not reaching the
        ' saturation curve, even though Punto1 and Punto2 were solved.
        If Not Punto3.Etichetta(True) = "TS" Then
            DatoErrore = _DatoErrore & " La trasformazione non intercetta la curva di saturazione"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            CalcolaTrasformazione = False
        Else
            C_Dati_Potenze.PotenzaTotale = PotTot
            ' Sensible power = m·(T1 − T2)·(cpa + cpv·x2), using the outlet humidity ratio.
            C_Dati_Potenze.PotenzaSensibile(True) = Punto1.Portata.Massica_Unitaria * (Punto1.T - Punto2.T) * (cpa + cpv * Punto2.x)
            ' Results are written to the dataset only on success.
            AggiornaValoriTrasformazioneDatasetCor()
            CalcolaTrasformazione = True
        End If

    End Function

    ''' <summary>
    ''' Runs the base checks, then rejects input combinations this process does not accept. It reads
    ''' the backing fields, not the working copies, because it is called before those are loaded.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(ByVal _Contavalori1 As Integer, ByVal _Contavalori2 As Integer) As Boolean
        If Not VerificaEsattezzaDatiBase(_Contavalori1, _Contavalori2, _DatoErrore) Then Return False

        ' Supplying all four of bypass, battery temperature, battery power and flow at once is
        ' rejected; any three of them pass this particular test.
        If _FatByPass > ValoreErrato And _TempBatt > ValoreErrato And PotenzaBatteriaP > ValoreErrato And PortataP1(True) > ValoreErrato Then
            ' 4-Verificadati
            DatoErrore = _DatoErrore & "Troppi dati assegnati: Fattore ByPass, Temperatura Batteria, Potenza Batteria, Portata"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _TempBatt > ValoreErrato Then
            ' Applies the same −30 lower limit that the calculation applies to TempBatt.
            If _TempBatt < -30 Then
                DatoErrore = _DatoErrore & "Le temperatura della batteria è troppo bassa"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False

            End If
        End If

        ' When both points have two values, bypass plus battery temperature is one input too many,
        ' and bypass with both points computed is rejected as well.
        If _Contavalori2 = 2 And _Contavalori1 = 2 Then
            If _FatByPass > ValoreErrato And _TempBatt > ValoreErrato Then
                DatoErrore = _DatoErrore & "Troppia Valori assgnati: Punto2, Fattore ByPass, Temperatura Batteria"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

            If Punto1.CalcoloEffettuato And Punto2.CalcoloEffettuato Then
                If _FatByPass > ValoreErrato Then
                    DatoErrore = _DatoErrore & "Non si possono assegnare contemporanemente punto 2, punto1  e fattore ByPass"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears base data and the working copies but not _TempBatt or _FatByPass, so the battery
    ''' temperature and bypass factor set through the properties survive. AzzeraValoriForniti clears
    ''' those too.
    ''' </summary>
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
        PotTot = ValoreErrato
        PotTerBat = ValoreErrato
        PotTot = ValoreErrato
        FatByPass = ValoreErrato
    End Sub

    ''' <summary>
    ''' Finds the row by key in TrasformazioneCor and restores the stored state without
    ''' recalculating. Returns False when the row is missing or any read throws.
    ''' </summary>
    Friend Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)
        ' TROVO I DATI DELLA TRASFORMAZIONE
        Try

            Dim _TrovatoDatiTrasf As DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If _TrovatoDatiTrasf Is Nothing Then Return False

            Dim _CodLavoro As String = _TrovatoDatiTrasf("CodiceLavoro")
            LeggeDatiTasformazioneBase(_TrovatoDatiTrasf)
            ' Portata d'aria e potenza totale calcolate sono nella riga, la batteria nel punto TS: come alla fine del calcolo, che senza i dati della batteria non si rifà.
            If Not _TrovatoDatiTrasf.IsNull("Q_m") Then Punto2.Portata.Valore_Massico(True) = _TrovatoDatiTrasf("Q_m") : Punto2.AggiungePortata(Punto2(True))
            ' Punto1 receives the stored flow only when it has none of its own, while Punto2
            ' always takes it.
            If Not _TrovatoDatiTrasf.IsNull("Q_m") And Punto1.Portata(True) = ValoreErrato Then Punto1.Portata.Valore_Massico(True) = _TrovatoDatiTrasf("Q_m") : Punto1.AggiungePortata(Punto1(True))
            If Not _TrovatoDatiTrasf.IsNull("PotTot") Then PotTot = _TrovatoDatiTrasf("PotTot")
            ' The battery temperature is taken back from a saved "TS" point.
            If Punto3.Etichetta(True) = "TS" Then TempBatt = Punto3.T

        Catch


            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Clears both the entered inputs (backing fields and powers) and the computed results.
    ''' </summary>
    Friend Sub AzzeraValoriForniti()
        _TempBatt = ValoreErrato
        PotTot = ValoreErrato
        PotTerBat = ValoreErrato
        _FatByPass = ValoreErrato
        AzzeraValoriCalcolati()
        CalcoloEffettuato = False
    End Sub

    ''' <summary>
    ''' Clears only working copies and results. It is called at the start of every
    ''' CalcolaTrasformazione, so the backing fields keep the inputs between runs.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()

        TempBatt = ValoreErrato
        PotTot = ValoreErrato
        PotTerBat = ValoreErrato
        PotSens = ValoreErrato
        FatByPass = ValoreErrato
        CalcoloEffettuato = False

        PotLat = ValoreErrato
    End Sub

    ''' <summary>
    ''' Appends a composite-transformation row of type "TTCC" for this job and code, drawn as line
    ''' type 1, beige, width 1. Any exception from building or adding the row, such as a key
    ''' constraint from Rows.Add, is shown and gives False.
    ''' </summary>
    Private Function SalvaTrasformazioneComplessa()
        Try
            Dim dr As DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.NewRow
            With dr

                .Item("CodiceLavoro") = CodiceLavoro(True)
                .Item("CodiceTrasformazione") = CodiceTrasformazione
                .Item("CodiceTipoTrasformazione") = "TTCC"
                .Item("DisegnaTrasformazione") = True
                .Item("Tipolinea") = 1
                .Item("ColoreLinea") = Color.Beige.ToArgb
                .Item("SpessoreLinea") = 1


            End With
            VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.Rows.Add(dr)
        Catch ex As Exception

            MostraErrore(ex, "Aggiungere riga", "") : Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds the drawn path as rows of intermediate points. The sequence is Punto1, the dew point
    ''' of Punto1's humidity (A1), saturated points stepping down in temperature, the dew point of
    ''' Punto2's humidity (B1) when needed, and finally Punto2. Nothing is added unless Punto1 is
    ''' warmer than Punto2.
    ''' </summary>
    Friend Sub TrovaPuntiIntermedi()


        If Punto1.T <= Punto2.T Then Exit Sub '                                                           Calcolo della trasformazione basata sul passo di ricerca
        ' A negative step, so the search walks down the saturation curve by the diagram's
        ' temperature increment.
        Dim _StepRicerca As Single = -DatiLimitiDiagramma.DT '                                              Tem massima e minima sul diagramma
        Dim _TempRif As Single = Punto1.T  '                                                                Temperatura di riferimento
        Dim _TempArr As Single = Punto2.T '                                                                 Temperatura di arrivo
        ' Standard atmosphere in pascals, used for every saturation and dew-point call here.
        Dim _PresRif As Single = 101325 '                                                                   Pressione di riferimento
        Dim _TempCorr As Single = ValoreErrato '                                                            Tmperatura corrente
        Dim _TitoloCorr, _TitoloMin, _EntalpiaCorr As Single '                                              Valori corrent di ntalpia e tiolo
        Dim _Tr As Single

        ' Calcola e mette in tabella punto A1
        Try

            AggiungiRigaPuntiIntermedi(Punto1.UR, Punto1.T, Punto1.h, Punto1.x, "TraCom", "TTCC", "", False)

            ' A1 is the saturated state with Punto1's humidity ratio, where cooling at constant
            ' humidity first reaches the curve.
            _Tr = CalcolaTemperaturaRugiada(_PresRif, Punto1.x)

            _EntalpiaCorr = VbFunzioniPsicrometriche.EntalpiaAria(_Tr, Punto1.x, 9)
            AggiungiRigaPuntiIntermedi(1, _Tr, _EntalpiaCorr, Punto1.x, "TraCom", "TTCC", "A1", False)
            ' The first curve point is one step below the dew point, rounded to whole degrees; for
            ' example, dew point 14.2 with DT 1 gives 13.
            _TempCorr = Math.Round(_Tr + _StepRicerca, 0)
        Catch ex As Exception

        End Try


        '  ----------------------------------------------------------------------------- Calcolo punti intermedi

        _TitoloMin = ValoreErrato

        Do
            ' Ciclo Infinito che esce quando il titolo (UR) è uguale a quello de punto 2


            Dim _PressSatur As Single = VbFunzioniPsicrometriche.PressioneSaturazione_Tab(_TempCorr, 5, True)
            ' Humidity ratio at saturation (relative humidity 1) for the current temperature.
            _TitoloCorr = VbFunzioniPsicrometriche.XtitoloT(_PressSatur, 1, _PresRif, -1000, 9)

            _EntalpiaCorr = VbFunzioniPsicrometriche.EntalpiaAria(_TempCorr, _TitoloCorr, 9)
            ' ----------------------------------------------------------------------------- Esce dal ciclo se il punto 2 viene Superato


            If _TitoloCorr <= Punto2.x Then
                ' The first saturated point already at or below Punto2's humidity ratio ends the
                ' walk without being added; its humidity is kept for the B1 test.
                _TitoloMin = _TitoloCorr
                Exit Do
            Else
                AggiungiRigaPuntiIntermedi(1, _TempCorr, _EntalpiaCorr, _TitoloCorr, "TraCom", "TTCC", "", False)

                ' ----------------------------------------------------------------------------- Step per il punto intermedio successivo
                _TempCorr = _TempCorr + _StepRicerca '

                If _TempCorr <= ValoreErrato Then Exit Do ' Uscita di sicurezza
            End If

        Loop

        ' Calcola e mette in tabella il punto B1
        Try
            ' B1 is added only when the walk overshot Punto2's humidity ratio, marking where the
            ' curve reaches that ratio exactly; the loop's last point is not drawn.
            If _TitoloMin < Punto2.x Then

                ' --------------------------------------------------------------------- Cerco il punto sulla curva
                _Tr = CalcolaTemperaturaRugiada(_PresRif, Punto2.x) '
                _EntalpiaCorr = VbFunzioniPsicrometriche.EntalpiaAria(_Tr, Punto2.x, 9)
                AggiungiRigaPuntiIntermedi(1, _Tr, _EntalpiaCorr, Punto2.x, "TraCom", "TTCC", "B1", False)

            End If

            AggiungiRigaPuntiIntermedi(Punto2.UR, Punto2.T, Punto2.h, Punto2.x, "TraCom", "TTCC", "", False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the row, then Punto3 and Punto2 through LeggeDatiPunto, and recalculates when asked.
    ''' Returns True once the row exists, even if reading the points threw, because that error is
    ''' only shown.
    ''' </summary>
    Friend Function AbakLeggeDatiTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)
        Dim _TrovatoDatiTrasf As DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If _TrovatoDatiTrasf Is Nothing Then Return False

        LeggeDatiTasformazioneBase(_TrovatoDatiTrasf)

        Try
            LeggeDatiPunto(Punto3, "")
            If LeggeDatiPunto(Punto2, "") = True Then

            End If

        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try


        ' ----------------------------------------------------------------------- CAMPI OPZIONALI
        If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        Return True
    End Function

    ''' <summary>
    ''' Alternative calculation that only solves Punto2 from Punto1. Punto1 must compute on its own,
    ''' Punto2's value count comes from its locked state, and on success it also copies sensible and
    ''' latent power into PotSens and PotLat.
    ''' </summary>
    Friend Function Copia_BAK_CalcolaTrasformazione() As Boolean
        '    ' BARRA PROGRESSIONE
        MsgBar("", 0)

        Dim _Alt As Integer
        Dim _TitoloAumento, _C2, _m, _u As Single
        Dim _T2_TS As Single
        Dim _Contavalori1, _Contavalori2 As Integer

        '-8Calcolotrasformazione- ------------------------------------------------------------------------ INIZIO ROUTINE
        TabDatiErrori.Clear()

        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()
        AzzeraValoriCalcolati()

        ' IMPOSTAZIONE DEL PUNTO 1 
        Punto1.Temperatura() = TemperaturaP1()
        Punto1.UmiditaRelativa() = UmiditaRelativaP1()
        Punto1.Titolo() = TitoloP1()

        ' Punto1 is mandatory here; there is no branch that recovers it from Punto2.
        If Punto1.RicalcolaValoriPunto() = False Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False '  Routine interrotta  => Impostazione punto 1 non valida
        End If

        ' IMPOSTAZIONE DEL PUNTO 2 
        Punto2.Temperatura() = TemperaturaP2(True)
        Punto2.UmiditaRelativa() = UmiditaRelativaP2()
        Punto2.Titolo() = TitoloP2()
        Punto2.RicalcolaValoriPunto()

        ' ----------------------------------------------------------------------------------------------- 1-Conteggio dei dati forniti tra punto 1 e punto 2
        ' ----------------------------------------------------------------------------------------------------------------------------------------------- 
        '  Conteggio dei valori che identificano il punto 1 e il punto 2
        ' ----------------------------------------------------------------------------------------------------------------------------------------------- 


        _Contavalori1 = 0
        _Contavalori2 = 0
        ' ------------------------------------------------- Coteggio dei dati inseriti


        If Punto2.Bloccato(True) = True Then
            ' The count is 2 for a locked, computed Punto2, 1 for locked but incomplete, and
            ' otherwise 0; Punto1's count stays 0.
            If Punto2.CalcoloEffettuato = True Then
                _Contavalori2 = 2
            Else
                _Contavalori2 = 1
            End If
        End If
        If Punto2.CalcoloEffettuato = False And _Contavalori2 = 2 Then
            DatoErrore = _DatoErrore & " Dati Punto 2 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If


        ' Validation receives Punto1's count as 0 here.
        If VerificaEsattezzaDatiForniti(_Contavalori1, _Contavalori2) = False Then
            Return False
        End If

        Punto1.CodiceUMP = Me.PortataCodiceUM


        If Not Punto1.Bloccato(True) And Me.PortataP1(True) > ValoreErrato Then
            Punto1.PortataP() = Me.PortataP1(True)
        ElseIf Punto1.Bloccato(True) And Punto1.Portata.Valore_Massico(True) = ValoreErrato Then
            If CAV_PortateAria_Trasformazioni.Tot > ValoreErrato Then
                Punto1.Portata.Valore_Massico(True) = CAV_PortateAria_Trasformazioni.Tot
            ElseIf Me.PortataP1(True) > ValoreErrato Then
                Punto1.PortataP() = Me.PortataP1(True)
            End If
        End If
        Punto1.Portata.CalcolaValoriPortata()
        ' -------------------------------------------------------------- -2Verificadati-


        PotTot = PotenzaTotaleP
        PotTerBat = PotenzaBatteriaP


        TempBatt = _TempBatt
        FatByPass = _FatByPass


        ' The battery temperature is checked only against Punto1 here, then fixes Punto3 as in the
        ' main calculation.
        If TempBatt > ValoreErrato Then
            If TempBatt > Punto1.T Then
                DatoErrore = "La temperatura della batteria deve essere inferiore a quella del punto 1"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            If TempBatt < -30 Then
                DatoErrore = "La temperatura della batteria è troppo bassa"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            Punto3.Temperatura() = TempBatt ' 
            Punto3.UmiditaRelativa(True) = 100 ' 
            If Punto3.CalcoloEffettuato Then
                Punto3.Etichetta(True) = "TS" '
            End If
        End If

        ' ***************************************************** CALCOLO DI PUNTO 2 A PARTIRE DAL PUNTO 1, 
        ' **********************************************************************************************
        Try

            Select Case _Contavalori2
                Case 2
                    If Punto3.CalcoloEffettuato Then
                        DatoErrore = "Non è possible assegnare contempranemente Punto TS e Punto 2"
                        Punto2.AzzeraValoriCalcolati()
                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                        Return False
                    Else
                        If Punto2.RicalcolaValoriPunto() = False Then
                            DatoErrore = "I dati del punto 2 sembrano errati"
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If

                        ' 8-Calcoloretta

                        C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)
                    End If

                Case 1
                    ' ************************************************************************ TROVO PUNTO 2

                    If FatByPass > ValoreErrato Then
                        ' Case 1 uses TrovaPuntiDaFattoreByPass here, where the main calculation
                        ' uses TrovaPuntiIncognitiDaFattoreByPass.
                        If Not TrovaPuntiDaFattoreByPass(Punto1, Punto2, Punto3, FatByPass) Then

                            DatoErrore = "Il punto 2 non è stato trovato"
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If
                    ElseIf Punto3.CalcoloEffettuato Then
                        If Not Trova_PuntoIncognito_daAltriduePunti_X_T_UR(Punto2, Punto1, Punto3) Then
                            Return False
                        End If
                    ElseIf PotTot > ValoreErrato And PotTerBat > ValoreErrato Then
                        If Not Trova_Punto2_daP1_Qt_Qb_X_T_UR(Punto1, Punto2, Punto3, PotTot, PotTerBat) Then
                            Return False
                        End If
                    End If


                Case 0
                    If FatByPass > ValoreErrato Then
                        Dim fb As Single = FatByPass / 100

                        ' Unlike the main calculation, enthalpy is not among the Punto2 properties
                        ' that send this case to the bypass solver.
                        If Punto2.T > ValoreErrato Or Punto2.x > ValoreErrato Or Punto2.UR > ValoreErrato Then
                            If Not TrovaPuntiDaFattoreByPass(Punto1, Punto2, Punto3, FatByPass) Then
                                DatoErrore = "Il punto 2 non è stato trovato"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                        ElseIf TempBatt > ValoreErrato Then
                            ' Uses the same mixing formulas as the main calculation; see the
                            ' worked case there.
                            Dim c1 As Single = _FatByPass / 100
                            Dim c2 As Single = Math.Round(1 - c1, 3)

                            Punto3.Etichetta(True) = "TS"
                            Punto3.Temperatura() = TempBatt '
                            Punto3.UmiditaRelativa(True) = 100 '

                            If Not Punto3.CalcoloEffettuato Then
                                DatoErrore = _DatoErrore & "Errore nel calcolo del Punto Batteria"
                                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                            End If

                            Punto2.Titolo() = (Punto1.x * c1 + Punto3.x * c2) * 1000
                            Punto2.Entalpia(True) = Punto1.h * c1 + Punto3.h * c2
                            If Not Punto2.CalcoloEffettuato Then
                                DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
                                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione") : Return False
                            End If


                        ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then

                            If PotTerBat > ValoreErrato Or TempBatt > ValoreErrato Then
                                DatoErrore = _DatoErrore & "Troppi dati forniti"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                            ' Uses the same enthalpy balance and bypass inversion as the main
                            ' calculation.
                            Dim c1 As Single = Punto1.h - PotTot / Punto1.Portata.Massica_Unitaria
                            Punto3.Entalpia() = (c1 - fb * Punto1.h) / (1 - fb)

                            Punto3.UmiditaRelativa(True) = 100 '
                            Punto3.Etichetta(True) = "TS"

                            If Not Punto3.CalcoloEffettuato Then
                                DatoErrore = _DatoErrore & "Errore nel calcolo del punto di saturazione"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                            If Punto3.T > Punto1.T Then
                                DatoErrore = _DatoErrore & "La temperatura del punto di saturazione è superiore a quella del punto 1"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If

                            Punto2.Entalpia() = c1
                            Punto2.Titolo(True) = (Punto3.x + fb * (Punto1.x - Punto3.x)) * 1000 '

                        ElseIf PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                            AvvisaCalcoloNonImplementato()
                        End If


                    ElseIf Punto3.CalcoloEffettuato Then

                        TempBatt = Punto3.T
                        If Not Punto3.CalcoloEffettuato Then
                            DatoErrore = _DatoErrore & "Errore nella temperatura della batteria"
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If

                        ' Slope of the line through Punto1 and Punto3, used by both power branches
                        ' below as in the main calculation.
                        Dim _c1 As Single = 0
                        Dim _entalpia1b As Single = Punto1.h
                        Dim _entalpia3 As Single = Punto3.h
                        Dim _Titolo1 As Single = Punto1.x
                        Dim _Titolo3 As Single = Punto3.x
                        If _Titolo1 <> _Titolo3 Then
                            _c1 = (_entalpia1b - _entalpia3) / (_Titolo1 - _Titolo3)
                        End If


                        '------------------------------------------------------------------------- calcolo temperatura batteria

                        If PotTerBat > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then
                            Dim _c3_TempBatt As Single = 1.875 * TempBatt
                            Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                            Dim _c5_PotBat As Single = PotTerBat
                            Dim _aa_Part1 As Single = _Titolo1 - (_c5_PotBat / (_c4_PortMass * (_c1 - _c3_TempBatt)))
                            Dim _c6_Entalpia2b As Single = _entalpia1b - _c1 * (_Titolo1 - _aa_Part1)

                            If _c6_Entalpia2b >= _entalpia3 And _aa_Part1 >= _Titolo3 Then
                                Punto2.Titolo(True) = _aa_Part1 * 1000 '
                                Punto2.Entalpia(True) = _c6_Entalpia2b
                            End If
                        ElseIf PotTot > ValoreErrato And Punto1.Portata.Massica_Unitaria > ValoreErrato Then

                            TempBatt = Punto3.T  ' Ricavo  da Punto 3
                            Dim _c3_TempBatt As Single = 1.875 * TempBatt
                            Dim _c4_PortMass As Single = Punto1.Portata.Massica_Unitaria
                            Dim _c5_PotTot As Single = PotTot
                            Dim _c6_EntalpPunto2b As Single = _entalpia1b - _c5_PotTot / _c4_PortMass
                            Dim _aa_PartQ As Single = _Titolo1 - (_entalpia1b - _c6_EntalpPunto2b) / _c1

                            If _c6_EntalpPunto2b >= _entalpia3 And _aa_PartQ >= _Titolo3 Then
                                Punto2.Titolo(True) = _aa_PartQ * 1000 '
                                Punto2.Entalpia(True) = _c6_EntalpPunto2b
                            End If
                        End If
                    ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTerBat > ValoreErrato And PotTot > ValoreErrato And TempBatt > ValoreErrato Then
                        ' Condensate-based solution, identical to the main calculation's
                        ' Punto1-known branch.
                        _m = Punto1.h
                        _u = Punto1.x
                        _T2_TS = VbFunzioniPsicrometriche.EntalpiaAcquaLiquida(_TempBatt, PressAtm, 9)

                        _TitoloAumento = _m - PotTot / Punto1.Portata.Massica_Unitaria
                        C_PortataAcquaCondensa.Valore_Massico(True) = (PotTot - PotTerBat) / _T2_TS
                        _C2 = (_u) - (C_PortataAcquaCondensa.Massica_Unitaria / Punto1.Portata.Massica_Unitaria)
                        Punto2.Titolo() = _C2 * 1000
                        Punto2.Entalpia(True) = _TitoloAumento
                    End If

                Case Else
                    DatoErrore = _DatoErrore & "Errore nella dati punto 2  forniti:" & _Contavalori2.ToString()
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
            End Select

            ' Logs an uncomputed Punto2 and continues to the common checks.
            If Not Punto2.CalcoloEffettuato Then
                DatoErrore = _DatoErrore & "Errore nel calcolo del punto 2"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            End If

        Catch ex As Exception
            ' Exceptions end this calculation with False.
            MostraErrore(ex, "Calcola Trasformazione", "")
            Return False
        End Try


        '------------------------------------------------------------------------------------- --9Altricontrolli

        ' 6-Controllo  
        ' Controllo se timore  che il titolo del punto 2 sia maggiore del titolo del punto 1
        _Alt = 0
        ' ******************************************************************************************* ocntrolli sul Punto 2

        If Punto2.x - Punto1.x >= 0 Then
            DatoErrore = _DatoErrore & " Il titolo del punto 2 deve essere inferiore al titolo del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf Punto2.T - Punto1.T >= 0 Then
            DatoErrore = _DatoErrore & " La temperatura del punto 2 deve essere inferiore a quella del punto 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' ********************************************************** CALCOLA PUNTO 3 O CONTROLLA CHE SIA OK

        If Not Punto3.CalcoloEffettuato Then
            ' Saturation point search, as in the main calculation.
            If Not C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3) Then
                DatoErrore = _DatoErrore & " La retta della trasformazione non tocca la curva di saturazione"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        If Punto3.Etichetta(True) = "TS" Then
            TempBatt = Punto3.T
        End If

        ' ********************************************************************************************** EFFETTUA I CALCOLI

        If Punto1.Portata(True) = ValoreErrato And Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            ' Flow and total power are derived with the same formulas as the main calculation.
            If PotTot > ValoreErrato Then
                Punto1.Portata.Valore_Massico(True) = PotTot / (Punto1.h - Punto2.h)
            ElseIf PotTerBat > ValoreErrato Then
                Dim c1 As Single = VbFunzioniPsicrometriche.EntalpiaAcquaLiquida(TempBatt, PressAtm, 9)
                Punto1.Portata.Valore_Massico(True) = PotTerBat / (Punto1.h - Punto2.h - (Punto1.x - Punto2.x) * c1)
                PotTot = Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
            End If
        ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And PotTot = ValoreErrato Then
            PotTot = Punto1.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
        End If

        Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria '

        ' Aggiungo la portata ai punti della trasformazione in modo che possa poi essere letta nella tabella di comentino
        Punto1.AggiungePortata(Punto1(True))
        Punto2.AggiungePortata(Punto2(True))


        ' ******************************************************************************************** CALCOLA LE POTENZE
        CalcolaTrasformazioneComplessa(Me, DisegnaTrasformazioneComplessa(True))

        ' On success this variant does not update the dataset; it copies sensible and latent power
        ' from C_Dati_Potenze instead.
        If Not Punto3.Etichetta(True) = "TS" Then
            DatoErrore = _DatoErrore & " La trasformazione non intercetta la curva di saturazione"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        Else
            C_Dati_Potenze.PotenzaTotale = PotTot
            C_Dati_Potenze.PotenzaSensibile(True) = Punto1.Portata.Massica_Unitaria * (Punto1.T - Punto2.T) * (cpa + cpv * Punto2.x)
            PotSens = C_Dati_Potenze.PotSens
            PotLat = C_Dati_Potenze.PotLat
        End If


        Return True
    End Function

#End Region

End Class
