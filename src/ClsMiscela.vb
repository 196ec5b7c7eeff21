''' <summary>
''' Computes the adiabatic mixing of two air streams, points 1 and 2, into a mixture point held in
''' Punto3 and labelled "ME". Property setters store the mixture inputs (_QM, _TM, _URM) and can
''' trigger CalcolaTrasformazione, which clears errors, copies the inputs into the three points,
''' checks how many values were given, and gets the mass fractions _Q1Perc and _Q2Perc from
''' AggiornaPercentualiPortate. The fractions come from percentages, from pairs of flows, or from
''' the mixture temperature or relative humidity by a closed formula or a bisection search.
''' CalcolaTrasformazione then uses them to solve whichever of point 2 or point 3 is unknown and to
''' fill in the missing flow. LeggeDatiTasformazione restores the state from the
''' current-transformation dataset row and can recalculate at once.
''' </summary>
Public Class ClsMiscela
    Inherits ClsTrasformazioneBase
    ''' <summary>
    ''' Type code written into every row that CaricaDati_Calcolo adds to Tabella_Dati_Calcolo.
    ''' </summary>
    Private ReadOnly _CodiceTipoTras As String = "MISC"
    ''' <summary>
    ''' Prefix put in front of most error texts passed to AggiungiDatoErrore.
    ''' </summary>
    Private _DatoErrore As String = "Calcolo Miscela: "
    Private _DatoErrore_Routine As String = "MISC"
    Private _CodiceTrasformazione As String = ""

    Private _Quota As Integer = 0
    ''' <summary>
    ''' When True, PortataP1 and PortataP2 are read as percentages (0 to 100) of the mixture rather
    ''' than as flows, and the point flows are cleared before the fractions are computed.
    ''' </summary>
    Private _Ck_PortateInPercentuale As Boolean
    '*************************************************************
    'Variabili per il Calcolo della Trasformazione
    '-------------------------------------------------------------Aggiunta 27-01-2011
    Private _Q1Perc As Single = ValoreErrato
    Private _Q2Perc As Single = ValoreErrato
    '
    Private _QM As Single = ValoreErrato
    Private _TM As Single = ValoreErrato
    Private _URM As Single = ValoreErrato
    '
    Private _UM_Portata As String = "kgh"

    ''' <summary>
    ''' Set to True in CalcolaTrasformazione when the matching point already carries a mass flow.
    ''' Nothing in this class sets them back to False, not even Azzera.
    ''' </summary>
    Friend CK_PortataM_Bloccata As Boolean = False
    Friend CK_Portata1_Bloccata As Boolean = False
    Friend CK_Portata2_Bloccata As Boolean = False

    ''' <summary>
    ''' Passes the "MISC" type code to the base constructor and sets the line caption and colour
    ''' before the point label is checked.
    ''' </summary>
    Public Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "")
        MyBase.New(_CodiceTrasf, "MISC", _CodiceLavoro)
        _CodiceTrasf = CodiceTrasformazione
        TracciaBreve(True) = " Mescolamento adiabatico "
        ColoreLinea(True) = Color.Blue.ToArgb
        '
        If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then
            Exit Sub
        Else
            If CodiceTrasformazione <> "NUOVA" Then
                Try
                Catch ex As Exception
                    MostraErrore(ex, _DatoErrore & "Avvio Classe", "")
                End Try
            End If
        End If
        '
        'Se il punto è nullo , assegnare l'etichetta M
        If Punto3.Etichetta(True) <> "ME" Then
            Punto3.Etichetta(True) = "ME"
        End If
    End Sub
    ''' <summary>
    ''' Setting this without EffettuaRicalcolo leaves CalcoloEffettuato unchanged, so the state it
    ''' reports stays stale until the next CalcolaTrasformazione.
    ''' </summary>
    Public Property Ck_PortateInPercentuale(Optional ByVal EffettuaRicalcolo As Boolean = False) As Boolean
        Get
            Return _Ck_PortateInPercentuale
        End Get
        Set(ByVal _value As Boolean)
            _Ck_PortateInPercentuale = _value
            'Effettuare necessariamenteil ricalcolo, altrimenti non disegna il punto nel diagramma
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Zero and positive flows are stored and also copied into Punto3.PortataP, so the class value
    ''' and the point stay in step. A negative value is turned into ValoreErrato and is not copied
    ''' to the point.
    ''' </summary>
    Public Property PortataPM(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _QM
        End Get
        Set(ByVal _Value As Single)
            If _Value >= 0 Then
                _QM = _Value
                'Per garantire coerenza modifico anche la portata al punto 3
                Punto3.PortataP(EffettuaRicalcolo) = _QM
                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaTrasformazione()
                End If
            Else
                _QM = ValoreErrato
            End If
        End Set
    End Property
    ''' <summary>
    ''' Only temperatures strictly between -100 and 1000 are kept; anything else is stored as "not
    ''' given". The recalculation runs in either case when it is requested.
    ''' </summary>
    Public Property TemperaturaPM(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _TM
        End Get
        Set(ByVal _Value As Single)
            If _Value > -100 And _Value < 1000 Then
                _TM = _Value
            Else
                _TM = ValoreErrato
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property
    ''' <summary>
    ''' The default is True here, unlike the other setters, so a plain assignment recalculates. The
    ''' argument has no effect on Get, which CalcolaTrasformazione relies on when it reads
    ''' UmiditaRelativaPM(True).
    ''' </summary>
    Public Property UmiditaRelativaPM(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _URM
        End Get
        Set(ByVal _Value As Single)
            If _Value >= 0 And _Value <= 100 Then
                _URM = _Value
            Else
                _URM = ValoreErrato
            End If
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property
    '
    Public ReadOnly Property Q1Perc() As String
        Get
            Return _Q1Perc
        End Get
    End Property
    Public ReadOnly Property Q2Perc() As String
        Get
            Return _Q2Perc
        End Get
    End Property
    '
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()
        Return CalcoloEffettuato
    End Function
    '

    Friend Overrides Function CalcolaTrasformazione() As Boolean
        ' ----------------------------------------------------------------------------------------------
        'QUI DENTRO VANNO SCRITTE LE PROCEDURE PER RICAVARE TUTTI I VALORI CHE SERVONO A CARATTERIZZARE LA TRSFORMAZIONE

        Dim trasf_ok As Boolean = False
        ' The error table and both fractions are reset first, so a run that stops early never
        ' leaves fractions from a previous run behind for later checks.
        TabDatiErrori.Clear()
        _Q1Perc = ValoreErrato
        _Q2Perc = ValoreErrato

        'Primo test OK
        Punto1.AzzeraValoriForniti()
        ' All three points drop their supplied values and are refilled below from the class
        ' inputs, so values typed earlier do not linger on them.
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()
        Dim _ContaDatiPunto2 As Integer = 0, _ContaDatiPuntoM As Integer = 0

        ' If any point is locked, the total flow kept by the CAV flows component under the key
        ' "TOT" is loaded into point 3.
        If Punto1.Bloccato(True) Or Punto2.Bloccato(True) Or Punto3.Bloccato(True) Then
            VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni.CaricaPortataInPunto(Punto3, "TOT")
        End If
        'Se le portate sono state assegnate ai punti, si blocca il relativo CheRadioButton
        If Punto3.Portata.Massica_Unitaria > ValoreErrato Then CK_PortataM_Bloccata = True
        ' A point that already has a mass flow locks the matching flow option in the interface.
        If Punto1.Portata.Massica_Unitaria > ValoreErrato Then CK_Portata1_Bloccata = True
        If Punto2.Portata.Massica_Unitaria > ValoreErrato Then CK_Portata2_Bloccata = True
        '
        'Calcolo dei valori del Punto 1
        Punto1.Temperatura(False) = TemperaturaP1(False)
        ' Point 1 takes its temperature, relative humidity and humidity ratio from the base-class
        ' inputs and must be fully determined, or the calculation stops here.
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)
        '
        If Punto1.RicalcolaValoriPunto() = False Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        'Calcolo dei valori del Punto 2
        '20-03-2012
        Punto2.Temperatura(False) = TemperaturaP2(True)
        '
        Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)

        Punto2.Titolo(False) = TitoloP2(False)

        ' The result is not checked here, because an incomplete point 2 is allowed when the
        ' mixture point is given instead.
        Punto2.RicalcolaValoriPunto()
        '20-03-2012
        _ContaDatiPunto2 = Punto2.ContaValoriInseriti
        ' The calculation fails only when point 2 is locked and still unresolved. An unlocked
        ' point 2 may remain unknown and be derived later from point M.
        If Punto2.Bloccato(True) And Punto2.CalcoloEffettuato = False Then
            DatoErrore = _DatoErrore & "Dati Punto 2 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            '
            Return False
        Else
            'CONTOELEMENTI INSERITI E VERIFICATEZZA DATI
            If TemperaturaPM(False) > ValoreErrato Then
                ' Counts how many mixture state values were given (0 to 2).
                ' VerificaEsattezzaDatiForniti compares this count with the one for point 2.
                _ContaDatiPuntoM = _ContaDatiPuntoM + 1
            End If
            If Me.UmiditaRelativaPM(True) > ValoreErrato Then
                _ContaDatiPuntoM = _ContaDatiPuntoM + 1
            End If

            If VerificaEsattezzaDatiForniti(_ContaDatiPunto2, _ContaDatiPuntoM) = False Then
                Return False
            End If
            '
            'Verifica presenza dati per cui effettuare il calcolo
            Punto1.CodiceUMP = PortataCodiceUM(False)
            Punto2.CodiceUMP = PortataCodiceUM(False)
            ' In percentage mode the inlet mass flows are cleared, so that only the percentages
            ' drive AggiornaPercentualiPortate. In flow mode each inlet flow is copied only when
            ' it was given.
            If _Ck_PortateInPercentuale Then
                'Modidifcata 2-11
                Punto2.Portata.Massica_Unitaria = ValoreErrato
                Punto1.Portata.Massica_Unitaria = ValoreErrato
            Else
                'Modidifcata 2-11
                If PortataP1(True) > ValoreErrato Then Punto1.PortataP(True) = PortataP1(True)
                If PortataP2(True) > ValoreErrato Then Punto2.PortataP(True) = PortataP2(True)
            End If
            ' The inlets are recalculated after their flows change, so that their specific volumes
            ' and flows are consistent before point 3 is filled.
            Punto1.RicalcolaValoriPunto()

            Punto2.RicalcolaValoriPunto()
            ' Point 3 receives the mixture temperature, relative humidity and humidity ratio, and
            ' its RicalcolaValoriPunto tells whether the mixture state is fully known.
            Punto3.Temperatura(False) = TemperaturaPM(False)
            Punto3.UmiditaRelativa(False) = UmiditaRelativaPM(True)
            Punto3.Titolo(False) = TitoloP3(False)
            Punto3.RicalcolaValoriPunto()
            ' Point 2 and point M cannot both be fully known, because one of them is what the
            ' balance solves for. Point 3 is cleared so the rejected input does not stay on it.
            If Punto2.CalcoloEffettuato And Punto3.CalcoloEffettuato Then
                DatoErrore = _DatoErrore & "Assegnati troppi dati, scegliere tra punto 2 e punto M"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Punto3.AzzeraValoriForniti()
                Return False
            End If
            ' If point 3 has no mass flow after recalculation, it takes the one given through
            ' PortataPM.
            Punto3.Portata.CalcolaValoriPortata()
            If Punto3.Portata.Massica_Unitaria = ValoreErrato Then Punto3.PortataP(True) = PortataPM(False)
            'Calcolo Volume specifico Miscela al punto 3
            If Punto2.CalcoloEffettuato Then
                ' The specific volume used to convert the mixture flow is the mean of the two
                ' inlets when point 2 is known, point 3's own when only it is known, and otherwise
                ' point 1's. For example, 0.84 and 0.78 m3/kg give 0.81.
                Punto3.Portata.Volume_SpecificoFornito(True) = (Punto1.vs + Punto2.vs) / 2
            ElseIf Punto3.CalcoloEffettuato Then
                Punto3.Portata.Volume_SpecificoFornito(True) = Punto3.vs
            Else
                Punto3.Portata.Volume_SpecificoFornito(True) = Punto1.vs
            End If
            ' Computes _Q1Perc and _Q2Perc. Every step below depends on them.
            If AggiornaPercentualiPortate() = False Then
                DatoErrore = _DatoErrore & " Aggiorna Percentuali non riuscito"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            'Inserito Dopo
            If _Q1Perc = ValoreErrato Or _Q2Perc = ValoreErrato Then
                DatoErrore = _DatoErrore & " Dati Percentuali Errati"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            'Determina la Titolo non noto ( 2 o M) mediante la relazione:  x3=Q1X1+Q2X2
            'Trovare il Punto 2
            If Punto2.CalcoloEffettuato And Not Punto3.CalcoloEffettuato Then
                ' Mass balance of the forward case, x3 = Q1·x1 + Q2·x2, and the same for enthalpy.
                ' Titolo is in g/kg, hence ×1000. For example, Q1 0.7, x1 0.010, Q2 0.3 and x2
                ' 0.004 give 0.0082, so Titolo is 8.2; h1 40 and h2 10 give h3 31.
                Punto3.Titolo(False) = (Punto1.x * _Q1Perc + Punto2.x * _Q2Perc) * 1000
                Punto3.Entalpia(True) = _Q1Perc * Punto1.h + _Q2Perc * Punto2.h
            ElseIf Punto3.CalcoloEffettuato And Not Punto2.CalcoloEffettuato Then
                ' Inverse case, solving x2 = (x3 − Q1·x1)/Q2, which needs a nonzero Q2. For
                ' example, x3 0.0082, Q1 0.7, x1 0.010 and Q2 0.3 give x2 0.004.
                Punto2.Titolo(False) = ((Punto3.x - _Q1Perc * Punto1.x) / _Q2Perc) * 1000
                Punto2.Entalpia(True) = (Punto3.h - _Q1Perc * Punto1.h) / _Q2Perc
            End If
            ' The flows of all three points are recomputed after their states change, so the mass
            ' flows read below match the final specific volumes.
            Punto1.Portata.CalcolaValoriPortata()
            Punto2.Portata.CalcolaValoriPortata()
            'Inserito 5-11
            Punto3.Portata.CalcolaValoriPortata()
            '
            'classificare gli stati dei punti:
            'in base alle portate disponibili:
            If Punto1.Portata.Massica_Unitaria >= 0 And Punto2.Portata.Massica_Unitaria >= 0 _
                 And Punto3.Portata.Valore_Massico(True) = ValoreErrato Then
                ' Completes the missing flow, and the first branch that matches wins. With both
                ' inlets known, M = 1 + 2. With M and 2 known, 1 = M − 2. With M > 0 and 1 known,
                ' 2 = M − 1. With neither inlet known, M is split by the fractions, so M 6000 with
                ' Q1 0.7 gives 4200 and 1800.
                Punto3.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria + Punto2.Portata.Massica_Unitaria
                Punto3.AggiungePortata(Punto3(True))
            ElseIf Punto3.Portata.Massica_Unitaria >= 0 And Punto2.Portata.Massica_Unitaria >= 0 Then
                Punto1.Portata.Valore_Massico(True) = Punto3.Portata.Massica_Unitaria - Punto2.Portata.Massica_Unitaria
                Punto1.AggiungePortata(Punto1(True))
            ElseIf Punto3.Portata.Massica_Unitaria > 0 And Punto1.Portata.Massica_Unitaria >= 0 Then
                Punto2.Portata.Valore_Massico(True) = Punto3.Portata.Massica_Unitaria - Punto1.Portata.Massica_Unitaria
                Punto2.AggiungePortata(Punto2(True))
                'NUOVO 28-03-2012*****************************************************************************************************************
            ElseIf Punto1.Portata.Massica_Unitaria = ValoreErrato And Punto2.Portata.Massica_Unitaria = ValoreErrato Then
                Punto1.Portata.Valore_Massico(True) = Punto3.Portata.Massica_Unitaria * _Q1Perc
                Punto2.Portata.Valore_Massico(True) = Punto3.Portata.Massica_Unitaria * _Q2Perc
                Punto1.AggiungePortata(Punto1(True))
                Punto2.AggiungePortata(Punto2(True))
            End If

            'Aggiornare punto sovrapposto
            AggiornaValoriTrasformazioneDatasetCor()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sets _Q1Perc and _Q2Perc by one of two paths: percentages when _Ck_PortateInPercentuale is
    ''' set, otherwise ratios of whichever mass flows are present, and as a last resort the mixture
    ''' or point 2 state. Every path ends with a check for negative fractions and rounding to 6
    ''' decimals.
    ''' </summary>
    Friend Function AggiornaPercentualiPortate() As Boolean
        ' Clears the message, so that a successful return leaves DatoErrore empty.
        DatoErrore = ""
        '
        If _Ck_PortateInPercentuale = True Then
            'Se la missceza è in percentuale 
            'AGGIUNTA 29-03-2011
            If PortataP1(True) = ValoreErrato And PortataP3(True) = ValoreErrato And PortataP2(True) = ValoreErrato Then
                ' With none of the three flows given, percentage mode has nothing to split.
                DatoErrore = _DatoErrore & " Portate non fornite"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            ' Only one inlet percentage may be given, because the other is always its complement
            ' to 100.
            If (PortataP2(True) > ValoreErrato And PortataP1(True) > ValoreErrato) Then
                DatoErrore = _DatoErrore & " E' necessario fornire almeno portata in percentuale"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            'MODIFICATO 30-03-2012
            If PortataP1(True) >= 0 And PortataP1(True) <= 100 Then
                ' PortataP1 is tested before PortataP2. For example, 33 gives Q1 0.33 and Q2 0.67.
                _Q1Perc = PortataP1(True) / 100
                'Restituisce la percntuale non dichiarata della miscela
                'MODIFICATA 30-03-2012*******
                _Q2Perc = 1 - _Q1Perc
            ElseIf PortataP2(True) >= 0 And PortataP2(True) <= 100 Then
                'MODIFICATO 30-03-2012
                _Q2Perc = PortataP2(True) / 100
                'Restituisce la percntuale non dichiarata della miscela
                'MODIFICATA 30-03-2012********************
                _Q1Perc = 1 - _Q2Perc
            Else
                ' Reached when neither percentage lies within 0 to 100.
                DatoErrore = _DatoErrore & " valori portate errati"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            '
        Else
            'Verifica della massima coerenza dei valori di portata
            Punto1.Portata.CalcolaValoriPortata()
            ' The flows are refreshed, so that the mass flows compared below reflect the current
            ' specific volumes.
            Punto2.Portata.CalcolaValoriPortata()
            Punto3.Portata.CalcolaValoriPortata()
            ' Local copies are used so that the default of 1 assigned below does not change point
            ' 3.
            Dim QM1 As Single = Punto1.Portata.Massica_Unitaria, QM2 As Single = Punto2.Portata.Massica_Unitaria _
             , QM3 As Single = Punto3.Portata.Massica_Unitaria
            'Verifica valori negativi
            If QM1 > ValoreErrato And QM1 < 0 _
                Or QM2 > ValoreErrato And QM2 < 0 _
                Or QM3 > ValoreErrato And QM3 < 0 Then
                ' A negative flow that was actually given is rejected, while ValoreErrato is not
                ' counted as given here.
                DatoErrore = _DatoErrore & "Le portate non possono essere negative"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            '
            If QM1 >= 0 And QM2 >= 0 And QM3 >= 0 Then
                ' When all three flows are given they must balance exactly under Single equality.
                ' For example, 5000 + 1500 must equal 6500.
                If QM1 + QM2 <> QM3 Then
                    DatoErrore = _DatoErrore & "Errore nelle portate fornite"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If
            End If
            '
            'Test di lavoro
            If QM1 = ValoreErrato And QM2 = ValoreErrato And QM3 = ValoreErrato Then
                ' With no flow given at all, the mixture is taken as one unit of flow for the
                ' ratio branches below. Only the local copy changes.
                QM3 = 1
            End If

            'INSERITO 24-03-2012
            'DETERMINA RAPPORTI PORTATE PER DIVERSO CODICE TRASF.
            'Se le portate sono assegnate solo ai due punti 1 e 2 
            If QM1 >= 0 And QM2 >= 0 And QM1 + QM2 > 0 Then
                ' Both inlet flows give the split directly. For example, 5000 and 1500 give
                ' 0.769231 and 0.230769 after the rounding below.
                _Q1Perc = QM1 / (QM1 + QM2)
                'Restituisce la percntuale non dichiarata della miscela
                _Q2Perc = QM2 / (QM1 + QM2)
                'Aggiunto 24-03-2012
                'Se le portate sono assegnate all'ingresso 1 e all'uscita dalla miscela 
            ElseIf QM1 >= 0 And QM3 > 0 Then
                ' Inlet 1 and the mixture give the split. For example, 2 and 6 give Q1 0.333333
                ' and Q2 0.666667, and if QM1 is larger than QM3, Q2 becomes negative and the
                ' final check rejects it.
                _Q1Perc = QM1 / QM3
                'MODIFICATA 30-03-2012
                _Q2Perc = 1 - _Q1Perc
                'Se le portate sono assegnate all'ingresso 2 e all'uscita dalla miscela 
                'AGGIUNTO 30-03-2012
            ElseIf QM2 >= 0 And QM3 > 0 Then
                ' Inlet 2 and the mixture give the split. For example, 2 and 5 give Q2 0.4 and Q1
                ' 0.6.
                _Q2Perc = QM2 / QM3
                'MODIFICATA 30-03-2012********************
                _Q1Perc = 1 - _Q2Perc
                'IN QUESTO CASO, SI HA IL PUNTO 2 INFICIENTE; E' DETERMINABILE SE IL PUNTO 3 E' DICHIARATO
                'AGGIORNATO 30-03-2012
            Else
                ' When no pair of flows fixes the ratio, a known point 2 plus a mixture
                ' temperature or relative humidity lets the fractions come from the mixture state
                ' instead.
                If Punto2.CalcoloEffettuato And QM3 > 0 And (TemperaturaPM(False) > ValoreErrato Or UmiditaRelativaPM(True) > ValoreErrato) Then
                    Return Aggiorna_Tm_URM_Percentuali()
                End If
                ' With point 3 known and point 2 incomplete, TrovaPunto2 derives both point 2's
                ' humidity ratio and the fractions.
                If Punto3.CalcoloEffettuato Then
                    'Se il punto 2 è insufficiente 
                    If TrovaPunto2(Punto1, Punto2, Punto3, _Q1Perc, _Q2Perc) = False Then
                        DatoErrore = _DatoErrore & "Errore nel calcolo "
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        Return False
                    End If
                Else
                    DatoErrore = _DatoErrore & "Errore nel calcolo delle percentuali"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If
            End If
        End If
        'AGGIUNTA 30-03-2012
        If _Q1Perc < 0 Or _Q2Perc < 0 Then
            ' A negative fraction means the mixture lies outside the segment between the inlets,
            ' or one inlet flow exceeds the mixture flow.
            DatoErrore = _DatoErrore & "Le portate non possono essere negative"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        Else
            'INSERITA PER ARROCONDAMENTO ERRORE NEL CALCOLO PRECEDENTE 
            'PUO' AVVENIRE SE E' FORNITO IL 2 E IL 3 SENZA LIMITE DI INTERVALLO
            _Q1Perc = Math.Round(_Q1Perc, 6)
            _Q2Perc = Math.Round(_Q2Perc, 6)
            DatoErrore = ""
            Return True
        End If
    End Function

    ''' <summary>
    ''' Requires exactly one of _TM and _URM. The temperature path computes the fractions and writes
    ''' the resulting relative humidity to point 3, and the humidity path searches for the fractions
    ''' and writes the resulting temperature.
    ''' </summary>
    Friend Function Aggiorna_Tm_URM_Percentuali() As Boolean
        Dim UR_m As Single
        Dim Tm As Single
        'VERSIONE EX PROGRAMMA ABAK (immessa 31-03-2012) *****************************************
        If _TM > ValoreErrato And _URM > ValoreErrato Then
            ' Giving both would over-determine the mixture point, since point 2 is already known
            ' on this path.
            DatoErrore = _DatoErrore & "Assegnare solo uno Tra TM ed URM"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        ElseIf _TM = ValoreErrato And _URM = ValoreErrato Then
            DatoErrore = _DatoErrore & "Assegnare almeno uno tra TM ed URM"
            Return False
        ElseIf _TM > ValoreErrato Then
            If Calcola_Qperc_da_TM(UR_m) = True Then
                ' Point 3 is completed with the humidity implied by the fractions just found.
                Punto3.UmiditaRelativa(True) = UR_m
                Return True
            Else
                Return False
            End If
        ElseIf _URM > ValoreErrato Then
            If Calcola_Qperc_da_URM(Tm) = True Then
                ' Point 3 is completed with the temperature found by the search in
                ' Calcola_Qperc_da_URM.
                Punto3.Temperatura(True) = Tm
                Return True
            Else
                Return False
            End If

        Else
            Return AggiornaPercentualiPortate()
        End If
    End Function

    ''' <summary>
    ''' Solves the fraction in closed form from the mixture temperature t, using h = 1.006·t +
    ''' x·(2500 + 1.875·t). Substituting h3 = h1 + Q2·(h2 − h1) and x3 = x1 + Q2·(x2 − x1) gives Q2
    ''' = (1.006·t + K·x1 − h1)/(A − K·B), with K = 2500 + 1.875·t. The temperature is read from
    ''' point 3, which CalcolaTrasformazione filled from TemperaturaPM.
    ''' </summary>
    Private Function Calcola_Qperc_da_TM(ByRef UR_m As Single) As Boolean
        ' Both fractions are reset so that an early return leaves them marked as not computed.
        Me._Q1Perc = ValoreErrato
        Me._Q2Perc = ValoreErrato
        '****************************************************************************
        If Punto1.CalcoloEffettuato = False Or Punto2.CalcoloEffettuato = False Then
            ' Both inlet points must be fully determined, because their h and x feed the formula.
            DatoErrore = "Valori punti mancanti o errati"
            Return False
        End If
        'Se l'intervallo temperatura è corretto 
        'Domanda: Effettuare controllo anche su URM o supporre che il diagramma sia ben formato e i punti corretti?
        If (Punto3.Temperatura(True) - Punto1.T) * (Punto3.Temperatura(True) - Punto2.T) > 0 Then
            ' The product is positive only when T3 lies outside the range between T1 and T2, and a
            ' value equal to either end passes. For example, T1 25, T2 32 and T3 28.2 give 3.2 ×
            ' (−3.8) < 0, so the value is accepted.
            DatoErrore = "Valore T fuori dall'intervallo dei due punti "
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        End If
        '
        Dim _M As Single = Punto3.Temperatura(True)
        'Inizio Algoritmo Ex Programma ABAKTRAS 1.0****************************************************************
        Dim Qm, UNI1, UNI2, Q1, Q2, Q3, A, B, TS, DXA As Single
        ' In this block Q1 and Q2 hold the inlet humidity ratios, UNI1 and UNI2 the inlet
        ' enthalpies, and Q3 the mixture temperature. Qm = 1 makes the flow factor neutral.
        Qm = 1 : UNI1 = Punto1.h : Q1 = Punto1.x : UNI2 = Punto2.h : Q2 = Punto2.x : Q3 = _M
        ' A and B are the enthalpy and humidity-ratio differences from point 1 to point 2, the
        ' slopes of the mixing line.
        A = UNI2 - UNI1
        B = Q2 - Q1
        TS = 1.006
        DXA = 2500
        Dim XM, QM2 As Single
        ' QM2 here is K = 2500 + 1.875·t, the latent heat plus the vapour sensible term at the
        ' mixture temperature.
        XM = 1.875 : QM2 = DXA + XM * Q3
        ' Result of equating the mixing-line enthalpy with the enthalpy of moist air at t. Qm = 1
        ' cancels out.
        _Q2Perc = (QM2 * Q1 * Qm - (UNI1 * Qm) + (TS * Q3 * Qm)) / (A - (QM2 * B))
        '
        'AGGIUNTA 20-03-2012
        _Q1Perc = 1 - _Q2Perc
        '***********************************************************************************************************
        '
        'Aggiornare punto sovrapposto
        Dim x_m As Single = _Q1Perc * Q1 + _Q2Perc * Q2
        ' Saturation vapour pressure at the mixture temperature, taken from the pressure table.
        Dim PVs As Single = PressioneSaturazione_Tab(Q3, 10, True)
        ' Relative humidity from the humidity ratio, inverting x = 0.622·pv/(p − pv), so PresAtm
        ' and PVs must be in the same pressure unit.
        UR_m = 100 * Punto3.PresAtm * x_m / (PVs * (x_m + 0.622))
        Return True
    End Function
    '''''
    Private Function TrovaPunto2(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma, ByRef _Q_1perc As Single, ByRef _Q_2perc As Single) As Boolean
        ' Given points 1 and 3 and only point 2's temperature, solves for Q2 and x2 together. From
        ' x2 = x1 + (x3 − x1)/Q2 and h2 = 1.006·t2 + x2·(2500 + 1.875·t2), it follows that Q2 =
        ' (h3 − h1 − (x3 − x1)·B)/(A + x1·B − h1).
        Dim Q1, Q2 As Single
        Dim Tent, UM, UNI1, UNI2, Q3, UNI3, A, B, TSA, DXA, XM, QM3, QM1 As Single
        '******************************************************************************************************
        'Primo controllo su T e UR_perc fornite
        If _Punto1.CalcoloEffettuato = False Or _Punto3.CalcoloEffettuato = False Then
            DatoErrore = "Valori punti mancanti o errati"
            Return False
        End If
        ' Only an unresolved point 2 is solved here; AggiornaPercentualiPortate reports a False
        ' return as a calculation error.
        If Punto2.CalcoloEffettuato = True Then
            Return False
        End If
        'Verifica la presenza della temperatura come dato di input a Punto 2
        If Punto2.Temperatura(True) > ValoreErrato Then
            'Verifica se la Temperatura è congruete con le Temperature degli altri due punti
            If (Punto3.Temperatura(True) - Punto1.T) * (Punto3.Temperatura(True) - Punto2.T) > 0 Then
                ' Same sign test as in the forward calculation, applied to point 3's temperature
                ' against points 1 and 2.
                DatoErrore = "Valore T all'interno dell'inrtervallo due punti "
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            'Inserito 20-03-2012
            Tent = Punto2.Temperatura(True) : UM = 1
            ' UNI3 and Q3 are the mixture enthalpy and humidity ratio; Q1 and UNI1 are point 1's.
            UNI1 = Punto1.h : Q1 = Punto1.x : UNI3 = Punto3.h : Q3 = Punto3.x
            ' A and B are the dry-air and vapour terms of point 2's enthalpy at its given
            ' temperature.
            A = 1.006 * Tent
            B = 2500 + 1.875 * Tent
            ' QM3 is the fraction of stream 2 in the mixture, computed from the formula above.
            QM3 = (UNI3 - UNI1 - (Q3 - Q1) * B) / (A + Q1 * B - UNI1)
            'Agg il 20-03-2012*********************************************************************
            XM = (Q3 - (1 - QM3) * Q1) / QM3
            ' A negative humidity ratio cannot exist physically, so the data are treated as
            ' inconsistent.
            If XM >= 0 Then
                Punto2.Titolo(True) = XM * 1000
            Else
                Return False
            End If
            '
            _Q_2perc = QM3
            ' The fractions are returned through the ByRef arguments, which the caller passes as
            ' _Q1Perc and _Q2Perc.
            _Q_1perc = 1 - QM3

        End If
        ' When point 2 has no temperature, this returns True without touching the fractions, which
        ' stay at ValoreErrato from the reset at the start of CalcolaTrasformazione.
        Return True

    End Function

    ''' <summary>
    ''' Forward counterpart of TrovaPunto2. With points 1 and 2 known and only the mixture
    ''' temperature given, it computes the fractions and writes point 3's relative humidity, using
    ''' the same closed form as Calcola_Qperc_da_TM.
    ''' </summary>
    Private Function TrovaPunto3(ByVal _Punto1 As ClsPuntoDiagramma, ByVal _Punto2 As ClsPuntoDiagramma, ByVal _Punto3 As ClsPuntoDiagramma) As Boolean
        Dim T5, UM5, UNI1, UNI2, UNI5, Q1, Q2, Q5, A, B, TSA, DXA, XM, QM2, QM1 As Single
        '******************************************************************************************************
        If _Punto1.CalcoloEffettuato = False Or _Punto2.CalcoloEffettuato = False Then
            Return False
        End If
        '
        'Primo controllo su T e UR_perc fornite
        If Punto3.CalcoloEffettuato = True Then
            Return False
        End If
        If Punto1.CalcoloEffettuato = False Or Punto2.CalcoloEffettuato = False Then
            DatoErrore = "Valori punti mancanti o errati"
            Return False
        End If
        '
        'Se l'intervallo temperatura è  fuori dall'intervallo dei due punti 
        'Domanda: Effettuare controllo anche su URM o supporre che il diagramma sia ben formato e i punti corretti?
        If (Punto3.Temperatura(True) - Punto1.T) * (Punto3.Temperatura(True) - Punto2.T) > 0 Then
            ' The sign test rejects a mixture temperature outside the range between the inlet
            ' temperatures.
            DatoErrore = "Valore T fuori dall'intervallo dei due punti "
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False

        End If
        '
        If Punto3.Temperatura(True) > ValoreErrato Then
            ' The fractions are reset, so that an error later in this block leaves them marked as
            ' not computed.
            _Q1Perc = ValoreErrato
            _Q2Perc = ValoreErrato
            '******************************************************************************************************
            'Verifica la presenza della temperatura come dato di input a Punto M
            '**************************************************************************************************************************************
            T5 = Punto3.Temperatura(True) : UM5 = 1 : UNI1 = Punto1.h : Q1 = Punto1.x : UNI2 = Punto2.h : Q2 = Punto2.x
            A = UNI2 - UNI1

            B = Q2 - Q1
            TSA = 1.006
            DXA = 2500
            XM = 1.875 : QM2 = DXA + XM * T5
            ' Same closed form as in Calcola_Qperc_da_TM: UM5 is a unit factor, T5 the mixture
            ' temperature, and QM2 the latent-plus-vapour coefficient at T5.
            _Q2Perc = (QM2 * Q1 * UM5 - UNI1 * UM5 + TSA * T5 * UM5) / (A - QM2 * B)

            '
            _Q1Perc = 1 - _Q2Perc
            ' The mixture humidity ratio follows the fractions linearly.
            Dim x_m As Single = Q1 * _Q1Perc + Q2 * _Q2Perc

            Dim PVs As Single = PressioneSaturazione_Tab(T5, 10, True)
            ' Relative humidity at the mixture temperature from the humidity ratio, with the 0.622
            ' molar-mass ratio.
            Punto3.UmiditaRelativa(True) = 100 * Punto3.PresAtm * x_m / (PVs * (x_m + 0.622))
            Return True
        End If
        ' Reached only when point 3 has no temperature.
        Return False
    End Function

    ''' <summary>
    ''' Bisection on XTUS, point 1's share in the mixture, until a trial point mixed from h and x
    ''' has a relative humidity within 0.0005 of _URM/100. The property UR is therefore compared on
    ''' a 0 to 1 scale. The temperature of the matching point is returned through TempM.
    ''' </summary>
    Private Function Calcola_Qperc_da_URM(ByRef TempM As Object) As Boolean

        ' Both fractions start as "not computed", so that a search that fails leaves them so.
        Me._Q1Perc = ValoreErrato
        Me._Q2Perc = ValoreErrato

        '****************************************************************************
        If Punto1.CalcoloEffettuato = False Or Punto2.CalcoloEffettuato = False Then
            ' The search mixes the inlets' h and x, so both inlets must be fully determined.
            DatoErrore = "Valori punti mancanti o errati"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        Else
            'Domanda: Effettuare controllo anche su URM o supporre che il diagramma sia ben formato e i punti corretti?
            If (Punto3.UmiditaRelativa(True) - Punto1.UmiditaRelativa(True)) * (Punto3.UmiditaRelativa(True) - Punto2.UmiditaRelativa(True)) > 0 Then
            Else
                If _URM < 0 Or _URM > 100 Then
                    Return False
                End If
            End If
        End If
        ' Raising XTUS moves the trial point toward point 1. When point 1's humidity is higher,
        ' humidity rises with XTUS, so a reading that is too high must lower XTUS; dirUr flips the
        ' step when the inlets are the other way round.
        Dim dirUr As Integer = If(Punto1.UR > Punto2.UR, 1, -1)
        ' Target converted from percent to the 0 to 1 scale that UR is compared on.
        Dim _M As Single = _URM / 100
        Dim Qm, UNI1, UNI2, Q1, Q2, Q3, A, B, TS, DXA, UR_3, OK, DELTAS As Single
        '
        Qm = 1 : UNI1 = Punto1.h : Q1 = Punto1.x : UNI2 = Punto2.h : Q2 = Punto2.x
        Dim IS1, IS2, IS3, XTUS, XTUI1, XTUI2 As Single
        ' The search interval for XTUS is 0 to 1.
        IS1 = 0 : IS2 = 1
        ' A scratch point used only to evaluate trial mixtures. It is not one of the
        ' transformation's points.
        Dim PuntoMUR As New ClsPuntoDiagramma
        PuntoMUR.Etichetta(True) = "Cor"
        Dim NumIterazioni As Integer = 0
        ' The first trial is XTUS = 0.5. IS3 starts at 0.5 and is halved before each step, so the
        ' steps are 0.25, 0.125 and so on.
        IS3 = (IS2 - IS1) / 2 : XTUS = IS1 + IS3
        ' A tolerance of 0.0005 on the 0 to 1 scale is 0.05 percentage points.
        OK = 0.0005
        Do
            ' XTUI1 is point 2's share, the complement of XTUS.
            XTUI1 = 1 - XTUS
            '
            PuntoMUR.Titolo(True) = (Q1 * XTUS + Q2 * XTUI1) * 1000
            PuntoMUR.Entalpia(True) = (UNI1 * XTUS + UNI2 * XTUI1)
            IS3 = IS3 / 2
            ' For example, with point 1 at 30 % and point 2 at 40 %, dirUr is −1. If XTUS 0.5
            ' gives 0.48 against a target of 0.52, XTUS moves to 0.5 + 0.25 = 0.75 on the next
            ' pass.
            If Math.Abs(PuntoMUR.UR - _M) <= OK Then
                A = XTUI1
                '***********************************************************************************************************
                TempM = PuntoMUR.T
                ' On success the fractions follow directly from the converged shares.
                _Q2Perc = A
                _Q1Perc = 1 - _Q2Perc
                Return True
            Else
                If PuntoMUR.UR - _M > 0 Then
                    XTUS = XTUS - IS3 * dirUr
                ElseIf PuntoMUR.UR - _M < 0 Then
                    XTUS = XTUS + IS3 * dirUr
                End If
            End If
            ' The loop ends after 200 trials or once XTUS reaches 1, and then the function returns
            ' False.
            NumIterazioni = NumIterazioni + 1
        Loop Until NumIterazioni >= 200 Or XTUS >= 1
        '
        Return False
    End Function
    ''' <summary>
    ''' Marks both fractions as not computed without touching any other state.
    ''' </summary>
    Friend Sub InizializzaQPerc()
        _Q1Perc = ValoreErrato
        _Q2Perc = ValoreErrato
    End Sub
    '

    Friend Overloads Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        ' The base values are reset first, optionally including point 1, and then the fractions
        ' and mixture inputs of this class are reset.
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
        'Valori Specifici della Classe
        _Q1Perc = ValoreErrato
        _Q2Perc = ValoreErrato
        ' The mixture inputs take the marker value held by point 3's flow object.
        _QM = Punto3.Portata.ValoreErrato
        _TM = Punto3.Portata.ValoreErrato
        _URM = Punto3.Portata.ValoreErrato
        'Fine Azzeramento valori classe
    End Sub
    '
    Friend Overloads Function LeggeDatiTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True) As Object 'clsTrasformazione_Calcolo
        Dim rowVAR As DataRow, rowPunto As DataRow
        ' The row is looked up by key in TrasformazioneCor. If it is missing, the function returns
        ' False boxed as Object.
        rowVAR = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If rowVAR Is Nothing Then Return False
        'Preleva delle variabili  comuni alla classe
        LeggeDatiTasformazioneBase(rowVAR)
        'Le portate date stanno nelle righe: dei punti bloccati (il collegato dà T e UR) e della miscela (Q3 dell'UTA)
        If Punto1.Bloccato Then PortataP1(False) = Punto1.PortataP
        If Punto2.Bloccato Then PortataP2(False) = Punto2.PortataP
        If Not IsDBNull(rowVAR("Portata")) Then PortataP3(False) = rowVAR("Portata")
        '
        'NUOVE PROPRIETA' VARIABILI PER MISCELA ARIA
        _Ck_PortateInPercentuale = CBool(rowVAR("Ck_PortateInPercentuale")) ' As Boolean
        '
        Try
            ' Point 3 is read first. Its values become the mixture inputs only if point 2 also
            ' reads successfully.
            LeggeDatiPunto(Punto3, "")
            'Al primo avvio,se è inserita una trasformazione base, il codice del punto3 è nullo
            If LeggeDatiPunto(Punto2, "") = True Then
                ' Only values actually present on point 3 overwrite the mixture inputs, so missing
                ' ones keep their current values.
                If Punto3.Temperatura(True) > ValoreErrato Then _TM = Punto3.Temperatura(True)
                If Punto3.UmiditaRelativa(True) > ValoreErrato Then _URM = Punto3.UmiditaRelativa(True)
                If Punto3.PortataP(True) > ValoreErrato Then _QM = Punto3.PortataP(True)
            End If
        Catch ex As Exception
            ' A read failure is shown to the user, but the function carries on and can still
            ' recalculate.
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try
        ' The recalculation refreshes CalcoloEffettuato from the data just loaded.
        If EffettuaRicalcolo Then
            CalcoloEffettuato = CalcolaTrasformazione()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Applies its rules in order and keeps only the first one that fails: point 1 still
    ''' unresolved, a missing label, all three values given for point 2, or two or more values for
    ''' both point 2 and point M. A single message is then logged with the routine tag.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(ByVal _ContaDatiPunto2 As Integer, ByVal _ContaDatiPuntoM As Integer) As Boolean
        Dim Errore As Boolean = False
        If Punto1.CalcoloEffettuato = False Then
            ' Point 1 gets a second chance to resolve. When it succeeds, the label and count
            ' checks are not reached in this call.
            If Punto1.RicalcolaValoriPunto() = False Then
                DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
                Errore = True
            End If
        ElseIf Punto2.Etichetta(True) = "" Or Punto1.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto 1 o 2"
            Errore = True
        ElseIf Punto3.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto Miscela"
            Errore = True
            '
        ElseIf _ContaDatiPunto2 = 3 Then
            ' Three values given for point 2 is more than its state needs.
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            Errore = True
            'QUA VERIFICA SE HO DATI ERRATI PER PUNTO2 E PUNTO3
        ElseIf _ContaDatiPuntoM >= 2 And _ContaDatiPunto2 >= 2 Then
            ' Two values on each of point 2 and point M would fix both states, leaving nothing for
            ' the balance to solve.
            DatoErrore = "Non si possono fornire contempareamaente Punto2 e Punto M"
            Errore = True
        ElseIf _ContaDatiPuntoM >= 2 And _ContaDatiPunto2 >= 2 Then
            DatoErrore = "Non si possono fornire contempareamaente Punto2 e Punto M"
            Errore = True
        End If
        ' Logging is done once here, so each branch above only sets the text.
        If Errore Then
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Loads only the variables shared through the base class from the row and never recalculates.
    ''' A missing row or any exception gives False.
    ''' </summary>
    Friend Overloads Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True) As Object
        Dim rowMain As DataRow, rowPunto As DataRow
        Try
            rowMain = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If rowMain Is Nothing Then Return False
            'Legge il codice del lavoro al cui interno é la trsformazione
            Dim CodiceLavoro As String = rowMain("CodiceLavoro")
            'Preleva delle variabili  comuni alla classe
            LeggeDatiTasformazioneBase(rowMain)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds one row to Tabella_Dati_Calcolo for each supported input combination, with a 1-based
    ''' position. The two arrays are matched by index and must keep the same length and order, and
    ''' the codes are the cases handled by AssegnaDatiProva.
    ''' </summary>
    Private Sub CaricaDati_Calcolo()
        Try


            Dim CK_Dati_Param_Calcolo() As String = {"CkP1_P2", "CkP1_PM", "CkP2_PM", "CkTM_PM", "CkURM_PM", "CkT3_P3_PM"}
            Dim DatiToSave() As String = {"Punto 2, Portata 1, Portata 2", "Punto 2, Portata 1, Portata Miscela" _
                                          , "Punto 2, Portata 2, Portata Miscela", "Punto 2, Temp. Miscela, Port. Miscela", "Punto 2, U.R. Miscela, Port. Miscela" _
                                          , "Punto 3, Temp. Punto2, Port. Miscela"}
            ' Upper bound of the loop, one less than the number of codes.
            Dim NumDati As Integer = CK_Dati_Param_Calcolo.Count - 1
            For n As Integer = 0 To NumDati
                Dim newrow As DataRow = Tabella_Dati_Calcolo.NewRow
                With newrow
                    .Item("CodiceTipoTrasformazione") = _CodiceTipoTras
                    .Item("Dato") = DatiToSave(n)
                    .Item("Codice") = CK_Dati_Param_Calcolo(n)
                    .Item("Posizione") = n + 1
                End With
                Tabella_Dati_Calcolo.Rows.Add(newrow)
            Next
        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Miscela ", "")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the transformation and fills sample inputs for the chosen combination. Points that
    ''' are locked keep their own data, and nothing is recalculated here.
    ''' </summary>
    Friend Sub AssegnaDatiProva(ByVal CK_Dati_Calcolo As String)
        Azzera()
        '
        Dim TratiPresent As String = ""
        Dim n As Short = 0
        EtiMsg(TratiPresent, n, My.Forms.MdiInizio)
        Select Case CK_Dati_Calcolo
            Case "CkP1_P2"
                ' Both inlets and both flows are given, so the split comes from the two flows:
                ' 5000 and 1500 give about 0.77 and 0.23.
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 20
                    UmiditaRelativaP1(False) = 45
                End If
                If Punto2.Bloccato(True) = False Then
                    TemperaturaP2(False) = -4
                    UmiditaRelativaP2(False) = 80
                End If
                PortataP1(False) = 5000
                PortataP2(False) = 1500
                PortataCodiceUM(False) = "mch"
            ' Inlet 1 flow 2 against mixture flow 6 gives Q1 = 0.333333 in flow mode.
            Case "CkP1_PM"
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 36
                    UmiditaRelativaP1(False) = 52
                    PortataPM(False) = 6
                End If
                If Punto2.Bloccato(True) = False Then
                    TemperaturaP2(False) = 2
                    UmiditaRelativaP2(False) = 50
                End If
                PortataP1(False) = 2 'Percentuale 33%
                PortataCodiceUM(False) = "mcs"
            ' Inlet 2 flow 2 against mixture flow 5 gives Q2 = 0.4 and Q1 = 0.6.
            Case "CkP2_PM"
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 30
                    UmiditaRelativaP1(False) = 49
                    PortataPM(False) = 5
                End If
                If Punto2.Bloccato(True) = False Then
                    TemperaturaP2(False) = -2
                    UmiditaRelativaP2(False) = 49
                End If
                PortataP2(False) = 2
                PortataCodiceUM(False) = "mch"
            ' 28.2 lies between the inlet temperatures 25 and 32, so it passes the range check and
            ' the fractions come from the temperature formula.
            Case "CkTM_PM"
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 25
                    UmiditaRelativaP1(False) = 50
                    PortataPM(False) = 3500
                End If
                If Punto2.Bloccato(True) = False Then
                    TemperaturaP2(False) = 32
                    UmiditaRelativaP2(False) = 50
                End If
                TemperaturaPM(False) = 28.2
                PortataCodiceUM(False) = "lis"
            ' Only the mixture relative humidity is given, so the fractions come from the
            ' bisection in Calcola_Qperc_da_URM.
            Case "CkURM_PM"
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 6
                    UmiditaRelativaP1(False) = 30
                    PortataPM(False) = 6
                End If
                If Punto2.Bloccato(True) = False Then
                    TemperaturaP2(False) = 35
                    UmiditaRelativaP2(False) = 40
                End If
                UmiditaRelativaPM(False) = 52
                PortataCodiceUM(False) = "kgh"
            ' Point 2 receives only a temperature, so TrovaPunto2 must derive its humidity ratio
            ' from the full mixture point.
            Case "CkT3_P3_PM"
                If Punto1.Bloccato(True) = False Then
                    TemperaturaP1(False) = 35
                    UmiditaRelativaP1(False) = 50
                    PortataPM(False) = 400
                End If
                If Punto1.Bloccato(True) = False Then
                    TemperaturaPM(False) = 25
                    UmiditaRelativaPM(False) = 60
                End If
                TemperaturaP2(False) = 10 'sarebbe normale spostare questi dati e quelli di T1 su T3_M
                PortataCodiceUM(False) = "lis"
            Case Else
                ' An unknown code assigns nothing, leaving the transformation cleared by Azzera
                ' above.
                MsgBox("Necessario selezionare i tipi di dati da assegnare", MsgBoxStyle.Exclamation, "Attenzione")
        End Select
    End Sub
    'INIZIO FUNZIONI PER COLLEGAMENTO DB ABAK
    '

    Friend Overloads Function AbakSalvaDatiTasformazione(ByVal _Codice As String) As Object 'clsTrasformazione_Calcolo
        ' Reads the row and points into class state as LeggeDatiTasformazione does, but without
        ' the inlet and mixture flows and without recalculating. Nothing in it writes to the
        ' dataset.
        Dim rowVAR As DataRow, rowPunto As DataRow
        rowVAR = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If rowVAR Is Nothing Then Return False
        'Preleva delle variabili  comuni alla classe
        LeggeDatiTasformazioneBase(rowVAR)
        '
        'NUOVE PROPRIETA' VARIABILI PER MISCELA ARIA
        _Ck_PortateInPercentuale = CBool(rowVAR("Ck_PortateInPercentuale"))
        Try
            ' As in LeggeDatiTasformazione, point 3's values become the mixture inputs only when
            ' point 2 reads successfully.
            LeggeDatiPunto(Punto3, "")
            'Al primo avvio,se è inserita una trasformazione base, il codice del punto3 è nullo
            If LeggeDatiPunto(Punto2, "") = True Then
                If Punto3.Temperatura(True) > ValoreErrato Then _TM = Punto3.Temperatura(True)
                If Punto3.UmiditaRelativa(True) > ValoreErrato Then _URM = Punto3.UmiditaRelativa(True)
                If Punto3.PortataP(True) > ValoreErrato Then _QM = Punto3.PortataP(True)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try
        Return True
    End Function

End Class
