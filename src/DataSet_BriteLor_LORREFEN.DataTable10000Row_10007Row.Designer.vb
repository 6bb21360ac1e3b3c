Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTable10000Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10000 As DataTable10000DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10000 = CType(Me.Table,DataTable10000DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Return CType(Me(Me.tableDataTable10000.fkfarmColumn),String)
            End Get
            Set
                Me(Me.tableDataTable10000.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.bezugsjahrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.farmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte farm in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkberater() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.fkberaterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkberater in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.fkberaterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property berater() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.beraterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte berater in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.beraterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_telColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_tel in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_telColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_faxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_fax in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_faxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_email() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_email in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_website() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_websiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_website in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_websiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_firma() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_firmaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_firma in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_firmaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_strasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_strasse in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_strasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_hausnr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_hausnrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_hausnr in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_hausnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_plz() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_plzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_plz in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_plzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_ort() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_ortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_ort in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_ortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ber_nachricht() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.ber_nachrichtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ber_nachricht in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.ber_nachrichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys_nachricht() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.sys_nachrichtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sys_nachricht in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.sys_nachrichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys_nachricht2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.sys_nachricht2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sys_nachricht2 in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.sys_nachricht2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys_version() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.sys_versionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sys_version in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.sys_versionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_erstinbetriebnahme() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.bga_erstinbetriebnahmeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_erstinbetriebnahme in Tabelle DataTable10000 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.bga_erstinbetriebnahmeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys_nachricht3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.sys_nachricht3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sys_nachricht3 in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.sys_nachricht3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys_nachricht4() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10000.sys_nachricht4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte sys_nachricht4 in Tabelle DataTable10000 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10000.sys_nachricht4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10000.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfarmNull()
            Me(Me.tableDataTable10000.farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkberaterNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.fkberaterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkberaterNull()
            Me(Me.tableDataTable10000.fkberaterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsberaterNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.beraterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetberaterNull()
            Me(Me.tableDataTable10000.beraterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_telNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_telColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_telNull()
            Me(Me.tableDataTable10000.ber_telColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_faxNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_faxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_faxNull()
            Me(Me.tableDataTable10000.ber_faxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_emailNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_emailNull()
            Me(Me.tableDataTable10000.ber_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_websiteNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_websiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_websiteNull()
            Me(Me.tableDataTable10000.ber_websiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_firmaNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_firmaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_firmaNull()
            Me(Me.tableDataTable10000.ber_firmaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_strasseNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_strasseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_strasseNull()
            Me(Me.tableDataTable10000.ber_strasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_hausnrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_hausnrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_hausnrNull()
            Me(Me.tableDataTable10000.ber_hausnrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_plzNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_plzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_plzNull()
            Me(Me.tableDataTable10000.ber_plzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_ortNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_ortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_ortNull()
            Me(Me.tableDataTable10000.ber_ortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isber_nachrichtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.ber_nachrichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setber_nachrichtNull()
            Me(Me.tableDataTable10000.ber_nachrichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issys_nachrichtNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.sys_nachrichtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsys_nachrichtNull()
            Me(Me.tableDataTable10000.sys_nachrichtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issys_nachricht2Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.sys_nachricht2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsys_nachricht2Null()
            Me(Me.tableDataTable10000.sys_nachricht2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issys_versionNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.sys_versionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsys_versionNull()
            Me(Me.tableDataTable10000.sys_versionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_erstinbetriebnahmeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.bga_erstinbetriebnahmeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_erstinbetriebnahmeNull()
            Me(Me.tableDataTable10000.bga_erstinbetriebnahmeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issys_nachricht3Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.sys_nachricht3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsys_nachricht3Null()
            Me(Me.tableDataTable10000.sys_nachricht3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Issys_nachricht4Null() As Boolean
            Return Me.IsNull(Me.tableDataTable10000.sys_nachricht4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setsys_nachricht4Null()
            Me(Me.tableDataTable10000.sys_nachricht4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataTable10007Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10007 As DataTable10007DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10007 = CType(Me.Table,DataTable10007DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property farm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.farmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte farm in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.farmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.bezugsjahrColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kW() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.kWColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kW in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.kWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.kWhColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.kWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Column6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.Column6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Column6 in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.Column6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2001() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.k2001Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2001 in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.k2001Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2002() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.k2002Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2002 in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.k2002Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2003() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.k2003Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2003 in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.k2003Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property k2004() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10007.k2004Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte k2004 in Tabelle DataTable10007 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10007.k2004Column) = value
            End Set
        End Property
        
    End Class
    
End Class
