Namespace Cylaza.Mediware.CAS.Domain

    Public Class IndentPreparationBLL

        ''' <summary>The suppliers, each non-blank argument narrowing the list.</summary>
        Public Function GetSupplier(ByVal supplierCode As String, ByVal supplierName As String, ByVal city As String, ByVal phone As String) As DataTable
            ' Each filter is written as "@x = '' OR ...", so an empty argument switches it off.
            ' The name matches anywhere in suc_name, ignoring case, and any % or _ in it acts as a
            ' wildcard. Code, city and phone must match exactly.
            Return Fill("SELECT su_code, suc_name, suc_city, suc_phone FROM supplier" &
                        " WHERE (@code = '' OR su_code = @code) AND (@name = '' OR suc_name ILIKE '%' || @name || '%')" &
                        " AND (@city = '' OR suc_city = @city) AND (@phone = '' OR suc_phone = @phone) ORDER BY suc_name",
                        New NpgsqlParameter("code", supplierCode), New NpgsqlParameter("name", supplierName),
                        New NpgsqlParameter("city", city), New NpgsqlParameter("phone", phone))
        End Function

    End Class

End Namespace
