Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control324 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control324(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs when this hidden field raises DataBinding, which happens while its Repeater item is
        ' being data bound. Eval reads a column from that row's current data item, so it only
        ' works during that binding pass.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        ' The sender is the control that raised DataBinding, which is the hidden field built for
        ' this row. Casting it back to HtmlInputHidden gives typed access to its Value.
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        ' CType requires the field's binding container to be a RepeaterItem. If the control were
        ' placed in any other kind of binding container, this cast would throw
        ' InvalidCastException before any value is written.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Convert.ToString with a culture turns a null or DBNull medstockqty into an empty string,
        ' so the field renders value="" rather than failing. Numeric values are formatted with the
        ' server thread's current culture.
        target.Value = Convert.ToString(Eval("medstockqty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control325 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control325() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the per-row hidden field with ID hidBSaved. Within each Repeater item, ASP.NET
        ' prefixes this ID with the item's naming container, so every row gets a distinct client
        ' id while FindControl on the item still uses the plain ID.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ' Makes this page the control's owning template control, so it resolves against the page
        ' the same way a control declared in markup would.
        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        ' The handler is attached when the control is built, but the value is filled only when the
        ' enclosing Repeater item is data bound, not when the control is constructed.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control325
        ctrl.ID = "hidBSaved"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control325 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control325(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' IsBSaved is copied as text. If the column is Boolean, it renders as True or False, and
        ' any client code that compares this value must use those spellings.
        target.Value = Convert.ToString(Eval("IsBSaved"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control326 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control326() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidQtyEdit. It has the same build-then-bind shape as the other
        ' hidden fields, so it is filled only on data binding.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control326
        ctrl.ID = "hidQtyEdit"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control326 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control326(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' QtyEdit is copied as text. A null or DBNull column gives an empty value rather than an
        ' error.
        target.Value = Convert.ToString(Eval("QtyEdit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control327 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control327() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the expiry-date text box. onclick passes the element itself to NewCalItemWise,
        ' and onfocus selects the existing text so that typing replaces it instead of appending to
        ' it.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ' Every entry in Attributes is rendered verbatim into the input tag. A handler name here
        ' must therefore exactly match a function in the page's client script, or the browser
        ' reports an error when the event fires.
        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onclick") = "NewCalItemWise(this);"
        ' Width is relative to the table cell, so the box shrinks or grows with its column.
        ctrl.Attributes("style") = "width: 87%;"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control327
        ' No CSS class is set at build time; the class for this box is decided per row during data
        ' binding.
        ctrl.ID = "txtexpdate"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control327 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control327(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The CSS class depends on the row. Eval("BatchRequired") is compared late-bound with "Y":
        ' a row with "Y" gets "input_allocate4 Mandatory", and any other value, such as "N", gets
        ' "input_allocate4 " with a trailing space. This overwrites any class already present on
        ' the control.
        target.Attributes("class") = Convert.ToString(If((Eval("BatchRequired") = "Y"), "input_allocate4 Mandatory", "input_allocate4 "), System.Globalization.CultureInfo.CurrentCulture)
        ' The text box and hidExpDate receive the same ExpDate text. If the column is a DateTime,
        ' Convert.ToString uses the culture's general pattern, which includes the time as well as
        ' the date.
        target.Value = Convert.ToString(Eval("ExpDate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control328 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control328() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden companion to txtexpdate. After the user edits the visible box, this field still
        ' holds the bound ExpDate unless client script rewrites it.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control328
        ctrl.ID = "hidExpDate"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control328 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control328(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Bound with the same expression as txtexpdate, so the two start out identical for every
        ' row.
        target.Value = Convert.ToString(Eval("ExpDate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control329 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control329() As System.Web.UI.WebControls.DropDownList
        ' Builds the quantity-unit drop-down. No DataBinding handler is attached, so binding the
        ' row neither fills nor selects its items. In this file, the row's QtyUnit value is
        ' written only to hidQtyUnit.
        Dim ctrl As New System.Web.UI.WebControls.DropDownList

        ctrl.TemplateControl = Me
        ' Applies the page's style sheet theme skin for DropDownList, if the page defines one.
        ' This keeps the control styled like drop-downs declared in markup.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ' The ID is set before the control is returned, so it is already known when the control is
        ' added to the item. FindControl("ddlqtyunit") on a RepeaterItem relies on this.
        ctrl.ID = "ddlqtyunit"
        ctrl.Attributes("Style") = "width: 95%;"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control330 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control330() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidQtyUnit. It carries the row's bound quantity unit next to
        ' ddlqtyunit.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control330
        ctrl.ID = "hidQtyUnit"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control330 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control330(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' QtyUnit is copied as text. A null or DBNull column gives an empty value.
        target.Value = Convert.ToString(Eval("QtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control331 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control331() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the received-quantity box. onkeypress returns the result of NumbersOnly(event),
        ' so a false result cancels the keystroke. onblur calls callTaxProcessitemwise with this
        ' box whenever focus leaves it.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this); "
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"
        ctrl.Attributes("class") = "input_allocate4"
        ' Right alignment keeps the digits lined up in the column, as with the other numeric boxes
        ' in the row.
        ctrl.Attributes("style") = "width: 75%; text-align: right;"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control331
        ctrl.ID = "txtqty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control331 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control331(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' data-prevqty stores the bound Qty as a rendered attribute. Typing changes the element's
        ' value but not this attribute, so the starting quantity stays readable from the element
        ' until script changes it. For example, a bound Qty of 10 renders data-prevqty="10" and
        ' value="10".
        target.Attributes("data-prevqty") = Convert.ToString(Eval("Qty"), System.Globalization.CultureInfo.CurrentCulture)
        ' The visible value is set from the same Qty column as data-prevqty, so both render equal
        ' on every bind.
        target.Value = Convert.ToString(Eval("Qty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control332 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control332() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidQty, which gets a third copy of the bound Qty for the row.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control332
        ctrl.ID = "hidQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control332 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control332(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Each row now carries the bound Qty three times: txtqty's value, its data-prevqty
        ' attribute, and this field. Only the text box's value changes as the user types.
        target.Value = Convert.ToString(Eval("Qty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control333 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control333() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidTempPOQty. It holds PoQty, which is a different column from
        ' the editable Qty.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control333
        ctrl.ID = "hidTempPOQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control333 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control333(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Eval throws if the row's data item has no property or column named PoQty. Renaming the
        ' column therefore breaks binding for every row, not just this field.
        target.Value = Convert.ToString(Eval("PoQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control334 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control334() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field HidTempPoQtyUnit. It is paired with hidTempPOQty to hold the
        ' unit of the bound PoQty.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control334
        ctrl.ID = "HidTempPoQtyUnit"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control334 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control334(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PoQtyUnit is copied as text, and a null or DBNull column gives an empty value.
        target.Value = Convert.ToString(Eval("PoQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control335 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control335() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field HidTempPoFreeQty, which holds the bound PoFreeQty for the row.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control335
        ctrl.ID = "HidTempPoFreeQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control335 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control335(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PoFreeQty is copied with the current culture. A null or DBNull column gives an empty
        ' value.
        target.Value = Convert.ToString(Eval("PoFreeQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control336 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control336() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field HidTempPoFreeQtyUnit, which holds the unit paired with
        ' PoFreeQty.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control336
        ctrl.ID = "HidTempPoFreeQtyUnit"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control336 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control336(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PoFreeQtyUnit is copied as text, and a null or DBNull column gives an empty value.
        target.Value = Convert.ToString(Eval("PoFreeQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control337 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control337() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field HidActualQty. It holds the ActualQty column, which is separate
        ' from both Qty and PoQty.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control337
        ctrl.ID = "HidActualQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control337 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control337(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' ActualQty is copied with the current culture. A null or DBNull column gives an empty
        ' value.
        target.Value = Convert.ToString(Eval("ActualQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control338 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control338() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field HidActualFreeQty, which holds the ActualFreeQty column.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control338
        ctrl.ID = "HidActualFreeQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control338 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control338(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' ActualFreeQty is copied as text, and a null or DBNull column gives an empty value.
        target.Value = Convert.ToString(Eval("ActualFreeQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control339 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control339() As System.Web.UI.WebControls.DropDownList
        ' Builds the free-quantity unit drop-down. Like ddlqtyunit, it has no DataBinding handler,
        ' so in this file the row's FreeQtyUnit value is written only to hidFreeQtyUnit.
        Dim ctrl As New System.Web.UI.WebControls.DropDownList

        ctrl.TemplateControl = Me
        ' Applies the page's style sheet theme skin for DropDownList, if the page defines one.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "ddlfreeqtyunit"
        ctrl.Attributes("Style") = "width: 95%;"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control340 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control340() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidFreeQtyUnit, which carries the bound free-quantity unit next
        ' to ddlfreeqtyunit.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control340
        ctrl.ID = "hidFreeQtyUnit"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control340 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control340(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' FreeQtyUnit is copied as text, and a null or DBNull column gives an empty value.
        target.Value = Convert.ToString(Eval("FreeQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control341 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control341() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the free-quantity box. It uses the same key filter and blur handler as txtqty, so
        ' a change to the free quantity triggers the same callTaxProcessitemwise call as a change
        ' to the quantity.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this); "
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"
        ctrl.Attributes("class") = "input_allocate4"
        ctrl.Attributes("style") = "width: 75%; text-align: right;"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control341
        ctrl.ID = "txtfreeqty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control341 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control341(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Only the value is bound here. Unlike txtqty, no data-prevqty-style attribute is written,
        ' so the bound free quantity survives user edits only in hidFreeQty.
        target.Value = Convert.ToString(Eval("FreeQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control342 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control342() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidFreeQty, which holds the bound FreeQty alongside txtfreeqty.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control342
        ctrl.ID = "hidFreeQty"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control342 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control342(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Bound with the same expression as txtfreeqty, so the two render equal on every bind.
        target.Value = Convert.ToString(Eval("FreeQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control343 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control343() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the rate box. callTaxProcessitemwise is wired to both oninput and onblur, so it
        ' runs on every edit and once more when focus leaves. The class always includes Mandatory,
        ' whatever the row's BatchRequired value is.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this);"
        ctrl.Attributes("oninput") = "callTaxProcessitemwise(this);"
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"
        ctrl.Attributes("class") = "input_allocate4 Mandatory"
        ctrl.Attributes("style") = "width: 75%; text-align: right;"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control343
        ctrl.ID = "txtrate"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control343 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control343(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' data-prevrate keeps the bound Rate as a rendered attribute that typing does not change.
        ' For example, a bound Rate of 12.5 renders data-prevrate="12.5" and value="12.5" under a
        ' culture that uses a dot as the decimal separator.
        target.Attributes("data-prevrate") = Convert.ToString(Eval("Rate"), System.Globalization.CultureInfo.CurrentCulture)
        target.Value = Convert.ToString(Eval("Rate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control344 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control344() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hidRate, a third per-row copy of the bound Rate.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control344
        ctrl.ID = "hidRate"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control344 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control344(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Bound with the same expression as txtrate's value and its data-prevrate attribute.
        target.Value = Convert.ToString(Eval("Rate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control345 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control345() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the amount box. calcItemWiseAmount runs on blur, and the box is always marked
        ' Mandatory. Its value is computed on the server when the row is bound, not read from a
        ' column.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onblur") = "calcItemWiseAmount(this);"
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"
        ctrl.Attributes("class") = "input_allocate4 Mandatory"
        ctrl.Attributes("style") = "width: 75%; text-align: right;"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control345
        ctrl.ID = "txtAmount"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control345 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control345(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The amount is Rate multiplied by Qty, using late-bound multiplication of the two Eval
        ' results, and then formatted with the current culture. If both columns are Double, Rate
        ' 2.5 and Qty 3 give "7.5", or "7,5" under a culture with a comma decimal separator.
        target.Value = Convert.ToString((Eval("Rate") * Eval("Qty")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control346 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control346() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field hdnAmount. Note the hdn prefix, where the other hidden fields
        ' use hid or Hid; lookups by ID must use this exact spelling.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "hidden"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control346
        ctrl.ID = "hdnAmount"

        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control346 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control346(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Uses the same Rate times Qty product as txtAmount, so the hidden and visible amounts
        ' start out identical for every row.
        target.Value = Convert.ToString((Eval("Rate") * Eval("Qty")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control347 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control347() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the discount-percent box. It uses the NumbersOnly key filter and calls
        ' calculateDiscountitemwise on blur. Its class lacks Mandatory, unlike the rate and amount
        ' boxes.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes("type") = "text"
        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"
        ctrl.Attributes("onfocus") = "this.select()"
        ctrl.Attributes("onblur") = "calculateDiscountitemwise(this);"
        ctrl.Attributes("class") = "input_allocate4"
        ctrl.Attributes("style") = "width: 75%; text-align: right;"
        ' The DataBinding handler is attached here, so the discount box is filled when its
        ' Repeater item is data bound, like the other bound inputs in the row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control347
        ctrl.ID = "txtdisPer"

        Return ctrl
    End Function

End Class
End Namespace
