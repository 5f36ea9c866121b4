' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder (Mono has no OleDb).
' Fill runs the SelectCommand on SQLite and makes DataTable columns typed from the declared column
' types (Date, Boolean, Integer, Long, Double, Byte(), String), so the program sees what the Access
' provider would give it. Update writes the added, changed and deleted rows with the INSERT,
' UPDATE and DELETE an OleDbCommandBuilder made for the adapter (rows found by primary key).
' Only what the program calls: New(), New(sql, con), New(cmd), SelectCommand, Fill(ds, name),
' Update(ds, name), Dispose; New OleDbCommandBuilder(adapter).
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Linq
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Private Function OpenConnection(ByRef openedHere As Boolean) As OleDbConnection
            If SelectCommand Is Nothing Then Throw New InvalidOperationException("The SelectCommand property has not been initialized before calling 'Fill'.")
            Dim con As OleDbConnection = SelectCommand.Connection
            If con Is Nothing Then Throw New InvalidOperationException("Fill: SelectCommand.Connection property has not been initialized.")
            ' Like a DataAdapter, a closed connection is opened for the call and closed again.
            openedHere = con.State = ConnectionState.Closed
            If openedHere Then con.Open()
            Return con
        End Function

        ''' <summary>Adds the selected rows to dataSet.Tables(srcTable), creating it if needed.</summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim openedHere As Boolean
            Dim con As OleDbConnection = OpenConnection(openedHere)
            Try
                Dim tr As Translation = Nothing
                Using cmd As SqliteCommand = SelectCommand.ToSqlite(con, tr)
                    Dim names As New List(Of String)
                    Dim kinds As New List(Of ColumnKind)
                    Using r As SqliteDataReader = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                        For i As Integer = 0 To r.FieldCount - 1
                            names.Add(r.GetName(i))
                            kinds.Add(AccessSql.KindOf(r.GetDataTypeName(i)))
                        Next
                    End Using
                    ' Read the values as SQLite stores them (+x has no declared type, so
                    ' Mono.Data.Sqlite does not convert them); AccessSql.FromDb converts them.
                    If names.Distinct(StringComparer.OrdinalIgnoreCase).Count = names.Count AndAlso names.Count > 0 Then
                        cmd.CommandText = "SELECT " & String.Join(", ", names.Select(Function(n) "+" & AccessSql.QuoteName(n) & " AS " & AccessSql.QuoteName(n))) &
                            " FROM (" & cmd.CommandText.Trim.TrimEnd(";"c) & ")"
                    End If

                    Dim tbl As DataTable
                    If dataSet.Tables.Contains(srcTable) Then
                        tbl = dataSet.Tables(srcTable)
                    Else
                        tbl = dataSet.Tables.Add(srcTable)
                    End If
                    Dim ordinals(names.Count - 1) As Integer
                    For i As Integer = 0 To names.Count - 1
                        If tbl.Columns.Contains(names(i)) Then
                            ordinals(i) = tbl.Columns(names(i)).Ordinal
                        Else
                            ordinals(i) = tbl.Columns.Add(names(i), AccessSql.ClrType(kinds(i))).Ordinal
                        End If
                    Next

                    Dim count As Integer = 0
                    tbl.BeginLoadData()
                    Try
                        Using r As SqliteDataReader = cmd.ExecuteReader()
                            While r.Read()
                                Dim values(tbl.Columns.Count - 1) As Object
                                For i As Integer = 0 To names.Count - 1
                                    values(ordinals(i)) = AccessSql.FromDb(r.GetValue(i), kinds(i))
                                Next
                                tbl.LoadDataRow(values, True)
                                count += 1
                            End While
                        End Using
                    Finally
                        tbl.EndLoadData()
                    End Try
                    Return count
                End Using
            Finally
                If openedHere Then con.Close()
            End Try
        End Function

        ''' <summary>Writes the table's added, modified and deleted rows; needs an OleDbCommandBuilder.</summary>
        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then
                Throw New InvalidOperationException("Update unable to find TableMapping['" & srcTable & "'] or DataTable '" & srcTable & "'.")
            End If
            Dim tbl As DataTable = dataSet.Tables(srcTable)
            Dim openedHere As Boolean
            Dim con As OleDbConnection = OpenConnection(openedHere)
            Try
                Dim count As Integer = 0
                For Each row As DataRow In tbl.Rows.Cast(Of DataRow).ToList()
                    Dim verb As String
                    Select Case row.RowState
                        Case DataRowState.Added : verb = "Insert"
                        Case DataRowState.Modified : verb = "Update"
                        Case DataRowState.Deleted : verb = "Delete"
                        Case Else : Continue For
                    End Select
                    If Builder Is Nothing Then
                        Throw New InvalidOperationException("Update requires a valid " & verb & "Command when passed DataRow collection with " &
                            If(verb = "Insert", "new", If(verb = "Update", "modified", "deleted")) & " rows.")
                    End If
                    Builder.Write(con, row)
                    row.AcceptChanges()
                    count += 1
                Next
                Return count
            Finally
                If openedHere Then con.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    ''' <summary>
    ''' Gives its adapter the INSERT, UPDATE and DELETE for the single table of the adapter's
    ''' SELECT. UPDATE and DELETE find the row by the table's primary key (its original value).
    ''' </summary>
    Public NotInheritable Class OleDbCommandBuilder

        Private ReadOnly m_Adapter As OleDbDataAdapter

        Public Sub New(adapter As OleDbDataAdapter)
            m_Adapter = adapter
            adapter.Builder = Me
        End Sub

        Friend Sub Write(con As OleDbConnection, row As DataRow)
            Dim table As String = AccessSql.Translate(m_Adapter.SelectCommand.CommandText).Table
            Dim info As TableInfo = con.Table(table)
            If info.Kinds.Count = 0 Then Throw New InvalidOperationException("Dynamic SQL generation is not supported: no table '" & table & "'.")
            Dim tbl As DataTable = row.Table
            Dim cols As List(Of DataColumn) = tbl.Columns.Cast(Of DataColumn).Where(Function(c) info.Kinds.ContainsKey(c.ColumnName)).ToList()
            Dim values As New List(Of Object)
            Dim sql As String

            If row.RowState = DataRowState.Added Then
                Dim names As New List(Of String)
                For Each c As DataColumn In cols
                    ' An autonumber key left empty is filled in by SQLite.
                    If info.Keys.Count = 1 AndAlso String.Equals(info.Keys(0), c.ColumnName, StringComparison.OrdinalIgnoreCase) AndAlso row.IsNull(c) Then Continue For
                    names.Add(AccessSql.QuoteName(c.ColumnName))
                    values.Add(AccessSql.ToDb(row(c), info.Kinds(c.ColumnName)))
                Next
                If names.Count = 0 Then
                    sql = "INSERT INTO " & AccessSql.QuoteName(table) & " DEFAULT VALUES"
                Else
                    sql = "INSERT INTO " & AccessSql.QuoteName(table) & " (" & String.Join(", ", names) & ") VALUES (" &
                        String.Join(", ", Enumerable.Range(1, names.Count).Select(Function(i) "@p" & i.ToString)) & ")"
                End If
                Using cmd As SqliteCommand = con.NewCommand(sql, values)
                    cmd.ExecuteNonQuery()
                End Using
                Return
            End If

            Dim verb As String = If(row.RowState = DataRowState.Deleted, "DeleteCommand", "UpdateCommand")
            If info.Keys.Count = 0 OrElse Not info.Keys.All(Function(k) tbl.Columns.Contains(k)) Then
                Throw New InvalidOperationException("Dynamic SQL generation for the " & verb & " is not supported against a SelectCommand that does not return any key column information.")
            End If
            Dim sets As New List(Of String)
            If row.RowState = DataRowState.Modified Then
                ' Every non-key column is written, changed or not, and key columns are never
                ' updated. The public builder by default (SetAllValues False) sets only the
                ' columns whose value changed.
                For Each c As DataColumn In cols
                    If info.Keys.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase) Then Continue For
                    values.Add(AccessSql.ToDb(row(c), info.Kinds(c.ColumnName)))
                    sets.Add(AccessSql.QuoteName(c.ColumnName) & " = @p" & values.Count.ToString)
                Next
            End If
            Dim where As New List(Of String)
            ' Only the primary key's original values go into the WHERE. The public
            ' OleDbCommandBuilder by default (ConflictOption.CompareAllSearchableValues) also
            ' compares the original values of the other columns. So a row changed in the file
            ' since Fill is silently overwritten or deleted here, where the real provider raises
            ' DBConcurrencyException.
            For Each k As String In info.Keys
                values.Add(AccessSql.ToDb(row(k, DataRowVersion.Original), info.Kinds(k)))
                where.Add(AccessSql.QuoteName(k) & " = @p" & values.Count.ToString)
            Next
            If row.RowState = DataRowState.Deleted Then
                sql = "DELETE FROM " & AccessSql.QuoteName(table)
            ElseIf sets.Count = 0 Then
                Return
            Else
                sql = "UPDATE " & AccessSql.QuoteName(table) & " SET " & String.Join(", ", sets)
            End If
            sql &= " WHERE " & String.Join(" AND ", where)
            Using cmd As SqliteCommand = con.NewCommand(sql, values)
                If cmd.ExecuteNonQuery() = 0 Then
                    Throw New DBConcurrencyException("Concurrency violation: the " & verb & " affected 0 of the expected 1 records.")
                End If
            End Using
        End Sub

    End Class

End Namespace
