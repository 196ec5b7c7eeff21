Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrasformazioneCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrasformazioneCorRow)
        
        Private columnPosizione As Global.System.Data.DataColumn
        
        Private columnCodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceTipoTrasformazione As Global.System.Data.DataColumn
        
        Private columnCodiceLavoro As Global.System.Data.DataColumn
        
        Private columnTracciaBreve As Global.System.Data.DataColumn
        
        Private columnCodTrasf_TracciaBreve As Global.System.Data.DataColumn
        
        Private columnCodicePuntoIn As Global.System.Data.DataColumn
        
        Private columnCodicePuntoFin As Global.System.Data.DataColumn
        
        Private columnCodicePunto3 As Global.System.Data.DataColumn
        
        Private columnDisegnaLinea As Global.System.Data.DataColumn
        
        Private columnTipoLinea As Global.System.Data.DataColumn
        
        Private columnColoreLinea As Global.System.Data.DataColumn
        
        Private columnSpessoreLinea As Global.System.Data.DataColumn
        
        Private columnCk_TrasformazioneComplessa As Global.System.Data.DataColumn
        
        Private columnCk_TrasformazioneCollegata As Global.System.Data.DataColumn
        
        Private columnAbakCK_TrasformazioneCorrente As Global.System.Data.DataColumn
        
        Private columnAbakCk_PortateInPercentuale As Global.System.Data.DataColumn
        
        Private columnPortata As Global.System.Data.DataColumn
        
        Private columnCodiceUnitaMisura As Global.System.Data.DataColumn
        
        Private columnPotenzaLatente As Global.System.Data.DataColumn
        
        Private columnPotenzaSensibile As Global.System.Data.DataColumn
        
        Private columnPotenzaTotale As Global.System.Data.DataColumn
        
        Private columnFattorediCarico As Global.System.Data.DataColumn
        
        Private columnPotSens As Global.System.Data.DataColumn
        
        Private columnPotLat As Global.System.Data.DataColumn
        
        Private columnPotTot As Global.System.Data.DataColumn
        
        Private columnFatTer As Global.System.Data.DataColumn
        
        Private columnPortMassica As Global.System.Data.DataColumn
        
        Private columnD_T As Global.System.Data.DataColumn
        
        Private columnD_h As Global.System.Data.DataColumn
        
        Private columnd_x As Global.System.Data.DataColumn
        
        Private columnQ_s As Global.System.Data.DataColumn
        
        Private columnQ_x As Global.System.Data.DataColumn
        
        Private columnQ_m As Global.System.Data.DataColumn
        
        Private columnQ_v As Global.System.Data.DataColumn
        
        Private columnQ_mkgh As Global.System.Data.DataColumn
        
        Private columnQ_vm3h As Global.System.Data.DataColumn
        
        Private columnFatByPass As Global.System.Data.DataColumn
        
        Private columnS_fratto_T As Global.System.Data.DataColumn
        
        Private columndh_fratto_dx As Global.System.Data.DataColumn
        
        Private columnFatByPass100 As Global.System.Data.DataColumn
        
        Private columnd_x1000 As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_H As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_X As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_Qm As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_Q_mkgh As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_Q_vm3h As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_H As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_X As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_Qm As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_Q_mkgh As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_Q_vm3h As Global.System.Data.DataColumn
        
        Private columnC_Punto3_H As Global.System.Data.DataColumn
        
        Private columnC_Punto3_X As Global.System.Data.DataColumn
        
        Private columnC_Punto3_Qm As Global.System.Data.DataColumn
        
        Private columnC_Punto3_Q_mkgh As Global.System.Data.DataColumn
        
        Private columnC_Punto3_Q_vm3h As Global.System.Data.DataColumn
        
        Private columnC_PuntoIn_Etich As Global.System.Data.DataColumn
        
        Private columnC_PuntoFin_Etich As Global.System.Data.DataColumn
        
        Private columnC_Punto3_Etich As Global.System.Data.DataColumn
        
        Private columnCk_PortateInPercentuale As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TrasformazioneCorRowChanging As TrasformazioneCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TrasformazioneCorRowChanged As TrasformazioneCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TrasformazioneCorRowDeleting As TrasformazioneCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event TrasformazioneCorRowDeleted As TrasformazioneCorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddTrasformazioneCorRow(ByVal row As TrasformazioneCorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTrasformazioneCorRow( _
                    ByVal Posizione As Short,  _
                    ByVal CodiceTrasformazione As String,  _
                    ByVal CodiceTipoTrasformazione As String,  _
                    ByVal CodiceLavoro As String,  _
                    ByVal TracciaBreve As String,  _
                    ByVal CodTrasf_TracciaBreve As String,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_IN As PuntiTrattamentoCorRow,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN As PuntiTrattamentoCorRow,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_3 As PuntiTrattamentoCorRow,  _
                    ByVal DisegnaLinea As Boolean,  _
                    ByVal TipoLinea As Short,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal SpessoreLinea As Short,  _
                    ByVal Ck_TrasformazioneComplessa As Boolean,  _
                    ByVal Ck_TrasformazioneCollegata As Boolean,  _
                    ByVal AbakCK_TrasformazioneCorrente As Boolean,  _
                    ByVal AbakCk_PortateInPercentuale As Boolean,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal PotenzaLatente As Single,  _
                    ByVal PotenzaSensibile As Single,  _
                    ByVal PotenzaTotale As Single,  _
                    ByVal FattorediCarico As Single,  _
                    ByVal PotSens As Single,  _
                    ByVal PotLat As Single,  _
                    ByVal PotTot As Single,  _
                    ByVal FatTer As Single,  _
                    ByVal PortMassica As Single,  _
                    ByVal D_T As Single,  _
                    ByVal D_h As Single,  _
                    ByVal d_x As Single,  _
                    ByVal Q_s As String,  _
                    ByVal Q_x As String,  _
                    ByVal Q_m As Single,  _
                    ByVal Q_v As Single,  _
                    ByVal Q_mkgh As Single,  _
                    ByVal Q_vm3h As Single,  _
                    ByVal FatByPass As Single,  _
                    ByVal S_fratto_T As String,  _
                    ByVal dh_fratto_dx As String,  _
                    ByVal FatByPass100 As Single,  _
                    ByVal d_x1000 As Single,  _
                    ByVal C_PuntoIn_H As Single,  _
                    ByVal C_PuntoIn_X As Single,  _
                    ByVal C_PuntoIn_Qm As Single,  _
                    ByVal C_PuntoIn_Q_mkgh As Single,  _
                    ByVal C_PuntoIn_Q_vm3h As Single,  _
                    ByVal C_PuntoFin_H As Single,  _
                    ByVal C_PuntoFin_X As Single,  _
                    ByVal C_PuntoFin_Qm As Single,  _
                    ByVal C_PuntoFin_Q_mkgh As Single,  _
                    ByVal C_PuntoFin_Q_vm3h As Single,  _
                    ByVal C_Punto3_H As Single,  _
                    ByVal C_Punto3_X As Single,  _
                    ByVal C_Punto3_Qm As Single,  _
                    ByVal C_Punto3_Q_mkgh As Single,  _
                    ByVal C_Punto3_Q_vm3h As Single,  _
                    ByVal C_PuntoIn_Etich As String,  _
                    ByVal C_PuntoFin_Etich As String,  _
                    ByVal C_Punto3_Etich As String) As TrasformazioneCorRow
            Dim rowTrasformazioneCorRow As TrasformazioneCorRow = CType(Me.NewRow,TrasformazioneCorRow)
            Dim columnValuesArray() As Object = New Object() {Posizione, CodiceTrasformazione, CodiceTipoTrasformazione, CodiceLavoro, TracciaBreve, CodTrasf_TracciaBreve, Nothing, Nothing, Nothing, DisegnaLinea, TipoLinea, ColoreLinea, SpessoreLinea, Ck_TrasformazioneComplessa, Ck_TrasformazioneCollegata, AbakCK_TrasformazioneCorrente, AbakCk_PortateInPercentuale, Portata, CodiceUnitaMisura, PotenzaLatente, PotenzaSensibile, PotenzaTotale, FattorediCarico, PotSens, PotLat, PotTot, FatTer, PortMassica, D_T, D_h, d_x, Q_s, Q_x, Q_m, Q_v, Q_mkgh, Q_vm3h, FatByPass, S_fratto_T, dh_fratto_dx, FatByPass100, d_x1000, C_PuntoIn_H, C_PuntoIn_X, C_PuntoIn_Qm, C_PuntoIn_Q_mkgh, C_PuntoIn_Q_vm3h, C_PuntoFin_H, C_PuntoFin_X, C_PuntoFin_Qm, C_PuntoFin_Q_mkgh, C_PuntoFin_Q_vm3h, C_Punto3_H, C_Punto3_X, C_Punto3_Qm, C_Punto3_Q_mkgh, C_Punto3_Q_vm3h, C_PuntoIn_Etich, C_PuntoFin_Etich, C_Punto3_Etich}
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_IN) Is Nothing) Then
                columnValuesArray(6) = parentPuntiTrattamentoCorRowByRel_CodicePunto_IN(0)
            End If
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN) Is Nothing) Then
                columnValuesArray(7) = parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN(0)
            End If
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_3) Is Nothing) Then
                columnValuesArray(8) = parentPuntiTrattamentoCorRowByRel_CodicePunto_3(0)
            End If
            rowTrasformazioneCorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTrasformazioneCorRow)
            Return rowTrasformazioneCorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddTrasformazioneCorRow( _
                    ByVal Posizione As Short,  _
                    ByVal CodiceTrasformazione As String,  _
                    ByVal CodiceTipoTrasformazione As String,  _
                    ByVal CodiceLavoro As String,  _
                    ByVal TracciaBreve As String,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_IN As PuntiTrattamentoCorRow,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN As PuntiTrattamentoCorRow,  _
                    ByVal parentPuntiTrattamentoCorRowByRel_CodicePunto_3 As PuntiTrattamentoCorRow,  _
                    ByVal DisegnaLinea As Boolean,  _
                    ByVal TipoLinea As Short,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal SpessoreLinea As Short,  _
                    ByVal Ck_TrasformazioneComplessa As Boolean,  _
                    ByVal Ck_TrasformazioneCollegata As Boolean,  _
                    ByVal AbakCK_TrasformazioneCorrente As Boolean,  _
                    ByVal AbakCk_PortateInPercentuale As Boolean,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal PotenzaLatente As Single,  _
                    ByVal PotenzaSensibile As Single,  _
                    ByVal PotenzaTotale As Single,  _
                    ByVal FattorediCarico As Single,  _
                    ByVal PotSens As Single,  _
                    ByVal PotLat As Single,  _
                    ByVal PotTot As Single,  _
                    ByVal FatTer As Single,  _
                    ByVal PortMassica As Single,  _
                    ByVal D_T As Single,  _
                    ByVal D_h As Single,  _
                    ByVal d_x As Single,  _
                    ByVal Q_s As String,  _
                    ByVal Q_x As String,  _
                    ByVal Q_m As Single,  _
                    ByVal Q_v As Single,  _
                    ByVal FatByPass As Single,  _
                    ByVal S_fratto_T As String,  _
                    ByVal dh_fratto_dx As String) As TrasformazioneCorRow
            Dim rowTrasformazioneCorRow As TrasformazioneCorRow = CType(Me.NewRow,TrasformazioneCorRow)
            Dim columnValuesArray() As Object = New Object() {Posizione, CodiceTrasformazione, CodiceTipoTrasformazione, CodiceLavoro, TracciaBreve, Nothing, Nothing, Nothing, Nothing, DisegnaLinea, TipoLinea, ColoreLinea, SpessoreLinea, Ck_TrasformazioneComplessa, Ck_TrasformazioneCollegata, AbakCK_TrasformazioneCorrente, AbakCk_PortateInPercentuale, Portata, CodiceUnitaMisura, PotenzaLatente, PotenzaSensibile, PotenzaTotale, FattorediCarico, PotSens, PotLat, PotTot, FatTer, PortMassica, D_T, D_h, d_x, Q_s, Q_x, Q_m, Q_v, Nothing, Nothing, FatByPass, S_fratto_T, dh_fratto_dx, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_IN) Is Nothing) Then
                columnValuesArray(6) = parentPuntiTrattamentoCorRowByRel_CodicePunto_IN(0)
            End If
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN) Is Nothing) Then
                columnValuesArray(7) = parentPuntiTrattamentoCorRowByRel_CodicePunto_FIN(0)
            End If
            If (Not (parentPuntiTrattamentoCorRowByRel_CodicePunto_3) Is Nothing) Then
                columnValuesArray(8) = parentPuntiTrattamentoCorRowByRel_CodicePunto_3(0)
            End If
            rowTrasformazioneCorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTrasformazioneCorRow)
            Return rowTrasformazioneCorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByCodiceTrasformazione(ByVal CodiceTrasformazione As String) As TrasformazioneCorRow
            Return CType(Me.Rows.Find(New Object() {CodiceTrasformazione}),TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TrasformazioneCorDataTable = CType(MyBase.Clone,TrasformazioneCorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TrasformazioneCorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPosizione = MyBase.Columns("Posizione")
            Me.columnCodiceTrasformazione = MyBase.Columns("CodiceTrasformazione")
            Me.columnCodiceTipoTrasformazione = MyBase.Columns("CodiceTipoTrasformazione")
            Me.columnCodiceLavoro = MyBase.Columns("CodiceLavoro")
            Me.columnTracciaBreve = MyBase.Columns("TracciaBreve")
            Me.columnCodTrasf_TracciaBreve = MyBase.Columns("CodTrasf_TracciaBreve")
            Me.columnCodicePuntoIn = MyBase.Columns("CodicePuntoIn")
            Me.columnCodicePuntoFin = MyBase.Columns("CodicePuntoFin")
            Me.columnCodicePunto3 = MyBase.Columns("CodicePunto3")
            Me.columnDisegnaLinea = MyBase.Columns("DisegnaLinea")
            Me.columnTipoLinea = MyBase.Columns("TipoLinea")
            Me.columnColoreLinea = MyBase.Columns("ColoreLinea")
            Me.columnSpessoreLinea = MyBase.Columns("SpessoreLinea")
            Me.columnCk_TrasformazioneComplessa = MyBase.Columns("Ck_TrasformazioneComplessa")
            Me.columnCk_TrasformazioneCollegata = MyBase.Columns("Ck_TrasformazioneCollegata")
            Me.columnAbakCK_TrasformazioneCorrente = MyBase.Columns("AbakCK_TrasformazioneCorrente")
            Me.columnAbakCk_PortateInPercentuale = MyBase.Columns("AbakCk_PortateInPercentuale")
            Me.columnPortata = MyBase.Columns("Portata")
            Me.columnCodiceUnitaMisura = MyBase.Columns("CodiceUnitaMisura")
            Me.columnPotenzaLatente = MyBase.Columns("PotenzaLatente")
            Me.columnPotenzaSensibile = MyBase.Columns("PotenzaSensibile")
            Me.columnPotenzaTotale = MyBase.Columns("PotenzaTotale")
            Me.columnFattorediCarico = MyBase.Columns("FattorediCarico")
            Me.columnPotSens = MyBase.Columns("PotSens")
            Me.columnPotLat = MyBase.Columns("PotLat")
            Me.columnPotTot = MyBase.Columns("PotTot")
            Me.columnFatTer = MyBase.Columns("FatTer")
            Me.columnPortMassica = MyBase.Columns("PortMassica")
            Me.columnD_T = MyBase.Columns("D_T")
            Me.columnD_h = MyBase.Columns("D_h")
            Me.columnd_x = MyBase.Columns("d_x")
            Me.columnQ_s = MyBase.Columns("Q_s")
            Me.columnQ_x = MyBase.Columns("Q_x")
            Me.columnQ_m = MyBase.Columns("Q_m")
            Me.columnQ_v = MyBase.Columns("Q_v")
            Me.columnQ_mkgh = MyBase.Columns("Q_mkgh")
            Me.columnQ_vm3h = MyBase.Columns("Q_vm3h")
            Me.columnFatByPass = MyBase.Columns("FatByPass")
            Me.columnS_fratto_T = MyBase.Columns("S_fratto_T")
            Me.columndh_fratto_dx = MyBase.Columns("dh_fratto_dx")
            Me.columnFatByPass100 = MyBase.Columns("FatByPass100")
            Me.columnd_x1000 = MyBase.Columns("d_x1000")
            Me.columnC_PuntoIn_H = MyBase.Columns("C_PuntoIn_H")
            Me.columnC_PuntoIn_X = MyBase.Columns("C_PuntoIn_X")
            Me.columnC_PuntoIn_Qm = MyBase.Columns("C_PuntoIn_Qm")
            Me.columnC_PuntoIn_Q_mkgh = MyBase.Columns("C_PuntoIn_Q_mkgh")
            Me.columnC_PuntoIn_Q_vm3h = MyBase.Columns("C_PuntoIn_Q_vm3h")
            Me.columnC_PuntoFin_H = MyBase.Columns("C_PuntoFin_H")
            Me.columnC_PuntoFin_X = MyBase.Columns("C_PuntoFin_X")
            Me.columnC_PuntoFin_Qm = MyBase.Columns("C_PuntoFin_Qm")
            Me.columnC_PuntoFin_Q_mkgh = MyBase.Columns("C_PuntoFin_Q_mkgh")
            Me.columnC_PuntoFin_Q_vm3h = MyBase.Columns("C_PuntoFin_Q_vm3h")
            Me.columnC_Punto3_H = MyBase.Columns("C_Punto3_H")
            Me.columnC_Punto3_X = MyBase.Columns("C_Punto3_X")
            Me.columnC_Punto3_Qm = MyBase.Columns("C_Punto3_Qm")
            Me.columnC_Punto3_Q_mkgh = MyBase.Columns("C_Punto3_Q_mkgh")
            Me.columnC_Punto3_Q_vm3h = MyBase.Columns("C_Punto3_Q_vm3h")
            Me.columnC_PuntoIn_Etich = MyBase.Columns("C_PuntoIn_Etich")
            Me.columnC_PuntoFin_Etich = MyBase.Columns("C_PuntoFin_Etich")
            Me.columnC_Punto3_Etich = MyBase.Columns("C_Punto3_Etich")
            Me.columnCk_PortateInPercentuale = MyBase.Columns("Ck_PortateInPercentuale")
        End Sub
        
    End Class
    
End Class
