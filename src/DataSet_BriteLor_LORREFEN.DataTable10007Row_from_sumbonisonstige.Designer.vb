Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10007Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumbonisonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sumbonisonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumbonisonstige in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sumbonisonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sumleistungsonstige() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sumleistungsonstigeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sumleistungsonstige in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sumleistungsonstigeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fk_kosten_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.fk_kosten_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fk_kosten_pag in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.fk_kosten_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh_th() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.kWh_thColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh_th in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.kWh_thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_L_pag() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_L_pagColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_L_pag in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_L_pagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_L_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_L_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_L_kalk in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_L_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_BK_pag_oSK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_BK_pag_oSKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_BK_pag_oSK in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_BK_pag_oSKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_BK_kalk() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_BK_kalkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_BK_kalk in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_BK_kalkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_SK() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_SKColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_SK in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_SKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_afa() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_afaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_afa in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_afaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sum_finanzierung() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.sum_finanzierungColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sum_finanzierung in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.sum_finanzierungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10007.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfarmNull()
            Me(Me.tableDataTable10007.farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10007.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.kWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWNull()
            Me(Me.tableDataTable10007.kWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWhNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.kWhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWhNull()
            Me(Me.tableDataTable10007.kWhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColumn6Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.Column6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColumn6Null()
            Me(Me.tableDataTable10007.Column6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2001Null()
            Me(Me.tableDataTable10007.k2001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2002Null()
            Me(Me.tableDataTable10007.k2002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2003Null()
            Me(Me.tableDataTable10007.k2003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2004Null()
            Me(Me.tableDataTable10007.k2004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2005Null()
            Me(Me.tableDataTable10007.k2005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2006Null()
            Me(Me.tableDataTable10007.k2006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2007Null()
            Me(Me.tableDataTable10007.k2007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2008Null()
            Me(Me.tableDataTable10007.k2008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2009Null()
            Me(Me.tableDataTable10007.k2009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2010Null()
            Me(Me.tableDataTable10007.k2010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2011Null()
            Me(Me.tableDataTable10007.k2011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2012Null()
            Me(Me.tableDataTable10007.k2012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2013Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2013Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2013Null()
            Me(Me.tableDataTable10007.k2013Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2014Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2014Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2014Null()
            Me(Me.tableDataTable10007.k2014Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2015Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2015Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2015Null()
            Me(Me.tableDataTable10007.k2015Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2016Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2016Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2016Null()
            Me(Me.tableDataTable10007.k2016Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2020Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2020Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2020Null()
            Me(Me.tableDataTable10007.k2020Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2021Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2021Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2021Null()
            Me(Me.tableDataTable10007.k2021Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2022Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2022Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2022Null()
            Me(Me.tableDataTable10007.k2022Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2023Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2023Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2023Null()
            Me(Me.tableDataTable10007.k2023Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2501Null()
            Me(Me.tableDataTable10007.k2501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2502Null()
            Me(Me.tableDataTable10007.k2502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2503Null()
            Me(Me.tableDataTable10007.k2503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2504Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2504Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2504Null()
            Me(Me.tableDataTable10007.k2504Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2505Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2505Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2505Null()
            Me(Me.tableDataTable10007.k2505Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk2506Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k2506Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk2506Null()
            Me(Me.tableDataTable10007.k2506Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1001Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1001Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1001Null()
            Me(Me.tableDataTable10007.k1001Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1002Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1002Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1002Null()
            Me(Me.tableDataTable10007.k1002Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1003Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1003Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1003Null()
            Me(Me.tableDataTable10007.k1003Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1004Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1004Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1004Null()
            Me(Me.tableDataTable10007.k1004Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1005Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1005Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1005Null()
            Me(Me.tableDataTable10007.k1005Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1006Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1006Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1006Null()
            Me(Me.tableDataTable10007.k1006Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1007Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1007Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1007Null()
            Me(Me.tableDataTable10007.k1007Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1008Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1008Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1008Null()
            Me(Me.tableDataTable10007.k1008Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1009Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1009Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1009Null()
            Me(Me.tableDataTable10007.k1009Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1010Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1010Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1010Null()
            Me(Me.tableDataTable10007.k1010Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1011Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1011Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1011Null()
            Me(Me.tableDataTable10007.k1011Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1012Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1012Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1012Null()
            Me(Me.tableDataTable10007.k1012Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1501Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1501Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1501Null()
            Me(Me.tableDataTable10007.k1501Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1502Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1502Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1502Null()
            Me(Me.tableDataTable10007.k1502Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isk1503Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.k1503Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setk1503Null()
            Me(Me.tableDataTable10007.k1503Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsinvestNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.investColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetinvestNull()
            Me(Me.tableDataTable10007.investColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_substratNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.afa_substratColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_substratNull()
            Me(Me.tableDataTable10007.afa_substratColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_biogasNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.afa_biogasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_biogasNull()
            Me(Me.tableDataTable10007.afa_biogasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_energieNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.afa_energieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_energieNull()
            Me(Me.tableDataTable10007.afa_energieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isafa_sonstigeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.afa_sonstigeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setafa_sonstigeNull()
            Me(Me.tableDataTable10007.afa_sonstigeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitdaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.ebitdaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebitdaNull()
            Me(Me.tableDataTable10007.ebitdaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10007.ebitColumn)
        End Function
        
    End Class
    
End Class
