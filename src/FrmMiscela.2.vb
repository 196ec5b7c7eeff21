' Part of the form that, when constructed, builds the designer controls and then calls
' InizializzaBinding, and keeps per-instance mixture, airflow and calculation-table state.
Imports System.Drawing
Imports ClassiBaseDiagrammaPsi.DllClassi

Partial Public Class FrmMiscela
    Inherits System.Windows.Forms.Form

#Region " Costruttori e distruttori "
    ''' <summary>
    ''' Inizializza il form
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()

        ' Placed after InitializeComponent so the designer-created controls already exist.
        InizializzaBinding()
    End Sub
#End Region

    Public CodiceTrasDacaricare As String = ""

    Private C_Miscela As New ClsMiscela("", "")
    Private C_PortateAria As New ClsPortateAria_Trasformazioni

    Private _Tabella_Dati_Calcolo As New DataTable
    Private CodiceTipoTras As String = ""
    Private CodiceTras As String = ""

End Class
