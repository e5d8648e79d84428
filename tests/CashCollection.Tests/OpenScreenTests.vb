<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class OpenScreenTests

    <Fact>
    Public Sub OpensAfterSignInWithCounterReceiptNumberAndBanks()
        Dim site = SiteClient.SignedIn("ADMIN", "H1")
        Dim html = site.Open()
        Assert.Equal(SiteClient.PagePath, site.LastUrl.AbsolutePath)
        Assert.Contains("Counter :Main Counter", html)
        ' H1 opens with a counter already chosen, as the label shows, and with a six-digit receipt
        ' number.
        Assert.Matches("^\d{6}$", site.Value("txtReceitNo"))
        Assert.Equal("H1", site.Value("hdnmhcode"))
        Assert.Contains("<option value=""BK1"">State Bank</option>", html)
        ' Only the markup before the swipe list is searched, so Canara Bank may appear in ddlSwipe
        ' or after it, but not earlier.
        Assert.DoesNotContain("Canara Bank", html.Substring(0, html.IndexOf("ddlSwipe")))
    End Sub

    <Fact>
    Public Sub PageCarriesItsMarkupScriptAndLibraries()
        Dim site = SiteClient.SignedIn()
        Dim html = site.Open("?Page=N&TDSEdit=a'b&Pt_No=000001&DoCode=D7&AdmitDate=01/12/2026")
        For Each part In {"<!DOCTYPE html>", "id=""divMessage""", "id=""overlay""", "id=""dialogCheque""", "id=""divconfirmation""",
                          "function ShowError(", "function SelectCounter(", "function ShowPrintDialogBox(", "function numDotOnly(",
                          "var sPage = 'N';", "var sTDSEdit = 'a\u0027b';", "'&DoCode=' + 'D7' + '&AdmitDate=' + '01/12/2026';",
                          "$('#btnClearDummy').trigger(""click"");", "</html>"}
            Assert.Contains(part, html)
        Next
        ' The libraries are fetched on their own, since the page only links to them.
        Using http As New Net.Http.HttpClient()
            For Each library In {"/Scripts/jquery.min.js", "/Scripts/jquery-ui.min.js"}
                Assert.True(http.GetAsync(SiteClient.BaseUrl & library).Result.IsSuccessStatusCode, library)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WithoutSignInGoesToSignIn()
        Dim site As New SiteClient()
        site.Open()
        Assert.Equal("/Login.aspx", site.LastUrl.AbsolutePath)
        ' The return path is URL-encoded; the slash's hex is lowered and the check ignores case,
        ' so %2F and %2f both match.
        Assert.Contains("ReturnUrl=" & WebUtility.UrlEncode(SiteClient.PagePath).Replace("%2F", "%2f"), site.LastUrl.Query,
                        StringComparison.OrdinalIgnoreCase)
    End Sub

End Class
