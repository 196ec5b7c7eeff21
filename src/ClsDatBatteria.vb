' Holds battery-coil inputs (battery power, total power, bypass factor, temperature, efficiency)
' as raw private fields and derives the missing power or bypass factor into the Friend result
' fields. A value counts as supplied only when it is greater than ValoreErrato (-2000), and every
' field starts at that sentinel. Each setter stores the raw value. When called with
' EffettuaRicalcolo True, the setters run CalcolaValori and keep its outcome in CalcoloEffettuato.
' Failures put a message in DatoErrore and pass it with the routine name to AggiungiDatoErrore,
' imported from ClsComponentiMiscela.
Imports DiagrammaPsicrometrico.ClsComponentiMiscela
Public Class ClsDatBatteria
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Sentinel meaning "not supplied": the fields below are initialised from it, and every check
    ''' uses "&gt; ValoreErrato", so a real value of -2000 or lower is treated as missing.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000

    Private _DatoErrore As String = "Dati Ambiente: "
    Private _DatoErrore_Routine As String = "DAAM"

    '-----------------------------------------------------------------------------------
    'Reltivo al calcolo del punto aria collo corrispondente
    Private _PotBat As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato
    Private _TempBat As Single = ValoreErrato
    Private _FatByPas As Single = ValoreErrato
    Private _RendBat As Single = ValoreErrato
    '-----------------------------------------------------------------------------------
    'Risultati del calcolo in Unità di Misura standard--------------------------------------------------
    Friend PotBat As Single = ValoreErrato
    Friend TempBat As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend FatByPas As Single = ValoreErrato
    Friend RendBat As Single = ValoreErrato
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
            ' without the flag the result fields keep whatever the last calculation left.
            _PotTot = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property

    Public Property PotenzaBatteria(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PotBat
        End Get
        Set(ByVal value As Single)
            _PotBat = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property
    '-----------------------------------------

    Public Property TemperaturaBatteria(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _TempBat
        End Get
        Set(ByVal value As Single)
            _TempBat = value

            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property


    Public Property FattoreByPass(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _FatByPas
        End Get
        Set(ByVal value As Single)
            _FatByPas = value

            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValori()
            End If
        End Set
    End Property


    Public Property Rendimento(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _RendBat
        End Get
        Set(ByVal value As Single)
            ' Only the raw value is stored here; CalcolaValori never reads _RendBat, so this input
            ' never affects the results.
            _RendBat = value
        End Set
    End Property

    ''' <summary>
    ''' Clears the results, requires exactly two supplied values among battery power, total power
    ''' and temperature, then fills the results from the bypass factor and powers; any rejected
    ''' combination returns False with DatoErrore set.
    ''' </summary>
    Friend Function CalcolaValori() As Boolean
        DatoErrore = ""
        _DatoErrore_Routine = "Calcola Valori Ambiente"


        ' Resetting first means a failed run leaves every result at ValoreErrato rather than stale
        ' numbers, and CalcoloEffettuato False.
        AzzeraValoriCalcolati()
        '--------------------------------
        If NumeroDatiForniti() >= 3 Then
            'numeroi di dati errato
            DatoErrore = "Errore: Non si posson assegnare  più di due valori"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf NumeroDatiForniti() < 2 Then
            'dati insufficienti
            DatoErrore = "Errore: Valori assegnati in numero insufficiente"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If


        'Prima i valori unitari di massa  e potenze------------------------------------------------
        If _FatByPas > ValoreErrato Then
            ' Inputs are rounded to 2 decimals before use, so the product below works on the
            ' rounded values; if battery power rather than total accompanies the factor, it is
            ' only copied and PotTot stays at the sentinel.
            FatByPas = Math.Round(_FatByPas, 2)
            If _PotTot > ValoreErrato Then
                PotTot = Math.Round(_PotTot, 2)

                ' FatByPas 0.3 with PotTot 100 gives PotBat 30.
                PotBat = Math.Round(PotTot * FatByPas, 2)

            ElseIf _PotBat > ValoreErrato Then
                PotBat = Math.Round(_PotBat, 2)


            Else
                'dati non compatibili

                DatoErrore = "Errore nei dati inseriti Fattore ByPass "
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False

            End If

        ElseIf _PotBat > ValoreErrato Then
            PotBat = Math.Round(_PotBat, 2)
            If _PotTot > ValoreErrato Then
                PotTot = Math.Round(_PotTot, 2)

                ' Without a factor, the factor is the ratio of battery to total power, kept to 4
                ' decimals: PotBat 30 and PotTot 100 give 0.3.
                FatByPas = Math.Round(PotBat / PotTot, 4)
            Else
                'dati non compatibili
                DatoErrore = "Errore nei dati inseriti Potenza Batteria"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

        Else
            'dati non compatibili
            DatoErrore = "Errore nei dati inseriti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' Callers going through the setters store this in CalcoloEffettuato; a direct caller must
        ' do so itself, since AzzeraValoriCalcolati has left it False.
        Return True
    End Function

    ''' <summary>
    ''' Resets every raw input and every result to the sentinel, so the next calculation starts with
    ''' nothing supplied.
    ''' </summary>
    Friend Sub AzzeraValoriForniti()
        '-------------------------
        _PotBat = ValoreErrato
        _PotTot = ValoreErrato
        _TempBat = ValoreErrato
        _FatByPas = ValoreErrato
        _RendBat = ValoreErrato
        '----------------------------
        AzzeraValoriCalcolati()
        CalcoloEffettuato = False
    End Sub

    ''' <summary>
    ''' Clears only the results; raw inputs are kept so a later CalcolaValori can reuse them.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()
        '-------------------------
        PotBat = ValoreErrato
        TempBat = ValoreErrato
        PotTot = ValoreErrato
        FatByPas = ValoreErrato
        RendBat = ValoreErrato
        '----------------------------

        CalcoloEffettuato = False
    End Sub
    ''' <summary>
    ''' Counts supplied values among battery power, total power and temperature only; declared
    ''' without a return type, so the count comes back as Object and is compared late-bound.
    ''' </summary>
    Friend Function NumeroDatiForniti()
        Dim q As Integer = 0
        If _PotBat > ValoreErrato Then q += 1
        If _PotTot > ValoreErrato Then q += 1
        If _TempBat > ValoreErrato Then q += 1
        Return q
    End Function


End Class
