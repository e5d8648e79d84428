Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Shared across every instance of the page class, so the resource and dependency setup in the
    ''' constructor runs for the first instance created and later instances skip it.
    ''' </summary>
    Private Shared __initialized As Boolean

    <DebuggerNonUserCode()>
    Public Sub New()
        ' Runs for every instance; the application-relative path set here names the same markup
        ' file as the first dependency entry below.
        Me.AppRelativeVirtualPath = "~/Insurance/CashCollection.aspx"
        ' Guarded by the shared flag because the string resource and the dependency list are
        ' class-wide data, so rebuilding them for each request would only repeat the same work.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' Dim dependencies(1) sets the upper bound, not the length, so the array holds two
            ' entries at indexes 0 and 1: the markup file and its code file.
            Dim dependencies(1) As String
            dependencies(0) = "~/Insurance/CashCollection.aspx"
            dependencies(1) = "~/Insurance/CashCollection.aspx.vb"
            ' GetWrappedFileDependencies turns the two virtual paths into the object form the page
            ' keeps as its file dependencies.
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            ' The flag is set only after both shared values are assigned, so an exception in
            ' either call leaves it False and the next instance runs the setup again.
            __initialized = True
        End If
        ' Runs on every construction, outside the guard. ScriptTimeout is in seconds, so 30000000
        ' allows a request about 347 days (30000000 / 86400 ≈ 347.2) before the server may end it.
        Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False stops the framework from hooking Page_Load-style handlers by method name, so
    ''' page events fire only for handlers that are wired explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Creates the script manager and stores it in ScriptManager1. ASP.NET AJAX controls such as
    ''' the UpdateProgress built below need a ScriptManager on the page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        Me.ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Template body for the progress indicator. It adds one literal div with the waiting text to
    ''' whatever container it is given, so the template holds no server controls or state.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' The waiting message gets its look from the divLoadStatus CSS class written inside this
        ' literal, not from any control property.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' Creates the progress control and stores it in UpdateProgess1. Its only content is the
    ''' template built by __BuildControl__control2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdateProgess1() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        Me.UpdateProgess1 = ctrl
        ' The template is stored as a delegate, not as finished controls. Each time the
        ' UpdateProgress instantiates the template, it calls __BuildControl__control2 with its own
        ' container.
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        ctrl.ID = "UpdateProgess1"
        Return ctrl
    End Function

    ''' <summary>
    ''' Label cell for the receipt number. Its content is one LiteralControl, so changing the
    ''' caption means editing the string, not setting a property.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;text-align:right; ")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Receipt #" & vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Receipt number box. The readonly attribute stops typing in the browser but, unlike disabled,
    ''' still lets the browser post the field's value back with the form.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtReceitNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtReceitNo = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtReceitNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:70px")
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        Return ctrl
    End Function

    ''' <summary>
    ''' Hidden input with no visible text. Its value travels with each form post, so the page can
    ''' hold a receipt number that the user neither sees nor edits directly.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnrecpno() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Me.hdnrecpno = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnrecpno"
        Return ctrl
    End Function

    ''' <summary>
    ''' Second cell of the save row. Children are added in render order, with whitespace literals
    ''' between them, so the read-only box comes before the hidden field in the HTML.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        Dim receiptNo As HtmlInputText
        Dim receiptHidden As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      " & vbCrLf & "                        "))
        receiptNo = Me.__BuildControltxtReceitNo()
        parser.AddParsedSubObject(receiptNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        receiptHidden = Me.__BuildControlhdnrecpno()
        parser.AddParsedSubObject(receiptHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;text-align:left;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Customer" & vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' ApplyStyleSheetSkin is called before any other property is set. The Style attribute and ID
    ''' assigned afterwards therefore take precedence over values from the page's stylesheet theme.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCustomer() As TextBox
        Dim ctrl As New TextBox()
        Me.txtCustomer = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border-left: 3px solid red;width:80%;")
        ctrl.ID = "txtCustomer"
        Return ctrl
    End Function

    ''' <summary>
    ''' Customer cell, 20% wide, the widest cell in the save row. It holds only the txtCustomer box
    ''' between whitespace literals.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20%")
        Dim customer As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        customer = Me.__BuildControltxtCustomer()
        parser.AddParsedSubObject(customer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Patient checkbox. Its ID matches the for attribute in the label literal added by
    ''' __BuildControl__control10, so clicking the word Patient toggles the box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPatient() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        Me.chkPatient = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        ctrl.ID = "chkPatient"
        Return ctrl
    End Function

    ''' <summary>
    ''' Cell that puts the checkbox and its label side by side, right-aligned, in that order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;text-align:right; ")
        Dim patientCheck As HtmlInputCheckBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
        patientCheck = Me.__BuildControlchkPatient()
        parser.AddParsedSubObject(patientCheck)
        ' The label is plain markup, so its for value is a fixed string and does not follow any
        ' later change to the checkbox ID.
        parser.AddParsedSubObject(New LiteralControl(" <label for=""chkPatient"">Patient</label>" & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatient() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtPatient = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtPatient"
        ' Disabled renders the disabled attribute. The browser then neither lets the user type
        ' here nor includes the field in the posted form, so no value comes back on postback while
        ' this holds.
        ctrl.Disabled = True
        Return ctrl
    End Function

    ''' <summary>
    ''' Button styled display:none, so it is in the HTML but never shown. Because its type is
    ''' button, a click does not submit the form by itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhidShowPatient() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        Me.hidShowPatient = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "hidShowPatient"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Patient cell holding the disabled patient box followed by the hidden button, 15% wide.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%")
        Dim patient As HtmlInputText
        Dim showPatient As HtmlInputButton
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
        patient = Me.__BuildControltxtPatient()
        parser.AddParsedSubObject(patient)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
        showPatient = Me.__BuildControlhidShowPatient()
        parser.AddParsedSubObject(showPatient)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%;text-align:right; ")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Receipt Date" & vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Receipt date box. With Enabled False it renders disabled, so the user cannot edit it and the
    ''' browser does not post its contents.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtRecDate() As TextBox
        Dim ctrl As New TextBox()
        Me.txtRecDate = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border-left: 3px solid red; font-size: 12px;")
        ctrl.ID = "txtRecDate"
        ' Width is a typed Unit: 73.0 with UnitType.Pixel renders as 73px.
        ctrl.Width = New Unit(73.0R, UnitType.Pixel)
        ' TabIndex is a Short property, which is why the value 1 is converted with CShort.
        ctrl.TabIndex = CShort(1)
        ctrl.Enabled = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Cell wrapping txtRecDate, 10% wide.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%")
        Dim recDate As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        recDate = Me.__BuildControltxtRecDate()
        parser.AddParsedSubObject(recDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Counter label that starts with the text Select Counter. The pointer cursor and the UserName
    ''' class only change its look, because nothing here attaches a click handler.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblCounter() As Label
        Dim ctrl As New Label()
        Me.lblCounter = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCounter"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", " cursor: pointer;")
        ctrl.CssClass = "UserName"
        ctrl.Text = "Select Counter"
        Return ctrl
    End Function

    ''' <summary>
    ''' Last cell of the save row, holding lblCounter. At 13.3% wide it brings the nine cell widths
    ''' to 88.3% in total.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 13.3%")
        Dim counter As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        counter = Me.__BuildControllblCounter()
        parser.AddParsedSubObject(counter)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds the nine cells of the save row. The Add order is the left-to-right column order, so a
    ''' new cell must be added at its matching position.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control5(ByVal __ctrl As HtmlTableCellCollection)
        __ctrl.Add(Me.__BuildControl__control6())
        __ctrl.Add(Me.__BuildControl__control7())
        __ctrl.Add(Me.__BuildControl__control8())
        __ctrl.Add(Me.__BuildControl__control9())
        __ctrl.Add(Me.__BuildControl__control10())
        __ctrl.Add(Me.__BuildControl__control11())
        __ctrl.Add(Me.__BuildControl__control12())
        __ctrl.Add(Me.__BuildControl__control13())
        __ctrl.Add(Me.__BuildControl__control14())
    End Sub

    ''' <summary>
    ''' Creates the single row of the save table and fills its Cells collection in place through
    ''' __BuildControl__control5.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        Me.__BuildControl__control5(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' The save table gets exactly one row, added here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As HtmlTableRowCollection)
        __ctrl.Add(Me.__BuildControl__control4())
    End Sub

    ''' <summary>
    ''' Top-level builder for the save table. It stores the table in tblsave, applies the W100
    ''' class, and lets the row and cell builders fill it before returning it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltblsave() As HtmlTable
        Dim ctrl As New HtmlTable()
        Me.tblsave = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "W100")
        ctrl.ID = "tblsave"
        Me.__BuildControl__control3(ctrl.Rows)
        Return ctrl
    End Function

    ''' <summary>
    ''' Search receipt box. MaxLength renders a maxlength attribute that the browser enforces. The
    ''' onkeypress attribute returns the result of NumbersOnly, and a false return cancels the
    ''' keystroke.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtsreceiptno() As TextBox
        Dim ctrl As New TextBox()
        Me.txtsreceiptno = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtsreceiptno"
        ctrl.MaxLength = 20
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event)")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:60%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 17%;")
        Dim receiptNo As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Receipt # "))
        receiptNo = Me.__BuildControltxtsreceiptno()
        parser.AddParsedSubObject(receiptNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Search customer box with only a width style. Unlike txtCustomer, it has no red border.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtsCustomer() As TextBox
        Dim ctrl As New TextBox()
        Me.txtsCustomer = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:70%;")
        ctrl.ID = "txtsCustomer"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20%;")
        Dim customer As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       Customer   "))
        customer = Me.__BuildControltxtsCustomer()
        parser.AddParsedSubObject(customer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Patient number search box. As an HtmlInputText, its MaxLength of 10 is rendered as the
    ''' input's maxlength attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtsPatient() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtsPatient = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtsPatient"
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:60%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 14%;")
        Dim patient As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       Patient No   " & vbCrLf & "                            "))
        patient = Me.__BuildControltxtsPatient()
        parser.AddParsedSubObject(patient)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Comparison item for the cash filter. Value is never set, so ListItem.Value falls back to
    ''' Text and the posted value is the symbol itself; for example, choosing &lt; gives
    ''' SelectedValue "&lt;".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As ListItem
        Dim item As New ListItem()
        item.Text = "="
        item.Text = "="
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As ListItem
        Dim item As New ListItem()
        item.Text = "<"
        item.Text = "<"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As ListItem
        Dim item As New ListItem()
        item.Text = ">"
        item.Text = ">"
        Return item
    End Function

    ''' <summary>
    ''' Item order fixes the indexes: "=" at 0, "&lt;" at 1, "&gt;" at 2. Because no item is marked
    ''' selected, the list shows "=" on first render.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control23())
        __ctrl.Add(Me.__BuildControl__control24())
        __ctrl.Add(Me.__BuildControl__control25())
    End Sub

    ''' <summary>
    ''' Operator list placed in the same cell as txtcashamt. It is skinned first and then filled
    ''' with the three items from __BuildControl__control22.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlcash() As DropDownList
        Dim ctrl As New DropDownList()
        Me.ddlcash = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlcash"
        Me.__BuildControl__control22(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Cash amount box, 40 pixels wide and limited to 10 characters in the browser. Each keystroke
    ''' goes through numDotOnly, and a false return drops the key.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtcashamt() As TextBox
        Dim ctrl As New TextBox()
        Me.txtcashamt = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "txtcashamt"
        ctrl.MaxLength = 10
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        ctrl.Width = New Unit(40.0R, UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;text-align:right;")
        Dim cashOperator As DropDownList
        Dim cashAmount As TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      Cash   "))
        cashOperator = Me.__BuildControlddlcash()
        parser.AddParsedSubObject(cashOperator)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        cashAmount = Me.__BuildControltxtcashamt()
        parser.AddParsedSubObject(cashAmount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' From date input. The placeholder only shows the dd/MM/yyyy hint while the field is empty;
    ''' nothing here parses or checks the format.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtFDate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "border-left: 3px solid red; font-size: 12px;width:73px;")
        ' HtmlInputText has no TabIndex property, so the tab order is written as a raw attribute
        ' string.
        CType(ctrl, IAttributeAccessor).SetAttribute("TabIndex", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
        ctrl.ID = "txtFDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%")
        Dim fromDate As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       From Date " & vbCrLf & "                         "))
        fromDate = Me.__BuildControltxtFDate()
        parser.AddParsedSubObject(fromDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' To date input, built the same way as txtFDate. Both have tabindex 1, so the browser orders
    ''' them by their position in the document.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Me.txtTDate = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "border-left: 3px solid red; font-size: 12px;width:73px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("TabIndex", "1")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
        ctrl.ID = "txtTDate"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 14%;text-align:right;")
        Dim toDate As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       To Date" & vbCrLf & "                            "))
        toDate = Me.__BuildControltxtTDate()
        parser.AddParsedSubObject(toDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Counter label for the search row. It matches lblCounter in text and styling but is held in
    ''' its own member, lblsCounter.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblsCounter() As Label
        Dim ctrl As New Label()
        Me.lblsCounter = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblsCounter"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", " cursor: pointer;")
        ctrl.CssClass = "UserName"
        ctrl.Text = "Select Counter"
        Return ctrl
    End Function

    ''' <summary>
    ''' Last cell of the search row, 13% wide. __BuildControl__control17 adds it after the date
    ''' cells.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlTableCell
        Dim ctrl As New HtmlTableCell("td")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 13%")
        Dim counter As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        counter = Me.__BuildControllblsCounter()
        parser.AddParsedSubObject(counter)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

End Class
End Namespace
