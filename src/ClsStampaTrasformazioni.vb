' Prints two landscape table reports from the rows in TabellaDati, chosen by the name written to
' Nometabella. One is a list of treatment points. The other is a transformation report: a mixing
' table, a table of the other transformations, a table of the points they use, and a last page
' holding an image of the chart control. StampaTab attaches the matching PrintPage handler and
' then either previews or prints. Each handler keeps Static page and row cursors across pages and
' calls body routines that draw a heading row and as many data rows as fit, advancing a ByRef row
' index so the next page resumes there.
Imports DiagrammaPsicrometrico.C_tabella

''' <summary>
''' Works through print state that is not declared in this class, such as Stampa_Documento,
''' DocumentoCampione, FoglioStampa, TabellaDati and the fonts, so the routines here read and change
''' that shared state rather than state of their own.
''' </summary>
Public Class ClsStampaTrasformazioni : Inherits ClsStampa_DatiGenerali
    ''' <summary>
    ''' Points table for the transformation report. CreaTabellaPUnti builds it,
    ''' CaricaDatiTabellaPunti fills it while page 1 prints, and the later pages read it through the
    ''' Static IndicePunti cursor. Its row count also decides when the chart page is reached.
    ''' </summary>
    Private _TabellaPuntiStampa As New DataTable("_TabellaPuntiStampa")
    ''' <summary>
    ''' Report key read by the Select Case in StampaTab; only two values lead to printing.
    ''' </summary>
    Private _Nometabella As String

    ''' <summary>
    ''' Write-only trigger. Assigning a name stores it and at once runs the whole preview or print,
    ''' putting the Boolean outcome in StampaEffettuata. Assigning an unknown name prints nothing
    ''' and leaves False there.
    ''' </summary>
    Friend WriteOnly Property Nometabella() As String
        Set(ByVal value As String)
            _Nometabella = value
            StampaEffettuata = StampaTab()
        End Set
    End Property

    ''' <summary>
    ''' Returns True once the preview dialog closes or the direct print has been sent. Returns False
    ''' for an unknown report name or for any exception raised while setting up or printing. Both
    ''' reports switch to landscape before their handler runs, so the body routines read the paper
    ''' height as the usable width.
    ''' </summary>
    Private Function StampaTab() As Boolean
        Try
            ' Printer-selecting preview dialog, used to show the document when FlagStampaDiretta
            ' is False.
            Dim ClsAnteprimaStampa As New ClsPrintPreviewDialogSelectPrinter

            Dim AnteprimaStampa As New System.Windows.Forms.PrintPreviewDialog

            With Stampa_Documento
                ' Starts from the template document's printer and page settings, so the printer,
                ' paper and margins chosen elsewhere apply to this report.
                .PrinterSettings = DocumentoCampione.PrinterSettings()
                .DefaultPageSettings = DocumentoCampione.DefaultPageSettings
                Select Case _Nometabella

                    Case "PuntiTrattamentoCor"
                        .DocumentName = "Stampa Punti Trattamento Corrente"
                        .DefaultPageSettings.Landscape = True
                        ' AddHandler ties the page routine to the PrintPage event of
                        ' Stampa_Documento. The print engine then calls it once per page for as
                        ' long as the routine sets HasMorePages to True.
                        AddHandler Stampa_Documento.PrintPage, AddressOf StampaPuntiTrattamentoCor_StampaPagina

                    Case "TrasformazioneCor"
                        .DocumentName = "Stampa Trasformazione Corrente"
                        .DefaultPageSettings.Landscape = True
                        AddHandler Stampa_Documento.PrintPage, AddressOf StampaTrasformazioneCor_StampaPagina

                    Case Else
                        ' The error text goes to DatoErrore and the False return reaches
                        ' StampaEffettuata. No handler is attached, so nothing prints.
                        DatoErrore = "NomeTabella errata"
                        Return False

                End Select
            End With
            ' With FlagStampaDiretta False the document is handed to the preview, which drives the
            ' PrintPage handler itself. Otherwise Print sends the pages straight to the printer.
            If FlagStampaDiretta = False Then
                ClsAnteprimaStampa.Document = Stampa_Documento
                ClsAnteprimaStampa.ShowDialog()
            Else
                Stampa_Documento.Print()
            End If
            ' The report shares DocumentoCampione's page settings, which are portrait outside it.
            DocumentoCampione.DefaultPageSettings.Landscape = False
        Catch ex As Exception
            ' Any exception raised during setup, preview or print ends here with False, before the
            ' landscape reset above.
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' PrintPage handler for the treatment-points report. Each call draws one page: the blue frame
    ''' and rule, the report heading, then the next run of rows from IndiceCor. It asks for another
    ''' page until the cursor passes the last row of TabellaDati.
    ''' </summary>
    Private Sub StampaPuntiTrattamentoCor_StampaPagina(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Static locals survive between PrintPage calls on this instance. They carry the page
        ' number and the next row to print from one page to the next, and go back to 1 and 0 only
        ' after the last page.
        Static NumPagCor As Integer = 1
        Static IndiceCor As Integer = 0
        Try

            ' Gives StampaTabella the template's page settings on every page.
            StampaTabella.DefaultPageSettings = DocumentoCampione.DefaultPageSettings

            Dim TestoN(35), TestoT(6), TestoFine(2) As TipoDatiStampa

            ' The body begins 180 below the top of the print area, leaving room for the report
            ' heading, and stops adding rows once it passes 100 above the bottom.
            Dim YIN As Integer = FoglioStampa.PosiYIn + 180
            Dim YFIN As Integer = FoglioStampa.PosiYFin - 100

            Dim TabellaStampa As DataTable = TabellaDati
            ' NumRecord is the full row count; the page loop ends when the body routine's cursor
            ' reaches it.
            Dim NumRecord As Integer = TabellaDati.Rows.Count

            Dim TestoIntestazione As String = "Punti Trasformazione "


            Dim AA As New Point(FoglioStampa.MargineSinistro, FoglioStampa.MargineSuperiore)
            Dim AltezzaStampa As Integer = FoglioStampa.AltezzaAreaStampa
            Dim LarghezzaStampa As Integer = FoglioStampa.LarghezzaAreaStampa
            Dim areaStampaTot As New Size(LarghezzaStampa, AltezzaStampa)
            Dim areaStampa As New Rectangle(AA, areaStampaTot)
            ' Frames the whole printable area and draws the rule under the heading band, 150 below
            ' the top margin, on every page.
            e.Graphics.DrawRectangle(Pens.Blue, areaStampa)
            Dim y_lineaSotto As Integer = FoglioStampa.MargineSuperiore + 150
            e.Graphics.DrawLine(Pens.Blue, FoglioStampa.MargineSinistro, y_lineaSotto, FoglioStampa.MargineSinistro + LarghezzaStampa, y_lineaSotto)

            '*******************************************************************************
            'Ciclo Pagine:
            '*******************************************************************************
            If NumPagCor = 1 Then
                ReDim TestoN(20)


                ' Page 1 gets the first-page heading and, unlike later pages, no page number.
                StampaInizioReportPaginaUNO(TestoIntestazione, "", e)
                Dim NumLinTesto As Integer

                NumLinTesto = CInt((TestoT(2).PosiY - TestoT(1).PosiY) / Altezza9)

                Dim YCor As Integer = YIN + 5


                Try
                    ' The body routine prints rows from IndiceCor and advances it through ByRef.
                    ' On False the Sub returns before HasMorePages is set, so it keeps its False
                    ' default and the job stops after this page.
                    If StampaCorpo_PuntiTrattamentoCor(TabellaStampa, IndiceCor, YIN, YFIN, e) = False Then Return

                Catch ex As Exception
                    ' An exception thrown out of the body is shown, and the cursor checks below
                    ' still run with whatever rows were printed.
                    ShowError()
                End Try

            ElseIf NumPagCor > 1 Then
                Try
                    ' Later pages use the follow-on heading and continue from the row where the
                    ' previous page stopped.
                    StampaInizioReportPaginaSucc(TestoIntestazione, "", e)
                    Try
                        If StampaCorpo_PuntiTrattamentoCor(TabellaStampa, IndiceCor, YIN, YFIN, e) = False Then Return
                    Catch ex As Exception
                        ShowError()
                    End Try
                    ' The page number sits 278 down and 160 across from the print origin, both
                    ' values converted by TrasformainCentPollici before use.
                    Dim YPAG As Integer = FoglioStampa.PosiYIn + TrasformainCentPollici(278)
                    Dim XPAG As Integer = FoglioStampa.PosiXIn + TrasformainCentPollici(160)
                    e.Graphics.DrawString("Pagina n." & NumPagCor, Font9B, Brushes.Black, XPAG, YPAG)
                Catch ex As Exception
                    MostraErrore(ex, "Pagina2")
                    ShowError()
                End Try
            End If

            ' Once the cursor has passed the last row, the job ends and the Static counters are
            ' reset, so a later print of this report starts again at page 1, row 0. Otherwise
            ' another page is requested. Example: 45 rows at 20 per page give three pages, holding
            ' rows 0 to 19, 20 to 39 and 40 to 44; the third page ends the job.
            If IndiceCor >= NumRecord Then
                e.HasMorePages = False
                NumPagCor = 1
                IndiceCor = 0
            Else
                NumPagCor += 1
                e.HasMorePages = True
            End If

        Catch ex As Exception
            MostraErrore(ex, "Stampa Tabella")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the points table from row IndiceCor onward: a heading row of 16 columns, then one line
    ''' per DataRow until the next line would start below YFIN. IndiceCor comes back pointing at the
    ''' first unprinted row. Whenever rows remain, each call prints at least one, because the room
    ''' check comes after each row, so the page loop always moves forward.
    ''' </summary>
    Friend Function StampaCorpo_PuntiTrattamentoCor(ByVal Tabella_Dati As DataTable, ByRef IndiceCor As Integer, ByVal YIN As Integer, ByVal YFIN As Integer, ByVal e As Printing.PrintPageEventArgs) As Boolean

        Try
            ' Body rows are CarHeight lines of Altezza8 tall. The heading uses a ratio of 4 so the
            ' longer column titles have room.
            Dim CarHeight As Single = 2
            Dim Altezza As Integer = Altezza8
            Dim LarghezzaRiga As Integer = FoglioStampa.BaseAreaStampa()
            Dim XIN As New Point(FoglioStampa.PosiXIn(), FoglioStampa.PosiYIn())
            Dim XFIN As Integer = FoglioStampa.PosiXFIn()
            YFIN = YFIN

            Dim TestoA(15) As String
            ' Column keys in print order, matched by position to NomiColonne, LarghColonne and
            ' DecimaliColonne. The key NN names no data column; in the loop below it triggers the
            ' transformation lookup instead.
            TestoA = New String() {"CodicePunto", "Etichetta", "EtichettaPuntoCollegato", "t_bs", "UR100", "x_1000", "h", "p_v", "p_vs", "v_s", "m_v", "t_ru", "t_sa", "Q_mkgh", "Q_vm3h", "NN"}
            Dim NomiColonne(15) As String
            'Facoltativo: utile per non copiare nella tabella elementi che non servono) 
            NomiColonne = New String() {"Cod. Punto", "Etichet..", "Etichet. Colleg.", "Temp. °C", "Umid. Relat.", "Titolo  g/kg",
                                        "Entalp.  kJ", "Press. Relat.  Pa", "Press. Sat.  Pa", "Vol. Spec. m3/kg",
                                        "Massa Vol. kg/m3", "Temp. Rug.  °C", "Temp. Sat. Ad.  °C",
                                        "Port. Mas.  kg/h ", "Port. Vol.  m3/h", "Trasformazione"}

            Dim LarghColonne(15) As Integer 'percentuale di occupazione della larghezza del documento
            Dim DecimaliColonne(15) As Integer

            ' Widths are in the units that TrasformainCentPollici converts from. The decimals give
            ' the rounding for Single values, with -1 on the text columns.
            LarghColonne = New Integer() {13, 13, 13, 13, 14, 14, 14, 14, 14, 14, 14, 14, 14, 14, 14, 55}
            DecimaliColonne = New Integer() {-1, -1, -1, 1, 1, 2, 2, 1, 1, 3, 3, 2, 2, 1, 1, -1}

            ' In landscape the long side of the sheet runs across, so the paper height serves as
            ' the width when centring the table.
            Dim WidthPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim HeightPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            If Stampa_Documento.DefaultPageSettings.Landscape = True Then
                WidthPaper = HeightPaper
            End If

            'Lunghezza Totale Colonne:
            Dim LarghezzaTOTCol As Integer = 0
            ' Converts each width in place and sums them. After this loop LarghColonne holds
            ' converted widths, which serve both for the cell boxes and for the column positions.
            For Cor As Integer = 0 To LarghColonne.Count - 1
                LarghColonne(Cor) = TrasformainCentPollici(LarghColonne(Cor))
                LarghezzaTOTCol += LarghColonne(Cor)
            Next

            ' Centres the table: half of the unused paper width becomes the left offset. Example:
            ' paper 1169 wide and columns totalling 1000 give 84.5, which CInt rounds to the even
            ' value 84.
            Dim LarghezzaVuota As Integer = CInt((WidthPaper - LarghezzaTOTCol) / 2)
            If LarghezzaVuota < 0 Then LarghezzaVuota = TrasformainCentPollici(LarghezzaVuota)

            'Calcolo Iniziale posizioni colonne     
            Dim PosiX() As Integer
            ' Running sum of widths, so each column starts where the previous one ends. With an
            ' offset of 84 and a first width of 50, column 1 starts at 134.
            ReDim PosiX(LarghColonne.Count)
            PosiX(0) = LarghezzaVuota
            For Cor As Integer = 1 To LarghColonne.Count - 1
                PosiX(Cor) = PosiX(Cor - 1) + LarghColonne(Cor - 1)
            Next


            Dim NumeroRiga As Integer = 1
            ' The heading row starts one line of Altezza below YIN.
            Dim PosiY As Integer = YIN + Altezza

            '*****************************************
            'Intestazione Colonne:
            '*****************************************
            Dim TestoN(16) As TipoDatiStampa
            ' One TipoDatiStampa value is reused for every cell. The loop rewrites text, width and
            ' x before each StampaTestoCor call, and fields that are not rewritten carry over.
            With TestoN(0)
                For Cor As Integer = 0 To NomiColonne.Count - 1
                    .Nome = "Nome"
                    .Testo = NomiColonne(Cor)
                    .Font = Font8
                    .Coloretesto = Brushes.Black
                    .PennaRettangolo = PennaCor
                    .PennaTesto = PennaCor
                    .ColoreRettangolo = Brushes.Black
                    .ColoraRettangolo = False
                    .DisegnaRettangolo = True
                    .RapportoAltezzaRiga = 4
                    .Larghezza = LarghColonne(Cor)
                    .LarghezzaF = LarghColonne(Cor)
                    .AllineamentoF = StringAlignment.Center
                    .AllineamentoCor = StringAlignment.Center
                    .PosiX = PosiX(Cor)
                    .PosiY = PosiY
                    StampaTestoCor(TestoN(0), e)
                Next
            End With

            ' Moves past the heading: one line, then Altezza times 2 times 1.5. If Altezza8 were
            ' 10, the first body row would sit 50 below YIN: 10 before the heading, 10 here, and
            ' 30 for the tall heading cells.
            PosiY = PosiY + Altezza
            PosiY = CInt(PosiY + Altezza * CarHeight * 1.5)
            NumeroRiga += 2
            '*****************************************
            'Corpo della Tabella:
            '*****************************************
            With TestoN(0)
                .Font = Font8
                .Coloretesto = Brushes.Black
                .PennaRettangolo = PennaCor
                .PennaTesto = PennaCor
                .ColoreRettangolo = Brushes.Black
                .ColoraRettangolo = False
                .DisegnaRettangolo = True
                .RapportoAltezzaRiga = CarHeight
            End With
            Dim IndiceNN(15) As Integer
            Dim AllineamentoColonna As StringAlignment = StringAlignment.Center

            'ciclo corpo tabella:    PER OGNI RIGA  
            '*******************************************************************************
            Do While IndiceCor < Tabella_Dati.Rows.Count

                ' Reads the row at the cursor. The loop ends when the cursor reaches the row
                ' count, so an empty table prints only the heading row.
                Dim RigaCor As DataRow = Tabella_Dati.Rows(IndiceCor)
                For NumeroColonna As Integer = 0 To NomiColonne.Count - 1   'PER OGNI CELLA ( testo )

                    ' Alignment resets to centred for each cell; only Integer values switch it to
                    ' right-aligned.
                    AllineamentoColonna = StringAlignment.Center

                    ' Each cell has its own Try with an empty Catch. A missing column or a failed
                    ' conversion leaves just that cell undrawn, while the rest of the row and the
                    ' row count go on.
                    Try
                        If (TestoA(NumeroColonna) <> "NN") Then

                            Dim ObjCampo As Object = RigaCor(TestoA(NumeroColonna))
                            ' Formats by the runtime type of the value. DBNull becomes a blank and
                            ' strings print as stored. Single is rounded to the column's decimals,
                            ' so 21.456 with 2 gives 21.46. Integer gets thousands separators.
                            ' Anything else is converted to Single and shown with two decimals.
                            If IsDBNull(ObjCampo) Then
                                TestoN(0).Testo = " "
                            ElseIf TypeOf ObjCampo Is String Then
                                TestoN(0).Testo = ObjCampo
                            ElseIf TypeOf ObjCampo Is Single Then
                                Dim Cifre As Integer = DecimaliColonne(NumeroColonna)
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                Conv = Math.Round(Conv, Cifre)
                                TestoN(0).Testo = Conv.ToString
                            ElseIf TypeOf ObjCampo Is Integer Then
                                TestoN(0).Testo = CInt(ObjCampo).ToString("N0")
                                AllineamentoColonna = StringAlignment.Far
                            Else
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                TestoN(0).Testo = Conv.ToString("N2")
                            End If

                            Select Case NumeroColonna
                                Case 0 To 2

                                Case Is > 2
                            End Select

                        Else
                            ' For the NN column, the row's transformation code is looked up by
                            ' primary key in DsCalcoli.TrasformazioneCor. A row with no match is
                            ' labelled as an ambient point; otherwise the transformation's
                            ' TracciaBreve is shown.
                            Dim CodTraf As String = RigaCor("CodiceTRasformazione")
                            Dim rr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(CodTraf)
                            If rr Is Nothing Then
                                TestoN(0).Testo = "  Punto Ambiente  "
                            Else
                                TestoN(0).Testo = rr("TracciaBreve")
                            End If

                        End If

                        ' Places the cell box at the column's x and the current line's y before
                        ' drawing.
                        TestoN(0).RapportoAltezzaRiga = CarHeight
                        TestoN(0).Larghezza = LarghColonne(NumeroColonna)
                        TestoN(0).LarghezzaF = LarghColonne(NumeroColonna)
                        TestoN(0).AllineamentoF = AllineamentoColonna
                        TestoN(0).AllineamentoCor = AllineamentoColonna
                        TestoN(0).PosiX = PosiX(NumeroColonna)
                        TestoN(0).PosiY = PosiY

                        StampaTestoCor(TestoN(0), e)           '************************************
                    Catch ex As Exception

                    End Try
                Next
                NumeroRiga += 1

                ' Advances the cursor before the room check, so a row that has just been drawn is
                ' not drawn again on the next page.
                IndiceCor += 1

                ' The next line is Altezza times CarHeight lower. Once it would fall below YFIN
                ' the loop stops, and the caller decides whether another page is needed.
                PosiY = CInt(PosiY + Altezza * CarHeight)
                If PosiY > YFIN Then
                    Exit Do
                End If
            Loop
            ' Also returns True when no rows remain; only an exception outside the per-cell Try
            ' gives False.
            Return True

        Catch ex As Exception
            MostraErrore(ex)
            Return False

        End Try

    End Function


    '***************************************************************************
    'STAMPA TABELLA TRASFORMAZIONI CORRENTI
    '***************************************************************************
    Private Sub StampaTrasformazioneCor_StampaPagina(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' These Static counters work the same way as in the treatment-points handler. IndiceCor is
        ' the row cursor of the non-mixing table and IndicePunti that of the points table; each
        ' body routine advances its own ByRef.
        Static NumPagCor As Integer = 1
        Static IndiceCor As Integer = 0
        Static IndicePunti As Integer = 0
        ' Each call draws one page of the transformation report. Page 1 carries the mixing table
        ' and the start of the other transformations. Middle pages carry the remaining rows and
        ' then the points. Page 10000 carries the chart image.
        Try

            StampaTabella.DefaultPageSettings = DocumentoCampione.DefaultPageSettings

            ' NumRecord is recomputed below from the filtered view, so this full count is
            ' overwritten.
            Dim TabellaStampa As DataTable = TabellaDati
            Dim NumRecord As Integer = TabellaDati.Rows.Count

            Dim TestoIntestazione As String = "Trasformazioni "


            Dim AA As New Point(FoglioStampa.MargineSinistro, FoglioStampa.MargineSuperiore)
            Dim AltezzaStampa As Integer = FoglioStampa.AltezzaAreaStampa
            Dim LarghezzaStampa As Integer = FoglioStampa.LarghezzaAreaStampa
            Dim areaStampaTot As New Size(LarghezzaStampa, AltezzaStampa)
            Dim areaStampa As New Rectangle(AA, areaStampaTot)
            e.Graphics.DrawRectangle(Pens.Blue, areaStampa)


            '*******************************************************************************
            'Ciclo Pagine:
            '*******************************************************************************
            Dim vista1 As New DataView(TabellaStampa)
            ' Every table page counts and prints only the rows that are not mixing ones; those are
            ' all in the mixing table of page 1.
            vista1.RowFilter = "CodiceTipoTrasformazione not like 'MISC'"
            NumRecord = vista1.Count
            ' On this report the tables start 16 text lines of Altezza9 below the top of the area
            ' and run to 20 above its bottom.
            Dim YIN As Integer = FoglioStampa.PosiYIn + Altezza9 * 16
            Dim YFIN As Integer = FoglioStampa.PosiYFin - 20

            If NumPagCor = 1 Then
                ' On page 1 the rule sits under the heading band at 15.7 lines of Altezza9; later
                ' pages use 11.
                Dim y_lineaSotto As Integer = FoglioStampa.MargineSuperiore + CInt(Altezza9 * 15.7)
                e.Graphics.DrawLine(Pens.Blue, FoglioStampa.MargineSinistro, y_lineaSotto, FoglioStampa.MargineSinistro + LarghezzaStampa, y_lineaSotto)

                StampaInizioReportPaginaUNO(TestoIntestazione, "", e) ' Stessa intestazione delle pagine successive: 

                Try
                    ' Switches the same view to the mixing rows alone and copies them to a table
                    ' for the mixing routine.
                    vista1.RowFilter = "CodiceTipoTrasformazione ='MISC'"

                    Dim TabMesc As DataTable = vista1.ToTable
                    Dim PosiyMesc As Integer = 0
                    ' IndiceMesc is local and starts at 0, so the mixing table is printed on page
                    ' 1 only, at x offset 20.
                    Dim IndiceMesc As Integer = 0
                    If TabMesc.Rows.Count > 0 Then
                        StampaTrasformazioneCor_Corpo_Mescolamanto(TabMesc, IndiceMesc, YIN, YFIN, e, PosiyMesc, 20)
                        ' PosiyMesc returns the y below the last mixing row, and the next table
                        ' starts one Altezza9 line lower. With no mixing rows, YIN stays as it
                        ' was.
                        YIN = PosiyMesc + 1 * Altezza9
                    End If
                Catch ex As Exception

                End Try


                Try
                    Dim IndiceRiga As Integer = 0
                    ' Clears the filter before setting the non-mixing one again; TabStampa then
                    ' holds only the non-mixing rows, in view order.
                    vista1.RowFilter = Nothing

                    vista1.RowFilter = "CodiceTipoTrasformazione not like 'MISC'"    'DISC,MISC
                    Dim TabStampa As DataTable = vista1.ToTable
                    NumRecord = TabStampa.Rows.Count
                    ' CaricaDatiTabellaPunti writes into _TabellaPuntiStampa, so CreaTabellaPUnti
                    ' has to run first. The points are loaded here, on page 1, also when the rows go
                    ' on to the next pages, which print the points after the last row.
                    CreaTabellaPUnti()
                    CaricaDatiTabellaPunti()
                    ' Prints the non-mixing rows from the Static IndiceCor at x offset 20.
                    ' IndiceRiga receives the y after the last printed row, not a row number.
                    If StampaTrasformazioneCor_StampaCorpo(TabStampa, IndiceCor, YIN, YFIN, e, IndiceRiga, 20) = False Then
                        Return
                    End If

                    If IndiceCor >= NumRecord Then
                        ' The points start two Altezza9 lines below the last transformation row,
                        ' and only when all the rows fit on page 1.
                        YIN = IndiceRiga + 2 * Altezza9
                        ' Points that do not fit go on to the next pages. 75 is the x offset, and
                        ' -1 discards the final y.
                        StampaTrasformazioneCor_StampaPunti(_TabellaPuntiStampa, IndicePunti, YIN, YFIN, e, -1, 75)
                    End If

                    ' The footer is drawn on each table page after the tables.
                    StampaNotaBene(e)

                    'Numero pagina:                    
                    Dim YPAG As Integer = FoglioStampa.PosiYFin - TrasformainCentPollici(5)
                    ' The page number sits at the lower right, 5 above the bottom and 20 in from
                    ' the right edge of the area, both values converted.
                    Dim XPAG As Integer = FoglioStampa.PosiXFIn - TrasformainCentPollici(20)
                    e.Graphics.DrawString("Pagina n." & NumPagCor, Font8, Brushes.Black, XPAG, YPAG)

                Catch ex As Exception
                    ShowError()
                End Try


            ElseIf NumPagCor > 1 And NumPagCor < 10000 Then

                ' Follow-on pages have a shorter heading, so the rule is at 11 lines of Altezza9,
                ' while YIN keeps the value computed above.
                Dim y_lineaSotto As Integer = FoglioStampa.MargineSuperiore + CInt(Altezza9 * 11)
                e.Graphics.DrawLine(Pens.Blue, FoglioStampa.MargineSinistro, y_lineaSotto, FoglioStampa.MargineSinistro + LarghezzaStampa, y_lineaSotto)

                Try


                    StampaInizioReportPaginaSucc(TestoIntestazione, "", e)

                    Try
                        ' Once every row is printed, the page goes on with the points table. For the
                        ' rows both optional arguments are -1. The final y is not needed here, and a
                        ' negative converted x offset centres the table.
                        If If(IndiceCor >= NumRecord, StampaTrasformazioneCor_StampaPunti(_TabellaPuntiStampa, IndicePunti, YIN, YFIN, e, -1, 75), StampaTrasformazioneCor_StampaCorpo(vista1.ToTable, IndiceCor, YIN, YFIN, e, -1, -1)) = False Then
                            ' A False from either routine ends the job after this page, with the
                            ' footer drawn, because HasMorePages keeps its False default.
                            StampaNotaBene(e)
                            Return
                        End If

                    Catch ex As Exception
                        ShowError()

                    End Try

                    StampaNotaBene(e)

                    'Numero pagina:

                    Dim YPAG As Integer = FoglioStampa.PosiYFin - TrasformainCentPollici(5)
                    Dim XPAG As Integer = FoglioStampa.PosiXFIn - TrasformainCentPollici(20)
                    e.Graphics.DrawString("Pagina n." & NumPagCor, Font8, Brushes.Black, XPAG, YPAG)
                Catch ex As Exception
                    MostraErrore(ex, "Pagina2")
                    ShowError()
                End Try

            ElseIf NumPagCor = 10000 Then

                Dim y_lineaSotto As Integer = FoglioStampa.MargineSuperiore + CInt(Altezza9 * 11)
                e.Graphics.DrawLine(Pens.Blue, FoglioStampa.MargineSinistro, y_lineaSotto, FoglioStampa.MargineSinistro + LarghezzaStampa, y_lineaSotto)
                Try

                    StampaInizioReportPaginaSucc(TestoIntestazione, "", e)

                    ' Copies the chart control's current client area, at its on-screen size, into
                    ' a bitmap with DrawToBitmap, so the printed chart is whatever the form shows
                    ' at print time.
                    Dim objBitmap As New System.Drawing.Bitmap(FrmGrafico.Grafico.ClientSize.Width, FrmGrafico.Grafico.ClientSize.Height)
                    FrmGrafico.Grafico.DrawToBitmap(objBitmap, New System.Drawing.Rectangle(0, 0, FrmGrafico.Grafico.ClientSize.Width, FrmGrafico.Grafico.ClientSize.Height))


                    Dim PBox As New PictureBox
                    PBox.Image = objBitmap
                    Dim ProporzioneGrafico As Single = DatiLimitiDiagramma.RapportoB_H
                    Dim Dimy As Integer = 580

                    ' Height is fixed at 580 and the width follows the diagram's ratio. Example: a
                    ' RapportoB_H of 1.5 gives a box 870 by 580, with its top left corner at 150,
                    ' 190.
                    Dim Dimx As Integer = CInt(Dimy * ProporzioneGrafico)
                    Dim rect As New Rectangle(150, 190, Dimx, Dimy)
                    ' DrawImage stretches the bitmap into rect, so the on-screen size affects only
                    ' sharpness, not the printed size.
                    e.Graphics.DrawImage(objBitmap, rect)

                Catch ex As Exception

                End Try

            End If

            ' Page 10000 marks the chart page, which always comes last, after every row and point.
            ' Finishing it ends the job and resets the Static counters, so the next print starts
            ' again from page 1 and row 0.
            If IndiceCor >= NumRecord And NumPagCor = 10000 Then    ' Istogramma
                e.HasMorePages = False
                NumPagCor = 1
                IndiceCor = 0
                IndicePunti = 0
            ElseIf IndiceCor >= NumRecord And IndicePunti >= _TabellaPuntiStampa.Rows.Count And NumPagCor < 10000 Then
                NumPagCor = 10000
                e.HasMorePages = True
            Else
                ' Rows or points remain, so the next page continues them.
                NumPagCor += 1
                e.HasMorePages = True
            End If

        Catch ex As Exception
            MostraErrore(ex, "Stampa Tabella")
        End Try
    End Sub


    ''' <summary>
    ''' Draws the non-mixing transformation table, 13 columns, from row IndiceCor onward, in the
    ''' same way as the treatment-points body. It also returns through _PosiyCor the y just below
    ''' the last printed row, so the caller can place the points table under it. _PosixCor is a left
    ''' offset before conversion.
    ''' </summary>
    Friend Function StampaTrasformazioneCor_StampaCorpo(ByVal Tabella_Dati As DataTable, ByRef IndiceCor As Integer, ByVal YIN As Integer, ByVal YFIN As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByRef _PosiyCor As Integer = -1, Optional ByRef _PosixCor As Integer = -1) As Boolean
        Try

            Dim CarHeight As Single = 2
            Dim Altezza As Integer = Altezza8
            Dim LarghezzaRiga As Integer = FoglioStampa.BaseAreaStampa()
            Dim XIN As New Point(FoglioStampa.PosiXIn(), FoglioStampa.PosiYIn())
            Dim XFIN As Integer = FoglioStampa.PosiXFIn()
            YFIN = YFIN

            Dim TestoA(12) As String
            ' Column keys in print order; the headings, widths and decimals below are matched to
            ' them by position.
            TestoA = New String() {"TracciaBreve", "CodiceTrasformazione", "C_PuntoIn_Etich", "C_PuntoFin_Etich",
                                   "PotSens", "PotLat", "PotTot", "FatTer",
                                   "D_T", "D_h", "d_x1000", "Q_mkgh", "Q_vm3h"}
            Dim NomiColonne(12) As String
            'Facoltativo: utile per non copiare nella tabella elementi che non servono) 

            NomiColonne = New String() {"Trasformazione", "Cod. Trasf.", "Etichet.
Punto
In", "Etichet.
Punto
Fin", "Potenza
 Sensib.
 kW", "Potenza
 Latente
kW", "Potenza
Totale
kW", "Fattore
Termico",
                        "∆T

°C", "∆H 

kJ/kg", "∆x

g/kg", "Portata
Massica
kg/h ", "Portata
Volum.
m³/h"}

            Dim LarghColonne(12) As Integer 'percentuale di occupazione della larghezza del documento
            Dim DecimaliColonne(12) As Integer

            ' The first column, for TracciaBreve, is the widest; d_x1000 is the only numeric
            ' column rounded to three decimals.
            LarghColonne = New Integer() {55, 13, 13, 13, 13, 15, 15, 15, 15, 15, 15, 15, 15}
            DecimaliColonne = New Integer() {-1, -1, -1, -1, 2, 2, 2, 2, 2, 2, 3, 2, 2}

            Dim WidthPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim HeightPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            If Stampa_Documento.DefaultPageSettings.Landscape = True Then
                WidthPaper = HeightPaper
            End If

            'Lunghezza Totale Colonne:
            Dim LarghezzaTOTCol As Integer = 0
            For Cor As Integer = 0 To LarghColonne.Count - 1
                LarghColonne(Cor) = TrasformainCentPollici(LarghColonne(Cor))
                LarghezzaTOTCol += LarghColonne(Cor)
            Next
            ' Converts the caller's offset first and falls back to centring only when the
            ' converted value is negative. So 20 places the table at a fixed left position, while
            ' a negative converted offset centres it.
            Dim LarghezzaVuota As Integer = TrasformainCentPollici(_PosixCor)
            If LarghezzaVuota < 0 Then LarghezzaVuota = CInt((WidthPaper - LarghezzaTOTCol) / 2)

            'Calcolo Iniziale posizioni colonne     
            Dim PosiX() As Integer
            ReDim PosiX(LarghColonne.Count)
            PosiX(0) = LarghezzaVuota
            For Cor As Integer = 1 To LarghColonne.Count - 1
                PosiX(Cor) = PosiX(Cor - 1) + LarghColonne(Cor - 1)
            Next


            Dim NumeroRiga As Integer = 1
            Dim PosiY As Integer = YIN + Altezza

            '*****************************************
            'Intestazione Colonne:
            '*****************************************
            Dim TestoN(16) As TipoDatiStampa
            With TestoN(0)
                For Cor As Integer = 0 To NomiColonne.Count - 1
                    .Nome = "Nome"
                    .Testo = NomiColonne(Cor)
                    .Font = Font8
                    .Coloretesto = Brushes.Black
                    .PennaRettangolo = PennaCor
                    .PennaTesto = PennaCor
                    .ColoreRettangolo = Brushes.Black
                    .ColoraRettangolo = False
                    .DisegnaRettangolo = True
                    .RapportoAltezzaRiga = 4
                    .Larghezza = LarghColonne(Cor)
                    .LarghezzaF = LarghColonne(Cor)
                    .AllineamentoF = StringAlignment.Center
                    .AllineamentoCor = StringAlignment.Center
                    .PosiX = PosiX(Cor)
                    .PosiY = PosiY
                    StampaTestoCor(TestoN(0), e)
                Next
            End With

            PosiY = PosiY + Altezza
            ' Same heading gap as the treatment-points body: four Altezza steps in all between YIN
            ' and the first body row.
            PosiY = CInt(PosiY + Altezza * CarHeight * 1.5)
            NumeroRiga += 2
            '*****************************************
            'Corpo della Tabella:
            '*****************************************
            With TestoN(0)
                .Font = Font8
                .Coloretesto = Brushes.Black
                .PennaRettangolo = PennaCor
                .PennaTesto = PennaCor
                .ColoreRettangolo = Brushes.Black
                .ColoraRettangolo = False
                .DisegnaRettangolo = True
                .RapportoAltezzaRiga = CarHeight
            End With
            Dim AllineamentoColonna As StringAlignment = StringAlignment.Center

            'ciclo corpo tabella:    PER OGNI RIGA   
            '*******************************************************************************
            Do While IndiceCor < Tabella_Dati.Rows.Count

                Dim RigaCor As DataRow = Tabella_Dati.Rows(IndiceCor)
                For NumeroColonna As Integer = 0 To NomiColonne.Count - 1   'PER OGNI CELLA (testo)

                    AllineamentoColonna = StringAlignment.Center

                    Try
                        If (TestoA(NumeroColonna) <> "NN") Then

                            ' Formatting matches the treatment-points body; for example, a Single
                            ' of 5.678 in a two-decimal column prints as 5.68.
                            Dim ObjCampo As Object = RigaCor(TestoA(NumeroColonna))
                            If IsDBNull(ObjCampo) Then
                                TestoN(0).Testo = " "
                            ElseIf TypeOf ObjCampo Is String Then
                                TestoN(0).Testo = ObjCampo
                            ElseIf TypeOf ObjCampo Is Single Then
                                Dim Cifre As Integer = DecimaliColonne(NumeroColonna)
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                Conv = Math.Round(Conv, Cifre)
                                TestoN(0).Testo = Conv.ToString
                            ElseIf TypeOf ObjCampo Is Integer Then
                                TestoN(0).Testo = CInt(ObjCampo).ToString("N0")
                                AllineamentoColonna = StringAlignment.Far
                            Else
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                TestoN(0).Testo = Conv.ToString("N2")
                            End If

                            Select Case NumeroColonna
                                Case 0 To 2

                                Case Is > 2
                            End Select

                        Else
                            Dim CodTraf As String = RigaCor("CodiceTRasformazione")
                            Dim rr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(CodTraf)
                            If rr Is Nothing Then
                                TestoN(0).Testo = "  Punto Ambiente  "
                            Else
                                TestoN(0).Testo = rr("TracciaBreve")
                            End If

                        End If

                        TestoN(0).RapportoAltezzaRiga = CarHeight
                        TestoN(0).Larghezza = LarghColonne(NumeroColonna)
                        TestoN(0).LarghezzaF = LarghColonne(NumeroColonna)
                        TestoN(0).AllineamentoF = AllineamentoColonna
                        TestoN(0).AllineamentoCor = AllineamentoColonna
                        TestoN(0).PosiX = PosiX(NumeroColonna)
                        TestoN(0).PosiY = PosiY

                        StampaTestoCor(TestoN(0), e)           '************************************
                    Catch ex As Exception

                    End Try
                Next

                NumeroRiga += 1

                ' The cursor advance and the room check mirror the other bodies, so the caller's
                ' Static IndiceCor resumes at the first row not printed.
                IndiceCor += 1

                PosiY = CInt(PosiY + Altezza * CarHeight)
                If PosiY > YFIN Then
                    Exit Do
                End If
            Loop
            ' Reports the y where the next row would have gone; page 1 uses it to start the points
            ' table below.
            _PosiyCor = PosiY
            Return True
        Catch ex As Exception
            MostraErrore(ex)
            Return False

        End Try
        '************************************************
    End Function

    ''' <summary>
    ''' Draws the mixing table: for each mixing transformation, its trace and code, then the label,
    ''' mass flow and volume flow of three points. Page 1 calls it with a local cursor starting at
    ''' 0, and _PosiyCor returns the y below the last row so the next table can start under it.
    ''' </summary>
    Friend Function StampaTrasformazioneCor_Corpo_Mescolamanto(ByVal Tabella_Dati As DataTable, ByRef IndiceCor As Integer, ByVal YIN As Integer, ByVal YFIN As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByRef _PosiyCor As Integer = -1, Optional ByRef _PosixCor As Integer = -1) As Boolean
        Try

            Dim CarHeight As Single = 2
            Dim Altezza As Integer = Altezza8
            Dim LarghezzaRiga As Integer = FoglioStampa.BaseAreaStampa()
            Dim XIN As New Point(FoglioStampa.PosiXIn(), FoglioStampa.PosiYIn())
            Dim XFIN As Integer = FoglioStampa.PosiXFIn()
            YFIN = YFIN

            Dim TestoA(11) As String
            ' Three groups of label, mass flow and volume flow, one group per point, after the
            ' trace and the code.
            TestoA = New String() {"TracciaBreve", "CodiceTrasformazione",
                                    "C_PuntoIn_Etich", "C_PuntoIn_Q_mkgh", "C_PuntoIn_Q_vm3h",
                                    "C_PuntoFin_Etich", "C_PuntoFin_Q_mkgh", "C_PuntoFin_Q_vm3h",
                                    "C_Punto3_Etich", "C_Punto3_Q_mkgh", "C_Punto3_Q_vm3h"}
            Dim NomiColonne(11) As String
            'Facoltativo: utile per non copiare nella tabella elementi che non servono) 
            NomiColonne = New String() {"Trasformazione", "Cod. Trasf.", "Etichet.
P1
 ", "Port. Mas.
P1
kg/h", "Port. Vol.
P1
m³/h",
                                         "Etichet.
P2
 ", "Port. Mas.
P2
kg/h", "Port. Vol.
P2
m³/h",
                                         "Etichet.
P3
 ", "Port. Mas.
ME
kg/h", "Port. Vol.
ME
m³/h"}

            Dim LarghColonne(11) As Integer 'percentuale di occupazione della larghezza del documento
            Dim DecimaliColonne(11) As Integer

            ' Label columns are 13 wide and flow columns 15; the first column, 55 wide, holds the
            ' trace.
            LarghColonne = New Integer() {55, 13, 13, 15, 15, 13, 15, 15, 13, 15, 15}
            DecimaliColonne = New Integer() {-1, -1, -1, 2, 2, 2, 2, 2, 2, 2, 2}

            Dim WidthPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim HeightPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            If Stampa_Documento.DefaultPageSettings.Landscape = True Then
                WidthPaper = HeightPaper
            End If

            'Lunghezza Totale Colonne:
            Dim LarghezzaTOTCol As Integer = 0
            For Cor As Integer = 0 To LarghColonne.Count - 1
                LarghColonne(Cor) = TrasformainCentPollici(LarghColonne(Cor))
                LarghezzaTOTCol += LarghColonne(Cor)
            Next
            Dim LarghezzaVuota As Integer = TrasformainCentPollici(_PosixCor)
            If LarghezzaVuota < 0 Then LarghezzaVuota = CInt((WidthPaper - LarghezzaTOTCol) / 2)

            'Calcolo Iniziale posizioni colonne     
            Dim PosiX() As Integer
            ReDim PosiX(LarghColonne.Count)
            PosiX(0) = LarghezzaVuota
            For Cor As Integer = 1 To LarghColonne.Count - 1
                PosiX(Cor) = PosiX(Cor - 1) + LarghColonne(Cor - 1)
            Next


            Dim NumeroRiga As Integer = 1
            Dim PosiY As Integer = YIN + Altezza

            '*****************************************
            'Intestazione Colonne:
            '*****************************************
            Dim TestoN(12) As TipoDatiStampa
            ' Heading drawing and body style setup each sit in their own Try with an empty Catch,
            ' so a failure there still lets the rows print.
            Try
                With TestoN(0)
                    For Cor As Integer = 0 To NomiColonne.Count - 1
                        .Nome = "Nome"
                        .Testo = NomiColonne(Cor)
                        .Font = Font8
                        .Coloretesto = Brushes.Black
                        .PennaRettangolo = PennaCor
                        .PennaTesto = PennaCor
                        .ColoreRettangolo = Brushes.Black
                        .ColoraRettangolo = False
                        .DisegnaRettangolo = True
                        .RapportoAltezzaRiga = 4
                        .Larghezza = LarghColonne(Cor)
                        .LarghezzaF = LarghColonne(Cor)
                        .AllineamentoF = StringAlignment.Center
                        .AllineamentoCor = StringAlignment.Center
                        .PosiX = PosiX(Cor)
                        .PosiY = PosiY
                        StampaTestoCor(TestoN(0), e)
                    Next
                End With
            Catch ex As Exception

            End Try

            PosiY = PosiY + Altezza
            PosiY = CInt(PosiY + Altezza * CarHeight * 1.5)
            NumeroRiga += 2
            '*****************************************
            'Corpo della Tabella:
            '*****************************************
            Try
                With TestoN(0)
                    .Font = Font8
                    .Coloretesto = Brushes.Black
                    .PennaRettangolo = PennaCor
                    .PennaTesto = PennaCor
                    .ColoreRettangolo = Brushes.Black
                    .ColoraRettangolo = False
                    .DisegnaRettangolo = True
                    .RapportoAltezzaRiga = CarHeight
                End With
            Catch ex As Exception

            End Try

            Dim AllineamentoColonna As StringAlignment = StringAlignment.Center

            'ciclo corpo tabella:    PER OGNI RIGA   
            '*******************************************************************************
            Do While IndiceCor < Tabella_Dati.Rows.Count

                Dim RigaCor As DataRow = Tabella_Dati.Rows(IndiceCor)
                For NumeroColonna As Integer = 0 To NomiColonne.Count - 1   'PER OGNI CELLA (testo)

                    AllineamentoColonna = StringAlignment.Center

                    Try
                        If (TestoA(NumeroColonna) <> "NN") Then

                            ' Values are formatted by runtime type, as in the other bodies; flow
                            ' columns round a Single to two decimals.
                            Dim ObjCampo As Object = RigaCor(TestoA(NumeroColonna))
                            If IsDBNull(ObjCampo) Then
                                TestoN(0).Testo = " "
                            ElseIf TypeOf ObjCampo Is String Then
                                TestoN(0).Testo = ObjCampo
                            ElseIf TypeOf ObjCampo Is Single Then
                                Dim Cifre As Integer = DecimaliColonne(NumeroColonna)
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                Conv = Math.Round(Conv, Cifre)
                                TestoN(0).Testo = Conv.ToString
                            ElseIf TypeOf ObjCampo Is Integer Then
                                TestoN(0).Testo = CInt(ObjCampo).ToString("N0")
                                AllineamentoColonna = StringAlignment.Far
                            Else
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                TestoN(0).Testo = Conv.ToString("N2")
                            End If

                            Select Case NumeroColonna
                                Case 0 To 2

                                Case Is > 2
                            End Select

                        Else
                            Dim CodTraf As String = RigaCor("CodiceTRasformazione")
                            Dim rr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(CodTraf)
                            If rr Is Nothing Then
                                TestoN(0).Testo = "  Punto Ambiente  "
                            Else
                                TestoN(0).Testo = rr("TracciaBreve")
                            End If

                        End If

                        TestoN(0).RapportoAltezzaRiga = CarHeight
                        TestoN(0).Larghezza = LarghColonne(NumeroColonna)
                        TestoN(0).LarghezzaF = LarghColonne(NumeroColonna)
                        TestoN(0).AllineamentoF = AllineamentoColonna
                        TestoN(0).AllineamentoCor = AllineamentoColonna
                        TestoN(0).PosiX = PosiX(NumeroColonna)
                        TestoN(0).PosiY = PosiY

                        StampaTestoCor(TestoN(0), e)           '************************************
                    Catch ex As Exception

                    End Try
                Next
                NumeroRiga += 1

                IndiceCor += 1

                ' Same row step and room check as the other bodies; the cursor is local to the
                ' caller, so rows past YFIN are not printed on a later page.
                PosiY = CInt(PosiY + Altezza * CarHeight)
                If PosiY > YFIN Then
                    Exit Do
                End If
            Loop
            ' Gives page 1 the y below the last mixing row, where the transformation table then
            ' starts.
            _PosiyCor = PosiY
            Return True
        Catch ex As Exception
            MostraErrore(ex)
            Return False

        End Try
        '************************************************
    End Function

    ''' <summary>
    ''' Draws the points table from _TabellaPuntiStampa, nine columns from CodicePunto to volume
    ''' flow, starting at row IndiceCor. Page 1 reaches it only when every transformation row fitted
    ''' there; later pages reach it once the rows are done. IndicePunti then carries across pages,
    ''' as IndiceCor does for rows.
    ''' </summary>
    Friend Function StampaTrasformazioneCor_StampaPunti(ByVal Tabella_Dati As DataTable, ByRef IndiceCor As Integer, ByVal YIN As Integer, ByVal YFIN As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByRef _PosiyCor As Integer = -1, Optional ByRef _PosixCor As Integer = -1) As Boolean
        Try
            Dim CarHeight As Single = 2
            Dim Altezza As Integer = Altezza8
            Dim LarghezzaRiga As Integer = FoglioStampa.BaseAreaStampa()
            Dim XIN As New Point(FoglioStampa.PosiXIn(), FoglioStampa.PosiYIn())
            Dim XFIN As Integer = FoglioStampa.PosiXFIn()
            YFIN = YFIN

            'Voci da Stampare:
            Dim TestoA(8) As String
            ' Keys match the columns that CaricaDatiTabellaPunti copies into each point row.
            TestoA = New String() {"CodicePunto", "EtichettaStampa", "t_bs", "UR100", "x_1000", "h",
                       "v_s", "Q_mkgh", "Q_vm3h"}
            Dim NomiColonne(8) As String
            'Facoltativo: utile per non copiare nella tabella elementi che non servono) 
            NomiColonne = New String() {"Cod. Punto", "Etichethetta", "Temp. °C", "Umid. Relat.", "Titolo  g/kg",
                                        "Entalp.  kJ", "Vol. Spec. m3/kg",
                                        "Port. Mas.  kg/h ", "Port. Vol.  m³/h"}

            Dim LarghColonne(8) As Integer 'percentuale di occupazione della larghezza del documento
            Dim DecimaliColonne(11) As Integer

            LarghColonne = New Integer() {13, 13, 13, 13, 13, 14, 14, 14, 14}
            DecimaliColonne = New Integer() {-1, -1, 2, 2, 2, 2, 2, 2, 2, 3, 2, 2}

            Dim WidthPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim HeightPaper As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            If Stampa_Documento.DefaultPageSettings.Landscape = True Then
                WidthPaper = HeightPaper
            End If

            'Lunghezza Totale Colonne:
            Dim LarghezzaTOTCol As Integer = 0
            For Cor As Integer = 0 To LarghColonne.Count - 1
                LarghColonne(Cor) = TrasformainCentPollici(LarghColonne(Cor))
                LarghezzaTOTCol += LarghColonne(Cor)
            Next
            ' Both callers pass 75, so the table sits at a fixed offset; only a negative converted
            ' value would centre it.
            Dim LarghezzaVuota As Integer = TrasformainCentPollici(_PosixCor)
            If LarghezzaVuota < 0 Then LarghezzaVuota = CInt((WidthPaper - LarghezzaTOTCol) / 2)

            'Calcolo Iniziale posizioni colonne     
            Dim PosiX() As Integer
            ReDim PosiX(LarghColonne.Count)
            PosiX(0) = LarghezzaVuota
            For Cor As Integer = 1 To LarghColonne.Count - 1
                PosiX(Cor) = PosiX(Cor - 1) + LarghColonne(Cor - 1)
            Next


            Dim NumeroRiga As Integer = 1
            ' The heading starts one Altezza line below YIN, which page 1 sets two Altezza9 lines
            ' under the last transformation row.
            Dim PosiY As Integer = YIN + Altezza

            '*****************************************
            'Intestazione Colonne:
            '*****************************************
            Dim TestoN(12) As TipoDatiStampa
            With TestoN(0)
                For Cor As Integer = 0 To NomiColonne.Count - 1
                    .Nome = "Nome"
                    .Testo = NomiColonne(Cor)
                    .Font = Font8
                    .Coloretesto = Brushes.Black
                    .PennaRettangolo = PennaCor
                    .PennaTesto = PennaCor
                    .ColoreRettangolo = Brushes.Black
                    .ColoraRettangolo = False
                    .DisegnaRettangolo = True
                    .RapportoAltezzaRiga = 4
                    .Larghezza = LarghColonne(Cor)
                    .LarghezzaF = LarghColonne(Cor)
                    .AllineamentoF = StringAlignment.Center
                    .AllineamentoCor = StringAlignment.Center
                    .PosiX = PosiX(Cor)
                    .PosiY = PosiY
                    StampaTestoCor(TestoN(0), e)
                Next
            End With

            PosiY = PosiY + Altezza
            PosiY = CInt(PosiY + Altezza * CarHeight * 1.5)
            NumeroRiga += 2
            '*****************************************
            'Corpo della Tabella:
            '*****************************************
            With TestoN(0)
                .Font = Font8
                .Coloretesto = Brushes.Black
                .PennaRettangolo = PennaCor
                .PennaTesto = PennaCor
                .ColoreRettangolo = Brushes.Black
                .ColoraRettangolo = False
                .DisegnaRettangolo = True
                .RapportoAltezzaRiga = CarHeight
            End With
            Dim AllineamentoColonna As StringAlignment = StringAlignment.Center

            'ciclo corpo tabella:    PER OGNI RIGA   
            '*******************************************************************************
            Do While IndiceCor < Tabella_Dati.Rows.Count

                Dim RigaCor As DataRow = Tabella_Dati.Rows(IndiceCor)
                For NumeroColonna As Integer = 0 To NomiColonne.Count - 1   'PER OGNI CELLA (testo)

                    AllineamentoColonna = StringAlignment.Center

                    Try
                        If (TestoA(NumeroColonna) <> "NN") Then

                            ' A column missing from _TabellaPuntiStampa throws here, and the empty
                            ' Catch leaves that cell blank.
                            Dim ObjCampo As Object = RigaCor(TestoA(NumeroColonna))
                            If IsDBNull(ObjCampo) Then
                                TestoN(0).Testo = " "
                            ElseIf TypeOf ObjCampo Is String Then
                                TestoN(0).Testo = ObjCampo
                            ElseIf TypeOf ObjCampo Is Single Then
                                Dim Cifre As Integer = DecimaliColonne(NumeroColonna)
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                Conv = Math.Round(Conv, Cifre)
                                TestoN(0).Testo = Conv.ToString
                            ElseIf TypeOf ObjCampo Is Integer Then
                                TestoN(0).Testo = CInt(ObjCampo).ToString("N0")
                                AllineamentoColonna = StringAlignment.Far
                            Else
                                Dim Conv As Single = RigaCor(TestoA(NumeroColonna))
                                TestoN(0).Testo = Conv.ToString("N2")
                            End If

                            Select Case NumeroColonna
                                Case 0 To 2

                                Case Is > 2
                            End Select

                        Else
                            Dim CodTraf As String = RigaCor("CodiceTRasformazione")
                            Dim rr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(CodTraf)
                            If rr Is Nothing Then
                                TestoN(0).Testo = "  Punto Ambiente  "
                            Else
                                TestoN(0).Testo = rr("TracciaBreve")
                            End If

                        End If

                        TestoN(0).RapportoAltezzaRiga = CarHeight
                        TestoN(0).Larghezza = LarghColonne(NumeroColonna)
                        TestoN(0).LarghezzaF = LarghColonne(NumeroColonna)
                        TestoN(0).AllineamentoF = AllineamentoColonna
                        TestoN(0).AllineamentoCor = AllineamentoColonna
                        TestoN(0).PosiX = PosiX(NumeroColonna)
                        TestoN(0).PosiY = PosiY

                        StampaTestoCor(TestoN(0), e)           '************************************
                    Catch ex As Exception

                    End Try
                Next
                NumeroRiga += 1

                IndiceCor += 1

                PosiY = CInt(PosiY + Altezza * CarHeight)
                ' As in the other bodies, the row that crosses YFIN has already been drawn and the
                ' cursor already points past it.
                If PosiY > YFIN Then
                    Exit Do
                End If
            Loop
            _PosiyCor = PosiY
            Return True
        Catch ex As Exception
            MostraErrore(ex)
            Return False

        End Try
        '************************************************
    End Function

    ''' <summary>
    ''' Draws a footer line just under the printable area: a fixed credit text at the left, the
    ''' print date near the right, and a web address in blue starting at the centre. One
    ''' TipoDatiStampa value is reused, so each piece keeps the settings of the one before unless it
    ''' changes them; the address switches back to Font6 and turns blue.
    ''' </summary>
    Private Sub StampaNotaBene(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '****************************************************************************
        'Nota Bene in basso a sinistra:
        Dim objtestoN As TipoDatiStampa
        With objtestoN
            .Nome = "Nome"
            .Testo = "Programma Diagramma Psicrometrico - Prof. Mario Rossi - Solo per uso Didattico"
            .Font = Font6
            .Coloretesto = Brushes.Black
            .PennaRettangolo = PennaCor
            .PennaTesto = PennaCor
            .ColoreRettangolo = Brushes.Black
            .ColoraRettangolo = False
            .DisegnaRettangolo = False
            .RapportoAltezzaRiga = 1.8
            .Larghezza = 600
            .LarghezzaF = 600
            .AllineamentoF = StringAlignment.Near
            .AllineamentoCor = StringAlignment.Near
            .PosiX = FoglioStampa.PosiXIn
            ' PosiYFin + 2 places the footer just below the bottom edge of the area, beneath the
            ' YFIN limit that the tables stop at.
            .PosiY = FoglioStampa.PosiYFin + 2
            StampaTestoCor(objtestoN, e)

            .Nome = "Nome"
            .Larghezza = 70
            .LarghezzaF = 70
            .Testo = "Data Stampa:"
            .DisegnaRettangolo = False
            ' The label and the date sit 31 and 15 in from the right edge, both values converted.
            ' The date is today's, in the short date format of the current culture.
            .PosiX = FoglioStampa.PosiXFIn - TrasformainCentPollici(31)
            StampaTestoCor(objtestoN, e)

            .Nome = "Nome"
            .Larghezza = 70
            .LarghezzaF = 70
            .Font = Font6B
            .Testo = Today.ToShortDateString
            .PosiX = FoglioStampa.PosiXFIn - TrasformainCentPollici(15)

            StampaTestoCor(objtestoN, e)


            .Nome = "Nome"
            .Larghezza = 80
            .LarghezzaF = 80
            .Font = Font6
            .Coloretesto = Brushes.Blue
            .Testo = "www.autore-esempio.example"
            ' x is the midpoint between the left and right edges, so the 80-wide box starts at the
            ' centre rather than being centred on it.
            .PosiX = CInt((FoglioStampa.PosiXIn + FoglioStampa.PosiXFIn) / 2)

            StampaTestoCor(objtestoN, e)

        End With
        '****************************************************************************
    End Sub

    ''' <summary>
    ''' Fills _TabellaPuntiStampa with the points used by the rows of TabellaDati, mixing rows
    ''' included. For each row, the in, final and third point codes are looked up by primary key in
    ''' TabellaPunti, and the printed columns are copied into a new row. It must run after
    ''' CreaTabellaPUnti.
    ''' </summary>
    Private Sub CaricaDatiTabellaPunti()
        For Each RiC As DataRow In TabellaDati.Rows
            Dim Eti_in As String = RiC("C_PuntoIn_Etich")
            Dim Eti_fIn As String = RiC("C_PuntoFin_Etich")
            Dim Eti_3 As String = RiC("C_Punto3_Etich")
            Dim Coddi_pu(0 To 3) As String
            Coddi_pu(1) = RiC("CodicePuntoIn")
            Coddi_pu(2) = RiC("CodicePuntoFin")
            Coddi_pu(3) = RiC("CodicePunto3")

            For Ind As Integer = 1 To 3
                ' Rows.Find needs a primary key on TabellaPunti. An unmatched code gives Nothing,
                ' and reading C1 then throws inside the Try, so that point is reported and not
                ' added.
                Dim C1 As DataRow = TabellaPunti.Rows.Find(Coddi_pu(Ind))
                Try
                    ' Only the nine columns that the points table prints are copied.
                    Dim Punto As DataRow = _TabellaPuntiStampa.NewRow()
                    Punto("CodicePunto") = C1("CodicePunto")
                    Punto("EtichettaStampa") = C1("EtichettaStampa")
                    Punto("t_bs") = C1("t_bs")
                    Punto("h") = C1("h")
                    Punto("x_1000") = C1("x_1000")
                    Punto("UR100") = C1("UR100")
                    Punto("v_s") = C1("v_s")
                    Punto("Q_mkgh") = C1("Q_mkgh")
                    Punto("Q_vm3h") = C1("Q_vm3h")
                    ' A ConstraintException from Add, raised when the row breaks a key already
                    ' present in the print table, is ignored. If that table has a key on the
                    ' point, a point shared by several transformations is listed once. Other
                    ' errors are shown.
                    _TabellaPuntiStampa.Rows.Add(Punto)
                Catch ex As System.Data.ConstraintException
                Catch ex As Exception
                    MostraErrore(ex, "Calcola Valori Punto")
                End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds the print table through CreaTabellaPuntiStampa; page 1 runs it just before
    ''' CaricaDatiTabellaPunti.
    ''' </summary>
    Private Sub CreaTabellaPUnti()
        CreaTabellaPuntiStampa(_TabellaPuntiStampa)
    End Sub

End Class
