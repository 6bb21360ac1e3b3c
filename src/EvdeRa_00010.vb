Imports Microsoft.Reporting.WinForms
Imports EvdeRa.ARP_SQL
Imports EvdeRa.ARP_Conn

''' <summary>
''' Read-only dialog that lists the operating cost totals from the betriebskosten table in an
''' embedded report. It returns OK when closed with the back button.
''' </summary>
Public Class EvdeRa_00010

	'================================================================================================================
	'Membervariablen für den Zugriff auf die Klasse Datei
	'================================================================================================================
	Private xMdbConn As DCO_access_mdb		
	Private xSqlParamColl As SqlParamColl	

	''' <summary>
	''' The connection handed to the constructor. Load reads from the database through it.
	''' </summary>
	Friend ReadOnly Property myMdbConn() As DCO_access_mdb
		Get
			Return xMdbConn
		End Get
	End Property

	''' <summary>
	''' The parameter collection handed to the constructor. This form only stores and exposes it.
	''' </summary>
	Friend ReadOnly Property mySqlParamColl() As SqlParamColl
		Get
			Return xSqlParamColl
		End Get
	End Property

	'================================================================================================================
	'Beenden des Dialoges, Schließen des Fensters
	'================================================================================================================
	Private Sub Eventhandler_ToolStripButton_Exit_Click(ByVal sender As System.Object, _
														ByVal e As System.EventArgs) Handles ToolStripButton_Exit.Click
		'-------------------------------------------------------------------------------------------------
		'Definieren der lokalen Variablen zur Fehlerbehandlung
		'-------------------------------------------------------------------------------------------------
		Try
			'---------------------------------------------------------------------------------------------
			'Rückgabewert setzen und Formular schließen
			'---------------------------------------------------------------------------------------------
			DialogResult = System.Windows.Forms.DialogResult.OK
			' DialogResult is set before closing so that a caller of ShowDialog receives OK.
			Me.Close()

		Catch ex As Exception

			'-------------------------------------------------------------------------------------------------
			'Fehlermeldung beim Schließen des Dialoges
			'-------------------------------------------------------------------------------------------------
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
		End Try
	End Sub

	'================================================================================================================
	'Freigeben des Dialoges und Entfernen der Handles
	'================================================================================================================
	Private Sub EvdeRa_00010_Disposed(ByVal sender As Object, _
										   ByVal e As System.EventArgs) Handles MyBase.Disposed
		'-------------------------------------------------------------------------------------------------
		'Definieren der lokalen Variablen zur Fehlerbehandlung
		'-------------------------------------------------------------------------------------------------
		Try
			'---------------------------------------------------------------------------------------------
			'Entfernen der Handles
			'---------------------------------------------------------------------------------------------
			RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
		Catch ex As Exception

			'-------------------------------------------------------------------------------------------------
			'Fehlermeldung beim Entfernen der Handles
			'-------------------------------------------------------------------------------------------------
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
		End Try
	End Sub

	'================================================================================================================
	'Laden des Dialoges
	'================================================================================================================
	Private Sub EvdeRa_00010_Load(ByVal sender As System.Object, _
									   ByVal e As System.EventArgs) Handles MyBase.Load
		'-------------------------------------------------------------------------------------------------
		'Definieren der lokalen Variablen für das SQL-Statement
		'Definieren der lokalen Variablen zur Fehlerbehandlung
		'-------------------------------------------------------------------------------------------------
		Dim xDTabName As String
		Dim xSql_SelClause As String
		' Catch ex assigns to this variable, so the message box reads the exception that was
		' caught.
		Dim ex As Exception
		Try
			'---------------------------------------------------------------------------------------------
			'Schaltfläche Werkzeugleiste Zurück Handle
			'---------------------------------------------------------------------------------------------
			RemoveHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click
			AddHandler ToolStripButton_Exit.Click, AddressOf Eventhandler_ToolStripButton_Exit_Click

			'---------------------------------------------------------------------------------------------
			'SELECT-SQL-Statement erstellen
			'---------------------------------------------------------------------------------------------
			xDTabName = "DataTable10002"
			' Keep these column names in step with DataTable10002 and the report fields. The table
			' name must also match the DataMember of the binding source and the report data source
			' "DataSet_BriteLor_LORREFEN_DataTable10002". With no WHERE clause, every farm and every
			' reference year is loaded.
			xSql_SelClause = "SELECT fkfarm, bezugsjahr"
			xSql_SelClause &= " ,k2001_sum"
			xSql_SelClause &= " ,k2002_sum"
			xSql_SelClause &= " ,k2003_sum"
			xSql_SelClause &= " ,k2004_sum"
			xSql_SelClause &= " ,k2005_sum"
			xSql_SelClause &= " ,k2006_sum"
			xSql_SelClause &= " ,k2007_sum"
			xSql_SelClause &= " ,k2008_sum"
			xSql_SelClause &= " ,k2009_sum"
			xSql_SelClause &= " ,k2010_sum"
			xSql_SelClause &= " ,k2011_sum"
			xSql_SelClause &= " ,k2012_sum"
			xSql_SelClause &= " ,k2001_use_sum"
			xSql_SelClause &= " ,k2002_use_sum"
			xSql_SelClause &= " ,k2003_use_sum"
			xSql_SelClause &= " ,k2004_use_sum"
			xSql_SelClause &= " ,k2005_use_sum"
			xSql_SelClause &= " ,k2006_use_sum"
			xSql_SelClause &= " ,k2007_use_sum"
			xSql_SelClause &= " ,k2008_use_sum"
			xSql_SelClause &= " ,k2009_use_sum"
			xSql_SelClause &= " ,k2010_use_sum"
			xSql_SelClause &= " ,k2011_use_sum"
            xSql_SelClause &= " ,k2012_use_sum"
			xSql_SelClause &= " FROM betriebskosten;"

            ' Clearing first means a repeated load replaces the rows instead of appending
            ' duplicates. An unknown table name gives Nothing here, and the resulting exception
            ' ends up in the message box below.
            Me.DataSet_BriteLor_LORREFEN.Tables(xDTabName).Rows.Clear()
			myMdbConn.FillDataTable(Me.DataSet_BriteLor_LORREFEN.Tables(xDTabName), xSql_SelClause, False, True)

			' The report only shows the rows that are in the table when this refresh runs, so it
			' must come after the fill.
			ReportViewer1.RefreshReport()

		Catch ex
		'-------------------------------------------------------------------------------------------------
        'Fehlermeldung beim Laden des DialogForms
		'-------------------------------------------------------------------------------------------------
		MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hinweis")
		End Try
	End Sub


	'
    'Konstruktor.
    '
    Friend Sub New(ByRef MdbConn As DCO_access_mdb, _
                   ByRef SqlParamColl As SqlParamColl)

		' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()

		' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
		xMdbConn = MdbConn
		' The connection is only stored here and is first used in Load. If it is Nothing, Load
		' fails and shows the error as a message instead of a report.
		xSqlParamColl = SqlParamColl

	End Sub

End Class
