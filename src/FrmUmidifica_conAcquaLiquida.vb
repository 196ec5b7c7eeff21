<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmUmidifica_conAcquaLiquida
    Inherits System.Windows.Forms.Form

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EtiDifEntalpia As System.Windows.Forms.Label
    Friend WithEvents EtiDifTemperatura As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EtiDifTitolo As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label

    'codice trasformazione da caricare
    '====================================================
    'definisco le variabili delle colonne di tipoTrasformazione
    '===============================================================
    'colonne per il controllo di freecooling
    '===================================================
    'DEFINISCO LA TRASFORMAZIONE DI ZERO
End Class
