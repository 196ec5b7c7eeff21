' Printing helpers built around two shared PrintDocument objects. DocumentoCampione is set up as
' an A4 portrait template with 39-unit margins, and FoglioStampa's functions read its page
' settings on every call to give margins, printable area and start/end coordinates.
' DocumentoStampa takes the template's settings through DocumentoStampa_SettaPaginaStampa, is
' previewed or printed by StampaEtichette, and is released by DocumentoStampa_FineStampa. The page
' handlers draw through StampaGriglia, while StampaTestoCor and StampaLinea draw single cells or
' rules from TipoDatiStampa records, which DatiColonneGriglia fills from grid columns.
' ImpostaDocumentoCampione has to run before any of this geometry is read or copied.
Imports System.Drawing.Printing
Module VbStampaFunzioni

    ''' <summary>
    ''' Its functions read DocumentoCampione's page settings on each call, so their results follow
    ''' the template as soon as it is reconfigured.
    ''' </summary>
    Public FoglioStampa As TipoFoglioStampa
    Public DocumentoCampione As New System.Drawing.Printing.PrintDocument
    Public DocumentoStampa As New System.Drawing.Printing.PrintDocument
    Private PennaCor As New System.Drawing.Pen(Color.Black, 0.05)

#Region ""
    ''' <summary>
    ''' Sets up a ClsStampaTrasformazioni with the PuntiTrattamentoCor table and its name, and
    ''' passes the direct-print flag through unchanged.
    ''' </summary>
    Friend Sub Stampa_PuntiTrattamentoCor(Optional _FlagStampaDiretta As Boolean = False)
        Dim ObStTr As New ClsStampaTrasformazioni
        ObStTr.FlagStampaDiretta = _FlagStampaDiretta
        ObStTr.TabellaDati = DsCalcoli.PuntiTrattamentoCor
        ObStTr.Nometabella = "PuntiTrattamentoCor"
    End Sub

    ''' <summary>
    ''' Same setup as Stampa_PuntiTrattamentoCor, but PuntiTrattamentoCor goes in as the points
    ''' table and TrasformazioneCor as the data table.
    ''' </summary>
    Friend Sub Stampa_TrasformazioneCor(Optional _FlagStampaDiretta As Boolean = False)
        Dim ObStTr As New ClsStampaTrasformazioni
        ObStTr.FlagStampaDiretta = _FlagStampaDiretta
        ObStTr.TabellaPunti = DsCalcoli.PuntiTrattamentoCor
        ObStTr.TabellaDati = DsCalcoli.TrasformazioneCor
        ObStTr.Nometabella = "TrasformazioneCor"
    End Sub
    ''' <summary>
    ''' Draws one cell from a TipoDatiStampa. The frame uses Dimensioni, while the text box uses
    ''' DimensioniF, so the text can be sized independently of its border. It returns True once
    ''' drawing is done and False after reporting an exception.
    ''' </summary>
    Friend Function StampaTestoCor(TeSt As TipoDatiStampa, ByRef e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        'imposta dimensione e posizione partendo dalla griglia
        '-% stampa solo testo (anche da lanciare da stampagrigliadati) 

        Dim size As Size = TeSt.Dimensioni
        Dim fsize As Size = TeSt.DimensioniF
        Dim pos As New Point(TeSt.PosiX, TeSt.PosiY)
        Dim ractf As New System.Drawing.RectangleF(pos, fsize)
        Dim rect As New System.Drawing.Rectangle(pos, size)
        Dim Fnt As Font = TeSt.Font
        Dim Pen As Pen = TeSt.PennaTesto
        Dim sf As New StringFormat


        ' Center and Far are kept as they are, and any other value falls back to Near.
        If TeSt.AllineamentoCor = StringAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf TeSt.AllineamentoCor = StringAlignment.Far Then
            sf.Alignment = StringAlignment.Far
        Else
            sf.Alignment = StringAlignment.Near
        End If

        ' Text is always centred vertically inside the text rectangle, whatever its horizontal
        ' alignment.
        sf.LineAlignment = StringAlignment.Center
        Try
            'disegna una linea
            If TeSt.RapportoAltezzaRiga = -1 And TeSt.DisegnaRettangolo Then
                Dim punto1 As New Point(TeSt.PosiX, TeSt.PosiY)
                Dim punto2 As New Point(TeSt.PosiX + TeSt.Larghezza, TeSt.PosiY)
                e.Graphics.DrawLine(TeSt.PennaRettangolo, punto1, punto2)
                Return True
            End If
            'colora cornice cella
            If TeSt.ColoraRettangolo Then
                e.Graphics.FillRectangle(TeSt.ColoreRettangolo, rect)
            End If
            'disegna cornice cella
            If TeSt.DisegnaRettangolo Then
                e.Graphics.DrawRectangle(TeSt.PennaRettangolo, rect)
            End If
            'scrive testo
            If Not TeSt.Testo = "" Then
                e.Graphics.DrawString(TeSt.Testo, TeSt.Font, TeSt.Coloretesto, ractf, sf)
            End If
            Return True
        Catch ex As Exception
            Call VBFunzioniGenerali.MostraErrore(ex, "Stampa", "")
            Return False
        Finally
            ' Runs on both the normal and the error path, so the StringFormat is released either
            ' way.
            sf.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Configures the shared template document; FoglioStampa and DocumentoStampa_SettaPaginaStampa
    ''' both depend on this having run first. It always returns True.
    ''' </summary>
    Public Function ImpostaDocumentoCampione() As Boolean
        Dim Printer As String = StampantePredefinita()
        'crea documento stampa predefinito
        Dim PrinterSettings As New PrinterSettings
        DocumentoCampione.PrinterSettings = PrinterSettings

        'set impostazioni pagina 
        Dim PageSettings As PageSettings = DocumentoCampione.DefaultPageSettings
        ' PaperSize and Margins are in hundredths of an inch, so 827 × 1169 is 8.27 × 11.69 inches
        ' and each margin is 0.39 inch.
        PageSettings.PaperSize = New PaperSize("A4", 827, 1169)
        PageSettings.Landscape = False
        PageSettings.Margins.Top = 39
        PageSettings.Margins.Bottom = 39
        PageSettings.Margins.Left = 39
        PageSettings.Margins.Right = 39
        ' This only drops the local variable; the changes already made stay on the template's
        ' DefaultPageSettings.
        PageSettings = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Shows DocumentoStampa in a preview or sends it to a print dialog. What gets drawn comes from
    ''' whichever PrintPage handlers are attached to DocumentoStampa.
    ''' </summary>
    Public Sub StampaEtichette()
        Dim DirectPrint As Boolean = True
        Try


            ' With DirectPrint set to True the preview branch runs; the print dialog runs only
            ' when it is False.
            If DirectPrint = False Then
                Dim PrintB As New PrintDialog
                PrintB.Document = DocumentoStampa
                If PrintB.ShowDialog = DialogResult.OK Then
                    DocumentoStampa.Print()
                End If
            Else
                Dim PrintP As New PrintPreviewDialog
                PrintP.Document = DocumentoStampa
                ' The preview lays out two pages side by side.
                PrintP.PrintPreviewControl.Columns = 2
                PrintP.ShowDialog()
            End If

        Catch ex As Exception
            ' Any failure while opening the dialog is reported in a message box and goes no
            ' further.
            MessageBox.Show("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", "me.ext", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region ""
    ''' <summary>
    ''' Draws a blue horizontal rule at PosiYCor across the full printable width, from PosiXIn to
    ''' PosiXFIn. It always returns True.
    ''' </summary>
    Public Function StampaLinea(ByRef DatiStampa As TipoDatiStampa, PosiYCor As Integer, e As PrintPageEventArgs) As Boolean
        Dim Fnt As New Font("Arial", 9, FontStyle.Regular)
        Dim FntI As New Font("Arial", 9, FontStyle.Italic)
        Dim Pen As New Pen(Color.Black, 0.02)

        Dim PosiXIn As Integer = FoglioStampa.PosiXIn
        Dim PosiXFIn As Integer = FoglioStampa.PosiXFIn
        Dim PosiYFin As Integer = FoglioStampa.PosiYFin
        Dim AltRiga As Integer = Fnt.Height

        e.Graphics.DrawLine(Pens.Blue, PosiXIn, PosiYCor, PosiXFIn, PosiYCor)
        Return True
    End Function

#End Region

#Region "test stampa griglia"
    ''' <summary>
    ''' Holds a position in two scales converted by the factor 2.539.
    ''' </summary>
    Friend Structure TipoTabulatore
        Dim mill As Integer 'posizionamento in mill.
        Dim poll As Integer 'poll.
        Friend Function mm() As Integer
            ' For example, poll = 100 gives 100 / 2.539 ≈ 39.39, which CInt rounds to 39.
            Return CInt(poll / 2.539)
        End Function
        Friend Function pp() As Integer
            ' For example, mill = 10 gives 25.39, which rounds to 25.
            Return CInt(mill * 2.539)
        End Function
    End Structure

    ''' <summary>
    ''' Frames the printable area and overlays a blue reference grid with the same number of columns
    ''' and rows, so cells are taller than wide on a portrait page.
    ''' </summary>
    Friend Sub StampaGriglia(e As System.Drawing.Printing.PrintPageEventArgs)

        Dim FntN As New Font("Arial", 9, FontStyle.Regular)
        Dim FntI As New Font("Arial", 9, FontStyle.Italic)
        Dim FntNI As New Font("Arial", 9, FontStyle.Bold Or FontStyle.Italic)

        Dim FntVN As New Font("Arial", 12, FontStyle.Regular)
        Dim FntVN2 As New Font("Arial", 12, FontStyle.Bold)
        Dim FntVN2I As New Font("Arial", 12, FontStyle.Bold Or FontStyle.Italic)

        Dim FntN3 As New Font("Arial", 14, FontStyle.Regular)
        Dim FntI3 As New Font("Arial", 14, FontStyle.Italic)
        Dim FntN3I As New Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic)

        Dim AltRiga As Integer = FntN.Height
        Dim AltRigaVN As Integer = FntVN.Height
        Dim PenC As New Pen(Color.Black, 0.05)

        Dim BaseStampa As Integer = FoglioStampa.BaseAreaStampa
        Dim AltezzaStampa As Integer = FoglioStampa.AltezzaAreaStampa
        Dim MargineSx As Integer = FoglioStampa.MargineSinistro
        Dim LimXInSx As Integer = MargineSx + BaseStampa
        Dim MargineSu As Integer = FoglioStampa.MargineSuperiore
        Dim LimYInSu As Integer = FoglioStampa.LimiteStampaInferiore

        Dim PuntoIN As New Point(MargineSx, MargineSu)
        Dim Dimensioni As New Size(BaseStampa, AltezzaStampa)
        Dim Rettangolo As New Rectangle(PuntoIN, Dimensioni)

        ' Integer division sets the grid count from the width. For A4 portrait, BaseStampa = 827 −
        ' 78 = 749, giving 74 divisions, ClmnW ≈ 10.12 and RowH = 1091 / 74 ≈ 14.74. A width under
        ' 10 gives 0 divisions, and both loops then draw nothing.
        Dim MAXDivisori As Integer = BaseStampa \ 10
        Dim ClmnW As Single = BaseStampa / MAXDivisori
        Dim RowH As Single = AltezzaStampa / MAXDivisori

        ' VB sizes the array as MAXDivisori + 1 elements. The loop fills indices 0 to MAXDivisori
        ' − 1 in steps of 10, and the last element keeps mill = 0.
        Dim Tab(MAXDivisori) As TipoTabulatore
        Dim Incremento As Integer = 10
        For Div As Integer = 0 To MAXDivisori - 1
            Tab(Div).mill = Div * Incremento
        Next


        e.Graphics.DrawRectangle(Pens.Black, Rettangolo)

        For Riga As Integer = 0 To MAXDivisori - 1

            'vertic.

            Dim X As Integer = MargineSx + Riga * ClmnW
            Dim y As Integer = MargineSu
            Dim PuntoIni As New Point(X, y)
            Dim PuntoFin As New Point(X, y + AltezzaStampa)
            e.Graphics.DrawLine(Pens.Blue, PuntoIni, PuntoFin)

        Next

        For Colonna As Integer = 0 To (MAXDivisori - 1)
            'orizz.
            Dim X As Integer = MargineSx
            ' Same rounding as the vertical lines; the bottom edge is again supplied by the frame
            ' rectangle.
            Dim y As Integer = MargineSu + Colonna * RowH
            Dim PuntoIni As New Point(X, y)
            Dim PuntoFin As New Point(X + BaseStampa, y)
            e.Graphics.DrawLine(Pens.Blue, PuntoIni, PuntoFin)
        Next
    End Sub

    ''' <summary>
    ''' Its signature matches the PrintPage event, and it renders the grid page.
    ''' </summary>
    Friend Sub DocumentoStampa_StampaGriglia(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        StampaGriglia(e)
    End Sub
    ''' <summary>
    ''' Currently renders the same grid as DocumentoStampa_StampaGriglia.
    ''' </summary>
    Friend Sub DocumentoStampa_StampaPagina(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        StampaGriglia(e)
    End Sub
    ''' <summary>
    ''' Gives DocumentoStampa the template's printer and page settings, so it should be called after
    ''' ImpostaDocumentoCampione and before printing.
    ''' </summary>
    Friend Sub DocumentoStampa_SettaPaginaStampa()
        DocumentoStampa.PrinterSettings = DocumentoCampione.PrinterSettings
        DocumentoStampa.DefaultPageSettings = DocumentoCampione.DefaultPageSettings
    End Sub
    ''' <summary>
    ''' Releases the shared DocumentoStampa instance that the preview and print routines use.
    ''' </summary>
    Friend Sub DocumentoStampa_FineStampa()
        DocumentoStampa.Dispose()
    End Sub
#End Region


#Region "percorso salvataggio"
    ''' <summary>
    ''' A new PrinterSettings starts on the system default printer. If reading its name throws, an
    ''' empty name is returned instead.
    ''' </summary>
    Public Function StampantePredefinita() As String
        Dim shared_PrinterSettings As New PrinterSettings
        Try
            Return shared_PrinterSettings.PrinterName
        Catch x As System.Exception
            Return ""
        Finally
            shared_PrinterSettings = Nothing
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Copies name, header text, width and visibility from each grid column into the matching
    ''' TipoDatiStampa. Positions, fonts and pens are left for the caller to set. It always returns
    ''' True.
    ''' </summary>
    Friend Function DatiColonneGriglia(ByRef DatiColonne() As TipoDatiStampa, DatiGriglia As System.Windows.Forms.DataGridView) As Boolean
        Dim LarghezzaCelle As Integer
        Dim Conta As Integer
        DatiColonneGriglia = True
        For Each Colonna As System.Windows.Forms.DataGridViewColumn In DatiGriglia.Columns
            ' Entries are addressed by column Index, so the array must have at least Columns.Count
            ' elements. Because With works on the array element itself, the changes land in the
            ' caller's array.
            With DatiColonne(Colonna.Index)
                .Nome = Colonna.DataPropertyName
                .Testo = Colonna.HeaderText
                .Larghezza = Colonna.Width
                .LarghezzaF = Colonna.Width
                .AllineamentoF = StringAlignment.Center
                .Visibile = Colonna.Visible
            End With
        Next
    End Function

#Region "classe tipiFoglioStampa"

    ''' <summary>
    ''' Describes one printable cell: what to write, where to write it, with which font, pens and
    ''' brushes, and how its frame and text box are sized.
    ''' </summary>
    Friend Structure TipoDatiStampa
        Dim IndiceColonna As Integer
        Dim NumeroPagina As Integer
        Dim Nome As String 'nome del campo del datatable 
        Dim Testo As String 'testo del campo del datatable 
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
            If RapportoAltezzaRiga > 0 Then Return RapportoAltezzaRiga Else Return 0
        End Function
        Friend Function PuntoIN() As Point
            PuntoIN.X = PosiX
            PuntoIN.Y = PosiY
        End Function
        ''' <summary>
        ''' The choice tests AltezzaF, not Altezza. When AltezzaF is 0 the frame and the text box
        ''' both take the ratio-based row height; otherwise the frame uses Altezza.
        ''' </summary>
        Friend Function Dimensioni() As Size
            If AltezzaF = 0 Then
                Dimensioni.Height = AltezzaRiga()
            Else
                Dimensioni.Height = Altezza
            End If
            Dimensioni.Width = Larghezza
        End Function
        ''' <summary>
        ''' When AltezzaF is 0 it falls back to AltezzaRiga, so a zero ratio yields a zero-height
        ''' text box.
        ''' </summary>
        Friend Function DimensioniF() As Size
            If AltezzaF = 0 Then
                DimensioniF.Height = AltezzaRiga()
            Else
                DimensioniF.Height = AltezzaF
            End If
            DimensioniF.Width = LarghezzaF
        End Function
        Friend Function AltezzaRiga() As Integer
            ' For example, Font.Height 15 with ratio 1.5 gives 22.5, which CInt rounds to even as
            ' 22. The font must be set whenever the ratio is positive.
            If PriRapportoAltezzaRiga() > 0 Then Return CInt(Font.Height * PriRapportoAltezzaRiga) Else Return 0
        End Function
        Friend Function LarghezzaFont() As Integer
            Return CInt(Font.Size)
        End Function
        Friend Function LarghezzaTesto() As Integer
            ' Estimates width as characters × font size, for example "Totale" at size 9 gives 6 ×
            ' 9 = 54. Testo must not be Nothing, because its Length is read directly.
            Return Testo.Length * LarghezzaFont()
        End Function
    End Structure

    ''' <summary>
    ''' Page geometry for the shared template, recomputed on each call from
    ''' DocumentoCampione.DefaultPageSettings. Bounds follows the Landscape setting.
    ''' </summary>
    Public Structure TipoFoglioStampa
        Friend AltezzaIntestazione As Integer
        Friend Function Orizzontale() As Boolean
            Return DocumentoCampione.DefaultPageSettings.Landscape
        End Function
        Friend Function MargineSuperiore() As Integer
            ' Subtracts the printer's unprintable hard margin. With Top = 39 and HardMarginY = 12
            ' it returns 27; with no hard margin it returns 39.
            Return (DocumentoCampione.DefaultPageSettings.Margins.Top - DocumentoCampione.DefaultPageSettings.HardMarginY)
        End Function
        Friend Function MargineSinistro() As Integer
            Return (DocumentoCampione.DefaultPageSettings.Margins.Left - DocumentoCampione.DefaultPageSettings.HardMarginX)
        End Function
        Friend Function MargineDestro() As Integer
            Return (DocumentoCampione.DefaultPageSettings.Margins.Right)
        End Function
        Friend Function MargineInferiore() As Integer
            Return (DocumentoCampione.DefaultPageSettings.Margins.Bottom)
        End Function

        Friend Function LarghezzaPagina() As Integer
            Return (DocumentoCampione.DefaultPageSettings.Bounds.Width)
        End Function
        Friend Function AltezzaPagina() As Integer
            Return (DocumentoCampione.DefaultPageSettings.Bounds.Height)
        End Function
        Friend Function AltezzaAreaStampa() As Integer
            ' Subtracts top and bottom margins with no hard-margin adjustment: 1169 − 78 = 1091 on
            ' A4 portrait. AltezzaAreaIntestazione returns the same value.
            Return (AltezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Top + DocumentoCampione.DefaultPageSettings.Margins.Bottom))
        End Function
        Friend Function LarghezzaAreaStampa() As Integer
            Return (LarghezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Left + DocumentoCampione.DefaultPageSettings.Margins.Right))
        End Function
        Friend Function AltezzaAreaIntestazione() As Integer
            Return (AltezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Top + DocumentoCampione.DefaultPageSettings.Margins.Bottom))
        End Function
        Friend Function BaseAreaStampa() As Integer
            ' Returns the same value as LarghezzaAreaStampa, for example 827 − 78 = 749 on A4
            ' portrait.
            Return (LarghezzaPagina() - (DocumentoCampione.DefaultPageSettings.Margins.Left + DocumentoCampione.DefaultPageSettings.Margins.Right))
        End Function
        Friend Function LimiteStampaSuperiore() As Integer
            Return MargineSuperiore()
        End Function
        Friend Function LimiteStampaInferiore() As Integer
            ' Measured from the page edge without a hard-margin offset, for example 1169 − 39 =
            ' 1130. It matches PosiYFin only when HardMarginY is 0.
            Return (AltezzaPagina() - MargineInferiore())
        End Function
        Friend Function PosiXIn() As Integer 'primo
            Return MargineSinistro()
        End Function
        Friend Function PosiXFIn() As Integer 'ultimo
            ' The left start plus the printable width, for example (39 − HardMarginX) + 749.
            Return MargineSinistro() + BaseAreaStampa()
        End Function
        Friend Function PosiYIn() As Integer 'primo
            Return MargineSuperiore()
        End Function
        Friend Function PosiYFin() As Integer 'ultimo
            Return MargineSuperiore() + AltezzaAreaStampa()
        End Function
    End Structure
#End Region

End Module
