' Draws a psychrometric chart with GDI+ on a printer page or a PictureBox surface, then overlays
' the user's current points and transformations on it. Each of the four entry points sizes the
' plot from the page or control, fills the private DatiDiagramma layout record, and draws a frame
' and a credit line. It then calls DisegnaDiagramma, DisegnaLavoroCorrente and
' DisegnaTrasformazioneComplessa, in that order. DisegnaDiagramma sets the XGMin..YGMax pixel
' ranges and moves the origin to the plot's bottom-left corner with y pointing up. XXcor and Ycor
' need those ranges to turn an enthalpy and humidity-ratio pair into pixels, so every later
' drawing depends on that call. Chart lines come from the DsMat tables filtered by the current
' diagram code, overlays come from the DsCalcoli tables, and the limits Tmin, Tmax, Xmin and Xmax
' come from the shared DatiLimitiDiagramma record.
Imports System.Drawing.Bitmap
Imports VbStrutture

Public Class ClsGrafici
    Inherits ClsGrafico_DatiGenerali


    ''' <summary>
    ''' No shown method reads this field; the drawing methods take their Graphics as a parameter or
    ''' local of the same name, which shadows it.
    ''' </summary>
    Friend OggettoGrafico As Graphics ' Sarà l'oggetto grafico da disegnare
    ''' <summary>
    ''' DeltaX and DeltaY are written by DisegnaGrafico and Disegna_Grafico_Carta before being
    ''' copied into the layout records, while B0 and H0 are shadowed by locals in those methods, so
    ''' the layout offsets come from the locals.
    ''' </summary>
    Friend B0, H0, DeltaX, DeltaY As Integer

    ''' <summary>
    ''' Not assigned by the shown methods: DisegnaDiagramma and DisegnaPunto each declare a local
    ''' m_BC that shadows this field.
    ''' </summary>
    Friend m_BC, n_BC As Single

    ''' <summary>
    ''' Dashed pens owned by this instance; the constructor gives them the shared dash pattern, and
    ''' PennaVerdeTratt draws the constant wet-bulb lines in DisegnaDiagramma.
    ''' </summary>
    Private PennaNera1Tratt As New Pen(Color.Black, 1) 'Colore,Tratto1
    Private PennaVerdeTratt As New Pen(Color.DarkGreen, 1) 'Colore,Tratto1

    ''' <summary>
    ''' Private layout record (sizes, margins, origin offsets, label allowances, fonts) passed by
    ''' value to every drawing routine; each entry point overwrites its size and offset fields
    ''' before drawing, while the fonts set in the constructor persist across calls.
    ''' </summary>
    Private DatiDiagramma As New TipoDatiDiagramma

    Private Pt0() As Point
    Private Pt1() As Point
    Private Pt2() As Point


#Region "Proprietà"
#End Region

#Region " Metodi"

    ''' <summary>
    ''' Applies the current Tratto widths and the shared dash pattern to the pens used by the chart
    ''' routines; later changes to the Tratto values in DisegnaDiagramma are re-applied only to
    ''' PennaNeraTratt, so the other pens keep what they hold at that time.
    ''' </summary>
    Sub New()
        PennaBlu.Width = Tratto1
        PennaBlu2.Width = Tratto2
        PennaBlu3.Width = Tratto3
        PennaRossa.Width = Tratto1
        PennaRossa2.Width = Tratto2
        PennaVerde1.Width = Tratto1
        PennaVerde2.Width = Tratto2
        PennaNera1.Width = Tratto1
        PennaNera2.Width = Tratto2
        PennaNera3.Width = Tratto3


        ' GDI+ scales dash-pattern lengths by the pen width, so the same pattern yields longer
        ' dashes on the thicker pens.
        PennaNeraTratt.DashPattern = DimensioniTratteggio
        PennaNera1Tratt.DashPattern = DimensioniTratteggio
        PennaNera2Tratt.DashPattern = DimensioniTratteggio
        PennaRossaTratt.Width = Tratto2
        PennaRossaTratt.DashPattern = DimensioniTratteggio
        PennaBluTratt.Width = Tratto2
        PennaBluTratt.DashPattern = DimensioniTratteggio

        PennaVerdeTratt.Width = Tratto1
        PennaVerdeTratt.DashPattern = DimensioniTratteggio

        ' DisegnaDiagramma reads Font01 and Font04 from the record it is passed, so these sizes
        ' govern the specific-volume, wet-bulb and axis-title text.
        With DatiDiagramma
            .Font01 = New Font("Microsoft Sans Serif", 6)
            .Font02 = New Font("Microsoft Sans Serif", 7)
            .Font03 = New Font("Times New Roman", 8)
            .Font04 = New Font("Microsoft Sans Serif", 10)
            .Font05 = New Font("Microsoft Sans Serif", 8)
        End With
        ' Dati_Diagramma gets the same fonts so that any reader of that record sees the same text
        ' sizes; DisegnaGrafico later keeps its layout fields equal too.
        With Dati_Diagramma
            .Font01 = New Font("Microsoft Sans Serif", 6)
            .Font02 = New Font("Microsoft Sans Serif", 7)
            .Font03 = New Font("Times New Roman", 8)
            .Font04 = New Font("Microsoft Sans Serif", 10)
            .Font05 = New Font("Microsoft Sans Serif", 8)
        End With
    End Sub

    ' Dirige la stampa del Grafico 
    Friend Sub StampaGrafico(ByRef OggettoGrafico As System.Drawing.Graphics,
                             ByVal TipoGraf As String, ByRef StampaDocumento As Printing.PrintDocument)
        'Utilizza il seguente conteggio del Grafico 

        '1) Definizione dei margini foglio di carta
        '2) Area Grafico = area disponibile meno le intestazioni

        Dim AltezzaCarta As Integer = CType(StampaDocumento.DefaultPageSettings.Bounds.Size.Height, Integer)
        ' PageSettings reports Bounds and Margins in hundredths of an inch, so every size derived
        ' below is in that unit.
        Dim BaseCarta As Integer = CType(StampaDocumento.DefaultPageSettings.Bounds.Size.Width, Integer)

        Dim AltezzaPagina As Single = StampaDocumento.DefaultPageSettings.PrintableArea.Height
        Dim BasePagina As Single = StampaDocumento.DefaultPageSettings.PrintableArea.Width

        Dim MargineSinistro As Integer = StampaDocumento.DefaultPageSettings.Margins.Left
        Dim MargineDestro As Integer = StampaDocumento.DefaultPageSettings.Margins.Right
        Dim MargineSuperiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Top
        Dim MargineInferiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Bottom

        ' Each margin is subtracted twice: a 1100-high page with top and bottom margins of 100
        ' gives 1100 - 2*(100+100) = 700 for the frame height.
        Dim AltezzaTotale As Integer = AltezzaCarta - 2 * (MargineSuperiore + MargineInferiore)
        Dim BaseTotale As Integer = BaseCarta - 2 * (MargineDestro + MargineSinistro)

        Dim RapportoB_H As Single = DatiLimitiDiagramma.RapportoB_H
        Dim BaseDiagramma As Integer
        Dim AltezzaDiagramma As Integer
        ' BaseDiagramma and AltezzaDiagramma are filled by this call from the available area and
        ' the width/height ratio RapportoB_H of the current diagram.
        Call TrovaDimGrafico(BaseTotale, AltezzaTotale, RapportoB_H, BaseDiagramma, AltezzaDiagramma)

        ' When the chart is narrower than the frame, the left margin is replaced by half the spare
        ' width, centring the chart: BaseTotale 450 and BaseDiagramma 350 give MargineSinistro 50,
        ' discarding the printer's left margin.
        If BaseDiagramma < BaseTotale Then
            MargineSinistro = CType((BaseTotale - BaseDiagramma) / 2, Integer)
        End If

        ' Fixed print layout: DeltaX and DeltaY shift the origin inside the frame, B0 and H0 are
        ' subtracted from the chart size to leave room for labels, and kL 1.25 widens the isotherm
        ' and RH label boxes.
        With DatiDiagramma
            .AltezzaTotale = AltezzaTotale
            .BaseTotale = BaseTotale
            .AltezzaDiagramma = AltezzaDiagramma
            .BaseDiagramma = BaseDiagramma
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = 80
            .DeltaY = 30
            .B0 = 130
            .H0 = 50
            .kL = 1.25
        End With

        ' ''''''''''''''''''''''' Disegnare area Grafico''''''''''''''''''''''''''''''''''
        Dim Pennacontorno As New Pen(Color.Blue, 2)
        ' Width 0.5 replaces the 2 given at construction, so the frame prints as a thin line.
        Pennacontorno.Width = 0.5

        Dim RettangoloMargini As New Rectangle
        With RettangoloMargini
            .X = MargineSinistro
            .Y = MargineSuperiore
            .Height = AltezzaTotale
            .Width = BaseTotale
        End With


        ' The frame is drawn before DisegnaDiagramma installs its transform, so these are plain
        ' page coordinates.
        OggettoGrafico.DrawRectangle(Pennacontorno, RettangoloMargini)

        'disegna il messaggio di CopyRight
        Dim Fontok As New Font("Arial", 8)
        Dim StringFormat As New System.Drawing.StringFormat
        Dim Demotext As String
        Dim Mydimensionetext As New RectangleF
        ' The credit line sits directly under the frame, left-aligned at the chart's left margin,
        ' in a fixed 550-wide box one font height tall.
        With Mydimensionetext
            Demotext = "Programma Diagramma Psicrometrico - Prof. FennoLor - Solo per uso Didattico -    " &
                           "www.gallevia.it   "
            .Height = Fontok.Height
            .Width = 550
            StringFormat.Alignment = StringAlignment.Near
            .Y = MargineSuperiore + AltezzaTotale
            .X = MargineSinistro
        End With
        OggettoGrafico.DrawString(Demotext, Fontok, Brushes.Black, Mydimensionetext, StringFormat)

        'Stampa Margini comuni

        Tratto1 = 0.2
        ' Print stroke widths and the {10,4,10,4} dash are set before drawing; DisegnaDiagramma
        ' called with "S" assigns the same values again in its non-"V" branch.
        Tratto2 = 0.7
        Tratto3 = 1
        TRatto4 = 1.5
        DimensioniTratteggio = New Single() {10, 4, 10, 4}
        PennaNeraTratt.Width = Tratto1
        PennaNeraTratt.DashPattern = DimensioniTratteggio
        ' Order matters: DisegnaDiagramma sets the pixel ranges and the flipped origin that the
        ' two overlay routines rely on; "S" and "N" both fall into the non-"V" print branches of
        ' the routines they reach.
        Call DisegnaDiagramma(OggettoGrafico, DatiDiagramma, "S")

        Call DisegnaLavoroCorrente(OggettoGrafico, DatiDiagramma, "S")

        Call DisegnaTrasformazioneComplessa(OggettoGrafico, DatiDiagramma, "N") 'Disegna Dati richiesti


    End Sub
    ''' <summary>
    ''' Renders the chart on a PictureBox surface scaled by Flag_ZOOM; unlike the print paths it
    ''' starts from a zero margin, scales its origin offsets with the zoom and updates both layout
    ''' records before drawing with screen strokes.
    ''' </summary>
    Friend Sub DisegnaGrafico(ByRef e As System.Drawing.Graphics, ByVal TipoGraf As String, Grafico As PictureBox)


        Dim OggettoGrafico As System.Drawing.Graphics = e

        ' One unit is taken off each size so that the red frame drawn later at width and height
        ' from (0,0) keeps its right and bottom edges inside the control.
        Dim AltezzaTotale As Integer = Grafico.Height - 1
        Dim BaseTotale As Integer = Grafico.Width - 1
        Dim B0 As Integer = 130
        Dim H0 As Integer = 80
        Dim MargineSinistro As Integer = 0
        Dim MargineSuperiore As Integer = 0
        ' Zoom scales the logical area: an 801x601 control at Flag_ZOOM 1.5 gives 800*1.5 = 1200
        ' by 600*1.5 = 900, which can extend past the visible control.
        Dim AltezzaTotaleAggiornata As Integer = CType(AltezzaTotale * Flag_ZOOM, Integer)
        Dim BaseTotaleAggiornata As Integer = CType(BaseTotale * Flag_ZOOM, Integer)

        Dim RapportoB_H As Single = DatiLimitiDiagramma.RapportoB_H
        Dim BaseDiagramma As Integer
        Dim AltezzaDiagramma As Integer
        Call TrovaDimGrafico(BaseTotaleAggiornata, AltezzaTotaleAggiornata, RapportoB_H, BaseDiagramma, AltezzaDiagramma)

        If BaseDiagramma < BaseTotaleAggiornata Then
            MargineSinistro = CType((BaseTotaleAggiornata - BaseDiagramma) / 2, Integer)
        End If
        ' Origin offsets grow with the zoom as well: at 1.5, DeltaX becomes 120 and DeltaY 75,
        ' stored in the class fields and then in both records.
        DeltaX = CType(80 * Flag_ZOOM, Integer)
        DeltaY = CType(50 * Flag_ZOOM, Integer)

        With DatiDiagramma
            .AltezzaTotale = AltezzaTotaleAggiornata
            .BaseTotale = BaseTotaleAggiornata
            .AltezzaDiagramma = AltezzaDiagramma
            .BaseDiagramma = BaseDiagramma
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = DeltaX
            .DeltaY = DeltaY
            .B0 = B0
            .H0 = H0
            .kL = 1
        End With


        ' Keeps Dati_Diagramma identical to DatiDiagramma so readers of either record see the same
        ' layout for this rendering.
        With Dati_Diagramma
            .AltezzaTotale = AltezzaTotaleAggiornata
            .BaseTotale = BaseTotaleAggiornata
            .AltezzaDiagramma = AltezzaDiagramma
            .BaseDiagramma = BaseDiagramma
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = DeltaX
            .DeltaY = DeltaY
            .B0 = B0
            .H0 = H0
            .kL = 1
        End With


        'Disegna Margine
        Dim RettangoloMargini As New Rectangle
        With RettangoloMargini
            .X = MargineSinistro
            .Y = MargineSuperiore + 1
            .Height = AltezzaTotaleAggiornata - 2
            .Width = BaseTotaleAggiornata - 2 * MargineSinistro

        End With

        'disegna il messaggio di CopyRight
        Dim Fontok As New Font("Arial", 8)
        Dim Mydimensionetext As New SizeF
        Dim StringFormat As New System.Drawing.StringFormat
        Dim Demotext As String
        Dim rectangleF As New RectangleF
        ' The text is trimmed and measured with a 600-unit wrap width, and the box is made 5%
        ' wider than the measurement to leave room so the line does not wrap; it is placed just
        ' below the frame's bottom edge.
        With rectangleF
            Demotext = "Programma Diagramma Psicrometrico - Prof. FennoLor - Solo per uso Didattico -    " &
                "www.gallevia.it   "
            Demotext = Demotext.Trim
            Mydimensionetext = OggettoGrafico.MeasureString(Demotext, Fontok, 600)
            .Height = Mydimensionetext.Height
            .Width = Mydimensionetext.Width * 1.05
            StringFormat.Alignment = StringAlignment.Near
            .Y = MargineSuperiore + AltezzaTotaleAggiornata
            .X = MargineSinistro
        End With

        OggettoGrafico.DrawString(Demotext, Fontok, Brushes.Black, rectangleF, StringFormat)
        Fontok.Dispose()

        ' "V" selects the thicker screen strokes in all three routines; the order again lets the
        ' overlays use the ranges and transform set by DisegnaDiagramma.
        Call DisegnaDiagramma(OggettoGrafico, DatiDiagramma, "V")
        Call DisegnaLavoroCorrente(OggettoGrafico, DatiDiagramma, "V")

        Call DisegnaTrasformazioneComplessa(OggettoGrafico, DatiDiagramma, "V") 'Disegna Dati richiesti


    End Sub

    ''' <summary>
    ''' Same print sequence as StampaGrafico but on half the paper size with each margin subtracted
    ''' once: an 850x1100 page with margins of 100 gives a frame of 425-200 = 225 by 550-200 = 350.
    ''' </summary>
    Friend Sub StampaGrafico_Carta(ByRef OggettoGrafico As System.Drawing.Graphics,
                                 ByVal TipoGraf As String, ByRef StampaDocumento As Printing.PrintDocument)
        'Utilizza il seguente conteggio del Grafico 

        '1) Definizione dei margini foglio di carta
        '2) Area Grafico = area disponibile meno le intestazioni

        Dim AltezzaCarta As Integer = CType(StampaDocumento.DefaultPageSettings.Bounds.Size.Height / 2, Integer)
        ' CType to Integer rounds halves to even, so an 851-wide page gives 426 and an 849-wide
        ' page gives 424.
        Dim BaseCarta As Integer = CType(StampaDocumento.DefaultPageSettings.Bounds.Size.Width / 2, Integer)

        Dim AltezzaPagina As Single = StampaDocumento.DefaultPageSettings.PrintableArea.Height / 2
        Dim BasePagina As Single = StampaDocumento.DefaultPageSettings.PrintableArea.Width / 2

        Dim MargineSinistro As Integer = StampaDocumento.DefaultPageSettings.Margins.Left
        Dim MargineDestro As Integer = StampaDocumento.DefaultPageSettings.Margins.Right
        Dim MargineSuperiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Top
        Dim MargineInferiore As Integer = StampaDocumento.DefaultPageSettings.Margins.Bottom


        ' Unlike StampaGrafico, top plus bottom (and left plus right) are subtracted once from the
        ' halved size.
        Dim AltezzaTotale As Integer = AltezzaCarta - (MargineSuperiore + MargineInferiore)
        Dim BaseTotale As Integer = BaseCarta - (MargineDestro + MargineSinistro)


        Dim RapportoB_H As Single = DatiLimitiDiagramma.RapportoB_H
        Dim BaseDiagramma As Integer
        Dim AltezzaDiagramma As Integer
        Call TrovaDimGrafico(BaseTotale, AltezzaTotale, RapportoB_H, BaseDiagramma, AltezzaDiagramma)

        ' Centres the narrower chart by replacing the left margin with half the spare width, as in
        ' the full-page path.
        If BaseDiagramma < BaseTotale Then
            MargineSinistro = CType((BaseTotale - BaseDiagramma) / 2, Integer)
        End If

        ' Same fixed print offsets, label allowances and kL as StampaGrafico, so only the
        ' available area differs between the two print paths.
        With DatiDiagramma
            .AltezzaTotale = AltezzaTotale
            .BaseTotale = BaseTotale
            .AltezzaDiagramma = AltezzaDiagramma
            .BaseDiagramma = BaseDiagramma
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = 80
            .DeltaY = 30
            .B0 = 130
            .H0 = 50
            .kL = 1.25
        End With

        ' ''''''''''''''''''''''' Disegnare area Grafico''''''''''''''''''''''''''''''''''
        Dim Pennacontorno As New Pen(Color.Blue, 2)
        ' Thin outline for the frame, drawn in page coordinates before the chart transform.
        Pennacontorno.Width = 0.5

        Dim RettangoloMargini As New Rectangle
        With RettangoloMargini
            .X = MargineSinistro
            .Y = MargineSuperiore
            .Height = AltezzaTotale
            .Width = BaseTotale
        End With

        OggettoGrafico.DrawRectangle(Pennacontorno, RettangoloMargini)

        'disegna il messaggio di CopyRight
        Dim Fontok As New Font("Arial", 8)
        Dim StringFormat As New System.Drawing.StringFormat
        Dim Demotext As String
        Dim Mydimensionetext As New RectangleF
        ' Credit line placed just under the frame in a fixed 550-wide box, as in StampaGrafico.
        With Mydimensionetext
            Demotext = "Programma Diagramma Psicrometrico - Prof. FennoLor - Solo per uso Didattico -    " &
                           "www.gallevia.it   "
            .Height = Fontok.Height
            .Width = 550
            StringFormat.Alignment = StringAlignment.Near
            .Y = MargineSuperiore + AltezzaTotale
            .X = MargineSinistro
        End With
        OggettoGrafico.DrawString(Demotext, Fontok, Brushes.Black, Mydimensionetext, StringFormat)

        'Stampa Margini comuni

        Tratto1 = 0.2
        ' Print strokes and dash pattern are set before drawing; the "S" call below sets them
        ' again.
        Tratto2 = 0.7
        Tratto3 = 1
        TRatto4 = 1.5
        DimensioniTratteggio = New Single() {10, 4, 10, 4}
        PennaNeraTratt.Width = Tratto1
        PennaNeraTratt.DashPattern = DimensioniTratteggio
        ' The chart body must come first so the point and transformation overlays find the pixel
        ' ranges and flipped origin it sets.
        Call DisegnaDiagramma(OggettoGrafico, DatiDiagramma, "S")

        Call DisegnaLavoroCorrente(OggettoGrafico, DatiDiagramma, "S")

        Call DisegnaTrasformazioneComplessa(OggettoGrafico, DatiDiagramma, "N") 'Disegna Dati richiesti

    End Sub
    ''' <summary>
    ''' Screen rendering like DisegnaGrafico but without Flag_ZOOM: control size and the 80/50
    ''' origin offsets are used as they are, and only DatiDiagramma is updated.
    ''' </summary>
    Friend Sub Disegna_Grafico_Carta(ByRef e As System.Drawing.Graphics, ByVal TipoGraf As String, Grafico As PictureBox)


        Dim OggettoGrafico As System.Drawing.Graphics = e

        Dim AltezzaTotale As Integer = Grafico.Height - 1
        Dim BaseTotale As Integer = Grafico.Width - 1
        Dim B0 As Integer = 130
        Dim H0 As Integer = 80
        Dim MargineSinistro As Integer = 0
        Dim MargineSuperiore As Integer = 0
        ' No zoom factor here, so the logical area equals the control size minus one.
        Dim AltezzaTotaleAggiornata As Integer = AltezzaTotale
        Dim BaseTotaleAggiornata As Integer = BaseTotale

        Dim RapportoB_H As Single = DatiLimitiDiagramma.RapportoB_H
        Dim BaseDiagramma As Integer
        Dim AltezzaDiagramma As Integer
        Call TrovaDimGrafico(BaseTotaleAggiornata, AltezzaTotaleAggiornata, RapportoB_H, BaseDiagramma, AltezzaDiagramma)

        If BaseDiagramma < BaseTotaleAggiornata Then
            MargineSinistro = CType((BaseTotaleAggiornata - BaseDiagramma) / 2, Integer)
        End If
        ' Unscaled origin offsets, stored in the class fields and copied into the record below.
        DeltaX = 80
        DeltaY = 50

        With DatiDiagramma
            .AltezzaTotale = AltezzaTotaleAggiornata
            .BaseTotale = BaseTotaleAggiornata
            .AltezzaDiagramma = AltezzaDiagramma
            .BaseDiagramma = BaseDiagramma
            .MargineSinistro = MargineSinistro
            .MargineSuperiore = MargineSuperiore
            .DeltaX = DeltaX
            .DeltaY = DeltaY
            .B0 = B0
            .H0 = H0
            .kL = 1
        End With


        'Disegna Margine
        Dim RettangoloMargini As New Rectangle
        With RettangoloMargini
            .X = MargineSinistro
            .Y = MargineSuperiore + 1
            .Height = AltezzaTotaleAggiornata - 2
            .Width = BaseTotaleAggiornata - 2 * MargineSinistro

        End With

        'disegna il messaggio di CopyRight
        Dim Fontok As New Font("Arial", 8)
        Dim Mydimensionetext As New SizeF
        Dim StringFormat As New System.Drawing.StringFormat
        Dim Demotext As String
        Dim rectangleF As New RectangleF
        ' The text is trimmed, measured with a 600-unit wrap width and given a box 5% wider than
        ' measured, placed just below the frame's bottom edge.
        With rectangleF
            Demotext = "Programma Diagramma Psicrometrico - Prof. FennoLor - Solo per uso Didattico -    " &
                "www.gallevia.it   "
            Demotext = Demotext.Trim
            Mydimensionetext = OggettoGrafico.MeasureString(Demotext, Fontok, 600)
            .Height = Mydimensionetext.Height
            .Width = Mydimensionetext.Width * 1.05
            StringFormat.Alignment = StringAlignment.Near
            .Y = MargineSuperiore + AltezzaTotaleAggiornata
            .X = MargineSinistro
        End With

        OggettoGrafico.DrawString(Demotext, Fontok, Brushes.Black, rectangleF, StringFormat)

        ' Screen strokes throughout; the overlays depend on the ranges and transform set by the
        ' first call.
        Call DisegnaDiagramma(OggettoGrafico, DatiDiagramma, "V")
        Call DisegnaLavoroCorrente(OggettoGrafico, DatiDiagramma, "V")

        Call DisegnaTrasformazioneComplessa(OggettoGrafico, DatiDiagramma, "V") 'Disegna Dati richiesti


    End Sub

    ''' <summary>
    ''' Draws the chart body: the valid-area fill, isotherms, constant humidity-ratio lines, the
    ''' enthalpy scale with its ticks, specific-volume lines, RH curves, wet-bulb lines and the axis
    ''' titles, all through XXcor and Ycor after moving the origin to the plot's bottom-left corner.
    ''' It leaves the Graphics flipped for text (y down), which DisegnaLavoroCorrente undoes.
    ''' </summary>
    Friend Sub DisegnaDiagramma(ByRef e As System.Drawing.Graphics,
                                ByVal DatiDiagramma As TipoDatiDiagramma,
                                ByVal TipoGraf As String)

        ' "V" uses strokes 1/1.5/2/3; any other value uses print strokes 0.2/0.7/1/1.5 and resets
        ' the dash pattern, whereas "V" keeps whatever DimensioniTratteggio last held.
        If TipoGraf = "V" Then
            Tratto1 = 1
            Tratto2 = 1.5
            Tratto3 = 2
            TRatto4 = 3

        Else
            Tratto1 = 0.2
            Tratto2 = 0.7
            Tratto3 = 1
            TRatto4 = 1.5
            DimensioniTratteggio = New Single() {10, 4, 10, 4}
        End If
        ' Only PennaNeraTratt picks up the new width here; the specific-volume lines are drawn
        ' with it.
        PennaNeraTratt.Width = Tratto1
        PennaNeraTratt.DashPattern = DimensioniTratteggio


        ' Vedi Valori Massimi per Disegnare dei punti equidistanti
        Dim mystringformat As New System.Drawing.StringFormat
        Dim Mydimensionetext As New System.Drawing.SizeF
        Dim Rettangoli As New Rectangle

        ' Chart limits come from the shared DatiLimitiDiagramma record, while sizes and offsets
        ' come from the record passed in.
        Dim Quota As Single = DatiLimitiDiagramma.Quota
        Dim URMax As Single = DatiLimitiDiagramma.URMax
        Dim Patm As Single = DatiLimitiDiagramma.Patm


        Dim AltezzaTotale As Integer = DatiDiagramma.AltezzaTotale
        Dim BaseTotale As Integer = DatiDiagramma.BaseTotale
        Dim AltezzaDiagramma As Integer = DatiDiagramma.AltezzaDiagramma
        Dim BaseDiagramma As Integer = DatiDiagramma.BaseDiagramma
        Dim B0 As Integer = DatiDiagramma.B0
        Dim H0 As Integer = DatiDiagramma.H0
        Dim DeltaX As Integer = DatiDiagramma.DeltaX
        Dim DeltaY As Integer = DatiDiagramma.DeltaY
        Dim Font01 As Font = DatiDiagramma.Font01
        ' Most labels use Font09 converted to a Font; Font01 from the record is used for
        ' specific-volume and wet-bulb labels.
        Dim Font09ok As Font = CType(Font09, Font)
        Dim Font04 As Font = DatiDiagramma.Font04
        Dim TMin As Single = DatiLimitiDiagramma.Tmin
        Dim TMax As Single = DatiLimitiDiagramma.Tmax
        Dim XMin As Single = DatiLimitiDiagramma.Xmin
        Dim XMax As Single = DatiLimitiDiagramma.Xmax
        Dim TipoDiagramma As Integer = DatiLimitiDiagramma.TipoDiagramma

        ' The net plotting area is the chart size minus the B0 and H0 label allowances.
        Dim AltezzaNetta As Integer = AltezzaDiagramma - H0
        Dim BaseNetta As Integer = BaseDiagramma - B0

        ' These are the target ranges of XXcor, Ycor, TitoloCor, EntalpiaCor and Ncor, so no
        ' coordinate conversion in this class is valid before this line; BaseDiagramma 600 and B0
        ' 130 give XGMax 470.
        XGMin = 0 : XGMax = BaseNetta
        YGMin = 0 : YGMax = AltezzaNetta
        mystringformat.Alignment = StringAlignment.Far
        Rettangoli.Height = Font09ok.Height
        Rettangoli.Width = 25

        Dim OG As System.Drawing.Graphics = e


        Dim RettangoloMargini As New Rectangle

        ' The form's picture box background depends on Quota: positive gives Honeydew, zero or
        ' negative gives LightCyan; this happens for print calls too.
        If Quota > 0 Then
            FrmGrafico.Grafico.BackColor = Color.Honeydew
        Else
            FrmGrafico.Grafico.BackColor = Color.LightCyan

        End If
        RettangoloMargini.X = 0
        RettangoloMargini.Y = 0
        RettangoloMargini.Height = AltezzaTotale
        RettangoloMargini.Width = BaseTotale
        ' Red outer frame only on screen, drawn before the transform, so it is in control
        ' coordinates.
        If TipoGraf = "V" Then
            OG.DrawRectangle(PennaRossa2, RettangoloMargini)
        End If

        ' devo spostare l'origine degli assi Cartesiani
        Dim PuntoA, PuntoB, Pc, Pd As Point
        ' Translate, then flip: the origin lands at (MargineSinistro + DeltaX + Flag_zoomX,
        ' AltezzaTotale - DeltaY + Flag_zoomy) and y grows upward, e.g. AltezzaTotale 600 and
        ' DeltaY 50 put the base 550 units down. Text is drawn by flipping again, and every flip
        ' must be paired or later drawing comes out mirrored.
        Try
            OG.TranslateTransform(DatiDiagramma.MargineSinistro + DeltaX + Flag_zoomX, _
                                    DatiDiagramma.AltezzaTotale - DeltaY + Flag_zoomy)
            OG.ScaleTransform(1, -1)
            OG.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & " Aggiorna limiti  Grafico", "")
        End Try

        ' Vedi Valori Massimi per Disegnare dei punti equidistanti
        Dim DeltaTempTriplo As Integer = 5
        Dim DeltaTempDoppio As Integer = 5
        If DatiLimitiDiagramma.Tmax > 50 Then
            DeltaTempTriplo = 20
            DeltaTempDoppio = 20
        End If

        ' disegna rettangolo 
        Try
            With RettangoloMargini
                .X = 0
                .Y = 0
                .Height = AltezzaDiagramma
                .Width = BaseDiagramma - B0
            End With

            ' disegna riga sotto il diagramma
            OG.DrawLine(PennaNera3, 0, 0, BaseNetta, 0)
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna griglia Grafico", "")
        End Try


        '/// Riempie la regione
        DefinisceRegione()
        OG.FillRegion(Brushes.Linen, RegA)

        '/// Riempie la regione 
        If DefinisciRegioniPunto() Then
            Try
                OG.FillRegion(Brushes.Red, RegPunti(0))
            Catch ex As Exception

            End Try
        End If


        Try
            ' Xmin and Xmax are in g/kg and are divided by 1000 because XXcor and Ycor take kg/kg.
            ' Both ends lie on the Tmax isotherm, and XXcor measures enthalpy from the Tmax
            ' enthalpy at the same humidity ratio, so both map to XGMax and the line forms the
            ' right edge.
            Dim Cx1 As Single = DatiLimitiDiagramma.Xmin / 1000 ' espresso in kg/kg
            Dim Ch1 As Single = EntalpiaAria(DatiLimitiDiagramma.Tmax, Cx1, 9)
            Dim Cx2 As Single = CType(DatiLimitiDiagramma.Xmax / 1000, Single) ' espresso in kg/kg
            Dim Ch2 As Single = EntalpiaAria(DatiLimitiDiagramma.Tmax, Cx2, 9)
            Dim X1Grand As Single = XXcor(Ch1, Cx1, TipoGraf)
            Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
            Dim x2Grand As Single = XXcor(Ch2, Cx2, TipoGraf)
            Dim Y2Grand As Single = Ycor(Cx2, TipoGraf)
            Dim PuntoPos() As Point = {New  _
                Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)), New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
            OG.DrawLine(PennaNera3, PuntoPos(0), PuntoPos(1))
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna assi", "")
        End Try


        ' disegna le isoterme base = dimensione che permette la scritta Tbulboumido
        Dim StringOk As String

        ' Filter used by every DsMat select below, so only rows of the current diagram code are
        ' drawn.
        StringOk = "CodiceDiagramma = '" & DatiLimitiDiagramma.CodiceDiagramma & "'"

        ' The isotherm label box fits the wider of the Tmax and Tmin texts, times kL, and times
        ' 1.5 more when Tmin is negative: a measured 12 at kL 1.25 gives 15, then 22.5, stored as
        ' 22 after rounding to even.
        Mydimensionetext = OG.MeasureString(DatiLimitiDiagramma.Tmax.ToString("N0"), Font09ok, 100)
        ' Ok compatta il testo 
        If OG.MeasureString(DatiLimitiDiagramma.Tmin.ToString("N0"), Font09ok, 100).Width > Mydimensionetext.Width Then
            Mydimensionetext = OG.MeasureString(DatiLimitiDiagramma.Tmin.ToString("N0"), Font09ok, 100)
        End If
        Rettangoli.Width = CType(Mydimensionetext.Width * DatiDiagramma.kL, Int32)
        If DatiLimitiDiagramma.Tmin < 0 Then Rettangoli.Width *= 1.5

        ' disegna le isoterme
        mystringformat.Alignment = StringAlignment.Center
        Dim ind As Integer
        Try
            ' se tipo grafico vuole diversa orientazione
            Dim Vector() As DataRow = DsMat.DatiPunti_Temperatura.Select(StringOk)
            ' Each row holds both ends of one isotherm, at its UR0 and UR100 humidity ratios, with
            ' the matching enthalpies.
            For ind = 0 To Vector.Length - 1
                With Vector(ind)
                    Dim TempCor As Single = .Item("Temperatura")
                    Dim Ch1 As Single = .Item("Entalpia_UR0")
                    Dim Cx1 As Single = .Item("Titolo_UR0")
                    Dim Ch2 As Single = .Item("Entalpia_UR100")
                    Dim Cx2 As Single = .Item("Titolo_UR100")
                    Dim X1Grand As Single = XXcor(Ch1, Cx1, TipoGraf)
                    Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
                    Dim x2Grand As Single = XXcor(Ch2, Cx2, TipoGraf)
                    Dim Y2Grand As Single = Ycor(Cx2, TipoGraf)

                    Dim PuntoPos() As Point = {New Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                        New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
                    ' PuntoA starts at the UR100 end of the Tmin isotherm; the block after the
                    ' humidity-ratio lines overwrites it when TipoDiagramma is 1, 2 or 3.
                    If TempCor = DatiLimitiDiagramma.Tmin Then PuntoA = PuntoPos(1) 'Prende il punto  per la divisione maggiore delle rette
                    ' Line style: Tmax is thick black; a temperature that is a multiple of
                    ' DeltaTempTriplo (15 with step 5) is thick green; others (such as 12) are
                    ' thin green.
                    If TempCor = DatiLimitiDiagramma.Tmax Then
                        OG.DrawLine(PennaNera3, PuntoPos(0), PuntoPos(1)) 'Disegna Punto
                    Else
                        ' Mod works on the Single temperature, so a fractional temperature such as
                        ' 15.5 never counts as a multiple.
                        If TempCor Mod DeltaTempTriplo = 0 Then
                            OG.DrawLine(PennaVerde2, PuntoPos(0), PuntoPos(1))
                        Else
                            OG.DrawLine(PennaVerde1, PuntoPos(0), PuntoPos(1))

                        End If


                    End If

                    ' Scriv Le Etichette delle isoterme Utilizza intervallo di temperatura Min
                    'devi ruotare le scritte - si capisce che sono al contrario
                    If TempCor = DatiLimitiDiagramma.Tmax Or _
                        TempCor Mod DatiLimitiDiagramma.DTU = 0 Then

                        ' Labels go on Tmax and on multiples of DTU; after the flip Y is negated,
                        ' and the box is centred horizontally on the UR0 end with its top half a
                        ' box height below it.
                        OG.ScaleTransform(1, -1)
                        Rettangoli.X = CType(X1Grand - Rettangoli.Width / 2, Integer)
                        Rettangoli.Y = CType(-Y1Grand + Rettangoli.Height / 2, Integer)
                        OG.DrawString(TempCor.ToString("N0"),
                                 Font09ok, Brushes.Black, Rettangoli, mystringformat)

                        ' Restores the y-up frame before the next isotherm is converted.
                        OG.ScaleTransform(1, -1)
                    End If

                End With
            Next ind



        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico temperatura", "")
        End Try
        ' disegna le linee x Costante
        Dim DeltaX_Tit As Int32 = 50
        Select Case DatiLimitiDiagramma.Xmax
            Case Is <= 5
                DeltaX_Tit = 10
            Case Is >= 30
                If DatiLimitiDiagramma.Xmax <= 90 Then DeltaX_Tit = 100
        End Select
        ' Humidity-ratio labels use a box sized from the Xmax text in N1 format.
        Mydimensionetext = OG.MeasureString(DatiLimitiDiagramma.Xmax.ToString("N1"), Font09ok, 50)
        Rettangoli.Width = CType(Mydimensionetext.Width, Int32)
        Rettangoli.Height = CType(Mydimensionetext.Height, Int32)


        ' Se La pressione Atmosferica fosse inferiore a 101.0 e TipoDiagramma = 3 allora disegna la Linea 
        ' FiMax e blocca l'X come = 30
        Dim Cx_Rif As Single
        If DatiLimitiDiagramma.CodiceDiagramma = "01" Then
            Cx_Rif = 0
        End If
        ' Constant humidity-ratio lines: both ends share the row's Titolo, so each line is
        ' horizontal, running from the UR0 enthalpy to the UR100 enthalpy.
        Try
            Dim Vector() As DataRow = _
               DsMat.DatiPunti_Titolo.Select(StringOk)
            For ind = 0 To Vector.Length - 1
                With Vector(ind)
                    Dim Ch1 As Single = .Item("Entalpia_UR0")
                    Dim Cx1 As Single = .Item("Titolo")
                    Dim Ch2 As Single = .Item("Entalpia_UR100")
                    Dim CX2 As Single = .Item("Titolo")
                    Dim X1Grand As Single = XXcor(Ch1, Cx1, TipoGraf)

                    Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
                    Dim x2Grand As Single = XXcor(Ch2, CX2, TipoGraf)
                    Dim Y2Grand As Single = Ycor(CX2, TipoGraf)
                    Dim PuntoPos() As Point = {New Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                         New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
                    ' prova x
                    CX2 *= 10000 'espresso in x
                    ' CX2 becomes tenths of g/kg and Cx1 g/kg; a line is major when the rounded
                    ' CX2 is a multiple of DXU*10: with DXU 2, x 0.012 gives 120 and 120 Mod 20 =
                    ' 0, so it is thick and labelled 12.0, while 0.0125 gives 125 and a thin line.
                    Cx1 *= 1000 'espreso in g/kg
                    '
                    If Math.Round(CX2, 0) Mod (DatiLimitiDiagramma.DXU * 10) = 0 Then
                        ' Major lines use PennaNera2 and carry a label; the conversion of PuntoPos
                        ' happened before the rescaling above, so the rescaled values affect only
                        ' the test and the text.
                        OG.DrawLine(PennaNera2, PuntoPos(0), PuntoPos(1))
                        ' prova di scrittura ok
                        Rettangoli.Y = CType(-Y2Grand - 2 * Rettangoli.Height / 3, Int32)
                        ' Label to the right of the UR100 end, offset by a fifth of its width, and
                        ' raised two thirds of a box height in the flipped frame.
                        Rettangoli.X = CType(x2Grand + Rettangoli.Width / 5, Int32)
                        OG.ScaleTransform(1, -1)
                        OG.DrawString(Cx1.ToString("N1"),
                      Font09ok, Brushes.Black, Rettangoli, mystringformat)
                        OG.ScaleTransform(1, -1)

                    Else
                        ' Minor humidity-ratio lines are drawn thin without a label.
                        OG.DrawLine(PennaNera1, PuntoPos(0), PuntoPos(1))

                    End If


                End With

            Next ind
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico -Titolo", "")
        End Try
        ' fine titolo


        'int Disegna la retta della larghezza del bulbo umido 
        'se il diagramma è del tipo 1 e 2 punto di saturazione = punto medio



        If DatiLimitiDiagramma.TipoDiagramma = 1 Or _
            DatiLimitiDiagramma.TipoDiagramma = 2 Or _
            DatiLimitiDiagramma.TipoDiagramma = 3 Then

            ' For diagram types 1 to 3 the enthalpy scale points A to D come from the limits
            ' record; for other types PuntoA keeps the Tmin isotherm point and B, C, D stay at
            ' (0,0).
            PuntoA.X = XXcor(DatiLimitiDiagramma.H_PuntoA, _
                                     DatiLimitiDiagramma.X_puntoA, TipoGraf)
            PuntoA.Y = Ycor(DatiLimitiDiagramma.X_puntoA, TipoGraf)

            PuntoB.X = XXcor(DatiLimitiDiagramma.H_PuntoB,
                                   DatiLimitiDiagramma.X_puntoB, TipoGraf)
            PuntoB.Y = Ycor(DatiLimitiDiagramma.X_puntoB, TipoGraf)

            Pc.X = XXcor(DatiLimitiDiagramma.H_PuntoC,
                                   DatiLimitiDiagramma.X_puntoC, TipoGraf)
            Pc.Y = Ycor(DatiLimitiDiagramma.X_puntoC, TipoGraf)

            Pd.X = XXcor(DatiLimitiDiagramma.H_PuntoD,
                                   DatiLimitiDiagramma.X_PuntoD, TipoGraf)
            Pd.Y = Ycor(DatiLimitiDiagramma.X_PuntoD, TipoGraf)

        End If

        ' The red polyline A-B-C-D is the scale along which enthalpy ticks end and their values
        ' are written.
        OG.DrawLine(PennaRossa, PuntoA, PuntoB)
        OG.DrawLine(PennaRossa, PuntoB, Pc)
        OG.DrawLine(PennaRossa, Pc, Pd)

        ' calcolo l'equazione della retta PD
        Dim m_BC, m_Pd, n_Pd As Single
        Dim EntInfInt, EntSupInt As Integer

        ' m_Pd and n_Pd describe the line through B and C, used below in the form y = m_Pd * x +
        ' n_Pd.
        Call CalcolaDatiRetta(PuntoB.X, PuntoB.Y, Pc.X, Pc.Y, m_Pd, n_Pd)
        ' Bounds are the whole enthalpies inside H_PuntoA..H_PuntoD; only enthalpies within
        ' EntInfInt..EntSupInt get a tick and a value.
        Call TrovaIntervalloInterno(CType(Math.Ceiling(DatiLimitiDiagramma.H_PuntoA), Single),
                                    CType(Math.Floor(DatiLimitiDiagramma.H_PuntoD), Single), 2, EntInfInt, EntSupInt)



        'Modifica rotazione scritte privilegiando il fatto di non scendere al di sotto del BUmido
        Try

            Dim TempMax As Int32 = DatiLimitiDiagramma.Tmax
            Dim TempMin As Int32 = DatiLimitiDiagramma.Tmin
            Dim XMin_ As Int32 = DatiLimitiDiagramma.Xmin
            Dim H_Tmax_Xmax As Single = DatiLimitiDiagramma.H_Tmax_Xmax
            ' TitoloMin solves h = 1.006 t + x (2500 + 1.875 t) for x on the H_Tmax_Xmax enthalpy
            ' at the middle temperature, giving a second point on that enthalpy line; Tmax 40 and
            ' Tmin 0 give TempMed 20.
            Dim TempMed As Int32 = Math.Round((TempMax + TempMin) / 2, 0)
            Dim TitoloMin As Single = (H_Tmax_Xmax - 1.006 * TempMed) / (2500 + 1.875 * TempMed)
            ' When that point would be above saturation (relative humidity over 1), TempMed is
            ' moved toward Tmax: 20 becomes 40 - Round(13.3) = 27 and TitoloMin is recomputed.
            If CalcolaUmiditaRelativa_Da_Titolo_Temp(TitoloMin, TempMed, Patm) > 1 Then
                TempMed = DatiLimitiDiagramma.Tmax - Math.Abs(Math.Round((TempMed * 2 / 3), 0))
                TitoloMin = (H_Tmax_Xmax - 1.006 * TempMed) / (2500 + 1.875 * TempMed)

            End If


            ' Both points share H_Tmax_Xmax, one at Xmin and one at TitoloMin, so m_BC is the
            ' on-screen slope of a constant-enthalpy line, reused for every tick below.
            Dim X1Grand As Single = XXcor(H_Tmax_Xmax, CType(XMin_ / 1000, Single), TipoGraf)
            Dim Y1Grand As Single = Ycor(CType(XMin_ / 1000, Single), TipoGraf)
            Dim x2Grand As Single = XXcor(H_Tmax_Xmax, TitoloMin, TipoGraf)
            Dim Y2Grand As Single = Ycor(TitoloMin, TipoGraf)

            m_BC = (Y1Grand - Y2Grand) / (X1Grand - x2Grand)
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Calcola Pendenza", "")

        End Try

        'disegna la retta dell'entalpia
        Dim StringOkInterne As String = StringOk & "and FlagLineeinterne ='True' "
        ' Enthalpy values are right-aligned in 35-wide boxes so they end just left of the tick.
        Rettangoli.Width = 35
        mystringformat.Alignment = StringAlignment.Far

        ' trovo gli estremi della linea interna

        Dim intH As Int32
        Dim Entalpia As Single

        Try


            Dim Vector() As DataRow = _
               DsMat.DatiPunti_Entalpia.Select(StringOk)
            For ind = 0 To Vector.Length - 1
                With Vector(ind)
                    intH = .Item("Entalpia")
                    Entalpia = intH ' entalpia corrente
                    Dim Cx1 As Single = .Item("Titolo_UR0")
                    ' Humidity ratios are clamped to Xmin..Xmax in kg/kg so interior enthalpy
                    ' lines stop at the chart edges.
                    If Cx1 > CType(DatiLimitiDiagramma.Xmax / 1000, Single) Then Cx1 = CType(DatiLimitiDiagramma.Xmax / 1000, Single)
                    Dim Ch1 As Single = intH
                    Dim Cx2 As Single = .Item("Titolo_UR100")
                    If Cx2 < DatiLimitiDiagramma.Xmin / 1000 Then Cx2 = DatiLimitiDiagramma.Xmin / 1000

                    ' With FlagLineeInterne the enthalpy line is drawn in thick red from the
                    ' clamped UR0 end to the clamped UR100 end.
                    If .Item("FlaglineeInterne") = True Then
                        Dim X1Grand As Single = XXcor(Entalpia, Cx1, TipoGraf)
                        Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
                        Dim x2Grand As Single = XXcor(Ch1, Cx2, TipoGraf)
                        Dim Y2Grand As Single = Ycor(Cx2, TipoGraf)
                        Dim PuntoPos() As Point = {New  _
                                                        Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                                                        New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
                        OG.DrawLine(PennaRossa2, PuntoPos(0), PuntoPos(1))
                    End If

                    ' si Esegue se la linea è compresa nel sistema di misura
                    If .Item("FlagLineeMisura") = True And _
                        intH >= EntInfInt And _
                        intH <= EntSupInt Then

                        ' devo aggiornare il titolo corrente
                        Dim Tx As Single = XXcor(Ch1, Cx2, TipoGraf)
                        Dim Th As Single = Ycor(Cx2, TipoGraf)
                        ' Tick for this enthalpy: the line of slope m_BC through the lower end
                        ' (Tx, Th) has intercept Bx and meets B-C at X0 = (Bx - n_Pd) / (m_Pd -
                        ' m_BC); m_BC -1, Bx 300, m_Pd 1, n_Pd 0 give (150, 150).
                        Dim Bx As Single = Th - m_BC * Tx
                        Dim X0 As Single = (Bx - n_Pd) / (m_Pd - m_BC)
                        Dim Y0 As Single = m_Pd * X0 + n_Pd

                        ' Except for type 2, a crossing left of B moves to PuntoA's X on the same
                        ' enthalpy line, and a crossing above C is clamped to C's height and
                        ' solved back for X.
                        If Not DatiLimitiDiagramma.TipoDiagramma = 2 Then
                            If X0 < PuntoB.X Then
                                X0 = PuntoA.X
                                Y0 = m_BC * X0 + Bx
                            Else
                                If Y0 > Pc.Y Then
                                    Y0 = Pc.Y
                                    X0 = (Y0 - Bx) / (m_BC)
                                End If
                            End If
                        End If

                        ' The tick runs from the scale crossing to the lower end of the enthalpy
                        ' line, in thin red.
                        Dim PuntoPos() As Point = {New Point(CType(X0, Int32), CType(Y0, Int32)),
                            New Point(CType(Tx, Int32), CType(Th, Int32))}

                        OG.DrawLine(PennaRossa, PuntoPos(0), PuntoPos(1))


                        ' scrive valore delle Entalpie indicate
                        If .Item("FlagLineeInterne") = True And
                            intH <= EntSupInt Then

                            ' In the flipped frame the value box ends 2 units left of the
                            ' crossing, with its bottom edge one unit below it.
                            OG.ScaleTransform(1, -1)
                            Rettangoli.Y = CType(-Y0 - Rettangoli.Height + 1, Int32)
                            Rettangoli.X = CType(X0 - Rettangoli.Width - 2, Int32)

                            OG.DrawString(intH.ToString("N0"),
                                     Font09ok, Brushes.Black, Rettangoli, mystringformat)
                            OG.ScaleTransform(1, -1)
                        End If


                    End If
                End With
            Next ind

        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico Entalpia", "")
        End Try

        ' Specific-volume labels are centred and use Font01's height.
        Rettangoli.Width = 25
        mystringformat.Alignment = StringAlignment.Center
        ' disegna la retta a volume specifico costante
        Rettangoli.Height = Font01.Height
        Try

            ' Each row gives both ends of a constant specific-volume line at its UR0 and UR100
            ' humidity ratios.
            Dim Vector() As DataRow = DsMat.DatiPunti_VolumeSpecifico.Select(StringOk)
            For ind = 0 To Vector.Length - 1
                With Vector(ind)

                    'Devi disegnare le rette a data Entalpia e volume specifivo costante
                    Dim VolSpec As Single = .Item("VolumeSpecifico")
                    Dim Ch1 As Single = .Item("Entalpia_UR0")
                    Dim Cx1 As Single = .Item("Titolo_UR0")
                    Dim Ch2 As Single = .Item("Entalpia_UR100")
                    Dim Cx2 As Single = .Item("Titolo_UR100")
                    Dim X1Grand As Single = XXcor(Ch1, Cx1, TipoGraf)
                    Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
                    Dim x2Grand As Single = XXcor(Ch2, Cx2, TipoGraf)
                    Dim Y2Grand As Single = Ycor(Cx2, TipoGraf)

                    Dim PuntoPos() As Point = {New  _
                        Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                        New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
                    ' Drawn dashed with PennaNeraTratt, whose width and dash were set at the top
                    ' of this method.
                    OG.DrawLine(PennaNeraTratt, PuntoPos(0), PuntoPos(1)) ' Disegna Retta


                    ' Labels only on lines whose UR0 enthalpy is below H_Tmax_Xmin; the box is
                    ' measured from the N4 text but shows N3, on a white fill so the line does not
                    ' cross the digits.
                    If Ch1 < DatiLimitiDiagramma.H_Tmax_Xmin Then 'Scrive Etichetta
                        OG.ScaleTransform(1, -1)

                        Mydimensionetext = OG.MeasureString(VolSpec.ToString("N4"), Font01, 40)
                        Rettangoli.Width = CType(Mydimensionetext.Width, Int32)
                        Rettangoli.Y = CType(-Y1Grand - Rettangoli.Height * 5 / 4, Int32)
                        Rettangoli.X = CType(X1Grand - Rettangoli.Width * 2 / 3, Int32)
                        OG.FillRectangle(Brushes.White, Rettangoli) ' riempie il rettangolo
                        OG.DrawString(VolSpec.ToString("N3"),
                                    Font01, Brushes.Black, Rettangoli, mystringformat)
                        OG.ScaleTransform(1, -1)
                    End If
                End With
            Next

        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico  Volume Specifico", "")
        End Try


        ' ''''''''''''''''''''

        ' ok disegna le linee a voce Umidit costante
        Dim DsNomiUR As DataTable
        Dim l1 As Int32

        ' Distinct UR values from DatiPunti_UR; the points of each value form one curve.
        DsNomiUR = DsMat.Tables("DatiPunti_UR").DefaultView.ToTable(True, "UR")
        l1 = CInt(DatiLimitiDiagramma.H_Tmax_Xmin + DatiLimitiDiagramma.DH / 3)
        If DatiLimitiDiagramma.Tmax <= 10 Then l1 = l1 - DatiLimitiDiagramma.DH
        Rettangoli.Width = 50
        Rettangoli.Height = Font09ok.Height
        mystringformat.Alignment = StringAlignment.Center
        Dim row As DataRow
        Dim NomeUR As Single
        Dim SecondoCriterio As String
        Dim Punti() As Point

        Try

            For Each row In DsNomiUR.Rows
                NomeUR = CType(row.Item("UR"), Single)
                ' The UR value is concatenated as text into the filter, so it must read back equal
                ' to the stored UR text to match.
                SecondoCriterio = StringOk & "and UR = '" & NomeUR & "'"

                Dim OkVector() As DataRow = DsMat.DatiPunti_UR.Select(SecondoCriterio)

                ' Punti is sized to the matching rows; with no rows it becomes empty and the
                ' length test below skips the curve.
                ReDim Punti(OkVector.Length - 1)

                For ind = 0 To OkVector.Length - 1
                    Dim Cx1 As Single = OkVector(ind).Item("Entalpia")
                    Dim Ch1 As Single = OkVector(ind).Item("Titolo")
                    Punti(ind).X = XXcor(OkVector(ind).Item("Entalpia"), OkVector(ind).Item("Titolo"), TipoGraf)
                    Punti(ind).Y = Ycor(OkVector(ind).Item("Titolo"), TipoGraf)

                Next


                ' DrawCurve draws a smoothed spline through the points; UR 0 is never drawn.
                If Punti.Length >= 1 And NomeUR > 0 Then
                    OG.DrawCurve(PennaBlu2, Punti)
                    ' Scrivi il titolo Se è compreso tra 0.5% e 100%
                    If NomeUR * 100 > 0.5 And NomeUR * 100 < 100 Then
                        ' Labels only for 0.5% < UR < 100%: 0.6 gives "60%", while the saturation
                        ' curve (1) and 0.004 get none; the box width is the measured text times
                        ' kL.
                        Dim OkText As String = (NomeUR * 100).ToString("N0") & "%"
                        Mydimensionetext = OG.MeasureString(OkText, Font09ok, 50)
                        Rettangoli.Width = Mydimensionetext.Width * DatiDiagramma.kL

                        ' The label is placed by the curve's last point; when that point lies
                        ' below Xmax the box moves left by 1.25 widths and up one height.
                        Dim ind2 As Int32 = OkVector.Length - 1
                        Dim OkEnt As Single = CType(OkVector(ind2).Item("Entalpia"), Single)
                        Dim OkTit As Single = CType(OkVector(ind2).Item("Titolo"), Single)

                        Rettangoli.X = CType(XXcor(OkEnt, OkTit, TipoGraf) + Rettangoli.Width / 5, Int32)
                        Rettangoli.Y = CType(-Ycor(OkTit, TipoGraf) + Rettangoli.Height * 5 / 4, Int32)
                        If OkTit < DatiLimitiDiagramma.Xmax / 1000 Then
                            Rettangoli.X = CType(Rettangoli.X - Rettangoli.Width * 5 / 4, Int32)
                            Rettangoli.Y -= Rettangoli.Height
                        End If
                        OG.ScaleTransform(1, -1)
                        OG.FillRectangle(Brushes.White, Rettangoli)
                        OG.DrawString(OkText,
                                   Font09ok, Brushes.Black, Rettangoli, mystringformat)
                        OG.ScaleTransform(1, -1)


                    End If

                End If
            Next

        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico - UR", "")
        End Try

        ' --------------------------------
        '----Disegna linee  temperatura bulbo umido costante----

        mystringformat.Alignment = StringAlignment.Center
        ' Wet-bulb labels use Font01's height and centred text.
        Rettangoli.Height = Font01.Height

        ' Status message while the wet-bulb lines are drawn, cleared at the end of the method.
        MsgBar("Disegna grafico  TBU", 0)

        Try
            Dim viw() As DataRow

            ' Each row holds both ends of a constant wet-bulb line at its UR0 and UR100 humidity
            ' ratios.
            viw = DsMat.DatiPunti_TBU.Select(StringOk)

            Dim row2 As DataRow
            For Each row2 In viw
                Dim Ubulbo As Single = CType(row2.Item("TBU"), Single)

                Dim Ch1 As Single = CType(row2.Item("Entalpia_UR0"), Single)
                Dim Cx1 As Single = CType(row2.Item("Titolo_UR0"), Single)
                Dim Ch2 As Single = CType(row2.Item("Entalpia_UR100"), Single)
                Dim Cx2 As Single = CType(row2.Item("Titolo_UR100"), Single)
                ' A negative UR100 humidity ratio stops the whole wet-bulb loop, so rows after it
                ' are not drawn.
                If Cx2 < 0 Then
                    MsgBar("Errore Titolo Negativo In TBU", 0)
                    Exit For
                End If
                Dim X1Grand As Single = XXcor(Ch1, Cx1, TipoGraf)
                Dim Y1Grand As Single = Ycor(Cx1, TipoGraf)
                Dim x2Grand As Single = XXcor(Ch2, Cx2, TipoGraf)
                Dim Y2Grand As Single = Ycor(Cx2, TipoGraf)
                Dim PuntoPos() As Point = {New  _
                    Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                    New Point(CType(x2Grand, Int32), CType(Y2Grand, Int32))}
                ' Wet-bulb lines use the dashed green pen owned by this instance.
                OG.DrawLine(PennaVerdeTratt, PuntoPos(0), PuntoPos(1))


                ' Labels only where the UR100 end is below Xmax; measured from the N2 text, shown
                ' as N1 in dark green on a white fill.
                If Cx2 < DatiLimitiDiagramma.Xmax / 1000 Then
                    OG.ScaleTransform(1, -1)


                    Mydimensionetext = OG.MeasureString(CType(Ubulbo.ToString("N2"), String), Font01, 40)
                    Rettangoli.Width = CType(Mydimensionetext.Width + 2, Int32)
                    Rettangoli.Y = CType(-Y2Grand - Rettangoli.Height * 5 / 5, Int32)
                    Rettangoli.X = CType(x2Grand - Rettangoli.Width * 2 / 5, Int32)
                    OG.FillRectangle(Brushes.White, Rettangoli) ' riempie il rettangolo
                    OG.DrawString(CType(Ubulbo.ToString("N1"), String),
                                Font01, Brushes.DarkGreen, Rettangoli, mystringformat)

                    OG.ScaleTransform(1, -1)
                End If

            Next
        Catch ex As Exception
            Call MostraErrore(ex, _Posizione & "Disegna grafico  TBU", "")
        End Try

        ' Scrive le Etichette

        Try

            ' Flips to text orientation for the axis titles; this flip is not reversed, so the
            ' Graphics leaves this method with y pointing down.
            OG.ScaleTransform(1, -1)
            Dim OkLeft As String = "Temperatura bulbo secco (tbs) °C"
            Mydimensionetext = OG.MeasureString(OkLeft, DatiDiagramma.Font04, 500)
            Rettangoli.Width = CType(Mydimensionetext.Width * 5 / 4, Int32)
            Rettangoli.Height = CType(Mydimensionetext.Height, Int32)
            ' The horizontal title starts at the mid enthalpy between Tmin and Tmax along Xmin; a
            ' positive Y places it below the base line.
            Dim ScriveTbs_h As Int32 = CType((DatiLimitiDiagramma.H_Tmin_Xmin + DatiLimitiDiagramma.H_Tmax_Xmin) / 2, Int32)
            Rettangoli.X = XXcor(ScriveTbs_h, DatiLimitiDiagramma.Xmin / 1000, TipoGraf)
            Rettangoli.Y = CType(Rettangoli.Height * 5 / 4, Int32)

            OG.DrawString(OkLeft, DatiDiagramma.Font04, Brushes.Black, Rettangoli, mystringformat)


            Dim OkBasso As String = "Umidità Specifica - titolo - (x) g/kg aria secca"

            ' After the 270 degree rotation a box's X runs up the humidity axis and its Y runs to
            ' the right, so Y puts the title 1.6 box heights past the Tmax/Xmax corner, reading
            ' bottom to top outside the right edge.
            OG.RotateTransform(270, System.Drawing.Drawing2D.MatrixOrder.Prepend)

            Mydimensionetext = OG.MeasureString(OkBasso, DatiDiagramma.Font04, 600)
            Rettangoli.Width = CType(Mydimensionetext.Width * 5 / 4, Int32)
            Dim ScriviX_g_kg As Int32 = CType((DatiLimitiDiagramma.Xmax + DatiLimitiDiagramma.Xmin) / 2, Int32)
            ' The mid humidity is divided by 1500 instead of 1000: Xmin 0 and Xmax 30 give 15/1500
            ' = 0.010, i.e. the 10 g/kg level.
            Rettangoli.X = Ycor(ScriviX_g_kg / 1500, TipoGraf)
            Rettangoli.Y = CType(XXcor(DatiLimitiDiagramma.H_Tmax_Xmax, DatiLimitiDiagramma.Xmax / 1000, TipoGraf) + 1.6 * Rettangoli.Height, Int32)

            OG.DrawString(OkBasso, DatiDiagramma.Font04, Brushes.Black, Rettangoli, mystringformat)

            ' Undoes the rotation so the enthalpy title starts from the plain flipped frame.
            OG.RotateTransform(-270, System.Drawing.Drawing2D.MatrixOrder.Prepend)
            ' calcolo dell'angolo di rotazione

            Dim OkStringRight As String = "Entalpia (h) in kJ/kg "
            Mydimensionetext = OG.MeasureString(OkStringRight, DatiDiagramma.Font04, 500)
            Rettangoli.Width = CType(Mydimensionetext.Width * 5 / 4, Int32)
            ' The net rotation applied below is -atan(m_Pd) degrees, which on the y-down surface
            ' lines the text up with B-C: m_Pd 1 gives -45 degrees, text rising to the right.
            Dim AngoloRot As Single = 90 - Math.Atan(m_Pd) * 180 / Math.PI ' pendenza della retta perpendicolare alla retta PD

            Dim YMedio As Int32 = CInt((PuntoB.Y + Pc.Y) / 2)
            ' Anchor near the midpoint of B-C, shifted left by four box heights; Y is negated for
            ' the flipped frame.
            ScriviX_g_kg = CInt((PuntoB.X + Pc.X) / 2 - 4 * Rettangoli.Height)

            ' The title is drawn at (0,0) of this translated and rotated frame.
            OG.TranslateTransform(ScriviX_g_kg, -YMedio)
            OG.RotateTransform(-90 + AngoloRot)
            Rettangoli.Y = 0
            Rettangoli.X = 0

            OG.DrawString(OkStringRight, DatiDiagramma.Font04, Brushes.Black, Rettangoli, mystringformat)
            ' Rotation and translation are undone in reverse order, leaving the flipped frame set
            ' at the start of this block.
            OG.RotateTransform(90 - AngoloRot)
            OG.TranslateTransform(-ScriviX_g_kg, YMedio)

        Catch ex As Exception
            Call MostraErrore(ex, "Scrive le etichette", "")
        End Try

        ' Clears the status message.
        MsgBar("", 0)

    End Sub

    ''' <summary>
    ''' Overlays the current work: treatment points, straight lines for transformations marked
    ''' DisegnaLinea, and the constant-RH curve of the first 'URCo' transformation. It first flips y
    ''' back up, relying on DisegnaDiagramma having left the surface in text orientation, and
    ''' returns True.
    ''' </summary>
    Friend Function DisegnaLavoroCorrente(ByRef e As System.Drawing.Graphics,
                                          ByVal DatiDiagramma As TipoDatiDiagramma,
                                          ByVal TipoGraf As String) As Boolean

        Dim Rettangoli As New Rectangle
        Dim mystringformat As New System.Drawing.StringFormat
        Dim Font04 As Font = DatiDiagramma.Font04
        Dim OG As System.Drawing.Graphics = e

        ' Local stroke values shadow the shared ones, so this method does not change the widths
        ' used by the chart routines.
        Dim Tratto1, Tratto2, Tratto3, TRatto4 As Single
        Dim TrattoDash() As Single = New Single() {7, 4, 7, 4}


        If TipoGraf = "V" Then
            Tratto1 = 1 : Tratto2 = 1.5 : Tratto3 = 2 : TRatto4 = 3
        Else
            Tratto1 = 0.2 : Tratto2 = 0.7 : Tratto3 = 1 : TRatto4 = 1.5
            TrattoDash = New Single() {10, 4, 10, 4}
        End If

        Dim PennaBlu As New System.Drawing.Pen(Color.Blue, 0)
        PennaBlu.Width = Tratto3
        Dim PennaRossa As New System.Drawing.Pen(Color.Red, 0)
        PennaRossa.Width = Tratto3

        ' Restores the y-up frame left flipped by DisegnaDiagramma's axis titles;
        ' DisegnaTrasformazioneComplessa then draws in this same frame without flipping.
        OG.ScaleTransform(1, -1)
        ' Trasformazione Con punti 
        Try

            ' disegna Punti

            Dim Vettore1() As DataRow = _
               DsCalcoli.PuntiTrattamentoCor.Select("DisegnaPunto = True and EtichettaPredefinita not = 'Sing'")

            Dim I1 As Int32
            ' se il Punto deve essere disegnato lo disegna 
            For I1 = 0 To Vettore1.Length - 1
                ' Ordinary points are drawn first and 'Sing' points in the second loop, so
                ' singular markers paint on top.
                DisegnaPunto(OG, Vettore1(I1), DatiDiagramma, TipoGraf)
            Next I1

            ' Cerca i punti singolari 
            Dim Vettore2() As DataRow = _
              DsCalcoli.PuntiTrattamentoCor.Select("DisegnaPunto = True and " & _
                                                   "Etichettapredefinita = 'Sing'")

            Dim I2 As Int32
            ' se il Punto deve essere disegnato lo disegna 
            For I2 = 0 To Vettore2.Length - 1
                DisegnaPunto(OG, Vettore2(I2), DatiDiagramma, TipoGraf)

            Next I2

        Catch ex As Exception
            Call MostraErrore(ex, "Disegna Punto", "")
        End Try

        ' Traccia La la trasformazgione Fra i punti
        Dim Condizione As String = "DisegnaLinea = 'True'"

        ' Only rows whose DisegnaLinea is 'True' get a straight line between their start and end
        ' points.
        Dim Vettore3() As DataRow = _
               DsCalcoli.TrasformazioneCor.Select(Condizione)

        Dim J2 As Int32

        For J2 = 0 To Vettore3.Length - 1
            With Vettore3(J2)
                Dim LinColore As Int32 = .Item("ColoreLinea")
                ' The stored colour -983041 is replaced with blue; TipoLinea 1 is solid, any other
                ' value dashed; width comes from Spessorelinea.
                If LinColore = -983041 Then LinColore = Color.Blue.ToArgb
                Dim LinSpessore As Short = .Item("Spessorelinea")
                Dim LinTipo As Short = .Item("TipoLinea")
                Dim Pen As New System.Drawing.Pen(Color.FromArgb(LinColore), 0)
                Pen.Width = LinSpessore
                With Pen
                    .Color = Color.FromArgb(LinColore)
                    If LinTipo = 1 Then : .DashStyle = Drawing2D.DashStyle.Solid
                    Else : .DashStyle = Drawing2D.DashStyle.Dash
                    End If
                    .Width = LinSpessore
                End With

                ' Both point codes must be present; otherwise the row draws nothing but its pen is
                ' still disposed.
                If Not .IsNull("CodicePuntoin") And
                    Not .IsNull("CodicePuntoFin") Then

                    ' An InvalidCastException, such as a DBNull coordinate, skips this line with
                    ' no message; other errors are reported and the loop continues.
                    Try
                        Dim Cx As Single
                        Dim Ch As Single

                        ' 'REAM' transformations end at their Punto3 coordinates instead of the
                        ' final point.
                        If .Item("CodiceTipoTrasformazione") = "REAM" Then
                            Ch = .Item("C_Punto3_h")
                            Cx = .Item("C_Punto3_x")
                        Else
                            Ch = .Item("C_PuntoFin_h")
                            Cx = .Item("C_PuntoFin_x")
                        End If
                        Dim CH1 As Single = .Item("C_PuntoIn_h")
                        Dim Cx1 As Single = .Item("C_PuntoIn_x")

                        Dim Punto1 As Point 'Punto sullo schermo In coordinate grafico
                        Dim Punto2 As Point 'Punto sullo schermo In coordinate grafico
                        Punto1.X = XXcor(CH1, Cx1, TipoGraf)
                        Punto1.Y = Ycor(Cx1, TipoGraf)
                        Punto2.X = XXcor(Ch, Cx, TipoGraf)
                        Punto2.Y = Ycor(Cx, TipoGraf)
                        OG.DrawLine(Pen, Punto1, Punto2)

                    Catch exp As InvalidCastException


                    Catch ex As Exception
                        Call MostraErrore(ex, "Disegna Grafico Trasformazione", "")
                    End Try


                End If
                ' Each row's pen is disposed after use.
                Pen.Dispose()

            End With

        Next J2

        'Disegna UR umidità relativa Costante
        Try

            Dim Indice2 As String
            Indice2 = "CodiceTipoTrasformazione = 'URCo'"
            Dim Vettore2() As DataRow = _
               DsCalcoli.TrasformazioneCor.Select(Indice2)
            ' Requires at least one 'URCo' transformation and at least one constant-RH point; the
            ' first such transformation supplies colour, width and dash.
            If Vettore2.Length > 0 And DsCalcoli.Punti_UR_Costante.Rows.Count > 0 Then

                Dim LinColore As Int32 = Vettore2(0).Item("ColoreLinea")
                If LinColore = -983041 Then LinColore = Color.Blue.ToArgb
                Dim LinSpessore As Short = Vettore2(0).Item("Spessorelinea")
                Dim LinTipo As Short = Vettore2(0).Item("TipoLinea")
                Dim Pen As New System.Drawing.Pen(Color.FromArgb(LinColore), 0)
                Pen.Width = LinSpessore
                With Pen
                    .Color = Color.FromArgb(LinColore)
                    If LinTipo = 1 Then : .DashStyle = Drawing2D.DashStyle.Solid
                    Else : .DashStyle = Drawing2D.DashStyle.Dash
                    End If
                    .Width = LinSpessore
                End With

                ' Quanti2 is the count of marked points minus one, the upper bound of Punti; at
                ' least two marked points are needed, so one point gives 0 and nothing is drawn.
                Dim Quanti2 As Int32 = DsCalcoli.Punti_UR_Costante.Select("Punto_Trasformazione =True").Count - 1

                If Quanti2 > 0 Then
                    Dim Punti(Quanti2) As Point
                    Dim K2 As Int32 = 0

                    For Each Row In DsCalcoli.Punti_UR_Costante.Select("Punto_Trasformazione =True")
                        Dim Ch As Single = Row.Item("H")
                        Dim Cx As Single = Row.Item("x")
                        Punti(K2).X = XXcor(Ch, Cx, TipoGraf)
                        Punti(K2).Y = Ycor(Cx, TipoGraf)
                        K2 += 1
                    Next
                    OG.DrawLines(Pen, Punti)
                End If

            End If
        Catch exp As InvalidCastException


        Catch ex As Exception
            Call MostraErrore(ex, "Disegna Grafico Lavoro Corrente", "")
        End Try
        ' The result is always True, even after a reported error.
        Return True
    End Function

    ''' <summary>
    ''' Draws each complex transformation flagged DisegnaTrasformazione as a polyline through its
    ''' points, then the constant-RH curve for 'URCo' or 'RADE'. All this runs once per
    ''' TrasformazioneCor row flagged Ck_TrasformazioneComplessa and reads the tables directly
    ''' rather than that row; with no flagged row nothing is drawn and the result is True.
    ''' </summary>
    Friend Function DisegnaTrasformazioneComplessa(ByRef e As System.Drawing.Graphics,
                                           ByVal DatiDiagramma As TipoDatiDiagramma,
                                           ByVal TipoGraf As String) As Boolean


        Dim Indice As String
        Dim OkRow As DataRow

        Dim Vettore() As DataRow = DsCalcoli.TrasformazioneCor.Select("Ck_TrasformazioneComplessa = True")

        ' Stroke locals here shadow the shared ones, so this method leaves the chart's widths
        ' unchanged.
        For Each OkRow In Vettore
            '/////////// Disegna Linee////////
            Dim Tratto1, Tratto2, Tratto3, TRatto4 As Single
            Dim TrattoDash() As Single = New Single() {7, 4, 7, 4}


            If TipoGraf = "V" Then
                Tratto1 = 1 : Tratto2 = 1.5 : Tratto3 = 2 : TRatto4 = 3
            Else
                Tratto1 = 0.2 : Tratto2 = 0.7 : Tratto3 = 1 : TRatto4 = 1.5
                TrattoDash = New Single() {10, 4, 10, 4}
            End If

            ' Esegue le trasformazioni

            For Each row In DsCalcoli.TrasformazioneComplessa.Select("DisegnaTrasformazione = True")
                Dim CodicetipoTrasf As String = row.Item("CodiceTRasformazione")
                ' filtra Punti Complessa
                Dim okpuntiComplessa As New DataView(DsCalcoli.PuntiTrasformazioneComplessa)
                ' Points are matched on the transformation code with LIKE and used in view order
                ' to form the polyline.
                okpuntiComplessa.RowFilter = "CodiceTRasformazione like '" & CodicetipoTrasf & "'"

                Dim contok As Int32 = okpuntiComplessa.Count

                ' A transformation with no points ends the whole method with False, skipping any
                ' later transformations and the RH curve.
                If contok <= 0 Then Return False

                Dim PuntoImmCorrente As New Rectangle
                Dim mystringformat As New System.Drawing.StringFormat
                Dim Font04ok As Font = DatiDiagramma.Font04
                Dim OG As System.Drawing.Graphics = e
                Try


                    ' The colour -983041 is replaced with blue; TipoLinea 1 is solid, other values
                    ' dashed.
                    Dim LinColore As Int32 = row.Item("ColoreLinea")
                    If LinColore = -983041 Then LinColore = Color.Blue.ToArgb
                    Dim LinSpessore As Short = row.Item("Spessorelinea")
                    Dim LinTipo As Short = row.Item("TipoLinea")
                    Dim Pen As New System.Drawing.Pen(Color.FromArgb(LinColore), 0)
                    With Pen
                        .Color = Color.FromArgb(LinColore)
                        If LinTipo = 1 Then : .DashStyle = Drawing2D.DashStyle.Solid
                        Else : .DashStyle = Drawing2D.DashStyle.Dash
                        End If
                        .Width = LinSpessore
                    End With

                    Dim DisegnaRiga As DataRowView
                    ' The array is sized to the filtered count, so every slot is filled by the
                    ' loop below.
                    Dim Puntipos(contok - 1) As Point
                    Dim I2 As Int32 = 0
                    Dim Ch As Single
                    Dim Cx As Single
                    For Each DisegnaRiga In okpuntiComplessa
                        Ch = CType(DisegnaRiga.Item("H"), Single)
                        Cx = CType(DisegnaRiga.Item("x"), Single)
                        Puntipos(I2).X = XXcor(Ch, Cx, TipoGraf)
                        Puntipos(I2).Y = Ycor(Cx, TipoGraf)
                        I2 += 1
                    Next
                    ' An InvalidCastException, such as a null coordinate, skips this
                    ' transformation silently; other errors are reported.
                    OG.DrawLines(Pen, Puntipos)

                Catch exp As InvalidCastException


                Catch ex As Exception
                    Call MostraErrore(ex, "Disegna Grafico Trasformazione", "")
                End Try
            Next


            '// Disegna UR umidità relativa Costante
            Indice = "CodiceTipoTrasformazione = 'URCo' or CodiceTipoTrasformazione = 'RADE'"
            Dim Vettore4() As DataRow = _
               DsCalcoli.TrasformazioneCor.Select(Indice)

            ' Style comes from the first 'URCo' or 'RADE' row; all Punti_UR_Costante rows are
            ' used, with no Punto_Trasformazione filter.
            If Vettore4.Length > 0 And DsCalcoli.Punti_UR_Costante.Rows.Count > 0 Then

                Dim LinColore As Int32 = Vettore4(0).Item("ColoreLinea")
                If LinColore = -983041 Then LinColore = Color.Blue.ToArgb
                Dim LinSpessore As Short = Vettore4(0).Item("Spessorelinea")
                Dim LinTipo As Short = Vettore4(0).Item("TipoLinea")
                Dim Pen As New System.Drawing.Pen(Color.FromArgb(LinColore), 0)
                Pen.Width = LinSpessore
                With Pen
                    .Color = Color.FromArgb(LinColore)
                    If LinTipo = 1 Then : .DashStyle = Drawing2D.DashStyle.Solid
                    Else : .DashStyle = Drawing2D.DashStyle.Dash
                    End If
                    .Width = LinSpessore
                End With

                ' Upper bound of Punti; a single row gives 0 and the curve is skipped.
                Dim Quanti4 As Int32 = CType(DsCalcoli.Punti_UR_Costante.Rows.Count, Int32) - 1

                Dim Punti(Quanti4) As Point
                Dim K4 As Int32 = 0

                For Each row As DataRow In DsCalcoli.Punti_UR_Costante.Rows
                    Dim Ch As Single = row.Item("H")
                    Dim Cx As Single = row.Item("x")
                    Punti(K4).X = XXcor(Ch, Cx, TipoGraf)
                    Punti(K4).Y = Ycor(Cx, TipoGraf)
                    K4 += 1
                Next
                ' Drawn on e, the same surface as OG.
                If Quanti4 > 0 Then e.DrawLines(Pen, Punti)

            End If
            Try


            Catch ex As Exception
                Call MostraErrore(ex, "Disegna Grafico Punti", "")
            End Try

        Next
        ' Reached only when no transformation lacked points.
        Return True
    End Function

    ''' <summary>
    ''' Draws one treatment point in the y-up frame: a filled marker, then either a red ring when
    ''' Bloccato or a yellow label, an optional value box and optional guide lines for dry bulb,
    ''' humidity ratio, t_ru, wet bulb and enthalpy. Every text part flips the frame and flips it
    ''' back.
    ''' </summary>
    Friend Sub DisegnaPunto(ByRef OggettoGrafico As System.Drawing.Graphics,
                            ByVal PuntoCor As DataRow,
                            ByVal DatiDiagramma As TipoDatiDiagramma,
                            ByVal TipoGraf As String)

        'Disegna il Punto di Partenza di un lavoro Corrente
        Dim Bloccato As Boolean = PuntoCor.Item("Bloccato")

        ' Exits without drawing when Quota exceeds 200 or h or x is null; Bloccato is read before
        ' these checks.
        If PuntoCor.Item("Quota") > 200 Then Exit Sub
        If PuntoCor.IsNull("h") Then Exit Sub
        If PuntoCor.IsNull("x") Then Exit Sub

        '   'Disegna indicatore
        Dim StringFormat As New System.Drawing.StringFormat
        Dim Font04 As Font

        Dim Tratto1, Tratto2, Tratto3, Tratto4 As Single
        Dim TrattoDash() As Single = New Single() {7, 4, 7, 4}

        ' "V" uses Font09B and thicker strokes; other values use Font08B, thinner strokes and a
        ' {10,4,10,4} dash.
        If TipoGraf = "V" Then
            Tratto1 = 1 : Tratto2 = 1.4 : Tratto3 = 2 : Tratto4 = 3
            Font04 = Font09B
        Else
            Tratto1 = 0.2 : Tratto2 = 1 : Tratto3 = 1 : Tratto4 = 1.5
            TrattoDash = New Single() {10, 4, 10, 4}
            Font04 = Font08B
        End If

        ' Blue dashed pen of width Tratto2, used for all guide lines.
        Dim PennaNera As New System.Drawing.Pen(System.Drawing.Color.Blue, 1) 'Colore,Tratto1
        PennaNera.Width = Tratto2
        PennaNera.DashPattern = TrattoDash

        ' Red pen for the ring around locked points.
        Dim PennaRossa As New System.Drawing.Pen(System.Drawing.Color.Red, 0) 'Colore,Tratto1
        PennaRossa.Width = Tratto3

        ' Marker fill and outline both use the point's ColoreLinea.
        Dim LinColore As Int32 = PuntoCor.Item("ColoreLinea")
        Dim Pen As New System.Drawing.Pen(Color.FromArgb(LinColore), 0)

        ' Imposta Colore Punto

        Pen.Width = Tratto3

        '   Imposta colore riempimento punto 
        Dim BrushPaint As New System.Drawing.SolidBrush(Color.FromArgb(LinColore))


        ' Posizione rettangolo

        Dim RettangoloPunto As New System.Drawing.Rectangle
        Dim DimPunti As Int32 = 3
        ' CType(4.5, Int32) rounds to even, so the marker is a 4x4 square centred on the point,
        ' filled and outlined by an ellipse.
        RettangoloPunto.Height = CType(DimPunti * 1.5, Int32) ' Larghezza del rettangolo Larghuezza di un punto sullo schermo
        RettangoloPunto.Width = RettangoloPunto.Height

        ' valori h e x del punto
        Dim PuntoH As Single = PuntoCor.Item("h")
        Dim PuntoX As Single = PuntoCor.Item("x")

        ' hBasso and Xdestra are the point's pixel X and Y, reused for every label and line below.
        Dim hBasso As Single = XXcor(PuntoH, PuntoX, TipoGraf)
        Dim Xdestra As Single = Ycor(PuntoX, TipoGraf)
        RettangoloPunto.X = CType(hBasso - RettangoloPunto.Width / 2, Int32)
        RettangoloPunto.Y = CType(Xdestra - RettangoloPunto.Height / 2, Int32)   'Trasforma le coordinate in Grafico
        OggettoGrafico.FillRectangle(BrushPaint, RettangoloPunto)
        OggettoGrafico.DrawEllipse(Pen, RettangoloPunto)


        'Disegna etichetta
        Dim RettangoloEtichetta As New System.Drawing.Rectangle

        ' Locked points get a 6x6 red ring over the marker and no labels or guide lines.
        If Bloccato = True Then
            RettangoloPunto.Height = DimPunti * 2
            RettangoloPunto.Width = RettangoloPunto.Height
            RettangoloPunto.X = CType(XXcor(PuntoH, PuntoX, TipoGraf) - DimPunti * 2 / 2, Int32)    'Trasforma le coordinate in Grafico
            RettangoloPunto.Y = CType(Ycor(PuntoX, TipoGraf) - DimPunti * 2 / 2, Int32)
            OggettoGrafico.DrawEllipse(PennaRossa, RettangoloPunto)


        ElseIf Bloccato = False Then

            Dim MisuraEtichetta As New SizeF
            Dim Etichetta As String = ""

            ' Scrive Etichetta
            RettangoloEtichetta.Height = CType(Font04.Height * 1.05, Int32)
            Try

                OggettoGrafico.ScaleTransform(1, -1)
                ' Determina larghezza etichetta
                Etichetta = PuntoCor.Item("Etichetta")
                Etichetta = Etichetta.Trim
                ' After the flip the box starts 3 units right of the point and 3 units below it.
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 50)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)

                RettangoloEtichetta.Y = CType(-Xdestra + DimPunti, Int32)
                RettangoloEtichetta.X = CType(hBasso + DimPunti, Int32)


                OggettoGrafico.FillRectangle(Brushes.Yellow, RettangoloEtichetta)
                OggettoGrafico.DrawString(PuntoCor.Item("Etichetta"), Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)

                OggettoGrafico.ScaleTransform(1, -1)

            Catch ex As Exception
                Call MostraErrore(ex, "Disegna Grafico Punti", "")
            End Try

            ' ok disegna la scritta dentro la casella 
            If PuntoCor.Item("ScriveValoriPunto") = True Then

                ' With ScriveValoriPunto, a three-line box shows x, tbs and UR; its width is
                ' measured from the first line only and its height is 3.05 times that line's
                ' height.
                Try

                    Dim Etichetta2, Etichetta3, Etichetta4 As String

                    OggettoGrafico.ScaleTransform(1, -1)
                    Dim x_1000 As Single = PuntoCor.Item("x_1000")
                    Dim Tbs1 As Single = PuntoCor.Item("t_bs")
                    Dim Ur1 As Single = PuntoCor.Item("UR100")


                    Etichetta2 = "x= " & x_1000.ToString("N2") & " [g/kg]"
                    Etichetta3 = "tbs= " & Tbs1.ToString("N1") & " [°C]"
                    Etichetta4 = "UR= " & Ur1.ToString("N1") & " [%]"
                    Etichetta = Etichetta2 & vbCrLf & Etichetta3 & vbCrLf & Etichetta4
                    Etichetta = Etichetta.Trim
                    MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta2, Font04, 100)

                    Dim BoxEtichetta As New Rectangle
                    BoxEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)

                    BoxEtichetta.Height = CType(MisuraEtichetta.Height * 3.05, Int32)
                    ' In the flipped frame the box's bottom edge sits 7 units above the point.
                    BoxEtichetta.Y = CType(-(Xdestra + 7 + BoxEtichetta.Height), Int32)
                    BoxEtichetta.X = CType(hBasso + 1 / 2 * DimPunti, Int32)

                    OggettoGrafico.FillRectangle(Brushes.White, BoxEtichetta)
                    OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, BoxEtichetta, StringFormat)
                    OggettoGrafico.ScaleTransform(1, -1)

                Catch ex As Exception
                    Call MostraErrore(ex, "Disegna Grafico Punti", "")
                End Try

            End If


            ' With DisegnaLineePunto, guide lines connect the point to the axes and the enthalpy
            ' scale, each with a value label on a white fill.
            If PuntoCor.Item("DisegnaLineePunto") = True Then
                'Disegna h = Cost e scrive x e Tbas

                RettangoloEtichetta.Width = 100
                ' Cx2 is Xmin in kg/kg, so X1Grand, Y1Grand is where the point's dry-bulb isotherm
                ' meets the base; X2Grand is the Tmax isotherm at Xmax, i.e. the right edge.
                Dim Cx1 As Single = PuntoCor.Item("x")
                Dim Ch1 As Single = EntalpiaAria(PuntoCor.Item("t_ru"), Cx1, 9)
                Dim Cx2 As Single = DatiLimitiDiagramma.Xmin / 1000 ' espresso in kg/kg
                Dim Ch2 As Single = EntalpiaAria(PuntoCor.Item("t_bs"), Cx2, 9)
                Dim X1Grand As Single = XXcor(Ch2, Cx2, TipoGraf)
                Dim Y1Grand As Single = Ycor(Cx2, TipoGraf)

                Dim Cx3 As Single = CType(DatiLimitiDiagramma.Xmax / 1000, Single) ' espresso in kg/kg
                Dim Ch3 As Single = EntalpiaAria(DatiLimitiDiagramma.Tmax, Cx3, 9)

                Dim X2Grand As Single = XXcor(Ch3, Cx3, TipoGraf)
                ' X1aGrand is the t_ru isotherm at the point's own humidity ratio, the corner of
                ' the t_ru guide.
                Dim X1aGrand As Single = XXcor(Ch1, Cx1, TipoGraf)


                ' disegna Punto x=Cost
                Dim Ch1a As Single = EntalpiaAria(PuntoCor.Item("t_Ru"), Cx2, 9)


                Dim Ch1b As Single = EntalpiaAria(PuntoCor.Item("t_Ru"), PuntoCor.Item("x"), 9)

                Dim X2aGrand As Single = XXcor(Ch1a, Cx2, TipoGraf)
                Dim Ch_Bu As Single = EntalpiaAria(PuntoCor.Item("t_Bu"), Cx2, 9)
                Dim Xh_BuGrand As Single = XXcor(Ch_Bu, Cx2, TipoGraf)


                ' PuntoPos starts one unit right of the point's centre (marker left edge hBasso -
                ' 2, plus 3) and reaches the base of the dry-bulb isotherm and the right edge at
                ' the point's height.
                Dim PuntoPos() As Point = {New Point(RettangoloPunto.X + DimPunti, RettangoloPunto.Y + DimPunti),
                                           New Point(CType(X1Grand, Int32), CType(Y1Grand, Int32)),
                                           New Point(CType(X2Grand, Int32), RettangoloPunto.Y + DimPunti)}


                ' PuntoPos1 runs horizontally to the t_ru isotherm, then down that isotherm to the
                ' base at X2aGrand.
                Dim PuntoPos1() As Point = {New Point(RettangoloPunto.X + DimPunti, RettangoloPunto.Y + DimPunti),
                                           New Point(CType(X1aGrand, Int32), RettangoloPunto.Y + DimPunti),
                                           New Point(CType(X2aGrand, Int32), 0)}


                Dim TempApp As Single = PuntoCor.Item("t_bs")

                ' Horizontal guide to the right edge; the tbs label is centred on the dry-bulb
                ' isotherm's base crossing, just above it.
                OggettoGrafico.DrawLine(PennaNera, PuntoPos(0), PuntoPos(2))
                OggettoGrafico.ScaleTransform(1, -1)
                Etichetta = "tbs= " & TempApp.ToString("N1") & " [°C]"
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 100)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)
                ' Boxes reuse the height set for the first label, 1.05 font heights.
                RettangoloEtichetta.X = CType(X1Grand - RettangoloEtichetta.Width / 2, Int32)
                RettangoloEtichetta.Y = CType(-(Y1Grand + RettangoloEtichetta.Height), Int32)
                OggettoGrafico.FillRectangle(Brushes.White, RettangoloEtichetta)
                OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)

                OggettoGrafico.ScaleTransform(1, -1)

                Dim model As Single = PuntoCor.Item("x_1000")
                Etichetta = "x= " & model.ToString("N1") & " [g/kg]"
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 100)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)
                ' Guide down the dry-bulb isotherm; the x label ends at the right edge, just above
                ' the horizontal guide.
                OggettoGrafico.DrawLine(PennaNera, PuntoPos(0), PuntoPos(1))
                OggettoGrafico.ScaleTransform(1, -1)

                ' PuntoPos(2) is in y-up units, so its Y is negated for the flipped frame.
                RettangoloEtichetta.X = (PuntoPos(2).X - RettangoloEtichetta.Width)
                RettangoloEtichetta.Y = (-PuntoPos(2).Y - RettangoloEtichetta.Height)
                OggettoGrafico.FillRectangle(Brushes.White, RettangoloEtichetta)
                OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)
                OggettoGrafico.ScaleTransform(1, -1)

                Dim IntTrug As Single = PuntoCor.Item("t_ru")
                Etichetta = "trug=" & IntTrug.ToString("N1") & " [°C]"
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 100)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)

                ' The t_ru guide; its label starts at the corner on the point's humidity level.
                OggettoGrafico.DrawLines(PennaNera, PuntoPos1)

                OggettoGrafico.ScaleTransform(1, -1)
                ' The label's left edge is at the corner, bottom edge at the guide.
                RettangoloEtichetta.X = PuntoPos1(1).X
                RettangoloEtichetta.Y = (-PuntoPos1(1).Y - RettangoloEtichetta.Height)


                OggettoGrafico.FillRectangle(Brushes.White, RettangoloEtichetta)
                OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)

                OggettoGrafico.ScaleTransform(1, -1)
                ' disegna linea curva U =Costante
                Dim TitoloSaturazione As Single =
                    XtitoloT(0, DatiLimitiDiagramma.URMax, PuntoCor.Item("PresAtm"), PuntoCor.Item("t_Sa"), 9)

                ' The saturation point lies on the point's enthalpy at humidity TitoloSaturazione;
                ' from it one line drops to the base at the t_Bu enthalpy and another returns to
                ' the point.
                Dim XPosHsaturazione As Single = XXcor(PuntoCor.Item("h"), TitoloSaturazione, TipoGraf)
                Dim YPosHsaturazione As Single = Ycor(TitoloSaturazione, TipoGraf)

                ' Second end is the t_Bu enthalpy at Xmin, on the base line.
                Dim Puntiurco() As Point = {New Point(CType(XPosHsaturazione, Int32), CType(YPosHsaturazione, Int32)),
                                           New Point(CType(Xh_BuGrand, Int32), 0)}

                OggettoGrafico.DrawLines(PennaNera, Puntiurco)

                ' PuntoPosSaturazione(0) is reused below as the start of the enthalpy guide.
                Dim PuntoPosSaturazione() As Point = {New Point(CType(XPosHsaturazione, Int32), CType(YPosHsaturazione, Int32)),
                                           New Point(CType(hBasso, Int32), CType(Xdestra, Int32))}

                OggettoGrafico.DrawLines(PennaNera, PuntoPosSaturazione)

                ' The tbu label starts at the saturation point, just above it.
                Dim TempBU As Single = PuntoCor.Item("t_Bu")
                Etichetta = "tbu= " & TempBU.ToString("N1") & " [°C]"
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 100)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)

                OggettoGrafico.ScaleTransform(1, -1)
                RettangoloEtichetta.X = CType(XXcor(PuntoCor.Item("h"), TitoloSaturazione, TipoGraf), Int32)
                RettangoloEtichetta.Y = CType(-(Ycor(TitoloSaturazione, TipoGraf) + RettangoloEtichetta.Height), Int32)
                OggettoGrafico.FillRectangle(Brushes.White, RettangoloEtichetta)
                OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)

                OggettoGrafico.ScaleTransform(1, -1)

                ' disegna linea entalpia = cost
                Dim PuntoA, PuntoB, Pc, Pd As Point

                ' Same A to D points and m_BC derivation as DisegnaDiagramma; keep the two in step
                ' so this point's enthalpy guide ends on the scale where the chart's tick for the
                ' same enthalpy does.
                If DatiLimitiDiagramma.TipoDiagramma = 1 Or
                    DatiLimitiDiagramma.TipoDiagramma = 2 Or
                    DatiLimitiDiagramma.TipoDiagramma = 3 Then

                    PuntoA.X = XXcor(DatiLimitiDiagramma.H_PuntoA, DatiLimitiDiagramma.X_puntoA, TipoGraf)
                    PuntoA.Y = Ycor(DatiLimitiDiagramma.X_puntoA, TipoGraf)

                    PuntoB.X = XXcor(DatiLimitiDiagramma.H_PuntoB,
                                   DatiLimitiDiagramma.X_puntoB, TipoGraf)
                    PuntoB.Y = Ycor(DatiLimitiDiagramma.X_puntoB, TipoGraf)

                    Pc.X = XXcor(DatiLimitiDiagramma.H_PuntoC,
                                 DatiLimitiDiagramma.X_puntoC, TipoGraf)
                    Pc.Y = Ycor(DatiLimitiDiagramma.X_puntoC, TipoGraf)

                    Pd.X = XXcor(DatiLimitiDiagramma.H_PuntoD,
                                   DatiLimitiDiagramma.X_PuntoD, TipoGraf)
                    Pd.Y = Ycor(DatiLimitiDiagramma.X_PuntoD, TipoGraf)

                End If

                Dim m_BC As Single
                Dim Patm As Single = DatiLimitiDiagramma.Patm
                Dim m_Pd, n_Pd As Single
                Dim Bx, X_Ris, Y_Ris As Single ' Punti di intersezione 

                ' TempMed is the middle temperature, moved toward Tmax when the H_Tmax_Xmax line
                ' would be above saturation there, exactly as in DisegnaDiagramma.
                Try
                    Dim TempMax As Int32 = DatiLimitiDiagramma.Tmax
                    Dim TempMin As Int32 = DatiLimitiDiagramma.Tmin
                    Dim XMin_ As Int32 = DatiLimitiDiagramma.Xmin
                    Dim H_Tmax_Xmax As Single = DatiLimitiDiagramma.H_Tmax_Xmax
                    Dim TempMed As Int32 = Math.Round((TempMax + TempMin) / 2, 0)
                    Dim TitoloMin As Single = (H_Tmax_Xmax - 1.006 * TempMed) / (2500 + 1.875 * TempMed)
                    If CalcolaUmiditaRelativa_Da_Titolo_Temp(TitoloMin, TempMed, Patm) > 1 Then
                        TempMed = DatiLimitiDiagramma.Tmax - Math.Abs(Math.Round((TempMed * 2 / 3), 0))
                        TitoloMin = (H_Tmax_Xmax - 1.006 * TempMed) / (2500 + 1.875 * TempMed)
                    End If

                    Dim X1Pend As Single = XXcor(H_Tmax_Xmax, CType(XMin_ / 1000, Single), TipoGraf)
                    Dim Y1Pend As Single = Ycor(CType(XMin_ / 1000, Single), TipoGraf)
                    Dim X2Pend As Single = XXcor(H_Tmax_Xmax, TitoloMin, TipoGraf)
                    Dim Y2Pend As Single = Ycor(TitoloMin, TipoGraf)

                    m_BC = (Y1Pend - Y2Pend) / (X1Pend - X2Pend)
                Catch ex As Exception
                    Call MostraErrore(ex, "Calcola Pendenza", "")
                End Try

                ' m_Pd and n_Pd describe line B-C, used below in the form y = m_Pd * x + n_Pd.
                CalcolaDatiRetta(PuntoB.X, PuntoB.Y, Pc.X, Pc.Y, m_Pd, n_Pd)

                ' A line of slope m_BC through the saturation point meets B-C at X_Ris = (Bx -
                ' n_Pd) / (m_Pd - m_BC): Bx 300, m_BC -1, m_Pd 1, n_Pd 0 give (150, 150).
                Bx = PuntoPosSaturazione(0).Y - m_BC * PuntoPosSaturazione(0).X
                X_Ris = (Bx - n_Pd) / (m_Pd - m_BC)
                Y_Ris = m_Pd * X_Ris + n_Pd

                ' Except for type 2, a crossing left of B moves to PuntoA's X on the same line,
                ' and one above C is clamped to C's height.
                If Not DatiLimitiDiagramma.TipoDiagramma = 2 Then
                    If X_Ris < PuntoB.X Then
                        X_Ris = PuntoA.X
                        Y_Ris = m_BC * X_Ris + Bx
                    Else
                        If Y_Ris > Pc.Y Then
                            Y_Ris = Pc.Y
                            X_Ris = (Y_Ris - Bx) / m_BC
                        End If
                    End If
                End If

                ' The h value shown is the point's stored enthalpy, not one recomputed from
                ' pixels.
                Dim Entalpia As Single = PuntoCor.Item("h")

                Etichetta = "h = " & Entalpia.ToString("N1") & " [kJ/kg]"
                MisuraEtichetta = OggettoGrafico.MeasureString(Etichetta, Font04, 100)
                RettangoloEtichetta.Width = CType(MisuraEtichetta.Width * 1.05, Int32)

                ' The enthalpy guide runs from the saturation point to the scale crossing.
                Dim PuntiEntalpia() As Point = {New Point(PuntoPosSaturazione(0).X, PuntoPosSaturazione(0).Y),
                               New Point(CType(X_Ris, Int32), CType(Y_Ris, Int32))}

                OggettoGrafico.DrawLine(PennaNera, PuntiEntalpia(0), PuntiEntalpia(1))

                OggettoGrafico.ScaleTransform(1, -1)
                ' The h label starts at the crossing, with its bottom edge at the crossing's
                ' height.
                RettangoloEtichetta.X = PuntiEntalpia(1).X
                RettangoloEtichetta.Y = CType(-PuntiEntalpia(1).Y - RettangoloEtichetta.Height, Int32)
                OggettoGrafico.FillRectangle(Brushes.White, RettangoloEtichetta)
                OggettoGrafico.DrawString(Etichetta, Font04, Brushes.Blue, RettangoloEtichetta, StringFormat)

                OggettoGrafico.ScaleTransform(1, -1)

            End If


        End If

        ' Graphics objects created for this point are released; the early exits at the top happen
        ' before any of them exist.
        BrushPaint.Dispose()
        Pen.Dispose()
        PennaNera.Dispose()
        PennaRossa.Dispose()

    End Sub

    ''' <summary>
    ''' Maps a pixel X, clamped to XGMin..XGMax, linearly onto the PuntiAsseX min..max range: XGMax
    ''' 500 and range 0..100 give 50 for pixel 250 and 100 for pixel 600; an error is reported and
    ''' yields 0.
    ''' </summary>
    Private Function Ncor(ByVal XCorrente As Int32) As Single
        Dim MinValX As Single = PuntiAsseX.Min
        Dim MaxValX As Single = PuntiAsseX.Max
        Dim Cx As Single = XCorrente
        If Cx > XGMax Then
            Cx = XGMax
        ElseIf Cx < XGMin Then
            Cx = XGMin
        End If
        Try
            Ncor = MinValX + (MaxValX - MinValX) * (Cx - XGMin) / (XGMax - XGMin)
        Catch ex As Exception
            Call MostraErrore(ex, "", "")
            Ncor = 0
        End Try

    End Function

    ''' <summary>
    ''' Converts an enthalpy and a humidity ratio in kg/kg to a pixel X. At that humidity ratio
    ''' HSatX, the enthalpy at Tmax, maps to XGMax and HSatX - DHXmin maps to XGMin, linear between:
    ''' XGMax 470, DHXmin 100 and h = HSatX - 25 give 470 * 75 / 100 = 352.5, stored as 352.
    ''' TipoGrafico does not enter the result.
    ''' </summary>
    Private Function XXcor(ByVal EntalpiaCorrente As Single,
                           ByVal TitoloCorrente As Single,
                           ByVal TipoGrafico As String) As Int32

        Dim TitoloC As Single = TitoloCorrente
        Dim Temperatur As Single = DatiLimitiDiagramma.Tmax

        Dim ent1 As Single = DatiLimitiDiagramma.DHXmin
        ' Depends on Tmax and the humidity ratio, so every constant-enthalpy line is measured from
        ' the Tmax isotherm; enthalpies outside the two ends fall outside XGMin..XGMax.
        Dim HSatX As Single = EntalpiaAria(Temperatur, TitoloC, 9) 'Entalpia "H " dell'aria saturata
        Dim entMax As Single = HSatX - ent1
        Dim EntCor As Single = EntalpiaCorrente
        Dim MisImmX As Int32 = XGMax - XGMin
        If EntCor > HSatX Then

        ElseIf EntCor < entMax Then

        End If

        Try
            ' XGMax and XGMin must already be set by DisegnaDiagramma; with both at 0 every result
            ' is XGMin.
            XXcor = XGMin + MisImmX * (EntCor - entMax) / (HSatX - entMax)
        Catch ex As Exception
            Call MostraErrore(ex, "Calcola Valori  XXcor", "")
            XXcor = 0
        End Try

    End Function

    ''' <summary>
    ''' Converts a humidity ratio in kg/kg to a pixel Y: times 1000 to g/kg, raised to Xmin when
    ''' below it, then linear from Xmin..Xmax onto YGMin..YGMax; TipoGrafico does not enter the
    ''' result.
    ''' </summary>
    Private Function Ycor(ByVal ValoreCorrente As Single, ByVal TipoGrafico As String) As Int32

        Dim Val1 As Single = DatiLimitiDiagramma.Xmin
        Dim Val2 As Single = DatiLimitiDiagramma.Xmax

        Dim MisImm As Int32 = YGMax - YGMin
        ' Example: Xmin 0, Xmax 30 and YGMax 400 map x 0.015 (15 g/kg) to 200; values above Xmax
        ' land above YGMax.
        Dim ValCor As Single = CType(ValoreCorrente * 1000, Single)

        If ValCor > Val2 Then

        ElseIf ValCor < Val1 Then
            ValCor = Val1
        End If
        Try

            ' The Single result is converted to Int32 with rounding to even on exact halves.
            Ycor = CType(YGMin + MisImm * (ValCor - Val1) / (Val2 - Val1), Int32)
        Catch ex As Exception
            Call MostraErrore(ex, "CalcolaValori Ycor", "")
            Ycor = 0
        End Try
    End Function

    ''' <summary>
    ''' Inverse of Ycor without clamping: a pixel Y becomes a humidity ratio in kg/kg; Xmin 0, Xmax
    ''' 30 and a 400-unit range give 0.015 for pixel 200.
    ''' </summary>
    Private Function TitoloCor(ByVal ValoreCorrente As Int32) As Single
        Dim Val1 As Single = DatiLimitiDiagramma.Xmin / 1000
        Dim Val2 As Single = CType(DatiLimitiDiagramma.Xmax / 1000, Single)
        Dim ValCor As Int32 = ValoreCorrente
        Dim MisImm As Int32 = YGMax - YGMin
        Try

            ' Depends on YGMin and YGMax from DisegnaDiagramma; an error is reported and yields 0.
            TitoloCor = CType(Val1 + (Val2 - Val1) * (ValCor - YGMin) / (MisImm), Single)
        Catch ex As Exception
            Call MostraErrore(ex, "Calcolo EntalpiaCor", "")
            TitoloCor = 0
        End Try

    End Function

    ''' <summary>
    ''' Inverse of XXcor for a given humidity ratio: a pixel X becomes an enthalpy, XGMin giving
    ''' HSatX - DHXmin and XGMax giving HSatX, the Tmax enthalpy at that humidity ratio.
    ''' </summary>
    Private Function EntalpiaCor(ByVal ValoreCorrente As Int32, ByVal TitoloCorrente As Single) As Single

        ' Uso la  formula generale Y=mX+N
        Dim EntalpiaCorrente As Single = ValoreCorrente
        Dim TitoloC As Single = TitoloCorrente
        Dim Temperatur As Single = DatiLimitiDiagramma.Tmax
        Dim ent1 As Single = DatiLimitiDiagramma.DHXmin
        Dim HSatX As Single = EntalpiaAria(Temperatur, TitoloC, 9)
        Dim entMin As Single = HSatX - ent1
        '  quindi Entalpia = mx+n
        Dim EntCor As Single = ValoreCorrente

        Dim MisImmX As Int32 = XGMax - XGMin

        Try
            ' Example: XGMax 470, DHXmin 100 and pixel 235 give HSatX - 50; an error is reported
            ' and yields 0.
            EntalpiaCor = (entMin + (EntalpiaCorrente - XGMin) * (HSatX - entMin) / (MisImmX))
        Catch ex As Exception
            Call MostraErrore(ex, "Calcolo EntalpiaCor", "")
            EntalpiaCor = 0
        End Try

    End Function

    ''' <summary>
    ''' Builds RegA, the valid chart area, as a polygon from the corners (Tmax, Xmax), (Tmax, Xmin),
    ''' (Tmin, Xmin), plus (Tmin, Xmax) for type 2, followed by the points of the saturation curve;
    ''' returns True.
    ''' </summary>
    Private Function DefinisceRegione() As Boolean
        'aggiunta punti riquadro inferiore
        Dim PuntiIniziali(2) As Point

        ' Type 2 adds a fourth corner, so the later Length = 4 test draws in the top-left corner.
        If DatiLimitiDiagramma.TipoDiagramma = 2 Then
            ReDim PuntiIniziali(3)
        End If

        ' Corner enthalpies are computed at the corner temperatures and humidity ratios, then
        ' mapped with the same XXcor and Ycor as the chart lines.
        Dim T0 As Single = EntalpiaAria(DatiLimitiDiagramma.Tmax, CType(DatiLimitiDiagramma.Xmax / 1000, Single), 9)
        Dim x1 As Single = CType(DatiLimitiDiagramma.Xmax / 1000, Single)
        PuntiIniziali(0).X = XXcor(T0, x1, "")
        PuntiIniziali(0).Y = Ycor(x1, "")       'Trasforma le coordinate in Grafico

        ' Determina i punti Iniziali del riquadro
        T0 = EntalpiaAria(DatiLimitiDiagramma.Tmax, DatiLimitiDiagramma.Xmin / 1000, 9)
        x1 = DatiLimitiDiagramma.Xmin / 1000

        PuntiIniziali(1).X = XXcor(T0, x1, "") 'Trasforma le coordinate in Grafico
        PuntiIniziali(1).Y = Ycor(x1, "")

        T0 = EntalpiaAria(DatiLimitiDiagramma.Tmin, DatiLimitiDiagramma.Xmin / 1000, 9)
        x1 = DatiLimitiDiagramma.Xmin / 1000

        PuntiIniziali(2).X = XXcor(T0, x1, "") 'Trasforma le coordinate in Grafico
        PuntiIniziali(2).Y = Ycor(x1, "")

        ' The fourth corner is filled only for type 2, the only case where the array has four
        ' slots.
        If PuntiIniziali.Length = 4 Then

            T0 = EntalpiaAria(DatiLimitiDiagramma.Tmin, CType(DatiLimitiDiagramma.Xmax / 1000, Single), 9)
            x1 = CType(DatiLimitiDiagramma.Xmax / 1000, Single)
            PuntiIniziali(3).X = XXcor(T0, x1, "")
            PuntiIniziali(3).Y = Ycor(x1, "")       'Trasforma le coordinate in Grafico


        End If

        ' Saturation curve rows (UR '1') are appended in table order; the polygon closes from the
        ' last of them back to the first corner, so the rows must trace the curve in one
        ' direction.
        Dim okString As String = "CodiceDiagramma = '" & DatiLimitiDiagramma.CodiceDiagramma & "' and ur = '1'"
        Dim PuntiInd() As DataRow = _
           DsMat.DatiPunti_UR.Select(okString)
        Dim PuntiIndice(PuntiInd.Length - 1) As Point

        ' Determina i punti della curva di saturazione
        Dim Ok11 As Int32
        For Ok11 = 0 To PuntiInd.Length - 1
            PuntiIndice(Ok11).X = XXcor(CType(PuntiInd(Ok11).Item("Entalpia"), Single),
                                        CType(PuntiInd(Ok11).Item("Titolo"), Single), "")
            PuntiIndice(Ok11).Y = Ycor(CType(PuntiInd(Ok11).Item("Titolo"), Single), "")
        Next

        ' Corners first, then curve points; with no curve rows the polygon uses the corners alone.
        Dim Totale As Int32 = PuntiIniziali.Length + PuntiIndice.Length

        Dim Punticostr(Totale - 1) As Point

        Try
            'Costruisce il vettore Punti
            For I As Int32 = 0 To PuntiIniziali.Length - 1
                Punticostr(I) = PuntiIniziali(I)
            Next
            For i = PuntiIniziali.Length To Punticostr.Length - 1
                Punticostr(i) = PuntiIndice(i - PuntiIniziali.Length)

            Next
            ' The polygon path is turned into a Region and then disposed, since the Region keeps
            ' its own copy of the shape.
            Dim Tipografico As New System.Drawing.Drawing2D.GraphicsPath
            Tipografico.AddPolygon(Punticostr)
            ' The previous region is disposed before being replaced, so repeated redraws reuse one
            ' field.
            If RegA IsNot Nothing Then RegA.Dispose()
            RegA = New Region(Tipografico)
            Tipografico.Dispose()


        Catch ex As Exception
            Call MostraErrore(ex, "", "")
        End Try


        ' True is returned even when building the polygon raised an error, which is only reported.
        Return True

    End Function

    ''' <summary>
    ''' Builds one 10x10 hit region per treatment point with an enthalpy into RegPunti; returns
    ''' False when there are no points or on error, True otherwise.
    ''' </summary>
    Private Function DefinisciRegioniPunto() As Boolean


        ' se non ci sono punti = fa uscire
        If DsCalcoli.PuntiTrattamentoCor.Count = 0 Then
            ' With no points RegPunti is left as it was, and DisegnaDiagramma skips the red fill.
            Return False
        End If

        Try
            'Definizione regioni Punto ' num punti = 1
            Dim Vector() As DataRow = _
              DsCalcoli.PuntiTrattamentoCor.Select("h  is not null")

            ' RegPunti is sized from this select; the second select uses the same filter and so
            ' yields the same rows to fill it.
            ReDim RegPunti(Vector.Length - 1)


            Dim PuntoImmCorrente As New System.Drawing.Point
            Dim I As Int32 = -1
            Dim Vector1() As DataRow = _
                    DsCalcoli.PuntiTrattamentoCor.Select("h  is not null")
            For Each OkPunto In Vector1
                I += 1
                With OkPunto

                    Dim Ch As Single = .Item("h")
                    Dim Cx As Single = .Item("x")
                    PuntoImmCorrente.X = XXcor(Ch, Cx, "V")
                    PuntoImmCorrente.Y = Ycor(Cx, "V")

                    ' Square of 10 units centred on the point's pixel position, computed with the
                    ' "V" argument, which XXcor and Ycor do not use.
                    Dim MyRect As System.Drawing.Rectangle =
                        New Rectangle(PuntoImmCorrente.X - 5, PuntoImmCorrente.Y - 5, 10, 10)
                    Dim ReCor As System.Drawing.Region = New Region(MyRect)

                    RegPunti(I) = ReCor

                End With

            Next OkPunto

            ' Reached only after every region is built.
            Return True
        Catch ex As Exception
            Call MostraErrore(ex, "Crea Regione Punti", "")

        End Try
        ' Reached only after an error, which leaves RegPunti partly filled.
        Return False
    End Function


#End Region


End Class
