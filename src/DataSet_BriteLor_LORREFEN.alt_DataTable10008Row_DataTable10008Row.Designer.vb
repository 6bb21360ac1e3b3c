Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Public Partial Class DataTable10007Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitNull()
            Me(Me.tableDataTable10007.ebitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.ebtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebtNull()
            Me(Me.tableDataTable10007.ebtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskalkgewinnNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.kalkgewinnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkalkgewinnNull()
            Me(Me.tableDataTable10007.kalkgewinnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumbonisonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sumbonisonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumbonisonstigeNull()
            Me(Me.tableDataTable10007.sumbonisonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssumleistungsonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sumleistungsonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsumleistungsonstigeNull()
            Me(Me.tableDataTable10007.sumleistungsonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfk_kosten_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.fk_kosten_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfk_kosten_pagNull()
            Me(Me.tableDataTable10007.fk_kosten_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_rechtsformNull()
            Me(Me.tableDataTable10007.bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbilanzzeitraumNull()
            Me(Me.tableDataTable10007.bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWh_thNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.kWh_thColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWh_thNull()
            Me(Me.tableDataTable10007.kWh_thColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_L_pagNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_L_pagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_L_pagNull()
            Me(Me.tableDataTable10007.sum_L_pagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_L_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_L_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_L_kalkNull()
            Me(Me.tableDataTable10007.sum_L_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_BK_pag_oSKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_BK_pag_oSKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_BK_pag_oSKNull()
            Me(Me.tableDataTable10007.sum_BK_pag_oSKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_BK_kalkNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_BK_kalkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_BK_kalkNull()
            Me(Me.tableDataTable10007.sum_BK_kalkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_SKNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_SKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_SKNull()
            Me(Me.tableDataTable10007.sum_SKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_afaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_afaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_afaNull()
            Me(Me.tableDataTable10007.sum_afaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issum_finanzierungNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.sum_finanzierungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsum_finanzierungNull()
            Me(Me.tableDataTable10007.sum_finanzierungColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class alt_DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        Private tablealt_DataTable10008 As alt_DataTable10008DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablealt_DataTable10008 = CType(Me.Table,alt_DataTable10008DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte order in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property v1() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.v1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte v1 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.v1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.gruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gruppe in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.gruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property v2() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.v2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte v2 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.v2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property v3() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.v3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte v3 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.v3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property v4() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.v4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte v4 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.v4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property v5() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.v5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte v5 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.v5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fett() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.fettColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fett in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.fettColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grau1() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.grau1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte grau1 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.grau1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grau2() As String
            Get
                Try 
                    Return CType(Me(Me.tablealt_DataTable10008.grau2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte grau2 in Tabelle alt_DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablealt_DataTable10008.grau2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tablealt_DataTable10008.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tablealt_DataTable10008.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsorderNull() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetorderNull()
            Me(Me.tablealt_DataTable10008.orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isv1Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.v1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setv1Null()
            Me(Me.tablealt_DataTable10008.v1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgruppeNull() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.gruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgruppeNull()
            Me(Me.tablealt_DataTable10008.gruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isv2Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.v2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setv2Null()
            Me(Me.tablealt_DataTable10008.v2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isv3Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.v3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setv3Null()
            Me(Me.tablealt_DataTable10008.v3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isv4Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.v4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setv4Null()
            Me(Me.tablealt_DataTable10008.v4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isv5Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.v5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setv5Null()
            Me(Me.tablealt_DataTable10008.v5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfettNull() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.fettColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfettNull()
            Me(Me.tablealt_DataTable10008.fettColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isgrau1Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.grau1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setgrau1Null()
            Me(Me.tablealt_DataTable10008.grau1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isgrau2Null() As Boolean
            Return Me.IsNull(Me.tablealt_DataTable10008.grau2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setgrau2Null()
            Me(Me.tablealt_DataTable10008.grau2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Partial Class DataTable10008Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10008 As DataTable10008DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10008 = CType(Me.Table,DataTable10008DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.farmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte farm in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.bezugsjahrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kW() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.kWColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kW in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.kWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.kWhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.kWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh_th_absatz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.kWh_th_absatzColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh_th_absatz in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.kWh_th_absatzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2001 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2002 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2003 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2004 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2004Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2005() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2005Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2005 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2005Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2006() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2006Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2006 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2006Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2007() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2007Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2007 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2007Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2008() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10008.k2008Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2008 in Tabelle DataTable10008 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10008.k2008Column) = value
            End Set
        End Property
        
    End Class
    
End Class
