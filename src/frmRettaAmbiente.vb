' Designer-managed half of a partial Windows Forms class that declares the form's controls as
' fields and releases its component container when the form is disposed. Every control field is
' declared WithEvents, so assigning a control to it attaches any handler naming that field in a
' Handles clause, and reassigning it moves those handlers to the new instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRettaAmbiente
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal runs even if disposing the container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left untouched; components stays Nothing if the container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal also releases the form's window handle and disposes its child
            ' controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtPortata2 As System.Windows.Forms.TextBox
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    Friend WithEvents EtiNomeTrasformazione As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPunti As System.Windows.Forms.CheckBox
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents CkTrasformazione As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTipolinea As System.Windows.Forms.Button
    Friend WithEvents CkPotenzaTotale As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaTotale As System.Windows.Forms.TextBox
    Friend WithEvents Eti_E2 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents EtiTipoTrasformazione As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdScegliPunto1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolTip is a component rather than a control, so it is not a child of the form.
    ''' </summary>
    Friend WithEvents TTpRettaAmbiente As System.Windows.Forms.ToolTip
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPotenze As System.Windows.Forms.Button

End Class
