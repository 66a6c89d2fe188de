Namespace Cylaza.Mediware.CAS.Core

    Public Class SettingsBLL

        ''' <summary>The settings of the hospital signed in to this session.</summary>
        Public Function GetHospitalSettings() As Domain.HospitalSettingsDto
            Dim oSettings As New Domain.HospitalSettingsDto
            ' The hospital comes from the session key HoCode that sign-in sets.
            Dim dtSettings As DataTable = DBHelper.FillTable("SELECT HSN_PTNOWIDTH FROM HOSPITAL_SETTINGS WHERE MH_CODE = @HoCode",
                                                             New NpgsqlParameter("HoCode", Convert.ToString(System.Web.HttpContext.Current.Session("HoCode"))))
            ' With no row for the hospital the width stays at the Integer default 0, and
            ' PadLeft(0) returns a number of digits unchanged; only the first row is read.
            If dtSettings.Rows.Count > 0 Then
                oSettings.PatientNumberWidth = CInt(dtSettings.Rows(0)("HSN_PTNOWIDTH"))
            End If
            Return oSettings
        End Function

    End Class

End Namespace
