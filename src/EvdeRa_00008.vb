''' <summary>
''' Hilfe-Assistent: Hilfetext zu einer Hilfe-ID aus der Hilfeliste (Tabelle list_help) anzeigen
''' </summary>
Public Class EvdeRa_00008

    ''' <param name="yHelpingId">Hilfe-ID des Eingabefeldes ("0": allgemeine Hilfe)</param>
    ''' <param name="yHelpDataSet">DataSet mit der Tabelle list_help</param>
    Friend Sub New(ByVal yHelpingId As String, ByVal yHelpDataSet As DataSet)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Me.Label_Dialog_Name.Text = "Hilfe-ID " & yHelpingId
        Me.TextBox_Hilfe.Text = "Zur Hilfe-ID '" & yHelpingId & "' ist kein Hilfetext vorhanden."
        If yHelpDataSet Is Nothing OrElse Not yHelpDataSet.Tables.Contains("list_help") Then Exit Sub

        For Each xR As DataRow In yHelpDataSet.Tables("list_help").Select("id='" & Replace(yHelpingId, "'", "''") & "'")
            ' Titel: Dialogtitel, sonst Bezeichnung
            For Each xC As String In {"bezeichnung", "dialogtitel"}
                If xR.Table.Columns.Contains(xC) AndAlso Not xR.IsNull(xC) AndAlso xR(xC).ToString.Length > 0 Then Me.Label_Dialog_Name.Text = xR(xC).ToString
            Next
            ' Aufbau wie ARP_Module.GetHilfe_byID: (Definition) …, (Hinweise) …, [Einheit]
            Dim xText As String = String.Empty
            For Each xC As String() In {({"definition", "(Definition) ", ""}), ({"hinweise", "(Hinweise) ", ""}), ({"einheit", "[", "]"})}
                If xR.Table.Columns.Contains(xC(0)) AndAlso Not xR.IsNull(xC(0)) Then
                    xText &= If(xText.Length > 0, vbNewLine, "") & xC(1) & xR(xC(0)).ToString & xC(2)
                End If
            Next
            Me.TextBox_Hilfe.Text = xText
            ' Links als anklickbare Zeilen
            Dim xLinks As New List(Of String)
            For Each xC As String In {"link1", "link2"}
                If xR.Table.Columns.Contains(xC) AndAlso Not xR.IsNull(xC) AndAlso xR(xC).ToString.Length > 0 Then xLinks.Add(xR(xC).ToString)
            Next
            Me.LinkLabel_Links.Text = String.Join(vbNewLine, xLinks)
            ' Ohne Links bleibt die Linkliste unberührt: Monos LinkLabel wirft bei einer Mausbewegung über einem leeren Text mit geleerter Linkliste
            If xLinks.Count > 0 Then Me.LinkLabel_Links.Links.Clear()
            For Each xLink As String In xLinks
                Me.LinkLabel_Links.Links.Add(Me.LinkLabel_Links.Text.IndexOf(xLink), xLink.Length, xLink)
            Next
            Exit For
        Next
    End Sub

    Private Sub Eventhandler_LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Links.LinkClicked
        Try
            e.Link.Visited = True
            ARP_Module.Standardprogramm.Oeffnen(e.Link.LinkData.ToString())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
        End Try
    End Sub

End Class
