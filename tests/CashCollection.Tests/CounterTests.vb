Imports System.Text.Json

Public Class CounterTests

    ''' <summary>
    ''' Page methods wrap their string result in the JSON property d, so this unwraps it; GetString
    ''' throws if d holds a number or object.
    ''' </summary>
    Private Shared Function Answer(json As String) As String
        Return JsonDocument.Parse(json).RootElement.GetProperty("d").GetString()
    End Function

    <Fact>
    Public Sub ChosenCounterIsKeptWithHospitalsNextReceiptNumber()
        Dim site = SiteClient.SignedIn("ADMIN", "H2")
        Assert.Contains(">Select Counter</span>", site.Open())
        ' Signed in to H2, the dialog preselects H2 and lists only its counters: CN3 appears and
        ' CN1 does not.
        Dim dialog = Answer(site.PageMethod("SelectCounter", "{""sMhCode"":""H2""}"))
        Assert.Contains("<select id='ddlclinic'", dialog)
        Assert.Contains("value='H2' selected >Lakeside Hospital", dialog)
        Assert.Contains("value='CN3'>IP Counter</option>", dialog)
        Assert.DoesNotContain("CN1", dialog)
        ' Choosing a counter returns the next receipt number, which must be six digits and must
        ' then show in txtReceitNo when the page is opened again.
        Dim receiptNo = Answer(site.PageMethod("SetSessionValues", "{""CCodetext"":""IP Counter"",""CCode"":""CN3"",""HCode"":""H2""}"))
        Assert.Matches("^\d{6}$", receiptNo)
        ' The choice is kept between requests, so a fresh Open shows it in the counter label and
        ' in hdnCounterCode.
        Assert.Contains("Counter :IP Counter", site.Open())
        Assert.Equal("CN3", site.Value("hdnCounterCode"))
        Assert.Equal(receiptNo, site.Value("txtReceitNo"))
    End Sub

    <Fact>
    Public Sub SaveWithoutCounterAsksForOne()
        ' H2 has no counter chosen yet, so the page both warns and clicks the counter label to
        ' reopen the chooser.
        Dim html = SaveTests.Save(SiteClient.SignedIn("ADMIN", "H2"), "txtCash=5")
        Assert.Contains("ShowError('Warning','Please select counter')", html)
        Assert.Contains("$('#lblCounter').click();", html)
    End Sub

    <Fact>
    Public Sub SingleHospitalSetupListsCountersOnly()
        ' Changes shared data; tests run one at a time (see the assembly attribute in
        ' OpenScreenTests), and Finally puts 'Y' back even when an assertion fails.
        Database.Scalar("UPDATE hospital_setup SET hsc_multihosp = 'N'")
        Try
            Dim site = SiteClient.SignedIn("ADMIN", "H2")
            Dim dialog = Answer(site.PageMethod("SelectCounter", "{""sMhCode"":""H2""}"))
            Assert.DoesNotContain("ddlclinic", dialog)
            Assert.Contains("value='CN2'>OP Counter</option>", dialog)
            Assert.Contains("No Counter found .", Answer(site.PageMethod("SelectCounter", "{""sMhCode"":""H9""}")))
            ' The counter name arrives URL-encoded (+ for a space, %26 for &) and comes back
            ' HTML-encoded.
            Assert.Contains(">Counter :Fees &amp; Dues</span>", site.Open("?Mode=E&Counter=Fees+%26+Dues&CounterCode=CN2&MHcode=H2"))
        Finally
            Database.Scalar("UPDATE hospital_setup SET hsc_multihosp = 'Y'")
        End Try
    End Sub

End Class
