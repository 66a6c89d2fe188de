''' <summary>A browser on the Assessment View site: keeps its cookies and the page's form fields, and posts
''' back through the update panel as ASP.NET AJAX does.</summary>
Public Class SiteClient

    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("ASSESSMENT_URL"), "http://127.0.0.1:8600/")
    Public Const PagePath As String = "PAssessment/AssessmentSearch.aspx"

    ''' <summary>The form's fields as the browser would post them.</summary>
    Public ReadOnly Fields As New Dictionary(Of String, String)
    Private ReadOnly _http As New HttpClient(New HttpClientHandler With {.CookieContainer = New System.Net.CookieContainer}) With {.BaseAddress = New Uri(BaseUrl)}

    ''' <summary>Signs in with the sign-in stand-in and lands on the page, whose HTML it returns.</summary>
    Public Function SignIn(ByVal sHoCode As String) As String
        Return ReadFields(Send(New HttpRequestMessage(HttpMethod.Post, "SignIn.aspx") With {
            .Content = New FormUrlEncodedContent({New KeyValuePair(Of String, String)("HoCode", sHoCode)})}))
    End Function

    Public Function Open() As String
        Return ReadFields(Send(New HttpRequestMessage(HttpMethod.Get, PagePath)))
    End Function

    Public ReadOnly Property LastUrl As String

    ''' <summary>An async postback of the update panel raised by sTarget; returns the ASP.NET AJAX delta.</summary>
    Public Function PostBack(ByVal sTarget As String, Optional ByVal sArgument As String = "") As String
        Dim oForm As New Dictionary(Of String, String)(Fields)
        oForm("ScriptManger1") = "UpdatePanel1|" & sTarget
        oForm("__EVENTTARGET") = sTarget
        oForm("__EVENTARGUMENT") = sArgument
        oForm("__ASYNCPOST") = "true"
        Dim oRequest As New HttpRequestMessage(HttpMethod.Post, PagePath) With {.Content = New FormUrlEncodedContent(oForm)}
        oRequest.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim sDelta As String = Send(oRequest)
        ' The delta is a run of length|type|id|content| records.
        Dim iPos As Integer = 0
        While iPos < sDelta.Length
            Dim iType As Integer = sDelta.IndexOf("|"c, iPos) + 1
            Dim iId As Integer = sDelta.IndexOf("|"c, iType) + 1
            Dim iContent As Integer = sDelta.IndexOf("|"c, iId) + 1
            Dim sContent As String = sDelta.Substring(iContent, CInt(sDelta.Substring(iPos, iType - iPos - 1)))
            Select Case sDelta.Substring(iType, iId - iType - 1)
                Case "updatePanel" : ReadFields(sContent)
                Case "hiddenField" : Fields(sDelta.Substring(iId, iContent - iId - 1)) = sContent
            End Select
            iPos = iContent + sContent.Length + 1
        End While
        Return sDelta
    End Function

    ''' <summary>The page method that the lookups call as the user types; returns its answer (d).</summary>
    Public Function Lookup(ByVal sType As String, ByVal sFilter As String) As String
        Dim oJson As New System.Web.Script.Serialization.JavaScriptSerializer
        Dim sBody As String = oJson.Serialize(New With {.paramData = New Dictionary(Of String, String) From {{"Type", sType}, {"sFilter", sFilter}}})
        Dim sAnswer As String = Send(New HttpRequestMessage(HttpMethod.Post, PagePath & "/LoadAjax") With {
            .Content = New StringContent(sBody, System.Text.Encoding.UTF8, "application/json")})
        Return CStr(oJson.Deserialize(Of Dictionary(Of String, Object))(sAnswer)("d"))
    End Function

    Private Function Send(ByVal oRequest As HttpRequestMessage) As String
        Dim oResponse As HttpResponseMessage = _http.SendAsync(oRequest).Result
        Dim sBody As String = oResponse.Content.ReadAsStringAsync().Result
        Assert.True(oResponse.IsSuccessStatusCode, CInt(oResponse.StatusCode) & " " & sBody)
        _LastUrl = oResponse.RequestMessage.RequestUri.AbsolutePath
        Return sBody
    End Function

    ''' <summary>Takes the inputs of the HTML into the form's fields: a checkbox only when it is checked,
    ''' and no buttons, as a browser posts them.</summary>
    Private Function ReadFields(ByVal sHtml As String) As String
        For Each oInput As Match In Regex.Matches(sHtml, "<input\b[^>]*>")
            Dim oAttributes As New Dictionary(Of String, String)
            For Each oAttribute As Match In Regex.Matches(oInput.Value, "\b(name|value|type|checked)=""([^""]*)""")
                oAttributes(oAttribute.Groups(1).Value) = System.Net.WebUtility.HtmlDecode(oAttribute.Groups(2).Value)
            Next
            Dim sType As String = If(oAttributes.ContainsKey("type"), oAttributes("type"), "text")
            If Not oAttributes.ContainsKey("name") OrElse sType = "image" Then Continue For
            If sType = "checkbox" AndAlso Not oAttributes.ContainsKey("checked") Then
                Fields.Remove(oAttributes("name"))
            Else
                Fields(oAttributes("name")) = If(oAttributes.ContainsKey("value"), oAttributes("value"), If(sType = "checkbox", "on", ""))
            End If
        Next
        Return sHtml
    End Function

End Class
