Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DtsProgettoCor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DtsProgettoCor
    Inherits Global.System.Data.DataSet
    
    Private tableAmbienti As AmbientiDataTable
    
    Private tableZone As ZoneDataTable
    
    Private tableProgetto As ProgettoDataTable
    
    Private tableDescrizioniEstese As DescrizioniEsteseDataTable
    
    Private tableTabTrasformazione_Multipla As TabTrasformazione_MultiplaDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Ambienti() As AmbientiDataTable
        Get
            Return Me.tableAmbienti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Zone() As ZoneDataTable
        Get
            Return Me.tableZone
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Progetto() As ProgettoDataTable
        Get
            Return Me.tableProgetto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DescrizioniEstese() As DescrizioniEsteseDataTable
        Get
            Return Me.tableDescrizioniEstese
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TabTrasformazione_Multipla() As TabTrasformazione_MultiplaDataTable
        Get
            Return Me.tableTabTrasformazione_Multipla
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DtsProgettoCor = CType(MyBase.Clone,DtsProgettoCor)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableAmbienti = CType(MyBase.Tables("Ambienti"),AmbientiDataTable)
        If (Not (Me.tableAmbienti) Is Nothing) Then
            Me.tableAmbienti.InitVars
        End If
        Me.tableZone = CType(MyBase.Tables("Zone"),ZoneDataTable)
        If (Not (Me.tableZone) Is Nothing) Then
            Me.tableZone.InitVars
        End If
        Me.tableProgetto = CType(MyBase.Tables("Progetto"),ProgettoDataTable)
        If (Not (Me.tableProgetto) Is Nothing) Then
            Me.tableProgetto.InitVars
        End If
        Me.tableDescrizioniEstese = CType(MyBase.Tables("DescrizioniEstese"),DescrizioniEsteseDataTable)
        If (Not (Me.tableDescrizioniEstese) Is Nothing) Then
            Me.tableDescrizioniEstese.InitVars
        End If
        Me.tableTabTrasformazione_Multipla = CType(MyBase.Tables("TabTrasformazione_Multipla"),TabTrasformazione_MultiplaDataTable)
        If (Not (Me.tableTabTrasformazione_Multipla) Is Nothing) Then
            Me.tableTabTrasformazione_Multipla.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DtsProgettoCor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DtsProgettoCor.xsd"
        Me.EnforceConstraints = true
        Me.tableAmbienti = New AmbientiDataTable(false)
        MyBase.Tables.Add(Me.tableAmbienti)
        Me.tableZone = New ZoneDataTable()
        MyBase.Tables.Add(Me.tableZone)
        Me.tableProgetto = New ProgettoDataTable()
        MyBase.Tables.Add(Me.tableProgetto)
        Me.tableDescrizioniEstese = New DescrizioniEsteseDataTable()
        MyBase.Tables.Add(Me.tableDescrizioniEstese)
        Me.tableTabTrasformazione_Multipla = New TabTrasformazione_MultiplaDataTable()
        MyBase.Tables.Add(Me.tableTabTrasformazione_Multipla)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitExpressions()
        Me.Ambienti.C_PotenzaTotaleColumn.Expression = "PotenzaSensibile+PotenzaLatente"
    End Sub
    
    Partial Public Class AmbientiDataTable
        Inherits Global.System.Data.TypedTableBase(Of AmbientiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "Ambienti"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property C_PotenzaTotaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_PotenzaTotale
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AmbientiRow
            Get
                Return CType(Me.Rows(index),AmbientiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AmbientiRowChanging As AmbientiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AmbientiRowChanged As AmbientiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AmbientiRowDeleting As AmbientiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event AmbientiRowDeleted As AmbientiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AmbientiDataTable = CType(MyBase.Clone,AmbientiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AmbientiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodiceAmbiente = MyBase.Columns("CodiceAmbiente")
            Me.columnCodiceZona = MyBase.Columns("CodiceZona")
            Me.columnCodiceProgetto = MyBase.Columns("CodiceProgetto")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnFigura = MyBase.Columns("Figura")
            Me.columnFlagPeriodo = MyBase.Columns("FlagPeriodo")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnCalcoloEffettuato = MyBase.Columns("CalcoloEffettuato")
            Me.columnTemperaturaInterna = MyBase.Columns("TemperaturaInterna")
            Me.columnUmiditaRelativaInterna = MyBase.Columns("UmiditaRelativaInterna")
            Me.columnPotenzaSensibile = MyBase.Columns("PotenzaSensibile")
            Me.columnPotenzaLatente = MyBase.Columns("PotenzaLatente")
            Me.columnPotenzaTotale = MyBase.Columns("PotenzaTotale")
            Me.columnTemperaturaImmissione = MyBase.Columns("TemperaturaImmissione")
            Me.columnSuperficieAmbiente = MyBase.Columns("SuperficieAmbiente")
            Me.columnVolumeAmbiente = MyBase.Columns("VolumeAmbiente")
            Me.columnPortataTotaleAria = MyBase.Columns("PortataTotaleAria")
            Me.columnPortataRicambioAria = MyBase.Columns("PortataRicambioAria")
            Me.columnNumeroRicambiOrario = MyBase.Columns("NumeroRicambiOrario")
            Me.columnPercentualeRicambioOrario = MyBase.Columns("PercentualeRicambioOrario")
            Me.columnCodiceUnMisPortataTotale = MyBase.Columns("CodiceUnMisPortataTotale")
            Me.columnCodiceUnMisPortataRicambio = MyBase.Columns("CodiceUnMisPortataRicambio")
            Me.columnPotSens = MyBase.Columns("PotSens")
            Me.columnPotLat = MyBase.Columns("PotLat")
            Me.columnPotTot = MyBase.Columns("PotTot")
            Me.columnFatTer = MyBase.Columns("FatTer")
            Me.columnTempIm = MyBase.Columns("TempIm")
            Me.columnVolAmb = MyBase.Columns("VolAmb")
            Me.columnSupAmb = MyBase.Columns("SupAmb")
            Me.columnRicOr = MyBase.Columns("RicOr")
            Me.columnTempSat = MyBase.Columns("TempSat")
            Me.columnNumRicOr = MyBase.Columns("NumRicOr")
            Me.columnPercRicOr = MyBase.Columns("PercRicOr")
            Me.columnPortTot = MyBase.Columns("PortTot")
            Me.columnPortRic = MyBase.Columns("PortRic")
            Me.columnVolSpec = MyBase.Columns("VolSpec")
            Me.columnPortAriaTotMassica = MyBase.Columns("PortAriaTotMassica")
            Me.columnPortAriaRicaMassica = MyBase.Columns("PortAriaRicaMassica")
            Me.columnPortAriaRicaVolumica = MyBase.Columns("PortAriaRicaVolumica")
            Me.columnC_PotenzaTotale = MyBase.Columns("C_PotenzaTotale")
            Me.columnC_Quota = MyBase.Columns("C_Quota")
            Me.columnDataColumn1 = MyBase.Columns("DataColumn1")
        End Sub
    End Class
    
    Partial Public Class ZoneDataTable
        Inherits Global.System.Data.TypedTableBase(Of ZoneRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ZoneDataTable = CType(MyBase.Clone,ZoneDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ZoneDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodiceZona = MyBase.Columns("CodiceZona")
            Me.columnCodiceProgetto = MyBase.Columns("CodiceProgetto")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnFigura = MyBase.Columns("Figura")
            Me.columnFlagPeriodo = MyBase.Columns("FlagPeriodo")
            Me.columnTemperaturaEstiva = MyBase.Columns("TemperaturaEstiva")
            Me.columnUmiditaRelativaEstiva = MyBase.Columns("UmiditaRelativaEstiva")
            Me.columnTemperaturaInverno = MyBase.Columns("TemperaturaInverno")
            Me.columnUmiditaRelativaInverno = MyBase.Columns("UmiditaRelativaInverno")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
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
            Me.columnTemperaturaEstiva = New Global.System.Data.DataColumn("TemperaturaEstiva", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaEstiva)
            Me.columnUmiditaRelativaEstiva = New Global.System.Data.DataColumn("UmiditaRelativaEstiva", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmiditaRelativaEstiva)
            Me.columnTemperaturaInverno = New Global.System.Data.DataColumn("TemperaturaInverno", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperaturaInverno)
            Me.columnUmiditaRelativaInverno = New Global.System.Data.DataColumn("UmiditaRelativaInverno", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmiditaRelativaInverno)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceZona}, true))
            Me.columnCodiceZona.AllowDBNull = false
            Me.columnCodiceZona.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ZoneRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ZoneRow)
        End Function
    End Class
    
    Partial Public Class AmbientiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    Partial Public Class ZoneRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class AmbientiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AmbientiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As AmbientiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As AmbientiRow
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
    Public Class ZoneRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ZoneRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As ZoneRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As ZoneRow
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
    Public Delegate Sub AmbientiRowChangeEventHandler(ByVal sender As Object, ByVal e As AmbientiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub ZoneRowChangeEventHandler(ByVal sender As Object, ByVal e As ZoneRowChangeEvent)
    
End Class
