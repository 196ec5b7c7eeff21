' Relates a load's latent, sensible and total power and the sensible-to-total factor: given
' exactly two of them, CalcolaValori derives the others into the Friend result fields. Raw inputs
' live in private fields set through the properties. Each property can trigger the calculation
' through its EffettuaRicalcolo flag and stores the outcome in CalcoloEffettuato. A value counts
' as supplied only when it is greater than ValoreErrato (-2000). Validation failures set
' DatoErrore and report it with the routine name to AggiungiDatoErrore from ClsComponentiMiscela.
Imports DiagrammaPsicrometrico.ClsComponentiMiscela
Public Class ClsDatiPotenze
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Sentinel used both to initialise the fields below and to test whether an input was given;
    ''' values at or below -2000 count as missing.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000

    Private _DatoErrore As String = "Dati Ambiente: "
    Private _DatoErrore_Routine As String = "DAAM"
    '-----------------------------------------------------------------------------------
    'Reltivo al calcolo del punto aria collo corrispondente
    Private _PotLat As Single = ValoreErrato
    Private _PotSens As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato
    Private _FatTer As Single = ValoreErrato
    '-----------------------------------------------------------------------------------
    'Risultati del calcolo in Unità di Misura standard--------------------------------------------------
    Friend PotLat As Single = ValoreErrato
    Friend PotSens As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend FatTer As Single = ValoreErrato
    '---------------------------------------------------------------------------------------------------

    Sub New()

    End Sub

    ''' <summary>
    ''' Valore della potenza totale ottenuto dalla trasformazione
    ''' </summary>
    ''' <param name="EffettuaRicalcolo">se True effettua il calcolo</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PotenzaTotale(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotTot
        End Get
        Set(ByVal value As Single)
            ' The value is stored before the optional recalculation so CalcolaValori sees it;
            ' without the flag the results are left as they were.
            _PotTot = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property

    Public Property PotenzaLatente(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotLat
        End Get
        Set(ByVal value As Single)
            _PotLat = value
            If EffettuaRicalcolo Then

                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property
    '-----------------------------------------

    Public Property PotenzaSensibile(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotSens
        End Get
        Set(ByVal value As Single)
            _PotSens = value

            If EffettuaRicalcolo Then

                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property


    Public Property FattoreTermico(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _FatTer
        End Get
        Set(ByVal value As Single)
            _FatTer = value

            If EffettuaRicalcolo Then


                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Factor as a percentage rounded to 2 decimals, e.g. FatTer 0.7 gives 70; before any
    ''' calculation it returns the sentinel times 100, -200000. No type is declared, so the value is
    ''' returned as Object.
    ''' </summary>
    Public ReadOnly Property FatTer100
        Get
            Return Math.Round(FatTer * 100, 2)
        End Get
    End Property



    ''' <summary>
    ''' Mirrors the inputs into the results, checks that exactly two are supplied and lie in range,
    ''' then derives the two missing quantities from the pair; returns False with DatoErrore set on
    ''' any rejection.
    ''' </summary>
    Friend Function CalcolaValori() As Boolean
        'Calcolo i valori del dato tabellare
        '--------------------------------------------------
        DatoErrore = ""
        _DatoErrore_Routine = "Calcola Valori Ambiente"


        PotLat = ValoreErrato
        PotSens = ValoreErrato
        PotTot = ValoreErrato
        FatTer = ValoreErrato

        'assegno comunque i dati giunti --------------------------------------------------------------
        PotLat = Math.Round(_PotLat, 2)
        PotSens = Math.Round(_PotSens, 2)
        PotTot = Math.Round(_PotTot, 2)
        FatTer = Math.Round(_FatTer, 2)
        '--------------------------------------------------------------------------------------------

        '--------------------------------
        If NumeroDatiForniti() >= 3 Then
            'numeroi di dati errato
            DatoErrore = "Errore: Non si posson assegnare  più di due valori"
            ' All four inputs, the factor included, are counted, so exactly two must be set; three
            ' or more are rejected rather than checked for consistency.
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf NumeroDatiForniti() < 2 Then
            'dati insufficienti
            DatoErrore = "Errore: Valori assegnati in numero insufficiente"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        'In seguito i valori non assegnati sulla base dei dati verificati e sucessivamente assegnati

        'Verifico prima i dati e poi li assegno---------------------------------------------------
        If _PotLat > ValoreErrato Then

            ' Each supplied value in the order latent, sensible, total, factor is
            ' range-checked. The limit is ±10000 for loads and ±1000 for the factor.
            If _PotLat < -10000 Or _PotLat > 10000 Then
                DatoErrore = "Errore: Il calore latente sembra errato"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

        End If
        If _PotSens > ValoreErrato Then

            If _PotSens < -10000 Or _PotSens > 10000 Then
                DatoErrore = "Errore: Il calore sensibile sembra errato"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        If _PotTot > ValoreErrato Then

            If _PotTot < -10000 Or _PotTot > 10000 Then
                DatoErrore = "Errore: Il calore totale sembra errato"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        If _FatTer > ValoreErrato Then

            If _FatTer < -1000 Or _FatTer > 1000 Then
                DatoErrore = "Errore: IL fattore di carico sembra errato"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        '-----------------------------------------------------------------------------------------


        'Prima i valori unitari di massa  e potenze------------------------------------------------
        If _FatTer > ValoreErrato Then
            ' Branch order decides which pair is used: factor first, then latent, then sensible,
            ' so each later branch sees only pairs that exclude the earlier inputs.
            FatTer = Math.Round(_FatTer, 2)

            If _PotTot > ValoreErrato Then
                ' Factor with total: PotTot 10 and FatTer 0.7 give PotSens 7, and PotLat is the
                ' remainder, 3.
                PotSens = Math.Round(PotTot * FatTer, 2)
                PotLat = Math.Round(PotTot - PotSens, 2)

            ElseIf _PotLat > ValoreErrato Then
                ' From latent and factor: PotLat 3 with FatTer 0.7 gives 3 * 0.7 / 0.3 = 7
                ' sensible and 10 total. A FatTer of 1 makes the divisor zero and is
                ' rejected.
                If FatTer = 1 Then
                    DatoErrore = "Errore nei dati inseriti Calore Latente"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
                PotSens = Math.Round(PotLat * FatTer / (1 - FatTer), 2)
                PotTot = Math.Round(PotLat + PotSens, 2)

            ElseIf _PotSens > ValoreErrato Then
                ' Factor with sensible: PotSens 7 and FatTer 0.7 give PotTot 10 and PotLat 3.
                PotTot = Math.Round(PotSens / FatTer, 2)
                PotLat = Math.Round(PotTot - PotSens, 2)

            Else
                'dati non compatibili

                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False

            End If

        ElseIf _PotLat > ValoreErrato Then
            PotLat = Math.Round(_PotLat, 2)
            If _PotSens > ValoreErrato Then
                ' Latent with sensible: PotLat 3 and PotSens 7 give PotTot 10 and a factor of 0.7,
                ' kept to 4 decimals unlike the 2 used when inputs are mirrored.
                PotTot = Math.Round(PotLat + PotSens, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)
            ElseIf _PotTot > ValoreErrato Then
                ' Latent with total: PotTot 10 and PotLat 3 give PotSens 7 and factor 0.7.
                PotSens = Math.Round(PotTot - PotLat, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)
            Else
                'dati non compatibili
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                DatoErrore = "Errore nei dati inseriti Calore Latente"
                Return False
            End If

        ElseIf _PotSens > ValoreErrato Then
            PotSens = _PotSens
            If _PotLat > ValoreErrato Then

                PotSens = Math.Round(PotTot - PotLat, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)

            ElseIf _PotTot > ValoreErrato Then

                ' Sensible with total, reached only when neither factor nor latent was given:
                ' PotTot 10 and PotSens 7 give PotLat 3 and factor 0.7.
                PotLat = Math.Round(PotTot - PotSens, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)
            Else
                'dati non compatibili
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False
            End If

        ElseIf _PotTot > ValoreErrato Then
            PotTot = _PotTot


            If _PotLat > ValoreErrato Then
                PotSens = Math.Round(PotTot - PotLat, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)
            ElseIf _PotSens > ValoreErrato Then
                PotTot = Math.Round(PotLat + PotSens, 2)
                FatTer = Math.Round(PotSens / PotTot, 4)
            Else
                'dati non compatibili
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False
            End If


        Else
            'dati non compatibili
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            DatoErrore = "Errore nei dati inseriti"
            Return False
        End If

        ' Reached only after one branch has filled all four results.
        Return True
    End Function

    ''' <summary>
    ''' Resets both raw inputs and results to the sentinel and marks the calculation as not done, so
    ''' nothing from a previous pair survives.
    ''' </summary>
    Friend Sub AzzeraValori()
        '-------------------------

        _FatTer = ValoreErrato
        _PotLat = ValoreErrato
        _PotTot = ValoreErrato
        _PotSens = ValoreErrato


        FatTer = ValoreErrato
        PotLat = ValoreErrato
        PotTot = ValoreErrato
        PotSens = ValoreErrato

        CalcoloEffettuato = False
    End Sub

    ''' <summary>
    ''' Counts supplied values among all four inputs; declared without a return type, so the count
    ''' is returned as Object and compared late-bound.
    ''' </summary>
    Friend Function NumeroDatiForniti()
        Dim q As Integer = 0
        If _FatTer > ValoreErrato Then q += 1
        If _PotLat > ValoreErrato Then q += 1
        If _PotTot > ValoreErrato Then q += 1
        If _PotSens > ValoreErrato Then q += 1
        Return q
    End Function


End Class
