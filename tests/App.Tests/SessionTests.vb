Imports System.Net
Imports System.Net.Http

''' <summary>
''' GenFunction.CheckSession: the page reads and saves data only for a signed-in session.
''' </summary>
Public Class SessionTests

    <Fact>
    Public Sub WithoutSignInThePageSendsToSignInAndReadsNothing()
        StoreRows(AllRows(100))
        ' With redirects off, the 302 that Response.Redirect sends can be read directly. This
        ' fresh client has no session.
        Dim response As HttpResponseMessage = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).GetAsync(PageUrl).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' HttpUtility.UrlEncode writes lower-case hex, which is why the slashes appear as %2f.
        Assert.Equal("/SignIn.aspx?ReturnUrl=%2fPharmacyStore%2fStoreSupplierParameter.aspx", response.Headers.Location.OriginalString)
        ' The value 100 is txtCrFromOne from the first stored row, "CP 100 105 100".
        Assert.DoesNotContain("value=""100""", response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub SignedInThroughSignInPageThePageLoads()
        StoreRows(AllRows(100))
        Dim client As HttpClient = NewClient()
        ' The redirect is followed, so the final request URI is the sign-in page with its
        ' ReturnUrl.
        Dim signInUrl As Uri = client.GetAsync(PageUrl).Result.RequestMessage.RequestUri
        ' The cookie container keeps the session, and the sign-in page sends the client back to
        ' ReturnUrl.
        Dim response As HttpResponseMessage = SignIn(client, signInUrl.AbsoluteUri)
        Assert.Equal(PageUrl, response.RequestMessage.RequestUri.AbsoluteUri)
        Assert.Equal("100", Fields(response.Content.ReadAsStringAsync().Result)("txtCrFromOne"))
    End Sub

    <Fact>
    Public Sub SaveWithoutSignedInSessionSendsToSignInAndStoresNothing()
        StoreRows(AllRows(100))
        ' The form comes from a signed-in view so that it carries every input the page renders,
        ' hidden ones included. It is then posted from a client without a session.
        Dim form As Dictionary(Of String, String) = Fields(SignedInClient().GetStringAsync(PageUrl).Result)
        form("hdntriggerbtnOrnot") = "true"
        form("txtCrFromOne") = "500"
        Dim response As HttpResponseMessage = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal(AllRows(100), StoredRows())
    End Sub
End Class
