' Builds the controls of one repeated data row: hidden inputs and text literals whose values are
' read with Eval from the current data item, plus a nested repeater that lists that row's other
' charges. Each builder creates a control, gives it an ID and, where it shows data, hooks a
' DataBinding handler. That handler runs only when DataBind reaches the control, and it copies one
' field converted with the request's current culture. The nested repeater takes its rows from the
' outer item's OtherChargesList, and inside its item template Eval reads each charge entry
' instead. Render order follows the order in which controls are added to a container.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Copies the TAlias field of the item being bound into the hidden input. Eval takes its
        ''' data item from the page's binding stack, so this works only while a repeater row is
        ''' being bound; called outside a binding pass it throws InvalidOperationException.
        ''' </summary>
        Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast requires the control to sit inside a RepeaterItem; any other binding
            ' container raises InvalidCastException before the value is set.
            container = CType(target.BindingContainer, RepeaterItem)
            ' A null or DBNull field becomes an empty string. Numbers follow the request culture,
            ' so 12.5 is written as "12,5" under a culture that uses a decimal comma.
            target.Value = Convert.ToString(Me.Eval("TAlias"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Creates hidFreeQtyTaxRequired for each outer row; its value stays empty until the
        ''' TaxRequired binding handler below runs during DataBind.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control109() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The same ID is used in every row; the RepeaterItem naming container prefixes the
            ' rendered name, so each row posts back its own copy.
            ctrl.ID = "hidFreeQtyTaxRequired"
            ' Nothing else assigns Value, so without this handler the input would render empty
            ' after DataBind.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control109
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Fills the field from TaxRequired. The control ID and the field name differ, so code
            ' that reads the posted value must look up hidFreeQtyTaxRequired, not the field name.
            target.Value = Convert.ToString(Me.Eval("TaxRequired"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control110() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Holds AmtSaleTax for the row so the amount travels with the form on postback.
            ctrl.ID = "hidAmtSaleTax"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control110
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control110(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' A missing AmtSaleTax property on the data item makes Eval throw an HttpException,
            ' which aborts binding of the whole row.
            target.Value = Convert.ToString(Me.Eval("AmtSaleTax"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control111() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Carries BatchCess; like its siblings, it gets its value only during data binding.
            ctrl.ID = "hidBatchCess"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control111
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control111(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("BatchCess"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control112() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID is spelled hiItemCessPer, with no d after hi, unlike the other hidden inputs;
            ' any FindControl call must use this exact spelling.
            ctrl.ID = "hiItemCessPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control112
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control112(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The source field is MCN_CESSPER, so the control ID and the field name don't match.
            target.Value = Convert.ToString(Me.Eval("MCN_CESSPER"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control113() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            ' Two static strings and one data-bound string, rendered as static 0, bound value 0,
            ' then static 1. With OrgMRP of 150 the output is a cell end tag, a cell start tag,
            ' 150, then a line break.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Static part 0 ends the previous table cell and opens the cell that shows OrgMRP.
            ' Moving this literal shifts every following cell in the row.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & vbCrLf & "                                                                                <td >" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control113
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control113(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Fills the one bound slot. The cell text and hidOrgMRP both read OrgMRP, so they
            ' agree after the same binding pass.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("OrgMRP"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control114() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' A hidden copy of the OrgMRP value shown in the cell before it, so the value posts
            ' back with the form.
            ctrl.ID = "hidOrgMRP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control114
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control114(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("OrgMRP"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control115() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Opens the cell that displays MRP; same layout as the OrgMRP literal but without the
            ' extra blank line.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                                <td >" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control115
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control115(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The visible MRP text; hidMRP below is bound to the same field.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("MRP"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control116() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidMRP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control116
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control116(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Posted copy of MRP, paired with the visible cell text.
            target.Value = Convert.ToString(Me.Eval("MRP"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control117() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidUnitMRP"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control117
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control117(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Bound to MRPqtyUnit, a different field from MRP, so hidUnitMRP and hidMRP can hold
            ' different values in the same row.
            target.Value = Convert.ToString(Me.Eval("MRPqtyUnit"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control118() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Opens the cell that shows CalculatedValue.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                                <td >" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control118
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control118(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The visible calculated value; hidCalculatedValue carries the same field as a form
            ' value.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("CalculatedValue"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control119() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Gives the displayed CalculatedValue a posted counterpart in each row.
            ctrl.ID = "hidCalculatedValue"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control119
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control119(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("CalculatedValue"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control120() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDiscAmt"
            ' No DataBinding handler is attached, so DataBind never changes this value. It starts
            ' at "0", and on postback it takes whatever value the form sent.
            ctrl.Value = "0"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control121() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Holds OtherChargesCalculated for the row, the value next to which the OC button and
            ' the charges repeater are placed.
            ctrl.ID = "hidOtherChargesCalculated"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control121
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control121(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Converts with the current culture like every other field here, so a decimal total is
            ' written with the request's decimal separator.
            target.Value = Convert.ToString(Me.Eval("OtherChargesCalculated"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control122() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            ctrl.TemplateControl = Me
            ' The skin is applied before the properties below are set, so CssClass and Text set
            ' here override any skin values for this button.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BTNoc"
            ' Passed through the attribute accessor, so the style string is written to the
            ' rendered tag as given.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;")
            ctrl.CssClass = "NewButton"
            ' No Click handler is attached in this builder; by default the button renders as a
            ' submit input labelled OC.
            ctrl.Text = "OC"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control123() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnSelectSlno"
            ' Like hidDiscAmt, this input has no binding handler: it starts at "0" and keeps any
            ' posted value.
            ctrl.Value = "0"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control125(ByVal container As Control)
            Dim parser As IParserAccessor = container
            ' Header template of rptItemOtherCharges. It runs once per repeater build and adds one
            ' block of static markup read from the page's string resource instead of an inline
            ' string.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(239124, 1081, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control127() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Starts each charge row: static 0 opens a table row and its first cell, and Slno
            ' follows. The lstrow id is literal text, so no naming-container prefix is added to
            ' it.
            ctrl.SetStaticString(0, vbCrLf & "                                                                                        <tr id=""lstrow"">" & vbCrLf & "                                                                                            <td >" & vbCrLf & "                                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control127
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control127(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Inside the nested repeater, Eval reads the charge entry rather than the outer row
            ' because the innermost item being bound is on top of the binding stack.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control128() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Keeps the charge row's Slno as a form value next to the displayed number.
            ctrl.ID = "hidSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control128
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control128(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control129() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Ends the Slno cell and opens the cell for ChargesName.
            ctrl.SetStaticString(0, vbCrLf & "                                                                                            </td>" & vbCrLf & "                                                                                            <td >" & vbCrLf & "                                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control129
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control129(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The charge name shown to the user; hidChargesName posts the same text.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("ChargesName"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control130() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChargesName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control130
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control130(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Bound to ChargesName, the same field as the visible literal before it.
            target.Value = Convert.ToString(Me.Eval("ChargesName"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control131() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' ChargesCode is not shown in any cell; this hidden input is its only appearance in
            ' the row.
            ctrl.ID = "hidChargesCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control131
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control131(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("ChargesCode"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control132() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID is hidAlias but the field is ChargesAlias; the outer row binds a different
            ' field, TAlias.
            ctrl.ID = "hidAlias"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control132
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control132(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            ' Eval resolves ChargesAlias on the charge entry, not on the outer row item.
            target.Value = Convert.ToString(Me.Eval("ChargesAlias"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control133() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Ends the name cell and opens the amount cell.
            ctrl.SetStaticString(0, vbCrLf & "                                                                                            </td>" & vbCrLf & "                                                                                            <td >" & vbCrLf & "                                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control133
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control133(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, RepeaterItem)
            ' The charge amount as text, formatted with the request culture.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control134() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' Posted copy of Amount for each charge row.
            ctrl.ID = "hidAmount"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control134
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control134(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Item template of the charges repeater. The repeater calls it once for each entry in
        ''' OtherChargesList and passes a new RepeaterItem as the container, so every row gets its
        ''' own set of controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control126(ByVal container As Control)
            ' Built and added first so the row's markup starts with its opening row tag.
            Dim slnoLiteral As DataBoundLiteralControl = __BuildControl__control127()
            Dim hidSlno As HtmlInputHidden
            Dim chargesNameLiteral As DataBoundLiteralControl
            Dim hidChargesName, hidChargesCode, hidAlias As HtmlInputHidden
            Dim amountLiteral As DataBoundLiteralControl
            Dim hidAmount As HtmlInputHidden
            ' AddParsedSubObject appends to the container's Controls collection in call order;
            ' reordering these calls reorders the row's cells in the HTML.
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(slnoLiteral)
            hidSlno = __BuildControl__control128()
            parser.AddParsedSubObject(hidSlno)
            chargesNameLiteral = __BuildControl__control129()
            parser.AddParsedSubObject(chargesNameLiteral)
            hidChargesName = __BuildControl__control130()
            parser.AddParsedSubObject(hidChargesName)
            ' Whitespace-only literals between the hidden inputs need no binding.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                                "))
            hidChargesCode = __BuildControl__control131()
            parser.AddParsedSubObject(hidChargesCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                                "))
            hidAlias = __BuildControl__control132()
            parser.AddParsedSubObject(hidAlias)
            amountLiteral = __BuildControl__control133()
            parser.AddParsedSubObject(amountLiteral)
            hidAmount = __BuildControl__control134()
            parser.AddParsedSubObject(hidAmount)
            ' Closing markup for the row comes from the page's string resource.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(240205, 280, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control135(ByVal container As Control)
            Dim parser As IParserAccessor = container
            ' Footer template: runs once after all item rows and writes the end tags for tbody and
            ' table.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                        </tbody> </table>" & vbCrLf & "                                                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control124() As Repeater
            Dim result As Repeater
            Dim ctrl As Repeater = New Repeater()
            ctrl.TemplateControl = Me
            ' Each template wraps a build method in CompiledTemplateBuilder. The repeater calls
            ' the header once, the item once per data entry and the footer once.
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control125))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control126))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control135))
            ' The ID is fixed, but it sits inside the outer row's naming container, so each outer
            ' row can find its own rptItemOtherCharges by this ID.
            ctrl.ID = "rptItemOtherCharges"
            ctrl.Visible = True
            ' DataSource is set in the binding handler, not here, because the outer data item
            ' exists only while the outer row is being bound.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control124
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Repeater raises DataBinding before it reads DataSource to create its items, so the
        ''' assignment below takes effect in the same DataBind call. Eval here still sees the outer
        ''' row's item, because the repeater's own items are not yet on the stack.
        ''' </summary>
        Public Sub __DataBinding__control124(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As Repeater = CType(sender, Repeater)
            container = CType(target.BindingContainer, RepeaterItem)
            ' OtherChargesList must be an IEnumerable, IListSource or IDataSource. Any other type
            ' makes the repeater throw when it builds its items, and a missing property makes Eval
            ' throw.
            target.DataSource = Me.Eval("OtherChargesList")
        End Sub

    End Class
End Namespace
