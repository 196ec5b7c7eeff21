Option Strict Off
Option Explicit On

Partial Public Class DtsProva
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrasformazioneCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrasformazioneCorRow)
        
        Private columnCodiceTipoTrasformazione As Global.System.Data.DataColumn
        
        Private columnNumeroTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceTrasforma As Global.System.Data.DataColumn
        
        Private columnCodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceLavoro As Global.System.Data.DataColumn
        
        Private columnTracciaBreve As Global.System.Data.DataColumn
        
        Private columnCodicePuntoIn As Global.System.Data.DataColumn
        
        Private columnCodicePuntoFin As Global.System.Data.DataColumn
        
        Private columnCodicePunto3 As Global.System.Data.DataColumn
        
        Private columnDisegnaLinea As Global.System.Data.DataColumn
        
        Private columnTipoLinea As Global.System.Data.DataColumn
        
        Private columnColoreLinea As Global.System.Data.DataColumn
        
        Private columnSpessoreLinea As Global.System.Data.DataColumn
        
        Private columnCK_Dati_Calcolo As Global.System.Data.DataColumn
        
        Private columnCk_PortateInPercentuale As Global.System.Data.DataColumn
        
        Private columnPotenzaLatente As Global.System.Data.DataColumn
        
        Private columnPotenzaSensibile As Global.System.Data.DataColumn
        
        Private columnD_T As Global.System.Data.DataColumn
        
        Private columnD_h As Global.System.Data.DataColumn
        
        Private columnd_x As Global.System.Data.DataColumn
        
        Private columnQ_s As Global.System.Data.DataColumn
        
        Private columnQ_x As Global.System.Data.DataColumn
        
        Private columnFatByPass As Global.System.Data.DataColumn
        
        Private columnS_fratto_T As Global.System.Data.DataColumn
        
        Private columndh_fratto_dx As Global.System.Data.DataColumn
        
        Private columnFatByPass100 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodiceTrasformazione(ByVal CodiceTrasformazione As String) As TrasformazioneCorRow
            Return CType(Me.Rows.Find(New Object() {CodiceTrasformazione}),TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TrasformazioneCorDataTable = CType(MyBase.Clone,TrasformazioneCorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TrasformazioneCorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodiceTipoTrasformazione = MyBase.Columns("CodiceTipoTrasformazione")
            Me.columnNumeroTrasformazione = MyBase.Columns("NumeroTrasformazione")
            Me.columnCodiceTrasforma = MyBase.Columns("CodiceTrasforma")
            Me.columnCodiceTrasformazione = MyBase.Columns("CodiceTrasformazione")
            Me.columnCodiceLavoro = MyBase.Columns("CodiceLavoro")
            Me.columnTracciaBreve = MyBase.Columns("TracciaBreve")
            Me.columnCodicePuntoIn = MyBase.Columns("CodicePuntoIn")
            Me.columnCodicePuntoFin = MyBase.Columns("CodicePuntoFin")
            Me.columnCodicePunto3 = MyBase.Columns("CodicePunto3")
            Me.columnDisegnaLinea = MyBase.Columns("DisegnaLinea")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnSpessoreLinea = MyBase.Columns("SpessoreLinea")
            Me.columnCK_Dati_Calcolo = MyBase.Columns("CK_Dati_Calcolo")
            Me.columnCk_PortateInPercentuale = MyBase.Columns("Ck_PortateInPercentuale")
            Me.columnPotenzaLatente = MyBase.Columns("PotenzaLatente")
            Me.columnPotenzaSensibile = MyBase.Columns("PotenzaSensibile")
            Me.columnD_T = MyBase.Columns("D_T")
            Me.columnD_h = MyBase.Columns("D_h")
            Me.columnd_x = MyBase.Columns("d_x")
            Me.columnQ_s = MyBase.Columns("Q_s")
            Me.columnQ_x = MyBase.Columns("Q_x")
            Me.columnFatByPass = MyBase.Columns("FatByPass")
            Me.columnS_fratto_T = MyBase.Columns("S_fratto_T")
            Me.columndh_fratto_dx = MyBase.Columns("dh_fratto_dx")
            Me.columnFatByPass100 = MyBase.Columns("FatByPass100")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodiceTipoTrasformazione = New Global.System.Data.DataColumn("CodiceTipoTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTipoTrasformazione)
            Me.columnNumeroTrasformazione = New Global.System.Data.DataColumn("NumeroTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroTrasformazione)
            Me.columnCodiceTrasforma = New Global.System.Data.DataColumn("CodiceTrasforma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTrasforma)
            Me.columnCodiceTrasformazione = New Global.System.Data.DataColumn("CodiceTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTrasformazione)
            Me.columnCodiceLavoro = New Global.System.Data.DataColumn("CodiceLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceLavoro)
            Me.columnTracciaBreve = New Global.System.Data.DataColumn("TracciaBreve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTracciaBreve)
            Me.columnCodicePuntoIn = New Global.System.Data.DataColumn("CodicePuntoIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoIn)
            Me.columnCodicePuntoFin = New Global.System.Data.DataColumn("CodicePuntoFin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoFin)
            Me.columnCodicePunto3 = New Global.System.Data.DataColumn("CodicePunto3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePunto3)
            Me.columnDisegnaLinea = New Global.System.Data.DataColumn("DisegnaLinea", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaLinea)
            Me.columnTipoLinea = New Global.System.Data.DataColumn("TipoLinea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoLinea)
            Me.columnColoreLinea = New Global.System.Data.DataColumn("ColoreLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreLinea)
            Me.columnSpessoreLinea = New Global.System.Data.DataColumn("SpessoreLinea", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpessoreLinea)
            Me.columnCK_Dati_Calcolo = New Global.System.Data.DataColumn("CK_Dati_Calcolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCK_Dati_Calcolo)
            Me.columnCk_PortateInPercentuale = New Global.System.Data.DataColumn("Ck_PortateInPercentuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCk_PortateInPercentuale)
            Me.columnPotenzaLatente = New Global.System.Data.DataColumn("PotenzaLatente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaLatente)
            Me.columnPotenzaSensibile = New Global.System.Data.DataColumn("PotenzaSensibile", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaSensibile)
            Me.columnD_T = New Global.System.Data.DataColumn("D_T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_T)
            Me.columnD_h = New Global.System.Data.DataColumn("D_h", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_h)
            Me.columnd_x = New Global.System.Data.DataColumn("d_x", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd_x)
            Me.columnQ_s = New Global.System.Data.DataColumn("Q_s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_s)
            Me.columnQ_x = New Global.System.Data.DataColumn("Q_x", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_x)
            Me.columnFatByPass = New Global.System.Data.DataColumn("FatByPass", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass)
            Me.columnS_fratto_T = New Global.System.Data.DataColumn("S_fratto_T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_fratto_T)
            Me.columndh_fratto_dx = New Global.System.Data.DataColumn("dh_fratto_dx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndh_fratto_dx)
            Me.columnFatByPass100 = New Global.System.Data.DataColumn("FatByPass100", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass100)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceTrasformazione}, true))
            Me.columnCodiceTipoTrasformazione.AllowDBNull = false
            Me.columnCodiceTipoTrasformazione.Caption = "Codice Tipo Trasformazione"
            Me.columnCodiceTipoTrasformazione.MaxLength = 4
            Me.columnNumeroTrasformazione.AllowDBNull = false
            Me.columnNumeroTrasformazione.Caption = "Numero Trasformazione"
            Me.columnNumeroTrasformazione.DefaultValue = CType("00",String)
            Me.columnNumeroTrasformazione.MaxLength = 2
            Me.columnCodiceTrasforma.AllowDBNull = false
            Me.columnCodiceTrasforma.ReadOnly = true
            Me.columnCodiceTrasforma.MaxLength = 6
            Me.columnCodiceTrasformazione.AllowDBNull = false
            Me.columnCodiceTrasformazione.Unique = true
            Me.columnCodiceTrasformazione.Caption = "CodiceDiagramma"
            Me.columnCodiceTrasformazione.DefaultValue = CType("000000",String)
            Me.columnCodiceTrasformazione.MaxLength = 6
            Me.columnCodiceLavoro.MaxLength = 8
            Me.columnTracciaBreve.MaxLength = 50
            Me.columnCodicePuntoIn.AllowDBNull = false
            Me.columnCodicePuntoIn.Caption = "Codice Punto Inizio"
            Me.columnCodicePuntoIn.MaxLength = 4
            Me.columnCodicePuntoFin.AllowDBNull = false
            Me.columnCodicePuntoFin.Caption = "Codice Punto Fine"
            Me.columnCodicePuntoFin.MaxLength = 4
            Me.columnCodicePunto3.AllowDBNull = false
            Me.columnCodicePunto3.MaxLength = 4
            Me.columnDisegnaLinea.Caption = "Disegna Linee"
            Me.columnDisegnaLinea.DefaultValue = CType(false,Boolean)
            Me.columnSpessoreLinea.ReadOnly = true
            Me.columnCK_Dati_Calcolo.MaxLength = 12
            Me.columnCk_PortateInPercentuale.DefaultValue = CType(false,Boolean)
            Me.columnFatByPass.DefaultValue = CType(0,Single)
            Me.columnFatByPass100.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTrasformazioneCorRow() As TrasformazioneCorRow
            Return CType(Me.NewRow,TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TrasformazioneCorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.CodiceTrasformaColumn.Expression = "CodiceTipoTrasformazione +NumeroTrasformazione"
            Me.FatByPass100Column.Expression = "FatByPass*100"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TrasformazioneCorRowChanged(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TrasformazioneCorRowChanging(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TrasformazioneCorRowDeleted(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TrasformazioneCorRowDeleting(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTrasformazioneCorRow(ByVal row As TrasformazioneCorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsProva = New DtsProva()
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
            attribute2.FixedValue = "TrasformazioneCorDataTable"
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
    Partial Public Class LavoroCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoroCorRow)
        
        Private columnCodiceLavoro As Global.System.Data.DataColumn
        
        Private columnTracciaBreve As Global.System.Data.DataColumn
        
        Private columnTraccia As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnFigura As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnCodicePuntoInterno As Global.System.Data.DataColumn
        
        Private columnCodicePuntoEsterno As Global.System.Data.DataColumn
        
        Private columnCodiceDiagramma As Global.System.Data.DataColumn
        
        Private columnPotenzaSensibile As Global.System.Data.DataColumn
        
        Private columnPotenzaLatente As Global.System.Data.DataColumn
        
        Private columnVolumeAmbiente As Global.System.Data.DataColumn
        
        Private columnRicambioOrario As Global.System.Data.DataColumn
        
        Private columnC_PotenzaTotale As Global.System.Data.DataColumn
        
        Private columnC_Quota As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "LavoroCor"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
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
        Public ReadOnly Property CodiceLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TracciaBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTracciaBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TracciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTraccia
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
        Public ReadOnly Property DataCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodicePuntoInternoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodicePuntoInterno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodicePuntoEsternoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodicePuntoEsterno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodiceDiagrammaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceDiagramma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PotenzaSensibileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPotenzaSensibile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PotenzaLatenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPotenzaLatente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VolumeAmbienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeAmbiente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RicambioOrarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRicambioOrario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_PotenzaTotaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_PotenzaTotale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_QuotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Quota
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LavoroCorRow
            Get
                Return CType(Me.Rows(index),LavoroCorRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event LavoroCorRowChanging As LavoroCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event LavoroCorRowChanged As LavoroCorRowChangeEventHandler
        
    End Class
    
End Class
