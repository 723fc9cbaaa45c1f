' Reads the Indent module's store requisitions.
Public Class IndentBLL

    ' One row per item line of the requisition, its header repeated on every row.
    Public Function GetRequisitionStoreStatus(ByVal reqNo As String) As DataTable
        Dim dt As New DataTable
        Using da As New NpgsqlDataAdapter("SELECT *, to_char(reqdate, 'DD/MM/YYYY') AS docdate FROM requisition JOIN requisition_item USING (docno) WHERE docno = @reqno ORDER BY lineno",
                                          ConfigurationManager.ConnectionStrings("Indent").ConnectionString)
            da.SelectCommand.Parameters.AddWithValue("reqno", reqNo)
            da.Fill(dt)
        End Using
        Return dt
    End Function
End Class
