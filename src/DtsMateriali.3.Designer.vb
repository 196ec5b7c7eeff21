Option Strict Off
Option Explicit On

Partial Public Class DtsMateriali
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub TipoDiagrammaRowChangeEventHandler(ByVal sender As Object, ByVal e As TipoDiagrammaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub TipoDiagrammaImportaRowChangeEventHandler(ByVal sender As Object, ByVal e As TipoDiagrammaImportaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PvSatFornitaRowChangeEventHandler(ByVal sender As Object, ByVal e As PvSatFornitaRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PressioneSaturazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As PressioneSaturazioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub XmxRowChangeEventHandler(ByVal sender As Object, ByVal e As XmxRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DatiPunti_VolumeSpecificoRowChangeEventHandler(ByVal sender As Object, ByVal e As DatiPunti_VolumeSpecificoRowChangeEvent)
    
End Class
