Option Strict Off
Option Explicit On

Partial Public Class DtsSalvaDati
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PuntiTrattamentoCorRow
        Inherits Global.System.Data.DataRow
        
        Private tablePuntiTrattamentoCor As PuntiTrattamentoCorDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bloccato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.BloccatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Bloccato' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.BloccatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CodicePuntoCollegato() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.CodicePuntoCollegatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodicePuntoCollegato' nella tabella 'PuntiTrattamentoCo"& _ 
                            "r' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.CodicePuntoCollegatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EtichettaPuntoCollegato() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.EtichettaPuntoCollegatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EtichettaPuntoCollegato' nella tabella 'PuntiTrattamentoC"& _ 
                            "or' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.EtichettaPuntoCollegatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Etichetta() As String
            Get
                Return CType(Me(Me.tablePuntiTrattamentoCor.EtichettaColumn),String)
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.EtichettaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EtichettaStampa() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.EtichettaStampaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EtichettaStampa' nella tabella 'PuntiTrattamentoCor' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.EtichettaStampaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EtichettaPredefinita() As String
            Get
                Return CType(Me(Me.tablePuntiTrattamentoCor.EtichettaPredefinitaColumn),String)
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.EtichettaPredefinitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DisegnaPunto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.DisegnaPuntoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DisegnaPunto' nella tabella 'PuntiTrattamentoCor' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.DisegnaPuntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CalcoloEffettuato() As Boolean
            Get
                Return CType(Me(Me.tablePuntiTrattamentoCor.CalcoloEffettuatoColumn),Boolean)
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.CalcoloEffettuatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TipoLinea() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.TipoLineaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoLinea' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.TipoLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ColoreLinea() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.ColoreLineaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColoreLinea' nella tabella 'PuntiTrattamentoCor' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.ColoreLineaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DisegnaLineePunto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.DisegnaLineePuntoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DisegnaLineePunto' nella tabella 'PuntiTrattamentoCor' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.DisegnaLineePuntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ScriveValoriPunto() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.ScriveValoriPuntoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScriveValoriPunto' nella tabella 'PuntiTrattamentoCor' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.ScriveValoriPuntoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PuntoLimiteSaturazione() As Boolean
            Get
                Return CType(Me(Me.tablePuntiTrattamentoCor.PuntoLimiteSaturazioneColumn),Boolean)
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.PuntoLimiteSaturazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Quota() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.QuotaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Quota' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.QuotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Temperatura() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.TemperaturaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Temperatura' nella tabella 'PuntiTrattamentoCor' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.TemperaturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Entalpia() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.EntalpiaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Entalpia' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.EntalpiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Titolo() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.TitoloColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Titolo' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.TitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property UmiditaRelativa() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.UmiditaRelativaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UmiditaRelativa' nella tabella 'PuntiTrattamentoCor' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.UmiditaRelativaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TemperaturaBU() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.TemperaturaBUColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TemperaturaBU' nella tabella 'PuntiTrattamentoCor' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.TemperaturaBUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Portata() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.PortataColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Portata' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.PortataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PortataInPercentuale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.PortataInPercentualeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PortataInPercentuale' nella tabella 'PuntiTrattamentoCor"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.PortataInPercentualeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CodiceUnitaMisura() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.CodiceUnitaMisuraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceUnitaMisura' nella tabella 'PuntiTrattamentoCor' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.CodiceUnitaMisuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property h() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.hColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'h' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.hColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property x() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.xColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'x' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.xColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property t_bs() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.t_bsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't_bs' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.t_bsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property UR() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.URColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UR' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.URColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property p_v() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.p_vColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'p_v' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.p_vColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property p_vs() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.p_vsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'p_vs' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.p_vsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property v_s() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.v_sColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'v_s' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.v_sColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property m_v() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.m_vColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_v' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.m_vColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property t_ru() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.t_ruColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't_ru' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.t_ruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property t_BU() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.t_BUColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't_BU' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.t_BUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property t_sa() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.t_saColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 't_sa' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.t_saColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_m() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.Q_mColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_m' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.Q_mColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Q_v() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.Q_vColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Q_v' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.Q_vColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property H_TBU() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.H_TBUColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'H_TBU' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.H_TBUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property H_TRU() As String
            Get
                Try 
                    Return CType(Me(Me.tablePuntiTrattamentoCor.H_TRUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'H_TRU' nella tabella 'PuntiTrattamentoCor' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePuntiTrattamentoCor.H_TRUColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
