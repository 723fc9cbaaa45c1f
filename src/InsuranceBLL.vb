' Reads the hospital's own details, which head every export.
Public Class InsuranceBLL

    Public Function GetHospitalDetails() As DataTable
        Dim dt As New DataTable
        Using da As New NpgsqlDataAdapter("SELECT hoc_name, address, hoc_phone FROM hospital", ConfigurationManager.ConnectionStrings("Indent").ConnectionString)
            da.Fill(dt)
        End Using
        Return dt
    End Function
End Class
