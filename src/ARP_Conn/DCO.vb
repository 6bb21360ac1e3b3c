Namespace ARP_Conn
    ''' <summary>
    ''' Datenverbindungsobjekt: Basis aller Datenverbindungen (XML-Datei, MDB, pgSQL)
    ''' </summary>
    Friend MustInherit Class DCO

        ''' <summary>
        ''' Version date of the data model the application expects. DCOSqlDB writes it as yyyyMMdd
        ''' into systemparam and compares it there.
        ''' </summary>
        Protected xVersionDate_DataModel_Application As Date

        Public Sub New(ByVal yVersionDate_DataModel_Application As Date)
            xVersionDate_DataModel_Application = yVersionDate_DataModel_Application
        End Sub

        Friend MustOverride ReadOnly Property Name_de() As String

        ''' <summary>
        ''' Defaults to False for connections without SQL (the XML file connection). DCOSqlDB
        ''' overrides it to return True.
        ''' </summary>
        Friend Overridable ReadOnly Property GetIsSQLDataBase As Boolean
            Get
                Return False
            End Get
        End Property

        Friend MustOverride Sub Connect()
        Friend MustOverride Sub DisConnect()
        Friend MustOverride Sub LoadFarm(ByRef myDS_Data As DataSet)
        Friend MustOverride Function SaveFarm(ByRef myDS_Data As DataSet) As String
        ''' <summary>
        ''' Returns a ConnectionState value as Integer. DCO_access_mdb reports Closed while no
        ''' connection object has been created yet.
        ''' </summary>
        Friend MustOverride ReadOnly Property GetConnectionState() As Integer

    End Class
End Namespace
