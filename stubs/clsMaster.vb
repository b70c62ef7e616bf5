' Part of the replacement for the maker's master-data classes: what every master class holds
' (the shared connection and clsCommDB) and its one-row lookup.
Imports Oracle.DataAccess.Client

Namespace clsCommDB

    Public MustInherit Class mclsMaster
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB

        ''' <summary>The first row of the SELECT, or Nothing when it finds none.</summary>
        Protected Function fncRow(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As DataRow
            Dim dtb As DataTable = mcnnMate.Query(strSQL, objValues)
            If dtb.Rows.Count = 0 Then Return Nothing
            Return dtb.Rows(0)
        End Function
    End Class

End Namespace
