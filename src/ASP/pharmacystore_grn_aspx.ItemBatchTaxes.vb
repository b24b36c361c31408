Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control83() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ' Setting TemplateControl to this page makes the page the owning template for the
            ' control, so template-relative lookups made through the control resolve against this
            ' page.
            ctrl.TemplateControl = Me
            ' The type attribute is written through IAttributeAccessor into the control's
            ' attribute bag. It renders on the input tag together with whatever the control itself
            ' emits.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID is local to one repeater row. Each RepeaterItem is a naming container, so the
            ' rendered name and client id carry the item's prefix and every row posts its own
            ' value under a distinct key. Server code reaches a row's copy with FindControl on
            ' that RepeaterItem.
            ctrl.ID = "HidActualFreeQty"
            ' The value is filled in at bind time rather than here. While this builder runs, no
            ' row data item exists yet. The handler runs later, when DataBind reaches this control
            ' during the Repeater's binding of the row.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control83
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies the current row's ActualFreeQty into the hidden input. Me.Eval reads the data
        ''' item on top of the page's binding stack, which is the row being bound. Called outside a
        ''' data-binding pass, Eval throws InvalidOperationException. ActualFreeQty appears only in
        ''' this hidden input and is never shown as text.
        ''' </summary>
        Public Sub __DataBinding__control83(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            ' BindingContainer is the RepeaterItem that owns this row. The CType throws
            ' InvalidCastException if this control is ever placed where its binding container is
            ' not a RepeaterItem, so it only works inside the Repeater's item template.
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Convert.ToString turns Nothing or DBNull into an empty string, so a missing quantity
            ' posts back as "" rather than "0". Numbers are formatted with CurrentCulture: 2.5
            ' under a culture with a comma decimal separator becomes "2,5". Code that parses the
            ' posted value must therefore use the same culture.
            target.Value = System.Convert.ToString(Me.Eval("ActualFreeQty"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control84() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            ' The arguments (2, 1) size the control for two static strings and one data-bound
            ' string. The indexes used below (static 0 and 1, bound 0) must stay within those
            ' sizes or the calls fail. It renders in the order static 0, bound 0, static 1.
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Static part 0 closes the cell before it and opens a new one, so the bound
            ' FreeQtyUnit text is written inside a fresh td. The line breaks and spaces only shape
            ' the page source.
            ctrl.SetStaticString(0, vbCrLf & vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                            <td>" & vbCrLf & "                                                                                ")
            ' Static part 1 is whitespace written after the bound value, ahead of whatever control
            ' follows in the same cell.
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control84
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills the literal's single bound slot with the row's FreeQtyUnit, so the unit is shown
        ''' as plain text in the new cell. A null or DBNull unit becomes an empty string, leaving
        ''' the cell with only its whitespace.
        ''' </summary>
        Public Sub __DataBind__control84(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            ' The cast to RepeaterItem ties this literal to the item template. Binding it anywhere
            ' else would throw, just as for the hidden inputs.
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("FreeQtyUnit"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the hidden input named hidFreeQtyUnit that sits beside the visible unit text.
        ''' Literal text is not part of a form post, while an input's value is, so this copy is what
        ''' carries the unit back to the server or to client script.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control85() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' FindControl on a RepeaterItem with this ID returns that row's unit input.
            ctrl.ID = "hidFreeQtyUnit"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control85
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Binds the same FreeQtyUnit field as the visible literal, so for each row the displayed
        ''' text and the posted value start out identical. Client-side edits to the hidden value
        ''' would not change the displayed text.
        ''' </summary>
        Public Sub __DataBinding__control85(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' Uses the same CurrentCulture conversion as the literal, so both copies of the value
            ' have the same text form.
            target.Value = System.Convert.ToString(Me.Eval("FreeQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the fragment that ends the unit cell and starts the cell showing FreeQty. It has
        ''' the same two-static, one-bound shape as the other literals.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control86() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' Static part 0 closes the unit cell and opens the FreeQty cell. Only the amount of
            ' indentation differs from the neighbouring fragments, which has no effect on the
            ' rendered table.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                                <td>" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control86
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Writes the row's FreeQty into the visible cell. A value of 10 renders as "10" between
        ''' the opening td and the trailing whitespace. A fractional quantity follows CurrentCulture
        ''' formatting.
        ''' </summary>
        Public Sub __DataBind__control86(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("FreeQty"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the hidden input hidFreeQty, which pairs with the visible FreeQty text so the
        ''' quantity travels with the form post.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control87() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFreeQty"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control87
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Sets hidFreeQty from the same FreeQty field shown in the cell. Server code comparing
        ''' this against ActualFreeQty sees both as strings in CurrentCulture form and must parse
        ''' them before doing arithmetic.
        ''' </summary>
        Public Sub __DataBinding__control87(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("FreeQty"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the fragment that closes the FreeQty cell and opens the Rate cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control88() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' The closing td here ends the FreeQty cell, which also holds the hidFreeQty input
            ' added after the previous literal.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                            <td>" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control88
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Renders the row's Rate as text. Convert.ToString with CurrentCulture writes a decimal
        ''' 12.50 as "12.50" or "12,50" depending on the request's culture, and exactly as stored,
        ''' without rounding.
        ''' </summary>
        Public Sub __DataBind__control88(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("Rate"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidRate, the posted copy of the row's Rate.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control89() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidRate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control89
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills hidRate with Rate using the same conversion as the visible text, so both strings
        ''' match for the row.
        ''' </summary>
        Public Sub __DataBinding__control89(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("Rate"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the fragment that closes the Rate cell and opens the DisPer cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control90() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' The closing td ends the Rate cell together with its hidden hidRate input, then opens
            ' the cell for DisPer.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                                 <td>" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control90
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Shows the row's DisPer as text. A DBNull DisPer renders as an empty cell rather than
        ''' zero.
        ''' </summary>
        Public Sub __DataBind__control90(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("DisPer"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidDisPer, which carries DisPer in the form post.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control91() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDisPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control91
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies DisPer into hidDisPer. An empty string here means the field was Nothing or DBNull
        ''' in the data item, not that it was zero.
        ''' </summary>
        Public Sub __DataBinding__control91(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("DisPer"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the fragment that ends the DisPer cell and opens the DisAmt cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control92() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                            <td>" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control92
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Renders the row's DisAmt as text. It is bound straight from the data item; this method
        ''' does not compute it from Rate or DisPer.
        ''' </summary>
        Public Sub __DataBind__control92(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("DisAmt"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidDisAmt, the posted copy of DisAmt.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control93() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDisAmt"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control93
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Sets hidDisAmt from DisAmt. The displayed discount amount and this hidden copy start out
        ''' equal for every bound row.
        ''' </summary>
        Public Sub __DataBinding__control93(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("DisAmt"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the fragment that closes the DisAmt cell and opens the cell showing CGSTrate.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control94() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' The new cell carries class cgstigst, a hook that stylesheets or script can use to
            ' find the CGST cell in every row. The doubled quotes produce ordinary quotes in the
            ' output.
            ctrl.SetStaticString(0, vbCrLf & "                                                                            </td>" & vbCrLf & "                                                                            <td class=""cgstigst"">" & vbCrLf & "                                                                               ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                               ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control94
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Shows the row's CGSTrate in the cgstigst cell.
        ''' </summary>
        Public Sub __DataBind__control94(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("CGSTrate"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidCGSTrate, which carries CGSTrate alongside the visible rate.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control95() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCGSTrate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control95
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies CGSTrate into hidCGSTrate with the same conversion as the displayed text.
        ''' </summary>
        Public Sub __DataBinding__control95(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("CGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the literal that lives inside the server-side SGST cell. Its static parts carry
        ''' no tags, only a leading space and whitespace, because the HtmlTableCell that holds it
        ''' renders the td tags itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control97() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ' The leading space and line break come before the bound SGSTrate value inside the
            ' sgst cell.
            ctrl.SetStaticString(0, " " & vbCrLf & "                                                                               ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                               ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control97
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Writes the row's SGSTrate into the sgst cell. Its BindingContainer is still the
        ''' RepeaterItem, because the table cell is not a naming container, so the cast succeeds.
        ''' </summary>
        Public Sub __DataBind__control97(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("SGSTrate"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidSGSTrate, the hidden copy of SGSTrate that sits inside the server-side sgst
        ''' cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' FindControl("hidSGSTrate") on the RepeaterItem still finds this input even though it
            ' sits inside the td. The cell is not a naming container, so the input shares the
            ' row's naming scope.
            ctrl.ID = "hidSGSTrate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control98
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills hidSGSTrate with SGSTrate, matching the visible text in the same cell.
        ''' </summary>
        Public Sub __DataBinding__control98(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("SGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the SGST cell as a server control rather than literal text, so server code can
        ''' get at it per row. The cell takes three children in order: the bound SGSTrate literal,
        ''' the hidSGSTrate input, and a whitespace literal. Data binding on the row reaches both
        ''' bound children through the cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control96() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            ' The "td" tag name makes HtmlTableCell render as a data cell and emit both its
            ' opening and closing tags.
            Dim cell As New System.Web.UI.HtmlControls.HtmlTableCell("td")
            cell.TemplateControl = Me
            ' With an ID set, the cell renders an id attribute derived from the row's naming
            ' container. FindControl("tdSGSTRate") on a RepeaterItem returns that row's cell, for
            ' example to hide it or change its class.
            cell.ID = "tdSGSTRate"
            ' Writes class="sgst" into the cell's attributes, which pairs with the cgstigst class
            ' on the cell before it.
            CType(cell, System.Web.UI.IAttributeAccessor).SetAttribute("class", "sgst")
            Dim literal As System.Web.UI.DataBoundLiteralControl = __BuildControl__control97()
            Dim hidden As System.Web.UI.HtmlControls.HtmlInputHidden
            ' Children are added through IParserAccessor in the same way the page parser adds
            ' them. The order of the AddParsedSubObject calls is the order in which they render.
            Dim parser As System.Web.UI.IParserAccessor = cell
            ' The literal goes first, so the SGSTrate text renders before the hidden input. If
            ' SGSTrate is 6, the cell renders its opening tag, a space and line break, "6",
            ' whitespace, then the input with value "6".
            parser.AddParsedSubObject(literal)
            hidden = __BuildControl__control98()
            ' The hidden input follows the bound text inside the same cell.
            parser.AddParsedSubObject(hidden)
            ' A final static literal adds indentation before the cell's closing tag. It has no
            ' data binding and renders the same in every row.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds the fragment that opens the cell showing TaxAmt.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control99() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ' This leading fragment only opens a td and closes none, unlike the earlier fragments,
            ' so the cell before it in the markup has to supply its own end tag. The empty style
            ' attribute renders as written.
            ctrl.SetStaticString(0, vbCrLf & "                                                                                <td style="""">" & vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control99
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Shows the row's TaxAmt as text. It is taken as stored in the data item; nothing here
        ''' adds the CGST and SGST rates to derive it.
        ''' </summary>
        Public Sub __DataBind__control99(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TaxAmt"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds hidTaxAmt, which carries TaxAmt in the form post.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control100() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidTaxAmt"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control100
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies TaxAmt into hidTaxAmt with CurrentCulture formatting, in the same form as the
        ''' visible text.
        ''' </summary>
        Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("TaxAmt"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidPurTaxPer. PurTaxPer is kept only as a hidden per-row value, with no visible
        ''' text of its own.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control101() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidPurTaxPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control101
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills hidPurTaxPer from PurTaxPer. A DBNull becomes an empty string, so parsing code
        ''' must handle "".
        ''' </summary>
        Public Sub __DataBinding__control101(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("PurTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidSaleTaxPer, another value carried per row only as a hidden input.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSaleTaxPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control102
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Sets hidSaleTaxPer from SaleTaxPer for the row being bound.
        ''' </summary>
        Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("SaleTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidMrpTaxPer, the hidden per-row holder for MrpTaxPer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control103() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidMrpTaxPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control103
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies MrpTaxPer into hidMrpTaxPer. The three tax-percent fields are bound
        ''' independently, and nothing here checks that they agree.
        ''' </summary>
        Public Sub __DataBinding__control103(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("MrpTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidCGSTratio, a hidden per-row value distinct from hidCGSTrate and hidCGSTper.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control104() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCGSTratio"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control104
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills hidCGSTratio from CGSTratio. Only the posted string is kept, so any arithmetic on
        ''' it needs a parse with the same culture.
        ''' </summary>
        Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("CGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidSGSTratio, the SGST counterpart of hidCGSTratio.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSGSTratio"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control105
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Sets hidSGSTratio from SGSTratio, bound separately from SGSTrate and SGSTper.
        ''' </summary>
        Public Sub __DataBinding__control105(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("SGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidCGSTper, which holds CGSTper per row alongside the CGSTrate and CGSTratio
        ''' inputs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control106() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCGSTper"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control106
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies CGSTper into hidCGSTper. The three CGST inputs read three different fields of the
        ''' data item.
        ''' </summary>
        Public Sub __DataBinding__control106(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("CGSTper"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidSGSTper, the SGST counterpart of hidCGSTper.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control107() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSGSTper"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control107
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills hidSGSTper from SGSTper for the row being bound.
        ''' </summary>
        Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("SGSTper"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the hidden input hidAlias in the same way as the other per-row hidden fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidAlias"
            ' The value comes from the DataBinding handler attached here, which runs when the row
            ' is bound.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control108
            result = ctrl
            Return result
        End Function

    End Class
End Namespace
