' Models humidification by adiabatic saturation on top of ClsTrasformazioneBase: air goes from
' Punto1 to Punto2 at constant enthalpy, and Punto3 is the saturated state at that same enthalpy.
' The input properties trigger CalcolaTrasformazione when EffettuaRicalcolo is True, which is the
' default. CalcolaTrasformazione rebuilds the three points, validates Punto2 through
' VerificaEsattezzaDatiForniti and carries the air flow rate between the points. When a yield
' between 0 and 100 is set, it places Punto2 by interpolating the humidity ratio toward Punto3.
' The outcome goes to CalcoloEffettuato, and on success to the current transformation dataset.
' Azzera clears the state, and the Legge methods load a row from DsCalcoli.TrasformazioneCor.
Imports System.Math
Imports System.Drawing.Drawing2D

Public Class ClsUmidifica_SaturazioneAdiabatica : Inherits ClsTrasformazioneBase
    '*** Classe per la gestione delll'umidificazione mediante saturazione adiabaticas
    'definizione delle variabili private della classe Umidifica_SaturazioneAdiabatica

    Private Const cpv As Single = 1.875
    Private Const cpa As Single = 1.006
    Private Const Hvs As Single = 2500

    Private ReadOnly _CodiceTipoTras As String = "UMSA"
    Private _DatoErrore_Routine As String = "UMSA"

    ''' <summary>
    ''' PortataAcqua is the water flow object; the constructor sets its fluid type and the
    ''' PortataAcqua_ValoreFornito and PortataAcqua_CodiceUM setters forward their values to it.
    ''' </summary>
    Private C_UM_PortataAcqua As New ClsUMPortata
    Friend PortataAcqua As New ClsPortata_Punto

    Private _DatoErrore As String = "Calcolo Umidicazione: "
    Private _CodiceLavoro As String
    Private _CodiceTrasformazione As String

    'PROPRIETA' PUBBLICHE DELLA CLASSE UMIDIFICAZIONE MEDIANTE SATURAZIONE ADIABATICA

    Private _Quota As Integer = 0

    'Proprietà per il bilancio del calore (Input)
    Private _TemperaturaAcqua As Integer = ValoreErrato
    Private _PotenzaAcqua As Single = ValoreErrato


    'Resa della Trasformazione
    Private _RendimentoUmificazione As Single = ValoreErrato

    'Portata d'acquia fornita 
    Private _PortataAcqua_ValoreFornito As Single = ValoreErrato
    Private _PortataAcqua_CodiceUM As String = "kgs"

    'Portata d'aria fornita 
    Private _PortataAria_ValoreFornito As Single = ValoreErrato
    Private _PortataAria_CodiceUM As String = "kgs"

    'Valori forniti in copia leggendo il database
    Friend T_Acqua As Integer = ValoreErrato

    ''' <summary>
    ''' Together with T_Acqua, Rend_Umificazione and Pot_Scambiata are reset to ValoreErrato at the
    ''' start of every CalcolaTrasformazione run and again by Azzera; Port_Aria is touched by
    ''' neither.
    ''' </summary>
    Friend Rend_Umificazione As Single = ValoreErrato
    Friend Port_Aria As Single = ValoreErrato
    Friend Pot_Scambiata As Single = ValoreErrato

    '----Definizione delle proprietà della classe
    Sub New(Optional ByVal _CodiceTrasf As String = "", Optional ByVal _CodiceLavoro As String = "")
        'Costruttore della classe
        MyBase.New(_CodiceTrasf, "UMSA", _CodiceLavoro)
        Try
            _CodiceTrasf = Me.CodiceTrasformazione
            ' Codes shorter than 5 or longer than 6 characters skip the fluid type, label and line
            ' colour setup; a Nothing code would throw and be reported by the Catch.
            If Me.CodiceTrasformazione.Length < 5 Or Me.CodiceTrasformazione.Length > 6 Then Exit Try
            Me.PortataAcqua.TipoFluido = "AL"
            Me.TracciaBreve(True) = " Umificazione Mediante Saturazione Adiabatica"

            Me.ColoreLinea(True) = Color.Blue.ToArgb()

        Catch ex As Exception
            Call MostraErrore(ex, _DatoErrore & "Avvio Classe:  Umificazione Mediante Saturazione Adiabatica", "")
        End Try
    End Sub

    ''' <summary>
    ''' Values outside 0 to 100 are stored as ValoreErrato. CalcolaTrasformazione uses the yield
    ''' only while it lies within 0 to 100. Passing EffettuaRicalcolo False lets a caller set
    ''' several inputs before one recalculation.
    ''' </summary>
    Public Property RendimentoUmificazione(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get
            Return _RendimentoUmificazione
        End Get
        Set(value As Single)
            If value < 0 Then
                _RendimentoUmificazione = ValoreErrato
            ElseIf value > 100 Then
                _RendimentoUmificazione = ValoreErrato
            Else
                _RendimentoUmificazione = value
            End If

            If EffettuaRicalcolo = True Then Me.CalcoloEffettuato = CalcolaTrasformazione()
        End Set
    End Property

    Public Property TemperaturaAcqua(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        '/// Legge la temperatura dell'acqua di bagnamento
        '///Imposta la temperatura dell'acqua di bagnamento

        Get

            Return _TemperaturaAcqua
        End Get

        Set(value As Single)
            If value < 0 Then
                _TemperaturaAcqua = ValoreErrato
            Else
                ' _TemperaturaAcqua is an Integer, so a fractional Single is rounded on this
                ' assignment; negative values become ValoreErrato instead.
                _TemperaturaAcqua = value
            End If


            If EffettuaRicalcolo = True Then Me.CalcoloEffettuato = CalcolaTrasformazione()

        End Set
    End Property

    Public Property PortataAcqua_ValoreFornito(Optional ByVal EffettuaRicalcolo As Boolean = True) As Single
        Get

            Return _PortataAcqua_ValoreFornito
        End Get

        Set(value As Single)
            ' The value is also forwarded to the PortataAcqua object through its default indexed
            ' member.
            _PortataAcqua_ValoreFornito = value
            Me.PortataAcqua(True) = _PortataAcqua_ValoreFornito


            If EffettuaRicalcolo = True Then Me.CalcoloEffettuato = CalcolaTrasformazione()

        End Set
    End Property

    Public Property PortataAcqua_CodiceUM(Optional ByVal EffettuaRicalcolo As Boolean = True) As String


        Get
            Return _PortataAcqua_CodiceUM
        End Get
        Set(value As String)
            _PortataAcqua_CodiceUM = value
            Me.PortataAcqua.CodiceUM(True) = value
            If EffettuaRicalcolo = True Then Me.CalcoloEffettuato = CalcolaTrasformazione()
        End Set

    End Property

    ''' <summary>
    ''' Returns the same flag it stores in CalcoloEffettuato, for callers that need the outcome
    ''' directly.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        'Metodo per ricalcolare la trasfornazione, al variare del dato Base o Altezza del quadro
        Me.CalcoloEffettuato = CalcolaTrasformazione()
        Return Me.CalcoloEffettuato

    End Function

    ''' <summary>
    ''' Returns True only when every check passes and Punto2's humidity ratio is not below Punto1's.
    ''' TabDatiErrori is cleared first, so only this run's messages, added through
    ''' AggiungiDatoErrore, remain.
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean
        'Metodo per il calcolo della Umidificazione Mediante Saturazione Adiabatica
        'Si possono conoscere due punti della trasformazione u.m.

        'Convertito da Word il 21/10/2013

        Dim Risultato As Boolean = False

        ' ''Variabili di appoggio
        Dim Pnt1_Entalpia As Single = Me.Punto1.Entalpia
        ' Enthalpies are read before AzzeraValoriForniti runs and written back when each point is
        ' reloaded, so an enthalpy the point held beforehand stays an input.
        Dim Pnt2_Entalpia As Single = Me.Punto2.Entalpia

        Risultato = False
        TabDatiErrori.Clear()

        Me.Punto1.AzzeraValoriForniti()
        Me.Punto2.AzzeraValoriForniti()
        Me.Punto3.AzzeraValoriForniti()


        '///Calcola gli elementi necessari a tracciare la trasfornazione UMSA
        _DatoErrore = "Errore calcolo trasformazione: "

        Me.Punto3.AzzeraValoriPunto()
        Me.Punto3.Etichetta(True) = "NN"

        Me.T_Acqua = ValoreErrato
        Me.Rend_Umificazione = ValoreErrato
        Me.Pot_Scambiata = ValoreErrato

        Dim i As Integer = 0
        Dim ii As Integer = 0

        ' Each field is set with False and the point is recalculated once at the end.
        Me.Punto1.Temperatura(False) = Me.TemperaturaP1(False)
        Me.Punto1.UmiditaRelativa(False) = Me.UmiditaRelativaP1(False)
        Me.Punto1.Titolo(False) = Me.TitoloP1(False)
        Me.Punto1.Entalpia(False) = Pnt1_Entalpia
        Me.Punto1.RicalcolaValoriPunto()
        i = Me.Punto1.ContaValoriInseriti()
        Me.Punto2.Temperatura(False) = Me.TemperaturaP2(True)
        Me.Punto2.UmiditaRelativa(False) = Me.UmiditaRelativaP2(False)
        Me.Punto2.Titolo(False) = Me.TitoloP2(False)
        Me.Punto2.Entalpia(False) = Pnt2_Entalpia
        Me.Punto2.RicalcolaValoriPunto()
        ii = Me.Punto2.ContaValoriInseriti()

        '///Verifica dell'esattezza dell'etichetta fornita

        If Me.Punto1.h = ValoreErrato And Me.Punto2.h = ValoreErrato Then
            ' Enthalpy ties the two points: at least one must have it, and when both have it they
            ' must match exactly, because the process runs at constant enthalpy.
            Me.DatoErrore = _DatoErrore & "Necessario fornire l'entalpia "
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
            Risultato = False
            Return Risultato
        ElseIf Me.Punto1.h > ValoreErrato And Me.Punto2.h > ValoreErrato And Me.Punto1.h <> Me.Punto2.h Then
            DatoErrore = _DatoErrore & "I punti  devono avere la stessa entalpia"
            AggiungiDatoErrore(DatoErrore, Me.DatoErrore_Routine)
            Risultato = False
            Return Risultato
        End If

        '//Definizione delle proprietà legate al punto P1
        '///Proprieta entalpia Punto 1 noto e lo stato 2 non traccaito allora viene posta  


        '///Definisce le proprietà della trasformazione UMSA calcolando il punto di saturazione adiabaticos 
        If Me.Punto1.h > ValoreErrato And Me.Punto2.h = ValoreErrato Then
            ' The side missing an enthalpy takes the known one and is recalculated, so from here
            ' both points share h.
            Me.Punto2.Entalpia(False) = Me.Punto1.h
            Me.Punto2.RicalcolaValoriPunto()
            ii = Me.Punto2.ContaValoriInseriti()
        ElseIf Me.Punto1.h = ValoreErrato And Me.Punto2.h > ValoreErrato Then
            Me.Punto1.Entalpia(False) = Me.Punto2.h
            Me.Punto1.RicalcolaValoriPunto()
            i = Me.Punto1.ContaValoriInseriti()
        End If

        ' T_Acqua is set to a fixed 10 here, independent of the TemperaturaAcqua input.
        Me.T_Acqua = 10
        '///Calcola le proprietà del punto di saturazione

        Me.Punto3.Entalpia(False) = Me.Punto1.h
        ' Punto3 takes Punto1's enthalpy and 100% relative humidity, which makes it the saturated
        ' state on the same enthalpy line. Its CalcoloEffettuato decides whether the run
        ' continues.
        Me.Punto3.UmiditaRelativa(True) = 100

        If Me.Punto3.CalcoloEffettuato = True Then
            Me.Punto3.Etichetta(True) = "TS"
        Else
            Me.DatoErrore = _DatoErrore & "Punto di saturazione non trovato"
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
            Risultato = False
            Return Risultato
        End If
        '///Verifica i dati
        If VerificaEsattezzaDatiForniti() = False Then
            Risultato = False
            Return Risultato
        End If

        ' Both points get the transformation's flow unit code before any flow value is copied
        ' between them.
        Me.Punto1.CodiceUMP = PortataCodiceUM(False)
        Me.Punto2.CodiceUMP = PortataCodiceUM(False)

        ' The first matching case sets the air flow. Punto1's unit mass flow is copied to Punto2,
        ' or the reverse, when only one point has it. Otherwise an unlocked Punto1 takes
        ' PortataP1. A locked Punto1 with no mass flow uses CAV_PortateAria_Trasformazioni.Tot if
        ' set, else PortataP1.
        If Me.Punto1.Portata.Massica_Unitaria > ValoreErrato And Me.Punto2.Portata.Massica_Unitaria = ValoreErrato Then
            Me.Punto2.Portata.Valore_Massico(True) = Me.Punto1.Portata.Massica_Unitaria
        ElseIf Me.Punto2.Portata.Massica_Unitaria > ValoreErrato And Me.Punto1.Portata.Massica_Unitaria = ValoreErrato Then
            Me.Punto1.Portata.Valore_Massico(True) = Me.Punto2.Portata.Massica_Unitaria
        ElseIf Me.Punto1.Bloccato(True) = False And Me.PortataP1(True) > ValoreErrato Then
            '#*** Legge la portata sovrascrive solo se vi è un dato.
            Me.Punto1.PortataP(True) = Me.PortataP1(True)
        ElseIf Me.Punto1.Bloccato(True) = True And Me.Punto1.Portata.Valore_Massico(True) = ValoreErrato Then
            If CAV_PortateAria_Trasformazioni.Tot > ValoreErrato Then
                Me.Punto1.Portata.Valore_Massico(True) = CAV_PortateAria_Trasformazioni.Tot
            ElseIf Me.PortataP1(True) > ValoreErrato Then
                Me.Punto1.PortataP(True) = Me.PortataP1(True)
            End If
        End If
        Me.Punto1.Portata.CalcolaValoriPortata()
        ' A fully defined Punto2 gets Punto1's flow. A yield given as well would over-determine
        ' Punto2, so its enthalpy is cleared and the run fails.
        If Me.Punto2.CalcoloEffettuato = True Then
            Me.Punto2.Portata.Valore_Massico(True) = Me.Punto1.Portata.Massica_Unitaria
            '#ATTENZIONE
            If Me._RendimentoUmificazione > ValoreErrato Then
                Me.DatoErrore = _DatoErrore & "Non si può fornire il punto 2 e la resa di della trasformazione"
                AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
                Me.Punto2.Entalpia(True) = ValoreErrato
                Risultato = False
                Return Risultato
            End If

        End If

        '//Fornisce il punto 2 in funzione della risa della resa 
        If Me._RendimentoUmificazione >= 0 And Me._RendimentoUmificazione <= 100 Then
            ' Example: x1 0.008, saturation x3 0.012 and yield 50 give x2 = 0.008 + 0.5 * 0.004 =
            ' 0.010, set as Titolo 10 because Titolo is x times 1000, like Punto1.x1000 in the
            ' checks. Yield 0 keeps x1, and yield 100 reaches saturation.
            Dim deltax As Single = Me.Punto1.x + Me._RendimentoUmificazione / 100 * (Me.Punto3.x - Me.Punto1.x)
            'x2 = x1 + Resa / 100 * (XSaturazione - X1)
            Me.Punto2.Titolo(True) = deltax * 1000
            Me.Punto2.Portata.Valore_Massico(True) = Me.Punto1.Portata.Massica_Unitaria
        End If

        'aggiunge portate
        Me.Punto1.AggiungePortata(Me.Punto1(True))
        Me.Punto2.AggiungePortata(Me.Punto2(True))

        ' Humidification cannot lower the humidity ratio, so a Punto2 below Punto1 hides the lines
        ' and fails without adding a message. Otherwise the lines are shown and the current
        ' dataset row is updated.
        If Me.Punto2.x < Me.Punto1.x Then
            Me.DisegnaLinee(True) = False
            Risultato = False
        Else
            Me.DisegnaLinee(True) = True
            AggiornaValoriTrasformazioneDatasetCor()
            Risultato = True
        End If
        Return Risultato
    End Function

    ''' <summary>
    ''' Fails when Punto1 cannot be computed or Punto2 has no label. Punto2's relative humidity and
    ''' humidity ratio may not fall below Punto1's, and its temperature may not exceed Punto1's. The
    ''' input count is checked last, so a value error is reported before too many data.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti() As Boolean

        '*** Verificache l'etichetta fornita sia corretta
        If Me.Punto1.CalcoloEffettuato = False Then
            '//Verifica l'esattezza dei dati Punto 1
            If Me.Punto1.RicalcolaValoriPunto() = False Then
                Me.DatoErrore = _DatoErrore & " Dati Punto 1 insufficienti"
                AggiungiDatoErrore(Me.DatoErrore, "Calcola Trasformazione")
                Return False
            End If
        End If

        '///Controllo sulla scelta dei parametri per definire il punto 2
        Dim i As Integer = 0
        ' i counts how many of temperature, relative humidity and humidity ratio were given for
        ' Punto2; at most one is allowed, since the shared enthalpy already fixes the rest.
        If Me.TemperaturaP2(True) > ValoreErrato Then i += 1
        If Me.UmiditaRelativaP2(False) > ValoreErrato Then i += 1
        If Me.TitoloP2(False) > ValoreErrato Then i += 1

        If Me.Punto2.Etichetta(True) = "" Then
            '//I dati di bilancio ma manca etichetta punto 2
            Me.DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            AggiungiDatoErrore(Me.DatoErrore, "Calcola Trasformazione")
            Return False

        ElseIf Me.UmiditaRelativaP2(False) > ValoreErrato And Me.UmiditaRelativaP2(False) < Me.Punto1.UR100 Then
            Me.DatoErrore = _DatoErrore & "L'umidità relatica non può essere inferiore a quella del punto 1"
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
            Return False
        ElseIf Me.TitoloP2(False) > ValoreErrato And Me.TitoloP2(False) < Me.Punto1.x1000 Then
            Me.DatoErrore = _DatoErrore & "Il titolo non può essere inferiore a quello del punto 1"
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
            Return False
        ElseIf (Me.TemperaturaP2(True) > ValoreErrato) And (Me.TemperaturaP2(True) > Me.Punto1.T) Then
            Me.DatoErrore = _DatoErrore & "La temperatura non può essere superiore a quella del punto 1"
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)
            Return False
        End If

        If i > 1 Then
            Me.DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(Me.DatoErrore, Me.DatoErrore_Routine)

            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' AzzeraPunto1 is passed to AzzeraValoriTrasformazioneBase; the yield setting is not cleared
    ''' here and survives a reset.
    ''' </summary>
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)
        '*** Metodo che effettua l'azzeramento delle proprietà della trasformazione UMIDIFICAZIONE MEDIANTE  SATURAZIONE ADIABATICA

        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
        Me.PortataAcqua.Azzeravalori()

        Me.Punto3.AzzeraValoriPunto()

        Me._PotenzaAcqua = ValoreErrato

        Me._PortataAcqua_ValoreFornito = ValoreErrato
        Me._PortataAria_ValoreFornito = ValoreErrato
        Me._TemperaturaAcqua = ValoreErrato

        Me.T_Acqua = ValoreErrato
        Me.Rend_Umificazione = ValoreErrato
        Me.Pot_Scambiata = ValoreErrato

    End Sub

    ''' <summary>
    ''' Looks up the row by key in DsCalcoli.TrasformazioneCor and loads only the base
    ''' transformation data; a missing row or any exception gives False.
    ''' </summary>
    Friend Function LeggeTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)

        Try
            Dim dr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If dr Is Nothing Then Return False
            Dim cc As String = dr("CodiceLavoro")
            LeggeDatiTasformazioneBase(dr)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Also loads Punto3 and Punto2 and can recalculate. The row lookup sits outside the Try, so
    ''' only errors while loading the points are caught; those are shown and the method still
    ''' returns True.
    ''' </summary>
    Friend Function AbakLeggeDatiTasformazione(ByVal _Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True)

        Dim dr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
        If dr Is Nothing Then Return False
        LeggeDatiTasformazioneBase(dr)

        Try
            LeggeDatiPunto(Me.Punto3, "")
            If LeggeDatiPunto(Me.Punto2, "") = True Then


            End If
        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try

        If EffettuaRicalcolo = True Then Me.CalcoloEffettuato = CalcolaTrasformazione()
        Return True

    End Function

    Private Function AbakVerificaEsattezzaDatiForniti() As Boolean

        ' Validates Punto2 by the case code from CK_Dati_Calcolo. Messages go only to _DatoErrore,
        ' not to the error table, and "CkP2_PT" or any unlisted code passes.
        Dim DatiCalcolo As String = Me.CK_Dati_Calcolo(True)
        Select Case DatiCalcolo

            Case "CkP2_PT" '                   'Errato
            Case "CkT2_TA_QA" '                 'Dati coinvolti nella Temperatura Acqua e la efficienza di scambio


                If Me.Punto2.Temperatura(True) > Me.Punto1.T Then
                    Me._DatoErrore = "La temperatura è errata: troppo bassa"
                    Return False
                End If

            Case "CkU2_TA_QA" '                  Dati coinvolti nella UmiditàRelativa e la efficienza di scambio
                If Me.Punto2.UmiditaRelativa(True) > 100 Then
                    Me._DatoErrore = "Il valore della midità è troppo elevato"
                    Return False
                End If

                If Me.Punto2.UmiditaRelativa(True) < Me.Punto1.UR100 Then
                    Me._DatoErrore = "L'umidità relativa è errata: troppo bassa"
                    Return False
                End If

            ' Punto2's humidity ratio must lie between Punto1's and that of the saturation point
            ' Punto3.
            Case "CkX2_TA_QA"

                'Dati coinvolti nel Titolo e la efficienza di scambio
                If Me.Punto2.x > Me.Punto3.x Then
                    Me._DatoErrore = "Il titolo è errato: troppo elevato"
                    Return False
                End If

                If Me.Punto2.x < Me.Punto1.x Then
                    Me._DatoErrore = "Il titolo è errato: troppo basso"
                    Return False
                End If
        End Select

        Return True

    End Function


End Class
