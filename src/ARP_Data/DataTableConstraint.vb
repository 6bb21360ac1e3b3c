' Holds a fixed description of a table constraint: a key, a column list string and flags for
' primary key and uniqueness, all set once in the constructor and exposed only through read-only
' properties.
Namespace ARP_Data
Class DataTableConstraint

#Region "Properties"
#Region "Member_Fields"
    Private xKey As String = String.Empty
    Private xDataColumnList As String = String.Empty
    Private xIsPrimaryKey As Boolean = False
    Private xIsUnique As Boolean = False
#End Region
#Region "Member_Procedures"
    Friend ReadOnly Property Key As String
        Get
            Return xKey
        End Get
    End Property
    ''' <summary>
    ''' Declared without As, so the property type is Object even though it returns the stored
    ''' String.
    ''' </summary>
    Friend ReadOnly Property DataColumnList
        Get
            Return xDataColumnList
        End Get
    End Property
    Friend ReadOnly Property IsPrimaryKey
        Get
            Return xIsPrimaryKey
        End Get
    End Property
    Friend ReadOnly Property IsUnique As Boolean
        Get
            Return xIsUnique
        End Get
    End Property
#End Region
#End Region

#Region "Konstrukor"
    Sub New(ByVal myKey As String, ByVal myDataColumnList As String, ByVal myIsPrimaryKey As Boolean, ByVal myIsUnique As Boolean)
        xKey = myKey
        xDataColumnList = myDataColumnList
        xIsPrimaryKey = myIsPrimaryKey
        xIsUnique = myIsUnique
    End Sub
#End Region

End Class
End Namespace
