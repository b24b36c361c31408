Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Builds the temporary-GRN popup container as a div and assigns it to the page field
    ''' divTemporaryGRN. It adds its children in render order: static opening markup, the close
    ''' button, closing tags, the repeater, and the load and refresh buttons. The inline
    ''' display:none means the div renders hidden until its style is changed. Moving any
    ''' AddParsedSubObject call moves that child's output in the HTML.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivTemporaryGRN() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' The page field is set to the new instance before any property is set, so page code that
        ' reads divTemporaryGRN sees the same object that ends up in the control tree.
        divTemporaryGRN = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divTemporaryGRN"
        ' Class and style go through IAttributeAccessor as raw HTML attributes, so the strings are
        ' emitted as written with no server-side style parsing.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 50%; overflow: hidden; position: absolute; top: 30%; margin-left: 30%;display:none;height:46%;padding:1em; ")
        Dim closeButton As System.Web.UI.WebControls.ImageButton
        Dim repeater As System.Web.UI.WebControls.Repeater
        Dim loadButton, refreshButton As System.Web.UI.WebControls.Button
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        ' Starts the div's content with static markup read from the page's string resource, not
        ' from an inline literal. The true flag marks that text as ASCII-only for the resource
        ' reader.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(261941, 276, True))
        closeButton = __BuildControlbtnCloseTemporaryGRN()
        parser.AddParsedSubObject(closeButton)
        ' Emits two closing div tags. These pair with div elements opened in the resource markup
        ' added just above, so editing either side means editing the other to keep the HTML
        ' balanced.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                         </div>" & vbCrLf & vbCrLf & "                        "))
        repeater = __BuildControlrptTemporaryGRN()
        parser.AddParsedSubObject(repeater)
        ' Whitespace literals between controls only keep the rendered source formatted; dropping
        ' them changes no behaviour beyond inline whitespace.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        loadButton = __BuildControlBTNloadTemporaryGRN()
        parser.AddParsedSubObject(loadButton)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        refreshButton = __BuildControlBTNRefreshTemporaryGRN()
        parser.AddParsedSubObject(refreshButton)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the image button that closes the purchase-order popup and stores it in
    ''' btnClosePurchaseOrder. ApplyStyleSheetSkin runs first, so the explicit style, ID and
    ''' ImageUrl set afterwards take precedence over any stylesheet-theme skin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnClosePurchaseOrder() As System.Web.UI.WebControls.ImageButton
        Dim result As System.Web.UI.WebControls.ImageButton
        Dim ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        btnClosePurchaseOrder = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "border: none;")
        ctrl.ID = "btnClosePurchaseOrder"
        ' The image path is relative, so the browser resolves it against the page's URL. It goes
        ' one folder up from the page into Img.
        ctrl.ImageUrl = "../Img/whiteclose.png"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the radio button for the purchase-order list. Its GroupName, DynList, is shared with
    ''' rdoWO, so the browser lets only one of the two be checked. AutoPostBack makes a change of
    ''' choice submit the form at once, so the server can act on the new selection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrdoPO() As System.Web.UI.WebControls.RadioButton
        Dim result As System.Web.UI.WebControls.RadioButton
        Dim ctrl As System.Web.UI.WebControls.RadioButton = New System.Web.UI.WebControls.RadioButton()
        rdoPO = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "rdoPO"
        ctrl.GroupName = "DynList"
        ctrl.AutoPostBack = True
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the work-order radio button, paired with rdoPO through the shared DynList group.
    ''' Like rdoPO, it posts back as soon as it is chosen.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrdoWO() As System.Web.UI.WebControls.RadioButton
        Dim result As System.Web.UI.WebControls.RadioButton
        Dim ctrl As System.Web.UI.WebControls.RadioButton = New System.Web.UI.WebControls.RadioButton()
        rdoWO = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "rdoWO"
        ctrl.GroupName = "DynList"
        ctrl.AutoPostBack = True
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the header's select-all checkbox. No page field is assigned, so server code can
    ''' reach it only through FindControl on the repeater's header item, by the ID chkAllpoSelect.
    ''' The class chkAllPO gives client script and CSS a fixed hook, because the rendered id gets a
    ''' prefix from the repeater.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control588() As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputCheckBox = New System.Web.UI.HtmlControls.HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAllpoSelect"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "chkAllPO")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the hidden field that goes with the select-all checkbox. It starts at "N" on every
    ''' render, and its posted value is whatever the client leaves in it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control589() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidAllpoSelect"
        ctrl.Value = "N"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Fills the repeater's header item. The static resource markup comes first, followed by the
    ''' select-all checkbox and its hidden field. The closing literal ends the header row and thead
    ''' and opens tbody, which the footer template later closes together with the table. Header,
    ''' item and footer markup must therefore stay balanced across all three templates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control587(ByVal __ctrl As System.Web.UI.Control)
        Dim allSelectCheckBox As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim allSelectHidden As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(262217, 879, True))
        allSelectCheckBox = __BuildControl__control588()
        parser.AddParsedSubObject(allSelectCheckBox)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        allSelectHidden = __BuildControl__control589()
        parser.AddParsedSubObject(allSelectHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </th>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </thead>" & vbCrLf & "                                <tbody>" & vbCrLf & "                        "))
    End Sub

    ''' <summary>
    ''' Creates the literal that opens each row and its first two cells. With 3 static and 2 bound
    ''' strings, it renders static0, bound0, static1, bound1, static2. That gives a tr, a
    ''' right-aligned serial cell, then the opening of a maroon cell that holds the PO number.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control591() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                            <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                <td style=""width: 6%;text-align:right;padding-right:1em;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 15%; color: maroon;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(2, vbCrLf & "                                    ")
        ' The bound slots stay empty until the repeater item is data-bound. At that point this
        ' handler fills them from the current row.
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control591
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Fills the row-number slot and the PO-number slot. ItemIndex is zero-based, so 1 is added:
    ''' the third row has ItemIndex 2 and shows "3". Me.Eval reads PO_NO from the data item of the
    ''' repeater row currently being bound. A field value of Nothing becomes an empty string through
    ''' Convert.ToString.
    ''' </summary>
    Public Sub __DataBind__control591(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, System.Convert.ToString(Me.Eval("PO_NO"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the hidden field hidPONUM for the row's PO number. Because each RepeaterItem is a
    ''' naming container, every row renders this field with its own prefixed name, so postback reads
    ''' need the item's FindControl and not the bare ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control592() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPONUM"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control592
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Copies PO_NO into the hidden field, so the value posted back matches the number shown in the
    ''' same row.
    ''' </summary>
    Public Sub __DataBinding__control592(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("PO_NO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the per-row hidden field hidPOSLNO. It is filled at bind time and shows nothing in
    ''' the cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control593() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPOSLNO"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control593
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Stores POC_SLNO as text using the current culture, so numeric formatting follows the server
    ''' culture.
    ''' </summary>
    Public Sub __DataBinding__control593(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("POC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the per-row hidden field hidApprovalUser. It is filled at bind time and shows
    ''' nothing in the cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control594() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidApprovalUser"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control594
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Copies PO_APPR_USR from the current row into the hidden field.
    ''' </summary>
    Public Sub __DataBinding__control594(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("PO_APPR_USR"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the literal with 2 static strings and 1 bound slot. It closes the PO-number cell,
    ''' opens the 20%-wide date cell, and places the formatted date between those two strings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control595() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 20%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control595
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Formats POD_DATE for display by passing the value and the pattern dd/MM/yyyy to
    ''' GenFunction.GetDateString, with a new GenFunction made for each row. CDate needs a value it
    ''' can convert; a DBNull date cannot be converted and the bind throws for that row.
    ''' </summary>
    Public Sub __DataBind__control595(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(New Global.GenFunction().GetDateString(CDate(Me.Eval("POD_DATE")), "dd/MM/yyyy"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the hidden field hidPODDate. It carries the row's unformatted POD_DATE alongside the
    ''' formatted text shown in the cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control596() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPODDate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control596
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Converts POD_DATE with the current culture, not the dd/MM/yyyy pattern used for display. The
    ''' posted text therefore depends on the server's culture, and any code that parses it back must
    ''' use the same culture.
    ''' </summary>
    Public Sub __DataBinding__control596(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("POD_DATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the literal that closes the date cell and opens the 58%-wide supplier cell. The
    ''' supplier name goes in its single bound slot.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control597() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 58%;"">" & vbCrLf & "                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                    ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control597
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Fills the supplier cell with SUC_NAME from the current row.
    ''' </summary>
    Public Sub __DataBind__control597(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("SUC_NAME"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the hidden field hidSUCODE, which carries the supplier code for the row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control598() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUCODE"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control598
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Copies SU_CODE into the hidden field. It is the only place in the row where the code
    ''' appears, since the cell shows the name.
    ''' </summary>
    Public Sub __DataBinding__control598(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("SU_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the hidden field hidSUNAME. It posts the same SUC_NAME value that is shown in the
    ''' supplier cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control599() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUNAME"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control599
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control599(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("SUC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the per-row selection checkbox. Unlike the header checkbox it has no fixed class;
    ''' the class is set from row data when the item is bound.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control600() As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim result As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputCheckBox = New System.Web.UI.HtmlControls.HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        ctrl.ID = "chkpoSelect"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control600
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Sets the checkbox's class attribute to the string that ConfirmGSTclasses returns for "P",
    ''' the row's POC_IGSTBILL and the row's POC_GSTSUPPLIER. Rows can therefore render different
    ''' classes depending on those two fields. CStr cannot convert DBNull, so both fields need
    ''' non-null values or the bind throws.
    ''' </summary>
    Public Sub __DataBinding__control600(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputCheckBox = CType(sender, System.Web.UI.HtmlControls.HtmlInputCheckBox)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("class", System.Convert.ToString(ConfirmGSTclasses("P", CStr(Me.Eval("POC_IGSTBILL")), CStr(Me.Eval("POC_GSTSUPPLIER"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the per-row hidden flag hidpoSelect. It has no data-binding handler, so every row
    ''' renders it as "N", the same starting value as the header's hidden field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control601() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidpoSelect"
        ctrl.Value = "N"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the hidden field hidPOIGST for the row's POC_IGSTBILL value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control602() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPOIGST"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control602
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Posts POC_IGSTBILL as text. It is the same field that feeds the checkbox class above.
    ''' </summary>
    Public Sub __DataBinding__control602(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("POC_IGSTBILL"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the hidden field hidPORegisteredSupplier for the row's POC_GSTSUPPLIER value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control603() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPORegisteredSupplier"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control603
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Posts POC_GSTSUPPLIER as text, the second field that feeds the checkbox class.
    ''' </summary>
    Public Sub __DataBinding__control603(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Me.Eval("POC_GSTSUPPLIER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Fills one repeater item per data row. The order of adds fixes the cell layout. The first
    ''' cell holds the serial literal with the PO-number, serial-number and approval-user hidden
    ''' fields. Next comes the date cell with its hidden date, then the supplier cell with the code
    ''' and name hidden fields. Last is the selection cell with the checkbox, the selection flag,
    ''' and the IGST and supplier-GST hidden fields.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control590(ByVal __ctrl As System.Web.UI.Control)
        ' The row-opening literal is built as part of the declaration, before the parser is taken.
        ' It is still added first, so its tr and td markup comes before every other child.
        Dim serialLiteral As System.Web.UI.DataBoundLiteralControl = __BuildControl__control591()
        Dim selectCheckBox As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim selectHidden, igstHidden, supplierHidden, poNumHidden, poSlNoHidden, approvalUserHidden As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim dateLiteral As System.Web.UI.DataBoundLiteralControl
        Dim podDateHidden As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim supplierLiteral As System.Web.UI.DataBoundLiteralControl
        Dim suCodeHidden, suNameHidden As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(serialLiteral)
        poNumHidden = __BuildControl__control592()
        parser.AddParsedSubObject(poNumHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        poSlNoHidden = __BuildControl__control593()
        parser.AddParsedSubObject(poSlNoHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        ' The approval-user field is followed directly by the date literal with no whitespace
        ' literal between them. The date literal's first static string closes the PO-number cell.
        approvalUserHidden = __BuildControl__control594()
        parser.AddParsedSubObject(approvalUserHidden)
        dateLiteral = __BuildControl__control595()
        parser.AddParsedSubObject(dateLiteral)
        podDateHidden = __BuildControl__control596()
        parser.AddParsedSubObject(podDateHidden)
        supplierLiteral = __BuildControl__control597()
        parser.AddParsedSubObject(supplierLiteral)
        suCodeHidden = __BuildControl__control598()
        parser.AddParsedSubObject(suCodeHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        suNameHidden = __BuildControl__control599()
        parser.AddParsedSubObject(suNameHidden)
        ' Closes the supplier cell and opens the narrow right-aligned cell that holds the
        ' selection controls.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 1%; text-align: right; padding-right: 2px;"">" & vbCrLf & "                                    "))
        selectCheckBox = __BuildControl__control600()
        parser.AddParsedSubObject(selectCheckBox)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        selectHidden = __BuildControl__control601()
        parser.AddParsedSubObject(selectHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        igstHidden = __BuildControl__control602()
        parser.AddParsedSubObject(igstHidden)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        supplierHidden = __BuildControl__control603()
        parser.AddParsedSubObject(supplierHidden)
        ' Closes the selection cell and the row. Each item therefore emits exactly one complete tr
        ' inside the tbody opened by the header.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        "))
    End Sub

    ''' <summary>
    ''' Fills the footer item. It closes the tbody and table that the header opened, so it must
    ''' change whenever the header's table structure does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control604(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </tbody> </table>" & vbCrLf & "                        "))
    End Sub

    ''' <summary>
    ''' Creates the repeater rptPurchaseOrder and stores it in the page field. Each template wraps a
    ''' builder method as a delegate. On binding, the header builder runs once, the item builder
    ''' once for each data row, and the footer builder once. Nothing here sets a data source, so
    ''' rows appear only once the repeater is given data and bound.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrptPurchaseOrder() As System.Web.UI.WebControls.Repeater
        Dim result As System.Web.UI.WebControls.Repeater
        Dim ctrl As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
        rptPurchaseOrder = ctrl
        ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control587))
        ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control590))
        ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control604))
        ctrl.ID = "rptPurchaseOrder"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the button labelled Select and stores it in BTNloadPurchaseOrder. The CssClass
    ''' NewButton is set after ApplyStyleSheetSkin, so it overrides any CssClass from the skin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlBTNloadPurchaseOrder() As System.Web.UI.WebControls.Button
        Dim result As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        BTNloadPurchaseOrder = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNloadPurchaseOrder"
        ' Both popup buttons float right. The first floated element sits furthest right, so
        ' because this button is added before Refresh, Select renders to the right of Refresh.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-top:1em; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        ctrl.CssClass = "NewButton"
        ctrl.Text = "Select"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the button labelled Refresh and stores it in BTNRefreshPurchaseOrder. Its style
    ''' matches the Select button so the two line up.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlBTNRefreshPurchaseOrder() As System.Web.UI.WebControls.Button
        Dim result As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        BTNRefreshPurchaseOrder = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNRefreshPurchaseOrder"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-top:1em;float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        ctrl.CssClass = "NewButton"
        ctrl.Text = "Refresh"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the purchase-order popup div and stores it in divPurchaseOrder. It holds, in render
    ''' order, the static heading markup, the close button, the PO/WO radio pair in its own
    ''' positioned div, the repeater table, and the Select and Refresh buttons. The class "LGBorder
    ''' loadpo" adds a loadpo hook beyond the shared border class, and display:none renders the
    ''' popup hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivPurchaseOrder() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        divPurchaseOrder = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divPurchaseOrder"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder loadpo")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "position: absolute; width: 50%; overflow: hidden; height: 50%; left: 30%; display: none;")
        Dim closeButton As System.Web.UI.WebControls.ImageButton
        Dim poRadio, woRadio As System.Web.UI.WebControls.RadioButton
        Dim repeater As System.Web.UI.WebControls.Repeater
        Dim loadButton, refreshButton As System.Web.UI.WebControls.Button
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(263096, 275, True))
        closeButton = __BuildControlbtnClosePurchaseOrder()
        parser.AddParsedSubObject(closeButton)
        ' Closes two divs opened in the resource markup above. It then opens an absolutely
        ' positioned div, 6% from the top, that wraps the radio buttons and is closed after the
        ' Work Order label.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                                         <div style=""margin-top:6%;position:absolute"">" & vbCrLf & "                    "))
        poRadio = __BuildControlrdoPO()
        parser.AddParsedSubObject(poRadio)
        ' The label points at the radio by the literal id rdoPO. Clicking the label selects the
        ' radio only while the rendered client id is exactly rdoPO.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        <label for=""rdoPO"">" & vbCrLf & "                            Purchase Order</label>" & vbCrLf & "                    "))
        woRadio = __BuildControlrdoWO()
        parser.AddParsedSubObject(woRadio)
        ' Labels rdoWO the same way, then closes the radio wrapper div opened before the PO radio.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        <label for=""rdoWO"">" & vbCrLf & "                            Work Order</label>" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        repeater = __BuildControlrptPurchaseOrder()
        parser.AddParsedSubObject(repeater)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    "))
        loadButton = __BuildControlBTNloadPurchaseOrder()
        parser.AddParsedSubObject(loadButton)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    "))
        refreshButton = __BuildControlBTNRefreshPurchaseOrder()
        parser.AddParsedSubObject(refreshButton)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Creates the image button stored in btnClosePOList, with border:0 and the same relative close
    ''' image as the other popups. This builder does not add it to any container; it only configures
    ''' and returns the button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlbtnClosePOList() As System.Web.UI.WebControls.ImageButton
        Dim result As System.Web.UI.WebControls.ImageButton
        Dim ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        btnClosePOList = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "border:0;")
        ctrl.ID = "btnClosePOList"
        ctrl.ImageUrl = "../Img/whiteclose.png"
        result = ctrl
        Return result
    End Function

End Class
End Namespace
