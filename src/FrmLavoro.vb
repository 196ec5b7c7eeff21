' Partial Windows Forms class that declares the form's controls as event-bound fields, keeps a
' reference to a ClsLavoro object, and frees its component container when the form is disposed.
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLavoro
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind event handlers to each control, and
    ''' Friend scope makes the controls reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents TxtNumeriRicircolo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiPortataAria As System.Windows.Forms.Label
    Friend WithEvents CkTemperaturaIm As System.Windows.Forms.CheckBox
    Friend WithEvents EtiTemperaturaIm As System.Windows.Forms.Label
    Friend WithEvents CkPortataAria As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EtiPercentualeRicambiOrario As System.Windows.Forms.Label
    Friend WithEvents EtiNumeriRicircolo As System.Windows.Forms.Label
    Friend WithEvents EtiVolumeAmbiente As System.Windows.Forms.Label
    Friend WithEvents CkPercentualeRicambiOrario As System.Windows.Forms.CheckBox
    Friend WithEvents CkNumeriRicircolo As System.Windows.Forms.CheckBox
    Friend WithEvents CkVolumeAmbiente As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents EtiPortataRicambioAria As System.Windows.Forms.Label
    Friend WithEvents CkPortataRicambioAria As System.Windows.Forms.CheckBox
    Friend WithEvents TxtPortataRicambioAria As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbUM_PortataRicambioAria As System.Windows.Forms.ComboBox
    Friend WithEvents TxtTemperaturaIm As System.Windows.Forms.TextBox
    Friend WithEvents TxtPortataAria As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EtiErrore As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private, and the reference stays Nothing until something assigns it.
    ''' </summary>
    Dim C_LavoroCor As ClsLavoro

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose run even if disposing the container
        ' throws.
        Try
            ' The container is released only on explicit disposal, not on finalization, and only
            ' if it was created, since it can be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
