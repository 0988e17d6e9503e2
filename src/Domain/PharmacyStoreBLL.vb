Namespace Cylaza.Mediware.CAS.Domain

    Public Class PharmacyStoreBLL

        ''' <summary>The decimals the hospital shows for quantities and rates.</summary>
        Public Function GetInventorySettingsForHospital() As DataTable
            ' There is no WHERE clause, so every settings row comes back and the caller chooses
            ' which one to read.
            Return Fill("SELECT hon_decimal, hon_inventorydecimal FROM hospital_inventory_settings")
        End Function

        ''' <summary>The counter's indent lines that await purchase-order request authorisation.</summary>
        Public Function GetIndentForPORequestAuthorization(ByVal counterCode As String) As DataTable
            ' The inner joins drop lines whose unit or item has no row. The left join keeps lines
            ' without a supplier, leaving suc_name null. NOT EXISTS hides any line already in
            ' porequest_authorization, so a saved line is gone from the next listing.
            Return Fill("SELECT l.inc_slno, l.itn_slno, i.da_code_lv2, i.in_no, i.ind_date, l.ou_code, u.ouc_desc," &
                        " l.it_code, t.itc_desc, l.inn_qty, l.inn_rate, l.su_code, s.suc_name" &
                        " FROM indent i JOIN indent_line l ON l.inc_slno = i.inc_slno" &
                        " JOIN unit u ON u.ou_code = l.ou_code JOIN item t ON t.it_code = l.it_code" &
                        " LEFT JOIN supplier s ON s.su_code = l.su_code" &
                        " WHERE i.counter_code = @counter AND NOT EXISTS (SELECT 1 FROM porequest_authorization a" &
                        " WHERE a.inc_slno = l.inc_slno AND a.itn_slno = l.itn_slno)" &
                        " ORDER BY i.ind_date, i.in_no, l.itn_slno", New NpgsqlParameter("counter", counterCode))
        End Function

        ''' <summary>
        ''' Records the lines as authorised, all or none: False, with nothing saved, when any line is
        ''' not an indent line awaiting authorisation.
        ''' </summary>
        Public Function SavePORequestAuthorization(ByVal lines As List(Of PORequestAuthorizationDto)) As Boolean
            ' One connection and one transaction cover the whole loop. Leaving the Using block
            ' without Commit, by Return False or by an exception, disposes the transaction and
            ' rolls back the lines already inserted.
            Using connection As NpgsqlConnection = Open(), transaction As NpgsqlTransaction = connection.BeginTransaction()
                For Each line As PORequestAuthorizationDto In lines
                    ' INSERT ... SELECT yields a row only when the line exists with that item and
                    ' its indent carries that da_code_lv2. ON CONFLICT DO NOTHING turns a clash
                    ' with an existing row into zero rows rather than an error.
                    Using command As New NpgsqlCommand("INSERT INTO porequest_authorization (inc_slno, itn_slno, it_code, da_code_lv2)" &
                                                       " SELECT l.inc_slno, l.itn_slno, l.it_code, i.da_code_lv2" &
                                                       " FROM indent_line l JOIN indent i ON i.inc_slno = l.inc_slno" &
                                                       " WHERE l.inc_slno = @inc AND l.itn_slno = @itn AND l.it_code = @item AND i.da_code_lv2 = @da" &
                                                       " ON CONFLICT DO NOTHING", connection, transaction)
                        command.Parameters.AddWithValue("inc", line.INC_SLNO)
                        command.Parameters.AddWithValue("itn", line.ITN_SLNO)
                        command.Parameters.AddWithValue("item", line.IT_CODE)
                        command.Parameters.AddWithValue("da", line.DA_CODE_LV2)
                        ' Zero rows means the line was unknown, did not match, or was already
                        ' authorised.
                        If command.ExecuteNonQuery() = 0 Then Return False
                    End Using
                Next
                transaction.Commit()
            End Using
            ' An empty list commits nothing and still returns True.
            Return True
        End Function

    End Class

End Namespace
