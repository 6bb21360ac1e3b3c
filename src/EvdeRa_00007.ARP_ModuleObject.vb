' Part of a Windows Forms form: it holds an ARP_Module reference behind a read-only property, and
' once the form is disposed it detaches the form's toolbar, text box, radio button, grid and list
' view event handlers, showing any failure in a message box.
Partial Public Class EvdeRa_00007
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this form subscribe to this object's events through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents xARP_ModuleObject As EvdeRa.ARP_Module.ARP_Module
    '##################################################################################################################
    '###   ALLG 001
    '###   (Allgemeine Programmfunktionen, z.Hd. total generischer Teile, welche als Kopiervorlage dienen können)
    '##################################################################################################################

    Friend ReadOnly Property ARP_ModuleObject() As EvdeRa.ARP_Module.ARP_Module
        Get
            ' Returns the field itself, so every caller shares the one instance the form holds, or
            ' gets Nothing while the field is unset.
            Return xARP_ModuleObject
        End Get
    End Property

    '## ---------------------------------------------------------

    Private Sub EvdeRa_00007_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' All removals share one Try, so an exception at any RemoveHandler skips every removal
        ' after it.
        Try
            ' RemoveHandler matches on the method and this form instance, and removing a handler
            ' that is not attached does nothing.
            RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
            '#######################################################################################################################
            RemoveHandler ToolStripButton_NeuesProgrammpaketerstellen.Click, AddressOf Eventhandler_ToolStripButton_Mandantenpaket_Speichern_Click
            RemoveHandler ToolStripButton_MandantAnfuegen.Click, AddressOf Eventhandler_Button_Mandant_Anfuegen_Click
            RemoveHandler ToolStripButton_Mandant_NeuesJahrAnfuegen.Click, AddressOf Eventhandler_Button_Mandant_Jahr_Anfuegen_Click
            RemoveHandler ToolStripButton_Laden_MDB.Click, AddressOf Eventhandler_Button_Mandant_Oeffnen_Click
            RemoveHandler ToolStripButton_MandantEntfernen.Click, AddressOf Eventhandler_ToolStripButton_MandantEntfernen_Click
            RemoveHandler ToolStripButton_Mandantendaten_uebernehmen.Click, AddressOf Eventhandler_ToolStripButton_Mandantendaten_Uebernehmen_MDB_Click
            '#######################################################################################################################
            RemoveHandler ToolStripButton_Gruppierung_Speichern.Click, AddressOf Eventhandler_ToolStripButton_GruppenZuordnung_Speichern_Click
            ' For these non-click events, each AddressOf must name the exact method that was
            ' subscribed, or the removal has no effect.
            RemoveHandler TextBox_Paket_Mandanteneinschränkung.Validating, AddressOf Eventhandler_TextBox_Paket_Mandanteneinschränkung_Validating
            RemoveHandler RadioButton_Benutzerrecht_Mandant.CheckedChanged, AddressOf Eventhandler_RadioButton_Benutzerrecht_CheckedChanged
            RemoveHandler DataGridView_Mandanten.SelectionChanged, AddressOf Eventhandler_DataGridView_Mandanten_SelectionChanged
            RemoveHandler ListView_Bezugsjahr.ItemSelectionChanged, AddressOf Eventhandler_ListView_Bezugsjahr_ItemSelectionChanged
            '#######################################################################################################################
            RemoveHandler ToolStripButton_MandantenOrdner_Oeffnen.Click, AddressOf Eventhandler_ToolStripButton_MandantenOrdner_Oeffnen_Click

        Catch ex As Exception
            ' The message is only shown, not rethrown, so disposal still completes.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub
End Class
