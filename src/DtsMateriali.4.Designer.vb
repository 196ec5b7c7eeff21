Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DtsMateriali"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DtsMateriali
    Inherits Global.System.Data.DataSet
    
    Private tableTipoDiagramma As TipoDiagrammaDataTable
    
    Private tableTipoDiagrammaImporta As TipoDiagrammaImportaDataTable
    
    Private tablePvSatFornita As PvSatFornitaDataTable
    
    Private tablePressioneSaturazione As PressioneSaturazioneDataTable
    
    Private tableDatiPunti_VolumeSpecifico As DatiPunti_VolumeSpecificoDataTable
    
    Private tableDatiPunti_Temperatura As DatiPunti_TemperaturaDataTable
    
    Private tableDatiPunti_Titolo As DatiPunti_TitoloDataTable
    
    Private tableDatiPunti_Entalpia As DatiPunti_EntalpiaDataTable
    
    Private tableDatiPunti_UR As DatiPunti_URDataTable
    
    Private tableCoefficientiPressione As CoefficientiPressioneDataTable
    
    Private tableDatiPunti_TBU As DatiPunti_TBUDataTable
    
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
    Public ReadOnly Property TipoDiagramma() As TipoDiagrammaDataTable
        Get
            Return Me.tableTipoDiagramma
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TipoDiagrammaImporta() As TipoDiagrammaImportaDataTable
        Get
            Return Me.tableTipoDiagrammaImporta
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PvSatFornita() As PvSatFornitaDataTable
        Get
            Return Me.tablePvSatFornita
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PressioneSaturazione() As PressioneSaturazioneDataTable
        Get
            Return Me.tablePressioneSaturazione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_VolumeSpecifico() As DatiPunti_VolumeSpecificoDataTable
        Get
            Return Me.tableDatiPunti_VolumeSpecifico
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_Temperatura() As DatiPunti_TemperaturaDataTable
        Get
            Return Me.tableDatiPunti_Temperatura
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_Titolo() As DatiPunti_TitoloDataTable
        Get
            Return Me.tableDatiPunti_Titolo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_Entalpia() As DatiPunti_EntalpiaDataTable
        Get
            Return Me.tableDatiPunti_Entalpia
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_UR() As DatiPunti_URDataTable
        Get
            Return Me.tableDatiPunti_UR
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CoefficientiPressione() As CoefficientiPressioneDataTable
        Get
            Return Me.tableCoefficientiPressione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatiPunti_TBU() As DatiPunti_TBUDataTable
        Get
            Return Me.tableDatiPunti_TBU
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DtsMateriali = CType(MyBase.Clone,DtsMateriali)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableTipoDiagramma = CType(MyBase.Tables("TipoDiagramma"),TipoDiagrammaDataTable)
        If (Not (Me.tableTipoDiagramma) Is Nothing) Then
            Me.tableTipoDiagramma.InitVars
        End If
        Me.tableTipoDiagrammaImporta = CType(MyBase.Tables("TipoDiagrammaImporta"),TipoDiagrammaImportaDataTable)
        If (Not (Me.tableTipoDiagrammaImporta) Is Nothing) Then
            Me.tableTipoDiagrammaImporta.InitVars
        End If
        Me.tablePvSatFornita = CType(MyBase.Tables("PvSatFornita"),PvSatFornitaDataTable)
        If (Not (Me.tablePvSatFornita) Is Nothing) Then
            Me.tablePvSatFornita.InitVars
        End If
        Me.tablePressioneSaturazione = CType(MyBase.Tables("PressioneSaturazione"),PressioneSaturazioneDataTable)
        If (Not (Me.tablePressioneSaturazione) Is Nothing) Then
            Me.tablePressioneSaturazione.InitVars
        End If
        Me.tableDatiPunti_VolumeSpecifico = CType(MyBase.Tables("DatiPunti_VolumeSpecifico"),DatiPunti_VolumeSpecificoDataTable)
        If (Not (Me.tableDatiPunti_VolumeSpecifico) Is Nothing) Then
            Me.tableDatiPunti_VolumeSpecifico.InitVars
        End If
        Me.tableDatiPunti_Temperatura = CType(MyBase.Tables("DatiPunti_Temperatura"),DatiPunti_TemperaturaDataTable)
        If (Not (Me.tableDatiPunti_Temperatura) Is Nothing) Then
            Me.tableDatiPunti_Temperatura.InitVars
        End If
        Me.tableDatiPunti_Titolo = CType(MyBase.Tables("DatiPunti_Titolo"),DatiPunti_TitoloDataTable)
        If (Not (Me.tableDatiPunti_Titolo) Is Nothing) Then
            Me.tableDatiPunti_Titolo.InitVars
        End If
        Me.tableDatiPunti_Entalpia = CType(MyBase.Tables("DatiPunti_Entalpia"),DatiPunti_EntalpiaDataTable)
        If (Not (Me.tableDatiPunti_Entalpia) Is Nothing) Then
            Me.tableDatiPunti_Entalpia.InitVars
        End If
        Me.tableDatiPunti_UR = CType(MyBase.Tables("DatiPunti_UR"),DatiPunti_URDataTable)
        If (Not (Me.tableDatiPunti_UR) Is Nothing) Then
            Me.tableDatiPunti_UR.InitVars
        End If
        Me.tableCoefficientiPressione = CType(MyBase.Tables("CoefficientiPressione"),CoefficientiPressioneDataTable)
        If (Not (Me.tableCoefficientiPressione) Is Nothing) Then
            Me.tableCoefficientiPressione.InitVars
        End If
        Me.tableDatiPunti_TBU = CType(MyBase.Tables("DatiPunti_TBU"),DatiPunti_TBUDataTable)
        If (Not (Me.tableDatiPunti_TBU) Is Nothing) Then
            Me.tableDatiPunti_TBU.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DtsMateriali"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DtsMateriali.xsd"
        Me.EnforceConstraints = true
        Me.tableTipoDiagramma = New TipoDiagrammaDataTable(false)
        MyBase.Tables.Add(Me.tableTipoDiagramma)
        Me.tableTipoDiagrammaImporta = New TipoDiagrammaImportaDataTable(false)
        MyBase.Tables.Add(Me.tableTipoDiagrammaImporta)
        Me.tablePvSatFornita = New PvSatFornitaDataTable()
        MyBase.Tables.Add(Me.tablePvSatFornita)
        Me.tablePressioneSaturazione = New PressioneSaturazioneDataTable()
        MyBase.Tables.Add(Me.tablePressioneSaturazione)
        Me.tableDatiPunti_VolumeSpecifico = New DatiPunti_VolumeSpecificoDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_VolumeSpecifico)
        Me.tableDatiPunti_Temperatura = New DatiPunti_TemperaturaDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_Temperatura)
        Me.tableDatiPunti_Titolo = New DatiPunti_TitoloDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_Titolo)
        Me.tableDatiPunti_Entalpia = New DatiPunti_EntalpiaDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_Entalpia)
        Me.tableDatiPunti_UR = New DatiPunti_URDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_UR)
        Me.tableCoefficientiPressione = New CoefficientiPressioneDataTable()
        MyBase.Tables.Add(Me.tableCoefficientiPressione)
        Me.tableDatiPunti_TBU = New DatiPunti_TBUDataTable()
        MyBase.Tables.Add(Me.tableDatiPunti_TBU)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitExpressions()
        Me.TipoDiagramma.Press_AtmosfericaColumn.Expression = " 101325- (Quota / 8) * 100"
        Me.TipoDiagramma.H_Tmin_XminColumn.Expression = "1.006 * TMin + (XMin/1000) * (2500 + 1.875 * TMin)"
        Me.TipoDiagramma.H_Tmax_XmaxColumn.Expression = "1.006 * TMax + (Xmax/1000) * (2500 + 1.875 * TMax)"
        Me.TipoDiagramma.H_Tmax_XminColumn.Expression = "1.006 * TMax + (Xmin/1000) * (2500 + 1.875 * TMax)"
        Me.TipoDiagramma.DH_XminColumn.Expression = "H_Tmax_Xmin-H_Tmin_Xmin"
        Me.TipoDiagrammaImporta.Press_AtmosfericaColumn.Expression = " 101325- (Quota / 8) * 100"
        Me.TipoDiagrammaImporta.H_Tmin_XminColumn.Expression = "1.006 * TMin + (XMin/1000) * (2500 + 1.875 * TMin)"
        Me.TipoDiagrammaImporta.H_Tmax_XmaxColumn.Expression = "1.006 * TMax + (Xmax/1000) * (2500 + 1.875 * TMax)"
        Me.TipoDiagrammaImporta.H_Tmax_XminColumn.Expression = "1.006 * TMax + (Xmin/1000) * (2500 + 1.875 * TMax)"
        Me.TipoDiagrammaImporta.DH_XminColumn.Expression = "H_Tmax_Xmin-H_Tmin_Xmin"
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub CoefficientiPressioneRowChangeEventHandler(ByVal sender As Object, ByVal e As CoefficientiPressioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DatiPunti_TBURowChangeEventHandler(ByVal sender As Object, ByVal e As DatiPunti_TBURowChangeEvent)
    
End Class
