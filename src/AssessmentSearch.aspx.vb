Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Text.RegularExpressions

Partial Class PAssessment_AssessmentSearch
    Inherits System.Web.UI.Page

    Dim _genScript As New GenFunction

    ''' <summary>
    ''' Runs only when both date boxes are filled: it parses them as dd/MM/yyyy and compares them.
    ''' If the From day is later than the To day, it shows the search panel with a warning and does
    ''' not search. If either box is empty, the check is skipped and AssesmentSearch applies its own
    ''' date rules.
    ''' </summary>
    Protected Sub btnAssessmentSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssessmentSearch.ServerClick
        ' These start as default DateTime values and are filled in by ConvertToDate when the boxes
        ' are parsed.
        Dim dtFromDate As DateTime = New DateTime()
        Dim dtToDate As DateTime = New DateTime()

        ' Re-arms the client date picker on every click, including when the early exit below is
        ' taken.
        _genScript.RunScript(Me, "datetimepicker1();", False)
        If txtAssessmentFrom.Value.Trim.Length > 0 And txtAssessmentTo.Value.Trim.Length > 0 Then
            _genScript.ConvertToDate(txtAssessmentFrom.Value, dtFromDate, "dd/MM/yyyy")
            _genScript.ConvertToDate(txtAssessmentTo.Value, dtToDate, "dd/MM/yyyy")
            ' The comparison uses the full parsed values. Equal From and To days pass and give a
            ' one-day search.
            If dtFromDate > dtToDate Then
                _genScript.RunScript(Me, "$('#AssessmentSearch').show();$('#ColumnDiv').hide();", True)
                _genScript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _genScript.RunScript(Me, "ShowError('Warning','Please  enter From Date should be less than To Date.');", False)
                txtAssessmentFrom.Focus()
                ' Jumps to the end label so AssesmentSearch is skipped after a range error.
                GoTo EndEvent
            End If
        End If
        AssesmentSearch()
EndEvent:
    End Sub

    ''' <summary>
    ''' Page web method for the client lookups. paramData("Type") selects the lookup table, and
    ''' paramData("sFilter") is the typed text used both to query and to highlight. Each branch
    ''' returns a ul of anchors that call a client Insert function with the display text and the
    ''' code. A Type that matches no case returns an empty string. A missing key or a data error is
    ''' logged, and the text 0 is returned instead.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function LoadAjax(ByVal paramData As Dictionary(Of String, String)) As String
        Dim objLog As GenFunction
        Dim oData As New PAssessmentBLL
        Dim oDatatable As New DataTable
        Dim sbResult As New System.Text.StringBuilder
        sbResult.Append("")
        Try
            ' The dictionary indexer throws when Type is absent, which lands in the Catch below.
            Select Case paramData("Type")
                Case "Company"
                    oDatatable = oData.GetCompanyName(paramData("sFilter"))
                    ' The ul wrapper is emitted only when rows exist. With no rows this branch
                    ' returns an empty string, so the client gets nothing to show.
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("<Ul>")
                    For Each dr As DataRow In oDatatable.Rows
                        ' The name and code become single-quoted JavaScript arguments inside a
                        ' double-quoted href, so they pass through ScriptArgument. The visible
                        ' text goes through HighlightMatch, which HTML-encodes it.
                        sbResult.AppendLine("<li><a href=" & """" & "javascript:InsertCompany(" & "'" & ScriptArgument(dr("CUC_NAME").ToString()) & "','" & ScriptArgument(dr("CU_CODE").ToString()) & "');" & """" & ">" & HighlightMatch(dr("CUC_NAME").ToString(), paramData("sFilter").ToString) & "</a></li>")
                    Next
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("</Ul>")
                ' The case label is matched literally against the Type sent by the client,
                ' spelling included.
                Case "Insurence"
                    oDatatable = oData.GetInsurence(paramData("sFilter"))
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("<Ul>")
                    For Each dr As DataRow In oDatatable.Rows
                        sbResult.AppendLine("<li><a href=" & """" & "javascript:InsertInsurance(" & "'" & ScriptArgument(dr("InsuranceName").ToString()) & "','" & ScriptArgument(dr("InsuranceCode").ToString()) & "');" & """" & ">" & HighlightMatch(dr("InsuranceName").ToString(), paramData("sFilter").ToString) & "</a></li>")
                    Next
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("</Ul>")
                Case "Surgery"
                    oDatatable = oData.GetSurgerySearch(paramData("sFilter"))
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("<Ul>")
                    For Each dr As DataRow In oDatatable.Rows
                        sbResult.AppendLine("<li><a href=" & """" & "javascript:InsertSurgery(" & "'" & ScriptArgument(dr("SRC_DESC").ToString()) & "','" & ScriptArgument(dr("SR_CODE").ToString()) & "');" & """" & ">" & HighlightMatch(dr("SRC_DESC").ToString, paramData("sFilter").ToString) & "</a></li>")
                    Next
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("</Ul>")
                Case "Doctor"
                    oDatatable = oData.GetDoctorSearch(paramData("sFilter"))
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("<Ul>")
                    For Each dr As DataRow In oDatatable.Rows
                        sbResult.AppendLine("<li><a href=" & """" & "javascript:InsertDoctor(" & "'" & ScriptArgument(dr("DOC_NAME").ToString()) & "','" & ScriptArgument(dr("DO_CODE").ToString()) & "');" & """" & ">" & HighlightMatch(dr("DOC_NAME").ToString, paramData("sFilter").ToString) & "</a></li>")
                    Next
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("</Ul>")
                Case "Room" 'Room Category 
                    ' Room categories are filtered only by the typed text; the two extra arguments
                    ' are passed empty.
                    oDatatable = oData.GetRoomType(paramData("sFilter"), "", "")
                    If oDatatable.Rows.Count > 0 Then sbResult.AppendLine("<Ul>")
                    For Each dr As DataRow In oDatatable.Rows
                        sbResult.AppendLine("<li><a href=" & """" & "javascript:InsertRoomCategory(" & "'" & ScriptArgument(dr("RCC_DESC").ToString()) & "','" & ScriptArgument(dr("RC_CODE").ToString()) & "');" & """" & ">" & HighlightMatch(dr("RCC_DESC").ToString, paramData("sFilter").ToString) & "</a></li>")
                    Next
                    ' Unlike the other lookups, this one returns a visible No Data Found item when
                    ' nothing matches.
                    If oDatatable.Rows.Count > 0 Then
                        sbResult.AppendLine("</Ul>")
                    Else
                        sbResult.AppendLine("<Ul>")
                        sbResult.AppendLine("<li><a><span style='color:red'>No Data Found</span></a></li>")
                        sbResult.AppendLine("</Ul>")
                    End If

            End Select
            ' Assigned only when every step above succeeded.
            LoadAjax = sbResult.ToString
        Catch ex As Exception
            objLog = New GenFunction
            ' The log line records the method name and the request URL so the failing lookup can
            ' be traced.
            objLog.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            LoadAjax = 0
        End Try

    End Function

    ''' <summary>
    ''' Prepares a value for the javascript: href. JavaScriptStringEncode escapes quotes,
    ''' backslashes and control characters so the value stays inside its single-quoted literal. Each
    ''' % becomes %25 because a javascript: URL is percent-decoded before it runs. For example, 50%
    ''' becomes 50%25, which decodes back to 50%. HtmlAttributeEncode then keeps the result inside
    ''' the double-quoted attribute.
    ''' </summary>
    Private Shared Function ScriptArgument(ByVal sValue As String) As String
        Return System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.JavaScriptStringEncode(sValue).Replace("%", "%25"))
    End Function

    ''' <summary>
    ''' Wraps every case-insensitive occurrence of the filter in a red span and HTML-encodes all
    ''' text. Regex.Escape makes characters such as . or ( match literally. Example: text Apollo
    ''' Clinic with filter lo gives Apol&lt;span style='color:red'&gt;lo&lt;/span&gt; Clinic. An
    ''' empty filter matches at every position with zero length, so the text comes back whole with
    ''' empty spans between its characters.
    ''' </summary>
    Private Shared Function HighlightMatch(ByVal sText As String, ByVal sFilter As String) As String
        Dim sbText As New System.Text.StringBuilder
        Dim iPos As Integer = 0
        For Each m As Match In Regex.Matches(sText, Regex.Escape(sFilter), RegexOptions.IgnoreCase)
            ' Encodes the gap between the previous match end and this match start.
            sbText.Append(System.Web.HttpUtility.HtmlEncode(sText.Substring(iPos, m.Index - iPos)))
            sbText.Append("<span style='color:red'>" & System.Web.HttpUtility.HtmlEncode(m.Value) & "</span>")
            ' Moves past the match so the next gap starts after it.
            iPos = m.Index + m.Length
        Next
        ' Appends what follows the last match, or the whole text when nothing matched.
        sbText.Append(System.Web.HttpUtility.HtmlEncode(sText.Substring(iPos)))
        Return sbText.ToString
    End Function


    ''' <summary>
    ''' Sets or clears #divMessage on the client. The message is placed raw inside a single-quoted
    ''' script literal, so it must not contain unescaped quotes. With bAutoHide the message fades
    ''' out after six seconds. The script key joins a timestamp and a random number so that several
    ''' registrations in one request do not share a key, since ScriptManager drops repeated keys.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sScript As String
        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            sScript = "$('#divMessage').html('" + sMessage + "');$('#divMessage').show();"
            If bAutoHide Then
                sScript += "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If
        System.Web.UI.ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(500), sScript, True)

    End Sub

    ''' <summary>
    ''' Builds a condition fragment from each filled search field, each starting with AND, and
    ''' scopes it to the session hospital. It passes the fragment to GetPatientAssessmentView, binds
    ''' the grid and toggles the panels. Date rules: both boxes empty searches from one year ago to
    ''' today; both filled uses that range; only From filled runs from From to today. Only To filled
    ''' shows a warning and stops before any query runs.
    ''' </summary>
    Private Sub AssesmentSearch()
        Dim oSettingBLL As New SettingsBLL
        Dim oHosSetDto As New HospitalSettingsDto
        Dim fromClause As String = ""
        Dim TodayDate As DateTime = DateTime.Today
        ' Default lower bound, used only when both date boxes are empty.
        Dim FromDate As DateTime = DateTime.Now.AddYears(-1)
        Dim dDatable As New DataTable
        Dim objLog As New GenFunction
        Dim res As Boolean
        Dim oAssessmentBLL As New PAssessmentBLL
        Try
            Dim strFromDate As DateTime
            res = objLog.ConvertToDate(txtAssessmentFrom.Value, strFromDate, "dd/MM/yyyy")

            Dim strToDate As DateTime
            res = objLog.ConvertToDate(txtAssessmentTo.Value, strToDate, "dd/MM/yyyy")

            oHosSetDto = oSettingBLL.GetHospitalSettings()
            If txtPId.Value.Trim.Length > 0 Then
                Dim oPatientBll As New PatientBLL
                ' The converted patient number is written back to the box and to the client field
                ' so the user sees the value actually searched.
                txtPId.Value = oPatientBll.PatientNumberConvert(txtPId.Value.Trim)
                _genScript.RunScript(Me, "$('#txtPatientID').val('" & txtPId.Value & "')", False)
                ' Each text value is upper-cased and has its single quotes removed before being
                ' placed inside a quoted SQL literal. Each fragment ends with a space so the next
                ' one can be appended.
                fromClause &= " AND A. PT_NO ='" & txtPId.Value.Trim.ToUpper.Replace("'", "") & "' "
            End If
            If txtPtName.Value.Trim.Length > 0 Then
                fromClause &= " AND L.PTC_PTNAME LIKE'%" & txtPtName.Value.Trim.ToUpper.Replace("'", "") & "%' "
            End If
            If txtMobile.Value.Trim.Length > 0 Then
                fromClause &= " AND P.PTC_MOBILE LIKE'%" & txtMobile.Value.Trim.ToUpper.Replace("'", "") & "%' "
            End If
            If txtAddress.Value.Trim.Length > 0 Then
                fromClause &= "AND     P.PTC_LOADD1 LIKE '%" & txtAddress.Value.Trim.ToUpper.Replace("'", "") & "%'  "
            End If

            If txtAssessmentFrom.Value.Trim.Length = 0 And txtAssessmentTo.Value.Trim.Length = 0 Then
                ' TRUNC drops the time part of the assessment date, so a match on the last day
                ' counts whatever its time.
                fromClause &= " and TRUNC (A.PAD_ASMTDATE) BETWEEN TO_DATE ('" & FromDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  And TO_DATE ('" & TodayDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  "
            End If

            If txtAssessmentFrom.Value.Trim.Length > 0 And txtAssessmentTo.Value.Trim.Length > 0 Then
                fromClause &= "and TRUNC (A.PAD_ASMTDATE) BETWEEN TO_DATE ('" & strFromDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  And TO_DATE ('" & strToDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  "
            End If

            If txtAssessmentFrom.Value.Trim.Length > 0 And txtAssessmentTo.Value.Trim.Length = 0 Then
                ' With only From given, today is the upper bound.
                fromClause &= "and TRUNC (A.PAD_ASMTDATE) BETWEEN TO_DATE ('" & strFromDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  And TO_DATE ('" & TodayDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "',  'dd/MM/yyyy')  "
            End If

            If txtIPNO.Value.Trim.Length > 0 Then
                Dim oPatientBll As New PatientBLL
                ' The IP number goes through the same conversion and is echoed into the same
                ' client field as the patient id.
                txtIPNO.Value = oPatientBll.PatientNumberConvert(txtIPNO.Value.Trim)
                _genScript.RunScript(Me, "$('#txtPatientID').val('" & txtIPNO.Value & "')", False)
                fromClause &= " AND  A.IP_NO ='" & txtIPNO.Value.Trim.ToUpper.Replace("'", "") & "' "
            End If

            If txtDoctor.Value.Trim.Length > 0 Then
                ' The box only decides whether to filter. The code compared is the hidden value
                ' that the client InsertDoctor fills when a lookup item is picked.
                fromClause &= " AND    A.PAC_DOCODE ='" & hidDoctor.Value.Trim.ToUpper.Replace("'", "") & "' "
            End If

            If txtInsurance.Value.Trim.Length > 0 Then
                fromClause &= " AND F.INC_DESC LIKE '%" & txtInsurance.Value.Trim.ToUpper.Replace("'", "") & "%' "
            End If

            If txtCustomer.Value.Trim.Length > 0 Then
                fromClause &= " AND  I.CUC_NAME LIKE '%" & txtCustomer.Value.Trim.ToUpper.Replace("'", "") & "%' "
            End If


            ''Room Category 

            If txtRoomCategory.Value.Trim.Length > 0 AndAlso hidRmCatCode.Value.Trim.Length > 0 Then
                ' Room category and surgery filter only when a lookup item was picked, meaning
                ' both the text and its hidden code are present.
                fromClause &= " AND  A.PAC_ROOMCATCODE='" & hidRmCatCode.Value.Trim.Replace("'", "") & "' "
            End If

            '' Surgery 
            If txtSurgery.Value.Trim.Length > 0 AndAlso hidSurgery.Value.Trim.Length > 0 Then
                ' The subquery keeps assessments that have at least one row in the surgery table
                ' with the chosen code.
                fromClause &= " AND  A.pan_code in ( select distinct PAN_CODE from ASS_SURGERY where SR_CODE='" & hidSurgery.Value.Trim.Replace("'", "") & "') "
            End If
            '' Assessment No.
            If txtAssessmentNo.Value.Trim.Length > 0 Then
                fromClause &= " AND A.PAC_ASSMENTNO LIKE'%" & txtAssessmentNo.Value.Trim.ToUpper.Replace("'", "") & "%' "
            End If

            ' Checked after the fragment is built, but it exits before any query or grid change,
            ' so the previous results stay on screen.
            If txtAssessmentFrom.Value.Trim.Length = 0 And txtAssessmentTo.Value.Trim.Length > 0 Then
                txtAssessmentFrom.Focus()
                _genScript.RunScript(Me, "ShowError('Warning','Please select A Valid from Date ');", False)
                Exit Sub
            End If
            ' Trims the fragment and removes a dangling trailing AND or OR so the clauses appended
            ' next still form a valid condition.
            fromClause = fromClause.Trim
            If Microsoft.VisualBasic.Right(fromClause.ToUpper, 4) = " AND" Then
                fromClause = fromClause.Substring(0, fromClause.Length - 4)
            ElseIf Microsoft.VisualBasic.Right(fromClause.ToUpper, 3) = " OR" Then
                fromClause = fromClause.Substring(0, fromClause.Length - 3)
            End If
            If chkFianl.Checked = True Then
                fromClause += " and A.PAC_FINALASSESSMENT='Y' "
            End If
            oHosSetDto = oSettingBLL.GetHospitalSettings()

            ' Every search is limited to the hospital code in the session. If that session value
            ' is missing, ToString throws and the Catch below reports it.
            fromClause += " and A.mh_code='" & Session("HoCode").ToString.Trim & "'"
            dDatable = oAssessmentBLL.GetPatientAssessmentView(fromClause)
            If dDatable.Rows.Count = 0 Then
                grdAssesment.DataSource = Nothing
                grdAssesment.DataBind()
                _genScript.RunScript(Me, "$('#AssessmentSearch').show();$('#ColumnDiv').hide();", True)
                _genScript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                If txtAssessmentFrom.Value.Trim.Length = 0 And txtAssessmentTo.Value.Trim.Length = 0 Then
                    objLog.RunScript(Me, "ShowError('Warning','No patient found in given criteria')", False)
                Else
                    objLog.RunScript(Me, "ShowError('Warning','No patient found in given criteria')", False)
                End If
            Else
                ' hidHeight carries a client-computed page size. Val returns 0 for empty or
                ' non-numeric text, so the grid keeps its own size unless the value exceeds 1.
                If Val(hidHeight.Value) > 1 Then
                    grdAssesment.PageSize = Val(hidHeight.Value)
                End If
                grdAssesment.DataSource = dDatable
                grdAssesment.DataBind()


                Dim lblStatus As Label
                With grdAssesment
                    ' Sets each row's status badge CSS class from the status label text: Pending
                    ' gets one class and every other text the other.
                    For R As Integer = 0 To .Rows.Count - 1
                        lblStatus = DirectCast(.Rows(R).FindControl("lblAsStatus"), Label)
                        If lblStatus.Text = "Pending" Then
                            lblStatus.Attributes.Item("class") = "Completed Legend LGShadow"
                        Else
                            lblStatus.Attributes.Item("class") = "Arrived Legend LGShadow"
                        End If
                    Next
                End With
                ' With results, the search form is hidden and the result list and search toggle
                ' buttons are shown.
                _genScript.RunScript(Me, "$('#AssessmentSearch').hide();$('#ColumnDiv').hide();$('#divdemmy').show();  $('#imgViewSearch').show();$('#searchBtn').show();", True)
                _genScript.RunScript(Me, "$('#SearchListDiv').show();", True)

            End If

        Catch ex As Exception
            dDatable.Dispose()
            objLog.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' The exception text is JavaScript-encoded because it is placed inside a single-quoted
            ' argument of ShowError.
            objLog.RunScript(Me, "ShowError('Error','Error ! " & System.Web.HttpUtility.JavaScriptStringEncode(ex.Message.Trim) & "');", False)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the grid and every search box and hidden code. It restores the same default dates as
    ''' the first load: two months ago through today.
    ''' </summary>
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick
        _genScript.RunScript(Me, "$('#SearchListDiv').hide();$('#divdemmy').hide();", True)

        grdAssesment.DataSource = Nothing
        grdAssesment.DataBind()

        txtAddress.Value = ""
        txtAssessmentFrom.Value = Date.Now.AddMonths(-2).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        txtAssessmentTo.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        txtMobile.Value = ""
        txtPId.Value = ""
        txtPtName.Value = ""
        txtDoctor.Value = ""
        hidDoctor.Value = ""
        txtInsurance.Value = ""
        hidInsurance.Value = ""
        txtCustomer.Value = ""
        hidInsurance.Value = ""
        txtIPNO.Value = ""
        txtPId.Focus()
        chkFianl.Checked = False

        txtRoomCategory.Value = ""
        hidRmCatCode.Value = ""
        txtSurgery.Value = ""
        hidSurgery.Value = ""
        txtAssessmentNo.Value = String.Empty
        _genScript.RunScript(Me, " $('#DivPatInfo').fadeOut(1000);", False)

    End Sub

    ''' <summary>
    ''' On first load, a Page query value hides the right close button and records True in
    ''' hidViewState. The session is checked, the result panels are hidden and the default date
    ''' range is filled. The date pickers are re-armed on every request.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not IsPostBack Then
            If Not IsNothing(Request("Page")) Then
                DivRightCloseButton.Visible = False
                ' The Boolean is stored as its text form in the hidden field for client script to
                ' read.
                hidViewState.Value = True
            Else
                hidViewState.Value = False
            End If

            Dim objComm As New GenFunction
            objComm.CheckSession()
            _genScript.RunScript(Me, "  $('#searchBtn').hide();", True)

            _genScript.RunScript(Me, "  $('#SearchListGridDiv').hide();", True)
            txtAssessmentFrom.Value = Date.Now.AddMonths(-2).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            txtAssessmentTo.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            _genScript.RunScript(Me, "$('#SearchListDiv').hide();", True)
        End If
        _genScript.RunScript(Me, "FrDate();ToDate();", False)

        txtPId.Focus()
    End Sub

    ''' <summary>
    ''' The grid keeps no data between posts, so changing page reruns the full search. PageIndex is
    ''' set first so the new bind shows the requested page.
    ''' </summary>
    Protected Sub grdAssesment_PageIndexChanging(sender As Object, e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdAssesment.PageIndexChanging
        grdAssesment.PageIndex = e.NewPageIndex
        AssesmentSearch()
    End Sub
    ''' <summary>
    ''' Handles the LINK command from a grid row and opens that assessment. A Pending status maps to
    ''' mode E, Completed to mode V, and any other status text to an empty mode.
    ''' </summary>
    Protected Sub grdAssesment_RowCommand(sender As Object, e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles grdAssesment.RowCommand
        Try


            If e.CommandName = "LINK" Then
                Dim btn As Control = DirectCast(e.CommandSource, Control)
                ' The button's parent container has the row as its naming container, which gives
                ' the row index used to find the hidden fields.
                Dim gvRow As GridViewRow = DirectCast(btn.Parent.NamingContainer, GridViewRow)
                Dim hidAssNo As HiddenField = CType(grdAssesment.Rows(gvRow.RowIndex).FindControl("hidassesmentno"), HiddenField)
                Dim lblStatus As Label = CType(grdAssesment.Rows(gvRow.RowIndex).FindControl("lblAsStatus"), Label)
                Dim hidIPNO As HiddenField = CType(grdAssesment.Rows(gvRow.RowIndex).FindControl("hidIPNO"), HiddenField)
                Dim AssNo As String = hidAssNo.Value
                Dim PatIPNO As String = hidIPNO.Value
                Dim modeStatus As String = ""
                If lblStatus.Text = "Pending" Then
                    modeStatus = "E"
                ElseIf lblStatus.Text = "Completed" Then
                    modeStatus = "V"
                End If

                If AssNo.Trim.Length > 0 Then
                    ' Passing False to Redirect lets the response finish without aborting the
                    ' request thread, so the Catch below is not entered by the redirect itself.
                    Response.Redirect("Assessment.aspx?PAssNo=" & AssNo & "&Mode=" & modeStatus & "&IPNO=" & PatIPNO & "", False)
                Else
                    ' A row without an assessment number raises an error that is logged and shown
                    ' as a client message.
                    Throw New Exception("Assessment No Not Found !")
                End If
            End If
        Catch ex As Exception
            Dim objLog As New GenFunction
            objLog.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            objLog.RunScript(Me, "ShowError('Error','Error ! " & ex.Message.Trim & "');", False)
        End Try
    End Sub

    ''' <summary>
    ''' Registers a script block on this page. With addScriptTag it wraps the script so it runs on
    ''' document ready. The key is built from a timestamp and a random number so repeated calls in
    ''' one request are not dropped as duplicate keys.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        System.Web.UI.ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub


End Class
