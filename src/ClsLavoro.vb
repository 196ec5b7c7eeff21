' Models one psychrometric air-handling job made of an inside point, an outside point and three
' lines. The ambient line runs from the inside point to a supply point. The mixing line takes
' inside and outside air as its inputs. The operating line runs from the mixture, or from the
' outside point, to that same supply point. The constructor creates these objects and links their
' ends by point code, and the property setters forward each user input to a point or line while
' keeping their own copy. CalcolaLavoro turns those copies into powers, flows, recirculation
' percentage and air changes, and writes the inputs to the current row of BdsLavoroCor, with -2000
' marking any value not yet given or computed.
Imports DiagrammaPsicrometrico.VBFunzioniGenerali
Imports DiagrammaPsicrometrico.VbFunzioniPsicrometriche
Imports DiagrammaPsicrometrico.VbAvvioPsicrometrico
Imports DiagrammaPsicrometrico.MDIDiagrammaPsicrometrico
Public Class ClsLavoro

#Region "Matrice Dati"
    ''' <summary>
    ''' The three lines and the two points are created only when the constructor receives a
    ''' non-empty code; with an empty code they all stay Nothing and every member that touches them
    ''' needs a different instance.
    ''' </summary>
    Public C_RettaAmbiente As ClsRettaAmbiente
    Public C_RettaEsercizio As ClsRettaEsercizio
    Friend C_Miscela As ClsMiscela
    ''' <summary>
    ''' Holds the exchange (outside) air flow; CalcolaLavoro converts _PortAriaRica through it into
    ''' a mass flow that is then compared with the supply mass flow and given to the outside point.
    ''' </summary>
    Friend C_PortataRicambio As ClsPortata_Punto
    Public PuntoINT As ClsPuntoDiagramma
    Public PuntoEST As ClsPuntoDiagramma
#End Region


    ''' <summary>
    ''' Sentinel for a value not given or not computed. Tests in this class use &gt; ValoreErrato to
    ''' mean a value is present, so any number at or below -2000 counts as missing; the constructor
    ''' copies it into both points so their sentinels match this one.
    ''' </summary>
    Public ValoreErrato As Integer = -2000

    ''' <summary>
    ''' Labels used when errors are reported; DatoErrore holds the last validation message written
    ''' by CalcolaLavoro before it returns False.
    ''' </summary>
    Friend DatoErrore_Routine As String = "Lavoro Corrente"
    Dim _DatoErrore_Routine As String = "Lavoro Corrente"
    Friend DatoErrore As String = ""

    ''' <summary>
    ''' Set from the Boolean result of CalcolaLavoro whenever a setter triggers a recalculation;
    ''' Azzera forces it back to False.
    ''' </summary>
    Friend CalcoloEffettuato As Boolean = False
    ' Descrizione

    Public TracciaBreve As String = "Lavoro Corrente  "
    Public Traccia As String = ""
    Public Descrizione As String = ""
    ReadOnly _CodiceTipoTras As String = "LACO"
    Dim _CodiceLavoro As String = ""
    Private _Quota As Int32 = 0
    ''' <summary>
    ''' Unit code for the supply air flow, pushed into all three lines; the name, type and
    ''' conversion factor below are read back from the ambient line's first point after each change.
    ''' </summary>
    Dim _CodiceUM_Portata As String = "kgs"
    Dim _NomeUM_Portata As String
    Dim _Tipo_Portata As String
    Dim _Cost_Trasf_UM_Portata As Single
    Dim _CodiceUM_PortataRicambio As String = "kgs"
    Dim _NomeUM_PortataRicambio As String
    Dim _Tipo_PortataRicambio As String
    Dim _Cost_Trasf_UM_PortataRicambio As Single
    Dim _CK_Dati_Calcolo As String = ""
    ''' <summary>
    ''' Values supplied by the user through the properties. Each starts at the sentinel and is reset
    ''' to it by AzzeraValoriForniti; CalcolaLavoro reads these fields and never writes them.
    ''' </summary>
    Dim _Q1 As Single = ValoreErrato
    Dim _ti As Single = ValoreErrato
    Dim _URi As Single = ValoreErrato
    Dim _Q2 As Single = ValoreErrato
    Dim _te As Single = ValoreErrato
    Dim _URe As Single = ValoreErrato
    Dim _PotLat As Single = ValoreErrato
    Dim _PotSens As Single = ValoreErrato
    Dim _PotTot As Single = ValoreErrato
    Dim _TempIm As Single = ValoreErrato
    Dim _VolAmb As Single = ValoreErrato
    Dim _PercRicaOra As Single = ValoreErrato
    Dim _NumRiciOra As Single = ValoreErrato
    Dim _PortAria As Single = ValoreErrato
    Dim _PortAriaRica As Single = ValoreErrato

    ''' <summary>
    ''' Results of CalcolaLavoro. A given input is copied here, a missing one may be derived (TempIm
    ''' from the supply point, VolAmb from air changes), so these hold the computed picture while
    ''' the underscore fields keep exactly what the user entered.
    ''' </summary>
    Friend PotLat As Single = ValoreErrato
    Friend PotSens As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend TempIm As Single = ValoreErrato
    Friend NumRiciOra As Single = ValoreErrato
    Friend PercRicaOra As Single = ValoreErrato
    Friend VolAmb As Single = ValoreErrato
    Friend PortAria As Single = ValoreErrato
    Friend PortAriaRica As Single = ValoreErrato

    ''' <summary>
    ''' Atmospheric pressure for the current Quota, computed in the constructor and again whenever
    ''' Quota is set.
    ''' </summary>
    Dim _PresAtm As Single = ValoreErrato

#Region "New"
    ''' <summary>
    ''' Crea un lavoro. Se il lavoro è esistente riprende i dati dal datagrid
    ''' altrimenti lavora come Lavoro Corrente
    ''' </summary>
    ''' <param name="_Codice"></param><remarks>Se il codice è "NUOVO" il lavoro viene salvato
    ''' </remarks>
    Public Sub New(Optional ByVal _Codice As String = "")

        ' An empty code returns at once, so no row, lines or points are created. "NUOVO" keeps
        ' that literal code. Any other value is not stored itself: CreaCodiceLavoro generates a
        ' fresh code instead.
        Select Case _Codice
            Case ""
                ' Lavoro Corrente non salvato nella tabella dei lavori
                ' Non si fa nulla
                Exit Sub
            Case "NUOVO"
                _CodiceLavoro = "NUOVO"
            Case Else
                ' Codice Proposto
                CreaCodiceLavoro(_CodiceLavoro)
                ' First-choice generated codes are three letters followed by today's OA date
                ' number; a code that is not exactly eight characters stops construction with a
                ' message, leaving lines and points Nothing.
                If _CodiceLavoro.Length <> 8 Then
                    MsgBox("Il codice del lavoro corrente sembra errato", MsgBoxStyle.Critical, "Apre Classe Lavoro")
                    Exit Sub
                End If
        End Select

        ' Salva il nuovo lavoro
        Try

            ' Adds the job row to BdsLavoroCor so later writes through Current land on it;
            ' SalvaNuovoLavoro catches and reports its own exceptions and returns False.
            SalvaNuovoLavoro()

        Catch ex As Exception

        End Try

        ' Nuova trasformazione retta Ambiente
        Me.C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", _CodiceLavoro)

        ' Nuova trasformazione senza Codice
        Me.C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", _CodiceLavoro)

        ' Nuova trasfromazione miscela senza Codice
        Me.C_Miscela = New ClsMiscela("NUOVA", _CodiceLavoro)

        ' The exchange flow object is not linked to any point; its unit is set later through
        ' PortataRicambioAriaCodiceUM or inside CalcolaLavoro.
        Me.C_PortataRicambio = New ClsPortata_Punto

        ' _Quota is still 0 here, so the pressure is computed for quota 0 until the Quota setter
        ' runs.
        _PresAtm = VbFunzioniPsicrometriche.PressioneAtmosferica(Quota, 2)

        ' nuovo Punto interno
        Try
            PuntoINT = New ClsPuntoDiagramma
            PuntoEST = New ClsPuntoDiagramma
            ' Points share the job's sentinel so that checks such as PuntoINT.T = ValoreErrato in
            ' Estivo_Invernale compare against the same number.
            PuntoINT.ValoreErrato = Me.ValoreErrato
            PuntoEST.ValoreErrato = Me.ValoreErrato

            PuntoINT.CodiceLavoro(True) = _CodiceLavoro
            PuntoEST.CodiceLavoro(True) = _CodiceLavoro

            ' Both points take the job code also as their transformation code.
            PuntoINT.CodiceTrasformazione(True) = _CodiceLavoro
            PuntoEST.CodiceTrasformazione(True) = _CodiceLavoro

            PuntoINT.Portata.CodiceUM(True) = _CodiceUM_Portata
            PuntoEST.Portata.CodiceUM(True) = _CodiceUM_Portata

            PuntoINT.Etichetta(True) = "INT"
            PuntoEST.Etichetta(True) = "EST"
            PuntoINT.EtichettaPredefinita = "PINT"
            PuntoEST.EtichettaPredefinita = "PEST"
            PuntoINT.ColoreLinea = Color.Black.ToArgb
            PuntoEST.ColoreLinea = Color.Green.ToArgb

            PuntoINT.Quota(True) = _Quota
            PuntoEST.Quota(True) = _Quota


        Catch ex As Exception
            mostraErrore(ex, "Calcolo lavoro: Avvio Classe - Assegna Valore Punti errato")
        End Try

        Try
            ' Sets the flow unit on each line without recalculating, then reads the type, name and
            ' conversion factor back from the ambient line's first point, so the cached fields
            ' reflect what that point resolved for _CodiceUM_Portata.
            Me.C_RettaAmbiente.PortataCodiceUM(False) = _CodiceUM_Portata
            Me.C_Miscela.PortataCodiceUM(False) = _CodiceUM_Portata
            Me.C_RettaEsercizio.PortataCodiceUM(False) = _CodiceUM_Portata

            _Tipo_Portata = Me.C_RettaAmbiente.Punto1.Portata.TipoPortata
            _NomeUM_Portata = Me.C_RettaAmbiente.Punto1.Portata.NomeUM
            _Cost_Trasf_UM_Portata = Me.C_RettaAmbiente.Punto1.Portata.Cost_Trasf_UM_Portata

        Catch ex As Exception
            mostraErrore(ex, "Calcolo lavoro: Avvio Classe - Assegna Codici Portata errato")
        End Try

        Try

            ' Links by point code: the ambient line starts at the inside point, the operating line
            ' ends at the ambient line's second (supply) point, and the mixing line takes the
            ' inside and outside points as its two inputs. Each linked end is also marked
            ' Bloccato.
            Me.C_RettaAmbiente.Punto1.CodicePuntoCollegato = Me.PuntoINT.Codice(True)
            Me.C_RettaAmbiente.Punto1.Bloccato(True) = True
            Me.C_RettaAmbiente.DisegnaLinee = True


            Me.C_RettaEsercizio.Punto2.CodicePuntoCollegato = Me.C_RettaAmbiente.Punto2.Codice(True)
            Me.C_RettaEsercizio.Punto2.Bloccato(True) = True
            Me.C_RettaEsercizio.DisegnaLinee = True

            Me.C_Miscela.Punto1.CodicePuntoCollegato = Me.PuntoINT.Codice(True)
            Me.C_Miscela.Punto1.Bloccato(True) = True
            Me.C_Miscela.Punto2.CodicePuntoCollegato = Me.PuntoEST.Codice(True)
            Me.C_Miscela.Punto2.Bloccato(True) = True
        Catch ex As Exception
            VBFunzioniGenerali.mostraErrore(ex, "Calcolo Lavoro: Avvio Classe Miscela - Collegamento Punti")
        End Try

        Try
            Me.C_Miscela.ColoreLinea(True) = System.Drawing.Color.Blue.ToArgb
            Me.C_RettaAmbiente.ColoreLinea(True) = System.Drawing.Color.Red.ToArgb
            Me.C_RettaEsercizio.ColoreLinea(True) = System.Drawing.Color.Green.ToArgb
        Catch ex As Exception
            mostraErrore(ex, "Calcolo Lavoro - Definizione Colori Linea")
        End Try


    End Sub

#End Region

#Region "Agganci Proprietà"
    ''' <summary>
    ''' Setting Quota recomputes _PresAtm and pushes the value to both points with saving on, so it
    ''' needs PuntoINT and PuntoEST, which exist only when the constructor received a non-empty
    ''' code.
    ''' </summary>
    Public Property Quota() As Integer
        Get
            Return _Quota
        End Get
        Set(value As Integer)
            _Quota = value
            _PresAtm = VbFunzioniPsicrometriche.PressioneAtmosferica(Quota, 2)
            Me.PuntoINT.Quota(True) = value
            Me.PuntoEST.Quota(True) = value
        End Set
    End Property



    ''' <summary>
    ''' Restituisce o memorizza il codice del lavoro
    ''' </summary>
    ''' <value>Se non memorizzato mette il dato nel buffer
    ''' altrimenti memorizza il dato</value>
    ''' <param name="EffettuaSalvataggio">Indica se effettuare il salvataggio</param>
    ''' <returns> Codice Lavoro</returns>
    Public Property CodiceLavoro(Optional ByVal EffettuaSalvataggio As Boolean = True) As String
        Get
            Return _CodiceLavoro
        End Get
        Set(ByVal value As String)

            ' Values longer than eight characters leave the code unchanged. The table is still
            ' written with the current code when EffettuaSalvataggio is True.
            If value.Length <= 8 Then
                _CodiceLavoro = value
            End If
            If EffettuaSalvataggio Then
                Me.AggiornaLavoroIntabella(_CodiceLavoro, "CodiceLavoro")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assigning the same string does nothing; a different string is stored and, unless
    ''' EffettuaRicalcolo is False, triggers a full CalcolaLavoro.
    ''' </summary>
    Public Property CK_Dati_Calcolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As String
        Get
            Return _CK_Dati_Calcolo
        End Get
        Set(ByVal _value As String)
            If _CK_Dati_Calcolo <> _value Then
                Me._CK_Dati_Calcolo = _value

                If EffettuaRicalcolo Then
                    Me.CalcoloEffettuato = Me.CalcolaLavoro
                End If
            End If
        End Set
    End Property


    ''' <summary>
    ''' Unlike most setters here the default is no recalculation; the unit goes to the three lines
    ''' and the derived unit data are read back exactly as in the constructor.
    ''' </summary>
    Public Property PortataAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_Portata
        End Get
        Set(ByVal _value As String)
            Me._CodiceUM_Portata = _value
            Me.C_RettaAmbiente.PortataCodiceUM(False) = _CodiceUM_Portata
            Me.C_Miscela.PortataCodiceUM(False) = _CodiceUM_Portata
            Me.C_RettaEsercizio.PortataCodiceUM(False) = _CodiceUM_Portata

            Me._Tipo_Portata = Me.C_RettaAmbiente.Punto1.Portata.TipoPortata
            Me._NomeUM_Portata = Me.C_RettaAmbiente.Punto1.Portata.NomeUM
            Me._Cost_Trasf_UM_Portata = Me.C_RettaAmbiente.Punto1.Portata.Cost_Trasf_UM_Portata

            If EffettuaRicalcolo Then
                Me.CalcoloEffettuato = Me.CalcolaLavoro

            End If

        End Set
    End Property


    ''' <summary>
    ''' Applies the exchange-flow unit to C_PortataRicambio with saving on and caches the type, name
    ''' and conversion factor that object reports for it.
    ''' </summary>
    Public Property PortataRicambioAriaCodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = False) As String
        Get
            Return _CodiceUM_PortataRicambio
        End Get
        Set(ByVal _value As String)
            Me._CodiceUM_PortataRicambio = _value
            Me.C_PortataRicambio.CodiceUM(True) = _value
            Me._Tipo_PortataRicambio = Me.C_PortataRicambio.TipoPortata
            Me._NomeUM_PortataRicambio = Me.C_PortataRicambio.NomeUM
            Me._Cost_Trasf_UM_PortataRicambio = Me.C_PortataRicambio.Cost_Trasf_UM_Portata

            If EffettuaRicalcolo Then
                Me.CalcoloEffettuato = Me.CalcolaLavoro

            End If

        End Set
    End Property

    ''' <summary>
    ''' The flow, temperature and humidity setters store the value and pass both it and the
    ''' EffettuaRicalcolo flag to the inside or outside point; they never call CalcolaLavoro
    ''' themselves.
    ''' </summary>
    Public Property PortataPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q1
        End Get
        Set(ByVal value As Single)
            Me._Q1 = value
            Me.PuntoINT.PortataP(EffettuaRicalcolo) = Me._Q1

        End Set
    End Property

    Public Property PortataPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _Q2
        End Get
        Set(ByVal value As Single)
            Me._Q2 = value
            Me.PuntoEST.PortataP(EffettuaRicalcolo) = Me._Q2

        End Set
    End Property

    Public Property TemperaturaPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _ti
        End Get
        Set(ByVal value As Single)
            Me._ti = value
            Me.PuntoINT.Temperatura(EffettuaRicalcolo) = value
        End Set
    End Property

    Public Property TemperaturaPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _te
        End Get
        Set(ByVal value As Single)
            Me._te = value
            Me.PuntoEST.Temperatura(EffettuaRicalcolo) = value
        End Set
    End Property


    Public Property UmiditaRelativaPi(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _URi
        End Get
        Set(ByVal value As Single)
            Me._URi = value
            Me.PuntoINT.UmiditaRelativa(EffettuaRicalcolo) = value

        End Set
    End Property


    Public Property UmiditaRelativaPe(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _URe
        End Get
        Set(ByVal value As Single)
            Me._URe = value
            Me.PuntoEST.UmiditaRelativa(EffettuaRicalcolo) = value

        End Set
    End Property


    ''' <summary>
    ''' The power and supply temperature setters feed the ambient line's supply end, passing the
    ''' flag on to that line; the job is recalculated only by a later CalcolaLavoro.
    ''' </summary>
    Public Property PotenzaLatenteP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotLat
        End Get
        Set(ByVal value As Single)
            Me._PotLat = value

            Me.C_RettaAmbiente.PotenzaLatenteP(EffettuaRicalcolo) = value
        End Set
    End Property

    Public Property PotenzaSensibileP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PotSens
        End Get
        Set(ByVal value As Single)
            Me._PotSens = value

            Me.C_RettaAmbiente.PotenzaSensibileP(EffettuaRicalcolo) = value
        End Set
    End Property

    ''' <summary>
    ''' Besides feeding the ambient line's supply flow, this setter recalculates the whole job when
    ''' EffettuaRicalcolo is True.
    ''' </summary>
    Public Property PortataAriaP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAria
        End Get
        Set(ByVal value As Single)
            Me._PortAria = value

            Me.C_RettaAmbiente.PortataP2(EffettuaRicalcolo) = value
            If EffettuaRicalcolo Then
                Me.CalcoloEffettuato = Me.CalcolaLavoro

            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored only: EffettuaRicalcolo is ignored and the value takes effect at the next
    ''' CalcolaLavoro. VolumeAmbiente, PercentualeRicambiOrario and NumeriRicircolo below behave the
    ''' same way.
    ''' </summary>
    Public Property PortataRicambioAriaP(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PortAriaRica
        End Get
        Set(ByVal value As Single)

            Me._PortAriaRica = value
        End Set
    End Property
    Public Property TemperaturaPIm(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _TempIm
        End Get
        Set(ByVal value As Single)
            Me._TempIm = value

            Me.C_RettaAmbiente.TemperaturaP2(EffettuaRicalcolo) = value
        End Set
    End Property


    Public Property VolumeAmbiente(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _VolAmb

        End Get
        Set(ByVal value As Single)
            Me._VolAmb = value

        End Set
    End Property


    Public Property PercentualeRicambiOrario(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _PercRicaOra

        End Get
        Set(ByVal value As Single)
            Me._PercRicaOra = value


        End Set
    End Property

    Public Property NumeriRicircolo(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _NumRiciOra

        End Get
        Set(ByVal value As Single)
            Me._NumRiciOra = value

        End Set
    End Property


    ''' <summary>
    ''' Empty while either point's T is the sentinel. An inside point cooler than the outside one
    ''' gives "Estivo" (26 inside, 32 outside); a warmer or equal one gives "Invernale" (20 and 20).
    ''' </summary>
    Public ReadOnly Property Estivo_Invernale() As String
        Get
            If Me.PuntoINT.T = Me.ValoreErrato Or Me.PuntoEST.T = Me.ValoreErrato Then
                Return ""
            Else
                If Me.PuntoINT.T < Me.PuntoEST.T Then
                    Return "Estivo"
                ElseIf Me.PuntoINT.T > Me.PuntoEST.T Then
                    Return "Invernale"
                Else
                    Return "Invernale"
                End If
            End If
        End Get
    End Property


#End Region

#Region "Routine"
    ''' <summary>
    ''' Returns True only after every step has run and the job row is updated. Each validation
    ''' failure sets DatoErrore, logs it through AggiungiDatoErrore and returns False. The result
    ''' fields are rebuilt from the underscore inputs on each call, so the inputs must be set first.
    ''' </summary>
    Friend Function CalcolaLavoro() As Boolean
        CalcolaLavoro = False

        Dim _PortMassaTot, _PortMassaInt, _PortNoRicir, _VolumeAria As Single
        ' Resets the message bar and empties DsCalcoli.DatoErrore so only this run's messages
        ' remain.
        MsgBar("", 0)
        DsCalcoli.DatoErrore.Clear()

        ' Azzera Poteze Totale e Numeri Ricircolo
        Me.PotTot = Me.ValoreErrato
        ' Together with PotTot, these results are reset first so a failed run leaves no figure
        ' from the previous one; PotSens, PotLat, VolAmb and PortAria keep old values until
        ' overwritten below.
        Me.PercRicaOra = Me.ValoreErrato
        Me.NumRiciOra = Me.ValoreErrato
        Me.TempIm = Me.ValoreErrato

        ' Ricalcola i punti
        Me.PuntoINT.RicalcolaValoriPunto()
        Me.PuntoEST.RicalcolaValoriPunto()

        ' Controllo Valori Inseriti
        If Not Me.PuntoEST.CalcoloEffettuato Or Not Me.PuntoINT.CalcoloEffettuato Then
            DatoErrore = "Errore. I punti interno ed esterno devono essere definiti"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Exit Function
        End If


        ' Sensible and latent power are mandatory: a value at or below the sentinel stops the
        ' calculation.
        If Me._PotSens <= ValoreErrato Then
            DatoErrore = "Errore. Potenza sensibile non fronita"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Exit Function
        End If


        If Me._PotLat <= ValoreErrato Then
            DatoErrore = "Errore. Potenza latente non fornita"
            AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
            Exit Function
        End If

        ' After the two checks above these conditions hold, so both powers are always copied into
        ' the result fields.
        If Me._PotSens > ValoreErrato Then
            Me.PotSens = Me._PotSens
        End If

        If Me._PotLat > ValoreErrato Then
            Me.PotLat = Me._PotLat
        End If

        ' Given percentage and air changes are copied as they are; when missing, the result fields
        ' stay at the sentinel and may be derived further down.
        If Me._PercRicaOra > ValoreErrato Then

            Me.PercRicaOra = Me._PercRicaOra
        End If

        If Me._NumRiciOra > ValoreErrato Then
            Me.NumRiciOra = Me._NumRiciOra
        End If

        ' Total power is the plain sum, e.g. 3000 sensible plus 1000 latent gives 4000.
        Me.PotTot = Me._PotSens + Me._PotLat

        ' Aggiorna Retta Ambiente
        ' 
        Me.C_RettaAmbiente.PotenzaSensibileP(False) = Me._PotSens
        ' Inputs go to the ambient line without its own recalculation, then
        ' RicalcolaTrasformazione runs once with all four in place; the sentinel is passed for any
        ' value not given.
        Me.C_RettaAmbiente.PotenzaLatenteP(False) = Me._PotLat
        Me.C_RettaAmbiente.TemperaturaP2(False) = Me._TempIm
        Me.C_RettaAmbiente.PortataP2(False) = Me._PortAria
        Me.C_RettaAmbiente.RicalcolaTrasformazione()

        ' Controllo congruenza Portate 
        ' 
        If Me.C_RettaAmbiente.CalcoloEffettuato Then

            ' C_PortataRicambio is rebuilt only when an exchange flow was given, using the supply
            ' point's m_v as its specific volume; otherwise it keeps whatever it held from an
            ' earlier run.
            If Me._PortAriaRica > Me.ValoreErrato Then
                ' Caso Bilancio con messo all'esterno
                ' Non effettuo conversioni di portata.
                Me.C_PortataRicambio.Volume_SpecificoFornito(True) = Me.C_RettaAmbiente.Punto2.m_v
                Me.C_PortataRicambio.CodiceUM(True) = Me._CodiceUM_PortataRicambio
                Me.C_PortataRicambio.Portata(True) = Me._PortAriaRica
                Me.C_PortataRicambio.CalcolaValoriPortata()
            End If

            ' _PortMassaTot is the supply mass flow of the ambient line; _PortMassaInt is the
            ' exchange mass flow.
            _PortMassaTot = Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria
            _PortMassaInt = Me.C_PortataRicambio.Massica_Unitaria


            ' The exchange flow must be strictly below the supply flow; equal flows are rejected
            ' as well and the run stops.
            If _PortMassaInt >= _PortMassaTot Then
                DatoErrore = "La portata di ricambio aria è superiore a qualla totale"
                AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
                ' Metto 100% Ricircolo
                ' non avrebbe molto senso. Esco chiedendo all'utente
                ' di correggere portata di ricambio
                Exit Function
            End If
            ' A questo punto controllo se Temperatura immissione e portata sono fornite
            ' altrimenti le calcolo
            ' Se Temp aumissione non fornita...

            If Me._TempIm = Me.ValoreErrato Then
                ' Imposto Temp immiss pari a quella usata per 
                '  calcolo 
                Me.TempIm = Me.C_RettaAmbiente.Punto2.T
            End If

            ' A missing supply temperature or supply flow defaults to what the ambient line
            ' computed at its second point; the result goes to TempIm or PortAria while the user
            ' input stays at the sentinel.
            If Me._PortAria = Me.ValoreErrato Then
                ' Imposto Portata Aria pari a quella della retta
                ' Calcolata
                Me.PortAria = CSng(Me.C_RettaAmbiente.Punto2.Portata.Valore_Calcolato)
            End If

            ' With a positive exchange flow the recirculation figures follow from the two mass
            ' flows. Example: exchange 0.5 and supply 2.0 give PercRicaOra = 100 × 0.5 / 2.0 =
            ' 25.0, rounded to one decimal, and _PortNoRicir = 2.0 − 0.5 = 1.5.
            If _PortMassaInt > 0 Then
                'Calcoli relativi a portata per soddisfare Potenza 
                ' riescico a calcolare 
                ' Percentuale ri ricircolo e 
                Me.PercRicaOra = CSng(Math.Round(100 * _PortMassaInt / _PortMassaTot, 1))

                _PortNoRicir = Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria - Me.C_PortataRicambio.Massica_Unitaria
                ' Hourly air volume is 3600 × supply mass flow × the supply point's vs; e.g. 2.0 ×
                ' 0.85 × 3600 = 6120, which with _VolAmb = 600 gives NumRiciOra = 10.2.
                _VolumeAria = 3600 * Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria * Me.C_RettaAmbiente.Punto2.vs

                ' imposto portata esterna
                Me.PuntoEST.Portata.Valore_Massico(True) = _PortMassaInt
                ' The outside point gets the exchange mass flow and the inside point the rest, so
                ' the two mixing inputs add up to the supply flow.
                Me.PuntoINT.Portata.Valore_Massico(True) = _PortNoRicir

                'Calcolo Numeri di ricircolo
                If Me._VolAmb > ValoreErrato Then Me.NumRiciOra = _VolumeAria / Me._VolAmb

                ' Aggiorna Retta Miscela
                Me.C_Miscela.Ck_PortateInPercentuale(True) = False
                ' This computes the mixing line with absolute flows; since PercRicaOra is now
                ' positive, it is recomputed below in percentage mode and that second state is
                ' what remains.
                Me.C_Miscela.CalcolaTrasformazione()
                ' Aggiore retta di'esercizio

                Me.C_RettaEsercizio.Punto1.CodicePuntoCollegato = Me.C_Miscela.Punto3.Codice(True)
                Me.C_RettaEsercizio.Punto1.Bloccato(True) = True
            End If
        Else
            ' Non esiste retta ambiente. 
            ' Controllo se percentuale di ricircolo e portata ricircolo sono fornite

            If Me._PercRicaOra > ValoreErrato And Me._PortAriaRica > ValoreErrato Then
                ' Calcolo portate, Potenze e temperatura di emissione

                Me.C_PortataRicambio.CodiceUM(False) = Me._CodiceUM_PortataRicambio
                ' Without a computed ambient line the supply flow can be rebuilt from a given
                ' exchange flow and percentage. The exchange flow is converted first, and a failed
                ' conversion stops the run.
                Me.C_PortataRicambio.Portata(False) = Me._PortAriaRica
                If Not Me.C_PortataRicambio.CalcolaValoriPortata Then
                    DatoErrore = "La portata di ricambio aria sembra errata"
                    AggiungiDatoErrore(DatoErrore, "Calcolo Lavoro")
                    Exit Function
                End If
                ' Torna la portata Totale

                Me.C_RettaAmbiente.Punto2.Portata.Valore_Massico(True) = (100 * Me.C_PortataRicambio.Massica_Unitaria) / Me._PercRicaOra
                ' Supply mass = 100 × exchange mass / percentage, e.g. 0.5 at 25% gives 2.0; it is
                ' set on the supply point, read back in the chosen unit and handed to the ambient
                ' line before it is recalculated.
                _PortMassaTot = CSng(Me.C_RettaAmbiente.Punto2.Portata.Valore_Calcolato)

                Me.C_RettaAmbiente.PortataP2(True) = _PortMassaTot
                Me.C_RettaAmbiente.RicalcolaTrasformazione()

                ' Same defaults as in the branch above, now taken from the recalculated ambient
                ' line.
                If Me._TempIm = Me.ValoreErrato Then
                    ' Imposto Temp immiss pari a quella usata per 
                    '  calcolo 
                    Me.TempIm = Me.C_RettaAmbiente.Punto2.T
                End If

                If Me._PortAria = Me.ValoreErrato Then
                    ' Imposto Portata Aria pari a quella della retta
                    ' Calcolata
                    Me.PortAria = CSng(Me.C_RettaAmbiente.Punto2.Portata.Valore_Calcolato)
                End If

            End If
        End If


        'Calcolo Numeri di ricircolo

        If Me._NumRiciOra > ValoreErrato Then
            ' Calcola portata Totale e 
            Me.NumRiciOra = Me._NumRiciOra
        Else
            ' When no air-change value was given, it is derived from the room volume, but only if
            ' the supply mass flow is positive, using the same 3600 × flow × vs volume as above.
            If Me._VolAmb > ValoreErrato And Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria > 0 Then
                _VolumeAria = 3600 * Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria * Me.C_RettaAmbiente.Punto2.vs
                Me.NumRiciOra = _VolumeAria / Me._VolAmb
            End If
        End If

        ' Reverse case: with the room volume missing and air changes known, VolAmb = hourly air
        ' volume / NumRiciOra, e.g. 6120 / 10.2 = 600.
        If Me._VolAmb = Me.ValoreErrato And Me.NumRiciOra > ValoreErrato And Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria > 0 Then
            _VolumeAria = 3600 * Me.C_RettaAmbiente.Punto2.Portata.Massica_Unitaria * Me.C_RettaAmbiente.Punto2.vs
            Me.VolAmb = _VolumeAria / Me.NumRiciOra
        End If

        ' Aggiorna il Ricircolo.
        '
        If Me.PercRicaOra > 0 Then
            ' A positive percentage puts the mixing line in percentage mode, with the exchange
            ' percentage as the outside share and the supply flow as the mixed flow, and the
            ' operating line starts at the mixture outlet. PercRicaOra is still the sentinel when
            ' neither given nor derived, which leads to the else branch.
            Me.C_Miscela.Ck_PortateInPercentuale(True) = True
            Me.C_Miscela.PortataP2(True) = Me.PercRicaOra
            Me.C_Miscela.PortataPM(True) = CSng(Me.C_RettaAmbiente.Punto2.Portata.Valore_Calcolato)
            Me.C_Miscela.CalcolaTrasformazione()

            Me.C_RettaEsercizio.Punto1.CodicePuntoCollegato = Me.C_Miscela.Punto3.Codice(True)
            Me.C_RettaEsercizio.Punto1.Bloccato(True) = True

        Else
            ' No recirculation figure: the operating line starts directly at the outside point.
            Me.C_RettaEsercizio.Punto1.CodicePuntoCollegato = Me.PuntoEST.Codice(True)
            Me.C_RettaEsercizio.Punto1.Bloccato(True) = True
        End If

        ' The operating line is cleared and recomputed last, because both of its ends depend on
        ' the points set above.
        Me.C_RettaEsercizio.Azzera(True)
        Me.C_RettaEsercizio.CalcolaTrasformazione()

        ' Stores the user inputs in the job row; the Friend result fields are not written by that
        ' call.
        AggiornaValorilavoroDatasetCor()

        CalcolaLavoro = True

    End Function
    ''' <summary>
    ''' Aggiorna i valori la lavoro corrente
    ''' </summary>
    ''' <returns> True se esegue
    '''  False se errore</returns>
    ''' <remarks>Non effettua controlli di validità dei dati da memorizzare</remarks>
    Friend Function AggiornaValorilavoroDatasetCor() As Boolean
        ' If the binding source has no rows, a job row is added first so Current has something to
        ' write into. Any exception is reported and the function returns False; otherwise it
        ' returns True.
        Try

            If BdsLavoroCor.Count = 0 Then
                Me.SalvaNuovoLavoro()

            End If
            AggiornaValoriForniti()
        Catch ex As Exception
            mostraErrore(ex, "Memorizza lavoro Corrente")
            Exit Function
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Crea  Nuovo Codice Lavoro se quello familiare è gia esistente
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Il codice che viene creato contiene nei primi tre caratteri il codice LA e i successivi 5 la data in cui è stato
    ''' creato. Nel caso sia già presente un lavoro con questo codice, si tntrodue un carattere ulteriore per la creazione del codice</remarks>
    Friend Function CreaCodiceLavoro(ByRef CodiceLavoro As String)


        ' Today carries no time part, so its OA date is a whole number and the string holds only
        ' digits.
        Dim StringaData As String = DateTime.Today.ToOADate.ToString
        Dim CodiceDaSostituire As String = "LAV" & StringaData
        Dim I As Integer = 65

        While I < 90
            If Not ControllaMemorizzazioneLavoro(CodiceDaSostituire) Then
                ' The chosen code is written to the _CodiceLavoro field, which the constructor
                ' checks next; the ByRef argument itself is not assigned here.
                _CodiceLavoro = CodiceDaSostituire
                Return True
            End If
            CodiceDaSostituire = "LA" & Chr(I + 1) & StringaData
            I += 1
        End While

        Dim _Data As Date = DateSerial(2999, 1, 1)
        CodiceDaSostituire = "LAV" & StringaData
        ' Second pass: start again from "LAV" with today's number, then step back one day at a
        ' time from the upper DateSerial bound toward the lower one, using each day's OA number as
        ' suffix.
        While _Data > DateSerial(2050, 1, 1)
            If Not ControllaMemorizzazioneLavoro(CodiceDaSostituire) Then
                _CodiceLavoro = CodiceDaSostituire
                Return True
            End If
            _Data = _Data.AddDays(-1)
            CodiceDaSostituire = "LAV" & _Data.ToOADate.ToString

        End While

        ' Reached only when every candidate of both passes is taken; _CodiceLavoro is then left as
        ' it was.
        Return False

    End Function

    ''' <summary>
    ''' Cambia il codice del lavoro corrente
    ''' </summary>
    ''' <param name="_VecchioCodice">Codice Precedente
    ''' Default Nuovo</param><param name="_NuovoCodice">Nuovo codice</param><remarks>Va fatto controllo di congruenzaa. Attualmente è chiamato
    ''' solo se il lavoro è Nuovo
    ''' Siccome i Punti hanno il codice del lavoro, occorre modificare questo</remarks>
    Friend Sub CambiaCodiceLavoro(ByVal _NuovoCodice As String, Optional ByVal _VecchioCodice As String = "NUOVO")


        ' The job and its row take the new code. Points and lines each keep their own copy
        ' of the job code, so each is set separately; _VecchioCodice is not read.
        Me.CodiceLavoro(True) = _NuovoCodice
        Me.PuntoEST.CodiceLavoro(True) = _NuovoCodice
        Me.PuntoINT.CodiceLavoro(True) = _NuovoCodice
        Me.C_RettaEsercizio.CodiceLavoro(True) = _NuovoCodice
        Me.C_RettaAmbiente.CodiceLavoro(True) = _NuovoCodice
        Try
            ' The mixing line's update is guarded, so an exception there does not stop the change;
            ' the job row, the points and the other two lines are already updated by then.
            Me.C_Miscela.CodiceLavoro(True) = _NuovoCodice
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Returns True when the code is already present, so CreaCodiceLavoro keeps a candidate only
    ''' when this returns False.
    ''' </summary>
    Private Function ControllaMemorizzazioneLavoro(ByVal Codice As String) As Boolean
        Dim Riga1, Riga2 As DataRow
        ' Rows.Find needs a primary key on LavoroCor. A code found there counts as taken.
        Riga2 = DsCalcoli.LavoroCor.Rows.Find(Codice)
        If Not Riga1 Is Nothing Or Not Riga2 Is Nothing Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Clears both points and all inputs, then runs CalcolaLavoro only for its reset of PotTot,
    ''' PercRicaOra, NumRiciOra and TempIm; that run stops at a validation check, at the latest on
    ''' the missing sensible power, and logs a message. CalcoloEffettuato is then forced False and
    ''' the cleared inputs are written as nulls to the job row.
    ''' </summary>
    Friend Function Azzera() As Boolean

        Me.PuntoINT.AzzeraValoriPunto()
        Me.PuntoEST.AzzeraValoriPunto()

        AzzeraValoriForniti()
        Me.CalcolaLavoro()
        Me.CalcoloEffettuato = False
        Me.AggiornaValoriForniti()
        Return True
    End Function

    ''' <summary>
    ''' The mixing line's reset is guarded, so a failure there still lets every input below return
    ''' to the sentinel.
    ''' </summary>
    Private Sub AzzeraValoriForniti()
        Me.C_RettaAmbiente.Azzera(True)
        Me.C_RettaEsercizio.Azzera(True)
        Try
            Me.C_Miscela.Azzera(True)
        Catch ex As Exception

        End Try


        Me._ti = Me.ValoreErrato
        Me._URi = Me.ValoreErrato
        Me._Q1 = Me.ValoreErrato
        Me._te = Me.ValoreErrato
        Me._URe = Me.ValoreErrato
        Me._Q2 = Me.ValoreErrato


        Me._PercRicaOra = Me.ValoreErrato
        Me._PotLat = Me.ValoreErrato
        Me._PotSens = Me.ValoreErrato
        Me._TempIm = Me.ValoreErrato
        Me._VolAmb = Me.ValoreErrato
        Me._NumRiciOra = Me.ValoreErrato
        Me._PortAria = Me.ValoreErrato
        Me._PortAriaRica = Me.ValoreErrato

        'Variabili calcolate
        Me._PotTot = Me.ValoreErrato
        ' ne usiamo due perchè quelle del Dataset limitano il numero di cifre 
        ' decimali.
    End Sub


    ''' <summary>
    ''' Finds the job row by code and nulls its five stored inputs; returns False when no row has
    ''' that code, and True otherwise, even after a reported exception.
    ''' </summary>
    Private Function AbakAzzeraValoriLavoroDataset(ByRef _Codice As String) As Boolean


        Dim _Riga As DataRow
        _Riga = DsCalcoli.LavoroCor.Rows.Find(_Codice)
        If _Riga Is Nothing Then
            ' Non trovato ===> Caso Lavoro non ancora memorizzato
            ' Finesco col non fare nulla
            Return False
        End If

        Try
            _Riga("PotenzaSensibile") = System.DBNull.Value
            _Riga("PotenzaLatente") = System.DBNull.Value
            _Riga("VolumeAmbiente") = System.DBNull.Value
            _Riga("RicambioOrario") = System.DBNull.Value
            _Riga("TemperaturaImmissione") = System.DBNull.Value

        Catch ex As Exception
            mostraErrore(ex, "Aggiorna Valori calcolati Punto")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' AddNew makes the new row Current, its fields are filled with the code, texts and creation
    ''' time, and EndEdit commits it. Returns False after reporting an exception, True otherwise.
    ''' </summary>
    Private Function SalvaNuovoLavoro()

        Try

            BdsLavoroCor.AddNew()
            BdsLavoroCor.Current("CodiceLavoro") = _CodiceLavoro
            BdsLavoroCor.Current("Descrizione") = Descrizione
            BdsLavoroCor.Current("TracciaBreve") = TracciaBreve
            BdsLavoroCor.Current("DataCreazione") = Date.Now()


            BdsLavoroCor.EndEdit()

        Catch ex As Exception
            mostraErrore(ex, "Salva Nuova Trasformazione" & _CodiceLavoro.ToString)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Writes each input to the current row, or DBNull when it is at or below the sentinel; the
    ''' percentage goes to the RicambioOrario column. EndEdit runs only when every write succeeded,
    ''' since an exception returns False first.
    ''' </summary>
    Private Function AggiornaValoriForniti()
        Try

            If Me._PotLat > ValoreErrato Then
                BdsLavoroCor.Current("PotenzaLatente") = Me._PotLat
            Else
                BdsLavoroCor.Current("PotenzaLatente") = System.DBNull.Value
            End If

            If Me._PotSens > ValoreErrato Then
                BdsLavoroCor.Current("PotenzaSensibile") = Me._PotSens
            Else
                BdsLavoroCor.Current("PotenzaSensibile") = System.DBNull.Value
            End If

            If Me._VolAmb > ValoreErrato Then
                BdsLavoroCor.Current("VolumeAmbiente") = Me._VolAmb
            Else
                BdsLavoroCor.Current("VolumeAmbiente") = System.DBNull.Value
            End If

            ' Caso percento ricircolo
            If Me._PercRicaOra > ValoreErrato Then
                BdsLavoroCor.Current("RicambioOrario") = Me._PercRicaOra
            Else
                BdsLavoroCor.Current("RicambioOrario") = System.DBNull.Value
            End If


            If Me._TempIm > ValoreErrato Then
                BdsLavoroCor.Current("TemperaturaImmissione") = Me._TempIm
            Else
                BdsLavoroCor.Current("TemperaturaImmissione") = System.DBNull.Value
            End If


        Catch ex As Exception
            mostraErrore(ex, "Aggiorno valori forniti lavoro " & _CodiceLavoro.ToString)
            Return False
        End Try
        BdsLavoroCor.EndEdit()
        Return True
    End Function

    ''' <summary>
    ''' Writes the field value for the named column, not the _Codice argument; CodiceLavoro,
    ''' TracciaBreve and Traccia are the only names handled, anything else shows a message and
    ''' returns False. Trim lets padded names match.
    ''' </summary>
    Private Function AggiornaLavoroIntabella(ByVal _Codice As String, ByVal _NomeColonna As String) As Boolean
        Try
            Select Case _NomeColonna.Trim
                Case "CodiceLavoro"
                    BdsLavoroCor.Current(_NomeColonna) = _CodiceLavoro
                Case "TracciaBreve"
                    BdsLavoroCor.Current(_NomeColonna) = Me.TracciaBreve
                Case "Traccia"
                    BdsLavoroCor.Current(_NomeColonna) = Me.Traccia
                Case Else
                    MsgBox("Colonna" & _NomeColonna, MsgBoxStyle.Critical, "Attenzione")
                    Return False
            End Select

        Catch ex As Exception
            mostraErrore(ex, "Memorizza lavoro " & _NomeColonna)
            Return False
        End Try
        Return True

    End Function
#End Region

End Class
