Imports System.Data.OleDb

Namespace Global.Wuming
    ''' <summary>
    ''' The statements the windows send to the data file. Values given after the SQL are bound to its
    ''' "?" markers in order. A failing statement gives an empty result, False or 0 instead of an
    ''' exception, since the callers test the result.
    ''' </summary>
    Public Class Operation
        Private ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal connection As OleDbConnection)
            Me.Connection = connection
        End Sub

        Public Function GetRecords(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbDataReader
            Try
                Return Command(sql, values).ExecuteReader()
            Catch ex As Exception
                Return Command("select 1 where 0").ExecuteReader()
            End Try
        End Function

        ''' <summary>The first column of the first row; Nothing for no row or a Null value.</summary>
        Public Function GetUniqueValue(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            Dim reader As OleDbDataReader = GetRecords(sql, values)
            If reader.Read() AndAlso Not IsDBNull(reader(0)) Then Return reader(0)
            Return Nothing
        End Function

        Public Function InsertRecords(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
            Return Execute(sql, values) > 0
        End Function

        Public Function UpdateRecords(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return Execute(sql, values)
        End Function

        Public Function DeleteRecords(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return Execute(sql, values)
        End Function

        Public Function GetDataTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim data As New DataSet
            Try
                Dim adapter As New OleDbDataAdapter(sql, Connection)
                For Each value As Object In values
                    adapter.SelectCommand.Parameters.AddWithValue("?", value)
                Next
                adapter.Fill(data)
                Return data.Tables(0)
            Catch ex As Exception
                Return New DataTable
            End Try
        End Function

        Private Function Execute(ByVal sql As String, ByVal values() As Object) As Integer
            Try
                Return Command(sql, values).ExecuteNonQuery()
            Catch ex As Exception
                Return 0
            End Try
        End Function

        Private Function Command(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, Connection)
            For Each value As Object In values
                cmd.Parameters.AddWithValue("?", value)
            Next
            Return cmd
        End Function
    End Class
End Namespace
