Option Strict Off
Option Explicit On

Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PuntiTrattamentoCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiTrattamentoCorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodicePunto = MyBase.Columns("CodicePunto")
            Me.columnCodiceLavoro = MyBase.Columns("CodiceLavoro")
            Me.columnCodiceTrasformazione = MyBase.Columns("CodiceTrasformazione")
            Me.columnBloccato = MyBase.Columns("Bloccato")
            Me.columnCodicePuntoCollegato = MyBase.Columns("CodicePuntoCollegato")
            Me.columnParametroCollegato = MyBase.Columns("ParametroCollegato")
            Me.columnEtichettaPuntoCollegato = MyBase.Columns("EtichettaPuntoCollegato")
            Me.columnEtichetta = MyBase.Columns("Etichetta")
            Me.columnEtichettaStampa = MyBase.Columns("EtichettaStampa")
            Me.columnEtichettaPredefinita = MyBase.Columns("EtichettaPredefinita")
            Me.columnDisegnaPunto = MyBase.Columns("DisegnaPunto")
            Me.columnCalcoloEffettuato = MyBase.Columns("CalcoloEffettuato")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnDisegnaLineePunto = MyBase.Columns("DisegnaLineePunto")
            Me.columnScriveValoriPunto = MyBase.Columns("ScriveValoriPunto")
            Me.columnPuntoLimiteSaturazione = MyBase.Columns("PuntoLimiteSaturazione")
            Me.columnQuota = MyBase.Columns("Quota")
            Me.columnTemperatura = MyBase.Columns("Temperatura")
            Me.columnUmiditaRelativa = MyBase.Columns("UmiditaRelativa")
            Me.columnTitolo = MyBase.Columns("Titolo")
            Me.columnEntalpia = MyBase.Columns("Entalpia")
            Me.columnTemperaturaBU = MyBase.Columns("TemperaturaBU")
            Me.columnPortata = MyBase.Columns("Portata")
            Me.columnPortataInPercentuale = MyBase.Columns("PortataInPercentuale")
            Me.columnCodiceUnitaMisura = MyBase.Columns("CodiceUnitaMisura")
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
            Me.columnH_TRU = MyBase.Columns("H_TRU")
            Me.columnUR100 = MyBase.Columns("UR100")
            Me.columnx_1000 = MyBase.Columns("x_1000")
            Me.columnQ_mkgh = MyBase.Columns("Q_mkgh")
            Me.columnQ_vm3h = MyBase.Columns("Q_vm3h")
            Me.columnPresAtm = MyBase.Columns("PresAtm")
            Me.columnp_vMPa = MyBase.Columns("p_vMPa")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodicePunto = New Global.System.Data.DataColumn("CodicePunto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePunto)
            Me.columnCodiceLavoro = New Global.System.Data.DataColumn("CodiceLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceLavoro)
            Me.columnCodiceTrasformazione = New Global.System.Data.DataColumn("CodiceTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTrasformazione)
            Me.columnBloccato = New Global.System.Data.DataColumn("Bloccato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloccato)
            Me.columnCodicePuntoCollegato = New Global.System.Data.DataColumn("CodicePuntoCollegato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoCollegato)
            Me.columnParametroCollegato = New Global.System.Data.DataColumn("ParametroCollegato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParametroCollegato)
            Me.columnEtichettaPuntoCollegato = New Global.System.Data.DataColumn("EtichettaPuntoCollegato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichettaPuntoCollegato)
            Me.columnEtichetta = New Global.System.Data.DataColumn("Etichetta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichetta)
            Me.columnEtichettaStampa = New Global.System.Data.DataColumn("EtichettaStampa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichettaStampa)
            Me.columnEtichettaPredefinita = New Global.System.Data.DataColumn("EtichettaPredefinita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtichettaPredefinita)
            Me.columnDisegnaPunto = New Global.System.Data.DataColumn("DisegnaPunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaPunto)
            Me.columnCalcoloEffettuato = New Global.System.Data.DataColumn("CalcoloEffettuato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcoloEffettuato)
            Me.columnTipoLinea = New Global.System.Data.DataColumn("TipoLinea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoLinea)
            Me.columnColoreLinea = New Global.System.Data.DataColumn("ColoreLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreLinea)
            Me.columnDisegnaLineePunto = New Global.System.Data.DataColumn("DisegnaLineePunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaLineePunto)
            Me.columnScriveValoriPunto = New Global.System.Data.DataColumn("ScriveValoriPunto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScriveValoriPunto)
            Me.columnPuntoLimiteSaturazione = New Global.System.Data.DataColumn("PuntoLimiteSaturazione", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuntoLimiteSaturazione)
            Me.columnQuota = New Global.System.Data.DataColumn("Quota", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuota)
            Me.columnTemperatura = New Global.System.Data.DataColumn("Temperatura", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperatura)
            Me.columnUmiditaRelativa = New Global.System.Data.DataColumn("UmiditaRelativa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmiditaRelativa)
            Me.columnTitolo = New Global.System.Data.DataColumn("Titolo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitolo)
            Me.columnEntalpia = New Global.System.Data.DataColumn("Entalpia", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntalpia)
            Me.columnTemperaturaBU = New Global.System.Data.DataColumn("TemperaturaBU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaBU)
            Me.columnPortata = New Global.System.Data.DataColumn("Portata", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortata)
            Me.columnPortataInPercentuale = New Global.System.Data.DataColumn("PortataInPercentuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortataInPercentuale)
            Me.columnCodiceUnitaMisura = New Global.System.Data.DataColumn("CodiceUnitaMisura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceUnitaMisura)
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
            Me.columnH_TRU = New Global.System.Data.DataColumn("H_TRU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_TRU)
            Me.columnUR100 = New Global.System.Data.DataColumn("UR100", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR100)
            Me.columnx_1000 = New Global.System.Data.DataColumn("x_1000", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx_1000)
            Me.columnQ_mkgh = New Global.System.Data.DataColumn("Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_mkgh)
            Me.columnQ_vm3h = New Global.System.Data.DataColumn("Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_vm3h)
            Me.columnPresAtm = New Global.System.Data.DataColumn("PresAtm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresAtm)
            Me.columnp_vMPa = New Global.System.Data.DataColumn("p_vMPa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_vMPa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodicePunto}, true))
            Me.columnCodicePunto.AllowDBNull = false
            Me.columnCodicePunto.Unique = true
            Me.columnCodicePunto.MaxLength = 4
            Me.columnCodiceLavoro.AllowDBNull = false
            Me.columnCodiceLavoro.MaxLength = 8
            Me.columnCodiceTrasformazione.MaxLength = 6
            Me.columnBloccato.DefaultValue = false
            Me.columnCodicePuntoCollegato.Caption = "Codice Punto Collegato"
            Me.columnCodicePuntoCollegato.MaxLength = 4
            Me.columnParametroCollegato.DefaultValue = "XX"
            Me.columnParametroCollegato.MaxLength = 2
            Me.columnEtichettaPuntoCollegato.MaxLength = 3
            Me.columnEtichetta.AllowDBNull = false
            Me.columnEtichetta.MaxLength = 3
            Me.columnEtichettaStampa.ReadOnly = true
            Me.columnEtichettaPredefinita.AllowDBNull = false
            Me.columnEtichettaPredefinita.DefaultValue = ""
            Me.columnEtichettaPredefinita.MaxLength = 4
            Me.columnDisegnaPunto.DefaultValue = false
            Me.columnCalcoloEffettuato.AllowDBNull = false
            Me.columnCalcoloEffettuato.DefaultValue = false
            Me.columnDisegnaLineePunto.DefaultValue = false
            Me.columnScriveValoriPunto.DefaultValue = false
            Me.columnPuntoLimiteSaturazione.AllowDBNull = false
            Me.columnPuntoLimiteSaturazione.DefaultValue = false
            Me.columnQuota.DefaultValue = CType(0,Single)
            Me.columnPortataInPercentuale.Caption = "Portata In Percentuale"
            Me.columnPortataInPercentuale.DefaultValue = false
            Me.columnh.Caption = "Entalpia"
            Me.columnx.Caption = "Titolo"
            Me.columnt_bs.Caption = "Temperatura"
            Me.columnp_v.Caption = "Pressione"
            Me.columnp_vs.Caption = "Pressione Saturazione"
            Me.columnv_s.Caption = "VolumeSpecifico"
            Me.columnt_ru.Caption = "Temperatura Rugiada"
            Me.columnt_BU.Caption = "Temperatura Bulbo Umido ( Saturazione Adiabatica)"
            Me.columnt_sa.Caption = "Temperatura saturazione adiabatica"
            Me.columnQ_m.Caption = "Portata Massica in kg/s"
            Me.columnQ_v.Caption = "Portata Volumetrica in m3/s"
            Me.columnH_TBU.Caption = "Entalpia Punto Rugiada"
            Me.columnUR100.ReadOnly = true
            Me.columnx_1000.ReadOnly = true
            Me.columnQ_mkgh.ReadOnly = true
            Me.columnQ_mkgh.Caption = "Portata Massica"
            Me.columnQ_vm3h.ReadOnly = true
            Me.columnQ_vm3h.Caption = "Portata Volumetrica"
            Me.columnp_vMPa.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPuntiTrattamentoCorRow() As PuntiTrattamentoCorRow
            Return CType(Me.NewRow,PuntiTrattamentoCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PuntiTrattamentoCorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PuntiTrattamentoCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.EtichettaStampaColumn.Expression = "IIf(EtichettaPuntoCollegato  Is Null,Etichetta, EtichettaPuntoCollegato)"
            Me.UR100Column.Expression = "UR*100"
            Me.x_1000Column.Expression = "x*1000"
            Me.Q_mkghColumn.Expression = "Q_m*3600"
            Me.Q_vm3hColumn.Expression = "Q_v*3600"
            Me.p_vMPaColumn.Expression = "p_v/1000000"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PuntiTrattamentoCorRowChanged(Me, New PuntiTrattamentoCorRowChangeEvent(CType(e.Row,PuntiTrattamentoCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PuntiTrattamentoCorRowChanging(Me, New PuntiTrattamentoCorRowChangeEvent(CType(e.Row,PuntiTrattamentoCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PuntiTrattamentoCorRowDeleted(Me, New PuntiTrattamentoCorRowChangeEvent(CType(e.Row,PuntiTrattamentoCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PuntiTrattamentoCorRowDeleting(Me, New PuntiTrattamentoCorRowChangeEvent(CType(e.Row,PuntiTrattamentoCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePuntiTrattamentoCorRow(ByVal row As PuntiTrattamentoCorRow)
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
            attribute2.FixedValue = "PuntiTrattamentoCorDataTable"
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
    Partial Public Class PuntiCollegatiDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiCollegatiRow)
        
        Private columnCodicePuntoBase As Global.System.Data.DataColumn
        
        Private columnCodicePuntoCollegato As Global.System.Data.DataColumn
        
        Private columnBloccato As Global.System.Data.DataColumn
        
        Private columnC_H As Global.System.Data.DataColumn
        
        Private columnC_X As Global.System.Data.DataColumn
        
        Private columnC_Qm As Global.System.Data.DataColumn
        
        Private columnC_CodiceLavoro As Global.System.Data.DataColumn
        
        Private columnC_CodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnC_Etichetta As Global.System.Data.DataColumn
        
        Private columnDisegnaPunto As Global.System.Data.DataColumn
        
        Private columnTipoLinea As Global.System.Data.DataColumn
        
        Private columnColoreLinea As Global.System.Data.DataColumn
        
        Private columnDisegnaLineePunto As Global.System.Data.DataColumn
        
        Private columnScriveValoriPunto As Global.System.Data.DataColumn
        
        Private columnQuota As Global.System.Data.DataColumn
        
        Private columnPortataInPercentuale As Global.System.Data.DataColumn
        
        Private columnCodiceUnitaMisura As Global.System.Data.DataColumn
        
        Private columnDataColumn1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "PuntiCollegati"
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
        Public ReadOnly Property CodicePuntoBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodicePuntoBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CodicePuntoCollegatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodicePuntoCollegato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BloccatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloccato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_HColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_H
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_QmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Qm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_CodiceLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_CodiceLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_CodiceTrasformazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_CodiceTrasformazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_EtichettaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Etichetta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DisegnaPuntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisegnaPunto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TipoLineaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoLinea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ColoreLineaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColoreLinea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DisegnaLineePuntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisegnaLineePunto
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiCollegatiRowChanging As PuntiCollegatiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiCollegatiRowChanged As PuntiCollegatiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiCollegatiRowDeleting As PuntiCollegatiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiCollegatiRowDeleted As PuntiCollegatiRowChangeEventHandler
        
    End Class
    
End Class
