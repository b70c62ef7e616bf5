' Replacement for the Oracle client (Oracle.DataAccess.Client): the program's connection and
' transaction types, handing every statement on to PostgreSQL through Npgsql.
Imports Npgsql

Namespace Oracle.DataAccess.Client

    ''' <summary>
    ''' Unlike ODP.NET's OracleConnection, this is not a DbConnection and cannot be disposed.
    ''' </summary>
    Public Class OracleConnection
        Private ReadOnly Connection As NpgsqlConnection

        Public Sub New(ByVal strConnection As String)
            ' The string goes straight to NpgsqlConnection, so it must be in Npgsql's format
            ' rather than the Oracle format ODP.NET expects.
            Connection = New NpgsqlConnection(strConnection)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            Return New OracleTransaction(Connection.BeginTransaction())
        End Function

        ''' <summary>Runs a SELECT whose values are given as @p0, @p1, ... in that order.</summary>
        Friend Function Query(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As DataTable
            Dim dtb As New DataTable
            Using cmd As NpgsqlCommand = Command(strSQL, Nothing, objValues), rdr As NpgsqlDataReader = cmd.ExecuteReader()
                dtb.Load(rdr)
            End Using
            Return dtb
        End Function

        ''' <summary>Runs one statement inside the transaction, values as in Query.</summary>
        Friend Function Execute(ByVal trn As OracleTransaction, ByVal strSQL As String, ByVal ParamArray objValues() As Object) As Integer
            Using cmd As NpgsqlCommand = Command(strSQL, trn, objValues)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Private Function Command(ByVal strSQL As String, ByVal trn As OracleTransaction, ByVal objValues() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(strSQL, Connection, If(trn Is Nothing, Nothing, trn.Transaction))
            For i As Integer = 0 To objValues.Length - 1
                cmd.Parameters.AddWithValue("p" & i, objValues(i))
            Next
            Return cmd
        End Function
    End Class

    Public Class OracleTransaction
        Friend ReadOnly Transaction As NpgsqlTransaction

        Friend Sub New(ByVal trn As NpgsqlTransaction)
            Transaction = trn
        End Sub

        Public Sub Commit()
            Transaction.Commit()
        End Sub

        Public Sub Rollback()
            Transaction.Rollback()
        End Sub

        Public Sub Dispose()
            Transaction.Dispose()
        End Sub
    End Class

End Namespace
