' Computes the largest drawing area that fits inside a maximum base and height while keeping a
' given base-to-height ratio. TovaDimGrafico writes the fitted size into _Base and _Altezza, which
' the read-only Base and Altezza properties return. A value of -1 in both marks a failed fit.
Imports System.Drawing
Public Class ClsDatiDiagramma

    '*** Classe che gestisce il grafico del diagramma psicrometrico
    Private PriAltezzaDiagramma As Integer
    Private PriBaseDiagramma As Integer
    Private PriMargineSuperiore As Integer
    Private PriMargineSinistro As Integer
    Private Font01 As Font
    Private Font02 As Font
    Private Font03 As Font

    Private _BaseMax As Integer
    Private _AltezzaMax As Integer

    Private _RapportoB_H As Single

    ''' <summary>
    ''' These are held as Object and converted with CInt on read, so before any fit they are Nothing
    ''' and Base and Altezza read as 0.
    ''' </summary>
    Private _Base, _Altezza As Object

    Public Property AltezzaTotale As Integer
    Public Property BaseTotale As Integer

    Private kL As Single


    Public Sub New()

    End Sub

    Public Property BaseMax As Integer
        Set(ByVal value As Integer)
            Me._BaseMax = value
        End Set
        Get
            Return Me._BaseMax
        End Get
    End Property

    Public Property AltezzaMax As Integer
        Set(ByVal value As Integer)
            Me._AltezzaMax = value
        End Set
        Get
            Return Me._AltezzaMax
        End Get
    End Property

    ''' <summary>
    ''' The ratio is stored as Single but exposed as Integer, so only whole ratios pass through this
    ''' property and the getter rounds with CInt.
    ''' </summary>
    Public Property RapportoB_H As Integer
        Set(ByVal value As Integer)
            Me._RapportoB_H = value
        End Set
        Get
            Return CInt(Me._RapportoB_H)
        End Get
    End Property

    Public ReadOnly Property Base As Integer
        Get
            Return CInt(Me._Base)
        End Get
    End Property

    Public ReadOnly Property Altezza As Integer
        Get
            Return CInt(Me._Altezza)
        End Get
    End Property

    ''' <summary>
    ''' Tries full width first and falls back to full height. The result goes to _Base and _Altezza,
    ''' not to the ByRef arguments.
    ''' </summary>
    Private Function TovaDimGrafico(ByVal BaseMax As Integer, ByVal AltezzaMax As Integer, ByVal RapportoB_H As Single, ByRef Base As Integer, ByRef Altezza As Integer) As Boolean

        Dim Risultato As Boolean = False

        Try
            ' Example: BaseMax 800, AltezzaMax 600 and ratio 1.5 give Base_Max_H 900 and
            ' Altezza_Max_B 533; 533 fits, so the area is 800 by 533. With ratio 1 the values are
            ' 600 and 800, so the second branch gives 600 by 600.
            Dim Base_Max_H As Integer = CInt(Math.Floor(RapportoB_H * AltezzaMax))
            Dim Altezza_Max_B As Integer = CInt(Math.Floor(BaseMax / RapportoB_H))

            If Altezza_Max_B <= AltezzaMax Then
                Me._Altezza = Altezza_Max_B
                Me._Base = BaseMax
            ElseIf Base_Max_H <= BaseMax Then
                Me._Altezza = AltezzaMax
                Me._Base = Base_Max_H
            Else
                Me._Altezza = -1
                Me._Base = -1
                Risultato = False
                Return Risultato
            End If
        Catch ex As Exception
            ' A zero ratio makes the division infinite, so CInt throws and the result is False.
            Call VBFunzioniGenerali.MostraErrore(ex, "Ridimensiona quadro", "")
            Risultato = False
            Return Risultato

        End Try
        Risultato = True
        Return Risultato

    End Function
End Class
