''' <summary>
''' Computes an air-handling plant from an inside point, an outside point and the room's sensible
''' and latent loads, by chaining up to three transformations. CalcolaImpianto checks the inputs and
''' builds the room line from the inside point. It then either mixes outside exchange air with
''' inside air, or, when there is no exchange flow, starts the operating line from the outside
''' point. In both cases the operating line ends at the room line's supply point. Each stage that
''' succeeds is saved and flagged in a Ck_ field, numeric inputs hold ValoreErrato while unsupplied,
''' and Azzera returns the inputs and both points to that state.
''' </summary>
Public Class ClsImpiantoBase
    ''' <summary>
    ''' Sentinel that marks a value as not supplied; inputs count as given only when strictly
    ''' greater than it.
    ''' </summary>
    Public ValoreErrato As Integer = -2000
    Friend DatoErrore_Routine As String = "Impianto base"
    Private _DatoErrore_Routine As String = "Impianto Base"
    Friend DatoErrore As String = ""

    Friend CalcoloEffettuato As Boolean = False

    Public TracciaBreve As String = "Calcolo Impianto  "
    Public Traccia As String = ""
    Public Descrizione As String = ""
    Friend C_RettaAmbiente As ClsRettaAmbiente
    Friend C_RettaEsercizio As ClsRettaEsercizio
    Friend C_Miscela As ClsMiscela
    Friend C_PortataRicambio As ClsPortata_Punto
    Friend C_PortataTotale As ClsPortata_Punto

    Friend PuntoINT As ClsPuntoDiagramma
    Public PuntoEST As ClsPuntoDiagramma
    ''' <summary>
    ''' PuntoINT and PuntoEST must be assigned before this is read. The result is empty if either
    ''' temperature is still the sentinel, and equal temperatures are reported as winter.
    ''' </summary>
    Public ReadOnly Property Estivo_Invernale As String
        Get
            If PuntoINT.T = ValoreErrato Or PuntoEST.T = ValoreErrato Then
                Return ""
            ElseIf PuntoINT.T < PuntoEST.T Then
                Return "Estivo"
            ElseIf PuntoINT.T > PuntoEST.T Then
                Return "Invernale"
            Else
                Return "Invernale"
            End If
        End Get
    End Property
    Friend CodiceZona As String = ""
    Friend CodiceImpianto As String = ""

    Friend PotLat As Single = ValoreErrato
    Friend PotSens As Single = ValoreErrato
    Friend PotTot As Single = ValoreErrato
    Friend TempIm As Single = ValoreErrato
    Friend NumRiciOra As Single = ValoreErrato
    Friend PercRicaOra As Single = ValoreErrato
    Friend VolAmb As Single = ValoreErrato
    Friend PortAria As Single = ValoreErrato
    Friend PortAriaRica As Single = ValoreErrato
    Friend CodiceUM_PortataRicambio As String = "mch"
    Friend CodiceUM_PortataTotale As String = "mch"

    ''' <summary>
    ''' These record which stages of the last calculation succeeded; CalcolaImpianto clears them at
    ''' the start so a failed run never leaves earlier flags set.
    ''' </summary>
    Friend Ck_RettaAmbiente As Boolean = False
    Friend Ck_Miscela As Boolean = False
    Friend Ck_RettaEsercizio As Boolean = False

    Private _PresAtm As Single = ValoreErrato


    ''' <summary>
    ''' CalcolaImpianto only returns its outcome, so this wrapper is what stores it in
    ''' CalcoloEffettuato.
    ''' </summary>
    Friend Function RicalcolaImpianto() As Boolean
        CalcoloEffettuato = CalcolaImpianto()
        Return CalcoloEffettuato

    End Function
    Friend Function CalcolaImpianto() As Boolean

        'Questa funzione riceve in ingresso i punti dell'impianto e 
        'verifica che ci siano tutti gli elementi necessari


        'FASE 1: VERIFICA IN ENTRATA

        'FASE 2
        'Inizio il calcolo vero e proprio





        Dim MsgSta As String = ""
        Dim VbPercProg As Short = 0
        Dim PortataMassicaImmissione, PortataVolumicaImmissione, PortataMassicaRicambio As Single

        MsgBar(MsgSta, VbPercProg)


        ' Errors and working data for this plant are cleared before any validation, so a rejected
        ' run does not leave results or messages from a previous one.
        TabDatiErrori.Clear()

        CancellaDatiLavoro(CodiceImpianto)
        Ck_RettaAmbiente = False
        Ck_Miscela = False
        Ck_RettaEsercizio = False

        If PuntoEST.CalcoloEffettuato = False Or PuntoINT.CalcoloEffettuato = False Then
            DatoErrore = "Errore. I punti interno ed esterno devono essere definiti"
            AggiungiDatoErrore(DatoErrore, DatoErrore_Routine)
            Return (False)
        End If


        If PotSens <= ValoreErrato Then
            DatoErrore = "Errore. Potenza sensibile non fronita"
            AggiungiDatoErrore(DatoErrore, DatoErrore_Routine)
            Return (False)
        End If

        If PotLat <= ValoreErrato Then
            DatoErrore = "Errore. Potenza latente non fornita"
            AggiungiDatoErrore(DatoErrore, DatoErrore_Routine)
            Return (False)
        End If

        ' PotTot is only stored here; the room line receives sensible and latent power separately.
        PotTot = PotSens + PotLat

        ' Supplied flows are applied only when given; otherwise the room line derives the total
        ' flow.
        ' Data la percentuale di ricambio (in massa), la portata totale viene da quella di ricambio.
        If PortAria <= ValoreErrato And PercRicaOra > 0 And PortAriaRica > ValoreErrato Then PortAria = 100 * PortAriaRica / PercRicaOra
        If PortAriaRica > ValoreErrato Then C_PortataRicambio.Valore_Massico() = PortAriaRica
        If PortAria > ValoreErrato Then C_PortataTotale.Valore_Massico() = PortAria


        'DETERMINO LA RETTA AMBIENTE
        C_RettaAmbiente = New ClsRettaAmbiente("NUOVA", Me.CodiceImpianto)

        C_RettaAmbiente.Punto1.Etichetta() = "NOMEM"
        C_RettaAmbiente.Punto1.CodicePuntoCollegato = "PINT"

        C_RettaAmbiente.PotenzaSensibileP = PotSens
        C_RettaAmbiente.PotenzaLatenteP = PotLat
        ' Supply temperature and total flow are optional. The room line is given only the ones
        ' that were supplied and has to determine the rest.
        If TempIm > ValoreErrato Then C_RettaAmbiente.TemperaturaP2 = TempIm

        If PortAria > ValoreErrato Then C_RettaAmbiente.PortataP2(False) = PortAria
        C_RettaAmbiente.RicalcolaTrasformazione()

        If C_RettaAmbiente.CalcoloEffettuato = False Then
            DatoErrore = "Errore - Retta Ambiente non calcolata"
            AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
            CancellaTrasformazioneDatasetCor()
            Return False
        Else
            ' Mass and volume flow at the room line's supply point drive everything that follows,
            ' including air changes and the mixing ratio.
            PortataMassicaImmissione = C_RettaAmbiente.Punto2.Portata.Massica_Unitaria
            PortataVolumicaImmissione = C_RettaAmbiente.Punto2.Portata.Valore_m3_h
            Ck_RettaAmbiente = True
            SalvaTrasformazione(C_RettaAmbiente.CodiceTrasformazione, C_RettaAmbiente)    'LO SALVO NELLE TRASFORMAZIONI


            ' Volume and air changes derive each other. Example: 600 m3/h over 200 m3 gives 3
            ' changes per hour, and 600 m3/h at 3 changes gives 200 m3. If both are unsupplied,
            ' neither is set.
            If VolAmb > ValoreErrato Then
                NumRiciOra = PortataVolumicaImmissione / VolAmb

            ElseIf VolAmb = ValoreErrato And NumRiciOra > ValoreErrato Then
                VolAmb = PortataVolumicaImmissione / NumRiciOra
            End If

            'Calcolo la portata di ricambio 
            C_PortataRicambio.CalcolaValoriPortata()

            PortataMassicaRicambio = (C_PortataRicambio.Massica_Unitaria)

            ' The total flow is overwritten with the computed supply mass flow, replacing any
            ' value set earlier from PortAria.
            C_PortataTotale.Valore_Massico() = PortataMassicaImmissione

            ' This check comes before the sentinel test. An unsupplied exchange flow at -2000
            ' never exceeds the supply flow, so it falls through to the no-exchange branch.
            If PortataMassicaRicambio > PortataMassicaImmissione Then
                'Non ci devono essere miscele possibili: Lavoro impossibile
                DatoErrore = "La portata totale deve essere maggiore di quella di ricambio"
                AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
                Return (False)
            End If

            If PortataMassicaRicambio > ValoreErrato Then
                If PortataMassicaRicambio < PortataMassicaImmissione Then
                    'C'è la possibilità di miscela: Procedo al calcolo

                    PercRicaOra = 100 * PortataMassicaRicambio / PortataMassicaImmissione


                    C_Miscela = New ClsMiscela("NUOVA", Me.CodiceImpianto)

                    ' The mixing takes inside air as its first point and outside air as its
                    ' second. Its third point, the mixed state, becomes the start of the operating
                    ' line.
                    C_Miscela.Punto1.CodicePuntoCollegato = "PINT"
                    C_Miscela.Punto2.CodicePuntoCollegato = "PEST"

                    ' Flows are passed as text in kg/s, matching the mass values in PortataMassicaRicambio and
                    ' PortataMassicaImmissione.
                    C_Miscela.PortataCodiceUM() = "kgs"
                    C_Miscela.PortataP2() = PortataMassicaRicambio.ToString
                    C_Miscela.PortataP3() = PortataMassicaImmissione.ToString
                    C_Miscela.RicalcolaTrasformazione()

                    If C_Miscela.CalcoloEffettuato = False Then
                        DatoErrore = "Errore - Calcolo Miscuglio Adiabatico non  calcolato"
                        AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
                        CancellaTrasformazioneDatasetCor()
                        Return (False)
                    Else
                        Ck_Miscela = True
                        SalvaTrasformazione(C_Miscela.CodiceTrasformazione, C_Miscela)    'LO SALVO NELLE TRASFORMAZIONI


                        C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", Me.CodiceImpianto)

                        C_RettaEsercizio.Punto1.Etichetta() = "NOMEM"
                        C_RettaEsercizio.Punto1.CodicePuntoCollegato = C_Miscela.Punto3.CodicePunto

                    End If
                Else
                    'Non c'è miscela in quanto portata di ricambio uguale a quella totale
                    'Quindi il punto esterno va sulla retta di trattamento
                    DatoErrore = "Errore - La portata di ricambio deve essere inferiore a qualla totale"
                    AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
                    CancellaTrasformazioneDatasetCor()
                    Return (False)

                End If
            Else
                'Non ci deve essere la portata
                C_PortataRicambio.Valore_Massico() = 0
                C_RettaEsercizio = New ClsRettaEsercizio("NUOVA", Me.CodiceImpianto)

                C_RettaEsercizio.Punto1.Etichetta() = "NOMEM"
                C_RettaEsercizio.Punto1.CodicePuntoCollegato = "PEST"

            End If
            C_RettaEsercizio.Punto2.Etichetta() = "NOMEM"

            ' Linking the operating line's end to the room line's supply point closes the chain.
            ' Which start point is used depends on the branch taken above.
            C_RettaEsercizio.Punto2.CodicePuntoCollegato = C_RettaAmbiente.Punto2.CodicePunto
            C_RettaEsercizio.RicalcolaTrasformazione()


            If C_RettaEsercizio.CalcoloEffettuato = False Then
                DatoErrore = "Errore - Retta esercizio non  calcolata"
                AggiungiDatoErrore(DatoErrore, "Calcolo Impianto Base")
                CancellaTrasformazioneDatasetCor()
                Return (False)
            Else
                SalvaTrasformazione(C_RettaEsercizio.CodiceTrasformazione, C_RettaEsercizio)    'LO SALVO NELLE TRASFORMAZIONI
                Ck_RettaEsercizio = True

                Return (True)

            End If

        End If

    End Function
    ''' <summary>
    ''' Resets both points and all supplied inputs, clears the calculated flag, then commits pending
    ''' edits on BdsLavoroCor. Always returns True.
    ''' </summary>
    Friend Function Azzera() As Boolean

        PuntoINT.AzzeraValoriPunto()
        PuntoEST.AzzeraValoriPunto()

        AzzeraValoriForniti()
        Me.CalcoloEffettuato = False
        AggiornaValoriForniti()
        Return True
    End Function
    Private Sub AzzeraValoriForniti()
        ' C_Miscela is created only when a mixing stage was computed, so resetting it can fail;
        ' any exception is ignored and the remaining fields are still reset.
        Try
            C_Miscela.Azzera()
        Catch Exa As Exception

        End Try

        PercRicaOra = ValoreErrato
        PotLat = ValoreErrato
        PotSens = ValoreErrato
        TempIm = ValoreErrato
        VolAmb = ValoreErrato
        NumRiciOra = ValoreErrato
        PortAria = ValoreErrato
        PortAriaRica = ValoreErrato


        PotTot = ValoreErrato

    End Sub
    Private Function AggiornaValoriForniti()
        ' Commits any pending edit on the working binding source so the cleared values reach its
        ' underlying data.
        BdsLavoroCor.EndEdit()
        Return True
    End Function
End Class
