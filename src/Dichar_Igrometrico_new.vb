' Models air flows for a single point and for a zone. ClsPortata_Punto takes one flow, either in a
' chosen unit or directly as mass. It scales that flow by the unit object's constant into a unit
' mass or volumetric flow, then derives the other through a specific volume (an explicit value, a
' supplied one or the fluid default). ClsPortateAria_Zona owns three such points (total,
' recirculation, exchange) and fills a missing mass flow from the other two, giving up when all
' three are known but do not add up. The value -2000 marks any quantity as unset or invalid, and a
' point's unit values exist only after CalcolaValoriPortata has run, normally from its setters.
Option Explicit On

Imports System.Math
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Windows.Forms.Design


Public Class ClsPortata_Punto
    Private _DatoErrore As String = "Calcolo Portata "
    Private _DatoErrore_Routine As String = "Calcolo Portata"
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Sentinel for unset or invalid values. Every test written as &gt; ValoreErrato means "has a
    ''' value", so any input at or below -2000 counts as missing. The Single fields below start from
    ''' it, which works because it is declared before them.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000
    Public UMPortata As New ClsUMPortata
    Friend DatoErrore As String = ""
    Friend CodicePunto = ""
    Private _FlagAccettaValoriNegativi As Boolean = False

    Private _CodiceUM As String = ""
    Private _Cost_Trasf_UM_Portata As Single = 1
    Private _Valore_Fornito As Single = ValoreErrato
    Private _Valore_Massico As Single = ValoreErrato
    Private _Volume_Specifico As Single = ValoreErrato

    Private _Volume_SpecificoFornito As Single = ValoreErrato
    ''' <summary>
    ''' Fallback specific volume, used only when neither _Volume_Specifico nor
    ''' _Volume_SpecificoFornito holds a value. Setting TipoFluido replaces it.
    ''' </summary>
    Private _Volume_SpecificoPredefinito As Single = 0.816
    Friend Massica_Unitaria As Single = ValoreErrato
    Friend Volumetrica_Unitaria As Single = ValoreErrato
    Friend NomeUM As String = ""
    Friend UnitaDiMisura As String = ""
    Private _CodiceNumerico As Integer = ValoreErrato
    Private _TipoFluido As String

    Public Property TipoFluido() As String
        Get
            Return _TipoFluido
        End Get
        Set(value As String)
            _TipoFluido = value
            ' An unknown fluid code sets the fallback to -2000, and CalcolaValoriPortata then
            ' skips the mass/volume conversion because it converts only with a positive specific
            ' volume.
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

    ''' <summary>
    ''' Default indexed property holding the flow in the user's unit. Storing a real value voids the
    ''' direct mass value so that only one input is active. The argument chooses whether to
    ''' recompute at once.
    ''' </summary>
    Default Public Property Portata(ByVal EffettuaRicalcolo As Boolean) As Single
        Get
            Return _Valore_Fornito
        End Get

        Set(value As Single)
            _Valore_Fornito = value
            If value > ValoreErrato Then _Valore_Massico = ValoreErrato
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If

        End Set
    End Property
    Public Property Valore_Massico(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Valore_Massico
        End Get

        Set(value As Single)
            _Valore_Massico = value
            ' Mirror of the Portata setter: a direct mass value voids the unit value, so
            ' CalcolaValoriPortata takes it as mass without conversion.
            If value > ValoreErrato Then _Valore_Fornito = ValoreErrato
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If

        End Set
    End Property
    Public Property CodiceUM(Optional EffettuaRicalcolo As Boolean = True) As String
        Get
            Return _CodiceUM
        End Get

        Set(value As String)
            ' Only a changed code refreshes the cached name, flow type and conversion constant
            ' from UMPortata and recomputes. Assigning the same code again does nothing, even when
            ' recalculation is requested.
            If value <> _CodiceUM Then
                _CodiceUM = value
                UMPortata.Codice = value
                NomeUM = UMPortata.Nome
                _TipoPortata = UMPortata.TipoPortata
                _Cost_Trasf_UM_Portata = UMPortata.Cost_Trasf_UM_Portata
                If EffettuaRicalcolo Then
                    CalcoloEffettuato = CalcolaValoriPortata()
                End If

            End If

        End Set
    End Property
    Public Property Volume_Specifico(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Volume_Specifico
        End Get

        Set(value As Single)
            _Volume_Specifico = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If

        End Set
    End Property
    Public Property Volume_SpecificoFornito(Optional EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Volume_SpecificoFornito
        End Get

        Set(value As Single)
            _Volume_SpecificoFornito = value
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaValoriPortata()
            End If

        End Set
    End Property
    Public Property FlagAccettaValoriNegativi() As Boolean
        Get
            Return _FlagAccettaValoriNegativi
        End Get
        Set(value As Boolean)
            _FlagAccettaValoriNegativi = value
        End Set
    End Property


    ''' <summary>
    ''' Turns the unit value back into the user's unit by dividing by the conversion constant,
    ''' choosing mass or volume by flow type. Example: constant 2 and Portata 3 of type M give
    ''' Massica_Unitaria 6 and a result of 3. The Single is returned as text.
    ''' </summary>
    Public ReadOnly Property Valore_Calcolato As String
        Get
            Dim ValCalcolato As Single
            If _TipoPortata = "M" Then
                ValCalcolato = Massica_Unitaria / _Cost_Trasf_UM_Portata
            Else
                ValCalcolato = Volumetrica_Unitaria / _Cost_Trasf_UM_Portata
            End If
            Return ValCalcolato
        End Get
    End Property

    Private _TipoPortata As String = ""
    Public ReadOnly Property TipoPortata As String
        Get
            Return _TipoPortata
        End Get
    End Property

    Public ReadOnly Property Cost_Trasf_UM_Portata As Single
        Get
            Return _Cost_Trasf_UM_Portata
        End Get
    End Property
    Public ReadOnly Property UnitaMisura As String
        Get
            Return NomeUM
        End Get
    End Property
    ''' <summary>
    ''' Multiplies the unit volumetric flow by 3600 seconds per hour. An unset value is scaled as
    ''' well, so -2000 becomes -7200000. The kg/h property below works the same way on the mass
    ''' flow.
    ''' </summary>
    Public ReadOnly Property Valore_m3_h As String
        Get
            Dim Risultato As Single
            Risultato = Volumetrica_Unitaria * 3600
            Return Risultato
        End Get

    End Property

    Public ReadOnly Property Valore_kg_h As String
        Get
            Dim Risultato As Single
            Risultato = Massica_Unitaria * 3600
            Return Risultato
        End Get

    End Property
    ''' <summary>
    ''' Rebuilds Massica_Unitaria and Volumetrica_Unitaria from scratch and returns whether that
    ''' succeeded; the setters store the result in CalcoloEffettuato. Both outputs are reset first,
    ''' so a failed run leaves them at -2000.
    ''' </summary>
    Friend Function CalcolaValoriPortata() As Boolean
        ' Called with the routine name before any new message is added under that same name.
        RimuoveDatoErroreRoutine(_DatoErrore_Routine)
        Massica_Unitaria = ValoreErrato
        Volumetrica_Unitaria = ValoreErrato
        Dim PortataUnitaria As Single
        Dim VolumeSpecificoUsato As Single
        ' Reads the constant straight from UMPortata rather than the copy cached by CodiceUM, and
        ' refreshes the cached flow type the same way.
        PortataUnitaria = UMPortata.Cost_Trasf_UM_Portata
        _TipoPortata = UMPortata.TipoPortata

        '----------------------------
        '---- Controllo congruenza generale  
        '----------------------------

        If _Valore_Fornito = ValoreErrato And _Valore_Massico = ValoreErrato Then
            ' Having no input at all is a silent failure: no error message is recorded.
            Return False
        ElseIf PortataUnitaria < 0 Then
            DatoErrore = _DatoErrore & "Errore nelle unità di misura della portata"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        ElseIf _Valore_Fornito < 0 And _Valore_Massico < 0 And FlagAccettaValoriNegativi = False Then
            ' Each setter voids the other input, so one of the pair is normally -2000. A single
            ' negative input, for example Portata = -5, therefore makes both negative and is
            ' refused unless FlagAccettaValoriNegativi is set.
            DatoErrore = _DatoErrore & "La portata non può essere negativa"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        '----------------------------
        '---- Calcolo Portata Volumetrica e massica unitaria -------
        '----------------------------

        Try
            ' A unit value is scaled by the conversion constant into the mass or volumetric flow
            ' matching the unit type. A direct mass value is taken as mass whatever the unit type.
            ' A blank or any other unit type ends here with an error.
            If _TipoPortata = "M" And _Valore_Fornito > ValoreErrato Then
                Massica_Unitaria = _Valore_Fornito * PortataUnitaria   'Calcolo Portata Massica Unitaria
            ElseIf _TipoPortata = "M" And _Valore_Massico > ValoreErrato Then
                Massica_Unitaria = _Valore_Massico
            ElseIf _TipoPortata = "V" And _Valore_Fornito > ValoreErrato Then
                Volumetrica_Unitaria = _Valore_Fornito * PortataUnitaria   'Calcola Portata Volumetrica Unitaria
            ElseIf _TipoPortata = "V" And _Valore_Massico > ValoreErrato Then
                Massica_Unitaria = _Valore_Massico
            Else
                DatoErrore = _DatoErrore & "Manca il tipo di portata"
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        Catch ex As Exception

        End Try
        ' The specific volume is chosen in priority order: the explicit value, then the supplied
        ' one, then the fluid default.
        VolumeSpecificoUsato = 0

        If _Volume_Specifico > ValoreErrato Then
            VolumeSpecificoUsato = _Volume_Specifico
        ElseIf _Volume_SpecificoFornito > ValoreErrato Then
            VolumeSpecificoUsato = _Volume_SpecificoFornito
        Else
            VolumeSpecificoUsato = _Volume_SpecificoPredefinito
        End If

        ' Mass wins when both exist: volume = mass × specific volume, otherwise mass = volume /
        ' specific volume. Example: mass 6 with the air default 0.816 gives volume 4.896. A
        ' non-positive specific volume skips this step yet still returns True, leaving the other
        ' quantity at -2000.
        If VolumeSpecificoUsato > 0 Then
            If Massica_Unitaria > ValoreErrato Then
                Volumetrica_Unitaria = Massica_Unitaria * VolumeSpecificoUsato
            ElseIf Volumetrica_Unitaria > ValoreErrato Then
                Massica_Unitaria = Volumetrica_Unitaria / VolumeSpecificoUsato
            Else
                ' Reached only when neither unit value was filled in above.
                MsgBox("Colume Specifico non definot", vbCritical, "Calcolo Portata")
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Clears only the derived values. Inputs, unit and fluid stay, so a later CalcolaValoriPortata
    ''' can rebuild them.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()
        Me.Massica_Unitaria = ValoreErrato
        Me.Volumetrica_Unitaria = ValoreErrato
        Me.CalcoloEffettuato = False


    End Sub
    ''' <summary>
    ''' Clears the point code, all inputs and the derived values, but keeps the unit code, its
    ''' cached data and the fluid type.
    ''' </summary>
    Friend Sub Azzeravalori()
        Me.CodicePunto = ""
        Me._Valore_Fornito = ValoreErrato
        Me._Valore_Massico = ValoreErrato
        Me._Volume_Specifico = ValoreErrato
        Me._Volume_SpecificoFornito = ValoreErrato
        Me.AzzeraValoriCalcolati()
    End Sub

End Class
''' <summary>
''' Tot, Rici and Rica are rebuilt on every read from the mass flows of the three points, so those
''' points must already have been calculated.
''' </summary>
Public Class ClsPortateAria_Zona
    Friend ValoreErrato As Integer = -2000
    Friend DatoErrore As String = ""
    Private _DatoErrore As String = "Calcolo Portate "
    Private _DatoErrore_Routine As String = "Calcolo Portate"

    Public UMPortata As New ClsUMPortata
    Friend CalcoloEffettuato As Boolean = False

    Private _Tot As Single = ValoreErrato
    Private _Rici As Single = ValoreErrato
    Private _Rica As Single = ValoreErrato
    Private _PercRicambio As Single = ValoreErrato
    Private _PercRicircolo As Single = ValoreErrato
    Friend C_Ricircolo As New ClsPortata_Punto
    Friend C_Ricambio As New ClsPortata_Punto
    Friend C_Totale As New ClsPortata_Punto



    ''' <summary>
    ''' Puts every point in the "kgs" unit. The recalculation each assignment triggers returns False
    ''' at once because no flow has been set yet.
    ''' </summary>
    Public Sub New()
        C_Ricircolo.CodiceUM = "kgs"
        C_Ricambio.CodiceUM = "kgs"
        C_Totale.CodiceUM = "kgs"
    End Sub

    Public ReadOnly Property Tot As Single
        Get
            AggiornaValoriTot()
            Return _Tot

        End Get
    End Property

    Public ReadOnly Property Rici As Single
        Get
            AggiornaValoriRici()
            Return _Rici
        End Get
    End Property
    Public ReadOnly Property Rica As Single

        Get
            AggiornaValoriRica()
            Return _Rica
        End Get
    End Property
    ''' <summary>
    ''' Share of recirculation in the total as a percentage, with the ratio rounded to four decimals
    ''' before scaling: Rici 1 and Tot 3 give 0.3333, then 33.33. A zero or unknown total returns
    ''' -2000.
    ''' </summary>
    Public ReadOnly Property Perc_Rici As Single
        Get
            AggiornaValoriTot()
            AggiornaValoriRici()
            If _Rici = ValoreErrato Or _Tot = ValoreErrato Or _Tot = 0 Then
                Return ValoreErrato
            Else
                Return Round(_Rici / _Tot, 4) * 100
            End If

        End Get
    End Property
    Public ReadOnly Property Perc_Rica As Single
        Get
            AggiornaValoriTot()
            AggiornaValoriRica()
            If _Rica = ValoreErrato Or _Tot = ValoreErrato Or _Tot = 0 Then
                Return ValoreErrato
            Else
                Return Round(_Rica / _Tot, 4) * 100
            End If

        End Get

    End Property
    Private Sub AggiornaValoriTot()
        ' When the three points disagree, the check has already set the field to -2000, so the
        ' read returns that.
        If ControllaCongruenzaValori(_Tot) = False Then
            Exit Sub
        End If

        _Tot = ValoreErrato
        ' The total is the total point's own mass flow, or else exchange plus recirculation when
        ' both are known. A negative result counts as unset.
        If C_Totale.Massica_Unitaria > ValoreErrato Then
            _Tot = C_Totale.Massica_Unitaria
        Else
            If C_Ricambio.Massica_Unitaria > ValoreErrato And C_Ricircolo.Massica_Unitaria > ValoreErrato Then
                _Tot = C_Ricambio.Massica_Unitaria + C_Ricircolo.Massica_Unitaria
            End If
        End If

        If _Tot < 0 Then
            _Tot = ValoreErrato
        End If

    End Sub
    Private Sub AggiornaValoriRica()
        If ControllaCongruenzaValori(_Rica) = False Then
            Exit Sub
        End If
        _Rica = ValoreErrato
        ' Exchange is its own point's mass flow, or else total minus recirculation. For example,
        ' total 5 and recirculation 7 give -2, which becomes -2000.
        If C_Ricambio.Massica_Unitaria > ValoreErrato Then
            _Rica = C_Ricambio.Massica_Unitaria
        Else
            If C_Totale.Massica_Unitaria > ValoreErrato And C_Ricircolo.Massica_Unitaria > ValoreErrato Then
                _Rica = C_Totale.Massica_Unitaria - C_Ricircolo.Massica_Unitaria
            End If
        End If

        If _Rica < 0 Then
            _Rica = ValoreErrato
        End If
    End Sub
    Private Sub AggiornaValoriRici()
        If ControllaCongruenzaValori(_Rici) = False Then
            Exit Sub
        End If

        _Rici = ValoreErrato
        ' Same rule for recirculation: its own value, or else total minus exchange.
        If C_Ricircolo.Massica_Unitaria > ValoreErrato Then
            _Rici = C_Ricircolo.Massica_Unitaria
        Else
            If C_Totale.Massica_Unitaria > ValoreErrato And C_Ricambio.Massica_Unitaria > ValoreErrato Then
                _Rici = C_Totale.Massica_Unitaria - C_Ricambio.Massica_Unitaria
            End If
        End If

        If _Rici < 0 Then
            _Rici = ValoreErrato
        End If

    End Sub

    ''' <summary>
    ''' Applies only when all three mass flows are known. If the total differs from exchange plus
    ''' recirculation at two decimals (for example 5.00 against 2.00 + 2.99), the ByRef field is
    ''' forced to -2000 and False stops the update. With any point missing it returns True.
    ''' </summary>
    Private Function ControllaCongruenzaValori(ByRef _Valore As Single) As Boolean
        If C_Totale.Massica_Unitaria > ValoreErrato And
            C_Ricambio.Massica_Unitaria > ValoreErrato And
            C_Ricircolo.Massica_Unitaria > ValoreErrato Then

            If Round(C_Totale.Massica_Unitaria, 2) <> Round(C_Ricambio.Massica_Unitaria + C_Ricircolo.Massica_Unitaria, 2) Then
                _Valore = ValoreErrato
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears all three points. The zone's own cached fields are rebuilt on the next read.
    ''' </summary>
    Friend Sub AzzeraValori()
        C_Ricircolo.Azzeravalori()
        C_Ricambio.Azzeravalori()
        C_Totale.Azzeravalori()
    End Sub

End Class
