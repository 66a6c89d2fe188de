Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>The patient assessments and the masters that the Assessment View page looks up.</summary>
    Public Class PAssessmentBLL

        ''' <summary>
        ''' Matching is a case-insensitive substring test: STRPOS returns the 1-based position of
        ''' the filter, so "ztq ab" at position 1 of "ZTQ ABBOTT LABS" passes the &gt; 0 check. The
        ''' aliases are quoted because PostgreSQL folds unquoted names to lower case.
        ''' </summary>
        Public Function GetCompanyName(ByVal sFilter As String) As DataTable
            Return DBHelper.FillTable("SELECT CU_CODE AS ""CU_CODE"", CUC_NAME AS ""CUC_NAME"" FROM CUSTOMER WHERE STRPOS(UPPER(CUC_NAME), UPPER(@Filter)) > 0 ORDER BY CUC_NAME", New NpgsqlParameter("Filter", sFilter))
        End Function

        ''' <summary>
        ''' This lookup alone renames its columns, to InsuranceCode and InsuranceName.
        ''' </summary>
        Public Function GetInsurence(ByVal sFilter As String) As DataTable
            Return DBHelper.FillTable("SELECT IN_CODE AS ""InsuranceCode"", INC_DESC AS ""InsuranceName"" FROM INSURANCE WHERE STRPOS(UPPER(INC_DESC), UPPER(@Filter)) > 0 ORDER BY INC_DESC", New NpgsqlParameter("Filter", sFilter))
        End Function

        Public Function GetSurgerySearch(ByVal sFilter As String) As DataTable
            Return DBHelper.FillTable("SELECT SR_CODE AS ""SR_CODE"", SRC_DESC AS ""SRC_DESC"" FROM SURGERY WHERE STRPOS(UPPER(SRC_DESC), UPPER(@Filter)) > 0 ORDER BY SRC_DESC", New NpgsqlParameter("Filter", sFilter))
        End Function

        Public Function GetDoctorSearch(ByVal sFilter As String) As DataTable
            Return DBHelper.FillTable("SELECT DO_CODE AS ""DO_CODE"", DOC_NAME AS ""DOC_NAME"" FROM DOCTOR WHERE STRPOS(UPPER(DOC_NAME), UPPER(@Filter)) > 0 ORDER BY DOC_NAME", New NpgsqlParameter("Filter", sFilter))
        End Function

        ''' <summary>Room categories whose description holds the filter; a room category code or a hospital code, when given, narrows the list.</summary>
        Public Function GetRoomType(ByVal sFilter As String, ByVal sRoomCatCode As String, ByVal sHoCode As String) As DataTable
            ' A code passed as an empty string makes its OR true for every row and so switches
            ' that filter off; given ZTRC1, only that category can match. The hospital code is
            ' compared with MH_CODE.
            Return DBHelper.FillTable("SELECT RC_CODE AS ""RC_CODE"", RCC_DESC AS ""RCC_DESC"" FROM ROOM_CATEGORY WHERE STRPOS(UPPER(RCC_DESC), UPPER(@Filter)) > 0 AND (@RoomCatCode = '' OR RC_CODE = @RoomCatCode) AND (@HoCode = '' OR MH_CODE = @HoCode) ORDER BY RCC_DESC",
                                      New NpgsqlParameter("Filter", sFilter), New NpgsqlParameter("RoomCatCode", sRoomCatCode), New NpgsqlParameter("HoCode", sHoCode))
        End Function

        ''' <summary>The assessments that the page's clause selects, newest first. The clause begins with AND and is taken as the page builds it.</summary>
        Public Function GetPatientAssessmentView(ByVal sClause As String) As DataTable
            ' WHERE 1 = 1 lets sClause, whose conditions each start with AND, be appended as it
            ' is, using the aliases declared here. The inner join drops assessments without a
            ' patient row; the left joins keep a row with empty names when its doctor, reason,
            ' insurance, customer, contact or salutation is absent. A final flag other than 'Y'
            ' shows No, a status other than 'C' shows Pending, and PAN_CODE orders assessments of
            ' the same day.
            Return DBHelper.FillTable("SELECT A.PAN_CODE AS ""PAN_CODE"", A.PAC_ASSMENTNO AS ""PAC_ASSMENTNO"", A.PAD_ASMTDATE AS ""PAD_ASMTDATE"", A.PT_NO AS ""PT_NO"", A.IP_NO AS ""IP_NO""," &
                                      " S.SAC_DESC AS ""SAC_DESC"", L.PTC_PTNAME AS ""PTC_PTNAME"", P.PTC_MOBILE AS ""PTC_MOBILE"", D.DOC_NAME AS ""DOC_NAME"", R.RSC_DESC AS ""RSC_DESC"", F.INC_DESC AS ""ASSINCDESC""," &
                                      " CASE WHEN A.PAC_FINALASSESSMENT = 'Y' THEN 'Yes' ELSE 'No' END AS ""FinalAss"", CASE WHEN A.PAC_STATUS = 'C' THEN 'Completed' ELSE 'Pending' END AS ""Pstatus""" &
                                      " FROM PATIENT_ASSESSMENT A INNER JOIN PATIENT L ON L.PT_NO = A.PT_NO LEFT JOIN PATIENT_CONTACT P ON P.PT_NO = A.PT_NO" &
                                      " LEFT JOIN SALUTATION S ON S.SA_CODE = L.PTC_SACODE LEFT JOIN DOCTOR D ON D.DO_CODE = A.PAC_DOCODE LEFT JOIN REASON R ON R.RS_CODE = A.PAC_RSCODE" &
                                      " LEFT JOIN INSURANCE F ON F.IN_CODE = A.PAC_INCODE LEFT JOIN CUSTOMER I ON I.CU_CODE = A.PAC_CUCODE" &
                                      " WHERE 1 = 1 " & sClause & " ORDER BY A.PAD_ASMTDATE DESC, A.PAN_CODE DESC")
        End Function

    End Class

End Namespace
