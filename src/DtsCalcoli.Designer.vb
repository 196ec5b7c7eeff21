Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrasformazioneCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrasformazioneCorRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPosizione = New Global.System.Data.DataColumn("Posizione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPosizione)
            Me.columnCodiceTrasformazione = New Global.System.Data.DataColumn("CodiceTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTrasformazione)
            Me.columnCodiceTipoTrasformazione = New Global.System.Data.DataColumn("CodiceTipoTrasformazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceTipoTrasformazione)
            Me.columnCodiceLavoro = New Global.System.Data.DataColumn("CodiceLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceLavoro)
            Me.columnTracciaBreve = New Global.System.Data.DataColumn("TracciaBreve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTracciaBreve)
            Me.columnCodTrasf_TracciaBreve = New Global.System.Data.DataColumn("CodTrasf_TracciaBreve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTrasf_TracciaBreve)
            Me.columnCodicePuntoIn = New Global.System.Data.DataColumn("CodicePuntoIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoIn)
            Me.columnCodicePuntoFin = New Global.System.Data.DataColumn("CodicePuntoFin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePuntoFin)
            Me.columnCodicePunto3 = New Global.System.Data.DataColumn("CodicePunto3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodicePunto3)
            Me.columnDisegnaLinea = New Global.System.Data.DataColumn("DisegnaLinea", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisegnaLinea)
            Me.columnTipoLinea = New Global.System.Data.DataColumn("TipoLinea", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoLinea)
            Me.columnColoreLinea = New Global.System.Data.DataColumn("ColoreLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreLinea)
            Me.columnSpessoreLinea = New Global.System.Data.DataColumn("SpessoreLinea", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpessoreLinea)
            Me.columnCk_TrasformazioneComplessa = New Global.System.Data.DataColumn("Ck_TrasformazioneComplessa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCk_TrasformazioneComplessa)
            Me.columnCk_TrasformazioneCollegata = New Global.System.Data.DataColumn("Ck_TrasformazioneCollegata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCk_TrasformazioneCollegata)
            Me.columnAbakCK_TrasformazioneCorrente = New Global.System.Data.DataColumn("AbakCK_TrasformazioneCorrente", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbakCK_TrasformazioneCorrente)
            Me.columnAbakCk_PortateInPercentuale = New Global.System.Data.DataColumn("AbakCk_PortateInPercentuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbakCk_PortateInPercentuale)
            Me.columnPortata = New Global.System.Data.DataColumn("Portata", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortata)
            Me.columnCodiceUnitaMisura = New Global.System.Data.DataColumn("CodiceUnitaMisura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceUnitaMisura)
            Me.columnPotenzaLatente = New Global.System.Data.DataColumn("PotenzaLatente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaLatente)
            Me.columnPotenzaSensibile = New Global.System.Data.DataColumn("PotenzaSensibile", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaSensibile)
            Me.columnPotenzaTotale = New Global.System.Data.DataColumn("PotenzaTotale", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotenzaTotale)
            Me.columnFattorediCarico = New Global.System.Data.DataColumn("FattorediCarico", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFattorediCarico)
            Me.columnPotSens = New Global.System.Data.DataColumn("PotSens", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotSens)
            Me.columnPotLat = New Global.System.Data.DataColumn("PotLat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotLat)
            Me.columnPotTot = New Global.System.Data.DataColumn("PotTot", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPotTot)
            Me.columnFatTer = New Global.System.Data.DataColumn("FatTer", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatTer)
            Me.columnPortMassica = New Global.System.Data.DataColumn("PortMassica", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortMassica)
            Me.columnD_T = New Global.System.Data.DataColumn("D_T", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_T)
            Me.columnD_h = New Global.System.Data.DataColumn("D_h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_h)
            Me.columnd_x = New Global.System.Data.DataColumn("d_x", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd_x)
            Me.columnQ_s = New Global.System.Data.DataColumn("Q_s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_s)
            Me.columnQ_x = New Global.System.Data.DataColumn("Q_x", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_x)
            Me.columnQ_m = New Global.System.Data.DataColumn("Q_m", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_m)
            Me.columnQ_v = New Global.System.Data.DataColumn("Q_v", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_v)
            Me.columnQ_mkgh = New Global.System.Data.DataColumn("Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_mkgh)
            Me.columnQ_vm3h = New Global.System.Data.DataColumn("Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_vm3h)
            Me.columnFatByPass = New Global.System.Data.DataColumn("FatByPass", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass)
            Me.columnS_fratto_T = New Global.System.Data.DataColumn("S_fratto_T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_fratto_T)
            Me.columndh_fratto_dx = New Global.System.Data.DataColumn("dh_fratto_dx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndh_fratto_dx)
            Me.columnFatByPass100 = New Global.System.Data.DataColumn("FatByPass100", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass100)
            Me.columnd_x1000 = New Global.System.Data.DataColumn("d_x1000", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd_x1000)
            Me.columnC_PuntoIn_H = New Global.System.Data.DataColumn("C_PuntoIn_H", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_H)
            Me.columnC_PuntoIn_X = New Global.System.Data.DataColumn("C_PuntoIn_X", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_X)
            Me.columnC_PuntoIn_Qm = New Global.System.Data.DataColumn("C_PuntoIn_Qm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_Qm)
            Me.columnC_PuntoIn_Q_mkgh = New Global.System.Data.DataColumn("C_PuntoIn_Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_Q_mkgh)
            Me.columnC_PuntoIn_Q_vm3h = New Global.System.Data.DataColumn("C_PuntoIn_Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_Q_vm3h)
            Me.columnC_PuntoFin_H = New Global.System.Data.DataColumn("C_PuntoFin_H", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_H)
            Me.columnC_PuntoFin_X = New Global.System.Data.DataColumn("C_PuntoFin_X", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_X)
            Me.columnC_PuntoFin_Qm = New Global.System.Data.DataColumn("C_PuntoFin_Qm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_Qm)
            Me.columnC_PuntoFin_Q_mkgh = New Global.System.Data.DataColumn("C_PuntoFin_Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_Q_mkgh)
            Me.columnC_PuntoFin_Q_vm3h = New Global.System.Data.DataColumn("C_PuntoFin_Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_Q_vm3h)
            Me.columnC_Punto3_H = New Global.System.Data.DataColumn("C_Punto3_H", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_H)
            Me.columnC_Punto3_X = New Global.System.Data.DataColumn("C_Punto3_X", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_X)
            Me.columnC_Punto3_Qm = New Global.System.Data.DataColumn("C_Punto3_Qm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_Qm)
            Me.columnC_Punto3_Q_mkgh = New Global.System.Data.DataColumn("C_Punto3_Q_mkgh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_Q_mkgh)
            Me.columnC_Punto3_Q_vm3h = New Global.System.Data.DataColumn("C_Punto3_Q_vm3h", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_Q_vm3h)
            Me.columnC_PuntoIn_Etich = New Global.System.Data.DataColumn("C_PuntoIn_Etich", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoIn_Etich)
            Me.columnC_PuntoFin_Etich = New Global.System.Data.DataColumn("C_PuntoFin_Etich", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PuntoFin_Etich)
            Me.columnC_Punto3_Etich = New Global.System.Data.DataColumn("C_Punto3_Etich", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Punto3_Etich)
            Me.columnCk_PortateInPercentuale = New Global.System.Data.DataColumn("Ck_PortateInPercentuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCk_PortateInPercentuale)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceTrasformazione}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnPosizione}, false))
            Me.columnPosizione.AllowDBNull = false
            Me.columnPosizione.Unique = true
            Me.columnPosizione.DefaultValue = CType(0,Short)
            Me.columnCodiceTrasformazione.AllowDBNull = false
            Me.columnCodiceTrasformazione.Unique = true
            Me.columnCodiceTrasformazione.Caption = "Codice Trasformazione"
            Me.columnCodiceTrasformazione.MaxLength = 6
            Me.columnCodiceTipoTrasformazione.AllowDBNull = false
            Me.columnCodiceTipoTrasformazione.Caption = "Codice Tipo Trasformazione"
            Me.columnCodiceTipoTrasformazione.MaxLength = 4
            Me.columnCodiceLavoro.MaxLength = 8
            Me.columnTracciaBreve.MaxLength = 50
            Me.columnCodTrasf_TracciaBreve.ReadOnly = true
            Me.columnCodicePuntoIn.AllowDBNull = false
            Me.columnCodicePuntoIn.Caption = "Codice Punto Inizio"
            Me.columnCodicePuntoIn.MaxLength = 4
            Me.columnCodicePuntoFin.AllowDBNull = false
            Me.columnCodicePuntoFin.Caption = "Codice Punto Fine"
            Me.columnCodicePuntoFin.MaxLength = 4
            Me.columnCodicePunto3.AllowDBNull = false
            Me.columnCodicePunto3.MaxLength = 4
            Me.columnDisegnaLinea.Caption = "Disegna Linee"
            Me.columnDisegnaLinea.DefaultValue = false
            Me.columnTipoLinea.DefaultValue = CType(1,Short)
            Me.columnColoreLinea.DefaultValue = CType(-16776961,Integer)
            Me.columnCk_TrasformazioneComplessa.Caption = "Ck_TrasformazioneCollegata"
            Me.columnCk_TrasformazioneComplessa.DefaultValue = false
            Me.columnCk_TrasformazioneCollegata.DefaultValue = false
            Me.columnAbakCK_TrasformazioneCorrente.DefaultValue = true
            Me.columnAbakCk_PortateInPercentuale.DefaultValue = false
            Me.columnPotSens.Caption = "Potenza Sensibile"
            Me.columnPotLat.Caption = "Potenza Latente"
            Me.columnPotTot.Caption = "Potenza Totale"
            Me.columnFatTer.Caption = "Fattore Termico"
            Me.columnQ_m.Caption = "Portata Massica in kg/s"
            Me.columnQ_v.Caption = "Portata Volumetrica in m3/s"
            Me.columnQ_mkgh.ReadOnly = true
            Me.columnQ_mkgh.Caption = "Portata Massica"
            Me.columnQ_vm3h.ReadOnly = true
            Me.columnQ_vm3h.Caption = "Portata Volumetrica"
            Me.columnFatByPass.DefaultValue = CType(0,Single)
            Me.columnFatByPass100.ReadOnly = true
            Me.columnd_x1000.ReadOnly = true
            Me.columnC_PuntoIn_H.ReadOnly = true
            Me.columnC_PuntoIn_H.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoIn_X.ReadOnly = true
            Me.columnC_PuntoIn_X.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoIn_Qm.ReadOnly = true
            Me.columnC_PuntoIn_Qm.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoIn_Q_mkgh.ReadOnly = true
            Me.columnC_PuntoIn_Q_mkgh.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoIn_Q_vm3h.ReadOnly = true
            Me.columnC_PuntoIn_Q_vm3h.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoFin_H.ReadOnly = true
            Me.columnC_PuntoFin_X.ReadOnly = true
            Me.columnC_PuntoFin_Qm.ReadOnly = true
            Me.columnC_PuntoFin_Qm.Caption = "C_PuntoFinQm"
            Me.columnC_PuntoFin_Q_mkgh.ReadOnly = true
            Me.columnC_PuntoFin_Q_mkgh.Caption = "C_PuntoFin_H"
            Me.columnC_PuntoFin_Q_vm3h.ReadOnly = true
            Me.columnC_PuntoFin_Q_vm3h.Caption = "C_PuntoFin_H"
            Me.columnC_Punto3_H.ReadOnly = true
            Me.columnC_Punto3_H.Caption = "C_PuntoFin_H"
            Me.columnC_Punto3_X.ReadOnly = true
            Me.columnC_Punto3_Qm.ReadOnly = true
            Me.columnC_Punto3_Q_mkgh.ReadOnly = true
            Me.columnC_Punto3_Q_vm3h.ReadOnly = true
            Me.columnC_PuntoIn_Etich.ReadOnly = true
            Me.columnC_PuntoIn_Etich.Caption = "C_PuntoIn_Etichetta"
            Me.columnC_PuntoFin_Etich.ReadOnly = true
            Me.columnC_PuntoFin_Etich.Caption = "C_PuntoFin_Etichetta"
            Me.columnC_Punto3_Etich.ReadOnly = true
            Me.columnC_Punto3_Etich.Caption = "C_PuntoFin_Etichetta"
            Me.columnCk_PortateInPercentuale.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewTrasformazioneCorRow() As TrasformazioneCorRow
            Return CType(Me.NewRow,TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TrasformazioneCorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TrasformazioneCorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitExpressions()
            Me.CodTrasf_TracciaBreveColumn.Expression = "CodiceTrasformazione+TracciaBreve"
            Me.Q_mkghColumn.Expression = "Q_m*3600"
            Me.Q_vm3hColumn.Expression = "Q_v*3600"
            Me.FatByPass100Column.Expression = "FatByPass*100"
            Me.d_x1000Column.Expression = "d_x*1000"
            Me.C_PuntoIn_HColumn.Expression = "Parent(Rel_CodicePunto_IN).H"
            Me.C_PuntoIn_XColumn.Expression = "Parent(Rel_CodicePunto_IN).x"
            Me.C_PuntoIn_QmColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_m"
            Me.C_PuntoIn_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_mkgh"
            Me.C_PuntoIn_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_IN).Q_vm3h"
            Me.C_PuntoFin_HColumn.Expression = "Parent(Rel_CodicePunto_FIN).H"
            Me.C_PuntoFin_XColumn.Expression = "Parent(Rel_CodicePunto_FIN).X"
            Me.C_PuntoFin_QmColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_m"
            Me.C_PuntoFin_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_mkgh"
            Me.C_PuntoFin_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_FIN).Q_vm3h"
            Me.C_Punto3_HColumn.Expression = "Parent(Rel_CodicePunto_3).h"
            Me.C_Punto3_XColumn.Expression = "Parent(Rel_CodicePunto_3).x"
            Me.C_Punto3_QmColumn.Expression = "Parent(Rel_CodicePunto_3).Q_m"
            Me.C_Punto3_Q_mkghColumn.Expression = "Parent(Rel_CodicePunto_3).Q_mkgh"
            Me.C_Punto3_Q_vm3hColumn.Expression = "Parent(Rel_CodicePunto_3).Q_vm3h"
            Me.C_PuntoIn_EtichColumn.Expression = "Parent(Rel_CodicePunto_IN).EtichettaStampa"
            Me.C_PuntoFin_EtichColumn.Expression = "Parent(Rel_CodicePunto_FIN).EtichettaStampa"
            Me.C_Punto3_EtichColumn.Expression = "Parent(Rel_CodicePunto_3).EtichettaStampa"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TrasformazioneCorRowChanged(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TrasformazioneCorRowChanging(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TrasformazioneCorRowDeleted(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TrasformazioneCorRowDeleting(Me, New TrasformazioneCorRowChangeEvent(CType(e.Row,TrasformazioneCorRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveTrasformazioneCorRow(ByVal row As TrasformazioneCorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DtsCalcoli = New DtsCalcoli()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TrasformazioneCorDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PuntiTrattamentoCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of PuntiTrattamentoCorRow)
        
        Private columnCodicePunto As Global.System.Data.DataColumn
        
        Private columnCodiceLavoro As Global.System.Data.DataColumn
        
        Private columnCodiceTrasformazione As Global.System.Data.DataColumn
        
        Private columnBloccato As Global.System.Data.DataColumn
        
        Private columnCodicePuntoCollegato As Global.System.Data.DataColumn
        
        Private columnParametroCollegato As Global.System.Data.DataColumn
        
        Private columnEtichettaPuntoCollegato As Global.System.Data.DataColumn
        
        Private columnEtichetta As Global.System.Data.DataColumn
        
        Private columnEtichettaStampa As Global.System.Data.DataColumn
        
        Private columnEtichettaPredefinita As Global.System.Data.DataColumn
        
        Private columnDisegnaPunto As Global.System.Data.DataColumn
        
        Private columnCalcoloEffettuato As Global.System.Data.DataColumn
        
        Private columnTipoLinea As Global.System.Data.DataColumn
        
        Private columnColoreLinea As Global.System.Data.DataColumn
        
        Private columnDisegnaLineePunto As Global.System.Data.DataColumn
        
        Private columnScriveValoriPunto As Global.System.Data.DataColumn
        
        Private columnPuntoLimiteSaturazione As Global.System.Data.DataColumn
        
        Private columnQuota As Global.System.Data.DataColumn
        
        Private columnTemperatura As Global.System.Data.DataColumn
        
        Private columnUmiditaRelativa As Global.System.Data.DataColumn
        
        Private columnTitolo As Global.System.Data.DataColumn
        
        Private columnEntalpia As Global.System.Data.DataColumn
        
        Private columnTemperaturaBU As Global.System.Data.DataColumn
        
        Private columnPortata As Global.System.Data.DataColumn
        
        Private columnPortataInPercentuale As Global.System.Data.DataColumn
        
        Private columnCodiceUnitaMisura As Global.System.Data.DataColumn
        
        Private columnh As Global.System.Data.DataColumn
        
        Private columnx As Global.System.Data.DataColumn
        
        Private columnt_bs As Global.System.Data.DataColumn
        
        Private columnUR As Global.System.Data.DataColumn
        
        Private columnp_v As Global.System.Data.DataColumn
        
        Private columnp_vs As Global.System.Data.DataColumn
        
        Private columnv_s As Global.System.Data.DataColumn
        
        Private columnm_v As Global.System.Data.DataColumn
        
        Private columnt_ru As Global.System.Data.DataColumn
        
        Private columnt_BU As Global.System.Data.DataColumn
        
        Private columnt_sa As Global.System.Data.DataColumn
        
        Private columnQ_m As Global.System.Data.DataColumn
        
        Private columnQ_v As Global.System.Data.DataColumn
        
        Private columnH_TBU As Global.System.Data.DataColumn
        
        Private columnH_TRU As Global.System.Data.DataColumn
        
        Private columnUR100 As Global.System.Data.DataColumn
        
        Private columnx_1000 As Global.System.Data.DataColumn
        
        Private columnQ_mkgh As Global.System.Data.DataColumn
        
        Private columnQ_vm3h As Global.System.Data.DataColumn
        
        Private columnPresAtm As Global.System.Data.DataColumn
        
        Private columnp_vMPa As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowChanging As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowChanged As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowDeleting As PuntiTrattamentoCorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PuntiTrattamentoCorRowDeleted As PuntiTrattamentoCorRowChangeEventHandler
        
    End Class
    
End Class
