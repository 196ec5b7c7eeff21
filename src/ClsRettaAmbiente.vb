''' <summary>
''' Computes a moist-air transformation from an inlet state Punto1 to a state Punto2, filling in
''' whichever of point 2, the air flow, the total, sensible and latent powers and the load factor
''' were not supplied. CalcolaTrasformazione resets the points and C_Dati_Potenze, loads point 1,
''' counts the point-2 and power inputs, and checks them in VerificaEsattezzaDatiForniti. It then
''' branches on those counts, calling the two iterative helpers for relative-humidity cases,
''' recomputes point 2, derives Punto3, the missing flow and powers, and writes results back. The
''' read methods load a stored row; AbakCaricaDati_Calcolo and AssegnaDatiProva supply named sample
''' input sets.
''' </summary>
Public Class ClsRettaAmbiente
    Inherits ClsTrasformazioneBase
    ''' <summary>
    ''' The three constants enter every balance below as the moist-air enthalpy h = cpa·T + x·(Hvs +
    ''' cpv·T) and the latent power m·Δx·(Hvs + cpv·T), with x as a mass ratio, not the ×1000 titolo
    ''' values.
    ''' </summary>
    Const cpv As Single = 1.875
    Const cpa As Single = 1.006
    Const Hvs As Single = 2500.0
    ''' <summary>
    ''' Prefix put in front of most error texts recorded by this class, so the messages show which
    ''' calculation raised them.
    ''' </summary>
    Private _DatoErrore As String = "Calcolo Retta Ambiente: "
    Private ReadOnly _CodiceTipoTras As String = "REAM"

    ''' <summary>
    ''' Costreutture della classe ClsRettaAmbiente
    ''' </summary>
    ''' <param name="_CodiceTrasf"></param>
    ''' <param name="_CodiceLavoro"></param>
    ''' <remarks>
    ''' Il costruttore della classe base ClsTrasformazioneBase n riceve come parametri:
    ''' - il codice della trasformazione (una stringa)
    ''' - il codice del tipo di trasformazione (una stringa di 4 caratteri)
    ''' - il codice  Lavoro (una stringa)
    ''' </remarks>
    Public Sub New(Optional _CodiceTrasf As String = "", Optional _CodiceLavoro As String = "")
        ' The type code is passed as a literal, so every instance is registered with the base as a
        ' "REAM" transformation whatever code it is given.
        MyBase.New(_CodiceTrasf, "REAM", _CodiceLavoro)
        Try
            _CodiceTrasf = CodiceTrasformazione
            ' Only codes of 5 or 6 characters go on; "NUOVA" has 5, so it reaches the
            ' initialisation below, while an empty or 7-character code leaves the defaults
            ' untouched.
            If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub
            'initialize nuova Retta carichi ambiente
            If CodiceTrasformazione = "NUOVA" Then
                TracciaBreve(True) = "Retta Carichi Ambiente "
                ColoreLinea(True) = Color.Red.ToArgb
                Try
                    ' The labels are rewritten only when the default label differs; a failure here
                    ' is reported by the inner handler and does not undo the trace and colour
                    ' already set.
                    If Punto1.EtichettaPredefinita <> "IN" Then Punto1.Etichetta(True) = "IN"
                    If Punto2.EtichettaPredefinita <> "IM" Then Punto2.Etichetta(True) = "IM"
                Catch ex As Exception
                    MostraErrore(ex, _DatoErrore & "Avvio Classe", "")
                End Try

            End If
        Catch ex As Exception
            MostraErrore(ex, _DatoErrore & "Avvio Classe: Retta Carichi Ambiente", "")
        End Try
    End Sub
    ''' <summary>
    ''' Stores the result in CalcoloEffettuato as well as returning it, so later readers of that
    ''' flag see the outcome of this run.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()
        Return CalcoloEffettuato
    End Function

#Region ""
    Private _CodiceTrasformazione As String = "BASE00"
    ''' <summary>
    ''' Second argument of every AggiungiDatoErrore call in CalcolaTrasformazione and the
    ''' validation; it is overwritten with "Calcola Trasformazione" at the start of each run.
    ''' </summary>
    Private _DatoErrore_Routine As String = "REAM"
    Private _Quota As Integer = 0
    Private _PortataCodiceUMVapore As String = "kgs"
#End Region
#Region "DICHIARAZIONEVARIABILI"

#End Region
#Region "DICHIARAZIONI Dati PRIMARI Che DEFINISCONO Le DIPENDENZE "

#End Region
#Region "======== METODI CHE PROVVEDONO AD EFFETTUARE IL CALCOLO TRASFORMAZIONE"
    ''' <summary>
    ''' Returns True only when point 2, the mass flow and the powers are all consistent; every
    ''' failure path records a message through AggiungiDatoErrore before returning False, except an
    ''' exception inside the case analysis, which returns False silently.
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean
        Dim _DeltaX, Dh As Single
        Dim ContaDatiPunto1, ContaDatiPunto2, ContaDatiAmbiente As Integer
        ' The four power inputs are read once here, before C_Dati_Potenze is cleared below, and
        ' are pushed back into it only after validation succeeds.
        Dim PotTot As Single = PotenzaTotaleP(False)
        Dim PotenzaLat As Single = PotenzaLatenteP(False)
        Dim PotSens As Single = PotenzaSensibileP(False)
        Dim FattoreDiCarico As Single = FattoreDiCaricoP(False)

        ' Non effettua il calcolo della trasformazione se non sono tutti

        CalcolaTrasformazione = False

        ' Clears the message bar, the error table and the values supplied on all three points and
        ' the powers, so each run sees only the current inputs.
        MsgBar("", 0)
        TabDatiErrori.Clear()
        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        C_Dati_Potenze.AzzeraValori()
        _DatoErrore_Routine = "Calcola Trasformazione"

        ' Point 1 must be fully determined from its temperature, relative humidity and titolo;
        ' everything later is measured from Punto1.h, Punto1.x and Punto1.T.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)


        ' Calcola i dati del punto 1 se non sono già stati calcolati
        If Not Punto1.RicalcolaValoriPunto() Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        'aggoorna la poprta della trasformazione da punto a punto 
        If Punto1.Bloccato(True) Or Punto2.Bloccato(True) Or Punto3.Bloccato(True) Then
            ' When any point carries the Bloccato flag, point 2 first takes its flow from the
            ' shared "TOT" flow record; the same record is updated at the end of a successful run.
            CAV_PortateAria_Trasformazioni.CaricaPortataInPunto(Punto2, "TOT")
        End If
        ContaDatiPunto1 = 0
        ContaDatiPunto2 = 0
        Punto2.Etichetta(True) = "IM"

        ' -------------  caso 1  ------------------ 
        '      DATI TERMINALI 
        ' Temperatura e portata  ed umidità relativa 
        ' Temperatura e Titolo con umidita relativa 

        Punto2.Temperatura(False) = TemperaturaP2(True)
        ' The recalculation result is not tested here because point 2 may be underdetermined at
        ' this stage; it is an error only when point 2 is Bloccato and still not computed.
        Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)
        Punto2.Titolo(False) = TitoloP2(False)
        Punto2.RicalcolaValoriPunto()
        If Punto2.Bloccato(True) And Not Punto2.CalcoloEffettuato Then
            DatoErrore = _DatoErrore & " Dati Punto2,  collegato,   insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        ' simultaneamente accertati i dati terminali 
        If TemperaturaP2(True) > ValoreErrato Then ContaDatiPunto2 += 1
        If TitoloP2(False) > ValoreErrato Then ContaDatiPunto2 += 1
        If UmiditaRelativaP2(False) > ValoreErrato Then ContaDatiPunto2 += 1


        ' -------------  caso 2  ------------------ 
        '       DATI DELL'ACQUA 
        ' carico termico e potenza latente 
        ' Potenza totale e potenza latente 
        ' Potenza totale ed umidità Relativa 
        ' Potenza latente e  Umidità Relativa 


        'accerta i dati esistenti
        ContaDatiAmbiente = 0
        ' ContaDatiAmbiente ranges 0 to 4 over load factor, latent, total and sensible power; a
        ' given sensible and latent power give 2.
        If FattoreDiCarico > ValoreErrato Then ContaDatiAmbiente += 1
        If PotenzaLat > ValoreErrato Then ContaDatiAmbiente += 1
        If PotTot > ValoreErrato Then ContaDatiAmbiente += 1
        If PotSens > ValoreErrato Then ContaDatiAmbiente += 1


        ' The counts decide whether the problem is solvable; for example a point-2 temperature
        ' with sensible and latent power gives 1 + 2 = 3 and passes, while a temperature alone
        ' gives 1 and is rejected.
        If Not VerificaEsattezzaDatiForniti(ContaDatiPunto2, ContaDatiAmbiente) Then
            Return False

        Else
            ' Both points take the same flow unit before AggiornaPortatePunti, so the flow later
            ' copied from point 2 to point 1 is in the same unit.
            Punto1.CodiceUMP = PortataCodiceUM(False)
            Punto2.CodiceUMP = PortataCodiceUM(False)
            AggiornaPortatePunti()
            ' From here on the branches read the powers back through the short properties PotTot,
            ' PotLat, PotSens and FatTer of C_Dati_Potenze.
            C_Dati_Potenze.PotenzaTotale(False) = PotTot
            C_Dati_Potenze.PotenzaLatente(False) = PotenzaLat
            C_Dati_Potenze.PotenzaSensibile(False) = PotSens
            C_Dati_Potenze.FattoreTermico(True) = FattoreDiCarico

            Try

                ' Only counts 0 and 1 have cases; with 2 point-2 values no branch runs and point 2
                ' relies on the recalculation done above.
                Select Case ContaDatiPunto2
                    ' ------- CASO IN CUI NON SONO ASSEGNATI VALORI IN PUNTO2 ---------------
                    Case 1


                        ' caso Punto2 incognito al momento iniziale
                        If Punto2.Portata.Massica_Unitaria = ValoreErrato Then

                            ' verifica se i dati assegnati al punto2 sono tali da consentire il calcolo 
                            If TemperaturaP2(True) > 0 Then
                                'conta i dati dell'acqua disponibili 
                                'if sufficienti calcola punto transizione sinfera acquisisdce i dati di temperatura e Titolo iniziali 
                                If C_Dati_Potenze.PotSens > ValoreErrato And C_Dati_Potenze.PotTot > ValoreErrato Then
                                    ' With temperature, sensible and total power, the titolo of
                                    ' point 2 is solved from the energy balance; for example Ps =
                                    ' 90, Pt = 120, T1 = 26, T2 = 18 give Umt = 90 / (120·8) =
                                    ' 0.09375, then TitX follows and is stored ×1000.
                                    Dim Umt As Single
                                    Dim TitX As Single
                                    Umt = C_Dati_Potenze.PotSens / (C_Dati_Potenze.PotTot * (Punto1.T - TemperaturaP2(True)))
                                    TitX = (Umt * (Punto1.h - cpa * TemperaturaP2(True)) - cpa) / (cpv + (Hvs + cpv * TemperaturaP2(True)) * Umt)
                                    Punto2.TitoloCalcolato(False) = TitX * 1000
                                ElseIf C_Dati_Potenze.PotSens > ValoreErrato Then

                                    ' With only sensible power the flow is m = Ps / (cpa·(T1 −
                                    ' T2)); Ps = 10, T1 = 26, T2 = 16 give 10 / 10.06 ≈ 0.994, and
                                    ' a negative result means the temperature and the power sign
                                    ' disagree.
                                    Punto2.Portata.Valore_Massico(True) = C_Dati_Potenze.PotSens / (cpa * (Punto1.T - TemperaturaP2(True)))
                                    If Punto2.Portata.Valore_Massico(True) < 0 Then
                                        DatoErrore = "I dati assegnati non sono congruenti - Portata Non calcolata"
                                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                        Return False
                                    End If
                                    DatoErrore = "Assegnata solo Potenza sensibile i risultati sono approssimati "
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                                    If C_Dati_Potenze.PotTot > ValoreErrato Then
                                        'calcola l'entalpia del punto 2 in funzione della portata 

                                        Dim Dh2 As Single
                                        ' Total power and flow fix the enthalpy drop: h2 = h1 −
                                        ' Pt/m, so a total power of 12 at m = 1 puts point 2 12
                                        ' enthalpy units below point 1.
                                        Dh2 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                        Punto2.Entalpia(True) = Punto1.h - Dh2
                                    End If
                                End If

                            ElseIf UmiditaRelativaP2(False) > 0 Then
                                ' trova il punto Fattore termico da UR2 
                                TrovaPuntidaFattoreTermicoAmbiente(Punto1, Punto2, Punto3, C_Dati_Potenze.FatTer)
                            ElseIf TitoloP2(False) > 0 Then

                                If C_Dati_Potenze.PotSens > ValoreErrato And C_Dati_Potenze.PotTot > ValoreErrato Then
                                    ' trova la portata da Potenza latente 
                                    Punto2.Portata.Valore_Massico(True) = C_Dati_Potenze.PotLat / ((Punto1.x - TitoloP2(False) / 1000) * (Hvs + cpv * Punto1.T))
                                    ' The flow found from the latent balance m = Pl / ((x1 −
                                    ' x2)·(Hvs + cpv·T1)) then gives h2 = h1 − Pt/m; titolo values
                                    ' are divided by 1000 to match Punto1.x.
                                    Dim Dh1 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                    Punto2.Entalpia(True) = Punto1.h - Dh1


                                ElseIf C_Dati_Potenze.PotLat > ValoreErrato Then
                                    ' This latent balance leaves out the cpv·T1 term, hence the
                                    ' approximation warning; Pl = 5, x1 = 0.0105, x2 = 0.009 give
                                    ' Δx·m = 0.002 and m ≈ 1.333.
                                    Dim Dxx = C_Dati_Potenze.PotLat / Hvs
                                    Punto2.Portata.Valore_Massico(True) = Dxx / (Punto1.x - TitoloP2(False) / 1000)
                                    If Punto2.Portata.Valore_Massico(True) < 0 Then
                                        DatoErrore = "I dati assegnati non sono congruenti - Portata Non calcolata"
                                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                        Return False
                                    End If
                                    DatoErrore = "Assegnata solo Potenza Latente - i risultati sono approssimati "
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    If C_Dati_Potenze.PotTot > ValoreErrato Then

                                        Dim Dh1 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                        Punto2.Entalpia(True) = Punto1.h - Dh1
                                    End If
                                End If
                            Else
                                DatoErrore = "Il punto 2 non è stato trovato - Dati Insufficienti"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                        Else 'caso Punto2 già noto con Portata relativa al carico termico punto 2 , ecco perchè Caso Portata Fornita 
                            ' With the flow already supplied, powers that C_Dati_Potenze has fully
                            ' calculated leave nothing to solve, so the input is rejected as
                            ' over-specified.
                            If C_Dati_Potenze.CalcoloEffettuato Then
                                DatoErrore = "Assegnato troppi dati - Dati sovrabbondanti"
                                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                Return False
                            End If
                            ' cerca i dati il punto2 si trova sulla trasformazione esprime l'entalpia 
                            If C_Dati_Potenze.PotTot > ValoreErrato Then
                                ' Total power takes priority in this chain: when given, it alone
                                ' fixes the enthalpy of point 2, whichever point-2 value was
                                ' supplied.
                                Dim Dh1 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                Punto2.Entalpia(True) = Punto1.h - Dh1

                                ' La temeratura e la decifra dalla Entalpia 
                            ElseIf TemperaturaP2(True) > 0 Then
                                ' trova l'entalpia mediante la potenza sensibile
                                If C_Dati_Potenze.PotSens > ValoreErrato Then
                                    DatoErrore = "Assegnati: Temperatura 2, Potenza sensibile, Portata Aria - Dati sovrabbondanti"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                                ' Known flow and temperatures give the sensible power m·cpa·(T1 −
                                ' T2); for m = 2, T1 = 25, T2 = 16 that is 2·1.006·9 = 18.108.
                                C_Dati_Potenze.PotenzaSensibile(True) = Punto2.Portata.Massica_Unitaria * (cpa * (Punto1.T - TemperaturaP2(True)))
                                If C_Dati_Potenze.PotTot > ValoreErrato Then

                                    Dim Dh1 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                    Punto2.Entalpia(True) = Punto1.h - Dh1
                                End If
                                ' L'umidita relativa  e la decifra dalla Entalpia 
                            ElseIf UmiditaRelativaP2(False) > 0 Then

                                ' trova il titolo mediante la potenza Latente, Pl = m (x1 - x2)(Hvs + cpv T1)
                                If C_Dati_Potenze.PotLat > ValoreErrato Then
                                    ' From Pl = m·(x1 − x2)·(Hvs + cpv·T1) the titolo is x2 = x1 −
                                    ' Pl / (m·(Hvs + cpv·T1)), stored ×1000.
                                    Dim Dx = C_Dati_Potenze.PotLat / (Punto2.Portata.Massica_Unitaria * (Hvs + cpv * Punto1.T))
                                    Punto2.TitoloCalcolato(True) = 1000 * (Punto1.x - Dx)

                                ElseIf C_Dati_Potenze.PotSens > ValoreErrato Then
                                    ' trova le proprietà da potenza sensibile 
                                    TrovaPuntidaPotenzaSensibile(Punto1, Punto2, Punto3, C_Dati_Potenze.PotSens)

                                End If


                                ' trova la potenza sensibile e  decifra l'entalpia 
                            ElseIf TitoloP2(False) > 0 Then
                                If C_Dati_Potenze.PotLat > ValoreErrato Then
                                    DatoErrore = "Assegnati: Titolo2, Potenza latente, Portata Aria - Dati sovrabbondanti"
                                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                                    Return False
                                End If
                                ' Known titolo and flow give the latent power m·(x1 − x2)·Hvs,
                                ' here without the cpv·T1 term.
                                Dim Dx = Punto2.Portata.Massica_Unitaria * (Punto1.x - TitoloP2(False) / 1000)
                                C_Dati_Potenze.PotenzaLatente(False) = Dx * Hvs
                                If C_Dati_Potenze.PotTot > ValoreErrato Then

                                    Dim Dh1 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                                    Punto2.Entalpia(True) = Punto1.h - Dh1
                                End If
                            End If
                        End If

                        ' otteniamo il valore della portata del punto 2 nelle tre condizioni 

                    Case 0
                        'primo passaggio  Se si sa la Portata si può calcolare il valore della entalpia del punto 2 
                        ' in funzione dei dati dell'acqua 

                        If Punto2.Portata(True) > ValoreErrato And C_Dati_Potenze.CalcoloEffettuato Then
                            ' With no point-2 data, both a known flow and computed powers are
                            ' required: h2 = h1 − Pt/m, and the titolo follows from the latent
                            ' balance, where 2500 and 1.875 equal Hvs and cpv.
                            Punto2.Portata.CalcolaValoriPortata()
                            Dim Dh0 = C_Dati_Potenze.PotTot / Punto2.Portata.Massica_Unitaria
                            Punto2.Entalpia(False) = Punto1.h - Dh0

                            ' secondo passaggio  Caso con Punto 2 noto 
                            'Se l'acqua fornita è Potenza latente o potenza totale riporto il titolo X
                            Punto2.TitoloCalcolato(False) = 1000 * (Punto1.x - C_Dati_Potenze.PotLat / (Punto2.Portata.Massica_Unitaria * (2500 + 1.875 * Punto1.T)))
                        Else
                            DatoErrore = "Il punto 2 non è stato trovato - Dati Insufficienti"
                            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                            Return False
                        End If
                End Select
            Catch ex As Exception
                Return False
            End Try
            ' fine Caso 1 e 0

            ' in questo punto sono stati stimati  i valori di  transizione trila retta ambiente 

            If Not Punto2.RicalcolaValoriPunto Then
                DatoErrore = "I dati del punto 2 sembrano errati"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            'retta ambiente trovare i punti estremi PUNTO2 e PUNTO3

            C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)

            'deltah e delta x mi servono piè avanti 
            Dh = Punto2.h - Punto1.h
            _DeltaX = Punto2.x - Punto1.x

            ' A drop in titolo from point 1 to point 2 makes the flow held by
            ' C_PortataAcquaReintegro negative, so it is told to accept negative values.
            If _DeltaX < 0 Then
                C_PortataAcquaReintegro.FlagAccettaValoriNegativi = True
            End If
            ' accerta se deve essere valorizzato il fattore Termico 
            If C_Dati_Potenze.FatTer = ValoreErrato And FattoreDiCarico = ValoreErrato Then

                Punto0.Temperatura(False) = Punto1.T
                Punto0.Titolo(True) = Punto2.x * 1000
                If Not Punto0.CalcoloEffettuato Then
                    DatoErrore = "I dati del punto 2 sembrano errati"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Else
                    Dim fattoreTermico As Single = (Punto1.T - Punto2.T) * (cpa + cpv * Punto2.x) / (Punto1.h - Punto2.h)
                    C_Dati_Potenze.FattoreTermico(True) = Math.Round(fattoreTermico, 3)
                End If

            End If


            'valori che non funzionano 
            If C_Dati_Potenze.FatTer > 5000 Or C_Dati_Potenze.FatTer <= ValoreErrato Then
                C_Dati_Potenze.FattoreTermico(True) = ValoreErrato
            End If

            ' Recupera potenza totale o elimina dati errati dovuti alla retta ambiente non congruente con titolo in uscita 
            If Punto2.Portata.Massica_Unitaria = ValoreErrato Then
                ' A still-unknown flow is recovered from the total power as Pt / (h1 − h2); a
                ' negative value means the line goes the wrong way for the given power and stops
                ' the run.
                If C_Dati_Potenze.PotTot > ValoreErrato Then
                    Punto2.Portata.Valore_Massico(True) = C_Dati_Potenze.PotTot / (Punto1.h - Punto2.h)
                    If Punto2.Portata.Massica_Unitaria < 0 Then
                        DatoErrore = "La portata massica è negativa"
                        AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

                        Return False
                    End If

                End If
            End If

            ' The same mass flow passes both ends of the transformation, so point 1 takes point
            ' 2's value.
            Punto1.Portata.Valore_Massico(True) = Punto2.Portata.Massica_Unitaria

            ' valorizza le potenze errate 
            If C_Dati_Potenze.PotTot = ValoreErrato Then
                ' Missing powers are filled from the flow and end states; m = 1, T1 = 26, T2 = 18,
                ' x2 = 0.009 give sensible power 8·1.022875 ≈ 8.183.
                C_Dati_Potenze.PotenzaTotale(True) = Punto2.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
            End If

            If C_Dati_Potenze.PotSens = ValoreErrato Then
                C_Dati_Potenze.PotenzaSensibile(True) = Punto2.Portata.Massica_Unitaria * (Punto1.T - Punto2.T) * (cpa + cpv * Punto2.x)
            End If
            ' The latent test uses <= where the others use =, so any latent value not above the
            ' sentinel is recomputed.
            If C_Dati_Potenze.PotLat <= ValoreErrato Then
                C_Dati_Potenze.PotenzaLatente(False) = Punto2.Portata.Massica_Unitaria * (Punto1.x - Punto2.x) * (Hvs + cpv * Punto1.T)
            End If

            Punto2.AggiungePortata(Punto2(True))
            Punto1.AggiungePortata(Punto1(True))
            ' Mirrors the load at the start: a Bloccato point pushes the final flow back to the
            ' shared "TOT" record.
            If Punto1.Bloccato(True) Or Punto2.Bloccato(True) Then
                CAV_PortateAria_Trasformazioni.AggiornaPortata(Punto2, "TOT")
            End If

            ' PortMassica and the current dataset row are updated only on success, so a failed run
            ' leaves the stored values of the previous one.
            PortMassica = Punto2.Portata.Massica_Unitaria
            AggiornaValoriTrasformazioneDatasetCor()
            Return True
        End If

    End Function

    ''' <summary>
    ''' Requires a computed point 1, a load factor and point 2's relative humidity, and returns
    ''' False with a message otherwise; on convergence it writes point 2's titolo.
    ''' </summary>
    Friend Function TrovaPuntidaFattoreTermicoAmbiente(ByVal _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _FattoreTermicoAmbiente As Single) As Boolean
        'Scrittura del metodo Algoritmo di calcolo


        Dim hr1, x2, t1, tm, hA1, hA2, schw, FattoreTermicoAmbiente As Single
        Dim pn As ClsPuntoDiagramma
        Dim conta As Integer

        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
            Return False
        End If

        FattoreTermicoAmbiente = _FattoreTermicoAmbiente
        If FattoreTermicoAmbiente = ValoreErrato Then
            AggiungiDatoErrore("IL fattore termico deve essere fornito", "Trova Punto da Fattore termico")
            Return False
        End If

        If _Punto2.UmiditaRelativa(True) = ValoreErrato Then
            AggiungiDatoErrore("Deve essere fornita la umidita relativa", "Trova Punto da Fattore Termico")
            Return False
        End If

        ' Calcola il punto2 dalla Umidita relativa 
        'trova l'umidità Relativa
        hA1 = _Punto1.h
        ' x2 holds point 2's relative humidity as a fraction, not a titolo; hr1 is point 1's
        ' relative humidity.
        hr1 = _Punto1.UR
        x2 = _Punto2.UmiditaRelativa(True) / 100
        ' The seed temperature is 20 below T1, clamped at −15, or 20 above T1, capped at 100, when
        ' the target humidity is below point 1's.
        t1 = _Punto1.T - 20

        schw = _FattoreTermicoAmbiente
        ' The scratch point pn keeps the target relative humidity fixed, so each titolo set on it
        ' yields a new enthalpy for the next pass.
        pn = New ClsPuntoDiagramma
        pn.Etichetta(True) = "NOMEM"
        pn.UmiditaRelativa(True) = x2 * 100
        If t1 < -15 Then t1 = -15
        If x2 < hr1 Then
            t1 = _Punto1.T + 20
            If t1 > 100 Then t1 = 100
        End If

        ' The psychrometric library seeds hA2, the first enthalpy estimate for point 2, from the
        ' seed temperature t1.
        tm = VbFunzioniPsicrometriche.XtitoloT_Tab(0, x2, PressAtm, t1, 9)
        hA2 = VbFunzioniPsicrometriche.EntalpiaAria(t1, tm, 9)

        conta = 0
        ' do loop
        Do
            ' Calcola il Titolo di mescolanza mediante il Fattore termico
            Dim tl = ((schw - 1) * (hA1 - hA2) + (Hvs + cpv * _Punto1.T) * _Punto1.x) / (Hvs + cpv * _Punto1.T)
            pn.Titolo(True) = tl * 1000
            hA2 = pn.h
            tm = ((schw - 1) * (hA1 - hA2) + (Hvs + cpv * _Punto1.T) * _Punto1.x) / (Hvs + cpv * _Punto1.T)
            conta = conta + 1
            If 1000 * System.Math.Abs(tm - tl) < 0.01 Then
                _Punto2.TitoloCalcolato(True) = 1000 * (tm + tl) / 2
                Exit Do
            End If
        Loop

        Return True
    End Function
    ''' <summary>
    ''' Finds point 2's enthalpy from sensible power, its relative humidity and its given flow, by
    ''' fixed-point iteration on the scratch point pn.
    ''' </summary>
    Friend Function TrovaPuntidaPotenzaSensibile(_Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _PotenzaSensibile As Single) As Boolean
        'Scrittura del metodo Algoritmo di calcolo


        Dim hr1, x2, x1, t1, tm, hA1, schw, PotenzaSensibile As Single
        Dim pn As ClsPuntoDiagramma
        Dim conta As Integer, Portata1 As Single
        Dim h1 As Single
        Dim DeltahA, deltaHA_new As Single

        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
            Return False
        End If

        PotenzaSensibile = _PotenzaSensibile
        If PotenzaSensibile = ValoreErrato Then
            AggiungiDatoErrore("IL fattore termico deve essere fornito", "Trova Punto da Fattore termico")
            Return False
        End If

        If _Punto2.UmiditaRelativa(True) = ValoreErrato Then
            AggiungiDatoErrore("Deve essere fornita la umidita relativa", "Trova Punto da Fattore Termico")
            Return False
        End If

        ' Calcola il punto2 dalla Umidita relativa 
        'trova l'umidità Relativa
        x1 = _Punto1.x
        hA1 = _Punto1.h
        t1 = _Punto1.T
        hr1 = _Punto1.UR
        x2 = _Punto2.UmiditaRelativa(True) / 100
        tm = _Punto1.T - 20

        schw = _PotenzaSensibile
        Portata1 = _Punto2.Portata.Massica_Unitaria
        pn = New ClsPuntoDiagramma
        pn.Etichetta(True) = "NOMEM"
        pn.UmiditaRelativa(True) = x2 * 100
        DeltahA = 0
        deltaHA_new = schw + DeltahA
        ' The starting guess uses the sensible power alone. Point 2's flow, the given one, is the
        ' divisor here and in the loop, so it must be set and nonzero.
        h1 = hA1 + deltaHA_new / Portata1
        pn.Entalpia(True) = h1

        ' DO LOOP trova l'entalpia di iterazione
        conta = 0

        Do
            ' Each pass reads the titolo pn has at the current enthalpy and fixed humidity, adds
            ' the latent term m·(x1 − x)·(Hvs + cpv·t1) to the sensible power and gives h2 = h1 −
            ' total/m.
            Dim x_prov As Single = pn.x
            DeltahA = Portata1 * (x1 - x_prov) * (Hvs + cpv * t1)
            deltaHA_new = schw + DeltahA
            Dim h2 As Single = hA1 - deltaHA_new / Portata1
            pn.Entalpia(True) = h2
            conta = conta + 1

            ' Converges when successive enthalpies differ by under 0.001, storing their mean;
            ' after 100 passes without converging it returns False without a message.
            If Math.Abs(h1 - h2) < 0.001 Then
                _Punto2.Entalpia(True) = (h1 + h2) / 2 ' Questa è la differenza importante
                Exit Do
            End If
            If conta > 100 Then Return False

            h1 = h2
        Loop
        Return True
    End Function
    ''' <summary>
    ''' Checks run in order: point 1 computable, at least two inputs, not all three point-2 values,
    ''' not all four power values, not 2 + 2, and a point-2 temperature that agrees with the sign of
    ''' the total power.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(ByVal _ContaDatiPunto2 As Integer, ByVal _ContaDatiAmbiente As Integer) As Boolean
        Dim Pf As Single = PotenzaTotaleP(False)
        If Not Punto1.CalcoloEffettuato Then
            If Not Punto1.RicalcolaValoriPunto Then
                DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
        End If
        ' Two inputs are the least that fixes point 2; a temperature with only a total power gives
        ' 1 + 1 = 2 and passes.
        If (_ContaDatiPunto2 + _ContaDatiAmbiente) < 2 Then
            DatoErrore = "Necessario fornire i dati punto 2 e/o Dati acqua"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' controllo n.1 errore n.5   incongruenza scenderepuntoe arriva
        If _ContaDatiPunto2 = 3 Then
            'errore
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If
        'Controllo n2 Mi aspetto che ci siano almeno una variabile assegnata sull'acqua
        If _ContaDatiAmbiente >= 4 Then
            DatoErrore = "Forniti troppi dati dell'acqua"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        'conta il numero delle informazioni e mi regolo
        If _ContaDatiPunto2 = 2 And _ContaDatiAmbiente = 2 Then
            DatoErrore = "Non si possono assegnare contemporanemente punto 2 e dati ambiente"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        ' leggere dati solo se Punto1 non è bloccato   ==  nuovo Punto Terminale non analizzato mai 

        If Not Punto1.Bloccato(True) And TemperaturaP2(True) > ValoreErrato And Pf > 0 And ((TemperaturaP2(True) - TemperaturaP1(False)) * Pf > 0) Then
            DatoErrore = "La temperatura del punto 2 non è congruente con il segno della potenza totale"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)

            Return False
        End If

        If Punto2.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        End If
        Return True

    End Function
    Private Sub AzzeraValoriCalcolati()
        'Azzera dati calcolati
    End Sub
    Private Sub AzzeraValoriForniti()
        'Azzera dati forniti dall'utente
    End Sub
    ''' <summary>
    ''' Clears the base values, and point 1 only when asked, then the powers, so a new sample set
    ''' starts from empty inputs.
    ''' </summary>
    Friend Sub Azzera(Optional AzzeraPunto1 As Boolean = True)

        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
        C_Dati_Potenze.AzzeraValori()

    End Sub

    ''' <summary>
    ''' Loads a stored transformation by its code and returns False when the row is absent; flow and
    ''' unit are taken only when the Portata column is not null.
    ''' </summary>
    Friend Function LeggeTasformazione(ByVal _Codice As String, Optional EffettuaRicalcolo As Boolean = True)
        Dim Puntr As DataRow
        Puntr = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If Puntr Is Nothing Then Return False
        Dim _CodiceLavoro As String
        _CodiceLavoro = Puntr.Item("CodiceLavoro")
        LeggeDatiTasformazioneBase(Puntr)
        If Not Puntr.IsNull("Portata") Then
            PortataP2(False) = Puntr.Item("Portata")
            PortataCodiceUM(False) = Puntr.Item("CodiceUnitaMisura")
        End If

        Return True


    End Function
    ''' <summary>
    ''' Rejects an empty or "NUOVA" code, loads the row, takes latent and sensible power from the
    ''' matching LavoroCor row when present, and recalculates when asked.
    ''' </summary>
    Friend Function AbakLeggeDatiTasformazione(ByVal _Codice As String, Optional EffettuaRicalcolo As Boolean = True)
        Dim Puntr As DataRow
        If _Codice = "" Or _Codice = "NUOVA" Then Return False
        Dim Potenza As Single = PotenzaLatenteP(False)
        Puntr = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If Puntr Is Nothing Then Return False
        LeggeDatiTasformazioneBase(Puntr)
        Dim _CodiceLavoro As String = Puntr.Item("CodiceLavoro")
        Dim Lavoro As DataRow = DsCalcoli.LavoroCor.Rows.Find(_CodiceLavoro)
        If Lavoro IsNot Nothing Then
            PotenzaLatenteP(False) = Lavoro.Item("potenzaLatente")
            PotenzaSensibileP(False) = Lavoro.Item("potenzasensibile")
        End If
        If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()
        Return True
    End Function
    ''' <summary>
    ''' Codice and Dato are parallel arrays indexed by the same counter, so they must stay the same
    ''' length and order; each row gets Posizione 1 to 9.
    ''' </summary>
    Private Sub AbakCaricaDati_Calcolo()
        Dim Myn1 As Integer
        Dim Myrow As DataRow
        Try
            Dim Codice() As String = {
    "CkT2_PrA_PtT", "CkT2_PtL_PtS", "CkP1_PA",
     "CkP2_PrA", "CkP2_Pt", "CkU2_PtL_PtS",
      "CkX2_PtL_PtS", "CkX2_PrA_PtT", "CkPrA_PS_TL"}
            Dim Dato() As String = {
                "Temp T2, Portata Aria, Pot. Totale",
                "Temp T2, Pot. Latente, Pot. Sensibile",
                "Punto1 e Portata Aria",
                "Punto P2, Portata Aria",
                "Punto P2, Potenza Totale ",
                "Um.Rel. UR2, Pot. Latente, Pot. Sensibile",
                "Titolo X2, Pot. Latente, Pot. Sensibile",
                "Titolo X2, Portata Aria, Pot. Totale",
                "Port. Aria, Pot. Latente, Pot. Sensibile"
                }
            Try
                For Myn1 = 0 To Codice.Count - 1
                    Myrow = Tabella_Dati_Calcolo.NewRow
                    With Myrow
                        .Item("CodiceTipoTrasformazione") = "REAM"
                        .Item("Dato") = Dato(Myn1)
                        .Item("Codice") = Codice(Myn1)
                        .Item("Posizione") = Myn1 + 1
                    End With
                    Tabella_Dati_Calcolo.Rows.Add(Myrow)
                Next
            Catch ex As Exception
                MostraErrore(ex, "Carica dati Retta Smbiente ", "")
            End Try
        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")
        End Try

    End Sub
    ''' <summary>
    ''' Fills one named sample input set; point 1 is set only when not Bloccato, and a code without
    ''' its own case, such as "CkP1_PA", falls to Case Else.
    ''' </summary>
    Friend Sub AssegnaDatiProva(ByVal CK_Dati_Calcolo As String)
        Azzera()
        'inconsistenza dati forniti 
        EtiMsg("", 0, My.Forms.MdiInizio)
        Azzera()
        Punto1.Etichetta(True) = "IN"

        Select Case CK_Dati_Calcolo
            ' valutazine delle possibilità
            ' dati forniti solo Punto2
            Case "CkP2_PrA"
                Punto2.CodiceUMP = "mch"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 26
                    UmiditaRelativaP1(False) = 50
                End If

                PortataP2(False) = 9500
                TemperaturaP2(False) = 18
                UmiditaRelativaP2(False) = 68


                ' Trova temperatura umidità relativa ed entalpia 
            Case "CkP2_Pt"
                ' Example inputs: T1 = 20, T2 = 15 and total power 100 give T2 below T1 with
                ' positive power, which passes the sign check in VerificaEsattezzaDatiForniti.
                Punto2.CodiceUMP = "kgh"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 20
                    UmiditaRelativaP1(False) = 50
                End If

                TemperaturaP2(False) = 15
                UmiditaRelativaP2(False) = 60
                PotenzaTotaleP(False) = 100
                ' cerca la portata dell'aria 

            Case "CkT2_PtL_PtS"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 20
                    UmiditaRelativaP1(False) = 50
                End If
                ' T2 = 30 with negative sensible and latent power and no total power leaves the
                ' sign check inactive, since it needs a positive total power.
                TemperaturaP2(False) = 30
                ' crea la retta ambiente 
                PotenzaSensibileP(False) = -100
                PotenzaLatenteP(False) = -50

            Case "CkT2_PrA_PtT"
                Punto2.CodiceUMP = "kgh"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 25
                    UmiditaRelativaP1(False) = 50
                End If
                ' T1 = 25, T2 = 16 and total power 80 give (16 − 25)·80 < 0, so the sign check
                ' passes; with the flow given, h2 = h1 − 80/m.
                PortataP2(False) = 21000
                TemperaturaP2(False) = 16
                PotenzaTotaleP(False) = 80

            Case "CkU2_PtL_PtS"  'errore
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 26
                    UmiditaRelativaP1(False) = 50
                End If
                ' Point-2 relative humidity plus sensible and latent power counts 1 + 2 = 3, which
                ' passes validation and leads to the load-factor helper, which requires a load
                ' factor.
                UmiditaRelativaP2(False) = 60
                PotenzaSensibileP(False) = 39
                PotenzaLatenteP(False) = 28
            Case "CkX2_PtL_PtS"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 21
                    UmiditaRelativaP1(False) = 50
                End If
                TitoloP2(False) = 7
                PotenzaSensibileP(False) = 90
                PotenzaLatenteP(False) = 46
            Case "CkX2_PrA_PtT"
                Punto2.CodiceUMP = "mcs"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 25
                    UmiditaRelativaP1(False) = 50
                End If
                ' Titolo 9 with a total power and a supplied flow counts 1 + 1 = 2 and takes the
                ' known-flow branch, where total power fixes h2.
                TitoloP2(False) = 9
                PotenzaTotaleP(False) = 40
                PortataP2(False) = 5
            Case "CkPrA_PS_TL"
                Punto2.CodiceUMP = "mch"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 26
                    UmiditaRelativaP1(False) = 50
                End If
                ' No point-2 data and a flow with two powers count 0 + 2 and use Case 0, which
                ' needs both the flow and computed powers.
                PotenzaLatenteP(False) = -30
                PotenzaSensibileP(False) = 90
                PortataP2(False) = 38000

            Case Else
                'case dei dati Arbitrari 28;40 
                Punto2.CodiceUMP = "mch"
                If Not Punto1.Bloccato(True) Then
                    TemperaturaP1(False) = 22
                    UmiditaRelativaP1(False) = 50
                End If
                PortataP2(False) = 5000

        End Select

    End Sub
#End Region

End Class
