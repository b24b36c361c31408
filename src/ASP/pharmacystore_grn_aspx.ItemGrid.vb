Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Builds a bare td with a fixed 8% width and no content. It only reserves horizontal space in
    ''' the footer entry row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control220() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        ' The width goes through the raw attribute bag rather than the Style collection, so it
        ' renders into the style attribute exactly as written.
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 8%;")
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' A second 8% spacer, identical to the first. The two are added back to back in the footer
    ''' row, so together they reserve 16% of its width.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control221() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 8%;")
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Builds the add-batch image button that sits in its own centered cell of the footer row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control223() As ImageButton
        Dim result As ImageButton
        Dim button As ImageButton = New ImageButton()
        ' The skin is applied before the explicit properties below are set, so every value
        ' assigned here overrides what the page's StyleSheetTheme skin supplies for ImageButton.
        button.ApplyStyleSheetSkin(Me)
        ' This is a relative URL, resolved against the path of the requesting page, so where the
        ' page sits decides which file it loads.
        button.ImageUrl = "img/AddBatch.png"
        CType(button, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ' A click posts back, and the Command event bubbles through the footer RepeaterItem to
        ' rptGrnItems' ItemCommand event. This CommandName is the string that distinguishes the
        ' action there, so renaming it breaks any handler that compares against it.
        button.CommandName = "callbatch"
        button.CssClass = "NewButton"
        ' The ID is unique only inside the footer item's naming container, so server code has to
        ' find it through that item's FindControl, not the page's.
        button.ID = "BTNaddBatch"
        button.ToolTip = "Add Batch"
        result = button
        Return result
    End Function

    ''' <summary>
    ''' Builds the narrow centered cell holding the add-batch button, with layout whitespace before
    ''' and after it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control222() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
        Dim addBatchButton As ImageButton
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            " & vbCrLf & "                                                            " & vbCrLf & "                                                            "))
        addBatchButton = __BuildControl__control223()
        parser.AddParsedSubObject(addBatchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Builds the hidden input hidFitemSlno. Nothing binds it, so it posts back whatever value
    ''' client script or server code last gave it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control225() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidFitemSlno"
        result = hidden
        Return result
    End Function

    ''' <summary>
    ''' Builds the add-item button for the footer row. It is styled like the add-batch button but
    ''' uses its own image and command.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control226() As ImageButton
        Dim result As ImageButton
        Dim button As ImageButton = New ImageButton()
        button.ApplyStyleSheetSkin(Me)
        button.ImageUrl = "../Img/OK.png"
        CType(button, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ' "AddRow" reaches the repeater's ItemCommand as the CommandName of a
        ' RepeaterCommandEventArgs whose Item is the footer. Any handler can therefore read the
        ' sibling footer inputs from e.Item.
        button.CommandName = "AddRow"
        button.CssClass = "NewButton"
        button.ID = "imgAdd"
        button.ToolTip = "Add Item"
        result = button
        Return result
    End Function

    ''' <summary>
    ''' Puts hidFitemSlno and the add-item button in the same cell. Both end up in the same footer
    ''' item, so one FindControl on that item reaches either of them.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control224() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
        Dim itemSlnoHidden As HtmlInputHidden
        Dim addButton As ImageButton
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        itemSlnoHidden = __BuildControl__control225()
        parser.AddParsedSubObject(itemSlnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        addButton = __BuildControl__control226()
        parser.AddParsedSubObject(addButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Builds the clear button, the third of the footer's action buttons.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control228() As ImageButton
        Dim result As ImageButton
        Dim button As ImageButton = New ImageButton()
        button.ApplyStyleSheetSkin(Me)
        button.ImageUrl = "../Img/Clear.png"
        CType(button, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ' "ClearTxt" bubbles to the repeater the same way as "callbatch" and "AddRow". The shared
        ' NewButton class and 1px padding give the three buttons a common look.
        button.CommandName = "ClearTxt"
        button.CssClass = "NewButton"
        button.ID = "ImageButton4"
        button.ToolTip = "Clear"
        result = button
        Return result
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control227() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
        Dim clearButton As ImageButton
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        clearButton = __BuildControl__control228()
        parser.AddParsedSubObject(clearButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' An empty trailing td with no attributes; it becomes the sixteenth and last cell of the
    ''' footer row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control229() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Fills the footer row's cell collection in a fixed order: ten leading cells, then two 8%
    ''' spacers, the add-batch cell, the add-item cell, the clear cell and an empty closing cell,
    ''' sixteen in all. Code that reads Cells by index depends on this order; for example, the
    ''' add-item cell is Cells(13), counting from zero.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control171(ByVal __ctrl As HtmlTableCellCollection)
        Dim cell1 As HtmlTableCell = __BuildControl__control172()
        __ctrl.Add(cell1)
        ' Cells 10 to 16 are declared together here and assigned below. Declaration order has no
        ' effect; only the sequence of Add calls fixes each cell's position.
        Dim cell10, cell11, cell12, cell13, cell14, cell15, cell16 As HtmlTableCell
        Dim cell2 As HtmlTableCell = __BuildControl__control173()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control174()
        __ctrl.Add(cell3)
        Dim cell4 As HtmlTableCell = __BuildControl__control177()
        __ctrl.Add(cell4)
        Dim cell5 As HtmlTableCell = __BuildControl__control181()
        __ctrl.Add(cell5)
        Dim cell6 As HtmlTableCell = __BuildControl__control183()
        __ctrl.Add(cell6)
        Dim cell7 As HtmlTableCell = __BuildControl__control199()
        __ctrl.Add(cell7)
        Dim cell8 As HtmlTableCell = __BuildControl__control203()
        __ctrl.Add(cell8)
        Dim cell9 As HtmlTableCell = __BuildControl__control206()
        __ctrl.Add(cell9)
        cell10 = __BuildControl__control208()
        __ctrl.Add(cell10)
        cell11 = __BuildControl__control220()
        __ctrl.Add(cell11)
        cell12 = __BuildControl__control221()
        __ctrl.Add(cell12)
        cell13 = __BuildControl__control222()
        __ctrl.Add(cell13)
        cell14 = __BuildControl__control224()
        __ctrl.Add(cell14)
        cell15 = __BuildControl__control227()
        __ctrl.Add(cell15)
        cell16 = __BuildControl__control229()
        __ctrl.Add(cell16)
    End Sub

    ''' <summary>
    ''' Builds the server-side footer row lstrow and fills it with its sixteen cells before
    ''' returning it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control170() As HtmlTableRow
        Dim result As HtmlTableRow
        Dim row As HtmlTableRow = New HtmlTableRow()
        ' Setting TemplateControl makes this page the row's owning template, so the row and its
        ' cells resolve paths and event wiring relative to this page.
        row.TemplateControl = Me
        ' BgColor renders as a bgcolor attribute alongside the lstrowgrndetl class set below. A
        ' background rule for that class in a stylesheet takes precedence over the presentational
        ' attribute.
        row.BgColor = "#f0efef"
        row.ID = "lstrow"
        CType(row, IAttributeAccessor).SetAttribute("class", "lstrowgrndetl")
        ' The cells are added after the ID and attributes are set and before the row is attached
        ' to a parent, so the row is complete when the template receives it.
        __BuildControl__control171(row.Cells)
        result = row
        Return result
    End Function

    ''' <summary>
    ''' This is the footer template body of rptGrnItems. The repeater runs it once per data bind,
    ''' after every item row, placing the server row lstrow between whitespace and the closing table
    ''' markup.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control169(ByVal __ctrl As Control)
        Dim row As HtmlTableRow
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        row = __BuildControl__control170()
        parser.AddParsedSubObject(row)
        ' The closing tbody and table tags end table markup opened earlier in the repeater's
        ' output. The footer therefore has to stay the last thing the repeater renders, or the
        ' HTML nesting breaks.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </tbody> </table>" & vbCrLf & "                                                "))
    End Sub

    ''' <summary>
    ''' Creates the GRN item repeater and attaches its header, item and footer templates.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControlrptGrnItems() As Repeater
        Dim result As Repeater
        Dim repeater As Repeater = New Repeater()
        ' The page field is assigned first, so rptGrnItems points to this exact instance and
        ' code-behind can bind or inspect it once the tree is built.
        rptGrnItems = repeater
        ' The templates are stored as builders and are not run here. The repeater calls each build
        ' method as it creates its items, so binding three rows produces one header instance,
        ' three item instances and one footer instance.
        repeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control14))
        repeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control15))
        repeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control169))
        repeater.ID = "rptGrnItems"
        result = repeater
        Return result
    End Function

    ''' <summary>
    ''' Builds the bordered container that holds the grid's state hidden fields, a show-batch button
    ''' and, last, the item repeater.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControldivGrnItems() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim div As HtmlGenericControl = New HtmlGenericControl("div")
        divGrnItems = div
        div.TemplateControl = Me
        div.ID = "divGrnItems"
        CType(div, IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' The height is fixed at 150px and no overflow rule is set inline, so whether taller
        ' content scrolls depends on the stylesheet rule for LGBorder.
        CType(div, IAttributeAccessor).SetAttribute("style", "width: 99.5%; float: left; height: 150px; padding: 2px;")
        Dim modeHidden As HtmlInputHidden
        Dim itemsRepeater As Repeater
        Dim lastEditItemHidden, savedBatchesHidden, savedItemsHidden, popupBatchModeHidden, itemCodeHidden, itemNameHidden As HtmlInputHidden
        Dim showBatchButton As Button
        Dim slnoHidden As HtmlInputHidden
        Dim parser As IParserAccessor = div
        ' Children are added strictly in sequence: the hidden fields and the show-batch button
        ' first, then the repeater. The state fields therefore render ahead of the item table.
        parser.AddParsedSubObject(New LiteralControl("                                           " & vbCrLf & "                                            "))
        modeHidden = __BuildControlhdnMode()
        parser.AddParsedSubObject(modeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        lastEditItemHidden = __BuildControlhdnLastEditItem()
        parser.AddParsedSubObject(lastEditItemHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        savedBatchesHidden = __BuildControlhdnSavedBatches()
        parser.AddParsedSubObject(savedBatchesHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        savedItemsHidden = __BuildControlhdnSavedItems()
        parser.AddParsedSubObject(savedItemsHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        popupBatchModeHidden = __BuildControlhdnpopupbatchmode()
        parser.AddParsedSubObject(popupBatchModeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        itemCodeHidden = __BuildControlhiddenIteCode()
        parser.AddParsedSubObject(itemCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        itemNameHidden = __BuildControlhiddenItemName()
        parser.AddParsedSubObject(itemNameHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        showBatchButton = __BuildControlbtnshowbatch()
        parser.AddParsedSubObject(showBatchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        slnoHidden = __BuildControlhdnslno()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ' The repeater is attached last. Its templates still produce nothing until the repeater is
        ' data bound.
        itemsRepeater = __BuildControlrptGrnItems()
        parser.AddParsedSubObject(itemsRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        result = div
        Return result
    End Function

    ''' <summary>
    ''' This is the content template of updPanel1. It wraps divGrnItems, so the whole grid,
    ''' including its hidden fields, lies inside the panel's refresh region.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As Control)
        Dim div As HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        div = __BuildControldivGrnItems()
        parser.AddParsedSubObject(div)
        parser.AddParsedSubObject(New LiteralControl("                                          " & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' Creates updPanel1 and gives it the GRN item grid as its content.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControlupdPanel1() As UpdatePanel
        Dim result As UpdatePanel
        Dim panel As UpdatePanel = New UpdatePanel()
        ' The field is set before the template is attached, so code-behind refers to this
        ' instance, for example when triggering an update.
        updPanel1 = panel
        panel.TemplateControl = Me
        ' Because the grid sits in the panel's template, a partial postback raised from inside it
        ' re-renders the div. Hidden field values set on the server during that request then reach
        ' the browser, while fields outside the panel are not refreshed by it.
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control13))
        panel.ID = "updPanel1"
        result = panel
        Return result
    End Function

    ''' <summary>
    ''' Builds hdnDisplayEnteredBatchMode. It is created on its own, apart from the hidden fields
    ''' inside divGrnItems, and gets its field assigned so code-behind can read and set it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnDisplayEnteredBatchMode() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hdnDisplayEnteredBatchMode = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnDisplayEnteredBatchMode"
        ' The value is empty on the first render, so any code reading it has to accept the empty
        ' string as a normal value.
        hidden.Value = ""
        result = hidden
        Return result
    End Function

    ''' <summary>
    ''' Builds the CGST heading as a server Label, so its text can be changed from code. The SGST
    ''' heading next to it is held as literal text inside a server cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control232() As Label
        Dim result As Label
        Dim lbl As Label = New Label()
        lbl.TemplateControl = Me
        lbl.ApplyStyleSheetSkin(Me)
        lbl.ID = "lblCGST"
        lbl.Text = "CGST"
        result = lbl
        Return result
    End Function

    ''' <summary>
    ''' Builds the SGST header th as a server cell. Its ID thSGSTRate and its sgst class make it
    ''' reachable from code and from stylesheets.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control233() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("th")
        cell.TemplateControl = Me
        cell.ID = "thSGSTRate"
        CType(cell, IAttributeAccessor).SetAttribute("class", "sgst")
        CType(cell, IAttributeAccessor).SetAttribute("style", "text-align: right;")
        Dim parser As IParserAccessor = cell
        ' The heading text is a literal child control, so changing it means replacing the cell's
        ' child controls; there is no Text property to set.
        parser.AddParsedSubObject(New LiteralControl("SGST" & vbCrLf & "                                                                "))
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' This template body produces a header area with the CGST label and the SGST cell placed
    ''' between two long runs of static markup.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control231(ByVal __ctrl As Control)
        Dim cgstLabel As Label
        Dim sgstCell As HtmlTableCell
        Dim parser As IParserAccessor = __ctrl
        ' Static markup is read from the page's string resource through
        ' CreateResourceBasedLiteralControl instead of inline literals. The arguments only locate
        ' that stored text.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(240485, 2420, True))
        cgstLabel = __BuildControl__control232()
        parser.AddParsedSubObject(cgstLabel)
        ' The label sits inside a th that the preceding static run opens, and this literal closes
        ' it. The label has to stay between the two, or the heading falls outside its cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </th>" & vbCrLf & "                                                                "))
        sgstCell = __BuildControl__control233()
        parser.AddParsedSubObject(sgstCell)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(242905, 1158, True))
    End Sub

    ''' <summary>
    ''' Builds the literal that opens a plain HTML item row and prints the row's Slno in its first,
    ''' right-aligned cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control235() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' Two static strings and one bound slot render as static 0, bound 0, static 1. With Slno
        ' 3, the output is the row and td opening tags, then "3", then a line break and indent.
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                    <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                                        <td style=""text-align: right;"">" & vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        ' The bound slot is filled only when DataBinding fires, so the serial text comes from the
        ' most recent bind of this item.
        AddHandler literal.DataBinding, AddressOf __DataBind__control235
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Eval reads Slno from the data item currently being bound, through the page's data-binding
    ''' context. This handler can therefore only run while the repeater is binding its items.
    ''' </summary>
    Public Sub __DataBind__control235(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Convert.ToString turns Nothing or DBNull into an empty string rather than failing, which
        ' leaves the serial cell blank.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidSlno, a hidden copy of Slno in each item. Postback code can read the row's serial
    ''' from a posted field instead of the rendered text.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control236() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidSlno"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control236
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control236(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' This uses the same conversion as the visible serial: Slno 3 posts "3", and a DBNull Slno
        ' posts an empty value.
        target.Value = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the offer-item checkbox shown in each row; it only displays the bound flag.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control237() As CheckBox
        Dim result As CheckBox
        Dim chk As CheckBox = New CheckBox()
        chk.TemplateControl = Me
        chk.ApplyStyleSheetSkin(Me)
        chk.ID = "chkofferitem"
        ' Browsers do not submit disabled inputs, so the user cannot change the box. On postback
        ' its Checked state is whatever was bound or restored from view state.
        chk.Enabled = False
        AddHandler chk.DataBinding, AddressOf __DataBinding__control237
        result = chk
        Return result
    End Function

    Public Sub __DataBinding__control237(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As CheckBox = CType(sender, CheckBox)
        container = CType(target.BindingContainer, RepeaterItem)
        ' CBool accepts Booleans, numbers (0 is False, anything else True) and strings such as
        ' "True" or "False". A DBNull offeritem raises InvalidCastException during binding, so
        ' that column has to hold a value in every row.
        target.Checked = CBool(Me.Eval("offeritem"))
    End Sub

    ''' <summary>
    ''' Builds the literal that closes the serial cell and opens a second cell printing BatchNo.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control238() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        ' Static 0 closes the first td. This literal must follow the Slno literal and the controls
        ' placed in that cell, or the cell boundaries shift.
        literal.SetStaticString(0, vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style="""">" & vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control238
        result = literal
        Return result
    End Function

    Public Sub __DataBind__control238(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' BatchNo is printed using the current culture; a null batch number leaves the cell empty.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("BatchNo"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidBatchNo, which repeats BatchNo in a posted field. It comes from the same Eval as
    ''' the printed batch text, so the two match after each bind.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control239() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidBatchNo"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control239
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control239(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("BatchNo"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidItcSlno, which carries the row's ItcSlno back to the server on postback.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control240() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItcSlno"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control240
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control240(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' ItcSlno is stored as text, so server code reading it has to parse the string back to
        ' whatever type it needs.
        target.Value = Convert.ToString(Me.Eval("ItcSlno"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidItcFlag, which carries ItcFlag for each row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control241() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItcFlag"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control241
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control241(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("ItcFlag"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidPdcType, which holds the row's PdcType as text for postback code.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control242() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidPdcType"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control242
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control242(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PdcType"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidBatchRequired. If BatchRequired is Boolean, Convert.ToString gives "True" or
    ''' "False", so readers should compare to those strings or use Boolean.Parse.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control243() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidBatchRequired"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control243
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control243(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("BatchRequired"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hdnmedstock, which carries medstockqty. Numbers are formatted with CurrentCulture, so
    ''' 12.5 becomes "12,5" under a comma-decimal culture, and parsing it back must use the same
    ''' culture.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control244() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnmedstock"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control244
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control244(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("medstockqty"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidBSaved, which carries IsBSaved for each row. A null value posts as an empty
    ''' string, so readers must handle empty as well as "True" or "False".
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control245() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidBSaved"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control245
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control245(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("IsBSaved"), CultureInfo.CurrentCulture)
    End Sub
End Class
End Namespace
