' The designer-managed half of a partial Windows Forms class. It declares the form's controls: a
' table layout panel and a flow layout panel, group boxes, check boxes, a combo box, labels and a
' text box. It also overrides disposal so that the designer's component container is released
' before the base form. Each control field is declared WithEvents, so handlers elsewhere in the
' class can attach to it with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRaffConDeumidificazione
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are Friend, so other code in the same assembly can reach the controls directly.
    ''' Assigning a new instance to a WithEvents field moves any Handles-clause subscriptions from
    ''' the old control to the new one.
    ''' </summary>
    Friend WithEvents TlpTrasformazione As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPunti As System.Windows.Forms.CheckBox
    Friend WithEvents CkTrasformazione As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTipolinea As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents EtiTracciaBreve As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents TxtTitolo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiTitolo2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CkTitolo2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkFattoreByPass As System.Windows.Forms.CheckBox
    Friend WithEvents CkPotenzaTermicaBatteria As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperaturaBat As System.Windows.Forms.CheckBox
    Friend WithEvents CkPotenzaTotale As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErrorePunto2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents EtiPortataCondensa As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreTermico As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents Ck_TrasformazioneComplessa As Windows.Forms.CheckBox

    Private ColoreLinea As Integer

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization. The Nothing check covers a form whose container was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call sits in Finally, the base Form still releases its handle and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
