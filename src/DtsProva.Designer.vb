Option Strict Off
Option Explicit On

Partial Public Class DtsProva
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PuntiTrattamentoCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiTrattamentoCorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property t_BUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnt_BU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property t_saColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnt_sa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_mColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_m
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_vColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_v
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_TBUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_TBU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_TRUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_TRU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property UR100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUR100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property x_1000Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnx_1000
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_mkghColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_mkgh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_vm3hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_vm3h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PresAtmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresAtm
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PuntiTrattamentoCorRow
            Get
                Return CType(Me.Rows(index),PuntiTrattamentoCorRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowChanging As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowChanged As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowDeleting As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowDeleted As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPuntiTrattamentoCorRow(ByVal row As PuntiTrattamentoCorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiTrattamentoCorRow( _
                    ByVal CodicePunto As String,  _
                    ByVal CodiceLavoro As String,  _
                    ByVal CodiceTrasformazione As String,  _
                    ByVal Bloccato As Boolean,  _
                    ByVal CodicePuntoCollegato As String,  _
                    ByVal EtichettaPuntoCollegato As String,  _
                    ByVal Etichetta As String,  _
                    ByVal EtichettaStampa As String,  _
                    ByVal EtichettaPredefinita As String,  _
                    ByVal DisegnaPunto As Boolean,  _
                    ByVal TipoLinea As String,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal DisegnaLineePunto As Boolean,  _
                    ByVal ScriveValoriPunto As Boolean,  _
                    ByVal PuntoLimiteSaturazione As Boolean,  _
                    ByVal Quota As Single,  _
                    ByVal Temperatura As Single,  _
                    ByVal Entalpia As Single,  _
                    ByVal Titolo As Single,  _
                    ByVal UmiditaRelativa As Single,  _
                    ByVal TemperaturaBU As Single,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal h As Single,  _
                    ByVal x As Single,  _
                    ByVal t_bs As Single,  _
                    ByVal UR As Single,  _
                    ByVal p_v As Single,  _
                    ByVal p_vs As Single,  _
                    ByVal v_s As Single,  _
                    ByVal m_v As Single,  _
                    ByVal t_ru As Single,  _
                    ByVal t_BU As Single,  _
                    ByVal t_sa As Single,  _
                    ByVal Q_m As Single,  _
                    ByVal Q_v As Single,  _
                    ByVal H_TBU As Single,  _
                    ByVal H_TRU As String,  _
                    ByVal UR100 As String,  _
                    ByVal x_1000 As String,  _
                    ByVal Q_mkgh As Single,  _
                    ByVal Q_vm3h As Single,  _
                    ByVal PresAtm As Single) As PuntiTrattamentoCorRow
            Dim rowPuntiTrattamentoCorRow As PuntiTrattamentoCorRow = CType(Me.NewRow,PuntiTrattamentoCorRow)
            Dim columnValuesArray() As Object = New Object() {CodicePunto, CodiceLavoro, CodiceTrasformazione, Bloccato, CodicePuntoCollegato, EtichettaPuntoCollegato, Etichetta, EtichettaStampa, EtichettaPredefinita, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, ScriveValoriPunto, PuntoLimiteSaturazione, Quota, Temperatura, Entalpia, Titolo, UmiditaRelativa, TemperaturaBU, Portata, CodiceUnitaMisura, h, x, t_bs, UR, p_v, p_vs, v_s, m_v, t_ru, t_BU, t_sa, Q_m, Q_v, H_TBU, H_TRU, UR100, x_1000, Q_mkgh, Q_vm3h, PresAtm}
            rowPuntiTrattamentoCorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiTrattamentoCorRow)
            Return rowPuntiTrattamentoCorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPuntiTrattamentoCorRow( _
                    ByVal CodicePunto As String,  _
                    ByVal CodiceLavoro As String,  _
                    ByVal CodiceTrasformazione As String,  _
                    ByVal Bloccato As Boolean,  _
                    ByVal CodicePuntoCollegato As String,  _
                    ByVal EtichettaPuntoCollegato As String,  _
                    ByVal Etichetta As String,  _
                    ByVal EtichettaPredefinita As String,  _
                    ByVal DisegnaPunto As Boolean,  _
                    ByVal TipoLinea As String,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal DisegnaLineePunto As Boolean,  _
                    ByVal ScriveValoriPunto As Boolean,  _
                    ByVal PuntoLimiteSaturazione As Boolean,  _
                    ByVal Quota As Single,  _
                    ByVal Temperatura As Single,  _
                    ByVal Entalpia As Single,  _
                    ByVal Titolo As Single,  _
                    ByVal UmiditaRelativa As Single,  _
                    ByVal TemperaturaBU As Single,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal h As Single,  _
                    ByVal x As Single,  _
                    ByVal t_bs As Single,  _
                    ByVal UR As Single,  _
                    ByVal p_v As Single,  _
                    ByVal p_vs As Single,  _
                    ByVal v_s As Single,  _
                    ByVal m_v As Single,  _
                    ByVal t_ru As Single,  _
                    ByVal t_BU As Single,  _
                    ByVal t_sa As Single,  _
                    ByVal Q_m As Single,  _
                    ByVal Q_v As Single,  _
                    ByVal H_TBU As Single,  _
                    ByVal H_TRU As String,  _
                    ByVal PresAtm As Single) As PuntiTrattamentoCorRow
            Dim rowPuntiTrattamentoCorRow As PuntiTrattamentoCorRow = CType(Me.NewRow,PuntiTrattamentoCorRow)
            Dim columnValuesArray() As Object = New Object() {CodicePunto, CodiceLavoro, CodiceTrasformazione, Bloccato, CodicePuntoCollegato, EtichettaPuntoCollegato, Etichetta, Nothing, EtichettaPredefinita, DisegnaPunto, TipoLinea, ColoreLinea, DisegnaLineePunto, ScriveValoriPunto, PuntoLimiteSaturazione, Quota, Temperatura, Entalpia, Titolo, UmiditaRelativa, TemperaturaBU, Portata, CodiceUnitaMisura, h, x, t_bs, UR, p_v, p_vs, v_s, m_v, t_ru, t_BU, t_sa, Q_m, Q_v, H_TBU, H_TRU, Nothing, Nothing, Nothing, Nothing, PresAtm}
            rowPuntiTrattamentoCorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPuntiTrattamentoCorRow)
            Return rowPuntiTrattamentoCorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodicePunto(ByVal CodicePunto As String) As PuntiTrattamentoCorRow
            Return CType(Me.Rows.Find(New Object() {CodicePunto}),PuntiTrattamentoCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PuntiTrattamentoCorDataTable = CType(MyBase.Clone,PuntiTrattamentoCorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PuntiTrattamentoCorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodicePunto = MyBase.Columns("CodicePunto")
            Me.columnCodiceLavoro = MyBase.Columns("CodiceLavoro")
            Me.columnCodiceTrasformazione = MyBase.Columns("CodiceTrasformazione")
            Me.columnBloccato = MyBase.Columns("Bloccato")
            Me.columnCodicePuntoCollegato = MyBase.Columns("CodicePuntoCollegato")
            Me.columnEtichettaPuntoCollegato = MyBase.Columns("EtichettaPuntoCollegato")
            Me.columnEtichetta = MyBase.Columns("Etichetta")
            Me.columnEtichettaStampa = MyBase.Columns("EtichettaStampa")
            Me.columnEtichettaPredefinita = MyBase.Columns("EtichettaPredefinita")
            Me.columnDisegnaPunto = MyBase.Columns("DisegnaPunto")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnDisegnaLineePunto = MyBase.Columns("DisegnaLineePunto")
            Me.columnScriveValoriPunto = MyBase.Columns("ScriveValoriPunto")
            Me.columnPuntoLimiteSaturazione = MyBase.Columns("PuntoLimiteSaturazione")
            Me.columnQuota = MyBase.Columns("Quota")
            Me.columnTemperatura = MyBase.Columns("Temperatura")
            Me.columnEntalpia = MyBase.Columns("Entalpia")
            Me.columnTitolo = MyBase.Columns("Titolo")
            Me.columnUmiditaRelativa = MyBase.Columns("UmiditaRelativa")
            Me.columnTemperaturaBU = MyBase.Columns("TemperaturaBU")
            Me.columnPortata = MyBase.Columns("Portata")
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
            Me.columnEntalpia = New Global.System.Data.DataColumn("Entalpia", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntalpia)
            Me.columnTitolo = New Global.System.Data.DataColumn("Titolo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitolo)
            Me.columnUmiditaRelativa = New Global.System.Data.DataColumn("UmiditaRelativa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmiditaRelativa)
            Me.columnTemperaturaBU = New Global.System.Data.DataColumn("TemperaturaBU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaBU)
            Me.columnPortata = New Global.System.Data.DataColumn("Portata", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortata)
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
            Me.columnUR100 = New Global.System.Data.DataColumn("UR100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR100)
            Me.columnx_1000 = New Global.System.Data.DataColumn("x_1000", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx_1000)
            Me.columnQ_mkgh = New Global.System.Data.DataColumn("Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_mkgh)
            Me.columnQ_vm3h = New Global.System.Data.DataColumn("Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_vm3h)
            Me.columnPresAtm = New Global.System.Data.DataColumn("PresAtm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresAtm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodicePunto}, true))
            Me.columnCodicePunto.AllowDBNull = false
            Me.columnCodicePunto.Unique = true
            Me.columnCodicePunto.MaxLength = 4
            Me.columnCodiceLavoro.AllowDBNull = false
            Me.columnCodiceLavoro.MaxLength = 8
            Me.columnCodiceTrasformazione.ReadOnly = true
            Me.columnCodiceTrasformazione.MaxLength = 6
            Me.columnBloccato.DefaultValue = false
            Me.columnCodicePuntoCollegato.Caption = "Codice Punto Collegato"
            Me.columnCodicePuntoCollegato.MaxLength = 4
            Me.columnEtichettaPuntoCollegato.MaxLength = 3
            Me.columnEtichetta.AllowDBNull = false
            Me.columnEtichetta.MaxLength = 3
            Me.columnEtichettaStampa.ReadOnly = true
            Me.columnEtichettaPredefinita.AllowDBNull = false
            Me.columnEtichettaPredefinita.DefaultValue = ""
            Me.columnEtichettaPredefinita.MaxLength = 4
            Me.columnDisegnaPunto.DefaultValue = false
            Me.columnDisegnaLineePunto.DefaultValue = false
            Me.columnScriveValoriPunto.DefaultValue = false
            Me.columnPuntoLimiteSaturazione.AllowDBNull = false
            Me.columnPuntoLimiteSaturazione.DefaultValue = false
            Me.columnQuota.ReadOnly = true
            Me.columnQuota.DefaultValue = CType(0,Single)
            Me.columnh.ReadOnly = true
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
        
    End Class
    
End Class
