Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DtsCalcoli"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Private tableTrasformazioneCor As TrasformazioneCorDataTable
    
    Private tablePuntiTrattamentoCor As PuntiTrattamentoCorDataTable
    
    Private tablePuntiCollegati As PuntiCollegatiDataTable
    
    Private tablePunti_UR_Costante As Punti_UR_CostanteDataTable
    
    Private tableLavoroCor As LavoroCorDataTable
    
    Private tablePortateAria As PortateAriaDataTable
    
    Private tableTrasformazioneComplessa As TrasformazioneComplessaDataTable
    
    Private tablePuntiTrasformazioneComplessa As PuntiTrasformazioneComplessaDataTable
    
    Private tableTipoTrasformazioni As TipoTrasformazioniDataTable
    
    Private tableDatoErrore As DatoErroreDataTable
    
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
    Public ReadOnly Property TrasformazioneCor() As TrasformazioneCorDataTable
        Get
            Return Me.tableTrasformazioneCor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PuntiTrattamentoCor() As PuntiTrattamentoCorDataTable
        Get
            Return Me.tablePuntiTrattamentoCor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PuntiCollegati() As PuntiCollegatiDataTable
        Get
            Return Me.tablePuntiCollegati
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Punti_UR_Costante() As Punti_UR_CostanteDataTable
        Get
            Return Me.tablePunti_UR_Costante
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LavoroCor() As LavoroCorDataTable
        Get
            Return Me.tableLavoroCor
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PortateAria() As PortateAriaDataTable
        Get
            Return Me.tablePortateAria
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TrasformazioneComplessa() As TrasformazioneComplessaDataTable
        Get
            Return Me.tableTrasformazioneComplessa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PuntiTrasformazioneComplessa() As PuntiTrasformazioneComplessaDataTable
        Get
            Return Me.tablePuntiTrasformazioneComplessa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TipoTrasformazioni() As TipoTrasformazioniDataTable
        Get
            Return Me.tableTipoTrasformazioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatoErrore() As DatoErroreDataTable
        Get
            Return Me.tableDatoErrore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DtsCalcoli = CType(MyBase.Clone,DtsCalcoli)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableTrasformazioneCor = CType(MyBase.Tables("TrasformazioneCor"),TrasformazioneCorDataTable)
        If (Not (Me.tableTrasformazioneCor) Is Nothing) Then
            Me.tableTrasformazioneCor.InitVars
        End If
        Me.tablePuntiTrattamentoCor = CType(MyBase.Tables("PuntiTrattamentoCor"),PuntiTrattamentoCorDataTable)
        If (Not (Me.tablePuntiTrattamentoCor) Is Nothing) Then
            Me.tablePuntiTrattamentoCor.InitVars
        End If
        Me.tablePuntiCollegati = CType(MyBase.Tables("PuntiCollegati"),PuntiCollegatiDataTable)
        If (Not (Me.tablePuntiCollegati) Is Nothing) Then
            Me.tablePuntiCollegati.InitVars
        End If
        Me.tablePunti_UR_Costante = CType(MyBase.Tables("Punti_UR_Costante"),Punti_UR_CostanteDataTable)
        If (Not (Me.tablePunti_UR_Costante) Is Nothing) Then
            Me.tablePunti_UR_Costante.InitVars
        End If
        Me.tableLavoroCor = CType(MyBase.Tables("LavoroCor"),LavoroCorDataTable)
        If (Not (Me.tableLavoroCor) Is Nothing) Then
            Me.tableLavoroCor.InitVars
        End If
        Me.tablePortateAria = CType(MyBase.Tables("PortateAria"),PortateAriaDataTable)
        If (Not (Me.tablePortateAria) Is Nothing) Then
            Me.tablePortateAria.InitVars
        End If
        Me.tableTrasformazioneComplessa = CType(MyBase.Tables("TrasformazioneComplessa"),TrasformazioneComplessaDataTable)
        If (Not (Me.tableTrasformazioneComplessa) Is Nothing) Then
            Me.tableTrasformazioneComplessa.InitVars
        End If
        Me.tablePuntiTrasformazioneComplessa = CType(MyBase.Tables("PuntiTrasformazioneComplessa"),PuntiTrasformazioneComplessaDataTable)
        If (Not (Me.tablePuntiTrasformazioneComplessa) Is Nothing) Then
            Me.tablePuntiTrasformazioneComplessa.InitVars
        End If
        Me.tableTipoTrasformazioni = CType(MyBase.Tables("TipoTrasformazioni"),TipoTrasformazioniDataTable)
        If (Not (Me.tableTipoTrasformazioni) Is Nothing) Then
            Me.tableTipoTrasformazioni.InitVars
        End If
        Me.tableDatoErrore = CType(MyBase.Tables("DatoErrore"),DatoErroreDataTable)
        If (Not (Me.tableDatoErrore) Is Nothing) Then
            Me.tableDatoErrore.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DtsCalcoli"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DtsCalcoli.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTrasformazioneCor = New TrasformazioneCorDataTable(false)
        MyBase.Tables.Add(Me.tableTrasformazioneCor)
        Me.tablePuntiTrattamentoCor = New PuntiTrattamentoCorDataTable(false)
        MyBase.Tables.Add(Me.tablePuntiTrattamentoCor)
        Me.tablePuntiCollegati = New PuntiCollegatiDataTable(false)
        MyBase.Tables.Add(Me.tablePuntiCollegati)
        Me.tablePunti_UR_Costante = New Punti_UR_CostanteDataTable()
        MyBase.Tables.Add(Me.tablePunti_UR_Costante)
        Me.tableLavoroCor = New LavoroCorDataTable(false)
        MyBase.Tables.Add(Me.tableLavoroCor)
        Me.tablePortateAria = New PortateAriaDataTable()
        MyBase.Tables.Add(Me.tablePortateAria)
        Me.tableTrasformazioneComplessa = New TrasformazioneComplessaDataTable()
        MyBase.Tables.Add(Me.tableTrasformazioneComplessa)
        Me.tablePuntiTrasformazioneComplessa = New PuntiTrasformazioneComplessaDataTable()
        MyBase.Tables.Add(Me.tablePuntiTrasformazioneComplessa)
        Me.tableTipoTrasformazioni = New TipoTrasformazioniDataTable()
        MyBase.Tables.Add(Me.tableTipoTrasformazioni)
        Me.tableDatoErrore = New DatoErroreDataTable()
        MyBase.Tables.Add(Me.tableDatoErrore)
        Me.Relations.Add(New Global.System.Data.DataRelation("Rel_CodicePunto_IN", New Global.System.Data.DataColumn() {Me.tablePuntiTrattamentoCor.CodicePuntoColumn}, New Global.System.Data.DataColumn() {Me.tableTrasformazioneCor.CodicePuntoInColumn}, false))
        Me.Relations.Add(New Global.System.Data.DataRelation("Rel_CodicePunto_FIN", New Global.System.Data.DataColumn() {Me.tablePuntiTrattamentoCor.CodicePuntoColumn}, New Global.System.Data.DataColumn() {Me.tableTrasformazioneCor.CodicePuntoFinColumn}, false))
        Me.Relations.Add(New Global.System.Data.DataRelation("Rel_CodicePunto_3", New Global.System.Data.DataColumn() {Me.tablePuntiTrattamentoCor.CodicePuntoColumn}, New Global.System.Data.DataColumn() {Me.tableTrasformazioneCor.CodicePunto3Column}, false))
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitExpressions()
        Me.TrasformazioneCor.CodTrasf_TracciaBreveColumn.Expression = "CodiceTrasformazione+TracciaBreve"
        Me.TrasformazioneCor.Q_mkghColumn.Expression = "Q_m*3600"
        Me.TrasformazioneCor.Q_vm3hColumn.Expression = "Q_v*3600"
        Me.TrasformazioneCor.FatByPass100Column.Expression = "FatByPass*100"
        Me.TrasformazioneCor.d_x1000Column.Expression = "d_x*1000"
        Me.TrasformazioneCor.C_PuntoIn_HColumn.Expression = "Parent(Rel_CodicePunto_IN).H"
        Me.TrasformazioneCor.C_PuntoIn_XColumn.Expression = "Parent(Rel_CodicePunto_IN).x"
        Me.TrasformazioneCor.C_PuntoIn_QmColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_m"
        Me.TrasformazioneCor.C_PuntoIn_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_mkgh"
        Me.TrasformazioneCor.C_PuntoIn_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_vm3h"
        Me.TrasformazioneCor.C_PuntoFin_HColumn.Expression = "Parent(Rel_CodicePunto_FIN).H"
        Me.TrasformazioneCor.C_PuntoFin_XColumn.Expression = "Parent(Rel_CodicePunto_FIN).X"
        Me.TrasformazioneCor.C_PuntoFin_QmColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_m"
        Me.TrasformazioneCor.C_PuntoFin_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_mkgh"
        Me.TrasformazioneCor.C_PuntoFin_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_vm3h"
        Me.TrasformazioneCor.C_Punto3_HColumn.Expression = "Parent(Rel_CodicePunto_3).h"
        Me.TrasformazioneCor.C_Punto3_XColumn.Expression = "Parent(Rel_CodicePunto_3).x"
        Me.TrasformazioneCor.C_Punto3_QmColumn.Expression = "Parent(Rel_CodicePunto_3).Q_m"
        Me.TrasformazioneCor.C_Punto3_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_3).Q_mkgh"
        Me.TrasformazioneCor.C_Punto3_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_3).Q_vm3h"
        Me.TrasformazioneCor.C_PuntoIn_EtichColumn.Expression = "Parent(Rel_CodicePunto_IN).EtichettaStampa"
        Me.TrasformazioneCor.C_PuntoFin_EtichColumn.Expression = "Parent(Rel_CodicePunto_FIN).EtichettaStampa"
        Me.TrasformazioneCor.C_Punto3_EtichColumn.Expression = "Parent(Rel_CodicePunto_3).EtichettaStampa"
        Me.PuntiTrattamentoCor.EtichettaStampaColumn.Expression = "IIf(EtichettaPuntoCollegato  Is Null,Etichetta, EtichettaPuntoCollegato)"
        Me.PuntiTrattamentoCor.UR100Column.Expression = "UR*100"
        Me.PuntiTrattamentoCor.x_1000Column.Expression = "x*1000"
        Me.PuntiTrattamentoCor.Q_mkghColumn.Expression = "Q_m*3600"
        Me.PuntiTrattamentoCor.Q_vm3hColumn.Expression = "Q_v*3600"
        Me.PuntiTrattamentoCor.p_vMPaColumn.Expression = "p_v/1000000"
        Me.PuntiCollegati.BloccatoColumn.Expression = "IIF(CodicePuntoBase=CodicePuntoCollegato,False,True)"
        Me.LavoroCor.CodLav_TracciaBreveColumn.Expression = "CodiceLavoro+TracciaBreve"
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub TrasformazioneCorRowChangeEventHandler(ByVal sender As Object, ByVal e As TrasformazioneCorRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PuntiTrattamentoCorRowChangeEventHandler(ByVal sender As Object, ByVal e As PuntiTrattamentoCorRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PuntiCollegatiRowChangeEventHandler(ByVal sender As Object, ByVal e As PuntiCollegatiRowChangeEvent)
    
End Class
