Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class insurance_cashcollection_aspx
    Inherits Global.NS_CashCollection

    ''' <summary>
    ''' Builds a BoundField column that shows the Slno field under the header "Sl#". Each call
    ''' creates a new field, sets its data field and header, and then passes the field's own
    ''' HeaderStyle and ItemStyle objects to the two style helpers. TableItemStyle is a reference
    ''' type, so the helpers change this field's styles in place and nothing has to be copied back
    ''' before the field is returned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control68() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ' DataField must match a column name in the bound data source exactly. No DataFormatString
        ' is set, so each cell shows the value's default string form.
        ctrl.DataField = "Slno"
        ctrl.HeaderText = "Sl#"

        ' Header and item styling go through separate helpers even when they set the same class,
        ' so header cells and body cells can be restyled independently.
        Me.__BuildControl__control69(ctrl.HeaderStyle)

        Me.__BuildControl__control70(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Sets the header cell class for the receipt number column. The builder below calls it with
    ''' that field's HeaderStyle.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control72(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Sets the body cell class for the receipt number column. It receives the field's ItemStyle
    ''' rather than its HeaderStyle.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control73(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Builds the receipt number column bound to RC_NO. It follows the same steps as the Slno
    ''' column: create the field, set its data field and header, then style the header and items
    ''' through the two helpers above.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control71() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RC_NO"
        ctrl.HeaderText = "Receipt #"

        Me.__BuildControl__control72(ctrl.HeaderStyle)

        Me.__BuildControl__control73(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the receipt date column, applied by __BuildControl__control74.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control75(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Body cell class for the receipt date column, applied to the ItemStyle of the same field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control76(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Builds the receipt date column bound to RCD_DATE. No format string is set, so a date value
    ''' is shown in its default culture-dependent form rather than a fixed pattern. Adding a
    ''' DataFormatString here would change what every row displays.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control74() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCD_DATE"
        ctrl.HeaderText = "Receipt Date"

        Me.__BuildControl__control75(ctrl.HeaderStyle)

        Me.__BuildControl__control76(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the label that shows the customer name in one row of the Customer template column. A
    ''' new label is made each time the template is instantiated for a row. It is tied to this page
    ''' as its template control, given the page's stylesheet skin, and wired to the binding handler
    ''' below, which fills it only when the row is data-bound.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control79() As System.Web.UI.WebControls.Label
        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label()
        ctrl.TemplateControl = Me
        ' The skin is applied before CssClass is assigned, so the explicit class set below
        ' overrides any class the skin supplies.
        ctrl.ApplyStyleSheetSkin(Me)
        ' __ExtractValues__control78 looks up this ID with FindControl. Renaming it here without
        ' changing that lookup leaves the extracted dictionary empty.
        ctrl.ID = "lblCusName"
        ctrl.CssClass = "textStyle leftAlign"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control79

        Return ctrl
    End Function

    ''' <summary>
    ''' Handles DataBinding for the customer label. Eval reads CUC_NAME from the data item of the
    ''' row being bound, and the value is converted to a string with the current culture. The same
    ''' string is written to both Text and ToolTip, so the name can also be read on hover when the
    ''' cell is too narrow.
    ''' </summary>
    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim targetContainer As System.Web.UI.IDataItemContainer
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        targetContainer = CType(target.BindingContainer, System.Web.UI.IDataItemContainer)
        ' Each assignment has its own check. When GetDataItem returns Nothing, neither assignment
        ' runs and the label keeps the Text and ToolTip it already had.
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.Text = Convert.ToString(Eval("CUC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
        End If
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.ToolTip = Convert.ToString(Eval("CUC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
        End If
    End Sub

    ''' <summary>
    ''' Fills one row's template container in a fixed order: a whitespace literal, the customer
    ''' label, then another whitespace literal. The label therefore renders between them. This is
    ''' the build half of the template set up in __BuildControl__control77, and it runs once for
    ''' each row the grid instantiates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control78(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' The literal holds a carriage return, a line feed and spaces, and they are rendered
        ' verbatim around the label inside the cell.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                 "))

        Dim __ctrl1 As System.Web.UI.WebControls.Label
        __ctrl1 = Me.__BuildControl__control79()
        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                               "))

    End Sub

    ''' <summary>
    ''' Extract half of the Customer template. Given a row's container, it finds lblCusName and
    ''' returns an ordered dictionary keyed by CUC_NAME. If the label is not found, both checks fail
    ''' and an empty dictionary is returned instead of an entry holding Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Function __ExtractValues__control78(ByVal __container As System.Web.UI.Control) As System.Collections.Specialized.IOrderedDictionary

        Dim lbl As System.Web.UI.WebControls.Label = CType(__container.FindControl("lblCusName"), System.Web.UI.WebControls.Label)

        Dim __values As New System.Collections.Specialized.OrderedDictionary()
        If (Not (lbl) Is Nothing) Then
            __values("CUC_NAME") = lbl.Text
        End If
        ' This write uses the same key as the one above, so it replaces it. The returned CUC_NAME
        ' is the label's ToolTip, which the binding handler set to the same string as Text.
        If (Not (lbl) Is Nothing) Then
            __values("CUC_NAME") = lbl.ToolTip
        End If
        Return __values

    End Function

    ''' <summary>
    ''' Builds the Customer template column. CompiledBindableTemplateBuilder pairs the build
    ''' delegate, which creates the label in each row, with the extract delegate, which reads it
    ''' back; both delegates point at methods on this page instance. Only ItemStyle gets a class, so
    ''' header cells keep the default header style.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control77() As System.Web.UI.WebControls.TemplateField
        Dim ctrl As System.Web.UI.WebControls.TemplateField

        ctrl = New System.Web.UI.WebControls.TemplateField()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control78), New System.Web.UI.ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control78))
        ctrl.HeaderText = "Customer"
        ctrl.ItemStyle.CssClass = "textStyle leftAlign"

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the counter column, applied to the HeaderStyle of the field built by
    ''' __BuildControl__control80.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control81(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Body cell class for the counter column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control82(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Builds the counter column bound to CNC_DESC. The header string begins with a space, and that
    ''' space is kept exactly as written.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control80() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "CNC_DESC"
        ctrl.HeaderText = " Counter"

        Me.__BuildControl__control81(ctrl.HeaderStyle)

        Me.__BuildControl__control82(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the Cash column. The amount columns align their headers with RightAlign,
    ''' and their body cells also carry decimalCount.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control84(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cells for Cash combine two classes separated by a space, so both decimalCount and
    ''' RightAlign apply to each amount cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control85(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the Cash amount column bound to RCN_CASH. The Cash, Cheque, DD, Card, Bank and
    ''' Balance columns share one layout: "RightAlign" on the header and "decimalCount RightAlign"
    ''' on the items. Changing one column's classes without the others makes the amounts line up
    ''' differently.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control83() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCN_CASH"
        ctrl.HeaderText = "Cash"

        Me.__BuildControl__control84(ctrl.HeaderStyle)

        Me.__BuildControl__control85(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the Cheque column, matching the other amount headers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control87(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cell classes for the Cheque column, the same pair the Cash column uses.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control88(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the Cheque amount column bound to RCN_CHK. Like the other amount columns, it has no
    ''' format string, so the number is shown in its default string form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control86() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCN_CHK"
        ctrl.HeaderText = "Cheque"

        Me.__BuildControl__control87(ctrl.HeaderStyle)

        Me.__BuildControl__control88(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the DD amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control90(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cell classes for the DD amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control91(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the DD amount column bound to RCN_DD with the shared amount layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCN_DD"
        ctrl.HeaderText = "DD"

        Me.__BuildControl__control90(ctrl.HeaderStyle)

        Me.__BuildControl__control91(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the Card amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control93(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cell classes for the Card amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control94(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the Card amount column bound to RCN_CARD with the shared amount layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control92() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCN_CARD"
        ctrl.HeaderText = "Card"

        Me.__BuildControl__control93(ctrl.HeaderStyle)

        Me.__BuildControl__control94(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the Bank amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control96(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cell classes for the Bank amount column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control97(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the Bank amount column bound to RCN_NEFT. The header text ends with a space, which is
    ''' kept as written.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control95() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCN_NEFT"
        ctrl.HeaderText = "Bank "

        Me.__BuildControl__control96(ctrl.HeaderStyle)

        Me.__BuildControl__control97(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the Balance column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control99(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "RightAlign"

    End Sub

    ''' <summary>
    ''' Body cell classes for the Balance column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control100(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "decimalCount RightAlign"

    End Sub

    ''' <summary>
    ''' Builds the Balance column bound to Balance. Its data field has no prefix, unlike the RCN_
    ''' amount fields, so the data source must supply a field with exactly that name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control98() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "Balance"
        ctrl.HeaderText = "Balance "

        Me.__BuildControl__control99(ctrl.HeaderStyle)

        Me.__BuildControl__control100(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the CU_CODE column. grdfielddisplaynone goes on both the header and the
    ''' body cells of each code column that uses it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control102(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the CU_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control103(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the CU_CODE column. The column stays Visible, so unlike a field with Visible set to
    ''' False, its value is still rendered into every row's cell. How it is displayed is left to the
    ''' grdfielddisplaynone class, and the header text is just the field name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control101() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "CU_CODE"
        ctrl.HeaderText = "CU_CODE"

        Me.__BuildControl__control102(ctrl.HeaderStyle)

        Me.__BuildControl__control103(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the CN_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control105(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the CN_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control106(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the CN_CODE column the same way as CU_CODE: the value is rendered in each row with
    ''' grdfielddisplaynone on both header and body cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control104() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "CN_CODE"
        ctrl.HeaderText = "CN_CODE"

        Me.__BuildControl__control105(ctrl.HeaderStyle)

        Me.__BuildControl__control106(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the cheque date column. It adds paddingStyle to the usual leftAlign.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control108(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign paddingStyle"

    End Sub

    ''' <summary>
    ''' Body cell classes for the cheque date column, the same pair as its header.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control109(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign paddingStyle"

    End Sub

    ''' <summary>
    ''' Builds the column bound to RCD_CHQDDDATE. Without a format string, the date appears in its
    ''' default culture-dependent form, as in the receipt date column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control107() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCD_CHQDDDATE"
        ctrl.HeaderText = "Cheque/DD Exp.Date"

        Me.__BuildControl__control108(ctrl.HeaderStyle)

        Me.__BuildControl__control109(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the label for the "Cheque/ DD/Card#" template column. It is set up like the customer
    ''' label: owned by this page, skinned, classed, and filled by its DataBinding handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control112() As System.Web.UI.WebControls.Label
        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ' __ExtractValues__control111 looks up this lowercase ID by name, so both places must
        ' change together.
        ctrl.ID = "lblcard"
        ctrl.CssClass = "textStyle leftAlign"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control112

        Return ctrl
    End Function

    ''' <summary>
    ''' Handles DataBinding for lblcard. It reads RCC_CHQDDNO from the row's data item with Eval and
    ''' writes the culture-converted string to both Text and ToolTip.
    ''' </summary>
    Public Sub __DataBinding__control112(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim targetContainer As System.Web.UI.IDataItemContainer
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        targetContainer = CType(target.BindingContainer, System.Web.UI.IDataItemContainer)
        ' If there is no current data item, the label is left unchanged instead of being given an
        ' empty number.
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.Text = Convert.ToString(Eval("RCC_CHQDDNO"), System.Globalization.CultureInfo.CurrentCulture)
        End If
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.ToolTip = Convert.ToString(Eval("RCC_CHQDDNO"), System.Globalization.CultureInfo.CurrentCulture)
        End If
    End Sub

    ''' <summary>
    ''' Build half of the cheque number template. It adds a whitespace literal, the lblcard label,
    ''' then another literal, in that order, to each row's container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control111(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                 "))

        Dim __ctrl1 As System.Web.UI.WebControls.Label
        __ctrl1 = Me.__BuildControl__control112()
        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                               "))

    End Sub

    ''' <summary>
    ''' Extract half of the cheque number template. It returns an ordered dictionary keyed by
    ''' RCC_CHQDDNO, or an empty one when lblcard is not in the container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Function __ExtractValues__control111(ByVal __container As System.Web.UI.Control) As System.Collections.Specialized.IOrderedDictionary

        Dim lbl As System.Web.UI.WebControls.Label = CType(__container.FindControl("lblcard"), System.Web.UI.WebControls.Label)

        Dim __values As New System.Collections.Specialized.OrderedDictionary()
        If (Not (lbl) Is Nothing) Then
            __values("RCC_CHQDDNO") = lbl.Text
        End If
        ' This write reuses the key from the write above, so the ToolTip value is what the
        ' dictionary finally holds.
        If (Not (lbl) Is Nothing) Then
            __values("RCC_CHQDDNO") = lbl.ToolTip
        End If
        Return __values

    End Function

    ''' <summary>
    ''' Builds the "Cheque/ DD/Card#" template column from the build and extract delegates above.
    ''' The item cells add HeaderWidth to the usual textStyle leftAlign.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control110() As System.Web.UI.WebControls.TemplateField
        Dim ctrl As System.Web.UI.WebControls.TemplateField

        ctrl = New System.Web.UI.WebControls.TemplateField()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control111), New System.Web.UI.ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control111))
        ctrl.HeaderText = "Cheque/ DD/Card#"
        ctrl.ItemStyle.CssClass = "textStyle leftAlign HeaderWidth"

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the RCC_ACCNO column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control114(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the RCC_ACCNO column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control115(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the RCC_ACCNO column. Its value is rendered in every row with grdfielddisplaynone on
    ''' header and body cells, like the other code columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control113() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCC_ACCNO"
        ctrl.HeaderText = "RCC_ACCNO"

        Me.__BuildControl__control114(ctrl.HeaderStyle)

        Me.__BuildControl__control115(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the RCC_NEFTBANK column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control117(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the RCC_NEFTBANK column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control118(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the RCC_NEFTBANK column, which uses the same pattern as RCC_ACCNO.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control116() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCC_NEFTBANK"
        ctrl.HeaderText = "RCC_NEFTBANK"

        Me.__BuildControl__control117(ctrl.HeaderStyle)

        Me.__BuildControl__control118(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the label for the "Ref#" template column, with the same setup as the other template
    ''' labels.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control121() As System.Web.UI.WebControls.Label
        Dim ctrl As System.Web.UI.WebControls.Label

        ctrl = New System.Web.UI.WebControls.Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ' __ExtractValues__control120 searches for the ID Label1, so renaming it here breaks
        ' extraction for this column.
        ctrl.ID = "Label1"
        ctrl.CssClass = "textStyle leftAlign"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control121

        Return ctrl
    End Function

    ''' <summary>
    ''' Handles DataBinding for Label1. It reads RCC_NEFTREFNO with Eval and sets both Text and
    ''' ToolTip to the same culture-converted string.
    ''' </summary>
    Public Sub __DataBinding__control121(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim targetContainer As System.Web.UI.IDataItemContainer
        Dim target As System.Web.UI.WebControls.Label

        target = CType(sender, System.Web.UI.WebControls.Label)
        targetContainer = CType(target.BindingContainer, System.Web.UI.IDataItemContainer)
        ' The null check guards each assignment separately. With no current data item, nothing is
        ' written.
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.Text = Convert.ToString(Eval("RCC_NEFTREFNO"), System.Globalization.CultureInfo.CurrentCulture)
        End If
        If (Not (Page.GetDataItem()) Is Nothing) Then
            target.ToolTip = Convert.ToString(Eval("RCC_NEFTREFNO"), System.Globalization.CultureInfo.CurrentCulture)
        End If
    End Sub

    ''' <summary>
    ''' Build half of the Ref# template. It places Label1 between two whitespace literals in each
    ''' row's container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control120(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                 "))

        Dim __ctrl1 As System.Web.UI.WebControls.Label
        __ctrl1 = Me.__BuildControl__control121()
        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                               "))

    End Sub

    ''' <summary>
    ''' Extract half of the Ref# template. It returns RCC_NEFTREFNO under that key, or an empty
    ''' dictionary when Label1 is not found.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Function __ExtractValues__control120(ByVal __container As System.Web.UI.Control) As System.Collections.Specialized.IOrderedDictionary

        Dim lbl As System.Web.UI.WebControls.Label = CType(__container.FindControl("Label1"), System.Web.UI.WebControls.Label)

        Dim __values As New System.Collections.Specialized.OrderedDictionary()
        If (Not (lbl) Is Nothing) Then
            __values("RCC_NEFTREFNO") = lbl.Text
        End If
        ' The second write replaces the Text value stored just above with the ToolTip.
        If (Not (lbl) Is Nothing) Then
            __values("RCC_NEFTREFNO") = lbl.ToolTip
        End If
        Return __values

    End Function

    ''' <summary>
    ''' Builds the Ref# template column by pairing the build and extract delegates for Label1. Only
    ''' the item cells get a class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control119() As System.Web.UI.WebControls.TemplateField
        Dim ctrl As System.Web.UI.WebControls.TemplateField

        ctrl = New System.Web.UI.WebControls.TemplateField()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control120), New System.Web.UI.ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control120))
        ctrl.HeaderText = "Ref#"
        ctrl.ItemStyle.CssClass = "textStyle leftAlign"

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the bank transfer date column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control123(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Body cell class for the bank transfer date column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control124(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Builds the column bound to RCD_NEFTDATE. It has no format string, so the date appears in its
    ''' default form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control122() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCD_NEFTDATE"
        ctrl.HeaderText = "BankTr. Date"

        Me.__BuildControl__control123(ctrl.HeaderStyle)

        Me.__BuildControl__control124(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the bank/swipe machine column. It runs after a class was already set on the
    ''' same style.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control126(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign paddingStyle"

    End Sub

    ''' <summary>
    ''' Body cell class for the bank/swipe machine column. It also replaces a class assigned
    ''' earlier.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control127(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign paddingStyle"

    End Sub

    ''' <summary>
    ''' Builds the column bound to BKC_DESC. Its header and item classes are set directly and then
    ''' set again by the helpers, and the last assignment wins.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control125() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "BKC_DESC"
        ctrl.HeaderText = "Dep.Bank/Swp.machine"
        ctrl.HeaderStyle.CssClass = "textStyle leftAlign HeaderWidth"
        ctrl.ItemStyle.CssClass = "textStyle leftAlign HeaderWidth"

        ' Worked example: after the line above, HeaderStyle.CssClass is "textStyle leftAlign
        ' HeaderWidth". This call replaces it with "leftAlign paddingStyle", and the ItemStyle
        ' call below does the same, so the cells end up without HeaderWidth.
        Me.__BuildControl__control126(ctrl.HeaderStyle)

        Me.__BuildControl__control127(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the User column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control129(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Body cell class for the User column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control130(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "leftAlign"

    End Sub

    ''' <summary>
    ''' Builds the User column bound to USC_NAME with left-aligned header and body cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control128() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "USC_NAME"
        ctrl.HeaderText = "User"

        Me.__BuildControl__control129(ctrl.HeaderStyle)

        Me.__BuildControl__control130(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the RCC_HOSBKCCODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control132(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the RCC_HOSBKCCODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control133(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the RCC_HOSBKCCODE column. The value is rendered in each row under
    ''' grdfielddisplaynone, and the header text repeats the field name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control131() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCC_HOSBKCCODE"
        ctrl.HeaderText = "RCC_HOSBKCCODE"

        Me.__BuildControl__control132(ctrl.HeaderStyle)

        Me.__BuildControl__control133(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the RCC_CRNAME column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control135(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the RCC_CRNAME column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control136(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the RCC_CRNAME column, following the same pattern as the other grdfielddisplaynone
    ''' columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control134() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "RCC_CRNAME"
        ctrl.HeaderText = "RCC_CRNAME"

        Me.__BuildControl__control135(ctrl.HeaderStyle)

        Me.__BuildControl__control136(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the DA_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control138(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the DA_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control139(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the DA_CODE column. Its value is present in every row's cell even though the header
    ''' text is just the raw field name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control137() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "DA_CODE"
        ctrl.HeaderText = "DA_CODE"

        Me.__BuildControl__control138(ctrl.HeaderStyle)

        Me.__BuildControl__control139(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the DC_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control141(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the DC_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control142(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the DC_CODE column, styled like the other code columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control140() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "DC_CODE"
        ctrl.HeaderText = "DC_CODE"

        Me.__BuildControl__control141(ctrl.HeaderStyle)

        Me.__BuildControl__control142(ctrl.ItemStyle)

        Return ctrl
    End Function

    ''' <summary>
    ''' Header class for the SW_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control144(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Body cell class for the SW_CODE column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control145(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "grdfielddisplaynone"

    End Sub

    ''' <summary>
    ''' Builds the SW_CODE column. Like the other code columns, it is styled with
    ''' grdfielddisplaynone rather than having Visible set to False, so the value stays in each
    ''' rendered row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control143() As System.Web.UI.WebControls.BoundField
        Dim ctrl As System.Web.UI.WebControls.BoundField

        ctrl = New System.Web.UI.WebControls.BoundField()
        ctrl.DataField = "SW_CODE"
        ctrl.HeaderText = "SW_CODE"

        Me.__BuildControl__control144(ctrl.HeaderStyle)

        Me.__BuildControl__control145(ctrl.ItemStyle)

        Return ctrl
    End Function
End Class
End Namespace
