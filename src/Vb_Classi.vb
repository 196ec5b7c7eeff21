' Holds small input classes whose properties keep derived fields in step. Setting a unit code
' looks up a conversion factor, and setting an altitude recomputes pressure from it. The
' chart-limit class differs: its properties only store bounds and pressure, and the derived limits
' are filled in only when CalcolaValori runs, so those properties must be set first. Many chart
' fields start at -2000 (ValoreErrato) until they are assigned.
Option Explicit On
Option Strict On
Option Infer On

Module Vb_Classi

#Region "Dato Errore"
    ''' <summary>
    ''' The getter joins DatoPredefintio, two spaces and _DatoErrore, while the setter replaces only
    ''' _DatoErrore. Reading Valore back therefore never returns exactly the string that was
    ''' assigned.
    ''' </summary>
    Friend Class ClsDatoErrore

        Friend DatoPredefintio As String = "", _DatoErrore As String = "Calcolo Portata "
        Public Property Valore As String
            Get
                Return (DatoPredefintio & "  " & _DatoErrore)
            End Get
            Set(value As String)
                _DatoErrore = value
            End Set
        End Property

    End Class
#End Region

#Region "Dato input Volume Specifico"
    Friend Class ClsVolumeSpecifico

        Friend DatoErrore As String = ""
        Friend CalcoloEffettuato As Boolean
        Private _Valore As Single
        Private _VolumeSpecifico As Single
        Private _CodiceUM As String = "m3/kg"
        Private _CostUM As Single = 1.0F
        Friend Massica As Single = 0.0F, Volumetrica As Single = 0.0F
        ''' <summary>
        ''' The Integer is stored in a Single, which is exact only up to 16,777,216. For example,
        ''' 16,777,217 reads back as 16,777,216.
        ''' </summary>
        Public Property ValoreAssegnato As Integer
            Get
                Return CType(_Valore, Integer)
            End Get
            Set(value As Integer)
                _Valore = value
            End Set
        End Property
        Public Property VolumeSpecifico As Single
            Get
                Return _VolumeSpecifico
            End Get
            Set(value As Single)
                _VolumeSpecifico = value
            End Set
        End Property
        Public Property UnitaMisura As String
            Get
                Return _CodiceUM
            End Get
            Set(value As String)
                _CodiceUM = value
                _CostUM = FattConvVolumeSpecifico(value)
            End Set
        End Property

        ''' <summary>
        ''' Runs the default code through the same lookup the setter uses, so _CostUM is set only by
        ''' FattConvVolumeSpecifico and the 1.0F initializer is overwritten.
        ''' </summary>
        Public Sub New()
            _CostUM = FattConvVolumeSpecifico(_CodiceUM)
        End Sub

        ''' <summary>
        ''' Each factor multiplies a flow value into m3/s. For example, 3600 m3/h × 0.0002778 ≈ 1.0
        ''' m3/s. A code that matches no Case yields 0, and that factor turns every converted value
        ''' into 0.
        ''' </summary>
        Private Function FattConvVolumeSpecifico(ByVal UM As String) As Single
            Select Case UM
                Case "m3/s"
                    Return 1
                Case "m3/h"
                    Return 0.0002778F
                Case "L/s", "dm3/s"
                    Return 0.001F
                Case "cm3/s"
                    Return 0.000001F
                Case "cfm"
                    Return 0.0004719F
                Case "cfh"
                    Return 0.000007865F
                Case "gpm"
                    Return 0.00006309F
                Case "gph"
                    Return 0.000001052F
                Case Else
                    Return 0
            End Select
        End Function
    End Class
#End Region

#Region "Dato input pressione ATMOSFERICA"
    Friend Class ClsPressioneAtmosferica
        Private _Quota As Integer
        Private PressAtm_Quota_0 As Single = 101325.0F
        ''' <summary>
        ''' VB runs field initializers in textual order. PressAtm_Quota_0 is therefore already
        ''' 101325 when this call runs, so Pressione starts at 101325.0. Moving this line above it
        ''' would compute the pressure from 0.
        ''' </summary>
        Friend Pressione As Single = PressioneAtmosferica(0)

        Public Property Quota As Integer
            Get
                Return _Quota
            End Get
            Set(value As Integer)
                _Quota = value
                Pressione = PressioneAtmosferica(value)
            End Set
        End Property

        ''' <summary>
        ''' Pressure falls linearly by 100 Pa for every 8 units of altitude and is rounded to one
        ''' decimal. Quota 800 gives 101325 − 10000 = 91325.0 Pa.
        ''' </summary>
        Private Function PressioneAtmosferica(ByVal Quota As Single) As Single
            'Unita' di misura pressoni Pascal
            Return CSng(Math.Round(PressAtm_Quota_0 - (Quota / 8) * 100, 1))
        End Function

    End Class
#End Region

#Region "DatiLimitiDiagramma"
    Friend Class ClsDatiLimitiDiagramma

        Public ValoreErrato As Integer = -2000
        Friend CodiceDiagramma As String = "02"
        Friend Tipo As String = ""
        Friend Quota As Single = ValoreErrato
        Friend TMin_UR, TMax_UR, UR_Rif, DT, DTU, DV, DVU, DX, DXU, DH, DHU, RapportoB_H As Single
        Friend Tsup As Single = 200.0F, Tinf As Single = -40.0F
        Friend Xsup As Single = 100.0F, Xinf As Single = 0.0F
        Friend X_min_min As Single = 0.0F, X_inf_inf As Single = 0.0F
        Friend T_max_max As Single = 100.0F, T_sup_sup As Single = 500.0F
        Friend PressAtm_0 As Single = 101325.0F
        ''' <summary>
        ''' The properties write these private fields. The same-named Friend fields below are
        ''' separate storage that CalcolaValori partly fills, for example Tmax.
        ''' </summary>
        Private _Tmax As Single, _Tmin As Single, _Xmin As Single = 0.0F, _Xmax As Integer, _PressAtm As Single
        Private Tsup_sup As Single, Tmax_max As Single
        Friend Tmax As Single, Tmin As Single, Xmin As Single = 0.0F, Xmax As Integer, PressAtm As Single
        Friend UR_Tmax_Xmin As Single = ValoreErrato
        Friend UR_Tmax_Xmax As Single = ValoreErrato
        Friend X_Tmax As Single = ValoreErrato
        Friend X_Tmin As Single = ValoreErrato
        Friend T_Xmax As Single = ValoreErrato
        Friend T_Xmin As Single = ValoreErrato

        ''' <summary>
        ''' EffettuaRicalcolo is accepted but unused, so these properties only store and return
        ''' values. Whole numbers round-trip exactly through the Single backing field.
        ''' </summary>
        Public Property TemperaturaMin(Optional EffettuaRicalcolo As Boolean = True) As Integer
            Get
                Return (CInt(_Tmin))
            End Get
            Set(value As Integer)
                _Tmin = value
            End Set
        End Property

        Public Property TemperaturaMax(Optional EffettuaRicalcolo As Boolean = True) As Integer
            Get
                Return (CInt(_Tmax))
            End Get
            Set(value As Integer)
                _Tmax = value
            End Set
        End Property

        Public Property TitoloMin(Optional EffettuaRicalcolo As Boolean = True) As Integer
            Get
                Return (CInt(_Xmin))
            End Get
            Set(value As Integer)
                _Xmin = value
            End Set
        End Property

        Public Property TitoloMax(Optional EffettuaRicalcolo As Boolean = True) As Integer
            Get
                Return (_Xmax)
            End Get
            Set(value As Integer)
                _Xmax = value
            End Set
        End Property

        Public Property PressioneAtmosferica(Optional EffettuaRicalcolo As Boolean = True) As Single
            Get
                Return (_PressAtm)
            End Get
            Set(value As Single)
                _PressAtm = value
            End Set
        End Property

        ''' <summary>
        ''' Resets the step, ratio and reference fields to ValoreErrato, so an unset value reads as
        ''' -2000 rather than zero.
        ''' </summary>
        Public Sub New()
            DT = ValoreErrato
            DTU = ValoreErrato
            DV = ValoreErrato
            DVU = ValoreErrato
            DX = ValoreErrato
            DXU = ValoreErrato
            DH = ValoreErrato
            DHU = ValoreErrato
            RapportoB_H = ValoreErrato
            Quota = ValoreErrato
            TMin_UR = ValoreErrato
            TMax_UR = ValoreErrato
            UR_Rif = ValoreErrato
        End Sub
        ''' <summary>
        ''' Reads only the private fields, so PressioneAtmosferica, TemperaturaMin, TitoloMin and
        ''' TitoloMax must be set beforehand. The title bounds are divided by 1000, so _Xmax 20 is
        ''' passed as 0.02. Tmax must be computed before the two humidity calls, because both use
        ''' it. The function returns True on every path.
        ''' </summary>
        Friend Function CalcolaValori() As Boolean

            X_inf_inf = VbFunzioniPsicrometriche.XtitoloT_Tab(0.0F, 1.0F, _PressAtm, Tinf, 9)
            T_sup_sup = VbFunzioniPsicrometriche.CalcolaTemperatura_Titolo_UR_Tab(Xsup, 1.0F, _PressAtm, 0.0F, 55.0F)
            X_min_min = VbFunzioniPsicrometriche.XtitoloT_Tab(0.0F, 1.0F, _PressAtm, _Tmin, 9)
            Tmax = VbFunzioniPsicrometriche.CalcolaTemperatura_Titolo_UR_Tab(_Xmax / 1000, 1.0F, _PressAtm, 0.0F, 50.0F)
            UR_Tmax_Xmin = VbFunzioniPsicrometriche.CalcolaUmiditaRelativa_Da_Titolo_Temp(_Xmin / 1000, Tmax, _PressAtm)
            UR_Tmax_Xmax = VbFunzioniPsicrometriche.CalcolaUmiditaRelativa_Da_Titolo_Temp(CType(_Xmax / 1000, Single), Tmax, _PressAtm)

            Return True
        End Function
    End Class
#End Region


End Module
