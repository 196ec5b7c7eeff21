''' <summary>
''' Resolves a flow-rate unit code against the TabUnitaMisura table, caching its name, its
''' conversion constant and whether it is a volume (V) or mass (M) flow. The constructor resolves
''' the default code kgs, and each Codice assignment resolves it again, storing success in
''' CalcoloEffettuato.
''' </summary>
Public Class ClsUMPortata
    Friend DatoErrore As String = ""

    Private _DatoErrore As String = "Unità misura Portata "
    Friend CalcoloEffettuato As Boolean = False
    Friend ValoreErrato As Integer = -3100
    '----
    Private _TipoPortata As String = ""
    Private _Codice As String = "kgs"
    Private _Nome As String = ""
    Private _Cost_Trasf_UM_Portata As Single = 1.0


    Public Sub New()


        CalcoloEffettuato = TrovaDati()
    End Sub

    Public Property Codice() As String
        Get
            Return _Codice
        End Get
        Set(ByVal value As String)
            _Codice = value
            CalcoloEffettuato = TrovaDati()
        End Set
    End Property


    Friend Function Nome() As String
        Return _Nome
    End Function

    Friend Function TipoPortata() As String
        Return _TipoPortata
    End Function

    Friend Function Cost_Trasf_UM_Portata() As Single
        Return _Cost_Trasf_UM_Portata
    End Function

    Private Function TrovaDati() As Boolean

        Dim Esito As Boolean = False
        Try
            ' Quotes in the code are doubled so the DataTable filter remains a valid string
            ' literal.
            Dim sxp As String = "CodiceUM = '" & Replace(_Codice, "'", "''") & "'"

            Dim Righe() = TabUnitaMisura.Select(sxp)
            ' An unknown code returns False but keeps the type, name and constant from the
            ' previous lookup.
            If Righe.Length <= 0 Then
                Esito = False
                Exit Try
            End If

            ' A group other than PoVo or PoMa leaves the type empty but still loads the constant
            ' and name.
            If Righe(0)("CodiceGF").ToString = "PoVo" Then
                _TipoPortata = "V"
            ElseIf Righe(0)("CodiceGF").ToString = "PoMa" Then
                _TipoPortata = "M"

            Else
                'Unità di misura non compatibile
                _TipoPortata = ""

            End If
            _Cost_Trasf_UM_Portata = Righe(0)("CostanteTrasformazione")
            _Nome = Righe(0)("NomeUM")
            Esito = True
        Catch ex As Exception
            ' Lookup or conversion errors are shown to the user and reported as False.
            MostraErrore(ex, "Trovadati UM", "")
            Esito = False
            Exit Try
        End Try
        Return Esito
    End Function


End Class
