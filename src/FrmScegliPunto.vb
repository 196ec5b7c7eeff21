' Lets the user pick a point from the current treatment points, shown through a filtered DataView
' bound to the grid, and store its code as point 1, 2 or 3 according to the check boxes. The
' caller sets ClasseCorrente, CodiceFiltro and Posizione before showing the form. Load applies the
' filter, and each time the form becomes visible the stored codes are cleared. For points 1 and 2
' the choice also resets, links and locks the matching point on ClasseCorrente.
Option Explicit On

Public Class FrmScegliPunto
    ''' <summary>
    ''' Late-bound, so the object must expose Punto1 and Punto2 with AzzeraValoriForniti,
    ''' CodicePuntoCollegato and Bloccato; otherwise CmdScegli fails at run time and reports the
    ''' error.
    ''' </summary>
    Friend ClasseCorrente As New Object
    Friend Punto As ClsPuntoDiagramma
    ''' <summary>
    ''' Only 1 or 2 changes the caller label at load; any other value leaves it as designed.
    ''' </summary>
    Friend Posizione As Integer = (-1)
    Friend CodiceScelto As String = ""
    Friend CodicePunto1 As String = ""
    Friend CodicePunto2 As String = ""
    Friend CodicePunto3 As String = ""
    Friend CodiceFiltro As String = ""
    Friend Filtro As String = ""
    Private DvScegliPunti As New DataView
    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        DvScegliPunti.Table = DsCalcoli.PuntiTrattamentoCor

    End Sub

    Private Sub FrmScegliPunto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FlagCodicePuntoScelto = ""
        ' CodiceFiltro is used as a LIKE pattern, so wildcards in it widen the exclusion. Rows
        ' already linked to another point and rows labelled TS or TT are also hidden.
        DvScegliPunti.RowFilter = "CodiceTrasformazione not like '" + CodiceFiltro + "' and CodicePuntoCollegato is null and Etichetta not like 'TS' and Etichetta not like 'TT'"
        '
        Try
            Dim Font As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            Dim GrigliaScegliPunti As DataGridView
            GrigliaScegliPunti = Me.GrdPuntiTrattamentoCor
            GrigliaScegliPunti.AutoGenerateColumns = False
            GrigliaScegliPunti.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            GrigliaScegliPunti.MultiSelect = False
            GrigliaScegliPunti.ColumnHeadersDefaultCellStyle.Font = Font
            GrigliaScegliPunti.DataSource = DvScegliPunti
            ' Clears only the local reference; the grid keeps its settings and data source.
            GrigliaScegliPunti = Nothing
            If Posizione = 1 Then
                Me.EtiChiamante.Text = "Punto 1"
            ElseIf Posizione = 2 Then
                Me.EtiChiamante.Text = "Punto 2"
            End If
        Catch ex As Exception
        End Try
        Me.GrdPuntiTrattamentoCor.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Try
            FlagCodiceTras = ""
        Catch ex As Exception
            ShowError()
        End Try
    End Sub

    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click
        Try
            ' Recupero il codice del punto scelto
            CodiceScelto = ""
            ' Column 0 holds the point code and column 1 the text copied to the label. With no
            ' current cell, CurrentCell is Nothing and the exception goes to MostraErrore.
            CodiceScelto = Me.GrdPuntiTrattamentoCor.Item(0, Me.GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            ' Point 1 takes precedence over point 2. With neither checked, the code goes to point
            ' 3, which does not touch ClasseCorrente.
            If Ck_Punto1.Checked = True Then
                CodicePunto1 = CodiceScelto
                ' Provided values are reset before the link is set, then the point is locked.
                ClasseCorrente.punto1.AzzeraValoriForniti()
                ClasseCorrente.Punto1.CodicePuntoCollegato = CodiceScelto
                ClasseCorrente.Punto1.Bloccato = True
                EtiPunto1.Text = Me.GrdPuntiTrattamentoCor.Item(1, Me.GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            ElseIf Ck_Punto2.Checked = True Then
                CodicePunto2 = CodiceScelto
                ClasseCorrente.punto2.AzzeraValoriForniti()
                ClasseCorrente.Punto2.CodicePuntoCollegato = CodiceScelto
                ClasseCorrente.Punto2.Bloccato = True
                EtiPunto2.Text = Me.GrdPuntiTrattamentoCor.Item(1, Me.GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            Else
                CodicePunto3 = CodiceScelto
                EtiPunto3.Text = Me.GrdPuntiTrattamentoCor.Item(1, Me.GrdPuntiTrattamentoCor.CurrentCell.RowIndex).Value.ToString
            End If
        Catch ex As Exception
            MostraErrore(ex, "Scelta Codice Trasmissione")
        End Try
    End Sub

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        FlagCodicePuntoScelto = ""
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub CmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAggiungi.Click
        My.Forms.FrmCalcoliValoriPunto.ShowDialog()
    End Sub
    Private Sub CmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdElimina.Click
        ' The default answer is S, so pressing OK without editing counts as a yes, compared
        ' case-insensitively.
        Dim Risposta As String = InputBox("Elimino il punto corrente?", "Attenzione", "S")
        If Risposta.ToUpper = "S" Then

        End If
    End Sub
    Private Sub FrmScegliPunto_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Runs on every show, so a reopened form starts with no codes and point 1 selected.
        If Me.Visible Then
            CodiceScelto = ""
            CodicePunto1 = ""
            CodicePunto2 = ""
            CodicePunto3 = ""
            Ck_Punto1.Checked = True
        End If
    End Sub

End Class
