''' <summary>
''' Computes a cooling of moist air in which point 2 keeps point 1's Titolo and must end colder and
''' at a higher UmiditaRelativa than point 1. CalcolaTrasformazione clears errors and point inputs,
''' rebuilds point 1 from TemperaturaP1, UmiditaRelativaP1 and TitoloP1, and runs
''' VerificaEsattezzaDatiForniti. It then builds point 3 at 100 % relative humidity, and builds
''' point 2 either from T2 or UR2, or from flow plus total power. Whichever of flow and power is
''' missing is derived from the enthalpy difference, and point 2 takes point 1's flow before the
''' results are written back. Ck_Riscaldamento and LeggeDatiTasformazione can trigger
''' CalcolaTrasformazione again, and callers can ask them not to.
''' </summary>
Public Class ClsRaffreddamentoTit_Cost
    Inherits ClsTrasformazioneBase

    ''' <summary>
    ''' Prefix put in front of the error messages this class adds; on success CalcolaTrasformazione
    ''' also leaves it in DatoErrore.
    ''' </summary>
    Private _DatoErrore As String = "Calcolo Riscaldamento/Raffreddamento: "

    Private ReadOnly _CodiceTipoTras = "RATC"
    Private _DatoErrore_Routine As String = "RATC"
    Private _CodiceTrasFormazione_Zero As String = "RATC00"

    Private _CodiceTrasformazione As String = "RATC00"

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
    ''' Setting the flag clears point 2's values so the next calculation rebuilds it from the
    ''' inputs. Pass EffettuaRicalcolo = False to change several settings and then recalculate once.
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
    ''' Raffreddamento, Riscaldamento and PotTot are reset at the start of every
    ''' CalcolaTrasformazione, before any check can fail, so a failed run never shows the previous
    ''' run's results.
    ''' </summary>
    Friend PotTot As Single = ValoreErrato
    Friend Port As Single = ValoreErrato
    Friend Raffreddamento As Boolean = False
    Friend Riscaldamento As Boolean = Not Raffreddamento

    ''' <summary>
    ''' The base constructor gets the fixed type code "RATC". The label and line colour are set only
    ''' when the resulting CodiceTrasformazione has 5 or 6 characters, and an exception is shown
    ''' through MostraErrore instead of being thrown.
    ''' </summary>
    Public Sub New(Optional _CodiceTrasf As String = "", Optional _CodiceLavoro As String = "NESSUNO_")
        MyBase.New(_CodiceTrasf, "RATC", _CodiceLavoro)

        Try
            _CodiceTrasf = CodiceTrasformazione

            If CodiceTrasformazione.Length < 5 Or CodiceTrasformazione.Length > 6 Then Exit Sub

            TracciaBreve(True) = " Raffreddamento Sensibile"
            ColoreLinea(True) = Color.Blue.ToArgb

        Catch ex As Exception
            MostraErrore(ex, _DatoErrore & "Calcolo Raffreddamento Sensibile: Avvio Classe", "")

        End Try

    End Sub

    Friend Sub Azzera(Optional AzzeraPunto1 As Boolean = True)
        AzzeraValoriTrasformazioneBase(AzzeraPunto1)
    End Sub
    ''' <summary>
    ''' The outcome goes to CalcoloEffettuato, so callers read success there rather than from a
    ''' return value.
    ''' </summary>
    Friend Sub EffettuaCalcola()
        CalcoloEffettuato = CalcolaTrasformazione()
    End Sub

    Friend Overrides Function CalcolaTrasformazione() As Boolean

        ' Clearing errors and every point's supplied values first makes each run depend only on
        ' the current inputs.
        TabDatiErrori.Clear()

        Punto1.AzzeraValoriForniti()
        Punto2.AzzeraValoriForniti()
        Punto3.AzzeraValoriForniti()

        Raffreddamento = False
        Riscaldamento = False
        PotTot = ValoreErrato

        _DatoErrore_Routine = "Calcola Trasformazione"

        ' Point 1 must be complete before validation, because VerificaEsattezzaDatiForniti
        ' compares T2 and UR2 with Punto1.T and Punto1.UR100.
        Punto1.Temperatura(False) = TemperaturaP1(False)
        Punto1.UmiditaRelativa(False) = UmiditaRelativaP1(False)
        Punto1.Titolo(False) = TitoloP1(False)

        If Punto1.RicalcolaValoriPunto = False Then
            DatoErrore = _DatoErrore & "Dati Punto 1 insufficienti"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If VerificaEsattezzaDatiForniti() = False Then
            Return False
        End If

        ' Point 3 has point 1's Titolo at 100 % relative humidity. It is labelled "TS", hidden
        ' from the drawing, and recalculated only when the assignments have not already completed
        ' it.
        With Punto3
            .Etichetta(True) = "TS"
            .Titolo(False) = Punto1.x1000
            .UmiditaRelativa(True) = 100.0!
            If .CalcoloEffettuato = False Then
                If .RicalcolaValoriPunto = False Then
                    DatoErrore = _DatoErrore & Punto3.DatoErrore
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If
            End If
            .DisegnaPunto(True) = False
        End With

        With Punto2

            .Titolo(False) = Punto1.x1000

            ' Only a supplied flow (above ValoreErrato) overwrites point 1's flow.
            ' CalcolaValoriPortata then fills Massica_Unitaria, which the branches below read.
            If Me.PortataP1(True) > ValoreErrato Then
                Punto1.Portata(True) = Me.PortataP1(True)
            End If
            Punto1.Portata.CalcolaValoriPortata()

            ' A positive PotenzaTotaleP means power was supplied. PotTot starts from it and is
            ' replaced below when the power is derived.
            Dim deltaH As Single = Me.PotenzaTotaleP(False)
            Dim PortataMassica As Single = Punto1.Portata.Massica_Unitaria
            PotTot = Me.PotenzaTotaleP(False)

            ' Point 2 is built from T2 or from UR2, with Titolo already fixed to point 1's. The
            ' validation has already refused both together.
            If TemperaturaP2(True) > ValoreErrato Or
               UmiditaRelativaP2(False) > ValoreErrato Then

                .UmiditaRelativa(False) = UmiditaRelativaP2(False)
                .Temperatura(False) = TemperaturaP2(True)
                .RicalcolaValoriPunto()

                If .CalcoloEffettuato = False Then

                    DatoErrore = _DatoErrore & "Manca il calcolo del punto 2"
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If

                ' These checks are stricter than the validation, because they also refuse T2 equal
                ' to T1 and UR2 equal to UR1.
                If .T >= Punto1.T Then
                    DatoErrore = _DatoErrore & "la temperatura T2 è superiore all T1"

                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If

                If .UR <= Punto1.UR Then
                    DatoErrore = _DatoErrore & "La UR2 deve essere superiore a UR1"

                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If

                Raffreddamento = True

                ' When power is known, the flow is derived; otherwise the power comes from a
                ' positive flow. Example: h1 50, h2 45 and power 10 give flow |10 / −5| = 2, while
                ' flow 2 gives power 2 × 5 = 10. If neither is positive, PotTot keeps the value
                ' read above.
                If deltaH > 0! Then
                    PotTot = deltaH
                    Punto1.Portata.Valore_Massico(True) = Math.Abs(deltaH / (Punto2.h - Punto1.h))
                Else
                    If Punto1.Portata.Massica_Unitaria > 0.0! Then
                        With Punto1.Portata
                            PotTot = Math.Abs(.Massica_Unitaria * (Punto2.h - Punto1.h))
                        End With
                    End If
                End If

            ElseIf Punto1.Portata.Massica_Unitaria > ValoreErrato And
                Me.PotenzaTotaleP(False) > ValoreErrato Then

                ' Reached with neither T2 nor UR2 supplied but with both flow and power above
                ' ValoreErrato, so point 2 comes from its enthalpy.
                Raffreddamento = True

                PotTot = Me.PotenzaTotaleP(False)

                If Raffreddamento Then
                    ' Negating the power makes the enthalpy fall. Example: h1 50, power 10 and
                    ' flow 2 give h2 = 50 − 10 / 2 = 45.
                    deltaH = -PotTot
                End If


                Dim EntalpiaP1 = Punto1.h

                Dim EntalpiaP2 = EntalpiaP1 + deltaH / PortataMassica

                ' With Titolo fixed, the enthalpy alone determines point 2, and CalcoloEffettuato
                ' tells whether the point resolved.
                .Entalpia(True) = EntalpiaP2

                If .CalcoloEffettuato = False Then
                    DatoErrore = _DatoErrore & Punto2.DatoErrore
                    AggiungiDatoErrore(DatoErrore, "Calcola Trasformazione")
                    Return False
                End If

            End If

            ' Point 2 carries point 1's mass flow, whichever branch set it.
            .Portata.Valore_Massico(True) = Punto1.Portata.Massica_Unitaria
            .Portata.CalcolaValoriPortata()

        End With

        Punto1.AggiungePortata(Punto1(True))
        Punto2.AggiungePortata(Punto2(True))

        ' On success DatoErrore holds only the prefix, or empty text if the prefix is Nothing,
        ' replacing text set by earlier steps.
        DatoErrore = If(_DatoErrore Is Nothing, "", _DatoErrore)

        ' Every failure returns before this line, so results are written back only for a completed
        ' calculation.
        AggiornaValoriTrasformazioneDatasetCor()
        CalcolaTrasformazione = True
    End Function

    ''' <summary>
    ''' Looks up the row by key in DsCalcoli.TrasformazioneCor and returns False if it is missing.
    ''' It loads the base data, then point 3 and point 2. An exception while reading the points is
    ''' shown but does not stop loading. True is returned even when the recalculation fails, and
    ''' that outcome is in CalcoloEffettuato.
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
    ''' Stops at the first failure and adds a message. Point 2 needs a label. T2 or UR2 may not come
    ''' with both flow and power, and T2 and UR2 may not come together. T2 may not exceed T1, and
    ''' UR2 may not be below UR1. Without T2 or UR2, both flow and power are required.
    ''' contaParametri counts how many of T2 and UR2 are supplied.
    ''' </summary>
    Private Function VerificaEsattezzaDatiForniti() As Boolean
        VerificaEsattezzaDatiForniti = True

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
           UmiditaRelativaP2(False) > ValoreErrato Then
            DatoErrore = "Troppi dati forniti per la scelta del punto  2"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If TemperaturaP2(True) > ValoreErrato And
           TemperaturaP2(True) > Punto1.T Then
            DatoErrore = "La temperatura 2 deve essere inferiore alla temperatura 1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If

        If UmiditaRelativaP2(False) > ValoreErrato And
           UmiditaRelativaP2(False) < Punto1.UR100 Then
            DatoErrore = "La UR2 deve essere maggiore di UR1"
            AggiungiDatoErrore(DatoErrore, _DatoErrore_Routine)
            Return False
        End If
        If contaParametri = 0 And
           (Me.PortataP1(True) = ValoreErrato Or Me.PotenzaTotaleP(False) = ValoreErrato) Then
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

End Class
