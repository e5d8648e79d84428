<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class OpenScreenTests

    <Fact>
    Public Sub OpensAfterSignInWithCounterReceiptNumberAndBanks()
        Dim site = SiteClient.SignedIn("ADMIN", "H1")
        Dim html = site.Open()
        Assert.Equal(SiteClient.PagePath, site.LastUrl.AbsolutePath)
        Assert.Contains("Counter :Main Counter", html)
        Assert.Matches("^\d{6}$", site.Value("txtReceitNo"))
        Assert.Equal("H1", site.Value("hdnmhcode"))
        Assert.Contains("<option value=""BK1"">State Bank</option>", html)
        Assert.DoesNotContain("Canara Bank", html.Substring(0, html.IndexOf("ddlSwipe")))
    End Sub

    <Fact>
    Public Sub WithoutSignInGoesToSignIn()
        Dim site As New SiteClient()
        site.Open()
        Assert.Equal("/Login.aspx", site.LastUrl.AbsolutePath)
        Assert.Contains("ReturnUrl=" & WebUtility.UrlEncode(SiteClient.PagePath).Replace("%2F", "%2f"), site.LastUrl.Query,
                        StringComparison.OrdinalIgnoreCase)
    End Sub

End Class
