Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Builds one cell, 8% wide and right-aligned, that holds the button returned by
    ''' __BuildControlbtnClearDummy between two whitespace literals. Children render in the order
    ''' AddParsedSubObject receives them, so the button always sits between the leading and trailing
    ''' whitespace. The finished cell goes back to __BuildControl__control46, which adds it last in
    ''' its row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control60() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        ' SetAttribute through IAttributeAccessor puts the attribute on the rendered td as given,
        ' the same as a style attribute written directly in markup.
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 8%;text-align:right;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Dim button As HtmlInputButton = __BuildControlbtnClearDummy()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Fills the cell collection of the row created by __BuildControl__control45 with ten cells.
    ''' Each cell is built and added at once, so the order of the Add calls is the left-to-right
    ''' column order of the rendered row. Moving a pair of lines moves that column; the cell from
    ''' __BuildControl__control60 is always the rightmost.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control46(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell47 As HtmlTableCell = __BuildControl__control47()
        __ctrl.Add(cell47)
        Dim cell48 As HtmlTableCell = __BuildControl__control48()
        __ctrl.Add(cell48)
        Dim cell49 As HtmlTableCell = __BuildControl__control49()
        __ctrl.Add(cell49)
        Dim cell50 As HtmlTableCell = __BuildControl__control50()
        __ctrl.Add(cell50)
        Dim cell51 As HtmlTableCell = __BuildControl__control51()
        __ctrl.Add(cell51)
        Dim cell52 As HtmlTableCell = __BuildControl__control52()
        __ctrl.Add(cell52)
        Dim cell57 As HtmlTableCell = __BuildControl__control57()
        __ctrl.Add(cell57)
        Dim cell58 As HtmlTableCell = __BuildControl__control58()
        __ctrl.Add(cell58)
        Dim cell59 As HtmlTableCell = __BuildControl__control59()
        __ctrl.Add(cell59)
        Dim cell60 As HtmlTableCell = __BuildControl__control60()
        __ctrl.Add(cell60)
    End Sub

    ''' <summary>
    ''' Creates an empty row and has __BuildControl__control46 fill row.Cells in place, so the row
    ''' already holds all ten cells when it is returned to __BuildControl__control29.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control46(row.Cells)
        Return row
    End Function

    ''' <summary>
    ''' Adds the two rows of the search table: the row from __BuildControl__control30 first and the
    ''' ten-cell row from __BuildControl__control45 second. Swapping the two calls swaps the rows on
    ''' screen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As HtmlTableRowCollection)
        Dim row30 As HtmlTableRow = __BuildControl__control30()
        __ctrl.Add(row30)
        Dim row45 As HtmlTableRow = __BuildControl__control45()
        __ctrl.Add(row45)
    End Sub

    ''' <summary>
    ''' Creates the search table, binds it to the tblsearch1 field, sets its class, ID and style,
    ''' and builds its rows last through the Rows collection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltblsearch1() As HtmlTable
        Dim tbl As New HtmlTable()
        ' The field is set before any property, so the page's tblsearch1 member refers to the same
        ' instance that is placed in the control tree.
        tblsearch1 = tbl
        CType(tbl, IAttributeAccessor).SetAttribute("class", "W100")
        tbl.ID = "tblsearch1"
        ' With display: none inline, the table and both of its rows are hidden on first render;
        ' showing them needs client script or server code to change this style.
        CType(tbl, IAttributeAccessor).SetAttribute("style", "display: none")
        __BuildControl__control29(tbl.Rows)
        Return tbl
    End Function

    ''' <summary>
    ''' Builds the hdnCustomerCode hidden input and binds it to its page field. No value is given,
    ''' so it renders with an empty value until server code or client script sets one; whatever the
    ''' browser holds at submit time is posted back into Value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnCustomerCode() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnCustomerCode = hdn
        ' HtmlInputHidden already renders with type hidden; this attribute repeats the same value
        ' from the markup.
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnCustomerCode"
        Return hdn
    End Function

    ''' <summary>
    ''' Same pattern as hdnCustomerCode: a hidden input bound to the hdnCounter field with no
    ''' starting value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnCounter() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnCounter = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnCounter"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnCounterCode; starts empty and round-trips whatever value it holds
    ''' on each postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnCounterCode() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnCounterCode = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnCounterCode"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnValidate; no initial value is set here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnValidate() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnValidate = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnValidate"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnReceiptNo; no initial value is set here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnReceiptNo() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnReceiptNo = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnReceiptNo"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnrcslno; no initial value is set here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnrcslno() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnrcslno = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnrcslno"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnmhcode; no initial value is set here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnmhcode() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnmhcode = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnmhcode"
        Return hdn
    End Function

    ''' <summary>
    ''' Hidden input bound to hdnUserShift; no initial value is set here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnUserShift() As HtmlInputHidden
        Dim hdn As New HtmlInputHidden()
        hdnUserShift = hdn
        CType(hdn, IAttributeAccessor).SetAttribute("type", "hidden")
        hdn.ID = "hdnUserShift"
        Return hdn
    End Function

    ''' <summary>
    ''' Template body for the progress indicator. Whenever the UpdateProgress instantiates its
    ''' ProgressTemplate it passes the container here, and this adds one literal holding a div of
    ''' class divLoadStatus with the waiting text. As a single literal, the markup has no
    ''' server-side handle of its own.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control61(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' Builds the UpdateProgress bound to divLoadMessage. Its template is a CompiledTemplateBuilder
    ''' around __BuildControl__control61, so the content is produced by that method each time the
    ''' template is instantiated, not once here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim progress As New UpdateProgress()
        divLoadMessage = progress
        progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control61))
        ' No AssociatedUpdatePanelID is set, so by the control's default it reacts to asynchronous
        ' postbacks from any UpdatePanel on the page.
        progress.ID = "divLoadMessage"
        Return progress
    End Function

    ''' <summary>
    ''' Builds the Cash column heading. ApplyStyleSheetSkin runs before ID, Text and CssClass are
    ''' assigned, so these explicit values take precedence over a matching skin from the page's
    ''' stylesheet theme.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel2() As Label
        Dim lbl As New Label()
        Label2 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label2"
        lbl.Text = "Cash"
        lbl.CssClass = "header1"
        Return lbl
    End Function

    ''' <summary>
    ''' Cheque column heading, built with the same skin-first order as Label2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel3() As Label
        Dim lbl As New Label()
        Label3 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label3"
        lbl.Text = "Cheque"
        lbl.CssClass = "header1"
        Return lbl
    End Function

    ''' <summary>
    ''' DD column heading, same pattern as Label2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel4() As Label
        Dim lbl As New Label()
        Label4 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label4"
        lbl.Text = "DD"
        lbl.CssClass = "header1"
        Return lbl
    End Function

    ''' <summary>
    ''' Credit Card column heading, same pattern as Label2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel5() As Label
        Dim lbl As New Label()
        Label5 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label5"
        lbl.Text = "Credit Card"
        lbl.CssClass = "header1"
        Return lbl
    End Function

    ''' <summary>
    ''' Bank Transfer column heading, the fifth and last heading over the amount boxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel6() As Label
        Dim lbl As New Label()
        Label6 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label6"
        lbl.Text = "Bank Transfer"
        lbl.CssClass = "header1"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the Cash amount box, the first of five amount inputs whose tab indexes run 2 through
    ''' 6 in the order Cash, Cheque, DD, Credit Card, Bank Transfer.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCash() As TextBox
        Dim txt As New TextBox()
        txtCash = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtCash"
        txt.CssClass = "decimalCount"
        CType(txt, IAttributeAccessor).SetAttribute("Style", "margin-top: -2px;text-align:right;")
        ' Returning false from an onkeypress handler cancels the keystroke, so numDotOnly's result
        ' decides whether each typed character is entered.
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        ' Selecting the text on focus lets a newly typed amount replace the old one instead of
        ' being appended to it.
        CType(txt, IAttributeAccessor).SetAttribute("onfocus", "this.select();")
        ' TabIndex is a Short, hence the S suffix on the literal.
        txt.TabIndex = 2S
        Return txt
    End Function

    ''' <summary>
    ''' Builds the Cheque amount box with the same key filter, focus selection and right alignment
    ''' as txtCash.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCheque() As TextBox
        Dim txt As New TextBox()
        txtCheque = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtCheque"
        CType(txt, IAttributeAccessor).SetAttribute("Style", "margin-top: -2px;text-align:right;")
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(txt, IAttributeAccessor).SetAttribute("onfocus", "this.select();")
        ' Unlike txtCash and txtTransfer, the Cheque, DD and Credit Card boxes also carry the
        ' ExclModes class.
        txt.CssClass = "ExclModes decimalCount"
        txt.TabIndex = 3S
        Return txt
    End Function

    ''' <summary>
    ''' Builds the DD amount box, identical to txtCheque apart from its ID and tab index 4.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDD() As TextBox
        Dim txt As New TextBox()
        txtDD = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtDD"
        CType(txt, IAttributeAccessor).SetAttribute("Style", "margin-top: -2px;text-align:right;")
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(txt, IAttributeAccessor).SetAttribute("onfocus", "this.select();")
        txt.CssClass = "ExclModes decimalCount"
        txt.TabIndex = 4S
        Return txt
    End Function

    ''' <summary>
    ''' Builds the Credit Card amount box, identical to txtCheque apart from its ID and tab index 5.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCredit() As TextBox
        Dim txt As New TextBox()
        txtCredit = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtCredit"
        CType(txt, IAttributeAccessor).SetAttribute("Style", "margin-top: -2px;text-align:right;")
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(txt, IAttributeAccessor).SetAttribute("onfocus", "this.select();")
        txt.CssClass = "ExclModes decimalCount"
        txt.TabIndex = 5S
        Return txt
    End Function

    ''' <summary>
    ''' Builds the Bank Transfer amount box; like txtCash it has only the decimalCount class, not
    ''' ExclModes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTransfer() As TextBox
        Dim txt As New TextBox()
        txtTransfer = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtTransfer"
        txt.CssClass = "decimalCount"
        CType(txt, IAttributeAccessor).SetAttribute("Style", "margin-top: -2px;text-align:right;")
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        CType(txt, IAttributeAccessor).SetAttribute("onfocus", "this.select();")
        txt.TabIndex = 6S
        Return txt
    End Function

    ''' <summary>
    ''' Builds the total label. No Text is set, so it renders empty until server code or script
    ''' writes a value; it shares the decimalCount class with the amount boxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblTotal() As Label
        Dim lbl As New Label()
        lblTotal = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.CssClass = "decimalCount"
        ' The line breaks and extra spaces inside this style value are plain whitespace to CSS and
        ' do not alter the declarations.
        CType(lbl, IAttributeAccessor).SetAttribute("Style", "text-align: right;    " & vbCrLf & "                                    font-weight: bold; color: rgb(187, 53, 4);font-size:18px;  border: none; margin-top: 0px; float: right;" & vbCrLf & "                                    ")
        lbl.ID = "lblTotal"
        Return lbl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel12() As Label
        Dim lbl As New Label()
        Label12 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label12"
        lbl.Text = "Cheque/DD No"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the Cheque/DD number box. MaxLength 15 renders as a maxlength attribute, so the
    ''' browser stops typed input at 15 characters, and NumbersOnly gates each keypress the same way
    ''' numDotOnly does for the amounts.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtChequeNo() As TextBox
        Dim txt As New TextBox()
        txtChequeNo = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtChequeNo"
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event)")
        txt.MaxLength = 15
        ' The Cheque class is shared with txtChequeDate and txtAccNo, grouping the three cheque
        ' fields.
        txt.CssClass = "text Cheque Mandatory"
        txt.TabIndex = 7S
        ' pasteable renders with an empty value, so only the presence of the attribute on the tag
        ' carries meaning to script.
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel15() As Label
        Dim lbl As New Label()
        Label15 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label15"
        lbl.Text = "Expiry Date"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the expiry date box. Unlike the card number box it has no key filter and no
    ''' MaxLength; the Credit class groups it with txtCardNo, txtCardName and ddlSwipe.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtExpiryDate() As TextBox
        Dim txt As New TextBox()
        txtExpiryDate = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtExpiryDate"
        txt.CssClass = "text Credit Mandatory"
        txt.TabIndex = 10S
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel11() As Label
        Dim lbl As New Label()
        Label11 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label11"
        lbl.Text = "Bank Payment"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the bank payment dropdown with no items; it is 142 pixels wide like ddlSwipe and
    ''' belongs to the Transfer group by class.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddl_bankpayment() As DropDownList
        Dim ddl As New DropDownList()
        ddl_bankpayment = ddl
        ddl.ApplyStyleSheetSkin(Me)
        ddl.ID = "ddl_bankpayment"
        ddl.CssClass = "text Mandatory Transfer"
        ddl.Width = New Unit(142.0, UnitType.Pixel)
        ' Tab index 13 is also given to txtTransferDate and ddlSwipe; elements with equal tabindex
        ' are visited in document order.
        ddl.TabIndex = 13S
        Return ddl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel7() As Label
        Dim lbl As New Label()
        Label7 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label7"
        lbl.Text = "Cheque/DD Date"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the Cheque/DD date box, second of the Cheque-class fields with tab index 8.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtChequeDate() As TextBox
        Dim txt As New TextBox()
        txtChequeDate = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtChequeDate"
        ' The class is written through the attribute accessor instead of CssClass, and adds
        ' TextMask to the Mandatory, text and Cheque classes.
        CType(txt, IAttributeAccessor).SetAttribute("class", "TextMask Mandatory text Cheque")
        ' This style value is only a CSS comment, so it contributes no declaration.
        CType(txt, IAttributeAccessor).SetAttribute("Style", "/*margin-right: 1.5%;*/")
        txt.TabIndex = 8S
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel16() As Label
        Dim lbl As New Label()
        Label16 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label16"
        lbl.Text = "Card No"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the card number box: digits only through NumbersOnly, at most 15 characters, grouped
    ''' by the Credit class and marked Mandatory.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCardNo() As TextBox
        Dim txt As New TextBox()
        txtCardNo = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtCardNo"
        txt.MaxLength = 15
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event)")
        txt.CssClass = "text Credit Mandatory"
        txt.TabIndex = 11S
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel8() As Label
        Dim lbl As New Label()
        Label8 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label8"
        lbl.Text = "Bank Transfer Date"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the bank transfer date box; no key filter or length limit is set, and it belongs to
    ''' the Transfer group.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTransferDate() As TextBox
        Dim txt As New TextBox()
        txtTransferDate = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtTransferDate"
        txt.CssClass = "text Mandatory Transfer"
        txt.TabIndex = 13S
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel13() As Label
        Dim lbl As New Label()
        Label13 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label13"
        lbl.Text = "Account No"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the account number box. It is the only Cheque-class field without Mandatory; the
    ''' trailing space in the class string has no effect on class matching.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAccNo() As TextBox
        Dim txt As New TextBox()
        txtAccNo = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtAccNo"
        txt.MaxLength = 15
        txt.CssClass = "text Cheque "
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        txt.TabIndex = 9S
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel17() As Label
        Dim lbl As New Label()
        Label17 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label17"
        lbl.Text = "Card Name"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the card name box. valid(this) runs on both keyup and blur, so a value entered
    ''' without keyup events, such as a paste, is still passed to it when the field loses focus;
    ''' length is capped at 25.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCardName() As TextBox
        Dim txt As New TextBox()
        txtCardName = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtCardName"
        CType(txt, IAttributeAccessor).SetAttribute("onkeyup", "valid(this)")
        CType(txt, IAttributeAccessor).SetAttribute("onblur", "valid(this)")
        txt.MaxLength = 25
        txt.CssClass = "text Credit Mandatory"
        txt.TabIndex = 12S
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel9() As Label
        Dim lbl As New Label()
        Label9 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label9"
        lbl.Text = "Reference No"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the reference number box with the same keyup and blur handling and 25-character cap
    ''' as txtCardName, but in the Transfer group.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRefNo() As TextBox
        Dim txt As New TextBox()
        txtRefNo = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtRefNo"
        CType(txt, IAttributeAccessor).SetAttribute("onkeyup", "valid(this)")
        CType(txt, IAttributeAccessor).SetAttribute("onblur", "valid(this)")
        txt.MaxLength = 25
        txt.CssClass = "text Mandatory Transfer"
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        txt.TabIndex = 14S
        Return txt
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel14() As Label
        Dim lbl As New Label()
        Label14 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label14"
        lbl.Text = "Swiping machine"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the swiping machine dropdown with no items, 142 pixels wide and in the Credit group.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlSwipe() As DropDownList
        Dim ddl As New DropDownList()
        ddlSwipe = ddl
        ddl.ApplyStyleSheetSkin(Me)
        ddl.ID = "ddlSwipe"
        ddl.CssClass = "text Credit Mandatory"
        ddl.Width = New Unit(142.0, UnitType.Pixel)
        ddl.TabIndex = 13S
        Return ddl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel10() As Label
        Dim lbl As New Label()
        Label10 = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "Label10"
        lbl.Text = "Bank"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the bank text box of the Transfer group; it has no key filter or length limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNeftBank() As TextBox
        Dim txt As New TextBox()
        txtNeftBank = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtNeftBank"
        txt.CssClass = "text Mandatory Transfer"
        txt.TabIndex = 15S
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

    ''' <summary>
    ''' Builds the Bank caption placed before txtBank in the bank row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblbankcapt() As Label
        Dim lbl As New Label()
        lblbankcapt = lbl
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblbankcapt"
        CType(lbl, IAttributeAccessor).SetAttribute("Style", "margin-left: 0px")
        lbl.CssClass = "caption"
        lbl.Text = "Bank"
        Return lbl
    End Function

    ''' <summary>
    ''' Builds the bank name box: ValidAlphabet gates each keypress, input stops at 25 characters,
    ''' and the bank class is shared with ddlBanks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBank() As TextBox
        Dim txt As New TextBox()
        txtBank = txt
        txt.ApplyStyleSheetSkin(Me)
        txt.ID = "txtBank"
        CType(txt, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event)")
        txt.MaxLength = 25
        CType(txt, IAttributeAccessor).SetAttribute("Style", "float: left")
        txt.CssClass = "bank text Mandatory"
        txt.Width = New Unit(60.0, UnitType.Percentage)
        txt.TabIndex = 16S
        CType(txt, IAttributeAccessor).SetAttribute("pasteable", "")
        Return txt
    End Function

End Class
End Namespace
