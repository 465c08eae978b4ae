Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>The hospital's settings (table hospital_settings).</summary>
    Public Class HospitalSettingsDto

        ''' <summary>0: appointments are given a time; else a date alone.</summary>
        Public Property AppointmentMode As Integer

        ''' <summary>"12" or "24": the clock that appointment times are shown in.</summary>
        Public Property TimeformatCAS As String

    End Class

End Namespace
