Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Builds the hidden field for one item's expiry date; a new instance is made for each
        ''' repeater item, and because RepeaterItem is a naming container, the repeated ID
        ''' "hidExpiryDate" gets a distinct client ID per row. The value stays empty until the item
        ''' is data-bound, because it is set only by the DataBinding handler attached below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control629() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidExpiryDate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control629
            Return ctrl
        End Function

        ''' <summary>
        ''' Runs when the enclosing RepeaterItem is data-bound. It reads the row through the
        ''' late-bound default indexer of container.DataItem, so the data source must expose an
        ''' "ITD_EXPDATE" column or key. A DBNull or Nothing converts to an empty string, and a date
        ''' is formatted with the server's current culture, so any script that parses this value
        ''' depends on that culture.
        ''' </summary>
        Public Sub __DataBinding__control629(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast throws InvalidCastException if this control is ever placed outside a
            ' Repeater item template, since BindingContainer would then not be a RepeaterItem.
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control630() As DataBoundLiteralControl
            ' The literal holds two static strings and one bound slot, and renders them as static
            ' 0, bound 0, static 1. Static 0 closes the previous cell and opens a 15%-wide cell,
            ' so the barcode text lands at the start of that cell.
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                       " & vbCrLf & "                                     <td style=""width: 15%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control630
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the single bound slot with the row's barcode. It uses Me.Eval, which reads the
        ''' data item on top of the page's current binding context. During repeater binding that is
        ''' the same row as container.DataItem, but Eval throws if called outside data binding.
        ''' </summary>
        Public Sub __DataBind__control630(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("PDN_BARCODE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control631() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidBarcode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control631
            Return ctrl
        End Function

        ''' <summary>
        ''' Copies the same PDN_BARCODE value into a hidden field, so the barcode is both shown as
        ''' text and posted back with the form.
        ''' </summary>
        Public Sub __DataBinding__control631(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("PDN_BARCODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the quantity box for each row. onfocus selects the existing text, so typing
        ''' replaces the bound quantity instead of appending to it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control632() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            ' MaxLength renders as the maxlength attribute, which limits typing in the browser to
            ' six characters, for example 999999. The posted value is not range-checked in this
            ' method.
            ctrl.MaxLength = 6
            ' The keypress handler returns whatever NumbersOnly returns, so a false result cancels
            ' the keystroke in the browser.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 89%; text-align: right;")
            ctrl.ID = "txtqty"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control632
            Return ctrl
        End Function

        ''' <summary>
        ''' Seeds the editable quantity with the row's QTY through Eval. After a postback, the
        ''' user's posted entry replaces this value.
        ''' </summary>
        Public Sub __DataBinding__control632(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("QTY"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control633() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidMRP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control633
            Return ctrl
        End Function

        ''' <summary>
        ''' MRP and RATE below are bound through Eval, while other fields use the DataItem indexer;
        ''' both read the same row, so either form works with a DataRowView source.
        ''' </summary>
        Public Sub __DataBinding__control633(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("MRP"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control634() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidRate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control634
            Return ctrl
        End Function

        Public Sub __DataBinding__control634(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("RATE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control635() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidOrginalMRP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control635
            Return ctrl
        End Function

        ''' <summary>
        ''' Keeps the row's ITN_ORIGINALMRP beside HidMRP, so the two values are posted together for
        ''' each row.
        ''' </summary>
        Public Sub __DataBinding__control635(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ITN_ORIGINALMRP"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control636() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSupplierCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control636
            Return ctrl
        End Function

        ''' <summary>
        ''' Posts each row's supplier code, document type and received date with the form. This lets
        ''' the server or script read them per row without another lookup.
        ''' </summary>
        Public Sub __DataBinding__control636(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control637() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDocType"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control637
            Return ctrl
        End Function

        Public Sub __DataBinding__control637(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ITC_DOCTYPE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control638() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidReceivedDate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control638
            Return ctrl
        End Function

        Public Sub __DataBinding__control638(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(container.DataItem("ITD_DOCDT"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Item template for the barcode repeater. InstantiateIn calls it once per data row with
        ''' that row's RepeaterItem as ctrl, so every row gets fresh control instances. The order of
        ''' the AddParsedSubObject calls is the render order, and the literal strings carry the td
        ''' and tr tags. Reordering or dropping a call would therefore break the table markup or
        ''' move fields into the wrong cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control624(ByVal ctrl As Control)
            ' The row opens with the literal from __BuildControl__control625, followed by three
            ' hidden fields from builders 626 to 628, all before the expiry date field.
            Dim rowStart As DataBoundLiteralControl = Me.__BuildControl__control625()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(rowStart)
            Dim hidden626 As HtmlInputHidden = Me.__BuildControl__control626()
            parser.AddParsedSubObject(hidden626)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               "))
            Dim hidden627 As HtmlInputHidden = Me.__BuildControl__control627()
            parser.AddParsedSubObject(hidden627)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim hidden628 As HtmlInputHidden = Me.__BuildControl__control628()
            parser.AddParsedSubObject(hidden628)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             "))
            Dim hidExpiryDate As HtmlInputHidden = Me.__BuildControl__control629()
            parser.AddParsedSubObject(hidExpiryDate)
            ' The barcode literal must follow hidExpiryDate, because its first static string
            ' closes the current cell and opens the barcode cell.
            Dim barcodeLiteral As DataBoundLiteralControl = Me.__BuildControl__control630()
            parser.AddParsedSubObject(barcodeLiteral)
            Dim hidBarcode As HtmlInputHidden = Me.__BuildControl__control631()
            parser.AddParsedSubObject(hidBarcode)
            ' Closes the barcode cell and opens the right-aligned 10% cell that holds the quantity
            ' box and the remaining hidden fields.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                       " & vbCrLf & "                                        <td style=""width: 10%; text-align: right;"">" & vbCrLf & "                                            "))
            Dim txtqty As HtmlInputText = Me.__BuildControl__control632()
            parser.AddParsedSubObject(txtqty)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               "))
            Dim hidMRP As HtmlInputHidden = Me.__BuildControl__control633()
            parser.AddParsedSubObject(hidMRP)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                               "))
            Dim hidRate As HtmlInputHidden = Me.__BuildControl__control634()
            parser.AddParsedSubObject(hidRate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 "))
            Dim hidOrginalMRP As HtmlInputHidden = Me.__BuildControl__control635()
            parser.AddParsedSubObject(hidOrginalMRP)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 "))
            Dim hidSupplierCode As HtmlInputHidden = Me.__BuildControl__control636()
            parser.AddParsedSubObject(hidSupplierCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                              "))
            Dim hidDocType As HtmlInputHidden = Me.__BuildControl__control637()
            parser.AddParsedSubObject(hidDocType)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim hidReceivedDate As HtmlInputHidden = Me.__BuildControl__control638()
            parser.AddParsedSubObject(hidReceivedDate)
            ' Closes the last cell and the row. Together with the opening literal, each data row
            ' yields exactly one tr.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                                       " & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Footer template: it emits only closing tbody and table tags, so the header and item
        ''' templates must leave a table and tbody open for these tags to pair with.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control639(ByVal ctrl As Control)
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Builds RptBarcode and stores it in the page field before setting its templates, so
        ''' code-behind can reach it through Me.RptBarcode. No data source is set here; rows appear
        ''' only after code assigns DataSource and calls DataBind, which runs the item template once
        ''' per row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptBarcode() As Repeater
            Dim ctrl As New Repeater()
            Me.RptBarcode = ctrl
            ' Each template is wrapped in a CompiledTemplateBuilder that calls the given build
            ' method each time the repeater instantiates that template.
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control623))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control624))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control639))
            ctrl.ID = "RptBarcode"
            Return ctrl
        End Function

        ''' <summary>
        ''' Wraps the repeater in a div fixed at 160px high with overflow auto, so a long barcode
        ''' list scrolls inside the popup instead of stretching it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.div2 = ctrl
            ctrl.ID = "div2"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 160px; color: black; overflow: auto;")
            Dim repeater As Repeater
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              "))
            repeater = Me.__BuildControlRptBarcode()
            parser.AddParsedSubObject(repeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the popup's Print button. ApplyStyleSheetSkin runs first, so the CssClass and
        ''' Text set afterward take precedence over any style sheet skin values. No Click handler is
        ''' attached in this method.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnBarCodePrint() As Button
            Dim ctrl As New Button()
            Me.btnBarCodePrint = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnBarCodePrint"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
            ctrl.CssClass = "NewButton"
            ctrl.Text = "Print"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the barcode popup container. Visible=False means it is not rendered at all, not
        ''' merely hidden by CSS, until server code sets DivBarcodePrint.Visible to True. Its
        ''' children are still created and kept in the control tree, so the repeater can be bound
        ''' while the popup is hidden.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivBarcodePrint() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.DivBarcodePrint = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DivBarcodePrint"
            ctrl.Visible = False
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow LGBorder")
            ' Absolute positioning with a negative top margin and a 30% left margin lays the box
            ' over the page content rather than in the page flow.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%; overflow: hidden; height: auto; min-height: 100px; max-height: none; position: absolute; margin-top: -29%; margin-left: 30%;")
            Dim closeButton As ImageButton
            Dim listDiv As HtmlGenericControl
            Dim printButton As Button
            Dim parser As IParserAccessor = ctrl
            ' Static markup blocks are taken from the page's string resource by offset and length.
            ' Each pair must match that resource exactly, or the surrounding HTML is cut off. The
            ' order is: markup, close button, markup, scrolling list, print button.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(266259, 273, True))
            closeButton = Me.__BuildControlBtnCloseBarcode()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(266532, 324, True))
            listDiv = Me.__BuildControldiv2()
            parser.AddParsedSubObject(listDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
            printButton = Me.__BuildControlbtnBarCodePrint()
            parser.AddParsedSubObject(printButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Page-level hidden fields like this one are stored in page fields, so code-behind can
        ''' read the posted Value on postback. With no initial value, each starts as an empty
        ''' string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnYesNo() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnYesNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnYesNo"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMarkedPOs() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnMarkedPOs = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMarkedPOs"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidFromPO() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidFromPO = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFromPO"
            Return ctrl
        End Function

        ''' <summary>
        ''' A plain button (type "button", not submit) hidden with display:none. It stays in the
        ''' DOM, so client script can find it by ID and trigger it, while the user never sees it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNactivateYesNo() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            Me.BTNactivateYesNo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "BTNactivateYesNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            ctrl.Value = "YesNo"
            Return ctrl
        End Function

        ''' <summary>
        ''' Same pattern as BTNactivateYesNo: an invisible non-submit button that client script can
        ''' locate and click.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnprintbarcode() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            Me.btnprintbarcode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnprintbarcode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            ctrl.Value = "barcode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnEditMode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnEditMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnEditMode"
            Return ctrl
        End Function

        ''' <summary>
        ''' Like hdnEditMode, this hidden field starts empty, and its posted value is available to
        ''' server code after each postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidEditBatchCliked() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidEditBatchCliked = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidEditBatchCliked"
            Return ctrl
        End Function

        ''' <summary>
        ''' Image button that closes the held-GRN panel. The relative ImageUrl resolves from the
        ''' page's folder, so moving the page changes which image file is requested.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCloseHeldGRN() As ImageButton
            Dim ctrl As New ImageButton()
            Me.btnCloseHeldGRN = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border: none")
            ctrl.ID = "btnCloseHeldGRN"
            ctrl.ImageUrl = "../Img/whiteclose.png"
            Return ctrl
        End Function

        ''' <summary>
        ''' Select-all checkbox built inside a header template. Because it is created per template
        ''' instance and not stored in a page field, server code must reach it through FindControl
        ''' on the header item. The inline display:none keeps it hidden, and the class name gives
        ''' script a selector.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control641() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            ctrl.ID = "chkAllGrnSelect"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkAllHeldGRN")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;" & vbCrLf & "                                                    float: left; margin-top: 5px; margin-left: 5px;display:none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden flag next to the select-all checkbox. It renders "N" on first load, and on
        ''' postback it carries whatever value the client left in it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control642() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidAllHeldGrnSelect"
            ctrl.Value = "N"
            Return ctrl
        End Function

        ''' <summary>
        ''' Header template: a resource-based block of header markup, then the checkbox and its
        ''' hidden flag inside the last header cell. The final literal closes thead and opens tbody,
        ''' which the item rows and a footer must then close.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control640(ByVal ctrl As Control)
            Dim chkAllGrnSelect As HtmlInputCheckBox
            Dim hidAllHeldGrnSelect As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(266856, 1096, True))
            chkAllGrnSelect = Me.__BuildControl__control641()
            parser.AddParsedSubObject(chkAllGrnSelect)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidAllHeldGrnSelect = Me.__BuildControl__control642()
            parser.AddParsedSubObject(hidAllHeldGrnSelect)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </th>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </thead>" & vbCrLf & "                                    <tbody>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Literal with three static strings and two bound slots, rendered as static 0, bound 0,
        ''' static 1, bound 1, static 2. This puts the row number in the 6% cell and the bill number
        ''' at the start of the 15% cell of a new row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control644() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                    <td style=""width: 6%"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 15%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control644
            Return ctrl
        End Function

        ''' <summary>
        ''' Slot 0 takes ItemIndex + 1, giving a 1-based row number; for example, the third bound
        ''' row has ItemIndex 2 and shows "3". Slot 1 takes PUC_BILLNO through Eval, and a null
        ''' value renders as empty text.
        ''' </summary>
        Public Sub __DataBind__control644(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Me.Eval("PUC_BILLNO"), CultureInfo.CurrentCulture))
        End Sub
    End Class
End Namespace
