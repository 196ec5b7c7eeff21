' Shows the program's data tables in grids so they can be inspected and exported. The load routine
' binds grids and binding sources directly to tables of the shared datasets held by
' VbAvvioPsicrometrico (DsMat, DsCalcoli, DsMatCo, DsProgettoCor) and to tables built by
' VbCreaTabelle. It then calls CreaDataSet, which fills one list box per dataset with table names.
' It also reads the saved-data file into the form's own DsSalvadati. Picking a name in a list
' binds that list's grid to the table of the same name. The export buttons write DsMat, or its
' schema, to XML files named by relative paths.
Partial Public Class FrmTabelleDati
    Inherits System.Windows.Forms.Form

    Friend WithEvents XmaxDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDiagrammaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiNumeroPunto As System.Windows.Forms.Label
    Friend WithEvents TabTBU As System.Windows.Forms.TabPage
    Friend WithEvents GedTBU As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TBU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UNitaMisura As System.Windows.Forms.TabPage
    Friend WithEvents GrdGrandezzeFisiche As System.Windows.Forms.DataGridView
    Friend WithEvents GrdUnitaMisura As System.Windows.Forms.DataGridView
    Friend WithEvents DatiCalcolo As System.Windows.Forms.TabPage
    Friend WithEvents GrdDatiCalcolo As System.Windows.Forms.DataGridView
    Friend WithEvents DatiProgettoCor As System.Windows.Forms.TabPage
    Friend WithEvents GrdProegettoCor As System.Windows.Forms.DataGridView
    Friend WithEvents LstProgettoCor As System.Windows.Forms.ListBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GrdTabelleSalvadati As System.Windows.Forms.DataGridView
    Friend WithEvents LstTabelleDsSalvaDati As System.Windows.Forms.ListBox
    Private WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabArchiviLavori As System.Windows.Forms.TabPage
    Friend WithEvents GrdArchiviLavori As System.Windows.Forms.DataGridView
    Friend WithEvents LstArchiviLavori As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Private dataset, separate from the shared ones, filled only by CreaDataSet from
    ''' DatiCalcolo.XML and read by the saved-data list handler. Because it is a typed DtsCalcoli,
    ''' its table list includes the schema's own tables as well as any that ReadXml adds from the
    ''' file.
    ''' </summary>
    Private DsSalvadati As New DtsCalcoli

    '*************************************************************************************************************************************************
    Private Sub FrmTabelleDati_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '  prelevo dal caricamento delle tabelle dei materiali i dati di diagramma e li uso per comporre la tabella di selezione dei diagrammi
        Me.DtsMateriali = VbAvvioPsicrometrico.DsMat
        ' Aggiorno dati tabelle Materiali

        TipoDiagrammaBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.TipoDiagramma
        ' The diagram-type table is given both to its binding source and straight to the grid.
        GrdTipoDiagramma.DataSource = VbAvvioPsicrometrico.DsMat.TipoDiagramma

        ' These binding sources receive their tables here; the filter on DatiPunti_URBindingSource
        ' is later set by CmbDiagrammi_SelectedIndexChanged, so this assignment must come first.
        PressioneSaturazioneBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.PressioneSaturazione

        DatiPunti_VolumeSpecificoBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_VolumeSpecifico
        DatiPunti_URBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_UR
        DatiPunti_EntalpiaBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_Entalpia
        DatiPunti_TemperaturaBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_Temperatura
        DatiPunti_TitoloBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_Titolo
        CoefficientiPressioneBindingSource.DataSource = VbAvvioPsicrometrico.DsMat.CoefficientiPressione

        GrdTipoTrasformazioni.DataSource = VbAvvioPsicrometrico.DsCalcoli.TipoTrasformazioni
        GedTBU.DataSource = VbAvvioPsicrometrico.DsMat.DatiPunti_TBU

        ' These grids show tables from VbCreaTabelle rather than from a dataset.
        GrdDatiCalcolo.DataSource = VbCreaTabelle.TabDatiCalcolo

        GrdUnitaMisura.DataSource = VbCreaTabelle.TabUnitaMisura
        GrdGrandezzeFisiche.DataSource = VbCreaTabelle.TabGrandezzeFisiche

        GrdPvsFornita.DataSource = VbAvvioPsicrometrico.DsMat.PvSatFornita

        GrdTrasformazioniCor.DataSource = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneCor
        GrdPuntoDiagrammaCor.DataSource = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor

        ' GrdGF and GrdUM are bound to the same tables as GrdGrandezzeFisiche and GrdUnitaMisura,
        ' so a change in one grid shows in the other.
        GrdGF.DataSource = VbCreaTabelle.TabGrandezzeFisiche
        GrdUM.DataSource = VbCreaTabelle.TabUnitaMisura

        ' The table is looked up by name. If DsMat has no table of that name, the string indexer
        ' returns Nothing and the grid stays empty.
        GrdVaporSaturo.DataSource = VbAvvioPsicrometrico.DsMat.Tables("DatiVaporSaturo")

        ' The point count is read once here and is not updated when PuntiTrattamentoCor changes
        ' later.
        EtiNumeroPunto.Text = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor.Rows.Count.ToString()

        ' Runs after the bindings above. It only appends list entries, so each call adds the names
        ' again.
        CreaDataSet()
    End Sub
    '*************************************************************************************************************************************************
    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        ' After Dispose the form instance cannot be shown again; a new instance is needed.
        Me.Close()
        Me.Dispose()
        Exit Sub


    End Sub
    '*************************************************************************************************************************************************
    Private Sub CmdEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsporta.Click
        ' in funzione della tabella selezionata sul controllo delle linguette esporto su file la relativa tabella
        Dim LingSelezionata As String

        ' Uses the selected tab page's Name, not its caption. The Select below upper-cases both
        ' sides, so the match to "trasformazioni" ignores case.
        LingSelezionata = TrasformazioniCor.SelectedTab.Name
        ' esporto i dati del diagramma
        VbAvvioPsicrometrico.DsMat.WriteXml("DtsMatVal")

        '  sviluppo biforcazione
        Select Case LingSelezionata.ToUpper


            ' Only this tab writes a second file; on every other tab the DsMat export above is the
            ' only output.
            Case "trasformazioni".ToUpper
                'esporto i punti di base delle Trasformazioni riportati sulle linguette   
                VbAvvioPsicrometrico.DsCalcoli.TipoTrasformazioni.WriteXml("TipoTRasformazioni")
        End Select
    End Sub
    '*************************************************************************************************************************************************
    Private Sub CmdEsportaSchema_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsportaSchema.Click
        ' esporto  lo schema del data set delle strutture  al formato XML
        VbAvvioPsicrometrico.DsMat.WriteXmlSchema("DTSMat")
    End Sub
    '*************************************************************************************************************************************************
    Private Sub CreaDataSet()
        ' Each loop walks a dataset's Tables collection from index 0 to Count - 1. A dataset with
        ' no tables adds nothing, and the names appear in collection order.
        Dim NumTabelle As Integer
        Dim I As Integer
        'leggo dal dataset le tabelle esistenti e le riporto nella listbox
        NumTabelle = VbAvvioPsicrometrico.DsCalcoli.Tables.Count
        For I = 0 To NumTabelle - 1
            LstTabelleDsCalcoli.Items.Add(VbAvvioPsicrometrico.DsCalcoli.Tables(I).TableName)
        Next
        'leggo dal dataset le tabelle dei materiali esistenti e le riporto nella listbox
        NumTabelle = VbAvvioPsicrometrico.DsMat.Tables.Count
        For I = 0 To NumTabelle - 1
            LstMateriali.Items.Add(VbAvvioPsicrometrico.DsMat.Tables(I).TableName)
        Next
        'leggo dal dataset le tabelle dei materiali esistenti e le riporto nella listbox
        NumTabelle = VbAvvioPsicrometrico.DsMatCo.Tables.Count
        For I = 0 To NumTabelle - 1
            LstTabelleMatCo.Items.Add(VbAvvioPsicrometrico.DsMatCo.Tables(I).TableName)
        Next
        'leggo dal dataset le tabelle del progetto corrente e le riporto nella listbox 
        NumTabelle = VbAvvioPsicrometrico.DsProgettoCor.Tables.Count
        For I = 0 To NumTabelle - 1
            LstProgettoCor.Items.Add(VbAvvioPsicrometrico.DsProgettoCor.Tables(I).TableName)
        Next
        'leggo dal dataset le tabelle salvadati. 

        'Imposto gestione Errore
        Try
            ' The file is read beside the program, where it is written. Any
            ' exception is swallowed with no message, and the saved-data list stays empty or
            ' partly filled.
            DsSalvadati.ReadXml(IO.Path.Combine(Application.StartupPath, "DatiCalcolo.XML"))

            '  valori salvati durante la sessione corrente

            NumTabelle = DsSalvadati.Tables.Count
            ' Reached only if ReadXml succeeded, so the list shows tables only when the file was
            ' read.
            For I = 0 To NumTabelle - 1
                LstTabelleDsSalvaDati.Items.Add(DsSalvadati.Tables(I).TableName)
            Next

        Catch ex As Exception
        End Try


    End Sub
    '*************************************************************************************************************************************************
    Private Sub LstTabelleDsCalcoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTabelleDsCalcoli.SelectedIndexChanged, LstTabelleDsCalcoli.Click
        Dim TabSelezionata As String

        ' The handler serves both SelectedIndexChanged and Click, and either can fire with nothing
        ' selected. On a mouse pick both events fire, so the grid is rebound twice with the same
        ' table.
        If LstTabelleDsCalcoli.SelectedItem Is Nothing Then Exit Sub
        TabSelezionata = LstTabelleDsCalcoli.SelectedItem.ToString
        Try
            ' On any failure ShowError is called and the grid keeps its previous source.
            GrdTabelle.DataSource = VbAvvioPsicrometrico.DsCalcoli.Tables(TabSelezionata)
        Catch ex As Exception

            ShowError()
            Return
        End Try


    End Sub
    '*************************************************************************************************************************************************
    Private Sub CmbDiagrammi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim CodiceDiagramma As String

        ' This is a late-bound call, so it needs Option Strict Off. Focused is False when the
        ' combo does not have focus, for example when data binding changes the selection.
        ' Selection changes raised then are ignored, and no filter is applied.
        If sender.Focused = False Then Exit Sub

        '  carico i dati relativi al diagramma richiesto
        '  leggo il codice del diagramma dalla barra di selezione dei diagrammi         
        CodiceDiagramma = CmbDiagrammi.SelectedItem.Item("CodiceDiagramma")
        ' resetto il filtro
        DatiPunti_URBindingSource.Filter = Nothing
        ' aggiorno il filtro
        DatiPunti_URBindingSource.Filter = "CodiceDiagramma = " & "'" & Replace(CodiceDiagramma, "'", "''") & "'"


    End Sub
    '*************************************************************************************************************************************************
    Private Sub LstMateriali_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstMateriali.SelectedIndexChanged
        Dim TabellaAttiva As String
        ' The list was filled from DsMat's table names by CreaDataSet, so the selected text names
        ' a table in DsMat.
        TabellaAttiva = LstMateriali.SelectedItem.ToString
        GrdMateriali.DataSource = VbAvvioPsicrometrico.DsMat.Tables(TabellaAttiva)
    End Sub
    '*************************************************************************************************************************************************
    Private Sub LstProgettoCor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstProgettoCor.SelectedIndexChanged
        Dim TabellaAttiva As String
        TabellaAttiva = LstProgettoCor.SelectedItem.ToString
        ' Same lookup as for the materials list, against DsProgettoCor, whose names CreaDataSet
        ' put in this list.
        GrdProegettoCor.DataSource = VbAvvioPsicrometrico.DsProgettoCor.Tables(TabellaAttiva)
    End Sub
    '*************************************************************************************************************************************************
    Private Sub LstTabelleMatCo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTabelleMatCo.SelectedIndexChanged
        Dim TabellaAttiva As String
        TabellaAttiva = LstTabelleMatCo.SelectedItem.ToString
        ' Looks the selected name up in DsMatCo, the dataset whose table names fill this list.
        GrdMatCo.DataSource = VbAvvioPsicrometrico.DsMatCo.Tables(TabellaAttiva)
    End Sub
    '*************************************************************************************************************************************************
    Private Sub LstTabelleDsSalvaDati_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTabelleDsSalvaDati.SelectedIndexChanged
        Dim TabellaAttiva As String

        ' Names in this list come from DsSalvadati after the file was read, not from the shared
        ' datasets.
        TabellaAttiva = LstTabelleDsSalvaDati.SelectedItem.ToString
        Try
            GrdTabelleSalvadati.DataSource = DsSalvadati.Tables(TabellaAttiva)

        Catch ex As Exception
            ' The error is reported and the grid keeps whatever table it showed before.
            ShowError()

            Return
        End Try

    End Sub
    '*************************************************************************************************************************************************
End Class
