Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10010Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1001 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1002 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1003 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1004 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1005 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1006 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1007 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1008 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1009() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1009Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1009 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1010() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1010Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1010 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1011() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1011Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1011 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1012() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1012Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1012 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1501 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1502 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k1503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k1503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k1503 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k1503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_invest() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_investColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_invest in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_investColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_afa_substrat() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_afa_substratColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_afa_substrat in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_afa_substratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_afa_biogas() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_afa_biogasColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_afa_biogas in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_afa_biogasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_afa_energie() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_afa_energieColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_afa_energie in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_afa_energieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_afa_sonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_afa_sonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_afa_sonstige in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_afa_sonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_ebitda() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_ebitdaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_ebitda in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_ebitdaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_ebit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_ebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_ebit in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_ebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_ebt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_ebtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_ebt in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_ebtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_kalkgewinn() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_kalkgewinnColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_kalkgewinn in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_kalkgewinnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sumbonisonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sumbonisonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sumbonisonstige in Tabelle DataTable10010 ist DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sumbonisonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sumleistungsonstige in Tabelle DataTable10010 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sumleistungsonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_fk_kosten_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_fk_kosten_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_fk_kosten_pag in Tabelle DataTable10010 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_fk_kosten_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_bga_rechtsform in Tabelle DataTable10010 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_bilanzzeitraum in Tabelle DataTable10010 ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_kWh_th() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_kWh_thColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_kWh_th in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_kWh_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_L_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_L_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_L_pag in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_L_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_L_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_L_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_L_kalk in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_L_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_BK_pag_oSK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_BK_pag_oSKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_BK_pag_oSK in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_BK_pag_oSKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_BK_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_BK_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_BK_kalk in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_BK_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_SK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_SKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_SK in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_SKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_afa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_afaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_afa in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_afaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_sum_finanzierung() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_sum_finanzierungColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_sum_finanzierung in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_sum_finanzierungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property count_farms() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.count_farmsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte count_farms in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.count_farmsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10010.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.kWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWNull()
            Me(Me.tableDataTable10010.kWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWhNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.kWhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWhNull()
            Me(Me.tableDataTable10010.kWhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColumn6Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.Column6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColumn6Null()
            Me(Me.tableDataTable10010.Column6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2001Null()
            Me(Me.tableDataTable10010.k2001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2002Null()
            Me(Me.tableDataTable10010.k2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2003Null()
            Me(Me.tableDataTable10010.k2003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2004Null()
            Me(Me.tableDataTable10010.k2004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10010.k2005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2005Null()
            Me(Me.tableDataTable10010.k2005Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
