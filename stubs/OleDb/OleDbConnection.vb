' Stand-in for System.Data.OleDb.OleDbConnection (the Access/ACE OLE DB provider), which Mono does
' not implement ("OleDb is not implemented"). The program's three .accdb files are SQLite databases
' here; this class opens the file named by "Data Source=" in the connection string through
' Mono.Data.Sqlite and keeps that one SQLite connection open until Close. Only what the program
' calls: New(connection string), Open, Close, State, GetSchema("tables", restrictions).
' OleDbCommand, OleDbDataAdapter and OleDbCommandBuilder (the other files here) run on it;
' AccessSql.vb turns the Access SQL and values into SQLite ones.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Declared columns and primary key of one SQLite table.</summary>
    Friend NotInheritable Class TableInfo
        Public ReadOnly Kinds As New Dictionary(Of String, ColumnKind)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Keys As New List(Of String)
    End Class

    Public NotInheritable Class OleDbConnection
        Implements IDisposable

        Private ReadOnly m_ConnectionString As String
        Private m_Db As SqliteConnection
        Private ReadOnly m_Tables As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(connectionString As String)
            m_ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(m_Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>The file after "Data Source=", with \ turned into /.</summary>
        Friend Function DataSource() As String
            For Each part As String In If(m_ConnectionString, "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim.Trim(""""c, "'"c).Replace("\"c, "/"c)
                End If
            Next
            Throw New ArgumentException("The connection string names no Data Source.")
        End Function

        Public Sub Open()
            If m_Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim csb As New SqliteConnectionStringBuilder()
            csb.DataSource = DataSource()
            csb.FailIfMissing = True   ' Access cannot open a file that is not there either
            Dim db As New SqliteConnection(csb.ToString)
            db.Open()
            m_Db = db
        End Sub

        Public Sub Close()
            If m_Db IsNot Nothing Then
                m_Db.Close()
                m_Db.Dispose()
                m_Db = Nothing
            End If
            m_Tables.Clear()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>The open SQLite connection; as OleDb, a closed connection cannot run commands.</summary>
        Friend ReadOnly Property Db As SqliteConnection
            Get
                If m_Db Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
                Return m_Db
            End Get
        End Property

        ''' <summary>A SQLite command with values bound to @p1, @p2 ... in order.</summary>
        Friend Function NewCommand(sql As String, values As IList(Of Object)) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, Db)
            If values IsNot Nothing Then
                For i As Integer = 0 To values.Count - 1
                    cmd.Parameters.Add(New SqliteParameter("@p" & (i + 1).ToString, If(values(i), DBNull.Value)))
                Next
            End If
            Return cmd
        End Function

        ''' <summary>Declared column kinds and key of a table (empty if there is no such table).</summary>
        Friend Function Table(name As String) As TableInfo
            If String.IsNullOrEmpty(name) Then Return New TableInfo
            Dim info As TableInfo = Nothing
            If m_Tables.TryGetValue(name, info) Then Return info
            info = New TableInfo
            Dim keys As New SortedList(Of Long, String)
            Using cmd As SqliteCommand = NewCommand("PRAGMA table_info(" & AccessSql.QuoteName(name) & ")", Nothing)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim col As String = Convert.ToString(r("name"))
                        info.Kinds(col) = AccessSql.KindOf(Convert.ToString(r("type")))
                        Dim pk As Long = Convert.ToInt64(r("pk"))
                        If pk > 0 Then keys.Add(pk, col)
                    End While
                End Using
            End Using
            info.Keys.AddRange(keys.Values)
            m_Tables(name) = info
            Return info
        End Function

        Friend Sub ForgetTables()
            m_Tables.Clear()
        End Sub

        ''' <summary>
        ''' Only the "Tables" collection: TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME (column 2),
        ''' TABLE_TYPE ("TABLE", "VIEW" or "SYSTEM TABLE"); restrictions 2 (name) and 3 (type) filter.
        ''' </summary>
        Public Function GetSchema(collectionName As String, Optional restrictionValues As String() = Nothing) As DataTable
            If Not String.Equals(collectionName, "Tables", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("The requested collection (" & collectionName & ") is not defined.")
            End If
            Dim wantName As String = Nothing
            Dim wantType As String = Nothing
            If restrictionValues IsNot Nothing Then
                If restrictionValues.Length > 2 Then wantName = restrictionValues(2)
                If restrictionValues.Length > 3 Then wantType = restrictionValues(3)
            End If
            Dim dt As New DataTable("Tables")
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c, GetType(String))
            Next
            Using cmd As SqliteCommand = NewCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table','view') ORDER BY name", Nothing)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim name As String = Convert.ToString(r(0))
                        Dim type As String = "TABLE"
                        If Convert.ToString(r(1)) = "view" Then
                            type = "VIEW"
                        ElseIf name.StartsWith("sqlite_", StringComparison.OrdinalIgnoreCase) Then
                            type = "SYSTEM TABLE"
                        End If
                        If wantName IsNot Nothing AndAlso Not String.Equals(wantName, name, StringComparison.OrdinalIgnoreCase) Then Continue While
                        If wantType IsNot Nothing AndAlso Not String.Equals(wantType, type, StringComparison.OrdinalIgnoreCase) Then Continue While
                        dt.Rows.Add(DBNull.Value, DBNull.Value, name, type)
                    End While
                End Using
            End Using
            Return dt
        End Function

    End Class

End Namespace
