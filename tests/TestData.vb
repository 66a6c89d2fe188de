''' <summary>The rows that the tests search for, all under codes that begin with ZT: hospital ZTH1, whose
''' patient numbers are 7 wide, and ZTH2, another hospital. Put in afresh once for the whole run.</summary>
Public Class TestData

    ''' <summary>
    ''' xUnit builds this once for the Site collection; deleting every ZT row before inserting lets
    ''' each run start from the same rows, even after an interrupted one.
    ''' </summary>
    Public Sub New()
        ' Rows that point at others, surgery links and assessments, go before patients and
        ' masters; patients are deleted by number because 0098765 does not begin with ZT.
        Execute("DELETE FROM ASS_SURGERY WHERE SR_CODE LIKE 'ZT%';" &
                "DELETE FROM PATIENT_ASSESSMENT WHERE MH_CODE LIKE 'ZT%';" &
                "DELETE FROM PATIENT_CONTACT WHERE PT_NO IN ('0098765', 'ZT00002', 'ZT00003');" &
                "DELETE FROM PATIENT WHERE PT_NO IN ('0098765', 'ZT00002', 'ZT00003');" &
                "DELETE FROM ROOM_CATEGORY WHERE RC_CODE LIKE 'ZT%';" &
                "DELETE FROM HOSPITAL_SETTINGS WHERE MH_CODE LIKE 'ZT%';" &
                "DELETE FROM HOSPITAL WHERE MH_CODE LIKE 'ZT%';" &
                "DELETE FROM SALUTATION WHERE SA_CODE LIKE 'ZT%';" &
                "DELETE FROM DOCTOR WHERE DO_CODE LIKE 'ZT%';" &
                "DELETE FROM REASON WHERE RS_CODE LIKE 'ZT%';" &
                "DELETE FROM INSURANCE WHERE IN_CODE LIKE 'ZT%';" &
                "DELETE FROM CUSTOMER WHERE CU_CODE LIKE 'ZT%';" &
                "DELETE FROM SURGERY WHERE SR_CODE LIKE 'ZT%';")
        ' ZTH1 pads patient numbers to 7, so 98765 typed becomes 0098765. Dates count back from
        ' CURRENT_DATE, so the default two-month window always holds ZTA1, ZTA2 and ZTO1 but not
        ' ZTA3 at 180 days; ZTO1 repeats ZTA1's patient in ZTH2. GENERATE_SERIES with LPAD makes
        ' ZTL01 to ZTL12, one to twelve days old. PAN_CODE is not given, so the surgery link reads
        ' it back by assessment number.
        Execute("INSERT INTO HOSPITAL VALUES ('ZTH1', 'ZT HOSPITAL'), ('ZTH2', 'ZT OTHER HOSPITAL');" &
                "INSERT INTO HOSPITAL_SETTINGS VALUES ('ZTH1', 7), ('ZTH2', 0);" &
                "INSERT INTO SALUTATION VALUES ('ZTMR', 'Mr');" &
                "INSERT INTO DOCTOR VALUES ('ZTD1', 'ZTQ ANITA RAO'), ('ZTD2', 'ZTQ JOHN MATHEW');" &
                "INSERT INTO REASON VALUES ('ZTR1', 'ZT KNEE PAIN');" &
                "INSERT INTO INSURANCE VALUES ('ZTI1', 'ZTQ STAR HEALTH');" &
                "INSERT INTO CUSTOMER VALUES ('ZTC1', 'ZTQ ABBOTT LABS');" &
                "INSERT INTO SURGERY VALUES ('ZTS1', 'ZTQ KNEE REPLACEMENT');" &
                "INSERT INTO ROOM_CATEGORY VALUES ('ZTRC1', 'ZTQ DELUXE ROOM', 'ZTH1');" &
                "INSERT INTO PATIENT VALUES ('0098765', 'ZTMR', 'ZTQ RAVI KUMAR'), ('ZT00002', 'ZTMR', 'ZTQ SITA DEVI'), ('ZT00003', 'ZTMR', 'ZTQ LONG LIST');" &
                "INSERT INTO PATIENT_CONTACT VALUES ('0098765', '9876543210', '12 MG ROAD');" &
                "INSERT INTO PATIENT_ASSESSMENT (PAC_ASSMENTNO, PAD_ASMTDATE, PT_NO, IP_NO, PAC_DOCODE, PAC_ROOMCATCODE, PAC_RSCODE, PAC_INCODE, PAC_CUCODE, PAC_FINALASSESSMENT, PAC_STATUS, MH_CODE) VALUES" &
                " ('ZTA1', CURRENT_DATE - 3, '0098765', 'ZTIP1', 'ZTD1', 'ZTRC1', 'ZTR1', 'ZTI1', 'ZTC1', 'Y', 'P', 'ZTH1')," &
                " ('ZTA2', CURRENT_DATE - 1, 'ZT00002', 'ZTIP2', 'ZTD2', NULL, NULL, NULL, NULL, 'N', 'C', 'ZTH1')," &
                " ('ZTA3', CURRENT_DATE - 180, 'ZT00002', 'ZTIP3', 'ZTD2', NULL, NULL, NULL, NULL, 'N', 'P', 'ZTH1')," &
                " ('ZTO1', CURRENT_DATE - 2, '0098765', 'ZTIP9', 'ZTD1', NULL, NULL, NULL, NULL, 'Y', 'P', 'ZTH2');" &
                "INSERT INTO PATIENT_ASSESSMENT (PAC_ASSMENTNO, PAD_ASMTDATE, PT_NO, MH_CODE)" &
                " SELECT 'ZTL' || LPAD(n::TEXT, 2, '0'), CURRENT_DATE - n, 'ZT00003', 'ZTH1' FROM GENERATE_SERIES(1, 12) n;" &
                "INSERT INTO ASS_SURGERY SELECT PAN_CODE, 'ZTS1' FROM PATIENT_ASSESSMENT WHERE PAC_ASSMENTNO = 'ZTA1';")
    End Sub

    ''' <summary>
    ''' Each call opens its own connection, since ExecuteNonQuery needs it open; Npgsql runs the
    ''' semicolon-separated statements of one string as one command.
    ''' </summary>
    Private Shared Sub Execute(ByVal sSql As String)
        Using oConn As New NpgsqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("CASDB").ConnectionString)
            oConn.Open()
            Using oCmd As New NpgsqlCommand(sSql, oConn)
                oCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class

''' <summary>
''' Every class marked Collection("Site") shares one TestData, and xUnit does not run classes of one
''' collection in parallel.
''' </summary>
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of TestData)
End Class
