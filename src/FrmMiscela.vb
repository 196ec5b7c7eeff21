<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMiscela
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form is still disposed, releasing its window handle and
        ' child controls, even if disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is only disposed on an explicit
            ' Dispose. components stays Nothing until something assigns it.
            If disposing AndAlso components IsNot Nothing Then
                ' IContainer.Dispose disposes every component that was added to the container.
                ' Components that are not controls, such as a ToolTip, are not reached through the
                ' form's Controls collection, so this call is how they are released when they were
                ' added here.
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets the base Form do its managed cleanup only on an
            ' explicit Dispose. On that path it disposes each control in its Controls collection,
            ' so none of the control fields below is disposed one by one in this method.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form 
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other part of this partial class bind to these
    ''' controls. Assigning a new instance to one of these fields moves its handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A GroupBox is a container control: the controls placed inside it move, show, hide and become
    ''' disabled along with it. Setting Enabled to False on the box greys out every control within
    ''' it.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Labels cannot be selected, so they never take keyboard focus. They still raise Click and
    ''' TextChanged when a handler is bound to them.
    ''' </summary>
    Friend WithEvents EtiCodicePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR2 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Button raises Click on a mouse click, on keyboard activation and when PerformClick is
    ''' called. A handler bound here can therefore run without the mouse being used.
    ''' </summary>
    Friend WithEvents CmdCalcolaPunto2 As System.Windows.Forms.Button
    Friend WithEvents EtiPortata2M As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires whenever Text changes, including when code assigns it. Code that fills
    ''' these boxes will also run any handler bound to them.
    ''' </summary>
    Friend WithEvents TxtUR2 As System.Windows.Forms.TextBox
    Friend WithEvents EtiPortata2 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_P2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPortata2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodicePunto3 As System.Windows.Forms.Label
    Friend WithEvents EtiURM As System.Windows.Forms.Label
    Friend WithEvents EtiPortataMM As System.Windows.Forms.Label
    Friend WithEvents EtiTemperaturaM As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting SelectedIndex or SelectedItem from code raises SelectedIndexChanged just as a user's
    ''' choice does. SelectedIndex is -1 when nothing is selected, so a handler reading it must
    ''' allow for that value.
    ''' </summary>
    Friend WithEvents CmbUnitaMisura As System.Windows.Forms.ComboBox
    Friend WithEvents EtiPortataM As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TxtURM As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichettaM As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperaturaM As System.Windows.Forms.TextBox
    Friend WithEvents TxtPortataM As System.Windows.Forms.TextBox
    Friend WithEvents EtiNomeTRasformazione As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodiceTrasformazione As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning Checked in code raises CheckedChanged and CheckStateChanged. A handler bound to a
    ''' check box therefore runs during programmatic setup as well as on user clicks.
    ''' </summary>
    Friend WithEvents CkPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmbDatiIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents Ck_PortateInPercentuale As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CkPunti As System.Windows.Forms.CheckBox
    Friend WithEvents CkTrasformazione As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTipolinea As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EtiCodicePunto1 As System.Windows.Forms.Label
    Friend WithEvents CmdCalcolaPunto1 As System.Windows.Forms.Button
    Friend WithEvents EtiPortata1M As System.Windows.Forms.Label
    Friend WithEvents TxtUR1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemperatura1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_P1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtPortata1 As System.Windows.Forms.TextBox
    Friend WithEvents EtiPortata1 As System.Windows.Forms.Label
    Friend WithEvents EtiUM_ur1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtEtichetta1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A FlowLayoutPanel places its children one after another in the order of its Controls
    ''' collection and ignores their Location. Reordering the children changes the layout.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' Children of a TableLayoutPanel are placed in row and column cells, not by Location. To move
    ''' a control, change its cell rather than its coordinates.
    ''' </summary>
    Friend WithEvents TlpTrasformazione As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EtiTracciaBreve As System.Windows.Forms.Label
    Friend WithEvents CkTemperaturaM As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortata2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkUR2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkTemperatura2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortataM As System.Windows.Forms.CheckBox
    Friend WithEvents CkURM As System.Windows.Forms.CheckBox
    Friend WithEvents CkPortata1 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiErrorePunto2 As System.Windows.Forms.Label
    Friend WithEvents EtiUR1 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura1 As System.Windows.Forms.Label
    Friend WithEvents CkBloccatoPunto1 As System.Windows.Forms.CheckBox
    Friend WithEvents CkBloccatoPunto2 As System.Windows.Forms.CheckBox
    Friend WithEvents EtiEtichettaCollegata2 As System.Windows.Forms.Label
    Friend WithEvents EtiEtichettaCollegata1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which fields are declared has no effect on tab order or placement. Those come
    ''' from each control's TabIndex and from the parent it is added to.
    ''' </summary>
    Friend WithEvents TxtPortata1Perc As System.Windows.Forms.TextBox
    Friend WithEvents TxtPortata2Perc As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim ColoreLinea As Integer


End Class
