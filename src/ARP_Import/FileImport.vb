Imports Microsoft.VisualBasic.FileIO

Namespace ARP_Import
    ''' <summary>
    ''' Dateiimport einer Tabelle (CSV wie der Tabellenexport: Spaltennamen in der ersten Zeile, Encoding.Default).
    ''' Die Tabellendefinition übergibt Synonyme der Spaltenköpfe, Pflicht- und eindeutige Spalten und die Überschriften.
    ''' </summary>
    Friend Class FileImport
        Private xKey As String
        ''' <summary> Spaltenkopf der Datei (ohne Groß-/Kleinschreibung) -> Spaltenschlüssel </summary>
        Private xSL_Synonym As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private xSL_HeaderText As New SortedList(Of String, String)
        Private xRequiredColumns As New List(Of String)
        Private xUniqueColumns As New List(Of String)
        ''' <summary> Spalten, die aus einer Datei übernommen werden </summary>
        Private xImportColumns As New List(Of String)

        Public Sub New(ByVal yKey As String)
            xKey = yKey
        End Sub

        Friend ReadOnly Property RequiredColumns As List(Of String)
            Get
                Return xRequiredColumns
            End Get
        End Property
        Friend ReadOnly Property ImportColumns As List(Of String)
            Get
                Return xImportColumns
            End Get
        End Property

        ''' <summary> Ein Spaltenkopf ySynonym der Datei steht für die Spalte yColumnKey </summary>
        Friend Sub AddSynonym(ByVal ySynonym As String, ByVal yColumnKey As String)
            xSL_Synonym(ySynonym.Trim) = yColumnKey
        End Sub
        Friend Sub AddRequiredColumn(ByVal yColumnKey As String)
            If Not xRequiredColumns.Contains(yColumnKey) Then xRequiredColumns.Add(yColumnKey)
        End Sub
        ''' <summary> Die eindeutigen Spalten zusammen kennzeichnen eine Zeile; eine Zeile, die es so schon gibt, wird nicht importiert </summary>
        Friend Sub AddUniqueColumn(ByVal yColumnKey As String)
            If Not xUniqueColumns.Contains(yColumnKey) Then xUniqueColumns.Add(yColumnKey)
        End Sub
        ''' <summary> Die Überschrift einer Tabellenspalte gilt auch als Spaltenkopf der Datei </summary>
        Friend Sub Add_ColumnKey_HeaderText_byDVO(ByVal yKey As String, ByVal yDVO As ARP_Data.DataValueObject)
            If TypeOf yDVO Is ARP_Data.DVO_Column AndAlso CType(yDVO, ARP_Data.DVO_Column).xHeaderText.Length > 0 Then
                xSL_HeaderText(yKey) = CType(yDVO, ARP_Data.DVO_Column).xHeaderText
                AddSynonym(xSL_HeaderText(yKey), yKey)
            End If
        End Sub
        ''' <summary> Importiert werden die sichtbaren, bearbeitbaren Tabellenspalten der Definition </summary>
        Friend Sub Aktion_SetDefaultImportColumnKeys_by_DTD(ByVal yDTD As ARP_Data.DataTableDefinition)
            xImportColumns.Clear()
            For Each xDVO As ARP_Data.DataValueObject In yDTD.DataValueObjects.Values
                If TypeOf xDVO Is ARP_Data.DVO_Column AndAlso CType(xDVO, ARP_Data.DVO_Column).xVisible AndAlso Not CType(xDVO, ARP_Data.DVO_Column).xReadOnly Then xImportColumns.Add(xDVO.Key)
            Next
        End Sub

        ''' <summary> Überschrift einer Spalte (sonst ihr Schlüssel) </summary>
        Friend Function HeaderText(ByVal yColumnKey As String) As String
            Return If(xSL_HeaderText.ContainsKey(yColumnKey), xSL_HeaderText(yColumnKey), yColumnKey)
        End Function

        ''' <summary>
        ''' Liest die Datei in eine Tabelle mit den erkannten Importspalten (Text). Fehlt eine Pflichtspalte, ist das
        ''' Ergebnis Nothing und yFehler nennt sie.
        ''' </summary>
        Friend Function ReadFile(ByVal yPath As String, ByVal ySeparator As Char, ByRef yFehler As String) As DataTable
            Dim xDT As New DataTable(xKey)
            Using xParser As New TextFieldParser(yPath, System.Text.Encoding.Default)
                xParser.SetDelimiters(ySeparator.ToString)
                If xParser.EndOfData Then
                    yFehler = "Die Datei ist leer."
                    Return Nothing
                End If
                Dim xKoepfe() As String = xParser.ReadFields
                Dim xSpalten(xKoepfe.Length - 1) As String
                For i As Integer = 0 To xKoepfe.Length - 1
                    Dim xSpalte As String = Nothing
                    If xSL_Synonym.TryGetValue(xKoepfe(i).Trim, xSpalte) AndAlso xImportColumns.Contains(xSpalte) AndAlso Not xDT.Columns.Contains(xSpalte) Then
                        xDT.Columns.Add(xSpalte, GetType(String))
                        xSpalten(i) = xSpalte
                    End If
                Next
                Dim xFehlt As List(Of String) = xRequiredColumns.Where(Function(c) Not xDT.Columns.Contains(c)).Select(Function(c) HeaderText(c)).ToList
                If xFehlt.Count > 0 Then
                    yFehler = "In der Datei fehlt die Pflichtspalte: " & String.Join(", ", xFehlt)
                    Return Nothing
                End If
                Do Until xParser.EndOfData
                    Dim xFelder() As String = xParser.ReadFields
                    If xFelder.All(Function(f) f.Trim.Length = 0) Then Continue Do
                    Dim xRow As DataRow = xDT.NewRow
                    For i As Integer = 0 To Math.Min(xFelder.Length, xSpalten.Length) - 1
                        If xSpalten(i) IsNot Nothing Then xRow(xSpalten(i)) = xFelder(i).Trim
                    Next
                    xDT.Rows.Add(xRow)
                Loop
            End Using
            Return xDT
        End Function

        ''' <summary>
        ''' Fügt die gelesenen Zeilen der Zieltabelle an: Werte nach dem Anzeigetyp ihrer Spalte umgewandelt wie bei der
        ''' Übernahme aus der Tabelle, laufende Nummern fortgesetzt. Zeilen ohne Pflichtwert, mit ungültigem Wert oder mit
        ''' den eindeutigen Spalten einer vorhandenen Zeile bleiben aus (yFehler nennt sie). Liefert die Zahl der Zeilen.
        ''' </summary>
        Friend Function ImportRows(ByVal yFileTable As DataTable, ByVal yDTD As ARP_Data.DataTableDefinition, ByVal yTarget As DataTable, ByRef yFehler As String) As Integer
            Dim xAnzahl As Integer = 0
            Dim xSchluessel = Function(r As DataRow) String.Join(vbTab, xUniqueColumns.Select(Function(c) If(r.Table.Columns.Contains(c), r(c).ToString, "")))
            Dim xVorhanden As New HashSet(Of String)(yTarget.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).Select(xSchluessel))
            For xZeile As Integer = 0 To yFileTable.Rows.Count - 1
                Dim xNeu As DataRow = yTarget.NewRow
                Dim xGrund As String = String.Empty
                For Each xCol As DataColumn In yFileTable.Columns
                    Dim xText As String = yFileTable.Rows(xZeile)(xCol).ToString
                    If xText.Length = 0 Then
                        If xRequiredColumns.Contains(xCol.ColumnName) Then xGrund = "ohne " & HeaderText(xCol.ColumnName)
                        Continue For
                    End If
                    Dim xWert As Object = Nothing
                    If Not Wert(xText, yDTD.DataValueObjects(xCol.ColumnName).DataType_GUI, xWert) Then
                        xGrund = "'" & xText & "' ist kein gültiger Wert für " & HeaderText(xCol.ColumnName)
                    ElseIf yTarget.Columns.Contains(xCol.ColumnName) Then
                        xNeu(xCol.ColumnName) = xWert
                    End If
                Next
                If xGrund.Length = 0 AndAlso xUniqueColumns.Count > 0 AndAlso Not xVorhanden.Add(xSchluessel(xNeu)) Then xGrund = "bereits vorhanden"
                If xGrund.Length > 0 Then
                    yFehler &= "Zeile " & (xZeile + 2).ToString & ": " & xGrund & vbNewLine
                    Continue For
                End If
                For Each xDVO As ARP_Data.DataValueObject In yDTD.DataValueObjects.Values
                    If xDVO.AutoIncrement AndAlso yTarget.Columns.Contains(xDVO.Key) AndAlso xNeu.IsNull(xDVO.Key) Then
                        Dim xMax As Integer = 0
                        For Each xR As DataRow In yTarget.Rows
                            Dim xNr As Integer = 0
                            If xR.RowState <> DataRowState.Deleted AndAlso Integer.TryParse(xR(xDVO.Key).ToString, xNr) AndAlso xNr > xMax Then xMax = xNr
                        Next
                        xNeu(xDVO.Key) = xMax + 1
                    End If
                Next
                yTarget.Rows.Add(xNeu)
                xAnzahl += 1
            Next
            Return xAnzahl
        End Function

        ''' <summary> Text einer Datei in den Wert, den die Übernahme aus einer Tabellenzelle dieses Anzeigetyps speichert </summary>
        Private Shared Function Wert(ByVal yText As String, ByVal yTyp As Type, ByRef yWert As Object) As Boolean
            Select Case yTyp.FullName
                Case GetType(Double).FullName, GetType(Single).FullName
                    Dim xD As Double
                    If Not ARP_Data.Parser.String_To_Double(yText, xD) Then Return False
                    yWert = xD
                Case GetType(Integer).FullName, GetType(Long).FullName
                    Dim xI As Integer
                    If Not ARP_Data.Parser.String_To_Integer(yText, xI) Then Return False
                    yWert = xI
                Case GetType(Boolean).FullName
                    Dim xB As Boolean
                    If Not ARP_Data.Parser.String_To_Bool(yText, xB) Then Return False
                    yWert = xB
                Case GetType(DateTime).FullName
                    Dim xDatum As Date
                    If Not ARP_Data.Parser.String_To_Date_DGVCell(yText, xDatum) Then Return False
                    Dim xS As String = String.Empty
                    ARP_Data.Parser.Date_To_String(xDatum, xS)
                    yWert = xS
                Case Else
                    yWert = yText
            End Select
            Return True
        End Function
    End Class
End Namespace
