''' <summary>The Assessment View page through the started site, as a browser uses it, signed in to hospital ZTH1.</summary>
<Collection("Site")>
Public Class AssessmentSearchTests

    ''' <summary>
    ''' xUnit makes a new instance for every test, so each test has its own cookies; within a test
    ''' the fields carry over from one search to the next.
    ''' </summary>
    Private ReadOnly _site As New SiteClient

    ''' <summary>
    ''' Taking the TestData fixture makes xUnit insert the shared rows before the tests run.
    ''' </summary>
    Public Sub New(ByVal oData As TestData)
        _site.SignIn("ZTH1")
    End Sub

    ''' <summary>
    ''' sFields alternates field name and value; fields not named keep their earlier values.
    ''' </summary>
    Private Function Search(ByVal ParamArray sFields() As String) As String
        For i As Integer = 0 To sFields.Length - 1 Step 2
            _site.Fields(sFields(i)) = sFields(i + 1)
        Next
        Return _site.PostBack("btnAssessmentSearch")
    End Function

    ''' <summary>
    ''' Checking "&gt;number&lt;" finds a number only as the whole text of an element, never inside
    ''' a longer one.
    ''' </summary>
    Private Shared Sub AssertRows(ByVal sDelta As String, ByVal sFound() As String, ByVal sLeftOut() As String)
        For Each sNo As String In sFound
            Assert.Contains(">" & sNo & "<", sDelta)
        Next
        For Each sNo As String In sLeftOut
            Assert.DoesNotContain(">" & sNo & "<", sDelta)
        Next
    End Sub

    <Fact>
    Public Sub Opens_WithTheSearchFieldsAndTheLastTwoMonths()
        Dim sPage As String = _site.Open()
        Assert.Contains("Assessment View", sPage)
        For Each sField As String In {"txtPId", "txtPtName", "txtIPNO", "txtMobile", "txtDoctor", "txtAddress", "txtInsurance", "txtCustomer", "txtAssessmentNo", "txtSurgery", "txtRoomCategory"}
            Assert.True(_site.Fields.ContainsKey(sField), sField)
        Next
        Assert.Equal(Date.Today.AddMonths(-2).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), _site.Fields("txtAssessmentFrom"))
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), _site.Fields("txtAssessmentTo"))
    End Sub

    <Fact>
    Public Sub Opens_WithoutSignIn_SendsToSignIn()
        Dim oStranger As New SiteClient
        oStranger.Open()
        ' HttpClient follows the redirect, so LastUrl is where the request ended.
        Assert.Equal("/SignIn.aspx", oStranger.LastUrl)
    End Sub

    <Fact>
    Public Sub Search_ByPatientNumber_PadsDigitsAndKeepsOtherText()
        ' 98765 is all digits, so it is padded to ZTH1's width of 7, giving 0098765; ZTO1 has the
        ' same patient but belongs to ZTH2, so it stays out.
        Dim sDelta As String = Search("txtPId", "98765")
        AssertRows(sDelta, {"ZTA1"}, {"ZTA2", "ZTO1"})
        Assert.Contains("$('#SearchListDiv').show();", sDelta)
        Assert.Equal("0098765", _site.Fields("txtPId"))
        ' With letters in it, the text is only trimmed, not padded.
        AssertRows(Search("txtPId", " ZT00002 "), {"ZTA2"}, {"ZTA1"})
    End Sub

    <Fact>
    Public Sub Search_ShowsTheRowsColumns()
        Dim sDelta As String = Search("txtPtName", "ztq ravi")
        ' ZTA1's row: salutation and name, mobile, doctor, reason, insurance, final flag Y as Yes,
        ' status P as Pending, IP number.
        For Each sText As String In {"Mr . ZTQ RAVI KUMAR", "9876543210", "Dr. ZTQ ANITA RAO", "ZT KNEE PAIN", "ZTQ STAR HEALTH", ">Yes<", ">Pending<", "ZTIP1", "Completed Legend LGShadow"}
            Assert.Contains(sText, sDelta)
        Next
    End Sub

    <Fact>
    Public Sub Search_FindingNothing_Warns()
        Dim sDelta As String = Search("txtPtName", "ZTQ NOBODY")
        Assert.Contains("ShowError('Warning','No patient found in given criteria')", sDelta)
        Assert.DoesNotContain(">ZTA", sDelta)
    End Sub

    <Fact>
    Public Sub Search_TakesTheDateRange()
        ' ZTA2 is one day old and inside the default window; ZTA3, at 180 days, appears once From
        ' moves back seven months, and clearing To keeps both.
        AssertRows(Search("txtPtName", "ZTQ SITA"), {"ZTA2"}, {"ZTA3"})
        AssertRows(Search("txtAssessmentFrom", Date.Today.AddMonths(-7).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)), {"ZTA2", "ZTA3"}, {})
        AssertRows(Search("txtAssessmentTo", ""), {"ZTA2", "ZTA3"}, {})
    End Sub

    <Fact>
    Public Sub Search_FromLaterThanTo_Warns()
        Dim sDelta As String = Search("txtAssessmentFrom", Date.Today.AddDays(1).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
        Assert.Contains("ShowError('Warning','Please  enter From Date should be less than To Date.')", sDelta)
        Assert.Contains("$('#SearchListDiv').hide();", sDelta)
        ' Only the result list is hidden; the search form stays visible.
        Assert.DoesNotContain("$('#AssessmentSearch').hide();", sDelta)
    End Sub

    <Fact>
    Public Sub Search_ToWithoutFrom_Warns()
        ' To keeps today while From is emptied; the name alone would find ZTA2, so its absence
        ' shows no search ran.
        Dim sDelta As String = Search("txtAssessmentFrom", "", "txtPtName", "ZTQ SITA")
        Assert.Contains("ShowError('Warning','Please select A Valid from Date ')", sDelta)
        AssertRows(sDelta, {}, {"ZTA2"})
    End Sub

    <Fact>
    Public Sub Search_BySurgeryRoomAndFinal_NarrowsTheList()
        ' ZTA1 is the only ZTH1 assessment with surgery ZTS1, room category ZTRC1 and the final
        ' flag Y; ZTL01 matches the name "ZTQ", and ZTO1 is final but in ZTH2.
        AssertRows(Search("txtPtName", "ZTQ", "txtSurgery", "ZTQ KNEE REPLACEMENT", "hidSurgery", "ZTS1"), {"ZTA1"}, {"ZTA2", "ZTL01"})
        AssertRows(Search("txtSurgery", "", "txtRoomCategory", "ZTQ DELUXE ROOM", "hidRmCatCode", "ZTRC1"), {"ZTA1"}, {"ZTA2", "ZTL01"})
        AssertRows(Search("txtRoomCategory", "", "chkFianl", "on"), {"ZTA1"}, {"ZTA2", "ZTL01", "ZTO1"})
    End Sub

    <Fact>
    Public Sub Search_ByCustomerInsuranceAndAddress()
        ' Names are typed in lower case or in part; address and mobile match parts of ZTA1's
        ' contact row, 12 MG ROAD and 9876543210.
        AssertRows(Search("txtPtName", "ZTQ", "txtCustomer", "ztq abbott"), {"ZTA1"}, {"ZTA2"})
        AssertRows(Search("txtCustomer", "", "txtInsurance", "star"), {"ZTA1"}, {"ZTA2"})
        AssertRows(Search("txtInsurance", "", "txtAddress", "mg road", "txtMobile", "98765"), {"ZTA1"}, {"ZTA2"})
    End Sub

    <Fact>
    Public Sub Search_AfterTheSessionIsLost_ShowsTheError()
        ' A new client has no session cookie but posts the same fields, so the postback arrives
        ' without the signed-in session.
        Dim oExpired As New SiteClient
        For Each oField As KeyValuePair(Of String, String) In _site.Fields
            oExpired.Fields(oField.Key) = oField.Value
        Next
        Assert.Contains("ShowError('Error',", oExpired.PostBack("btnAssessmentSearch"))
    End Sub

    <Fact>
    Public Sub Paging_ShowsTheNextPage()
        ' ZT00003 has twelve assessments, ZTL01 to ZTL12, one to twelve days old; newest first,
        ' page one holds ZTL01 to ZTL10 and Page$2 brings the last two.
        AssertRows(Search("txtPtName", "ZTQ LONG"), {"ZTL01", "ZTL10"}, {"ZTL11"})
        AssertRows(_site.PostBack("grdAssesment", "Page$2"), {"ZTL11", "ZTL12"}, {"ZTL01", "ZTL10"})
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheFieldsAndHidesTheList()
        Search("txtPtName", "ZTQ RAVI", "txtDoctor", "ZTQ ANITA RAO", "hidDoctor", "ZTD1", "txtAssessmentFrom", "01/01/2026")
        Dim sDelta As String = _site.PostBack("btnClear")
        Assert.Contains("$('#SearchListDiv').hide();", sDelta)
        AssertRows(sDelta, {}, {"ZTA1"})
        Assert.Equal("", _site.Fields("txtPtName"))
        Assert.Equal("", _site.Fields("hidDoctor"))
        ' Clear resets the date range to its defaults instead of emptying it.
        Assert.Equal(Date.Today.AddMonths(-2).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), _site.Fields("txtAssessmentFrom"))
    End Sub

    ''' <summary>
    ''' Each pick calls an Insert function with name and code, and the typed part is wrapped in a
    ''' red span; where the match starts the name, only the closing tag is asserted.
    ''' </summary>
    <Theory>
    <InlineData("Company", "ztq ab", "InsertCompany('ZTQ ABBOTT LABS','ZTC1')", "ZTQ AB</span>BOTT LABS")>
    <InlineData("Insurence", "star", "InsertInsurance('ZTQ STAR HEALTH','ZTI1')", "ZTQ <span style='color:red'>STAR</span> HEALTH")>
    <InlineData("Surgery", "knee r", "InsertSurgery('ZTQ KNEE REPLACEMENT','ZTS1')", "ZTQ <span style='color:red'>KNEE R</span>EPLACEMENT")>
    <InlineData("Room", "deluxe", "InsertRoomCategory('ZTQ DELUXE ROOM','ZTRC1')", "ZTQ <span style='color:red'>DELUXE</span> ROOM")>
    <InlineData("Doctor", "ztq john", "InsertDoctor('ZTQ JOHN MATHEW','ZTD2')", "ZTQ JOHN</span> MATHEW")>
    Public Sub Lookup_ListsTheMatchesHighlighted(ByVal sType As String, ByVal sFilter As String, ByVal sPick As String, ByVal sHighlighted As String)
        Dim sList As String = _site.Lookup(sType, sFilter)
        Assert.Contains(sPick, sList)
        Assert.Contains(sHighlighted, sList)
    End Sub

    <Fact>
    Public Sub Lookup_RoomWithNoMatch_SaysNoDataFound()
        ' An unmatched room search says No Data Found, while the company lookup answers with
        ' nothing.
        Assert.Contains("No Data Found", _site.Lookup("Room", "ZTQ NO SUCH ROOM"))
        Assert.Equal("", _site.Lookup("Company", "ZTQ NO SUCH COMPANY"))
    End Sub

    <Fact>
    Public Sub Search_ByTheDoctorPicked()
        ' The filter matches inside the name; ZTD2 finds ZTA2, while ZTA1 belongs to ZTD1.
        Assert.Contains("InsertDoctor('ZTQ JOHN MATHEW','ZTD2')", _site.Lookup("Doctor", "mathew"))
        AssertRows(Search("txtDoctor", "ZTQ JOHN MATHEW", "hidDoctor", "ZTD2"), {"ZTA2"}, {"ZTA1"})
    End Sub

End Class
