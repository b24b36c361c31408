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
    ''' Builds the page's server controls for the totals strip, the GST breakdown, the function-key
    ''' panel and a set of hidden state fields, plus the first two cells of each row of a repeater's
    ''' item template. Each builder creates one control, stores it in the page field of the same
    ''' name when there is one so other page code can read or fill it, sets its attributes, and
    ''' returns it to its parent builder. Container builders call their child builders in markup
    ''' order, so the order of AddParsedSubObject calls is the render order. Row-level controls get
    ''' their values only when the repeater binds an item: their DataBinding handlers read fields of
    ''' the current data item and write them into text, hidden values or a data attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLtotal() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ' The field is assigned before the label is configured, so any page code that runs after
        ' construction reaches this label through LBLtotal.
        LBLtotal = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLtotal"
        ctrl.CssClass = "AmtValue"
        ' Right-aligns and floats the figure so the amounts in the totals strip line up on the
        ' right edge.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ' A non-breaking space gives the label visible content before any amount is written into
        ' Text, so the empty span still occupies a line.
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidTotBeforeRound() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidTotBeforeRound = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTotBeforeRound"
        ' The value starts as an empty string, so any code that parses this field must handle ""
        ' and not only numbers.
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLamount() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ' Same layout as LBLtotal: only the ID and the page field differ, so a style change here
        ' should be made in all the amount labels to keep them aligned.
        LBLamount = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLamount"
        ctrl.CssClass = "AmtValue"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLtax() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ' Same layout as the other amount labels.
        LBLtax = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLtax"
        ctrl.CssClass = "AmtValue"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLcess() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ' Same layout as the other amount labels.
        LBLcess = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLcess"
        ctrl.CssClass = "AmtValue"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLotherAmt() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        ' Same layout as the other amount labels.
        LBLotherAmt = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLotherAmt"
        ctrl.CssClass = "AmtValue"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidOtherChargeCommon() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidOtherChargeCommon = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOtherChargeCommon"
        ' Starts empty, like hidTotBeforeRound, so readers must handle "".
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidITOtherCharge() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hidITOtherCharge = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidITOtherCharge"
        ' Starts empty; code that parses this value must handle "".
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivOfferItem() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivOfferItem = ctrl
        ctrl.ID = "DivOfferItem"
        ' The client click is forwarded through jQuery to the element with id btnForOfferItems, so
        ' this div only works when jQuery is loaded and that element exists on the page.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onclick", "$('#btnForOfferItems').click();")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "FuctionButtonStyle")
        ' With Visible False the div and its F7 caption are not rendered at all; only server code
        ' setting DivOfferItem.Visible to True makes it appear, and client script cannot reveal
        ' it.
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    <span class=""FKey"">F7</span>Offer Items" & vbCrLf & "                                                "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivFunctionKeys() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivFunctionKeys = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivFunctionKeys"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "AmendmendTohide")
        Dim offerItem As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        ' The static markup of the panel comes from the page's resource-based literal rather than
        ' an inline string, and it renders before the offer-item div.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(231157, 1522, True))
        ' The offer-item div is built here and appended after the static markup, which puts it
        ' last among the function keys.
        offerItem = __BuildControlDivOfferItem()
        parser.AddParsedSubObject(offerItem)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                " & vbCrLf & "                                                  " & vbCrLf & "                                                " & vbCrLf & "                                            "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblCGSTmain() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        lblCGSTmain = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblCGSTmain"
        ctrl.CssClass = ""
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "color: #000; font-size: 10px; font-weight: normal;")
        ' A fixed caption, unlike the value labels next to it, which start blank and are filled
        ' later.
        ctrl.Text = "CGST"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLvalueCGST() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        LBLvalueCGST = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLvalueCGST"
        ctrl.CssClass = ""
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ' Starts as a non-breaking space so the span keeps its height until a CGST amount is
        ' written.
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLBLvalueSGST() As Label
        Dim result As Label
        Dim ctrl As Label = New Label()
        LBLvalueSGST = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LBLvalueSGST"
        ctrl.CssClass = "sgst "
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "text-align: right; float: right;")
        ' Starts as a non-breaking space until an SGST amount is written.
        ctrl.Text = ChrW(160)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivGSTtaxDisplay() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        DivGSTtaxDisplay = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivGSTtaxDisplay"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "float: right;width: 18%;border-radius:0px;padding:0px 32px 0px 0px;margin-top:12px;background-color:transparent;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
        Dim cgstLabel, cgstValue, sgstValue As Label
        Dim parser As IParserAccessor = ctrl
        ' Three resource literals are interleaved with the caption and the two value labels; the
        ' labels land between them in exactly this order.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(232679, 375, True))
        cgstLabel = __BuildControllblCGSTmain()
        parser.AddParsedSubObject(cgstLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(233054, 389, True))
        cgstValue = __BuildControlLBLvalueCGST()
        parser.AddParsedSubObject(cgstValue)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(233443, 730, True))
        sgstValue = __BuildControlLBLvalueSGST()
        parser.AddParsedSubObject(sgstValue)
        ' This trailing literal closes a td, a tr and a table, which only balance with the opening
        ' tags carried by the resource literals above, so it must stay paired with them when
        ' children are added, moved or removed.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                              </td>" & vbCrLf & "                                                          </tr>" & vbCrLf & "                                                      </table>" & vbCrLf & "                                                   "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnMode() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnMode = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnMode"
        ' Starts as an empty string.
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnLastEditItem() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnLastEditItem = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnLastEditItem"
        ' Starts as an empty string.
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSavedBatches() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnSavedBatches = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSavedBatches"
        ' No Value is set, so the input renders without a value until code assigns one.
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSavedItems() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnSavedItems = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnSavedItems"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnpopupbatchmode() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnpopupbatchmode = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnpopupbatchmode"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhiddenIteCode() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hiddenIteCode = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiddenIteCode"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhiddenItemName() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hiddenItemName = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiddenItemName"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnshowbatch() As Button
        Dim result As Button
        Dim ctrl As Button = New Button()
        btnshowbatch = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnshowbatch"
        ' display:none hides the button in the browser but still renders it, unlike Visible False,
        ' so client script can still call its click and submit the form.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnslno() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdnslno = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnslno"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' Fills a container that already exists with one resource-based literal instead of
        ' creating a new control.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(234173, 2130, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "forRowChange")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onclick", "ChangeTxtColor(this);")
        ' GotoNextRow receives the key event, and the trailing return false is the handler's
        ' result.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeyup", "GotoNextRow(this,event); return false;")
        ctrl.ID = "txtForFocus"
        ' One pixel wide, borderless, transparent and with its text pushed off-screen, the box is
        ' effectively invisible yet can still take focus and receive the key events handled above.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 1px; border:0px none;text-indent:-9999em;background-color:transparent;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ' This narrow cell only hosts the focus box built by the next builder.
        ctrl.Width = "1%"
        Dim focusBox As HtmlInputText
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        focusBox = __BuildControl__control19()
        parser.AddParsedSubObject(focusBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                    "))
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' Two static strings and one bound slot render as static 0, bound 0, static 1, so the row
        ' number sits between two whitespace runs.
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        ' The handler runs when the repeater binds the row, not when the control is built.
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control21
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        ' DirectCast throws InvalidCastException when the binding container is not a RepeaterItem,
        ' so this literal only works inside a Repeater template.
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' ItemIndex is zero-based, so adding 1 gives a 1-based number: the third row has ItemIndex
        ' 2 and shows "3". The number comes from position, not from Slno.
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every row gets a hidden input with this ID; RepeaterItem is a naming container, so the
        ' rendered names differ per row and server code finds each one with FindControl on its
        ' item.
        ctrl.ID = "hidSlno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control22
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Eval reads Slno from the data item being bound; Convert.ToString turns Nothing or DBNull
        ' into "", so a missing Slno posts back as an empty string.
        target.Value = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSaved"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control23
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Whatever type IsSaved has is stored as its current-culture string form, and a null gives
        ' "".
        target.Value = Convert.ToString(Me.Eval("IsSaved"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidRemoved"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control24
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Stored as a string like IsSaved; a null gives "".
        target.Value = Convert.ToString(Me.Eval("IsRemoved"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidEdited"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control25
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Stored as a string like IsSaved; a null gives "".
        target.Value = Convert.ToString(Me.Eval("IsEdited"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "highlightTR")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 3%; cursor: pointer;")
        ' Built before the hidden fields so the row number text renders first in the cell.
        Dim slnoLiteral As DataBoundLiteralControl = __BuildControl__control21()
        Dim slnoHidden, savedHidden, removedHidden, editedHidden As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(slnoLiteral)
        slnoHidden = __BuildControl__control22()
        parser.AddParsedSubObject(slnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        savedHidden = __BuildControl__control23()
        parser.AddParsedSubObject(savedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        removedHidden = __BuildControl__control24()
        parser.AddParsedSubObject(removedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        editedHidden = __BuildControl__control25()
        parser.AddParsedSubObject(editedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ' The cell binds its own attribute in addition to the values its children bind.
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control20
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = DirectCast(sender, HtmlTableCell)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Putting Slno on the td lets client code read the row's serial from the clicked cell
        ' without looking into its hidden inputs.
        DirectCast(target, IAttributeAccessor).SetAttribute("data-slno", Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control27
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' TypeName is shown as the cell text here and also copied into hidTypeName below, so the
        ' visible text and the posted value come from the same field.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("TypeName"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTypeName"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control28
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Holds the same TypeName as the visible text, so it survives postback in the form data.
        target.Value = Convert.ToString(Me.Eval("TypeName"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTypeCode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control29
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' TypeCode is not displayed anywhere in this cell; it is carried only in this hidden
        ' field.
        target.Value = Convert.ToString(Me.Eval("TypeCode"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "highlightTR")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 9%; cursor: pointer;")
        ' The type-name text renders first, followed by the name and code hidden fields.
        Dim typeLiteral As DataBoundLiteralControl = __BuildControl__control27()
        Dim typeNameHidden, typeCodeHidden As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(typeLiteral)
        typeNameHidden = __BuildControl__control28()
        parser.AddParsedSubObject(typeNameHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        typeCodeHidden = __BuildControl__control29()
        parser.AddParsedSubObject(typeCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control26
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = DirectCast(sender, HtmlTableCell)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' The same data-slno as the first cell, so a click on either cell gives the same serial.
        DirectCast(target, IAttributeAccessor).SetAttribute("data-slno", Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub
End Class
End Namespace
