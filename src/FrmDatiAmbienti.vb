' Designer-side partial of a Windows Forms form that declares the controls for a room's data: text
' boxes paired with check boxes and unit combo boxes, labels that show zone-level values, a room
' list and a save button. Dispose releases the designer's component container before the base form
' cleans up. Two private fields, C_Ambiente and Tab_DatiCalcolo, hold state that the rest of the
' class shares with these controls; neither is initialised here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the component
        ' container throws, so the form's own handle and controls are always released.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched then; components can also be Nothing when the designer created no
            ' component that needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes the child controls, so the controls declared below are not
            ' disposed one by one here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets event handlers in the class be attached with Handles clauses, and
    ''' lets code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents TxtPortataRicambioAria As System.Windows.Forms.TextBox
    Friend WithEvents TxtNumeroRicambioAriaEsterna As System.Windows.Forms.TextBox
    Friend WithEvents TxtVolumeAmbiente As System.Windows.Forms.TextBox
    Friend WithEvents TxtSuperficieAmbiente As System.Windows.Forms.TextBox
    Friend WithEvents EtiPortataRicambioAria As System.Windows.Forms.Label
    ''' <summary>
    ''' Check boxes such as this one sit next to the matching text boxes for air-change flow,
    ''' outdoor air-change number and room volume, one per value.
    ''' </summary>
    Friend WithEvents CkPortataRicambioAria As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CkNumeroRicambioAriaEsterna As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents EtiEstivo_Inverno As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaSensibile As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtPotenzaLatente As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Eti_E2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The zone-level label group has a second unit combo box, CmbUM_PortataRicambioAria_Zona, so
    ''' the room value and the zone value each have their own unit selector.
    ''' </summary>
    Friend WithEvents CmbUM_PortataRicambioAria As System.Windows.Forms.ComboBox
    Friend WithEvents EtiVolumeAmbiente As System.Windows.Forms.Label
    Friend WithEvents GrpDatiAmbiente As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodiceProgetto As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component serves every control it is given text for, and it is added to the
    ''' components container, which is why Dispose above must release that container.
    ''' </summary>
    Friend WithEvents TtpZone As System.Windows.Forms.ToolTip
    Friend WithEvents TxtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents CkVolumeAmbiente As System.Windows.Forms.CheckBox
    Friend WithEvents EtiCodiceAmbiente As System.Windows.Forms.Label
    Friend WithEvents TxtURI As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaI As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents EtiErrore As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreTermico As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EtiTempSat As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' LstAmbienti is the only list control on the form.
    ''' </summary>
    Friend WithEvents LstAmbienti As System.Windows.Forms.ListBox
    Friend WithEvents EtiDescrizioneProgetto As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EtiFattoreTermico_Zona As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzaTotale_Zona As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents EtiDescrizioneZona As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents CmbUM_PortataRicambioAria_Zona As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CmdSalva is the only Button declared on the form.
    ''' </summary>
    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents EtiCodiceZona As System.Windows.Forms.Label
    ''' <summary>
    ''' The labels with the _Zona suffix show zone values as read-only text, while the room values
    ''' above use editable text boxes.
    ''' </summary>
    Friend WithEvents EtiPotenzaSensibile_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiPotenzalatente_Zona As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents EtiVolumeAmbiente_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiSuperficie_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiNumeroRicambioAriaEsterna_Zona As System.Windows.Forms.Label
    Friend WithEvents EtiPortataRicambioAria_Zona As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents EtiNumeroRicambioAriaEsterna As System.Windows.Forms.Label
    Friend WithEvents TxtTemperaturaImm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaImm_Zona As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds Nothing until code in the class assigns it, so any use before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Private C_Ambiente As ClsAmbiente
    ''' <summary>
    ''' Starts as Nothing like C_Ambiente, and the Dispose override above does not release it.
    ''' </summary>
    Private Tab_DatiCalcolo As DataTable
End Class
