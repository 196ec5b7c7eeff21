' Lets the user link up to three points of the object in ClasseCorrente to rows of the shared
' PuntiTrattamentoCor table. The constructor binds the data views to that table. Load then filters
' them with CodiceFiltro, binds the two grids and labels the caller from Posizione, so both fields
' must be set before the form is first shown. Each time the form becomes visible, the chosen codes
' are cleared and the first point is checked. CmdScegli writes the selected row's code and chosen
' parameter into Punto1, Punto2 or Punto3, depending on the checked option, and CmdElimina clears
' that link.
Option Explicit On
Public Class FrmCollegaPunti
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared as Object and used late-bound, so it must expose Punto1, Punto2 and Punto3, each
    ''' with AzzeraValoriForniti, ParametroCollegato, CodicePuntoCollegato and
    ''' EtichettaPuntoCollegato; a missing member fails only when the call runs.
    ''' </summary>
    Friend ClasseCorrente = New Object

    Friend Punto As ClsPuntoDiagramma      ' punto da invocare per ritorno valori dati dall'utente
    Friend Posizione As Integer = -1 ' posizione del punto che chiama codice presente Punto1 o Punto2
    Friend CodiceScelto As String = ""
    Friend CodicePunto1 As String = ""
    Friend CodicePunto2 As String = ""
    Friend CodicePunto3 As String = ""
    Friend CodiceFiltro As String = ""
    Friend Filtro As String = ""
    Private DvScegliPuntiCollegati As New System.Data.DataView
    Private DvPuntiCollegati As New System.Data.DataView
    Private DvPunti_NON_Collegati As New System.Data.DataView
    Private DvScegliPunti As New System.Data.DataView

    Public Sub New()
        InitializeComponent()
        ' The views share one table but keep separate filters, so each grid shows its own subset
        ' of the same rows.
        DvScegliPunti.Table = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor
        DvPuntiCollegati.Table = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor
        DvPunti_NON_Collegati.Table = VbAvvioPsicrometrico.DsCalcoli.PuntiTrattamentoCor
    End Sub

    Private Sub FrmScegliPunto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' caricamento quadro scelta colonna da lista punti calcolati
        VbAvvioPsicrometrico.FlagCodicePuntoScelto = ""
        ' LIKE without wildcards acts as equality here; with CodiceFiltro "T1" this lists points
        ' of other transformations whose ParametroCollegato is TI, TE, UR or XX, leaving out
        ' labels TT, TS and TX.
        Dim StrScegliPunti As String = "CodiceTrasformazione not like '" & CodiceFiltro & "' and "
        StrScegliPunti = StrScegliPunti & "( ParametroCollegato like  'TI' or ParametroCollegato like  'TE' or "
        StrScegliPunti = StrScegliPunti & "ParametroCollegato like'UR' or ParametroCollegato like 'XX') "
        StrScegliPunti = StrScegliPunti & "And (Etichetta not like 'TT' and Etichetta not like 'TS' and Etichetta not like 'TX')"
        DvScegliPunti.RowFilter = StrScegliPunti
        ' Shows the points of transformation CodiceFiltro itself, leaving out labels TS and TT,
        ' with no restriction on ParametroCollegato.
        DvPuntiCollegati.RowFilter = "CodiceTrasformazione  like '" & CodiceFiltro & "' and  Etichetta Not Like 'TS' and Etichetta not like 'TT'"
        Try
            ' tabella iniziale contenente le trasformazioni memorizzate
            Dim normalfont = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            With Me.GrdPuntiTrattamentoCor
                ' Only the designer columns appear, which is why CmdScegli can read the code from
                ' column 0 and the label from column 1.
                .AutoGenerateColumns = False 'in fase design sono state inserite le colonne delle trasformazioni calcolate
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .MultiSelect = False
                .ColumnHeadersDefaultCellStyle.Font = normalfont

                .DataSource = DvScegliPunti
            End With
            ' tabella punti collegati 
            With Me.GrdPuntiCollegati
                .AutoGenerateColumns = False 'in fase design sono state inserite le colonne delle trasformazioni calcolate
                .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
                .MultiSelect = False
                .ColumnHeadersDefaultCellStyle.Font = normalfont

                .DataSource = DvPuntiCollegati
            End With

            ' Any other value, including the default -1, leaves the caller label as designed.
            If Posizione = 1 Then
                EtiChiamante.Text = "Punto 1"
            ElseIf Posizione = 2 Then
                EtiChiamante.Text = "Punto 2"
            End If
        Catch ex As Exception
            Call VBFunzioniGenerali.MostraErrore(ex, "Quadro scegli punto", "")
        End Try
        GrdPuntiTrattamentoCor.SelectionMode = Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Try
            ' The transformation flag is cleared on every load, together with
            ' FlagCodicePuntoScelto above.
            VbAvvioPsicrometrico.FlagCodiceTras = ""
        Catch ex As Exception
            Call VBFunzioniGenerali.ShowError()
        End Try
    End Sub
    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click
        ' pulsante scegli che restituisce il codice della riga scelta
        'metto il valore alla riga scelta dall'utente
        Try
            ' Cleared first so that, if the next line throws (for example with no current cell),
            ' no stale code from an earlier choice remains.
            CodiceScelto = ""
            CodiceScelto = GrdPuntiTrattamentoCor.Item(0, GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            If Ck_Punto1.Checked Then
                CodicePunto1 = CodiceScelto
                ' Previous supplied values are reset before the new parameter and code are set;
                ' the label is read afterwards so it reflects the new link.
                ClasseCorrente.punto1.AzzeraValoriForniti()
                ClasseCorrente.Punto1.ParametroCollegato = Me.ParametroCollegato
                ClasseCorrente.Punto1.CodicePuntoCollegato = CodiceScelto
                EtiPunto1.Text = ClasseCorrente.Punto1.EtichettaPuntoCollegato
                Ck_Punto2.Select()
            ElseIf Ck_Punto2.Checked Then
                CodicePunto2 = CodiceScelto
                ClasseCorrente.punto2.AzzeraValoriForniti()
                ClasseCorrente.Punto2.ParametroCollegato = Me.ParametroCollegato
                ClasseCorrente.Punto2.CodicePuntoCollegato = CodiceScelto
                EtiPunto2.Text = ClasseCorrente.Punto2.EtichettaPuntoCollegato
                ' The label ends up showing column 1 of the selected row, replacing the value just
                ' read from EtichettaPuntoCollegato.
                EtiPunto2.Text = GrdPuntiTrattamentoCor.Item(1, GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
                Ck_Punto1.Select()
            Else
                CodicePunto3 = CodiceScelto
                ClasseCorrente.Punto3.AzzeraValoriForniti()
                ClasseCorrente.Punto3.ParametroCollegato = Me.ParametroCollegato
                ClasseCorrente.Punto3.CodicePuntoCollegato = CodiceScelto
                EtiPunto3.Text = GrdPuntiTrattamentoCor.Item(1, GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            End If
        Catch ex As Exception
            Call VBFunzioniGenerali.MostraErrore(ex, "Scelta Codice Trasmissione", "")
        End Try
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        VbAvvioPsicrometrico.FlagCodicePuntoScelto = ""
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub CmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAggiungi.Click
        ' finestra per calcolo caratteristiche  dei punti e relative trasformazioni
        FrmCalcoliValoriPunto.ShowDialog()
    End Sub
    Private Sub CmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdElimina.Click
        'Elimino il punto corrente, cancellandolo dalla variabile temporanea. Non cancella nula dalla tabla dei punti. 
        Dim Risposta As String = InputBox("Elimino il collegamento del punto corrente?", "Attenzione", "S")
        If Risposta.ToUpper = "S" Then
            If Ck_Punto1.Checked = True Then
                ClasseCorrente.Punto1.CodicePuntoCollegato = ""
                EtiPunto1.Text = ClasseCorrente.Punto1.EtichettaPuntoCollegato
            ElseIf Ck_Punto2.Checked Then
                ClasseCorrente.Punto2.CodicePuntoCollegato = ""
                EtiPunto2.Text = ClasseCorrente.Punto2.EtichettaPuntoCollegato
            Else
                ClasseCorrente.Punto3.CodicePuntoCollegato = ""
                EtiPunto3.Text = ClasseCorrente.Punto3.EtichettaPuntoCollegato
            End If
        End If

    End Sub
    Private Sub FrmScegliPunto_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' quado la finestra è visible i valori ini delle etichette dei 3 punti
        If Visible = True Then
            CodiceScelto = ""
            CodicePunto1 = ""
            CodicePunto2 = ""
            CodicePunto3 = ""
            Ck_Punto1.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' The checks are tested in a fixed order, so the first checked option wins: with both
    ''' Temperatura and Titolo checked the result is "TE". With none checked it returns "XX".
    ''' </summary>
    Private Function ParametroCollegato() As String
        ' fornisco la grandezza psicrometrica collegata
        If CK_NessunaScelta.Checked Then Return "TU"
        If CK_Temperatura.Checked Then Return "TE"
        If CK_Titolo.Checked Then Return "TI"
        If CK_Umidità_Relativa.Checked Then Return "UR"
        If CK_Entalpia.Checked Then Return "EN"
        Return "XX"

    End Function

    Private Sub GrdPuntiTrattamentoCor_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPuntiTrattamentoCor.CellContentClick

    End Sub
End Class
