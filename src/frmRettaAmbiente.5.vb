' Fills the calculation-data table with the nine input combinations for the REAM transformation,
' and sets the Punto1 lock checkbox from Punto1's linked parameter.
Imports VB = Microsoft.VisualBasic
Imports DiagrammaPsicrometrico.FunzioniGrafiche
Partial Public Class frmRettaAmbiente
	Inherits System.Windows.Forms.Form

#Region "ClassVariables"
#End Region

#Region "Carica Controlli"

	Private Sub CaricaDati_Calcolo()
		Try
			' These two arrays are parallel: code i is paired with the label at Output(i), so both
			' must keep the same length and order.
			Dim CodiciCategoria() As String = {"CkT2_PrA_PtT", "CkT2_PtL_PtS", "CkP1_PA", "CkP2_PrA", "CkP2_Pt", _
												"CkU2_PtL_PtS", "CkX2_PtL_PtS", "CkX2_PrA_PtT", "CkPrA_PS_TL"}
			Dim Output() As String = {"Temp T2, Portata Aria, Pot. Totale", "Temp T2, Pot. Latente, Pot. Sensibile", "Punto1 e Portata Aria", _
										 "Punto P2, Portata Aria", "Punto P2, Potenza Totale ", "Um.Rel. UR2, Pot. Latente, Pot. Sensibile", _
										 "Titolo X2, Pot. Latente, Pot. Sensibile", "Titolo X2, Portata Aria, Pot. Totale", "Port. Aria, Pot. Latente, Pot. Sensibile"}
			Try
				For i As Integer = 0 To CodiciCategoria.Count - 1
					Dim row As DataRow = _Tabella_Dati_Calcolo.NewRow()
					With row
						.Item("CodiceTipoTrasformazione") = "REAM"
						.Item("Dato") = Output(i)
						.Item("Codice") = CodiciCategoria(i)
						' Posizione is 1-based, so the first code gets 1 and the ninth gets 9.
						.Item("Posizione") = i + 1
					End With
					_Tabella_Dati_Calcolo.Rows.Add(row)
				Next
			Catch ex As Exception
				MostraErrore(ex, "Carica dati Retta Smbiente ", "")
			End Try
		Catch ex As Exception
			MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")
		End Try
	End Sub

#End Region

	Friend Sub AggiornaParametriBloccati()
		' Only the exact value "TU" checks the box; any other value clears it.
		If C_RettaAmbiente.Punto1.ParametroCollegato = "TU" Then
			CkBloccatoPunto1.Checked = True
		Else
			CkBloccatoPunto1.Checked = False
		End If
	End Sub


End Class
