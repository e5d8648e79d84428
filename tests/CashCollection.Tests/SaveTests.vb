''' <summary>
''' Each test drives the cash collection screen through a signed-in SiteClient: Save opens the
''' screen, fills a form of defaults plus "name=value" changes and posts it with the btSave button.
''' The tests then check the returned HTML for a message, and read the receipt or patient_credit
''' rows straight from the database through the Database module. Receipt rows are found by the
''' serial number the page leaves in hdnprint. Results depend on the rows already in the database,
''' such as customers C001 and C002, patient 000003, hospitals H1 and H2, and the users' cash
''' shifts.
''' </summary>
Public Class SaveTests

    ''' <summary>
    ''' Dates use dd/MM/yyyy with the invariant culture, so they match the text the screen takes and
    ''' the DD/MM/YYYY form the checks read back with to_char.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    Private Shared ReadOnly NextYear As String = Date.Today.AddYears(1).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    Private Shared ReadOnly LastYear As String = Date.Today.AddYears(-1).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    ''' <summary>Opens the screen and saves it with a customer, today's date and the given "name=value;..." changes.</summary>
    Friend Shared Function Save(site As SiteClient, changes As String) As String
        site.Open()
        ' A customer and today's receipt date are filled by default, so a change such as
        ' "hdnCustomerCode=" replaces the default with an empty value.
        Dim values As New Dictionary(Of String, String) From {{"hdnCustomerCode", "C001"}, {"txtRecDate", Today}}
        ' The {today}, {nextyear} and {lastyear} tokens are swapped for dates before splitting;
        ' empty entries are dropped, so a trailing ";" is harmless, but a value can never contain
        ' ";".
        For Each pair In changes.Replace("{today}", Today).Replace("{nextyear}", NextYear).Replace("{lastyear}", LastYear) _
                                .Split(";"c, StringSplitOptions.RemoveEmptyEntries)
            ' The split stops at the first "=", so "txtRemarks=a=b" keeps "a=b" as the value; an
            ' entry with no "=" fails at parts(1) with an index error.
            Dim parts = pair.Split("="c, 2)
            values(parts(0)) = If(parts(1) = "<none>", Nothing, parts(1))
        Next
        Return site.PostBack("btSave", values)
    End Function

    <Fact>
    Public Sub SavesReceiptWithEveryKindOfAmount()
        Dim site = SiteClient.SignedIn("ADMIN", "H1")
        Dim html = Save(site, "txtCash=100;txtCheque=50;txtChequeDate={today};txtChequeNo=CH77;txtBank=HDFC Bank;ddlBanks=BK2;" &
                        "txtCredit=25;txtCardName=ASHA MENON;txtCardNo=4111;txtExpiryDate={nextyear};ddlSwipe=BK1,SW1;" &
                        "txtTransfer=10;ddl_bankpayment=BP2;txtTransferDate={today};txtRefNo=NEFT9;txtRemarks=first visit")
        Assert.Contains("Data saved successfully. do you want to print?", html)
        ' After a save, hdnprint holds the receipt's rcc_slno and hdnrno its receipt number.
        Dim slno = site.Value("hdnprint")
        Assert.Equal(site.Value("hdnrno"), Database.Scalar("SELECT rc_no FROM receipt WHERE rcc_slno = @p0", CInt(slno)))
        ' Amounts come back with two decimals (100 gives "100.00"). CN1 is not in the changes, so
        ' it comes from the screen itself. ddlSwipe "BK1,SW1" is expected to split into sw_code
        ' SW1 and bank BK1. Without chkPatient the advance flag is N.
        Assert.Equal("C001|CN1|H1|ADMIN|100.00|50.00|25.00|10.00|CH77|" & Today & "|4111|" & NextYear &
                     "|HDFC Bank|ASHA MENON|SW1|BK1|BP2|B|NEFT9|first visit|N",
                     Database.Scalar("SELECT concat_ws('|', cu_code, cn_code, mh_code, us_code, rcn_cash, rcn_chk, rcn_card, rcn_neft," &
                                     " rcc_chqddno, to_char(rcd_chqdddate, 'DD/MM/YYYY'), rcc_cardno, to_char(rcd_cardexpiry, 'DD/MM/YYYY'), rcc_bank," &
                                     " rcc_crname, sw_code, rcc_hosbkccode, bp_code, rcc_banktranstype," &
                                     " rcc_neftrefno, rcc_remarks, rcc_patientadvance) FROM receipt WHERE rcc_slno = @p0", CInt(slno)))
    End Sub

    <Fact>
    Public Sub TakesNextFreeNumberWhenShownOneWasSaved()
        ' Both sessions open the screen before either saves, so both are shown the same receipt
        ' number.
        Dim first = SiteClient.SignedIn(), second = SiteClient.SignedIn()
        first.Open()
        second.Open()
        Assert.Equal(first.Value("txtReceitNo"), second.Value("txtReceitNo"))
        Save(first, "txtCash=1")
        Save(second, "txtCash=1")
        ' The second save must not reuse the shown number; it gets the first saved number plus
        ' one.
        Assert.Equal(CInt(first.Value("hdnrno")) + 1, CInt(second.Value("hdnrno")))
    End Sub

    ''' <summary>
    ''' Each row completes every check it targets except the last, so it names the first warning
    ''' still expected. For example, "txtCredit=5;txtCardName=A" has a card name and so expects the
    ''' card number warning. Messages must match exactly, double spaces included.
    ''' </summary>
    <Theory>
    <InlineData("hdnCustomerCode=", "Please select customer")>
    <InlineData("txtCash=", "Please enter amount")>
    <InlineData("txtCash=5;txtRecDate=", "Please enter receipt date")>
    <InlineData("txtCash=5;txtRecDate=31/02/2026", "Enter valid receipt date")>
    <InlineData("txtCheque=5;txtChequeNo=1", "Please enter cheque date")>
    <InlineData("txtDD=5;txtChequeDate={today}", "Please enter cheque #")>
    <InlineData("txtCredit=5", "Please enter card name")>
    <InlineData("txtCredit=5;txtCardName=A", "Please enter card #")>
    <InlineData("txtCredit=5;txtCardName=A;txtCardNo=1", "Please enter expiry date")>
    <InlineData("txtCredit=5;txtCardName=A;txtCardNo=1;txtExpiryDate={nextyear}", "Please select Swiping machine")>
    <InlineData("txtCredit=5;txtCardName=A;txtCardNo=1;txtExpiryDate={nextyear};ddlSwipe=BK1,SW1", "Please enter card issued bank")>
    <InlineData("txtCredit=5;txtCardName=A;txtCardNo=1;txtExpiryDate={lastyear};ddlSwipe=BK1,SW1;txtBank=B", "Credit card expired")>
    <InlineData("txtCredit=5;txtCardName=A;txtCardNo=1;txtExpiryDate={nextyear};ddlSwipe=,SW3;txtBank=B", "Please map Swiping machine with bank")>
    <InlineData("txtTransfer=5", "Select bank payment")>
    <InlineData("txtTransfer=5;ddl_bankpayment=BP2", "Please enter transfer date")>
    <InlineData("txtTransfer=5;ddl_bankpayment=BP2;txtTransferDate={today}", "Please enter reference #")>
    <InlineData("txtCheque=5;txtChequeDate={today};txtChequeNo=1", "Please enter bank")>
    <InlineData("txtCheque=5;txtChequeDate={today};txtChequeNo=1;txtBank=B", "Please select depositing  bank")>
    <InlineData("txtCash=5;chkDisc=on", "Please select discount  authority")>
    <InlineData("txtCash=5;chkDisc=on;ddlDiscAutority=DA1", "Please select discount  category")>
    <InlineData("txtCash=5;chkPatient=on;txtPatient=", "Enter patient number")>
    <InlineData("txtCash=5;chkPatient=on;txtPatient=000099", "No such patient")>
    <InlineData("txtCash=5;chkPatient=on;txtPatient=000003;txtFromdate={today};txtTodate={lastyear}", "To date should be greater than or equal to from date")>
    Public Sub RefusesIncompleteEntry(changes As String, message As String)
        Dim html = Save(SiteClient.SignedIn(), changes)
        ' The warning is expected inside a ShowError('Warning',...) script call in the response.
        Assert.Contains("ShowError('Warning','" & message & "')", html)
        Assert.DoesNotContain("Data saved successfully", html)
    End Sub

    <Fact>
    Public Sub ChequeDatedBeforeTodayAsksFirstThenSavesWhenConfirmed()
        Dim site = SiteClient.SignedIn()
        Dim cheque = "txtCheque=40;txtChequeDate={lastyear};txtChequeNo=9;txtBank=B;ddlBanks=BK1"
        Dim html = Save(site, cheque)
        ' A cheque dated a year back is not saved at first; the response opens the cheque
        ' confirmation dialog.
        Assert.Contains("$('#dialogCheque').dialog('open');", html)
        Assert.DoesNotContain("Data saved successfully", html)
        ' The same post with hdnValidate=Ok counts as confirmed and saves.
        Assert.Contains("Data saved successfully", Save(site, cheque & ";hdnValidate=Ok"))
        Assert.Equal("D", Database.Scalar("SELECT rcc_banktranstype FROM receipt WHERE rcc_slno = @p0", CInt(site.Value("hdnprint"))))
    End Sub

    <Fact>
    Public Sub NeedsOpenCashShiftWhereHospitalAsks()
        ' In hospital H2, CASHIER is expected to have no open cash shift and ADMIN to have one, so
        ' the same entry is refused for CASHIER and saved for ADMIN.
        Dim html = Save(SiteClient.SignedIn("CASHIER", "H2"), "hdnCounterCode=CN2;txtCash=5")
        Assert.Contains("No open cash shift for user CASHIER", html)
        Assert.Contains("Data saved successfully", Save(SiteClient.SignedIn("ADMIN", "H2"), "hdnCounterCode=CN2;txtCash=5"))
    End Sub

    <Fact>
    Public Sub FailedSaveIsReportedAndNothingStored()
        Dim site = SiteClient.SignedIn()
        ' Counts are compared as text, before and after the save.
        Dim count = Database.Scalar("SELECT count(*) FROM receipt")
        ' This entry passes all the warnings, but the empty txtCurrent makes the save itself fail.
        Dim html = Save(site, "txtCash=5;chkPatient=on;txtPatient=000003;txtFromdate={today};txtTodate={today};txtCurrent=")
        Assert.Contains("ShowError('Failed to save','Error');", html)
        Assert.Equal(count, Database.Scalar("SELECT count(*) FROM receipt"))
    End Sub

    <Fact>
    Public Sub PatientAdvanceRecordsCreditWithCustomer()
        ' The patient advance carries customer C002 and a current amount of 300, which the check
        ' expects to be stored as the patient's credit limit until next year.
        Dim html = Save(SiteClient.SignedIn(), "txtCash=300;chkPatient=on;txtPatient=000003;hdnCustomerCode=C002;" &
                        "txtFromdate={today};txtTodate={nextyear};txtCurrent=300")
        Assert.Contains("Data saved successfully", html)
        ' to_date is turned into text by the database, so the expected date uses the yyyy-MM-dd
        ' form.
        Assert.Equal("300.00|" & Date.Today.AddYears(1).ToString("yyyy-MM-dd"),
                     Database.Scalar("SELECT credit_limit || '|' || to_date FROM patient_credit WHERE ptc_ptno = '000003' AND cu_code = 'C002'"))
    End Sub

End Class
