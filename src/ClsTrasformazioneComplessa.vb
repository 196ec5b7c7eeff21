' Builds a psychrometric transformation from an initial to a final point through two saturated
' points and records it in the shared DsCalcoli dataset. CalcolaTrasformazione first checks that
' both end points are calculated. It then sets two helper points at 100% relative humidity, using
' the humidity ratios of the initial and final points. Next it writes one header row, followed by
' point rows in path order: initial, A1, saturated intermediates by falling temperature, B1,
' final. The line-style properties keep their values in private fields and, unless told not to,
' copy them into the header row found by CodiceTrasformazione, so that row must exist before they
' persist anything.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Drawing

Public Class ClsTrasformazioneComplessa
  Public Tabella_Dati_Calcolo As New DataTable
  Public PuntoIn As New ClsPuntoDiagramma 'Punto iniziale
  Public Punto1_UR100 As New ClsPuntoDiagramma 'Punto 1 saturo con UR noto
  Public Punto2_UR100 As New ClsPuntoDiagramma 'Punto 2 saturo con UR minore
  Public PuntoFin As New ClsPuntoDiagramma 'Punto Finale
  Public ValoreErrato As Integer = -2000
  ''' <summary>
  ''' This public value is what SalvaTrasformazioneComplessa stores in the header row, while
  ''' AggiornaTrasformazioneComplessa writes the private _SpessoreLinea.
  ''' </summary>
  Public SpessoreLinea As Short = 2 'Mettere la spessore della linea della trasformazione

  '---------------------------- PROPRIETA COMUNI DELLA CLASSE STANDARD ---------------------------------------
  Friend DatoErrore_Routine As String = "Trasformazione Complessa" 'Variabile ambiente
  Private _DatoErrore_Routine As String = "Calcolo Trasformazione" 'Variabile localizzata
  Friend DatoErrore As String = ""
  Friend CalcoloEffettuato As Boolean = False 'Stabilisce se il calcolo è stato eseguito
  Friend FattoreTermico As New ClsFattoreTermico 'Fattore Termico della Trasformazione Standard
  Friend FattoreTermicoAmbiente As New ClsFattoreTermico
  Friend FattoreTermicoTotale As New ClsFattoreTermico

  '------------------------------ PROPRIETA PARTICOLARI -----------------------------------------------------
  Friend TabLavori As DataTable
  Friend TabTrasformazioni As DataTable
  Friend TabPunti As DataTable
  Friend CodiceDiagramma As String
  Friend Etichetta As String
  Friend T_min As Single = 0 'Temperatura minima calcolata
  Friend CodiceLavoro As String = ""
  Friend CodiceTrasformazione As String = ""
  Friend CodiceTipoTrasformazione As String = ""

  '------------------------------ PROPRIETA CONDIVISE ------------------------------------------------------
  Private _TipoLinea As Integer = 2
  Private _SpessoreLinea As Short = 2
  ''' <summary>
  ''' Stored as an ARGB integer and also copied into every point row, so a later change reaches only
  ''' the header row.
  ''' </summary>
  Private _ColoreLinea As Integer = System.Drawing.Color.Purple.ToArgb()
  Private _DisegnaTrasf_Comp As Boolean = True

  ''' <summary>
  ''' Passing False changes only the field; True (the default) also writes the value to the saved
  ''' header row, which does nothing if no row for CodiceTrasformazione has been stored yet.
  ''' </summary>
  Public Property DisegnaTrasf_Comp(Optional ByVal EffettuaSalvataggio As Boolean = True) As Boolean
    Get
      Return _DisegnaTrasf_Comp
    End Get
    Set(ByVal value As Boolean)
      _DisegnaTrasf_Comp = value
      If EffettuaSalvataggio = True Then
        AggiornaTrasformazioneComplessa(CodiceTrasformazione, "DisegnaTrasformazione")
      End If
    End Set
  End Property


  '-----------------------------------PROPRIETA MEMORIZZATE O CALCOLATE VENGONO AGGIORNATE OGNI QUALVOLTA SI APRE IL PROGRAMMA---------------------------------------------------------
  Public Property ColoreLinea(Optional ByVal EffettuaSalvataggio As Boolean = True) As Integer
    Get
      Return _ColoreLinea
    End Get
    Set(ByVal value As Integer)
      _ColoreLinea = value
      If EffettuaSalvataggio = True Then
        AggiornaTrasformazioneComplessa(CodiceTrasformazione, "ColoreLinea")
      End If
    End Set
  End Property
  Public Property TipoLinea(Optional ByVal EffettuaSalvataggio As Boolean = True) As Integer
    Get
      Return _TipoLinea
    End Get
    Set(ByVal value As Integer)
      _TipoLinea = value
      If EffettuaSalvataggio = True Then
        AggiornaTrasformazioneComplessa(CodiceTrasformazione, "TipoLinea")
      End If
    End Set
  End Property

  '--------------------------------------SUB PER IL CALCOLO DEL PUNTO FINALE
  '                                                          PROPRIETA DELLA CLASSE
  '--------------------------------------------------------------------------------------------------
  '   NOME        TIPO          INPUT    OUTPUT                  SIGNIFICATO
  '   TabLavori  DataTable               X       Date tabella di lavoro Esempio DsPsicrometrico.Lavoro
  '   CalcoloEffettuato Boolean          X       Elimina i calcoli già fatti
  '   Errore     String          X        X      se compare un Errore indica il tipo di Errore
  '                            X                Se contiene la stringa vuota prima del calcolo
  '                                        
  '   FattoreTermico ClsFattoreTermico      X   Fornisce il Fattore Termico della Subroutine Calcolo
  '   PuntiIn   ClsPuntoDiagramma X
  '   PuntiFin   ClsPuntoDiagramma X      X
  '   

  Friend Function CalcolaTrasformazione() As Boolean
    Try
      ' Nothing is written to the dataset unless both end points are already calculated.
      If PuntoIn.CalcoloEffettuato = False Then Return False
      If PuntoFin.CalcoloEffettuato = False Then Return False
      Punto1_UR100.Etichetta = "AC"
      Punto2_UR100.Etichetta = "BC"
      Punto2_UR100.ScriveValoriPunto = False
      Punto1_UR100.ScriveValoriPunto = False
      ' With UR fixed at 100, giving each helper point the x1000 humidity ratio of an end point
      ' places it on the saturation curve at that point's dew point; each helper's
      ' CalcoloEffettuato flag is checked afterwards.
      Punto1_UR100.UmiditaRelativa(False) = 100  'Umidita relativa a cui fa riferimento la trasformazione
      Punto2_UR100.UmiditaRelativa(False) = 100  'Umidita relativa a cui fa riferimento la trasformazione
      Punto1_UR100.Titolo = PuntoIn.x1000 'Aggiorna l'UMIDITA
      Punto2_UR100.Titolo = PuntoFin.x1000 'Aggiorna l'UMIDITA
      If Punto1_UR100.CalcoloEffettuato = False Then Return False
      If Punto2_UR100.CalcoloEffettuato = False Then Return False

      ' The header row goes first and its result is ignored: a second call with the same
      ' CodiceTrasformazione makes Rows.Add throw on the duplicate primary key, the error is
      ' shown, and the point rows below are still appended.
      SalvaTrasformazioneComplessa()
      ' Only the two end points are flagged as Punto_Trasformazione and they carry no label, while
      ' A1 and B1 mark where the path meets the saturation curve.
      AggiungiRigaPuntiTrasformazioneComplessa(PuntoIn.UR, PuntoIn.T, PuntoIn.h, PuntoIn.x, CodiceTrasformazione, "", True)
      AggiungiRigaPuntiTrasformazioneComplessa(Punto1_UR100.UR, Punto1_UR100.T, Punto1_UR100.h, Punto1_UR100.x, CodiceTrasformazione, "A1", False)
      TrovaPunti_UR_Costante(Punto1_UR100.T, Punto2_UR100.T, CodiceTrasformazione, Etichetta, False)
      AggiungiRigaPuntiTrasformazioneComplessa(Punto2_UR100.UR, Punto2_UR100.T, Punto2_UR100.h, Punto2_UR100.x, CodiceTrasformazione, "B1", False)
      AggiungiRigaPuntiTrasformazioneComplessa(PuntoFin.UR, PuntoFin.T, PuntoFin.h, PuntoFin.x, CodiceTrasformazione, "", True)

      Return True
    Catch ex As Exception
      VBFunzioniGenerali.MostraErrore(ex, "calcolo Trasformazione Complessa", "Calcolo")
    End Try
    Return False
  End Function
  Private Function SalvaTrasformazioneComplessa()
    Try
      Dim Riga As DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.NewRow
      With Riga
        .Item("CodiceTrasformazione") = CodiceTrasformazione
        .Item("DisegnaTrasformazione") = _DisegnaTrasf_Comp
        .Item("Tipolinea") = _TipoLinea
        .Item("ColoreLinea") = _ColoreLinea
        .Item("SpessoreLinea") = SpessoreLinea
      End With
      VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.Rows.Add(Riga)
      Return True
    Catch ex As Exception
      VBFunzioniGenerali.MostraErrore(ex, "Aggiungere riga", "")
      Return False
    End Try
  End Function
  ''' <summary>
  ''' Walks the saturation curve downward from T_in towards T_Fin, adding one row per step, and does
  ''' nothing unless T_in is above T_Fin and the first helper point is warmer than the second. The
  ''' start is rounded by CInt and the first row is added before any test, so at least one row is
  ''' written. Example with a limit DT of 1: T_in 14.3 and T_Fin 10.1 give T = CInt(13.3) = 13, rows
  ''' at 13, 12 and 11, then T = 10 ends the loop.
  ''' </summary>
  Private Sub TrovaPunti_UR_Costante(ByVal T_in As Single, _
                                ByVal T_Fin As Single, _
                                ByVal _CodiceTrasf As String, _
                                Optional ByVal _Etichetta As String = "", _
                                Optional ByVal _Punto_Trasformazione As Boolean = False _
                                )
    If T_in <= T_Fin Then Exit Sub
    If Punto1_UR100.T <= Punto2_UR100.T Then Exit Sub

    ' The diagram limit step is negated so T decreases, and the loop ends only when T reaches
    ' T_Fin, so it depends on that limit being positive.
    Dim DT As Single = -VbStrutture.DatiLimitiDiagramma.DT
    ' Relative humidity is the fraction 1 here, and this same value is stored as UR in each
    ' intermediate row.
    Dim UR100 As Single = 1 'Trova UT con UR100
    Dim T As Single = CInt(T_in + DT)
    ' Standard sea-level atmospheric pressure in pascals, fixed rather than taken from the
    ' diagram.
    Dim PressioneAtmosferica As Single = 101325
    Try
      Do
        ' Saturation pressure, saturated humidity ratio and enthalpy are derived in turn, each
        ' feeding the next.
        Dim ps As Single = PressioneSaturazione_Tab(T, 5, True)
        Dim XT As Single = XtitoloT(ps, UR100, PressioneAtmosferica, -1000, 9)
        Dim h As Single = EntalpiaAria(T, XT, 9)
        AggiungiRigaPuntiTrasformazioneComplessa(UR100, T, h, XT, _CodiceTrasf, _Etichetta, _Punto_Trasformazione)
        T = T + DT
        If T <= T_Fin Then Exit Do
      Loop
    Catch ex As Exception
      ' An exception ends the walk and goes to MostraErrore, while the rows already added stay in
      ' the table.
      VBFunzioniGenerali.MostraErrore(ex, "Trova Punti Intermedi", "")
    End Try
  End Sub
  Private Function AggiungiRigaPuntiTrasformazioneComplessa(ByVal _UR As Single, ByVal _T As Single, ByVal _h As Single, ByVal _x As Single, _
                                              ByVal _CodiceTrasf As String, _
                                              Optional ByVal _Etichetta As String = "", _
                                              Optional ByVal _Punto_Trasformazione As Boolean = False _
                                              ) As Boolean
    ' An empty transformation code adds no row and returns False, and an empty label leaves the
    ' Etichetta column unset.
    If (_CodiceTrasf = "") Then Return False
    Try
      Dim Riga As DataRow = VbAvvioPsicrometrico.DsCalcoli.PuntiTrasformazioneComplessa.NewRow
      With Riga
        If _Etichetta <> "" Then .Item("Etichetta") = _Etichetta
        ' Each point row takes the line colour current at calculation time.
        .Item("ColoreLinea") = _ColoreLinea
        .Item("CodiceTrasformazione") = _CodiceTrasf
        .Item("Punto_Trasformazione") = _Punto_Trasformazione
        .Item("UR") = _UR
        .Item("T") = _T
        .Item("H") = _h
        .Item("x") = _x
      End With
      VbAvvioPsicrometrico.DsCalcoli.PuntiTrasformazioneComplessa.Rows.Add(Riga)
    Catch ex As Exception
      VBFunzioniGenerali.MostraErrore(ex, "Aggiungere riga", "")
      Return False
    End Try
    Return True
  End Function

  Private Function AggiornaTrasformazioneComplessa(ByVal _Codice As String, NomeColonna As String) As Boolean
    Try
      ' Rows.Find looks the code up by the table's primary key; with no matching row, a property
      ' setter's change stays only in memory and False is returned.
      Dim Riga As DataRow = VbAvvioPsicrometrico.DsCalcoli.TrasformazioneComplessa.Rows.Find(_Codice)
      If Riga Is Nothing Then Return False

      Select Case NomeColonna.Trim
        Case "DisegnaTrasformazione" : Riga(NomeColonna) = _DisegnaTrasf_Comp
        ' Etichetta is accepted but writes nothing and still returns True, while any other unknown
        ' column name returns False.
        Case "Etichetta"
        Case "SpessoreLinea" : Riga(NomeColonna) = _SpessoreLinea
        Case "TipoLinea" : Riga(NomeColonna) = _TipoLinea
        Case "ColoreLinea" : Riga(NomeColonna) = _ColoreLinea
        Case Else : Return False
      End Select
      Return True
    Catch ex As Exception
      ' After showing the error, the method falls through to return False.
      VBFunzioniGenerali.MostraErrore(ex, "Memorizza Dato Trasformazione Complessa " & NomeColonna, "")
    End Try
    Return False
  End Function
End Class
