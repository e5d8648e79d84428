''' <summary>
''' Checks how the cash collection screen resets and how it returns to acknowledged batch
''' processing. Each test signs in, opens the page, posts back one button with some field values and
''' then reads fields or the URL reached after redirects. Clearing the search empties the receipt
''' and cheque numbers, resets the from date to thirty days back and emits a script that searches
''' again; clearing the entry or closing reloads an empty page. Close with Page B or N returns to
''' the batch page with the receipt number and TDSEdit, adding Module=CL only for B; Page P
''' redirects on opening.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub ClearSearchRestoresDefaultDatesAndSearchesAgain()
        Dim site = SiteClient.SignedIn()
        site.Open()
        Dim html = site.PostBack("btnClear", New Dictionary(Of String, String) From {{"txtsreceiptno", "000123"}, {"txtFDate", "01/01/2020"}, {"txtchqno", "Q"}})
        Assert.Equal({"", Date.Today.AddDays(-30).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), ""},
                     {site.Value("txtsreceiptno"), site.Value("txtFDate"), site.Value("txtchqno")})
        Assert.Contains("$('#btnSubsearch').trigger('click');", html)
    End Sub

    <Fact>
    Public Sub ClearEntryAndCloseGiveFreshPage()
        Dim site = SiteClient.SignedIn()
        site.Open()
        site.PostBack("btnmClear", New Dictionary(Of String, String) From {{"txtCash", "99"}})
        Assert.Equal(SiteClient.PagePath, site.LastUrl.AbsolutePath)
        Assert.Equal("", site.Value("txtCash"))
        site.PostBack("btnClose", New Dictionary(Of String, String) From {{"txtCash", "99"}})
        Assert.Equal(SiteClient.PagePath, site.LastUrl.AbsolutePath)
        Assert.Equal("", site.Value("txtCash"))
    End Sub

    <Theory>
    <InlineData("?Page=B&receiptno=000042&TDSEdit=Y", "/Insurance/AcknowledgedBatchProcessing.aspx?RecNo=000042&Module=CL&TDSEdit=Y")>
    <InlineData("?Page=N&receiptno=000042&TDSEdit=N", "/Insurance/AcknowledgedBatchProcessing.aspx?RecNo=000042&TDSEdit=N")>
    Public Sub CloseFromBatchProcessingGoesBack(query As String, target As String)
        Dim site = SiteClient.SignedIn()
        site.Open(query)
        site.PostBack("btnClose")
        Assert.Equal(target, site.LastUrl.PathAndQuery)
    End Sub

    <Fact>
    Public Sub OpenedFromBatchProcessing()
        Dim site = SiteClient.SignedIn()
        Dim html = site.Open("?Page=B&AllReceipt=Y")
        Assert.Contains("$('#btnSubsearch').trigger('click');", html)
        Assert.Matches("id=""divcashdetl""[^>]*display:none", html)
        Assert.Equal("on", site.Value("chkAllReceipt"))
        site.Open("?Page=P&receiptno=000007&TDSEdit=Y")
        Assert.Equal("/Insurance/AcknowledgedBatchProcessing?RecNo=000007&TDSEdit=Y", site.LastUrl.PathAndQuery)
    End Sub

End Class
