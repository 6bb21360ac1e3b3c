' Collects the messages produced while a key figure value is computed (hints, warnings, errors and
' SQL accesses) in one list whose keys keep the order of insertion. Adapters such as the
' default-value one call Add_Message. Readers count or filter the list by message subclass, print
' the messages of one error type into a RichTextBox, or summarise the counts in a description
' grid. ClearMessages empties the list, while the separate source-value counter is only changed by
' Add_SourceValueCount.
Namespace ARP_KeyFigure
    Friend Class keyfigureAdapterDocumentation
        Inherits keyfigureAdapter

#Region "Stamm"

#Region "Adaptertyp"
        Friend Shared vAdapterTypeKey As String = "keyfigure_Adapter_Documentation"
        Friend Overrides ReadOnly Property GetAdapterTypeKey As String
            Get
                Return vAdapterTypeKey
            End Get
        End Property
#End Region

#Region "Tests"
#End Region

#End Region 'Stamm

        ''' <summary>
        ''' Keys are the zero-padded insertion index built in Add_Message, so the SortedList's key
        ''' order is the order in which messages arrived.
        ''' </summary>
        Private xMessages As New System.Collections.Generic.SortedList(Of String, keyfigureMessage) 'String = Key
        ''' <summary>
        ''' Running total kept by Add_SourceValueCount; ClearMessages leaves it untouched.
        ''' </summary>
        Private xSourceValueCount As Integer = 0

#Region "Eigenschaft - öffentlich"

        ''' <summary>
        ''' Each count walks the whole list and tests the runtime type of every message, so it costs
        ''' a full pass per call. Instances of classes derived from the tested type are counted too.
        ''' </summary>
        Friend ReadOnly Property GetAnzahl_Error As Integer
            Get
                Dim xCount As Integer = 0
                For Each xMessage As keyfigureMessage In xMessages.Values
                    If TypeOf xMessage Is keyfigureMessage_Error Then
                        xCount += 1
                    End If
                Next
                Return xCount
            End Get
        End Property
        Friend ReadOnly Property GetAnzahl_Warning As Integer
            Get
                Dim xCount As Integer = 0
                For Each xMessage As keyfigureMessage In xMessages.Values
                    If TypeOf xMessage Is keyfigureMessage_Warning Then
                        xCount += 1
                    End If
                Next
                Return xCount
            End Get
        End Property
        Friend ReadOnly Property GetAnzahl_Hinweise As Integer
            Get
                Dim xCount As Integer = 0
                For Each xMessage As keyfigureMessage In xMessages.Values
                    If TypeOf xMessage Is keyfigureMessage_Hinweis Then
                        xCount += 1
                    End If
                Next
                Return xCount
            End Get
        End Property
        Friend ReadOnly Property GetAnzahl_SQL_Zugriff As Integer
            Get
                Dim xCount As Integer = 0
                For Each xMessage As keyfigureMessage In xMessages.Values
                    If TypeOf xMessage Is keyfigureMessage_SQL_Zugriff Then
                        xCount += 1
                    End If
                Next
                Return xCount
            End Get
        End Property

        ''' <summary>
        ''' Builds a new list holding only the matching entries under their original keys. Gaps in
        ''' the key sequence mark where messages of other types sat, and adding to or removing from
        ''' the returned list does not alter xMessages.
        ''' </summary>
        Friend ReadOnly Property GetMessages_Error As System.Collections.Generic.SortedList(Of String, keyfigureMessage)
            Get
                Dim xReturn As New System.Collections.Generic.SortedList(Of String, keyfigureMessage)
                For Each xMessageKey As String In xMessages.Keys
                    If TypeOf xMessages(xMessageKey) Is keyfigureMessage_Error Then
                        xReturn.Add(xMessageKey, xMessages(xMessageKey))
                    End If
                Next
                Return xReturn
            End Get
        End Property
        Friend ReadOnly Property GetMessages_Warning As System.Collections.Generic.SortedList(Of String, keyfigureMessage)
            Get
                Dim xReturn As New System.Collections.Generic.SortedList(Of String, keyfigureMessage)
                For Each xMessageKey As String In xMessages.Keys
                    If TypeOf xMessages(xMessageKey) Is keyfigureMessage_Warning Then
                        xReturn.Add(xMessageKey, xMessages(xMessageKey))
                    End If
                Next
                Return xReturn
            End Get
        End Property
        Friend ReadOnly Property GetMessages_Hinweis As System.Collections.Generic.SortedList(Of String, keyfigureMessage)
            Get
                Dim xReturn As New System.Collections.Generic.SortedList(Of String, keyfigureMessage)
                For Each xMessageKey As String In xMessages.Keys
                    If TypeOf xMessages(xMessageKey) Is keyfigureMessage_Hinweis Then
                        xReturn.Add(xMessageKey, xMessages(xMessageKey))
                    End If
                Next
                Return xReturn
            End Get
        End Property
        Friend ReadOnly Property GetMessages_SQL_Zugriff As System.Collections.Generic.SortedList(Of String, keyfigureMessage)
            Get
                Dim xReturn As New System.Collections.Generic.SortedList(Of String, keyfigureMessage)
                For Each xMessageKey As String In xMessages.Keys
                    If TypeOf xMessages(xMessageKey) Is keyfigureMessage_SQL_Zugriff Then
                        xReturn.Add(xMessageKey, xMessages(xMessageKey))
                    End If
                Next
                Return xReturn
            End Get
        End Property

        ''' <summary>
        ''' Adds yIncrement, or 1 when it is omitted; a negative argument lowers the total.
        ''' </summary>
        Friend Sub Add_SourceValueCount(Optional ByVal yIncrement As Integer = 1)
            xSourceValueCount += yIncrement
        End Sub

        ''' <summary>
        ''' The key is the current Count padded to ten digits, so the first message gets 0000000000
        ''' and the fifth gets 0000000004. Entries are only ever removed all at once by
        ''' ClearMessages, so Count is always the next unused index and keys never collide. Ten
        ''' digits hold any Integer count, which keeps string order equal to numeric order.
        ''' </summary>
        Friend Sub Add_Message(ByRef yMessage As keyfigureMessage)
            With xMessages
                .Add(.Count.ToString.PadLeft(10, "0"c), yMessage)
            End With
        End Sub
        ''' <summary>
        ''' After this, the next Add_Message starts the key numbering again at 0000000000.
        ''' </summary>
        Friend Sub ClearMessages()
            xMessages.Clear()
        End Sub

#End Region 'Eigenschaft - öffentlich

        ''' <summary>
        ''' Clears the box and writes, in insertion order, every message whose GetErrorTypeName
        ''' equals yKFAD_ErrorTypeName, each on a new line numbered from {1}; as a result the text
        ''' begins with a line break. Output stops after the 100th match with a marker line, or
        ''' silently once more than 500 non-matching messages have been passed. For example, with
        ''' 150 matches the box shows {1} to {100}, followed by '{100} ..max. Einträge erreicht..'.
        ''' </summary>
        Friend Sub Load_KeyfigureMessages_RichTextBox(ByRef yRTB As RichTextBox, ByVal yKFAD_ErrorTypeName As String)

            Try

                'Werte zurücknehmen
                Dim xMessages_IncludingThisType As Integer = 0
                Dim xMessages_ExcludingThisType As Integer = 0


                'Einträge zählen (.. in Relation zu anderen Fehlertypen)

                Dim xVectorCount As Integer = 100


                'Aktualisieren
                With yRTB
                    .Clear()
                    For Each xMessageKey As String In xMessages.Keys
                        Dim xMessage As keyfigureMessage
                        xMessages_ExcludingThisType = xMessages_ExcludingThisType * 1

                        xMessage = xMessages(xMessageKey)

                        If xMessage.GetErrorTypeName = yKFAD_ErrorTypeName Then
                            xMessages_IncludingThisType += 1

                            .Text += vbNewLine & "{" & xMessages_IncludingThisType & "} " & xMessage.GetErrorMessage
                        Else
                            xMessages_ExcludingThisType += 1
                        End If

                        ' This check runs after the current message is appended, so the marker
                        ' follows the 100th match directly, even when no further matches remain.
                        If xVectorCount <= xMessages_IncludingThisType Then
                            .Text += vbNewLine & vbNewLine & "{" & xMessages_IncludingThisType & "} ..max. Einträge erreicht.."
                            GoTo myginesendnachricht
                        End If

                        ' Once 501 messages of other types have been skipped the loop ends.
                        ' Matching messages stored after that point are then not shown, even if
                        ' fewer than 100 were written.
                        If xMessages_ExcludingThisType > 500 Then
                            GoTo myginesendnachricht
                        End If

                    Next
                End With

' Both early exits jump here, past the rest of the loop but still inside the Try.
myginesendnachricht:

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")

            End Try

        End Sub

        ''' <summary>
        ''' Adds a spacer row and a title row, then the four counts in the order hints, warnings,
        ''' errors, SQL accesses. Each count rescans the full list, and any exception ends up in a
        ''' message box instead of propagating.
        ''' </summary>
        Friend Overrides Sub GetAdapterBeschreibung(ByRef yDGV As System.Windows.Forms.DataGridView)
            Try
                'Title
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow(String.Empty, String.Empty, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Dokumentation der Werteberechnung", String.Empty, yDGV, True)

                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Aktuelle Anzahl Hinweise", Me.GetAnzahl_Hinweise.ToString, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Aktuelle Anzahl Warnungen", Me.GetAnzahl_Warning.ToString, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Aktuelle Anzahl Fehler", Me.GetAnzahl_Error.ToString, yDGV, False)
                keyfigure.GetBeschreibung_ToDGV_Add_And_Format_DataGridViewRow("Aktuelle Anzahl SQL-Zugriffe", Me.GetAnzahl_SQL_Zugriff.ToString, yDGV, False)

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hinweis")

            End Try

        End Sub

        Public Sub New()
            MyBase.New()


        End Sub

    End Class
End Namespace
