Option Strict Off
Option Explicit On

Partial Public Class DataSet_BriteLor_LORREFEN
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable10004Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kenngroesse() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.kenngroesseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kenngroesse in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.kenngroesseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property einheit() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.einheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte einheit in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.einheitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kennwert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.kennwertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kennwert in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.kennwertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kwel() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.kwelColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kwel in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.kwelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kwhel() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.kwhelColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kwhel in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.kwhelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property reihenfolge() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.reihenfolgeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte reihenfolge in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.reihenfolgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property multiplikator() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.multiplikatorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte multiplikator in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.multiplikatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wert_schnitt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.wert_schnittColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte wert_schnitt in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.wert_schnittColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wert_min() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.wert_minColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte wert_min in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.wert_minColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property wert_max() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.wert_maxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte wert_max in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.wert_maxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name_schnitt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.name_schnittColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte name_schnitt in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.name_schnittColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name_min() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.name_minColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte name_min in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.name_minColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property name_max() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10004.name_maxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte name_max in Tabelle DataTable10004 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10004.name_maxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10004.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.farmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfarmNull()
            Me(Me.tableDataTable10004.farmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstartdatumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.startdatumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstartdatumNull()
            Me(Me.tableDataTable10004.startdatumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10004.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.gruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgruppeNull()
            Me(Me.tableDataTable10004.gruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkkenngroesseNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.fkkenngroesseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkkenngroesseNull()
            Me(Me.tableDataTable10004.fkkenngroesseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskenngroesseNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.kenngroesseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkenngroesseNull()
            Me(Me.tableDataTable10004.kenngroesseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseinheitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.einheitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteinheitNull()
            Me(Me.tableDataTable10004.einheitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskennwertNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.kennwertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkennwertNull()
            Me(Me.tableDataTable10004.kennwertColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskwelNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.kwelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkwelNull()
            Me(Me.tableDataTable10004.kwelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskwhelNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.kwhelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkwhelNull()
            Me(Me.tableDataTable10004.kwhelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreihenfolgeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.reihenfolgeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreihenfolgeNull()
            Me(Me.tableDataTable10004.reihenfolgeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmultiplikatorNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.multiplikatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmultiplikatorNull()
            Me(Me.tableDataTable10004.multiplikatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswert_schnittNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.wert_schnittColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwert_schnittNull()
            Me(Me.tableDataTable10004.wert_schnittColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswert_minNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.wert_minColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwert_minNull()
            Me(Me.tableDataTable10004.wert_minColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iswert_maxNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.wert_maxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setwert_maxNull()
            Me(Me.tableDataTable10004.wert_maxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isname_schnittNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.name_schnittColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setname_schnittNull()
            Me(Me.tableDataTable10004.name_schnittColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isname_minNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.name_minColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setname_minNull()
            Me(Me.tableDataTable10004.name_minColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isname_maxNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10004.name_maxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setname_maxNull()
            Me(Me.tableDataTable10004.name_maxColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataTable10005Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataTable10005 As DataTable10005DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataTable10005 = CType(Me.Table,DataTable10005DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fkfarm() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.fkfarmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte fkfarm in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.fkfarmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bezugsjahr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.bezugsjahrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bezugsjahr in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.bezugsjahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kenngroesse() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.kenngroesseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kenngroesse in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.kenngroesseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property einheit() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.einheitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte einheit in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.einheitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kennwert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.kennwertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kennwert in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.kennwertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hinweis() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.hinweisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte hinweis in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.hinweisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gruppe() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.gruppeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte gruppe in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.gruppeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bilanzzeitraum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.bilanzzeitraumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bilanzzeitraum in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.bilanzzeitraumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property bga_rechtsform() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.bga_rechtsformColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bga_rechtsform in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.bga_rechtsformColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kW() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.kWColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kW in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.kWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KwH() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.KwHColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.KwHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property kWh_th_absatz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDataTable10005.kWh_th_absatzColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kWh_th_absatz in Tabelle DataTable10005 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable10005.kWh_th_absatzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfkfarmNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.fkfarmColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfkfarmNull()
            Me(Me.tableDataTable10005.fkfarmColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbezugsjahrNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.bezugsjahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbezugsjahrNull()
            Me(Me.tableDataTable10005.bezugsjahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskenngroesseNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.kenngroesseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkenngroesseNull()
            Me(Me.tableDataTable10005.kenngroesseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseinheitNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.einheitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteinheitNull()
            Me(Me.tableDataTable10005.einheitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskennwertNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.kennwertColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkennwertNull()
            Me(Me.tableDataTable10005.kennwertColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IshinweisNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.hinweisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SethinweisNull()
            Me(Me.tableDataTable10005.hinweisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgruppeNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.gruppeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgruppeNull()
            Me(Me.tableDataTable10005.gruppeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbilanzzeitraumNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.bilanzzeitraumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbilanzzeitraumNull()
            Me(Me.tableDataTable10005.bilanzzeitraumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isbga_rechtsformNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.bga_rechtsformColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setbga_rechtsformNull()
            Me(Me.tableDataTable10005.bga_rechtsformColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.kWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWNull()
            Me(Me.tableDataTable10005.kWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKwHNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.KwHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKwHNull()
            Me(Me.tableDataTable10005.KwHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskWh_th_absatzNull() As Boolean
            Return Me.IsNull(Me.tableDataTable10005.kWh_th_absatzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkWh_th_absatzNull()
            Me(Me.tableDataTable10005.kWh_th_absatzColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
