' Partial form class that declares the form's labels, check boxes, combo box, text box, group box
' and flow panel, with a Dispose override that releases the component container before the base
' form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUmidificaSaturazioneAdiabatica
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' form's own handle and child controls are still released.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched; components may be Nothing, and this check avoids a
            ' NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form make the same managed/unmanaged
            ' distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this partial class attach to these controls
    ''' through Handles clauses, and Friend makes the controls reachable from the rest of the
    ''' assembly.
    ''' </summary>
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents EtiTemperaturaIngressoAcqua As System.Windows.Forms.Label
    Friend WithEvents EtiRendimentoUmidificazione As System.Windows.Forms.Label
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTitolo2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortataAcqua As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperaturaAcqua As System.Windows.Forms.CheckBox
    Friend WithEvents CkRendimentoUmidificazione As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErrorePunto2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label

End Class
