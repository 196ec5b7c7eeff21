' Lays out printed report pages and drives printing of the psychrometric chart. Each drawing
' method fills a TipoDatiStampa record field by field and hands it, with the PrintPageEventArgs
' from a PrintPage handler, to StampaTestoCor, so values set for one text carry into the next
' until overwritten. StampaInizioReportPaginaUNO draws a title, an explanation line and, when a
' current zone exists, the project block through StampaDatiProgetto, which uses StampaDatoNUmerico
' for each labelled value. StampaInizioReportPaginaSucc draws the same title with only project and
' zone names, and Stampa_NotaBene draws a footer anchored to the bottom of the printable area.
' StampaDiagramma configures the StampaGrafico document and shows page setup and a preview, and
' StampaGrafico_StampaPagina renders the chart for it.
Imports System.Drawing.Printing
Imports DiagrammaPsicrometrico.VbStampaFunzioni

''' <summary>
''' Shared fonts, pens and PrintDocument objects live here so every layout method draws with the
''' same styles, and project data is read from CAV_ProgettoCor at the moment each page is drawn.
''' </summary>
Public Class ClsStampa_DatiGenerali
    Friend StampaEffettuata As Boolean = False
    ''' <summary>
    ''' Marks a missing number: StampaDatoNUmerico prints the value only when it is strictly greater
    ''' than this, so -2000 or anything lower leaves the value cell blank while description, symbol
    ''' and unit still print.
    ''' </summary>
    Friend ValoreErrato As Integer = -2000
    Friend DatoErrore As String = ""
    Friend DataErrata As Date = Nothing
    Friend GrigliaDati As DataGridView
    Friend TabellaDati As New DataTable
    Friend TabellaPunti As DataTable

    ''' <summary>
    ''' Both header methods read this document's DefaultPageSettings (paper size and Landscape) to
    ''' work out the sheet width, so orientation must be set here before they run.
    ''' </summary>
    Friend Stampa_Documento As New PrintDocument
    Friend StampaTabella As New PrintDocument
    Friend frmAnteprima As New ClsPrintPreviewDialogSelectPrinter
    Friend frmAnteprimaRic As New PrintPreviewDialog
    Friend C_tabella As New ClsTabelle
    ''' <summary>
    ''' Captures whatever CAV_ProgettoCor holds when the instance is created; the drawing methods
    ''' below read CAV_ProgettoCor itself instead.
    ''' </summary>
    Friend DatiAnagrafe As ClsProgetto = CAV_ProgettoCor
    Friend FlagStampaDiretta As Boolean = False

    Friend Font6 As New Font("Arial", 6, FontStyle.Regular)
    Friend Font6B As New Font("Arial", 6, FontStyle.Bold)

    Friend Font7 As New Font("Arial", 7, FontStyle.Regular)
    Friend Font7B As New Font("Arial", 7, FontStyle.Bold)

    Friend Font8 As New Font("Arial", 8, FontStyle.Regular)

    Friend Font9 As New Font("Arial", 9, FontStyle.Regular)
    Friend Font9B As New Font("Arial", 9, FontStyle.Bold)
    Friend Font9I As New Font("Arial", 9, FontStyle.Italic)
    Private Font9BI As New Font("Arial", 9, FontStyle.Bold Or FontStyle.Italic)

    Private Font12 As New Font("Arial", 12, FontStyle.Regular)
    Private Font12B As New Font("Arial", 12, FontStyle.Bold)
    Private Font12BI As New Font("Arial", 12, FontStyle.Bold Or FontStyle.Italic)

    Friend Font14 As New Font("Arial", 14, FontStyle.Regular)
    Friend Font14I As New Font("Arial", 14, FontStyle.Italic)
    Friend Font14BI As New Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic)

    ''' <summary>
    ''' Shared 0.05-wide pen used for text and boxes in the headers and the project block;
    ''' Stampa_NotaBene declares its own thinner pen of the same name.
    ''' </summary>
    Friend PennaCor As New Pen(Color.Black, 0.05)
    ''' <summary>
    ''' Heights are taken once from the fonts above when the instance is created; Altezza9 is the
    ''' line pitch used for the header and the project data rows.
    ''' </summary>
    Friend Altezza7 As Integer = Font7.Height
    Friend Altezza8 As Integer = Font8.Height
    Friend Altezza9 As Integer = Font9.Height
    Private Altezza12 As Integer = Font12.Height
    ''' <summary>
    ''' Configured and previewed by StampaDiagramma, which attaches StampaGrafico_StampaPagina to
    ''' its PrintPage event.
    ''' </summary>
    Private StampaGrafico As New PrintDocument

    ''' <summary>
    ''' Draws the first-page header: a filled title box holding Testo01, an italic line holding
    ''' Testo02 below it, then the project block when the current project has a zone. Returns True
    ''' when drawing completes and False after an exception has been reported through MostraErrore.
    ''' </summary>
    Friend Function StampaInizioReportPaginaUNO(ByVal Testo01 As String, ByVal Testo02 As String, ByRef e As Printing.PrintPageEventArgs) As Boolean
        Try
            ' Calcolo della dimensione dell'area stampa e 
            ' delle coordinate di inizio


            Dim LargezzaStampa As Integer = VbStampaFunzioni.FoglioStampa.LarghezzaAreaStampa
            Dim AltezzaStampa As Integer = VbStampaFunzioni.FoglioStampa.AltezzaAreaStampa
            ' PaperSize is given in portrait terms, so in landscape width and height are swapped;
            ' an A4 sheet of 827 by 1169 becomes 1169 wide, which widens the title box and the
            ' table.
            Dim LarghezzaIntero As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim AltezzaIntero As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            Dim FlagOrizzontale As Boolean = Stampa_Documento.DefaultPageSettings.Landscape
            If FlagOrizzontale = True Then
                LarghezzaIntero = Stampa_Documento.DefaultPageSettings.PaperSize.Height
                AltezzaIntero = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            End If
            '
            With Stampa_Documento.DefaultPageSettings
                Dim LarghezzaFoglio As Integer = LarghezzaIntero
                Dim LarghezzaTabella As Integer = LarghezzaFoglio - TrasformainCentPollici(20)
                ' The table is TrasformainCentPollici(20) narrower than the sheet and centred, so
                ' the left margin is half that amount; if the conversion gave 79 the margin would
                ' be CInt(39.5) = 40, since CInt rounds halves to the even integer.
                Dim XMargineSx As Integer = CInt((LarghezzaFoglio - LarghezzaTabella) / 2)
                Dim PosiXIniCor As Integer = XMargineSx
                Dim PosiXFinCor As Integer = XMargineSx + LarghezzaTabella
                Dim PosiYIniCor As Integer = VbStampaFunzioni.FoglioStampa.MargineSuperiore
                ' The title's top is placed TrasformainCentPollici(40) below
                ' FoglioStampa.MargineSuperiore, less 10.
                Dim PosiYTesto001 As Integer = PosiYIniCor - 10 + TrasformainCentPollici(40)
                Dim PosiIniCor As New Point(PosiXIniCor, PosiYIniCor)
                'Parametri cella
                Dim MargineRiga As Integer = 6
                Dim AltezzaPrimaRiga As Integer = 18
                ' AltezzaRiga works out to 18 − 6 = 12 and is passed to StampaDatiProgetto as its
                ' row count, where it sizes the Y position array to indices 0 through 12.
                Dim AltezzaRiga As Integer = AltezzaPrimaRiga - MargineRiga
                Dim AltezzaTesto As Integer = Altezza9
                Dim TotasColOrizz As Integer = 1 'numero totale delle colonne in orizzontale

                Dim LarghezzaColonna As Single = LargezzaStampa / TotasColOrizz
                Dim AltezzaColonna As Single = AltezzaStampa / TotasColOrizz
                Dim NumeroColCor As Integer = 1
                ' Column X positions are offsets from the table's left edge;
                ' StampaInizioReportPaginaSucc and StampaDatiProgetto rebuild the same offsets, so
                ' changing a column means changing it in all three places.
                Dim N_POSI_X As Integer() = New Integer(10) {} 'Dimensionamento x il vettore celle posizioni X (colonne)
                Dim NinizioPosiX As Integer = PosiXIniCor
                N_POSI_X(0) = NinizioPosiX
                Dim PosiXCol1 As Integer = NinizioPosiX + TrasformainCentPollici(2)
                N_POSI_X(1) = PosiXCol1
                Dim PosiXCol2 As Integer = NinizioPosiX + TrasformainCentPollici(20)
                N_POSI_X(2) = PosiXCol2
                Dim PosiXCol3 As Integer = NinizioPosiX + TrasformainCentPollici(50)
                N_POSI_X(3) = PosiXCol3
                Dim PosiXCol4 As Integer = NinizioPosiX + TrasformainCentPollici(100)
                N_POSI_X(4) = PosiXCol4
                Dim PosiXCol5 As Integer = NinizioPosiX + TrasformainCentPollici(120)
                N_POSI_X(5) = PosiXCol5
                Dim PosiXCol6 As Integer = NinizioPosiX + TrasformainCentPollici(140)
                N_POSI_X(6) = PosiXCol6
                Dim PosiXCol7 As Integer = NinizioPosiX + TrasformainCentPollici(150)
                N_POSI_X(7) = PosiXCol7
                Dim PosiXCol8 As Integer = NinizioPosiX + TrasformainCentPollici(160)
                N_POSI_X(8) = PosiXCol8

                Try

                    'Stampa intestazione 
                    Dim Dati_Stampa As TipoDatiStampa


                    ' Starting from Nothing means any field not set below keeps its default when
                    ' StampaTestoCor reads it.
                    Dati_Stampa = Nothing
                    Dim PosiYT_T As Integer = PosiYTesto001
                    With Dati_Stampa
                        .Nome = "Comunicazione"
                        .Testo = Testo01
                        .Font = Font14BI
                        .PosiX = PosiXIniCor
                        .PosiY = PosiYT_T
                        .PennaRettangolo = PennaCor
                        .PennaTesto = PennaCor
                        ' The title box is 1.1 times the 14-point font height, with
                        ' RapportoAltezzaRiga 2 set for this item only.
                        .Altezza = CInt(Font14BI.Height * 1.1)
                        .AltezzaF = CInt(Font14BI.Height * 1.1)
                        .LarghezzaF = LarghezzaTabella
                        .Larghezza = LarghezzaTabella
                        .DisegnaRettangolo = True
                        .ColoraRettangolo = True
                        .ColoreRettangolo = Brushes.Bisque
                        .Coloretesto = Brushes.Black
                        ' StringAlignment.Far pushes the title to the right end of the full-width
                        ' box for left-to-right text.
                        .AllineamentoCor = StringAlignment.Far
                        .RapportoAltezzaRiga = 2
                        StampaTestoCor(Dati_Stampa, e)
                    End With

                    ' The explanation line is moved down 1.3 Altezza9 from the title's top; with
                    ' Altezza9 = 14 that is CInt(18.2) = 18.
                    PosiYT_T = CInt(PosiYT_T + 1.3 * AltezzaTesto)
                    ' Only the listed fields change, so this line keeps the title's pens, Altezza,
                    ' AltezzaF and full table width.
                    With Dati_Stampa
                        .Nome = "EtiSpiegazione"
                        .Testo = Testo02
                        .PosiX = PosiXIniCor
                        .PosiY = PosiYT_T
                        .Font = Font9I
                        .AllineamentoCor = StringAlignment.Near
                        .ColoraRettangolo = False
                        .DisegnaRettangolo = False
                        .RapportoAltezzaRiga = 1
                        StampaTestoCor(Dati_Stampa, e)
                    End With

                    ' The project block reads many ZonaCor members, so it is skipped without a
                    ' current zone; the title and explanation still print and the method returns
                    ' True.
                    If CAV_ProgettoCor.ZonaCor IsNot Nothing Then
                        ' PosiYT_T is the explanation line's Y, from which the block measures its
                        ' rows, and Altezza9 is the pitch between them.
                        StampaDatiProgetto(PosiXIniCor, AltezzaRiga, AltezzaTesto, PosiYT_T, e)
                    End If

                Catch ex As Exception
                    MostraErrore(ex, "Stampa Inizio Pagina 1 " & ex.StackTrace, "")
                    Return False
                End Try


            End With
            Return True
        Catch ex As Exception
            ' Failures while reading page geometry land here; both handlers report through
            ' MostraErrore with the stack trace and return False.
            MostraErrore(ex, "Stampa Inizio Pagina 1 " & ex.StackTrace, "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Draws the header for later pages: the same title box and explanation line as the first page,
    ''' then only the project description and zone name rows, without the environment and zone
    ''' figures. Testo01 is declared ByRef but only read.
    ''' </summary>
    Friend Function StampaInizioReportPaginaSucc(ByRef Testo01 As String, ByVal Testo02 As String, ByRef e As Printing.PrintPageEventArgs) As Boolean
        Try
            ' Calcolo della dimensione dell'area stampa e 
            ' delle coordinate di inizio


            Dim LargezzaStampa As Integer = VbStampaFunzioni.FoglioStampa.LarghezzaAreaStampa
            Dim AltezzaStampa As Integer = VbStampaFunzioni.FoglioStampa.AltezzaAreaStampa
            Dim LarghezzaIntero As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            Dim AltezzaIntero As Integer = Stampa_Documento.DefaultPageSettings.PaperSize.Height
            Dim FlagOrizzontale As Boolean = Stampa_Documento.DefaultPageSettings.Landscape
            If FlagOrizzontale = True Then
                LarghezzaIntero = Stampa_Documento.DefaultPageSettings.PaperSize.Height
                AltezzaIntero = Stampa_Documento.DefaultPageSettings.PaperSize.Width
            End If
            '
            With Stampa_Documento.DefaultPageSettings
                Dim LarghezzaFoglio As Integer = LarghezzaIntero
                Dim LarghezzaTabella As Integer = LarghezzaFoglio - TrasformainCentPollici(20)
                Dim XMargineSx As Integer = CInt((LarghezzaFoglio - LarghezzaTabella) / 2)
                Dim PosiXIniCor As Integer = XMargineSx
                Dim PosiXFinCor As Integer = XMargineSx + LarghezzaTabella
                Dim PosiYIniCor As Integer = VbStampaFunzioni.FoglioStampa.MargineSuperiore
                Dim PosiYTesto001 As Integer = PosiYIniCor - 10 + TrasformainCentPollici(40)
                Dim PosiIniCor As New Point(PosiXIniCor, PosiYIniCor)
                'Parametri cella
                Dim MargineRiga As Integer = 6
                Dim AltezzaPrimaRiga As Integer = 18
                Dim AltezzaRiga As Integer = AltezzaPrimaRiga - MargineRiga
                Dim AltezzaTesto As Integer = Altezza9
                Dim TotasColOrizz As Integer = 1 'numero totale delle colonne in orizzontale

                Dim LarghezzaColonna As Single = LargezzaStampa / TotasColOrizz
                Dim AltezzaColonna As Single = AltezzaStampa / TotasColOrizz
                Dim NumeroColCor As Integer = 1
                Dim N_POSI_X As Integer() = New Integer(10) {} 'Dimensionamento x il vettore celle posizioni X (colonne)
                Dim NinizioPosiX As Integer = PosiXIniCor
                N_POSI_X(0) = NinizioPosiX
                Dim PosiXCol1 As Integer = NinizioPosiX + TrasformainCentPollici(2)
                N_POSI_X(1) = PosiXCol1
                Dim PosiXCol2 As Integer = NinizioPosiX + TrasformainCentPollici(20)
                N_POSI_X(2) = PosiXCol2
                Dim PosiXCol3 As Integer = NinizioPosiX + TrasformainCentPollici(50)
                N_POSI_X(3) = PosiXCol3
                Dim PosiXCol4 As Integer = NinizioPosiX + TrasformainCentPollici(100)
                N_POSI_X(4) = PosiXCol4
                Dim PosiXCol5 As Integer = NinizioPosiX + TrasformainCentPollici(120)
                N_POSI_X(5) = PosiXCol5
                Dim PosiXCol6 As Integer = NinizioPosiX + TrasformainCentPollici(140)
                N_POSI_X(6) = PosiXCol6
                Dim PosiXCol7 As Integer = NinizioPosiX + TrasformainCentPollici(150)
                N_POSI_X(7) = PosiXCol7
                Dim PosiXCol8 As Integer = NinizioPosiX + TrasformainCentPollici(160)
                N_POSI_X(8) = PosiXCol8

                Try

                    'Stampa intestazione 
                    Dim Dati_Stampa As TipoDatiStampa


                    Dati_Stampa = Nothing
                    Dim PosiYT_T As Integer = PosiYTesto001
                    With Dati_Stampa
                        .Nome = "Comunicazione"
                        .Testo = Testo01
                        .Font = Font14BI
                        ' N_POSI_X(0) equals PosiXIniCor, so the title lines up with the
                        ' first-page title.
                        .PosiX = N_POSI_X(0)
                        .PosiY = PosiYT_T
                        .PennaRettangolo = PennaCor
                        .PennaTesto = PennaCor
                        .Altezza = CInt(Font14BI.Height * 1.1)
                        .AltezzaF = CInt(Font14BI.Height * 1.1)
                        .LarghezzaF = LarghezzaTabella
                        .Larghezza = LarghezzaTabella
                        .DisegnaRettangolo = True
                        .ColoraRettangolo = True
                        .ColoreRettangolo = Brushes.Bisque
                        .Coloretesto = Brushes.Black
                        .AllineamentoCor = StringAlignment.Far
                        .RapportoAltezzaRiga = 2
                        StampaTestoCor(Dati_Stampa, e)
                    End With

                    PosiYT_T = CInt(PosiYT_T + 1.3 * AltezzaTesto)
                    With Dati_Stampa
                        .Nome = "EtiSpiegazione"
                        .Testo = Testo02
                        .PosiX = N_POSI_X(0)
                        .PosiY = PosiYT_T
                        .Font = Font9I
                        .AllineamentoCor = StringAlignment.Near
                        .ColoraRettangolo = False
                        .DisegnaRettangolo = False
                        .RapportoAltezzaRiga = 1
                        StampaTestoCor(Dati_Stampa, e)
                    End With

                    'Stampa intestazione in altro
                    With Dati_Stampa
                        ' Rows are 1.2 Altezza9 apart and PosiY(1) sits two steps below the
                        ' explanation line, while StampaDatiProgetto puts its first row one step
                        ' below; with Altezza9 = 14 that is 34 here against 17 on the first page.
                        Dim RestoAltezzaTesto As Single = 1.2
                        Dim PosiY(5) As Integer
                        NumeroColCor = 1
                        Dim PosiY0 As Integer = CInt(PosiYT_T + AltezzaTesto * RestoAltezzaTesto)
                        NumeroColCor = 1
                        PosiY(1) = CInt(PosiY0 + AltezzaTesto * RestoAltezzaTesto)
                        PosiY(2) = CInt(PosiY(1) + AltezzaTesto * RestoAltezzaTesto)
                        ' Row 3 gets a gap 1.4 times larger, as in StampaDatiProgetto, but only
                        ' rows 1 and 2 are printed here.
                        PosiY(3) = CInt(PosiY(2) + 1.4 * AltezzaTesto * RestoAltezzaTesto)
                        PosiY(4) = CInt(PosiY(3) + AltezzaTesto * RestoAltezzaTesto)
                        PosiY(5) = CInt(PosiY(4) + AltezzaTesto * RestoAltezzaTesto)
                        Try
                            ' These settings hold for the four texts below; between them only
                            ' text, position, width and Nome change.
                            .Nome = "NN"
                            .Font = Font9
                            .Altezza = CInt(Font9B.Height * 1.1)
                            .AltezzaF = CInt(Font9B.Height * 1.1)
                            .PennaRettangolo = PennaCor
                            .PennaTesto = PennaCor
                            .ColoreRettangolo = Brushes.Bisque
                            .Coloretesto = Brushes.Black
                            NumeroColCor = 1
                            .Testo = "Progetto"
                            .PosiX = N_POSI_X(1)
                            .PosiY = PosiY(NumeroColCor)
                            .DisegnaRettangolo = False
                            .LarghezzaF = TrasformainCentPollici(25)
                            .Larghezza = TrasformainCentPollici(25)
                            .AllineamentoF = StringAlignment.Near
                            StampaTestoCor(Dati_Stampa, e)

                            .Nome = "Descrizione"
                            .Testo = CAV_ProgettoCor.DescrizioneBreve
                            .LarghezzaF = TrasformainCentPollici(60)
                            .Larghezza = TrasformainCentPollici(60)
                            ' The description starts 5 converted units right of column 2 and is 60
                            ' wide, leaving the 25-wide label at column 1 room before it.
                            .PosiX = N_POSI_X(2) + TrasformainCentPollici(5)
                            .PosiY = PosiY(NumeroColCor)
                            StampaTestoCor(Dati_Stampa, e)

                            '
                            NumeroColCor = 2
                            .Testo = "Zona"
                            .PosiX = N_POSI_X(1)
                            .PosiY = PosiY(NumeroColCor)
                            .DisegnaRettangolo = False
                            .LarghezzaF = TrasformainCentPollici(25)
                            .Larghezza = TrasformainCentPollici(25)
                            StampaTestoCor(Dati_Stampa, e)

                            .Nome = "Zona"
                            ' If CAV_ProgettoCor.ZonaCor is Nothing this access throws; the inner
                            ' handler reports it, the project row already drawn stays on the page
                            ' and the method still returns True.
                            .Testo = CAV_ProgettoCor.ZonaCor.Descrizione
                            .PosiX = N_POSI_X(2) + TrasformainCentPollici(5)
                            .LarghezzaF = TrasformainCentPollici(60)
                            .Larghezza = TrasformainCentPollici(60)
                            StampaTestoCor(Dati_Stampa, e)

                        Catch ex As Exception
                            MostraErrore(ex, "Stampa Intestazione Pagina uno", "")
                        End Try


                    End With
                Catch ex As Exception
                    MostraErrore(ex, "Stampa Inizio Pagina 1 " & ex.StackTrace, "")
                    Return False
                End Try


            End With
            Return True
        Catch ex As Exception
            MostraErrore(ex, "Stampa Inizio Pagina 1 " & ex.StackTrace, "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Draws a footer just above FoglioStampa.PosiYFin: a separator as wide as BaseAreaStampa, then
    ''' three italic note lines with a Data label and today's date on the first. It is measured
    ''' upward from the bottom, so header layout does not affect it. It always returns True and
    ''' catches no exceptions itself.
    ''' </summary>
    Public Function Stampa_NotaBene(ByRef e As Printing.PrintPageEventArgs) As Boolean
        Dim F As New Font("Arial", 9, FontStyle.Regular)
        Dim FCor As New Font("Arial", 9, FontStyle.Italic)


        ' This local pen hides the PennaCor field and is disposed at the end, leaving the shared
        ' field untouched.
        Dim PennaCor As New Pen(Color.Black, 0.02)
        Dim PosiXCor As Integer = VbStampaFunzioni.FoglioStampa.MargineSinistro()
        Dim PosiYCor As Integer = VbStampaFunzioni.FoglioStampa.PosiYFin()
        Dim AltezzaCor As Integer = F.Height

        ' The block starts four F heights above PosiYFin; with PosiYFin = 1000 and a height of 14
        ' the separator is at 944, the note rows at 951, 965 and 979, and the last row ends at
        ' 993, still above 1000.
        Dim PosiY As Integer = PosiYCor - 4 * AltezzaCor
        Dim NR As Integer = 1
        ' This first item has no text and asks for a rectangle spanning BaseAreaStampa drawn with
        ' the 0.02 pen.
        Dim Dati_Stampa As New TipoDatiStampa With { _
            .Nome = "Linea", _
            .Testo = "", _
            .PosiX = PosiXCor, _
            .PosiY = PosiY, _
            .PennaRettangolo = PennaCor, _
            .ColoreRettangolo = Brushes.Black, _
            .LarghezzaF = VbStampaFunzioni.FoglioStampa.BaseAreaStampa, _
            .Larghezza = VbStampaFunzioni.FoglioStampa.BaseAreaStampa, _
            .DisegnaRettangolo = True, _
            .RapportoAltezzaRiga = -1, _
            .AllineamentoF = StringAlignment.Center _
        }
        StampaTestoCor(Dati_Stampa, e)
        ' Text starts half a line below the separator so the first note does not touch it.
        PosiY = CInt(PosiY + 0.5 * AltezzaCor)

        NR = NR + 1
        Dati_Stampa.Nome = "Testo01"
        Dati_Stampa.Testo = "I risultati sono solo indicativi"
        Dati_Stampa.Font = FCor
        Dati_Stampa.PennaRettangolo = PennaCor
        Dati_Stampa.PosiX = PosiXCor
        Dati_Stampa.PosiY = PosiY
        Dati_Stampa.LarghezzaF = TrasformainCentPollici(130)
        Dati_Stampa.Larghezza = TrasformainCentPollici(130)
        Dati_Stampa.DisegnaRettangolo = False
        Dati_Stampa.ColoraRettangolo = False
        Dati_Stampa.ColoreRettangolo = Brushes.Black
        Dati_Stampa.Coloretesto = Brushes.Black
        Dati_Stampa.AllineamentoF = StringAlignment.Near
        Dati_Stampa.RapportoAltezzaRiga = 1
        StampaTestoCor(Dati_Stampa, e)

        NR = NR + 1
        ' The Data label at offset 150 and the date at 165 share the first note's Y, placing them
        ' right of the 130-wide note on the same row.
        Dati_Stampa.Nome = "Data"
        Dati_Stampa.Testo = "Data"
        Dati_Stampa.Font = F
        Dati_Stampa.PosiX = PosiXCor + TrasformainCentPollici(150)
        Dati_Stampa.PosiY = PosiY
        Dati_Stampa.LarghezzaF = TrasformainCentPollici(15)
        Dati_Stampa.Larghezza = TrasformainCentPollici(15)
        Dati_Stampa.DisegnaRettangolo = False
        Dati_Stampa.ColoraRettangolo = False
        Dati_Stampa.ColoreRettangolo = Brushes.Black
        Dati_Stampa.Coloretesto = Brushes.Black
        Dati_Stampa.AllineamentoF = StringAlignment.Center
        Dati_Stampa.RapportoAltezzaRiga = 1
        Dati_Stampa.PennaRettangolo = PennaCor
        StampaTestoCor(Dati_Stampa, e)
        '
        NR = NR + 1
        Dati_Stampa.Nome = "Data"
        ' The date is formatted by the current culture's short date pattern at the moment the page
        ' is drawn.
        Dati_Stampa.Testo = System.DateTime.Now.ToShortDateString
        Dati_Stampa.Font = FCor
        Dati_Stampa.PosiX = PosiXCor + TrasformainCentPollici(165)
        Dati_Stampa.PosiY = PosiY
        Dati_Stampa.LarghezzaF = TrasformainCentPollici(20)
        Dati_Stampa.Larghezza = TrasformainCentPollici(20)
        Dati_Stampa.DisegnaRettangolo = False
        Dati_Stampa.ColoraRettangolo = False
        Dati_Stampa.ColoreRettangolo = Brushes.Black
        Dati_Stampa.Coloretesto = Brushes.Black
        Dati_Stampa.AllineamentoF = StringAlignment.Near
        Dati_Stampa.RapportoAltezzaRiga = 1
        StampaTestoCor(Dati_Stampa, e)
        '
        PosiY = CInt(PosiY + AltezzaCor)
        NR = NR + 1
        Dati_Stampa.Nome = "Testo02"
        Dati_Stampa.Testo = "I calcoli sono stati effettuati con la normativa in vigore a fine 2012"
        Dati_Stampa.Font = FCor
        Dati_Stampa.PosiX = PosiXCor
        Dati_Stampa.PosiY = PosiY
        Dati_Stampa.LarghezzaF = TrasformainCentPollici(130)
        Dati_Stampa.Larghezza = TrasformainCentPollici(130)
        Dati_Stampa.DisegnaRettangolo = False
        Dati_Stampa.ColoraRettangolo = False
        Dati_Stampa.ColoreRettangolo = Brushes.Black
        Dati_Stampa.Coloretesto = Brushes.Black
        Dati_Stampa.AllineamentoF = StringAlignment.Near
        Dati_Stampa.RapportoAltezzaRiga = 1
        StampaTestoCor(Dati_Stampa, e)
        '
        PosiY = CInt(PosiY + AltezzaCor)
        NR = NR + 1
        Dati_Stampa.Nome = "Testo03"
        Dati_Stampa.Testo = "Eventuali variazioni della stessa possono rendere i dati del tutto errati"
        Dati_Stampa.Font = FCor
        Dati_Stampa.PosiX = PosiXCor
        Dati_Stampa.PosiY = PosiY
        Dati_Stampa.LarghezzaF = TrasformainCentPollici(130)
        Dati_Stampa.Larghezza = TrasformainCentPollici(130)
        Dati_Stampa.DisegnaRettangolo = False
        Dati_Stampa.ColoraRettangolo = False
        Dati_Stampa.ColoreRettangolo = Brushes.Black
        Dati_Stampa.Coloretesto = Brushes.Black
        Dati_Stampa.AllineamentoF = StringAlignment.Near
        Dati_Stampa.RapportoAltezzaRiga = 1
        StampaTestoCor(Dati_Stampa, e)
        ' Only the local font and pen are disposed; the shared fields stay usable for later pages.
        F.Dispose()
        FCor.Dispose()
        PennaCor.Dispose()
        Return True

    End Function
    ''' <summary>
    ''' Draws the first-page data block: on the left the project and zone names, then interior and
    ''' exterior temperature and relative humidity under two headings; on the right the zone's heat
    ''' loads, thermal factor, flows, volume and air changes. _NumeroRighe sizes the Y array and
    ''' must be at least 10, because indices up to 10 are filled before any handler; with less, the
    ''' exception reaches the caller's handler. Each of the three sections has its own handler, so a
    ''' failure in one is reported and the next still prints.
    ''' </summary>
    Private Sub StampaDatiProgetto(_PosiXIn As Integer, _NumeroRighe As Integer, _AltezzaCor As Integer, _PosiYCor As Integer, ByRef e As PrintPageEventArgs)
        'Costruzione delle colonne
        'Calcolo delle posizioni in X delle colonne
        Dim N_POSI_X(10) As Integer
        N_POSI_X(0) = _PosiXIn
        Dim PosiXCol1 As Integer = _PosiXIn + TrasformainCentPollici(2)
        N_POSI_X(1) = PosiXCol1
        Dim PosiXCol2 As Integer = _PosiXIn + TrasformainCentPollici(20)
        N_POSI_X(2) = PosiXCol2
        Dim PosiXCol3 As Integer = _PosiXIn + TrasformainCentPollici(50)
        N_POSI_X(3) = PosiXCol3
        Dim PosiXCol4 As Integer = _PosiXIn + TrasformainCentPollici(100)
        N_POSI_X(4) = PosiXCol4
        Dim PosiXCol5 As Integer = _PosiXIn + TrasformainCentPollici(120)
        N_POSI_X(5) = PosiXCol5
        Dim PosiXCol6 As Integer = _PosiXIn + TrasformainCentPollici(140)
        N_POSI_X(6) = PosiXCol6
        Dim PosiXCol7 As Integer = _PosiXIn + TrasformainCentPollici(150)
        N_POSI_X(7) = PosiXCol7
        Dim PosiXCol8 As Integer = _PosiXIn + TrasformainCentPollici(160)
        N_POSI_X(8) = PosiXCol8
        'Calcolo delle posizioni in Y delle righe
        Dim Y0 As Integer = _PosiYCor
        Dim N_POSI_Y(_NumeroRighe) As Integer
        ' Rows step by 1.2 _AltezzaCor with a 1.4 larger gap before row 3; with _PosiYCor = 100
        ' and _AltezzaCor = 14 rows 1 to 3 fall at 117, 134 and CInt(157.52) = 158.
        N_POSI_Y(1) = CInt(_PosiYCor + _AltezzaCor * 1.2)
        N_POSI_Y(2) = CInt(N_POSI_Y(1) + _AltezzaCor * 1.2)
        N_POSI_Y(3) = CInt(N_POSI_Y(2) + 1.4 * _AltezzaCor * 1.2)
        N_POSI_Y(4) = CInt(N_POSI_Y(3) + _AltezzaCor * 1.2)
        N_POSI_Y(5) = CInt(N_POSI_Y(4) + _AltezzaCor * 1.2)
        ' Row 6 gets a 1.2 larger gap to separate the exterior heading from the interior rows
        ' above it.
        N_POSI_Y(6) = CInt(N_POSI_Y(5) + 1.2 * _AltezzaCor * 1.2)
        N_POSI_Y(7) = CInt(N_POSI_Y(6) + _AltezzaCor * 1.2)
        N_POSI_Y(8) = CInt(N_POSI_Y(7) + _AltezzaCor * 1.2)
        N_POSI_Y(9) = CInt(N_POSI_Y(8) + _AltezzaCor * 1.2)
        N_POSI_Y(10) = CInt(N_POSI_Y(9) + _AltezzaCor * 1.2)

        ''Stampa intestazione 
        Dim NumeroColCor As Integer = 1
        ' One record is reused throughout, so font, pens and DisegnaRettangolo set in the first
        ' section carry into the headings and numeric rows, since StampaDatoNUmerico changes only
        ' text, position and widths.
        Dim Dati_Stampa As New TipoDatiStampa
        Try
            With Dati_Stampa
                .Nome = "NN"
                .Font = Font9
                .Altezza = CInt(Font9B.Height * 1.1)
                .AltezzaF = CInt(Font9B.Height * 1.1)
                .PennaRettangolo = PennaCor
                .PennaTesto = PennaCor
                .ColoreRettangolo = Brushes.Bisque
                .Coloretesto = Brushes.Black
                'Prima colonna
                NumeroColCor = 1
                .Testo = "Progetto"
                .PosiX = N_POSI_X(1)
                .PosiY = N_POSI_Y(NumeroColCor)
                .DisegnaRettangolo = False
                .LarghezzaF = TrasformainCentPollici(25)
                .Larghezza = TrasformainCentPollici(25)
                .AllineamentoF = StringAlignment.Near
                StampaTestoCor(Dati_Stampa, e)

                .Nome = "Descrizione"
                .Testo = CAV_ProgettoCor.DescrizioneBreve
                .LarghezzaF = TrasformainCentPollici(60)
                .Larghezza = TrasformainCentPollici(60)
                .PosiX = N_POSI_X(2) + TrasformainCentPollici(5)
                .PosiY = N_POSI_Y(NumeroColCor)
                StampaTestoCor(Dati_Stampa, e)

                '
                NumeroColCor = 2
                .Testo = "Zona"
                .PosiX = N_POSI_X(1)
                .PosiY = N_POSI_Y(NumeroColCor)
                .DisegnaRettangolo = False
                .LarghezzaF = TrasformainCentPollici(25)
                .Larghezza = TrasformainCentPollici(25)
                StampaTestoCor(Dati_Stampa, e)

                .Nome = "Zona"
                .Testo = CAV_ProgettoCor.ZonaCor.Descrizione
                .PosiX = N_POSI_X(2) + TrasformainCentPollici(5)
                .LarghezzaF = TrasformainCentPollici(60)
                .Larghezza = TrasformainCentPollici(60)
                StampaTestoCor(Dati_Stampa, e)

            End With
        Catch ex As Exception
            MostraErrore(ex, "Stampa Intestazione Pagina uno", "")
        End Try

        '
        Try
            ' The left group resumes at row 3 with its first heading, below the project and zone
            ' rows.
            NumeroColCor = 3
            Y0 = N_POSI_Y(NumeroColCor)
            With Dati_Stampa
                .Testo = "Condizioni Interne"
                .PosiX = N_POSI_X(1)
                .PosiY = Y0
                .DisegnaRettangolo = False
                .LarghezzaF = TrasformainCentPollici(35)
                .Larghezza = TrasformainCentPollici(35)
                StampaTestoCor(Dati_Stampa, e)

                NumeroColCor = 4
                Y0 = N_POSI_Y(NumeroColCor)
                Dim PosiX As Integer = N_POSI_X(1)
                ' Left-group rows use widths 30, 10 and 10 for description, symbol and value plus
                ' 10 for the bracketed unit, all converted inside StampaDatoNUmerico.
                StampaDatoNUmerico(Dati_Stampa, "Temperatura", "Tbs:", CAV_ProgettoCor.ZonaCor.ti_EST, PosiX, Y0, 30, 10, 10, e, "°C", 10)

                NumeroColCor = 5
                Y0 = N_POSI_Y(NumeroColCor)
                PosiX = N_POSI_X(1)
                StampaDatoNUmerico(Dati_Stampa, "Umdidità Relativa", "UR:", CAV_ProgettoCor.ZonaCor.URi_EST, PosiX, Y0, 30, 10, 10, e, "%", 10)


                NumeroColCor = 6
                Y0 = N_POSI_Y(NumeroColCor)
                .Testo = "Condizioni Esterne"
                .PosiX = N_POSI_X(1)
                .PosiY = Y0
                .DisegnaRettangolo = False
                .LarghezzaF = TrasformainCentPollici(35)
                .Larghezza = TrasformainCentPollici(35)
                StampaTestoCor(Dati_Stampa, e)
                '
                NumeroColCor = 7
                Y0 = N_POSI_Y(NumeroColCor)
                PosiX = N_POSI_X(1)
                Y0 = N_POSI_Y(NumeroColCor)
                ' The exterior values come from ZonaCor methods called with False rather than from
                ' stored fields.
                StampaDatoNUmerico(Dati_Stampa, "Temperatura", "Tbs:", CAV_ProgettoCor.ZonaCor.TemperaturaEsternaEstate(False), PosiX, Y0, 30, 10, 10, e, "°C", 10)

                NumeroColCor = 8
                Y0 = N_POSI_Y(NumeroColCor)
                PosiX = N_POSI_X(1)
                StampaDatoNUmerico(Dati_Stampa, "Umdidità Relativa", "UR:", CAV_ProgettoCor.ZonaCor.UmiditaRelativaEsternaEstate(False), PosiX, Y0, 30, 10, 10, e, "%", 10)
            End With

        Catch ex As Exception
            MostraErrore(ex, "Stampa Intestazione Pagina uno - Dati Ambiente", "")
        End Try
        '
        Try

            ' Y positions are rebuilt for the right group: rows 1 to 3 evenly spaced, a 1.3 larger
            ' gap before row 4 that separates the heat figures from the flows, and the 1.2 gap
            ' before row 6; with _PosiYCor = 100 and _AltezzaCor = 14, rows 3 and 4 land at 151
            ' and CInt(172.84) = 173.
            N_POSI_Y(1) = CInt(_PosiYCor + _AltezzaCor * 1.2)
            N_POSI_Y(2) = CInt(N_POSI_Y(1) + _AltezzaCor * 1.2)
            N_POSI_Y(3) = CInt(N_POSI_Y(2) + _AltezzaCor * 1.2)
            N_POSI_Y(4) = CInt(N_POSI_Y(3) + 1.3 * _AltezzaCor * 1.2)
            N_POSI_Y(5) = CInt(N_POSI_Y(4) + _AltezzaCor * 1.2)
            N_POSI_Y(6) = CInt(N_POSI_Y(5) + 1.2 * _AltezzaCor * 1.2)
            N_POSI_Y(7) = CInt(N_POSI_Y(6) + _AltezzaCor * 1.2)
            N_POSI_Y(8) = CInt(N_POSI_Y(7) + _AltezzaCor * 1.2)
            N_POSI_Y(9) = CInt(N_POSI_Y(8) + _AltezzaCor * 1.2)
            N_POSI_Y(10) = CInt(N_POSI_Y(9) + _AltezzaCor * 1.2)

            NumeroColCor = 1
            Y0 = N_POSI_Y(NumeroColCor)
            ' The right group starts at column 4, offset 100, with a narrower symbol width of 6
            ' and a unit width of 11.
            Dim PosiX As Integer = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Calore Sensibile", "Qs:", CAV_ProgettoCor.ZonaCor.PotenzaSensibile, PosiX, Y0, 30, 6, 10, e, "kW", 11)

            NumeroColCor = 2
            Y0 = N_POSI_Y(NumeroColCor)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Calore latente", "Ql:", CAV_ProgettoCor.ZonaCor.PotenzaLatente, PosiX, Y0, 30, 6, 10, e, "kW", 11)

            NumeroColCor = 3
            Y0 = N_POSI_Y(NumeroColCor)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Fattore Termico", "FT:", CAV_ProgettoCor.ZonaCor.FattoreTermico, PosiX, Y0, 30, 6, 10, e, "", 11)

            Y0 = N_POSI_Y(4)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Portata Totale", "qv:", CAV_ProgettoCor.ZonaCor.C_Portate.C_Totale.Valore_m3_h, PosiX, Y0, 30, 6, 10, e, "m³/h", 11)

            Y0 = N_POSI_Y(5)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Portata rinnovo", "qr:", CAV_ProgettoCor.ZonaCor.C_Portate.C_Ricambio.Valore_m3_h, PosiX, Y0, 30, 6, 10, e, "m³/h", 11)

            Y0 = N_POSI_Y(6)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Volume totale ", "Vol:", CAV_ProgettoCor.ZonaCor.VolumeZona, PosiX, Y0, 30, 6, 10, e, "m³", 11)

            Y0 = N_POSI_Y(7)
            PosiX = N_POSI_X(4)
            StampaDatoNUmerico(Dati_Stampa, "Numero Ricircoli ", "nr:", CAV_ProgettoCor.ZonaCor.NumeroRicambiAria, PosiX, Y0, 30, 6, 10, e, "vol/h", 11)

        Catch ex As Exception
            MostraErrore(ex, "Stampa Intestazione Pagina uno - Dati Zona", "")
        End Try
    End Sub
    ''' <summary>
    ''' Prints one labelled number as up to four cells in a row (description, symbol, value and
    ''' bracketed unit), each starting where the widths before it end. Widths are passed unconverted
    ''' and go through TrasformainCentPollici here; only text, position and widths of Dati_Stampa
    ''' change, so font, pens and colours come from the caller. A failure is reported through
    ''' MostraErrore and cells drawn before it stay on the page.
    ''' </summary>
    Friend Sub StampaDatoNUmerico(ByVal Dati_Stampa As TipoDatiStampa, ByVal _Descrizione As String, ByVal _Simbolo As String, ByVal _Valore As Single, ByVal _PosixCor As Integer, ByVal _PosiyCor As Integer, _
                                  ByVal _LargDescrizione As Integer, ByVal _LargSimbolo As Integer, ByVal _LargValore As Integer, ByRef e As Printing.PrintPageEventArgs, _
                                  Optional _UnitaMisura As String = "", Optional _LargUM As Integer = -1, Optional _FlagLinea As Boolean = False)
        Try
            ' LArgoCor covers all four widths and serves only the optional underline; with _LargUM
            ' left at -1 the sum drops by one, e.g. 30 + 10 + 10 − 1 = 49.
            Dim LArgoCor As Integer = TrasformainCentPollici(_LargDescrizione + _LargSimbolo + _LargValore + _LargUM)
            Dim PosiXDescrizione As Integer = _PosixCor
            ' Each later cell adds 1, 2 or 3 to its converted offset, so it begins one unit past
            ' the previous cell's end; with widths 30, 6 and 10 the value starts at _PosixCor +
            ' TrasformainCentPollici(36) + 2.
            Dim PosiXSimbolo As Integer = _PosixCor + TrasformainCentPollici(_LargDescrizione) + 1
            Dim PosiXValore As Integer = _PosixCor + TrasformainCentPollici(_LargDescrizione + _LargSimbolo) + 2
            Dim PosiXUM As Integer = _PosixCor + TrasformainCentPollici(_LargDescrizione + _LargSimbolo + _LargValore) + 3
            '
            With Dati_Stampa
                .Testo = _Descrizione
                .PosiX = PosiXDescrizione
                .PosiY = _PosiyCor
                .LarghezzaF = TrasformainCentPollici(_LargDescrizione)
                .Larghezza = TrasformainCentPollici(_LargDescrizione)
            End With
            StampaTestoCor(Dati_Stampa, e)
            '
            With Dati_Stampa
                .Testo = _Simbolo
                .PosiX = PosiXSimbolo
                .PosiY = _PosiyCor
                .LarghezzaF = TrasformainCentPollici(_LargSimbolo)
                .Larghezza = TrasformainCentPollici(_LargSimbolo)
            End With
            StampaTestoCor(Dati_Stampa, e)
            '
            If _Valore > ValoreErrato Then
                With Dati_Stampa
                    ' The Single becomes text by implicit conversion, so the decimal separator and
                    ' digits follow the current culture's default formatting.
                    .Testo = _Valore
                    .PosiX = PosiXValore
                    .PosiY = _PosiyCor
                    .LarghezzaF = TrasformainCentPollici(_LargValore)
                    .Larghezza = TrasformainCentPollici(_LargValore)
                End With
                StampaTestoCor(Dati_Stampa, e)
                '
            End If
            ' When given, the unit is wrapped in square brackets after the value cell, so "kW"
            ' prints as [kW].
            If _UnitaMisura > "" Then
                With Dati_Stampa
                    .Testo = "[" & _UnitaMisura & "]"
                    .PosiX = PosiXUM
                    .PosiY = _PosiyCor
                    .LarghezzaF = TrasformainCentPollici(_LargUM)
                    .Larghezza = TrasformainCentPollici(_LargUM)
                End With
                StampaTestoCor(Dati_Stampa, e)
            End If
            If _FlagLinea Then
                ' The blue underline runs AltezzaF − 2 below the row's top across the whole
                ' LArgoCor width, starting at the description cell.
                Dim AltezzaCor As Integer = Dati_Stampa.AltezzaF - 2
                e.Graphics.DrawLine(Pens.Blue, PosiXDescrizione, _PosiyCor + AltezzaCor, PosiXDescrizione + LArgoCor, _PosiyCor + AltezzaCor)
            End If
        Catch ex As Exception
            MostraErrore(ex, "Stampa dato numerico", "")
        End Try

    End Sub
    ''' <summary>
    ''' Prints a description and a value side by side with no symbol, unit or sentinel check, so the
    ''' value always appears, converted from Single to text by the current culture. The value starts
    ''' TrasformainCentPollici(_LargDescrizione + 2) from _PosixCor, the gap being added before
    ''' conversion, and any exception passes to the caller.
    ''' </summary>
    Friend Sub StampaDatoStringa(ByVal Dati_Stampa As TipoDatiStampa, ByVal _Descrizione As String, ByVal _Valore As Single, ByVal _PosixCor As Integer, ByVal _PosiyCor As Integer, _
                                  ByVal _LargDescrizione As Integer, ByVal _LargValore As Integer, ByRef e As Printing.PrintPageEventArgs)
        Dim PosiXDescrizione As Integer = _PosixCor
        Dim PosiXValore As Integer = _PosixCor + TrasformainCentPollici(_LargDescrizione + 2)
        '
        With Dati_Stampa
            .Testo = _Descrizione
            .PosiX = PosiXDescrizione
            .PosiY = _PosiyCor
            .LarghezzaF = TrasformainCentPollici(_LargDescrizione)
            .Larghezza = TrasformainCentPollici(_LargDescrizione)
        End With
        StampaTestoCor(Dati_Stampa, e)
        '
        With Dati_Stampa
            .Testo = _Valore
            .PosiX = PosiXValore
            .PosiY = _PosiyCor
            .LarghezzaF = TrasformainCentPollici(_LargValore)
            .Larghezza = TrasformainCentPollici(_LargValore)
        End With
        StampaTestoCor(Dati_Stampa, e)
    End Sub
    ''' <summary>
    ''' Prepares StampaGrafico for the chart: looks up the diagram's Tipo to name the document,
    ''' resets margins, lets the user adjust page setup, then shows a modal preview whose rendering
    ''' calls StampaGrafico_StampaPagina.
    ''' </summary>
    Friend Sub StampaDiagramma()
        Dim CodDiag As String = DatiLimitiDiagramma.CodiceDiagramma
        Dim strRic As String = "CodiceDiagramma Like '" & CodDiag & "'"
        Dim RigheDiagramma() As Data.DataRow
        ' At least one row must match; with none, RigheDiagramma(0) throws here, outside the
        ' handler below, so no dialog appears and the exception reaches the caller.
        RigheDiagramma = DsMat.TipoDiagramma.Select(strRic)
        Dim TipoDiagramma As String = RigheDiagramma(0)("Tipo")
        Dim frmStampa_01 As New ClsPrintPreviewDialogSelectPrinter
        With StampaGrafico
            With .DefaultPageSettings
                With .Margins
                    ' Margins are reset on every call, so margins chosen in an earlier page setup
                    ' are replaced, while orientation and printer set earlier remain on the
                    ' document.
                    .Bottom = TrasformainCentPollici(6)
                    .Left = TrasformainCentPollici(5)
                    .Right = TrasformainCentPollici(5)
                    .Top = TrasformainCentPollici(5)
                End With
            End With
            .DocumentName = "Diagramma Psicrometrico - " & TipoDiagramma
            ' Removing before adding keeps exactly one handler attached across repeated calls;
            ' otherwise each call would add another and every page would be rendered once per
            ' handler.
            RemoveHandler .PrintPage, AddressOf StampaGrafico_StampaPagina
            AddHandler .PrintPage, AddressOf StampaGrafico_StampaPagina
        End With
        Dim PSD As New System.Windows.Forms.PageSetupDialog
        ' EnableMetric lets the dialog convert the margins to and from millimetres when it shows
        ' them in metric units.
        PSD.EnableMetric = True
        PSD.Document = StampaGrafico
        PSD.PageSettings.Margins = StampaGrafico.DefaultPageSettings.Margins
        ' Only an OK copies the chosen orientation, margins and printer back onto StampaGrafico;
        ' on cancel the document keeps the settings made above.
        If PSD.ShowDialog() = DialogResult.OK Then
            StampaGrafico.DefaultPageSettings.Landscape = PSD.PageSettings.Landscape
            StampaGrafico.DefaultPageSettings.Margins = PSD.PageSettings.Margins
            StampaGrafico.DefaultPageSettings.PrinterSettings = PSD.PrinterSettings
        End If
        PSD.Dispose()
        Try
            frmStampa_01.Document = StampaGrafico
            ' The preview is modal, and Finally disposes it whether or not showing it threw.
            frmStampa_01.ShowDialog()
        Catch ex As Exception
            MostraErrore(ex, "Stampa", "")
        Finally
            frmStampa_01.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' PrintPage handler for the chart. HasMorePages is never set, so the chart always prints on a
    ''' single page. The zoom state is copied first so the printed chart matches the zoom shown on
    ''' screen. An error here is shown through MostraErrore and leaves the page without the chart.
    ''' </summary>
    Friend Sub StampaGrafico_StampaPagina(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)


        Try
            ' A new ClsGrafici is built for every page rendered, so no drawing object is reused
            ' between a preview and a later print run.
            Dim Grafico_Psico As New ClsGrafici
            Dim GraficoStampa As PictureBox = FrmGrafico.Grafico
            Dim GrafTemp As Graphics = e.Graphics
            Grafico_Psico.Flag_ZOOM = Zoom_Grafico
            Grafico_Psico.StampaGrafico(GrafTemp, "S", StampaGrafico)
            GrafTemp.Dispose()
        Catch ex As Exception
            MostraErrore(ex, "Stampa Grafico", "")
        End Try
    End Sub


End Class
