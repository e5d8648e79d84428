''' <summary>
''' Exercises the receipt search and cancel postbacks of the cash collection page end to end,
''' through a signed-in SiteClient. Receipts are first created with SaveTests.Save, and their number
''' and serial are read back from the page's hidden fields. Each search or cancel then reopens the
''' page, so the postback starts from a fresh form rather than from whatever the last response left
''' behind. Results are checked on the rendered grid, on the ShowError script calls in the returned
''' HTML, and, for cancellation side effects, on database rows read through Database.Scalar.
''' </summary>
Public Class SearchCancelTests

    Private Shared ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    ''' <summary>
    ''' Formatted as dd/MM/yyyy with the invariant culture, so it matches the date cells the grid
    ''' shows and the date text the page accepts.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Inv)

    ''' <summary>The search grid's rows, each as its cells' text (hidden cells included).</summary>
    Private Shared Function Grid(html As String) As List(Of String())
        ' Singleline lets the lazy match span lines, so the first closing table tag ends the grid.
        ' When no grid is rendered the match value is empty and the result is an empty list.
        Dim table = Regex.Match(html, "<table[^>]*id=""grdReceipt"".*?</table>", RegexOptions.Singleline).Value
        ' Rows without td cells, such as header rows, are dropped. Each cell has its inner tags
        ' stripped, is HTML-decoded and is trimmed, so hidden cells still count toward the row
        ' length.
        Return Regex.Matches(table, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match).
            Where(Function(r) r.Value.Contains("<td")).
            Select(Function(r) Regex.Matches(r.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match).
                       Select(Function(c) WebUtility.HtmlDecode(Regex.Replace(c.Groups(1).Value, "<[^>]+>", "")).Trim()).ToArray()).ToList()
    End Function

    Private Shared Function Search(site As SiteClient, changes As Dictionary(Of String, String)) As String
        ' Reopening first makes the search post the page's initial fields plus only the given
        ' changes.
        site.Open()
        Return site.PostBack("btnSubsearch", changes)
    End Function

    ''' <summary>Saves a receipt through the page; returns its number and serial.</summary>
    Private Shared Function Saved(site As SiteClient, changes As String) As (No As String, Slno As String)
        ' The hidden fields are read from the page as it stands after the save, so this check must
        ' pass before they mean anything.
        Assert.Contains("Data saved successfully", SaveTests.Save(site, changes))
        Return (site.Value("hdnrno"), site.Value("hdnprint"))
    End Function

    Private Shared Function Cancel(site As SiteClient, receipt As (No As String, Slno As String), Optional customer As String = "C001",
                                   Optional recDate As String = Nothing) As String
        ' A fresh page means only these four values differ from the defaults. A recDate of Nothing
        ' falls back to today's date.
        site.Open()
        Return site.PostBack("btnRecCancel", New Dictionary(Of String, String) From {
            {"hdnReceiptNo", receipt.No}, {"hdnrcslno", receipt.Slno}, {"hdnCustomerCode", customer}, {"txtRecDate", If(recDate, Today)}})
    End Function

    <Fact>
    Public Sub SearchListsSavedReceiptByShortNumber()
        Dim site = SiteClient.SignedIn()
        Dim receipt = Saved(site, "txtCash=123.45;hdnCustomerCode=C002")
        ' CInt drops leading zeros, so a receipt number of 00042 is searched as 42, which is the
        ' short form this test covers.
        Dim rows = Grid(Search(site, New Dictionary(Of String, String) From {{"txtsreceiptno", CInt(receipt.No).ToString()}}))
        Dim row = Assert.Single(rows)
        Assert.Equal({"1", receipt.No, Today, "National Assurance", "Main Counter", "123.45"}, row.Take(6).ToArray())
        Assert.Equal(receipt.Slno, row(27))
        Assert.Equal(34, row.Length)
    End Sub

    <Fact>
    Public Sub SearchFiltersByEachFilledField()
        Dim site = SiteClient.SignedIn()
        Dim cheque = Saved(site, "hdnCustomerCode=C003;txtCheque=700;txtChequeDate=" & Date.Today.AddDays(3).ToString("dd/MM/yyyy", Inv) &
                           ";txtChequeNo=Q55;txtBank=B;ddlBanks=BK2")
        Dim transfer = Saved(site, "hdnCustomerCode=C003;txtTransfer=90;ddl_bankpayment=BP3;txtTransferDate=" & Today & ";txtRefNo=R88;txtBank=B;ddlBanks=BK1")
        ' Intersect keeps the grid's order and ignores receipts saved by other tests, so each
        ' expected array also fixes the order in which the grid lists the two receipts.
        Dim numbers = Function(values As Dictionary(Of String, String)) Grid(Search(site, values)).Select(Function(r) r(1)).Intersect({cheque.No, transfer.No}).ToArray()
        Dim customer As New Dictionary(Of String, String) From {{"txtsCustomer", "Star Health"}, {"hdnCustomerCode", "C003"}}
        Assert.Equal({cheque.No, transfer.No}, numbers(customer))
        ' The cheque of 700 is greater than 699. The transfer receipt has no cheque amount, so
        ' only the cheque receipt remains.
        Assert.Equal({cheque.No}, numbers(New Dictionary(Of String, String)(customer) From {{"txtchqamt", "699"}, {"ddlchq", ">"}}))
        Assert.Equal({transfer.No}, numbers(New Dictionary(Of String, String)(customer) From {{"txtbankamt", "90"}, {"ddlbankamt", "="}}))
        Assert.Equal({cheque.No}, numbers(New Dictionary(Of String, String) From {{"txtchqno", "Q55"}}))
        Assert.Equal({transfer.No}, numbers(New Dictionary(Of String, String) From {{"txtrefrno", "R88"}}))
        Assert.Equal({transfer.No}, numbers(New Dictionary(Of String, String)(customer) From {{"txtBanktransDate", Today}}))
        Assert.Equal({transfer.No}, numbers(New Dictionary(Of String, String)(customer) From {{"ddlDepbank", "BK1"}}))
        ' The cheque receipt has no cash, so adding a cash filter to its cheque number leaves no
        ' match. The filled fields are expected to combine, not to widen the result.
        Assert.Contains("No Data found.", Search(site, New Dictionary(Of String, String) From {{"txtchqno", "Q55"}, {"txtcashamt", "1"}, {"ddlcash", ">"}}))
    End Sub

    <Theory>
    <InlineData("txtFDate", "32/01/2026", "Enter valid from date")>
    <InlineData("txtTDate", "2026-01-01", "Enter valid to date")>
    <InlineData("txtsPatient", "P-1", "Invalid Patient No")>
    <InlineData("txtTDate", "01/01/2000", "From date cannot greater than to date")>
    <InlineData("txtrfndDate", "1/2", "Enter valid date")>
    Public Sub SearchRefusesBadFilters(field As String, value As String, message As String)
        Dim html = Search(SiteClient.SignedIn(), New Dictionary(Of String, String) From {{field, value}})
        Assert.Contains("ShowError('Warning','" & message & "')", html)
        ' A refused filter must render no grid rows at all, not just the warning.
        Assert.Empty(Grid(html))
    End Sub

    <Fact>
    Public Sub CancelledReceiptIsNotFoundAndFormStartsNewReceipt()
        Dim site = SiteClient.SignedIn()
        Dim receipt = Saved(site, "txtCash=55")
        Dim html = Cancel(site, receipt)
        Assert.Contains("ShowError('Info','Receipt is cancelled')", html)
        Assert.Equal("", site.Value("hdnReceiptNo"))
        ' After a cancel the form offers the next number, for example 17 after cancelling 16, with
        ' the hidden receipt number cleared.
        Assert.Equal(CInt(receipt.No) + 1, CInt(site.Value("txtReceitNo")))
        Assert.Contains("No Data found.", Search(site, New Dictionary(Of String, String) From {{"txtsreceiptno", receipt.No}}))
    End Sub

    <Fact>
    Public Sub CancelledPatientAdvanceLowersCredit()
        Dim site = SiteClient.SignedIn()
        Dim receipt = Saved(site, "txtCash=200;chkPatient=on;txtPatient=000003;hdnCustomerCode=C001;txtFromdate=" & Today &
                            ";txtTodate=" & Today & ";txtCurrent=500")
        Assert.Contains("Receipt is cancelled", Cancel(site, receipt))
        ' Cancelling the 200 cash advance is expected to leave the patient's credit limit at
        ' 300.00.
        Assert.Equal("300.00", Database.Scalar("SELECT credit_limit FROM patient_credit WHERE ptc_ptno = '000003' AND cu_code = 'C001'"))
    End Sub

    <Fact>
    Public Sub CancelRefusesWhatOtherModulesHoldOrWhatIsMissing()
        Dim site = SiteClient.SignedIn()
        Dim posted = Saved(site, "txtCash=10")
        ' Marking the serial as posted in the database is enough to block the cancel with that
        ' voucher in the message.
        Database.Scalar("INSERT INTO receipt_posting VALUES (@p0, 'JV-17')", CInt(posted.Slno))
        Assert.Contains("ShowError('Warning','Cannot cancel this receipt. It is posted to accounts, voucher JV-17')", Cancel(site, posted))
        Dim allocated = Saved(site, "txtCash=10")
        Database.Scalar("INSERT INTO receipt_allocation VALUES (@p0, 'B1', 10)", CInt(allocated.Slno))
        Assert.Contains("Receipt amount already allocated", Cancel(site, allocated))
        Dim advance = Saved(site, "txtCash=10;chkPatient=on;txtPatient=000001;hdnCustomerCode=C003;txtFromdate=" & Today &
                            ";txtTodate=" & Today & ";txtCurrent=10")
        ' A nonzero credit_given stands for credit already used, so cancelling the advance must be
        ' refused.
        Database.Scalar("UPDATE patient_credit SET credit_given = 5 WHERE ptc_ptno = '000001' AND cu_code = 'C003'")
        Assert.Contains("Bill already generated with credit limit", Cancel(site, advance, "C003"))
        Assert.Contains("ShowError('Warning','Enter receipt no')", Cancel(site, ("", posted.Slno)))
        Assert.Contains("ShowError('Warning','Select any customer')", Cancel(site, posted, ""))
        Assert.Contains("ShowError('Warning','Enter valid receipt date')", Cancel(site, posted, recDate:="x"))
        ' Signing in under the H2 code yields a session that the page treats as having no counter.
        Assert.Contains("ShowError('Warning','Select any counter')", Cancel(SiteClient.SignedIn("ADMIN", "H2"), posted))
        ' Every refusal above must leave all three receipts uncancelled. string_agg orders the
        ' flags by serial so the expected string is stable.
        Assert.Equal("N|N|N", Database.Scalar("SELECT string_agg(rcc_cancel, '|' ORDER BY rcc_slno) FROM receipt WHERE rcc_slno IN (@p0, @p1, @p2)",
                                              CInt(posted.Slno), CInt(allocated.Slno), CInt(advance.Slno)))
    End Sub

End Class
