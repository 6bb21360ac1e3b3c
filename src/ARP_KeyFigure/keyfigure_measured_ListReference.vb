' Bundles four strings: a source-table key column name, a list name, and the list's key and value
' column names. The constructor stores them and read-only properties return them; nothing in the
' class changes them afterwards.
Namespace ARP_KeyFigure
Friend Class keyfigure_measured_ListReference
    '###zla###Spaltenname###zla###_Klasse###zla###
    '###zla###Unternehmenskategorie###zla###Antragsdaten###zla###
    Private xLR_SrcTable_KeyColumnName As String
    Private xLR_List_Name As String
    Private xLR_List_KeyColumnName As String
    Private xLR_List_ValueColumnName As String

    '                 syArpAntragBetiligungsdaten	    ARP_Org_Rechtsform 	    
    '                 F1Antrag_Unternehmenskategorie    Unternehmenskategorie

    Friend ReadOnly Property GetLR_SrcTable_KeyColumnName() As String
        Get
            Return xLR_SrcTable_KeyColumnName
        End Get
    End Property

    Friend ReadOnly Property GetLR_List_Name() As String
        Get
            Return xLR_List_Name
        End Get
    End Property

    Friend ReadOnly Property GetLR_List_KeyColumnName() As String
        Get
            Return xLR_List_KeyColumnName
        End Get
    End Property

    Friend ReadOnly Property GetLR_List_ValueColumnName() As String
        Get
            Return xLR_List_ValueColumnName
        End Get
    End Property

    ''' <summary>
    ''' Each field is first reset to an empty string and then set from its argument, so a Nothing
    ''' argument is stored as Nothing, not as an empty string.
    ''' </summary>
    Public Sub New(ByVal yLR_SrcTable_KeyColumnName As String, _
                   ByVal yLR_List_Name As String, _
                   ByVal yLR_List_KeyColumnName As String, _
                   ByVal yLR_List_ValueColumnName As String)
        MyBase.New()

        xLR_SrcTable_KeyColumnName = String.Empty
        xLR_List_Name = String.Empty
        xLR_List_KeyColumnName = String.Empty
        xLR_List_ValueColumnName = String.Empty

        xLR_SrcTable_KeyColumnName = yLR_SrcTable_KeyColumnName
        xLR_List_Name = yLR_List_Name
        xLR_List_KeyColumnName = yLR_List_KeyColumnName
        xLR_List_ValueColumnName = yLR_List_ValueColumnName
    End Sub

End Class
End Namespace
