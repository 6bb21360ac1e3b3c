''' <summary>
''' XML-Import: zeigt die Tabellen des Moduls, die einen Dateiimport erlauben
''' </summary>
Public Class ARP_Module_GUI_00001

    Friend Sub New(ByVal yARP_ModuleObject As ARP_Module.ARP_Module)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        For Each xDTD As ARP_Data.DataTableDefinition In yARP_ModuleObject.GetDataTableDefinition.Values
            If xDTD.AllowFileImport Then Me.ListBox_Tabellen.Items.Add(xDTD.Key)
        Next
    End Sub

End Class
