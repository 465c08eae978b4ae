Namespace Cylaza.Mediware.CAS.Core

    Public Class PatientBLL

        ''' <summary>
        ''' The patients (view vw_patients) that meet crit, by patient number; PtType ("VI", "VV", ...) and
        ''' InsuranceCode restrict them further unless empty.
        ''' </summary>
        Public Function RetrieveAsDt(ByVal crit As Criteria, ByVal PtType As String, ByVal InsuranceCode As String) As DataTable
            Dim Command As New NpgsqlCommand()
            Dim Conditions As String = crit.ToSql(Command)
            Command.CommandText = "SELECT * FROM vw_patients WHERE (@PtType = '' OR pttype = @PtType)" &
                " AND (@InsuranceCode = '' OR inc_code = @InsuranceCode)" &
                If(Conditions = "", "", " AND (" & Conditions & ")") & " ORDER BY ptno"
            Command.Parameters.AddWithValue("PtType", PtType)
            Command.Parameters.AddWithValue("InsuranceCode", InsuranceCode)
            Return FillTable(Command)
        End Function

    End Class

End Namespace
