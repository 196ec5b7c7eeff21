''' <summary>
''' Solves an air-flow split where the total equals renewal plus recirculation, deriving the missing
''' flows and percentages from the ones supplied. Supplied values sit in the underscored fields,
''' where ValoreErrato (-2000) marks a value as not given. CalcolaValoriPortata copies them into the
''' Friend working fields Rica, Rici, Tot, PercRica and PercRici and fills in the rest. Each setter
''' stores its value and, when its EffettuaRicalcolo argument is True, runs the calculation and
''' records the outcome in CalcoloEffettuato. A unit code is pushed into the shared UMPortata
''' object, and its name, flow type and conversion constant are copied back for Valore_Calcolato.
''' </summary>
Public Class ClsPortateAria
    Public UMPortata As New ClsUMPortata
    ''' <summary>
    ''' Holds the message of the last failed check, built from the _DatoErrore prefix plus the
    ''' reason.
    ''' </summary>
    Friend DatoErrore As String = ""
    Private _DatoErrore As String = "Calcolo Portate "
    ''' <summary>
    ''' Passed to RimuoveDatoErroreRoutine at the start of every calculation.
    ''' </summary>
    Private _DatoErrore_Routine As String = "Calcolo Portate"

    ''' <summary>
    ''' Set by any setter that recalculates, and reset to False by AzzeraValoriCalcolati.
    ''' </summary>
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Sentinel for "not supplied": a value counts as given only when strictly greater than it, so
    ''' -2000 is missing and -1999 is a real input. It is declared before the fields below because
    ''' their initialisers read it.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000
    Private _FlagAccettaValoriNegativi As Boolean = False

    Public Property TipoFluido() As String
        Get
            Return _TipoFluido
        End Get
        Set(ByVal value As String)
            _TipoFluido = value
            ' Maps the fluid code to a default specific volume. Any other code, including Nothing,
            ' sets that default to ValoreErrato.
            Select Case _TipoFluido
                Case "Ar"
                    _Volume_SpecificoPredefinito = 0.816
                Case "AL"
                    _Volume_SpecificoPredefinito = 0.001
                Case "AV"
                    _Volume_SpecificoPredefinito = 1.673
                Case Else
                    _Volume_SpecificoPredefinito = ValoreErrato
            End Select
        End Set
    End Property
    Private _TipoFluido As String
    Private _TipoPortata As String = ""
    Private _CodiceUM As String = ""
    ''' <summary>
    ''' Starts at 1, so until a unit code is assigned Valore_Calcolato divides by 1 and returns the
    ''' unit value unchanged.
    ''' </summary>
    Private _Cost_Trasf_UM_Portata As Single = 1

    ''' <summary>
    ''' Inputs as supplied by the property setters. The calculation reads them but never writes
    ''' them, so the caller's values survive a recalculation.
    ''' </summary>
    Private _Ricambio As Single = ValoreErrato
    Private _Ricircolo As Single = ValoreErrato
    Private _Totale As Single = ValoreErrato
    Private _PercRicambio As Single = ValoreErrato
    Private _PercRicircolo As Single = ValoreErrato
    Private _Volume_Specifico As Single = ValoreErrato
    Private _Volume_SpecificoFornito As Single = ValoreErrato
    ''' <summary>
    ''' Starts equal to the "Ar" value set by TipoFluido.
    ''' </summary>
    Private _Volume_SpecificoPredefinito As Single = 0.816
    '-------------------------------------------------------------------------------Valori "Reali" calcolati
    Friend Rica As Single = ValoreErrato
    ''' <summary>
    ''' Working copies, together with Rica above, that CalcolaValoriPortata resets, fills from the
    ''' inputs and then completes. Read these, not the properties, for the results.
    ''' </summary>
    Friend Rici As Single = ValoreErrato
    Friend Tot As Single = ValoreErrato
    Friend PercRica As Single = ValoreErrato
    Friend PercRici As Single = ValoreErrato

    ''' <summary>
    ''' Read by Valore_Calcolato, which picks one of the two according to _TipoPortata.
    ''' </summary>
    Friend Massica_Unitaria As Single = ValoreErrato
    Friend Volumetrica_Unitaria As Single = ValoreErrato

    Friend NomeUM As String = ""
    Friend UnitaDiMisura As String = ""
    Private _CodiceNumerico As Integer = ValoreErrato
    '-----------------------------------------------------------------------------------------------------PROCEDURE DI PROPETY------------
    Public Property Ricambio(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _Ricambio
        End Get
        Set(ByVal value As Single)
            _Ricambio = value
            ' EffettuaRicalcolo defaults to False for the five flow properties, so several values
            ' can be assigned first and the solve run once on the last assignment or by calling
            ' CalcolaValoriPortata.
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    Public Property Ricircolo(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _Ricircolo
        End Get
        Set(ByVal value As Single)
            _Ricircolo = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    Public Property Totale(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _Totale
        End Get
        Set(ByVal value As Single)
            _Totale = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    Public Property PercRicambio(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PercRicambio
        End Get
        Set(ByVal value As Single)
            _PercRicambio = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    Public Property PercRicircolo(Optional ByVal EffettuaRicalcolo As Boolean = False) As Single
        Get
            Return _PercRicircolo
        End Get
        Set(ByVal value As Single)
            _PercRicircolo = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property

    Public Property CodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = True) As String
        Get
            Return _CodiceUM
        End Get
        Set(ByVal value As String)
            ' Assigning the code already held does nothing: the unit data is not refreshed and no
            ' recalculation runs. Unlike the flow setters, recalculation is on by default here.
            If value <> _CodiceUM Then
                _CodiceUM = value
                ' Codice is assigned before the other UMPortata members are read, so the copied
                ' name, type and constant are the ones the object exposes after the change.
                UMPortata.Codice = value
                NomeUM = UMPortata.Nome
                _TipoPortata = UMPortata.TipoPortata
                _Cost_Trasf_UM_Portata = UMPortata.Cost_Trasf_UM_Portata

                If EffettuaRicalcolo = True Then
                    CalcoloEffettuato = CalcolaValoriPortata()
                End If
            End If
        End Set
    End Property
    Public Property Volume_Specifico(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Volume_Specifico
        End Get
        Set(ByVal value As Single)
            _Volume_Specifico = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    Public Property Volume_SpecificoFornito(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Volume_SpecificoFornito
        End Get
        Set(ByVal value As Single)
            _Volume_SpecificoFornito = value
            If EffettuaRicalcolo = True Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If
        End Set
    End Property
    '.....................................................................................................
    Public Property FlagAccettaValoriNegativi() As Boolean
        Get
            Return _FlagAccettaValoriNegativi
        End Get
        Set(ByVal value As Boolean)
            _FlagAccettaValoriNegativi = value
        End Set
    End Property


    Public ReadOnly Property Valore_Calcolato() As String
        Get
            Dim ValoreCalcolato As Single
            ' "M" selects the mass value and any other type the volumetric one. For example, 3600
            ' with a constant of 3600 gives 1. The property returns String, so the Single result
            ' is converted to text. Single division does not throw, so a constant of 0 yields
            ' infinity or NaN.
            If _TipoPortata = "M" Then
                ValoreCalcolato = Massica_Unitaria / _Cost_Trasf_UM_Portata
            Else
                ValoreCalcolato = Volumetrica_Unitaria / _Cost_Trasf_UM_Portata
            End If
            Return ValoreCalcolato
        End Get
    End Property
    Public ReadOnly Property TipoPortata() As String
        Get
            Return _TipoPortata
        End Get

    End Property
    Public ReadOnly Property Cost_Trasf_UM_Portata() As Single
        Get
            Return _Cost_Trasf_UM_Portata
        End Get
    End Property
    Public ReadOnly Property UnitaMisura() As String
        Get
            Return NomeUM
        End Get
    End Property


#Region "Metodi Pubblici"
    ''' <summary>
    ''' Returns False with DatoErrore set when the inputs cannot fix the split. Either the total
    ''' plus exactly one of the other four is given, or, without a total, a flow (Rica, else Rici)
    ''' plus one more value. Whichever supplied field is tested first in each branch decides the
    ''' path.
    ''' </summary>
    Friend Function CalcolaValoriPortata() As Boolean
        ' The routine's error entries are cleared first. Then AzzeraValoriCalcolati resets every
        ' working value and CalcoloEffettuato, so a failed run leaves no stale results.
        RimuoveDatoErroreRoutine(_DatoErrore_Routine)

        '---------------------------------------------------------------------------------------

        AzzeraValoriCalcolati()
        '---------------------------------------------------------------------------------------
        If _Ricambio > ValoreErrato Then
            ' Copying through the test normalises any value at or below the sentinel to exactly
            ' ValoreErrato. For example, -2500 becomes -2000.
            Rica = _Ricambio
        Else
            Rica = ValoreErrato
        End If
        If _Ricircolo > ValoreErrato Then
            Rici = _Ricircolo
        Else
            Rici = ValoreErrato
        End If
        If _Totale > ValoreErrato Then
            Tot = _Totale
        Else
            Tot = ValoreErrato
        End If

        '-------------------------------percentuale
        If _PercRicambio > ValoreErrato Then
            PercRica = _PercRicambio
        Else
            PercRica = ValoreErrato
        End If
        If _PercRicircolo > ValoreErrato Then
            PercRici = _PercRicircolo
        Else
            PercRici = ValoreErrato
        End If
        '---------------------------------------------------------------------------------------
        Dim UMPortataTrasformato As Single = UMPortata.Cost_Trasf_UM_Portata
        ' The flow type is refreshed from UMPortata on every calculation, not only when the unit
        ' code changes.
        _TipoPortata = UMPortata.TipoPortata

        '-----------------------------------Verifichemo l'ammissibilita dei 
        Dim NumeroDatiForniti As Integer = 0

        ' The total is not counted here, so a total given alone still yields zero and fails as
        ' insufficient.
        If _Ricircolo > ValoreErrato Then NumeroDatiForniti += 1
        If _Ricambio > ValoreErrato Then NumeroDatiForniti += 1
        If _PercRicircolo > ValoreErrato Then NumeroDatiForniti += 1
        If _PercRicambio > ValoreErrato Then NumeroDatiForniti += 1

        'Valori Numerici-------------------------------------------
        If NumeroDatiForniti < 1 Then
            DatoErrore = _DatoErrore & "I valori forniti sono insufficienti"
            Return False
        End If

        Try
            ' With a total, exactly one other value is allowed. The remaining three follow from
            ' Tot = Rica + Rici and PercRica + PercRici = 100.
            If Tot > ValoreErrato Then

                If NumeroDatiForniti > 1 Then
                    DatoErrore = _DatoErrore & "Assegnati troppi dati"
                    Return False
                ElseIf Rica > ValoreErrato Then
                    ' Example: Tot 1000 and Rica 400 give Rici 600, PercRici 60 and PercRica 40.
                    Rici = Tot - Rica
                    PercRici = 100 * Rici / Tot
                    PercRica = 100 - PercRici
                ElseIf Rici > ValoreErrato Then
                    Rica = Tot - Rici
                    PercRici = 100 * Rici / Tot
                    PercRica = 100 - PercRici
                ElseIf PercRici > ValoreErrato Then
                    PercRica = 100 - PercRici
                    ' Example: Tot 1000 and PercRici 30 give PercRica 70, Rici 300 and Rica 700.
                    Rici = Tot * PercRici / 100
                    Rica = Tot * PercRica / 100
                ElseIf PercRica > ValoreErrato Then
                    PercRici = 100 - PercRica
                    Rici = Tot * PercRici / 100
                    Rica = Tot * PercRica / 100
                End If

            ElseIf Rica > ValoreErrato Then
                ' Without a total, the renewal flow is paired with the first supplied of Rici,
                ' PercRici or PercRica.
                If Rici > ValoreErrato Then
                    Tot = Rici + Rica
                    PercRici = 100 * Rici / Tot
                    PercRica = 100 - PercRici
                ElseIf PercRici > ValoreErrato Then
                    PercRica = 100 - PercRici
                    ' Example: Rica 200 and PercRici 60 give PercRica 40, Tot 100 × 200 / 40 = 500
                    ' and Rici 300.
                    Tot = 100 * Rica / PercRica
                    Rici = Tot * PercRici / 100
                ElseIf PercRica > ValoreErrato Then
                    PercRici = 100 - PercRica
                    Tot = 100 * Rica / PercRica
                    Rici = Tot * PercRici / 100
                End If

            ElseIf Rici > ValoreErrato Then
                ' The recirculation flow is paired with a percentage. Example: Rici 300 and
                ' PercRica 70 give PercRici 30, Tot 1000 and Rica 700.
                If PercRici > ValoreErrato Then
                    PercRica = 100 - PercRici
                    Tot = 100 * Rici / PercRici
                    Rica = Tot * PercRica / 100
                ElseIf PercRica > ValoreErrato Then
                    PercRici = 100 - PercRica
                    Tot = 100 * Rici / PercRici
                    Rica = Tot * PercRica / 100
                End If
            Else
                ' Reached when only percentages are supplied without any flow, for example
                ' PercRici 30 alone. A percentage cannot fix an absolute size.
                DatoErrore = _DatoErrore & "Dati assegnati in numero insufficienti"
                Return False
            End If

        Catch ex As Exception

        End Try
        Return True

    End Function

    ''' <summary>
    ''' Clears only the working results and the flag. The supplied inputs are kept, so a later
    ''' CalcolaValoriPortata can rebuild them.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()
        Rici = ValoreErrato
        Rica = ValoreErrato
        Tot = ValoreErrato
        PercRica = ValoreErrato
        PercRici = ValoreErrato
        CalcoloEffettuato = False
    End Sub

    ''' <summary>
    ''' Clears the five flow inputs and then the working results. The specific volumes, fluid type
    ''' and unit code are left as they are.
    ''' </summary>
    Friend Sub Azzeravalori()
        _Ricircolo = ValoreErrato
        _Ricambio = ValoreErrato
        _Totale = ValoreErrato
        _PercRicambio = ValoreErrato
        _PercRicircolo = ValoreErrato
        AzzeraValoriCalcolati()
    End Sub

#End Region


End Class
