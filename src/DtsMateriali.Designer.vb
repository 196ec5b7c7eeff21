Option Strict Off
Option Explicit On

Partial Public Class DtsMateriali
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TipoDiagrammaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TipoDiagrammaRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaRowDeleting As TipoDiagrammaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaRowDeleted As TipoDiagrammaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddTipoDiagrammaRow(ByVal row As TipoDiagrammaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTipoDiagrammaRow(ByVal CodiceDiagramma As String, ByVal Tipo As String, ByVal Quota As Single, ByVal Press_Atmosferica As Single, ByVal TemperaturaMin As Single, ByVal TemperaturaMax As Single, ByVal TitoloMin As Single, ByVal TitoloMax As Single, ByVal UR_Rif As String, ByVal UR_Max As Single, ByVal UR_Min As Single, ByVal DT As Single, ByVal DTU As Single, ByVal DH As Single, ByVal DHU As Single, ByVal DV As Single, ByVal DVU As Single, ByVal DX As Single, ByVal DXU As Single, ByVal VolumeMin As Single, ByVal VolumeMax As Single, ByVal H_Tmin_Xmin As Single, ByVal H_Tmax_Xmax As Single, ByVal H_Tmax_Xmin As Single, ByVal DH_Xmin As Single, ByVal TMin_UR As Single, ByVal TMax_UR As Single, ByVal UR_TXMax As Single, ByVal RapportoB_H As Single, ByVal X_Tmin As Single, ByVal X_Tmax As Single, ByVal T_Xmin As Single, ByVal T_Xmax As Single, ByVal Tmin As Short, ByVal TMax As Short, ByVal Xmin As Short, ByVal Xmax As Short, ByVal TipoDiagramma As Short) As TipoDiagrammaRow
            Dim rowTipoDiagrammaRow As TipoDiagrammaRow = CType(Me.NewRow,TipoDiagrammaRow)
            Dim columnValuesArray() As Object = New Object() {CodiceDiagramma, Tipo, Quota, Press_Atmosferica, TemperaturaMin, TemperaturaMax, TitoloMin, TitoloMax, UR_Rif, UR_Max, UR_Min, DT, DTU, DH, DHU, DV, DVU, DX, DXU, VolumeMin, VolumeMax, H_Tmin_Xmin, H_Tmax_Xmax, H_Tmax_Xmin, DH_Xmin, TMin_UR, TMax_UR, UR_TXMax, RapportoB_H, X_Tmin, X_Tmax, T_Xmin, T_Xmax, Tmin, TMax, Xmin, Xmax, TipoDiagramma}
            rowTipoDiagrammaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTipoDiagrammaRow)
            Return rowTipoDiagrammaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTipoDiagrammaRow(ByVal CodiceDiagramma As String, ByVal Tipo As String, ByVal Quota As Single, ByVal TemperaturaMin As Single, ByVal TemperaturaMax As Single, ByVal TitoloMin As Single, ByVal TitoloMax As Single, ByVal UR_Rif As String, ByVal UR_Max As Single, ByVal UR_Min As Single, ByVal DT As Single, ByVal DTU As Single, ByVal DH As Single, ByVal DHU As Single, ByVal DV As Single, ByVal DVU As Single, ByVal DX As Single, ByVal DXU As Single, ByVal VolumeMin As Single, ByVal VolumeMax As Single, ByVal TMin_UR As Single, ByVal TMax_UR As Single, ByVal UR_TXMax As Single, ByVal RapportoB_H As Single, ByVal X_Tmin As Single, ByVal X_Tmax As Single, ByVal T_Xmin As Single, ByVal T_Xmax As Single, ByVal Tmin As Short, ByVal TMax As Short, ByVal Xmin As Short, ByVal Xmax As Short, ByVal TipoDiagramma As Short) As TipoDiagrammaRow
            Dim rowTipoDiagrammaRow As TipoDiagrammaRow = CType(Me.NewRow,TipoDiagrammaRow)
            Dim columnValuesArray() As Object = New Object() {CodiceDiagramma, Tipo, Quota, Nothing, TemperaturaMin, TemperaturaMax, TitoloMin, TitoloMax, UR_Rif, UR_Max, UR_Min, DT, DTU, DH, DHU, DV, DVU, DX, DXU, VolumeMin, VolumeMax, Nothing, Nothing, Nothing, Nothing, TMin_UR, TMax_UR, UR_TXMax, RapportoB_H, X_Tmin, X_Tmax, T_Xmin, T_Xmax, Tmin, TMax, Xmin, Xmax, TipoDiagramma}
            rowTipoDiagrammaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTipoDiagrammaRow)
            Return rowTipoDiagrammaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TipoDiagrammaDataTable = CType(MyBase.Clone,TipoDiagrammaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TipoDiagrammaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodiceDiagramma = MyBase.Columns("CodiceDiagramma")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnQuota = MyBase.Columns("Quota")
            Me.columnPress_Atmosferica = MyBase.Columns("Press_Atmosferica")
            Me.columnTemperaturaMin = MyBase.Columns("TemperaturaMin")
            Me.columnTemperaturaMax = MyBase.Columns("TemperaturaMax")
            Me.columnTitoloMin = MyBase.Columns("TitoloMin")
            Me.columnTitoloMax = MyBase.Columns("TitoloMax")
            Me.columnUR_Rif = MyBase.Columns("UR_Rif")
            Me.columnUR_Max = MyBase.Columns("UR_Max")
            Me.columnUR_Min = MyBase.Columns("UR_Min")
            Me.columnDT = MyBase.Columns("DT")
            Me.columnDTU = MyBase.Columns("DTU")
            Me.columnDH = MyBase.Columns("DH")
            Me.columnDHU = MyBase.Columns("DHU")
            Me.columnDV = MyBase.Columns("DV")
            Me.columnDVU = MyBase.Columns("DVU")
            Me.columnDX = MyBase.Columns("DX")
            Me.columnDXU = MyBase.Columns("DXU")
            Me.columnVolumeMin = MyBase.Columns("VolumeMin")
            Me.columnVolumeMax = MyBase.Columns("VolumeMax")
            Me.columnH_Tmin_Xmin = MyBase.Columns("H_Tmin_Xmin")
            Me.columnH_Tmax_Xmax = MyBase.Columns("H_Tmax_Xmax")
            Me.columnH_Tmax_Xmin = MyBase.Columns("H_Tmax_Xmin")
            Me.columnDH_Xmin = MyBase.Columns("DH_Xmin")
            Me.columnTMin_UR = MyBase.Columns("TMin_UR")
            Me.columnTMax_UR = MyBase.Columns("TMax_UR")
            Me.columnUR_TXMax = MyBase.Columns("UR_TXMax")
            Me.columnRapportoB_H = MyBase.Columns("RapportoB_H")
            Me.columnX_Tmin = MyBase.Columns("X_Tmin")
            Me.columnX_Tmax = MyBase.Columns("X_Tmax")
            Me.columnT_Xmin = MyBase.Columns("T_Xmin")
            Me.columnT_Xmax = MyBase.Columns("T_Xmax")
            Me.columnTmin = MyBase.Columns("Tmin")
            Me.columnTMax = MyBase.Columns("TMax")
            Me.columnXmin = MyBase.Columns("Xmin")
            Me.columnXmax = MyBase.Columns("Xmax")
            Me.columnTipoDiagramma = MyBase.Columns("TipoDiagramma")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodiceDiagramma = New Global.System.Data.DataColumn("CodiceDiagramma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceDiagramma)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnQuota = New Global.System.Data.DataColumn("Quota", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuota)
            Me.columnPress_Atmosferica = New Global.System.Data.DataColumn("Press_Atmosferica", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPress_Atmosferica)
            Me.columnTemperaturaMin = New Global.System.Data.DataColumn("TemperaturaMin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaMin)
            Me.columnTemperaturaMax = New Global.System.Data.DataColumn("TemperaturaMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaMax)
            Me.columnTitoloMin = New Global.System.Data.DataColumn("TitoloMin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitoloMin)
            Me.columnTitoloMax = New Global.System.Data.DataColumn("TitoloMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitoloMax)
            Me.columnUR_Rif = New Global.System.Data.DataColumn("UR_Rif", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR_Rif)
            Me.columnUR_Max = New Global.System.Data.DataColumn("UR_Max", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR_Max)
            Me.columnUR_Min = New Global.System.Data.DataColumn("UR_Min", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR_Min)
            Me.columnDT = New Global.System.Data.DataColumn("DT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT)
            Me.columnDTU = New Global.System.Data.DataColumn("DTU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTU)
            Me.columnDH = New Global.System.Data.DataColumn("DH", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDH)
            Me.columnDHU = New Global.System.Data.DataColumn("DHU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDHU)
            Me.columnDV = New Global.System.Data.DataColumn("DV", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDV)
            Me.columnDVU = New Global.System.Data.DataColumn("DVU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDVU)
            Me.columnDX = New Global.System.Data.DataColumn("DX", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDX)
            Me.columnDXU = New Global.System.Data.DataColumn("DXU", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDXU)
            Me.columnVolumeMin = New Global.System.Data.DataColumn("VolumeMin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeMin)
            Me.columnVolumeMax = New Global.System.Data.DataColumn("VolumeMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeMax)
            Me.columnH_Tmin_Xmin = New Global.System.Data.DataColumn("H_Tmin_Xmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_Tmin_Xmin)
            Me.columnH_Tmax_Xmax = New Global.System.Data.DataColumn("H_Tmax_Xmax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_Tmax_Xmax)
            Me.columnH_Tmax_Xmin = New Global.System.Data.DataColumn("H_Tmax_Xmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnH_Tmax_Xmin)
            Me.columnDH_Xmin = New Global.System.Data.DataColumn("DH_Xmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDH_Xmin)
            Me.columnTMin_UR = New Global.System.Data.DataColumn("TMin_UR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMin_UR)
            Me.columnTMax_UR = New Global.System.Data.DataColumn("TMax_UR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMax_UR)
            Me.columnUR_TXMax = New Global.System.Data.DataColumn("UR_TXMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUR_TXMax)
            Me.columnRapportoB_H = New Global.System.Data.DataColumn("RapportoB_H", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRapportoB_H)
            Me.columnX_Tmin = New Global.System.Data.DataColumn("X_Tmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX_Tmin)
            Me.columnX_Tmax = New Global.System.Data.DataColumn("X_Tmax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX_Tmax)
            Me.columnT_Xmin = New Global.System.Data.DataColumn("T_Xmin", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Xmin)
            Me.columnT_Xmax = New Global.System.Data.DataColumn("T_Xmax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Xmax)
            Me.columnTmin = New Global.System.Data.DataColumn("Tmin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTmin)
            Me.columnTMax = New Global.System.Data.DataColumn("TMax", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTMax)
            Me.columnXmin = New Global.System.Data.DataColumn("Xmin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmin)
            Me.columnXmax = New Global.System.Data.DataColumn("Xmax", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmax)
            Me.columnTipoDiagramma = New Global.System.Data.DataColumn("TipoDiagramma", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDiagramma)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("TipoDiagrammaKey1", New Global.System.Data.DataColumn() {Me.columnCodiceDiagramma}, false))
            Me.columnCodiceDiagramma.AllowDBNull = false
            Me.columnCodiceDiagramma.Unique = true
            Me.columnCodiceDiagramma.MaxLength = 2
            Me.columnTipo.AllowDBNull = false
            Me.columnQuota.DefaultValue = CType(0,Single)
            Me.columnPress_Atmosferica.ReadOnly = true
            Me.columnTemperaturaMin.AllowDBNull = false
            Me.columnTemperaturaMax.AllowDBNull = false
            Me.columnTitoloMin.AllowDBNull = false
            Me.columnTitoloMin.DefaultValue = CType(0,Single)
            Me.columnTitoloMax.AllowDBNull = false
            Me.columnUR_Max.DefaultValue = CType(1,Single)
            Me.columnUR_Min.DefaultValue = CType(0,Single)
            Me.columnDT.DefaultValue = CType(1,Single)
            Me.columnDTU.DefaultValue = CType(1,Single)
            Me.columnDH.DefaultValue = CType(1,Single)
            Me.columnDHU.Caption = "DH"
            Me.columnDHU.DefaultValue = CType(1,Single)
            Me.columnDV.DefaultValue = CType(0.01,Single)
            Me.columnDVU.Caption = "DV"
            Me.columnDVU.DefaultValue = CType(0.01,Single)
            Me.columnDX.DefaultValue = CType(0.1,Single)
            Me.columnDXU.DefaultValue = CType(0.1,Single)
            Me.columnVolumeMin.DefaultValue = CType(0,Single)
            Me.columnVolumeMax.DefaultValue = CType(0,Single)
            Me.columnH_Tmin_Xmin.ReadOnly = true
            Me.columnH_Tmin_Xmin.DefaultValue = CType(0,Single)
            Me.columnH_Tmax_Xmax.ReadOnly = true
            Me.columnH_Tmax_Xmax.DefaultValue = CType(0,Single)
            Me.columnH_Tmax_Xmin.ReadOnly = true
            Me.columnH_Tmax_Xmin.DefaultValue = CType(0,Single)
            Me.columnDH_Xmin.ReadOnly = true
            Me.columnDH_Xmin.DefaultValue = CType(0,Single)
            Me.columnX_Tmin.AllowDBNull = false
            Me.columnX_Tmin.DefaultValue = CType(-1,Single)
            Me.columnX_Tmax.AllowDBNull = false
            Me.columnX_Tmax.DefaultValue = CType(-1,Single)
            Me.columnT_Xmin.AllowDBNull = false
            Me.columnT_Xmin.DefaultValue = CType(-1,Single)
            Me.columnT_Xmax.AllowDBNull = false
            Me.columnT_Xmax.DefaultValue = CType(-1,Single)
            Me.columnTmin.DefaultValue = CType(-1,Short)
            Me.columnTMax.AllowDBNull = false
            Me.columnTMax.DefaultValue = CType(-1,Short)
            Me.columnXmin.DefaultValue = CType(-1,Short)
            Me.columnXmax.AllowDBNull = false
            Me.columnXmax.Caption = "TitoloMax"
            Me.columnXmax.DefaultValue = CType(-1,Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTipoDiagrammaRow() As TipoDiagrammaRow
            Return CType(Me.NewRow,TipoDiagrammaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TipoDiagrammaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TipoDiagrammaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.Press_AtmosfericaColumn.Expression = " 101325- (Quota / 8) * 100"
            Me.H_Tmin_XminColumn.Expression = "1.006 * TMin + (XMin/1000) * (2500 + 1.875 * TMin)"
            Me.H_Tmax_XmaxColumn.Expression = "1.006 * TMax + (Xmax/1000) * (2500 + 1.875 * TMax)"
            Me.H_Tmax_XminColumn.Expression = "1.006 * TMax + (Xmin/1000) * (2500 + 1.875 * TMax)"
            Me.DH_XminColumn.Expression = "H_Tmax_Xmin-H_Tmin_Xmin"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TipoDiagrammaRowChanged(Me, New TipoDiagrammaRowChangeEvent(CType(e.Row,TipoDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TipoDiagrammaRowChanging(Me, New TipoDiagrammaRowChangeEvent(CType(e.Row,TipoDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TipoDiagrammaRowDeleted(Me, New TipoDiagrammaRowChangeEvent(CType(e.Row,TipoDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TipoDiagrammaRowDeleting(Me, New TipoDiagrammaRowChangeEvent(CType(e.Row,TipoDiagrammaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTipoDiagrammaRow(ByVal row As TipoDiagrammaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsMateriali = New DtsMateriali()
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
            attribute2.FixedValue = "TipoDiagrammaDataTable"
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
    Partial Public Class CoefficientiPressioneDataTable
        Inherits Global.System.Data.TypedTableBase(Of CoefficientiPressioneRow)
        
        Private columnCodice As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CoefficientiPressione"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Private columna As Global.System.Data.DataColumn
        
        Private columnb As Global.System.Data.DataColumn
        
        Private columnc As Global.System.Data.DataColumn
        
        Private columnd As Global.System.Data.DataColumn
        
        Private columne As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CoefficientiPressioneRowChanging As CoefficientiPressioneRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CoefficientiPressioneRowChanged As CoefficientiPressioneRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CoefficientiPressioneRowDeleting As CoefficientiPressioneRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CoefficientiPressioneRowDeleted As CoefficientiPressioneRowChangeEventHandler
        
    End Class
    
End Class
