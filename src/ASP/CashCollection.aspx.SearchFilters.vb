Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Fills the single row of the hidden search table with seven cells from
    ''' __BuildControl__control18, 19, 20, 21, 26, 27 and 28. The Add order sets the columns:
    ''' receipt, customer, patient, cash, from date, to date, counter.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal cells As HtmlTableCellCollection)
        Dim cell1 As HtmlTableCell = __BuildControl__control18()
        cells.Add(cell1)
        Dim cell2 As HtmlTableCell = __BuildControl__control19()
        cells.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control20()
        cells.Add(cell3)
        Dim cell4 As HtmlTableCell = __BuildControl__control21()
        cells.Add(cell4)
        Dim cell5 As HtmlTableCell = __BuildControl__control26()
        cells.Add(cell5)
        Dim cell6 As HtmlTableCell = __BuildControl__control27()
        cells.Add(cell6)
        Dim cell7 As HtmlTableCell = __BuildControl__control28()
        cells.Add(cell7)
    End Sub

    ''' <summary>
    ''' Creates the search row and lets __BuildControl__control17 fill its cells in place before
    ''' returning it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlTableRow
        Dim result As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control17(row.Cells)
        result = row
        Return result
    End Function

    ''' <summary>
    ''' The search table gets exactly one row, added here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal rows As HtmlTableRowCollection)
        Dim row As HtmlTableRow = __BuildControl__control16()
        rows.Add(row)
    End Sub

    ''' <summary>
    ''' Builds the search filter table, stores it in tblsearch, and gives it the same W100 class as
    ''' the save table before its row is added.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltblsearch() As HtmlTable
        Dim result As HtmlTable
        Dim table As New HtmlTable()
        tblsearch = table
        DirectCast(table, IAttributeAccessor).SetAttribute("class", "W100")
        table.ID = "tblsearch"
        ' display:none hides the table in the browser but still renders its HTML, unlike Visible
        ' False, which leaves it out. A style change in the browser can therefore show the filters
        ' without a postback.
        DirectCast(table, IAttributeAccessor).SetAttribute("style", "display: none; ")
        __BuildControl__control15(table.Rows)
        result = table
        Return result
    End Function

    ''' <summary>
    ''' Text-only label cell. This and the later label cells use width 8%, with the caption held in
    ''' one LiteralControl.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Cheque Date" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Cheque date box. UnitType.Percentage makes 90.0 render as 90% of the containing cell rather
    ''' than a pixel size.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtchqDate() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtchqDate = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "txtchqDate"
        box.Width = New Unit(90.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' Wraps txtchqDate in a cell with whitespace literals before and after it, the same three-step
    ''' pattern every input cell here follows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtchqDate()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the cheque number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Cheque #" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Cheque number box, limited by MaxLength to 15 characters in the browser and sized at 90% of
    ''' its cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtchqno() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtchqno = box
        box.ApplyStyleSheetSkin(Me)
        DirectCast(box, IAttributeAccessor).SetAttribute("Style", " ")
        box.ID = "txtchqno"
        box.MaxLength = 15
        box.Width = New Unit(90.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' Cell for the cheque number, 10% wide, wider than the 8% label cells around it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 10%")
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtchqno()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the cheque amount filter, which follows in __BuildControl__control37.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Cheque" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Same "=", "&lt;", "&gt;" set as the cash filter, but as new ListItem objects for ddlchq.
    ''' Each list owns its items, so changing Selected on one list leaves the others unchanged.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = "="
        item.Text = "="
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = "<"
        item.Text = "<"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = ">"
        item.Text = ">"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' The order gives "=" index 0, "&lt;" index 1 and "&gt;" index 2. Value falls back to Text, so
    ''' SelectedValue is the symbol itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control38(ByVal items As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control39()
        items.Add(item1)
        Dim item2 As ListItem = __BuildControl__control40()
        items.Add(item2)
        Dim item3 As ListItem = __BuildControl__control41()
        items.Add(item3)
    End Sub

    ''' <summary>
    ''' Cheque operator dropdown. It is skinned first and then filled through
    ''' __BuildControl__control38.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlchq() As DropDownList
        Dim result As DropDownList
        Dim list As New DropDownList()
        ddlchq = list
        list.ApplyStyleSheetSkin(Me)
        list.ID = "ddlchq"
        __BuildControl__control38(list.Items)
        result = list
        Return result
    End Function

    ''' <summary>
    ''' Cheque amount box, 50% wide and limited to 10 characters. Like txtcashamt, its keystrokes go
    ''' through numDotOnly, and a false return drops the key.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtchqamt() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtchqamt = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "txtchqamt"
        box.MaxLength = 10
        DirectCast(box, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        box.Width = New Unit(50.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' One cell holds both the operator list and the amount box, in that order, so they render side
    ''' by side.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 10%")
        Dim list As DropDownList
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        list = __BuildControlddlchq()
        parser.AddParsedSubObject(list)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtchqamt()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the refund date.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Refund Date" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Refund date box at 90% width, with a 12px font set through the raw Style attribute. 1S is a
    ''' Short literal, matching the Short type of TabIndex.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtrfndDate() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtrfndDate = box
        box.ApplyStyleSheetSkin(Me)
        DirectCast(box, IAttributeAccessor).SetAttribute("Style", "font-size: 12px;")
        box.ID = "txtrfndDate"
        box.Width = New Unit(90.0R, UnitType.Percentage)
        box.TabIndex = 1S
        result = box
        Return result
    End Function

    ''' <summary>
    ''' Wraps txtrfndDate in an 8% cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtrfndDate()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Checkbox whose ID is referenced by the label literal in __BuildControl__control44, so
    ''' clicking that text toggles it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAllReceipt() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim check As New HtmlInputCheckBox()
        chkAllReceipt = check
        DirectCast(check, IAttributeAccessor).SetAttribute("type", "checkbox")
        check.ID = "chkAllReceipt"
        result = check
        Return result
    End Function

    ''' <summary>
    ''' Last cell of the cheque and refund row, holding the all-counters checkbox and its label.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        ' The cell spans two columns, so the nine cells of this row fill ten column slots: eight
        ' single cells plus this one counted twice.
        cell.ColSpan = 2
        Dim check As HtmlInputCheckBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
        check = __BuildControlchkAllReceipt()
        parser.AddParsedSubObject(check)
        ' The for value is a fixed string and does not follow any later change to the checkbox ID.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label for=""chkAllReceipt"">Receipt from all counters</label>" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Adds the row's nine cells in order: cheque date label and box, cheque number label and box,
    ''' cheque label and operator-plus-amount cell, refund date label and box, then the checkbox
    ''' cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control31(ByVal cells As HtmlTableCellCollection)
        Dim cell1 As HtmlTableCell = __BuildControl__control32()
        cells.Add(cell1)
        Dim cell2 As HtmlTableCell = __BuildControl__control33()
        cells.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control34()
        cells.Add(cell3)
        Dim cell4 As HtmlTableCell = __BuildControl__control35()
        cells.Add(cell4)
        Dim cell5 As HtmlTableCell = __BuildControl__control36()
        cells.Add(cell5)
        Dim cell6 As HtmlTableCell = __BuildControl__control37()
        cells.Add(cell6)
        Dim cell7 As HtmlTableCell = __BuildControl__control42()
        cells.Add(cell7)
        Dim cell8 As HtmlTableCell = __BuildControl__control43()
        cells.Add(cell8)
        Dim cell9 As HtmlTableCell = __BuildControl__control44()
        cells.Add(cell9)
    End Sub

    ''' <summary>
    ''' Creates the cheque and refund row and fills its cells in place through
    ''' __BuildControl__control31 before returning it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlTableRow
        Dim result As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControl__control31(row.Cells)
        result = row
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the bank transaction date.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Bank Trans Date" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Bank transaction date box at 90% width, limited to 10 typed characters. Unlike txtFDate, it
    ''' has no placeholder and no tab index.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBanktransDate() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtBanktransDate = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "txtBanktransDate"
        box.MaxLength = 10
        box.Width = New Unit(90.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' Wraps txtBanktransDate in an 8% cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtBanktransDate()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the reference number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Reference #" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Reference number box, limited to 10 characters and 90% wide.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtrefrno() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtrefrno = box
        box.ApplyStyleSheetSkin(Me)
        DirectCast(box, IAttributeAccessor).SetAttribute("Style", "")
        box.MaxLength = 10
        box.ID = "txtrefrno"
        box.Width = New Unit(90.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' Wraps txtrefrno in an 8% cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtrefrno()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the bank transaction amount filter.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Bank Trans." & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Third copy of the "=", "&lt;", "&gt;" set, this one for ddlbankamt. Value again falls back
    ''' to Text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = "="
        item.Text = "="
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control55() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = "<"
        item.Text = "<"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control56() As ListItem
        Dim result As ListItem
        Dim item As New ListItem()
        item.Text = ">"
        item.Text = ">"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Adds the three items so "=" sits at index 0 and shows first by default.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control53(ByVal items As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control54()
        items.Add(item1)
        Dim item2 As ListItem = __BuildControl__control55()
        items.Add(item2)
        Dim item3 As ListItem = __BuildControl__control56()
        items.Add(item3)
    End Sub

    ''' <summary>
    ''' Bank amount operator dropdown, filled through __BuildControl__control53 after skinning.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlbankamt() As DropDownList
        Dim result As DropDownList
        Dim list As New DropDownList()
        ddlbankamt = list
        list.ApplyStyleSheetSkin(Me)
        list.ID = "ddlbankamt"
        __BuildControl__control53(list.Items)
        result = list
        Return result
    End Function

    ''' <summary>
    ''' Bank amount box, 50% wide and limited to 10 characters. It has no onkeypress handler, so
    ''' unlike txtcashamt and txtchqamt, every key reaches it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtbankamt() As TextBox
        Dim result As TextBox
        Dim box As New TextBox()
        txtbankamt = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "txtbankamt"
        box.MaxLength = 10
        box.Width = New Unit(50.0R, UnitType.Percentage)
        result = box
        Return result
    End Function

    ''' <summary>
    ''' The operator list and the amount box share this 10% cell, in that order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control52() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 10%")
        Dim list As DropDownList
        Dim box As TextBox
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        list = __BuildControlddlbankamt()
        parser.AddParsedSubObject(list)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        box = __BuildControltxtbankamt()
        parser.AddParsedSubObject(box)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Label cell for the depositing bank list.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control57() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Depositing Bank" & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Built with an empty Items collection at 96% width; no options are added in this method.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlDepbank() As DropDownList
        Dim result As DropDownList
        Dim list As New DropDownList()
        ddlDepbank = list
        list.ApplyStyleSheetSkin(Me)
        list.ID = "ddlDepbank"
        list.Width = New Unit(96.0R, UnitType.Percentage)
        result = list
        Return result
    End Function

    ''' <summary>
    ''' Wraps ddlDepbank in an 8% cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control58() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%")
        Dim list As DropDownList
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        list = __BuildControlddlDepbank()
        parser.AddParsedSubObject(list)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Search button. Its type is button, so a click does not submit the form by itself, and
    ''' accesskey R gives the keyboard shortcut named in its caption.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBtnSubSearchDumy() As HtmlInputButton
        Dim result As HtmlInputButton
        Dim button As New HtmlInputButton()
        BtnSubSearchDumy = button
        button.Name = "Subsearch"
        DirectCast(button, IAttributeAccessor).SetAttribute("type", "button")
        DirectCast(button, IAttributeAccessor).SetAttribute("accesskey", "R")
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.ID = "BtnSubSearchDumy"
        button.Value = "Search[Alt+R]"
        DirectCast(button, IAttributeAccessor).SetAttribute("style", " height: 30px; width: 100px ;")
        ' tabindex 22 places it after fields with lower indexes, such as the date inputs at 1.
        DirectCast(button, IAttributeAccessor).SetAttribute("tabindex", "22")
        result = button
        Return result
    End Function

    ''' <summary>
    ''' Right-aligned cell holding the search button between whitespace literals.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control59() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        DirectCast(cell, IAttributeAccessor).SetAttribute("style", "width: 8%;text-align:right;")
        Dim button As HtmlInputButton
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                       "))
        button = __BuildControlBtnSubSearchDumy()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                          " & vbCrLf & "                    "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Clear button. Disabled renders the disabled attribute, so the browser ignores clicks and its
    ''' access key C while that attribute stays on the element.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClearDummy() As HtmlInputButton
        Dim result As HtmlInputButton
        Dim button As New HtmlInputButton()
        btnClearDummy = button
        button.Name = "ClearButton"
        DirectCast(button, IAttributeAccessor).SetAttribute("type", "button")
        button.Disabled = True
        DirectCast(button, IAttributeAccessor).SetAttribute("accesskey", "C")
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        button.ID = "btnClearDummy"
        button.Value = "Clear[Alt+C]"
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;margin-right:16px;")
        ' tabindex 23, one more than the search button's 22, so when both are enabled it is
        ' reached right after the search button.
        DirectCast(button, IAttributeAccessor).SetAttribute("tabindex", "23")
        result = button
        Return result
    End Function
End Class
End Namespace
