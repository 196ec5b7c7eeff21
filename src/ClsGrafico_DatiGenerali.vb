''' <summary>
''' Holds the drawing state shared by the diagram code: the target Graphics, zoom values, layout
''' measures, fonts and a set of preconfigured pens. The constructor copies the Tratto widths into
''' the pens only once, so changing a Tratto field later does not change any pen. TrovaDimGrafico
''' works out the largest area of a given base-to-height ratio that fits inside a maximum box, and
''' returns it through ByRef outputs.
''' </summary>
Public Class ClsGrafico_DatiGenerali
    '****************** PARTE GRAFICA DEL DIAGRAMMA *******************
    Friend GraficoInMemoria As Graphics

    'Dichiarazioni variabili dimensioni reali
    Friend Flag_ZOOM As Single = 1.0 'Indica il rapporto di zoom
    Friend Flag_zoomX As Integer = 0
    Friend Flag_zoomy As Integer = 0

    Friend RegPunti() As Region

    'Dati generali Diagramma
    Friend Structure TipoDati_Diagramma
        Dim AltezzaTotale As Integer
        Dim BaseTotale As Integer
        Dim AltezzaDiagramma As Integer
        Dim BaseDiagramma As Integer
        Dim MargineSuperiore As Integer
        Dim MargineSinistro As Integer
        Dim B0 As Integer
        Dim H0 As Integer
        Dim DeltaX As Integer
        Dim DeltaY As Integer

        Dim Font01 As Font
        Dim Font02 As Font
        Dim Font03 As Font
        Dim Font04 As Font
        Dim Font05 As Font
        Dim kL As Single
    End Structure
    ''' <summary>
    ''' A structure held in a field, so its members can be assigned directly through Dati_Diagramma;
    ''' a copy taken into a local variable would not write back.
    ''' </summary>
    Friend Dati_Diagramma As New TipoDati_Diagramma

    Friend _Posizione As String = "DisegnaDiagramma"
    Friend _Rett As Rectangle

    'Oggetti grafici
    Friend FormatoStringa As New StringFormat 'Inizializzazione oggetto per ruotare le scritte

    ''' <summary>
    ''' These fonts are declared without a type, so they are held as Object and need late binding
    ''' wherever they are used.
    ''' </summary>
    Friend Font07 = New Font("Microsoft Sans Serif", 7.0)
    Friend Font08 = New Font("Microsoft Sans Serif", 8.0)
    Friend Font09 = New Font("Microsoft Sans Serif", 9.0)
    Friend Font10 = New Font("Microsoft Sans Serif", 10.0)

    Friend Font08B = New Font("Microsoft Sans Serif", 8.0, FontStyle.Bold)
    Friend Font09B = New Font("Microsoft Sans Serif", 9.0, FontStyle.Bold)
    Friend Font10B = New Font("Microsoft Sans Serif", 10.0, FontStyle.Bold)
    Friend Font11I = New Font("Microsoft Sans Serif", 11.0, FontStyle.Italic)

    Friend Tratto1 As Single
    Friend Tratto2 As Single
    Friend Tratto3 As Single
    Friend TRatto4 As Single
    Friend Tratto5 As Single

    ''' <summary>
    ''' Alternating dash and gap lengths shared by the four dashed pens; GDI+ scales these lengths
    ''' by the pen width.
    ''' </summary>
    Friend DimensioniTratteggio() As Single = {7, 4, 7, 4}

    Friend PennaBlu As New Pen(Color.Blue, 2)
    Friend PennaBlu2 As New Pen(Color.Blue, 0)
    Friend PennaBlu3 As New Pen(Color.Blue, 0)

    Friend PennaRossa As New Pen(Color.Red, 0)
    Friend PennaRossa2 As New Pen(Color.Red, 0)
    Friend PennaVerde1 As New Pen(Color.DarkGreen, 0)
    Friend PennaVerde2 As New Pen(Color.DarkGreen, 0)

    Friend PennaNera1 As New Pen(Color.Black, 1)
    Friend PennaNera2 As New Pen(Color.Black, 1)
    Friend PennaNera3 As New Pen(Color.Black, 0)

    Friend PennaNeraTratt As New Pen(Color.Black, 1)
    Friend PennaNera2Tratt As New Pen(Color.Black, 1)
    Friend PennaRossaTratt As New Pen(Color.Red, 1)
    Friend PennaBluTratt As New Pen(Color.Blue, 1)

    Public Sub New()
        '--------------------------------
        'Attribuzione spessore alle penne
        '--------------------------------
        PennaBlu.Width = 0.5
        ' The Tratto fields have no initializer and nothing sets them before this point, so these
        ' widths are 0, which GDI+ draws as a one-pixel line.
        PennaBlu2.Width = Tratto2
        PennaBlu3.Width = Tratto3

        PennaRossa.Width = Tratto1
        PennaRossa2.Width = Tratto2

        PennaVerde1.Width = Tratto1
        PennaVerde2.Width = Tratto2

        PennaNera1.Width = Tratto1
        PennaNera2.Width = Tratto2
        PennaNera3.Width = Tratto3

        PennaNeraTratt.DashPattern = DimensioniTratteggio
        PennaNera2Tratt.DashPattern = DimensioniTratteggio

        PennaRossaTratt.Width = Tratto2
        PennaRossaTratt.DashPattern = DimensioniTratteggio

        PennaBluTratt.Width = Tratto1
        PennaBluTratt.DashPattern = DimensioniTratteggio

    End Sub

    ''' <summary>
    ''' Keeps the ratio RapportoB_H and fills either the whole base or the whole height; returns
    ''' True with the size in _Base and _Altezza, or False.
    ''' </summary>
    Friend Function TrovaDimGrafico(ByVal BaseMax As Integer, ByVal AltezzaMax As Integer, ByVal RapportoB_H As Single, ByRef _Base As Integer, ByRef _Altezza As Integer) As Boolean
        'Determina l'area occupata dal diagramma
        Try
            'Ipotesi base piu' grande
            'Traduco dall'altezza alla base Grazie alla propiorzionalita'
            'Calcolo qual'e' la base calcolata
            Dim appoB, appoH As Integer
            ' Example with BaseMax 800, AltezzaMax 600 and ratio 2: appoB = 1200 and appoH = 400.
            appoB = Math.Floor(AltezzaMax * RapportoB_H)
            'Traduco dalla base all'altezza Grazie alla propiorzionalita'
            appoH = Math.Floor(BaseMax / RapportoB_H)
            'Verifico
            If appoH <= AltezzaMax Then 'Ipotesi valida la figura inserita in quadro verticale
                _Altezza = appoH
                _Base = BaseMax
            ElseIf appoB <= BaseMax Then 'Ipotesi valida la figura inserita in quadro orizzontale
                _Altezza = AltezzaMax
                _Base = appoB
            Else
                ' -1 in both outputs marks that neither fit was possible.
                _Altezza = -1
                _Base = -1
                Return False
            End If
            Return True
        Catch ex As Exception
            ' A zero ratio makes BaseMax / RapportoB_H infinite, and converting that to Integer
            ' throws. The code then ends here, shows the error and returns False with the outputs
            ' left unchanged.
            VBFunzioniGenerali.MostraErrore(ex, "Ridimensiona quadro", "")
        End Try
        Return False
    End Function


End Class
