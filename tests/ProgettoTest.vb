Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico

''' <summary>
''' Progetto corrente (DsProgettoCor): dati progetto, zone, ambienti; liste dei tipi di trattamento (DsSupporto).
''' </summary>
Public Class ProgettoTest

    ''' <summary>
    ''' Stores the project data through FrmDatiProgetto, then rebuilds the current project as a
    ''' start would: it clears DsProgettoCor, makes a new ClsProgetto, reads DatiProgettoCor.XML
    ''' from the program folder and calls LeggeProgettoCorrente. Only after that is the form opened
    ''' again and its fields compared with what was typed.
    ''' </summary>
    <Fact>
    Public Sub DatiProgettoMemorizzatiERilettiDaDatiProgettoCorXml()
        AvviaProgramma()
        ' The committente field is not typed, so the test records what the form showed for the new
        ' project before Memorizza; after the reload that same text must come back.
        Dim Visto As String = ""
        ' All the steps that can raise messages run inside Messaggi, and the list it returns must
        ' be empty at the end.
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               Dim F = Programma.Forms.FrmDatiProgetto
                               F.Show() : Application.DoEvents()
                               Digita(F.TxtDescrizione, "Progetto prova 4")
                               Digita(F.TxtPogettista, "Ing. Verdi")
                               Digita(F.TxtQuota, "120")
                               Visto = F.TxtCommittente.Text
                               F.CmdMemorizza.PerformClick()
                               F.Close()
                               ' Restart: the file is read back as at start, then the form reads the project.
                               DsProgettoCor.Clear()
                               ' The object is replaced before ReadXml and LeggeProgettoCorrente
                               ' runs after it, so the project is filled from the rows just read
                               ' and not from the object that did the storing.
                               CAV_ProgettoCor = New ClsProgetto("")
                               DsProgettoCor.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML"))
                               CAV_ProgettoCor.LeggeProgettoCorrente()
                           End Sub)
        ' The form is shown outside Messaggi, after the reload, so the fields it loads come from
        ' the project read back from the file.
        Dim G = Programma.Forms.FrmDatiProgetto
        G.Show() : Application.DoEvents()
        Try
            Assert.Empty(Msg)
            Assert.Equal("Progetto prova 4", G.TxtDescrizione.Text)
            Assert.Equal("Ing. Verdi", G.TxtPogettista.Text)
            Assert.Equal("120", G.TxtQuota.Text)
            ' What the new project's form showed is what was stored (its sample data included).
            Assert.Equal(Visto, G.TxtCommittente.Text)
        Finally
            G.Close()
            ' The XML file is deleted so that no later test starts from this project's data.
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML"))
        End Try
    End Sub

    ''' <summary>
    ''' Creates a zone and a room through FrmDatiZone and FrmDatiAmbienti, then finds both rows by
    ''' key. The zone must also become the project's current zone through CmdScegli, and the room
    ''' must appear in the main window's grid.
    ''' </summary>
    <Fact>
    Public Sub ZonaEAmbienteMemorizzatiETrovatiPerChiave()
        AvviaProgramma()
        Dim CodiceZona As String = "", CodiceAmbiente As String = ""
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               CAV_ProgettoCor.MemorizzaProgettoCorrente()
                               Dim FZ = Programma.Forms.FrmDatiZone
                               FZ.Show() : Application.DoEvents()
                               Premi(FZ, "CmdNuovo")
                               ' The label already holds the zone code generated by CmdNuovo,
                               ' before anything is stored.
                               CodiceZona = FZ.EtiCodiceZona.Text
                               Digita(FZ.TxtDescrizione, "Zona prova 4")
                               FZ.CmdMemorizza.PerformClick()
                               Premi(FZ, "CmdScegli")
                               Dim FA = Programma.Forms.FrmDatiAmbienti
                               FA.Show() : Application.DoEvents()
                               Digita(FA.TxtDescrizione, "Sala prova 4")
                               Digita(FA.TxtTemperaturaI, "26")
                               Digita(FA.TxtURI, "50")
                               Digita(FA.TxtPotenzaSensibile, "5")
                               Digita(FA.TxtPotenzaLatente, "2")
                               FA.CmdSalva.PerformClick()
                               ' The room code is read after CmdSalva, because it is the saved
                               ' room's code that the row lookups below use.
                               CodiceAmbiente = FA.EtiCodiceAmbiente.Text
                               FA.Close()
                           End Sub)
        Assert.Empty(Msg)
        Dim Zona As DataRow = DsProgettoCor.Zone.Rows.Find(CodiceZona)
        Assert.Equal("Zona prova 4", Zona("Descrizione"))
        Assert.Equal(CodiceZona, CAV_ProgettoCor.CodiceZonaCorrente)
        ' Room codes are "A" followed by three digits.
        Assert.Matches("^A\d{3}$", CodiceAmbiente)
        ' Ambienti has a two-part key with the room code first and the zone code second; the array
        ' must keep that order.
        Dim Ambiente As DataRow = DsProgettoCor.Ambienti.Rows.Find(New Object() {CodiceAmbiente, CodiceZona})
        Assert.Equal("Sala prova 4", Ambiente("Descrizione"))
        ' Total load = sensible + latent, thermal factor = sensible / total.
        Assert.Equal(7.0, CDbl(Ambiente("PotTot")), 2)
        Assert.Equal(5.0 / 7.0, CDbl(Ambiente("FatTer")), 3)
        ' The grid on MdiInizio must already list the saved room, so saving also refreshes it.
        Dim Griglia = Programma.Forms.MdiInizio.GrdDatiAmbienti
        Assert.Contains(Griglia.Rows.Cast(Of DataGridViewRow), Function(R) CStr(R.Cells("Descrizione").Value) = "Sala prova 4")
    End Sub

    ''' <summary>
    ''' The treatment chooser loads four multiple-transformation types and opens on TMU04, showing
    ''' only that type's three treatments. DsSupporto holds ten transformation types, and RADE is
    ''' one of them.
    ''' </summary>
    <Fact>
    Public Sub ListeTipiTrattamentoCaricate()
        AvviaProgramma()
        Dim F = Programma.Forms.FrmScegliTrattamento
        F.Show() : Application.DoEvents()
        Try
            Assert.Equal(4, F.GrdTipoTrasf_Multipla.Rows.Count)
            ' The form opens on the last type, TMU04, and lists only its treatments.
            Assert.Equal("TMU04", F.EtiCodiceTipoTrasf_Multipla.Text)
            Assert.Equal({"Miscela", "Riscaldamento", "Umificazione con vapore"},
                         F.GrdTrasformazione.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(0).Value)).ToArray())
            ' This count is read from DsSupporto directly, not through the form's grids.
            Assert.Equal(10, DsSupporto.TipoTrasformazione.Rows.Count)
            Assert.Equal("Raffreddamento con Deumidificazione", DsSupporto.TipoTrasformazione.Rows.Find("RADE")("Descrizione"))
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>Zone rules: an unset summer temperature is stored as null (new and existing rows) and
    ''' reads back as unset; codes are the first free Z001...</summary>
    <Fact>
    Public Sub ZonaSenzaTemperaturaEstivaMemorizzataNulla()
        ' ValoreErrato marks a value as unset. Setting it on a new row, setting 30, then setting
        ' it again on the existing row checks that both the insert and the update write DBNull.
        AvviaProgramma()
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               Dim Z As New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA")
                               Assert.Equal("Z001", Z.CodiceZona)
                               Z.TemperaturaEsternaEstate = Z.ValoreErrato
                               Assert.True(Z.MemorizzaZonaCorrente())
                               Dim R As DataRow = DsProgettoCor.Zone.Rows.Find("Z001")
                               Assert.True(R.IsNull("TemperaturaEstiva"))
                               ' Only the summer value was assigned, so the 2 °C winter
                               ' temperature is what a new zone stores by default.
                               Assert.Equal(2.0F, CSng(R("TemperaturaInverno")))
                               Z.TemperaturaEsternaEstate = 30
                               Z.MemorizzaZonaCorrente()
                               Assert.Equal(30.0F, CSng(R("TemperaturaEstiva")))
                               Z.TemperaturaEsternaEstate = Z.ValoreErrato
                               Assert.True(Z.MemorizzaZonaCorrente())
                               Assert.True(R.IsNull("TemperaturaEstiva"))
                               ' A zone read back with an empty project code and code Z001 turns
                               ' the DBNull into ValoreErrato again.
                               Dim Letta As New ClsZona("", "Z001")
                               Assert.Equal(Letta.ValoreErrato, Letta.TemperaturaEsternaEstate)
                               ' Z001 is taken now, so the next new zone gets Z002.
                               Assert.Equal("Z002", New ClsZona("", "NUOVA").CodiceZona)
                           End Sub)
        Assert.Empty(Msg)
    End Sub

    ''' <summary>Room rules: the same room code in two zones are two rows, each found by (room, zone);
    ''' the loads give total and thermal factor, stored and read back.</summary>
    <Fact>
    Public Sub AmbientiDistintiPerZonaECalcoloPotenze()
        ' Room numbering is per zone: a new room in Z001 and a new room in Z002 both get A001 and
        ' are stored as two separate rows.
        AvviaProgramma()
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               For Each Zona In {"Z001", "Z002"}
                                   Dim A As New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, Zona, "NUOVO")
                                   A.Descrizione = "Sala " & Zona
                                   A.TemperaturaPi = 24 : A.UmiditaRelativaPi = 50
                                   A.PotenzaSensibileP = If(Zona = "Z001", 3, 6)
                                   ' The latent load is set last, with True as the argument;
                                   ' CalcoloEffettuato is checked straight after it.
                                   A.PotenzaLatenteP(True) = 1
                                   Assert.True(A.CalcoloEffettuato)
                                   A.SalvaAmbiente()
                                   Assert.Equal("A001", A.CodiceAmbiente)
                               Next
                               Dim R1 As DataRow = DsProgettoCor.Ambienti.Rows.Find(New Object() {"A001", "Z001"})
                               Dim R2 As DataRow = DsProgettoCor.Ambienti.Rows.Find(New Object() {"A001", "Z002"})
                               Assert.Equal("Sala Z001", R1("Descrizione"))
                               ' Example: 3 + 1 = 4 with thermal factor 3 / 4 = 0.75, and 6 + 1 =
                               ' 7 for the Z002 room.
                               Assert.Equal(4.0F, CSng(R1("PotTot")))
                               Assert.Equal(0.75, CDbl(R1("FatTer")), 3)
                               Assert.Equal("Sala Z002", R2("Descrizione"))
                               Assert.Equal(7.0F, CSng(R2("PotTot")))
                               Assert.Equal(2, DsProgettoCor.Ambienti.Rows.Count)
                               ' The constructor takes the zone before the room, the reverse of
                               ' the key order passed to Rows.Find.
                               Dim Letto As New ClsAmbiente("", "Z002", "A001")
                               Assert.Equal(6.0F, Letto.PotenzaSensibileP)
                               Assert.True(Letto.CalcoloEffettuato)
                           End Sub)
        Assert.Empty(Msg)
    End Sub

    ''' <summary>
    ''' Started from a shortcut with another working folder: Memorizza writes DatiProgettoCor.XML
    ''' beside the program, and the next start finds it there and reads it back.
    ''' </summary>
    <Fact>
    Public Sub DatiProgettoCorXmlDaccantoAlProgrammaConAltraCartellaDiLavoro()
        ' The working folder is switched to a new temporary folder. The file is then saved and
        ' read back through the non-public reader, reached by reflection, and the dataset's XML
        ' must match what it held before saving. The file is deleted from Application.StartupPath,
        ' so that is where it is expected to be written.
        AvviaProgramma()
        Dim Legge = GetType(VbAvvioPsicrometrico).GetMethod("LeggDati_ProgettoCor_XML", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim Cartella As String = Environment.CurrentDirectory
        ' A GUID in the folder name keeps each run's folder unique.
        Dim Altra As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ProgettoTest_" & Guid.NewGuid().ToString("N"))).FullName
        Environment.CurrentDirectory = Altra
        Try
            ProgettoNuovo()
            CAV_ProgettoCor.MemorizzaProgettoCorrente()
            Dim Prima As String = DsProgettoCor.GetXml()
            SalvaDati_ProgettoCor_XML()
            ' The dataset is cleared so that an equal XML can only come from what the reader
            ' loaded.
            DsProgettoCor.Clear()
            Assert.True(CBool(Legge.Invoke(Nothing, Nothing)))
            Assert.Equal(Prima, DsProgettoCor.GetXml())
        Finally
            ' The working folder is restored before the temporary folder is deleted, because a
            ' process's current directory cannot be removed on Windows.
            Environment.CurrentDirectory = Cartella
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "DatiProgettoCor.XML"))
            IO.Directory.Delete(Altra, True)
        End Try
    End Sub

    ''' <summary>A stored room saved again without its volume: the volume is cleared in the row and reads
    ''' back as unset; the creation date stays.</summary>
    <Fact>
    Public Sub AmbienteRisalvatoSenzaVolume()
        ' Saves a room with a volume and then saves it again with the volume unset. The row's
        ' volume must become DBNull, the creation date must not be rewritten, and a room read back
        ' must report ValoreErrato for the volume.
        AvviaProgramma()
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               Dim A As New ClsAmbiente(CAV_ProgettoCor.CodiceProgetto, "Z001", "NUOVO")
                               A.Descrizione = "Sala" : A.TemperaturaPi = 24 : A.UmiditaRelativaPi = 50
                               A.PotenzaSensibileP = 5 : A.VolumeAmbiente = 150 : A.PotenzaLatenteP(True) = 2
                               Assert.True(A.SalvaAmbiente())
                               Dim R As DataRow = DsProgettoCor.Ambienti.Rows.Find(New Object() {"A001", "Z001"})
                               ' The creation date is overwritten with a fixed value so the second
                               ' save can be shown to leave it untouched.
                               R("DataCreazione") = #1/2/2020#
                               A.VolumeAmbiente(True) = A.ValoreErrato
                               Assert.True(A.SalvaAmbiente())
                               Assert.True(R.IsNull("VolumeAmbiente"))
                               Assert.Equal(#1/2/2020#, CDate(R("DataCreazione")))
                               Dim Letto As New ClsAmbiente("", "Z001", "A001")
                               ' ValoreErrato is converted to Single because the volume is
                               ' compared as a Single.
                               Assert.Equal(CSng(Letto.ValoreErrato), Letto.VolumeAmbiente)
                               Assert.True(Letto.CalcoloEffettuato)
                           End Sub)
        Assert.Empty(Msg)
    End Sub

    ''' <summary>Dati Zone opens on a project that already holds two zones.</summary>
    <Fact>
    Public Sub DatiZoneApertoConDueZone()
        ' The new project starts with one zone, and CmdNuovo adds a second. Reopening the form
        ' must show the first zone in the project's Zone list.
        AvviaProgramma()
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               Dim FZ = Programma.Forms.FrmDatiZone
                               FZ.Show() : Application.DoEvents()
                               Premi(FZ, "CmdNuovo")
                               FZ.Close()
                               Assert.Equal(2, CAV_ProgettoCor.Zone.Count)
                               ' The form is fetched again after Close so the second check reads a
                               ' freshly opened form.
                               FZ = Programma.Forms.FrmDatiZone
                               FZ.Show() : Application.DoEvents()
                               Assert.Equal(CAV_ProgettoCor.Zone(0).CodiceZona, FZ.EtiCodiceZona.Text)
                               FZ.Close()
                           End Sub)
        Assert.Empty(Msg)
    End Sub

    ''' <summary>Clearing the indoor temperature of a room leaves it unset, with no message.</summary>
    <Fact>
    Public Sub AmbienteTemperaturaCancellata()
        ' Types a temperature and then empties the box. No message may appear, and the form's
        ' C_Ambiente object must hold ValoreErrato for the indoor temperature.
        AvviaProgramma()
        ' The form variable is declared outside Messaggi so that Finally can close it whatever the
        ' assertions do.
        Dim FA As FrmDatiAmbienti = Nothing
        Dim Msg = Messaggi(Sub()
                               ProgettoNuovo()
                               FA = Programma.Forms.FrmDatiAmbienti
                               FA.Show() : Application.DoEvents()
                               Digita(FA.TxtTemperaturaI, "26")
                               Digita(FA.TxtTemperaturaI, "")
                           End Sub)
        Try
            Assert.Empty(Msg)
            Dim A As ClsAmbiente = Classe(Of ClsAmbiente)(FA, "C_Ambiente")
            Assert.Equal(CSng(A.ValoreErrato), A.TemperaturaPi)
        Finally
            FA.Close()
        End Try
    End Sub

    ''' <summary>A stored project whose current zone is the second one, read by a new project object made
    ''' with an empty code: it takes the stored code and its own current zone.</summary>
    <Fact>
    Public Sub ProgettoMemorizzatoLettoConLaSuaZonaCorrente()
        ' The project gets a fixed code, two zones, current zone Z002, and is stored. A
        ' ClsProgetto built with an empty code must then take both the stored code and Z002 as its
        ' current zone.
        AvviaProgramma()
        Try
            Dim Msg = Messaggi(Sub()
                                   ProgettoNuovo()
                                   CAV_ProgettoCor.CodiceProgetto = "PROB45000"
                                   For I = 1 To 2
                                       Assert.True(New ClsZona(CAV_ProgettoCor.CodiceProgetto, "NUOVA").MemorizzaZonaCorrente())
                                   Next
                                   CAV_ProgettoCor.CodiceZonaCorrente = "Z002"
                                   Assert.True(CAV_ProgettoCor.MemorizzaProgettoCorrente())
                                   Dim Letto As New ClsProgetto("")
                                   Assert.Equal("PROB45000", Letto.CodiceProgetto)
                                   Assert.Equal("Z002", Letto.ZonaCor.CodiceZona)
                               End Sub)
            Assert.Empty(Msg)
        Finally
            ' A fresh project is made afterwards so the forced code does not carry into other
            ' tests.
            ProgettoNuovo()
        End Try
    End Sub

    ''' <summary>Saving a project under the new-project code NUOVO: the project and the caller get the
    ''' generated code, and the status bar shows it.</summary>
    <Fact>
    Public Sub ProgettoNuovoSalvatoColCodiceCreato()
        ' SalvaProgetto is given the code NUOVO in a variable, and the variable holds the
        ' generated code afterwards. The same code must be in the project object and in the status
        ' bar.
        AvviaProgramma()
        Dim Codice As String = "NUOVO"
        ' The current job may be absent. When there is one, its CodiceLavoro is kept so Finally
        ' can put it back.
        Dim Lavoro = BdsLavoroCor.Current, CodiceLavoro As Object = If(Lavoro Is Nothing, Nothing, Lavoro("CodiceLavoro"))
        Try
            ProgettoNuovo()
            ' No project archive (DsArchivi) is loaded: its check reports so and the first code is taken.
            Messaggi(Sub() SalvaProgetto(Codice, CAV_ProgettoCor))
            ' A generated code is PRO, then one letter from A to Y, then digits.
            Assert.Matches("^PRO[A-Y]\d+$", Codice)
            Assert.Equal(Codice, CAV_ProgettoCor.CodiceProgetto)
            Assert.Equal(Codice, Programma.Forms.MdiInizio.BarraStato.Panels("Codice_Progetto").Text)
        Finally
            ' CambiaCodiceProgetto writes the project's code in the current job's row: the job gets its own back.
            If Lavoro IsNot Nothing Then Lavoro("CodiceLavoro") = CodiceLavoro : BdsLavoroCor.EndEdit()
            ProgettoNuovo()
        End Try
    End Sub

    ''' <summary>Nell'archivio dei progetti il progetto nuovo (codice PROA0000) è aggiunto col codice creato;
    ''' salvato ancora, la sua riga è aggiornata.</summary>
    <Fact>
    Public Sub ProgettoNuovoSalvatoDueVolteNellArchivio()
        ' A minimal Progetti archive is built in memory and attached as DsArchivi. Saving twice
        ' must add one row under a PROA code and then update that same row, so the table ends with
        ' one row carrying the new committente.
        AvviaProgramma()
        Dim P As New ClsProgetto("NUOVO"), Tab As New DataTable("Progetti")
        ' Columns.Add with only a name creates String columns; these are the fields the archive
        ' row is given.
        For Each C In {"CodiceProgetto", "DescrizioneBreve", "CodiceDescEstesa", "Committente", "Progettista", "Localita", "Quota", "ZonaClimatica", "DataCreazione", "TemperaturaEsternaEstate", "TemperaturaEsternaInverno", "UREsternaEstate", "UREsternaInverno"}
            Tab.Columns.Add(C)
        Next
        ' The first column, CodiceProgetto, is the primary key, which both Rows.Find and the
        ' update of an existing row rely on.
        Tab.PrimaryKey = {Tab.Columns(0)}
        P.DsArchivi = New DataSet : P.DsArchivi.Tables.Add(Tab)
        Assert.Empty(Messaggi(Sub()
                                  Assert.True(P.ABakSalvaProgetto())
                                  P.Committente = "Rossi"
                                  Assert.True(P.ABakSalvaProgetto())
                              End Sub))
        Assert.Matches("^PROA\d+$", P.CodiceProgetto)
        Assert.Equal("Rossi", Tab.Rows.Find(P.CodiceProgetto)("Committente"))
        ' One row after two saves shows that the second save updated the row instead of adding
        ' one.
        Assert.Equal(1, Tab.Rows.Count)
    End Sub

End Class
