Option Strict On
Option Explicit On

Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection
    Implements Global.System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by every instance of the page. It is handed to SetStringResourcePointer in
    ''' FrameworkInitialize, and CreateResourceBasedLiteralControl and WriteUTF8ResourceString then
    ''' read their text spans from it.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Shared across instances and passed to AddWrappedFileDependencies on each FrameworkInitialize
    ''' call.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control172() As Global.System.Web.UI.PostBackTrigger
        ' __BuildControl__control170 registers this in the panel's Triggers. As a PostBackTrigger,
        ' it makes btnRecCancel submit the whole page instead of refreshing the UpdatePanel
        ' asynchronously.
        Dim trigger As New Global.System.Web.UI.PostBackTrigger()
        trigger.ControlID = "btnRecCancel"
        Return trigger
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control173() As Global.System.Web.UI.AsyncPostBackTrigger
        ' This async trigger names ServerClick explicitly, so only that event of btSave refreshes
        ' the panel asynchronously.
        Dim trigger As New Global.System.Web.UI.AsyncPostBackTrigger()
        trigger.ControlID = "btSave"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control174() As Global.System.Web.UI.AsyncPostBackTrigger
        ' Unlike the btSave and btnSubsearch triggers, this one sets no EventName, so it uses the
        ' control's default event.
        Dim trigger As New Global.System.Web.UI.AsyncPostBackTrigger()
        trigger.ControlID = "btnmClear"
        Return trigger
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control175() As Global.System.Web.UI.AsyncPostBackTrigger
        Dim trigger As New Global.System.Web.UI.AsyncPostBackTrigger()
        trigger.ControlID = "btnSubsearch"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control170(ByVal __ctrl As Global.System.Web.UI.UpdatePanelTriggerCollection)
        ' Five triggers are added. The first two, for btnClear and btnRecCancel, force full
        ' postbacks. The last three, for btSave, btnmClear and btnSubsearch, refresh the panel
        ' asynchronously. ControlID strings are resolved at runtime, so each one must match an
        ' existing button ID.
        Dim trigger1 As Global.System.Web.UI.PostBackTrigger = __BuildControl__control171()
        __ctrl.Add(trigger1)
        Dim trigger2 As Global.System.Web.UI.PostBackTrigger = __BuildControl__control172()
        __ctrl.Add(trigger2)
        Dim trigger3 As Global.System.Web.UI.AsyncPostBackTrigger = __BuildControl__control173()
        __ctrl.Add(trigger3)
        Dim trigger4 As Global.System.Web.UI.AsyncPostBackTrigger = __BuildControl__control174()
        __ctrl.Add(trigger4)
        Dim trigger5 As Global.System.Web.UI.AsyncPostBackTrigger = __BuildControl__control175()
        __ctrl.Add(trigger5)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control62() As Global.System.Web.UI.UpdatePanel
        Dim panel As New Global.System.Web.UI.UpdatePanel()
        ' The content is not built here. The panel instantiates the template through
        ' __BuildControl__control63 when it creates its content container, so the grid and toolbar
        ' controls exist only from that point on.
        panel.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control63))
        ' Triggers are filled in after the template is attached and before the panel is returned
        ' to the form builder.
        __BuildControl__control170(panel.Triggers)
        Return panel
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDischargeRequest() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim form As New Global.System.Web.UI.HtmlControls.HtmlForm()
        ' The page field is assigned before any child is added, so it already refers to this form
        ' while the rest of the tree is built.
        DischargeRequest = form
        form.ID = "DischargeRequest"
        Dim scriptManager As Global.System.Web.UI.ScriptManager
        Dim receiptNo, rcslno, mhcode, userShift As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim loadMessage As Global.System.Web.UI.UpdateProgress
        Dim cashDetail As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim updatePanel As Global.System.Web.UI.UpdatePanel
        Dim updateProgress As Global.System.Web.UI.UpdateProgress
        Dim saveTable, searchTable, searchTable1 As Global.System.Web.UI.HtmlControls.HtmlTable
        Dim customerCode, counter, counterCode, validate As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Each AddParsedSubObject call appends one child, so the order of the calls below is the
        ' order in which the form renders its content.
        Dim parser As Global.System.Web.UI.IParserAccessor = form
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        ' The ScriptManager is added first so that it comes ahead of the UpdateProgress and
        ' UpdatePanel controls, which need one on the page before them.
        scriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        ' This static markup comes from a span of the shared string resource instead of an inline
        ' literal.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5242, 380, True))
        updateProgress = __BuildControlUpdateProgess1()
        parser.AddParsedSubObject(updateProgress)
        ' This literal opens a grey div, and the literal after tblsearch closes it, so tblsave and
        ' tblsearch render inside that div.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "         " & vbCrLf & "        <div style=""background-color: #dfdfdf;color:black;padding:6px;"">" & vbCrLf & "            "))
        saveTable = __BuildControltblsave()
        parser.AddParsedSubObject(saveTable)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("  " & vbCrLf & "                              " & vbCrLf & "            "))
        searchTable = __BuildControltblsearch()
        parser.AddParsedSubObject(searchTable)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <div  style=""color:black;padding:6px;margin-top:1px;"" class="""">" & vbCrLf & "            "))
        searchTable1 = __BuildControltblsearch1()
        parser.AddParsedSubObject(searchTable1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        "))
        ' The eight hidden inputs sit directly in the form, outside the UpdatePanel added later.
        ' An asynchronous panel refresh therefore does not re-render them.
        customerCode = __BuildControlhdnCustomerCode()
        parser.AddParsedSubObject(customerCode)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        counter = __BuildControlhdnCounter()
        parser.AddParsedSubObject(counter)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        counterCode = __BuildControlhdnCounterCode()
        parser.AddParsedSubObject(counterCode)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        validate = __BuildControlhdnValidate()
        parser.AddParsedSubObject(validate)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        receiptNo = __BuildControlhdnReceiptNo()
        parser.AddParsedSubObject(receiptNo)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        rcslno = __BuildControlhdnrcslno()
        parser.AddParsedSubObject(rcslno)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        mhcode = __BuildControlhdnmhcode()
        parser.AddParsedSubObject(mhcode)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        userShift = __BuildControlhdnUserShift()
        parser.AddParsedSubObject(userShift)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div class=""Clear"">" & vbCrLf & "        </div>" & vbCrLf & "            " & vbCrLf & "         "))
        loadMessage = __BuildControldivLoadMessage()
        parser.AddParsedSubObject(loadMessage)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "      " & vbCrLf & "        "))
        cashDetail = __BuildControldivcashdetl()
        parser.AddParsedSubObject(cashDetail)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5622, 394, True))
        ' The UpdatePanel is added last, after the cash detail div and a resource-based block.
        updatePanel = __BuildControl__control62()
        parser.AddParsedSubObject(updatePanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "      " & vbCrLf & "    </div>" & vbCrLf & "    <!--SummaryDiv""-->" & vbCrLf & "    "))
        Return form
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As insurance_cashcollection_aspx)
        ' Culture is set before any control is created, so the controls built below see the
        ' request's culture.
        InitializeCulture()
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm = __BuildControlDischargeRequest()
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The form is the page's only parsed child, and that is what lets the render method find
        ' it at Controls(0).
        parser.AddParsedSubObject(form)
        ' Once a render delegate is set, __Render__control1 writes the page's markup instead of
        ' the page rendering its children directly.
        __ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf __Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        ' Resource spans and request values alternate here to write the page head and its script.
        ' Each Request value goes through JavaScriptStringEncode, which escapes quotes,
        ' backslashes and line breaks, before it is placed inside a script string literal.
        Me.WriteUTF8ResourceString(__w, 6016, 4463, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("TDSEdit")))
        Me.WriteUTF8ResourceString(__w, 10479, 1199, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("TDSEdit")))
        Me.WriteUTF8ResourceString(__w, 11678, 7740, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("AllReceipt")))
        Me.WriteUTF8ResourceString(__w, 19418, 26836, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("Pt_No")))
        ' These literals close one quoted script string and open the next, building a query
        ' string. With Pt_No 12 and IpNo 5, the output reads 12' + '&IpNo=' + '5.
        __w.Write("' + '&IpNo=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("IpNo")))
        __w.Write("' + '&DoCode=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("DoCode")))
        __w.Write("' + '&AdmitDate=' + '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
        Me.WriteUTF8ResourceString(__w, 46254, 6586, True)
        ' The Page value is written twice, into two separate places in the script text.
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
        Me.WriteUTF8ResourceString(__w, 52840, 11917, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
        Me.WriteUTF8ResourceString(__w, 64757, 375, True)
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("TDSEdit")))
        Me.WriteUTF8ResourceString(__w, 65132, 13931, True)
        ' The client IDs of btnmClear and btnClearDummy are written into jQuery selectors, so the
        ' script follows whatever IDs the framework assigns to those controls.
        __w.Write(btnmClear.ClientID)
        __w.Write("').trigger(""click"");" & vbCrLf & "                    event.preventDefault();" & vbCrLf & "                }" & vbCrLf & "                else if ($('#btnmClear').is("":hidden""))" & vbCrLf & "                {" & vbCrLf & "                    $('#")
        __w.Write(btnClearDummy.ClientID)
        Me.WriteUTF8ResourceString(__w, 79063, 12630, True)
        ' The form is rendered only here, after all the script and markup above, and the closing
        ' body and html tags follow it.
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' The base call runs first. The string resource pointer must be set before the tree is
        ' built, because the resource-based literals read from it while they are constructed.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        ' File dependencies are registered after the control tree exists and before request
        ' validation is enabled.
        AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput switches on request validation for the request collections. It takes
        ' effect when they are read, which includes the Request lookups in the render method.
        Request.ValidateInput()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1073404879
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        ' Delegates the whole request to the base page, which runs the page lifecycle that ends in
        ' FrameworkInitialize and rendering.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
