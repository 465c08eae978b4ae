Namespace Cylaza.Mediware.CAS.Core

    Public Class SettingsBLL

        ''' <summary>The hospital's settings: the one row of hospital_settings.</summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            ' Reads only the first row; if hospital_settings has no rows, Rows(0) throws instead
            ' of giving defaults.
            Dim Row As DataRow = FillTable(New NpgsqlCommand("SELECT appointment_mode, timeformat_cas FROM hospital_settings")).Rows(0)
            ' appointment_mode is converted to Integer on assignment, while timeformat_cas passes
            ' through ToString.
            Return New HospitalSettingsDto With {.AppointmentMode = Row("appointment_mode"), .TimeformatCAS = Row("timeformat_cas").ToString()}
        End Function

    End Class

End Namespace
