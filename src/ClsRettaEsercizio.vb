' Computes the process line between an inlet air state (point 1) and an outlet state (point 2)
' from a mix of outlet data, mass flow and loads (total, latent, sensible power, thermal factor).
' It then derives the flow and the resulting powers. CalcolaTrasformazione drives the run: it
' copies the inherited inputs into the shared points and the power object, and
' VerificaEsattezzaDatiForniti checks how many data were given. It then fixes point 2 either in
' closed form or through one of the two iterative TrovaPunti functions, finds the saturation point
' and writes the result back to the dataset. Azzera and the table-reading functions reset or fill
' the same inherited state before a recalculation.
Imports System.Math

Public Class ClsRettaEsercizio
    Inherits ClsTrasformazioneBase

    ''' <summary>
    ''' Specific heat of vapour, used with cpa and Hvs in the enthalpy relation h = cpa T + x (Hvs +
    ''' cpv T), where x is in kg/kg as in the Punto x values; Titolo values are the same ratio times
    ''' 1000.
    ''' </summary>
    Private Const cpv As Single = 1.875
    Private Const cpa As Single = 1.006
    Private Const Hvs As Single = 2500

    Private _DatoErrore As String
    Private ReadOnly _CodiceTipoTras As Object = "REES"
    ''' <summary>
    ''' Routine name attached to each error record; it starts as the type code and becomes "Calcola
    ''' Trasformazione" once a calculation runs.
    ''' </summary>
    Private _DatoErrore_Routine As String = _CodiceTipoTras

    Private _CodiceTrasformazione As String = "REES00" 'diversa in ogni codice
    Private _Quota As Int32 = 0
    Private _PortataCodiceUMVapore As String = "kgs"

    ''' <summary>
    ''' ValoreErrato marks a value as not given; throughout the class a value counts as given only
    ''' when it is greater than ValoreErrato.
    ''' </summary>
    Private _PotLat As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato
    Private _PotSens As Single = ValoreErrato
    Private _FatTer As Single = ValoreErrato

    Friend PotTot As Single = ValoreErrato

    Public Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "")

        MyBase.New(_CodiceTrasf, "REES", _CodiceLavoro)
        _DatoErrore = ("Calcolo Retta Esercizio: ")

        Try
            _CodiceTrasf = CodiceTrasformazione
            ' The point 2 label and the line style are set only for codes 5 or 6 characters long.
            If CodiceTrasformazione.Length >= 5 And CodiceTrasformazione.Length <= 6 Then
                Punto2.Etichetta(True) = "IME"
                TracciaBreve(True) = " Retta Carichi Esercizio "
                ColoreLinea(True) = Color.Green.ToArgb
                TipoLinea(True) = Drawing2D.DashStyle.Dot
            End If
        Catch ex As Exception
            MostraErrore(ex, _DatoErrore & "Avvio Classe: Retta Carichi Esercizio", "")
        End Try

    End Sub

#Region "Overriding "

    ''' <summary>
    ''' Recalculates and also records the outcome in the inherited CalcoloEffettuato flag.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()
        Return CalcoloEffettuato
    End Function

    Friend Overrides Function CalcolaTrasformazione() As Boolean

        CalcolaTrasformazione = False


        Dim q As String = "" 'sttribare per verifica gia presente
        Dim j As Int16 = 0 'sttribare per verifica gia presente
        MsgBar(q, j)

        ' Errors from the previous run are cleared and every supplied value on the three points
        ' and the power object is invalidated, so nothing from the last solution carries into this
        ' one.
        TabDatiErrori.Clear()

        'invalido tutti i valori
        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        'invalido tutti i dati calcolati
        C_Dati_Potenze.AzzeraValori()


        _DatoErrore_Routine = ("Calcola Trasformazione")

        ' Point 1 must be fully determined from its own inputs first, since every route for point
        ' 2 uses h1, x1 and T1.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)

        If Not Punto1.RicalcolaValoriPunto() Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        Punto2.Temperatura(False) = TemperaturaP2(True)
        Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)
        Punto2.Titolo(False) = TitoloP2(False)
        Punto2.PortataP(False) = PortataP2(True)
        Punto2.CodiceUMP = PortataCodiceUM(False)

        ' Il punto 2 dato (o collegato) si calcola subito; se mancano dati li danno i carichi, come nella retta ambiente
        Punto2.RicalcolaValoriPunto()
        ' Number of point 2 values supplied; together with the count of the four loads it decides
        ' which route below fixes point 2. For example, T2 plus total power gives 1 + 1.
        Dim ContaDatiPunto2 As Int32 = Punto2.ContaValoriInseriti()
        Dim ContaDatiAmbiente As Int32 = 0
        If FattoreTermicoP(False) > ValoreErrato Then ContaDatiAmbiente += 1
        If PotenzaLatenteP(False) > ValoreErrato Then ContaDatiAmbiente += 1
        If PotenzaTotaleP(False) > ValoreErrato Then ContaDatiAmbiente += 1
        If PotenzaSensibileP(False) > ValoreErrato Then ContaDatiAmbiente += 1
        If Not VerificaEsattezzaDatiForniti(ContaDatiPunto2, ContaDatiAmbiente) Then Return False

        C_Dati_Potenze.PotenzaTotale(False) = PotenzaTotaleP(False)
        C_Dati_Potenze.PotenzaLatente(False) = PotenzaLatenteP(False)
        C_Dati_Potenze.PotenzaSensibile(False) = PotenzaSensibileP(False)
        C_Dati_Potenze.FattoreTermico(True) = FattoreTermicoP(False)
        ' Point 2 flow, ValoreErrato when not supplied; it selects the branch below.
        Dim Portata2 As Single = Punto2.Portata.Massica_Unitaria

        If ContaDatiPunto2 = 1 And Portata2 = ValoreErrato Then
            If TemperaturaP2(True) > ValoreErrato And C_Dati_Potenze.PotSens > ValoreErrato And C_Dati_Potenze.PotTot > ValoreErrato Then
                ' x2 dal fattore termico: Ps/Pt = (cpa + cpv x2)(T1 - T2)/(h1 - h2), con h2 = cpa T2 + x2 (Hvs + cpv T2)
                Dim Umt As Single = C_Dati_Potenze.PotSens / (C_Dati_Potenze.PotTot * (Punto1.T - TemperaturaP2(True)))
                ' Worked example: T1 = 25, x1 = 0.010 (h1 ≈ 50.62), T2 = 15 and Ps/Pt = 0.8 give
                ' Umt = 0.08. The numerator is 0.08·(50.62 − 15.09) − 1.006 ≈ 1.836 and the
                ' denominator 1.875 + 2528.1·0.08 ≈ 204.1, so x2 ≈ 0.0090 and Titolo ≈ 9.0.
                Punto2.TitoloCalcolato(False) = 1000 * (Umt * (Punto1.h - cpa * TemperaturaP2(True)) - cpa) / (cpv + (Hvs + cpv * TemperaturaP2(True)) * Umt)
            ElseIf UmiditaRelativaP2(False) > ValoreErrato Then
                ' Without T2 but with RH2, the thermal factor is met by iterating along the RH2
                ' curve.
                TrovaPuntidaFattoreTermicoAmbiente(Punto1, Punto2, Punto3, C_Dati_Potenze.FatTer)
            End If
        ElseIf ContaDatiPunto2 = 1 Then
            ' portata data: l'entalpia del punto 2 dalla potenza totale, o dalla sensibile con UR2
            If C_Dati_Potenze.PotTot > ValoreErrato Then
                ' Energy balance Pt = m (h1 − h2); h1 = 50, Pt = 10 and m = 1 give h2 = 40.
                Punto2.Entalpia(True) = Punto1.h - C_Dati_Potenze.PotTot / Portata2
            ElseIf UmiditaRelativaP2(False) > ValoreErrato Then
                ' In this branch the flow is known to be given, which the iteration needs because
                ' it divides by it.
                TrovaPuntidaPotenzaSensibile(Punto1, Punto2, Punto3, C_Dati_Potenze.PotSens)
            End If
        ElseIf ContaDatiPunto2 = 0 And Portata2 > ValoreErrato And C_Dati_Potenze.CalcoloEffettuato Then
            ' portata e carichi: h2 dalla potenza totale, x2 dalla latente
            Punto2.Entalpia(False) = Punto1.h - C_Dati_Potenze.PotTot / Portata2
            ' Latent balance Pl = m (x1 − x2)(Hvs + cpv T1) solved for x2, then scaled by 1000 to
            ' Titolo.
            Punto2.TitoloCalcolato(False) = 1000 * (Punto1.x - C_Dati_Potenze.PotLat / (Portata2 * (Hvs + cpv * Punto1.T)))
        End If

        ' Re-solves point 2 with whatever the chosen branch added; it fails when the branch
        ' supplied nothing.
        If Not Punto2.RicalcolaValoriPunto() Then
            DatoErrore = _DatoErrore & "Dati Punto 2 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        C_PuntoSaturazione.TrovaPunto(Punto1, Punto2, Punto3)

        'questa funzione dicalcolo incominciare solo se i punti sono calcolati

        ' Portata non data: dalla potenza totale e dai due punti
        If Punto2.Portata.Massica_Unitaria = ValoreErrato And C_Dati_Potenze.PotTot > ValoreErrato Then
            ' Flow from Pt / (h1 − h2): Pt = 10 with h1 − h2 = 5 gives 2. If the flow is still
            ' ValoreErrato after the assignment, the run stops with the negative-flow message.
            Punto2.Portata.Valore_Massico(True) = C_Dati_Potenze.PotTot / (Punto1.h - Punto2.h)
            If Punto2.Portata.Massica_Unitaria = ValoreErrato Then
                DatoErrore = _DatoErrore & "La portata massica è negativa"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        ' Loads are recomputed from the solved points so they match them; positive values mean
        ' point 1 has the higher enthalpy, or the higher temperature for the sensible part.
        C_Dati_Potenze.AzzeraValori()
        C_Dati_Potenze.PotenzaTotale(False) = Punto2.Portata.Massica_Unitaria * (Punto1.h - Punto2.h)
        C_Dati_Potenze.PotenzaSensibile(True) = Punto2.Portata.Massica_Unitaria * (Punto1.T - Punto2.T) * (cpa + cpv * Punto2.x)
        ' Results are written to the dataset only when every step has succeeded.
        AggiornaValoriTrasformazioneDatasetCor()
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Finds the point 2 humidity ratio on the RH2 curve that meets thermal factor P. With latent =
    ''' (1 − P)(h1 − h2), x2 = x1 + (P − 1)(h1 − h2)/(Hvs + cpv T1). Because h2 itself depends on x2
    ''' along the curve, the loop alternates between the two until successive x2 values agree.
    ''' </summary>
    Friend Function TrovaPuntidaFattoreTermicoAmbiente(ByVal _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _FattoreTermicoAmbiente As Single) As Boolean

        Dim h1 As Single
        Dim h2 As Single

        Dim UR1 As Single
        Dim UR2 As Single

        Dim T2 As Single
        Dim TA As Single

        Dim P As Single

        Dim Hz2 As Single


        Dim numiterazioni As Int32

        'controlo dati
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
            Return False
        End If
        If _FattoreTermicoAmbiente = ValoreErrato Then
            AggiungiDatoErrore("IL fattore termico deve essere fornito", "Trova Punto da Fattore termico")
            Return False
        End If
        If _Punto2.UmiditaRelativa(True) = ValoreErrato Then
            AggiungiDatoErrore("Deve essere fornita la umidita relativa", "Trova Punto da Fattore Termico")
            Return False
        End If

        'trattamento
        h1 = _Punto1.h
        UR1 = _Punto1.UR
        UR2 = _Punto2.UmiditaRelativa(True) / 100
        TA = _Punto1.T - 20
        P = _FattoreTermicoAmbiente

        'trattamento del nuovo punto
        Dim npt As New ClsPuntoDiagramma
        npt.Etichetta(True) = "NOMEM"
        npt.UmiditaRelativa(True) = UR2 * 100!


        ' Starting temperature guess is 20 below T1 but not under −15; it becomes 20 above T1,
        ' capped at 100, when RH2 is below RH1.
        If TA < -15 Then TA = -15
        'se ambiente forse ur inferione di punto di partenza suppongo che
        'ambiente sia un poco pioù caldo della uscita 
        If UR2 < UR1 Then
            TA = _Punto1.T + 20
            If TA > 100 Then TA = 100
        End If

        ' T2 holds a humidity ratio here and in the loop, not a temperature; together with TA it
        ' gives the starting enthalpy h2.
        T2 = XtitoloT_Tab(0, UR2, PressAtm, TA, 9)
        h2 = EntalpiaAria(TA, T2, 9)

        numiterazioni = 0

        Do
            Hz2 = ((P - 1) * (h1 - h2) + (Hvs + cpv * _Punto1.T) * _Punto1.x) / (Hvs + cpv * _Punto1.T)

            ' The trial point keeps RH2 fixed, so setting its Titolo moves it along that curve and
            ' yields a new enthalpy.
            npt.Titolo(True) = Hz2 * 1000

            h2 = npt.h

            T2 = ((P - 1) * (h1 - h2) + (Hvs + cpv * _Punto1.T) * _Punto1.x) / (Hvs + cpv * _Punto1.T)

            numiterazioni += 1

            ' Convergence is tested in Titolo units: two successive ratios must differ by less
            ' than 0.01, and their average goes to point 2. This is the loop's only exit.
            If 1000 * Abs(T2 - Hz2) < 0.01 Then

                _Punto2.TitoloCalcolato(True) = 1000 * (T2 + Hz2) / 2
                Exit Do
            End If

        Loop

        TrovaPuntidaFattoreTermicoAmbiente = True
    End Function

    ''' <summary>
    ''' Finds point 2 on the RH2 curve when flow m and sensible power Ps are given. Each round reads
    ''' x2 of the trial point at the current h2 and adds the latent power m (x1 − x2)(Hvs + cpv T1)
    ''' to Ps to get a total. It then sets h2 = h1 − total/m and repeats until h2 settles.
    ''' </summary>
    Friend Function TrovaPuntidaPotenzaSensibile(ByVal _Punto1 As ClsPuntoDiagramma, ByRef _Punto2 As ClsPuntoDiagramma, ByRef _Punto3 As ClsPuntoDiagramma, ByVal _PotenzaSensibile As Single) As Boolean

        Dim h1 As Single
        Dim h2 As Single

        Dim B1 As Single

        Dim UR1 As Single
        Dim UR2 As Single

        Dim T1 As Single
        Dim TA As Single

        Dim Ps As Single


        Dim numiterazioni As Int32

        'controlo dati
        If Not _Punto1.CalcoloEffettuato Then
            AggiungiDatoErrore("Il punto 1 deve essere fornito", "Trova Punto da Resa Umifiazione")
            Return False
        End If

        If _PotenzaSensibile = ValoreErrato Then
            AggiungiDatoErrore("IL fattore termico deve essere fornito", "Trova Punto da Fattore termico")
            Return False
        End If
        If _Punto2.UmiditaRelativa(True) = ValoreErrato Then
            AggiungiDatoErrore("Deve essere fornita la umidita relativa", "Trova Punto da Fattore Termico")
            Return False
        End If

        'trattamento
        B1 = _Punto1.x
        h1 = _Punto1.h
        T1 = _Punto1.T
        UR1 = _Punto1.UR
        UR2 = _Punto2.UmiditaRelativa(True) / 100
        TA = _Punto1.T - 20
        Ps = _PotenzaSensibile
        Dim PortataUnitaria As Single = _Punto2.Portata.Massica_Unitaria

        'trattamento del nuovo punto
        Dim nuovoPunto As New ClsPuntoDiagramma
        nuovoPunto.Etichetta(True) = "NOMEM"
        nuovoPunto.UmiditaRelativa(True) = UR2 * 100!

        'iterazione rettificazione
        Dim dPS As Single = 0.0!
        Dim sPS As Single
        Dim H2ret As Single = h1 + (Ps + dPS) / PortataUnitaria
        Dim H2_Ret2 As Single

        'triattamento
        nuovoPunto.Entalpia(True) = H2ret

        numiterazioni = 0
        Do
            ' h2 here holds the trial point's humidity ratio, not an enthalpy.
            h2 = nuovoPunto.x

            'calcolo delta portata
            dPS = PortataUnitaria * (B1 - h2) * (Hvs + cpv * T1)

            sPS = Ps + dPS

            'ricalcolo 
            H2_Ret2 = h1 - (sPS / PortataUnitaria)
            nuovoPunto.Entalpia(True) = H2_Ret2

            numiterazioni += 1

            ' Converged when two successive enthalpies differ by less than 0.001; after more than
            ' 100 rounds it returns False and leaves point 2 unchanged.
            If Abs(H2ret - H2_Ret2) < 0.001 Then
                _Punto2.Entalpia(True) = (H2ret + H2_Ret2) / 2.0!
                Exit Do
            Else
                If numiterazioni > 100 Then Return False
                H2ret = H2_Ret2
            End If
        Loop


        Return True


    End Function

#Region "Funzioni Private"

    ''' <summary>
    ''' Enforces the count rules: point 2 count 1 with load count 1 passes, while 0 + 1 fails, a
    ''' point 2 count of 3 fails, 4 loads fail and 2 + 2 fails.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti(ByVal _ContaDatiPunto2 As Int32, ByVal _ContaDatiAmbiente As Int32) As Boolean


        If Not Punto1.CalcoloEffettuato Then
            If Not Punto1.RicalcolaValoriPunto Then
                DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
        End If

        If _ContaDatiPunto2 + _ContaDatiAmbiente < 2 Then
            DatoErrore = ("Necessario fornire i dati punto 2 e/o Dati acqua")
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If _ContaDatiPunto2 = 3 Then
            DatoErrore = ("Troppi dati forniti per la scelta del punto  2")
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If _ContaDatiAmbiente >= 4 Then
            DatoErrore = ("Forniti troppi dati dell'acqua")
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If _ContaDatiPunto2 = 2 And _ContaDatiAmbiente = 2 Then
            DatoErrore = ("Non si possono assegnare contemporanemente punto 2 e dati ambiente")
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' With a positive total power, a T2 above T1 is rejected; T1 = 25, T2 = 30 and Pt = 5 give
        ' 5·5 > 0.
        If TemperaturaP2(True) > ValoreErrato And PotenzaTotaleP(False) > 0 And (TemperaturaP2(True) - TemperaturaP1(False)) * PotenzaTotaleP(False) > 0 Then
            DatoErrore = ("La temperatura del punto 2 non è congruente con il segno della potenza totale")
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' Last rule: a non-empty point 2 label decides the True result.
        If Punto2.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        Else
            Return True
        End If

    End Function

#End Region

#Region "Lettura Tabelle"


    ''' <summary>
    ''' Resets the four load inputs and the calculated powers; the flag passes to the base reset,
    ''' which decides whether point 1 is cleared too.
    ''' </summary>
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        'invalido tutti i dati calcolati
        'da qui posso lanciare il ricalcolo delle trasformazioni preesistenti
        PotenzaLatenteP(False) = ValoreErrato
        PotenzaSensibileP(False) = ValoreErrato
        PotenzaTotaleP(False) = ValoreErrato
        FattoreTermicoP(False) = ValoreErrato
        'azzeramento dati punto 2
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)

        C_Dati_Potenze.AzzeraValori()
    End Sub

    ''' <summary>
    ''' Finds the transformation by key in TrasformazioneCor, then takes the latent and sensible
    ''' powers from the LavoroCor row named by its CodiceLavoro, skipping them if that row is
    ''' absent. Returns False only when the key is missing; having no declared type, it returns
    ''' Object.
    ''' </summary>
    Friend Function AbakLeggeDatiTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)


        Dim row As DataRow
        Dim rowL As DataRow

        Dim Codice_Lavoro_Pot_l As String

        'cerco il codice 
        row = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If row Is Nothing Then Return False

        LeggeDatiTasformazioneBase(row)

        Codice_Lavoro_Pot_l = row.Item("CodiceLavoro")

        'leggo i dati potenza nella tabella lavoro
        rowL = DsCalcoli.LavoroCor.Rows.Find(Codice_Lavoro_Pot_l)
        If Not rowL Is Nothing Then

            _PotLat = rowL.Item("potenzaLatente")
            _PotSens = rowL.Item("potenzasensibile")

        End If


        Try

        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try


        ' The recalculation result goes into CalcoloEffettuato, not into the return value.
        If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaTrasformazione()

        Return True

    End Function

    ''' <summary>
    ''' Same lookup without the work-table powers or a recalculation; any exception while reading
    ''' becomes False.
    ''' </summary>
    Friend Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)

        Dim row As DataRow

        Dim Codice_Lavoro_Pot_l As String
        Try

            'cerco il codice 
            row = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If row Is Nothing Then Return False

            Codice_Lavoro_Pot_l = row.Item("CodiceLavoro")

            LeggeDatiTasformazioneBase(row)


            LeggeTasformazione = True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region


End Class
