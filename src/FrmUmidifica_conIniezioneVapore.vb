' Designer-maintained part of a Windows Forms form that declares its child controls and its
' disposal logic. Each control is a Friend WithEvents field, so other code in the same assembly
' can reach it, and handler methods in the partial class can attach to it with Handles clauses.
' Dispose releases the designer's component container and then hands off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmUmidifica_conIniezioneVapore
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' Managed components are disposed only on an explicit Dispose call (disposing True)
            ' and only if the container was created. On the finalizer path (disposing False) they
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag lets Form release its window handle and child controls
            ' consistently with the branch above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaScambiata As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents EtiEntalpiaVapore As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaScambiata As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TxtEntalpiaVapore As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaVapore As System.Windows.Forms.Label
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents EtiTracciaBreve As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTipolinea As System.Windows.Forms.Button

    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto3 As System.Windows.Forms.Label
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label

    ''' <summary>
    ''' These check boxes, like the Ck-prefixed ones below, are ordinary fields; nothing here gives
    ''' them behaviour beyond the standard CheckBox.
    ''' </summary>
    Friend WithEvents CkTitolo2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErroreDatiPunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiErroreDatiAcqua As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaAcquaReintegro As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CkPotenzaScambiata As System.Windows.Forms.CheckBox
    Friend WithEvents CkEntalpiaVapore As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperaturaVapore As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortataVapore As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label

End Class
