' Computes a printed page layout from a PrintDocument's default page settings. It works out the
' page size, the margins, the printable area, and a vertical split of that area into header, body
' and footer bands. Setting DcS, AltezzaIntestazione or AltezzaFondoPagina reruns
' AggiornaDatiFoglio, which refreshes the Friend origin points and rectangle sizes. DcS should be
' set before the band heights, because their clamping reads the printable height computed from it;
' before that it is zero, so any positive band height clamps to zero.
Imports System.Drawing.Printing

Public Class ClsPaginaStampa

    Private _DcS As PrintDocument
    Public Property DcS() As PrintDocument
        Get
            Return _DcS
        End Get
        Set(ByVal value As PrintDocument)
            _DcS = value
            AggiornaDatiFoglio()
        End Set
    End Property

    '------------------------
    '-- Fogli + Form Stampa
    '------------------------
    Private _AltezzaPagina As Integer
    Private _BasePagina As Integer
    Private _MargineDestro, _MargineSinistro, _MargineSuperiore, _MargineInferiore As Integer
    Private _AltezzaAreaStampa, _BaseAreaStampa As Integer
    Private _AltezzaCorpo, _LarghezzaCorpo As Integer
    Private _AltezzaIntestazione, _AltezzaFondoPagina As Integer

    'oggetti
    Friend OriginePagina As Point     'origine foglio
    Friend FinePagina As Point        'estremo foglio
    Friend OrigineIntestazione As Point
    Friend OrigineCorpo As Point
    Friend OrigineFondopagina As Point

    'rettangoli
    Friend RettangoloPagina As Rectangle
    Friend RettangoloIntestazione As Rectangle
    Friend RettangoloCorpo As Rectangle
    Friend RettangoloFondoPagina As Rectangle

    '-------------------------------------
    Public Property AltezzaIntestazione() As Integer
        Get
            Return _AltezzaIntestazione
        End Get
        Set(ByVal value As Integer)
            ' Zero or negative values are stored as given. Values that reach the space left above
            ' the footer are clamped to it. For example, with a printable height of 1000, a footer
            ' of 100 and a request of 950, the header becomes 900 and the body height becomes 0.
            Select Case value
                Case Is <= 0
                    _AltezzaIntestazione = value
                Case Is >= _AltezzaAreaStampa - _AltezzaFondoPagina
                    _AltezzaIntestazione = _AltezzaAreaStampa - _AltezzaFondoPagina
                Case Else
                    _AltezzaIntestazione = value
            End Select
            AggiornaDatiFoglio()
        End Set
    End Property
    '-------------------------------------
    Public Property AltezzaFondoPagina() As Integer
        Get
            Return _AltezzaFondoPagina
        End Get
        Set(ByVal value As Integer)
            ' This mirrors the header setter, clamping against the space left below the header
            ' instead.
            Select Case value
                Case Is <= 0
                    _AltezzaFondoPagina = value
                Case Is >= _AltezzaAreaStampa - _AltezzaIntestazione
                    _AltezzaFondoPagina = _AltezzaAreaStampa - _AltezzaIntestazione
                Case Else
                    _AltezzaFondoPagina = value
            End Select
            AggiornaDatiFoglio()
        End Set
    End Property
    '-------------------------------------
    Private Sub AggiornaDatiFoglio()
        Try
            ' In landscape, the paper width becomes the page height. Each margin is read from the
            ' side rotated into its place: Right becomes top, Left becomes bottom, Top becomes
            ' left and Bottom becomes right.
            If DcS.DefaultPageSettings.Landscape Then   'caso foglio orizzontale
                _AltezzaPagina = DcS.DefaultPageSettings.PaperSize.Width
                _BasePagina = DcS.DefaultPageSettings.PaperSize.Height
                _MargineSuperiore = DcS.DefaultPageSettings.Margins.Right     'attenzione così non rispetto le impostazioni utente
                _MargineInferiore = DcS.DefaultPageSettings.Margins.Left     'attenzione così non rispetto le impostazioni utente
                _MargineSinistro = DcS.DefaultPageSettings.Margins.Top      'attenzione così non rispetto le impostazioni utente
                _MargineDestro = DcS.DefaultPageSettings.Margins.Bottom      'attenzione così non rispetto le impostazioni utente
            Else      'caso foglio verticale
                _MargineDestro = DcS.DefaultPageSettings.Margins.Right
                _MargineSinistro = DcS.DefaultPageSettings.Margins.Left
                _MargineSuperiore = DcS.DefaultPageSettings.Margins.Top
                _MargineInferiore = DcS.DefaultPageSettings.Margins.Bottom
                _AltezzaPagina = DcS.DefaultPageSettings.PaperSize.Height
                _BasePagina = DcS.DefaultPageSettings.PaperSize.Width
            End If
        Catch ex As System.Exception
            ' On failure, for example when DcS is Nothing, the error is reported and the layout
            ' below is still computed from whatever values the fields already hold.
            MostraErrore(ex, "ClsStampa", "")
        End Try


        'area di stampa
        _AltezzaAreaStampa = _AltezzaPagina - (_MargineSuperiore + _MargineInferiore)
        _BaseAreaStampa = _BasePagina - (_MargineDestro + _MargineSinistro)

        ' The body gets whatever height the two bands leave.
        _AltezzaCorpo = _AltezzaAreaStampa - (_AltezzaIntestazione + _AltezzaFondoPagina)

        OriginePagina.X = _MargineSinistro
        OriginePagina.Y = _MargineSuperiore
        ' This is the bottom-right corner of the printable area, in page coordinates.
        FinePagina.X = _BasePagina - _MargineDestro
        FinePagina.Y = _AltezzaPagina - _MargineInferiore

        OrigineIntestazione.X = OriginePagina.X
        OrigineIntestazione.Y = OriginePagina.Y

        OrigineCorpo.X = OriginePagina.X
        OrigineCorpo.Y = OriginePagina.Y + _AltezzaIntestazione

        OrigineFondopagina.X = OriginePagina.X
        ' The footer sits flush against the bottom margin, whatever the body height.
        OrigineFondopagina.Y = FinePagina.Y - _AltezzaFondoPagina


        'assegnazioni
        RettangoloCorpo.Height = _AltezzaCorpo
        RettangoloCorpo.Width = _BaseAreaStampa
        RettangoloIntestazione.Height = _AltezzaIntestazione
        RettangoloIntestazione.Width = _BaseAreaStampa
        RettangoloFondoPagina.Height = _AltezzaFondoPagina
        RettangoloFondoPagina.Width = _BaseAreaStampa
    End Sub
End Class
