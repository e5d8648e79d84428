Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Builds the Depositing Bank caption. The result is returned by assigning to the function
    ''' name, which has the same effect as Return; as in the other builders, ApplyStyleSheetSkin
    ''' runs before the explicit properties so those win over any skin.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel19() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        Me.Label19 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "Label19"
        ctrl.CssClass = "caption"
        ctrl.Text = "Depositing Bank"

        __BuildControlLabel19 = ctrl

    End Function

    ''' <summary>
    ''' Builds the depositing bank dropdown with no items; it is placed beside txtBank in the same
    ''' row and shares its bank, text and Mandatory classes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlBanks() As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList

        ctrl = New Global.System.Web.UI.WebControls.DropDownList

        Me.ddlBanks = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlBanks"
        ' Attributes writes the raw style attribute; the Width set below also renders, as
        ' width:62%, so both reach the tag.
        ctrl.Attributes("Style") = "float: left"
        ctrl.CssClass = "bank text Mandatory"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(62.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ' CType(17, Short) gives TabIndex the Short it requires; 17 follows txtBank's 16.
        ctrl.TabIndex = CType(17, Short)

        __BuildControlddlBanks = ctrl

    End Function

    ''' <summary>
    ''' Builds the discount checkbox. HtmlInputCheckBox has no TabIndex property, so the tab order
    ''' is written as a plain tabindex attribute string; 18 places it after ddlBanks at 17 and
    ''' before the two discount dropdowns at 19 and 20.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkDisc() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkDisc = ctrl

        ctrl.ID = "chkDisc"
        ctrl.Attributes("type") = "checkbox"
        ' The bedshift_popup_txt2 class is shared with ddlDiscCateory and ddlDiscAutority.
        ctrl.Attributes("class") = "bedshift_popup_txt2"
        ctrl.Attributes("tabindex") = "18"

        __BuildControlchkDisc = ctrl

    End Function

    ''' <summary>
    ''' Builds the Discount caption shown right after the checkbox in the same cell.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel1() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        Me.Label1 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "Label1"
        ctrl.Text = "Discount"
        ' The CR LF pairs and indentation inside the style value are whitespace to CSS; the string
        ' pieces join so that padding reads 2px.
        ctrl.Attributes("Style") = "font-family: Arial, Helvetica, sans-serif;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            font-weight: bold; font-size: 1em" & _
            "; float: left; width: 50%; color: black; margin: 2px 0px 0px 0px;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            padding: 2p" & _
            "x; min-height: 15px;"

        __BuildControlLabel1 = ctrl

    End Function

    ''' <summary>
    ''' Builds the Category caption for the discount row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel21() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        Me.Label21 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "Label21"
        ctrl.Text = "Category"
        ctrl.CssClass = "caption"

        __BuildControlLabel21 = ctrl

    End Function

    ''' <summary>
    ''' Builds the discount category dropdown, starting with no items, at 62% width with tab index
    ''' 19.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlDiscCateory() As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList

        ctrl = New Global.System.Web.UI.WebControls.DropDownList

        Me.ddlDiscCateory = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlDiscCateory"
        ' The red left border is set inline, so it shows regardless of the classes;
        ' ddlDiscAutority carries the same border.
        ctrl.Attributes("Style") = "border-left: 3px solid red;"
        ' The double space between the classes is ignored by class matching; the Disc class is
        ' shared with ddlDiscAutority.
        ctrl.CssClass = "bedshift_popup_txt2  Disc"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(62.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ctrl.TabIndex = CType(19, Short)

        __BuildControlddlDiscCateory = ctrl

    End Function

    ''' <summary>
    ''' Builds the Authority caption for the discount row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLabel22() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label

        Me.Label22 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "Label22"
        ctrl.Text = "Authority"
        ctrl.CssClass = "caption"

        __BuildControlLabel22 = ctrl

    End Function

    ''' <summary>
    ''' Builds the discount authority dropdown, matching ddlDiscCateory in border, width and
    ''' classes, with tab index 20.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlDiscAutority() As Global.System.Web.UI.WebControls.DropDownList
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList

        ctrl = New Global.System.Web.UI.WebControls.DropDownList

        Me.ddlDiscAutority = ctrl

        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "ddlDiscAutority"
        ctrl.Attributes("Style") = "border-left: 3px solid red;"
        ctrl.CssClass = "bedshift_popup_txt2 Disc"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(62.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ctrl.TabIndex = CType(20, Short)

        __BuildControlddlDiscAutority = ctrl

    End Function

    ''' <summary>
    ''' Builds the remarks text area at 86% width. It gets no tab index, so it follows the indexed
    ''' controls when tabbing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtRemarks() As Global.System.Web.UI.HtmlControls.HtmlTextArea
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtRemarks = ctrl

        ctrl.ID = "txtRemarks"
        ctrl.Attributes("style") = "width:86%;"

        __BuildControltxtRemarks = ctrl

    End Function

    ''' <summary>
    ''' Builds the read-only name box. readonly with an empty value is enough to make an input
    ''' read-only in HTML; read-only inputs are still submitted with the form, so its value returns
    ''' on postback.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPatName() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtPatName = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtPatName"
        ctrl.Attributes("style") = "width:95%;"
        ctrl.Attributes("readonly") = ""

        __BuildControltxtPatName = ctrl

    End Function

    ''' <summary>
    ''' Builds the From date input; its Mandatory class matches the one used on the payment fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtFromdate() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtFromdate = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtFromdate"
        ctrl.Attributes("class") = "Mandatory"

        __BuildControltxtFromdate = ctrl

    End Function

    ''' <summary>
    ''' Builds the To date input, set up the same way as txtFromdate.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtTodate() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtTodate = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtTodate"
        ctrl.Attributes("class") = "Mandatory"

        __BuildControltxtTodate = ctrl

    End Function

    ''' <summary>
    ''' Builds the Existing Limit box: read-only and right-aligned, like the Used, Current Limit and
    ''' Balance boxes beside it, so values come only from server code or script.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtExisting() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtExisting = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtExisting"
        ctrl.Attributes("readonly") = ""
        ctrl.Attributes("style") = "text-align:right;"

        __BuildControltxtExisting = ctrl

    End Function

    ''' <summary>
    ''' Builds the Used box, read-only and right-aligned like txtExisting.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtUsed() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtUsed = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtUsed"
        ctrl.Attributes("readonly") = ""
        ctrl.Attributes("style") = "text-align:right;"

        __BuildControltxtUsed = ctrl

    End Function

    ''' <summary>
    ''' Builds the Current Limit box, read-only and right-aligned like txtExisting.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtCurrent() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtCurrent = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtCurrent"
        ctrl.Attributes("readonly") = ""
        ctrl.Attributes("style") = "text-align:right;"

        __BuildControltxtCurrent = ctrl

    End Function

    ''' <summary>
    ''' Builds the Balance box, the last of the four read-only figures in the final row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtBalance() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtBalance = ctrl

        ctrl.Attributes("type") = "text"
        ctrl.ID = "txtBalance"
        ctrl.Attributes("readonly") = ""
        ctrl.Attributes("style") = "text-align:right;"

        __BuildControltxtBalance = ctrl

    End Function

    ''' <summary>
    ''' Builds the payment detail div and its whole table by alternating literal markup with the
    ''' controls built above. Each literal closes the cell of the control before it and opens the
    ''' cell of the next, so the controls and literals must stay in this exact order; adding or
    ''' moving a control means editing the literals around it as well.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivcashdetl() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divcashdetl = ctrl

        ctrl.Attributes("class") = ""
        ' A fixed height of 340px bounds the section, and the negative top margin pulls it 15px up
        ' toward the content above.
        ctrl.Attributes("style") = "height: 340px; display: normal;margin-top:-15px;"
        ctrl.ID = "divcashdetl"

        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)

        ' CreateResourceBasedLiteralControl takes an offset and a length into the page's string
        ' resource, with True marking the text as ASCII. The chunks used here are contiguous:
        ' 0+655=655, 655+526=1181, 1181+1208=2389, 2389+414=2803, 2803+609=3412, 3412+323=3735,
        ' and the last ends at 3735+510=4245. Changing any offset or length would splice the wrong
        ' markup between controls.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 655, True))

        Dim __ctrlLabel2 As Global.System.Web.UI.WebControls.Label

        ' The five headings come first, in the order Cash, Cheque, DD, Credit Card, Bank Transfer,
        ' each in a 20% right-aligned cell.
        __ctrlLabel2 = Me.__BuildControlLabel2()

        parser.AddParsedSubObject(__ctrlLabel2)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""width: 20%;text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel3 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel3 = Me.__BuildControlLabel3()

        parser.AddParsedSubObject(__ctrlLabel3)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""width: 20%;text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel4 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel4 = Me.__BuildControlLabel4()

        parser.AddParsedSubObject(__ctrlLabel4)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""width: 20%;text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel5 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel5 = Me.__BuildControlLabel5()

        parser.AddParsedSubObject(__ctrlLabel5)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""width: 20%;text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel6 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel6 = Me.__BuildControlLabel6()

        parser.AddParsedSubObject(__ctrlLabel6)

        ' This literal closes the heading row and opens the next row, so the five amount boxes
        ' that follow line up under the five headings in the same order.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        ' txtCash goes into the first cell of the amount row, under the Cash heading.
        Dim __ctrltxtCash As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtCash = Me.__BuildControltxtCash()

        parser.AddParsedSubObject(__ctrltxtCash)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtCheque As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtCheque = Me.__BuildControltxtCheque()

        parser.AddParsedSubObject(__ctrltxtCheque)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtDD As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtDD = Me.__BuildControltxtDD()

        parser.AddParsedSubObject(__ctrltxtDD)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtCredit As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtCredit = Me.__BuildControltxtCredit()

        parser.AddParsedSubObject(__ctrltxtCredit)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align:right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtTransfer As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtTransfer = Me.__BuildControltxtTransfer()

        ' txtTransfer fills the fifth cell, under Bank Transfer; the resource chunk after it
        ' closes that row.
        parser.AddParsedSubObject(__ctrltxtTransfer)

        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(655, 526, True))

        Dim __ctrllblTotal As Global.System.Web.UI.WebControls.Label

        ' lblTotal sits between two resource chunks, so its surrounding markup is held entirely in
        ' the string resource.
        __ctrllblTotal = Me.__BuildControllblTotal()

        parser.AddParsedSubObject(__ctrllblTotal)

        ' The chunk at 1181 with length 1208 is the longest one used here and leads into the grid
        ' of payment detail fields.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1181, 1208, True))

        Dim __ctrlLabel12 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel12 = Me.__BuildControlLabel12()

        parser.AddParsedSubObject(__ctrlLabel12)

        ' The next nine label and field pairs are laid out three per row: the first pair of each
        ' row is a Cheque-class field, the second a Credit-class field and the third a
        ' Transfer-class field. For example row one is Cheque/DD No, Expiry Date, Bank Payment;
        ' row two is Cheque/DD Date, Card No, Bank Transfer Date.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d class=""style1"" style=""text-align: left;width: 20%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtChequeNo As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtChequeNo = Me.__BuildControltxtChequeNo()

        parser.AddParsedSubObject(__ctrltxtChequeNo)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         " & _
                    "<td  style=""width: 15%;text-align:left; "">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel15 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel15 = Me.__BuildControlLabel15()

        parser.AddParsedSubObject(__ctrlLabel15)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 20%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtExpiryDate As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtExpiryDate = Me.__BuildControltxtExpiryDate()

        parser.AddParsedSubObject(__ctrltxtExpiryDate)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                       <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel11 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel11 = Me.__BuildControlLabel11()

        parser.AddParsedSubObject(__ctrlLabel11)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 30%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlddl_bankpayment As Global.System.Web.UI.WebControls.DropDownList

        __ctrlddl_bankpayment = Me.__BuildControlddl_bankpayment()

        parser.AddParsedSubObject(__ctrlddl_bankpayment)

        ' This literal closes row one after the bank payment dropdown and opens row two with the
        ' cheque date caption cell.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <" & _
                    "/tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   <td  style=""width: 15%" & _
                    ";text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel7 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel7 = Me.__BuildControlLabel7()

        parser.AddParsedSubObject(__ctrlLabel7)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 20%;"" class=""style1"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                          " & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                             "))

        Dim __ctrltxtChequeDate As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtChequeDate = Me.__BuildControltxtChequeDate()

        parser.AddParsedSubObject(__ctrltxtChequeDate)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel16 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel16 = Me.__BuildControlLabel16()

        parser.AddParsedSubObject(__ctrlLabel16)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width:20%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtCardNo As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtCardNo = Me.__BuildControltxtCardNo()

        parser.AddParsedSubObject(__ctrltxtCardNo)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel8 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel8 = Me.__BuildControlLabel8()

        parser.AddParsedSubObject(__ctrlLabel8)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 30%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtTransferDate As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtTransferDate = Me.__BuildControltxtTransferDate()

        parser.AddParsedSubObject(__ctrltxtTransferDate)

        ' Closes row two after txtTransferDate and opens row three, which holds Account No, Card
        ' Name and Reference No.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <" & _
                    "/tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel13 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel13 = Me.__BuildControlLabel13()

        parser.AddParsedSubObject(__ctrlLabel13)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 20%;"" class=""style3"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtAccNo As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtAccNo = Me.__BuildControltxtAccNo()

        parser.AddParsedSubObject(__ctrltxtAccNo)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                       <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel17 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel17 = Me.__BuildControlLabel17()

        parser.AddParsedSubObject(__ctrlLabel17)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 20%;"" class=""style2"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtCardName As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtCardName = Me.__BuildControltxtCardName()

        parser.AddParsedSubObject(__ctrltxtCardName)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d  style=""width: 15%;text-align:left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel9 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel9 = Me.__BuildControlLabel9()

        parser.AddParsedSubObject(__ctrlLabel9)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 30%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtRefNo As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtRefNo = Me.__BuildControltxtRefNo()

        parser.AddParsedSubObject(__ctrltxtRefNo)

        ' After txtRefNo a resource chunk closes row three and opens the cell for the swiping
        ' machine caption.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2389, 414, True))

        Dim __ctrlLabel14 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel14 = Me.__BuildControlLabel14()

        parser.AddParsedSubObject(__ctrlLabel14)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;width: 20%;"" class=""style2"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlddlSwipe As Global.System.Web.UI.WebControls.DropDownList

        __ctrlddlSwipe = Me.__BuildControlddlSwipe()

        parser.AddParsedSubObject(__ctrlddlSwipe)

        ' This cell and the next carry display: none, so Label10 and txtNeftBank are rendered into
        ' the page but not shown; as form inputs hidden only by CSS, their values are still
        ' submitted.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d class=""style2"" style=""display: none;width: 15%;text-align:left;"">  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrlLabel10 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel10 = Me.__BuildControlLabel10()

        parser.AddParsedSubObject(__ctrlLabel10)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <t" & _
                    "d style=""text-align: left;  width: 30%;display: none"" class=""style2"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrltxtNeftBank As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtNeftBank = Me.__BuildControltxtNeftBank()

        parser.AddParsedSubObject(__ctrltxtNeftBank)

        ' The chunk at 2803 ends the payment grid and opens the markup in which the bank row
        ' starts with lblbankcapt.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2803, 609, True))

        Dim __ctrllblbankcapt As Global.System.Web.UI.WebControls.Label

        __ctrllblbankcapt = Me.__BuildControllblbankcapt()

        parser.AddParsedSubObject(__ctrllblbankcapt)

        ' txtBank sits in the cell right after its caption, in the same row as the Depositing Bank
        ' caption and ddlBanks.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrltxtBank As Global.System.Web.UI.WebControls.TextBox

        __ctrltxtBank = Me.__BuildControltxtBank()

        parser.AddParsedSubObject(__ctrltxtBank)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlLabel19 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel19 = Me.__BuildControlLabel19()

        parser.AddParsedSubObject(__ctrlLabel19)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlddlBanks As Global.System.Web.UI.WebControls.DropDownList

        __ctrlddlBanks = Me.__BuildControlddlBanks()

        parser.AddParsedSubObject(__ctrlddlBanks)

        ' Closes the bank row and opens a left-aligned row whose first cell, 10% wide, holds the
        ' discount checkbox and its caption.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <" & _
                    "/tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <tr style=""text-align: left"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                   " & _
                    " <td style=""width: 10%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlchkDisc As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        __ctrlchkDisc = Me.__BuildControlchkDisc()

        parser.AddParsedSubObject(__ctrlchkDisc)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlLabel1 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel1 = Me.__BuildControlLabel1()

        parser.AddParsedSubObject(__ctrlLabel1)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d style=""width: 10%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlLabel21 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel21 = Me.__BuildControlLabel21()

        parser.AddParsedSubObject(__ctrlLabel21)

        ' The category cell is 32.5% wide and starts with a non-breaking space before the
        ' dropdown; the authority cell below uses the same width.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d style=""width: 32.5%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        &nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                     " & _
                    "   "))

        Dim __ctrlddlDiscCateory As Global.System.Web.UI.WebControls.DropDownList

        __ctrlddlDiscCateory = Me.__BuildControlddlDiscCateory()

        parser.AddParsedSubObject(__ctrlddlDiscCateory)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d style=""width: 15%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlLabel22 As Global.System.Web.UI.WebControls.Label

        __ctrlLabel22 = Me.__BuildControlLabel22()

        parser.AddParsedSubObject(__ctrlLabel22)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                    "d style=""width: 32.5%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Dim __ctrlddlDiscAutority As Global.System.Web.UI.WebControls.DropDownList

        __ctrlddlDiscAutority = Me.__BuildControlddlDiscAutority()

        parser.AddParsedSubObject(__ctrlddlDiscAutority)

        ' After the authority dropdown a resource chunk closes the discount row and opens the
        ' markup around the remarks area.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3412, 323, True))

        Dim __ctrltxtRemarks As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrltxtRemarks = Me.__BuildControltxtRemarks()

        parser.AddParsedSubObject(__ctrltxtRemarks)

        ' The chunk at 3735 closes the remarks part and leads into the row holding txtPatName.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3735, 510, True))

        Dim __ctrltxtPatName As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtPatName = Me.__BuildControltxtPatName()

        parser.AddParsedSubObject(__ctrltxtPatName)

        ' From here on the captions are plain text cells written inline, From date, To date,
        ' Existing Limit, Used, Current Limit and Balance, each followed by a cell holding its
        ' input.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>From " & _
                    "date</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>"))

        Dim __ctrltxtFromdate As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtFromdate = Me.__BuildControltxtFromdate()

        parser.AddParsedSubObject(__ctrltxtFromdate)

        ' The To date input's cell spans three columns to fill out that row.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>To date</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                    "               <td colspan=""3"">"))

        Dim __ctrltxtTodate As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtTodate = Me.__BuildControltxtTodate()

        parser.AddParsedSubObject(__ctrltxtTodate)

        ' Closes the date row and opens the row of four read-only figures, starting with Existing
        ' Limit.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <" & _
                    "td>Existing Limit</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>"))

        Dim __ctrltxtExisting As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtExisting = Me.__BuildControltxtExisting()

        parser.AddParsedSubObject(__ctrltxtExisting)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>Used</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <t" & _
                    "d>"))

        Dim __ctrltxtUsed As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtUsed = Me.__BuildControltxtUsed()

        parser.AddParsedSubObject(__ctrltxtUsed)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>Curre" & _
                    "nt Limit</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>"))

        Dim __ctrltxtCurrent As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtCurrent = Me.__BuildControltxtCurrent()

        parser.AddParsedSubObject(__ctrltxtCurrent)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>Balan" & _
                    "ce</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               <td>"))

        Dim __ctrltxtBalance As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrltxtBalance = Me.__BuildControltxtBalance()

        parser.AddParsedSubObject(__ctrltxtBalance)

        ' The final literal ends the table and then this div; any control added after it would
        ' fall outside the table.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <" & _
                    "/table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "))

        __BuildControldivcashdetl = ctrl

    End Function

    ''' <summary>
    ''' Builds the DivNoContent container, hidden through display: none and holding only a
    ''' whitespace literal, so it shows nothing until something fills and reveals it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlDivNoContent() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.DivNoContent = ctrl

        ' Of the builders here, only this one assigns the page as the TemplateControl of the
        ' control it creates.
        ctrl.TemplateControl = Me
        ctrl.ID = "DivNoContent"
        ' The negative top of -302px offsets the div upward from where it would otherwise sit, and
        ' the CR LF inside the value is only whitespace to CSS.
        ctrl.Attributes("style") = "height: 190px; top: -302px; left: 0px;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    display: none"

        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        __BuildControlDivNoContent = ctrl

    End Function

    ''' <summary>
    ''' Builds the hfDecimalCount hidden field. It starts at "0", so server code reading it before
    ''' any script writes to it gets a digit rather than an empty value.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhfDecimalCount() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hfDecimalCount = ctrl

        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hfDecimalCount"
        ctrl.Value = "0"

        __BuildControlhfDecimalCount = ctrl

    End Function

    ''' <summary>
    ''' Builds the hdnprint hidden field; it has no starting value.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnprint() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdnprint = ctrl

        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hdnprint"

        __BuildControlhdnprint = ctrl

    End Function

    ''' <summary>
    ''' Builds the hfdecimalVal hidden field, starting at "0". Its decimalCount class is the same
    ''' one on the amount boxes and lblTotal, so a selector on that class also matches this field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhfdecimalVal() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hfdecimalVal = ctrl

        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hfdecimalVal"
        ctrl.Attributes("class") = "decimalCount"
        ctrl.Value = "0"

        __BuildControlhfdecimalVal = ctrl

    End Function

    ''' <summary>
    ''' Builds the hdnrno hidden field; it has no starting value.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnrno() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdnrno = ctrl

        ctrl.Attributes("type") = "hidden"
        ctrl.ID = "hdnrno"

        __BuildControlhdnrno = ctrl

    End Function

    ''' <summary>
    ''' Receives a TableItemStyle from its caller and fixes its height at 30 pixels.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control64(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(30.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

    End Sub

    ''' <summary>
    ''' Gives the TableItemStyle it receives the same 30-pixel height as __BuildControl__control64.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control65(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(30.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

    End Sub

    ''' <summary>
    ''' Sets the four pager link texts on the PagerSettings it receives; each string appears as
    ''' given whenever the pager's mode shows that link.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control66(ByVal __ctrl As Global.System.Web.UI.WebControls.PagerSettings)

        __ctrl.FirstPageText = "First"
        __ctrl.LastPageText = "Last"
        __ctrl.NextPageText = "Prev."
        __ctrl.PreviousPageText = "Last"

    End Sub

    ''' <summary>
    ''' Sets the CssClass of the TableItemStyle it receives to leftAlign.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control69(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Sets the CssClass of the TableItemStyle it receives to leftAlign, the same setting as
    ''' __BuildControl__control69.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control70(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

End Class
End Namespace
