Option Strict Off
Option Explicit On

Partial Public Class DtsArchvioLavori
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PuntiDiagrammaDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiDiagrammaRow)
        
        Private columnCodiceLavoro As Global.System.Data.DataColumn
        
        Private columnCodicePunto As Global.System.Data.DataColumn
        
        Private columnEtichetta As Global.System.Data.DataColumn
        
        Private columnEtichettaPredefinita As Global.System.Data.DataColumn
        
        Private columnCodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceDiagramma As Global.System.Data.DataColumn
        
        Private columnDisegnaPunto As Global.System.Data.DataColumn
        
        Private columnTipoLinea As Global.System.Data.DataColumn
        
        Private columnColoreLinea As Global.System.Data.DataColumn
        
        Private columnDisegnaLineePunto As Global.System.Data.DataColumn
        
        Private columnDataColumn2 As Global.System.Data.DataColumn
        
        Private columnh As Global.System.Data.DataColumn
        
        Private columnx As Global.System.Data.DataColumn
        
        Private columnt_bs As Global.System.Data.DataColumn
        
        Private columnUR As Global.System.Data.DataColumn
        
        Private columnp_v As Global.System.Data.DataColumn
        
        Private columnp_vs As Global.System.Data.DataColumn
        
        Private columnv_s As Global.System.Data.DataColumn
        
        Private columnm_v As Global.System.Data.DataColumn
        
        Private columnt_ru As Global.System.Data.DataColumn
        
        Private columnt_BU As Global.System.Data.DataColumn
        
        Private columnt_sa As Global.System.Data.DataColumn
        
        Private columnQ_m As Global.System.Data.DataColumn
        
        Private columnQ_v As Global.System.Data.DataColumn
        
        Private columnH_TBU As Global.System.Data.DataColumn
        
        Private columnUR100 As Global.System.Data.DataColumn
        
        Private columnx_1000 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiDiagrammaRowChanged As PuntiDiagrammaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiDiagrammaRowDeleting As PuntiDiagrammaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiDiagrammaRowDeleted As PuntiDiagrammaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPuntiDiagrammaRow(ByVal row As PuntiDiagrammaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiDiagrammaRow(ByVal CodiceLavoro As String, ByVal CodicePunto As String, ByVal Etichetta As String, ByVal EtichettaPredefinita As String, ByVal CodiceTrasformazione As String, ByVal CodiceDiagramma As String, ByVal DisegnaPunto As Boolean, ByVal TipoLinea As String, ByVal ColoreLinea As Integer, ByVal DisegnaLineePunto As Boolean, ByVal DataColumn2 As String, ByVal h As Single, ByVal x As Single, ByVal t_bs As Single, ByVal UR As Single, ByVal p_v As Single, ByVal p_vs As Single, ByVal v_s As Single, ByVal m_v As Single, ByVal t_ru As Single, ByVal t_BU As Single, ByVal t_sa As Single, ByVal Q_m As Single, ByVal Q_v As Single, ByVal H_TBU As Single, ByVal UR100 As String, ByVal x_1000 As String) As PuntiDiagrammaRow
            Dim rowPuntiDiagrammaRow As PuntiDiagrammaRow = CType(Me.NewRow,PuntiDiagrammaRow)
            Dim columnValuesArray() As Object = New Object() {CodiceLavoro, CodicePunto, Etichetta, EtichettaPredefinita, CodiceTrasformazione, CodiceDiagramma, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, DataColumn2, h, x, t_bs, UR, p_v, p_vs, v_s, m_v, t_ru, t_BU, t_sa, Q_m, Q_v, H_TBU, UR100, x_1000}
            rowPuntiDiagrammaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiDiagrammaRow)
            Return rowPuntiDiagrammaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiDiagrammaRow(ByVal CodiceLavoro As String, ByVal CodicePunto As String, ByVal Etichetta As String, ByVal EtichettaPredefinita As String, ByVal CodiceTrasformazione As String, ByVal CodiceDiagramma As String, ByVal DisegnaPunto As Boolean, ByVal TipoLinea As String, ByVal ColoreLinea As Integer, ByVal DisegnaLineePunto As Boolean, ByVal DataColumn2 As String, ByVal h As Single, ByVal x As Single, ByVal t_bs As Single, ByVal UR As Single, ByVal p_v As Single, ByVal p_vs As Single, ByVal v_s As Single, ByVal m_v As Single, ByVal t_ru As Single, ByVal t_BU As Single, ByVal t_sa As Single, ByVal Q_m As Single, ByVal Q_v As Single, ByVal H_TBU As Single) As PuntiDiagrammaRow
            Dim rowPuntiDiagrammaRow As PuntiDiagrammaRow = CType(Me.NewRow,PuntiDiagrammaRow)
            Dim columnValuesArray() As Object = New Object() {CodiceLavoro, CodicePunto, Etichetta, EtichettaPredefinita, CodiceTrasformazione, CodiceDiagramma, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, DataColumn2, h, x, t_bs, UR, p_v, p_vs, v_s, m_v, t_ru, t_BU, t_sa, Q_m, Q_v, H_TBU, Nothing, Nothing}
            rowPuntiDiagrammaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiDiagrammaRow)
            Return rowPuntiDiagrammaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodiceLavoroCodicePunto(ByVal CodiceLavoro As String, ByVal CodicePunto As String) As PuntiDiagrammaRow
            Return CType(Me.Rows.Find(New Object() {CodiceLavoro, CodicePunto}),PuntiDiagrammaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PuntiDiagrammaDataTable = CType(MyBase.Clone,PuntiDiagrammaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PuntiDiagrammaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodiceLavoro = MyBase.Columns("CodiceLavoro")
            Me.columnCodicePunto = MyBase.Columns("CodicePunto")
            Me.columnEtichetta = MyBase.Columns("Etichetta")
            Me.columnEtichettaPredefinita = MyBase.Columns("EtichettaPredefinita")
            Me.columnCodiceTrasformazione = MyBase.Columns("CodiceTrasformazione")
            Me.columnCodiceDiagramma = MyBase.Columns("CodiceDiagramma")
            Me.columnDisegnaPunto = MyBase.Columns("DisegnaPunto")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnDisegnaLineePunto = MyBase.Columns("DisegnaLineePunto")
            Me.columnDataColumn2 = MyBase.Columns("DataColumn2")
            Me.columnh = MyBase.Columns("h")
            Me.columnx = MyBase.Columns("x")
            Me.columnt_bs = MyBase.Columns("t_bs")
            Me.columnUR = MyBase.Columns("UR")
            Me.columnp_v = MyBase.Columns("p_v")
            Me.columnp_vs = MyBase.Columns("p_vs")
            Me.columnv_s = MyBase.Columns("v_s")
            Me.columnm_v = MyBase.Columns("m_v")
            Me.columnt_ru = MyBase.Columns("t_ru")
            Me.columnt_BU = MyBase.Columns("t_BU")
            Me.columnt_sa = MyBase.Columns("t_sa")
            Me.columnQ_m = MyBase.Columns("Q_m")
            Me.columnQ_v = MyBase.Columns("Q_v")
            Me.columnH_TBU = MyBase.Columns("H_TBU")
            Me.columnUR100 = MyBase.Columns("UR100")
            Me.columnx_1000 = MyBase.Columns("x_1000")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodiceLavoro = New Global.System.Data.DataColumn("CodiceLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceLavoro)
            Me.columnCodicePunto = New Global.System.Data.DataColumn("CodicePunto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePunto)
            Me.columnEtichetta = New Global.System.Data.DataColumn("Etichetta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichetta)
            Me.columnEtichettaPredefinita = New Global.System.Data.DataColumn("EtichettaPredefinita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichettaPredefinita)
            Me.columnCodiceTrasformazione = New Global.System.Data.DataColumn("CodiceTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTrasformazione)
            Me.columnCodiceDiagramma = New Global.System.Data.DataColumn("CodiceDiagramma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceDiagramma)
            Me.columnDisegnaPunto = New Global.System.Data.DataColumn("DisegnaPunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaPunto)
            Me.columnTipoLinea = New Global.System.Data.DataColumn("TipoLinea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoLinea)
            Me.columnColoreLinea = New Global.System.Data.DataColumn("ColoreLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreLinea)
            Me.columnDisegnaLineePunto = New Global.System.Data.DataColumn("DisegnaLineePunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaLineePunto)
            Me.columnDataColumn2 = New Global.System.Data.DataColumn("DataColumn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataColumn2)
            Me.columnh = New Global.System.Data.DataColumn("h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnh)
            Me.columnx = New Global.System.Data.DataColumn("x", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx)
            Me.columnt_bs = New Global.System.Data.DataColumn("t_bs", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_bs)
            Me.columnUR = New Global.System.Data.DataColumn("UR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR)
            Me.columnp_v = New Global.System.Data.DataColumn("p_v", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_v)
            Me.columnp_vs = New Global.System.Data.DataColumn("p_vs", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_vs)
            Me.columnv_s = New Global.System.Data.DataColumn("v_s", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnv_s)
            Me.columnm_v = New Global.System.Data.DataColumn("m_v", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_v)
            Me.columnt_ru = New Global.System.Data.DataColumn("t_ru", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_ru)
            Me.columnt_BU = New Global.System.Data.DataColumn("t_BU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_BU)
            Me.columnt_sa = New Global.System.Data.DataColumn("t_sa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_sa)
            Me.columnQ_m = New Global.System.Data.DataColumn("Q_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_m)
            Me.columnQ_v = New Global.System.Data.DataColumn("Q_v", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_v)
            Me.columnH_TBU = New Global.System.Data.DataColumn("H_TBU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_TBU)
            Me.columnUR100 = New Global.System.Data.DataColumn("UR100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR100)
            Me.columnx_1000 = New Global.System.Data.DataColumn("x_1000", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx_1000)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceLavoro, Me.columnCodicePunto}, true))
            Me.columnCodiceLavoro.AllowDBNull = false
            Me.columnCodiceLavoro.ReadOnly = true
            Me.columnCodiceLavoro.Caption = "Codice Lavoro"
            Me.columnCodiceLavoro.MaxLength = 8
            Me.columnCodicePunto.AllowDBNull = false
            Me.columnCodicePunto.MaxLength = 4
            Me.columnEtichetta.AllowDBNull = false
            Me.columnEtichetta.MaxLength = 3
            Me.columnEtichettaPredefinita.MaxLength = 1
            Me.columnCodiceTrasformazione.AllowDBNull = false
            Me.columnCodiceTrasformazione.Caption = "Codice Trasformazione"
            Me.columnCodiceTrasformazione.MaxLength = 6
            Me.columnCodiceDiagramma.Caption = "Codice Diagramma"
            Me.columnCodiceDiagramma.MaxLength = 2
            Me.columnDisegnaPunto.DefaultValue = CType(false,Boolean)
            Me.columnDisegnaLineePunto.DefaultValue = CType(false,Boolean)
            Me.columnh.ReadOnly = true
            Me.columnh.Caption = "Entalpia"
            Me.columnx.Caption = "Titolo"
            Me.columnt_bs.Caption = "Temperatura"
            Me.columnp_v.Caption = "Pressione"
            Me.columnp_vs.Caption = "Pressione Saturazione"
            Me.columnv_s.Caption = "VolumeSpecifico"
            Me.columnt_ru.Caption = "Temperatura Rugiada"
            Me.columnt_BU.Caption = "Temperatura Bulbo Umido"
            Me.columnt_sa.Caption = "Temperatura saturazione adiabatica"
            Me.columnQ_m.ReadOnly = true
            Me.columnQ_m.Caption = "Portata Massica"
            Me.columnQ_v.ReadOnly = true
            Me.columnQ_v.Caption = "Portata Volumetrica"
            Me.columnH_TBU.Caption = "Entalpia Punto Rugiada"
            Me.columnUR100.ReadOnly = true
            Me.columnx_1000.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPuntiDiagrammaRow() As PuntiDiagrammaRow
            Return CType(Me.NewRow,PuntiDiagrammaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PuntiDiagrammaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PuntiDiagrammaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.UR100Column.Expression = "UR*100"
            Me.x_1000Column.Expression = "x*1000"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PuntiDiagrammaRowChanged(Me, New PuntiDiagrammaRowChangeEvent(CType(e.Row,PuntiDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PuntiDiagrammaRowChanging(Me, New PuntiDiagrammaRowChangeEvent(CType(e.Row,PuntiDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PuntiDiagrammaRowDeleted(Me, New PuntiDiagrammaRowChangeEvent(CType(e.Row,PuntiDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PuntiDiagrammaRowDeleting(Me, New PuntiDiagrammaRowChangeEvent(CType(e.Row,PuntiDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePuntiDiagrammaRow(ByVal row As PuntiDiagrammaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsArchvioLavori = New DtsArchvioLavori()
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
            attribute2.FixedValue = "PuntiDiagrammaDataTable"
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
    Partial Public Class TrasformazioniDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrasformazioniRow)
        
        Private columnCodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodicelavoro As Global.System.Data.DataColumn
        
        Private columnCodiceTipoTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceDiagramma As Global.System.Data.DataColumn
        
        Private columnEtichettaPunto1 As Global.System.Data.DataColumn
        
        Private columnEtichettaPunto2 As Global.System.Data.DataColumn
        
        Private columnCodicePunto1 As Global.System.Data.DataColumn
        
        Private columnCodicePunto2 As Global.System.Data.DataColumn
        
        Private columnDisegnaLinee As Global.System.Data.DataColumn
        
        Private columnq_m As Global.System.Data.DataColumn
        
        Private columnQ_t As Global.System.Data.DataColumn
        
        Private columnTipoDato1 As Global.System.Data.DataColumn
        
        Private columnValoreDato1 As Global.System.Data.DataColumn
        
        Private columnTipoDato2 As Global.System.Data.DataColumn
        
        Private columnValoreDato2 As Global.System.Data.DataColumn
        
        Private columnq_v_PuntoIniziale As Global.System.Data.DataColumn
        
        Private columnq_v_PuntoFinale As Global.System.Data.DataColumn
        
        Private columnD_T As Global.System.Data.DataColumn
        
        Private columnD_h As Global.System.Data.DataColumn
        
        Private columnd_x As Global.System.Data.DataColumn
        
        Private columnQ_s As Global.System.Data.DataColumn
        
        Private columnQ_x As Global.System.Data.DataColumn
        
        Private columnS_fratto_T As Global.System.Data.DataColumn
        
        Private columndh_fratto_dx As Global.System.Data.DataColumn
        
        Private columnPunto1_h As Global.System.Data.DataColumn
        
        Private columnPunto1_x As Global.System.Data.DataColumn
        
        Private columnPunto2_h As Global.System.Data.DataColumn
        
        Private columnPunto2_x As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "Trasformazioni"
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
        
    End Class
    
End Class
