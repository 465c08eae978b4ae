Namespace Cylaza.Mediware.CAS.Core

    Public Class AppointmentBLL

        ''' <summary>The patient's last four visits, newest first; ClinicCode restricts them to one clinic unless empty.</summary>
        Public Function GetLastFourVisits(ByVal PtNo As String, ByVal ClinicCode As String) As DataTable
            Dim Command As New NpgsqlCommand("SELECT v.vsd_date, d.doc_name, v.vsc_fees, c.mhc_alias FROM visits v" &
                " LEFT JOIN doctors d ON d.doc_code = v.doc_code LEFT JOIN clinics c ON c.mhc_code = v.mhc_code" &
                " WHERE v.ptno = @PtNo AND (@ClinicCode = '' OR v.mhc_code = @ClinicCode) ORDER BY v.vsd_date DESC LIMIT 4")
            Command.Parameters.AddWithValue("PtNo", PtNo)
            Command.Parameters.AddWithValue("ClinicCode", ClinicCode)
            Return FillTable(Command)
        End Function

        ''' <summary>
        ''' The patient's appointments up to UptoDate, at most MaxRows of them, newest first or oldest first;
        ''' ClinicCode restricts them to one clinic unless empty.
        ''' </summary>
        Public Function GetAppointmentHistory(ByVal PtNo As String, ByVal UptoDate As DateTime, ByVal MaxRows As Integer, ByVal NewestFirst As Boolean, ByVal ClinicCode As String) As DataTable
            Dim Command As New NpgsqlCommand("SELECT a.ptd_datetime, a.serialno, c.mhc_alias, d.doc_name, a.status, a.ptc_remarks, a.app_id AS val" &
                " FROM appointments a LEFT JOIN doctors d ON d.doc_code = a.doc_code LEFT JOIN clinics c ON c.mhc_code = a.mhc_code" &
                " WHERE a.ptno = @PtNo AND a.ptd_datetime <= @UptoDate AND (@ClinicCode = '' OR a.mhc_code = @ClinicCode)" &
                " ORDER BY a.ptd_datetime " & If(NewestFirst, "DESC", "ASC") & " LIMIT @MaxRows")
            Command.Parameters.AddWithValue("PtNo", PtNo)
            Command.Parameters.AddWithValue("UptoDate", UptoDate)
            Command.Parameters.AddWithValue("MaxRows", MaxRows)
            Command.Parameters.AddWithValue("ClinicCode", ClinicCode)
            Return FillTable(Command)
        End Function

    End Class

End Namespace
