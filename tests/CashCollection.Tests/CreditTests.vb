Imports System.Text.Json

Public Class CreditTests

    ''' <summary>
    ''' The invariant culture with dd/MM/yyyy matches the page's date format, whatever the test
    ''' machine's culture is.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    Private Shared Function Credit(site As SiteClient, patient As String, customer As String, total As String) As Dictionary(Of String, String)
        ' The parameters go as one paramData object of strings; d comes back as a flat string map
        ' whose message is empty when the lookup succeeds.
        Dim json = site.PageMethod("GetCreditData", "{""paramData"":{""patno"":""" & patient & """,""cucode"":""" & customer &
                                   """,""decimalcount"":""2"",""total"":""" & total & """}}")
        Return JsonSerializer.Deserialize(Of Dictionary(Of String, Dictionary(Of String, String)))(json)("d")
    End Function

    <Fact>
    Public Sub ShowsPatientsCreditWithCustomer()
        Dim result = Credit(SiteClient.SignedIn(), "1", "C001", "100")
        Assert.Equal("", result("message"))
        Assert.Equal("000001", result("patientNo"))
        Assert.Equal("Asha Menon", result("ptc_ptname"))
        Assert.Equal(Date.Today.AddDays(-10).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), result("fromdate"))
        ' With total 100: Current = existing 5000 + 100 = 5100, and Balance = 5100 − used 1200 =
        ' 3900.
        Assert.Equal({"5000.00", "1200.00", "5100.00", "3900.00"}, {result("existing"), result("used"), result("Current"), result("Balance")})
    End Sub

    <Theory>
    <InlineData("12ab", "Invalid Patient")>
    <InlineData("99", "No such patient!.")>
    <InlineData("2", "Patient blocked.Outstanding dues")>
    Public Sub RefusesUnknownOrBlockedPatient(patient As String, message As String)
        Assert.Equal(message, Credit(SiteClient.SignedIn(), patient, "C001", "0")("message"))
    End Sub

    <Fact>
    Public Sub PatientWithoutCreditGetsZerosAndToday()
        ' With no credit row for C003, all amounts are zero and both dates are today.
        Dim result = Credit(SiteClient.SignedIn(), "3", "C003", "0")
        Assert.Equal({"Meera Nair", Today, Today, "0.00", "0.00", "0.00", "0.00"},
                     {result("ptc_ptname"), result("fromdate"), result("todate"), result("existing"), result("used"), result("Current"), result("Balance")})
    End Sub

    <Fact>
    Public Sub PatientPostbackFillsCreditFields()
        Dim site = SiteClient.SignedIn()
        site.Open()
        ' Posts the patient field as the page would; "1" comes back padded to "000001".
        site.PostBack("hidShowPatient", New Dictionary(Of String, String) From {{"txtPatient", "1"}, {"hdnCustomerCode", "C001"}})
        ' No total is added here, so Current equals existing 5000 and Balance is 5000 − 1200 =
        ' 3800.
        Assert.Equal({"000001", "Asha Menon", "5000.00", "1200.00", "5000.00", "3800.00"},
                     {"txtPatient", "txtPatName", "txtExisting", "txtUsed", "txtCurrent", "txtBalance"}.Select(AddressOf site.Value).ToArray())
        Assert.Equal(Date.Today.AddDays(20).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), site.Value("txtTodate"))
    End Sub

End Class
