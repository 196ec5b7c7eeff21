''' <summary>
''' Derives latent heat, sensible heat, total heat and the thermal factor (sensible over total) from
''' whichever pair of them is supplied, with ValoreErrato (-2000) marking a value as not supplied.
''' Inputs go through the four properties into private backing fields, and the getters return those
''' same inputs. The derived results are rounded to two decimals and land in the Friend fields
''' Q_Lat, Q_Sens, Q_Tot and Fat_Termico. Only setting CaloreTotale with EffettuaRicalcolo left True
''' runs CalcolaValoriFattore, so callers call AzzeraValori, set the other inputs, then set
''' CaloreTotale last. A failed run leaves a message in DatoErrore and CalcoloEffettuato False.
''' </summary>
<System.Reflection.DefaultMember("CaloreTotale")>
Public Class ClsFattoreTermico
    Public Sub New()
        MyBase.New()
    End Sub
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Every check compares with &gt; ValoreErrato, so any value above -2000, including 0, counts
    ''' as supplied.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000
    ''' <summary>
    ''' The setter only stores the input and ignores EffettuaRicalcolo; the same holds for
    ''' CaloreSensibile and FattoreTermico.
    ''' </summary>
    Public Property CaloreLatente(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q_Lat
        End Get
        Set(ByVal value As Single)
            _Q_Lat = value
        End Set
    End Property
    Public Property CaloreSensibile(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q_Sens
        End Get
        Set(ByVal value As Single)
            _Q_Sens = value
        End Set
    End Property
    Public Property CaloreTotale(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q_Tot
        End Get
        Set(ByVal value As Single)
            _Q_Tot = value
            If EffettuaRicalcolo Then
                ' CalcoloEffettuato holds the outcome of the last run; setting with
                ' EffettuaRicalcolo False stores the value but keeps the previous flag and
                ' results.
                CalcoloEffettuato = CalcolaValoriFattore()
            End If
        End Set
    End Property
    Public Property FattoreTermico(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Fat_Termico
        End Get
        Set(ByVal value As Single)
            _Fat_Termico = value
        End Set
    End Property
    ''' <summary>
    ''' These start at 0, not ValoreErrato, so until AzzeraValori runs every input never set still
    ''' counts as supplied.
    ''' </summary>
    Private _Q_Lat As Single
    Private _Q_Sens As Single
    Private _Q_Tot As Single
    Private _Fat_Termico As Single

    ''' <summary>
    ''' ValoreErrato is declared above, so these initializers read -2000.
    ''' </summary>
    Friend Q_Lat As Single = ValoreErrato
    Friend Q_Sens As Single = ValoreErrato
    Friend Q_Tot As Single = ValoreErrato
    Friend Fat_Termico As Single = ValoreErrato

    Private Function CalcolaValoriFattore() As Boolean
        ' All outputs are reset first, so a failed run never leaves results from an earlier call.
        DatoErrore = ""
        Q_Lat = ValoreErrato
        Q_Sens = ValoreErrato
        Q_Tot = ValoreErrato
        Fat_Termico = ValoreErrato
        ' Each supplied input, taken in this order, is range-checked. Heats must lie in
        ' 0..10000 and the factor in 0..100.
        If _Q_Lat > ValoreErrato Then
            If _Q_Lat < 0 Or _Q_Lat > 10000 Then
                DatoErrore = "Errore: Il calore latente sembra errato"
                Return False
            End If
        End If
        If _Q_Sens > ValoreErrato Then
            If _Q_Sens < 0 Or _Q_Sens > 10000 Then
                DatoErrore = "Errore: Il calore sensibile sembra errato"
                Return False
            End If
        End If
        If _Q_Tot > ValoreErrato Then
            If _Q_Tot < 0 Or _Q_Tot > 10000 Then
                DatoErrore = "Errore: Il calore totale sembra errato"
                Return False
            End If

        End If
        If _Fat_Termico > ValoreErrato Then
            If _Fat_Termico < 0 Or _Fat_Termico > 100 Then
                DatoErrore = "Errore: IL fattore termico sembra errato"
                Return False
            End If

        End If
        ' Inputs are used by priority: the factor first, then latent, sensible and total heat.
        ' Once a branch matches, inputs of lower priority are ignored; for example, with the
        ' factor and total given, a supplied latent heat plays no part.
        If _Fat_Termico > ValoreErrato Then
            Fat_Termico = Math.Round(_Fat_Termico, 2)
            If _Q_Tot > ValoreErrato Then
                Q_Tot = Math.Round(_Q_Tot, 2)
                ' Example: a total of 1000 and a factor of 0.6 give sensible 600 and latent 400.
                Q_Sens = Math.Round(Q_Tot * Fat_Termico, 2)
                Q_Lat = Math.Round(Q_Tot - Q_Sens, 2)
            ElseIf _Q_Lat > ValoreErrato Then
                ' A factor of 1 would make the divisor 1 - Fat_Termico zero. Example: latent 400
                ' and factor 0.6 give total 400 / 0.4 = 1000 and sensible 600.
                If Fat_Termico = 1 Then
                    DatoErrore = "Errore nei dati inseriti Calore Latente"
                    Return False
                End If
                Q_Lat = Math.Round(_Q_Lat, 2)
                Q_Tot = Math.Round(Q_Lat / (1 - Fat_Termico), 2)
                Q_Sens = Math.Round(Q_Tot - Q_Lat, 2)
            ElseIf _Q_Sens > ValoreErrato Then
                Q_Sens = Math.Round(_Q_Sens, 2)
                Q_Tot = Math.Round(Q_Sens / Fat_Termico, 2)
                Q_Lat = Math.Round(Q_Tot - Q_Sens, 2)
            Else
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False
            End If
        ElseIf _Q_Lat > ValoreErrato Then
            Q_Lat = Math.Round(_Q_Lat, 2)
            If _Q_Sens > ValoreErrato Then
                Q_Sens = Math.Round(_Q_Sens, 2)
                Q_Tot = Math.Round(Q_Lat + Q_Sens, 2)
                ' Example: latent 400 and sensible 600 give total 1000 and factor 600 / 1000 =
                ' 0.6.
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            ElseIf _Q_Tot > ValoreErrato Then
                Q_Tot = Math.Round(_Q_Tot, 2)
                Q_Sens = Math.Round(Q_Tot - Q_Lat, 2)
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            Else
                DatoErrore = "Errore nei dati inseriti Calore Latente"
                Return False
            End If
        ElseIf _Q_Sens > ValoreErrato Then
            Q_Sens = _Q_Sens
            If _Q_Lat > ValoreErrato Then
                Q_Lat = Math.Round(_Q_Lat, 2)
                Q_Sens = Math.Round(Q_Tot - Q_Lat, 2)
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            ElseIf _Q_Tot > ValoreErrato Then
                Q_Tot = Math.Round(_Q_Tot, 2)
                Q_Lat = Math.Round(Q_Tot - Q_Sens, 2)
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            Else
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False
            End If

        ElseIf _Q_Tot > ValoreErrato Then
            Q_Tot = _Q_Tot
            If _Q_Lat > ValoreErrato Then
                Q_Lat = Math.Round(_Q_Lat, 2)
                Q_Sens = Math.Round(Q_Tot - Q_Lat, 2)
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            ElseIf _Q_Sens > ValoreErrato Then
                Q_Sens = Math.Round(_Q_Sens, 2)
                Q_Tot = Math.Round(Q_Lat + Q_Sens, 2)
                Fat_Termico = Math.Round(Q_Sens / Q_Tot, 2)
            Else
                DatoErrore = "Errore nei dati inseriti Calore Sensibile "
                Return False
            End If
        Else
            DatoErrore = "Errore nei dati inseriti"
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Marks every input and result as not supplied and clears CalcoloEffettuato, but leaves
    ''' DatoErrore as it is.
    ''' </summary>
    Friend Sub AzzeraValori()
        _Fat_Termico = ValoreErrato
        _Q_Lat = ValoreErrato
        _Q_Tot = ValoreErrato
        _Q_Sens = ValoreErrato
        Fat_Termico = ValoreErrato
        Q_Lat = ValoreErrato
        Q_Tot = ValoreErrato
        Q_Sens = ValoreErrato
        CalcoloEffettuato = False
    End Sub


End Class
