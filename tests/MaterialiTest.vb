Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.VbStrutture

''' <summary>
''' DtsMateriali (DsMat): diagram types and property tables, through the start's loading and the forms
''' that use them.
''' </summary>
Public Class MaterialiTest

    Private ReadOnly TabellePunti() As String = {"DatiPunti_Temperatura", "DatiPunti_Titolo", "DatiPunti_UR",
                                                 "DatiPunti_Entalpia", "DatiPunti_VolumeSpecifico", "DatiPunti_TBU"}

    ' Saturation pressure (Magnus, Pa), independent of the program's tables.
    Private Shared Function PressioneSat(ByVal T As Double) As Double
        Return 611.2 * Math.Exp(17.62 * T / (243.12 + T))
    End Function

    <Fact>
    Public Sub CaricamentoRiempieTabellePuntiDelDiagrammaInUso()
        AvviaProgramma()
        Dim Filtro As String = "CodiceDiagramma = '" & CodiceDiagramma & "'"
        For Each Nome In TabellePunti
            Assert.True(DsMat.Tables(Nome).Select(Filtro).Length > 0, Nome & " vuota per " & CodiceDiagramma)
        Next
        ' Tipo "06" at 100 m: 100 Pa less per 8 m. Tipo "02" (0..50 °C by 1 °C): one isotherm per step,
        ' and the 100 % curve at 20 °C.
        Assert.Equal(101325.0F - 1250.0F, CSng(DsMat.TipoDiagramma.Select("CodiceDiagramma = '06'")(0)("Press_Atmosferica")))
        Assert.Equal(51, DsMat.DatiPunti_Temperatura.Select("CodiceDiagramma = '02'").Length)
        Dim Sat As DataRow = DsMat.DatiPunti_UR.Select("CodiceDiagramma = '02' AND UR = 1 AND Temperatura = 20")(0)
        Dim X As Double = 0.622 * PressioneSat(20) / (101325 - PressioneSat(20))
        Assert.InRange(CDbl(Sat("Titolo")), X * 0.98, X * 1.02)
        Assert.InRange(CDbl(Sat("Entalpia")), 1.006 * 20 + X * (2501 + 1.86 * 20) - 1, 1.006 * 20 + X * (2501 + 1.86 * 20) + 1)
    End Sub

    <Fact>
    Public Sub DsMatScrittoInXmlSiRileggeUguale()
        AvviaProgramma()
        Dim NomeFile As String = IO.Path.GetFullPath("DatiDiagramma_MaterialiTest.xml")
        Try
            DsMat.WriteXml(NomeFile)
            Dim Letto As New DtsMateriali
            Letto.ReadXml(NomeFile)
            For Each Tabella As DataTable In Letto.Tables
                Dim Originale As DataTable = DsMat.Tables(Tabella.TableName)
                Assert.Equal(Originale.Rows.Count, Tabella.Rows.Count)
                For i = 0 To Tabella.Rows.Count - 1
                    Assert.Equal(Originale.Rows(i).ItemArray, Tabella.Rows(i).ItemArray)
                Next
            Next
            Assert.True(DsMat.TipoDiagramma.Rows.Count > 0 AndAlso DsMat.DatiPunti_UR.Rows.Count > 0)
            ' DatiVaporSaturo, added by Main at run time, is not read back: Main adds it again on the next start.
            Assert.Null(Letto.Tables("DatiVaporSaturo"))
        Finally
            IO.File.Delete(NomeFile)
        End Try
    End Sub

    <Fact>
    Public Sub ScegliereUnAltroDiagrammaCambiaLimiti()
        AvviaProgramma()
        Dim Prima As String = CodiceDiagramma
        Dim Barra = Programma.Forms.MdiInizio.BarraStato
        Try
            ' Grafico (CmdDiagramma) -> FrmScegliDiagramma: all types listed, Scegli loads the chosen one.
            Dim F = Programma.Forms.FrmScegliDiagramma
            F.Show()
            Assert.Equal(DsMat.TipoDiagramma.Rows.Count, F.LstTipoDiagramma.Items.Count)
            F.LstTipoDiagramma.SelectedValue = "03"
            Premi(F, "CmdScegli")
            F.Close()
            Assert.Equal("03", CodiceDiagramma)
            Assert.Equal(10, DatiLimitiDiagramma.Tmin)
            Assert.Equal(120, DatiLimitiDiagramma.Tmax)
            Assert.Equal("Tmax=120", Barra.Panels("Tmax").Text)
            ' The list in FrmDati (left panel) does the same on selection.
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = "01"
            Assert.Equal("01", CodiceDiagramma)
            Assert.Equal(-40, DatiLimitiDiagramma.Tmin)
            Assert.Equal("Bassa Temperatura", Barra.Panels("Tipo").Text)
        Finally
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = Prima
        End Try
    End Sub

    <Fact>
    Public Sub CreaDiagrammaAggiungeUnTipoCheSiPuoScegliere()
        AvviaProgramma()
        Dim Prima As String = CodiceDiagramma
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The form writes its step values with a decimal comma ("0,005"): the program's own locale,
        ' in which DsMat's filters ("Temperatura <= '20,5'") also read a comma.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        DsMat.Locale = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim F = Programma.Forms.FrmDatiDiagrammi
            F.Show()
            Premi(F, "BtnNuovo")
            F.TxtCodice.Text = "97"
            F.TxtTipo.Text = "Prova MaterialiTest"
            F.TxtTMin.Text = "-10"
            F.TxtTMax.Text = "40"
            F.TxtXmax.Text = "20"
            Premi(F, "CmdCrea")
            F.Close()

            Dim Righe = DsMat.TipoDiagramma.Select("CodiceDiagramma = '97'")
            Assert.Single(Righe)
            Assert.Equal("Prova MaterialiTest", Righe(0)("Tipo"))
            Assert.Equal(-10.0F, Righe(0)("TemperaturaMin"))
            Assert.Equal(40.0F, Righe(0)("TemperaturaMax"))
            ' Steps from CalcolaIntervalli for 50 °C and 20 g/kg of range.
            Assert.Equal(0.005F, Righe(0)("DV"))
            Assert.Equal(1.0F, Righe(0)("DX"))
            ' The other rows are untouched.
            Assert.Equal("Bassa Temperatura", DsMat.TipoDiagramma.Select("CodiceDiagramma = '01'")(0)("Tipo"))
            ' CalcolaValoriRiga computes the five curve tables (not DatiPunti_TBU, which Ricalcola adds).
            For Each Nome In TabellePunti.Take(5)
                Assert.True(DsMat.Tables(Nome).Select("CodiceDiagramma = '97'").Length > 0, Nome)
            Next
            Assert.Equal(51, DsMat.DatiPunti_Temperatura.Select("CodiceDiagramma = '97'").Length)

            ' The new type is listed and can be chosen.
            Dim S = Programma.Forms.FrmScegliDiagramma
            S.Show()
            S.LstTipoDiagramma.SelectedValue = "97"
            Premi(S, "CmdScegli")
            S.Close()
            Assert.Equal("97", CodiceDiagramma)
            Assert.Equal(40, DatiLimitiDiagramma.Tmax)
            Assert.Equal(-10, DatiLimitiDiagramma.Tmin)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            DsMat.Locale = Cultura
            For Each Nome In TabellePunti.Concat({"TipoDiagramma"})
                For Each R As DataRow In DsMat.Tables(Nome).Select("CodiceDiagramma = '97'")
                    R.Delete()
                Next
            Next
            DsMat.AcceptChanges()
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = Prima
        End Try
    End Sub

    <Fact>
    Public Sub SalvaTipoDiagrammaScriveNellaCartellaSceltaColNomeDatato()
        AvviaProgramma()
        ' Grafico -> FrmScegliDiagramma, Salva: the folder picked in the tree, then OK; the types go
        ' into the file named in the dialog, DatiDiagramma and the day's number.
        Dim Cartella As String = IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "MaterialiTest_Tipi")).FullName
        Dim NomeFile As String = IO.Path.Combine(Cartella, "DatiDiagramma" & Today.ToOADate)
        QuandoAperta(Function(F) F.Controls.OfType(Of TreeView).Any,
                     Sub(F)
                         Dim Albero = F.Controls.OfType(Of TreeView).First
                         Albero.GetType.GetProperty("SelectedPath", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(Albero, Cartella)
                         F.Controls.OfType(Of Button).First(Function(B) B.Text = "OK").PerformClick()
                     End Sub)
        Dim S = Programma.Forms.FrmScegliDiagramma
        S.Show()
        Try
            Premi(S, "CmdSalva")
            Assert.True(IO.File.Exists(NomeFile), "non salvato in " & NomeFile)
            Dim Letto As New DtsMateriali
            Letto.ReadXml(NomeFile)
            Assert.Equal(DsMat.TipoDiagramma.Rows.Count, Letto.TipoDiagramma.Rows.Count)
        Finally
            S.Close()
            IO.Directory.Delete(Cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub LeggeTipoDiagrammaRiportaIlTipoSalvato()
        AvviaProgramma()
        ' The file LeggeTipoDiagramma reads: the types as the table writes them; type "06" then goes.
        Dim Prima As String = CodiceDiagramma
        Dim Riga = DsMat.TipoDiagramma.Select("CodiceDiagramma = '06'")(0)
        Dim Valori = Riga.ItemArray, Salvati = DsMat.TipoDiagramma.Rows.Count
        DsMat.TipoDiagramma.WriteXml("DatiDiagramma")
        DsMat.TipoDiagramma.Rows.Remove(Riga)
        Try
            LeggeTipoDiagramma()
            Dim Letta = DsMat.TipoDiagramma.Select("CodiceDiagramma = '06'")
            Assert.Single(Letta)
            Assert.Equal(Valori, Letta(0).ItemArray)
            Assert.Equal(Salvati, DsMat.TipoDiagramma.Rows.Count)
        Finally
            If DsMat.TipoDiagramma.Select("CodiceDiagramma = '06'").Length = 0 Then DsMat.TipoDiagramma.Rows.Add(Valori)
            IO.File.Delete("DatiDiagramma")
            Programma.Forms.FrmDati.LstTipoDiagramma.SelectedValue = Prima
        End Try
    End Sub

    <Fact>
    Public Sub QuadriPressioniSaturazioneEDatiVaporSaturoMostranoLeTabelle()
        AvviaProgramma()
        Dim P = Programma.Forms.FrmTabellaPresSat
        P.Show()
        Try
            Assert.Equal(DsMat.PvSatFornita.Rows.Count, P.GrdPvsFornita.RowCount)
            Assert.Equal(-60.0F, P.GrdPvsFornita.Rows(0).Cells("Temperatura").Value)
            P.TxtTemperatura.Text = "20"
            Assert.InRange(Double.Parse(P.EtiPressione.Text), PressioneSat(20) * 0.99, PressioneSat(20) * 1.01)
            P.TxtPressione.Text = "2339"
            Assert.InRange(Double.Parse(P.EtiTemperatura.Text), 19.8, 20.2)
        Finally
            P.Close()
        End Try

        Dim V = Programma.Forms.FrmDatiVaporSaturo
        V.Show()
        Try
            Assert.Equal(140, V.GrdDatiVaporSaturo.RowCount)
            ' 21 °C first; latent heat h_vs = h_s - h_i, about 2501 - 2.36 t kJ/kg.
            Dim Riga = V.GrdDatiVaporSaturo.Rows(0)
            Assert.Equal(21.0F, Riga.Cells("Temperatura").Value)
            Assert.InRange(CDbl(Riga.Cells("h_vs").Value), 2501 - 2.36 * 21 - 3, 2501 - 2.36 * 21 + 3)
        Finally
            V.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MenuRicalcolaEAzzeraDatiMat()
        AvviaProgramma()
        Dim Mdi = Programma.Forms.MdiInizio
        ' Ricalcola rebuilds the point tables of every type: a half-damaged table comes back whole.
        Dim Filtro As String = "CodiceDiagramma = '02'"
        Dim Prima = TabellePunti.Select(Function(N) DsMat.Tables(N).Select(Filtro).Length).ToArray()
        For Each R As DataRow In DsMat.DatiPunti_UR.Select(Filtro & " AND UR = 0.5")
            R.Delete()
        Next
        DsMat.AcceptChanges()
        Mdi.MnuRicalcolaDatiMat.PerformClick()
        Assert.Equal(Prima, TabellePunti.Select(Function(N) DsMat.Tables(N).Select(Filtro).Length).ToArray())

        ' Azzera Dati Mat XML deletes the saved DatiDiagramma.xml, so the next start writes it again.
        Dim NomeFile As String = IO.Path.Combine(Application.StartupPath, "DatiDiagramma.xml")
        IO.File.WriteAllText(NomeFile, "")
        Try
            Mdi.MnuAzzeraDatiMat.PerformClick()
            Assert.False(IO.File.Exists(NomeFile))
        Finally
            IO.File.Delete(NomeFile)
        End Try
    End Sub

    <Fact>
    Public Sub LineeBulboUmidoTagliateAiLimitiRestanoSullaLoroEntalpia()
        AvviaProgramma()
        Dim Tipo As DataRow = DsMat.TipoDiagramma.Select("CodiceDiagramma = '02'")(0)
        Dim TMax As Single = Tipo("TMax")
        Dim XMax As Double = Tipo("XMax") / 1000
        Dim Righe = DsMat.DatiPunti_TBU.Select("CodiceDiagramma = '02'")
        ' Estremo secco tenuto a TMax: lungo la linea h - 4,187·tbu·x resta quello dell'estremo saturo.
        Dim Secche = Righe.Where(Function(R) CSng(R("T_UR0")) = TMax AndAlso CDbl(R("Titolo_UR100")) < XMax - 0.000001).ToList
        Assert.NotEmpty(Secche)
        For Each R In Secche
            Dim TBU As Double = R("TBU")
            Vicino(CDbl(R("Entalpia_UR100")) - 4.187 * TBU * (CDbl(R("Titolo_UR100")) - CDbl(R("Titolo_UR0"))),
                   Entalpia(TMax, CDbl(R("Titolo_UR0"))), 0.3, "tbu " & TBU & " a TMax")
        Next
        ' Estremo saturo tenuto a XMax: la sua temperatura va con il suo titolo e la sua entalpia.
        Dim Sature = Righe.Where(Function(R) Math.Abs(CDbl(R("Titolo_UR100")) - XMax) < 0.000001).ToList
        Assert.NotEmpty(Sature)
        For Each R In Sature
            Vicino(CDbl(R("Entalpia_UR100")), Entalpia(CDbl(R("T_UR100")), XMax), 0.3, "tbu " & CDbl(R("TBU")) & " a XMax")
        Next
    End Sub

End Class
