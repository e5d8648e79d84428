' Builds the receipt grid and the bottom toolbar of the cash collection page as a control tree.
' Each builder creates one control, stores it in its page field, sets its attributes and returns
' it to the builder that nests it. The column-collection builder adds thirty-four fields in a
' fixed order, and that order fixes every column index. The grid goes inside the grdData div,
' which sits with four hidden inputs in divsearch, and the buttons go into spanhome and
' spansearch. The body builder places the no-content div, divsearch and a fixed toolbar div
' holding both spans into a container supplied by the caller, with literal markup between them.
Imports System.Data.SqlClient
Imports System.Web.Configuration
Imports System.Data.SqlTypes
Imports System.Web.Script.Serialization
Imports ClosedXML.Excel
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Header-cell style for the BP_CODE column; it receives the field's existing HeaderStyle
    ''' object and changes it in place, so nothing is returned.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control147(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' Item-cell style for BP_CODE. Header and item cells both get the class, so the header and the
    ''' data cells of the column are styled alike; FooterStyle is left untouched.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control148(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' Builds the BP_CODE column, the 27th field added (index 26). DataField must name a column of
    ''' whatever the grid is bound to, or data binding throws. Hiding is left to a CSS class rather
    ''' than Visible = False, so the cells still render their values into the page HTML.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control146() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "BP_CODE"
        __ctrl.HeaderText = "BP_CODE"
        ' The helpers are handed the field's own style objects, so they change those objects
        ' rather than replace them.
        Me.__BuildControl__control147(__ctrl.HeaderStyle)
        Me.__BuildControl__control148(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control150(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control151(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' RCC_SLNO column, the 28th field, at index 27 in grdReceipt.Columns and in each row's Cells;
    ''' code that reads it by position depends on the Add order in the column-collection builder.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "RCC_SLNO"
        __ctrl.HeaderText = "RCC_SLNO"
        Me.__BuildControl__control150(__ctrl.HeaderStyle)
        Me.__BuildControl__control151(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control153(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control154(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' RCC_BANK column at index 28, with the same class on header and item cells as BP_CODE.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control152() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "RCC_BANK"
        __ctrl.HeaderText = "RCC_BANK"
        Me.__BuildControl__control153(__ctrl.HeaderStyle)
        Me.__BuildControl__control154(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control156(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control157(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' RCC_PTNO column at index 29.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control155() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "RCC_PTNO"
        __ctrl.HeaderText = "RCC_PTNO"
        Me.__BuildControl__control156(__ctrl.HeaderStyle)
        Me.__BuildControl__control157(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control159(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control160(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' PATIENTADVANCE column at index 30. No DataFormatString is set and HtmlEncode keeps its
    ''' default, so the value renders in its default string form, HTML-encoded.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control158() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "PATIENTADVANCE"
        __ctrl.HeaderText = "PATIENTADVANCE"
        Me.__BuildControl__control159(__ctrl.HeaderStyle)
        Me.__BuildControl__control160(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control162(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control163(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' RCC_REMARKS column at index 31. Because HtmlEncode keeps its default, remark text that
    ''' contains markup characters is shown encoded in the cell, not interpreted as markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control161() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "RCC_REMARKS"
        __ctrl.HeaderText = "RCC_REMARKS"
        Me.__BuildControl__control162(__ctrl.HeaderStyle)
        Me.__BuildControl__control163(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control165(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control166(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' RFC_USER column at index 32. Its DataField prefix differs from the RCC_ fields, and it must
    ''' match the bound data's column name exactly as written.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control164() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "RFC_USER"
        __ctrl.HeaderText = "RFC_USER"
        Me.__BuildControl__control165(__ctrl.HeaderStyle)
        Me.__BuildControl__control166(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control168(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control169(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "grdfielddisplaynone"
    End Sub

    ''' <summary>
    ''' FILEATTACH, the last field, at index 33. Adding a column after it leaves indices 26 to 33
    ''' unchanged, while inserting one earlier shifts them all.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control167() As BoundField
        Dim __ctrl As New BoundField()
        __ctrl.DataField = "FILEATTACH"
        __ctrl.HeaderText = "FILEATTACH"
        Me.__BuildControl__control168(__ctrl.HeaderStyle)
        Me.__BuildControl__control169(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the grid's Columns collection. Each builder returns a new field and Add appends it, so
    ''' the call order is the column order: field1 is index 0 and field34 is index 33. Three entries
    ''' are TemplateFields, at indices 3, 14 and 17. Their cells have an empty Text property, so
    ''' values there must be read from the cells' child controls, not from Cells(i).Text. The last
    ''' eight fields (indices 26 to 33) are the columns built above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control67(ByVal __ctrl As DataControlFieldCollection)
        Dim field1 As BoundField = Me.__BuildControl__control68()
        __ctrl.Add(field1)
        Dim field2 As BoundField = Me.__BuildControl__control71()
        __ctrl.Add(field2)
        Dim field3 As BoundField = Me.__BuildControl__control74()
        __ctrl.Add(field3)
        Dim field4 As TemplateField = Me.__BuildControl__control77()
        __ctrl.Add(field4)
        Dim field5 As BoundField = Me.__BuildControl__control80()
        __ctrl.Add(field5)
        Dim field6 As BoundField = Me.__BuildControl__control83()
        __ctrl.Add(field6)
        Dim field7 As BoundField = Me.__BuildControl__control86()
        __ctrl.Add(field7)
        Dim field8 As BoundField = Me.__BuildControl__control89()
        __ctrl.Add(field8)
        Dim field9 As BoundField = Me.__BuildControl__control92()
        __ctrl.Add(field9)
        Dim field10 As BoundField = Me.__BuildControl__control95()
        __ctrl.Add(field10)
        Dim field11 As BoundField = Me.__BuildControl__control98()
        __ctrl.Add(field11)
        Dim field12 As BoundField = Me.__BuildControl__control101()
        __ctrl.Add(field12)
        Dim field13 As BoundField = Me.__BuildControl__control104()
        __ctrl.Add(field13)
        Dim field14 As BoundField = Me.__BuildControl__control107()
        __ctrl.Add(field14)
        Dim field15 As TemplateField = Me.__BuildControl__control110()
        __ctrl.Add(field15)
        Dim field16 As BoundField = Me.__BuildControl__control113()
        __ctrl.Add(field16)
        Dim field17 As BoundField = Me.__BuildControl__control116()
        __ctrl.Add(field17)
        Dim field18 As TemplateField = Me.__BuildControl__control119()
        __ctrl.Add(field18)
        Dim field19 As BoundField = Me.__BuildControl__control122()
        __ctrl.Add(field19)
        Dim field20 As BoundField = Me.__BuildControl__control125()
        __ctrl.Add(field20)
        Dim field21 As BoundField = Me.__BuildControl__control128()
        __ctrl.Add(field21)
        Dim field22 As BoundField = Me.__BuildControl__control131()
        __ctrl.Add(field22)
        Dim field23 As BoundField = Me.__BuildControl__control134()
        __ctrl.Add(field23)
        Dim field24 As BoundField = Me.__BuildControl__control137()
        __ctrl.Add(field24)
        Dim field25 As BoundField = Me.__BuildControl__control140()
        __ctrl.Add(field25)
        Dim field26 As BoundField = Me.__BuildControl__control143()
        __ctrl.Add(field26)
        Dim field27 As BoundField = Me.__BuildControl__control146()
        __ctrl.Add(field27)
        Dim field28 As BoundField = Me.__BuildControl__control149()
        __ctrl.Add(field28)
        Dim field29 As BoundField = Me.__BuildControl__control152()
        __ctrl.Add(field29)
        Dim field30 As BoundField = Me.__BuildControl__control155()
        __ctrl.Add(field30)
        Dim field31 As BoundField = Me.__BuildControl__control158()
        __ctrl.Add(field31)
        Dim field32 As BoundField = Me.__BuildControl__control161()
        __ctrl.Add(field32)
        Dim field33 As BoundField = Me.__BuildControl__control164()
        __ctrl.Add(field33)
        Dim field34 As BoundField = Me.__BuildControl__control167()
        __ctrl.Add(field34)
    End Sub

    ''' <summary>
    ''' Creates grdReceipt and assigns the page field first, so page code and the nested builders
    ''' refer to the same instance, then configures it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlgrdReceipt() As GridView
        Dim __ctrl As New GridView()
        Me.grdReceipt = __ctrl
        ' Applies the page's stylesheet theme skin before the explicit settings below, so each
        ' property set after this call overrides the skin's value for it.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "grdReceipt"
        ' With automatic columns off, only the fields added by the column-collection builder
        ' appear; turning it on would also render a column for every field of the data source.
        __ctrl.AutoGenerateColumns = False
        __ctrl.BorderStyle = BorderStyle.None
        __ctrl.CellPadding = 0
        __ctrl.CssClass = "CommonTable dataTable"
        __ctrl.GridLines = GridLines.None
        ' The quoted style keeps a line break and indentation inside it; CSS treats them as
        ' whitespace, so all three declarations still apply.
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "border-collapse: inherit;outline:none;" & vbCrLf & "                                              max-width: 100%;")
        ' Tab index 10 puts the grid ahead of the toolbar buttons, which use tabindex values 22 to
        ' 27.
        __ctrl.TabIndex = CShort(10)
        Me.__BuildControl__control64(__ctrl.RowStyle)
        Me.__BuildControl__control65(__ctrl.AlternatingRowStyle)
        Me.__BuildControl__control66(__ctrl.PagerSettings)
        ' Columns are added last, after the row, alternating-row and pager settings have been
        ' applied to the objects the grid already owns.
        Me.__BuildControl__control67(__ctrl.Columns)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Wraps the grid in a div 350 pixels high. Children render in the order they are added: a
    ''' literal from the resource block, the grid, then a text literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlgrdData() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.grdData = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "  LGBorder")
        __ctrl.ID = "grdData"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 350px;" & vbCrLf & "                         ")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        ' Static markup taken from the page's resource block, placed before the grid.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4245, 369, True))
        Dim grid As GridView = Me.__BuildControlgrdReceipt()
        __parser.AddParsedSubObject(grid)
        ' grdData renders its own end tag, so the closing div in this text closes an element
        ' opened by markup added before the grid in this container.
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                              " & vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds divsearch, which its inline style hides at first render; it holds four hidden inputs
    ''' followed by the grid container.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivsearch() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.divsearch = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: auto; display: none;")
        __ctrl.ID = "divsearch"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        ' The hidden inputs are added before the grid container, so they come first in the
        ' rendered form. Their values still post with the form even though the div is not
        ' displayed.
        Dim hidden1 As HtmlInputHidden = Me.__BuildControlhfDecimalCount()
        __parser.AddParsedSubObject(hidden1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Dim hidden2 As HtmlInputHidden = Me.__BuildControlhdnprint()
        __parser.AddParsedSubObject(hidden2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
        Dim hidden3 As HtmlInputHidden = Me.__BuildControlhfdecimalVal()
        __parser.AddParsedSubObject(hidden3)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim hidden4 As HtmlInputHidden = Me.__BuildControlhdnrno()
        __parser.AddParsedSubObject(hidden4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Dim gridDiv As HtmlGenericControl = Me.__BuildControlgrdData()
        __parser.AddParsedSubObject(gridDiv)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Attachment button rendered as a button element with an image inside, hidden at first. The
    ''' image path is relative to the page's URL, so moving the page to another folder depth breaks
    ''' the image.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnAttachment() As HtmlButton
        Dim __ctrl As New HtmlButton()
        Me.btnAttachment = __ctrl
        __ctrl.ID = "btnAttachment"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("value", "Attachment")
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Attachment")
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px !important; width: 30px !important;display:none;")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl("<img src=""../img/Attach.png"" alt="""" style=""margin-left:2px;"" />"))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Refund print button, hidden at first. The HtmlInputButtons here are type=button, so clicking
    ''' one does not submit the form by itself; any action needs client script or another trigger.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRefundPrint() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnRefundPrint = __ctrl
        __ctrl.Name = "btnRefundPrint"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("AccessKey", "S")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btnRefundPrint"
        __ctrl.Value = "Print Refund"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px;display:none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "26")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Save button, visible at first render; its label advertises Alt+S, matching its AccessKey
    ''' attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtSave() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btSave = __ctrl
        __ctrl.Name = "btSave"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("AccessKey", "S")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btSave"
        __ctrl.Value = "Save [Alt+S]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "22")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Clear button for the main form, visible at first, with access key C.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnmClear() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnmClear = __ctrl
        __ctrl.Name = "btnmClear"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("AccessKey", "C")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btnmClear"
        __ctrl.Value = "Clear [Alt+C]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px; top: 0px; left: 1px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "25")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Search button, hidden at first, with tabindex 27, the highest on the toolbar.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSubsearch() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnSubsearch = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "btnSubsearch"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;display:none;")
        __ctrl.Value = "Search [Alt+R]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "27")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Second clear button, hidden at first. The postback trigger at the end of this class refers
    ''' to its ID btnClear, not to its Name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClear() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnClear = __ctrl
        __ctrl.Name = "ClearButton"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btnClear"
        __ctrl.Value = "Clear [Alt+C]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;margin-right:16px;display:none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "23")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Hidden at first; the title attribute shows Receipt Cancel as a tooltip while the visible
    ''' label reads Delete [Alt+L].
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRecCancel() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnRecCancel = __ctrl
        __ctrl.Name = "btnRecCancel"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Receipt Cancel")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btnRecCancel"
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "L")
        __ctrl.Value = "Delete [Alt+L]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px;display:none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "23")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Print button, hidden at first, with access key P.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnPrint() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnPrint = __ctrl
        __ctrl.Name = "btnPrint"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("AccessKey", "P")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        __ctrl.ID = "btnPrint"
        __ctrl.Value = "Print [Alt+P]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px;display:none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "24")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Unlike the toolbar's input buttons, this is a server Button. By default it renders as a
    ''' submit input and posts the form back when activated; its text is empty and its style hides
    ''' it. ApplyStyleSheetSkin runs first, so the settings below override any skin.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnsavenew() As Button
        Dim __ctrl As New Button()
        Me.btnsavenew = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "Print")
        __ctrl.CssClass = "NewButton"
        __ctrl.Text = ""
        __ctrl.ID = "btnsavenew"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", " height: 30px; width: 100px; top: 0px; left: 1px; display: none")
        __ctrl.TabIndex = CShort(25)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds spanhome, the main toolbar group. Children are added in render order: attachment, a
    ''' literal from the resource block, refund print, save, clear, search, second clear, delete,
    ''' print and the server button. Reordering these calls changes their place on screen, but tab
    ''' order follows the tabindex values first.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlspanhome() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("span")
        Me.spanhome = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: normal;")
        __ctrl.ID = "spanhome"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                           "))
        Dim attachButton As HtmlButton = Me.__BuildControlbtnAttachment()
        __parser.AddParsedSubObject(attachButton)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4614, 309, True))
        Dim refundPrintButton As HtmlInputButton = Me.__BuildControlbtnRefundPrint()
        __parser.AddParsedSubObject(refundPrintButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                            "))
        Dim saveButton As HtmlInputButton = Me.__BuildControlbtSave()
        __parser.AddParsedSubObject(saveButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                          "))
        Dim mClearButton As HtmlInputButton = Me.__BuildControlbtnmClear()
        __parser.AddParsedSubObject(mClearButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         " & vbCrLf & "                            "))
        Dim subsearchButton As HtmlInputButton = Me.__BuildControlbtnSubsearch()
        __parser.AddParsedSubObject(subsearchButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
        Dim clearButton As HtmlInputButton = Me.__BuildControlbtnClear()
        __parser.AddParsedSubObject(clearButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                          "))
        Dim recCancelButton As HtmlInputButton = Me.__BuildControlbtnRecCancel()
        __parser.AddParsedSubObject(recCancelButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
        Dim printButton As HtmlInputButton = Me.__BuildControlbtnPrint()
        __parser.AddParsedSubObject(printButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
        Dim saveNewButton As Button = Me.__BuildControlbtnsavenew()
        __parser.AddParsedSubObject(saveNewButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Close button, the only child of spansearch, with tabindex 22 and access key O.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClose() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnClose = __ctrl
        __ctrl.Name = "CloseButton"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "O")
        __ctrl.ID = "btnClose"
        __ctrl.Value = "Close[Alt+O]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "22")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds spansearch, hidden at first and holding only the Close button; it sits next to
    ''' spanhome inside the same toolbar div.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlspansearch() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("span")
        Me.spansearch = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        __ctrl.ID = "spansearch"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                      " & vbCrLf & "                        " & vbCrLf & "                        "))
        Dim closeButton As HtmlInputButton = Me.__BuildControlbtnClose()
        __parser.AddParsedSubObject(closeButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                     " & vbCrLf & "                    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the container the caller passes in, in render order: the no-content div, divsearch,
    ''' then the toolbar. Nothing is returned; the controls become children of the passed control.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control63(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Dim noContentDiv As HtmlGenericControl = Me.__BuildControlDivNoContent()
        __parser.AddParsedSubObject(noContentDiv)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Dim searchDiv As HtmlGenericControl = Me.__BuildControldivsearch()
        __parser.AddParsedSubObject(searchDiv)
        ' This literal holds the opening tag of a fixed toolbar pinned to the bottom of the
        ' window, 99% wide with right-aligned contents, and the two spans added next render inside
        ' it. The closing tag is not part of this string.
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""ToolDiv"" style=""position: fixed; bottom: -4px; left: 0px; width: 99%;text-align:right;background-color:#dedddd;" & vbCrLf & "                    padding: 10px;"">" & vbCrLf & "                  " & vbCrLf & "                    "))
        Dim homeSpan As HtmlGenericControl = Me.__BuildControlspanhome()
        __parser.AddParsedSubObject(homeSpan)
        Dim searchSpan As HtmlGenericControl = Me.__BuildControlspansearch()
        __parser.AddParsedSubObject(searchSpan)
        ' Trailing static markup from the page's resource block, added after both spans.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4923, 319, True))
    End Sub

    ''' <summary>
    ''' Update panel trigger. Its ControlID must equal the ID of the second clear button, btnClear;
    ''' renaming that ID without updating this string leaves the trigger unable to find its control.
    ''' A PostBackTrigger makes that control cause a full page postback rather than a partial one.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control171() As PostBackTrigger
        Dim __ctrl As New PostBackTrigger()
        __ctrl.ControlID = "btnClear"
        Return __ctrl
    End Function

End Class
End Namespace
