''' <summary>
''' Loads fixed reference data into in-memory tables and arrays: vapour pressure coefficient sets,
''' single and multi-step transformation types, climatic zones, the input combinations offered for
''' each transformation, flow units with conversion factors, and building categories. Each loader
''' first calls a table creation routine and then adds rows built from parallel arrays, where index
''' i in every array describes the same row. The tables live at module or dataset level
''' (TabTipoTrasformazione, DsSupporto, TabDatiCalcolo, the VbCreaTabelle tables), so every loader
''' writes to shared state that other code reads. No loader calls another, but within each loader
''' the creation call must run before its rows are added.
''' </summary>
Module VBGestioneTabelleDati

    ''' <summary>
    ''' Carica Valori dei coefficenti per il calcolo della pressione di vapore
    ''' </summary>
    Friend Sub AggiornaCoefficentiTemperatura()
        ' Each of the five Coeff_ arrays receives five values, and one index taken across Coeff_a
        ' to Coeff_e forms one coefficient set, so the arrays must stay equal in length and
        ' aligned. Each array is replaced as a whole, so calling the routine again restores
        ' exactly these values.
        Coeff_a = {603.668552495, 610.7166162895419, 1326.801879994258, 14250.48951041501, 3578165.209764259}
        Coeff_b = {46.3753151517, 45.25187205437835, -55.90341787032873, -797.7768065247155, -64816.44872773932}
        Coeff_c = {1.4031425213, 1.472838093689936, 6.112200647941216, 20.89321095568945, 439.9430600229342}
        Coeff_d = {0.0185107565937, 0.01825326569129725, -0.06778799308669266, -0.1922319347318386, -1.375334163675306}
        Coeff_e = {0.0000787363311912, 0.0005588920267055696, 0.001123413817185887, 0.001501456876456718, 0.002714500665873838}
    End Sub


    ''' <summary>
    ''' Builds the lookup tables in a fixed order: error data, multiple-transformation types, their
    ''' steps, single transformation types and climatic zones. Each block calls its creation routine
    ''' before adding rows because the columns named in the Item assignments must already exist.
    ''' Nothing here is wrapped in Try, so an exception in any block ends the routine and leaves the
    ''' later tables unfilled.
    ''' </summary>
    Friend Sub CaricaDatiTabelleVarie()

        VbCreaTabelle.CreaTabellaDatiErrori()

        CreaTabellaTipoTrasf_Multipla(TabTipoTrasf_Multipla)

        ' TCMU and TCMU_D are paired by index, giving a code and its description. The loop bound
        ' comes from TCMU, so TCMU_D must have at least as many entries.
        Dim TCMU() As String = {"TMU01", "TMU02", "TMU03", "TMU04"}
        Dim TCMU_D() As String = {"Miscela, Raffreddamento deumificazione", "Raffreddamento Deumificazione", _
                        "Miscela, Raffreddamento con deumificazione, riscaldamento", _
                        "Miscela, riscaldamento, umificazione con vapore"}

        Dim NumTip As Integer = TCMU.Count - 1
        Dim v As Integer

        For v = 0 To NumTip

            Dim UnRTMU As DataRow = DsSupporto.TipoTrasf_Multipla.NewRow()

            With UnRTMU
                .Item("CodiceTipoTrasf_Multipla") = TCMU(v)
                .Item("Descrizione") = TCMU_D(v)
                ' Every predefined multiple-transformation type is stored with Bloccata set to
                ' True.
                .Item("Bloccata") = True
            End With

            DsSupporto.TipoTrasf_Multipla.Rows.Add(UnRTMU)

        Next

        CreaTabellaTrasf_Multipla(TabTrasf_Multipla)

        ' These three arrays give one row per step of a multiple transformation, grouped by parent
        ' code in listing order. Example: indexes 3 to 5 give TMU03 the steps MISC, RADE and RRTC,
        ' matching its description of mixing, cooling with dehumidification and heating. Every
        ' step code used here is one of the ten transformation codes loaded further down.
        Dim TTMU() As String = {"TMU01", _
                                  "TMU01", _
                                  "TMU02", _
                                  "TMU03", _
                                  "TMU03", _
                                  "TMU03", _
                                  "TMU04", _
                                  "TMU04", _
                                  "TMU04"}

        Dim TTrasf() As String = {"MISC", _
                                  "RADE", _
                                  "RADE", _
                                  "MISC", _
                                  "RADE", _
                                  "RRTC", _
                                  "MISC", _
                                  "RRTC", _
                                  "UMIV"}

        Dim TTrasf_D() As String = {"Miscela", _
                                  "Raffreddamento deumificazione", _
                                  "Raffreddamento con deumificazione", _
                                  "Miscela", _
                                  "Raffreddamento con deumificazione", _
                                  "Riscaldamento", _
                                  "Miscela", _
                                  "Riscaldamento", _
                                  "Umificazione con vapore"}

        ' NumTip is reused and recomputed from TTMU, giving 8, so the loop covers all nine step
        ' rows.
        NumTip = TTMU.Count - 1

        For v = 0 To NumTip

            Dim UnrTrasf_Mul As DataRow = DsSupporto.Trasf_Multipla.NewRow()

            With UnrTrasf_Mul
                .Item("CodiceTipoTrasformazione") = TTrasf(v)
                .Item("CodiceTipoTrasf_Multipla") = TTMU(v)
                .Item("Descrizione") = TTrasf_D(v)
            End With

            DsSupporto.Trasf_Multipla.Rows.Add(UnrTrasf_Mul)

        Next

        CreaTabellaTipoTrasformazioni(TabTipoTrasformazione)

        ' The ten codes and descriptions are paired by index. Codes are stored exactly as written,
        ' so URCo keeps its mixed case.
        Dim TCodTrasf() As String = {"MISC", _
                                     "RATC", _
                                     "RITC", _
                                     "RADE", _
                                     "UMAL", _
                                     "UMIV", _
                                     "UMSA", _
                                     "URCo", _
                                     "RRTC", _
                                     "SAAD"}
        Dim TDescTrasf() As String = {"Miscela", _
                                      "Raffreddamento Titolo Costante", _
                                      "Riscaldamento Titolo Costante", _
                                      "Raffreddamento con Deumidificazione", _
                                      "Umidicazione Acqua Liquida", _
                                      "Umidicazione Iniezione Vapore", _
                                      "Umidifica Saturazione Adiabatica", _
                                      "Umidità Relativa Costante", _
                                      "Riscaldamento / Raffreddamento", _
                                      " Saturazione Adiabatica"}

        NumTip = TCodTrasf.Count() - 1

        For v = 0 To NumTip

            Dim UnRig As DataRow = TabTipoTrasformazione.NewRow()

            With UnRig
                .Item("CodiceTipoTrasformazione") = TCodTrasf(v)
                .Item("Descrizione") = TDescTrasf(v)
            End With

            TabTipoTrasformazione.Rows.Add(UnRig)

        Next

        ' The same ten pairs are written a second time, now into DsSupporto.TipoTrasformazione.
        ' Each row comes from NewRow of its own table, because a DataRow can belong to only one
        ' DataTable.
        NumTip = TCodTrasf.Count() - 1

        For v = 0 To NumTip

            Dim UnRig As DataRow = DsSupporto.TipoTrasformazione.NewRow()

            With UnRig
                .Item("CodiceTipoTrasformazione") = TCodTrasf(v)
                .Item("Descrizione") = TDescTrasf(v)
            End With

            DsSupporto.TipoTrasformazione.Rows.Add(UnRig)

        Next

        CreaTabellaZonaClimatica(TabZoneClimatiche)

        ' The six zone arrays are parallel. The degree-day ranges are contiguous and do not
        ' overlap, and F's upper bound of 1000000 acts as an open-ended ceiling. Example: 1500
        ' degree days exceeds C's 1400 and falls within 1401 to 2100, which gives zone D with 11
        ' heating hours, from 1° Novembre to 15 Aprile. Dates are kept as display text, with
        ' Nessuna for zone F.
        Dim ZoneClim() As String = {"A", "B", "C", "D", "E", "F"}
        Dim GradiGiorniInf() As Integer = {0, 601, 901, 1401, 2101, 3001}
        Dim GradiGiorniSup() As Integer = {600, 900, 1400, 2100, 3000, 1000000}
        Dim OreRisc() As Integer = {5, 7, 9, 11, 13, 24}
        Dim DataAccens() As String = {"1° Dicembre", "1° Dicembre", "15 Novembre", _
                                      "1° Novembre", "15 Ottobre", "Nessuna"}
        Dim DataSpegn() As String = {"15 Marzo", "31 Marzo", "31 Marzo", _
                                    "15 Aprile", "15 Aprile", "Nessuna"}

        ' The loop bound comes from ZoneClim, and all six arrays hold six entries.
        For c As Integer = 0 To ZoneClim.Count() - 1

            Dim UnRig As DataRow = TabZoneClimatiche.NewRow()

            With UnRig

                .Item("Zona") = ZoneClim(c)
                .Item("GradiGiorniInferiore") = GradiGiorniInf(c)
                .Item("GradiGiorniSuperiore") = GradiGiorniSup(c)
                .Item("OreRiscaldamento") = OreRisc(c)
                .Item("DataAccensione") = DataAccens(c)
                .Item("DataSpegnimento") = DataSpegn(c)

            End With

            TabZoneClimatiche.Rows.Add(UnRig)

        Next

    End Sub

    ''' <summary>
    ''' Fills TabDatiCalcolo with the input combinations offered for each transformation code. Every
    ''' row holds the code, a readable description (Dato), a check-box code (Codice) and a 1-based
    ''' Posizione within its group. Each group sits in its own Try, so a failure goes to
    ''' MostraErrore and the following groups still load. Rows added before the failure stay in the
    ''' table, which can leave a group partly filled.
    ''' </summary>
    Friend Sub Carica_DSCalcoli()

        ' The creation call sits outside every Try, so an exception here leaves the routine before
        ' any group is loaded.
        CreaTabellaDatiCalcolo()

        Try

            'Check Box Dato Utente
            Dim CKCodici() As String

            ' These five codes and descriptions are shared by RRTC, RATC and RITC. The three loops
            ' below differ only in the transformation code, so each of those codes gets the same
            ' five rows with positions 1 to 5.
            CKCodici = {"CkT2_Port", _
                         "CkUR2_Port", _
                         "CkT2_Pot", _
                         "CkUR2_Pot", _
                         "CkPot_Port"}

            Dim CkDesc() As String

            CkDesc = {"Temperatura T2,  Portata", _
                         "Umidità Relativa 2, Portata", _
                         "Temperatura T2, Potenza", _
                         "Umidità Relativa 2, Potenza", _
                         "Potenza, Portata"}

            For i As Integer = 0 To CKCodici.Count - 1

                Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                With RigDato
                    ' ToUpper leaves RRTC unchanged. In these blocks the column always receives
                    ' upper-case codes, matching the codes loaded into the transformation type
                    ' tables.
                    .Item("CodiceTipoTrasformazione") = "RRTC".ToUpper
                    .Item("Dato") = CkDesc(i)
                    .Item("Codice") = CKCodici(i)
                    .Item("Posizione") = i + 1

                End With

                TabDatiCalcolo.Rows.Add(RigDato)

            Next

            For Ri As Integer = 0 To CKCodici.Count - 1

                Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                With RigDato
                    .Item("CodiceTipoTrasformazione") = "RATC".ToUpper
                    .Item("Dato") = CkDesc(Ri)
                    .Item("Codice") = CKCodici(Ri)
                    .Item("Posizione") = Ri + 1

                End With

                TabDatiCalcolo.Rows.Add(RigDato)

            Next

            For Ri As Integer = 0 To CKCodici.Count - 1

                Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                With RigDato
                    .Item("CodiceTipoTrasformazione") = "RITC".ToUpper
                    .Item("Dato") = CkDesc(Ri)
                    .Item("Codice") = CKCodici(Ri)
                    .Item("Posizione") = Ri + 1

                End With

                TabDatiCalcolo.Rows.Add(RigDato)

            Next

        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo  Raffreddamento/Riscaldamento sensibile ", "")


        End Try

        Try

            ' Eight pairs are defined for cooling with dehumidification, with positions 1 to 8.
            ' The description array puts two entries on one source line, so counting its lines
            ' understates its length and could misalign it with the codes.
            Dim CKCodici_ As String() = {"CkP1_PA",
                                         "CkT2_PB_PT",
                                         "CkX2_Tb_PT",
                                         "CkPo_PB_PT",
                                         "CkPo_Tb_Fb",
                                         "CkP2_Por",
                                         "CkX2_Po_Fb",
                                         "CkT2_Po_Fb"}

            Dim CKDescrizione As String() = {"Punto 1 e Portata Aria",
                                              "Temperatura T2, Pot. Batteria, Pot.Totale",
                                              "Titolo X2, Temper.Batteria, Pot.Totale",
                                              "Portata, Pot.Batteria, Pot.Totale, Temper.Batteria",
                                              "Portata, Temper. Batteria, Fattore ByPass",
                                              "Punto 2, Portata", "Titolo X2, Portata, Fattore ByPass",
                                              "Temperatura T2, Portata, Fattore ByPass"}

            For i As Integer = 0 To CKCodici_.Count - 1

                Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                With RigDato
                    ' RaDe.ToUpper yields RADE, the same code used for this transformation in the
                    ' type tables.
                    .Item("CodiceTipoTrasformazione") = "RaDe".ToUpper
                    .Item("Dato") = CKDescrizione(i)
                    .Item("Codice") = CKCodici_(i)
                    .Item("Posizione") = i + 1

                End With

                TabDatiCalcolo.Rows.Add(RigDato)

            Next

        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo  Raffreddamento con deumidicazione ", "")


        End Try

        Try

            'Check Boxes 
            Dim CKCodici_() As String = {"CkP1_PA",
                                         "CkP2_Pt",
                                         "CkP2_PrA",
                                         "CkX2_PtPrA",
                                         "CkT2_PrVPrA",
                                         "CkUR2_PrA",
                                         "CkPrA_PrVPt",
                                         "CkPrA_PrVTV"}


            ' Steam humidification (UMIV) gets eight choices. CkP1_PA also appears in the RADE
            ' group, so Codice is unique only within one transformation code, not across the whole
            ' table.
            Dim CKDescrizione As String() = {"Punto 1 e Portata Aria",
                                             "Punto P2, Potenza Scambiata ",
                                             "Punto P2, Portata Aria",
                                            "Titolo X2, Potenza Scambiata, Port. Aria",
                                            "Temp. T2, Port. Vapore, Portata Aria",
                                            "Um. Rel. UR2, Port. Aria",
                                            "Port. Aria, Port. Vapore, Pot. Scambiata",
                                            "Port. Aria, Port. Vapore, Temper. Vapore"}

            For i As Integer = 0 To CKCodici_.Count - 1

                Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                With RigDato
                    .Item("CodiceTipoTrasformazione") = "UMIV".ToUpper
                    .Item("Dato") = CKDescrizione(i)
                    .Item("Codice") = CKCodici_(i)
                    .Item("Posizione") = i + 1

                End With

                TabDatiCalcolo.Rows.Add(RigDato)

            Next

        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")


        End Try
        'Check Boxes 


        Try

            ' For the UMAL group an inner Try wraps only the loop, so its own catch reports
            ' failures while adding rows. The outer catch is reached only by errors raised while
            ' building the arrays.
            Dim CKCodici_ As String() = {"CkP1_PoA",
                                         "CkP2_TAI",
                                         "CkP2_PoI",
                                         "CkT2_RU_TAI",
                                         "CkX2_RU_TAI",
                                         "CkU2_TAI_PtI",
                                         "CkX2_TAI_PtI",
                                         "CkT2_TAI_PtI"}

            Dim CKDescrizione As String() = {"Punto 1 e Portata Aria",
                                             "Punto 2, Temperatura Acqua Iniettata",
                                             "Punto 2, Portata Acqua Iniettata",
                                             "Temperat. T2, Resa Umidif, Temp. Acq. Iniet",
                                             "Titolo X2, Resa Umidif,Temp. Acq. Iniet",
                                             "Um.Rel. UR2, Pot. Scambiata, Temp. Acq. Iniet",
                                              "Titolo X2, Pot. Scambiata, Temp. Acq. Iniet",
                                             "Temperat. T2, Pot Scambiata, Temp. Acq. Iniet"}

            Try

                For i As Integer = 0 To CKCodici_.Count - 1

                    Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                    With RigDato
                        .Item("CodiceTipoTrasformazione") = "UMAL"
                        .Item("Dato") = CKDescrizione(i)
                        .Item("Codice") = CKCodici_(i)
                        .Item("Posizione") = i + 1
                    End With

                    TabDatiCalcolo.Rows.Add(RigDato)

                Next

            Catch ex As Exception

                MostraErrore(ex, "Carica dati Calcolo  Raffreddamento con deumidicazione ", "")


            End Try


        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")


        End Try

        Try

            ' The UMSA group uses the same nested layout and has five entries, with positions 1 to
            ' 5.
            Dim CKCodici1_ As String() = {"CkP1_PA",
                                         "CkT2_PA",
                                         "CkU2_PA",
                                         "CkX2_PA",
                                         "CkRU_PA"}

            Dim CKDescrizione1 As String() = {"Punto1 e Portata Aria",
                                             "Temp. T2, Portata Aria",
                                             "Um.Rel. UR2, Portata Aria",
                                             "Titolo x2, Portata Aria",
                                             "Rendimento Umidificazione, Portata Aria"}

            Try

                For i As Integer = 0 To CKCodici1_.Count - 1

                    Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                    With RigDato
                        .Item("CodiceTipoTrasformazione") = "UMSA"
                        .Item("Dato") = CKDescrizione1(i)
                        .Item("Codice") = CKCodici1_(i)
                        .Item("Posizione") = i + 1
                    End With

                    TabDatiCalcolo.Rows.Add(RigDato)

                Next

            Catch ex As Exception

                MostraErrore(ex, "Carica dati Calcolo  Raffreddamento con deumidicazione ", "")


            End Try


        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")


        End Try


        'Retta Ambiente
        'Check Boxes 


        Try

            ' Six entries are loaded for code LaCo. It is written without ToUpper, so it is stored
            ' in mixed case, unlike the codes set in the first groups.
            Dim CKCodici_ As String() = {"CkInverno",
                                    "CkETimPoRic",
                                    "CkEPoAPoRic",
                                    "CkEPoRicPerc",
                                    "CkE004",
                                    "CkEstateRf"}


            Dim CKDescrizione As String() = {"Inverno",
                                             "Estate, Volume, Temperatura Imm., Portata Ricam",
                                             "Est. Volume, Portata Aria, Portata Ricambio",
                                             "Estate,Volume, Portata Ricam., Percentuale Ricam",
                                            "Estate, Num Ricambio, Portata Ricam., Percentuale Ricam",
                                            "Estate Raff"}

            Try

                For i As Integer = 0 To CKCodici_.Count - 1

                    Dim RigDato As DataRow = TabDatiCalcolo.NewRow()

                    With RigDato
                        .Item("CodiceTipoTrasformazione") = "LaCo"
                        .Item("Dato") = CKDescrizione(i)
                        .Item("Codice") = CKCodici_(i)
                        .Item("Posizione") = i + 1
                    End With

                    TabDatiCalcolo.Rows.Add(RigDato)

                Next

            Catch ex As Exception

                MostraErrore(ex, "Carica dati Retta Smbiente ", "")


            End Try


        Catch ex As Exception

            MostraErrore(ex, "Carica dati Calcolo Umidificazione con Vapore ", "")


        End Try


        ' Every group numbers its rows from 1, so positions repeat across transformation codes.
        ' Sorting ascending on Posizione keeps the entries that share a code in the order their
        ' arrays list them.
        DvDatiIngresso.Sort = "Posizione ASC"

    End Sub

    ''' <summary>
    ''' Creates the unit and physical-quantity tables, then loads four quantities and eight flow
    ''' units. Each unit row points to its quantity through CodiceGF. It carries the factor that
    ''' converts one of that unit into the base unit of its quantity: kg/s for mass flow and m³/s
    ''' for volume flow, both with factor 1.
    ''' </summary>
    Friend Sub CaricaDatiUnitaMIsura()

        VbCreaTabelle.CreaTabellaTabUnitaMisura()

        VbCreaTabelle.CreaTabellaGrandezzeFisiche()

        ' CodGF holds display names and NomeGF holds short codes, paired by index. The loop writes
        ' NomeGF into CodiceGF and CodGF into NomeGF.
        Dim CodGF() As String = {"Portata Volumetrica", _
                                  "Portata Massica", _
                                  "Potenza", _
                                  "Volume specifico"}

        Dim NomeGF() As String = {"PoVo", _
                                  "PoMa", _
                                  "Pote",
                                  "VoSp"}

        For i As Integer = 0 To CodGF.Count - 1

            Dim UnRigaGF As DataRow = VbCreaTabelle.TabGrandezzeFisiche.NewRow()

            With UnRigaGF

                .Item("CodiceGF") = NomeGF(i)
                .Item("NomeGF") = CodGF(i)

            End With

            VbCreaTabelle.TabGrandezzeFisiche.Rows.Add(UnRigaGF)

        Next

        ' NomeUM, CodUM, FTrasf and CodGFM are parallel, and index nu describes one unit. Only
        ' PoMa and PoVo are referenced, so Pote and VoSp receive no unit rows here.
        Dim NomeUM() As String = {"kgs", _
                                 "kgh", _
                                 "mcs", _
                                 "lis", _
                                 "lim", _
                                 "lih", _
                                 "mch", _
                                 "cmcs"}

        Dim CodUM() As String = {"kg/s", _
                                 "kg/h", _
                                 "m³/s", _
                                 "l/s", _
                                 "l/min", _
                                 "l/h", _
                                 "m³/h", _
                                 "cm³/s"}

        ' Each factor multiplies a value in its unit to give base units. Example: 120 l/min times
        ' 1/(60*1000) gives 0.002 m³/s, and 7200 kg/h times 1/3600 gives 2 kg/s. The array is
        ' declared As String, so each Double result becomes text when the array is built, and that
        ' text is what CostanteTrasformazione receives.
        Dim FTrasf() As String = {1, _
                                  1 / 3600, _
                                  1, _
                                  1 / 1000, _
                                  1 / (60 * 1000), _
                                  1 / (60 * 60 * 1000), _
                                  1 / (3600), _
                                  1 / (1000000)}

        Dim CodGFM() As String = {"PoMa", _
                                "PoMa", _
                                "PoVo", _
                                "PoVo", _
                                "PoVo", _
                                "PoVo", _
                                "PoVo", _
                                "PoVo"}

        ' The bound comes from CodUM, and all four unit arrays hold eight entries.
        For nu As Integer = 0 To CodUM.Count - 1

            Dim UnRigaUM As DataRow = VbCreaTabelle.TabUnitaMisura.NewRow()

            With UnRigaUM
                .Item("CodiceUM") = NomeUM(nu)
                .Item("CodiceGF") = CodGFM(nu)
                .Item("NomeUM") = CodUM(nu)
                .Item("CostanteTrasformazione") = FTrasf(nu)
            End With

            VbCreaTabelle.TabUnitaMisura.Rows.Add(UnRigaUM)

        Next

    End Sub

    ''' <summary>
    ''' Creates the building category table and loads 17 categories from three parallel arrays: an
    ''' internal code, a category label and a full description. The creation call is inside the Try,
    ''' so a failure there or while adding rows is reported through MostraErrore. The routine then
    ''' returns normally, possibly with only some of the rows loaded.
    ''' </summary>
    Friend Sub CaricaDatiCategoriaEdifici()
        Try

            VbCreaTabelle.CreaTabellaCategoriaEdifici()

            ' Internal codes step by 10 for each main category and by 1 for its subcategories. For
            ' example, E040 stands for E0.4, and E041 to E043 stand for E0.4(1) to E0.4(3). From
            ' the fifth main category on, labels carry a double zero (E00.5) while the internal
            ' code stays E050.
            Dim CodiceEdif As String() = {"E010", _
                                            "E011", _
                                            "E012", _
                                            "E013", _
                                            "E020", _
                                            "E030", _
                                            "E040", _
                                            "E041", _
                                            "E042", _
                                            "E043", _
                                            "E050", _
                                            "E060", _
                                            "E061", _
                                            "E062", _
                                            "E063", _
                                            "E070", _
                                            "E080"}

            Dim CodiceCategoria As String() = {"E0.1", _
                                                "E0.1(1)", _
                                                "E0.1(2)", _
                                                "E0.1(3)", _
                                                "E0.2", _
                                                "E0.3", _
                                                "E0.4", _
                                                "E0.4(1)", _
                                                "E0.4(2)", _
                                                "E0.4(3)", _
                                                "E00.5", _
                                                "E00.6", _
                                                "E00.6(1)", _
                                                "E00.6(2)", _
                                                "E00.6(3)", _
                                                "E00.7", _
                                                "E00.8"}

            Dim DescrizioneCategoria As String() = {"E0.1 Edifici adibiti a residenza e assimilabili", _
                                                     "E0.1(1) Edifici adibiti a residenza e assimilabili:    abitazioni  adibite  a  residenza  con  carattere continuativo, quali abitazioni civili e rurali, collegi, conventi,case di pena, caserme", _
                                                     "E0.1(2) Edifici adibiti a residenza e assimilabili:    abitazioni adibite a residenza con occupazione saltuaria, quali case per vacanze, fine settimana e simili", _
                                                         "E0.1(3) Edifici adibiti a residenza e assimilabili:    adifici adibiti ad albergo, pensione ed attività similari", _
                                                         "E0.2 Edifici adibiti a uffici e assimilabili: pubblici o privati, indipendenti o contigui a costruzioni adibite anche ad attività industriali o artigianali, purchè siano da  tali  costruzioni scorporabili agli effetti dell'isolamento termico", _
                                                         "E0.3 Edifici adibiti a ospedali, cliniche o case di cura e assimilabili ivi compresi quelli adibiti a ricovero o cura di minori o anziani nonché le strutture protette per l'assistenza ed il recupero dei tossico-dipendenti e di altri soggetti affidati a servizi sociali pubblici", _
                                                         "E0.4 Edifici adibiti ad attività ricreative, associative o di culto e assimilabili", _
                                                         "E0.4(1) Edifici adibiti ad attività ricreative, associative o di culto e assimilabili:    quali cinema e teatri, sale di riunione per congressi", _
                                                         "E0.4(2) Edifici adibiti ad attività ricreative, associative o di culto e assimilabili:    quali mostre, musei e biblioteche, luoghi di culto", _
                                                         "E0.4(3) Edifici adibiti ad attività ricreative, associative o di culto e assimilabili:    quali bar, ristoranti, sale da ballo", _
                                                         "E00.5 Edifici adibiti ad attivita' commerciali e assimilabili:  quali negozi, magazzini di vendita all'ingrosso o al  minuto, supermercati, esposizioni", _
                                                         "E00.6 Edifici adibiti ad attivita' sportive:", _
                                                         "E00.6(1) Edifici adibiti ad attivita' sportive:   piscine, saune e assimilabili;", _
                                                         "E00.6(2) Edifici adibiti ad attivita' sportive:   palestre e assimilabili", _
                                                         "E00.6(3) Edifici adibiti ad attivita' sportive:  servizi di supporto alle attivita' sportive", _
                                                         "E00.7 Edifici adibiti ad attivita' scolastiche a tutti i livelli e assimilabili", _
                                                         "E00.8 Edifici adibiti ad attivita' industriali ed artigianali e assimilabili"}

            ' The bound comes from CodiceCategoria. All three arrays hold 17 entries, so index i
            ' addresses one category in each.
            For i As Integer = 0 To CodiceCategoria.Count - 1
                Dim UnaRiga As DataRow = TabCategoriaEdifici.NewRow()
                With UnaRiga
                    .Item("Codice") = CodiceEdif(i)
                    .Item("CodiceCategoria") = CodiceCategoria(i)
                    .Item("DescrizioneCategoria") = DescrizioneCategoria(i)
                End With
                TabCategoriaEdifici.Rows.Add(UnaRiga)
            Next

        Catch ex As Exception

            MostraErrore(ex, "Crea Tabella Categoria Edifici", "CreaTabelle")
        End Try

    End Sub

End Module
