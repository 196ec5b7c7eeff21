' Keeps the room data on this form in step with the shared C_Ambiente object and with the zone
' totals in CAV_ProgettoCor.ZonaCor. Picking a room in LstAmbienti resets C_Ambiente, reads the
' chosen room and ticks the input check boxes according to which values are valid. The helper
' routines do four jobs: they load six calculation-case codes into a table, set the check boxes
' for a code, fill C_Ambiente with sample values for the current case code, and add up the rows of
' DsProgettoCor.Ambienti into zone totals. A recurring order is reset with Azzera("Tutto"), then
' assign, then AggiornaCaselleTesto, then recalculate or refresh the labels.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmDatiAmbienti
    Inherits System.Windows.Forms.Form

    ' ******************************************************************
    ' Form Dati Ambiente 
    '*******************************************************************

    Private Sub LstAmbienti_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstAmbienti.SelectedIndexChanged

        ' The focus property is late-bound, which Option Strict Off allows. Selection changes made
        ' while the list has no input focus, such as those raised by data binding, leave the form
        ' untouched.
        If sender.focused = False Then Exit Sub

        Dim CodiceAmbienteCor As String

        ' The reset comes before LeggeAmbienteCorrente, so the newly read room fills a cleared
        ' object.
        C_Ambiente.Azzera("Tutto")

        ' SelectedValue is an Object that is converted to String implicitly; with no selection the
        ' code passed on is Nothing.
        CodiceAmbienteCor = LstAmbienti.SelectedValue
        C_Ambiente.LeggeAmbienteCorrente(CodiceAmbienteCor)

        ' A box is ticked only when its value is strictly greater than ValoreErrato; a value equal
        ' to ValoreErrato counts as not entered. The same test is applied to the two lines below.
        If C_Ambiente.VolumeAmbiente(False) > C_Ambiente.ValoreErrato Then CkVolumeAmbiente.Checked = True Else CkVolumeAmbiente.Checked = False
        If C_Ambiente.PortataRicambioAriaP(False) > C_Ambiente.ValoreErrato Then CkPortataRicambioAria.Checked = True Else CkPortataRicambioAria.Checked = False
        If C_Ambiente.NumeroRicambiAriaEsterna(False) > C_Ambiente.ValoreErrato Then CkNumeroRicambioAriaEsterna.Checked = True Else CkNumeroRicambioAriaEsterna.Checked = False

        ' The text boxes are refreshed from the new values before the labels are updated.
        AggiornaCaselleTesto(True)
        AggiornaEtichetteFormCor()
    End Sub


    ''' <summary>
    ''' Adds one row per code to the given table, all tagged "LaCo". Codes and names are paired by
    ''' index, and Posizione is 1-based; for example, cont = 0 gives Codice "CkInverno", Dato
    ''' "Inverno" and Posizione 1. NomeDato needs at least as many entries as Dato. A failure inside
    ''' the loop is reported by the inner handler, so rows added before it stay in the table.
    ''' </summary>
    Private Sub aBAKCaricaDati_Calcolo(ByVal _Tabella As DataTable)
        ' *********************************************
        ' Carica i dati nella tabella  dati Ambiente
        ' *********************************************
        Try

            Dim Dato() As String = {"CkInverno", "CKE_SALA_01", "CKE_SALA_02", "CKE_SALA_03", "CKE_SALA_04", "CkEstateRf"}
            Dim NomeDato() As String = {"Inverno", "Estate  SALA 1", "Estate  SALA 2", "Estate  SALA 3", "Estate  SALA 4", "Estate Raff"}


            Try
                For cont As Int32 = 0 To Dato.Count - 1
                    Dim _Riga As DataRow = _Tabella.NewRow
                    With _Riga
                        .Item("CodiceTipoTrasformazione") = "LaCo"
                        .Item("Dato") = NomeDato(cont)
                        .Item("Codice") = Dato(cont)
                        .Item("Posizione") = cont + 1
                    End With
                    _Tabella.Rows.Add(_Riga)
                Next
            Catch ex As Exception
                MostraErrore(ex, "Carica dati Retta Smbiente ", "")
            End Try
        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Dati Ambiente ", "")
        End Try
    End Sub


    ''' <summary>
    ''' Sums the columns of the rooms whose CodiceZona matches the current room's zone and stores
    ''' the totals on the current zone. When no row matches, Compute returns DBNull, the numeric
    ''' assignment throws, and the catch is reached with the later totals left unchanged.
    ''' </summary>
    Private Sub AbakAggiornadatiZona()
        Dim Tabella As DataTable = DsProgettoCor.Ambienti
        Dim Condizione As String = "CodiceZona = '" & C_Ambiente.CodiceZona & "'"
        Try

            CAV_ProgettoCor.ZonaCor.PotenzaLatente = Tabella.Compute("Sum(PotLat)", Condizione)
            CAV_ProgettoCor.ZonaCor.PotenzaSensibile = Tabella.Compute("Sum(PotSens)", Condizione)
            CAV_ProgettoCor.ZonaCor.PotenzaTotale = Tabella.Compute("Sum(PotTot)", Condizione)
            CAV_ProgettoCor.ZonaCor.VolumeZona = Tabella.Compute("Sum(VolAmb)", Condizione)
            CAV_ProgettoCor.ZonaCor.SuperficieZona = Tabella.Compute("Sum(SupAmb)", Condizione)

            ' Calcolo Portata di  Ricambio ........
            CAV_ProgettoCor.ZonaCor.PortataRicambioMassica = Tabella.Compute("Sum(PortAriaRicaMassica)", Condizione)

            ' The unit code from the zone combo and the mass flow are both set on C_Ricambio
            ' before Valore_Calcolato is read, so PortataRicambio reflects both of them.
            CAV_ProgettoCor.ZonaCor.C_Portate.C_Ricambio.CodiceUM(True) = CmbUM_PortataRicambioAria_Zona.SelectedValue
            CAV_ProgettoCor.ZonaCor.C_Portate.C_Ricambio.Valore_Massico(True) = CAV_ProgettoCor.ZonaCor.PortataRicambioMassica
            CAV_ProgettoCor.ZonaCor.PortataRicambio = CAV_ProgettoCor.ZonaCor.C_Portate.C_Ricambio.Valore_Calcolato

            Dim PortataRicambioVolumica As Single = Tabella.Compute("Sum(PortAriaRicaVolumica)", Condizione)
            ' Air changes per hour are the volumetric flow times 3600 divided by the zone volume;
            ' for example, a flow of 0.5 with a volume of 200 gives 0.5 × 3600 / 200 = 9.
            CAV_ProgettoCor.ZonaCor.NumeroRicambiAria = (PortataRicambioVolumica * 3600 / CAV_ProgettoCor.ZonaCor.VolumeZona)

            ' The ratio of sensible power to total power; for example, 5.1 / 7.2 ≈ 0.71.
            CAV_ProgettoCor.ZonaCor.FattoreTermico = CAV_ProgettoCor.ZonaCor.PotenzaSensibile / CAV_ProgettoCor.ZonaCor.PotenzaTotale

        Catch ex As Exception
            VBFunzioniGenerali.ShowError()
        End Try
    End Sub

    ''' <summary>
    ''' Fills Tab_DatiCalcolo the same way as aBAKCaricaDati_Calcolo, using the same six codes in
    ''' the same order but with longer descriptions. These codes are the ones that
    ''' aBAKAggiornaVibilitaTesti and aBAKAssegnaDatiProva choose between.
    ''' </summary>
    Private Sub Abak_CaricaDatiIngresso()
        Try
            Dim Dato() As String = {"CkInverno", "CKE_SALA_01", "CKE_SALA_02", "CKE_SALA_03", "CKE_SALA_04", "CkEstateRf"}
            Dim NomeDato() As String = {"Inverno", "Estate, Volume, Temperatura Imm., Portata Ricam", "Est. Volume, Portata Aria, Portata Ricambio", "Estate,Volume, Portata Ricam., Percentuale Ricam", "Estate, Num Ricambio, Portata Ricam., Percentuale Ricam", "Estate Raff"}


            Try
                For cont As Int32 = 0 To Dato.Count - 1
                    Dim _Riga As DataRow = Tab_DatiCalcolo.NewRow
                    With _Riga
                        .Item("CodiceTipoTrasformazione") = "LaCo"
                        .Item("Dato") = NomeDato(cont)
                        .Item("Codice") = Dato(cont)
                        .Item("Posizione") = cont + 1
                    End With
                    Tab_DatiCalcolo.Rows.Add(_Riga)
                Next
            Catch ex As Exception
                MostraErrore(ex, "Carica dati Retta Smbiente ", "")
            End Try
        Catch ex As Exception
            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")
        End Try
    End Sub


    ''' <summary>
    ''' Returns True without examining any control.
    ''' </summary>
    Private Function AbakVerificaControlliSelezionati() As Boolean

        AbakVerificaControlliSelezionati = True
    End Function

    Private Sub CmdAggiungiDatiProva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Sets the three input check boxes for a case code. Only CKE_SALA_04 swaps room volume for the
    ''' number of outside-air changes; the other known codes tick volume and exchange flow, and an
    ''' unknown code ticks all three. C_Ambiente is reset afterwards.
    ''' </summary>
    Private Sub aBAKAggiornaVibilitaTesti(ByRef Codice As String)

        Select Case Codice
            Case "CkInverno"
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CKE_SALA_01"
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CKE_SALA_02"
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CKE_SALA_03"
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CkEstateRf"
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Unchecked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case "CKE_SALA_04"
                CkVolumeAmbiente.CheckState = CheckState.Unchecked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
            Case Else
                CkVolumeAmbiente.CheckState = CheckState.Checked
                CkPortataRicambioAria.CheckState = CheckState.Checked
                CkNumeroRicambioAriaEsterna.CheckState = CheckState.Checked
        End Select
        C_Ambiente.Azzera("Tutto")
    End Sub


    ''' <summary>
    ''' Loads sample input for the current CK_Dati_Calcolo into C_Ambiente, then refreshes the text
    ''' boxes and recalculates. The reset comes first, so anything a case does not set keeps its
    ''' reset state.
    ''' </summary>
    Private Sub aBAKAssegnaDatiProva()
        ' *********************************************
        ' assegna i dati di prova nella tabella 
        ' *********************************************

        UseWaitCursor = True

        C_Ambiente.Azzera("Tutto")

        Dim Messaggio As String = ""
        Dim Valore As Short = 0
        EtiMsg(Messaggio, Valore, mdiInizio)

        ' CkInverno keeps this description; every other case replaces it.
        C_Ambiente.Descrizione = "Ambiente n" & CodiceAmbiente

        C_Ambiente.PortataAriaCodiceUM(False) = "mch"

        Select Case C_Ambiente.CK_Dati_Calcolo(False)
            Case "CkInverno"

                ' dati  proposti dati proposti 
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                ' dati caratteristici dell'ambiente modificare in base ai dati  proposti 
                C_Ambiente.TemperaturaPi(False) = 20
                ' The Boolean argument of UmiditaRelativaPi is True here and in most cases but
                ' False in CKE_SALA_01; what it changes is decided inside C_Ambiente.
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.TemperaturaPIm(False) = 15
                C_Ambiente.SuperficieAmbiente(False) = 50
                C_Ambiente.PotenzaLatenteP(False) = 3
                C_Ambiente.PotenzaSensibileP(False) = -20
                C_Ambiente.VolumeAmbiente(False) = 200
                C_Ambiente.PortataRicambioAriaP(False) = 1000

            Case "CKE_SALA_01"
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"

                C_Ambiente.Descrizione = "Sala 01"

                ' dati  proposti 
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(False) = 50
                ' dati caratteristici dell'ambiente modificare in base ai dati  proposti 

                C_Ambiente.TemperaturaPIm(False) = 16
                C_Ambiente.SuperficieAmbiente(False) = 43
                C_Ambiente.PotenzaLatenteP(False) = 2.1
                C_Ambiente.PotenzaSensibileP(False) = 5.1
                C_Ambiente.VolumeAmbiente(False) = 130
                C_Ambiente.PortataRicambioAriaP(False) = 590

            Case "CKE_SALA_02"
                C_Ambiente.Descrizione = "Sala 02"

                ' dati  proposti 
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPIm(False) = 14
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.PotenzaLatenteP(False) = 1.3
                C_Ambiente.PotenzaSensibileP(False) = 3.2
                C_Ambiente.VolumeAmbiente(False) = 117
                C_Ambiente.PortataRicambioAriaP(False) = 480
                C_Ambiente.SuperficieAmbiente(False) = 39

            Case "CKE_SALA_03"

                C_Ambiente.Descrizione = "Sala 03"

                ' dati  proposti 
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 26
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.SuperficieAmbiente(False) = 43
                C_Ambiente.TemperaturaPIm(False) = 16
                C_Ambiente.PotenzaLatenteP(False) = 2.7
                C_Ambiente.PotenzaSensibileP(False) = 6.4
                C_Ambiente.VolumeAmbiente(False) = 129
                C_Ambiente.PortataRicambioAriaP(False) = 560


            Case "CKE_SALA_04"
                C_Ambiente.Descrizione = "Sala 04"

                ' dati  proposti         

                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 24
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.PotenzaLatenteP(False) = 4.5
                C_Ambiente.PotenzaSensibileP(False) = 18.6
                ' This case gives the number of air changes instead of the room volume, which
                ' matches the check boxes that aBAKAggiornaVibilitaTesti sets for CKE_SALA_04.
                C_Ambiente.NumeroRicambiAriaEsterna(False) = 6
                C_Ambiente.PortataRicambioAriaP(False) = 1900
                C_Ambiente.SuperficieAmbiente(False) = 80

            Case "CkEstateRf"
                C_Ambiente.Descrizione = "Sala 05"

                ' dati  proposti 
                C_Ambiente.PortataRicambioAriaCodiceUM(False) = "mch"
                C_Ambiente.TemperaturaPi(False) = 25
                C_Ambiente.UmiditaRelativaPi(True) = 50
                C_Ambiente.SuperficieAmbiente(False) = 20
                C_Ambiente.PotenzaLatenteP(False) = 3.41
                C_Ambiente.PotenzaSensibileP(False) = 26.99
                C_Ambiente.VolumeAmbiente(False) = 1425
                C_Ambiente.PortataRicambioAriaP(False) = 2000

        End Select
        ' A code not listed above gets only the description and the flow unit before this refresh.
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub

    ''' <summary>
    ''' Switches the calculation case to the item selected in the combo, after first showing the
    ''' code that is being replaced.
    ''' </summary>
    Private Sub aBAKCmbDatiIngresso_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs)

        If sender.focused = False Then Exit Sub
        Dim CK_Dati_Calcolo As String

        ' The message is built before the assignment below, so it shows the previous code.
        CK_Dati_Calcolo = "Codice trovato  " & C_Ambiente.CK_Dati_Calcolo(False)
        Dim Valore As Short = 0
        EtiMsg(CK_Dati_Calcolo, Valore, mdiInizio)

        ' The selected item is read late-bound by the column name "Codice", so it has to be a
        ' row-like item, such as a bound row view.
        C_Ambiente.CK_Dati_Calcolo(False) = sender.SelectedItem("Codice").ToString
        ' The reset comes after storing the new code; the code is set through a separate property,
        ' and the refreshed boxes and the recalculation then start from cleared values.
        C_Ambiente.Azzera("Tutto")
        AggiornaCaselleTesto(True)
        Ricalcola()
    End Sub
End Class
