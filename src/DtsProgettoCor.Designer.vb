Option Strict Off
Option Explicit On

Partial Public Class DtsProgettoCor
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AmbientiDataTable
        Inherits Global.System.Data.TypedTableBase(Of AmbientiRow)
        
        Private columnCodiceAmbiente As Global.System.Data.DataColumn
        
        Private columnCodiceZona As Global.System.Data.DataColumn
        
        Private columnCodiceProgetto As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnFigura As Global.System.Data.DataColumn
        
        Private columnFlagPeriodo As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnCalcoloEffettuato As Global.System.Data.DataColumn
        
        Private columnTemperaturaInterna As Global.System.Data.DataColumn
        
        Private columnUmiditaRelativaInterna As Global.System.Data.DataColumn
        
        Private columnPotenzaSensibile As Global.System.Data.DataColumn
        
        Private columnPotenzaLatente As Global.System.Data.DataColumn
        
        Private columnPotenzaTotale As Global.System.Data.DataColumn
        
        Private columnTemperaturaImmissione As Global.System.Data.DataColumn
        
        Private columnSuperficieAmbiente As Global.System.Data.DataColumn
        
        Private columnVolumeAmbiente As Global.System.Data.DataColumn
        
        Private columnPortataTotaleAria As Global.System.Data.DataColumn
        
        Private columnPortataRicambioAria As Global.System.Data.DataColumn
        
        Private columnNumeroRicambiOrario As Global.System.Data.DataColumn
        
        Private columnPercentualeRicambioOrario As Global.System.Data.DataColumn
        
        Private columnCodiceUnMisPortataTotale As Global.System.Data.DataColumn
        
        Private columnCodiceUnMisPortataRicambio As Global.System.Data.DataColumn
        
        Private columnPotSens As Global.System.Data.DataColumn
        
        Private columnPotLat As Global.System.Data.DataColumn
        
        Private columnPotTot As Global.System.Data.DataColumn
        
        Private columnFatTer As Global.System.Data.DataColumn
        
        Private columnTempIm As Global.System.Data.DataColumn
        
        Private columnVolAmb As Global.System.Data.DataColumn
        
        Private columnSupAmb As Global.System.Data.DataColumn
        
        Private columnRicOr As Global.System.Data.DataColumn
        
        Private columnTempSat As Global.System.Data.DataColumn
        
        Private columnNumRicOr As Global.System.Data.DataColumn
        
        Private columnPercRicOr As Global.System.Data.DataColumn
        
        Private columnPortTot As Global.System.Data.DataColumn
        
        Private columnPortRic As Global.System.Data.DataColumn
        
        Private columnVolSpec As Global.System.Data.DataColumn
        
        Private columnPortAriaTotMassica As Global.System.Data.DataColumn
        
        Private columnPortAriaRicaMassica As Global.System.Data.DataColumn
        
        Private columnPortAriaRicaVolumica As Global.System.Data.DataColumn
        
        Private columnC_PotenzaTotale As Global.System.Data.DataColumn
        
        Private columnC_Quota As Global.System.Data.DataColumn
        
        Private columnDataColumn1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodiceAmbiente = New Global.System.Data.DataColumn("CodiceAmbiente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceAmbiente)
            Me.columnCodiceZona = New Global.System.Data.DataColumn("CodiceZona", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceZona)
            Me.columnCodiceProgetto = New Global.System.Data.DataColumn("CodiceProgetto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceProgetto)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnFigura = New Global.System.Data.DataColumn("Figura", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFigura)
            Me.columnFlagPeriodo = New Global.System.Data.DataColumn("FlagPeriodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagPeriodo)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.columnCalcoloEffettuato = New Global.System.Data.DataColumn("CalcoloEffettuato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcoloEffettuato)
            Me.columnTemperaturaInterna = New Global.System.Data.DataColumn("TemperaturaInterna", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaInterna)
            Me.columnUmiditaRelativaInterna = New Global.System.Data.DataColumn("UmiditaRelativaInterna", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmiditaRelativaInterna)
            Me.columnPotenzaSensibile = New Global.System.Data.DataColumn("PotenzaSensibile", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaSensibile)
            Me.columnPotenzaLatente = New Global.System.Data.DataColumn("PotenzaLatente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaLatente)
            Me.columnPotenzaTotale = New Global.System.Data.DataColumn("PotenzaTotale", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaTotale)
            Me.columnTemperaturaImmissione = New Global.System.Data.DataColumn("TemperaturaImmissione", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaImmissione)
            Me.columnSuperficieAmbiente = New Global.System.Data.DataColumn("SuperficieAmbiente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuperficieAmbiente)
            Me.columnVolumeAmbiente = New Global.System.Data.DataColumn("VolumeAmbiente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeAmbiente)
            Me.columnPortataTotaleAria = New Global.System.Data.DataColumn("PortataTotaleAria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortataTotaleAria)
            Me.columnPortataRicambioAria = New Global.System.Data.DataColumn("PortataRicambioAria", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortataRicambioAria)
            Me.columnNumeroRicambiOrario = New Global.System.Data.DataColumn("NumeroRicambiOrario", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroRicambiOrario)
            Me.columnPercentualeRicambioOrario = New Global.System.Data.DataColumn("PercentualeRicambioOrario", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentualeRicambioOrario)
            Me.columnCodiceUnMisPortataTotale = New Global.System.Data.DataColumn("CodiceUnMisPortataTotale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceUnMisPortataTotale)
            Me.columnCodiceUnMisPortataRicambio = New Global.System.Data.DataColumn("CodiceUnMisPortataRicambio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceUnMisPortataRicambio)
            Me.columnPotSens = New Global.System.Data.DataColumn("PotSens", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotSens)
            Me.columnPotLat = New Global.System.Data.DataColumn("PotLat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotLat)
            Me.columnPotTot = New Global.System.Data.DataColumn("PotTot", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotTot)
            Me.columnFatTer = New Global.System.Data.DataColumn("FatTer", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatTer)
            Me.columnTempIm = New Global.System.Data.DataColumn("TempIm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempIm)
            Me.columnVolAmb = New Global.System.Data.DataColumn("VolAmb", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolAmb)
            Me.columnSupAmb = New Global.System.Data.DataColumn("SupAmb", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupAmb)
            Me.columnRicOr = New Global.System.Data.DataColumn("RicOr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRicOr)
            Me.columnTempSat = New Global.System.Data.DataColumn("TempSat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempSat)
            Me.columnNumRicOr = New Global.System.Data.DataColumn("NumRicOr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumRicOr)
            Me.columnPercRicOr = New Global.System.Data.DataColumn("PercRicOr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercRicOr)
            Me.columnPortTot = New Global.System.Data.DataColumn("PortTot", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortTot)
            Me.columnPortRic = New Global.System.Data.DataColumn("PortRic", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortRic)
            Me.columnVolSpec = New Global.System.Data.DataColumn("VolSpec", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolSpec)
            Me.columnPortAriaTotMassica = New Global.System.Data.DataColumn("PortAriaTotMassica", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortAriaTotMassica)
            Me.columnPortAriaRicaMassica = New Global.System.Data.DataColumn("PortAriaRicaMassica", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortAriaRicaMassica)
            Me.columnPortAriaRicaVolumica = New Global.System.Data.DataColumn("PortAriaRicaVolumica", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortAriaRicaVolumica)
            Me.columnC_PotenzaTotale = New Global.System.Data.DataColumn("C_PotenzaTotale", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PotenzaTotale)
            Me.columnC_Quota = New Global.System.Data.DataColumn("C_Quota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Quota)
            Me.columnDataColumn1 = New Global.System.Data.DataColumn("DataColumn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataColumn1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceAmbiente, Me.columnCodiceZona}, true))
            Me.columnCodiceAmbiente.AllowDBNull = false
            Me.columnCodiceAmbiente.Caption = "CodiceAmbienti"
            Me.columnCodiceZona.AllowDBNull = false
            Me.columnCodiceProgetto.AllowDBNull = false
            Me.columnDescrizione.Caption = "DescrizioneBreve"
            Me.columnDescrizione.MaxLength = 100
            Me.columnFlagPeriodo.DefaultValue = CType("E",String)
            Me.columnFlagPeriodo.MaxLength = 1
            Me.columnDataCreazione.Caption = "Data Creazione"
            Me.columnCalcoloEffettuato.DefaultValue = CType(false,Boolean)
            Me.columnTemperaturaInterna.Caption = "Temperatura Interna"
            Me.columnUmiditaRelativaInterna.Caption = "Umidita Relativa Interna"
            Me.columnTemperaturaImmissione.Caption = "Temperatura Interna"
            Me.columnVolumeAmbiente.Caption = "Volume Ambiente"
            Me.columnNumeroRicambiOrario.Caption = "Numero Ricambi Orario"
            Me.columnPotSens.Caption = "PotenzaSensibile"
            Me.columnPotSens.DefaultValue = CType(0,Single)
            Me.columnPotLat.Caption = "PotenzaLatente"
            Me.columnPotLat.DefaultValue = CType(0,Single)
            Me.columnPotTot.Caption = "PotenzaTotale"
            Me.columnFatTer.Caption = "Fattore Termico "
            Me.columnTempIm.Caption = "TemperaturaImmissione"
            Me.columnTempIm.DefaultValue = CType(-2000.0!,Single)
            Me.columnVolAmb.Caption = "Volume Ambiente"
            Me.columnVolAmb.DefaultValue = CType(0,Single)
            Me.columnSupAmb.Caption = "Volume Ambiente"
            Me.columnSupAmb.DefaultValue = CType(0,Single)
            Me.columnRicOr.Caption = "RicambioOrario"
            Me.columnRicOr.DefaultValue = CType(0,Single)
            Me.columnTempSat.Caption = "Temperatura Saturazione"
            Me.columnNumRicOr.Caption = "Numeri Ricambi Orario"
            Me.columnPercRicOr.Caption = "Percentuale Ricambio Orario"
            Me.columnPortAriaTotMassica.Caption = "PortTotMassica"
            Me.columnPortAriaRicaMassica.Caption = "PortRicMassica"
            Me.columnC_PotenzaTotale.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewAmbientiRow() As AmbientiRow
            Return CType(Me.NewRow,AmbientiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AmbientiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AmbientiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.C_PotenzaTotaleColumn.Expression = "PotenzaSensibile+PotenzaLatente"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AmbientiRowChangedEvent) Is Nothing) Then
                RaiseEvent AmbientiRowChanged(Me, New AmbientiRowChangeEvent(CType(e.Row,AmbientiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AmbientiRowChangingEvent) Is Nothing) Then
                RaiseEvent AmbientiRowChanging(Me, New AmbientiRowChangeEvent(CType(e.Row,AmbientiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AmbientiRowDeletedEvent) Is Nothing) Then
                RaiseEvent AmbientiRowDeleted(Me, New AmbientiRowChangeEvent(CType(e.Row,AmbientiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AmbientiRowDeletingEvent) Is Nothing) Then
                RaiseEvent AmbientiRowDeleting(Me, New AmbientiRowChangeEvent(CType(e.Row,AmbientiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveAmbientiRow(ByVal row As AmbientiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsProgettoCor = New DtsProgettoCor()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AmbientiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ZoneDataTable
        Inherits Global.System.Data.TypedTableBase(Of ZoneRow)
        
        Private columnCodiceZona As Global.System.Data.DataColumn
        
        Private columnCodiceProgetto As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnFigura As Global.System.Data.DataColumn
        
        Private columnFlagPeriodo As Global.System.Data.DataColumn
        
        Private columnTemperaturaEstiva As Global.System.Data.DataColumn
        
        Private columnUmiditaRelativaEstiva As Global.System.Data.DataColumn
        
        Private columnTemperaturaInverno As Global.System.Data.DataColumn
        
        Private columnUmiditaRelativaInverno As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Zone"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodiceZonaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceZona
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodiceProgettoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceProgetto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FiguraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFigura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FlagPeriodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagPeriodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TemperaturaEstivaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperaturaEstiva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UmiditaRelativaEstivaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUmiditaRelativaEstiva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TemperaturaInvernoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperaturaInverno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UmiditaRelativaInvernoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUmiditaRelativaInverno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DataCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ZoneRow
            Get
                Return CType(Me.Rows(index),ZoneRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ZoneRowChanging As ZoneRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ZoneRowChanged As ZoneRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ZoneRowDeleting As ZoneRowChangeEventHandler
        
    End Class
    
End Class
