''' <summary>
''' Holds drawing settings for one line: stroke, dash size, style code ("V" continuous), colour and
''' pen.
''' </summary>
Public Class ClsLineaTrasformazione
    'inserito il 28/09/2012
    Friend Tratto As Single
    Friend DimensioniTratteggio As Single = 4
    Friend TipoGraf As String = "V"
    '"V" = continui
    Friend ColoreLinea As Color

    Friend PennaLinea As New Pen(ColoreLinea, 0.0)

    Public Sub New()
    End Sub


End Class
