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
    ''' Builds the server controls for a popup that lists temporary GRN records and lets the user
    ''' pick some of them. A run of hidden inputs and hidden buttons belongs to the main GRN page.
    ''' After them, a Repeater is built whose header, item and footer template methods emit a table.
    ''' Each row shows a serial number, GR_NO, a formatted date and a supplier name, and carries the
    ''' raw values in hidden inputs next to a selection checkbox. The builders only create and
    ''' configure controls and their data-binding handlers; the caller supplies the data source and
    ''' triggers binding.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhidPOValidation() As HtmlInputHidden
        ' The page field is pointed at the new instance, so page code that reads hidPOValidation
        ' works with the control that is rendered; the other hidden-input builders down to
        ' hidbarcodeqty repeat these steps with their own field and ID.
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidPOValidation = ctrl
        ' Sets this page as the control's template owner, the same as every other builder here
        ' that sets TemplateControl.
        ctrl.TemplateControl = Me
        ' Setting type through IAttributeAccessor stores it as a raw attribute, so it is written
        ' out exactly as given.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID is what the posted value is matched against on postback, so renaming it here
        ' requires the same change wherever the page or script reads this field.
        ctrl.ID = "hidPOValidation"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidActiveItem() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ' Same pattern as hidPOValidation: field, owner, type attribute, then ID.
        hidActiveItem = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidActiveItem"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidCess() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidCess = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCess"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidGST() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidGST = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGST"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidGrnQtyDecimal() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ' hidGrnQtyDecimal follows the same steps, and its value is left for other page code to
        ' fill.
        hidGrnQtyDecimal = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGrnQtyDecimal"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidbarcodeprint() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidbarcodeprint = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbarcodeprint"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidbarcodeqty() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidbarcodeqty = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbarcodeqty"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNforRetreiveData() As Button
        Dim result As Button
        Dim ctrl As New Button()
        BTNforRetreiveData = ctrl
        ctrl.TemplateControl = Me
        ' The stylesheet skin is applied before the ID, style and text are set, so any value
        ' assigned below wins over a skin value for the same property.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNforRetreiveData"
        ' With display:none the button is never visible, although it still renders and can post
        ' back if something clicks it programmatically.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ' An empty caption keeps the button from showing any text even if the style is overridden.
        ctrl.Text = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnForOfferItems() As Button
        Dim result As Button
        Dim ctrl As New Button()
        ' Same hidden, captionless button pattern as BTNforRetreiveData.
        btnForOfferItems = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnForOfferItems"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNforCalDiscount() As Button
        Dim result As Button
        Dim ctrl As New Button()
        ' Same hidden, captionless button pattern; only the field and ID differ.
        BTNforCalDiscount = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNforCalDiscount"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNbatchReset() As Button
        Dim result As Button
        Dim ctrl As New Button()
        ' BTNbatchReset is built the same hidden, captionless way.
        BTNbatchReset = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNbatchReset"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNresetTax() As Button
        Dim result As Button
        Dim ctrl As New Button()
        ' BTNresetTax is built the same hidden, captionless way.
        BTNresetTax = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNresetTax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = ""
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidQuantityRound() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ' Another plain hidden input, wired to the hidQuantityRound field like those above.
        hidQuantityRound = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidQuantityRound"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnCloseTemporaryGRN() As ImageButton
        Dim result As ImageButton
        Dim ctrl As New ImageButton()
        ' Unlike most builders above, this one sets no TemplateControl before the skin is applied.
        btnCloseTemporaryGRN = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "border: none;")
        ctrl.ID = "btnCloseTemporaryGRN"
        ' The image path is page-relative, not app-rooted with ~, so the browser resolves it
        ' against the page's own folder.
        ctrl.ImageUrl = "../Img/whiteclose.png"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control571() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ' This checkbox has no page field; it exists only inside the repeater header, so it is
        ' reached through the repeater's header item.
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAllGrnSelect"
        ' The chkAllTmpGRN class is the only class set on the header checkbox; row checkboxes get
        ' their class from data binding instead.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "chkAllTmpGRN")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control572() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidAllGrnSelect"
        ' Starts as "N", the same default each row's hidGrnSelect uses.
        ctrl.Value = "N"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control570(templateContainer As Control)
        Dim selectAllCheckBox As HtmlInputCheckBox
        Dim selectAllField As HtmlInputHidden
        ' AddParsedSubObject appends children in call order, so the order of these calls is the
        ' order of the rendered markup.
        Dim parser As IParserAccessor = templateContainer
        ' The leading header markup comes from the page's resource block rather than an inline
        ' string; its content is not visible in this code.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(261018, 923, True))
        selectAllCheckBox = __BuildControl__control571()
        parser.AddParsedSubObject(selectAllCheckBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        selectAllField = __BuildControl__control572()
        parser.AddParsedSubObject(selectAllField)
        ' Closes the th, tr and thead and opens tbody; the footer template's literal closes that
        ' tbody and the table.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </th>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </thead>" & vbCrLf & "                                    <tbody>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control574() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' Three static strings and two bound strings are written interleaved: static0, bound0,
        ' static1, bound1, static2, so the row number falls in the 6% cell and GR_NO in the maroon
        ' 15% cell.
        Dim ctrl As New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                    <td style=""width: 6%;text-align:right;padding-right:1em;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 15%;color: maroon;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(2, vbCrLf & "                                        ")
        ' The bound strings are filled only when the DataBinding event fires, so nothing appears
        ' until the repeater is data-bound.
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control574
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control574(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' ItemIndex is zero-based, so adding one numbers rows from 1; the first item (index 0)
        ' shows "1" and the fifth (index 4) shows "5".
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        ' Me.Eval reads from the page's current data-binding context, which during a repeater bind
        ' is the item being bound.
        target.SetDataBoundString(1, Convert.ToString(Me.Eval("GR_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control575() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID repeats in every row, but each RepeaterItem is a naming container, so the
        ' rendered names are unique per row.
        ctrl.ID = "hidGRNNUM"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control575
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control575(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Holds GR_NO as text so the same number shown in the row is posted back with it.
        target.Value = Convert.ToString(Me.Eval("GR_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control576() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGRNSLNO"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control576
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control576(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' GRC_SLNO is carried only in this hidden field and is not displayed in the row.
        target.Value = Convert.ToString(Me.Eval("GRC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control577() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' One bound string between two static strings: the bound value sits inside the 20% date
        ' cell that static0 opens.
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control577
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control577(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' CDate requires GRD_DATE to be convertible to a date; a null or DBNull value makes it
        ' throw and stops binding. The "dd/MM/yyyy" pattern is passed to
        ' GenFunction.GetDateString, which produces the displayed text.
        target.SetDataBoundString(0, Convert.ToString(New Global.GenFunction().GetDateString(CDate(Me.Eval("GRD_DATE")), "dd/MM/yyyy"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control578() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGRDDate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control578
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control578(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' The hidden copy uses Convert.ToString under the current culture, not the dd/MM/yyyy
        ' pattern, so its text format can differ from the visible date.
        target.Value = Convert.ToString(Me.Eval("GRD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control579() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Closes the date cell and opens the 58% cell that holds the supplier name.
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 58%;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control579
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control579(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' SUC_NAME is shown here and also stored in hidSUNAME below.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("SUC_NAME"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control580() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUCODE"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control580
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control580(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' The supplier code is carried only in this hidden field, never displayed.
        target.Value = Convert.ToString(Me.Eval("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control581() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUNAME"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control581
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control581(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Same SUC_NAME value as the visible cell, kept so it posts back with the row.
        target.Value = Convert.ToString(Me.Eval("SUC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control582() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        ctrl.ID = "chkGrnSelect"
        ' No class is set at build time; the data-binding handler below adds it per row.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control582
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control582(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputCheckBox = DirectCast(sender, HtmlInputCheckBox)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' The class comes from ConfirmGSTclasses called with "T" and the row's GRC_IGSTBILL and
        ' GRC_GSTSUPPLIER values. CStr throws on DBNull, so both columns must be non-null for
        ' binding to succeed.
        DirectCast(target, IAttributeAccessor).SetAttribute("class", Convert.ToString(ConfirmGSTclasses("T", CStr(Me.Eval("GRC_IGSTBILL")), CStr(Me.Eval("GRC_GSTSUPPLIER"))), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control583() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGrnSelect"
        ' Each row's selection flag starts as "N" whenever the row is built.
        ctrl.Value = "N"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control584() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTempGrnIGST"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control584
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control584(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Keeps GRC_IGSTBILL beside the checkbox whose class was derived from it.
        target.Value = Convert.ToString(Me.Eval("GRC_IGSTBILL"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control585() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTempGrnRegisteredSupplier"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control585
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control585(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = DirectCast(target.BindingContainer, RepeaterItem)
        ' Keeps GRC_GSTSUPPLIER beside the checkbox whose class was derived from it.
        target.Value = Convert.ToString(Me.Eval("GRC_GSTSUPPLIER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control573(templateContainer As Control)
        Dim rowLiteral As DataBoundLiteralControl = __BuildControl__control574()
        Dim selectField, igstField, registeredSupplierField, grnNumField, grnSlNoField As HtmlInputHidden
        Dim dateLiteral As DataBoundLiteralControl
        Dim grdDateField As HtmlInputHidden
        Dim supplierLiteral As DataBoundLiteralControl
        Dim suCodeField, suNameField As HtmlInputHidden
        Dim selectCheckBox As HtmlInputCheckBox
        Dim parser As IParserAccessor = templateContainer
        ' The row literal opens the tr and the first two cells, so it must be the first child
        ' added.
        parser.AddParsedSubObject(rowLiteral)
        grnNumField = __BuildControl__control575()
        ' hidGRNNUM lands inside the GR_NO cell, after the bound number.
        parser.AddParsedSubObject(grnNumField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        grnSlNoField = __BuildControl__control576()
        parser.AddParsedSubObject(grnSlNoField)
        dateLiteral = __BuildControl__control577()
        ' The date literal closes the GR_NO cell before opening the date cell, so the hidden
        ' fields added just above end up in the GR_NO cell.
        parser.AddParsedSubObject(dateLiteral)
        grdDateField = __BuildControl__control578()
        parser.AddParsedSubObject(grdDateField)
        supplierLiteral = __BuildControl__control579()
        ' The supplier literal likewise closes the date cell, placing hidGRDDate inside the date
        ' cell.
        parser.AddParsedSubObject(supplierLiteral)
        suCodeField = __BuildControl__control580()
        parser.AddParsedSubObject(suCodeField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        suNameField = __BuildControl__control581()
        parser.AddParsedSubObject(suNameField)
        ' Closes the supplier cell and opens the narrow 1% cell that holds the checkbox and the
        ' remaining hidden fields.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 1%; text-align: right; padding-right: 2px;"">" & vbCrLf & "                                   " & vbCrLf & "                                        "))
        selectCheckBox = __BuildControl__control582()
        parser.AddParsedSubObject(selectCheckBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        selectField = __BuildControl__control583()
        parser.AddParsedSubObject(selectField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        igstField = __BuildControl__control584()
        parser.AddParsedSubObject(igstField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        registeredSupplierField = __BuildControl__control585()
        parser.AddParsedSubObject(registeredSupplierField)
        ' Closes the last cell and the row; the next item's literal opens a new row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control586(templateContainer As Control)
        ' Footer template: closes the tbody the header opened and the table.
        Dim parser As IParserAccessor = templateContainer
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptTemporaryGRN() As Repeater
        Dim result As Repeater
        Dim ctrl As New Repeater()
        rptTemporaryGRN = ctrl
        ' Each template is instantiated once for the header, once per data item and once for the
        ' footer when the repeater binds; the header and footer templates contain no data-bound
        ' controls.
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control570))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control573))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control586))
        ' The repeater's ID is set after its templates; the templates are only instantiated later,
        ' at binding.
        ctrl.ID = "rptTemporaryGRN"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNloadTemporaryGRN() As Button
        Dim result As Button
        Dim ctrl As New Button()
        BTNloadTemporaryGRN = ctrl
        ' This visible button has no TemplateControl set, unlike the hidden buttons above.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNloadTemporaryGRN"
        ' The inline style floats the button right with a fixed 100px width; the Refresh button
        ' below uses the same style.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        ' The NewButton class and the Select caption make this the visible action under the list.
        ctrl.CssClass = "NewButton"
        ctrl.Text = "Select"
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNRefreshTemporaryGRN() As Button
        Dim result As Button
        Dim ctrl As New Button()
        BTNRefreshTemporaryGRN = ctrl
        ' Skin first, then ID, style, class and caption, in the same order as BTNloadTemporaryGRN.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNRefreshTemporaryGRN"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        ctrl.CssClass = "NewButton"
        ' Shares the layout of BTNloadTemporaryGRN and differs only in field, ID and caption.
        ctrl.Text = "Refresh"
        result = ctrl
        Return result
    End Function
End Class
End Namespace
