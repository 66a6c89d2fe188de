Namespace Cylaza.Mediware.CAS.Core

    Public Class PatientBLL

        ''' <summary>A patient or IP number as typed, in its stored form: digits alone are left-padded with zeros
        ''' to the width in the signed-in hospital's settings; anything else comes back trimmed.</summary>
        Public Function PatientNumberConvert(ByVal sNumber As String) As String
            sNumber = sNumber.Trim
            If System.Text.RegularExpressions.Regex.IsMatch(sNumber, "^[0-9]+$") Then
                Return sNumber.PadLeft(New SettingsBLL().GetHospitalSettings().PatientNumberWidth, "0"c)
            End If
            Return sNumber
        End Function

    End Class

End Namespace
