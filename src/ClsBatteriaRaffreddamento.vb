Option Explicit On
Public Class ClsBatteriaRaffreddamento
    Friend FattoreByPass As Single = -2000 'Coefficiente di by pass battera 0-1 0=perfetta 1=scambio nullo
    Friend TemperaturaBatteria As Single = -2000 'temperatura media della batteria Å‡C valide 5<Temp<30Å‡

    ''' <summary>
    ''' Restores the -2000 "not set" sentinel used by both field initializers.
    ''' </summary>
    Friend Sub AzzeraValori()
        Me.FattoreByPass = -2000
        Me.TemperaturaBatteria = -2000
    End Sub
End Class
