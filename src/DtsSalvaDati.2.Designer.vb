Option Strict Off
Option Explicit On

Partial Public Class DtsSalvaDati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrasformazioneCorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrasformazioneCorRow)
        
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
                    ByVal CodicePuntoIn As String,  _
                    ByVal CodicePuntoFin As String,  _
                    ByVal CodicePunto3 As String,  _
                    ByVal DisegnaLinea As Boolean,  _
                    ByVal TipoLinea As Short,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal SpessoreLinea As Short,  _
                    ByVal Ck_TrasformazioneCollegata As Boolean,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal PotenzaLatente As Single,  _
                    ByVal PotenzaSensibile As Single,  _
                    ByVal PotenzaTotale As Single,  _
                    ByVal FattorediCarico As Single,  _
                    ByVal D_T As String,  _
                    ByVal D_h As String,  _
                    ByVal d_x As String,  _
                    ByVal Q_s As String,  _
                    ByVal Q_x As String,  _
                    ByVal FatByPass As Single,  _
                    ByVal S_fratto_T As String,  _
                    ByVal dh_fratto_dx As String,  _
                    ByVal FatByPass100 As Single) As TrasformazioneCorRow
            Dim rowTrasformazioneCorRow As TrasformazioneCorRow = CType(Me.NewRow,TrasformazioneCorRow)
            Dim columnValuesArray() As Object = New Object() {Posizione, CodiceTrasformazione, CodiceTipoTrasformazione, CodiceLavoro, TracciaBreve, CodTrasf_TracciaBreve, CodicePuntoIn, CodicePuntoFin, CodicePunto3, DisegnaLinea, TipoLinea, ColoreLinea, SpessoreLinea, Ck_TrasformazioneCollegata, Portata, CodiceUnitaMisura, PotenzaLatente, PotenzaSensibile, PotenzaTotale, FattorediCarico, D_T, D_h, d_x, Q_s, Q_x, FatByPass, S_fratto_T, dh_fratto_dx, FatByPass100}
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
                    ByVal CodicePuntoIn As String,  _
                    ByVal CodicePuntoFin As String,  _
                    ByVal CodicePunto3 As String,  _
                    ByVal DisegnaLinea As Boolean,  _
                    ByVal TipoLinea As Short,  _
                    ByVal ColoreLinea As Integer,  _
                    ByVal SpessoreLinea As Short,  _
                    ByVal Ck_TrasformazioneCollegata As Boolean,  _
                    ByVal Portata As Single,  _
                    ByVal CodiceUnitaMisura As String,  _
                    ByVal PotenzaLatente As Single,  _
                    ByVal PotenzaSensibile As Single,  _
                    ByVal PotenzaTotale As Single,  _
                    ByVal FattorediCarico As Single,  _
                    ByVal D_T As String,  _
                    ByVal D_h As String,  _
                    ByVal d_x As String,  _
                    ByVal Q_s As String,  _
                    ByVal Q_x As String,  _
                    ByVal FatByPass As Single,  _
                    ByVal S_fratto_T As String,  _
                    ByVal dh_fratto_dx As String) As TrasformazioneCorRow
            Dim rowTrasformazioneCorRow As TrasformazioneCorRow = CType(Me.NewRow,TrasformazioneCorRow)
            Dim columnValuesArray() As Object = New Object() {Posizione, CodiceTrasformazione, CodiceTipoTrasformazione, CodiceLavoro, TracciaBreve, Nothing, CodicePuntoIn, CodicePuntoFin, CodicePunto3, DisegnaLinea, TipoLinea, ColoreLinea, SpessoreLinea, Ck_TrasformazioneCollegata, Portata, CodiceUnitaMisura, PotenzaLatente, PotenzaSensibile, PotenzaTotale, FattorediCarico, D_T, D_h, d_x, Q_s, Q_x, FatByPass, S_fratto_T, dh_fratto_dx, Nothing}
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
            Me.columnCk_TrasformazioneCollegata = MyBase.Columns("Ck_TrasformazioneCollegata")
            Me.columnPortata = MyBase.Columns("Portata")
            Me.columnCodiceUnitaMisura = MyBase.Columns("CodiceUnitaMisura")
            Me.columnPotenzaLatente = MyBase.Columns("PotenzaLatente")
            Me.columnPotenzaSensibile = MyBase.Columns("PotenzaSensibile")
            Me.columnPotenzaTotale = MyBase.Columns("PotenzaTotale")
            Me.columnFattorediCarico = MyBase.Columns("FattorediCarico")
            Me.columnD_T = MyBase.Columns("D_T")
            Me.columnD_h = MyBase.Columns("D_h")
            Me.columnd_x = MyBase.Columns("d_x")
            Me.columnQ_s = MyBase.Columns("Q_s")
            Me.columnQ_x = MyBase.Columns("Q_x")
            Me.columnFatByPass = MyBase.Columns("FatByPass")
            Me.columnS_fratto_T = MyBase.Columns("S_fratto_T")
            Me.columndh_fratto_dx = MyBase.Columns("dh_fratto_dx")
            Me.columnFatByPass100 = MyBase.Columns("FatByPass100")
        End Sub
        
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
            Me.columnCk_TrasformazioneCollegata = New Global.System.Data.DataColumn("Ck_TrasformazioneCollegata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCk_TrasformazioneCollegata)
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
            Me.columnD_T = New Global.System.Data.DataColumn("D_T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_T)
            Me.columnD_h = New Global.System.Data.DataColumn("D_h", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD_h)
            Me.columnd_x = New Global.System.Data.DataColumn("d_x", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnd_x)
            Me.columnQ_s = New Global.System.Data.DataColumn("Q_s", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_s)
            Me.columnQ_x = New Global.System.Data.DataColumn("Q_x", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ_x)
            Me.columnFatByPass = New Global.System.Data.DataColumn("FatByPass", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass)
            Me.columnS_fratto_T = New Global.System.Data.DataColumn("S_fratto_T", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_fratto_T)
            Me.columndh_fratto_dx = New Global.System.Data.DataColumn("dh_fratto_dx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndh_fratto_dx)
            Me.columnFatByPass100 = New Global.System.Data.DataColumn("FatByPass100", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFatByPass100)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceTrasformazione}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint21", New Global.System.Data.DataColumn() {Me.columnPosizione}, false))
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
            Me.columnCk_TrasformazioneCollegata.DefaultValue = false
            Me.columnFatByPass.DefaultValue = CType(0,Single)
            Me.columnFatByPass100.ReadOnly = true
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
            Me.FatByPass100Column.Expression = "FatByPass*100"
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
        Public ReadOnly Property D_hColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_h
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property d_xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnd_x
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_sColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_s
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Q_xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ_x
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FatByPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFatByPass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property S_fratto_TColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_fratto_T
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property dh_fratto_dxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndh_fratto_dx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FatByPass100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFatByPass100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TrasformazioneCorRow
            Get
                Return CType(Me.Rows(index),TrasformazioneCorRow)
            End Get
        End Property
    End Class
    
End Class
