Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Counters, banks, receipts and patient credit of the insurance module.</summary>
    Public Class InsuranceBLL

        ''' <summary>
        ''' Casts each of the hospital's rc_no values to an integer, takes the highest, adds one and
        ''' pads it to six digits. With 000041 as the highest the result is 000042, and with no
        ''' receipts coalesce gives 0, so the result is 000001. Every rc_no must parse as an integer
        ''' or the cast fails. lpad cuts longer text to its first six characters, so a number above
        ''' 999999 comes back shortened.
        ''' </summary>
        Private Const NextReceiptNo As String =
            "SELECT lpad((coalesce(max(rc_no::integer), 0) + 1)::text, 6, '0') FROM receipt WHERE mh_code = @p0"

        Public Function GetCounters(mhCode As String) As DataTable
            Return Db.Table("SELECT cn_code, cnc_desc FROM counter WHERE mh_code = @p0 ORDER BY cn_code", mhCode)
        End Function

        Public Function LoadDiscountCategory(code As String) As DataTable
            ' "@p0 = ''" makes an empty code return every category, otherwise only the matching
            ' one. A code of Nothing is sent as NULL, so both tests are unknown and no row comes
            ' back.
            Return Db.Table("SELECT dc_code, dcc_desc FROM discount_category WHERE @p0 = '' OR dc_code = @p0 ORDER BY dc_code", code)
        End Function

        Public Function LoadDiscountAuthority(code As String) As DataTable
            ' Uses the same all-or-one filter as LoadDiscountCategory, so Nothing again returns no
            ' rows.
            Return Db.Table("SELECT da_code, dac_desc FROM discount_authority WHERE @p0 = '' OR da_code = @p0 ORDER BY da_code", code)
        End Function

        Public Function GetBanksByMH_CODE(mhCode As String) As DataTable
            Return Db.Table("SELECT bkc_code, bkc_desc FROM bank WHERE mh_code = @p0 ORDER BY bkc_code", mhCode)
        End Function

        ''' <summary>sw_code is "bank code,swipe code"; the bank code is empty for a machine mapped to no bank.</summary>
        Public Function GetSwipemachines() As DataTable
            ' coalesce turns a machine with no bank into ",code", so the part before the first
            ' comma is empty. ORDER BY names swipe_machine.sw_code because a bare sw_code would
            ' sort by the output alias, which is the joined text.
            Return Db.Table("SELECT coalesce(bkc_code, '') || ',' || sw_code AS sw_code, swc_desc FROM swipe_machine ORDER BY swipe_machine.sw_code")
        End Function

        ''' <summary>The bank payment types of bank transfers.</summary>
        Public Function Getbankpayment() As DataTable
            Return Db.Table("SELECT bp_code, bpc_paytypes FROM bank_payment WHERE bpc_chequedd = 'N' ORDER BY bp_code")
        End Function

        ''' <summary>The bank payment code that cheques and DDs are booked under.</summary>
        Public Function GetbankpaymentCredit_DD() As String
            ' ORDER BY with LIMIT 1 picks the lowest code when several rows are flagged 'Y'. A
            ' missing row gives Nothing, which & "" turns into "".
            Return Db.Scalar("SELECT bp_code FROM bank_payment WHERE bpc_chequedd = 'Y' ORDER BY bp_code LIMIT 1") & ""
        End Function

        ''' <summary>Today's financial year.</summary>
        Public Function GetFinantialYear() As String
            ' CURRENT_DATE is the database server's date, and BETWEEN includes both ends. When no
            ' year covers today the result is "".
            Return Db.Scalar("SELECT fy_code FROM financial_year WHERE CURRENT_DATE BETWEEN fyd_from AND fyd_to") & ""
        End Function

        ''' <summary>The hospital's next free receipt number, six digits.</summary>
        Public Function GenerateReceiptNo(dto As DTO) As String
            ' max over no rows still yields one row, so ToString always has a value. The number is
            ' only shown to the user; InsertReceiptMaster checks it again and may store another.
            Return Db.Scalar(NextReceiptNo, dto.MultiHospitalCode).ToString()
        End Function

        ''' <summary>The patient's credit with the customer; no row when there is none.</summary>
        Public Function GetCreditLimit(ptNo As String, cuCode As String) As DataTable
            ' The inner join to patient means a credit row whose patient record is missing also
            ' returns no row.
            Return Db.Table("SELECT p.ptc_ptname, c.from_date, c.to_date, c.credit_limit, c.credit_given FROM patient_credit c" &
                            " JOIN patient p ON p.ptc_ptno = c.ptc_ptno WHERE c.ptc_ptno = @p0 AND c.cu_code = @p1", ptNo, cuCode)
        End Function

        ''' <summary>
        ''' Stores the receipt under the number shown, or the next free one when another save took it, and for a
        ''' patient advance records the patient's credit with the customer. RecieptSlno stays empty when nothing was stored.
        ''' </summary>
        Public Function InsertReceiptMaster(c As CollectionDTO, credit As OpCreditDTO) As CollectionDTO
            ' Both inserts run as one statement, so they are stored together or not at all. The
            ' shown number @p0 is kept when it is not empty and not yet used in hospital @p1.
            ' Otherwise NextReceiptNo is used, with its @p0 renamed to @p1. For example, if 000042
            ' was shown and another save stored it first, the receipt gets 000043. The pc step
            ' writes only when @p27 is 'Y' and r inserted a row. On an existing (patient,
            ' customer) pair it replaces the dates and limit and leaves credit_given as it was.
            Dim sql As String =
                "WITH r AS (INSERT INTO receipt (rc_no, mh_code, rcd_date, cu_code, cn_code, fy_code, us_code, rcn_cash, rcn_chk, rcn_dd," &
                " rcn_card, rcn_neft, rcd_chqdddate, rcc_chqddno, rcc_bank, rcc_accno, rcc_crname, sw_code, rcc_hosbkccode, bp_code," &
                " rcc_banktranstype, rcd_neftdate, rcc_neftrefno, rcc_neftbank, da_code, dc_code, rcc_remarks, rcc_patientadvance, rcc_ptno," &
                " rcd_cardexpiry, rcc_cardno)" &
                " SELECT CASE WHEN @p0 <> '' AND NOT EXISTS (SELECT 1 FROM receipt WHERE mh_code = @p1 AND rc_no = @p0) THEN @p0" &
                " ELSE (" & NextReceiptNo.Replace("@p0", "@p1") & ") END," &
                " @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12::date, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20," &
                " @p21::date, @p22, @p23, @p24, @p25, @p26, @p27, @p28, @p34::date, @p35 RETURNING rcc_slno, rc_no)," &
                " pc AS (INSERT INTO patient_credit (ptc_ptno, cu_code, from_date, to_date, credit_limit)" &
                " SELECT @p29, @p30, @p31::date, @p32::date, @p33 FROM r WHERE @p27 = 'Y'" &
                " ON CONFLICT (ptc_ptno, cu_code) DO UPDATE SET from_date = excluded.from_date, to_date = excluded.to_date," &
                " credit_limit = excluded.credit_limit)" &
                " SELECT rcc_slno, rc_no FROM r"
            ' Arguments are positional and must follow @p0 to @p35; card expiry and card number
            ' come last, after the credit values @p29 to @p33. The credit fields are read on every
            ' call, so credit must not be Nothing, but they are stored only for a patient advance.
            ' Blank and DateOrNull turn empty text and Date.MinValue into NULL.
            Dim dt = Db.Table(sql, c.RecieptNo & "", c.MultiHospitalCode, c.receiptDate, c.CustomerCode, c.CounterCode, c.FinYear,
                              c.UserCode, c.Cash, c.Cheque, c.DD, c.CreditCard, c.NEFTTransfer, DateOrNull(c.ChequeOrDdDate),
                              Blank(c.ChequeOrDdNo), Blank(c.Bank), Blank(c.AccountNo), Blank(c.CreditCardName), Blank(c.creditCardswipe_code),
                              Blank(c.HospitalBank), Blank(c.Bp_code), Blank(c.ins_Banktranstype), DateOrNull(c.NeftDate), Blank(c.NeftRefNo),
                              Blank(c.NeftBank), Blank(c.DiscountAuthority), Blank(c.DicountCategory), Blank(c.Remarks),
                              If(c.PatientAdvance, "Y", "N"), Blank(c.PatientNo), credit.PatientNo, credit.CustomerCode,
                              DateOrNull(credit.fromdate), DateOrNull(credit.Todate), credit.CreditLimit, DateOrNull(c.CardExpiryDate),
                              Blank(c.CardNo))
            ' RecieptNo is overwritten with the number actually stored, which can differ from the
            ' one the user saw.
            If dt.Rows.Count > 0 Then
                c.RecieptSlno = dt.Rows(0)("rcc_slno").ToString()
                c.RecieptNo = dt.Rows(0)("rc_no").ToString()
            End If
            Return c
        End Function

        ''' <summary>
        ''' The hospital's receipts that are not cancelled, filtered by each value given (an empty text or Date.MinValue
        ''' filters nothing; the operators are =, &lt; or &gt;), with the 34 fields of the search grid.
        ''' </summary>
        Public Function GetReceiptdetl(rcNo As String, cuCode As String, fromDate As Date, toDate As Date, cnCode As String,
                                       cashOp As String, cashAmt As String, chqNo As String, chqOp As String, chqAmt As String,
                                       refNo As String, bankOp As String, bankAmt As String, depBank As String, refundDate As Date,
                                       chqDate As Date, transferDate As Date, mhCode As String, ptNo As String) As DataTable
            ' balance is the sum of the five amounts minus every allocation to bills; for example,
            ' cash 500 plus card 200 with 300 allocated gives 400. The cheque/DD columns fall back
            ' to card expiry and card number, and the bank name prefers the swipe machine's
            ' description. Each filter is skipped when its parameter is '' or NULL, and the
            ' cheque-number filter compares the same coalesced value that is displayed.
            Dim sql As String =
                "SELECT row_number() OVER (ORDER BY r.rcc_slno) AS slno, r.rc_no, to_char(r.rcd_date, 'DD/MM/YYYY') AS rcd_date," &
                " cu.cuc_name, cn.cnc_desc, r.rcn_cash, r.rcn_chk, r.rcn_dd, r.rcn_card, r.rcn_neft," &
                " r.rcn_cash + r.rcn_chk + r.rcn_dd + r.rcn_card + r.rcn_neft" &
                " - coalesce((SELECT sum(a.amount) FROM receipt_allocation a WHERE a.rcc_slno = r.rcc_slno), 0) AS balance," &
                " r.cu_code, r.cn_code, to_char(coalesce(r.rcd_chqdddate, r.rcd_cardexpiry), 'DD/MM/YYYY') AS rcd_chqdddate," &
                " coalesce(r.rcc_chqddno, r.rcc_cardno) AS rcc_chqddno, r.rcc_accno," &
                " r.rcc_neftbank, r.rcc_neftrefno, to_char(r.rcd_neftdate, 'DD/MM/YYYY') AS rcd_neftdate," &
                " coalesce(sw.swc_desc, bk.bkc_desc) AS bkc_desc, u.usc_name, r.rcc_hosbkccode, r.rcc_crname, r.da_code, r.dc_code," &
                " r.sw_code, r.bp_code, r.rcc_slno, r.rcc_bank, r.rcc_ptno, r.rcc_patientadvance AS patientadvance, r.rcc_remarks," &
                " (SELECT max(f.rfc_user) FROM receipt_refund f WHERE f.rcc_slno = r.rcc_slno) AS rfc_user, '' AS fileattach" &
                " FROM receipt r JOIN customer cu ON cu.cu_code = r.cu_code JOIN counter cn ON cn.cn_code = r.cn_code" &
                " LEFT JOIN bank bk ON bk.bkc_code = r.rcc_hosbkccode LEFT JOIN swipe_machine sw ON sw.sw_code = r.sw_code" &
                " LEFT JOIN app_user u ON u.us_code = r.us_code" &
                " WHERE r.rcc_cancel = 'N' AND r.mh_code = @p0 AND (@p1 = '' OR r.rc_no = @p1) AND (@p2 = '' OR r.cu_code = @p2)" &
                " AND (@p3::date IS NULL OR r.rcd_date::date >= @p3::date) AND (@p4::date IS NULL OR r.rcd_date::date <= @p4::date)" &
                " AND (@p5 = '' OR r.cn_code = @p5) AND (@p6 = '' OR coalesce(r.rcc_chqddno, r.rcc_cardno) = @p6)" &
                " AND (@p7 = '' OR r.rcc_neftrefno = @p7)" &
                " AND (@p8 = '' OR r.rcc_hosbkccode = @p8) AND (@p9 = '' OR r.rcc_ptno = @p9)" &
                " AND (@p10::date IS NULL OR EXISTS (SELECT 1 FROM receipt_refund f WHERE f.rcc_slno = r.rcc_slno AND f.rfd_date = @p10::date))" &
                " AND (@p11::date IS NULL OR coalesce(r.rcd_chqdddate, r.rcd_cardexpiry) = @p11::date)" &
                " AND (@p12::date IS NULL OR r.rcd_neftdate = @p12::date)" &
                AmountFilter("r.rcn_cash", cashOp, "@p13") & AmountFilter("r.rcn_chk", chqOp, "@p14") & AmountFilter("r.rcn_neft", bankOp, "@p15") &
                " ORDER BY r.rcc_slno"
            ' mhCode goes first as @p0 even though it is a late method parameter. All three
            ' amounts are always sent, so the parameter count stays at 16 whether or not
            ' AmountFilter uses them. Val reads leading digits, so "" gives 0 and "12abc" gives
            ' 12.
            Return Db.Table(sql, mhCode & "", rcNo & "", cuCode & "", DateOrNull(fromDate), DateOrNull(toDate), cnCode & "", chqNo & "",
                            refNo & "", depBank & "", ptNo & "", DateOrNull(refundDate), DateOrNull(chqDate), DateOrNull(transferDate),
                            CDec(Val(cashAmt)), CDec(Val(chqAmt)), CDec(Val(bankAmt)))
        End Function

        ''' <summary>
        ''' Only "=", "&lt;" or "&gt;" is written into the SQL text; any other op, including "" or
        ''' Nothing, adds no condition.
        ''' </summary>
        Private Shared Function AmountFilter(column As String, op As String, parameter As String) As String
            Select Case op
                Case "=", "<", ">"
                    Return " AND " & column & " " & op & " " & parameter
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>PATIENTADVANCE (Y/N), RCC_PTNO, RCD_DATE (dd/MM/yyyy) and Amount of a receipt of the hospital.</summary>
        Public Function GetRecieptDetails(fromDate As Date, toDate As Date, rcNo As String, rcSlno As String, hoCode As String) As DataTable
            ' rcc_slno is compared as text so the string key matches directly. An empty rcSlno
            ' matches no receipt. The amount is the receipt's full total with no allocations
            ' subtracted.
            Return Db.Table("SELECT rcc_patientadvance AS patientadvance, rcc_ptno, to_char(rcd_date, 'DD/MM/YYYY') AS rcd_date," &
                            " rcn_cash + rcn_chk + rcn_dd + rcn_card + rcn_neft AS amount FROM receipt" &
                            " WHERE rcc_slno::text = @p0 AND mh_code = @p1 AND (@p2 = '' OR rc_no = @p2)" &
                            " AND (@p3::date IS NULL OR rcd_date::date >= @p3::date) AND (@p4::date IS NULL OR rcd_date::date <= @p4::date)",
                            rcSlno & "", hoCode & "", rcNo & "", DateOrNull(fromDate), DateOrNull(toDate))
        End Function

        ''' <summary>How many allocations of the receipt to bills exist.</summary>
        Public Function GetReceiptdetlcount(rcNo As String, cuCode As String, cnCode As String, rcSlno As String) As Integer
            ' The join means an allocation counts only when its receipt matches all four keys; any
            ' mismatch gives 0. count(*) comes back as a bigint, which CInt narrows.
            Return CInt(Db.Scalar("SELECT count(*) FROM receipt_allocation a JOIN receipt r ON r.rcc_slno = a.rcc_slno" &
                                  " WHERE r.rcc_slno::text = @p0 AND r.rc_no = @p1 AND r.cu_code = @p2 AND r.cn_code = @p3",
                                  rcSlno & "", rcNo & "", cuCode & "", cnCode & ""))
        End Function

        ''' <summary>"Safe" unless the receipt is posted to accounts, else the message to show.</summary>
        Public Function CheckForPosting(rcSlno As String) As String
            ' Nothing means no posting row exists. A posting row with a NULL voucher_no gives
            ' DBNull, so the message is still returned, with an empty voucher text.
            Dim voucher = Db.Scalar("SELECT voucher_no FROM receipt_posting WHERE rcc_slno::text = @p0 LIMIT 1", rcSlno & "")
            Return If(voucher Is Nothing, "Safe", "Cannot cancel this receipt. It is posted to accounts, voucher " & voucher.ToString())
        End Function

        ''' <summary>Marks the receipt cancelled and, for a patient advance (ptNo given), lowers the credit by the amount.</summary>
        Public Function ReceiptCollectionCancel(rcNo As String, cuCode As String, cnCode As String, rcSlno As String,
                                                ptNo As String, amount As Double) As Boolean
            ' The rcc_cancel = 'N' test makes a repeat cancel match nothing, and pc runs only when
            ' r updated a row, so the credit is lowered at most once. For example, a limit of 5000
            ' and an amount of 1200 leave 3800. The Double amount is converted to Decimal before
            ' binding.
            Dim dt = Db.Table("WITH r AS (UPDATE receipt SET rcc_cancel = 'Y' WHERE rcc_slno::text = @p0 AND rc_no = @p1" &
                              " AND cu_code = @p2 AND cn_code = @p3 AND rcc_cancel = 'N' RETURNING rcc_slno)," &
                              " pc AS (UPDATE patient_credit SET credit_limit = credit_limit - @p5" &
                              " WHERE ptc_ptno = @p4 AND cu_code = @p2 AND EXISTS (SELECT 1 FROM r))" &
                              " SELECT rcc_slno FROM r", rcSlno & "", rcNo & "", cuCode & "", cnCode & "", ptNo & "", CDec(amount))
            ' False when the keys do not match or the receipt was already cancelled; nothing is
            ' changed in either case.
            Return dt.Rows.Count > 0
        End Function

        ''' <summary>
        ''' CObj makes the If result an Object. Without it the If would be typed Date, and Nothing
        ''' would turn back into Date.MinValue instead of reaching Db as NULL.
        ''' </summary>
        Private Shared Function DateOrNull(value As Date) As Object
            Return If(value = Date.MinValue, Nothing, CObj(value))
        End Function

        Private Shared Function Blank(value As String) As Object
            ' VB's string "=" treats Nothing as "", so both Nothing and empty text become NULL.
            Return If(value = "", Nothing, value)
        End Function

    End Class

End Namespace
