Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnStockApprovalParam() As HtmlInputHidden
        ' Creates the stock-approval hidden input and stores it in the page field before returning
        ' it, so page code can reach it by field. The method does not attach it to the page;
        ' __BuildControldivFooterTools adds it into the footer.
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnStockApprovalParam = ctrl
        ' Writing type through IAttributeAccessor puts it in the rendered attribute bag, so the
        ' tag carries type="hidden" just as the markup declared it.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnStockApprovalParam"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCloseButton() As HtmlInputButton
        ' No server click handler is attached and the type is button, which does not submit the
        ' form. Clicking Close does nothing on the server unless client script reacts to it.
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.CloseButton = ctrl
        ctrl.Name = "BTNclose"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "CloseButton"
        ctrl.Value = " Close[Alt+O] "
        ' With float:right, the order in which the footer adds its buttons decides where each one
        ' sits on screen, so this style and the add order in __BuildControldivFooterTools have to
        ' change together.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px;  margin-top: 3px; float: right;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnBarPrint() As HtmlInputButton
        ' Print Barcode has the same plain button shape as Close: type button, no accesskey and no
        ' server handler attached here.
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnBarPrint = ctrl
        ctrl.Name = "btnBarPrint"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "btnBarPrint"
        ctrl.Value = "Print Barcode"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px;  margin-top: 3px; float: right;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnPrint() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnPrint = ctrl
        ctrl.Name = "btnPrint"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "btnPrint"
        ctrl.Value = "Print [Alt+P]"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px;height: 30px; margin-top: 3px; float: right;")
        ' accesskey "P" gives the browser's access-key shortcut, Alt+P in many browsers, so the
        ' shortcut matches the caption; other controls must not reuse "P" or the shortcut becomes
        ' ambiguous.
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "P")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnDelete() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnDelete = ctrl
        ctrl.Name = "btnDelete"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "btnDelete"
        ctrl.Value = " Delete [Alt+L] "
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px;margin-top: 3px; float: right;")
        ' accesskey "L" ties the browser shortcut to Delete to match its caption; the letter has
        ' to stay unique across the page's access keys.
        CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "L")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNSave() As HtmlButton
        Dim ctrl As HtmlButton = New HtmlButton()
        Me.BTNSave = ctrl
        ' A <button> inside a form defaults to type submit; setting type="button" stops a click
        ' from posting the form by itself.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "BTNSave"
        ' Only Save adds margin-right: 0.5em, which leaves a gap between it and the floated button
        ' beside it.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px;margin-top: 3px; float: right;margin-right: 0.5em;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        ' The caption is added as a parsed child literal, so changing the text means changing this
        ' literal, not a Value.
        parser.AddParsedSubObject(New LiteralControl(" Save [Alt+S] "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNConvert() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.BTNConvert = ctrl
        ctrl.Name = "BTNConvert"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ID = "BTNConvert"
        ctrl.Value = "Convert as Issue"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px;margin-top: 3px; float: right;")
        ' Convert as Issue starts disabled: browsers neither let the user click it nor post it.
        ' Something must clear Disabled before it can be used.
        ctrl.Disabled = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCancel() As HtmlGenericControl
        ' Builds a <label> element and not a WebControls Label, so its text lives in child
        ' controls, not a Text property.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblCancel = ctrl
        ctrl.ID = "lblCancel"
        ' The red, larger text and the 30% right margin push this label away from the floated
        ' buttons at the right edge.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 30%; color: red; font-size: larger;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        ' The label's only child is this whitespace literal, so it shows nothing until its content
        ' is replaced.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnTc() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnTc = ctrl
        ctrl.Name = "btnTc"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ' Uses class SubButton instead of NewButton, so it is styled apart from the footer's main
        ' action buttons.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "SubButton")
        ctrl.ID = "btnTc"
        ctrl.Value = " Supplier T&C "
        ' Starts disabled like BTNConvert and cannot be clicked until Disabled is cleared.
        ctrl.Disabled = True
        ' "tooltip" is passed through as a raw attribute with the name exactly as written; it is
        ' not the ToolTip property that renders as title.
        CType(ctrl, IAttributeAccessor).SetAttribute("tooltip", "View Supplier Terms & conditions")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlIMGhold() As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        Me.IMGhold = ctrl
        ' ApplyStyleSheetSkin runs before the explicit Style, class, ToolTip and ImageUrl are set,
        ' so these explicit values override whatever a skin supplies.
        ctrl.ApplyStyleSheetSkin(Me)
        ' float:left puts the hold image at the left edge of the footer, apart from the
        ' right-floated buttons.
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "float: left; border: none; width: 21px !important; margin-top: 0px; margin-left: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton holdbtn")
        ' ToolTip on a WebControl renders as the title attribute; an ImageButton submits the form
        ' when clicked, unlike the type="button" inputs.
        ctrl.ToolTip = "Hold GRN [Alt+H]"
        ctrl.ID = "IMGhold"
        ctrl.ImageUrl = "Img/L1.png"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivFooterTools() As HtmlGenericControl
        ' Builds the footer container and fills it by calling each child builder in turn, adding
        ' the results through the parser in markup order with whitespace literals between them.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.divFooterTools = ctrl
        ' TemplateControl = Me ties the div to this page for resolving template-relative paths and
        ' data-binding context.
        ctrl.TemplateControl = Me
        ctrl.ID = "divFooterTools"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' position: fixed with bottom: 0px pins the footer to the viewport. box-sizing: border-box
        ' keeps width: 100% including its 5px padding, where content-box would make it 10px wider
        ' than the viewport.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "color:Black; position: fixed;bottom:0px;background-color: rgb(240, 240, 240);width: 100%;text-align: right;padding: 5px;box-sizing: border-box;")
        Dim lastPurchaseDataCtrl As HtmlInputHidden
        Dim saveButtonCtrl As HtmlButton
        Dim convertButtonCtrl As HtmlInputButton
        Dim cancelLabelCtrl As HtmlGenericControl
        Dim tcButtonCtrl As HtmlInputButton
        Dim holdImageCtrl As ImageButton
        Dim pucSlNoCtrl, heldPucSlNoCtrl, grnApprovedCtrl, stockApprovalParamCtrl As HtmlInputHidden
        Dim closeButtonCtrl, barPrintCtrl, printCtrl, deleteCtrl As HtmlInputButton
        ' AddParsedSubObject appends children in call order, so the sequence of calls below is the
        ' rendering order.
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        ' The hidden inputs come first. They render nothing visible, so they do not take part in
        ' the float order of the buttons after them.
        lastPurchaseDataCtrl = Me.__BuildControlhdnLastPurchaseData()
        parser.AddParsedSubObject(lastPurchaseDataCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        pucSlNoCtrl = Me.__BuildControlhdnPucSlNo()
        parser.AddParsedSubObject(pucSlNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        heldPucSlNoCtrl = Me.__BuildControlhdnHeldPucSlNo()
        parser.AddParsedSubObject(heldPucSlNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        grnApprovedCtrl = Me.__BuildControlhdnGRNapproved()
        parser.AddParsedSubObject(grnApprovedCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        stockApprovalParamCtrl = Me.__BuildControlhdnStockApprovalParam()
        parser.AddParsedSubObject(stockApprovalParamCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        ' Among the right-floated buttons, the first added sits farthest right. Close ends up
        ' rightmost, then Print Barcode, Print, Delete, Save and Convert as Issue moving left, so
        ' reordering these calls reorders the buttons on screen.
        closeButtonCtrl = Me.__BuildControlCloseButton()
        parser.AddParsedSubObject(closeButtonCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
        barPrintCtrl = Me.__BuildControlbtnBarPrint()
        parser.AddParsedSubObject(barPrintCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        printCtrl = Me.__BuildControlbtnPrint()
        parser.AddParsedSubObject(printCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                    "))
        deleteCtrl = Me.__BuildControlbtnDelete()
        parser.AddParsedSubObject(deleteCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                            "))
        ' Save is the only <button> element in the row; it floats right like the inputs, so its
        ' place follows its position in this sequence.
        saveButtonCtrl = Me.__BuildControlBTNSave()
        parser.AddParsedSubObject(saveButtonCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        convertButtonCtrl = Me.__BuildControlBTNConvert()
        parser.AddParsedSubObject(convertButtonCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        ' The cancel label, the T&C button and the hold image come after the floated buttons. They
        ' do not float right, so their position does not depend on the button order.
        cancelLabelCtrl = Me.__BuildControllblCancel()
        parser.AddParsedSubObject(cancelLabelCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        tcButtonCtrl = Me.__BuildControlbtnTc()
        parser.AddParsedSubObject(tcButtonCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
        ' IMGhold floats left, so it renders at the footer's left edge even though it is added
        ' last.
        holdImageCtrl = Me.__BuildControlIMGhold()
        parser.AddParsedSubObject(holdImageCtrl)
        ' Appends the static markup that follows the hold image in the page markup as one block
        ' read from the page's resources.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(245376, 1386, True))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnBatchClose() As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        Me.btnBatchClose = ctrl
        ' Skin first, then the explicit border: none !important style, so the skin cannot bring
        ' back a border.
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border: none !important;")
        ctrl.ID = "btnBatchClose"
        ' The image path starts with "../" while IMGhold uses "Img/", so the two resolve against
        ' different folders.
        ctrl.ImageUrl = "../Img/whiteclose.png"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOrginalAmount() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ' Stored in a page field so code can read the posted value directly instead of looking it
        ' up by ID.
        Me.txtOrginalAmount = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "txtOrginalAmount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTdItemInformation() As HtmlTableCell
        ' A server-side table cell created as "td" and stored in a field, so page code can reach
        ' its content and attributes directly.
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        Me.TdItemInformation = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TdItemInformation"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTdLastPurchaseDetails() As HtmlTableCell
        ' Same pattern as TdItemInformation: a server-side td kept in a page field.
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        Me.TdLastPurchaseDetails = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TdLastPurchaseDetails"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPOPUPMode() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnPOPUPMode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPOPUPMode"
        ' The value is set explicitly at build time; on a postback the posted value replaces it
        ' during post-data loading.
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnslnoforOC() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnslnoforOC = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnslnoforOC"
        ' Starts with an explicit empty Value like hdnPOPUPMode; a posted value overwrites it.
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidFrom() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hidFrom = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidFrom"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control312() As Label
        ' No page field is assigned to this label, so code can reach it only through FindControl
        ' on the container it is added to.
        Dim ctrl As Label = New Label()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCGST"
        ctrl.Text = "CGST"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control313() As HtmlTableCell
        ' Built as a "th" header cell with class "sgst" and a 4% right-aligned column; like the
        ' CGST label it is not kept in a field.
        Dim ctrl As HtmlTableCell = New HtmlTableCell("th")
        ctrl.TemplateControl = Me
        ctrl.ID = "thSGSTRate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "sgst")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 4%; text-align: right;")
        Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
        ' The cell text is a parsed literal, so the header caption changes here and not through a
        ' property.
        parser.AddParsedSubObject(New LiteralControl("SGST" & vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control311(ByVal __ctrl As Control)
        Dim labelCtrl As Label
        Dim cellCtrl As HtmlTableCell
        ' Fills the supplied container in a fixed order: a static block, the CGST label, a closing
        ' fragment, the SGST cell, then a trailing static block. The markup is split around these
        ' controls, so moving a call breaks the surrounding tags.
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(246762, 2248, True))
        labelCtrl = Me.__BuildControl__control312()
        parser.AddParsedSubObject(labelCtrl)
        ' This literal closes the </th> that the preceding static block opened, so the CGST label
        ' renders inside that header cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </th>" & vbCrLf & "                                                    "))
        cellCtrl = Me.__BuildControl__control313()
        parser.AddParsedSubObject(cellCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(249010, 1318, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control315() As DataBoundLiteralControl
        ' DataBoundLiteralControl(2, 1) holds two static strings and one bound string and renders
        ' them as static 0, bound 0, static 1. Static 0 opens the grey row and first cell, the row
        ' number follows, then static 1.
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                            <td style=""width: 2%;"">" & vbCrLf & "                                                " & vbCrLf & "                                                ")
        ctrl.SetStaticString(1, vbCrLf & "                                                ")
        ' The handler runs when the repeater binds this row, so the number is written at bind time
        ' and not at build time.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control315
        Return ctrl
    End Function

    Public Sub __DataBind__control315(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' Casting BindingContainer to RepeaterItem requires the literal to sit inside a Repeater
        ' item; anywhere else the cast throws InvalidCastException.
        container = CType(target.BindingContainer, RepeaterItem)
        ' ItemIndex is zero-based, so adding 1 gives 1-based numbers: the third row has index 2
        ' and shows "3". The number comes from the row's position, not from a data field.
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control316() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control316
        Return ctrl
    End Function

    Public Sub __DataBinding__control316(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Uses the same ItemIndex + 1 as the visible number, so the posted hidSlno matches what
        ' the row displays.
        target.Value = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control317() As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkofferitem"
        ' Clicking the checkbox calls the client function ItemWiseOfferItem with the clicked
        ' element.
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "ItemWiseOfferItem(this)")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control317
        Return ctrl
    End Function

    Public Sub __DataBinding__control317(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As CheckBox = CType(sender, CheckBox)
        container = CType(target.BindingContainer, RepeaterItem)
        ' CBool converts a Boolean, a "True"/"False" string or a number (non-zero is True); a
        ' DBNull offeritem throws InvalidCastException, so the field must be non-null for any
        ' bound row.
        target.Checked = CBool(Me.Eval("offeritem"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control318() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' onblur passes the text box to AssignThisitemwise when focus leaves it, and onfocus
        ' selects the existing text so typing replaces it.
        CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "AssignThisitemwise(this);")
        CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%;")
        ctrl.ID = "txtbatch"
        ' MaxLength 15 makes the browser stop input after 15 characters of batch number.
        ctrl.MaxLength = 15
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control318
        Return ctrl
    End Function

    Public Sub __DataBinding__control318(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The CSS class depends on BatchRequired. "Y" gives "input_allocate4 Mandatory"; any other
        ' value, such as "N", gives "input_allocate4 " without the Mandatory class.
        CType(target, IAttributeAccessor).SetAttribute("class", Convert.ToString(If(Me.Eval("BatchRequired") = "Y", "input_allocate4 Mandatory", "input_allocate4 "), CultureInfo.CurrentCulture))
        target.Value = Convert.ToString(Me.Eval("BatchNo"), CultureInfo.CurrentCulture)
        ' data-type exposes the row's PdcType to client script as a plain attribute.
        CType(target, IAttributeAccessor).SetAttribute("data-type", Convert.ToString(Me.Eval("PdcType"), CultureInfo.CurrentCulture))
        ' PdcType "G" maps to 1, which CBool turns into True, so the box is disabled; any other
        ' type maps to 0 and stays editable. A disabled input is not posted, so a "G" row's batch
        ' reaches the server only through hidBatchNo.
        target.Disabled = CBool(If(Me.Eval("PdcType") = "G", 1, 0))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control319() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidBatchNo"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control319
        Return ctrl
    End Function

    Public Sub __DataBinding__control319(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' A hidden copy of BatchNo that is posted whether or not txtbatch is disabled.
        target.Value = Convert.ToString(Me.Eval("BatchNo"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control320() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidItcSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control320
        Return ctrl
    End Function

    Public Sub __DataBinding__control320(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Carries the row's ItcSlno in the form post; it has no visible counterpart in this row.
        target.Value = Convert.ToString(Me.Eval("ItcSlno"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control321() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidItcFlag"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control321
        Return ctrl
    End Function

    Public Sub __DataBinding__control321(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Posts ItcFlag with the row so it is available on the server and to client script.
        target.Value = Convert.ToString(Me.Eval("ItcFlag"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control322() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPdcType"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control322
        Return ctrl
    End Function

    Public Sub __DataBinding__control322(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Duplicates the PdcType also written to txtbatch's data-type attribute, but this copy is
        ' posted with the form.
        target.Value = Convert.ToString(Me.Eval("PdcType"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control323() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidBatchRequired"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control323
        Return ctrl
    End Function

    Public Sub __DataBinding__control323(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("BatchRequired"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control324() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnmedstock"
        ' The ID is hdnmedstock; its value is filled by the DataBinding handler named here.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control324
        Return ctrl
    End Function

End Class
End Namespace
