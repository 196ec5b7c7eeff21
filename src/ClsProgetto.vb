' Keeps the current project in memory as plain fields and copies it between those fields and two
' DataSets. DsProgettoCor holds the single current project, its extended description and its
' zones, and DsArchivi's Progetti table stores saved projects by code. The constructor first tries
' LeggeProgettoCorrente and falls back to the new-project code PROA0000. ABakSalvaProgetto later
' swaps that code for a free one from CreaCodiceProgetto before adding the row to Progetti.
' MemorizzaProgettoCorrente and LeggeProgettoCorrente form a round trip through DsProgettoCor, and
' the read hands the current zone code on to ZonaCor.
Option Explicit On
Option Strict Off
Option Infer Off

Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

'----------------------------------------------------------------------
'!Class  : ClsProgetto
' La classe è utilizzata per mantenere in memoria il progetto corrente
'----------------------------------------------------------------------
''' <summary>
''' Holds one project at a time: its header fields, zones and the current zone. It copies them to
''' and from DsProgettoCor, which keeps at most one Progetto row.
''' </summary>
Public Class ClsProgetto
    ''' <summary>
    ''' Floor for the numeric fields: temperatures and humidities, and in MemorizzaProgettoCorrente
    ''' also Quota, are copied into a row only when greater than -2000, so a value at or below it
    ''' leaves the column untouched (null in a new row).
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    Friend DatoErrore_Routine As String = "Progetto Corrente"

    Private _DatoErrore_Routine As String = "Progetto Corrente"
    Friend DatoErrore As String = ""

    Friend CalcoloEffettuato As Boolean = False
    ''' <summary>
    ''' PROA0000 marks a project not yet saved to DsArchivi; CreaCodiceProgetto builds real codes
    ''' from PRO, a letter and today's OLE Automation day number, so a day number of 45000 gives
    ''' PROA45000.
    ''' </summary>
    Friend CodiceProgetto As String = "" '' Tipo "PRO" + JulianData.CodTempCorrente 
    Private _CodiceZonaCorrente As String = ""
    Friend DescrizioneBreve As String = " Progetto Corrente: NUOVO "
    Friend DescrizioneEstesa As String = ""
    Friend Zone As New List(Of ClsZona)
    Friend ZonaCor As ClsZona 'zona attualmente impostata 
    Friend Quota As Integer = 0

    ''' <summary>
    ''' Not assigned in this class; while it is Nothing every lookup in
    ''' ControllaMemorizzazioneProgetto fails and CreaCodiceProgetto takes the first code it tries.
    ''' </summary>
    Friend DsArchivi As DataSet
    Friend Progettista As String = ""
    Friend Committente As String = ""
    ''' <summary>
    ''' Comune, not Localita, is the value written to and read from the Localita column.
    ''' </summary>
    Friend Comune As String = ""
    Friend ZonaClimatica As String = ""
    Friend Localita As String = ""

    Friend DataCreazione As Date
    Friend TemperaturaEsternaEstate, TemperaturaEsternaInverno As Single
    Friend UREsternaEstate, UREsternaInverno As Single
    Private _CodiceDescrizioneEstesa As String = ""
    Private TabProgetti As DataTable
    Friend VolumeSpecifico_15_50 As Object

#Region "ClsProgetto:Inizializza la classe"


    Public Sub New(Optional ByVal _Codice As String = "")

        ' Created before the code is known because LeggeProgettoCorrente, called just below, may
        ' read the current zone into this object; CodiceProgetto is still empty at this point.
        ZonaCor = New ClsZona(CodiceProgetto, "")

        Select Case _Codice
            Case ""
                If Not LeggeProgettoCorrente() Then
                    CodiceProgetto = "PROA0000"
                End If
            Case "NUOVO"
                CodiceProgetto = "PROA0000"
            Case Else
                ' The argument itself is not used as the code; a fresh one is generated instead.
                ' With a five-digit day number it has 9 characters, e.g. PROA45000; if no free
                ' code is found CodiceProgetto stays empty, the length check fails and the zone
                ' code and the 15/50 point below are skipped.
                CreaCodiceProgetto(CodiceProgetto)
                If CodiceProgetto.Length <> 9 Then
                    MsgBox("Il codice del progetto corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Progetto")
                    Exit Sub
                End If
        End Select

        ' ZonaCor was given an empty project code when it was created, so it receives the chosen
        ' code now unless it already has one.
        If ZonaCor.CodiceProgetto = "" Then
            ZonaCor.CodiceProgetto = CodiceProgetto
        End If

        Dim DataCorrente As Date = Today
        Dim DataStringa As String = Today.ToOADate.ToString

        ' The point at temperature 15 and relative humidity 50 supplies VolumeSpecifico_15_50
        ' through its vs member.
        Dim PuntoBase As New ClsPuntoDiagramma
        PuntoBase.Etichetta(True) = "NOMEM"
        PuntoBase.Temperatura(False) = 15
        PuntoBase.UmiditaRelativa(True) = 50

        VolumeSpecifico_15_50 = PuntoBase.vs

        Try
        Catch ex As Exception
            MostraErrore(ex, "Salvataggio progetto no effettuato", "")
        End Try

    End Sub

    Public Property CodiceDescrizioneEstesa() As String
        Get
            Return _CodiceDescrizioneEstesa
        End Get
        Set(value As String)
            ' Values of 8 or more characters are dropped silently and the old value stays, so a
            ' 9-character project code can't be set here; MemorizzaProgettoCorrente and
            ' LeggeProgettoCorrente write the backing field directly and keep it.
            If value.Length < 8 Then
                _CodiceDescrizioneEstesa = value
            End If
        End Set
    End Property

    Private Sub LeggeTabProgetti()

    End Sub

    Public Property CodiceZonaCorrente() As String
        Get
            Return _CodiceZonaCorrente
        End Get
        Set(value As String)
            ' Same 8-character limit; LeggeProgettoCorrente goes through this setter, so a longer
            ' stored zone code is not taken and the previous value is used for the zone lookup.
            If value.Length < 8 Then
                _CodiceZonaCorrente = value

            End If
        End Set
    End Property

    Friend Sub LeggeZonaCorrente()


    End Sub


    'METODI PER LA GESTIONE DEL NUCLEO IN MEMORIA


    Friend Function ABakSalvaProgetto() As Boolean

        ' Any exception, such as DsArchivi being Nothing or Progetti lacking the primary key that
        ' Rows.Find needs, is shown and the method returns False.
        Try
            Dim aRow As DataRow

            ' Only the new project's code PROA0000, set by the constructor, creates a new row. Any
            ' other code must already exist in Progetti, otherwise the method returns False.
            If CodiceProgetto = "PROA0000" Then  '' Nuovo Progetto
                aRow = DsArchivi.Tables("Progetti").NewRow
                ' CreaCodiceProgetto overwrites CodiceProgetto with the free code it finds, so
                ' after this save the object no longer carries PROA0000 and the next save finds
                ' and updates this same row.
                If CreaCodiceProgetto(CodiceProgetto) = True Then    ''Aggiunta nuova riga 
                    aRow("CodiceProgetto") = CodiceProgetto
                Else
                    Return False

                End If
            Else
                Dim aFindRow As DataRow

                aFindRow = DsArchivi.Tables("Progetti").Rows.Find(CodiceProgetto)
                If Not aFindRow Is Nothing Then
                    aRow = aFindRow
                Else
                    Return False
                End If
            End If

            aRow("CodiceProgetto") = CodiceProgetto

            aRow("DescrizioneBreve") = DescrizioneBreve
            aRow("CodiceDescEstesa") = CodiceDescrizioneEstesa
            aRow("Committente") = Committente
            aRow("Progettista") = Progettista
            aRow("Localita") = Comune
            aRow("Quota") = Quota
            aRow("ZonaClimatica") = ZonaClimatica
            ' Reset to today on every save rather than kept from the first one.
            aRow("DataCreazione") = Today

            If TemperaturaEsternaEstate > ValoreErrato Then aRow("TemperaturaEsternaEstate") = TemperaturaEsternaEstate
            If TemperaturaEsternaInverno > ValoreErrato Then aRow("TemperaturaEsternaInverno") = TemperaturaEsternaInverno
            If UREsternaEstate > ValoreErrato Then aRow("UREsternaEstate") = UREsternaEstate
            If UREsternaInverno > ValoreErrato Then aRow("UREsternaInverno") = UREsternaInverno

            ' A row found in the table is already there: only the new one is added.
            If aRow.RowState = DataRowState.Detached Then DsArchivi.Tables("Progetti").Rows.Add(aRow)

            Return True

        Catch ex As Exception
            MostraErrore(ex, "Salva Progetto, codice: " + CodiceProgetto.ToString, "")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With no As clause the result is a boxed Boolean. The ByRef parameter hides the field, and
    ''' callers pass the field itself so that it receives the code.
    ''' </summary>
    Friend Function CreaCodiceProgetto(ByRef CodiceProgetto As String)

        'Cerca un codice disponibile
        Dim SequenzaGiorno As String = System.DateTime.Today.ToOADate.ToString
        Dim TestoCodice As String = "PROA" & SequenzaGiorno
        Dim LetteraSequenza As Integer = 65

        ' Each pass tests the current text and then moves to the next letter, so PROA through PROY
        ' (65 to 89) are tried with today's day number and the loop ends when the counter reaches
        ' 90.
        Do Until LetteraSequenza >= 90
            If ControllaMemorizzazioneProgetto(TestoCodice) = False Then
                CodiceProgetto = TestoCodice
                Return True
            End If
            TestoCodice = "PRO" & Chr(LetteraSequenza + 1) & SequenzaGiorno
            LetteraSequenza += 1
        Loop

        'Trovato codice usato
        Dim GGcor As Date = DateSerial(2999, 1, 1)
        ' When all 25 letters are taken, letter A is paired with dates counted back from
        ' 2999-01-01: the first test repeats today's taken code, then 2998-12-31 and onward down
        ' to 2050-01-02. Dates after 2173 have six-digit day numbers, giving 10-character codes.
        TestoCodice = "PROA" & SequenzaGiorno
        Do Until GGcor <= DateSerial(2050, 1, 1)
            If ControllaMemorizzazioneProgetto(TestoCodice) = False Then
                CodiceProgetto = TestoCodice
                Return True
            End If
            GGcor = GGcor.AddDays(-1)
            TestoCodice = "PROA" & GGcor.ToOADate.ToString
        Loop
        ' CodiceProgetto is left unchanged when every candidate is taken.
        Return False


    End Function
    ''' <summary>
    ''' True means the code is taken. A failed lookup shows a message and returns False, which
    ''' CreaCodiceProgetto treats as a free code.
    ''' </summary>
    Private Function ControllaMemorizzazioneProgetto(ByVal Codice As String) As Boolean
        'Cerca nella tabella dei progetti  un codice occupato

        Try
            Dim aRow As DataRow = DsArchivi.Tables("Progetti").Rows.Find(Codice)

            If Not aRow Is Nothing Then
                Return True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Controlla Codice Progetto", "")
        End Try

        Return False

    End Function

    ''' <summary>
    ''' The new code is copied into the CodiceLavoro column of BdsLavoroCor's current item; the
    ''' Boolean result of that write is not checked.
    ''' </summary>
    Friend Sub CambiaCodiceProgetto(ByVal _NuovoCodice As String, Optional ByVal _VecchioCodice As String = "NUOVO")

        CodiceProgetto = _NuovoCodice
        AggiornaProgettoIntabella(CodiceProgetto, "CodiceLavoro")

        Try

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The trimmed column name picks the field: CodiceLavoro gets CodiceProgetto, TracciaBreve gets
    ''' DescrizioneBreve and Traccia gets DescrizioneEstesa. Any other name shows a message and
    ''' returns False, as does any exception raised by the write.
    ''' </summary>
    Private Function AggiornaProgettoIntabella(ByVal _Codice As String, ByVal _NomeColonna As String) As Boolean

        Try
            Select Case _NomeColonna.Trim
                Case "CodiceLavoro"
                    BdsLavoroCor.Current(_NomeColonna) = CodiceProgetto
                Case "TracciaBreve"
                    BdsLavoroCor.Current(_NomeColonna) = DescrizioneBreve
                Case "Traccia"
                    BdsLavoroCor.Current(_NomeColonna) = DescrizioneEstesa
                Case Else
                    MsgBox("Colonna" + _NomeColonna, MsgBoxStyle.Critical, "Attenzione")
                    Return False
            End Select
        Catch ex As Exception
            MostraErrore(ex, "Memorizza lavoro " + _NomeColonna, "")
            Return False
        End Try

        Return True


    End Function


    'METODI PER LA GESTIONE DEI DATI MEMORIZZATI NEL DATASET PER IL PROGETTO CORRENTE

    Friend Function MemorizzaProgettoCorrente() As Boolean 'Memorizza il progetto corrente nei dati in memoria


        ' Clearing both tables first keeps DsProgettoCor at one project at most; this runs before
        ' the Try, so an exception here reaches the caller.
        DsProgettoCor.Progetto.Clear() 'Cancella la tabella Progetto
        DsProgettoCor.DescrizioniEstese.Clear() 'Cancella le descrizioni estese

        Try
            ' A code shorter than 4 characters falls back to the project code, e.g. PROA45000,
            ' which LeggeProgettoCorrente then uses as the key into DescrizioniEstese.
            If (_CodiceDescrizioneEstesa.Length < 4) Then
                _CodiceDescrizioneEstesa = CodiceProgetto
            End If

            Dim aRow As DataRow = DsProgettoCor.Tables("Progetto").NewRow

            ' Memorizza le variabili pubbliche del Progetto
            If DescrizioneBreve.Length > 0 Then aRow("DescrizioneBreve") = DescrizioneBreve
            aRow("CodiceProgetto") = CodiceProgetto
            aRow("CodiceDescEstesa") = _CodiceDescrizioneEstesa

            ' Empty strings are left out, so those columns stay null and LeggeProgettoCorrente
            ' keeps the current field values for them.
            If Committente.Length > 0 Then aRow("Committente") = Committente
            If Progettista.Length > 0 Then aRow("Progettista") = Progettista
            If Comune.Length > 0 Then aRow("Localita") = Comune
            If Quota > ValoreErrato Then aRow("Quota") = Quota
            If ZonaClimatica.Length > 0 Then aRow("ZonaClimatica") = ZonaClimatica
            If TemperaturaEsternaEstate > ValoreErrato Then aRow("TemperaturaEsternaEstate") = TemperaturaEsternaEstate
            If TemperaturaEsternaInverno > ValoreErrato Then aRow("TemperaturaEsternaInverno") = TemperaturaEsternaInverno
            If UREsternaEstate > ValoreErrato Then aRow("UREsternaEstate") = UREsternaEstate
            If UREsternaInverno > ValoreErrato Then aRow("UREsternaInverno") = UREsternaInverno


            ' The comparison is True for any code with a non-blank character.
            If CodiceZonaCorrente.Trim > "" Then aRow("CodiceZonaCorrente") = CodiceZonaCorrente
            aRow("DataCreazione") = Today


            DsProgettoCor.Tables("Progetto").Rows.Add(aRow)

            'Memorizza nella tabella delle descrizioni estese

            If DescrizioneEstesa.Length > 5 Then
                Dim aRowDescrizione As DataRow
                ' Only descriptions longer than 5 characters get a row; shorter ones are not
                ' stored, since the table was cleared above.
                aRowDescrizione = DsProgettoCor.Tables("DescrizioniEstese").NewRow
                aRowDescrizione("CodiceProgetto") = CodiceProgetto
                aRowDescrizione("CodiceDescEstesa") = _CodiceDescrizioneEstesa
                aRowDescrizione("Descrizione") = DescrizioneEstesa

                DsProgettoCor.Tables("DescrizioniEstese").Rows.Add(aRowDescrizione)
            End If

            ' Marks the new rows as Unchanged, so the dataset reports no pending additions
            ' afterwards.
            DsProgettoCor.AcceptChanges()

            Return True

        Catch ex As Exception
            MostraErrore(ex, "Memorizza Progetto corrente, codice: " + CodiceProgetto.ToString, "")
            Return False
        End Try

    End Function

    Friend Function LeggeProgettoCorrente() As Boolean


        ' No stored project returns False, which the constructor treats as a new project; more
        ' than one row is refused too.
        If DsProgettoCor.Tables("Progetto").Rows.Count = 0 Then
            Return False
        End If

        If DsProgettoCor.Tables("Progetto").Rows.Count > 1 Then
            MsgBox("Attenzione più di un progetto in memoria", MsgBoxStyle.Information, "Attenzione")
            Return False
        End If

        Dim aRow As DataRow
        Try
            aRow = DsProgettoCor.Tables("Progetto").Rows(0)

            ' CodiceProgetto and DataCreazione are read without a null check;
            ' MemorizzaProgettoCorrente always fills both. If a conversion fails, fields already
            ' read keep their new values and the method returns False.
            CodiceProgetto = aRow("CodiceProgetto")
            If Not aRow.IsNull("DescrizioneBreve") Then DescrizioneBreve = aRow("DescrizioneBreve").ToString
            If Not aRow.IsNull("CodiceDescEstesa") Then _CodiceDescrizioneEstesa = aRow("CodiceDescEstesa").ToString

            If Not aRow.IsNull("Committente") Then Committente = aRow("Committente")
            If Not aRow.IsNull("Progettista") Then Progettista = aRow("Progettista")
            If Not aRow.IsNull("Localita") Then Comune = aRow("Localita")
            If Not aRow.IsNull("Quota") Then Quota = aRow("Quota")
            If Not aRow.IsNull("ZonaClimatica") Then ZonaClimatica = aRow("ZonaClimatica")
            If Not aRow.IsNull("TemperaturaEsternaEstate") Then TemperaturaEsternaEstate = aRow("TemperaturaEsternaEstate")
            If Not aRow.IsNull("TemperaturaEsternaInverno") Then TemperaturaEsternaInverno = aRow("TemperaturaEsternaInverno")
            If Not aRow.IsNull("UREsternaEstate") Then UREsternaEstate = aRow("UREsternaEstate")
            If Not aRow.IsNull("UREsternaInverno") Then UREsternaInverno = aRow("UREsternaInverno")
            If Not aRow.IsNull("CodiceZonaCorrente") Then CodiceZonaCorrente = CType(aRow("CodiceZonaCorrente"), String)
            DataCreazione = aRow("DataCreazione")

            Dim aRowDescrizione As DataRow
            ' Uses the extended-description code as the key, matching how
            ' MemorizzaProgettoCorrente stores the row.
            aRowDescrizione = DsProgettoCor.Tables("DescrizioniEstese").Rows.Find(CodiceDescrizioneEstesa)

            If Not IsNothing(aRowDescrizione) Then DescrizioneEstesa = aRowDescrizione("Descrizione")

        Catch ex As Exception
            MostraErrore(ex, "Memorizza Progetto corrente, codice: " + CodiceProgetto.ToString, "")
            Return False
        End Try

        ' A zone is read only when the Zone table has rows and a current zone code is set; both
        ' empty cases still return True.
        If DsProgettoCor.Tables("Zone").Rows.Count = 0 Then
            Return True
        End If
        If CodiceZonaCorrente = "" Then
            Return True
        End If
        Dim aRowZona As DataRow = DsProgettoCor.Tables("Zone").Rows.Find(CodiceZonaCorrente)
        ' The zone is read into the ZonaCor object that the constructor creates before calling
        ' this method.
        Me.ZonaCor.LeggeZonaCorrente(CodiceZonaCorrente)

        Return True


    End Function


    ''' <summary>
    ''' Same check as ControllaMemorizzazioneProgetto, but against the Progetto table of
    ''' DsProgettoCor.
    ''' </summary>
    Private Function ControllaMemorizzazioneProgettoCorrente(ByVal _Codice As String) As Boolean
        'Cerca nella tabella dei progetti  un codice occupato

        Try
            Dim aRow As DataRow = DsProgettoCor.Tables("Progetto").Rows.Find(_Codice)

            If Not aRow Is Nothing Then
                Return True
            End If
        Catch ex As Exception
            MostraErrore(ex, "Controlla Codice Progetto", "")
        End Try

        Return False

    End Function

#End Region

End Class
