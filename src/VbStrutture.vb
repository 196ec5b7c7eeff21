' Declares the value types that the chart code shares: two module-level chart-limit records, a
' native-layout point, coefficient sets, per-point values, drawing geometry with fonts, and screen
' size. Only the point has a constructor. In every other structure each field starts at its type
' default until other code assigns it. Because all of these are Structures, assigning one to a
' variable copies the whole record, and reference fields such as strings and fonts are copied as
' references.
Imports System.Drawing
Imports System.Runtime.InteropServices

Module VbStrutture

    ''' <summary>
    ''' These two fields are independent instances of the same record. Reading either into a local
    ''' gives a copy, so a change persists only if it is written back to the field.
    ''' </summary>
    Friend DatiLimitiDiagramma As TipoDatiLimitiDiagramma
    Friend DatiLimitiDiagrammaCo As TipoDatiLimitiDiagramma

    ''' <summary>
    ''' Sequential layout fixes the memory order as X then Y, each a 32-bit Integer. The fields are
    ''' Private, so the constructor is the only way code outside the structure can give them values.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Structure MyPoints
        Private X As Integer
        Private Y As Integer
        Public Sub New(_x As Integer, _y As Integer)
            X = _x
            Y = _y
        End Sub
    End Structure

    Friend Structure TipoCoefficienti
        Public Tmin As Single
        Public Tmax As Single
        Public A As Double
        Public B As Double
        Public C As Double
        Public D As Double
        Public E As Double
        Public F As Double
    End Structure

    ''' <summary>
    ''' In a default instance Etichetta is Nothing rather than a string, and every numeric field is
    ''' zero.
    ''' </summary>
    Friend Structure TipoValoriPunto
        Public Etichetta As String
        Public Quota As Integer
        Public PresAtm As Single

        Public Titolo As Single
        Public Temperatura As Single
        Public TBU As Single
        Public entalpia As Single
        Public UR As Single
        Public Td_x As Single

        Public Vd As Single
        Public T_sa As Single
        Public T_ds As Single
        Public T_ru As Single
        Public PvSat As Single
        Public Pv As Single

        Public H_TBU As Single


    End Structure

#Region "Strutture Generali"

    ''' <summary>
    ''' Font is a reference type, so copies of this structure share the same five Font objects.
    ''' Disposing a font through one copy affects all of them.
    ''' </summary>
    Friend Structure TipoDatiDiagramma
        Public AltezzaTotale As Integer
        Public BaseTotale As Integer
        Public AltezzaDiagramma As Integer
        Public BaseDiagramma As Integer
        Public MargineSuperiore As Integer
        Public MargineSinistro As Integer
        Public B0 As Integer
        Public H0 As Integer
        Public DeltaX As Integer
        Public DeltaY As Integer
        Public Font01 As Font
        Public Font02 As Font
        Public Font03 As Font
        Public Font04 As Font
        Public Font05 As Font
        Public kL As Single
    End Structure

    Public Structure TipoDatiSchermo
        Public RisoluzioneX As Integer
        Public RisoluzioneY As Integer
    End Structure

    ''' <summary>
    ''' Xmin is Single but Xmax is Integer, matching ClsDatiLimitiDiagramma, where the Integer Xmax
    ''' is divided by 1000 before use.
    ''' </summary>
    Friend Structure TipoDatiLimitiDiagramma
        Public CodiceDiagramma As String
        Public Quota As Single
        Public Tmin As Integer
        Public Tmax As Integer
        Public Xmin As Single
        Public Xmax As Integer
        Public T_Rif As Single
        Public URRif As Single
        Public DX As Single
        Public DH As Single
        Public DV As Single
        Public DT As Single
        Public DXU As Single
        Public DHU As Single
        Public DVU As Single
        Public DTU As Single
        Public RapportoB_H As Single
        Public Patm As Single
        Public Tmin_UR As Integer
        Public Tmax_UR As Integer
        Public Vmin As Single
        Public Vmax As Single
        Public H_Tmin_Xmin As Single
        Public H_Tmax_Xmax As Single
        Public H_Tmax_Xmin As Single
        Public HMaxX As Single
        Public HMinX As Single
        Public DHXmin As Single
        Public URMin As Single
        Public URMax As Single
        Public UR_Tmax_Xmax As Single
        Public X_puntoA As Single
        Public H_PuntoA As Single
        Public X_puntoB As Single
        Public H_PuntoB As Single
        Public X_puntoC As Single
        Public H_PuntoC As Single
        Public X_PuntoD As Single
        Public H_PuntoD As Single
        Public TipoDiagramma As Integer
    End Structure

#End Region

End Module
