' Draws print-page elements with System.Drawing. StampaTestoCor is the single drawing routine: it
' takes a TipoDatiStampa record that describes one box, line or text and paints it onto the page
' Graphics of a PrintPageEventArgs. StampaNotaBene_Diretta and StampaLinea_Diretta fill such a
' record field by field and hand it to StampaTestoCor, reusing the same structure between calls.
' Page geometry comes from TipoFoglioStampa, whose functions all read the margins and bounds of
' the shared DocumentoCampione, so ImpostaDocumentoCampione should run before any coordinates are
' computed. StampaEtichette shows DocumentoStampa in a preview dialog.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Public Class ClsFunzioniStampaGenerali

    ''' <summary>
    ''' Holds no page values of its own beyond AltezzaIntestazione; every position it returns is
    ''' recomputed from DocumentoCampione on each call.
    ''' </summary>
    Public FoglioStampa As TipoFoglioStampa

    ''' <summary>
    ''' Returns True when drawing finished, or False after an exception has been reported through
    ''' MostraErrore. There are two paths: RapportoAltezzaRiga -1 together with DisegnaRettangolo
    ''' draws only a horizontal line; otherwise an optional fill, an optional border and the text
    ''' are painted in that order, so the text stays on top.
    ''' </summary>
    Friend Function StampaTestoCor(ByVal TeSt As TipoDatiStampa, ByRef e As PrintPageEventArgs) As Boolean

        Dim RetBool As Boolean

        ' Dimensioni sizes the fill and border rectangle, and DimensioniF sizes the text layout
        ' rectangle; both take their height from AltezzaRiga when AltezzaF is zero.
        Dim DimensioniRettangolo As Size = New Size(TeSt.Dimensioni)
        Dim DimensioniRettangoloF As Size = New Size(TeSt.DimensioniF)

        Dim PuntoIniziale As Point = New Point(TeSt.PosiX, TeSt.PosiY)

        Dim rectF1 As New RectangleF(PuntoIniziale, DimensioniRettangoloF)
        Dim rect1 As New Rectangle(PuntoIniziale, DimensioniRettangolo)

        Dim FontTesto As Font = TeSt.Font

        Dim penTesto As Pen = TeSt.PennaTesto

        Dim Formato As New StringFormat
        Dim FormatoCorr As New StringFormat(TeSt.AllineamentoCor)

        Formato.Alignment = TeSt.AllineamentoF
        Try

            ' Line case: a segment Larghezza long at PosiY, drawn with PennaRettangolo. Font,
            ' colors and text are ignored, so a record whose Font is still Nothing is accepted
            ' here.
            If TeSt.RapportoAltezzaRiga = -1 And TeSt.DisegnaRettangolo = True Then

                Dim PuntoIniziale2 As Point = New Point(TeSt.PosiX, TeSt.PosiY)
                Dim PuntoFinale2 As Point = New Point(TeSt.PosiX + TeSt.Larghezza, TeSt.PosiY)
                e.Graphics.DrawLine(TeSt.PennaRettangolo, PuntoIniziale2, PuntoFinale2)

                ' Returning inside Try still runs Finally, so both StringFormat objects are
                ' disposed on this path too.
                Return True
            Else

                If TeSt.ColoraRettangolo = True Then
                    e.Graphics.FillRectangle(TeSt.ColoreRettangolo, rect1)

                End If

                If TeSt.DisegnaRettangolo = True Then
                    e.Graphics.DrawRectangle(TeSt.PennaRettangolo, rect1)
                End If

                ' Empty text skips DrawString, but the fill and border above are still drawn. Text
                ' is wrapped inside rectF1, with AllineamentoF as its horizontal alignment.
                If TeSt.Testo <> "" Then
                    e.Graphics.DrawString(TeSt.Testo, TeSt.Font, TeSt.Coloretesto, rectF1, Formato)
                End If
            End If

            RetBool = True
        Catch ex As Exception
            MostraErrore(ex, Application.ProductName, "")
            RetBool = False
        Finally
            ' The Font, pens and brushes come from the caller and are not disposed here; the
            ' caller keeps ownership of them.
            Formato.Dispose()
            FormatoCorr.Dispose()
        End Try

        Return RetBool

    End Function


    ''' <summary>
    ''' Sets up DocumentoCampione for portrait A4 using the current default printer settings.
    ''' PaperSize takes hundredths of an inch, so 8.27 and 11.69 inches become 827 x 1169, and each
    ''' margin of 39 is 0.39 inch. TipoFoglioStampa reads these values, so this must run before any
    ''' layout is computed.
    ''' </summary>
    Public Function ImpostaDocumentoCampione() As Boolean
        Dim ImpostaStampante As New Printing.PrinterSettings
        DocumentoCampione.PrinterSettings = ImpostaStampante
        Dim PageSetings = DocumentoCampione.DefaultPageSettings

        PageSetings.PaperSize = New PaperSize("A4", 8.27 * 100, 11.69 * 100)

        PageSetings.Landscape = False
        PageSetings.Margins.Top = 39
        PageSetings.Margins.Bottom = 39
        PageSetings.Margins.Left = 39
        PageSetings.Margins.Right = 39

        ' Only the local reference is cleared; the settings object edited above stays attached to
        ' DocumentoCampione.
        PageSetings = Nothing


        Return True

    End Function


    ''' <summary>
    ''' With PrintPreview fixed at True, the preview branch runs. Setting it to False asks for a
    ''' printer through PrintDialog and prints only on OK. Exceptions from either path are shown in
    ''' a message box instead of propagating.
    ''' </summary>
    Public Sub StampaEtichette()

        Dim PrintPreview As Boolean = True


        Try
            If Not PrintPreview Then
                Dim ChooseWhiPrinter As PrintDialog = New PrintDialog()
                ChooseWhiPrinter.Document = DocumentoStampa
                If (ChooseWhiPrinter.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    DocumentoStampa.Print()
                End If
            Else

                Dim Previewdialog As PrintPreviewDialog = New PrintPreviewDialog()
                Previewdialog.Document = DocumentoStampa
                ' Shows two pages side by side in the preview.
                Previewdialog.PrintPreviewControl.Columns = 2
                Previewdialog.ShowDialog()
                Previewdialog.Dispose()

            End If
        Catch ex As Exception
            MessageBox.Show("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", "me.ext", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    '=======================================================================
    Public Function StampaInizioPagina() As Boolean


        Return False

    End Function

    ''' <summary>
    ''' Prints a footer block anchored four text lines above the bottom of the print area. It draws
    ''' a full-width rule, then an italic notice with the label "Data" and today's date on the same
    ''' row, then two more italic lines below. Each element reuses DatiCorr, so fields that are not
    ''' reassigned keep their previous value. Always returns True; the results of StampaTestoCor are
    ''' not checked.
    ''' </summary>
    Public Function StampaNotaBene_Diretta(ByRef e As PrintPageEventArgs) As Boolean

        Dim fontTesto As Font = New Font("Arial", 9, FontStyle.Regular)
        Dim fontTestoCor As Font = New Font("Arial", 9, FontStyle.Italic)

        Dim Pen As Pen = New Pen(Color.Black, 0.02)

        Dim PosiX As Integer = FoglioStampa.MargineSinistro
        Dim PosiX2 As Integer
        Dim PosiY As Integer = FoglioStampa.PosiYFin
        Dim PosiY2 As Integer
        ' Example: if Font.Height were 15 and PosiYFin 1100, NuOr starts at 1100 - 60 = 1040 and
        ' the rule is drawn there. The next row sits half a line lower, at 1048, because 1047.5 is
        ' rounded to even when converted back to Integer.
        Dim AltRiga As Integer = fontTesto.Height
        Dim NuOr As Integer = PosiY - (4 * AltRiga)
        Dim NumeroElemento As Integer = 1

        Dim DatiCorr As TipoDatiStampa
        With DatiCorr

            .Nome = "Linea"
            .Testo = ""
            .PosiX = PosiX
            .PosiY = NuOr
            .PennaRettangolo = Pen
            .ColoreRettangolo = Brushes.Black
            .LarghezzaF = FoglioStampa.BaseAreaStampa
            .Larghezza = FoglioStampa.BaseAreaStampa
            .DisegnaRettangolo = True
            ' -1 selects the line case in StampaTestoCor. It also makes AltezzaRiga return 0
            ' without reading Font, which is still Nothing at this point.
            .RapportoAltezzaRiga = -1
            .AllineamentoF = StringAlignment.Center

        End With

        StampaTestoCor(DatiCorr, e)

        NuOr += 0.5 * AltRiga
        NumeroElemento += 1

        With DatiCorr

            .Nome = "Testo01"
            .Testo = "I dati sono solo indicativi"
            .Font = fontTestoCor
            .PennaRettangolo = Pen
            .PosiX = PosiX
            .PosiY = NuOr
            .LarghezzaF = TrasformainCentPollici(130)
            .Larghezza = TrasformainCentPollici(130)
            .DisegnaRettangolo = False
            .ColoraRettangolo = False
            .ColoreRettangolo = Brushes.Black
            .Coloretesto = Brushes.Black
            .AllineamentoF = StringAlignment.Near
            .RapportoAltezzaRiga = 1

        End With

        StampaTestoCor(DatiCorr, e)

        NumeroElemento += 1

        With DatiCorr

            .Nome = "Data"
            .Testo = "Data"
            .Font = fontTesto
            ' The label and the date share the notice's row: the label sits at 150 and the date at
            ' 165 from the left margin, both converted by TrasformainCentPollici, to the right of
            ' the 130-wide notice.
            .PosiX = PosiX + TrasformainCentPollici(150)
            .PosiY = NuOr
            .LarghezzaF = TrasformainCentPollici(15)
            .Larghezza = TrasformainCentPollici(15)
            .DisegnaRettangolo = False
            .ColoraRettangolo = False
            .ColoreRettangolo = Brushes.Black
            .Coloretesto = Brushes.Black
            .AllineamentoF = StringAlignment.Center
            .RapportoAltezzaRiga = 1
            .PennaRettangolo = Pen
        End With

        StampaTestoCor(DatiCorr, e)

        NumeroElemento += 1

        With DatiCorr

            .Nome = "Data"
            .Testo = Now.Date.ToShortDateString
            .Font = fontTestoCor
            .PosiX = PosiX + TrasformainCentPollici(165)
            .PosiY = NuOr
            .LarghezzaF = TrasformainCentPollici(20)
            .Larghezza = TrasformainCentPollici(20)
            .DisegnaRettangolo = False
            .ColoraRettangolo = False
            .ColoreRettangolo = Brushes.Black
            .Coloretesto = Brushes.Black
            .AllineamentoF = StringAlignment.Near
            .RapportoAltezzaRiga = 1

        End With

        StampaTestoCor(DatiCorr, e)

        ' Each following line moves down by one full font height.
        NuOr += AltRiga

        NumeroElemento += 1

        With DatiCorr
            .Nome = "Testo02"
            .Testo = "I calcoli sono stati effettuati con la normativa in vigore a fine 2012"
            .Font = fontTestoCor
            .PosiX = PosiX
            .PosiY = NuOr
            .LarghezzaF = TrasformainCentPollici(130)
            .Larghezza = TrasformainCentPollici(130)
            .DisegnaRettangolo = False
            .ColoraRettangolo = False
            .ColoreRettangolo = Brushes.Black
            .Coloretesto = Brushes.Black
            .AllineamentoF = StringAlignment.Near
            .RapportoAltezzaRiga = 1

        End With

        StampaTestoCor(DatiCorr, e)

        NuOr += AltRiga

        NumeroElemento += 1

        With DatiCorr
            .Nome = "Testo03"
            .Testo = "Eventuali variazioni della stessa possono rendere i dati del tutto errati"
            .Font = fontTestoCor
            .PosiX = PosiX
            .PosiY = NuOr
            .LarghezzaF = TrasformainCentPollici(130)
            .Larghezza = TrasformainCentPollici(130)
            .DisegnaRettangolo = False
            .ColoraRettangolo = False
            .ColoreRettangolo = Brushes.Black
            .Coloretesto = Brushes.Black
            .AllineamentoF = StringAlignment.Near
            .RapportoAltezzaRiga = 1

        End With

        StampaTestoCor(DatiCorr, e)

        ' Disposed only after the last StampaTestoCor call, since every record above refers to
        ' these objects.
        fontTesto.Dispose()
        fontTestoCor.Dispose()
        Pen.Dispose()

        Return True

    End Function


    ''' <summary>
    ''' Draws one full-width horizontal rule at PosiYCor from the left margin and returns the result
    ''' of StampaTestoCor. The two fonts are created and disposed without being drawn with, because
    ''' the line case never reads Font.
    ''' </summary>
    Public Function StampaLinea_Diretta(ByVal PosiYCor As Integer, ByRef e As PrintPageEventArgs) As Boolean

        Dim fontTesto As Font = New Font("Arial", 9, FontStyle.Regular)
        Dim fontTestoCor As Font = New Font("Arial", 9, FontStyle.Italic)

        Dim Pen As Pen = New Pen(Color.Black, 0.02)

        Dim PosiX As Integer = FoglioStampa.MargineSinistro
        Dim PosiY As Integer = FoglioStampa.PosiYFin
        Dim AltRiga As Integer = fontTesto.Height

        Dim DatiCorr As TipoDatiStampa
        With DatiCorr

            .Nome = "Linea"
            .Testo = ""
            .PosiX = PosiX
            .PosiY = PosiYCor
            .PennaRettangolo = Pen
            .ColoreRettangolo = Brushes.Black
            .LarghezzaF = FoglioStampa.BaseAreaStampa
            .Larghezza = FoglioStampa.BaseAreaStampa
            .DisegnaRettangolo = True
            .RapportoAltezzaRiga = -1
            .AllineamentoF = StringAlignment.Center

        End With

        Dim RetBool As Boolean = StampaTestoCor(DatiCorr, e)
        fontTesto.Dispose()
        fontTestoCor.Dispose()
        Pen.Dispose()
        Return RetBool
    End Function
    '########################################################################
    Friend Structure TipoTabulatore
        ''' <summary>
        ''' mm divides poll by 2.539 and pp multiplies mill by 2.539, each rounded to Integer by
        ''' VB's conversion. Example: poll 100 gives 39 (from 39.39), and mill 10 gives 25 (from
        ''' 25.39).
        ''' </summary>
        Dim mill As Integer
        Dim poll As Integer

        Friend Function mm() As Integer
            Return poll / 2.539
        End Function
        '
        Friend Function pp() As Integer
            Return mill * 2.539
        End Function
    End Structure

    ''' <summary>
    ''' Describes one printable element for StampaTestoCor: its position, the rectangle size
    ''' (Larghezza/Altezza), the text-area size (LarghezzaF/AltezzaF), drawing objects, flags and
    ''' the line-height ratio. It is a value type, so StampaTestoCor receives a copy.
    ''' </summary>
    Friend Structure TipoDatiStampa
        Dim NumeroPagina As Integer
        Dim Nome As String
        Dim Testo As String
        Dim Font As Font
        Dim PennaTesto As Pen
        Dim PennaRettangolo As Pen
        Dim ColoreRettangolo As Brush
        Dim Coloretesto As Brush
        Dim PosiX As Integer
        Dim PosiY As Integer
        Dim Larghezza As Integer
        Dim Altezza As Integer
        Dim LarghezzaF As Integer
        Dim AltezzaF As Integer

        Dim ColoraRettangolo As Boolean
        Dim DisegnaRettangolo As Boolean
        Dim AllineamentoCor As StringAlignment
        Dim AllineamentoF As StringAlignment
        Dim RapportoAltezzaRiga As Single
        Dim FormatoStampa As String
        Dim Visibile As Boolean


        ''' <summary>
        ''' Clamps the ratio so that zero or negative values, including the -1 line marker, count as
        ''' 0.
        ''' </summary>
        Private Function PriRapportoAltezzaRiga() As Single
            If RapportoAltezzaRiga > 0 Then Return RapportoAltezzaRiga
            Return 0
        End Function

        Friend Function PuntoIN() As Point
            Dim PuntoR As Point
            PuntoR.X = PosiX
            PuntoR.Y = PosiY
            Return PuntoR
        End Function

        ''' <summary>
        ''' AltezzaF, not Altezza, chooses the branch: when AltezzaF is zero the height is the line
        ''' height, even if Altezza is set.
        ''' </summary>
        Friend Function Dimensioni() As Size
            Dim DimensioniR As Size
            If AltezzaF = 0 Then
                DimensioniR.Height = AltezzaRiga()
            Else
                DimensioniR.Height = Altezza
            End If
            DimensioniR.Width = Larghezza
            Return DimensioniR
        End Function

        Friend Function DimensioniF() As Size
            Dim DimensioniR As Size
            If AltezzaF = 0 Then
                DimensioniR.Height = AltezzaRiga()
            Else
                DimensioniR.Height = AltezzaF
            End If
            DimensioniR.Width = LarghezzaF
            Return DimensioniR
        End Function


        ''' <summary>
        ''' Height of one text line scaled by the ratio and rounded to Integer. Example: Font.Height
        ''' 15 with ratio 1.5 gives 22.5, which rounds to 22 because VB rounds halves to even. Font
        ''' is only read when the ratio is positive.
        ''' </summary>
        Friend Function AltezzaRiga() As Integer
            If PriRapportoAltezzaRiga() > 0 Then
                Return Font.Height * PriRapportoAltezzaRiga
            Else
                Return 0
            End If
        End Function

        Friend Function LarghezzaFont() As Integer
            Return Font.Size
        End Function
        ''' <summary>
        ''' Rough width estimate: the character count times the font's em size rounded to Integer.
        ''' For example, "Data" in a size 9 font gives 4 * 9 = 36. Testo and Font must both be set.
        ''' </summary>
        Friend Function LarghezzaTesto() As Integer

            Return (Testo.Length * LarghezzaFont)

        End Function
    End Structure


    Public Structure TipoFoglioStampa

        Friend AltezzaIntestazione As Integer

        ''' <summary>
        ''' Subtracting the hard margin makes the margin relative to the printable area's origin.
        ''' The right and bottom margins below are returned without that correction.
        ''' </summary>
        Friend Function MargineSuperiore() As Integer
            Return DocumentoCampione.DefaultPageSettings.Margins.Top - DocumentoCampione.DefaultPageSettings.HardMarginY
        End Function
        Friend Function MargineSinistro() As Integer
            Return DocumentoCampione.DefaultPageSettings.Margins.Left - DocumentoCampione.DefaultPageSettings.HardMarginX
        End Function

        Friend Function MargineDestro() As Integer
            Return DocumentoCampione.DefaultPageSettings.Margins.Right
        End Function

        Friend Function MargineInferiore() As Integer
            Return DocumentoCampione.DefaultPageSettings.Margins.Bottom
        End Function

        Friend Function LarghezzaPagina() As Integer
            Return DocumentoCampione.DefaultPageSettings.Bounds.Width
        End Function

        Friend Function AltezzaPagina() As Integer
            Return DocumentoCampione.DefaultPageSettings.Bounds.Height
        End Function

        ''' <summary>
        ''' With the portrait A4 setup from ImpostaDocumentoCampione: 1169 - (39 + 39) = 1091.
        ''' AltezzaAreaIntestazione computes the same value.
        ''' </summary>
        Friend Function AltezzaAreaStampa() As Integer
            Dim IntRit As Integer = (DocumentoCampione.DefaultPageSettings.Margins.Top + DocumentoCampione.DefaultPageSettings.Margins.Bottom)
            Dim intRit1 As Integer = AltezzaPagina()
            Return (intRit1 - IntRit)
        End Function

        Friend Function AltezzaAreaIntestazione() As Integer
            Return (AltezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Top + DocumentoCampione.DefaultPageSettings.Margins.Bottom))

        End Function

        ''' <summary>
        ''' Portrait A4 example: 827 - 78 = 749. This value is the full width of the rules drawn by
        ''' the print routines.
        ''' </summary>
        Friend Function BaseAreaStampa() As Integer
            Return (LarghezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Left + DocumentoCampione.DefaultPageSettings.Margins.Right))
        End Function
        Friend Function LimiteStampaSuperiore() As Integer
            Return MargineSuperiore()
        End Function

        Friend Function LimiteStampaInferiore() As Integer
            Return AltezzaPagina() - (MargineInferiore())
        End Function
        '<=======================FuncIni==========================>
        Friend Function PosiXIn() As Integer
            Return MargineSinistro()
        End Function
        Friend Function PosiXFIn() As Integer
            Return MargineSinistro() + BaseAreaStampa()
        End Function
        Friend Function PosiYIn() As Integer
            Return MargineSuperiore()
        End Function
        ''' <summary>
        ''' Bottom of the print area and the anchor for the footer: MargineSuperiore plus
        ''' AltezzaAreaStampa, for example (39 - HardMarginY) + 1091.
        ''' </summary>
        Friend Function PosiYFin() As Integer
            Return MargineSuperiore() + AltezzaAreaStampa()
        End Function

        '<=======================FuncIni==========================>
    End Structure

End Class
