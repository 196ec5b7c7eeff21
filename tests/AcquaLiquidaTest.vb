Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Umidifica con acqua liquida: portata d'aria nell'unità scelta, portate d'acqua ricalcolate a ogni
''' cambio e mostrate nell'unità delle didascalie; spessore scelto in Tipo linea.
''' </summary>
Public Class AcquaLiquidaTest

    ' Le finestre di messaggio ricevono No (Chiudi senza salvare); un'altra finestra modale riceve l'Azione.
    Private WithEvents Risponditore As New Timer With {.Interval = 150}
    Private Azione As Action(Of Form)

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
            If F.GetType.Name.Contains("MessageBox") Then
                Dim Tasti = F.Controls.OfType(Of Button).ToList
                Dim Tasto = Tasti.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "No")
                If Tasto Is Nothing Then Tasto = Tasti.Last
                Tasto.PerformClick()
            ElseIf Azione IsNot Nothing Then
                Dim A = Azione : Azione = Nothing : A(F)
            End If
        Next
    End Sub

    Private Function Apre() As FrmUmidifica_conAcquaLiquida
        AvviaProgramma()
        Risponditore.Start()
        Programma.Forms.MdiInizio.MnuUmidifica_conAcquaLiquida.PerformClick()
        Application.DoEvents()
        Return Programma.Forms.FrmUmidifica_conAcquaLiquida
    End Function

    Private Sub Chiude(F As Form)
        Clic(F, "CmdChiudi")
        Risponditore.Stop()
    End Sub

    ' Temperatura di saturazione adiabatica (bulbo umido): h1 + (xs - x1) 4.187 t = hs(t), per bisezione.
    Private Shared Function BulboUmido(t1 As Double, x1 As Double) As Double
        Dim Basso = 0.0, Alto = t1
        For I = 1 To 40
            Dim t = (Basso + Alto) / 2, xs = Xdi(t, 100)
            If Entalpia(t, xs) - (xs - x1) * 4.187 * t > Entalpia(t1, x1) Then Alto = t Else Basso = t
        Next
        Return Basso
    End Function

    ''' <summary>
    ''' Punto 2 e temperatura dell'acqua iniettata, portata d'aria in m³/h (al volume specifico
    ''' d'ingresso) e poi in kg/s, UR2 cambiata da 60 a 65 %: reintegro m (x2 - x1) e iniettata dal
    ''' bilancio d'entalpia m (h2 - h1) = mr 4.187 tr + mi 4.187 (ti - tbu1), mostrate in kg/h.
    ''' </summary>
    <Fact>
    Public Sub PortateInM3hEKgs()
        Dim F = Apre()
        Try
            Sceglie(F, "CmbDatiIngresso", "Punto 2, Temperatura Acqua Iniettata")
            Scrive(F, "TxtTemperatura1", "30") : Scrive(F, "TxtUR1", "30") : Scrive(F, "TxtTemperatura2", "24")
            Scrive(F, "TxtTemperaturaAcquaReintegro", "12") : Scrive(F, "TxtTemperaturaAcquaIniettata", "40")
            Dim X1 = Xdi(30, 30), Tbu = BulboUmido(30, X1)
            For Each Caso In {Tuple.Create("m³/h", "3000", 3000 / 3600 / Vdi(30, X1)), Tuple.Create("kg/s", "0.958", 0.958)}
                Sceglie(F, "CmbUnitaMisuraAria", Caso.Item1)
                Scrive(F, "TxtPortata1", Caso.Item2)
                For Each UR2 In {60, 65}
                    Scrive(F, "TxtUR2", UR2.ToString)
                    Dim C As ClsUmidifica_conAcquaLiquida = Campo(F, "C_Umidifica")
                    Assert.True(C.CalcoloEffettuato, C.DatoErrore)
                    Dim Ma = Caso.Item3, X2 = Xdi(24, UR2)
                    Dim Mr = Ma * (X2 - X1)
                    Dim Mi = (Ma * (Entalpia(24, X2) - Entalpia(30, X1)) - Mr * 4.187 * 12) / (4.187 * (40 - Tbu))
                    Vicino(Ma, C.Punto1.Portata.Massica_Unitaria, Ma / 200, Caso.Item1 & " aria [kg/s]")
                    Vicino(Mr * 3600, Valore(F, "EtiPortataAcquaReintegro"), Mr * 3600 / 50, Caso.Item1 & " UR2 " & UR2 & " reintegro [kg/h]")
                    Vicino(Mi * 3600, Valore(F, "EtiPortataAcquaIniettata"), Mi * 3600 / 30, Caso.Item1 & " UR2 " & UR2 & " iniettata [kg/h]")
                Next
            Next
            Assert.Equal("[kg/h] [kg/h]", Ctl(F, "Label9").Text & " " & Ctl(F, "EtiUM_PRi").Text)
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>
    ''' Tipo linea: lo spessore scelto va nella riga della trasformazione (che il diagramma disegna) e
    ''' il colore resta quello della linea.
    ''' </summary>
    <Fact>
    Public Sub TipoLinea()
        Dim F = Apre()
        Try
            Clic(F, "CmddatiProva")
            Dim C As ClsUmidifica_conAcquaLiquida = Campo(F, "C_Umidifica")
            Dim Colore = C.ColoreLinea
            Azione = Sub(D)
                         Dim Barra = CType(Ctl(D, "TBSpessoreLinea"), TrackBar)
                         Barra.Value = 4
                         GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Barra, {EventArgs.Empty})
                         Clic(D, "CmdScegli")
                     End Sub
            Clic(F, "CmdTipolinee")
            Dim Riga = DsCalcoli.TrasformazioneCor.Rows.Find(C.CodiceTrasformazione)
            Assert.Equal(4, CInt(Riga("SpessoreLinea")))
            Assert.Equal(Colore, CInt(Riga("ColoreLinea")))
        Finally
            Chiude(F)
        End Try
    End Sub

    ''' <summary>
    ''' UR2, temperatura e potenza dell'acqua iniettata (i dati di prova di quella voce): il punto 2
    ''' chiude il bilancio h2 = h1 + (x2 - x1) 4.187 tbu1 + P / m, con m la portata d'aria.
    ''' </summary>
    <Fact>
    Public Sub PuntoDaURTemperaturaEPotenzaIniettata()
        AvviaProgramma()
        Try
            Dim C As New ClsUmidifica_conAcquaLiquida("NUOVA", "NESSUNO_")
            C.Punto1.Etichetta(True) = "A" : C.Punto2.Etichetta(True) = "B"
            C.PortataCodiceUM(False) = "kgh"
            C.TemperaturaP1(False) = 28 : C.UmiditaRelativaP1(False) = 40 : C.PortataP1(False) = 1500
            C.UmiditaRelativaP2(False) = 80 : C.TemperaturaAcquaReintegro(False) = 10
            C.TemperaturaAcquaIniettata(False) = 30 : C.PotenzaAcquaIniettata(False) = 2
            Assert.True(C.CalcolaTrasformazione(), C.DatoErrore)
            Dim X1 = Xdi(28, 40), Tbu = BulboUmido(28, X1)
            Vicino(80, C.Punto2.UR100, 0.2)
            Vicino(2 / (1500 / 3600.0), C.Punto2.h - Entalpia(28, X1) - (C.Punto2.x - X1) * 4.187 * Tbu, 0.1)
        Finally
            CancellaTrasformazioneDatasetCor("")
        End Try
    End Sub

    ''' <summary>
    ''' Punto 1 bloccato: scelti i dati d'ingresso, la portata d'aria resta quella del punto collegato
    ''' e la sua casella resta nascosta.
    ''' </summary>
    <Fact>
    Public Sub Punto1BloccatoSenzaCasellaPortata()
        Dim F = Apre()
        Try
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = True
            Scegli(F, 1)
            Assert.False(Ctl(F, "TxtPortata1").Visible)
        Finally
            F.CkBloccatoPunto1.Focus() : F.CkBloccatoPunto1.Checked = False
            Chiude(F)
        End Try
    End Sub
End Class
