' Computes a two-step air-treatment plant between PuntoIniziale and PuntoFinale, where one step is
' cooling with dehumidification ("RADE") and the other is constant-humidity-ratio heating ("RITC")
' or adiabatic saturation ("UMSA"). CalcolaImpianto checks that TabTrasformazioni holds two rows,
' recalculates both end points, loads the coil data of the RADE row into C_Batteria, and then
' calls one of four sequence routines chosen by row order. Each sequence routine computes and
' saves the cooling first, then builds the other step linked to the cooling's intermediate point
' and saves it too. TrovaValore_Parametro copies the initial or final point's humidity ratio or
' enthalpy into a scratch point, which is used when coil data are incomplete. TabTrasformazioni,
' both points, C_Batteria and CodiceImpianto must be set before calculating.
Option Strict Off
Imports System.Data.DataTable
Public Class ClsCalcoloImpianto
    ''' <summary>
    ''' Sentinel for "no value": coil fields are reset to it, and a value counts as given only when
    ''' strictly greater, so a bypass factor of 0.1 passes while -2000 does not.
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    Friend DatoErrore_Routine As String = "Lavoro Corrente"
    Private _DatoErrore_Routine As String = "Lavoro Corrente"
    Friend DatoErrore As String = ""
    Friend CalcoloEffettuato As Boolean = False
    Public TracciaBreve As String = "Calcolo Impianto  "
    Public Traccia As String = ""
    Public Descrizione As String = ""
    Friend C_RettaEsercizio As ClsRettaEsercizio
    Friend C_Miscela As ClsMiscela
    Friend C_RettaAmbiente As ClsRettaAmbiente
    Friend C_RaffConDeumidificazione As ClsRaffConDeumidificazione
    Friend C_RiscaldamentoTit_Cost As ClsRiscaldamentoTit_Cost
    Friend C_Umidifica_SaturazioneAdiabatica As ClsUmidifica_SaturazioneAdiabatica
    Friend C_Umidifica_conIniezioneVapore As ClsUmidifica_conIniezioneVapore
    Friend c_Umidifica_conAcquaLiquida As ClsUmidifica_conAcquaLiquida
    Friend C_PortataRicambio As ClsPortata_Punto
    Friend C_PortataTotale As ClsPortata_Punto
    ''' <summary>
    ''' Receives the bypass factor and coil temperature from the RADE row in LeggiDatoParametro; the
    ''' sequence routines copy them into the cooling transformation only when they differ from the
    ''' sentinel.
    ''' </summary>
    Friend C_Batteria As ClsBatteriaRaffreddamento
    ''' <summary>
    ''' Rows carry CodiceTipoTrasformazione, Fatt_Bypass and Temp_Batt; row 0 is the first step of
    ''' the sequence and row 1 is the second.
    ''' </summary>
    Friend TabTrasformazioni As Data.DataTable
    Friend PuntoIniziale As ClsPuntoDiagramma
    Friend PuntoFinale As ClsPuntoDiagramma
    Friend CodiceZona As String = ""
    Friend CodiceImpianto As String = ""
    Private ReadOnly _CodiceTipoTras As String = "IMPI"
    Private _PresAtm As Single = ValoreErrato
    ''' <summary>
    ''' Stores the outcome in CalcoloEffettuato, so callers can read the last result without
    ''' recalculating.
    ''' </summary>
    Friend Function RicalcolaImpianto() As Boolean
        CalcoloEffettuato = CalcolaImpianto()
        Return CalcoloEffettuato
    End Function
    Friend Function CalcolaImpianto() As Boolean
        ' Any row count other than two stops here, before the end points are recalculated or coil
        ' data is read.
        If TabTrasformazioni.Rows.Count <> 2 Then
            MsgBox("Necessario inserrire due trasformazioni ", MsgBoxStyle.Exclamation, "Attenzione")
            Return False
        End If

        ' If either end point cannot be recalculated, the calculation stops with False, because
        ' every sequence links to these points' codes and reads their values.
        If Not PuntoIniziale.RicalcolaValoriPunto Then Return False
        If Not PuntoFinale.RicalcolaValoriPunto Then Return False

        ' Must run before the dispatch, because every sequence routine reads C_Batteria and falls
        ' back to point values when it still holds the sentinel.
        LeggiDatoParametro("RADE")
        'Eseguo la verifica di compatibilità
        Try
            If TabTrasformazioni.Rows.Count = 1 Then
                MsgBox("Questa sequenza non e ancora prevista solo 2 trasfromazioni ", MsgBoxStyle.Exclamation, "Attenzione")
                Return False
            ElseIf TabTrasformazioni.Rows.Count = 2 Then
                Dim Sequenza1 As String = TabTrasformazioni.Rows(0)("CodiceTipoTrasformazione")
                Dim Sequenza2 As String = TabTrasformazioni.Rows(1)("CodiceTipoTrasformazione")

                ' The pair of codes selects the routine: ("RADE","RITC") cools then heats,
                ' ("RITC","RADE") heats then cools, and the two UMSA pairs work the same way with
                ' saturation. Any other pair with RADE in one position matches no branch, so no
                ' routine is called.
                If Sequenza1 = "RADE" Then
                    'Primo Passaggio Raffredda con deumidificazione
                    If Sequenza2 = "RITC" Then
                        RaffredaConUmidifica_RiscaldaTitoloCostante()
                    ElseIf Sequenza2 = "UMSA" Then
                        RaffredaConUmidifica_SaturazioneAdiabatica()
                    End If
                ElseIf Sequenza2 = "RADE" Then
                    'Secondo Passaggio Raffredda con deumidificazione
                    If Sequenza1 = "RITC" Then
                        RiscaldaTitoloCostante_RaffredaConUmidifica()
                    ElseIf Sequenza1 = "UMSA" Then
                        SaturazioneAdiabatica_RaffredaConUmidifica()
                    End If
                Else
                    MsgBox("Questa sequenza non e ancora prevista ", MsgBoxStyle.Exclamation, "Attenzione")
                End If

                ' True means only that a sequence was dispatched; the routines show their own
                ' messages on failure and return nothing to this method.
                Return True
            Else
                MsgBox("Questa sequenza non e ancora prevista - Solo 2 trasformazioni", MsgBoxStyle.Exclamation, "Attenzione")
                Return True
            End If
        Catch ex As Exception
            ' Exceptions from the code conversion or the sequence routines end up here, and the
            ' method returns False.
            VBFunzioniGenerali.MostraErrore(ex, "Calcolo Impianto")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cools from the initial point, then heats at constant humidity ratio up to the final point.
    ''' Because heating keeps x unchanged, the cooling outlet must already have the final point's x,
    ''' so TrovaValore_Parametro is called with "RITC" and "FIN".
    ''' </summary>
    Friend Sub RaffredaConUmidifica_RiscaldaTitoloCostante()
        Try
            Dim nuovoPuntoTras As New ClsPuntoDiagramma
            Dim Sequenza2 As String = TabTrasformazioni.Rows(1)("CodiceTipoTrasformazione")

            TrovaValore_Parametro(nuovoPuntoTras, "RITC", "FIN")

            C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", CodiceImpianto)
            C_RaffConDeumidificazione.Punto1.CodicePuntoCollegato = PuntoIniziale.CodicePuntoCollegato

            ' The coil values from C_Batteria replace the defaults only when they were given in
            ' the table.
            If C_Batteria.FattoreByPass > ValoreErrato Then C_RaffConDeumidificazione.FattoreByPass = C_Batteria.FattoreByPass
            If C_Batteria.TemperaturaBatteria > ValoreErrato Then C_RaffConDeumidificazione.TemperaturaBatteria = C_Batteria.TemperaturaBatteria

            ' With both coil values present, the coil decides the cooling outlet; otherwise the
            ' outlet humidity ratio is fixed from the final point. For example, a final x1000 of
            ' 8.5 sets TitoloP2 to 8.5.
            If C_RaffConDeumidificazione.FattoreByPass > ValoreErrato And C_RaffConDeumidificazione.TemperaturaBatteria > ValoreErrato Then
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            Else
                C_RaffConDeumidificazione.TitoloP2 = CType(nuovoPuntoTras.Titolo(True).ToString, Single)
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            End If
            ' If the cooling fails, the routine returns without a message and the heating is never
            ' built or saved.
            If C_RaffConDeumidificazione.CalcoloEffettuato Then
                With C_RaffConDeumidificazione
                    VbGestisciArchivi.SalvaTrasformazione(.CodiceTrasformazione, C_RaffConDeumidificazione)
                End With
            Else
                Exit Sub
            End If

            C_RiscaldamentoTit_Cost = New ClsRiscaldamentoTit_Cost("NUOVA", CodiceImpianto)
            ' The heating starts where the cooling ends, so the cooling must be calculated before
            ' its Punto2 code is read here.
            C_RiscaldamentoTit_Cost.Punto1.CodicePuntoCollegato = C_RaffConDeumidificazione.Punto2.CodicePunto
            C_RiscaldamentoTit_Cost.Punto2.CodicePuntoCollegato = PuntoFinale.CodicePuntoCollegato

            ' The outcome is read from CalcoloEffettuato afterwards, not from the return value,
            ' and the heating is saved only on success.
            C_RiscaldamentoTit_Cost.RicalcolaTrasformazione()
            If C_RiscaldamentoTit_Cost.CalcoloEffettuato Then
                With C_RiscaldamentoTit_Cost
                    VbGestisciArchivi.SalvaTrasformazione(.CodiceTrasformazione, C_RiscaldamentoTit_Cost)
                End With

            Else
                Exit Sub
            End If
        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Raffredda con deumidificazione - Riscalda Titolo Costante ", "Calcolo Impianto")
        End Try
    End Sub

    ''' <summary>
    ''' Heats at constant humidity ratio from the initial point, then cools to the final point. The
    ''' cooling is computed first, and its inlet takes the initial point's x because the heating
    ''' step leaves x unchanged, hence "IN".
    ''' </summary>
    Friend Sub RiscaldaTitoloCostante_RaffredaConUmidifica()
        'Primo Riscalda a Titolo cost con il punto iniziale inserito la deumidificazione gestita in automatico 
        'secondo riscalda a titlo co fino alla T ambiente
        Try
            Dim nuovoPuntoTras As New ClsPuntoDiagramma
            ' Il raffreddamento si calcola e salva per primo: il suo Punto1 fa da Punto2 al riscaldamento.
            C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", CodiceImpianto)

            C_RaffConDeumidificazione.Punto2.CodicePuntoCollegato = PuntoFinale.CodicePuntoCollegato

            Dim Sequenza1 As String = TabTrasformazioni.Rows(0)("CodiceTipoTrasformazione")
            TrovaValore_Parametro(nuovoPuntoTras, "RITC", "IN")

            If C_Batteria.FattoreByPass > ValoreErrato Then C_RaffConDeumidificazione.FattoreByPass = C_Batteria.FattoreByPass
            If C_Batteria.TemperaturaBatteria > ValoreErrato Then C_RaffConDeumidificazione.TemperaturaBatteria = C_Batteria.TemperaturaBatteria

            If C_RaffConDeumidificazione.FattoreByPass > ValoreErrato And C_RaffConDeumidificazione.TemperaturaBatteria > ValoreErrato Then
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            Else
                ' Without complete coil data, the cooling inlet humidity ratio is the initial
                ' point's x1000.
                C_RaffConDeumidificazione.TitoloP1 = CType(nuovoPuntoTras.Titolo(True).ToString, Single)
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            End If
            ' Unlike the cool-then-heat order, this failure shows a message, and nothing is saved
            ' for either step.
            If Not C_RaffConDeumidificazione.CalcoloEffettuato Then
                MsgBox("Raffreddamento con Deumidificazione non calcolata - Cambiare dato Batteria", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            VbGestisciArchivi.SalvaTrasformazione(C_RaffConDeumidificazione.CodiceTrasformazione, C_RaffConDeumidificazione)

            C_RiscaldamentoTit_Cost = New ClsRiscaldamentoTit_Cost("NUOVA", CodiceImpianto)
            C_RiscaldamentoTit_Cost.Punto1.CodicePuntoCollegato = PuntoIniziale.CodicePuntoCollegato
            ' The heating ends at the cooling's Punto1, which links the two steps through one
            ' shared point.
            C_RiscaldamentoTit_Cost.Punto2.CodicePuntoCollegato = C_RaffConDeumidificazione.Punto1.CodicePunto
            ' The heating is saved only when RicalcolaTrasformazione returns True; a failure is
            ' silent here.
            If C_RiscaldamentoTit_Cost.RicalcolaTrasformazione() Then VbGestisciArchivi.SalvaTrasformazione(C_RiscaldamentoTit_Cost.CodiceTrasformazione, C_RiscaldamentoTit_Cost)

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Raffredda con deumidificazione - Riscalda Titolo Costante ", "Calcolo Impianto")
        End Try

    End Sub

    Friend Sub SaturazioneAdiabatica_RaffredaConUmidifica()
        'Primo saturazione adiabatica
        'secondo raff deum

        Try
            ' Adiabatic saturation from the initial point, then cooling to the final point; the
            ' scratch point receives the initial point's enthalpy through the "UMSA", "IN" lookup.
            Dim nuovoPuntoTras As New ClsPuntoDiagramma

            ' Il raffreddamento si calcola e salva per primo: il suo Punto1 fa da Punto2 alla saturazione.
            C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", CodiceImpianto)

            C_RaffConDeumidificazione.Punto2.CodicePuntoCollegato = PuntoFinale.CodicePuntoCollegato

            Dim Sequenza1 As String = TabTrasformazioni.Rows(0)("CodiceTipoTrasformazione")
            TrovaValore_Parametro(nuovoPuntoTras, "UMSA", "IN")
            If C_Batteria.FattoreByPass > ValoreErrato Then C_RaffConDeumidificazione.FattoreByPass = C_Batteria.FattoreByPass
            If C_Batteria.TemperaturaBatteria > ValoreErrato Then C_RaffConDeumidificazione.TemperaturaBatteria = C_Batteria.TemperaturaBatteria

            If C_RaffConDeumidificazione.FattoreByPass > ValoreErrato And C_RaffConDeumidificazione.TemperaturaBatteria > ValoreErrato Then
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            Else
                ' Sets the cooling inlet enthalpy to the initial point's h held in nuovoPuntoTras
                ' (ClsRaffConDeumidificazione legge l'entalpia fornita solo con ParametroCollegato "h").
                C_RaffConDeumidificazione.Punto1.ParametroCollegato = "h"
                C_RaffConDeumidificazione.Punto1.Entalpia(True) = nuovoPuntoTras.h
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            End If
            If Not C_RaffConDeumidificazione.CalcoloEffettuato Then
                MsgBox("Raffreddamento con Deumidificazione non calcolata - Cambiare dato Batteria", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            VbGestisciArchivi.SalvaTrasformazione(C_RaffConDeumidificazione.CodiceTrasformazione, C_RaffConDeumidificazione)

            C_Umidifica_SaturazioneAdiabatica = New ClsUmidifica_SaturazioneAdiabatica("NUOVA", CodiceImpianto)
            C_Umidifica_SaturazioneAdiabatica.Punto1.CodicePuntoCollegato = PuntoIniziale.CodicePuntoCollegato
            C_Umidifica_SaturazioneAdiabatica.Punto2.CodicePuntoCollegato = C_RaffConDeumidificazione.Punto1.CodicePunto
            ' The saturation runs from the initial point to the cooling inlet and is saved on
            ' success; otherwise a message is shown, while the cooling stays saved.
            If C_Umidifica_SaturazioneAdiabatica.RicalcolaTrasformazione() Then VbGestisciArchivi.SalvaTrasformazione(C_Umidifica_SaturazioneAdiabatica.CodiceTrasformazione, C_Umidifica_SaturazioneAdiabatica) Else MsgBox("Saturazione Adiabatica non calcolata - Cambiare dato Batteria", MsgBoxStyle.Critical, "Attenzione")

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Raffredda con deumidificazione - Riscalda Titolo Costante ", "Calcolo Impianto")
        End Try
    End Sub

    ''' <summary>
    ''' Cools from the initial point, then saturates adiabatically to the final point; saturation
    ''' keeps enthalpy, so the cooling outlet takes the final point's h through "UMSA", "FIN".
    ''' </summary>
    Friend Sub RaffredaConUmidifica_SaturazioneAdiabatica()
        'Primo Riscalda raff deum
        'secondo saturazione adiabatica
        Try
            Dim nuovoPuntoTras As New ClsPuntoDiagramma
            C_RaffConDeumidificazione = New ClsRaffConDeumidificazione("NUOVA", CodiceImpianto)

            C_RaffConDeumidificazione.Punto1.CodicePuntoCollegato = PuntoIniziale.CodicePuntoCollegato

            Dim Sequenza1 As String = TabTrasformazioni.Rows(0)("CodiceTipoTrasformazione")
            TrovaValore_Parametro(nuovoPuntoTras, "UMSA", "FIN")
            If C_Batteria.FattoreByPass > ValoreErrato Then C_RaffConDeumidificazione.FattoreByPass = C_Batteria.FattoreByPass
            If C_Batteria.TemperaturaBatteria > ValoreErrato Then C_RaffConDeumidificazione.TemperaturaBatteria = C_Batteria.TemperaturaBatteria

            If C_RaffConDeumidificazione.FattoreByPass > ValoreErrato And C_RaffConDeumidificazione.TemperaturaBatteria > ValoreErrato Then
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            Else
                ' Without complete coil data, the cooling outlet is fixed by enthalpy instead, and
                ' ParametroCollegato is set to "h" before the value is assigned.
                C_RaffConDeumidificazione.Punto2.ParametroCollegato = "h"
                C_RaffConDeumidificazione.Punto2.Entalpia(True) = nuovoPuntoTras.h
                C_RaffConDeumidificazione.RicalcolaTrasformazione()
            End If
            If Not C_RaffConDeumidificazione.CalcoloEffettuato Then
                MsgBox("Raffreddamento con Deumidificazione non calcolata - Cambiare dato Batteria", MsgBoxStyle.Critical, "Attenzione")
                Exit Sub
            End If
            VbGestisciArchivi.SalvaTrasformazione(C_RaffConDeumidificazione.CodiceTrasformazione, C_RaffConDeumidificazione)

            C_Umidifica_SaturazioneAdiabatica = New ClsUmidifica_SaturazioneAdiabatica("NUOVA", CodiceImpianto)
            ' The saturation starts at the cooling's Punto2 and ends at the final point, so the
            ' cooling must be calculated first.
            C_Umidifica_SaturazioneAdiabatica.Punto1.CodicePuntoCollegato = C_RaffConDeumidificazione.Punto2.CodicePunto
            C_Umidifica_SaturazioneAdiabatica.Punto2.CodicePuntoCollegato = PuntoFinale.CodicePuntoCollegato
            If C_Umidifica_SaturazioneAdiabatica.RicalcolaTrasformazione() Then VbGestisciArchivi.SalvaTrasformazione(C_Umidifica_SaturazioneAdiabatica.CodiceTrasformazione, C_Umidifica_SaturazioneAdiabatica) Else MsgBox("Saturazione Adiabatica non calcolata - Cambiare dato Batteria", MsgBoxStyle.Critical, "Attenzione")

        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Raffredda con deumidificazione - Riscalda Titolo Costante ", "Calcolo Impianto")
        End Try
    End Sub

    ''' <summary>
    ''' Copies one property of the initial ("IN") or final ("FIN") point into _Punto: x1000 for the
    ''' constant-humidity-ratio codes and h for the saturation codes. Any other flag leaves the
    ''' point unchanged, the RADE, UMAL, UMIV and URCo codes also leave it unchanged, and an unknown
    ''' code shows an error message.
    ''' </summary>
    Private Sub TrovaValore_Parametro(ByRef _Punto As ClsPuntoDiagramma, ByVal _CodiceTipoTrasf As String, _FlagPosiz As String)

        Try

            Select Case _CodiceTipoTrasf
                Case "RATC", "RITC", "RRTC"
                    If _FlagPosiz = "FIN" Then
                        _Punto.Titolo(True) = PuntoFinale.x1000
                    ElseIf _FlagPosiz = "IN" Then
                        _Punto.Titolo(True) = PuntoIniziale.x1000
                    End If

                Case "SAAD", "UMSA"
                    If _FlagPosiz = "FIN" Then
                        _Punto.Entalpia(True) = PuntoFinale.h
                    ElseIf _FlagPosiz = "IN" Then
                        _Punto.Entalpia(True) = PuntoIniziale.h

                    End If
                Case "RADE"

                Case "UMAL"

                Case "UMIV"

                Case "URCo"

                Case Else
                    MsgBox("Errore: Trasformazione non trovata", MsgBoxStyle.Critical, "Attenzione")
            End Select


        Catch ex As Exception
            VBFunzioniGenerali.MostraErrore(ex, "Trova Parametro")
        End Try

    End Sub


    ''' <summary>
    ''' Resets both coil values to the sentinel, then fills them from the first table row whose code
    ''' matches _CodiceTipo through a LIKE filter. For example, a RADE row with Fatt_Bypass 0.15 and
    ''' a null Temp_Batt gives a FattoreByPass of 0.15 and a TemperaturaBatteria of -2000, so the
    ''' sequence routines take the point-based branch.
    ''' </summary>
    Friend Sub LeggiDatoParametro(ByVal _CodiceTipo)

        ' The reset keeps values from an earlier call from being used when the current table has
        ' no matching row or holds nulls.
        C_Batteria.FattoreByPass = ValoreErrato
        C_Batteria.TemperaturaBatteria = ValoreErrato
        Dim Filtro As String = "CodiceTipoTrasformazione like '" & _CodiceTipo & "'"
        ' With no wildcard in the code, the LIKE filter matches the code exactly, and only the
        ' first matching row is read.
        Dim Riga As DataRow() = TabTrasformazioni.Select(Filtro)
        If Riga.Length > 0 Then
            If Not IsDBNull(Riga(0)("Fatt_Bypass")) Then C_Batteria.FattoreByPass = CType(Riga(0)("Fatt_Bypass"), Single)
            If Not IsDBNull(Riga(0)("Temp_Batt")) Then C_Batteria.TemperaturaBatteria = CType(Riga(0)("Temp_Batt"), Single)
        End If

    End Sub


End Class
