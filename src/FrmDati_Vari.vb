''' <summary>
''' Shows the air-flow figures held in the shared CAV_PortateAria_Trasformazioni object as labels,
''' filling them when the form loads and again after a reset. Aggiorna_Etichette reads the mass
''' value and point code of three flow objects (total, exchange, recirculation), plus the Tot, Rica
''' and Rici values. It blanks any label whose number is not above the uninitialised marker or whose
''' code is empty. Resetting puts a fresh object into that shared variable, so any later reader of
''' it sees the new one.
''' </summary>
Public Class FrmDati_Vari

    ''' <summary>
    ''' Numbers must be strictly greater than this marker to be shown, so a value equal to
    ''' ValoreErratoP is treated as unset and left blank.
    ''' </summary>
    Private Const _Valore_NonInizializzato As Integer = ValoreErratoP

    Private Sub FrmDati_Vari_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Call Aggiorna_Etichette()
    End Sub

    Private Sub CmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdAzzera_Click(sender As System.Object, e As System.EventArgs) Handles CmdAzzera.Click
        CAV_PortateAria_Trasformazioni = Nothing
        ' The new instance's starting values are what the refresh below then shows or blanks.
        CAV_PortateAria_Trasformazioni = New ClsPortateAria_Trasformazioni
        Call Aggiorna_Etichette()
    End Sub

    Private Sub Aggiorna_Etichette()
        With CAV_PortateAria_Trasformazioni
            ' Valore_Massico(True) is called twice, once to test and once to display, and its
            ' number is turned into label text by implicit conversion.
            If .C_PortataTotale.Valore_Massico(True) > _Valore_NonInizializzato Then
                Me.EtiTot.Text = .C_PortataTotale.Valore_Massico(True)
            Else
                Me.EtiTot.Text = ""
            End If
           
            If .C_PortataRicambio.Valore_Massico(True) > _Valore_NonInizializzato Then
                Me.EtiRica.Text = .C_PortataRicambio.Valore_Massico(True)
            Else
                Me.EtiRica.Text = ""
            End If
            
            If .C_PortataRicircolo.Valore_Massico(True) > _Valore_NonInizializzato Then
                Me.EtiRici.Text = .C_PortataRicircolo.Valore_Massico(True)
            Else
                Me.EtiRici.Text = ""
            End If
            
            If .Tot > _Valore_NonInizializzato Then
                Me.Eti_Tot.Text = .Tot
            Else
                Me.Eti_Tot.Text = ""
            End If
            
            If .Rica > _Valore_NonInizializzato Then
                Me.Eti_Rica.Text = .Rica
            Else
                Me.Eti_Rica.Text = ""
            End If
            
            If .Rici > _Valore_NonInizializzato Then
                Me.Eti_Rici.Text = .Rici
            Else
                Me.Eti_Rici.Text = ""
            End If
                
            ' A string comparison with "" is true for any non-empty code, while a Nothing code
            ' compares equal to "" and so gives a blank label.
            If .C_PortataTotale.CodicePunto > "" Then
                Me.Eti_Tot_Cod.Text = .C_PortataTotale.CodicePunto
            Else
                Me.Eti_Tot_Cod.Text = ""
            End If
            
            If .C_PortataRicambio.CodicePunto > "" Then
                Me.Eti_Rica_Cod.Text = .C_PortataRicambio.CodicePunto
            Else
                Me.Eti_Rica_Cod.Text = ""
            End If
            
            If .C_PortataRicircolo.CodicePunto > "" Then
                Me.Eti_Rici_Cod.Text = .C_PortataRicircolo.CodicePunto
            Else
                Me.Eti_Rici_Cod.Text = ""
            End If

        End With

    End Sub
End Class
