' Fixed string keys that name the text box, check box and combo box column kinds for a grid.
Namespace ARP_Data
Class DataValueObjectDataGridViewColumnTypeKeys

    Friend Const xTextBoxColumn As String = "dgvcol_textbox"
    Friend Const xCheckboxColumn As String = "dgvcol_checkbox"
    Friend Const xComboBoxColumn As String = "dgvcol_combobox"

End Class
End Namespace
