Option Strict Off
Option Explicit On

Partial Public Class DtsCalcoli
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TrasformazioneCorRow
        Inherits Global.System.Data.DataRow
        
        Private tableTrasformazioneCor As TrasformazioneCorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DisegnaLinea() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.DisegnaLineaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DisegnaLinea' nella tabella 'TrasformazioneCor' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.DisegnaLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TipoLinea() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.TipoLineaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoLinea' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.TipoLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ColoreLinea() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.ColoreLineaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColoreLinea' nella tabella 'TrasformazioneCor' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.ColoreLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property SpessoreLinea() As Short
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.SpessoreLineaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SpessoreLinea' nella tabella 'TrasformazioneCor' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.SpessoreLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ck_TrasformazioneComplessa() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Ck_TrasformazioneComplessaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ck_TrasformazioneComplessa' nella tabella 'Trasformazion"& _ 
                            "eCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Ck_TrasformazioneComplessaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ck_TrasformazioneCollegata() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Ck_TrasformazioneCollegataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ck_TrasformazioneCollegata' nella tabella 'Trasformazion"& _ 
                            "eCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Ck_TrasformazioneCollegataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AbakCK_TrasformazioneCorrente() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.AbakCK_TrasformazioneCorrenteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AbakCK_TrasformazioneCorrente' nella tabella 'Trasformazio"& _ 
                            "neCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.AbakCK_TrasformazioneCorrenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AbakCk_PortateInPercentuale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.AbakCk_PortateInPercentualeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AbakCk_PortateInPercentuale' nella tabella 'Trasformazione"& _ 
                            "Cor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.AbakCk_PortateInPercentualeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Portata() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PortataColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Portata' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PortataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CodiceUnitaMisura() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.CodiceUnitaMisuraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceUnitaMisura' nella tabella 'TrasformazioneCor' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.CodiceUnitaMisuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotenzaLatente() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotenzaLatenteColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotenzaLatente' nella tabella 'TrasformazioneCor' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotenzaLatenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotenzaSensibile() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotenzaSensibileColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotenzaSensibile' nella tabella 'TrasformazioneCor' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotenzaSensibileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotenzaTotale() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotenzaTotaleColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotenzaTotale' nella tabella 'TrasformazioneCor' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotenzaTotaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FattorediCarico() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.FattorediCaricoColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FattorediCarico' nella tabella 'TrasformazioneCor' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.FattorediCaricoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotSens() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotSensColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotSens' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotSensColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotLat() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotLatColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotLat' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotLatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PotTot() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PotTotColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PotTot' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PotTotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FatTer() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.FatTerColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FatTer' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.FatTerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PortMassica() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.PortMassicaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PortMassica' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.PortMassicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property D_T() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.D_TColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D_T' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.D_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property D_h() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.D_hColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'D_h' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.D_hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property d_x() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.d_xColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd_x' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.d_xColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_s() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_sColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_s' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_x() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_xColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_x' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_xColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_m() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_m' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_v() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_vColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_v' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_vColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_mkgh() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_mkghColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_mkgh' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_mkghColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_vm3h() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.Q_vm3hColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_vm3h' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.Q_vm3hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FatByPass() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.FatByPassColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FatByPass' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.FatByPassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property S_fratto_T() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.S_fratto_TColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'S_fratto_T' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.S_fratto_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property dh_fratto_dx() As String
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.dh_fratto_dxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'dh_fratto_dx' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.dh_fratto_dxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FatByPass100() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.FatByPass100Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FatByPass100' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.FatByPass100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property d_x1000() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.d_x1000Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'd_x1000' nella tabella 'TrasformazioneCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.d_x1000Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property C_PuntoIn_H() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.C_PuntoIn_HColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C_PuntoIn_H' nella tabella 'TrasformazioneCor' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.C_PuntoIn_HColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property C_PuntoIn_X() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.C_PuntoIn_XColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C_PuntoIn_X' nella tabella 'TrasformazioneCor' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.C_PuntoIn_XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property C_PuntoIn_Qm() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTrasformazioneCor.C_PuntoIn_QmColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'C_PuntoIn_Qm' nella tabella 'TrasformazioneCor' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableTrasformazioneCor.C_PuntoIn_QmColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
