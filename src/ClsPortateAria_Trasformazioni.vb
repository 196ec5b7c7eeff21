''' <summary>
''' Keeps the mass air flows of an air-handling transformation: total, fresh-air change (Ricambio)
''' and recirculation (Ricircolo). Each flow is held in a ClsPortata_Punto that can be tied to a
''' diagram point by its code. Tot, Rici and Rica return a linked value directly, or derive it from
''' the other two using total = change + recirculation, and the percentage properties divide these
''' results by the total. AggiornaPortata and CaricaPortataInPunto move values between diagram
''' points and the three slots. The Leggi/Salva/Cancella methods persist the slots to a text file in
''' the startup folder, and the Abak methods copy them to and from the first row of
''' DsCalcoli.PortateAria.
''' </summary>
Public Class ClsPortateAria_Trasformazioni
    ''' <summary>
    ''' Sentinel for a missing or unusable value; every validity test in this class is a strict
    ''' "&gt; ValoreErrato", so -2000 itself and anything below it count as absent.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000          'default -2000
    Friend DatoErrore As String = ""
    Private _DatoErrore As String = "Calcolo Portate "
    Private _DatoErrore_Routine As String = "Calcolo Portate"
    Public UMPortata As New ClsUMPortata
    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' Cached results, recomputed on every read of the matching public property rather than kept in
    ''' step with the slots.
    ''' </summary>
    Private _Tot As Single = ValoreErrato
    Private _Rici As Single = ValoreErrato
    Private _Rica As Single = ValoreErrato
    Private _PercRicambio As Single = ValoreErrato
    Private _PercRicircolo As Single = ValoreErrato

    ''' <summary>
    ''' Each slot's CodicePunto names the diagram point it is tied to; an empty code means the slot
    ''' is unlinked.
    ''' </summary>
    Friend C_PortataRicircolo As New ClsPortata_Punto
    Friend C_PortataRicambio As New ClsPortata_Punto
    Friend C_PortataTotale As New ClsPortata_Punto


    Public Sub New()
        ' All three slots start with the unit code "kgs", so their Massica_Unitaria values are in
        ' the same unit and can be added and subtracted directly.
        C_PortataRicircolo.CodiceUM(True) = "kgs"
        C_PortataRicambio.CodiceUM(True) = "kgs"
        C_PortataTotale.CodiceUM(True) = "kgs"
    End Sub

    Public ReadOnly Property Tot As Single
        Get
            AggiornaValoriTot()
            Return _Tot
        End Get
    End Property
    Public ReadOnly Property Rici As Single
        Get
            AggiornaValoriRici()
            Return _Rici
        End Get
    End Property
    Public ReadOnly Property Rica As Single
        Get
            AggiornaValoriRica()
            Return _Rica
        End Get
    End Property
    ''' <summary>
    ''' Refreshes both cached values first, so the ratio always uses current slot data; either value
    ''' missing gives ValoreErrato.
    ''' </summary>
    Public ReadOnly Property Perc_Rici As Single
        Get
            AggiornaValoriTot()
            AggiornaValoriRici()
            If _Rici = ValoreErrato Or _Tot = ValoreErrato Then
                Return ValoreErrato
            Else
                ' The ratio is rounded to four decimals before scaling, e.g. Rici 1 and Tot 3 give
                ' 0.3333 * 100 = 33.33 percent.
                Return Math.Round(_Rici / _Tot, 4) * 100
            End If
        End Get
    End Property
    Public ReadOnly Property Perc_Rica As Single
        Get
            AggiornaValoriTot()
            AggiornaValoriRica()
            If _Rica = ValoreErrato Or _Tot = ValoreErrato Then
                Return ValoreErrato
            Else
                Return Math.Round(_Rica / _Tot, 4) * 100
            End If
        End Get
    End Property
    ''' <summary>
    ''' Clears every slot tied to the given code, unlike AbakAzzeraCodice, which clears only the
    ''' first match.
    ''' </summary>
    Friend Sub ScollegaPunto(ByVal _CodicePunto As String)
        Try
            If C_PortataTotale.CodicePunto = _CodicePunto Then C_PortataTotale.Azzeravalori()
            If C_PortataRicambio.CodicePunto = _CodicePunto Then C_PortataRicambio.Azzeravalori()
            If C_PortataRicircolo.CodicePunto = _CodicePunto Then C_PortataRicircolo.Azzeravalori()
        Catch ex As Exception
            MostraErrore(ex, "Scollega portata punto" & _CodicePunto, "")
        End Try
    End Sub

    ''' <summary>
    ''' Priority: a valid total slot wins; otherwise the total is change + recirculation when both
    ''' are valid, e.g. 2 + 3 = 5; otherwise it stays ValoreErrato.
    ''' </summary>
    Private Sub AggiornaValoriTot()
        ' When all three slots are valid but do not add up, the method exits early and _Tot keeps
        ' whatever it held from the previous read.
        If Not ControllaCongruenzaValori(_Tot) Then Exit Sub
        _Tot = ValoreErrato
        If C_PortataTotale.Massica_Unitaria > ValoreErrato Then
            _Tot = C_PortataTotale.Massica_Unitaria
        ElseIf C_PortataRicambio.Massica_Unitaria > ValoreErrato And C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then
            _Tot = C_PortataRicambio.Massica_Unitaria + C_PortataRicircolo.Massica_Unitaria
        End If
        ' A negative result is never reported as a flow; it becomes the sentinel instead.
        If _Tot < 0 Then _Tot = ValoreErrato

    End Sub
    ''' <summary>
    ''' Prefers the change slot; otherwise total minus recirculation, e.g. 5 - 2 = 3. With total 2
    ''' and recirculation 3 the result -1 is turned into ValoreErrato below.
    ''' </summary>
    Private Sub AggiornaValoriRica()
        If Not ControllaCongruenzaValori(_Rica) Then Exit Sub
        _Rica = ValoreErrato
        If C_PortataRicambio.Massica_Unitaria > ValoreErrato Then
            _Rica = C_PortataRicambio.Massica_Unitaria
        ElseIf C_PortataTotale.Massica_Unitaria > ValoreErrato And C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then
            _Rica = C_PortataTotale.Massica_Unitaria - C_PortataRicircolo.Massica_Unitaria
        End If
        If _Rica < 0 Then _Rica = ValoreErrato
    End Sub
    ''' <summary>
    ''' Same pattern as the change flow: the recirculation slot if valid, otherwise total minus
    ''' change.
    ''' </summary>
    Private Sub AggiornaValoriRici()
        If Not ControllaCongruenzaValori(_Rici) Then Exit Sub
        _Rici = ValoreErrato
        If C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then
            _Rici = C_PortataRicircolo.Massica_Unitaria
        ElseIf C_PortataTotale.Massica_Unitaria > ValoreErrato And C_PortataRicambio.Massica_Unitaria > ValoreErrato Then
            _Rici = C_PortataTotale.Massica_Unitaria - C_PortataRicambio.Massica_Unitaria
        End If
        If _Rici < 0 Then _Rici = ValoreErrato

    End Sub
    ''' <summary>
    ''' Only checks consistency when all three slots are valid; both sides are rounded to two
    ''' decimals, so total 5.004 against 2 + 3 passes, while 5.1 fails and the callers skip their
    ''' update.
    ''' </summary>
    Private Function ControllaCongruenzaValori(ByVal _Valore As Single) As Boolean
        If C_PortataTotale.Massica_Unitaria > ValoreErrato And C_PortataRicambio.Massica_Unitaria > ValoreErrato And C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then
            If Math.Round(C_PortataTotale.Massica_Unitaria, 2) <> Math.Round((C_PortataRicambio.Massica_Unitaria + C_PortataRicircolo.Massica_Unitaria), 2) Then
                _Valore = ValoreErrato
                Return False
            End If
        End If
        Return True
    End Function

    Friend Sub AzzeraValori()
        C_PortataRicircolo.Azzeravalori()
        C_PortataRicambio.Azzeravalori()
        C_PortataTotale.Azzeravalori()
    End Sub

    ''' <summary>
    ''' Links or refreshes one slot from a diagram point, returning False when the slot already
    ''' belongs to another point or the type code is unknown. The TOT branch ignores the point's
    ''' lock state, while RICA and RICI depend on it.
    ''' </summary>
    Friend Function AggiornaPortata(ByVal _Punto As ClsPuntoDiagramma, ByVal _Tipo As String) As Boolean
        Dim _CodicePunto As String = _Punto.CodicePunto
        Dim _Bloccato As Boolean = _Punto.Bloccato(True)
        Dim _PortataInt As Integer = CInt(_Punto.Portata.Massica_Unitaria)
        If _Tipo = "TOT" Then
            ' An unlinked total slot is claimed by any point with a non-empty code, taking its
            ' current flow value at once.
            If C_PortataTotale.CodicePunto = "" And _CodicePunto > "" Then
                C_PortataTotale.CodicePunto = _CodicePunto
                C_PortataTotale.Valore_Massico(True) = _Punto.Portata.Massica_Unitaria
                Return True
            ElseIf C_PortataTotale.CodicePunto = _CodicePunto Then
                C_PortataTotale.Valore_Massico(True) = _Punto.Portata.Massica_Unitaria
            ElseIf C_PortataTotale.CodicePunto <> "" And C_PortataTotale.CodicePunto <> _CodicePunto Then
                ' Another point already owns the total slot, so it is left untouched.
                Return False
            Else
                MsgBox("Errore:  tipo TOT", vbCritical, "ATTENZIONE - Collegamento punti portata")
                Return False
            End If
        ElseIf _Tipo = "RICA" Then
            ' A point that owns the slot but is no longer locked releases it: code cleared and
            ' value invalidated.
            If C_PortataRicambio.CodicePunto = _CodicePunto And Not _Bloccato Then
                C_PortataRicambio.CodicePunto = ""
                C_PortataRicambio.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicambio.CodicePunto = _CodicePunto And (_Bloccato) Then
                C_PortataRicambio.Valore_Massico(True) = _Punto.Portata.Massica_Unitaria
            ElseIf C_PortataRicambio.CodicePunto = "" And _Bloccato Then
                C_PortataRicambio.CodicePunto = _CodicePunto
                C_PortataRicambio.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicambio.CodicePunto = "" And Not _Bloccato Then
                C_PortataRicambio.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicambio.CodicePunto <> "" And C_PortataRicambio.CodicePunto <> _CodicePunto Then
                Return False
            Else
                MsgBox("Errore:  tipo RICA", vbCritical, "ATTENZIONE - Collegamento punti portata")
                Return False
            End If

        ElseIf _Tipo = "RICI" Then
            ' Same decision table as the change slot, applied to the recirculation slot.
            If C_PortataRicircolo.CodicePunto = _CodicePunto And Not _Bloccato Then
                C_PortataRicircolo.CodicePunto = ""
                C_PortataRicircolo.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicircolo.CodicePunto = _CodicePunto And (_Bloccato) Then
                C_PortataRicircolo.Valore_Massico(True) = _Punto.Portata.Massica_Unitaria
            ElseIf C_PortataRicircolo.CodicePunto = "" And _Bloccato Then
                C_PortataRicircolo.CodicePunto = _CodicePunto
                C_PortataRicircolo.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicircolo.CodicePunto = "" And Not _Bloccato Then
                C_PortataRicircolo.Valore_Massico(True) = ValoreErrato
            ElseIf C_PortataRicircolo.CodicePunto <> "" And C_PortataRicircolo.CodicePunto <> _CodicePunto Then
                Return False
            Else
                MsgBox("Errore:  tipo RICI", vbCritical, "ATTENZIONE - Collegamento punti portata")
                Return False
            End If
        Else
            MsgBox("Errore: Codice TipoPOrtata errato", vbCritical, "ATTENZIONE - Collegamento punti portata")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Pushes a stored flow into a diagram point, skipping the point that is the slot's own source
    ''' and skipping invalid stored values, so a source point is never overwritten from its own
    ''' slot.
    ''' </summary>
    Friend Sub CaricaPortataInPunto(ByVal _Punto As ClsPuntoDiagramma, ByVal _Tipo As String)
        Select Case _Tipo
            Case "TOT"
                If C_PortataTotale.CodicePunto <> _Punto.CodicePunto And C_PortataTotale.Massica_Unitaria > ValoreErrato Then _Punto.Portata.Valore_Massico(True) = C_PortataTotale.Massica_Unitaria
            Case "RICA"
                If C_PortataRicambio.CodicePunto <> _Punto.CodicePunto And C_PortataRicambio.Massica_Unitaria > ValoreErrato Then _Punto.Portata.Valore_Massico(True) = C_PortataRicambio.Massica_Unitaria
            Case "RICI"
                If C_PortataRicircolo.CodicePunto <> _Punto.CodicePunto And C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then _Punto.Portata.Valore_Massico(True) = C_PortataRicircolo.Massica_Unitaria
            Case Else
                MsgBox("Errore: Codice TipoPOrtata errato", vbCritical, "ATTENZIONE - Collegamento punti portata")
        End Select

    End Sub
    ''' <summary>
    ''' Reads six lines in fixed order: change code and value, recirculation code and value, total
    ''' code and value. The values go into the shared instance
    ''' VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni, not necessarily into this object.
    ''' </summary>
    Friend Function LeggeDatiPortata() As Boolean
        Try
            Using MyReader As New System.IO.StreamReader(Application.StartupPath & "\DatiPortata.Dat")
                Try    'Test to see if the problem is at the data level.
                    With VbAvvioPsicrometrico.CAV_PortateAria_Trasformazioni
                        .C_PortataRicambio.CodicePunto = MyReader.ReadLine
                        .C_PortataRicambio.Valore_Massico(True) = CSng(MyReader.ReadLine)
                        .C_PortataRicircolo.CodicePunto = MyReader.ReadLine
                        .C_PortataRicircolo.Valore_Massico(True) = CSng(MyReader.ReadLine)
                        .C_PortataTotale.CodicePunto = MyReader.ReadLine
                        .C_PortataTotale.Valore_Massico(True) = CSng(MyReader.ReadLine)
                    End With
                Catch ex As Exception
                    ' A bad or short line is reported here but the function still returns True;
                    ' only a failure to open the file returns False.
                    ShowError()
                Finally
                    MyReader.Close()
                End Try
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes the same six lines in the same order that LeggeDatiPortata reads them; both sides
    ''' convert numbers with the current culture, so the file reads back correctly under the same
    ''' regional settings.
    ''' </summary>
    Friend Function SalvaDatiPortata() As Boolean
        Try
            ' The file is removed first because the writer below opens in append mode; leftover
            ' lines would shift the fixed six-line layout.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\DatiPortata.Dat")
        Catch ex As Exception

        End Try

        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatiPortata.Dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\DatiPortata.Dat")
            End If
            Using sw As New System.IO.StreamWriter(Application.StartupPath & "\DatiPortata.Dat", True)
                sw.WriteLine(C_PortataRicambio.CodicePunto)
                sw.WriteLine(C_PortataRicambio.Valore_Massico(True))
                sw.WriteLine(C_PortataRicircolo.CodicePunto)
                sw.WriteLine(C_PortataRicircolo.Valore_Massico(True))
                sw.WriteLine(C_PortataTotale.CodicePunto)
                sw.WriteLine(C_PortataTotale.Valore_Massico(True))
                sw.Close()
            End Using
        Catch ex As Exception
            ' A partly written file is removed so a later read cannot pick up a truncated layout;
            ' the warning appears only when the user is not an administrator.
            Try
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\DatiPortata.Dat")
            Catch
            End Try
            If Not (My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator)) Then
                MessageBox.Show("Per il salvataggio in uscita è necessario eseguire  il programma come amministratore", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Return False

        End Try
        Return True
    End Function
    ''' <summary>
    ''' Always returns True; a failed delete is only reported on the message bar.
    ''' </summary>
    Friend Function Cancella_DatiPortata() As Boolean
        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DatiPortata.Dat") Then

                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\DatiPortata.Dat")

            End If

        Catch ex As Exception
            MsgBar("Impossibile eliminare DatiPortata ", 0)
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Stops at the first slot whose code matches, checking change, then recirculation, then total.
    ''' </summary>
    Friend Sub AbakAzzeraCodice(ByVal _Codice As String)
        Try
            If C_PortataRicambio.CodicePunto = _Codice Then
                C_PortataRicambio.Azzeravalori()
            ElseIf C_PortataRicircolo.CodicePunto = _Codice Then
                C_PortataRicircolo.Azzeravalori()
            ElseIf C_PortataTotale.CodicePunto = _Codice Then
                C_PortataTotale.Azzeravalori()

            End If
        Catch ex As Exception
            MostraErrore(ex, "AzzeraCodice", "")
        End Try
    End Sub

    ''' <summary>
    ''' Restores from the first table row; a null column leaves the current slot value untouched.
    ''' </summary>
    Friend Sub AbakRipristinaPortateAria()
        If DsCalcoli.PortateAria.Rows.Count = 0 Then Exit Sub
        Try
            With DsCalcoli.PortateAria.Rows(0)
                If Not .IsNull("Totale_CodicePunto") Then C_PortataTotale.CodicePunto = .Item("Totale_CodicePunto")
                If Not .IsNull("Totale_Massica_Unitaria") Then C_PortataTotale.Massica_Unitaria = .Item("Totale_Massica_Unitaria")
                If Not .IsNull("Ricambio_CodicePunto") Then C_PortataRicambio.CodicePunto = .Item("Ricambio_CodicePunto")
                If Not .IsNull("Ricambio_Massica_Unitaria") Then C_PortataRicambio.Massica_Unitaria = .Item("Ricambio_Massica_Unitaria")
                If Not .IsNull("Ricircolo_CodicePunto") Then C_PortataRicircolo.CodicePunto = .Item("Ricircolo_CodicePunto")
                If Not .IsNull("Ricircolo_Massica_Unitaria") Then C_PortataRicircolo.Massica_Unitaria = .Item("Ricircolo_Massica_Unitaria")

            End With
        Catch ex As Exception
            MostraErrore(ex, "SalvaPortate", "")
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the table contents with at most one row built from the current slots.
    ''' </summary>
    Friend Sub AbakSalvaPortateAria()
        DsCalcoli.PortateAria.Clear()
        Try
            Dim NumeroDati As Integer = 0
            If C_PortataTotale.CodicePunto > "" Then NumeroDati += 1
            If C_PortataTotale.Massica_Unitaria > ValoreErrato Then NumeroDati += 1
            If C_PortataRicambio.CodicePunto > "" Then NumeroDati += 1
            If C_PortataRicambio.Massica_Unitaria > ValoreErrato Then NumeroDati += 1
            If C_PortataRicircolo.CodicePunto > "" Then NumeroDati += 1
            If C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then NumeroDati += 1
            ' With no linked code and no valid value in any slot, the table is left empty and a
            ' later restore does nothing.
            If NumeroDati = 0 Then Exit Sub



            Dim row As DataRow = DsCalcoli.PortateAria.NewRow


            ' Unlinked codes and invalid values are not written, so their columns stay null and
            ' AbakRipristinaPortateAria skips them when reading back.
            If C_PortataTotale.CodicePunto > "" Then row("Totale_CodicePunto") = C_PortataTotale.CodicePunto
            If C_PortataTotale.Massica_Unitaria > ValoreErrato Then row("Totale_Massica_Unitaria") = C_PortataTotale.Massica_Unitaria
            If C_PortataRicambio.CodicePunto > "" Then row("Ricambio_CodicePunto") = C_PortataRicambio.CodicePunto
            If C_PortataRicambio.Massica_Unitaria > ValoreErrato Then row("Ricambio_Massica_Unitaria") = C_PortataRicambio.Massica_Unitaria
            If C_PortataRicircolo.CodicePunto > "" Then row("Ricircolo_CodicePunto") = C_PortataRicircolo.CodicePunto
            If C_PortataRicircolo.Massica_Unitaria > ValoreErrato Then row("Ricircolo_Massica_Unitaria") = C_PortataRicircolo.Massica_Unitaria


            DsCalcoli.PortateAria.Rows.Add(row)
        Catch ex As Exception
            MostraErrore(ex, "SalvaPortate", "")
        End Try
    End Sub


End Class
