Namespace ARP_SQL
    ''' <summary>
    ''' Die Sql-Parameter einer Abfrage, nach ihrem Schluessel (fkfarm, bezugsjahr, ...)
    ''' </summary>
    Friend Class SqlParamColl
        Inherits SortedList(Of String, SqlParameter)
    End Class
End Namespace
