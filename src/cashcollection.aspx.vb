Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI
Imports Cylaza.Mediware.CAS.Core
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Collections.Generic
Imports System.Data
Imports System.Web.UI.HtmlControls
Imports System.Web.Services
Imports System.Text
Imports System.Reflection
Imports System.Globalization
Imports System.Configuration


Partial Public Class NS_CashCollection
    Inherits System.Web.UI.Page
    Private genfun As New GenFunction
    ''' <summary>
    ''' Runs on every request. It clears any earlier message, checks the session, copies a
    ''' session-held counter into the labels and hidden fields, and loads the hospital decimal
    ''' count. Only on the first load does it read the query string to choose the screen mode,
    ''' resolve the counter, fill the dropdowns, generate a receipt number and set default dates.
    ''' SetPager runs at the end whether or not the request is a postback.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' An empty message registers a script that empties and hides divMessage, so a message from
        ' an earlier response does not stay on screen after a postback.
        ShowMessage("")
        Dim objGenFunction As New GenFunction
        objGenFunction.CheckSession()
        Dim dt As New DataTable
        Dim InsuranceBLL As New InsuranceBLL
        Dim objEclaim As New EClaimBLL
        ' The Then branch is empty on purpose. With no counter in session the labels keep whatever
        ' they hold. With a counter in session, its name and code are copied into both counter
        ' labels and both hidden fields on every request, postbacks included, which refills
        ' hdnCounterCode after another handler has blanked it.
        If Session("InsCounter") = Nothing Then
        Else
            lblCounter.Text = "Counter :" & Session("InsCounter")
            hdnCounterCode.Value = Session("InsCounterCode")
            hdnCounter.Value = Session("InsCounterCode")
            lblsCounter.Text = "Counter :" & Session("InsCounter")
        End If


        Dim DTO As New DTO
        Dim hospital As New HospitalDto()
        Dim hbll As New HospitalBLL()
        Dim objCriteria As New Criteria()

        ' Only the first hospital record from an empty criteria is used. Its decimal count goes to
        ' hfDecimalCount, which later sets the digit count in the FormatNumber calls for the
        ' patient credit figures.
        hospital = hbll.Retrieve(objCriteria)(0)

        hfDecimalCount.Value = hospital.HospitalDecimal

        If Not Page.IsPostBack Then

            ' The "Page" query value picks the mode: "B" opens the receipt search view, "P" leaves
            ' for the batch processing page, and anything else shows the entry form. "receiptno"
            ' is only passed along to that page.
            Dim type As String = Request("Page")
            Dim rno As String = Request("receiptno")

            Dim dtUserShift As New DataTable
            Dim objBilling As New BillingBLL
            ' The first row's MHC_USERCASHSHIFT value is kept in hdnUserShift. btSave_Click runs
            ' the user shift check only when this value is "Y".
            dtUserShift = objBilling.GetAssameBillType(Session("HoCode").ToString())
            If dtUserShift.Rows.Count > 0 Then
                hdnUserShift.Value = dtUserShift.Rows(0)("MHC_USERCASHSHIFT") & ""
            End If

            ' AllReceipt=Y ticks chkAllReceipt, so btnSubsearch searches with a blank counter
            ' code. In the multi-hospital branch it also stops the counter prompt from opening.
            If Not IsNothing(Request("AllReceipt")) Then
                If Request("AllReceipt") = "Y" Then
                    chkAllReceipt.Checked = True
                End If
            End If

            ' Search mode hides the entry table and the cash details and shows the search panels.
            ' The script triggers btnSubsearch once the document is ready, so results load without
            ' a user click.
            If type = "B" Then
                txtsreceiptno.Focus()
                tblsave.Style("display") = "none"
                divcashdetl.Style("display") = "none"
                spanhome.Style("display") = "none"
                divsearch.Style("display") = "normal"
                tblsearch.Style("display") = "normal"
                tblsearch1.Style("display") = "normal"
                spanhome.Style("display") = "none"
                spansearch.Style("display") = "normal"

                RunScript("$('#btnSubsearch').trigger('click');", True)
                loadDepositBank()
            ElseIf type = "P" Then
                ' Response.Redirect with its default endResponse ends the request here, so nothing
                ' below runs in "P" mode.
                Dim edit As String = Request("TDSEdit")
                Response.Redirect("AcknowledgedBatchProcessing?RecNo=" & rno & "&TDSEdit=" & edit)
            End If
            hdnmhcode.Value = Session("HoCode")
            ' In multi-hospital mode the counters of the current hospital are fetched. Exactly one
            ' counter is picked automatically and stored in session. With zero or several counters
            ' and no counter label yet, the client SelectCounter prompt opens, unless
            ' AllReceipt=Y. For example, two counters open the prompt and one counter does not.
            If objEclaim.GetMultihosp = "Y" Then

                dt = InsuranceBLL.GetCounters("" & hdnmhcode.Value & "")
                If dt.Rows.Count = 1 Then

                    lblCounter.Text = "Counter :" & dt.Rows(0)("CNC_DESC")
                    hdnCounterCode.Value = dt.Rows(0)("CN_CODE")
                    hdnCounter.Value = dt.Rows(0)("CN_CODE")
                    lblsCounter.Text = "Counter :" & dt.Rows(0)("CNC_DESC")
                    Session("InsCounter") = dt.Rows(0)("CNC_DESC")
                    Session("InsCounterCode") = dt.Rows(0)("CN_CODE")
                ElseIf lblsCounter.Text = "" And Not Request("AllReceipt") = "Y" Then
                    RunScript("SelectCounter('" + hdnmhcode.Value + "');")
                End If
            Else

                ' In single-hospital mode with no "Mode" query value, the session counter is used,
                ' or the counter is resolved the same way as above. When "Mode" is present, the
                ' counter name, counter code and hospital code come from the query string, and the
                ' hospital code replaces the one taken from session.
                If Request("Mode") = Nothing Then
                    If Session("InsCounter") = Nothing Then
                        dt = InsuranceBLL.GetCounters("" & hdnmhcode.Value & "")
                        If dt.Rows.Count = 1 Then

                            lblCounter.Text = "Counter :" & dt.Rows(0)("CNC_DESC")
                            hdnCounterCode.Value = dt.Rows(0)("CN_CODE")
                            hdnCounter.Value = dt.Rows(0)("CN_CODE")
                            lblsCounter.Text = "Counter :" & dt.Rows(0)("CNC_DESC")
                            Session("InsCounter") = dt.Rows(0)("CNC_DESC")
                            Session("InsCounterCode") = dt.Rows(0)("CN_CODE")
                        ElseIf lblsCounter.Text = "" Then
                            RunScript("SelectCounter('" + hdnmhcode.Value + "');")
                        End If
                    Else

                        lblCounter.Text = "Counter :" & Session("InsCounter")
                        hdnCounterCode.Value = Session("InsCounterCode")
                    End If

                Else

                    ' The counter name comes from the query string, so it is HTML-encoded before
                    ' it is shown in the label.
                    lblCounter.Text = "Counter :" & Server.HtmlEncode(Request("Counter"))
                    hdnCounterCode.Value = Request("CounterCode")
                    hdnmhcode.Value = Request("MHcode")

                End If
            End If

            ' The receipt number is generated only after hdnmhcode is final, because
            ' GenerateReceiptNo is given that hospital code. The number goes into both the visible
            ' box and hdnrecpno, and btSave_Click saves hdnrecpno.
            txtReceitNo.Value = ""
            txtCustomer.Focus()
            lblTotal.Text = "0"
            loadBank()
            loadBankpayment()
            loadswipe()

            loadDiscountCategory()
            LoadDiscountAuthority()
            DTO.MultiHospitalCode = hdnmhcode.Value
            txtReceitNo.Value = InsuranceBLL.GenerateReceiptNo(DTO)
            hdnrecpno.Value = txtReceitNo.Value

            ' The search range defaults to the 30 days ending today, in dd/MM/yyyy, the format
            ' btnSubsearch parses.
            txtFDate.Value = (Date.Now.AddDays(-30).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InstalledUICulture)) & ""
            txtTDate.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InstalledUICulture) & ""

            loadDepositBank()
            btnPrint.Disabled = True

            ' The patient credit period boxes both default to today. btSave_Click requires from to
            ' be no later than to, and equal dates pass.
            txtFromdate.Value = txtTDate.Value
            txtTodate.Value = txtTDate.Value
        End If
        ' SetPager runs on every request so the grid header and pager rows are placed in thead and
        ' tfoot sections.
        SetPager()
    End Sub
    ''' <summary>
    ''' Fills the discount category dropdown. The list loaders all follow one pattern: rows are
    ''' bound only when the table has any, and a placeholder is inserted at index 0 whether or not
    ''' rows were bound. SelectedIndex 0 therefore means nothing was chosen, and Validation and
    ''' btSave_Click rely on that. On an exception the loader logs it, shows an error and returns
    ''' False. Page_Load ignores the return value.
    ''' </summary>
    Private Function loadDiscountCategory() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.LoadDiscountCategory("")

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddlDiscCateory.DataSource = dt
                ddlDiscCateory.DataTextField = "DCC_DESC"
                ddlDiscCateory.DataValueField = "DC_CODE"
                ddlDiscCateory.DataBind()
            End If
            ddlDiscCateory.Items.Insert(0, "--Select Category--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to load Discount Category.');", False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the discount authority dropdown with the same bind-then-placeholder pattern.
    ''' Validation requires a choice here when chkDisc is ticked.
    ''' </summary>
    Private Function LoadDiscountAuthority() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.LoadDiscountAuthority("")

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddlDiscAutority.DataSource = dt
                ddlDiscAutority.DataTextField = "DAC_DESC"
                ddlDiscAutority.DataValueField = "DA_CODE"
                ddlDiscAutority.DataBind()
            End If
            ddlDiscAutority.Items.Insert(0, "--Select Authority--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Fill Discount Authority.');", False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills ddlBanks with the banks of the hospital in hdnmhcode, so that field must be set first.
    ''' ddlBanks is the depositing bank that Validation requires for cheque, DD and bank transfer
    ''' amounts.
    ''' </summary>
    Private Function loadBank() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.GetBanksByMH_CODE(hdnmhcode.Value)

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddlBanks.DataSource = dt
                ddlBanks.DataTextField = "BKC_DESC"
                ddlBanks.DataValueField = "BKC_CODE"
                ddlBanks.DataBind()
            End If
            ddlBanks.Items.Insert(0, "--Select Bank--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Fill Bank.');", False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the swipe machine list. btSave_Click splits the selected value on a comma and reads
    ''' part 0 as the hospital bank and part 1 as the swipe code, so the value it gets is expected
    ''' to hold both parts.
    ''' </summary>
    Private Function loadswipe() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.GetSwipemachines()

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddlSwipe.DataSource = dt
                ddlSwipe.DataTextField = "Swc_Desc"
                ddlSwipe.DataValueField = "sw_code"
                ddlSwipe.DataBind()
            End If
            ddlSwipe.Items.Insert(0, "--Select--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Fill Swipe.');", False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the bank payment types. A choice above the placeholder makes btSave_Click set Bp_code
    ''' from it and mark the transaction type "B".
    ''' </summary>
    Private Function loadBankpayment() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.Getbankpayment()

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddl_bankpayment.DataSource = dt
                ddl_bankpayment.DataTextField = "BPC_PAYTYPES"
                ddl_bankpayment.DataValueField = "BP_CODE"
                ddl_bankpayment.DataBind()
            End If
            ddl_bankpayment.Items.Insert(0, "--Select Bank Payment--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Fill bank payment.');", False)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Registers a script for the browser. With addScriptTag the script is wrapped in
    ''' document.ready so it runs only once the elements it touches exist. The key is the current
    ''' second plus a random number. ScriptManager registers only one block per type and key, so the
    ''' random part keeps several scripts registered in the same second from being dropped.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me,
                Me.GetType(),
                System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)),
                Script, True)
    End Sub
    ''' <summary>
    ''' Shows a message in divMessage. An empty message hides the div. Otherwise the message is
    ''' written into the div and shown, and with bAutoHide it fades out after a 6000 ms delay. The
    ''' key is built the same way as in RunScript.
    ''' </summary>
    Private Sub ShowMessage(sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sScript As String
        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            sScript = "$('#divMessage').html('" & sMessage & "');" &
                      "$('#divMessage').show();"
            If bAutoHide Then
                sScript += "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If

        ScriptManager.RegisterClientScriptBlock(Me,
                Me.GetType(),
                System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(500)),
                sScript, True)

    End Sub
    ''' <summary>
    ''' Uses the same bank source as loadBank but fills ddlDepbank, the depositing bank filter that
    ''' btnSubsearch passes to the receipt search.
    ''' </summary>
    Private Function loadDepositBank() As Boolean
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Try
            dt = InsuranceBLL.GetBanksByMH_CODE(hdnmhcode.Value)

            If dt.Rows.Count > 0 And Not IsNothing(dt) Then
                ddlDepbank.DataSource = dt
                ddlDepbank.DataTextField = "BKC_DESC"
                ddlDepbank.DataValueField = "BKC_CODE"
                ddlDepbank.DataBind()
            End If
            ddlDepbank.Items.Insert(0, "--Select Bank--")
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Fill Bank.');", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the entered amounts and their supporting fields in a fixed order. The first failure
    ''' shows a warning, focuses the field and returns False, and btSave_Click then stops. The
    ''' Cashcollectionalert setting defaults to "Y" when missing and decides whether the bank text
    ''' is required for cheque, DD and transfer amounts.
    ''' </summary>
    Public Function Validation(ByVal Cash As Double, ByVal cheque As Double, ByVal DD As Double, ByVal Credit As Double, ByVal BankTransfer As Double) As Boolean

        Dim alertst As String = ConfigurationManager.AppSettings("Cashcollectionalert")
        If IsNothing(alertst) Then
            alertst = "Y"
        End If

        ' When hdnValidate holds "cancel", validation fails at once with no warning, and focus
        ' goes to the card expiry date.
        If hdnValidate.Value = "cancel" Then
            txtExpiryDate.Focus()
            Return False
        ElseIf hdnCounterCode.Value = "" Then
            RunScript("ShowError('Warning','Please select counter')", False)
            RunScript("$('#lblCounter').click();")
            Return False
        ElseIf hdnCustomerCode.Value = "" Then
            RunScript("ShowError('Warning','Please select customer')", False)
            txtCustomer.Text = ""
            txtCustomer.Focus()
            Return False
        ElseIf Cash = 0 And DD = 0 And Credit = 0 And cheque = 0 And BankTransfer = 0 Then
            RunScript("ShowError('Warning','Please enter amount')", False)
            txtCash.Focus()
            Return False
        ElseIf txtRecDate.Text = "" Then
            RunScript("ShowError('Warning','Please enter receipt date')", False)
            txtRecDate.Focus()
            Return False
        ElseIf hdnCustomerCode.Value = "" Then
            RunScript("ShowError('Warning','Please select customer')", False)
            txtCustomer.Focus()
            Return False
        End If

        ' Cheque and DD share one date box and one number box, so either amount requires both to
        ' be filled.
        If cheque > 0 Or DD > 0 Then
            If txtChequeDate.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter cheque date')", False)
                txtChequeDate.Focus()
                Return False
            ElseIf txtChequeNo.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter cheque #')", False)
                txtChequeNo.Focus()
                Return False
            End If
        End If

        ' A card amount requires the card name, number and expiry date, a swipe machine beyond the
        ' placeholder, and the issuing bank typed in txtBank.
        If Credit > 0 Then
            If txtCardName.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter card name')", False)
                txtCardName.Focus()
                Return False
            ElseIf txtCardNo.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter card #')", False)
                txtCardNo.Focus()
                Return False
            ElseIf txtExpiryDate.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter expiry date')", False)
                txtExpiryDate.Focus()
                Return False
            ElseIf ddlSwipe.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Please select Swiping machine')", False)
                ddlSwipe.Focus()
                Return False
            ElseIf txtBank.Text.Trim.Length = 0 Then
                RunScript("ShowError('Warning','Please enter card issued bank')", False)
                txtBank.Focus()
                Return False
            End If
        End If
        ' A transfer amount requires a payment type first. Only then are the transfer date and
        ' reference number checked.
        If BankTransfer > 0 Then
            If ddl_bankpayment.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Select bank payment')", False)
                ddl_bankpayment.Focus()
                Return False
            Else
                If txtTransferDate.Text.Trim.Length = 0 Then
                    RunScript("ShowError('Warning','Please enter transfer date')", False)
                    txtTransferDate.Focus()
                    Return False
                ElseIf txtRefNo.Text.Trim.Length = 0 Then
                    RunScript("ShowError('Warning','Please enter reference #')", False)
                    txtRefNo.Focus()
                    Return False
                End If
            End If
        End If
        ' When the alert setting is "Y", txtBank is also required for cheque, DD or transfer
        ' amounts. With any other setting this check is skipped, but the depositing bank check
        ' below still applies.
        If cheque > 0 Or DD > 0 Or BankTransfer > 0 Then
            If alertst = "Y" Then
                If txtBank.Text.Trim.Length = 0 Then
                    RunScript("ShowError('Warning','Please enter bank')", False)
                    txtBank.Focus()
                    Return False
                End If
            End If
        End If
        If cheque > 0 Or DD > 0 Or BankTransfer > 0 Then
            If ddlBanks.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Please select depositing  bank')", False)
                ddlBanks.Focus()
                Return False
            End If
        End If
        ' A ticked discount box requires both an authority and a category beyond their
        ' placeholders.
        If chkDisc.Checked Then
            If ddlDiscAutority.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Please select discount  authority')", False)
                ddlDiscAutority.Focus()
                Return False
            End If
            If ddlDiscCateory.SelectedIndex = 0 Then
                RunScript("ShowError('Warning','Please select discount  category')", False)
                ddlDiscCateory.Focus()
                Return False
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' Saves one collection receipt. It parses the five amount boxes, validates them, fills a
    ''' CollectionDTO step by step with extra checks that can return early, and optionally fills an
    ''' OpCreditDTO for a patient advance. It then inserts both and, on success, offers printing.
    ''' Any exception, including a failed Double.Parse, is caught, shown as "Failed to save" and
    ''' logged.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.ServerClick
        Dim objcash As New CollectionDTO
        Dim InsuranceBLL As New InsuranceBLL
        Dim objcredit As New OpCreditDTO
        Dim genfunc As New GenFunction
        Dim objRegistration As New RegistrationBLL

        Try
            Dim Cashalert, strCashcollectionRedirect As String
            ' Both settings default to "Y" when missing. Cashalert also controls the back-dated
            ' cheque dialog. The two settings together decide whether the print prompt appears
            ' after a save.
            Cashalert = ConfigurationManager.AppSettings("Cashcollectionalert")
            If IsNothing(Cashalert) Then
                Cashalert = "Y"
            End If
            Dim decimalsetup As String
            ' hfdecimalVal holds the text used for an empty amount. A box holding exactly that
            ' text counts as zero. A blank box is set to that text and also counts as zero. Any
            ' other text goes through Double.Parse, so "250.50" gives 250.5, and text that is not
            ' a number throws into the outer Catch.
            decimalsetup = hfdecimalVal.Value
            strCashcollectionRedirect = ConfigurationManager.AppSettings("CashcollectionRedirect")
            If IsNothing(strCashcollectionRedirect) Then
                strCashcollectionRedirect = "Y"
            End If
            Dim dCash As Double
            If txtCash.Text.Trim = decimalsetup Then
                dCash = 0
            ElseIf txtCash.Text <> "" Then
                dCash = Double.Parse(txtCash.Text)
            Else
                txtCash.Text = decimalsetup
                dCash = 0
            End If
            Dim dcreditcard As Double
            If txtCredit.Text.Trim = decimalsetup Then
                dcreditcard = 0
            ElseIf txtCredit.Text <> "" Then
                dcreditcard = Double.Parse(txtCredit.Text)
            Else
                txtCredit.Text = decimalsetup
                dcreditcard = 0
            End If
            Dim dDD As Double
            If txtDD.Text.Trim = decimalsetup Then
                dDD = 0
            ElseIf txtDD.Text <> "" Then
                dDD = Double.Parse(txtDD.Text)
            Else
                dDD = 0
                txtDD.Text = decimalsetup
            End If
            Dim dcheque As Double
            If txtCheque.Text.Trim = decimalsetup Then
                dcheque = 0
            ElseIf txtCheque.Text <> "" Then
                dcheque = Double.Parse(txtCheque.Text)
            Else
                dcheque = 0
                txtCheque.Text = decimalsetup
            End If
            Dim dNeft As Double
            If txtTransfer.Text.Trim = decimalsetup Then
                dNeft = 0
            ElseIf txtTransfer.Text <> "" Then
                dNeft = Double.Parse(txtTransfer.Text)
            Else
                dNeft = 0
                txtTransfer.Text = decimalsetup
            End If
            ' Validation runs on the parsed values, so a box reset to the empty-amount text above
            ' counts as zero there.
            If Not Validation(dCash, dcheque, dDD, dcreditcard, dNeft) Then
                Return
            End If


            ' The receipt number saved is hdnrecpno, set at page load or by the cancel and clear
            ' flows. The visible box is not read here.
            objcash.RecieptNo = hdnrecpno.Value
            ' The receipt date is joined with the current time of day and parsed as "dd/MM/yyyy
            ' hh:mm:ss tt", so the stored date carries the time of saving.
            If Not genfunc.ConvertToDate(txtRecDate.Text & " " & DateTime.Now.ToString("hh:mm:ss tt"), objcash.receiptDate, "dd/MM/yyyy hh:mm:ss tt") Then
                RunScript("ShowError('Warning','Enter valid receipt date')", False)
                txtRecDate.Text = ""
                txtRecDate.Focus()
                Return
            End If

            ' The shift check runs only when the hospital setting is "Y". Any status other than
            ' "0" is treated as a message. Single quotes are removed so the text fits inside the
            ' script string, and btnSave is re-enabled so the user can try again.
            If hdnUserShift.Value = "Y" Then
                Dim CheckStatus As String = ""
                Dim billbll As New BillingBLL
                CheckStatus = billbll.CheckUserShift(DateTime.Now, Session("UserCode"), Session("HoCode"))
                If CheckStatus <> "0" Then
                    genfun.RunScript(Me, "ShowError('Warning','" & CheckStatus.Replace("'", "") & "');$('#btnSave').removeAttr('disabled');", False)
                    Return
                End If
            End If

            objcash.CustomerCode = hdnCustomerCode.Value

            objcash.Cash = dCash
            objcash.Cheque = dcheque
            objcash.DD = dDD
            objcash.CreditCard = dcreditcard
            objcash.NEFTTransfer = dNeft
            Dim bp_code As String

            ' The cheque date is read only when it was entered. A date before today opens
            ' dialogCheque and returns without saving, unless the alert setting is not "Y" or
            ' hdnValidate already holds "Ok". For example, with default settings a cheque dated
            ' yesterday stops at the dialog.
            If txtChequeDate.Text <> "" Then
                If Not genfunc.ConvertToDate(txtChequeDate.Text, objcash.ChequeOrDdDate, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Enter valid cheque/dd date');", False)
                    txtChequeDate.Text = ""
                    txtChequeDate.Focus()
                    Return
                End If

                If objcash.ChequeOrDdDate < Date.Today AndAlso Cashalert = "Y" AndAlso hdnValidate.Value <> "Ok" Then
                    RunScript(" $('#dialogCheque').dialog('open');", True)
                    Return
                End If
                objcash.ChequeOrDdNo = txtChequeNo.Text
            End If

            ' The card expiry is read whenever the card box is not the empty-amount text, and a
            ' blank box was replaced with that text above. The expiry must not be earlier than the
            ' current date and time.
            If Not txtCredit.Text = decimalsetup Then
                If Not genfunc.ConvertToDate(txtExpiryDate.Text, objcash.CardExpiryDate, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Enter valid expiry date');", False)
                    txtExpiryDate.Text = ""
                    txtExpiryDate.Focus()
                    Return
                End If

                If objcash.CardExpiryDate < Date.Now Then
                    RunScript("ShowError('Warning','Credit card expired');", False)
                    txtExpiryDate.Focus()
                    Return
                End If
                objcash.CardNo = txtCardNo.Text
            End If

            ' A cheque or DD amount sets the payment code from GetbankpaymentCredit_DD and the
            ' type "D". A bank payment choice further down replaces both values.
            If dcheque > 0 Or dDD > 0 Then
                bp_code = InsuranceBLL.GetbankpaymentCredit_DD
                objcash.Bp_code = bp_code
                objcash.ins_Banktranstype = "D"
            End If

            objcash.AccountNo = txtAccNo.Text
            ' Single quotes in the bank name are doubled before the DTO goes to the business
            ' layer. The same text also fills NeftBank below.
            objcash.Bank = txtBank.Text.Replace("'", "''")
            objcash.CreditCardName = txtCardName.Text

            If txtTransferDate.Text <> "" Then
                If Not genfunc.ConvertToDate(txtTransferDate.Text, objcash.NeftDate, "dd/MM/yyyy") Then
                    txtTransferDate.Text = ""
                    RunScript("ShowError('Warning','Enter valid neft date');", False)
                    txtTransferDate.Focus()
                    Return
                End If
            End If
            ' Discount values are copied only when the box is ticked and an authority is chosen.
            If chkDisc.Checked Then
                If ddlDiscAutority.SelectedIndex > 0 Then
                    objcash.DiscountAuthority = ddlDiscAutority.SelectedItem.Value
                End If
                If ddlDiscAutority.SelectedIndex > 0 Then
                    objcash.DicountCategory = ddlDiscCateory.SelectedItem.Value
                End If
            End If
            objcash.NeftRefNo = txtRefNo.Text
            objcash.NeftBank = txtBank.Text.Replace("'", "''")
            ' These steps run in order, and each later one can replace HospitalBank. The
            ' depositing bank is set first. A bank payment choice then sets Bp_code, type "B" and
            ' the depositing bank again. A swipe machine choice last sets the bank mapped to the
            ' machine. For example, a cheque paid together with a swiped card is saved with the
            ' swipe machine's bank.
            If ddlBanks.SelectedIndex > 0 Then
                objcash.HospitalBank = ddlBanks.SelectedItem.Value
            End If
            If ddl_bankpayment.SelectedIndex > 0 Then
                objcash.Bp_code = ddl_bankpayment.SelectedValue
                objcash.ins_Banktranstype = "B"
                objcash.HospitalBank = ddlBanks.SelectedItem.Value
            End If
            If ddlSwipe.SelectedIndex > 0 Then
                Dim swipeValue = ddlSwipe.SelectedValue
                Dim delimiters(0 To 0) As Char
                delimiters(0) = ","
                Dim ArrayBank() As String
                ' The swipe value is split on commas. Part 0 becomes the hospital bank and part 1
                ' the swipe code. If the bank part is blank, saving stops with a request to map
                ' the machine to a bank.
                ArrayBank = swipeValue.Trim.Split(delimiters)
                If ArrayBank.Length > 0 Then
                    If ArrayBank(1) <> "" Then
                        objcash.creditCardswipe_code = ArrayBank(1)
                    Else
                        objcash.creditCardswipe_code = ""
                    End If
                    If ArrayBank(0) <> "" Then
                        objcash.HospitalBank = ArrayBank(0)
                    Else
                        objcash.HospitalBank = ""
                    End If
                    If objcash.HospitalBank.Trim = "" Then
                        RunScript("ShowError('Warning','Please map Swiping machine with bank')", False)
                        ddlSwipe.Focus()
                        Return
                    End If

                End If
            End If
            ' The financial year, counter, hospital, user and remarks are added last, just before
            ' the optional patient advance section.
            objcash.FinYear = InsuranceBLL.GetFinantialYear
            objcash.CounterCode = hdnCounterCode.Value
            objcash.MultiHospitalCode = hdnmhcode.Value
            objcash.UserCode = Session("UserCode")
            objcash.Remarks = txtRemarks.InnerText
            ' With the patient box ticked and a number entered, the number must exist, both credit
            ' dates must parse, and from must not be later than to. The receipt is then marked as
            ' a patient advance and the credit DTO is filled. Ticked with no number, saving stops.
            ' Unticked, the credit DTO is passed along empty.
            If chkPatient.Checked And txtPatient.Value <> "" Then
                Dim NoPat As String
                NoPat = objRegistration.CheckValidOpNumber(txtPatient.Value)
                If NoPat = "False" Or NoPat = "0" Then
                    RunScript("ShowError('Warning','No such patient');", False)
                    txtPatient.Focus()
                    Return
                End If
                If Not genfunc.ConvertToDate(txtFromdate.Value, objcredit.fromdate, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Enter valid from date');", False)
                    txtFromdate.Value = ""
                    txtFromdate.Focus()
                    Return
                End If
                If Not genfunc.ConvertToDate(txtTodate.Value, objcredit.Todate, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Enter valid to date');", False)
                    txtTodate.Value = ""
                    txtTodate.Focus()
                    Return
                End If
                If objcredit.fromdate > objcredit.Todate Then
                    RunScript("ShowError('Warning','To date should be greater than or equal to from date');", False)
                    txtTodate.Value = ""
                    txtTodate.Focus()
                    Return
                End If
                objcash.PatientAdvance = True
                objcash.PatientNo = txtPatient.Value
                objcredit.PatientNo = txtPatient.Value
                objcredit.CustomerCode = hdnCustomerCode.Value
                ' FormatNumber rounds txtCurrent to the hospital's decimal count. The last False
                ' turns off digit grouping, so the text has no thousands separators. For example,
                ' 1234.567 with two digits gives "1234.57".
                objcredit.CreditLimit = FormatNumber(txtCurrent.Value, hfDecimalCount.Value, , , False)
                genfunc.ConvertToDate(txtFromdate.Value, objcredit.fromdate, "dd/MM/yyyy")
                genfunc.ConvertToDate(txtTodate.Value, objcredit.Todate, "dd/MM/yyyy")
            ElseIf chkPatient.Checked And txtPatient.Value.Length = 0 Then
                RunScript("ShowError('Warning','Enter patient number');", False)
                txtPatient.Focus()
                Return
            End If

            ' The business layer returns the saved DTO, and a non-empty serial number marks
            ' success. The serial goes to hdnprint and the receipt number to the hidden fields and
            ' the session. The print prompt appears only when both settings are "Y" or both are
            ' "N". A mixed pair saves without a prompt.
            objcash = InsuranceBLL.InsertReceiptMaster(objcash, objcredit)

            If objcash.RecieptSlno <> "" Then
                hdnValidate.Value = ""
                hdnprint.Value = objcash.RecieptSlno

                hdnrno.Value = objcash.RecieptNo
                hdnrecpno.Value = objcash.RecieptNo
                Session("receiptnos") = hdnrecpno.Value
                If Cashalert = "Y" And strCashcollectionRedirect = "Y" Then
                    genfunc.RunScript(Me, " $('#divconfirmation').text('Data saved successfully. do you want to print?') ;ShowPrintDialogBox();", True)
                ElseIf Cashalert = "N" And strCashcollectionRedirect = "N" Then
                    genfunc.RunScript(Me, " $('#divconfirmation').text('Data saved successfully. do you want to print?') ;ShowPrintDialogBox();", True)

                End If


            End If
        Catch ex As Exception
            genfunc.RunScript(Me, "ShowError('Failed to save','Error');", True)
            genfunc.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Web method that builds the HTML for the counter selection dialog. It uses no page state. In
    ''' multi-hospital mode it lists all hospitals, with sMhCode preselected, and the counters of
    ''' sMhCode. If no hospitals are found, only the closing div is returned. Otherwise it lists the
    ''' counters or says none were found. Errors inside Try are logged and rethrown. The hospital
    ''' list is loaded before Try, so a failure there is not logged here.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function SelectCounter(ByVal sMhCode As String) As String
        Dim dtCounter As New DataTable()
        Dim HospitalList As DataTable
        Dim IndentBLL As New IndentBLL
        HospitalList = IndentBLL.GetMultiHospitalList("", "", "")
        Dim strHospitalList As New StringBuilder()
        Try
            Dim Insurance As New InsuranceBLL
            Dim objEclaim As New EClaimBLL
            dtCounter = Insurance.GetCounters("" & sMhCode & "")

            If objEclaim.GetMultihosp = "Y" Then
                If HospitalList.Rows.Count > 0 Then
                    strHospitalList.AppendLine("  <div id='DivRightCloseButton' style='top: 0px;right: 4px;width: 15px;z-index: 1000;padding: 5px;cursor: pointer;height: 20px;border-bottom-color: white;border-bottom-width: 1px;background-color: rgb(211, 71, 27);'>")
                    strHospitalList.AppendLine("    <img src='../Img/whiteclose.png' id='btnDialogClose' style='margin-left: -3px;' title='Close'>")
                    strHospitalList.AppendLine("  </div>")
                    strHospitalList.AppendLine("<div style='margin-top:15px'>")
                    strHospitalList.AppendLine("<table class='W100'>")
                    strHospitalList.AppendLine("<tr>")
                    strHospitalList.AppendLine("<td>")
                    strHospitalList.AppendLine("  <label class=''>Hospital</label></td>")
                    strHospitalList.AppendLine(" <td>")
                    strHospitalList.AppendLine("<select id='ddlclinic' style='width:100%'>")
                    For i As Integer = 0 To HospitalList.Rows.Count - 1
                        ' The hospital whose code equals sMhCode gets the selected attribute, so
                        ' the dialog opens on the current hospital.
                        If sMhCode = HospitalList.Rows(i)("MH_CODE") Then
                            strHospitalList.AppendLine(
                           " <option  value='" & HospitalList.Rows(i)("MH_CODE") & "' selected >" & HospitalList.Rows(i)("MHC_DESC") & "  </option>")
                        Else
                            strHospitalList.AppendLine(
                          " <option  value='" & HospitalList.Rows(i)("MH_CODE") & "'>" & HospitalList.Rows(i)("MHC_DESC") & "</option>")
                        End If
                    Next
                    strHospitalList.AppendLine("  </select>")
                    strHospitalList.AppendLine(" </td>")
                    strHospitalList.AppendLine(" </tr>")
                    strHospitalList.AppendLine("<tr>")
                    strHospitalList.AppendLine("<td>")
                    strHospitalList.AppendLine("  <label class=''>Counter</label></td>")
                    strHospitalList.AppendLine(" <td>")
                    strHospitalList.AppendLine("<select id='ddlCounter' style='width:100%'>")
                    ' The counter list holds only the counters of sMhCode, not those of every
                    ' hospital in the list above.
                    For i As Integer = 0 To dtCounter.Rows.Count - 1
                        strHospitalList.AppendLine(
                      " <option  value='" & dtCounter.Rows(i)("CN_CODE") & "'>" & dtCounter.Rows(i)("CNC_DESC") & "</option>")


                    Next
                    strHospitalList.AppendLine("  </select>")
                    strHospitalList.AppendLine(" </td>")
                    strHospitalList.AppendLine(" </tr>")
                    strHospitalList.AppendLine("  </table>")
                End If




            Else
                If dtCounter.Rows.Count > 0 Then
                    strHospitalList.AppendLine("  <div id='DivRightCloseButton' style='top: 0px;right: 4px;width: 15px;z-index: 1000;padding: 5px;cursor: pointer;height: 20px;border-bottom-color: white;border-bottom-width: 1px;background-color: rgb(211, 71, 27);'>")
                    strHospitalList.AppendLine("    <img src='../Img/whiteclose.png' id='btnDialogClose' style='margin-left: -3px;' title='Close'>")
                    strHospitalList.AppendLine("  </div>")
                    strHospitalList.AppendLine("<div style='margin-top:15px'>")
                    strHospitalList.AppendLine("<table class='W100'>")
                    strHospitalList.AppendLine("<tr>")
                    strHospitalList.AppendLine("<td>")
                    strHospitalList.AppendLine("  <label class=''>Counter</label></td>")
                    strHospitalList.AppendLine(" <td>")
                    strHospitalList.AppendLine("<select id='ddlCounter' style='width:100%'>")
                    For i As Integer = 0 To dtCounter.Rows.Count - 1
                        strHospitalList.AppendLine(
                      " <option  value='" & dtCounter.Rows(i)("CN_CODE") & "'>" & dtCounter.Rows(i)("CNC_DESC") & "</option>")
                    Next
                    strHospitalList.AppendLine("  </select>")
                    strHospitalList.AppendLine(" </td>")
                    strHospitalList.AppendLine(" </tr>")
                    strHospitalList.AppendLine("  </table>")
                Else
                    strHospitalList.AppendLine("<br /><div style='width: 68%;' >No Counter found .</div>")
                End If
            End If

            strHospitalList.AppendLine("</div>")
            Return strHospitalList.ToString
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Throw
        End Try
    End Function
    ''' <summary>
    ''' With UseAccessibleHeader on, setting the TableSection values makes the grid render the
    ''' header row and top pager in thead and the bottom pager in tfoot. SetPager does the same on
    ''' every request.
    ''' </summary>
    Protected Sub grdReceipt_RowDataBound(sender As Object, e As GridViewRowEventArgs) Handles grdReceipt.RowDataBound

        grdReceipt.UseAccessibleHeader = True

        If Not IsNothing(grdReceipt.HeaderRow) Then grdReceipt.HeaderRow.TableSection = TableRowSection.TableHeader
        If Not IsNothing(grdReceipt.TopPagerRow) Then grdReceipt.TopPagerRow.TableSection = TableRowSection.TableHeader
        If Not IsNothing(grdReceipt.BottomPagerRow) Then grdReceipt.BottomPagerRow.TableSection = TableRowSection.TableFooter

    End Sub

    ''' <summary>
    ''' Closes the form. "B" returns to the batch processing page with Module=CL, and "N" returns
    ''' there without a module. Any other value reloads the current URL, and the True argument ends
    ''' the response at that point.
    ''' </summary>
    Protected Sub btnClose_ServerClick(sender As Object, e As EventArgs) Handles btnClose.ServerClick

        Dim type As String = Request("Page")
        Dim rno As String = Request("receiptno")
        Dim edit As String = Request("TDSEdit")

        If type = "B" Then
            Response.Redirect("AcknowledgedBatchProcessing.aspx?RecNo=" & rno & "&Module=CL&TDSEdit=" & edit & "")
        ElseIf type = "N" Then
            Response.Redirect("AcknowledgedBatchProcessing.aspx?RecNo=" & rno & "&TDSEdit=" & edit & "")
        Else
            Response.Redirect(System.Web.HttpContext.Current.Request.Url.ToString(), True)
            btnPrint.Disabled = True
        End If

    End Sub

    ''' <summary>
    ''' Cancels a saved receipt. A missing receipt number, customer or counter exits with a warning
    ''' and leaves the form as it is. After that, every outcome (invalid date, posting not allowed,
    ''' credit already used, amount allocated, cancel success or failure) falls through to
    ''' ResetForm. Exceptions are logged and reported without resetting.
    ''' </summary>
    Protected Sub btnRecCancel_Click(sender As Object, e As EventArgs) Handles btnRecCancel.ServerClick

        Dim InsuranceBLL As New InsuranceBLL()
        Dim RNo As String = hdnReceiptNo.Value
        Dim GenFunc As New GenFunction
        Dim CustCode As String = hdnCustomerCode.Value
        Dim CntrCode As String = hdnCounterCode.Value
        Dim recDate As Date

        Dim ReceiptDetl As DataTable = New DataTable()

        Try

            If RNo = "" Then
                RunScript("ShowError('Warning','Enter receipt no')", False)
                Exit Sub
            End If

            If CustCode = "" Then

                RunScript("ShowError('Warning','Select any customer')", False)
                Exit Sub
            End If

            If CntrCode = "" Then
                RunScript("ShowError('Warning','Select any counter')", False)
                Exit Sub
            End If

            ' A date that does not parse jumps to ResetForm, which skips the cancel but still
            ' clears the form and generates a new receipt number.
            If Not GenFunc.ConvertToDate(txtRecDate.Text, recDate, "dd/MM/yyyy") Then
                RunScript("ShowError('Warning','Enter valid receipt date')", False)
                GoTo ResetForm
            End If

            ' The posting check uses the receipt serial in hdnrcslno. Any status other than "Safe"
            ' is shown as the warning text itself.
            Dim postingStatus = InsuranceBLL.CheckForPosting(hdnrcslno.Value.Trim)

            If postingStatus <> "Safe" Then
                RunScript("ShowError('Warning','" & postingStatus & "')", False)
                GoTo ResetForm
            End If

            ' The receipt details are looked up by serial and session hospital code. The minimum
            ' dates and the empty string are passed for the other filters.
            ReceiptDetl = InsuranceBLL.GetRecieptDetails(DateTime.MinValue, DateTime.MinValue, "", hdnrcslno.Value.Trim, Session("HOCODE"))

            ' A non-zero count means part of the receipt amount is already allocated, and the
            ' cancel is refused.
            Dim existingCount As Integer = InsuranceBLL.GetReceiptdetlcount(RNo, CustCode, CntrCode, hdnrcslno.Value.Trim)
            Dim patientNo As String = ""

            If existingCount = 0 Then

                Dim dt As DataTable = New DataTable
                Dim ptno As String = ""
                Dim amount As Double = 0
                Dim rdate As DateTime

                If Not ReceiptDetl Is Nothing Then
                    If ReceiptDetl.Rows.Count > 0 Then
                        ' For a patient advance receipt, the patient's credit record is checked.
                        ' The cancel is refused when the receipt date is on or before the credit
                        ' period start and some credit has been given. For example, a receipt
                        ' dated two days before that start, with credit given 200, cannot be
                        ' cancelled.
                        If ReceiptDetl.Rows(0)("PATIENTADVANCE") = "Y" AndAlso Not IsDBNull(ReceiptDetl.Rows(0)("RCC_PTNO")) Then
                            patientNo = ReceiptDetl.Rows(0)("RCC_PTNO").ToString

                            dt = InsuranceBLL.GetCreditLimit(ReceiptDetl.Rows(0)("RCC_PTNO").ToString, CustCode)
                            Dim dateStr As String = ReceiptDetl.Rows(0)("RCD_DATE").ToString
                            GenFunc.ConvertToDate(dateStr, rdate, "dd/MM/yyyy")
                            If Not dt Is Nothing Then
                                If dt.Rows.Count > 0 Then

                                    Dim dtfromDate As Date = dt.Rows(0)("FROM_DATE")

                                    If rdate <= dtfromDate And Not IsDBNull(dt.Rows(0)("CREDIT_GIVEN")) Then
                                        If Val(dt.Rows(0)("CREDIT_GIVEN")) > 0 Then
                                            RunScript("ShowError('Warning','Cannot Cancel this receipt.Bill already generated with credit limit')", False)
                                            GoTo ResetForm
                                        End If
                                    End If
                                End If
                            End If

                        End If
                        ' The amount passed to the cancel comes from the first row's Amount
                        ' column. A null or zero value leaves it at 0.
                        With ReceiptDetl.Rows(0)
                            If Not IsDBNull(.Item("Amount")) AndAlso .Item("Amount") <> 0 Then
                                amount = .Item("Amount")
                            End If
                        End With
                    End If
                End If

                Dim cancelled = InsuranceBLL.ReceiptCollectionCancel(RNo, CustCode, CntrCode, hdnrcslno.Value.Trim, patientNo, amount)

                If cancelled Then
                    RunScript("ShowError('Info','Receipt is cancelled')", False)
                Else
                    RunScript("ShowError('Warning','Receipt cancel failed')", False)
                End If
            Else
                RunScript("ShowError('Warning','Cannot Cancel this receipt. Receipt amount already allocated ')", False)
            End If

' The entry view is shown again, and the selections, amounts, remarks and patient fields are
' cleared. When a counter is held in session, Page_Load copies it back into hdnCounterCode on the
' next request. A fresh receipt number for the current hospital replaces the old one.
ResetForm:
            divsearch.Style("display") = "none"
            divcashdetl.Style("display") = "normal"
            spanhome.Style("display") = "normal"
            tblsearch1.Style("display") = "none"
            spansearch.Style("display") = "none"
            hdnCounterCode.Value = ""
            hdnCustomerCode.Value = ""
            hdnCounter.Value = ""
            hdnReceiptNo.Value = ""
            txtReceitNo.Value = ""
            txtCustomer.Text = ""
            txtCash.Text = ""
            txtCheque.Text = ""
            txtCredit.Text = ""
            txtDD.Text = ""
            txtTransfer.Text = ""
            txtRemarks.InnerText = String.Empty
            chkPatient.Checked = False
            txtPatient.Value = String.Empty

            Dim objDTO As New DTO
            objDTO.MultiHospitalCode = hdnmhcode.Value
            txtReceitNo.Value = InsuranceBLL.GenerateReceiptNo(objDTO)
            btSave.Disabled = False
            btnmClear.Disabled = False

        Catch ex As Exception
            GenFunc.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Receipt cancel failed')", False)
        End Try

    End Sub
    ''' <summary>
    ''' Resets the search filters, puts the date range back to the last 30 days, shows the search
    ''' view, clears the hidden selections, and runs the search again once the document is ready.
    ''' </summary>
    Protected Sub btnClear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick

        txtsreceiptno.Text = ""
        txtsCustomer.Text = ""
        hdnCustomerCode.Value = ""

        txtFDate.Value = (Date.Now.AddDays(-30).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InstalledUICulture)) & ""
        txtTDate.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InstalledUICulture) & ""

        divsearch.Style("display") = "normal"
        divcashdetl.Style("display") = "none"
        tblsave.Style("display") = "none"
        tblsearch.Style("display") = "normal"
        tblsearch1.Style("display") = "normal"
        spanhome.Style("display") = "none"
        spansearch.Style("display") = "normal"
        hdnCounterCode.Value = ""
        hdnCustomerCode.Value = ""
        hdnCounter.Value = ""
        hdnReceiptNo.Value = ""
        txtbankamt.Text = ""
        txtCash.Text = ""
        txtbankamt.Text = ""
        txtBanktransDate.Text = ""
        txtcashamt.Text = ""
        txtchqamt.Text = ""
        txtchqno.Text = ""
        txtrefrno.Text = ""
        txtchqDate.Text = ""
        txtrfndDate.Text = ""

        RunScript("$('#btnSubsearch').trigger('click');", True)
        txtRemarks.InnerText = String.Empty
        btnmClear.Disabled = True
        btnClearDummy.Disabled = False
        txtsPatient.Value = String.Empty
    End Sub
    ''' <summary>
    ''' Redirecting to the same URL ends this response and loads the page as a fresh request, so
    ''' Page_Load's first-load setup runs again.
    ''' </summary>
    Protected Sub btnmClear_Click(sender As Object, e As EventArgs) Handles btnmClear.ServerClick
        Response.Redirect(System.Web.HttpContext.Current.Request.Url.ToString(), True)
    End Sub
    ''' <summary>
    ''' Web method called from the page's script after a counter is chosen. It stores the counter
    ''' name, counter code and hospital code in session. Page_Load reads InsCounter and
    ''' InsCounterCode on later requests, but it takes hdnmhcode from "HoCode", not "MHCode". It
    ''' returns a new receipt number for the chosen hospital.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Shared Function SetSessionValues(CCodetext As String, CCode As String, HCode As String) As String
        Dim NewreceiptNO As String
        Dim InsuranceBLL As New InsuranceBLL
        Dim objDTO As New DTO
        System.Web.HttpContext.Current.Session("InsCounter") = CCodetext
        System.Web.HttpContext.Current.Session("InsCounterCode") = CCode
        System.Web.HttpContext.Current.Session("MHCode") = HCode
        objDTO.MultiHospitalCode = HCode
        NewreceiptNO = InsuranceBLL.GenerateReceiptNo(objDTO)
        Return NewreceiptNO
    End Function

    ''' <summary>
    ''' Moves the grid header and pager rows into thead and tfoot. It is safe to call when the grid
    ''' has no rows, because each row is checked for Nothing first.
    ''' </summary>
    Private Sub SetPager()

        grdReceipt.UseAccessibleHeader = True
        If Not IsNothing(grdReceipt.HeaderRow) Then grdReceipt.HeaderRow.TableSection = TableRowSection.TableHeader
        If Not IsNothing(grdReceipt.TopPagerRow) Then grdReceipt.TopPagerRow.TableSection = TableRowSection.TableHeader
        If Not IsNothing(grdReceipt.BottomPagerRow) Then grdReceipt.BottomPagerRow.TableSection = TableRowSection.TableFooter
    End Sub
    ''' <summary>
    ''' Loads credit details for the patient entered in txtPatient under the selected customer. The
    ''' patient number is normalised first and written back to the box. Current credit is the
    ''' receipt total plus the existing limit, and balance is current minus credit used. For
    ''' example, total 1000, limit 500 and used 300 give current 1500 and balance 1200. Errors are
    ''' only logged.
    ''' </summary>
    Protected Sub hidShowPatient_ServerClick(sender As Object, e As EventArgs) Handles hidShowPatient.ServerClick

        Dim PatientBLL As New PatientBLL
        Dim dt As New DataTable
        Dim InsuranceBLL As New InsuranceBLL

        Dim existingCredit As Double = 0
        Dim usedCredit As Double = 0

        Try
            txtPatient.Value = PatientBLL.PatientNumberConvert(txtPatient.Value.Trim)
            dt = InsuranceBLL.GetCreditLimit(txtPatient.Value, hdnCustomerCode.Value)

            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    If Not IsDBNull(dt.Rows(0)("ptc_ptname")) Then
                        txtPatName.Value = dt.Rows(0)("ptc_ptname").ToString
                    End If
                    Dim fdate As Date
                    Dim tdate As Date

                    If Not IsDBNull(dt.Rows(0)("FROM_DATE")) Then
                        genfun.ConvertToDate(dt.Rows(0)("FROM_DATE"), fdate, "dd/MM/yyyy")
                        txtFromdate.Value = genfun.GetDateString(fdate, "dd/MM/yyyy")
                    End If

                    If Not IsDBNull(dt.Rows(0)("TO_DATE")) Then
                        genfun.ConvertToDate(dt.Rows(0)("TO_DATE"), tdate, "dd/MM/yyyy")
                        txtTodate.Value = genfun.GetDateString(tdate, "dd/MM/yyyy")
                    End If

                    ' A limit or used value that is null or not positive leaves the box unchanged
                    ' and counts as 0 in the sums below.
                    If Not IsDBNull(dt.Rows(0)("CREDIT_LIMIT")) Then
                        If Val(dt.Rows(0)("CREDIT_LIMIT")) > 0 Then
                            txtExisting.Value = FormatNumber(dt.Rows(0)("CREDIT_LIMIT"), hfDecimalCount.Value, , , False)
                            existingCredit = FormatNumber(dt.Rows(0)("CREDIT_LIMIT"), hfDecimalCount.Value, , , False)
                        End If
                    End If

                    If Not IsDBNull(dt.Rows(0)("CREDIT_GIVEN")) Then
                        If Val(dt.Rows(0)("CREDIT_GIVEN")) > 0 Then
                            txtUsed.Value = FormatNumber(dt.Rows(0)("CREDIT_GIVEN"), hfDecimalCount.Value, , , False)
                            usedCredit = FormatNumber(dt.Rows(0)("CREDIT_GIVEN"), hfDecimalCount.Value, , , False)
                        End If
                    End If

                    ' Val reads only the leading numeric part of lblTotal, so the label must hold
                    ' a plain number for the sums to be right.
                    If Not lblTotal.Text = "" Then
                        Dim total As Double = 0
                        total = Val(lblTotal.Text)
                        txtCurrent.Value = FormatNumber(total + existingCredit, hfDecimalCount.Value, , , False)
                        txtBalance.Value = FormatNumber(total + existingCredit - usedCredit, hfDecimalCount.Value, , , False)
                    End If

                End If
            End If

        Catch ex As Exception
            genfun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Web method that returns patient credit details as key and value pairs. It expects the keys
    ''' patno, cucode, decimalcount and total. A missing key or a total that is not a number throws,
    ''' and the method then logs and returns Nothing. Validation failures return only a "message"
    ''' entry. Success returns an empty "message" plus the patient, date and credit entries.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Shared Function GetCreditData(paramData As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim Result As New Dictionary(Of String, String)
        Dim genfunc As New GenFunction
        Dim InsuranceBLL As New InsuranceBLL
        Dim dt As New DataTable
        Dim existingCredit As Double = 0
        Dim usedCredit As Double = 0
        Dim PatientBLL As New PatientBLL
        Dim dtPatient As New DataTable
        Dim objRegistration As New RegistrationBLL

        Try

            Dim patientno As String = paramData("patno")
            Dim customercode As String = paramData("cucode")
            Dim DecimalCount As String = paramData("decimalcount")
            Dim total As Double = paramData("total")

            patientno = PatientBLL.PatientNumberConvert(patientno)
            ' A number that normalises to an empty string is rejected before any lookup is made.
            If patientno.Length = 0 Then
                Result.Add("message", "Invalid Patient")
                Return Result
            End If

            Dim NoPat As String
            NoPat = objRegistration.CheckValidOpNumber(patientno)
            If NoPat = "False" Or NoPat = "0" Then
                Result.Add("message", "No such patient!.")
                Return Result
            End If

            Dim dtBlock As DataTable
            dtBlock = objRegistration.CheckBlockPatient(patientno)
            If dtBlock.Rows.Count > 0 Then
                Dim stopMessage As String = dtBlock.Rows(0)("PtMsg").ToString
                Dim stopFlag As String = dtBlock.Rows(0)("PTC_STOP").ToString
                ' A patient is treated as blocked only when the stop flag is "Y" and a block
                ' message is present. A flag with no message lets the lookup continue.
                If Not stopMessage = "" And stopFlag = "Y" Then
                    Result.Add("message", "Patient blocked." & stopMessage & "")
                    Return Result
                End If
            End If

            ' An empty "message" tells the caller the checks passed. If the patient has no credit
            ' row and no patient row either, the result holds only this entry.
            Result.Add("message", "")
            dt = InsuranceBLL.GetCreditLimit(patientno, customercode)

            If dt.Rows.Count > 0 Then
                Result.Add("patientNo", patientno)
                Result.Add("ptc_ptname", dt.Rows(0)("ptc_ptname").ToString)

                Dim fdate As Date

                ' Missing credit period dates are returned as today, formatted with the invariant
                ' culture.
                If Not IsDBNull(dt.Rows(0)("FROM_DATE")) Then
                    fdate = dt.Rows(0)("FROM_DATE")

                    Result.Add("fromdate", genfunc.GetDateString(fdate, "dd/MM/yyyy"))
                Else
                    Result.Add("fromdate", Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                End If

                Dim tdate As Date

                If Not IsDBNull(dt.Rows(0)("TO_DATE")) Then
                    tdate = dt.Rows(0)("TO_DATE")

                    Result.Add("todate", genfunc.GetDateString(tdate, "dd/MM/yyyy"))
                Else
                    Result.Add("todate", Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                End If

                ' The existing limit and the credit used are returned as 0 when they are null or
                ' not positive, and then add nothing to the sums.
                If Not IsDBNull(dt.Rows(0)("CREDIT_LIMIT")) AndAlso Val(dt.Rows(0)("CREDIT_LIMIT")) > 0 Then
                    Result.Add("existing", FormatNumber(dt.Rows(0)("CREDIT_LIMIT"), DecimalCount, , , False))
                    existingCredit = dt.Rows(0)("CREDIT_LIMIT")
                Else
                    Result.Add("existing", FormatNumber(0, DecimalCount, , , False))
                End If

                If Not IsDBNull(dt.Rows(0)("CREDIT_GIVEN")) AndAlso Val(dt.Rows(0)("CREDIT_GIVEN")) > 0 Then
                    Result.Add("used", FormatNumber(dt.Rows(0)("CREDIT_GIVEN"), DecimalCount, , , False))
                    usedCredit = dt.Rows(0)("CREDIT_GIVEN")
                Else
                    Result.Add("used", FormatNumber(0, DecimalCount, , , False))
                End If

                ' Current credit is the total plus the existing limit, and balance is current
                ' minus the credit used. The zero-total branch gives the same figures without the
                ' total. For example, total 0, limit 500 and used 200 give current 500 and balance
                ' 300.
                If Not total = 0 Then
                    Result.Add("Current", FormatNumber(total + existingCredit, DecimalCount, , , False))
                    Result.Add("Balance", FormatNumber(total + existingCredit - usedCredit, DecimalCount, , , False))
                Else
                    Result.Add("Current", FormatNumber(existingCredit, DecimalCount, , , False))
                    Result.Add("Balance", FormatNumber(existingCredit - usedCredit, DecimalCount, , , False))
                End If
            Else
                ' With no credit row, the patient record supplies the name. Both dates are today,
                ' the limit and used values are zero, and current and balance both equal the
                ' total.
                dtPatient = PatientBLL.GetPatientById(patientno, "", "", "", "")

                If Not dtPatient Is Nothing Then
                    If dtPatient.Rows.Count > 0 Then
                        Result.Add("patientNo", patientno)
                        Result.Add("ptc_ptname", dtPatient.Rows(0)("ptc_ptname").ToString)
                        Result.Add("fromdate", Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                        Result.Add("todate", Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture))
                        Result.Add("existing", FormatNumber(0, DecimalCount, , , False))
                        Result.Add("used", FormatNumber(0, DecimalCount, , , False))
                        If Not total = 0 Then
                            Result.Add("Current", FormatNumber(total, DecimalCount, , , False))
                            Result.Add("Balance", FormatNumber(total, DecimalCount, , , False))
                        Else
                            Result.Add("Current", FormatNumber(0, DecimalCount, , , False))
                            Result.Add("Balance", FormatNumber(0, DecimalCount, , , False))
                        End If
                    End If
                End If
            End If

            Return Result
        Catch ex As Exception
            genfunc.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Searches saved receipts with the filters from the search panel. Dates that do not parse, an
    ''' invalid patient number, or a to date earlier than the from date stop the search with a
    ''' warning. A blank from or to date only shows a warning, and the search still runs with that
    ''' date left at its default value. After the search, the search view is shown and save, clear
    ''' and print are disabled.
    ''' </summary>
    Protected Sub btnSubsearch_ServerClick(sender As Object, e As EventArgs) Handles btnSubsearch.ServerClick

        Dim InsuranceBLL As New InsuranceBLL
        Dim objGenFunction As New GenFunction
        Dim dt As New DataTable
        Dim rno, chqno, cashOperator, chequeOperator, bankOperator, depbank, chequeAmount, bankAmount, cashAmount As String
        Dim refundDate As Date
        Dim toDate As Date
        Dim fromDate As Date
        Dim banktransdate As Date
        Dim chqdate As Date
        Dim refno As String

        rno = ""

        Dim PatientBLL As New PatientBLL
        If Not txtFDate.Value = "" Then
            If Not objGenFunction.ConvertToDate(txtFDate.Value, fromDate, "dd/MM/yyyy") Then
                txtTransferDate.Text = ""

                RunScript("ShowError('Warning','Enter valid from date')", False)
                txtTransferDate.Focus()
                Exit Sub
            End If
        Else
            RunScript("ShowError('Warning','Enter from date')", False)
        End If

        If Not txtTDate.Value = "" Then
            If Not objGenFunction.ConvertToDate(txtTDate.Value, toDate, "dd/MM/yyyy") Then
                txtTransferDate.Text = ""

                RunScript("ShowError('Warning','Enter valid to date')", False)
                txtTransferDate.Focus()
                Exit Sub
            End If
        Else
            RunScript("ShowError('Warning','Enter to date')", False)
        End If
        Dim patno As String = ""
        If Not txtsPatient.Value = "" Then
            ' The patient number is normalised and written back both on the server and through a
            ' script, so the box shows the form the search used.
            patno = PatientBLL.PatientNumberConvert(txtsPatient.Value.Trim)
            If patno.Length > 0 Then
                txtsPatient.Value = patno
                RunScript("$('#txtsPatient').val('" & patno & "');")
            Else
                RunScript("ShowError('Warning','Invalid Patient No')", False)
                txtsPatient.Focus()
                Exit Sub
            End If
        End If
        ' A blank customer box clears hdnCustomerCode, so an earlier customer choice does not
        ' filter the search.
        If txtsCustomer.Text <> "" Then
        Else

            hdnCustomerCode.Value = ""
        End If
        If toDate < fromDate Then
            RunScript("ShowError('Warning','From date cannot greater than to date')", False)
            Exit Sub
        End If

        If (txtsreceiptno.Text <> "") Then
            rno = txtsreceiptno.Text
            Dim rnoLength As Integer = rno.Trim.Length
            ' Receipt numbers shorter than six characters are left-padded with zeros, so "123" is
            ' searched as "000123".
            If rnoLength < 6 Then
                txtsreceiptno.Text = rno.ToString.PadLeft(6, "0"c)
                rno = txtsreceiptno.Text
            End If
        End If


        ' Each amount filter pairs the operator text from its dropdown with the typed amount. A
        ' blank amount sends both as empty strings.
        If txtcashamt.Text <> "" Then
            cashOperator = ddlcash.SelectedItem.Text
            cashAmount = txtcashamt.Text
        Else
            cashOperator = ""
            cashAmount = ""
        End If

        If txtchqamt.Text <> "" Then
            chequeOperator = ddlchq.SelectedItem.Text
            chequeAmount = txtchqamt.Text
        Else
            chequeOperator = ""
            chequeAmount = ""
        End If

        If txtbankamt.Text <> "" Then
            bankOperator = ddlbankamt.SelectedItem.Text
            bankAmount = txtbankamt.Text
        Else
            bankOperator = ""
            bankAmount = ""
        End If


        If Not txtrefrno.Text = "" Then
            refno = txtrefrno.Text
        End If

        ' The refund, bank transfer and cheque dates are optional. Ones left blank keep their
        ' default value when passed to the search.
        If Not txtrfndDate.Text = "" Then

            If Not objGenFunction.ConvertToDate(txtrfndDate.Text, refundDate, "dd/MM/yyyy") Then

                txtrfndDate.Text = ""

                RunScript("ShowError('Warning','Enter valid date')", False)
                txtrfndDate.Focus()
                Exit Sub
            End If
        End If

        If Not txtBanktransDate.Text = "" Then

            If Not objGenFunction.ConvertToDate(txtBanktransDate.Text, banktransdate, "dd/MM/yyyy") Then

                txtBanktransDate.Text = ""

                RunScript("ShowError('Warning','Enter valid date')", False)
                txtBanktransDate.Focus()
                Exit Sub
            End If
        End If

        If txtchqno.Text <> "" Then
            chqno = txtchqno.Text
        End If

        If Not txtchqDate.Text = "" Then

            If Not objGenFunction.ConvertToDate(txtchqDate.Text, chqdate, "dd/MM/yyyy") Then

                txtchqDate.Text = ""

                RunScript("ShowError('Warning','Enter valid date')", False)
                txtchqDate.Focus()
                Exit Sub
            End If
        End If


        If ddlDepbank.SelectedIndex > 0 Then
            depbank = ddlDepbank.SelectedItem.Value
        End If
        ' The grid is emptied before the search, so an empty result shows no rows from an earlier
        ' search.
        grdReceipt.DataSource = Nothing
        grdReceipt.DataBind()

        Dim counterCode As String = ""

        ' Ticking all receipts sends a blank counter code. Otherwise the search is limited to the
        ' selected counter.
        If chkAllReceipt.Checked Then
            counterCode = ""
        Else
            counterCode = hdnCounterCode.Value
        End If

        dt = InsuranceBLL.GetReceiptdetl(rno, hdnCustomerCode.Value, fromDate, toDate, counterCode, cashOperator, cashAmount, chqno, chequeOperator, chequeAmount, refno, bankOperator, bankAmount, depbank, refundDate, chqdate, banktransdate, hdnmhcode.Value, patno)

        ' Results are bound to the grid. An empty result hides the grid and shows the no-data
        ' message instead.
        If dt.Rows.Count > 0 Then
            divsearch.Style("display") = "block"
            grdData.Style("display") = "block"
            DivNoContent.Style("display") = "none"

            grdReceipt.DataSource = dt
            grdReceipt.DataBind()
        Else
            DivNoContent.Style("display") = "normal"
            DivNoContent.InnerHtml = "<br /><div class='cssNoContent'>No Data found.</div>"
            divsearch.Style("display") = "none"
            grdData.Style("display") = "None"
        End If

        divsearch.Style("display") = "block"
        spanhome.Style("display") = "none"
        spansearch.Style("display") = "normal"
        RunScript("$('#overlay').fadeOut();$('#divsearch').show();", False)

        ' Save, clear and print stay disabled while the search view is shown. btnRecCancel_Click
        ' turns save and clear back on when it resets to the entry view.
        btnmClear.Disabled = True
        btSave.Disabled = True
        btnPrint.Disabled = True

    End Sub

End Class
