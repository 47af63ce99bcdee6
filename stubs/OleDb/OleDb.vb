' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement.
' It holds only the members that the program calls and hands the real work to SQLite through
' Mono.Data.Sqlite: it takes Jet's connection string, binds "?" parameters in order and maps the
' Jet SQL that the program sends where SQLite reads it otherwise.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly DataFile As String

        ''' <summary>Takes a Jet connection string; only its Data Source (backslashes allowed) is used.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim found As Match = Regex.Match(connectionString, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            DataFile = found.Groups(1).Value.Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Sub

        ''' <summary>Each statement gets a connection of its own, closed when it is done, so no reader
        ''' or statement holds the file between calls.</summary>
        Friend Function OpenSqlite() As SqliteConnection
            Dim cnn As New SqliteConnection("Data Source=" & DataFile & ";Pooling=False")
            cnn.Open()
            Return cnn
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>Jet binds by position, so the name is not used.</summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cnn As SqliteConnection = Connection.OpenSqlite()
                Using cmd As SqliteCommand = Prepare(cnn)
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Load())
        End Function

        ''' <summary>Reads every row at once and closes the connection, so an unclosed reader blocks
        ''' nothing. Columns declared TEXT are typed String and DATETIME values come back as Date, as
        ''' Jet gives them.</summary>
        Friend Function Load() As DataTable
            Dim table As New DataTable
            Using cnn As SqliteConnection = Connection.OpenSqlite()
                Using cmd As SqliteCommand = Prepare(cnn)
                    Using reader As SqliteDataReader = cmd.ExecuteReader()
                        For i As Integer = 0 To reader.FieldCount - 1
                            Dim name As String = reader.GetName(i)
                            If table.Columns.Contains(name) Then name = name & i
                            Dim isText As Boolean = String.Equals(reader.GetDataTypeName(i), "TEXT", StringComparison.OrdinalIgnoreCase)
                            table.Columns.Add(name, If(isText, GetType(String), GetType(Object)))
                        Next
                        While reader.Read()
                            Dim values(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To reader.FieldCount - 1
                                If reader.IsDBNull(i) Then
                                    values(i) = DBNull.Value
                                ElseIf String.Equals(reader.GetDataTypeName(i), "DATETIME", StringComparison.OrdinalIgnoreCase) Then
                                    Dim text As String = reader.GetString(i)
                                    Dim moment As DateTime
                                    values(i) = If(DateTime.TryParse(text, moment), CObj(moment), CObj(text))
                                Else
                                    values(i) = reader.GetValue(i)
                                End If
                            Next
                            table.Rows.Add(values)
                        End While
                    End Using
                End Using
            End Using
            Return table
        End Function

        Private Function Prepare(ByVal cnn As SqliteConnection) As SqliteCommand
            Dim cmd As SqliteCommand = cnn.CreateCommand()
            cmd.CommandText = ToSqlite(CommandText)
            For Each value As Object In Parameters.Values
                Dim parameter As SqliteParameter = cmd.CreateParameter()
                parameter.Value = value
                cmd.Parameters.Add(parameter)
            Next
            Return cmd
        End Function

        ''' <summary>Maps Jet's "delete * from", outside string literals.</summary>
        Private Shared Function ToSqlite(ByVal sql As String) As String
            Dim parts() As String = sql.Split("'"c)
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "\bdelete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
            Next
            Return String.Join("'", parts)
        End Function
    End Class

    Public Class OleDbDataReader
        Private Table As DataTable
        Private Position As Integer = -1

        Friend Sub New(ByVal table As DataTable)
            Me.Table = table
        End Sub

        Public Function Read() As Boolean
            Position += 1
            Return Position < Table.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Table.Rows(Position)(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Table.Rows(Position)(ordinal)
            End Get
        End Property

        ''' <summary>Lets go of the rows; the reader can't be read after this.</summary>
        Public Sub Close()
            Table = Nothing
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>Fills the DataSet's table "Table", adding rows to it when it is already there.</summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim table As DataTable = SelectCommand.Load()
            If dataSet.Tables.Contains("Table") Then
                dataSet.Tables("Table").Merge(table)
            Else
                table.TableName = "Table"
                dataSet.Tables.Add(table)
            End If
            Return table.Rows.Count
        End Function
    End Class
End Namespace
