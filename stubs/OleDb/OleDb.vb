' Stand-in for System.Data.OleDb and the Access database engine, which are Windows-only (Mono's
' OleDb throws "not implemented"). It is compiled into the program and hands every call on to
' Mono.Data.Sqlite: the file named by "Data Source" is a SQLite database, created from DBbakup.sql
' beside it when it does not exist. Only the members the program calls are here, and the Access
' SQL the program writes is carried over: TOP n, #MM/dd/yyyy# dates, "?" and "@name" markers bound
' by position, and a bare name in a VALUES list taken as a parameter.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly dataSource As String

        Public Sub New(connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            dataSource = builder("Data Source").ToString()
            Sqlite = New SqliteConnection("Data Source=" & dataSource)
        End Sub

        Public Sub Open()
            Dim isNew As Boolean = Not File.Exists(dataSource)
            Sqlite.Open()
            If isNew Then
                Using create As SqliteCommand = Sqlite.CreateCommand()
                    create.CommandText = File.ReadAllText(Path.Combine(Path.GetDirectoryName(dataSource), "DBbakup.sql"))
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>The name is ignored: OLE DB binds parameters by position.</summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public ReadOnly Property Parameters As New OleDbParameterCollection()
        Private ReadOnly commandText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.commandText = commandText
            Me.connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim command As SqliteCommand = connection.Sqlite.CreateCommand()
            command.CommandText = AccessSql.ToSqlite(commandText)
            For Each value As Object In Parameters.Values
                command.Parameters.Add(New SqliteParameter() With {.Value = If(value, DBNull.Value)})
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using command As SqliteCommand = ToSqlite()
                Return New OleDbDataReader(command.ExecuteReader())
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Holds the rows read at once, so that no SQLite lock outlives ExecuteReader: Access lets one
    ''' connection write to a table while another still reads it.
    ''' </summary>
    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly names As New List(Of String)
        Private ReadOnly rows As New List(Of Object())
        Private current As Integer = -1

        Friend Sub New(reader As SqliteDataReader)
            Using reader
                For i As Integer = 0 To reader.FieldCount - 1
                    names.Add(reader.GetName(i))
                Next
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                End While
            End Using
        End Sub

        Public Function Read() As Boolean
            current += 1
            Return current < rows.Count
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Dim ordinal As Integer = names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If ordinal < 0 Then Throw New IndexOutOfRangeException(name)
                Return rows(current)(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return rows(current)(ordinal)
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return names.Count
            End Get
        End Property

        Public Function GetName(ordinal As Integer) As String
            Return names(ordinal)
        End Function

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Using command As SqliteCommand = SelectCommand.ToSqlite()
                Return New SqliteDataAdapter(command).Fill(dataTable)
            End Using
        End Function
    End Class

    ''' <summary>Rewrites the Access SQL the program uses into SQLite's dialect.</summary>
    Friend Module AccessSql
        Private ReadOnly literal As New Regex("'(?:[^']|'')*'")
        Private ReadOnly accessDate As New Regex("#(\d{1,2})\D(\d{1,2})\D(\d{4})#")
        Private ReadOnly namedMarker As New Regex("@\w+")
        Private ReadOnly valuesList As New Regex("\bVALUES\s*\(([^()]*)\)", RegexOptions.IgnoreCase)
        Private ReadOnly bareName As New Regex("^\s*[A-Za-z_]\w*\s*$")
        Private ReadOnly top As New Regex("^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)

        Public Function ToSqlite(sql As String) As String
            ' String literals are kept as they are; only the text between them is rewritten.
            Dim parts As New List(Of String)
            Dim last As Integer = 0
            For Each m As Match In literal.Matches(sql)
                parts.Add(Rewrite(sql.Substring(last, m.Index - last)))
                parts.Add(m.Value)
                last = m.Index + m.Length
            Next
            parts.Add(Rewrite(sql.Substring(last)))
            Dim result As String = String.Concat(parts)

            Dim topMatch As Match = top.Match(result)
            If topMatch.Success Then
                result = "SELECT " & result.Substring(topMatch.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & topMatch.Groups(1).Value
            End If
            Return result
        End Function

        Private Function Rewrite(text As String) As String
            text = accessDate.Replace(text, Function(m) $"'{m.Groups(3).Value}-{m.Groups(1).Value.PadLeft(2, "0"c)}-{m.Groups(2).Value.PadLeft(2, "0"c)}'")
            text = valuesList.Replace(text, Function(m) "VALUES (" & String.Join(",", m.Groups(1).Value.Split(","c).Select(Function(v) If(bareName.IsMatch(v) AndAlso Not IsKeyword(v), "?", v))) & ")")
            Return namedMarker.Replace(text, "?")
        End Function

        Private Function IsKeyword(value As String) As Boolean
            Return {"NULL", "TRUE", "FALSE"}.Contains(value.Trim().ToUpperInvariant())
        End Function
    End Module
End Namespace
