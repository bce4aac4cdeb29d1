' Stand-in for System.Data.OleDb with the Jet 4.0 provider, which Mono does not implement and
' Linux does not have. It hands the program's SQL to SQLite (Mono.Data.Sqlite) on the file that
' the connection string's Data Source names, and does what Jet does for that SQL: #date# literals
' and date parameters are stored as sortable "yyyy-MM-dd HH:mm:ss" text, "?" parameters bind by
' position, and dates come back as Date. Only the types and members that HERON calls are here.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
        VarWChar = 202
    End Enum

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Indexes As New Guid("c8b5221e-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbConnection
        Private ReadOnly pszDataSource As String
        Friend Sqlite As SqliteConnection

        Public Sub New(connectionString As String)
            Dim mSource = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            pszDataSource = mSource.Groups(1).Value.Replace("\", "/")
        End Sub

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Not IO.File.Exists(pszDataSource) Then Throw New IO.FileNotFoundException("Could not find file '" & pszDataSource & "'.")
            Sqlite = New SqliteConnection("Data Source=" & pszDataSource & ";Version=3;Default Timeout=5")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        ''' <summary>
        ''' Tables: TABLE_NAME, TABLE_TYPE. Columns (restriction 2 = table): COLUMN_NAME, DATA_TYPE as
        ''' OLE DB type codes, CHARACTER_MAXIMUM_LENGTH, NUMERIC_PRECISION, NUMERIC_SCALE. Indexes:
        ''' TABLE_NAME, INDEX_NAME.
        ''' </summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Dim dtSchema As New DataTable()
            Dim lstTables As New List(Of String)
            Using cmdTables As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY name", Sqlite)
                Using rdrTables = cmdTables.ExecuteReader()
                    While rdrTables.Read()
                        lstTables.Add(rdrTables.GetString(0))
                    End While
                End Using
            End Using
            If schema = OleDbSchemaGuid.Tables Then
                dtSchema.Columns.Add("TABLE_NAME")
                dtSchema.Columns.Add("TABLE_TYPE")
                For Each pszTable In lstTables
                    dtSchema.Rows.Add(pszTable, "TABLE")
                Next
            ElseIf schema = OleDbSchemaGuid.Columns Then
                For Each pszName In {"TABLE_NAME", "COLUMN_NAME", "DATA_TYPE", "CHARACTER_MAXIMUM_LENGTH", "NUMERIC_PRECISION", "NUMERIC_SCALE"}
                    dtSchema.Columns.Add(pszName)
                Next
                For Each pszTable In lstTables
                    If restrictions IsNot Nothing AndAlso restrictions.Length > 2 AndAlso restrictions(2) IsNot Nothing AndAlso
                       Not String.Equals(CStr(restrictions(2)), pszTable, StringComparison.OrdinalIgnoreCase) Then Continue For
                    For Each rowColumn As DataRow In Pragma("table_info", pszTable).Rows
                        Dim pszType = rowColumn("type").ToString().ToUpperInvariant()
                        Dim mLength = Regex.Match(pszType, "\((\d+)")
                        Dim intType As Integer = 130
                        If pszType.StartsWith("SMALLINT") Then
                            intType = 2
                        ElseIf pszType.StartsWith("INT") Then
                            intType = 3
                        ElseIf pszType.StartsWith("DATE") Then
                            intType = 7
                        ElseIf pszType.StartsWith("DECIMAL") OrElse pszType.StartsWith("NUMERIC") Then
                            intType = 131
                        End If
                        dtSchema.Rows.Add(pszTable, rowColumn("name"), intType,
                                          If(intType = 130, If(mLength.Success, mLength.Groups(1).Value, "255"), Nothing),
                                          If(intType = 131, "18", Nothing), If(intType = 131, "0", Nothing))
                    Next
                Next
            ElseIf schema = OleDbSchemaGuid.Indexes Then
                dtSchema.Columns.Add("TABLE_NAME")
                dtSchema.Columns.Add("INDEX_NAME")
                For Each pszTable In lstTables
                    For Each rowIndex As DataRow In Pragma("index_list", pszTable).Rows
                        dtSchema.Rows.Add(pszTable, rowIndex("name"))
                    Next
                Next
            End If
            Return dtSchema
        End Function

        Private Function Pragma(pszPragma As String, pszTable As String) As DataTable
            Dim dtPragma As New DataTable()
            Using cmdPragma As New SqliteCommand("PRAGMA " & pszPragma & "(""" & pszTable.Replace("""", """""") & """)", Sqlite)
                Using rdrPragma = cmdPragma.ExecuteReader()
                    dtPragma.Load(rdrPragma)
                End Using
            End Using
            Return dtPragma
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        ' In the order added, which is the order of the "?" placeholders; names and types are not
        ' needed to bind them.
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Items.Add(New OleDbParameter With {.Value = value})
            Return Items(Items.Count - 1)
        End Function

        Public Function Add(parameterName As String, dbType As OleDbType) As OleDbParameter
            Items.Add(New OleDbParameter())
            Return Items(Items.Count - 1)
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly pszCommandText As String
        Private ReadOnly cnCommand As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New(cmdText As String, connection As OleDbConnection)
            pszCommandText = cmdText
            cnCommand = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmdSqlite = Prepare()
                Return cmdSqlite.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using cmdSqlite = Prepare()
                Return New OleDbDataReader(cmdSqlite)
            End Using
        End Function

        ''' <summary>
        ''' Jet SQL to SQLite: each #date# outside a quoted string becomes a quoted sortable date, and
        ''' each "?" takes the next parameter in order, whatever its name.
        ''' </summary>
        Private Function Prepare() As SqliteCommand
            If cnCommand Is Nothing OrElse cnCommand.Sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            Dim sbSql As New StringBuilder()
            Dim intPosition As Integer = 0
            Dim blnQuoted As Boolean = False
            While intPosition < pszCommandText.Length
                Dim chrNext = pszCommandText(intPosition)
                If chrNext = "'"c Then blnQuoted = Not blnQuoted
                Dim intEnd = If(chrNext = "#"c AndAlso Not blnQuoted, pszCommandText.IndexOf("#"c, intPosition + 1), -1)
                If intEnd > intPosition Then
                    Dim dtLiteral = DateTime.Parse(pszCommandText.Substring(intPosition + 1, intEnd - intPosition - 1).Trim(), CultureInfo.GetCultureInfo("en-US"))
                    sbSql.Append("'" & SortableDate(dtLiteral) & "'")
                    intPosition = intEnd + 1
                Else
                    sbSql.Append(chrNext)
                    intPosition += 1
                End If
            End While
            Dim cmdSqlite As New SqliteCommand(sbSql.ToString(), cnCommand.Sqlite)
            For Each prmNext In Parameters.Items
                Dim objValue = If(prmNext.Value, DBNull.Value)
                If TypeOf objValue Is DateTime Then objValue = SortableDate(CDate(objValue))
                cmdSqlite.Parameters.Add(New SqliteParameter() With {.Value = objValue})
            Next
            Return cmdSqlite
        End Function

        Private Shared Function SortableDate(dtValue As DateTime) As String
            Return dtValue.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>
    ''' The rows are read when the command runs, so no SQLite statement stays open: as in Jet, a
    ''' reader that the program leaves open holds no lock, and each later statement commits at once.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly lstRows As New List(Of Object())
        Private intRow As Integer = -1

        Friend Sub New(command As SqliteCommand)
            Using rdrSqlite = command.ExecuteReader()
                While rdrSqlite.Read()
                    Dim arrValues(rdrSqlite.FieldCount - 1) As Object
                    rdrSqlite.GetValues(arrValues)
                    lstRows.Add(arrValues)
                End While
            End Using
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return lstRows.Count > 0
            End Get
        End Property

        Public Function Read() As Boolean
            intRow += 1
            Return intRow < lstRows.Count
        End Function

        ''' <summary>
        ''' Columns declared DATETIME come back as Date from SQLite; a date that an expression such
        ''' as MAX() returns comes back as its stored text, and is turned into a Date here too.
        ''' </summary>
        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Dim objValue = lstRows(intRow)(ordinal)
                Dim dtValue As DateTime
                If TypeOf objValue Is String AndAlso DateTime.TryParseExact(CStr(objValue), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, dtValue) Then Return dtValue
                Return objValue
            End Get
        End Property

        Public Sub Close()
            lstRows.Clear()
        End Sub
    End Class

End Namespace
