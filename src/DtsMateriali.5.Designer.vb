Option Strict Off
Option Explicit On

Partial Public Class DtsMateriali
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TipoDiagrammaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TipoDiagrammaRow)
        
        Private columnCodiceDiagramma As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnQuota As Global.System.Data.DataColumn
        
        Private columnPress_Atmosferica As Global.System.Data.DataColumn
        
        Private columnTemperaturaMin As Global.System.Data.DataColumn
        
        Private columnTemperaturaMax As Global.System.Data.DataColumn
        
        Private columnTitoloMin As Global.System.Data.DataColumn
        
        Private columnTitoloMax As Global.System.Data.DataColumn
        
        Private columnUR_Rif As Global.System.Data.DataColumn
        
        Private columnUR_Max As Global.System.Data.DataColumn
        
        Private columnUR_Min As Global.System.Data.DataColumn
        
        Private columnDT As Global.System.Data.DataColumn
        
        Private columnDTU As Global.System.Data.DataColumn
        
        Private columnDH As Global.System.Data.DataColumn
        
        Private columnDHU As Global.System.Data.DataColumn
        
        Private columnDV As Global.System.Data.DataColumn
        
        Private columnDVU As Global.System.Data.DataColumn
        
        Private columnDX As Global.System.Data.DataColumn
        
        Private columnDXU As Global.System.Data.DataColumn
        
        Private columnVolumeMin As Global.System.Data.DataColumn
        
        Private columnVolumeMax As Global.System.Data.DataColumn
        
        Private columnH_Tmin_Xmin As Global.System.Data.DataColumn
        
        Private columnH_Tmax_Xmax As Global.System.Data.DataColumn
        
        Private columnH_Tmax_Xmin As Global.System.Data.DataColumn
        
        Private columnDH_Xmin As Global.System.Data.DataColumn
        
        Private columnTMin_UR As Global.System.Data.DataColumn
        
        Private columnTMax_UR As Global.System.Data.DataColumn
        
        Private columnUR_TXMax As Global.System.Data.DataColumn
        
        Private columnRapportoB_H As Global.System.Data.DataColumn
        
        Private columnX_Tmin As Global.System.Data.DataColumn
        
        Private columnX_Tmax As Global.System.Data.DataColumn
        
        Private columnT_Xmin As Global.System.Data.DataColumn
        
        Private columnT_Xmax As Global.System.Data.DataColumn
        
        Private columnTmin As Global.System.Data.DataColumn
        
        Private columnTMax As Global.System.Data.DataColumn
        
        Private columnXmin As Global.System.Data.DataColumn
        
        Private columnXmax As Global.System.Data.DataColumn
        
        Private columnTipoDiagramma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "TipoDiagramma"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Press_AtmosfericaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPress_Atmosferica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmin_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmin_Xmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmax_XmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmax_Xmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmax_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmax_Xmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DH_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDH_Xmin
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TipoDiagrammaRow
            Get
                Return CType(Me.Rows(index),TipoDiagrammaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaRowChanging As TipoDiagrammaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaRowChanged As TipoDiagrammaRowChangeEventHandler
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TipoDiagrammaImportaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TipoDiagrammaImportaRow)
        
        Private columnCodiceDiagramma As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnQuota As Global.System.Data.DataColumn
        
        Private columnPress_Atmosferica As Global.System.Data.DataColumn
        
        Private columnTemperaturaMin As Global.System.Data.DataColumn
        
        Private columnTemperaturaMax As Global.System.Data.DataColumn
        
        Private columnTitoloMin As Global.System.Data.DataColumn
        
        Private columnTitoloMax As Global.System.Data.DataColumn
        
        Private columnUR_Rif As Global.System.Data.DataColumn
        
        Private columnUR_Max As Global.System.Data.DataColumn
        
        Private columnUR_Min As Global.System.Data.DataColumn
        
        Private columnDT As Global.System.Data.DataColumn
        
        Private columnDTU As Global.System.Data.DataColumn
        
        Private columnDH As Global.System.Data.DataColumn
        
        Private columnDHU As Global.System.Data.DataColumn
        
        Private columnDV As Global.System.Data.DataColumn
        
        Private columnDVU As Global.System.Data.DataColumn
        
        Private columnDX As Global.System.Data.DataColumn
        
        Private columnDXU As Global.System.Data.DataColumn
        
        Private columnVolumeMin As Global.System.Data.DataColumn
        
        Private columnVolumeMax As Global.System.Data.DataColumn
        
        Private columnH_Tmin_Xmin As Global.System.Data.DataColumn
        
        Private columnH_Tmax_Xmax As Global.System.Data.DataColumn
        
        Private columnH_Tmax_Xmin As Global.System.Data.DataColumn
        
        Private columnDH_Xmin As Global.System.Data.DataColumn
        
        Private columnTMin_UR As Global.System.Data.DataColumn
        
        Private columnTMax_UR As Global.System.Data.DataColumn
        
        Private columnUR_TXMax As Global.System.Data.DataColumn
        
        Private columnRapportoB_H As Global.System.Data.DataColumn
        
        Private columnX_Tmin As Global.System.Data.DataColumn
        
        Private columnX_Tmax As Global.System.Data.DataColumn
        
        Private columnT_Xmin As Global.System.Data.DataColumn
        
        Private columnT_Xmax As Global.System.Data.DataColumn
        
        Private columnTmin As Global.System.Data.DataColumn
        
        Private columnTMax As Global.System.Data.DataColumn
        
        Private columnXmin As Global.System.Data.DataColumn
        
        Private columnXmax As Global.System.Data.DataColumn
        
        Private columnTipoDiagramma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "TipoDiagrammaImporta"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Press_AtmosfericaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPress_Atmosferica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmin_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmin_Xmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmax_XmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmax_Xmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property H_Tmax_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnH_Tmax_Xmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DH_XminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDH_Xmin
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TipoDiagrammaImportaRow
            Get
                Return CType(Me.Rows(index),TipoDiagrammaImportaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaImportaRowChanging As TipoDiagrammaImportaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaImportaRowChanged As TipoDiagrammaImportaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaImportaRowDeleting As TipoDiagrammaImportaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TipoDiagrammaImportaRowDeleted As TipoDiagrammaImportaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TipoDiagrammaImportaDataTable = CType(MyBase.Clone,TipoDiagrammaImportaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TipoDiagrammaImportaDataTable()
        End Function
    End Class
    
    Partial Public Class TipoDiagrammaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    Partial Public Class TipoDiagrammaImportaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    Partial Public Class XmxRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TipoDiagrammaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TipoDiagrammaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As TipoDiagrammaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As TipoDiagrammaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class TipoDiagrammaImportaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TipoDiagrammaImportaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As TipoDiagrammaImportaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As TipoDiagrammaImportaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class XmxRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As XmxRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As XmxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As XmxRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
