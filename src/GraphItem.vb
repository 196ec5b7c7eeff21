' This class is.. you guessed it.. an abstract class (Duh). This makes
' it the base class for the PiePiece and ColorLabel classes as it
' contains a common brush for these objects as well as the abstract
' Draw(..) subroutine, which is used by both.
Public MustInherit Class GraphItem

    ''' <summary>
    ''' The shown Draw methods outline in Pens.Black and never read ColorPen.
    ''' </summary>
    Private _ColorPen As Pen
    Private _ColorBrush As Brush

    ' *=*=*=*=*=*=*=*=*=*=*=*=* Properties *=*=*=*=*=*=*=*=*=*=*=*=*

    Public Property ColorPen() As Pen
        Get
            Return _ColorPen
        End Get
        Set(ByVal value As Pen)
            _ColorPen = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Draw, since GDI+ fill calls throw on a null brush.
    ''' </summary>
    Public Property ColorBrush() As Brush
        Get
            Return _ColorBrush
        End Get
        Set(ByVal value As Brush)
            _ColorBrush = value
        End Set
    End Property

    ' *=*=*=*=*=*=*=*=*=*=*=*=* Methods *=*=*=*=*=*=*=*=*=*=*=*=*=*=*

    ' Draw is not defined here but it must be overridden
    Public MustOverride Sub Draw(ByVal G As Graphics)

End Class

' A class representing a pie piece graph.

Public Class PiePiece
    Inherits GraphItem

    Private _Center As Point
    Private _Radius As Integer
    Private _StartAngle As Single
    Private _EndAngle As Single

    ' *=*=*=*=*=*=*=*=*=*=*=*=* Properties *=*=*=*=*=*=*=*=*=*=*=*=*

    Public Property Center() As Point
        Get
            Return _Center
        End Get
        Set(ByVal value As Point)
            _Center = value
        End Set
    End Property

    Public Property Radius() As Integer
        Get
            Return _Radius
        End Get
        Set(ByVal value As Integer)
            _Radius = value
        End Set
    End Property

    Public Property StartAngle() As Single
        Get
            Return _StartAngle
        End Get
        Set(ByVal value As Single)
            _StartAngle = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the sweep, stored in _EndAngle. It is passed to FillPie as a sweep in degrees,
    ''' measured clockwise from the start angle.
    ''' </summary>
    Public Property SweepAngle() As Single
        Get
            Return _EndAngle
        End Get
        Set(ByVal value As Single)
            _EndAngle = value
        End Set
    End Property

    ' *=*=*=*=*=*=*=*=*=*=*=*=*=* Methods *=*=*=*=*=*=*=*=*=*=*=*=*=*

    Public Sub New(ByVal Center As Point, ByVal Radius As Integer, _
                   ByVal StartAngle As Single, ByVal SweepAngle As Single)

        ' Get some variables
        Me.Center = Center
        Me.Radius = Radius
        Me.StartAngle = StartAngle
        Me.SweepAngle = SweepAngle

    End Sub

    Public Overrides Sub Draw(ByVal G As Graphics)

        ' Create a bounding rectangle for the pie piece
        Dim P As New Point(Center.X - Radius, Center.Y - Radius)
        ' The square around the circle: centre (100, 100) with radius 40 gives the rectangle (60,
        ' 60, 80, 80).
        Dim S As New Size(Radius * 2, Radius * 2)

        ' Fill the pie piece and draw it's border to the
        ' graphics object, G
        G.FillPie(Me.ColorBrush, New Rectangle(P, S), Me.StartAngle, Me.SweepAngle)
        ' The outline is drawn after the fill so the border stays on top.
        G.DrawPie(Pens.Black, New Rectangle(P, S), Me.StartAngle, Me.SweepAngle)

    End Sub

End Class

' A class representing a color with a text label for
' use in the pie piece graph's legend.

Public Class ColorLabel
    Inherits GraphItem

    Private _Text As String
    Private _Location As Point

    ' *=*=*=*=*=*=*=*=*=*=*=*=* Properties *=*=*=*=*=*=*=*=*=*=*=*=*

    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
        End Set
    End Property

    Public Property Location() As Point
        Get
            Return _Location
        End Get
        Set(ByVal value As Point)
            _Location = value
        End Set
    End Property

    ' *=*=*=*=*=*=*=*=*=*=*=*=*=* Methods *=*=*=*=*=*=*=*=*=*=*=*=*=*

    Public Sub New(ByVal Text As String)
        Me.Text = Text
    End Sub

    Public Overrides Sub Draw(ByVal G As Graphics)

        ' Draw the color panel
        G.FillRectangle(Me.ColorBrush, New Rectangle(Me.Location, New Size(20, 10)))
        ' A 20×10 swatch at Location, outlined after filling.
        G.DrawRectangle(Pens.Black, New Rectangle(Me.Location, New Size(20, 10)))

        ' The text starts 30 pixels right of the swatch and 5 up, to line the 12-point text up
        ' with the 10-pixel box.
        Using LabelFont As New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
            G.DrawString(Me.Text, LabelFont, _
                         Brushes.Black, Me.Location.X + 30, Me.Location.Y - 5)
        End Using

    End Sub

End Class
