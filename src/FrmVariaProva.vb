' Designer-marked partial declaration of a Windows Forms form holding its component container and
' a DataView field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmVariaProva
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts as Nothing; using it before assignment throws NullReferenceException.
    ''' </summary>
    Private DvUnitaMisura As DataView

End Class
