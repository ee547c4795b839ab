' Stand-in for Oracle's data provider (Oracle.DataAccess.Client). The Oracle server is replaced by
' the local PostgreSQL server: the connection hands its work on to Npgsql.
Imports Npgsql

Namespace Oracle.DataAccess.Client
    Public Class OracleConnection
        Friend ReadOnly Connection As New NpgsqlConnection

        Public ReadOnly Property State As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Close()
            Connection.Close()
        End Sub

        ''' <summary>
        ''' A command on this connection; the values are bound in order as @p0, @p1, ...
        ''' </summary>
        Friend Function Command(ByVal strSQL As String, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(strSQL, Connection)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Adds the rows of the query to the caller's table, each column to the table's column of the
        ''' same name. False when the query fails.
        ''' </summary>
        Friend Function Fill(ByVal dtbTable As DataTable, ByVal strSQL As String, ByVal ParamArray values() As Object) As Boolean
            Try
                Using cmd As NpgsqlCommand = Command(strSQL, values), reader As NpgsqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        Dim row As DataRow = dtbTable.NewRow()
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(reader.GetName(i)) = reader.GetValue(i)
                        Next
                        dtbTable.Rows.Add(row)
                    End While
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
