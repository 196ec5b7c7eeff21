' Prints a report body as rows of text and runs a print job through a standard print dialog.
' StampaCorpoReport draws one page's share of rows, starting from the DatiStampa settings and
' moving down one row height after each row. RigaIniziale, RigaFinale and RighePerPagina must be
' set before it is called. cmdPrint_Click prints only if the user confirms the dialog, and its
' page handler always ends the job after one page.
Imports System.Drawing.Printing
Imports Utilx

Public Class ClsStampa
    Inherits ClsPaginaStampa

    Dim e As System.Drawing.Printing.PrintPageEventArgs
    Dim sender As Object

    Private _RigaIniziale As Integer
    Public Property RigaIniziale As Integer
        Get
            Return _RigaIniziale
        End Get
        Set(ByVal value As Integer)
            _RigaIniziale = value
        End Set
    End Property
    Private _RigaFinale As Integer
    Public Property RigaFinale As Integer
        Get
            Return _RigaFinale
        End Get
        Set(ByVal value As Integer)
            _RigaFinale = value
        End Set
    End Property

    ''' <summary>
    ''' Caps how many rows one call prints; zero or less makes the loop's upper bound fall below
    ''' RigaIniziale, so nothing prints and True is returned.
    ''' </summary>
    Private _RighePerPagina As Integer
    Public Property RighePerPagina As Integer
        Get
            Return _RighePerPagina
        End Get
        Set(ByVal value As Integer)
            _RighePerPagina = value
        End Set
    End Property


    Friend NomiColonne As DataTable
    Friend DatiStampa As VbStampaFunzioni.TipoDatiStampa

    ''' <summary>
    ''' Describes one text cell: its text, font, pens and brushes, position and size, alignment, and
    ''' whether its rectangle is filled or outlined.
    ''' </summary>
    Friend Structure ClsTipoDatiStampa
        Dim Testo As String
        Dim Font As Font
        Dim PennaTesto As Pen
        Dim PennaRettangolo As Pen
        Dim ColoreRettangolo As Brush
        Dim Coloretesto As Brush

        Dim PosiX As Integer
        Dim PosiY As Integer
        Dim DimensioniF As SizeF
        Dim Dimensioni As Size
        Dim AllineamentoF As StringFormat
        Dim ColoraRettangolo As Boolean
        Dim DisegnaRettangolo As Boolean


        Friend Function AltezzaRiga() As Integer
            ' Leaves 20% spacing above the font height; the Integer return rounds, so a height of
            ' 13 gives 15.6, returned as 16.
            Return Font.Height * 1.2
        End Function

        Friend Function PuntoIN() As Point
            Return New Point(PosiX, PosiY)
        End Function

    End Structure


    Friend Function StampaInizioPagina(ByVal Testo As String, ByRef e As PrintPageEventArgs) As Boolean

    End Function


    Public Function StampaInizioReport(ByVal Testo As String, ByRef e As PrintPageEventArgs) As Boolean

    End Function

    Public Function StampaFineReport() As Boolean

    End Function

    Public Function StampaCorpoReport(ByRef e As PrintPageEventArgs) As Boolean
        ' Example: RigaIniziale 10, RigaFinale 100 and RighePerPagina 25 print rows 10 to 34; with
        ' RigaFinale 20 the loop stops at 20.
        Dim i As Integer
        Dim Riga As VbStampaFunzioni.TipoDatiStampa = DatiStampa

        ' One row for each of RigaIniziale to RigaFinale, at most RighePerPagina of them, each one
        ' AltezzaRiga below the one before. False as soon as a row fails to print.
        For i = RigaIniziale To Math.Min(RigaFinale, RigaIniziale + RighePerPagina - 1)
            If Not VbStampaFunzioni.StampaTestoCor(Riga, e) Then Return False
            Riga.PosiY += Riga.AltezzaRiga
        Next
        Return True
    End Function

    Friend Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Show a PrintDialog to print the document.
        Using pd As PrintDialog = New PrintDialog()
        Using doc As PrintDocument = New PrintDocument()
        With pd
            ' Turns off print-to-file, selection and page ranges, so only the whole document can
            ' be printed.
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            ' Make the PrintDialog entirely dependent on the
            ' PrintDocument.
            .Document = doc
        End With
        ' Check whether the user confirmed the dialog.
        If pd.ShowDialog() = DialogResult.OK Then
            doc.PrinterSettings = pd.PrinterSettings
            ' The handler is attached to a new document on each click, so handlers never pile up
            ' across prints.
            AddHandler doc.PrintPage, AddressOf Me.PrintDocument_PrintPage
            doc.DocumentName = "Grafico a torta"
            doc.Print()
        End If
        End Using
        End Using
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Sets the origin for dithering and hatch brushes to the top-left corner of the margins.
        e.Graphics.RenderingOrigin = New Point(e.MarginBounds.Left, e.MarginBounds.Top)
        ' The handler draws nothing itself and ends the job after this single page.
        e.HasMorePages = False
    End Sub

End Class
