''' <summary>
''' Computes a heating of moist air in which point 2 is no colder than point 1 and has no higher
''' UmiditaRelativa, and fills C_Dati_Potenze with total and sensible power. CalcolaTrasformazione
''' resets errors, point inputs and powers, rebuilds point 1 from its inputs, and then tries to
''' recalculate point 2 as given. If that succeeds, the power is flow times the enthalpy difference.
''' Otherwise VerificaEsattezzaDatiForniti runs, and point 2 is built with point 1's Titolo from
''' exactly one of T2 or UR2, or from flow plus power, deriving whichever of the two is missing.
''' Point 3, the shared flow and the powers come next, and results are written back only after every
''' check passes.
''' </summary>
Public Class ClsRiscaldamentoTit_Cost
    Inherits ClsTrasformazioneBase


    ''' <summary>
    ''' Prefix put in front of the error messages this class adds; on success CalcolaTrasformazione
    ''' leaves it in DatoErrore.
    ''' </summary>
    Private _DatoErrore As String = "Calcolo Riscaldamento/Raffreddamento: "

    Private ReadOnly _CodiceTipoTras = "RITC"
    Private _DatoErrore_Routine As String = "RITC"
    Private _CodiceTrasFormazione_Zero As String = "RITC00"

    Private _CodiceTrasformazione As String = "RITC00"

    Private _PortataCodiceUMVapore As String = "kgs"
    Private _CodiceUM_Portata As String
    Private _NomeUM_Portata As String
    Private _Tipo_Portata As String
    Private _Cost_Trasf_UM_Portata As Single

    Private _Quota As Integer = 0

    Private _t1 As Single = ValoreErrato
    Private _t2 As Single = ValoreErrato
    Private _UR1 As Single = ValoreErrato
    Private _UR2 As Single = ValoreErrato
    Private _PotTot As Single = ValoreErrato

    Private _Riscaldamento As Boolean = False
    ''' <summary>
    ''' Setting the flag clears point 2's values so the next calculation rebuilds it. Pass
    ''' EffettuaRicalcolo = False to defer the recalculation.
    ''' </summary>
    Public Property Ck_Riscaldamento(Optional EffettuaRicalcolo As Boolean = True) As Boolean
        Get
            Return _Riscaldamento
        End Get
        Set(ByVal Value As Boolean)
            _Riscaldamento = Value

            Punto2.AzzeraValoriPunto()
            If EffettuaRicalcolo Then
                CalcoloEffettuato = CalcolaTrasformazione()
            End If
        End Set
    End Property
    Private _DisegnaLinee
    Private _DisegnaPunti As Boolean = False

    Private _CodiceUM As String = "kgs"

    Private _CK_Dati_Calcolo As String = ""
    Private _CK_Dati_Calcolo_TitCost As String

    Private _UM_Portata As String

    Friend Titolo As Single = ValoreErrato
    Friend t2 As Single = ValoreErrato
    Friend UR2 As Single = ValoreErrato
    ''' <summary>
    ''' PotTot, Raffreddamento and Riscaldamento are reset at the start of every
    ''' CalcolaTrasformazione, before any check can fail.
    ''' </summary>
    Friend PotTot As Single = ValoreErrato
    Friend Port As Single = ValoreErrato
    Friend Raffreddamento As Boolean = False
    Friend Riscaldamento As Boolean = Not Raffreddamento

    ''' <summary>
    ''' The base constructor gets the fixed type code "RITC". The label and colour are set only for
    ''' a CodiceTrasformazione of 5 or 6 characters, and an exception is shown instead of thrown.
    ''' </summary>
    Public Sub New(Optional _CodiceTrasf As String = "", Optional _CodiceLavoro As String = "NESSUNO_")
        MyBase.New(_CodiceTrasf, "RITC", _CodiceLavoro)

        Try
            _CodiceTrasf = CodiceTrasformazione

            If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub

            TracciaBreve(True) = " Riscaldamento Titolo Costante"
            ColoreLinea(True) = Color.Blue.ToArgb

        Catch ex As Exception
            MostraErrore(ex, _DatoErrore & "Calcolo Riscaldamento Titolo Costante: Avvio Classe", "")

        End Try

    End Sub

    Friend Sub Azzera(Optional AzzeraPunto1 As Boolean = True)
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
    End Sub

    ''' <summary>
    ''' Stores the outcome in CalcoloEffettuato and also returns it, so callers can test it
    ''' directly.
    ''' </summary>
    Friend Function RicalcolaTrasformazione() As Boolean
        CalcoloEffettuato = CalcolaTrasformazione()

        Return CalcoloEffettuato
    End Function

    Friend Overrides Function CalcolaTrasformazione() As Boolean

        ' C_Dati_Potenze is reset as well, and the powers are set again only at the end of a
        ' successful run.
        TabDatiErrori.Clear()

        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        C_Dati_Potenze.AzzeraValori()

        Raffreddamento = False
        Riscaldamento = False
        PotTot = ValoreErrato

        _DatoErrore_Routine = "Calcola Trasformazione"

        ' Point 1 must be complete first, because the code that follows reads Punto1.h, Punto1.T
        ' and Punto1.UR100.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)

        If Punto1.RicalcolaValoriPunto = False Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        ' A locked point 2 is recalculated from the values it already holds. Otherwise it receives
        ' the raw T2 and UR2 inputs.
        If Punto2.Bloccato(True) = True Then
            Punto2.RicalcolaValoriPunto()
        Else
            Punto2.Temperatura(False) = TemperaturaP2(True)
            Punto2.UmiditaRelativa(False) = UmiditaRelativaP2(False)
        End If
        ' If point 2 resolves here, validation and the Titolo branch are skipped, and the power is
        ' flow × |h2 − h1|. Example: flow 2, h1 40 and h2 45 give 10.
        If Punto2.RicalcolaValoriPunto() = True Then
            If Me.PortataP1(True) > ValoreErrato Then
                Punto1.Portata(True) = Me.PortataP1(True)
            End If
            Punto1.Portata.CalcolaValoriPortata()
            Dim PortataMassica As Single = Punto1.Portata.Massica_Unitaria

            PotTot = Math.Abs(PortataMassica * (Punto2.h - Punto1.h))
        Else



            ' Reached only when point 2 did not resolve. For a locked point, the validation
            ' returns True at once.
            If VerificaEsattezzaDatiForniti() = False Then
                Return False
            End If

            With Punto2

                ' Fixing Titolo to point 1's means one more quantity is enough to determine point
                ' 2.
                .Titolo(False) = Punto1.x1000
                'con titolo noto = costante

                If Me.PortataP1(True) > ValoreErrato Then
                    Punto1.Portata(True) = Me.PortataP1(True)
                End If
                Punto1.Portata.CalcolaValoriPortata()

                ' deltaH and PotTot start as the supplied power, and a positive value means power
                ' was given.
                Dim deltaH As Single = Me.PotenzaTotaleP(False)
                Dim PortataMassica As Single = Punto1.Portata.Massica_Unitaria
                PotTot = Me.PotenzaTotaleP(False)

                ' Xor accepts exactly one of T2 and UR2. With neither, the code moves to the
                ' enthalpy branch.
                If ((Me.TemperaturaP2(True) > ValoreErrato) Xor (Me.UmiditaRelativaP2(False) > ValoreErrato)) Then

                    .Temperatura(False) = TemperaturaP2(True)
                    .UmiditaRelativa(False) = UmiditaRelativaP2(False)
                    .RicalcolaValoriPunto()

                    If .CalcoloEffettuato = False Then

                        DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        Return False
                    End If

                    ' T2 equal to T1 passes this check. An unchanged enthalpy is refused below
                    ' when power is supplied, because the flow would then be divided by zero.
                    If .T < Punto1.T Then
                        DatoErrore = _DatoErrore & "T2 deve essere maggiore di T1"
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        Return False
                    End If

                    ' UR2 equal to UR1 is accepted.
                    If .UR100 > Punto1.UR100 Then
                        DatoErrore = _DatoErrore & "UR2 deve essere inferiore a UR1"
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        Return False
                    End If

                    ' When power is known, the flow is derived; otherwise the power comes from a
                    ' positive flow. Example: h1 40, h2 45 and power 10 give flow |10 / 5| = 2,
                    ' while flow 2 gives power 10.
                    If deltaH > 0.0! Then
                        If .h = Punto1.h Then
                            DatoErrore = _DatoErrore & "T2 deve essere diversa da T1"
                            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                            Return False
                        End If
                        PotTot = deltaH
                        Punto1.Portata.Valore_Massico(True) = Math.Abs(deltaH / (.h - Punto1.h))

                    ElseIf Punto1.Portata.Massica_Unitaria > 0.0! Then
                        With Punto1.Portata
                            PotTot = Math.Abs(.Massica_Unitaria * (Punto2.h - Punto1.h))
                        End With
                    Else
                        DatoErrore = _DatoErrore & "Dati Insufficienti - Assegnare potata o Potenza"
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        ' Exit Function returns the Boolean default False after the message is
                        ' added.
                        Exit Function

                    End If

                ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And
                Me.PotenzaTotaleP(False) > ValoreErrato Then

                    ' Reached with neither T2 nor UR2 supplied but with flow and power present.
                    ' deltaH stays positive, so the enthalpy rises: h1 40, power 10 and flow 2
                    ' give h2 = 40 + 10 / 2 = 45.
                    PotTot = Me.PotenzaTotaleP(False)

                    Dim EntalpiaP1 = Punto1.h

                    Dim EntalpiaP2 = EntalpiaP1 + deltaH / PortataMassica

                    ' With Titolo fixed, the enthalpy alone determines point 2, and
                    ' CalcoloEffettuato reports whether the point resolved.
                    .Entalpia(True) = EntalpiaP2

                    If .CalcoloEffettuato = False Then
                        DatoErrore = _DatoErrore & Punto2.DatoErrore
                        AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                        Return False
                    End If

                Else
                    ' Reached when neither T2 nor UR2 is supplied and flow or power is missing.
                    DatoErrore = _DatoErrore & "Dati Insufficienti"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If
            End With

        End If

        ' Point 3 has point 1's Titolo at 100 % relative humidity. It is labelled "TS", not drawn,
        ' built only after point 2 has been settled, and recalculated only when the assignments
        ' did not complete it.
        With Punto3
            .Etichetta(True) = "TS"
            .Titolo(False) = Punto1.x1000
            .UmiditaRelativa(True) = 100.0!
            If .CalcoloEffettuato = False Then
                If .RicalcolaValoriPunto = False Then
                    DatoErrore = _DatoErrore & Punto3.DatoErrore
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"
                    AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
                    Return False
                End If
            End If
            .DisegnaPunto(True) = False
        End With


        ' Point 2 takes point 1's mass flow, whichever path set it.
        Punto2.Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
        Punto2.Portata.CalcolaValoriPortata()


        Punto1.AggiungePortata(Punto1(True))
        Punto2.AggiungePortata(Punto2(True))

        ' On success DatoErrore holds only the prefix, or empty text if the prefix is Nothing.
        DatoErrore = If(_DatoErrore Is Nothing, "", _DatoErrore)

        ' The total power is the PotTot from whichever path ran.
        C_Dati_Potenze.PotenzaTotale(False) = PotTot
        ' This uses moist-air specific heat per kg of dry air, 1.006 + 1.875·x. T2 − T1 is
        ' positive for heating, as the total power. Example: flow 1, T1 20, T2 30, x 0.008 gives
        ' 1.021 × 10 = 10.21, and the latent power is 0.
        C_Dati_Potenze.PotenzaSensibile(True) = Punto1.Portata.Massica_Unitaria * (Punto2.T - Punto1.T) * (cpa + cpv * Punto2.x)

        ' Every failure path returns before this line, so results are written back only for a
        ' completed calculation.
        AggiornaValoriTrasformazioneDatasetCor()


        AggiornaValoriTrasformazioneDatasetCor()
        CalcolaTrasformazione = True
    End Function

    ''' <summary>
    ''' Returns False when the key is missing from DsCalcoli.TrasformazioneCor. Otherwise it loads
    ''' the base data, then point 3 and point 2. An exception while reading the points is shown but
    ''' does not stop loading, and True is returned even when the recalculation fails.
    ''' </summary>
    Friend Function LeggeDatiTasformazione(_Codice As String, Optional EffettuaRicalcolo As Boolean = True)

        Dim row As DataRow
        row = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)

        If row Is Nothing Then Return False

        LeggeDatiTasformazioneBase(row)

        Try

            LeggeDatiPunto(Punto3, "")

            If LeggeDatiPunto(Punto2, "") = True Then

            End If
        Catch ex As Exception
            MostraErrore(ex, "Legge dati punto 3", "")
        End Try

        If EffettuaRicalcolo Then
            CalcoloEffettuato = CalcolaTrasformazione()
        End If

        LeggeDatiTasformazione = True
    End Function

    ''' <summary>
    ''' Loads only the row's base data, with no points and no recalculation. Any exception, such as
    ''' CStr on a DBNull CodiceLavoro, returns False.
    ''' </summary>
    Friend Function LeggeTasformazione(_Codice As String, Optional EffettuaRicalcolo As Boolean = True)

        Dim row As DataRow
        Dim LavoroR As String
        Try

            row = DsCalcoli.TrasformazioneCor.Rows.Find(_Codice)

            If row Is Nothing Then Return False
            LavoroR = CStr(row("CodiceLavoro"))
            LeggeDatiTasformazioneBase(row)

        Catch ex As Exception

            Return False
        End Try

        LeggeTasformazione = True
    End Function

    ''' <summary>
    ''' A locked point 2 skips every check. Otherwise the first failure adds a message and returns
    ''' False. T2 is compared with the raw TemperaturaP1 input, and UR2 is compared only when both
    ''' UR inputs are supplied. Without T2 or UR2, only the flow is required.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti() As Boolean
        VerificaEsattezzaDatiForniti = True

        If Punto2.Bloccato(True) Then Return True

        Dim contaParametri As Integer = 0

        If TemperaturaP2(True) > ValoreErrato Then contaParametri += 1
        If UmiditaRelativaP2(False) > ValoreErrato Then contaParametri += 1

        If Punto2.Etichetta(True) = "" Then
            DatoErrore = _DatoErrore & " Manca etichetta Punto 2"
            AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
            Return False
        End If

        If (TemperaturaP2(True) > ValoreErrato Or UmiditaRelativaP2(False) > ValoreErrato) And
           Punto1.Portata(True) > ValoreErrato And
           PotenzaTotaleP(False) > ValoreErrato Then
            DatoErrore = _DatoErrore & "Troppi dati Pot_Por"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        If TemperaturaP2(True) > ValoreErrato And
               TemperaturaP2(True) < TemperaturaP1(False) Then
            DatoErrore = "La temperatura 2 deve essere maggiore della temperatura 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If UmiditaRelativaP2(False) > ValoreErrato And
           UmiditaRelativaP1(False) > ValoreErrato And
           UmiditaRelativaP2(False) > UmiditaRelativaP1(False) Then
            DatoErrore = "La UR2 deve essere minore di UR1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If contaParametri = 0 And
           Me.PortataP1(True) = ValoreErrato Then
            DatoErrore = "Dati Insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If contaParametri = 2 Then
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        Return True
    End Function

End Class
