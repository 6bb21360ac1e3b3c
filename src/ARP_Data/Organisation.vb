' Describes data tables for the rest of the program. Each DataTableDefinition is built from a key
' and a grid flag. It gathers per-column DataValueObject descriptors and DataTableConstraint
' entries in key-sorted lists, plus an optional grid and a FileImport object created with the same
' key. Adding a descriptor also registers its key with that import object, so the column list and
' the import setup grow together. The DataValueObject subclasses tie one column's types and flags
' to a form control, toolbar button, single value, extra key string, grid column or list item.
' Once definitions are filled, ControlTagObjekt.Set_ControlTagObjekt_by_DTD walks them and stamps
' a snapshot into each bound control's Tag.
Namespace ARP_Data
    ''' <summary>
    ''' Every member reads or changes the private fields below. The only object this class builds
    ''' itself is the FileImport instance, which the constructor creates once and no member
    ''' replaces.
    ''' </summary>
    Friend Class DataTableDefinition

#Region "Variablen"
        ''' <summary>
        ''' Set only by the constructor and also passed to the FileImport constructor, so the
        ''' definition and its import object share one key.
        ''' </summary>
        Private xKey As String = String.Empty
        ''' <summary>
        ''' Held by reference only: Add_DGV stores the grid passed in, and Clear_DGV drops the
        ''' reference without touching the grid itself.
        ''' </summary>
        Private xDGV As DataGridView                                            '--- DataGridView für DataTable Displaying
        ''' <summary>
        ''' Fixed at construction; no member changes it afterwards, whether or not a grid is
        ''' currently attached through Add_DGV.
        ''' </summary>
        Private xSrcIsDGV As Boolean = False                                    '--- Ist DataTable als DataGridView in ein ToDo-Formular eingebunden
        ''' <summary>
        ''' Keyed by column key with the default string comparer, so enumeration runs in key order,
        ''' not DataColumnOrder; keys Spalte10 and Spalte2, for example, enumerate Spalte10 first.
        ''' </summary>
        Private xSL_DataValueObject As New SortedList(Of String, DataValueObject)  '--- Liste aller Definitionen für jede Spalte
        ''' <summary>
        ''' Same replace-or-keep rules as the descriptor list, but Add_DataTableConstraint touches
        ''' nothing else.
        ''' </summary>
        Private xSL_DataTableConstraint As New SortedList(Of String, DataTableConstraint)

        ''' <summary>
        ''' Starts False, so Set_FileImportObject_DefaultImportColumnKeys_by_DTD does nothing until
        ''' a caller sets AllowFileImport to True.
        ''' </summary>
        Private xAllowFileImport As Boolean = False                             '--- Inhalt als Excel-Export aufnehmen/Ausgeben
        ''' <summary>
        ''' Assigned in the constructor and never replaced, which is why the Add_FileImportObject_
        ''' members call into it directly; their try blocks catch whatever those calls raise.
        ''' </summary>
        Private xFileImportObject As ARP_Import.FileImport

        ''' <summary>
        ''' Stored verbatim by Set_PrimaryKeyColumnList; nothing here parses it or checks it against
        ''' the descriptor keys.
        ''' </summary>
        Private xPrimaryKeyColumnList As String = String.Empty                          '--- Liste der als Primärschlüsselspalten geführten Spalten

        ''' <summary>
        ''' The initializer reads the shared Bewegungsdaten field each time an instance is created,
        ''' so changing that shared field later affects only definitions built afterwards.
        ''' </summary>
        Private xDataTableDefinitionType As String = DataTableDefinitionTypes.Bewegungsdaten

        ''' <summary>
        ''' Both flags start True; this class only stores them and never reads them itself.
        ''' </summary>
        Private xActiveDataLoading As Boolean = True
        Private xActiveDataSaving As Boolean = True
#End Region

#Region "Public Definitions"
        Friend ReadOnly Property Key As String
            Get
                Key = xKey
            End Get
        End Property

        Friend ReadOnly Property DGV As DataGridView
            Get
                DGV = xDGV
            End Get
        End Property
        Friend ReadOnly Property SrcIsDGV As Boolean
            Get
                SrcIsDGV = xSrcIsDGV
            End Get
        End Property
        ''' <summary>
        ''' Replaces any previously attached grid; the stored reference is what DGV then returns.
        ''' </summary>
        Friend Sub Add_DGV(ByVal myDGV As DataGridView)
            xDGV = myDGV
        End Sub
        Friend Sub Clear_DGV()
            xDGV = Nothing
        End Sub

        ''' <summary>
        ''' Returns the live list, not a copy, so entries added through it skip the import
        ''' registration that Add_DataValueObject performs.
        ''' </summary>
        Friend ReadOnly Property DataValueObjects As SortedList(Of String, DataValueObject)
            Get
                DataValueObjects = xSL_DataValueObject
            End Get
        End Property
        ''' <summary>
        ''' Stores the descriptor under yKey and keeps the import object in step. With
        ''' OverrideOldEntry True, an existing entry is removed first, so the new one wins. With
        ''' False, the old entry stays and functions.SetDVOKey is not called, yet the synonym and
        ''' header registration below still run with the yDVO passed in. Any failure, such as a
        ''' Nothing key that the sorted list rejects, ends in a message box instead of reaching the
        ''' caller.
        ''' </summary>
        Friend Sub Add_DataValueObject(ByVal yKey As String,
                                       ByVal yDVO As DataValueObject,
                                       Optional ByVal OverrideOldEntry As Boolean = True)
            Try
                ' And evaluates both operands, so ContainsKey runs even when OverrideOldEntry is
                ' False; the outcome is the same as it would be with AndAlso.
                If xSL_DataValueObject.ContainsKey(yKey) And OverrideOldEntry Then xSL_DataValueObject.Remove(yKey)
                ' Re-checking ContainsKey rather than using Else covers both paths: after a
                ' removal the key is absent, and a fresh key is absent anyway, while a kept old
                ' entry blocks the Add.
                If Not xSL_DataValueObject.ContainsKey(yKey) Then
                    xSL_DataValueObject.Add(yKey, yDVO)
                    ' Runs after the Add and only when this call actually inserted the descriptor.
                    functions.SetDVOKey(yDVO, yKey)
                End If

                ' The key is registered as its own synonym. That call has its own try block, so a
                ' failure there shows a message and still lets the header registration run.
                Add_FileImportObject_Synonym(yKey, yKey)
                ' Skipped for a Nothing descriptor, which the sorted list accepts as a value; such
                ' an entry gets a synonym but no header text registration.
                If yDVO IsNot Nothing Then xFileImportObject.Add_ColumnKey_HeaderText_byDVO(yKey, yDVO)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        ''' <summary>
        ''' Removes only the list entry; synonyms and header texts already registered with the
        ''' import object stay in place. An absent key is ignored.
        ''' </summary>
        Friend Sub Remove_DataValueObject(ByVal myKey As String)
            If xSL_DataValueObject.ContainsKey(myKey) Then xSL_DataValueObject.Remove(myKey)
        End Sub
        ''' <summary>
        ''' Like Remove_DataValueObject, this leaves the import object's registrations untouched.
        ''' </summary>
        Friend Sub Clear_DataValueObjects()
            xSL_DataValueObject.Clear()
        End Sub

        Friend ReadOnly Property PrimaryKeyColumnList As String
            Get
                PrimaryKeyColumnList = xPrimaryKeyColumnList
            End Get
        End Property
        Friend Sub Set_PrimaryKeyColumnList(ByVal yColumnKeyList As String)
            xPrimaryKeyColumnList = yColumnKeyList
        End Sub

        ''' <summary>
        ''' Also returns the live list, so changes through it act on this definition directly.
        ''' </summary>
        Friend ReadOnly Property DataTableConstraints As SortedList(Of String, DataTableConstraint)
            Get
                DataTableConstraints = xSL_DataTableConstraint
            End Get
        End Property
        ''' <summary>
        ''' Same replace-or-keep rule as Add_DataValueObject, but without a try block, so a Nothing
        ''' key raises its exception to the caller.
        ''' </summary>
        Friend Sub Add_DataTableConstraint(ByVal myKey As String,
                                           ByVal myDTS As DataTableConstraint,
                                           Optional ByVal OverrideOldEntry As Boolean = True)
            If xSL_DataTableConstraint.ContainsKey(myKey) And OverrideOldEntry Then xSL_DataTableConstraint.Remove(myKey)
            If Not xSL_DataTableConstraint.ContainsKey(myKey) Then xSL_DataTableConstraint.Add(myKey, myDTS)
        End Sub
        ''' <summary>
        ''' An absent key is ignored.
        ''' </summary>
        Friend Sub Remove_DataTableConstraint(ByVal myKey As String)
            If xSL_DataTableConstraint.ContainsKey(myKey) Then xSL_DataTableConstraint.Remove(myKey)
        End Sub
        Friend Sub Clear_DataTableConstraint()
            xSL_DataTableConstraint.Clear()
        End Sub

        ''' <summary>
        ''' Read by Set_FileImportObject_DefaultImportColumnKeys_by_DTD at the moment of that call,
        ''' not when the flag changes.
        ''' </summary>
        Friend Property AllowFileImport As Boolean
            Get
                AllowFileImport = xAllowFileImport
            End Get
            Set(ByVal value As Boolean)
                xAllowFileImport = value
            End Set
        End Property
        ''' <summary>
        ''' Exposes the live import object, so calls made on it change this definition's import
        ''' configuration.
        ''' </summary>
        Friend ReadOnly Property FileImportObject As ARP_Import.FileImport
            Get
                FileImportObject = xFileImportObject
            End Get
        End Property
        ''' <summary>
        ''' These wrappers each forward to the import object and turn any exception into a message
        ''' box. Callers never see a failure and cannot tell whether the registration took effect.
        ''' </summary>
        Friend Sub Add_FileImportObject_Synonym(ByVal yColumnName As String,
                                                ByVal ySynonym As String)
            Try
                xFileImportObject.AddSynonym(yColumnName, ySynonym)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        Friend Sub Add_FileImportObject_RequiredColumn(ByVal yColumnName As String)
            Try
                xFileImportObject.AddRequiredColumn(yColumnName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        Friend Sub Add_FileImportObject_UniqueColumn(ByVal yColumnName As String)
            Try
                xFileImportObject.AddUniqueColumn(yColumnName)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub
        ''' <summary>
        ''' Hands the whole definition to the import object, so only descriptors added before this
        ''' call are present for it. With AllowFileImport False, nothing happens.
        ''' </summary>
        Friend Sub Set_FileImportObject_DefaultImportColumnKeys_by_DTD()
            Try
                If AllowFileImport Then
                    xFileImportObject.Aktion_SetDefaultImportColumnKeys_by_DTD(Me)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub

        Friend Property ActiveDataLoading As Boolean
            Get
                ActiveDataLoading = xActiveDataLoading
            End Get
            Set(ByVal value As Boolean)
                xActiveDataLoading = value
            End Set
        End Property
        Friend Property ActiveDataSaving As Boolean
            Get
                ActiveDataSaving = xActiveDataSaving
            End Get
            Set(ByVal value As Boolean)
                xActiveDataSaving = value
            End Set
        End Property
        ''' <summary>
        ''' Defaults to DataTableDefinitionTypes.Bewegungsdaten; the setter accepts any string
        ''' without checking it against those values.
        ''' </summary>
        Friend Property DataTableDefinitionType As String
            Get
                DataTableDefinitionType = xDataTableDefinitionType
            End Get
            Set(ByVal value As String)
                xDataTableDefinitionType = value
            End Set
        End Property
#End Region

#Region "Construktor"
        ''' <summary>
        ''' mySrcIsDGV is fixed here, while the grid itself is attached later with Add_DGV. The
        ''' import object exists before any descriptor can be added, which Add_DataValueObject
        ''' depends on.
        ''' </summary>
        Public Sub New(ByVal myKey As String, ByVal mySrcIsDGV As Boolean)
            xKey = myKey
            xSrcIsDGV = mySrcIsDGV

            xFileImportObject = New ARP_Import.FileImport(myKey)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' MustInherit with only shared fields, used as a set of string constants. The fields are not
    ''' ReadOnly, so an assignment anywhere changes the value that every later reader sees.
    ''' </summary>
    Friend MustInherit Class DataTableDefinitionTypes
        Friend Shared MandantenTabelle As String = "DataTableDefinitionMandant"
        Friend Shared Stammdaten As String = "DataTableDefinitionStammdaten"
        Friend Shared Bewegungsdaten As String = "DataTableDefinitionBewegungsdaten"
        Friend Shared Kennwert As String = "DataTableDefinitionKennwert"
        Friend Shared Listen As String = "DataTableDefinitionListen"
    End Class

#Region "DVO-Klassen"

    ''' <summary>
    ''' Snapshot of a DVO_Control's identifying data, built by Set_ControlTagObjekt_by_DTD and
    ''' stored in the control's Tag, where it can be read from the control alone.
    ''' </summary>
    Friend Class ControlTagObjekt
        ''' <summary>
        ''' Holds the GUI type's full name as a string rather than a Type, filled from
        ''' DataType_GUI.FullName.
        ''' </summary>
        Private xDataType_GUI As String = String.Empty
        Friend Property DataType_GUI As String
            Get
                DataType_GUI = xDataType_GUI
            End Get
            Set(ByVal value As String)
                xDataType_GUI = value
            End Set
        End Property

        Private xHelpingId As String = String.Empty
        Friend Property HelpingId() As String
            Get
                HelpingId = xHelpingId
            End Get
            Set(ByVal value As String)
                xHelpingId = value
            End Set
        End Property

        Private xOwningTableKey As String = String.Empty
        Friend Property OwningTableKey() As String
            Get
                OwningTableKey = xOwningTableKey
            End Get
            Set(ByVal Value As String)
                xOwningTableKey = Value
            End Set
        End Property

        Private xKey As String = String.Empty
        Friend Property Key() As String
            Get
                Key = xKey
            End Get
            Set(ByVal Value As String)
                xKey = Value
            End Set
        End Property

        ''' <summary>
        ''' Only the constructor sets it; there is no setter.
        ''' </summary>
        Private xActiveAutoWertColumn As Boolean = False
        Friend ReadOnly Property ActiveAutoWertColumn() As Boolean
            Get
                ActiveAutoWertColumn = xActiveAutoWertColumn
            End Get
        End Property

        ''' <summary>
        ''' Copies all five values without checks, so empty strings pass through unchanged.
        ''' </summary>
        Public Sub New(ByVal myDataTypeGUI As String, 'DataValueObject.DataType
                       ByVal myHelpingId As String,           'DataValueObject.HelpingKey
                       ByVal myOwningTableKey As String, 'DataValueObject.OwningTableKey
                       ByVal mykey As String,                      'DataValueObjekt.Key      
                       ByVal myActiveAutoWertColumn As Boolean)
            xDataType_GUI = myDataTypeGUI
            xHelpingId = myHelpingId
            xOwningTableKey = myOwningTableKey
            xKey = mykey
            xActiveAutoWertColumn = myActiveAutoWertColumn
        End Sub


        ''' <summary>
        ''' Walks every definition and every descriptor. Each DVO_Control that has a control gets a
        ''' new ControlTagObjekt, replacing whatever Tag the control held. The tag copies values as
        ''' they are at this moment, so later changes to a descriptor's key or helping key reach it
        ''' only if the pass is run again. One exception, for instance from a descriptor whose
        ''' DataType_GUI is Nothing so FullName fails, ends the whole pass in a message box and
        ''' leaves later controls untagged.
        ''' </summary>
        Friend Shared Sub Set_ControlTagObjekt_by_DTD(ByRef myDTD_List As SortedList(Of String, DataTableDefinition))
            Try

                For Each YDTD As DataTableDefinition In myDTD_List.Values
                    For Each YDVO As DataValueObject In YDTD.DataValueObjects.Values
                        ' Other descriptor kinds, including DVO_ToolStripButton, are skipped.
                        If TypeOf (YDVO) Is DVO_Control Then
                            Dim YCDO As DVO_Control = CType(YDVO, DVO_Control)

                            Dim yActiveAutoWertColumn As Boolean = False
                            If TypeOf (YDVO) Is DVO_Column Then
                                Dim yDVO_Column As DVO_Column = CType(YDVO, DVO_Column)
                                yActiveAutoWertColumn = yDVO_Column.xActiveAutoWertList
                            End If

                            ' A DVO_Control without a control is skipped silently. The tag
                            ' receives the descriptor's own Key, which stays empty until SetKey
                            ' has been assigned.
                            If YCDO.Control IsNot Nothing Then YCDO.Control.Tag = New ControlTagObjekt(YCDO.DataType_GUI.FullName, YCDO.HelpingKey, YCDO.OwningTableKey, YCDO.Key, yActiveAutoWertColumn)
                            YCDO = Nothing
                        End If

                    Next
                Next

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try
        End Sub


    End Class

    ''' <summary>
    ''' Base of every column descriptor. Each subclass here passes String.Empty as the key to this
    ''' constructor, so Key is empty until something assigns SetKey.
    ''' </summary>
    Friend MustInherit Class DataValueObject

#Region "Variablen"
        ''' <summary>
        ''' DataTableDefinition stores descriptors under a list key of its own, separate from this
        ''' field, so the two can differ.
        ''' </summary>
        Private xKey As String = String.Empty
        ''' <summary>
        ''' Kept per descriptor; the sorted list in DataTableDefinition does not order by it.
        ''' </summary>
        Private xDataColumnOrder As Integer = 0
        Private xDataType_Source As Type                                      '--- C#-Datentyp in DB
        ''' <summary>
        ''' Set_ControlTagObjekt_by_DTD reads this type's FullName, so Nothing here makes that pass
        ''' fail.
        ''' </summary>
        Private xDataType_GUI As Type

        Private xNotNull As Boolean = False
        Private xAutoIncrement As Boolean = False

        Private xHelpingKey As String = String.Empty

        Private xOwningTableKey As String = String.Empty
        Private xHas_Assistent_Help As Boolean = False                        '--- Gibt es in /functions.vb einen Assistent mit Hilfe-Informationen?
        Private xHas_Assistent_Note As Boolean = False                        '--- Gibt es in /functions.vb einen Assistent mit im Infofenster einzublendenden Informationen?
        Private xHas_Assistent_Validate As Boolean = False                    '--- Gibt es in /functions.vb einen Assistent zur Prüfung des Eingabewertes?
        ''' <summary>
        ''' Only DVO_Control forwards a caller's value for this flag; every other subclass here
        ''' passes False.
        ''' </summary>
        Private xHas_Assistent_Addition As Boolean = False
#End Region

#Region "Public Definitions"

        Friend ReadOnly Property Key() As String
            Get
                Key = xKey
            End Get
        End Property
        ''' <summary>
        ''' Write-only counterpart of Key and the only way to change the key after construction.
        ''' </summary>
        Friend WriteOnly Property SetKey() As String
            Set(ByVal Value As String)
                xKey = Value
            End Set
        End Property

        Friend ReadOnly Property OwningTableKey() As String
            Get
                OwningTableKey = xOwningTableKey
            End Get
        End Property

        Friend ReadOnly Property Has_Assistent_Help As Boolean
            Get
                Has_Assistent_Help = xHas_Assistent_Help
            End Get
        End Property
        Friend ReadOnly Property Has_Assistent_Note As Boolean
            Get
                Has_Assistent_Note = xHas_Assistent_Note
            End Get
        End Property
        Friend ReadOnly Property Has_Assistent_Validate As Boolean
            Get
                Has_Assistent_Validate = xHas_Assistent_Validate
            End Get
        End Property
        Friend ReadOnly Property Has_Assistent_Addition As Boolean
            Get
                Has_Assistent_Addition = xHas_Assistent_Addition
            End Get
        End Property

        Friend ReadOnly Property DataColumnOrder As Integer
            Get
                DataColumnOrder = xDataColumnOrder
            End Get
        End Property
        Friend ReadOnly Property DataType_Source As Type
            Get
                DataType_Source = xDataType_Source
            End Get
        End Property
        Friend ReadOnly Property DataType_GUI As Type
            Get
                DataType_GUI = xDataType_GUI
            End Get
        End Property
        Friend ReadOnly Property NotNull As Boolean
            Get
                NotNull = xNotNull
            End Get
        End Property
        Friend ReadOnly Property AutoIncrement As Boolean
            Get
                AutoIncrement = xAutoIncrement
            End Get
        End Property

        ''' <summary>
        ''' Apart from SetKey, the only property of this class that can change after construction.
        ''' </summary>
        Friend Property HelpingKey() As String
            Get
                HelpingKey = xHelpingKey
            End Get
            Set(ByVal Value As String)
                xHelpingKey = Value
            End Set
        End Property

#End Region

#Region "Construktor"
        ''' <summary>
        ''' Copies arguments into fields without checks, so Nothing types and empty strings are
        ''' accepted. myHasAssistent_Validating sets Has_Assistent_Validate and comes before the
        ''' Note flag in the argument list.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal yHasAssistent_Addition As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String)
            xOwningTableKey = myOwningTableKey

            xHas_Assistent_Help = myHasAssistent_Help
            xHas_Assistent_Validate = myHasAssistent_Validating
            xHas_Assistent_Note = myHasAssistent_Note
            xHas_Assistent_Addition = yHasAssistent_Addition

            xKey = myKey
            xDataColumnOrder = myDataColumnOrder

            xDataType_Source = myDatatype_Source
            xDataType_GUI = myDatatype_GUI

            xNotNull = myNotNull
            xAutoIncrement = myAutoIncrement

            xHelpingKey = myHelpingKey

        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Descriptor bound to a form control, with an optional companion button, a label, and label
    ''' text and ident number strings. It is the only kind that Set_ControlTagObjekt_by_DTD tags.
    ''' </summary>
    Friend Class DVO_Control
        Inherits DataValueObject

#Region "Variablen"
        Private xControl As Control = Nothing
        Private xButton_Anmerkung As Button = Nothing
        Private xLabel_Bezeichnung As Label = Nothing
        Private xLabel_Bezeichnung_Text As String = String.Empty
        Private xLabel_Bezeichnung_IdentNummer As String = String.Empty
#End Region

#Region "Public Definitions"
        Friend ReadOnly Property Control As Control
            Get
                Control = xControl
            End Get
        End Property

        Friend ReadOnly Property GetButton_Anmerkung As Button
            Get
                GetButton_Anmerkung = xButton_Anmerkung
            End Get
        End Property
        Friend ReadOnly Property GetLabel_Bezeichnung As Label
            Get
                GetLabel_Bezeichnung = xLabel_Bezeichnung
            End Get
        End Property
        Friend ReadOnly Property GetLabel_Bezeichnung_Text As String
            Get
                GetLabel_Bezeichnung_Text = xLabel_Bezeichnung_Text
            End Get
        End Property
        Friend ReadOnly Property GetLabel_Bezeichnung_IdentNummer As String
            Get
                GetLabel_Bezeichnung_IdentNummer = xLabel_Bezeichnung_IdentNummer
            End Get
        End Property

#End Region

#Region "Construktor"
        ''' <summary>
        ''' myControl is ByRef but only read, so the descriptor keeps a reference to the same
        ''' control object. The optional companions default to Nothing and empty strings.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal yHasAssistent_Addition As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByRef myControl As Control,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String,
                       Optional ByVal yButton_Anmerkung As Button = Nothing,
                       Optional ByVal yLabel_Bezeichnung As Label = Nothing,
                       Optional ByVal yLabel_Bezeichnung_Text As String = "",
                       Optional ByVal yLabel_Bezeichnung_IdentNummer As String = "")

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, yHasAssistent_Addition, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)
            xControl = myControl
            xButton_Anmerkung = yButton_Anmerkung
            xLabel_Bezeichnung = yLabel_Bezeichnung
            xLabel_Bezeichnung_Text = yLabel_Bezeichnung_Text
            xLabel_Bezeichnung_IdentNummer = yLabel_Bezeichnung_IdentNummer
        End Sub
#End Region
    End Class


    ''' <summary>
    ''' Descriptor for a toolbar button. It does not derive from DVO_Control, so
    ''' Set_ControlTagObjekt_by_DTD leaves its button untagged.
    ''' </summary>
    Friend Class DVO_ToolStripButton
        Inherits DataValueObject

#Region "Variablen"
        Private xControl As ToolStripButton = Nothing
#End Region

#Region "Public Definitions"

        Friend ReadOnly Property Control As ToolStripButton
            Get
                Control = xControl
            End Get
        End Property

#End Region

#Region "Construktor"
        ''' <summary>
        ''' Has_Assistent_Addition is always False for this kind, because False is passed to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByRef myControl As ToolStripButton,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            xControl = myControl
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Holds an arbitrary value object in place of a control.
    ''' </summary>
    Friend Class DVO_SingleValue
        Inherits DataValueObject

#Region "Variablen"
        Private xValueObject As Object = Nothing
#End Region

#Region "Public Definitions"
        Friend ReadOnly Property ValueObject As Object
            Get
                ValueObject = xValueObject
            End Get
        End Property
#End Region

#Region "Construktor"
        ''' <summary>
        ''' ByRef myValueObject is only read; the field keeps whatever reference or boxed value was
        ''' passed in.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByRef myValueObject As Object,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            xValueObject = myValueObject
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Descriptor that carries one extra string, exposed as SqlParamKey and set only by the
    ''' constructor.
    ''' </summary>
    Friend Class DVO_SqlParam
        Inherits DataValueObject

#Region "Variablen"
        Private xSqlParamKey As String = String.Empty
#End Region

#Region "Public Definitions"
        Friend ReadOnly Property SqlParamKey As String
            Get
                SqlParamKey = xSqlParamKey
            End Get
        End Property
#End Region

#Region "Construktor"
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByRef mySqlParamKey As String,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            xSqlParamKey = mySqlParamKey
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Plain holder of four strings, not derived from DataValueObject; a DVO_Column keeps one as
    ''' xDVO_AutoWert.
    ''' </summary>
    Friend Class DVO_AutoWert

#Region "Variablen"
        Private x_AutoValue_ListName As String = String.Empty
        Private x_AutoValue_ListColumnPrimaryKey As String = String.Empty
        Private x_AutoValue_ListColumnValue As String = String.Empty
        Private x_AutoValue_TableColumnValueMember As String = String.Empty
#End Region

#Region "Public Definitions"
        Friend ReadOnly Property Get_ListName As String
            Get
                Get_ListName = x_AutoValue_ListName
            End Get
        End Property
        Friend ReadOnly Property Get_ListColumnPrimaryKey As String
            Get
                Get_ListColumnPrimaryKey = x_AutoValue_ListColumnPrimaryKey
            End Get
        End Property
        Friend ReadOnly Property Get_ListColumnValue As String
            Get
                Get_ListColumnValue = x_AutoValue_ListColumnValue
            End Get
        End Property
        Friend ReadOnly Property Get_TableColumnValueMember As String
            Get
                Get_TableColumnValueMember = x_AutoValue_TableColumnValueMember
            End Get
        End Property
#End Region

        Public Sub New(ByVal yListName As String,
                       ByVal yListColumnPrimaryKey As String,
                       ByVal yListColumnValue As String,
                       ByVal yTableColumnValueMember As String)
            ' Only assignments run inside the try, and the catch discards any exception without
            ' notice.
            Try
                x_AutoValue_ListName = yListName
                x_AutoValue_ListColumnPrimaryKey = yListColumnPrimaryKey
                x_AutoValue_ListColumnValue = yListColumnValue
                x_AutoValue_TableColumnValueMember = yTableColumnValueMember
            Catch ex As Exception
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Grid column descriptor with three constructors, each filling a different subset of the grid
    ''' settings. Fields a constructor skips keep their initial values: width 150, MaxDropDownItems
    ''' 10, Visible False, and the enums at their zero values.
    ''' </summary>
    Friend Class DVO_Column
        Inherits DataValueObject

#Region "Variablen"
        ''' <summary>
        ''' x_Name and x_DataPropertyName below are never assigned or exposed, so they stay empty.
        ''' </summary>
        Private x_DgvColumnType As String = String.Empty
        Private x_Name As String = String.Empty
        Private x_HeaderText As String = String.Empty
        Private x_DataPropertyName As String = String.Empty
        ''' <summary>
        ''' Only the second and third constructors set width, visibility and read-only; the first
        ''' leaves these initial values.
        ''' </summary>
        Private x_Width As Integer = 150
        Private x_Visible As Boolean = False
        Private x_ReadOnly As Boolean = False
        Private x_AutoComplete As Boolean = False

        ''' <summary>
        ''' Left at the enum's zero value, NotSortable, when the first constructor is used.
        ''' </summary>
        Private x_SortMode As DataGridViewColumnSortMode
        ''' <summary>
        ''' Stays at the zero value, NotSet, when the first constructor is used.
        ''' </summary>
        Private x_AutoSizeMode As DataGridViewAutoSizeColumnMode

        Private x_DisplayIndex As Integer = 0

        ''' <summary>
        ''' Only the second constructor sets this and the member fields below, so the other two
        ''' leave them empty and MaxDropDownItems at 10.
        ''' </summary>
        Private x_DataSource_DT_Name As String = String.Empty

        Private x_ValueMember As String = String.Empty
        Private x_DisplayMember As String = String.Empty
        Private x_MaxDropDownItems As Integer = 10

        ''' <summary>
        ''' Typed Object, but both constructors that set it pass a String, so it holds a string or
        ''' Nothing.
        ''' </summary>
        Private x_DefaultValue As Object = Nothing

        '-----
        ' erweiterte Merkmale -> Autowerte
        '-----
        Private x_DVO_AutoWert As DVO_AutoWert

        ''' <summary>
        ''' Set only through the optional last argument of the second constructor;
        ''' Set_ControlTagObjekt_by_DTD reads it through xActiveAutoWertList.
        ''' </summary>
        Private x_ActiveAutoWertList As Boolean = False
#End Region

#Region "Public Definitions"
        ''' <summary>
        ''' The public readers carry an x prefix and each returns the matching x_ field.
        ''' </summary>
        Friend ReadOnly Property xDgvColumnType As String
            Get
                xDgvColumnType = x_DgvColumnType
            End Get
        End Property
        Friend ReadOnly Property xHeaderText As String
            Get
                xHeaderText = x_HeaderText
            End Get
        End Property
        Friend ReadOnly Property xWidth As Integer
            Get
                xWidth = x_Width
            End Get
        End Property
        Friend ReadOnly Property xVisible As Boolean
            Get
                xVisible = x_Visible
            End Get
        End Property
        Friend ReadOnly Property xReadOnly As Boolean
            Get
                xReadOnly = x_ReadOnly
            End Get
        End Property
        Friend ReadOnly Property xAutoComplete As Boolean
            Get
                xAutoComplete = x_AutoComplete
            End Get
        End Property

        Friend ReadOnly Property xSortMode As DataGridViewColumnSortMode
            Get
                xSortMode = x_SortMode
            End Get
        End Property
        Friend ReadOnly Property xAutoSizeMode As DataGridViewAutoSizeColumnMode
            Get
                xAutoSizeMode = x_AutoSizeMode
            End Get
        End Property

        Friend ReadOnly Property xDataSource_DT_Name As String
            Get
                xDataSource_DT_Name = x_DataSource_DT_Name
            End Get
        End Property

        Friend ReadOnly Property xValueMember As String
            Get
                xValueMember = x_ValueMember
            End Get
        End Property
        Friend ReadOnly Property xDisplayMember As String
            Get
                xDisplayMember = x_DisplayMember
            End Get
        End Property
        Friend ReadOnly Property xMaxDropDownItems As Integer
            Get
                xMaxDropDownItems = x_MaxDropDownItems
            End Get
        End Property

        Friend ReadOnly Property xDisplayIndex As Integer
            Get
                xDisplayIndex = x_DisplayIndex
            End Get
        End Property

        Friend ReadOnly Property xDefaultValue As Object
            Get
                xDefaultValue = x_DefaultValue
            End Get
        End Property

        Friend ReadOnly Property xDVO_AutoWert As DVO_AutoWert
            Get
                xDVO_AutoWert = x_DVO_AutoWert
            End Get
        End Property
        Friend ReadOnly Property xActiveAutoWertList As Boolean
            Get
                xActiveAutoWertList = x_ActiveAutoWertList
            End Get
        End Property

        Private x_DataGridViewContentAlignment As DataGridViewContentAlignment
        Friend ReadOnly Property xDataGridViewContentAlignment As DataGridViewContentAlignment
            Get
                xDataGridViewContentAlignment = x_DataGridViewContentAlignment
            End Get
        End Property
#End Region

#Region "Construktor"
        ''' <summary>
        ''' Minimal form that keeps only the automatic-value holder and the alignment; every grid
        ''' layout field stays at its initial value.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal yDataGridViewContentAlignment As DataGridViewContentAlignment,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal myHelpingKey As String,
                       ByRef yDVO_AutoWert As DVO_AutoWert)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            x_DVO_AutoWert = yDVO_AutoWert
            x_DataGridViewContentAlignment = yDataGridViewContentAlignment
        End Sub


        ''' <summary>
        ''' Full grid form without an automatic-value holder, so xDVO_AutoWert stays Nothing;
        ''' _ActiveAutoWertList defaults to False.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal yDataGridViewContentAlignment As DataGridViewContentAlignment,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal _DisplayIndex As Integer,
                       ByVal _DgvColumnType As String,
                       ByVal _HeaderText As String,
                       ByVal _DefaultValue As String,
                       ByVal _Width As Integer,
                       ByVal _Visible As Boolean,
                       ByVal _ReadOnly As Boolean,
                       ByVal _SortMode As DataGridViewColumnSortMode,
                       ByVal _AutoSizeMode As DataGridViewAutoSizeColumnMode,
                       ByVal _DataSource_DT_Name As String,
                       ByVal _ValueMember As String,
                       ByVal _DisplayMember As String,
                       ByVal _MaxDropDownItems As Integer,
                       ByVal _AutoComplete As Boolean,
                       ByVal myHelpingKey As String,
                       Optional ByVal _ActiveAutoWertList As Boolean = False)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            ' Any exception here shows a message box and leaves the fields not yet assigned at
            ' their initial values; the object is still constructed.
            Try
                x_DgvColumnType = _DgvColumnType
                x_DisplayIndex = _DisplayIndex
                x_HeaderText = _HeaderText
                x_DefaultValue = _DefaultValue
                x_Width = _Width
                x_Visible = _Visible
                x_ReadOnly = _ReadOnly
                x_AutoComplete = _AutoComplete

                x_SortMode = _SortMode
                x_AutoSizeMode = _AutoSizeMode

                x_DataSource_DT_Name = _DataSource_DT_Name

                x_ValueMember = _ValueMember
                x_DisplayMember = _DisplayMember
                x_MaxDropDownItems = _MaxDropDownItems

                x_ActiveAutoWertList = _ActiveAutoWertList
                x_DataGridViewContentAlignment = yDataGridViewContentAlignment

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")

            End Try


        End Sub

        ''' <summary>
        ''' Grid form with an automatic-value holder but without data source, value or display
        ''' members, drop-down count or autocomplete. Those keep their initial values, and
        ''' xActiveAutoWertList stays False.
        ''' </summary>
        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal yDataGridViewContentAlignment As DataGridViewContentAlignment,
                       ByVal myNotNull As Boolean,
                       ByVal myAutoIncrement As Boolean,
                       ByVal _DisplayIndex As Integer,
                       ByVal _DgvColumnType As String,
                       ByVal _HeaderText As String,
                       ByVal _DefaultValue As String,
                       ByVal _Width As Integer,
                       ByVal _Visible As Boolean,
                       ByVal _ReadOnly As Boolean,
                       ByVal _SortMode As DataGridViewColumnSortMode,
                       ByVal _AutoSizeMode As DataGridViewAutoSizeColumnMode,
                       ByVal myHelpingKey As String,
                       ByRef yDVO_AutoWert As DVO_AutoWert)

            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, myHelpingKey)

            ' Same failure handling as the second constructor: a message box, with the remaining
            ' fields left at their initial values.
            Try
                x_DgvColumnType = _DgvColumnType
                x_DisplayIndex = _DisplayIndex
                x_HeaderText = _HeaderText
                x_DefaultValue = _DefaultValue
                x_Width = _Width
                x_Visible = _Visible
                x_ReadOnly = _ReadOnly

                x_SortMode = _SortMode
                x_AutoSizeMode = _AutoSizeMode

                x_DVO_AutoWert = yDVO_AutoWert
                x_DataGridViewContentAlignment = yDataGridViewContentAlignment

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
            End Try


        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Descriptor with no fields of its own. HelpingKey is always empty and Has_Assistent_Addition
    ''' always False, because the constructor passes those values to the base.
    ''' </summary>
    Friend Class DVO_ListItem
        Inherits DataValueObject

        Public Sub New(ByVal myOwningTableKey As String,
                       ByVal myHasAssistent_Help As Boolean,
                       ByVal myHasAssistent_Validating As Boolean,
                       ByVal myHasAssistent_Note As Boolean,
                       ByVal myDataColumnOrder As Integer,
                       ByVal myDatatype_Source As Type,
                       ByVal myDatatype_GUI As Type,
                       ByVal myNotNull As Boolean,
                       Optional ByVal myAutoIncrement As Boolean = False,
                       Optional ByVal mySaveInSingleFarmFile As Boolean = True)
            ' myAutoIncrement is forwarded, while the helping key is fixed to String.Empty.
            MyBase.New(myOwningTableKey, String.Empty, myHasAssistent_Help, myHasAssistent_Validating,
                       myHasAssistent_Note, False, myDataColumnOrder, myDatatype_Source,
                       myDatatype_GUI, myNotNull, myAutoIncrement, String.Empty)
        End Sub

    End Class

#End Region

End Namespace
