''' <summary>
''' A dialog for choosing a line's colour and thickness. The caller sets the Friend fields before
''' showing it and reads them back after it closes. Colours are edited in private working copies,
''' and a picture box previews a horizontal line in the current colour and width. Pressing CmdScegli
''' copies the colours back and sets SceltaEffettuata, while CmdChiudi closes without copying them.
''' </summary>
Public Class FrmScegliLinea

    Friend ColoreLinea As Long
    Friend Spessorelinea As Integer
    Friend ColorePunto As Long
    Friend SpessorePunto As Integer
    ''' <summary>
    ''' Working copies edited while the dialog is open; the colours reach the Friend fields only
    ''' when CmdScegli is pressed.
    ''' </summary>
    Private _ColoreLinea As Long
    Private _Spessorelinea As Integer
    Private _ColorePunto As Long
    Private _SpessorePunto As Integer
    Friend SceltaEffettuata As Boolean = False

    Private Sub CmdChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdChiudi.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Seeds the working copies from the values the caller set, paints the colour swatch and forces
    ''' a first preview repaint.
    ''' </summary>
    Private Sub FrmScegliLinea_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '==============================
        _ColoreLinea = ColoreLinea
        _Spessorelinea = Spessorelinea
        _ColorePunto = ColorePunto
        EtiColoreLinea.BackColor = Color.FromArgb(_ColoreLinea)
        PctGraficoLinea.Refresh()

Fine:
        Exit Sub


    End Sub
    Private Sub ScegliColore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CdmColoreLinea.Click
        'sceglie il colore della linea
        '========================================
        Select Case sender.name
            Case "CdmColoreLinea"
                ' The colour dialog opens on the current working colour, so cancelling leaves both
                ' the swatch and _ColoreLinea unchanged; ToArgb stores the packed ARGB value that
                ' FromArgb reads back.
                ColoreLinee.Color = Color.FromArgb(_ColoreLinea)
                If ColoreLinee.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    EtiColoreLinea.BackColor = ColoreLinee.Color
                    _ColoreLinea = ColoreLinee.Color.ToArgb
                    PctGraficoLinea.Refresh()
                End If
            Case "CdmColorePunto"
                ColoreLinee.Color = Color.FromArgb(_ColorePunto)
                If ColoreLinee.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    _ColorePunto = ColoreLinee.Color.ToArgb
                End If
        End Select


Fine:
        Exit Sub

    End Sub
    Private Sub TBSpessore_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBSpessoreLinea.Scroll
        '========================================

        Select Case sender.name
            Case "TBSpessoreLinea"
                ' Thickness is written straight into the Friend field, not a working copy, so the
                ' caller sees the last slider value however the form is closed.
                Spessorelinea = TBSpessoreLinea.Value
                PctGraficoLinea.Refresh()
            Case "TBSpessorePunto"
        End Select
Fine:
        Exit Sub

    End Sub
    Private Sub Grafico_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PctGraficoLinea.Paint
        '=========================
        Dim graphobj As Graphics = e.Graphics
        Dim fattoresottoasse As Integer
        Dim fattoresottoordinate As Integer

        Try       'setta qualità grafica
            graphobj.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Aggiorna limiti  Grafico", "")
        End Try

        fattoresottoasse = 5    'Step lungo l'asse nel disegno della griglia 
        fattoresottoordinate = 5     'Step verticale nel disegno della griglia 

        ' Grid steps are 5, or 20 once Tmax exceeds 50.
        If VbStrutture.DatiLimitiDiagramma.Tmax > 50 Then
            fattoresottoasse = 20     'Step lungo l'asse nel disegno della griglia 
            fattoresottoordinate = 20    'Step verticale nel disegno della griglia 
        End If
        Try
            Dim colore As Color = Color.FromArgb(_ColoreLinea)
            ' The line runs from a tenth of the width to the width minus two tenths, at
            ' mid-height: for a 200×100 box it goes from (20,50) to (160,50).
            Dim x1 As Single = PctGraficoLinea.Width / 10
            Dim y1 As Single = x1
            Dim x2 As Single = PctGraficoLinea.Width - 2 * x1
            Dim Y2 As Single = PctGraficoLinea.Height / 2
            Using pen As New Pen(colore, 0)
                pen.Width = Spessorelinea
                graphobj.DrawLine(pen, x1, Y2, x2, Y2)
            End Using

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Disegna griglia Grafico", "")
        End Try



    End Sub
    Private Sub CmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScegli.Click
        '==============
        SceltaEffettuata = True
        ColoreLinea = _ColoreLinea
        ColorePunto = _ColorePunto

        Me.Close()

    End Sub
End Class
