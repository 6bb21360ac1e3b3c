Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10010Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumleistungsonstige in Tabelle DataTable10010 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sumleistungsonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fk_kosten_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.fk_kosten_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fk_kosten_pag in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.fk_kosten_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh_th() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.kWh_thColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh_th in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.kWh_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_L_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_L_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_L_pag in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_L_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_L_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_L_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_L_kalk in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_L_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_BK_pag_oSK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_BK_pag_oSKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_BK_pag_oSK in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_BK_pag_oSKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_BK_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_BK_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_BK_kalk in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_BK_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_SK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_SKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_SK in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_SKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_afa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_afaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_afa in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_afaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_finanzierung() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.sum_finanzierungColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_finanzierung in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.sum_finanzierungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkgruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.fkgruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkgruppe in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.fkgruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.gruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gruppe in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.gruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_bezugsjahr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_bezugsjahrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_bezugsjahr in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_kw() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_kwColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_kw in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_kwColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_kwh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_kwhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_kwh in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_kwhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_Column6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_Column6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_Column6 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_Column6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2001 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2002 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2003 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2004 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2005 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2006 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2007 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2008 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2008Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2009() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2009Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2009 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2009Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2010() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2010Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2010 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2010Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2011() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2011Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2011 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2011Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2012() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2012Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2012 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2012Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2013() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2013Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2013 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2013Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2014() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2014Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2014 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2014Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2015() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2015Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2015 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2015Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2016() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2016Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2016 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2016Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2020() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2020Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2020 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2020Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2021() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2021Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2021 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2021Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2022() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2022Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2022 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2022Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2023() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2023Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2023 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2023Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2501() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2501Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2501 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2501Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2502() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2502Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2502 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2502Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2503() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2503Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2503 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2503Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2504() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2504Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2504 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2504Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2505() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2505Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2505 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2505Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agg_k2506() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10010.agg_k2506Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte agg_k2506 in Tabelle DataTable10010 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10010.agg_k2506Column) = value
            End Set
        End Property
        
    End Class
    
End Class
