Namespace Cylaza.Mediware.CAS.Domain

    Public Class HospitalSettingsDto

        ''' <summary>The width to which a patient or IP number of digits alone is padded with zeros.</summary>
        Public Property PatientNumberWidth As Integer

    End Class

End Namespace
