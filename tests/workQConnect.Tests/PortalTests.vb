Imports System.Net
Imports System.Net.Http
Imports System.Text

''' <summary>The portal driven over HTTP: DataService and the pages that need no sign-in.</summary>
<Collection("site")>
Public Class PortalTests
    ''' <summary>
    ''' One SiteFixture serves the whole "site" collection, so every test here talks to the same
    ''' running portal.
    ''' </summary>
    Private ReadOnly site As SiteFixture

    Public Sub New(ByVal fixture As SiteFixture)
        site = fixture
    End Sub

    ''' <summary>
    ''' This posts a SOAP 1.1 call with no arguments. The SOAPAction header and the body element
    ''' must both name the method under the tempuri.org namespace.
    ''' </summary>
    Private Function Soap(ByVal strMethod As String) As HttpResponseMessage
        Dim req As New HttpRequestMessage(HttpMethod.Post, site.BaseUrl & "DataService.asmx")
        ' The doubled quotes put the action in quotation marks inside the header value.
        req.Headers.Add("SOAPAction", """http://tempuri.org/" & strMethod & """")
        req.Content = New StringContent("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><" &
                                        strMethod & " xmlns=""http://tempuri.org/"" /></soap:Body></soap:Envelope>", Encoding.UTF8, "text/xml")
        ' The call blocks on .Result. The fixture's client does not follow redirects, so a 302
        ' reaches the test as it is.
        Return site.Client.SendAsync(req).Result
    End Function

    Private Function GetPage(ByVal strPath As String) As HttpResponseMessage
        Return site.Client.GetAsync(site.BaseUrl & strPath).Result
    End Function

    <Fact>
    Public Sub HelloWorld_AnswersOverSoapAndJson()
        Dim soapBody As String = Soap("HelloWorld").Content.ReadAsStringAsync().Result
        Assert.Contains("<HelloWorldResult>Hello World</HelloWorldResult>", soapBody)

        ' The JSON form of the call appends the method name to the .asmx path and expects the
        ' result wrapped in a d property.
        Dim json As HttpResponseMessage = site.Client.PostAsync(site.BaseUrl & "DataService.asmx/HelloWorld", New StringContent("{}", Encoding.UTF8, "application/json")).Result
        Assert.Equal(HttpStatusCode.OK, json.StatusCode)
        Assert.Equal("{""d"":""Hello World""}", json.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub SessionMethod_WithoutSignIn_RedirectsToLoginPage()
        Dim res As HttpResponseMessage = Soap("GetBusinesses")
        ' The 302 Found is visible only because the fixture's client has automatic redirects
        ' turned off.
        Assert.Equal(HttpStatusCode.Found, res.StatusCode)
        Assert.Contains("Login.aspx", res.Headers.Location.ToString())
    End Sub

    <Fact>
    Public Sub ProcessMonitor_WithoutLicenceFlag_LandsOnErrorPage()
        Dim res As HttpResponseMessage = GetPage("ProcessMonitor.aspx")
        Assert.Equal(HttpStatusCode.Found, res.StatusCode)
        Dim strLocation As String = res.Headers.Location.ToString()
        Assert.Contains("Error.aspx?Message=", strLocation)

        ' Cutting the Location from Error.aspx onward turns it into a path that can be appended to
        ' BaseUrl.
        Dim errorPage As HttpResponseMessage = GetPage(strLocation.Substring(strLocation.IndexOf("Error.aspx")))
        Assert.Equal(HttpStatusCode.OK, errorPage.StatusCode)
        Assert.Contains("not licenced for process monitor", errorPage.Content.ReadAsStringAsync().Result)
    End Sub

    ''' <summary>
    ''' A link as the e-mail task builds it, for a licence whose system sign-in web.config does
    ''' not hold, and a ReqID that does not decrypt: both pages answer and act on nothing.
    ''' </summary>
    <Fact>
    Public Sub TaskActionLink_WithoutValidCredentials_TakesNoAction()
        ' The ReqID is encrypted with the same password and IV that Util.DecodeParams uses when
        ' RoleEnvironment is unavailable, so it decrypts. The sign-in it implies is what fails.
        Dim strReqID As String = GenericFunctions.EncryptString("L.1!T.5!TA.6!TO.2", "<encryption-password>", "1234567812345678", True)
        ' The first path decrypts but has no matching credentials. The second cannot decrypt, so
        ' DecodeParams returns an empty dictionary.
        For Each strPath As String In {"External/TaskAction.aspx?ReqID=" & strReqID, "TaskAction.aspx?ReqID=not-a-request"}
            Dim res As HttpResponseMessage = GetPage(strPath)
            Assert.Equal(HttpStatusCode.OK, res.StatusCode)
            Dim strBody As String = res.Content.ReadAsStringAsync().Result
            ' Both pages must answer 200 yet show neither confirmation text.
            Assert.DoesNotContain("Thankyou", strBody)
            Assert.DoesNotContain("successfully", strBody)
        Next
    End Sub
End Class
