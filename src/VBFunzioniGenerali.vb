' Shared helpers for the rest of the program: they detect the decimal separator, convert between
' millimetres and hundredths of an inch, update status text, show error dialogs, limit how many
' copies can start, compute line and axis-interval values, format labels and set drawing flags on
' rows of the shared calculation dataset. Most routines read or write state held on
' VbAvvioPsicrometrico (separator codes, screen size, the DsCalcoli dataset, the application name)
' or on forms such as MdiInizio and FrmGrafico, so those must be set up first. Most failures are
' caught and shown through MostraErrore, and the function then returns False so the caller can
' carry on.
Imports System
Imports System.Globalization.CultureInfo
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Module VBFunzioniGenerali

    'FUNZIONI DI GRAFICO
    Friend Sub Separatore_Decimale()

        'CONTROLLA IL SEPARATORE DECIMALE DEL SISTEMA
        VbAvvioPsicrometrico.Sep = Asc(System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator())
        ' Sep holds the character code of the culture's decimal separator and SepC gets the other
        ' one of the pair: 46 ('.') gives 44 (','), and 44 gives 46. Any other separator leaves
        ' SepC as it was.
        If VbAvvioPsicrometrico.Sep = 46 Then        'CONTROLLO PER IL SISTEMA SEPARATORE "PUNTO"
            VbAvvioPsicrometrico.SepC = 44
        ElseIf VbAvvioPsicrometrico.Sep = 44 Then    'CONTROLLO PER IL SISTEMA SEPARATORE "VIRGOLA"
            VbAvvioPsicrometrico.SepC = 46
        End If
    End Sub
    ''' <summary>
    ''' Divides by 3.936, so 39.36 hundredths of an inch gives 10 mm. The ByRef argument is read but
    ''' never changed.
    ''' </summary>
    Friend Function TrasformainMillimetri(ByRef Numero As Single) As Single
        TrasformainMillimetri = CSng(Numero / 3.936)
    End Function
    Friend Function TrasformainCentPollici(ByRef Numero As Single) As Integer
        ' Multiplies by 3.936 and floors, so 10 mm gives 39 (39.36 floored). Because of the floor
        ' a round trip loses precision: 39 converted back gives about 9.91.
        TrasformainCentPollici = CInt(Math.Floor(Numero * 3.936))
    End Function

    ' FUNZIONI DI VISUALIZZAZIONE GUI
    Friend Function ControllaSchermo() As Boolean

        ' Any vertical resolution below 1050 returns False. Exactly 1050 and above return True.
        If VbAvvioPsicrometrico.Schermo.RisoluzioneY < 1050 Then
            ControllaSchermo = False
            Exit Function
        End If

        ControllaSchermo = True
    End Function

    Friend Sub ShowError()

        'MOSTRA IL MESSAGGIO DI ERRORE
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Dim ERR_MESSAGE As String = "Si è verificato il seguente errore:" & vbTab & vbCr & vbCr
        ' The description line is added only when a positive Err.Number is pending. The number
        ' line is always appended, so with no error the box shows "Numero: 0".
        If Err.Number > 0 Then ERR_MESSAGE = ERR_MESSAGE & ErrorToString() & vbCr
        ERR_MESSAGE = ERR_MESSAGE & "Numero: " & Err.Number
        Beep()
        MsgBox(ERR_MESSAGE)
        Exit Sub

    End Sub

    Friend Sub MsgBar(ByRef rsMsg As String, Optional ByRef rPauseFlag As Short = 0)
        If Len(rsMsg) = 0 Then
            MdiInizio.BarraStato.Panels(0).Text = "Pronto"
        Else
            ' rPauseFlag is a Short compared with True, which VB converts to -1. Only -1 adds the
            ' ", attendere..." suffix, and 1 or any other value shows the bare message. An empty
            ' message always shows "Pronto".
            If rPauseFlag = True Then
                MdiInizio.BarraStato.Panels(0).Text = rsMsg & ", attendere..."
            Else
                MdiInizio.BarraStato.Panels(0).Text = rsMsg
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rules as MsgBar, but it writes to the form passed in. FormAttivo is an Object, so
    ''' BarraStato is resolved late-bound at run time, and a form without it raises an error in the
    ''' caller.
    ''' </summary>
    Friend Sub MsgBarra(ByRef rsMsg As String, ByRef rPauseFlag As Short, ByVal FormAttivo As Object)
        If Len(rsMsg) = 0 Then
            FormAttivo.BarraStato.Panels(0).Text = "Pronto"
        Else
            If rPauseFlag = True Then
                FormAttivo.BarraStato.Panels(0).Text = rsMsg & ", attendere..."
            Else
                FormAttivo.BarraStato.Panels(0).Text = rsMsg
            End If
        End If
    End Sub
    ''' <summary>
    ''' The colours mark the state: Azure/Black for the idle "Pronto", Aqua/Blue when rPauseFlag is
    ''' -1, and Red/Yellow for any other message.
    ''' </summary>
    Friend Sub EtiMsg(ByRef rsMsg As String, ByRef rPauseFlag As Short, ByVal FormAttivo As Object)
        If Len(rsMsg) = 0 Then
            MdiInizio.EtiMessaggio.Text = "Pronto"
            MdiInizio.EtiMessaggio.BackColor = Color.Azure
            MdiInizio.EtiMessaggio.ForeColor = Color.Black
        Else
            If rPauseFlag = True Then
                MdiInizio.EtiMessaggio.Text = rsMsg & ", attendere..."
                MdiInizio.EtiMessaggio.BackColor = Color.Aqua
                MdiInizio.EtiMessaggio.ForeColor = Color.Blue
            Else
                MdiInizio.EtiMessaggio.Text = rsMsg
                MdiInizio.EtiMessaggio.BackColor = Color.Red
                MdiInizio.EtiMessaggio.ForeColor = Color.Yellow
            End If
        End If
    End Sub
    Public Sub MostraErrore(ByVal ex As Exception, Optional ByVal Posizione As String = "", Optional ByVal NomeFunzione As String = "")
        Dim NomeFunzion As String = ""
        If Posizione = "" Then
            NomeFunzion = "Errore Generico "
        Else
            NomeFunzion = Posizione
        End If
        ' The text is the function name, " -- ", the location (or "Errore Generico " when none is
        ' given), then the exception type name and message. The caption comes from
        ' RegApplicazione.
        MessageBox.Show(NomeFunzione & " -- " & NomeFunzion & vbCrLf & vbCrLf & " ERRORE: " & ex.GetType().Name & "   " & ex.Message & "  ", VbAvvioPsicrometrico.RegApplicazione, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Public Function VerificaFormAperto(ByVal nomeForm As String) As Boolean
        ' Compares Form.Name, the control name rather than the window caption, with a
        ' case-sensitive string match.
        For Each FO As Form In Application.OpenForms
            If FO.Name = nomeForm Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Tipo 0 allows any number of copies, 1 shows Messaggio and ends when another copy is running,
    ''' and 2 ends silently. Any other value does nothing, and any exception while querying
    ''' processes also ends the program.
    ''' </summary>
    Public Sub LimitaAvvio(ByVal Tipo As Integer, ByVal Mio As Object, ByVal Messaggio As String)
        'CONTROLLI SE IL PROGRAMMA E' GIA' IN ESECUZIONE
        Try
            If Tipo = 0 Then ' NON PONGO RESTRIZIONI ALL'AVVIO DEL PROGRAMMA 
                Exit Sub
            ElseIf Tipo = 1 Then 'LIMITA ESECUZIONE SINGOLA 
                ' The returned array includes the current process, so UBound > 0 means at least
                ' two processes share this name.
                If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then 'CONTROLLO QUANTI PROGRAMMI STANNO ESEGUENDO LO STESSO PROGRAMMA 
                    MsgBox(Messaggio)
                    End
                Else
                End If
                Exit Sub
            ElseIf Tipo = 2 Then ' LIMITA ESECUZIONE UNICA CON MESSAGGIO PER APRIRE DOCUMENTO
                If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then 'CONTROLLO QUANTI PROGRAMMI STANNO ESEGUENDO LO STESSO PROGRAMMA 
                    Dim File2Load As String = ""
                    End
                End If
                Exit Sub
            End If
        Catch ex As Exception
            End
        End Try
    End Sub

    'FUNZIONI DI CALCOLO GEOMETRICO
    Friend Sub CalcolaDatiRetta(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByRef m As Single, ByRef n As Single)
        Try
            ' Slope and intercept of y = m*x + n through both points. For example, (1,3) and (3,7)
            ' give m = 2 and n = 1. Any exception sets both to zero.
            m = CSng((Y2 - Y1) / (X2 - X1))
            n = Y1 - (m * X1)
        Catch ex As Exception
            m = 0
            n = 0
        End Try
    End Sub
    Friend Sub TrovaIntervalloInterno(ByVal Vmin As Single, ByVal Vmax As Single, ByVal Quoto As Integer, ByRef Rmin As Integer, ByRef Rmax As Integer)
        Dim Resto As Integer = 0
        ' Finds the multiples of Quoto that lie inside [Vmin, Vmax]. DivRem truncates toward zero
        ' and the remainder keeps the dividend's sign, so only a positive remainder needs a step
        ' up. For example, with Quoto 5, Vmin 12.3 gives ceiling 13, remainder 3, Rmin 15, while
        ' -12.3 gives ceiling -12, quotient -2, Rmin -10. A Quoto of zero throws.
        Dim Ris As Integer = Math.DivRem(CInt(Math.Ceiling(Vmin)), Quoto, Resto)
        Rmin = (Ris * Quoto)
        If Resto > 0 Then Rmin = Rmin + Quoto

        Dim Resto1 As Integer = 0
        ' Vmax 37.8 gives floor 37, quotient 7, Rmax 35. Vmax -7.8 gives floor -8, quotient -1,
        ' remainder -3, so Rmax is -5 - 5 = -10.
        Dim Ris1 As Integer = Math.DivRem(CInt(Math.Floor(Vmax)), Quoto, Resto1)
        Rmax = (Ris1 * Quoto)
        If Resto1 < 0 Then Rmax = Rmax - Quoto
    End Sub
    Friend Sub TrovaIntervalloEsterno(ByVal Vmin As Single, ByVal Vmax As Single, ByVal Quoto As Integer, ByRef Rmin As Integer, ByRef Rmax As Integer)
        Dim Resto As Integer = 0
        ' The outer version rounds outward instead. With Quoto 5, Vmin 12.3 gives floor 12 and
        ' Rmin 10, while -12.3 gives floor -13, quotient -2, remainder -3, so Rmin is -15.
        Dim Ris As Integer = Math.DivRem(CInt(Math.Floor(Vmin)), Quoto, Resto)
        Rmin = (Ris * Quoto)
        If Resto < 0 Then Rmin = Rmin - Quoto

        Dim Resto1 As Integer = 0
        ' Vmax 37.2 gives ceiling 38, remainder 3, Rmax 40. Vmax -7.8 gives ceiling -7, quotient
        ' -1, Rmax -5.
        Dim Ris1 As Integer = Math.DivRem(CInt(Math.Ceiling(Vmax)), Quoto, Resto1)
        Rmax = (Ris1 * Quoto)
        If Resto1 > 0 Then Rmax = Rmax + Quoto
    End Sub

    'FUNZIONI DI VISUALIZZAZIONE GUI
    Friend Function AggiornaDatoTesto(ByVal Valore As Single, ByRef Nome As TextBox) As Boolean
        'AGGIORNA LA CASELLA DI TESTO NEI MODULI IN MODO CORRETTO
        Try
            ' Any value at or below -100 is shown as an empty box instead of a number.
            If Valore <= -100 Then
                Nome.Text = ""
            Else
                Nome.Text = Valore.ToString()
            End If
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Etichetta")
            Return False
        End Try
        Return True
    End Function
    Friend Function AggiornaEtichetta(ByVal Valore As Single, ByRef Nome As Label, Optional ByVal NumeroDecimali As Integer = -1000) As Boolean
        'AGGIORNA L'ETICHEETTA NEI MODULI IN MODO CORRETTO
        Try
            ' For labels the blanking threshold is -300 or below.
            If Valore <= -300 Then
                Nome.Text = ""
            Else
                ' A count from 1 to 9 builds a format such as "N3", which uses the current
                ' culture's group and decimal separators. The default of -1000 takes the automatic
                ' branch.
                If NumeroDecimali > 0 And NumeroDecimali < 10 Then
                    Dim TxtN As String = "N" & NumeroDecimali.ToString.Trim()
                    Nome.Text = Valore.ToString(TxtN)
                Else
                    Dim VR As Single = Math.Abs(Valore)
                    ' Select Case True takes the first case that matches, so boundary values get
                    ' the earlier format. For example, 1 uses N3, 100 uses N2, 999 uses N1, and
                    ' 0.00005 uses N5.
                    Select Case True
                        Case VR = 0
                            Nome.Text = Valore.ToString("N0")
                        Case VR >= 0 AndAlso VR <= 0.0001F
                            Nome.Text = Valore.ToString("N5")
                        Case VR >= 0.0001F AndAlso VR <= 0.001F
                            Nome.Text = Valore.ToString("N4")
                        Case VR >= 0.001F AndAlso VR <= 1
                            Nome.Text = Valore.ToString("N3")
                        Case VR >= 1 AndAlso VR <= 100
                            Nome.Text = Valore.ToString("N2")
                        Case VR >= 100 AndAlso VR <= 999
                            Nome.Text = Valore.ToString("N1")
                        Case VR >= 999 AndAlso VR <= 200000
                            Nome.Text = Valore.ToString("N0")
                        Case Else
                            ' Above 200000 the label is set to "INF" only when the default string
                            ' is longer than five characters. Otherwise the label keeps its
                            ' previous text.
                            If Valore.ToString.Length > 5 Then Nome.Text = "INF"
                    End Select
                End If
            End If
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna Etichetta")
            Return False
        End Try
        Return True
    End Function
    Friend Function AggiornaDisegnaPunti(ByVal Codice As String, ByRef FlagPunti As Boolean) As Boolean
        ' AZZERA DISEGNA LINEE PER I PUNTI

        If Codice = "" Then Return False

        ' Apostrophes are doubled so the DataTable.Select filter still parses: a code A'1 becomes
        ' 'A''1'. An empty code returns False before any lookup.
        Dim PuntoToDelete As String = "CodiceLavoro = '" & Codice.Replace("'", "''") & "'"

        Try
            Dim FoundRowsPunti() As DataRow
            ' Every matching row gets DisegnaPunto from FlagPunti, and its line drawing is
            ' switched off. No match leaves the table unchanged and still returns True.
            FoundRowsPunti = VbAvvioPsicrometrico.DsCalcoli.Tables("PuntiDiagramma").Select(PuntoToDelete)
            Dim dr As DataRow
            For Each dr In FoundRowsPunti
                dr.Item("DisegnaPunto") = FlagPunti
                dr.Item("DisegnaLineePunto") = False
            Next dr
        Catch ex As Exception
            MostraErrore(ex, "Aggiunge linee punti")
            Return False
        End Try
        Return True

    End Function
    Friend Function AggiornaDisegnaLinee(ByVal Codice As String, ByRef FlagLinee As Boolean) As Boolean
        ' AZZERA DISEGNA LINEE PER LE TRASFORMAZIONI

        If Codice = "" Then Return False

        Dim TrasfToDelete As String = "CodiceTrasformazione = '" & Codice.Replace("'", "''") & "'"
        Try
            Dim FoundRowsTrasf() As DataRow
            ' Same filter as for points, but only the Disegnalinee flag of matching
            ' transformations is set.
            FoundRowsTrasf = VbAvvioPsicrometrico.DsCalcoli.Tables("Trasformazioni").Select(TrasfToDelete)
            Dim dr As DataRow
            For Each dr In FoundRowsTrasf
                dr.Item("Disegnalinee") = FlagLinee
            Next dr
        Catch ex As Exception
            MostraErrore(ex, "Aggiunge linee Trasformazioni")
            Return False
        End Try
        Return True

    End Function
    Friend Function AggiornaDisegnaLineeDatasetCor(ByRef FlagLinee As Boolean) As Boolean
        ' AZZERA DISEGNA LINEE TRASFORMAZIONI CORRENTI
        Try
            ' Unlike the filtered versions, this sets the flag on every row of TrasformazioneCor.
            For Each dr As DtsCalcoli.TrasformazioneCorRow In VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor
                dr.Item("Disegnalinea") = FlagLinee
            Next
        Catch ex As Exception
            MostraErrore(ex, "Aggiorna linee Trasformazioni")
            Return False
        End Try
        Return True
    End Function
    Friend Function AggiornaDisegnaPuntiDatasetCor(ByRef FlagPunti As Boolean) As Boolean
        ' AZZERA DISEGNA PUNTI PUNTI TRATTAMENTO CORRENTE ESEGUENDO UN TRATTAMENTO GIA' ESEGUITO 
        Try
            ' Every row of PuntiTrattamentoCor is changed with no filter, and line drawing is
            ' switched off for each.
            For Each dr As DtsCalcoli.PuntiTrattamentoCorRow In VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor
                dr.Item("DisegnaPunto") = FlagPunti
                dr.Item("DisegnaLineePunto") = False
            Next

        Catch ex As Exception
            MostraErrore(ex, "Aggiorna disegna punto")
            Return False
        End Try
        Return True
    End Function

    Friend Function AggiungiDatoErrore(ByVal Errore As String, ByVal Routine As String) As Boolean
        'MEMORIZZA IL PUNTO NELLA TABELLA 'DatiErrore'
        Try
            ' Appends one row to TabDatiErrori with the routine name and error text.
            Dim DataRowA As DataRow = VbCreaTabelle.TabDatiErrori.NewRow()
            DataRowA("Routine") = Routine
            DataRowA("Errore") = Errore
            VbCreaTabelle.TabDatiErrori.Rows.Add(DataRowA)
        Catch ex1 As ConstraintException

            ' A ConstraintException, such as a row breaking a table constraint, returns False
            ' without showing any message. Other errors are shown.
            Return False
        Catch ex As Exception
            MostraErrore(ex, "Memorizza Punto")
            Return False
        End Try
        Return True
    End Function
    Friend Sub RimuoveDatoErroreRoutine(ByVal _Dato As String)
        Try
            ' -- VERIFICA SE IL GRUPPO DI VALORI ESISTE NEL DATASET DELLE TRASFORMAZIONI
            ' -- SE ESISTE LO ELIMINA 
            Dim PuntoToDelete As String = "Routine = '" & If(_Dato, "").Replace("'", "''") & "'"
            Dim FoundRows() As DataRow
            ' Removes every error row for that routine. A Nothing argument is treated as an empty
            ' string. Delete removes newly added rows at once and marks the others as deleted
            ' until changes are accepted.
            FoundRows = VbCreaTabelle.TabDatiErrori.Select(PuntoToDelete)
            Dim dr As DataRow
            For Each dr In FoundRows
                dr.Delete()
            Next dr
        Catch ex As Exception
            MostraErrore(ex, "Azzera Dato Errore")
        End Try
    End Sub
    Friend Function ContinuaCalcolo() As Boolean
        ' Redraws the chart before asking, so the user can judge the current iteration. Only Yes
        ' returns True.
        FrmGrafico.Grafico.Refresh()
        If MsgBox("Continuo calcolo iterazione", MsgBoxStyle.YesNo, "Attenzione") = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function
    Friend Sub AvvisaCalcoloNonImplementato()
        MsgBox("Calcolo non disponibile con questi dati", MsgBoxStyle.Critical, "Attenzione")
    End Sub
    Friend Sub BloccaTestiCollegati(ByRef C_Form As Object, ByVal C_Trasfor As Object)

        'BLOCCA I TESTI COLLEGATI IN FUNZIONE DEI DATI DEL PRIMO E SECONDO PUNTO
        Try
            ' Controls.Find searches nested controls because CkTitolo2 exists only on some forms.
            ' The other checkboxes are reached late-bound with no check, so every form passed in
            ' must have them.
            If C_Form.Controls.Find("CkTitolo2", True).Length > 0 Then
                C_Form.CkTitolo2.Checked = False
                C_Form.CkTitolo2.Enabled = True
            End If

            C_Form.CkTemperatura2.Checked = False
            C_Form.CkTemperatura2.Enabled = True
            C_Form.CkUR2.Checked = False
            C_Form.CkUR2.Enabled = True

            C_Form.CkBloccatoPunto1.Checked = C_Trasfor.Punto1.Bloccato()

            ' With point 2 locked, ParametroCollegato picks the one control to uncheck and
            ' disable: "TI" title, "TE" temperature, "UR" humidity. "TU" only mirrors the locked
            ' state on CkBloccatoPunto2.
            If C_Trasfor.Punto2.Bloccato = True Then
                If C_Trasfor.Punto2.ParametroCollegato = "TU" Then
                    C_Form.CkBloccatoPunto2.Checked = C_Trasfor.Punto2.Bloccato()
                ElseIf C_Trasfor.Punto2.ParametroCollegato = "TI" Then
                    If C_Form.Controls.Find("CkTitolo2", True).Length > 0 Then
                        C_Form.CkTitolo2.Checked = False
                        C_Form.CkTitolo2.Enabled = False
                    End If
                ElseIf C_Trasfor.Punto2.ParametroCollegato = "TE" Then
                    C_Form.CkTemperatura2.Checked = False
                    C_Form.CkTemperatura2.Enabled = False
                ElseIf C_Trasfor.Punto2.ParametroCollegato = "UR" Then
                    C_Form.CkUR2.Checked = False
                    C_Form.CkUR2.Enabled = False
                End If
            Else
                ' With point 2 unlocked, all linked checkboxes are checked and enabled again.
                C_Form.CkBloccatoPunto2.Checked = False
                If C_Form.Controls.Find("CkTitolo2", True).Length > 0 Then
                    C_Form.CkTitolo2.Checked = True
                    C_Form.CkTitolo2.Enabled = True
                End If

                C_Form.CkTemperatura2.Checked = True
                C_Form.CkTemperatura2.Enabled = True
                C_Form.CkUR2.Checked = True
                C_Form.CkUR2.Enabled = True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Blocca Testi Collegati")
        End Try

    End Sub
    Public Sub CalcolaTrasformazioneComplessa(ByVal _TrasformazioneCor As Object, ByVal _Flag As Boolean)

        ' Earlier results for this code are always cleared first, so calling with _Flag False only
        ' removes them.
        Call CancellaTrasformazioneComplessa(_TrasformazioneCor.CodiceTrasformazione)

        If _Flag Then
            Dim clsT As New ClsTrasformazioneComplessa
            clsT.CodiceTrasformazione = _TrasformazioneCor.CodiceTrasformazione
            ' A new calculation is built from the two points and run only when _Flag is True.
            clsT.DisegnaTrasf_Comp(False) = _Flag
            clsT.PuntoIn = _TrasformazioneCor.Punto1
            clsT.PuntoFin = _TrasformazioneCor.Punto2
            clsT.CalcolaTrasformazione()
        End If

    End Sub

End Module
