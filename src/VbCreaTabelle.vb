' Gives the program's in-memory DataTables their column layouts and primary keys; the tables are
' held in module fields or passed in by the caller. Most routines add columns through
' Inserisci_Colonna, which builds a DataColumn, configures it and adds it to the table;
' CreaTabellaDatiCalcolo instead configures its columns with Valori_Colonna and adds them itself.
' Only CreaTabellaPuntiStampa resets its table first, so the other routines expect a table with no
' columns yet. Where a routine sets a primary key, it does so only after every column exists,
' because the key is built from columns looked up by name.
Option Strict Off
Module VbCreaTabelle
#Region "tabelle in memoria"
    ''' <summary>
    ''' These tables start with a name and no columns; the matching Crea routine must run before
    ''' rows are added.
    ''' </summary>
    Friend TabUnitaMisura As New DataTable("TabUnitaMisura")
    Friend TabGrandezzeFisiche As New DataTable("TabGrandezzeFisiche")
    Friend TabDatiCalcolo As New DataTable("TabDatiCalcolo")


    Friend TabZoneClimatiche As New DataTable("TabZoneCLimatiche")
    Friend TabTipoTrasformazione As New DataTable("TabTipoTrasformazione")
    Friend TabTipoTrasf_Multipla As New DataTable("TabTipoTrasf_Multipla")
    Friend TabTrasf_Multipla As New DataTable("TabTrasf_Multipla")
    Friend TabDatiErrori As New DataTable("TabDatiErrori")
    Friend TabCategoriaEdifici As New DataTable("TabCategoriaEdifici")
#End Region
    ''' <summary>
    ''' No primary key is set here, so several rows may share the same pair of codes.
    ''' </summary>
    Friend Sub CreaTabellaTrasf_Multipla(ByVal _Tabella As DataTable)
        Try
            With _Tabella
                ' MaxLength 5 means a row whose code is longer than five characters is rejected
                ' when the value is set.
                Inserisci_Colonna(_Tabella, "CodiceTipoTrasf_Multipla", "System.String", "Codice tipo Trasformazione Multipla", 5)
                Inserisci_Colonna(_Tabella, "CodiceTipoTrasformazione", "System.String", "Codice Tipo Trasformazione", 5)
                Inserisci_Colonna(_Tabella, "Descrizione", "System.String", "Descrizione", 100)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works on the module field TabDatiErrori rather than a passed table; it has two unbounded
    ''' text columns and no key.
    ''' </summary>
    Friend Sub CreaTabellaDatiErrori()
        Try
            With VbCreaTabelle.TabDatiErrori
                .Columns.Add("Routine", Type.GetType("System.String"))
                .Columns.Add("Errore", Type.GetType("System.String"))
            End With
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella DatoErrore", "CreaTabelle")
        End Try
    End Sub
    Friend Sub CreaTabellaTipoTrasf_Multipla(ByVal _Tabella As DataTable)
        Try
            With _Tabella
                Inserisci_Colonna(_Tabella, "CodiceTipoTrasf_Multipla", "System.String", "Codice tipo Trasformazione Multipla", 5)
                Inserisci_Colonna(_Tabella, "Descrizione", "System.String", "Descrizione", 80)
                ' Length -1 leaves MaxLength unset, and the False default means new rows start
                ' unlocked unless a value is given.
                Inserisci_Colonna(_Tabella, "Bloccata", "System.Boolean", "Dati Bloccati", -1, False)
            End With
            ' The key makes CodiceTipoTrasf_Multipla unique and non-null, so adding a duplicate
            ' code fails and Rows.Find can look rows up by it.
            _Tabella.PrimaryKey = New DataColumn() {_Tabella.Columns("CodiceTipoTrasf_Multipla")}
        Catch ex As Exception
        End Try
    End Sub
    Friend Sub CreaTabellaTipoTrasformazioni(ByVal _Tabella As DataTable)
        Try
            With _Tabella
                Inserisci_Colonna(_Tabella, "CodiceTipoTrasformazione", "System.String", "Codice TRasformazione", 5)
                Inserisci_Colonna(_Tabella, "Descrizione", "System.String", "Descrizione", 50)
            End With
            _Tabella.PrimaryKey = New DataColumn() {_Tabella.Columns("CodiceTipoTrasformazione")}
        Catch ex As Exception
        End Try
    End Sub
    Friend Sub CreaTabellaZonaClimatica(ByVal _Tabella As DataTable)
        Try
            With _Tabella
                Inserisci_Colonna(_Tabella, "Zona", "System.String", "Zona Climatica", 1)
                ' The two degree-day bounds give each zone its range; the -1 length leaves these
                ' numeric columns without MaxLength.
                Inserisci_Colonna(_Tabella, "GradiGiorniInferiore", "System.Int16", "Da (GG)", -1)
                Inserisci_Colonna(_Tabella, "GradiGiorniSuperiore", "System.Int32", "A (GG)", -1)
                Inserisci_Colonna(_Tabella, "OreRiscaldamento", "System.Int16", "Ore Accensione Riscaldamento", -1)
                ' Switch-on and switch-off dates are kept as text, with no length limit.
                Inserisci_Colonna(_Tabella, "DataAccensione", "System.String", "Data Accensione Riscaldamento", -1)
                Inserisci_Colonna(_Tabella, "DataSpegnimento", "System.String", "Data Spegnimento Riscaldamento", -1)
            End With
            ' One row per zone letter, which is limited to a single character.
            _Tabella.PrimaryKey = New DataColumn() {_Tabella.Columns("Zona")}
        Catch ex As Exception
        End Try
    End Sub
    '------ Nuove tabelle ----------
    Friend Sub CreaTabellaTabUnitaMisura()
        Try
            With TabUnitaMisura
                .Columns.Add("CodiceUM", Type.GetType("System.String"))
                .Columns.Add("CodiceGF", Type.GetType("System.String"))
                .Columns.Add("NomeUM", Type.GetType("System.String"))
                .Columns.Add("SimboloUM", Type.GetType("System.String"))
                .Columns.Add("CostanteTrasformazione", Type.GetType("System.Single"))
            End With
            ' In VB, Chiave(1) has upper bound 1, so it holds two columns and the key is
            ' composite.
            Dim Chiave(1) As DataColumn
            Chiave(0) = VbCreaTabelle.TabUnitaMisura.Columns("CodiceUM")
            Chiave(1) = VbCreaTabelle.TabUnitaMisura.Columns("CodiceGF")
            ' The unit code alone need not be unique; only the pair of unit code and quantity code
            ' must be unique. Two rows with the same CodiceUM but different CodiceGF are both
            ' accepted.
            TabUnitaMisura.PrimaryKey = Chiave
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella UMPortata", "CreaTabelle")
        End Try
    End Sub
    Friend Sub CreaTabellaGrandezzeFisiche()
        Try
            With TabGrandezzeFisiche
                .Columns.Add("CodiceGF", Type.GetType("System.String"))
                .Columns.Add("NomeGF", Type.GetType("System.String"))
                .Columns.Add("SimboloGF", Type.GetType("System.String"))
            End With
            ' Chiave(0) holds a single column, so CodiceGF alone identifies each physical
            ' quantity.
            Dim Chiave(0) As DataColumn
            Chiave(0) = VbCreaTabelle.TabGrandezzeFisiche.Columns("CodiceGF")
            TabGrandezzeFisiche.PrimaryKey = Chiave
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella GrandezzeFisiche", "CreaTabelle")
        End Try
    End Sub
    Friend Sub CreaTabellaDatiCalcolo()
        Try
            With TabDatiCalcolo
                Dim colCodiceTipoTrasformazione As New DataColumn("CodiceTipoTrasformazione")
                ' Valori_Colonna sets the type, caption and MaxLength before the column is added;
                ' here codes are limited to 4 characters, Codice to 12 and Dato to 100.
                Valori_Colonna(colCodiceTipoTrasformazione, "System.String", "CodiceTipoTrasformazione", 4)
                .Columns.Add(colCodiceTipoTrasformazione)

                Dim colCodice As New DataColumn("Codice")
                Valori_Colonna(colCodice, "System.String", "Codice", 12)
                .Columns.Add(colCodice)

                Dim colDato As New DataColumn("Dato")
                Valori_Colonna(colDato, "System.String", "Dato", 100)
                .Columns.Add(colDato)
                ' Posizione is added directly, so it gets no caption and no length setting.
                .Columns.Add("Posizione", Type.GetType("System.Int16"))
            End With
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella GrandezzeFisiche", "CreaTabelle")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same column names as TabDatiCalcolo but sets no caption or MaxLength, and stores
    ''' Posizione as Single instead of Int16.
    ''' </summary>
    Friend Sub CreaDati_Calcolo(ByRef Tabella_Dati_Calcolo As DataTable)
        Try
            With Tabella_Dati_Calcolo
                Dim CodiceTipoTrasformazione As New System.Data.DataColumn("CodiceTipoTrasformazione")
                CodiceTipoTrasformazione.DataType = System.Type.GetType("System.String")
                .Columns.Add(CodiceTipoTrasformazione)

                Dim Codice As New System.Data.DataColumn("Codice")
                Codice.DataType = System.Type.GetType("System.String")
                .Columns.Add(Codice)

                Dim Dato As New System.Data.DataColumn("Dato")
                Dato.DataType = System.Type.GetType("System.String")
                .Columns.Add(Dato)

                Dim Posizione As New System.Data.DataColumn("Posizione")
                Posizione.DataType = System.Type.GetType("System.Single")
                .Columns.Add(Posizione)

            End With
        Catch ex As Exception
            MostraErrore(ex, "Creazione tabella", "")
        End Try
    End Sub
    ''' <summary>
    ''' Points printed under the transformations, one row per point code. Reset first, because it
    ''' runs on every print.
    ''' </summary>
    Friend Sub CreaTabellaPuntiStampa(ByVal _Tabella As DataTable)
        Try
            _Tabella.Reset()
            Inserisci_Colonna(_Tabella, "CodicePunto", "System.String", "Codice Punto", -1)
            Inserisci_Colonna(_Tabella, "EtichettaStampa", "System.String", "Etichetta", -1)
            Inserisci_Colonna(_Tabella, "t_bs", "System.Single", "Temperatura", -1)
            Inserisci_Colonna(_Tabella, "UR100", "System.Single", "Umidità Relativa", -1)
            Inserisci_Colonna(_Tabella, "x_1000", "System.Single", "Titolo", -1)
            Inserisci_Colonna(_Tabella, "h", "System.Single", "Entalpia", -1)
            Inserisci_Colonna(_Tabella, "v_s", "System.Single", "Volume Specifico", -1)
            Inserisci_Colonna(_Tabella, "Q_mkgh", "System.Single", "Portata Massica", -1)
            Inserisci_Colonna(_Tabella, "Q_vm3h", "System.Single", "Portata Volumica", -1)
            ' Each point code can appear only once, so the print rows can be found with Rows.Find
            ' by CodicePunto.
            _Tabella.PrimaryKey = New DataColumn() {_Tabella.Columns("CodicePunto")}
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella Punti Stampa", "CreaTabelle")
        End Try
    End Sub
    Friend Sub CreaTabellaCategoriaEdifici()
        Try
            With TabCategoriaEdifici
                .Columns.Add("Codice", Type.GetType("System.String"))
                .Columns.Add("CodiceCategoria", Type.GetType("System.String"))
                .Columns.Add("DescrizioneCategoria", Type.GetType("System.String"))
            End With
        Catch ex As Exception
            MostraErrore(ex, "Crea Tabella Categoria Edifici", "CreaTabelle")
        End Try
    End Sub
    ''' <summary>
    ''' Configures a column the caller has already created; it does not add it to a table.
    ''' </summary>
    Private Sub Valori_Colonna(ByVal Colonna As DataColumn, ByVal _Tipo As String, ByVal _Caption As String, ByVal _Lunghezza As Integer, Optional ByVal _Predefinito As Object = Nothing, Optional ByVal Unico As Boolean = False, Optional ByVal Espressione As String = "")
        Try
            With Colonna
                ' Type.GetType needs a full type name such as "System.String"; an unknown name
                ' yields Nothing, and assigning that to DataType throws, which sends control to
                ' the Catch.
                .DataType = System.Type.GetType(_Tipo)
                .Caption = _Caption
                ' Any non-empty Espressione makes the column computed, and MaxLength, Unique and
                ' the default are then skipped.
                If Espressione > "" Then
                    .Expression = Espressione
                Else
                    If _Lunghezza > 0 Then .MaxLength = _Lunghezza
                    .Unique = Unico
                    ' A default is applied only when one is given and the type is not DateTime.
                    ' For example, the Bloccata call passes length -1 and default False: MaxLength
                    ' stays unset, Unique stays False, and DefaultValue becomes False.
                    If IsNothing(_Predefinito) = False And _Tipo <> "System.DateTime" Then
                        .DefaultValue = _Predefinito
                    End If
                End If
            End With
        Catch ex As Exception
            MostraErrore(ex, "Valori_Colonna", "")
        End Try
    End Sub
    ''' <summary>
    ''' Same rules as Valori_Colonna, but it also creates the column from its name and adds it to
    ''' the table.
    ''' </summary>
    Private Sub Inserisci_Colonna(ByVal Tabella As DataTable, ByVal _NomeColonna As String, ByVal _Tipo As String, ByVal _Caption As String, ByVal _Lunghezza As Integer, Optional ByVal _Predefinito As Object = Nothing, Optional ByVal Unico As Boolean = False, Optional ByVal Espressione As String = "")
        Try
            ' The column is fully configured before it is added, so if any setting throws, the
            ' table is left without that column.
            Dim Colonna As New DataColumn(_NomeColonna)
            '----------------------------------------------------------------------------------------------------------------------
            With Colonna
                .DataType = System.Type.GetType(_Tipo)
                .Caption = _Caption
                If Espressione > "" Then
                    .Expression = Espressione
                Else
                    If _Lunghezza > 0 Then .MaxLength = _Lunghezza
                    .Unique = Unico
                    If IsNothing(_Predefinito) = False And _Tipo <> "System.DateTime" Then
                        .DefaultValue = _Predefinito
                    End If
                End If
            End With
            '----------------------------------------------------------------------------------------------------------------------
            Tabella.Columns.Add(Colonna)
            '----------------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            MostraErrore(ex, "Valori_Colonna", "")
        End Try
    End Sub

    Friend Sub AbakCreaTabelleDati()
        ' Local table built with the same four column names as the calculation-data tables.
        Dim TabAbak3 As New DataTable
        Try
            With TabAbak3
                Dim CodiceTipoTrasformazione As New DataColumn("CodiceTipoTrasformazione")
                CodiceTipoTrasformazione.DataType = Type.GetType("System.String")
                CodiceTipoTrasformazione.Caption = "Codice Tipo Trasformazione"
                ' Both code columns are limited to 4 characters, and Dato has no length limit.
                CodiceTipoTrasformazione.MaxLength = 4
                .Columns.Add(CodiceTipoTrasformazione)

                Dim Codice As New DataColumn("Codice")
                Codice.DataType = Type.GetType("System.String")
                Codice.Caption = "Codice"
                Codice.MaxLength = 4
                .Columns.Add(Codice)

                Dim Dato As New DataColumn("Dato")
                Dato.DataType = Type.GetType("System.String")
                Dato.Caption = "Dato"
                .Columns.Add(Dato)

                Dim Posizione As New DataColumn("Posizione")
                ' Posizione is Int32 here, while the other calculation tables use Int16 or Single.
                Posizione.DataType = Type.GetType("System.Int32")
                .Columns.Add(Posizione)
            End With

        Catch ex As Exception
            ' The stack trace is appended to the label text handed to MostraErrore.
            MostraErrore(ex, "Crea tabella dati vapor saturo" & ex.StackTrace, "")
        End Try
    End Sub
End Module
