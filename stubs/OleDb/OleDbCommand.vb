' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameterCollection and OleDbParameter
' (Mono has no OleDb). The command's Access SQL is translated for SQLite (AccessSql.vb) and run on
' the SQLite connection kept by OleDbConnection. The ? placeholders bind by position; parameter
' names are ignored, as with the Access provider. Each value is converted for the column it is
' written into or compared with. Only what the program calls: New(), New(sql), New(sql, con),
' Connection, CommandText, Parameters.AddWithValue, ExecuteNonQuery.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Private ReadOnly m_List As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            m_List.Add(p)
            Return p
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return m_List(index)
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing Then Throw New InvalidOperationException("ExecuteNonQuery: Connection property has not been initialized.")
            Dim tr As Translation = Nothing
            Using cmd As SqliteCommand = ToSqlite(Connection, tr)
                Dim n As Integer = cmd.ExecuteNonQuery()
                If tr.Verb = "CREATE" OrElse tr.Verb = "ALTER" OrElse tr.Verb = "DROP" Then Connection.ForgetTables()
                Return n
            End Using
        End Function

        ''' <summary>The SQLite command for this command's text and parameter values.</summary>
        Friend Function ToSqlite(con As OleDbConnection, ByRef tr As Translation) As SqliteCommand
            tr = AccessSql.Translate(CommandText)
            If tr.ParamColumns.Count > Parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim info As TableInfo = con.Table(tr.Table)
            Dim values As New List(Of Object)
            For i As Integer = 0 To tr.ParamColumns.Count - 1
                Dim kind As ColumnKind = ColumnKind.Unknown
                If tr.ParamColumns(i) IsNot Nothing Then info.Kinds.TryGetValue(tr.ParamColumns(i), kind)
                values.Add(AccessSql.ToDb(Parameters(i).Value, kind))
            Next
            Return con.NewCommand(tr.Sql, values)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
