' Computes a heating or cooling transformation at constant Titolo between point 1 and point 2,
' built on ClsTrasformazioneBase. CalcolaTrasformazione rebuilds point 1 from the stored inputs
' and checks the point 2 inputs with VerificaEsattezzaDatiForniti. It then copies point 1's x1000
' to points 2 and 3. Point 2 is fixed either by a temperature or relative humidity, or by an
' enthalpy derived from power and mass flow. LeggeDatiTasformazione restores flow, direction and
' power from a saved row in DsCalcoli.TrasformazioneCor before an optional recalculation, and
' Ck_Riscaldamento sets the direction used when only power and flow are given.
Imports System.Math
Imports DiagrammaPsicrometrico.VbCreaTabelle

Public Class ClsRiscRaffTit_Cost
    Inherits ClsTrasformazioneBase

    Private _DatoErrore As String = "Calcolo Riscaldamento/Raffreddamento: "
    Private ReadOnly _CodiceTipoTras = "RRTC"   'Codice tipo di trasformazione
    Private _DatoErrore_Routine As String = "RRTC"
    Private _CodiceTrasFormazione_Zero As String = "RRTC00"
    Private _CodiceTrasformazione As String = "RRTC00"
    Private _PortataCodiceUMVapore As String = "kgs"
    Private _CodiceUM_Portata As String
    Private _NomeUM_Portata As String
    Private _Tipo_Portata As String
    Private _Cost_Trasf_UM_Portata As Single

    Private _Quota As Int32 = 0
    Private _t1 As Single = ValoreErrato
    Private _t2 As Single = ValoreErrato
    Private _UR1 As Single = ValoreErrato
    Private _UR2 As Single = ValoreErrato

    Private _PotTot As Single = ValoreErrato
    Private _Riscaldamento As Boolean = False
    Private _DisegnaLinee As Object
    Private _DisegnaPunti As Boolean = False
    Private _CodiceUM As String = "kgs"
    Private _CK_Dati_Calcolo As String = ""
    Private _CK_Dati_Calcolo_TitCost As String

    Private _UM_Portata As String
    Friend Titolo As Single = ValoreErrato
    Friend t2 As Single = ValoreErrato
    Friend UR2 As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend Port As Single = ValoreErrato

    ''' <summary>
    ''' Riscaldamento's initializer reads this field, so a new instance starts with Riscaldamento
    ''' True; CalcolaTrasformazione resets both flags before deciding the direction.
    ''' </summary>
    Friend Raffreddamento As Boolean = False

    Friend Riscaldamento As Boolean = Not Raffreddamento
    Public Sub New(Optional ByVal _CodiceTrasf As String = "",
                   Optional _CodiceLavoro As String = "NESSUNO_")


        MyBase.New(_CodiceTrasf, "RRTC", _CodiceLavoro)
        Try
            _CodiceTrasf = Me.CodiceTrasformazione

            ' Only a new transformation takes the cooling label and the blue line colour; a saved one
            ' keeps those of its row (LeggeDatiTasformazione).
            If CodiceTrasformazione <> "NUOVA" Then Exit Sub

            TracciaBreve(True) = " Raffreddamento Titolo costante"
            Me.ColoreLinea(True) = Color.Blue.ToArgb

        Catch EX As Exception
            MostraErrore(EX, _DatoErrore & "Calcolo Raffreddamento Titolo costante: Avvio Classe", "")
        End Try

    End Sub
    ''' <summary>
    ''' Direction used only when point 2 comes from power and flow. Setting it clears point 2's
    ''' values and, unless EffettuaRicalcolo is False, recalculates at once.
    ''' </summary>
    Public Property Ck_Riscaldamento(Optional ByVal EffettuaRicalcolo As Boolean = True) As Boolean
        Get
            Return _Riscaldamento
        End Get
        Set(ByVal value As Boolean)
            _Riscaldamento = value
            Me.Punto2.AzzeraValoriPunto()
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set

    End Property
    Friend Sub Azzera(Optional ByVal AzzeraPunto1 As Boolean = True)

        Call AzzeraValoriTrasformazioneBase(AzzeraPunto1)


    End Sub
    Friend Function RicalcolaTrasformazione() As Boolean

        CalcoloEffettuato = CalcolaTrasformazione()
        Return CalcoloEffettuato
    End Function
    ''' <summary>
    ''' Returns True without work when point 2 is locked. Otherwise it clears the error table and
    ''' supplied values, rebuilds point 1, validates the inputs, builds saturation point 3, then
    ''' solves point 2 by case. Each failure adds an error row and returns False, leaving PotTot and
    ''' the direction flags reset.
    ''' </summary>
    Friend Overrides Function CalcolaTrasformazione() As Boolean

        Dim RetVal As Boolean = False

        ' Il punto 2 collegato è quello della catena di Trattamenti - UTA, che calcola questa
        ' trasformazione: il quadro mostra la riga salvata (LeggeDatiTasformazione) senza ricalcolarla.
        If Punto2.Bloccato(True) Then Return True

        TabDatiErrori.Clear()

        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        Raffreddamento = False
        Riscaldamento = False
        PotTot = ValoreErrato

        _DatoErrore_Routine = "Calcola Trasformazione"
        ' Point 1 must be complete before anything else, because every later step reads its h,
        ' x1000 and flow.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)

        If Punto1.RicalcolaValoriPunto() = False Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        '   CONTA DATI FORNITI

        Dim NumDatiFornTmp As Integer = 0
        If TemperaturaP2(True) > ValoreErrato Then NumDatiFornTmp += 1
        If TitoloP2(False) > ValoreErrato Then NumDatiFornTmp += 1

        If VerificaEsattezzaDatiForniti() = False Then
            Return False
        End If
        ' Point 3 is the saturation point (relative humidity 100) at point 1's x1000, labelled TS;
        ' it is recalculated only if not already calculated.
        Punto3.Etichetta(True) = "TS"
        Punto3.Titolo(False) = Punto1.x1000
        Punto3.UmiditaRelativa(True) = 100

        If Punto3.CalcoloEffettuato = False Then


            If Punto3.RicalcolaValoriPunto() = False Then
                DatoErrore = _DatoErrore & Punto3.DatoErrore
                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"

                AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                Return False
            End If
        End If

        ' I punti o sono ugguali o sono differenti
        ' nel caso siano ugualui o sono alla stessa temperatura 
        '    raffredamento;
        ' nel caso siano differenti i punti è possibile 
        '   calcolare l'entalpia e quindi la condigliosibilità o meno
        '   previa estrapolazione

        Punto2.Titolo(False) = Punto1.x1000

        If PortataP1(True) > ValoreErrato Then
            Punto1.Portata(True) = PortataP1(True)
        End If
        Punto1.Portata.CalcolaValoriPortata()

        ' PotTot2 holds the supplied power; CASO C reads it as given, and the power-and-flow
        ' branch negates it for cooling.
        Dim PotTot2 As Single = PotenzaTotaleP(False)
        Dim PortataMassicaP1 As Single = Punto1.Portata.Massica_Unitaria
        PotTot = PotenzaTotaleP(False)
        ' With a point 2 temperature or humidity given, point 2 is fixed directly and the
        ' direction follows the temperatures: equal temperatures count as heating.
        If TemperaturaP2(True) > ValoreErrato Or UmiditaRelativaP2(False) > ValoreErrato Then
            Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)

            Punto2.Temperatura(False) = TemperaturaP2(True)
            Punto2.RicalcolaValoriPunto()
            If Punto2.CalcoloEffettuato = False Then
                DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If
            If Punto2.T >= Punto1.T Then
                Raffreddamento = False
                Riscaldamento = True

            ElseIf Punto2.T < Punto1.T Then
                Raffreddamento = True
                Riscaldamento = Not Raffreddamento
            End If
            ' CASO C: power given, so the flow is derived as Abs(P / (h2 - h1)), e.g. P = 10, h1 =
            ' 40, h2 = 50 gives 1. Equal enthalpies are rejected before the division.
            If PotTot2 > 0 Then
                '  CASO C
                If Punto2.h = Punto1.h Then
                    DatoErrore = _DatoErrore & "T2 deve essere diversa da T1"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If
                PotTot = PotTot2
                Punto1.Portata.Valore_Massico(True) = Abs(PotTot2 / (Punto2.h - Punto1.h))
            ElseIf Punto1.Portata.Massica_Unitaria > 0 Then
                'CASO B
                Dim Port = Punto1.Portata.Massica_Unitaria
                ' CASO B: flow given, so power is Abs(flow * (h2 - h1)), e.g. flow 2, h1 = 50, h2
                ' = 40 gives 20.
                PotTot = Abs(Port * (Punto2.h - Punto1.h))
            End If


        ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And
               PotenzaTotaleP(False) > ValoreErrato Then

            ' Neither point 2 value given: the direction comes from Ck_Riscaldamento and point 2
            ' is located by its enthalpy.
            Riscaldamento = _Riscaldamento
            Raffreddamento = Not Riscaldamento

            PotTot = PotenzaTotaleP(False)

            If Raffreddamento Then
                ' Cooling makes the enthalpy step negative: with h1 = 50, power 10 and flow 2,
                ' heating gives h2 = 55 and cooling gives 45.
                PotTot2 = -PotTot
            End If
            Dim H As Single = Punto1.h

            Dim H2 As Single = H + PotTot2 / PortataMassicaP1
            Punto2.Entalpia(True) = H2
            If Punto2.CalcoloEffettuato = False Then
                DatoErrore = _DatoErrore & Punto2.DatoErrore
                AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                Return False
            End If


        End If

        ' Mass flow is the same at both points, since the transformation adds or removes no air.
        Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
        Punto2.Portata.CalcolaValoriPortata()
        Punto1.AggiungePortata(Punto1(True))
        Punto2.AggiungePortata(Punto2(True))

        DatoErrore = ""
        ' Etichetta del verso e potenze della riga (C_Dati_Potenze, come ClsRiscaldamentoTit_Cost):
        ' a titolo costante la potenza è tutta sensibile, la latente è 0.
        TracciaBreve(True) = If(Riscaldamento, " Riscaldamento Titolo costante", " Raffreddamento Titolo costante")
        ' Power is written only when computed; at constant Titolo it is all sensible, so the
        ' latent part is set to 0.
        If PotTot > ValoreErrato Then C_Dati_Potenze.PotenzaTotale(False) = PotTot : C_Dati_Potenze.PotenzaLatente(True) = 0
        ' Stores the computed values in the current transformation dataset before reporting
        ' success.
        AggiornaValoriTrasformazioneDatasetCor()
        Return True

    End Function
    ''' <summary>
    ''' Returns False (as Object) when no row has this code, otherwise True whatever the
    ''' recalculation gives.
    ''' </summary>
    Friend Function LeggeDatiTasformazione(_Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True) As Object

        Dim dr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)

        If dr Is Nothing Then Return False

        LeggeDatiTasformazioneBase(dr)
        ' La portata è data al punto 1; il verso di Potenza, Portata è quello del salto di entalpia salvato.
        If Not dr.IsNull("Portata") Then PortataP1(False) = dr("Portata")
        ' A positive saved D_h means heating; zero or negative restores cooling.
        If Not dr.IsNull("D_h") Then _Riscaldamento = dr("D_h") > 0 : Raffreddamento = Not _Riscaldamento
        ' La potenza calcolata, mostrata anche senza ricalcolo.
        If Not dr.IsNull("PotTot") Then PotTot = dr("PotTot")
        Try
            ' Point 3 is read before point 2. An exception is only shown, so the optional
            ' recalculation still runs.
            Call LeggeDatiPunto(Me.Punto3, "")
            If LeggeDatiPunto(Me.Punto2, "") = True Then
            End If
        Catch EX As Exception
            MostraErrore(EX, "Legge dati punto 3", "")

        End Try
        If EffettuaRicalcolo Then
            CalcoloEffettuato = CalcolaTrasformazione()
        End If
        Return True

    End Function
    ''' <summary>
    ''' Accepts at most one of the point 2 temperature and relative humidity. It rejects a missing
    ''' point 2 label, and it rejects a point 2 value given together with both flow and power,
    ''' because point 2 would then be overdetermined.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti() As Boolean
        Dim NumDatiFornTmp As Integer = 0
        If TemperaturaP2(True) > ValoreErrato Then NumDatiFornTmp += 1
        If UmiditaRelativaP2(False) > ValoreErrato Then NumDatiFornTmp += 1

        If Punto2.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        End If
        '   CASO A
        If (TemperaturaP2(True) > ValoreErrato Or UmiditaRelativaP2(False) > ValoreErrato) And
           Punto1.Portata(True) > ValoreErrato And PotenzaTotaleP(False) > ValoreErrato Then
            DatoErrore = _DatoErrore & "Troppi dati Pot_Por"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        If TemperaturaP2(True) > ValoreErrato And UmiditaRelativaP2(False) > ValoreErrato Then
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        '  CASO B

        If NumDatiFornTmp = 2 Then
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Reads only the base data for the row, with no point loading or recalculation. Returns False
    ''' when the code is missing or any step throws.
    ''' </summary>
    Friend Function LeggeTasformazione(_Codice As String, Optional ByVal EffettuaRicalcolo As Boolean = True) As Object
        Try
            Dim dr As DataRow = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)
            If dr Is Nothing Then Return False
            '
            'inizializza i punti
            '
            Dim Cod_LavoroTrasf As String = dr("CodiceLavoro")
            LeggeDatiTasformazioneBase(dr)

        Catch
            Return False
        End Try
        Return True
    End Function
End Class
