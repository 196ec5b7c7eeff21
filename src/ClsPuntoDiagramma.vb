''' <summary>
''' Models one point of a moist-air diagram and keeps it in step with its row in
''' DsCalcoli.PuntiTrattamentoCor, keyed by a four-character point code. Input setters store values
''' in underscore fields and usually call CalcolaValoriPunto. That method copies those values, or
''' values read from a linked point's row, into working fields, derives the rest through
''' VbFunzioniPsicrometriche, and writes inputs and results to the row. ValoreErrato marks every
''' unset number. Saves only update a row that already exists; the row is created when
''' EtichettaPredefinita is set. Flow data sit in Portata, which the reset methods replace.
''' </summary>
Public Class ClsPuntoDiagramma

#Region "Variabili Private"
    ''' <summary>
    ''' Last error message set by the calculation or storage methods. It is cleared at the start of
    ''' every CalcolaValoriPunto run, so after a False result it holds the reason for that run.
    ''' </summary>
    Friend DatoErrore As String = ""
    ''' <summary>
    ''' Routine name under which errors are added to and removed from VBFunzioniGenerali, so each
    ''' recalculation first drops the messages left by the previous one.
    ''' </summary>
    Private _DatoErrore_Routine As String = "Calcolo punto"
    ''' <summary>
    ''' Marker for an unset number: every input and computed field starts at -2000, and a value
    ''' counts as present only when it is strictly greater than this. A real value of -2000 or lower
    ''' therefore reads as missing.
    ''' </summary>
    Public ValoreErrato As Integer = -2000

    ''' <summary>
    ''' Flow data for this point. AzzeraValoriPunto and AzzeraValoriCalcolati replace it with a new
    ''' instance, so references to the old instance held elsewhere stop following the point after a
    ''' reset.
    ''' </summary>
    Friend Portata As New ClsPortata_Punto
    Friend RigaCorPunto As DataRow 'Riga dei punti corrispondenti a quello nel database psicrometrico 
    ''' <summary>
    ''' Outcome of the last CalcolaValoriPunto run. Every setter that recalculates stores the result
    ''' here, and each reset sets it back to False.
    ''' </summary>
    Friend CalcoloEffettuato As Boolean
    Friend CodiceDiagramma As String


    Friend ColoreLinea As Integer = Color.Blue.ToArgb
    Friend ColorePunto As Integer = Color.Blue.ToArgb
    ''' <summary>
    ''' Upper limit checked only when the temperature is derived from x; a derived value above it
    ''' makes the calculation fail.
    ''' </summary>
    Friend Tmax As Single = 200
    Friend Tmin As Single = -40
    ''' <summary>
    ''' Pressure passed to every psychrometric call. The constructor and the Quota setter recompute
    ''' it from the altitude; LeggeDatiPunto may load it from the row, but Quota overwrites it right
    ''' after.
    ''' </summary>
    Friend PresAtm As Single = _PreAtm0
    Friend QuotaMax As Single
    Friend ContaDatiPunto As Integer
    Private _DisegnaPunto As Boolean = True
    Private _ScriveValoriPunto As Boolean = False
    Private _DisegnaLineePunto As Boolean = False

    ''' <summary>
    ''' Default number of decimals for rounded results; AzzeraValoriPunto restores the working
    ''' precision to it.
    ''' </summary>
    Private _PrecisionePredefinita As Single = 5
    ''' <summary>
    ''' The value 000 means no code has been assigned yet. The EtichettaPredefinita setter then
    ''' creates one, and AggiungePuntoIntabella accepts 000 as its only code that is not four
    ''' characters long.
    ''' </summary>
    Private _CodicePunto As String = "000"
    Private _CodiceLavoro As String = "NESSUN0_"
    Private _CodiceTrasformazione As String = "NESSUN"

    ''' <summary>
    ''' Code of the point this one takes values from. It is empty when there is no link, and only a
    ''' four-character value counts as a link.
    ''' </summary>
    Private _CodicePuntoCollegato As String = ""
    ''' <summary>
    ''' Selects what the linked row supplies: TU copies T and UR, TE copies T, TI copies x, UR
    ''' copies UR, EN copies h, and XX means no link.
    ''' </summary>
    Private _ParametroCollegato As String = "XX"
    Private _PreAtm0 As Single = 101325
    ''' <summary>
    ''' Label of the linked point. It is filled only when the link parameter is TU; otherwise it
    ''' stays empty and is saved as DBNull.
    ''' </summary>
    Public EtichettaPuntoCollegato As String = ""
    Private _Etichetta As String = ""
    ' Note: Etichetta è l'etichetta dellla classe, l'etichetta predefinita mi indica il nome del punto per chi lo sta creando
    '       Questo serve perchè l'utente non vuole inserire l'etichetta è valorizzata con quella predefinita quando crea la classe
    '      Quindi se è valorizzata etichetta, l'utente ha assegnato lui un'etichetta e quella della classe è uguale.
    Private _EtichettaPredefinita As String = "0"
    ''' <summary>
    ''' Set when the point is linked to another; kept in the row's Bloccato column.
    ''' </summary>
    Private _Bloccato As Boolean = False
    Private _NumeroPunto As Integer = 0
    ''' <summary>
    ''' Altitude; assigning it through Quota recomputes PresAtm.
    ''' </summary>
    Private _Quota As Integer = 0
    ''' <summary>
    ''' Decimals used to round derived values. Some results use two fewer or one more, as
    ''' CalcolaValoriPunto shows.
    ''' </summary>
    Private _PrecisioneDeicalcoli As Integer = CInt(_PrecisionePredefinita)

    'Satori inseriti
    Private _T As Single = ValoreErrato
    ''' <summary>
    ''' Inputs as given through the properties, in the units the row stores in its Temperatura,
    ''' Titolo, Entalpia, UmiditaRelativa and TemperaturaBU columns. The Titolo value is divided by
    ''' 1000, and the UmiditaRelativa value (0 to 100) by 100, when copied into the working fields.
    ''' </summary>
    Private _x As Single = ValoreErrato
    Private _t_BU As Single = ValoreErrato
    Private _h As Single = ValoreErrato
    Private _UR As Single = ValoreErrato
    Private _Q As Single = ValoreErrato
    Private _Q_CodiceUM As String = ""

    'Valori calcolati dal punto
    Friend _T_Calcolato As Single = ValoreErrato
    ''' <summary>
    ''' Computed counterpart of Titolo, set through TitoloCalcolato. It stands in for a missing
    ''' Titolo input, but VerificaEsattezzaDatiForniti rejects it when set together with that input.
    ''' </summary>
    Private _x_Calcolato As Single = ValoreErrato

    Friend _Q_Calcolato As Single = ValoreErrato
    'Valori calcolati dal punto
    Friend T As Single = ValoreErrato
    ''' <summary>
    ''' Working values in calculation units: x is the input divided by 1000 and UR is a fraction
    ''' from 0 to 1. CalcolaValoriPunto resets and fills them, and AggiornaValoriCalcolati writes
    ''' them to the row.
    ''' </summary>
    Friend x As Single = ValoreErrato
    Friend t_Bu As Single = ValoreErrato
    Friend h As Single = ValoreErrato
    Friend UR As Single = ValoreErrato
    Friend vs As Single = ValoreErrato
    Friend m_v As Single = ValoreErrato

    ''' <summary>
    ''' Further results of CalcolaValoriPunto, rounded to the working precision and written to the
    ''' row's p_v, p_vs, t_ru, T_sa, H_TBU and H_TRU columns. x_tsa stays on the object only.
    ''' </summary>
    Friend pv As Single = ValoreErrato
    Friend pvSat As Single = ValoreErrato
    Friend t_Ru As Single = ValoreErrato
    Friend t_Sa As Single = ValoreErrato
    Friend x_tsa As Single = ValoreErrato
    Friend h_TBU As Single = ValoreErrato
    Friend h_Tru As Single = ValoreErrato
#End Region

    Public Sub New()
        ' The pressure starts at the value for altitude 0. The unit is set through CodiceUMP so
        ' that Portata receives it as well.
        PresAtm = VbFunzioniPsicrometriche.PressioneAtmosferica(0, 2)
        CalcoloEffettuato = False
        CodiceUMP = "kgs"
        _PrecisioneDeicalcoli = CInt(_PrecisionePredefinita)
        Portata.TipoFluido = "Ar"
    End Sub

#Region "Proprieta Pubbliche"
    Public Property CodicePunto(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _CodicePunto
        End Get
        Set(ByVal value As String)
            ' Only a four-character value replaces the code; any other value leaves it unchanged,
            ' but the save below still runs. The row is looked up by the code held now, so the
            ' save writes into the row that already carries that code.
            If value.Length = 4 Then _CodicePunto = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "CodicePunto")
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property: p(True) reads or sets CodicePunto with the given save flag.
    ''' </summary>
    Default Public Property Codice(ByVal EffettuaSalvataggio As Boolean) As String
        Get
            Return CodicePunto(EffettuaSalvataggio)
        End Get
        Set(ByVal value As String)
            CodicePunto(EffettuaSalvataggio) = value
        End Set
    End Property
    Public Property CodiceTrasformazione(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _CodiceTrasformazione
        End Get
        Set(ByVal value As String)
            ' Values longer than six characters are ignored, and the save writes whatever value is
            ' held.
            If value.Length <= 6 Then _CodiceTrasformazione = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "CodiceTrasformazione")
        End Set
    End Property
    Public Property CodiceLavoro(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _CodiceLavoro
        End Get
        Set(ByVal value As String)
            ' Values longer than eight characters are ignored, and the save writes whatever value
            ' is held.
            If value.Length <= 8 Then _CodiceLavoro = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "CodiceLavoro")
        End Set
    End Property
    ''' <summary>
    ''' Backed by an Integer, so an assigned fraction is rounded to a whole number of decimals.
    ''' </summary>
    Public Property PrecisioneDeicalcoli() As Single
        Get
            Return _PrecisioneDeicalcoli
        End Get
        Set(ByVal value As Single)
            _PrecisioneDeicalcoli = value
        End Set
    End Property
    Public Property EtichettaPredefinita As String
        Get
            Return _EtichettaPredefinita
        End Get
        Set(ByVal value As String)
            _EtichettaPredefinita = value
            ' A point still carrying the 000 code first gets a code derived from this label, so
            ' the row added next is keyed by the new code. AggiungePuntoIntabella refuses the
            ' labels 0 and NOMEM, which keeps such support points out of the table.
            If _CodicePunto = "000" Then CreaCodice()
            ' Quando viene assegnata l'etichetta predefinita deve essere memorizzata.
            AggiungePuntoIntabella(_CodicePunto)
        End Set
    End Property
    Public Property Etichetta(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        ' Se l'utente crea un'etichetta con 3 caratteri verrà sempre memorizzata l'etichetta della classe
        Get
            ' A label of one to three characters is returned as it is; an empty or longer label
            ' gives way to the default one.
            If _Etichetta.Length > 0 And _Etichetta.Length < 4 Then Return _Etichetta _
               Else Return _EtichettaPredefinita
        End Get
        Set(ByVal value As String)
            ' Longer values are cut to their first two letters in upper case unless they are INT,
            ' EST or X_M. So Cucina becomes CU while EST stays EST. Values of up to two characters
            ' are kept unchanged, with no case change.
            If value.Length > 2 Then
                If value = "INT" Or value = "EST" Or value = "X_M" Then
                    _Etichetta = value
                Else
                    _Etichetta = value.Substring(0, 2).ToUpper
                End If
            Else
                _Etichetta = value
            End If
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "Etichetta")
        End Set
    End Property
    Public Property CodicePuntoCollegato As String
        Get
            Return _CodicePuntoCollegato
        End Get
        Set(ByVal value As String)
            ' A four-character code first clears the link columns in the row, then links only if
            ' the target row exists. Any other value, or a missing target, resets the link fields
            ' and clears the row's link columns.
            If value.Length = 4 Then
                AzzeraCollegamenti()
                _CodicePuntoCollegato = value
                Dim RigaPuntoCollegato As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_CodicePuntoCollegato)
                If RigaPuntoCollegato IsNot Nothing Then
                    ' Il punto esiste nel database dei punti e quindi posso assegnare le variabili globali.
                    ' Questo è il punto al quale è bloccato il punto corrente.
                    If _ParametroCollegato = "XX" Then _ParametroCollegato = "TU"
                    ' Only a TU link shows the linked point's label; with other parameters the
                    ' label stays empty. The four saves then copy the new link into this point's
                    ' row, which AzzeraCollegamenti had just cleared.
                    If _ParametroCollegato = "TU" Then
                        EtichettaPuntoCollegato = RigaPuntoCollegato.Item("Etichetta")
                    Else
                        EtichettaPuntoCollegato = ""
                    End If
                    _Bloccato = True
                    AggiornaPuntoIntabella(_CodicePunto, "CodicePuntoCollegato")
                    AggiornaPuntoIntabella(_CodicePunto, "EtichettaPuntoCollegato")
                    AggiornaPuntoIntabella(_CodicePunto, "ParametroCollegato")
                    AggiornaPuntoIntabella(_CodicePunto, "Bloccato")
                Else
                    ' Il punto non esiste e quindi si azzerano tutte le variabili globali
                    _CodicePuntoCollegato = ""
                    ' AzzeraCollegamenti writes only the row, so the fields are reset here to keep
                    ' the object and the row matching.
                    EtichettaPuntoCollegato = ""
                    _Bloccato = False
                    _ParametroCollegato = "XX"
                    AzzeraCollegamenti()
                End If
            Else
                ' Il punto non esiste e quindi si azzerano tutte le variabili globali
                _CodicePuntoCollegato = ""
                ' A value that is not four characters long removes the link in the same way.
                EtichettaPuntoCollegato = ""
                _Bloccato = False
                _ParametroCollegato = "XX"
                AzzeraCollegamenti()
            End If
        End Set
    End Property
    ' Alcune di queste proprieta andrebbero portate solo a livello di punto
    ' La struttura cui appartiene il punto dovrebbe interessarsi solo delle proprieta pubbliche della struttura.
    Public Property Bloccato(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
        Get
            Return _Bloccato
        End Get
        Set(ByVal value As Boolean)
            _Bloccato = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "Bloccato")
        End Set
    End Property
    Public Property ParametroCollegato(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _ParametroCollegato
        End Get
        Set(ByVal value As String)
            _ParametroCollegato = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "ParametroCollegato")
        End Set
    End Property
    Public Property DisegnaPunto(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
        Get
            Return _DisegnaPunto
        End Get
        Set(ByVal value As Boolean)
            ' Each display flag follows the same pattern: the field is set first, then, unless
            ' saving is turned off, the matching row column.
            _DisegnaPunto = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "DisegnaPunto")
        End Set
    End Property
    Public Property ScriveValoriPunto(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
        Get
            Return _ScriveValoriPunto
        End Get
        Set(ByVal value As Boolean)
            _ScriveValoriPunto = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "ScriveValoriPunto")
        End Set
    End Property
    Public Property DisegnaLineePunto(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
        Get
            Return _DisegnaLineePunto
        End Get
        Set(ByVal value As Boolean)
            _DisegnaLineePunto = value
            If EffettuaSalvataggio Then AggiornaPuntoIntabella(_CodicePunto, "DisegnaLineePunto")
        End Set
    End Property
    Public Property Quota(Optional ByVal EffettuaRicalcolo As Boolean = True) As Integer
        Get
            Return _Quota
        End Get
        Set(ByVal value As Integer)
            _Quota = value
            ' The pressure is recomputed on every assignment, even when the altitude is unchanged,
            ' and the point is then recalculated with the new pressure.
            PresAtm = VbFunzioniPsicrometriche.PressioneAtmosferica(value, 2)
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
        End Set
    End Property
    Public Property Temperatura(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _T
        End Get
        Set(ByVal value As Single)
            ' An unchanged value skips the recalculation. Titolo, PortataP and TitoloCalcolato
            ' have no such check and recalculate on every assignment.
            If _T <> value Then
                _T = value
                If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    Public Property Titolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _x
        End Get
        Set(ByVal value As Single)
            _x = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
        End Set
    End Property
    Public Property Entalpia(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _h
        End Get
        Set(ByVal value As Single)
            If _h <> value Then
                _h = value
                If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    Public Property UmiditaRelativa(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _UR
        End Get
        Set(ByVal value As Single)
            If _UR <> value Then
                Dim temp As Single = value
                ' Values outside 0 to 100 are stored as unset, so 120 becomes -2000. The point is
                ' then recalculated without a relative humidity.
                If temp >= 0 AndAlso temp <= 100 Then _UR = value Else _UR = ValoreErrato
                If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    Public Property TemperaturaBU(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _t_BU
        End Get
        Set(ByVal value As Single)
            If _t_BU <> value Then
                _t_BU = value
                If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
            End If
        End Set
    End Property
    Public Property PortataP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q
        End Get
        Set(ByVal value As Single)
            _Q = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
        End Set
    End Property
    Public Property CodiceUMP As String
        Get
            Return _Q_CodiceUM
        End Get
        Set(ByVal value As String)
            _Q_CodiceUM = value
            ' The unit is passed on to Portata at once. When Portata can then compute its values,
            ' AggiungePortata writes them to the row's Q_m and Q_v columns.
            Portata.CodiceUM(True) = _Q_CodiceUM
            If Portata.CalcolaValoriPortata Then AggiungePortata(_CodicePunto)
        End Set
    End Property
    ' Se la sua memorizzazione sarà utile 
    Public Property TitoloCalcolato(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _x_Calcolato
        End Get
        Set(ByVal value As Single)
            ' CalcolaValoriPunto uses this only when no Titolo input is set, dividing it by 1000
            ' and rounding to seven decimals.
            _x_Calcolato = value
            If EffettuaRicalcolo Then CalcoloEffettuato = CalcolaValoriPunto()
        End Set
    End Property
    ReadOnly Property UR100 As Single
        Get
            ' UR is held as a fraction, so 0.5 gives 50.
            Return UR * 100
        End Get
    End Property
    ReadOnly Property x1000 As Single
        Get
            ' x is held as the input divided by 1000, so 0.008 gives 8.
            Return x * 1000
        End Get
    End Property
#End Region

#Region "Funzioni pubbliche "

    ' Conta solo i dati forniti
    Friend Function ContaValoriInseriti() As Integer
        ' Counts each of T, x, h, UR and _t_BU once when it is given (T and x also when computed).
        ' It then adds what the linked row can supply for the link parameter, up to two for TU.
        ' For example, a given T plus a TU link with both columns filled gives 3. Flow is not
        ' counted, and any exception returns ValoreErrato instead of a count.
        Try
            Dim T As Integer = 0
            If _T > ValoreErrato Or _T_Calcolato > ValoreErrato Then T += 1
            If _x > ValoreErrato Or _x_Calcolato > ValoreErrato Then T += 1
            If _h > ValoreErrato Then T += 1
            If _UR > ValoreErrato Then T += 1
            If _t_BU > ValoreErrato Then T += 1
            If CodicePuntoCollegato.Length = 4 Then
                Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(CodicePuntoCollegato)
                If Riga IsNot Nothing Then
                    Select Case _ParametroCollegato
                        Case "TU"
                            If Not Riga.IsNull("T_bs") Then T += 1
                            If Not Riga.IsNull("Ur100") Then T += 1
                        Case "TE"
                            If Not Riga.IsNull("T_bs") Then T += 1
                        Case "TI"
                            If Not Riga.IsNull("x_1000") Then T += 1
                        Case "UR"
                            If Not Riga.IsNull("Ur100") Then T += 1
                        Case "EN"
                            If Not Riga.IsNull("h") Then T += 1
                    End Select
                End If
            End If
            Return T
        Catch ex As Exception
            Return ValoreErrato
        End Try
    End Function
    Friend Function RicalcolaValoriPunto() As Boolean
        ' Public way to force a recalculation; the result is also kept in CalcoloEffettuato.
        CalcoloEffettuato = CalcolaValoriPunto()
        Return CalcoloEffettuato
    End Function
    '  La funzione  CalcolaValoriPunto() restituisce:
    ' True   La funzione viene eseguita senza errori. (Con qualcuno dei due dati di partenza corretto).
    '              Tutti valori calcolati sono salvati nelle rispettive variabili.
    ' False  Non è stata passata l'etichetta che è necessaria come riferimento, un campo è fuori limite, i parametri passati non sono sufficienti per gli assegnti. 
    Private Function CalcolaValoriPunto() As Boolean

        ' Errors, the row's stored values and the working fields are reset before anything is
        ' computed. A failed run therefore leaves the row without results and the caller's
        ' CalcoloEffettuato False.
        Dim Risultato As Boolean = False
        VBFunzioniGenerali.RimuoveDatoErroreRoutine(_DatoErrore_Routine)
        AzzeraValoriPuntoDatase(_CodicePunto)
        Me.DatoErrore = ""
        T = ValoreErrato
        x = ValoreErrato
        t_Bu = ValoreErrato
        h = ValoreErrato
        UR = ValoreErrato
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato
        ' Portata is cleared and given back the unit before any linked mass flow is read into it.
        Portata.AzzeraValoriCalcolati()
        Portata.Portata(True) = ValoreErrato
        Portata.CodiceUM(True) = _Q_CodiceUM
        If CodicePuntoCollegato.Length = 4 Then
            ' Linked values are read into the working fields, and the point's own inputs for those
            ' values are then discarded. Without that step, the copies below would overwrite the
            ' linked values with the point's own inputs.
            AggiornaDatiPunto(CodicePuntoCollegato, _ParametroCollegato)
            Select Case _ParametroCollegato
                Case "TU"
                    _T = ValoreErrato
                    _UR = ValoreErrato
                Case "TE"
                    _T = ValoreErrato
                Case "TI"
                    _x = ValoreErrato
                Case "UR"
                    _UR = ValoreErrato
                Case "EN"
                    _h = ValoreErrato
            End Select
            ' When the linked point supplied a mass flow, the point's own flow input is discarded
            ' as well.
            If Portata.Massica_Unitaria > ValoreErrato Then _Q = ValoreErrato
        End If
        ' The point's own flow goes to Portata only when Portata cannot already compute and a flow
        ' input exists. And evaluates both sides, so CalcolaValoriPortata runs even when there is
        ' no flow input.
        If Not Portata.CalcolaValoriPortata And _Q > ValoreErrato Then Portata.Portata(True) = _Q
        ' Salva i valori originali inseriti dall'utente nel dataset
        AggiornaPunto_Valori_Forniti(_CodicePunto)

        ' Si copiano tutti i valore forniti, per quelli calcolati li renderà disponibili la routine di calcolo
        If _T > ValoreErrato Then
            ' A given temperature wins over a computed one; VerificaEsattezzaDatiForniti rejects
            ' both being set together.
            T = _T
        ElseIf _T_Calcolato > ValoreErrato Then
            T = System.Math.Round(_T_Calcolato, 5)
        End If
        If _x > ValoreErrato Then
            ' The Titolo input is divided by 1000, so 8 becomes 0.008. The computed counterpart
            ' gets the same division, rounded to seven decimals.
            x = _x / 1000
        ElseIf _x_Calcolato > ValoreErrato Then
            x = System.Math.Round(_x_Calcolato / 1000, 7)
        End If
        ' UR becomes a fraction (50 gives 0.5) and h is copied unchanged. A linked UR or h
        ' survives here because the matching input was cleared above.
        If _UR > ValoreErrato Then UR = _UR / 100
        If _h > ValoreErrato Then h = _h

        ' This must run after the copies above. It counts the working T, x, UR and h, so values taken
        ' from a linked point count toward the required two.
        If Not VerificaEsattezzaDatiForniti() Then Return False

        ' Exactly two values are known at this point. The first set one of T, x and UR picks the
        ' branch, and the second value decides how the missing one is derived.
        If T > ValoreErrato Then  ' Dati inseriti T = Temperatura a bulbo secco
            T = System.Math.Round(T, 5)
            ' pvSat is kept from here, so the later step that computes it is skipped.
            pvSat = System.Math.Round(VbFunzioniPsicrometriche.PressioneSaturazione_Tab(T, 5, True), 3)
            If UR >= 0 And UR <= 1 Then
                ' With T and a relative humidity between 0 and 1, x is derived directly.
                x = VbFunzioniPsicrometriche.XtitoloT_Tab(0, UR, PresAtm, T, 9)
            ElseIf _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                ' hsat comes from XtitoloT_Tab with UR set to 1, the same call used for xsat
                ' below, here taken at t_Bu. EntalpiaAria turns it into h, and x then follows from
                ' inverting h = 1.006·T + x·(2500 + 1.875·T).
                Dim hsat As Single = VbFunzioniPsicrometriche.XtitoloT_Tab(0, 1, Me.PresAtm, t_Bu, 9)
                h = VbFunzioniPsicrometriche.EntalpiaAria(t_Bu, hsat, 9)
                x = (h - 1.006 * T) / (2500 + 1.875 * T)
            ElseIf h > ValoreErrato Then
                ' Inverting the enthalpy relation: T = 20 and h = 40 give x = (40 − 20.12) / (2500
                ' + 37.5) ≈ 0.00783.
                x = (h - 1.006 * T) / (2500 + 1.875 * T)
            ElseIf x = ValoreErrato Then
                ' When T and x are both given, none of the branches above applies and x is kept as
                ' given. This error is reached only when no second value fits any branch.
                DatoErrore = "Errore nei dati inseriti _T " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        ElseIf x > ValoreErrato Then ' Ho inserito solo il titolo
            ' With x known, T comes from whichever of _t_BU, h or UR is the second value.
            If _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                Dim hsat As Single = VbFunzioniPsicrometriche.XtitoloT_Tab(0, 1, Me.PresAtm, t_Bu, 9)
                h = VbFunzioniPsicrometriche.EntalpiaAria(t_Bu, hsat, 9)
                ' The same enthalpy relation solved for T: x = 0.01 and h = 50 give T = (50 − 25)
                ' / (1.006 + 0.01875) ≈ 24.4.
                T = (h - 2500 * x) / (1.006 + 1.875 * x)
            ElseIf h > ValoreErrato Then
                T = (h - 2500 * x) / (1.006 + 1.875 * x)
            ElseIf UR > ValoreErrato Then
                ' UR inserita è utilizzata nel calcolo.
                T = VbFunzioniPsicrometriche.CalcolaTemperatura_Titolo_UR_Tab(x, UR, PresAtm, -40, 200)
            Else
                DatoErrore = "Errore nei dati inseriti _x " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
            ' Controllo sul valore della temperatura massima dovuto alfatto che x è sempre minore di 180.
            If T > Tmax Then
                ' T is reset to unset before returning, so no out-of-range temperature remains on
                ' the object.
                DatoErrore = "Temperatura troppo elevata xsat= " & T.ToString
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                T = ValoreErrato
                Return False
            End If
        ElseIf UR > 0 Then
            ' With neither T nor x, a relative humidity above 0 combined with h or with _t_BU
            ' gives T first, then x from T and h. A UR of exactly 0 falls to the error branch
            ' below.
            If h > ValoreErrato Then
                ' t_Bu is found from h alone. At a UR of 1 or more, T equals t_Bu; otherwise T is
                ' searched for that h and UR.
                t_Bu = VbFunzioniPsicrometriche.CalcolaTempSaturEntalpiaCost_TAB(h, PresAtm)
                If UR >= 1 Then
                    T = t_Bu
                Else
                    'Metodo dicotomico sulla Temperatura
                    T = VbFunzioniPsicrometriche.CalcolaTemperatura_Da_Entalpia_UR(h, UR, PresAtm, 50)
                End If
                ' h_TBU takes h here, but the block below recomputes it from t_Bu and x.
                h_TBU = h
                x = VbFunzioniPsicrometriche.CalcoloTitolo_DaEntalpia_Temperatura(T, h, 6)
            ElseIf _t_BU > ValoreErrato Then
                t_Bu = _t_BU
                Dim hsat As Single = VbFunzioniPsicrometriche.XtitoloT_Tab(0, 1, Me.PresAtm, t_Bu, 9)
                ' h is derived from _t_BU as in the branches above, and T and x then follow as in
                ' the enthalpy case.
                h = VbFunzioniPsicrometriche.EntalpiaAria(t_Bu, hsat, 9)
                If UR >= 1 Then T = t_Bu Else T = VbFunzioniPsicrometriche.CalcolaTemperatura_Da_Entalpia_UR(h, UR, PresAtm, 50)
                x = VbFunzioniPsicrometriche.CalcoloTitolo_DaEntalpia_Temperatura(T, h, 6)
            End If
        Else
            If _h > ValoreErrato Then
                ' The message differs when an enthalpy input was given, which happens when h is
                ' paired with a UR of 0 or with _t_BU alone.
                DatoErrore = "Errore nei dati inseriti _h   " & Me.EtichettaPredefinita
            Else
                DatoErrore = "Errore nei dati inseriti  " & Me.EtichettaPredefinita
            End If
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        Dim xsat As Single = ValoreErrato
        ' xsat comes from the same call at the final T, rounded to three decimals, and is the
        ' upper bound that x is checked against.
        If T > ValoreErrato Then xsat = VbFunzioniPsicrometriche.XtitoloT_Tab(0, 1, PresAtm, System.Math.Round(T, 3), 9)
        ' Any branch that ended without both T and x stops here.
        If x = ValoreErrato Or T = ValoreErrato Then
            DatoErrore = "Dati insufficienti " & Me.EtichettaPredefinita
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        ' x may not exceed xsat. The four-decimal rounding and the raw difference must both show
        ' an excess of more than 0.00001. With xsat = 0.0147, x = 0.0150 is rejected, while x =
        ' 0.01471 rounds to the same 0.0147 and passes.
        If System.Math.Round(xsat, 4) < System.Math.Round(x, 4) And xsat - x < -0.00001 Then
            Dim str As String = "Il punto non appartiene al diagramma xsat= " & (xsat * 1000).ToString
            Dim prmsg As Short = 0
            ' Besides being recorded as an error, the message is also shown through MsgBar.
            VBFunzioniGenerali.MsgBar(str, prmsg)
            DatoErrore = "Il punto non appartiene al diagramma xsat= " & (xsat * 1000).ToString
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        Try
            ' Derived values below are rounded to the working precision. A computed h and pv keep
            ' two decimals fewer and a computed UR one more, which gives 3, 3 and 6 with the
            ' default precision of 5.
            T = System.Math.Round(T, 5)
            x = System.Math.Round(x, 7)
            Dim alfa As Single = -1
            Dim t_bu0 As Single = VbFunzioniPsicrometriche.Calcola_TBU(x, T, alfa)
            ' dovrebbe valere solo per l'aria
            If h = ValoreErrato Then
                ' An enthalpy already found by a branch above is only rounded, and with the full
                ' precision rather than two decimals fewer.
                h = System.Math.Round(VbFunzioniPsicrometriche.EntalpiaAria(T, x, 9), _PrecisioneDeicalcoli - 2)
            Else ' Il valore del codice è già stato calcolato dalla precedente chiamata
                h = System.Math.Round(h, _PrecisioneDeicalcoli)
            End If
            If UR = ValoreErrato Then
                UR = System.Math.Round(VbFunzioniPsicrometriche.CalcolaUmiditaRelativa_Da_Titolo_Temp(x, T, PresAtm), _PrecisioneDeicalcoli + 1)
            Else ' Il valore del codice è già stato calcolato dalla precedente chiamata
                UR = System.Math.Round(UR, _PrecisioneDeicalcoli)
            End If
            ' A t_Bu derived here uses the same call and rounding as t_Sa below, so the comparison
            ' after them matters only for t_Bu values set by a branch.
            If t_Bu = ValoreErrato Then
                t_Bu = System.Math.Round(VbFunzioniPsicrometriche.CalcolaTempSaturEntalpiaCost_TAB(h, PresAtm), _PrecisioneDeicalcoli)
            End If
            If pvSat = ValoreErrato Then
                pvSat = System.Math.Round(VbFunzioniPsicrometriche.PressioneSaturazione_Tab(T, 5, True), _PrecisioneDeicalcoli - 2)
            End If
            ' pv is UR times pvSat, so a UR of 0.5 with pvSat = 2339 gives 1169.5.
            pv = System.Math.Round(UR * pvSat, _PrecisioneDeicalcoli - 2)
            vs = VbFunzioniPsicrometriche.VolumeSpecifico(T, UR, PresAtm, _PrecisioneDeicalcoli)
            ' m_v is the inverse of vs; for example, vs = 0.84 gives about 1.19.
            m_v = 1 / vs
            t_Sa = System.Math.Round(VbFunzioniPsicrometriche.CalcolaTempSaturEntalpiaCost_TAB(h, PresAtm), _PrecisioneDeicalcoli)
            t_Ru = System.Math.Round(VbFunzioniPsicrometriche.CalcolaTemperaturaRugiada(PresAtm, x), _PrecisioneDeicalcoli)
            ' h_TBU and h_Tru use the current x at t_Bu and t_Ru. h_TBU is computed before t_Bu
            ' may be replaced just below.
            h_TBU = System.Math.Round(VbFunzioniPsicrometriche.EntalpiaAria(t_Bu, x, 9), _PrecisioneDeicalcoli)
            h_Tru = System.Math.Round(VbFunzioniPsicrometriche.EntalpiaAria(t_Ru, x, 9), _PrecisioneDeicalcoli)
            x_tsa = System.Math.Round(VbFunzioniPsicrometriche.XtitoloT(0, 1, PresAtm, t_Sa, 9), _PrecisioneDeicalcoli)

            ' A t_Bu that differs from t_Sa by more than 0.05 is replaced by t_Sa; the message
            ' appears only when FlagProva is set.
            If System.Math.Abs(t_Sa - t_Bu) > 0.05 Then
                If FlagProva Then MsgBox("Valori Temperatura saturazione adiabatica da controllare t_bu= " & t_Bu.ToString & "  tsa" & t_Sa.ToString, MsgBoxStyle.Critical, "Calcolo valori punto")

                t_Bu = t_Sa
            End If
        Catch ex As Exception
            ' Any exception from these calls fails the run, and nothing is written to the computed
            ' columns.
            DatoErrore = "Errore nel calcolo valori punto " & Me.EtichettaPredefinita
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End Try
        ' Results reach the row only after every step has succeeded. vs is then passed to Portata
        ' without a save, and the flow columns are written only when a flow or mass value is
        ' present and Portata can compute.
        AggiornaPunto_Valori(_CodicePunto)
        Portata.Volume_Specifico(False) = vs
        If Portata.Portata(True) > ValoreErrato Or Portata.Valore_Massico(True) > ValoreErrato Then If Portata.CalcolaValoriPortata Then AggiungePortata(_CodicePunto)

        Return True
    End Function
    Private Function VerificaEsattezzaDatiForniti() As Boolean

        ' An input and a computed value for the same quantity exclude each other; this is checked
        ' before counting.
        If _T > ValoreErrato And _T_Calcolato > ValoreErrato Then
            DatoErrore = "Sono state assegnate due temperature"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        If _x > ValoreErrato And _x_Calcolato > ValoreErrato Then
            DatoErrore = "Sono state assegnate due umidità assolute"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' Counts the working T and x (after linking), h, UR and _t_BU. Exactly two are required: T
        ' with UR gives 2 and passes, while T, UR and h give 3 and fail, as does a single value.
        Dim i As Integer = 0
        If T > ValoreErrato Or _T_Calcolato > ValoreErrato Then i += 1
        If x > ValoreErrato Or _x_Calcolato > ValoreErrato Then i += 1
        If h > ValoreErrato Then i += 1
        If UR > ValoreErrato Then i += 1
        If _t_BU > ValoreErrato Then i += 1
        If i <> 2 Then
            DatoErrore = "Il numero di dati asseganti al punto deve essere 2"
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' Checks the stored label, not the Etichetta property, so a point with only a default
        ' label fails here.
        If _Etichetta.Length < 1 Then

            DatoErrore = "Etichetta Mancante - Calcolo punto Non effettuato " & Me.EtichettaPredefinita
            VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        ' Only the first given of _T, _x and _UR is range-checked here; relative humidity is also
        ' filtered by its setter. The accepted ranges are -40 to 200 °C for temperature and 0 to
        ' 90 g/kg for the humidity ratio.
        If _T > ValoreErrato Then
            ' Temperatura compresa fra -40° C e 200 Gradi.
            If _T < -40 Or _T > 200 Then
                DatoErrore = "Errore: La temperatura deve essere compresa tra -40 e 200 °C " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        ElseIf _x > ValoreErrato Then
            ' Titolo compreso fra  0 e 0,9 Kg/Kg  0-90 [gr/Kg]
            If _x < 0 Or _x > 90 Then
                DatoErrore = "Errore: Il titolo deve essere compreso tra 0 e 90 [g/kg] " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If

        ElseIf _UR > ValoreErrato Then
            If _UR < 0 Or _UR > 100 Then
                DatoErrore = "Errore: L'umidità deve essere compresa tra 0 e 100 " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If
        ' Computed values get their own range check; an input and its computed counterpart cannot
        ' both reach this point.
        If _T_Calcolato > ValoreErrato Then
            ' Temperatura compresa fra -40° C e 200 Gradi.
            If _T_Calcolato < -40 Or _T_Calcolato > 200 Then
                DatoErrore = "Errore: La temperatura calcolata deve essere compresa tra -40 e 200 °C " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        ElseIf _x_Calcolato > ValoreErrato Then
            ' Titolo compreso fra  0 e 0,9 Kg/Kg  0-90 [gr/Kg]
            If _x_Calcolato < 0 Or _x_Calcolato > 90 Then
                DatoErrore = "Errore: Il titolo calcolato deve essere compreso tra 0 e 90 [g/kg] " & Me.EtichettaPredefinita
                VBFunzioniGenerali.AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Loads the row for _Codice into the fields and sets Quota last. Its setter recalculates, so
    ''' the point is recomputed only once every input is in place. Some settings pass through
    ''' properties that save back to the row, which writes the same values again.
    ''' </summary>
    Friend Function LeggeDatiPunto(ByVal _Codice As String) As Boolean
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)
        If Riga Is Nothing Then Return False
        Try
            _CodicePunto = _Codice
            _CodiceLavoro = CStr(Riga.Item("CodiceLavoro"))
            _CodiceTrasformazione = CStr(Riga.Item("CodiceTrasformazione"))

            _Etichetta = Riga.Item("Etichetta")
            _EtichettaPredefinita = CStr(Riga.Item("EtichettaPredefinita"))
            _Bloccato = CBool(Riga.Item("Bloccato"))
            ' These setters save the value back to the row just read, so the row ends up
            ' unchanged.
            DisegnaPunto() = CBool(Riga.Item("DisegnaPunto"))
            DisegnaLineePunto() = CBool(Riga.Item("DisegnaLineePunto"))
            _ScriveValoriPunto = CBool(Riga.Item("ScriveValoriPunto"))
            ColoreLinea = CInt(Riga.Item("ColoreLinea"))
            If Not Riga.IsNull("EtichettaPuntoCollegato") Then EtichettaPuntoCollegato = CStr(Riga.Item("EtichettaPuntoCollegato")) Else EtichettaPuntoCollegato = ""
            ' Il parametro si legge prima: il setter del collegamento lo riscrive nella riga (XX, TU).
            Dim Parametro As Object = Riga.Item("ParametroCollegato")
            ' The CodicePuntoCollegato setter rebuilds the link and rewrites the link columns. The
            ' stored parameter is therefore applied afterwards through ParametroCollegato, which
            ' saves it again.
            If Not Riga.IsNull("CodicePuntoCollegato") Then CodicePuntoCollegato = CStr(Riga.Item("CodicePuntoCollegato")) Else CodicePuntoCollegato = ""
            If Not IsDBNull(Parametro) Then ParametroCollegato = CStr(Parametro) Else _ParametroCollegato = "XX"
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Crea Codice", "")
        End Try
        Try
            ' Inputs go straight into the fields, so no recalculation runs until Quota is set. A
            ' null column leaves the field as it was, which is unset on a new object.
            If Not Riga.IsNull("Temperatura") Then _T = CSng(Riga.Item("Temperatura"))
            If Not Riga.IsNull("UmiditaRelativa") Then _UR = CSng(Riga.Item("UmiditaRelativa"))
            If Not Riga.IsNull("Titolo") Then _x = CSng(Riga.Item("Titolo"))
            If Not Riga.IsNull("Entalpia") Then _h = CSng(Riga.Item("Entalpia"))
            If Not Riga.IsNull("TemperaturaBU") Then _t_BU = CSng(Riga.Item("TemperaturaBU"))
            ' A stored pressure is loaded here but replaced when Quota is set below.
            If Not Riga.IsNull("PresAtm") Then PresAtm = CSng(Riga.Item("PresAtm"))
            ' Flow and its unit are loaded together; the unit column is read only when a flow is
            ' stored.
            If Not Riga.IsNull("Portata") Then
                _Q = CSng(Riga.Item("Portata"))
                _Q_CodiceUM = CStr(Riga.Item("CodiceUNitaMisura"))
                Portata.Portata(True) = _Q
                Portata.CodiceUM(True) = _Q_CodiceUM
            End If
            ' Recalculates with the loaded values, which also rewrites the row's input and result
            ' columns.
            Quota() = CInt(Riga.Item("Quota"))


            Return True
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Legge dati punto - codice " & _Codice, "")
            Return False
        End Try
    End Function
    Friend Function CreaCodice(Optional ByVal CodiceDaCambiare As Boolean = False) As Boolean

        ' Returns False without change when a four-character code exists, unless CodiceDaCambiare
        ' is True.
        If CodicePunto.Length = 4 And Not CodiceDaCambiare Then Return False
        Dim Etichettapred As String = _EtichettaPredefinita.Trim
        ' Only the first four characters of the trimmed default label are used.
        If Etichettapred.Length > 4 Then Etichettapred = Etichettapred.Trim.Substring(0, 4)
        CodicePunto() = ""
        ' Any default label starting with SING gets the first free code of the form S001, S002 and
        ' so on. Num = 12 gives 000012, which is cut to 012, giving S012.
        If Etichettapred = "SING" Then ' Quando viene assegnato il codice ad un punto collegato 000 correggi.
            Dim RigheEtichette() As DataRow = DsCalcoli.PuntiTrattamentoCor.Select("EtichettaPredefinita = '" & Etichettapred & "'")
            Try
                Dim Num As Integer = 0
                Do
                    Num += 1
                    Dim NomeStr As String = "0000" & Num.ToString.Trim
                    NomeStr = NomeStr.Substring(NomeStr.Length - 3)
                    Dim CodicePuntoSing As String = "S" & NomeStr
                    If Not ControllaMemorizzazionePunto(CodicePuntoSing) Then
                        CodicePunto() = CodicePuntoSing
                        Return True
                    End If
                Loop
            Catch ex As Exception
                VBFunzioniGenerali.MostraErrore(ex, "Crea Codice", "")
            End Try


        End If
        ' 1 Controlla che l'etichetta sia di 4 caratteri per poter creare il codice.
        If Etichettapred.Length <= 0 Then Return False
        ' 2 Se l'etichetta predefinita ha 4 caratteri controllare se gia memorizzato
        If Etichettapred.Length = 4 Then
            ' A four-character label becomes the code itself when free. If that code is taken, no
            ' code is created and False is returned.
            If Not ControllaMemorizzazionePunto(Etichettapred) Then
                CodicePunto() = Etichettapred
                Return True
            End If
        ElseIf Etichettapred.Length > 0 And Etichettapred.Length < 4 Then
            Dim I As Integer
            ' Shorter labels are padded with a number to four characters: A with 1 gives A001, AB
            ' gives AB01 and ABC gives ABC1, all in upper case. The search stops at the first
            ' number too long to fit, such as 10 for ABC.
            For I = 1 To 999
                Dim NomeStr As String = I.ToString.Trim
                Dim L As Integer = NomeStr.Trim.Length + Etichettapred.Length
                If L = 3 Then
                    NomeStr = "0" & NomeStr
                ElseIf L = 2 Then
                    NomeStr = "00" & NomeStr
                End If
                Dim NomePunto As String = UCase(Etichettapred & NomeStr)
                ' Codes have 4 characters: once the number no longer fits, no code is left.
                If NomePunto.Length > 4 Then Exit For
                If Not ControllaMemorizzazionePunto(NomePunto) Then
                    CodicePunto() = NomePunto
                    Return True
                End If

            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Controlla se il punto è già presente nella tabella dei punti
    ''' </summary>
    ''' <param name="Codice">Codice del punto</param>
    ''' <returns>True se il punto è già memorizzato</returns>
    ''' <remarks></remarks>
    Friend Function ControllaMemorizzazionePunto(ByVal Codice As String) As Boolean
        ' Rows.Find searches the table's primary key, so the point code must be that key.
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Codice)
        If Riga IsNot Nothing Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Deletes every row whose CodicePunto matches. A failure is only recorded in DatoErrore, and
    ''' no message is shown.
    ''' </summary>
    Friend Sub RimuovePuntoInTabella(ByVal _Codice As String)
        Dim Riga As DataRow
        Try
            Dim righe() As DataRow
            righe = DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto = '" & _Codice & "'")
            For Each Riga In righe
                Riga.Delete()
            Next
        Catch ex As Exception
            DatoErrore = "Dati Punto: Errore nella rimozione del punto " & Me.EtichettaPredefinita
        End Try

    End Sub
    ''' <summary>
    ''' Removes this point in three steps, each with its own error handling so one failure does not
    ''' stop the others. Links that pointed to this point are redirected to their base point, links
    ''' based on this point are deleted, and then the point's own rows are deleted.
    ''' </summary>
    Private Sub EliminaPuntodaTabella()

        Dim Riga As DataRow
        Try

            Dim righe() As DataRow
            righe = DsCalcoli.PuntiCollegati.Select("CodicePuntoCollegato = '" & _CodicePunto & "'")
            For Each Riga In righe

                Riga.Item("CodicePuntoCollegato") = Riga.Item("CodicePuntoBase")
            Next
        Catch ex As Exception
            DatoErrore = "Dati Punto: Errore nella rimozione del punto " & Me.EtichettaPredefinita
        End Try
        Try

            Dim righe() As DataRow
            righe = DsCalcoli.PuntiCollegati.Select("CodicePuntoBase = '" & _CodicePunto & "'")
            For Each Riga In righe
                Riga.Delete()
            Next
        Catch ex As Exception
            DatoErrore = "Dati Punto: Errore nella rimozione del punto " & Me.EtichettaPredefinita
        End Try

        Try
            Dim righe() As DataRow
            righe = DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto = '" & _CodicePunto & "'")
            For Each Riga In righe
                Riga.Delete()
            Next
        Catch ex As Exception
            DatoErrore = "Dati Punto: Errore nella rimozione del punto " & Me.EtichettaPredefinita
        End Try


    End Sub
    Public Function AggiungePuntoIntabella(ByVal _Codice As String) As Boolean
        ' Returns False for an empty label (with a message), for the support labels 0 and NOMEM,
        ' for a code that is neither four characters nor 000, and for a code already in the table.
        If EtichettaPredefinita = "" Then
            MsgBox("L'etichetta predefinita non può essere nulla", MsgBoxStyle.Critical, "Attenzione")
            Return False
        End If
        If EtichettaPredefinita = "0" Or EtichettaPredefinita = "NOMEM" Then Return False ' Punto di supporto non messo in tabella
        If _Codice.Length <> 4 Then
            If _Codice <> "000" Then

                MsgBox("Manca il Codice Del punto", MsgBoxStyle.Critical, "Attenzione")

                Return False
            End If
        End If
        If ControllaMemorizzazionePunto(_Codice) Then Return False
        Dim Riga As DataRow
        Try
            ' Only configuration columns are filled here; values reach the row later through the
            ' calculation.
            Riga = DsCalcoli.PuntiTrattamentoCor.NewRow
            Riga.Item("CodicePunto") = _Codice
            Riga.Item("CodiceLavoro") = _CodiceLavoro
            Riga.Item("CodiceTrasformazione") = _CodiceTrasformazione
            Riga.Item("Etichetta") = _Etichetta
            Riga.Item("EtichettaPredefinita") = _EtichettaPredefinita
            Riga.Item("Bloccato") = _Bloccato
            Riga.Item("DisegnaPunto") = DisegnaPunto
            Riga.Item("DisegnaLineePunto") = DisegnaLineePunto
            Riga.Item("ScriveValoriPunto") = _ScriveValoriPunto
            Riga.Item("ColoreLinea") = ColoreLinea
            ' Solo se hanno valore diverso da 0 memorizzerebbe valori DBNull.value (Per dare valori nulli)
            If EtichettaPuntoCollegato.Length > 0 Then Riga.Item("EtichettaPuntoCollegato") = EtichettaPuntoCollegato
            If CodicePuntoCollegato.Length = 4 Then Riga.Item("CodicePuntoCollegato") = CodicePuntoCollegato
            If _ParametroCollegato.Length = 2 Then Riga.Item("ParametroCollegato") = _ParametroCollegato
            DsCalcoli.PuntiTrattamentoCor.Rows.Add(Riga)
            ' AcceptChanges marks the new row as unchanged rather than added.
            DsCalcoli.PuntiTrattamentoCor.AcceptChanges()

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Memorizza Punto " & _EtichettaPredefinita, "")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Writes one column from its matching field into the row found by the current code; the
    ''' _Codice argument plays no part in the lookup. An unknown column name shows a message and
    ''' returns False, and a missing row returns False without a message.
    ''' </summary>
    Private Function AggiornaPuntoIntabella(ByVal _Codice As String, ByVal NomeColonna As String) As Boolean
        Try

            Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Me.CodicePunto)
            If Riga Is Nothing Then Return False

            Select Case NomeColonna.Trim
                Case "Etichetta"
                    Riga.Item(NomeColonna) = _Etichetta
                Case "Bloccato"
                    Riga.Item(NomeColonna) = _Bloccato
                Case "DisegnaPunto"
                    Riga.Item(NomeColonna) = _DisegnaPunto
                Case "DisegnaLineePunto"
                    Riga.Item(NomeColonna) = _DisegnaLineePunto
                Case "ScriveValoriPunto"
                    Riga.Item(NomeColonna) = _ScriveValoriPunto
                Case "CodicePuntoCollegato"
                    If _CodicePuntoCollegato.Length = 4 Then
                        Riga.Item(NomeColonna) = _CodicePuntoCollegato
                    Else
                        Riga.Item(NomeColonna) = Nothing
                    End If
                Case "EtichettaPuntoCollegato"
                    If EtichettaPuntoCollegato.Length > 0 Then
                        Riga.Item(NomeColonna) = EtichettaPuntoCollegato
                    Else
                        Riga.Item(NomeColonna) = Nothing
                    End If
                Case "ParametroCollegato"
                    Riga.Item(NomeColonna) = _ParametroCollegato
                Case "CodicePunto"
                    Riga.Item(NomeColonna) = _CodicePunto
                Case "CodiceLavoro"
                    Riga.Item(NomeColonna) = _CodiceLavoro
                Case "CodiceTrasformazione"
                    Riga.Item(NomeColonna) = _CodiceTrasformazione
                Case "ColoreLinea"
                    Riga.Item("ColoreLinea") = ColoreLinea
                Case Else
                    MsgBox("Colonna" & NomeColonna, MsgBoxStyle.Critical, "Attenzione")
                    Return False
            End Select
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Memorizza etichetta " & _Etichetta, "")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' All input columns are cleared first and only set inputs are written back, so an input
    ''' cleared since the last save disappears from the row. Quota is always written.
    ''' </summary>
    Private Function AggiornaPunto_Valori_Forniti(ByRef _Codice As String) As Boolean
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Me.CodicePunto)
        If Riga Is Nothing Then Return False
        Riga.Item("Entalpia") = DBNull.Value
        Riga.Item("Titolo") = DBNull.Value
        Riga.Item("Temperatura") = DBNull.Value
        Riga.Item("UmiditaRelativa") = DBNull.Value
        Riga.Item("TemperaturaBU") = DBNull.Value
        Riga.Item("Portata") = DBNull.Value
        Riga.Item("CodiceUNitaMisura") = DBNull.Value
        Try
            If _h > ValoreErrato Then Riga.Item("Entalpia") = _h
            If _x > ValoreErrato Then Riga.Item("Titolo") = _x
            If _T > ValoreErrato Then Riga.Item("Temperatura") = _T
            If _UR > ValoreErrato Then Riga.Item("UmiditaRelativa") = _UR
            If _t_BU > ValoreErrato Then Riga.Item("TemperaturaBU") = _t_BU
            If _Q > ValoreErrato Then Riga.Item("Portata") = _Q
            Riga.Item("CodiceUNitaMisura") = _Q_CodiceUM
            Riga.Item("Quota") = Quota
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Aggiorna Valori Forniti Punto", "")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Looks up the row by the current code and hands it to AggiornaValoriCalcolati. Returns False
    ''' when the row is missing or the write fails.
    ''' </summary>
    Private Function AggiornaPunto_Valori(ByRef _Codice As String) As Boolean
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Me.CodicePunto)
        If Riga Is Nothing Then Return False
        Try
            AggiornaValoriCalcolati(Riga)
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Aggiunge valori del punto alla riga", "")
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Aggiorna i dati del punto rispetto alla tabella dei collegamanti
    ''' </summary>
    ''' <param name="_Codice">Codice del punto Disegnato.</param>
    ''' <param name="_Parametro_Collegamento">Parametro di riferimento.</param>
    ''' <returns>Vero se correttamente variato</returns>
    ''' <remarks></remarks>
    Friend Function AggiornaDatiPunto(ByVal _Codice As String, Optional ByVal _Parametro_Collegamento As String = "TU") As Boolean
        ' A missing linked row asks the user whether to drop the link, and the function returns
        ' False either way. CalcolaValoriPunto ignores that result and still clears the matching
        ' inputs.
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(_Codice)
        If Riga Is Nothing Then
            Dim Risp As MsgBoxResult = MsgBox("Il punto collegato non è stato trovato, elimino collegamanto?", MsgBoxStyle.YesNo, "Attenzione")
            If Risp = MsgBoxResult.Yes Then AzzeraCollegamenti()
            DatoErrore = "Non è stato trovato il punto collegato"
            Return False
        End If
        Try
            ' Each parameter copies its values into the working fields, already in calculation
            ' units, plus the linked mass flow into Portata. Presence is tested on Ur100 and
            ' x_1000, while the values come from the UR and x columns. XX returns False, and an
            ' unlisted parameter returns True with nothing copied.
            Select Case _Parametro_Collegamento
                Case "TU"
                    If Not Riga.IsNull("T_bs") Then T = CSng(Riga.Item("T_bs"))
                    If Not Riga.IsNull("Ur100") Then UR = CSng(Riga.Item("UR"))
                    If Not Riga.IsNull("Q_m") Then Portata.Valore_Massico(True) = CSng(Riga.Item("Q_m"))
                Case "TE"
                    If Not Riga.IsNull("T_bs") Then T = CSng(Riga.Item("T_bs"))
                    If Not Riga.IsNull("Q_m") Then Portata.Valore_Massico(True) = CSng(Riga.Item("Q_m"))
                Case "TI"
                    If Not Riga.IsNull("x_1000") Then x = CSng(Riga.Item("x"))
                    If Not Riga.IsNull("Q_m") Then Portata.Valore_Massico(True) = CSng(Riga.Item("Q_m"))
                Case "UR"
                    If Not Riga.IsNull("Ur100") Then UR = CSng(Riga.Item("Ur"))
                    If Not Riga.IsNull("Q_m") Then Portata.Valore_Massico(True) = CSng(Riga.Item("Q_m"))
                Case "EN"
                    If Not Riga.IsNull("h") Then h = CSng(Riga.Item("H"))
                    If Not Riga.IsNull("Q_m") Then Portata.Valore_Massico(True) = CSng(Riga.Item("Q_m"))
                Case "XX"
                    Return False
            End Select
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Scegli Punto " & _Codice, "")
            _Parametro_Collegamento = 0
            Return False
        End Try
        Return True
    End Function
    Private Function AzzeraValoriPuntoDatase(ByRef _Codice As String) As Boolean
        ' Clears every input and result column of this point's row, sets CalcoloEffettuato to
        ' False, then accepts the changes so the row shows no edits. This runs at the start of
        ' every calculation.
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Me.CodicePunto)
        If Riga Is Nothing Then Return False
        Try
            Riga.Item("CalcoloEffettuato") = False
            Riga.Item("Entalpia") = DBNull.Value
            Riga.Item("Titolo") = DBNull.Value
            Riga.Item("Temperatura") = DBNull.Value
            Riga.Item("UmiditaRelativa") = DBNull.Value
            Riga.Item("TemperaturaBU") = DBNull.Value
            Riga.Item("Portata") = DBNull.Value

            Riga.Item("h") = DBNull.Value
            Riga.Item("x") = DBNull.Value
            Riga.Item("t_bs") = DBNull.Value
            Riga.Item("UR") = DBNull.Value
            Riga.Item("p_v") = DBNull.Value
            Riga.Item("p_vs") = DBNull.Value
            Riga.Item("v_s") = DBNull.Value
            Riga.Item("m_v") = DBNull.Value
            Riga.Item("t_ru") = DBNull.Value
            Riga.Item("t_BU") = DBNull.Value
            Riga.Item("T_sa") = DBNull.Value

            Riga.Item("H_TBU") = DBNull.Value
            Riga.Item("H_TRU") = DBNull.Value
            Riga.Item("Q_m") = DBNull.Value
            Riga.Item("Q_v") = DBNull.Value

            Riga.Item("PresAtm") = DBNull.Value

        Catch ex As Exception

            VBFunzioniGenerali.MostraErrore(ex, "Aggiorna Valori calcolati Punto", "")
            Return False
        End Try
        Riga.AcceptChanges()
        Return True

    End Function
    Private Sub AzzeraCollegamenti()
        ' Clears the link columns in the row only; the fields are left to the caller, and the
        ' CodicePuntoCollegato setter resets them itself.
        Dim Riga As DataRow = DsCalcoli.PuntiTrattamentoCor.Rows.Find(Me.CodicePunto)
        If Riga Is Nothing Then Return
        Try
            Riga.Item("CodicepuntoCollegato") = DBNull.Value
            Riga.Item("Bloccato") = False
            Riga.Item("CodicepuntoCollegato") = DBNull.Value
            Riga.Item("EtichettaPuntoCollegato") = DBNull.Value
            Riga.Item("ParametroCollegato") = "XX"
        Catch ex As Exception

            VBFunzioniGenerali.MostraErrore(ex, "Azzera Collegamenti Punto", "")
            Return
        End Try

        Riga.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Does the same writing as AggiornaPunto_Valori_Forniti, but on a row the caller supplies
    ''' instead of one looked up by code.
    ''' </summary>
    Private Function AggiornaValoriForniti(ByRef Riga As DataRow) As Boolean

        Riga.Item("Entalpia") = DBNull.Value
        Riga.Item("Titolo") = DBNull.Value
        Riga.Item("Temperatura") = DBNull.Value
        Riga.Item("UmiditaRelativa") = DBNull.Value
        Riga.Item("TemperaturaBU") = DBNull.Value
        Riga.Item("Portata") = DBNull.Value
        Riga.Item("CodiceUNitaMisura") = DBNull.Value
        Try

            If _h > ValoreErrato Then Riga.Item("Entalpia") = _h
            If _x > ValoreErrato Then Riga.Item("Titolo") = _x
            If _T > ValoreErrato Then Riga.Item("Temperatura") = _T
            If _UR > ValoreErrato Then Riga.Item("UmiditaRelativa") = _UR
            If _t_BU > ValoreErrato Then Riga.Item("TemperaturaBU") = _t_BU
            If _Q > ValoreErrato Then Riga.Item("Portata") = _Q
            Riga.Item("CodiceUNitaMisura") = _Q_CodiceUM

            Riga.Item("Quota") = Quota
        Catch ex As Exception

            VBFunzioniGenerali.MostraErrore(ex, "Aggiorna Valori Forniti Punto", "")
            Return False
        End Try
        Return True
    End Function
    Private Function AggiornaValoriCalcolati(ByRef Riga As DataRow) As Boolean
        ' Per sicurezareggiorno tutti isingoli campi, anche se ciascuna di loro ha dei singoli controli a 
        ' secondo delle condizioni desiderate. E messo registra valore prima della Try (Catch)

        Try
            ' h, x, t_bs and UR are not cleared here. They rely on AzzeraValoriPuntoDatase having
            ' cleared them at the start of the calculation, and they are written only when set.
            Riga.Item("p_v") = DBNull.Value ' Faccio in modo che se s sovrappone un valore nullo
            Riga.Item("p_vs") = DBNull.Value ' il vecchio viene cancellato.
            Riga.Item("v_s") = DBNull.Value
            Riga.Item("m_v") = DBNull.Value
            Riga.Item("t_ru") = DBNull.Value
            Riga.Item("t_BU") = DBNull.Value
            Riga.Item("T_sa") = DBNull.Value
            Riga.Item("H_TBU") = DBNull.Value
            Riga.Item("H_TRU") = DBNull.Value
            Riga.Item("PresAtm") = DBNull.Value
            If h > ValoreErrato Then Riga.Item("h") = h
            If x > ValoreErrato Then Riga.Item("x") = x
            If T > ValoreErrato Then Riga.Item("t_bs") = T
            If UR > ValoreErrato Then Riga.Item("UR") = UR

            ' This is the only place that writes True to CalcoloEffettuato in the row; every reset
            ' writes False.
            Riga.Item("CalcoloEffettuato") = True
            Riga.Item("p_v") = pv
            Riga.Item("p_vs") = pvSat
            Riga.Item("v_s") = vs
            Riga.Item("m_v") = m_v
            Riga.Item("t_ru") = t_Ru
            Riga.Item("t_BU") = t_Bu
            Riga.Item("T_sa") = t_Sa

            Riga.Item("H_TBU") = h_TBU
            Riga.Item("H_TRU") = h_Tru
            Riga.Item("PresAtm") = PresAtm
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Aggiorna Valori calcolati Punto", "")
            Return False
        End Try
        Return True
    End Function
    Friend Function AggiungePortata(ByVal _Codice As String) As Boolean
        ' Writes the values only when Portata has a mass value of -100 or more, into the first row
        ' found for the code. Finding no row is not an error and returns True.
        If Portata.Massica_Unitaria = ValoreErrato Then Return False
        Try
            Dim righe() As DataRow
            righe = DsCalcoli.PuntiTrattamentoCor.Select("CodicePunto = '" & _Codice & "'")
            If righe.Length > 0 Then
                If Portata.Massica_Unitaria >= -100 Then
                    righe(0).Item("Q_m") = Portata.Massica_Unitaria
                    righe(0).Item("Q_v") = Portata.Volumetrica_Unitaria
                End If
            End If
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Memorizza Portata Punto " & _EtichettaPredefinita, "")
            Return False
        End Try
        Return True
    End Function
    Friend Sub AzzeraValoriPunto()
        CalcoloEffettuato = False
        ' A point without its own label takes the default one, so the label check in
        ' VerificaEsattezzaDatiForniti passes afterwards.
        If _Etichetta = "" Then _Etichetta = _EtichettaPredefinita
        _Q_CodiceUM = CodiceUMP

        'Attenzione le variabili private riporteranno i valori passati dall'utente non quelli azzerati che invece sono sulle proprietà
        ' Devono essere prima gestite le varibili private e poi utilizzate le proprieta.
        AzzeraValoriForniti()
        AzzeraValoriCalcolati()
        _PrecisioneDeicalcoli = _PrecisionePredefinita
        ' A new Portata drops all flow data; it gets the unit and the fluid Ar, as in the
        ' constructor.
        Portata = Nothing
        Portata = New ClsPortata_Punto
        Portata.CodiceUM(True) = _Q_CodiceUM
        Portata.TipoFluido = "Ar"

    End Sub
    ''' <summary>
    ''' Resets every input and computed-input field, then everything derived from them, including
    ''' the row's value columns and Portata.
    ''' </summary>
    Public Sub AzzeraValoriForniti()
        _T = ValoreErrato 'Temperatura a bulbo secco [°C]
        _x = ValoreErrato
        _t_BU = ValoreErrato
        _h = ValoreErrato ' Entalpia 
        _UR = ValoreErrato
        _Q = ValoreErrato
        _x_Calcolato = ValoreErrato
        _T_Calcolato = ValoreErrato
        _Q_Calcolato = ValoreErrato
        Portata.Azzeravalori()
        AzzeraValoriCalcolati()
    End Sub
    ''' <summary>
    ''' Resets the working fields and the row's value columns, and replaces Portata with a new
    ''' instance carrying the current unit. The input fields are kept, so a later recalculation can
    ''' rebuild the results.
    ''' </summary>
    Friend Sub AzzeraValoriCalcolati()
        T = ValoreErrato
        x = ValoreErrato
        t_Bu = ValoreErrato
        h = ValoreErrato
        UR = ValoreErrato
        t_Ru = ValoreErrato
        vs = ValoreErrato
        pv = ValoreErrato
        pvSat = ValoreErrato
        AzzeraValoriPuntoDatase(_CodicePunto)
        Portata = Nothing
        Portata = New ClsPortata_Punto
        Portata.TipoFluido = "Ar"
        Portata.CodiceUM(True) = _Q_CodiceUM
        CalcoloEffettuato = False
    End Sub
    ''' <summary>
    ''' Resets Portata's flow, mass value and specific volume in place, without touching the row or
    ''' the point's own flow input.
    ''' </summary>
    Friend Sub AzzeraPortata(Optional ByVal AzzeraPunto As Boolean = True)
        Portata.Portata(True) = ValoreErrato
        Portata.Valore_Massico(True) = ValoreErrato
        Portata.Volume_Specifico(True) = ValoreErrato
        Portata.Volume_SpecificoFornito(True) = 0
    End Sub
#End Region
End Class
