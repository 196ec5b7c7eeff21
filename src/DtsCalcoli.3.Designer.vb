Option Strict Off
Option Explicit On

Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PuntiCollegatiDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiCollegatiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ScriveValoriPuntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScriveValoriPunto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property QuotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PortataInPercentualeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPortataInPercentuale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodiceUnitaMisuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceUnitaMisura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DataColumn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn1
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As PuntiCollegatiRow
            Get
                Return CType(Me.Rows(index),PuntiCollegatiRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPuntiCollegatiRow(ByVal row As PuntiCollegatiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiCollegatiRow( _
                    ByVal CodicePuntoBase As String,  _
                    ByVal CodicePuntoCollegato As String,  _
                    ByVal Bloccato As Boolean,  _
                    ByVal C_H As Single,  _
                    ByVal C_X As Single,  _
                    ByVal C_Qm As Single,  _
                    ByVal C_CodiceLavoro As String,  _
                    ByVal C_CodiceTrasformazione As String,  _
                    ByVal C_Etichetta As String,  _
                    ByVal DisegnaPunto As Boolean,  _
                    ByVal TipoLinea As String,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal DisegnaLineePunto As Boolean,  _
                    ByVal ScriveValoriPunto As Boolean,  _
                    ByVal Quota As Single,  _
                    ByVal PortataInPercentuale As Boolean,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal DataColumn1 As String) As PuntiCollegatiRow
            Dim rowPuntiCollegatiRow As PuntiCollegatiRow = CType(Me.NewRow,PuntiCollegatiRow)
            Dim columnValuesArray() As Object = New Object() {CodicePuntoBase, CodicePuntoCollegato, Bloccato, C_H, C_X, C_Qm, C_CodiceLavoro, C_CodiceTrasformazione, C_Etichetta, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, ScriveValoriPunto, Quota, PortataInPercentuale, CodiceUnitaMisura, DataColumn1}
            rowPuntiCollegatiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiCollegatiRow)
            Return rowPuntiCollegatiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiCollegatiRow( _
                    ByVal CodicePuntoBase As String,  _
                    ByVal CodicePuntoCollegato As String,  _
                    ByVal C_H As Single,  _
                    ByVal C_X As Single,  _
                    ByVal C_Qm As Single,  _
                    ByVal C_CodiceLavoro As String,  _
                    ByVal C_CodiceTrasformazione As String,  _
                    ByVal C_Etichetta As String,  _
                    ByVal DisegnaPunto As Boolean,  _
                    ByVal TipoLinea As String,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal DisegnaLineePunto As Boolean,  _
                    ByVal ScriveValoriPunto As Boolean,  _
                    ByVal Quota As Single,  _
                    ByVal PortataInPercentuale As Boolean,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal DataColumn1 As String) As PuntiCollegatiRow
            Dim rowPuntiCollegatiRow As PuntiCollegatiRow = CType(Me.NewRow,PuntiCollegatiRow)
            Dim columnValuesArray() As Object = New Object() {CodicePuntoBase, CodicePuntoCollegato, Nothing, C_H, C_X, C_Qm, C_CodiceLavoro, C_CodiceTrasformazione, C_Etichetta, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, ScriveValoriPunto, Quota, PortataInPercentuale, CodiceUnitaMisura, DataColumn1}
            rowPuntiCollegatiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiCollegatiRow)
            Return rowPuntiCollegatiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodicePuntoBase(ByVal CodicePuntoBase As String) As PuntiCollegatiRow
            Return CType(Me.Rows.Find(New Object() {CodicePuntoBase}),PuntiCollegatiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PuntiCollegatiDataTable = CType(MyBase.Clone,PuntiCollegatiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PuntiCollegatiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodicePuntoBase = MyBase.Columns("CodicePuntoBase")
            Me.columnCodicePuntoCollegato = MyBase.Columns("CodicePuntoCollegato")
            Me.columnBloccato = MyBase.Columns("Bloccato")
            Me.columnC_H = MyBase.Columns("C_H")
            Me.columnC_X = MyBase.Columns("C_X")
            Me.columnC_Qm = MyBase.Columns("C_Qm")
            Me.columnC_CodiceLavoro = MyBase.Columns("C_CodiceLavoro")
            Me.columnC_CodiceTrasformazione = MyBase.Columns("C_CodiceTrasformazione")
            Me.columnC_Etichetta = MyBase.Columns("C_Etichetta")
            Me.columnDisegnaPunto = MyBase.Columns("DisegnaPunto")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnDisegnaLineePunto = MyBase.Columns("DisegnaLineePunto")
            Me.columnScriveValoriPunto = MyBase.Columns("ScriveValoriPunto")
            Me.columnQuota = MyBase.Columns("Quota")
            Me.columnPortataInPercentuale = MyBase.Columns("PortataInPercentuale")
            Me.columnCodiceUnitaMisura = MyBase.Columns("CodiceUnitaMisura")
            Me.columnDataColumn1 = MyBase.Columns("DataColumn1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodicePuntoBase = New Global.System.Data.DataColumn("CodicePuntoBase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoBase)
            Me.columnCodicePuntoCollegato = New Global.System.Data.DataColumn("CodicePuntoCollegato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoCollegato)
            Me.columnBloccato = New Global.System.Data.DataColumn("Bloccato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloccato)
            Me.columnC_H = New Global.System.Data.DataColumn("C_H", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_H)
            Me.columnC_X = New Global.System.Data.DataColumn("C_X", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_X)
            Me.columnC_Qm = New Global.System.Data.DataColumn("C_Qm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Qm)
            Me.columnC_CodiceLavoro = New Global.System.Data.DataColumn("C_CodiceLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_CodiceLavoro)
            Me.columnC_CodiceTrasformazione = New Global.System.Data.DataColumn("C_CodiceTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_CodiceTrasformazione)
            Me.columnC_Etichetta = New Global.System.Data.DataColumn("C_Etichetta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Etichetta)
            Me.columnDisegnaPunto = New Global.System.Data.DataColumn("DisegnaPunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaPunto)
            Me.columnTipoLinea = New Global.System.Data.DataColumn("TipoLinea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoLinea)
            Me.columnColoreLinea = New Global.System.Data.DataColumn("ColoreLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreLinea)
            Me.columnDisegnaLineePunto = New Global.System.Data.DataColumn("DisegnaLineePunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaLineePunto)
            Me.columnScriveValoriPunto = New Global.System.Data.DataColumn("ScriveValoriPunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScriveValoriPunto)
            Me.columnQuota = New Global.System.Data.DataColumn("Quota", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuota)
            Me.columnPortataInPercentuale = New Global.System.Data.DataColumn("PortataInPercentuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortataInPercentuale)
            Me.columnCodiceUnitaMisura = New Global.System.Data.DataColumn("CodiceUnitaMisura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceUnitaMisura)
            Me.columnDataColumn1 = New Global.System.Data.DataColumn("DataColumn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataColumn1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodicePuntoBase}, true))
            Me.columnCodicePuntoBase.AllowDBNull = false
            Me.columnCodicePuntoBase.Unique = true
            Me.columnCodicePuntoBase.MaxLength = 4
            Me.columnCodicePuntoCollegato.AllowDBNull = false
            Me.columnCodicePuntoCollegato.Caption = "Codice Punto Collegato"
            Me.columnCodicePuntoCollegato.MaxLength = 4
            Me.columnBloccato.ReadOnly = true
            Me.columnBloccato.DefaultValue = false
            Me.columnC_H.ReadOnly = true
            Me.columnC_H.Caption = "C_PuntoIn_H"
            Me.columnC_X.ReadOnly = true
            Me.columnC_X.Caption = "C_PuntoIn_X"
            Me.columnC_Qm.ReadOnly = true
            Me.columnC_Qm.Caption = "C_PuntoIn_Qm"
            Me.columnC_CodiceLavoro.ReadOnly = true
            Me.columnC_CodiceLavoro.MaxLength = 8
            Me.columnC_CodiceTrasformazione.ReadOnly = true
            Me.columnC_CodiceTrasformazione.MaxLength = 6
            Me.columnC_Etichetta.ReadOnly = true
            Me.columnDisegnaPunto.DefaultValue = false
            Me.columnDisegnaLineePunto.DefaultValue = false
            Me.columnScriveValoriPunto.DefaultValue = false
            Me.columnQuota.DefaultValue = CType(0,Single)
            Me.columnPortataInPercentuale.Caption = "Portata In Percentuale"
            Me.columnPortataInPercentuale.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPuntiCollegatiRow() As PuntiCollegatiRow
            Return CType(Me.NewRow,PuntiCollegatiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PuntiCollegatiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PuntiCollegatiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.BloccatoColumn.Expression = "IIF(CodicePuntoBase=CodicePuntoCollegato,False,True)"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PuntiCollegatiRowChangedEvent) Is Nothing) Then
                RaiseEvent PuntiCollegatiRowChanged(Me, New PuntiCollegatiRowChangeEvent(CType(e.Row,PuntiCollegatiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PuntiCollegatiRowChangingEvent) Is Nothing) Then
                RaiseEvent PuntiCollegatiRowChanging(Me, New PuntiCollegatiRowChangeEvent(CType(e.Row,PuntiCollegatiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PuntiCollegatiRowDeletedEvent) Is Nothing) Then
                RaiseEvent PuntiCollegatiRowDeleted(Me, New PuntiCollegatiRowChangeEvent(CType(e.Row,PuntiCollegatiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PuntiCollegatiRowDeletingEvent) Is Nothing) Then
                RaiseEvent PuntiCollegatiRowDeleting(Me, New PuntiCollegatiRowChangeEvent(CType(e.Row,PuntiCollegatiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePuntiCollegatiRow(ByVal row As PuntiCollegatiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsCalcoli = New DtsCalcoli()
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
            attribute2.FixedValue = "PuntiCollegatiDataTable"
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
    Partial Public Class Punti_UR_CostanteDataTable
        Inherits Global.System.Data.TypedTableBase(Of Punti_UR_CostanteRow)

        Private columnCodiceLavoro As Global.System.Data.DataColumn

        Private columnCodiceTrasformazione As Global.System.Data.DataColumn

        Private columnCodiceTipoTrasformazione As Global.System.Data.DataColumn

        Private columnPunto_Trasformazione As Global.System.Data.DataColumn

        Private columnEtichetta As Global.System.Data.DataColumn

        Private columnDisegnaPunto As Global.System.Data.DataColumn

        Private columnDisegnaLineePunto As Global.System.Data.DataColumn

        Private columnScriveValoriPunto As Global.System.Data.DataColumn

        Private columnH As Global.System.Data.DataColumn

        Private columnx As Global.System.Data.DataColumn

        Private columnT As Global.System.Data.DataColumn

        Private columnUR As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Punti_UR_Costante"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

    End Class

End Class
