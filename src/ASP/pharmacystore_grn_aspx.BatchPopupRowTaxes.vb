' Builds and data-binds the per-row discount, GST rate and tax amount inputs for one repeater row
' on the goods-receipt page, plus hidden inputs that carry more of that row's tax values. Each
' __BuildControl__ function creates one HTML control, sets its ID, CSS class and client event
' attributes, and attaches a matching __DataBinding__ handler. Only the table-cell builder
' composes other controls: it places the SGST rate box and its hidden twin inside one cell. When
' the repeater binds a row, each handler reads one field of that row's data item through Eval and
' writes it into the control's value as a current-culture string. The disabled rate boxes each
' have a hidden partner bound to the same field, because browsers leave disabled inputs out of a
' submitted form.
Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits PharmacyStore_GRN

    '''<summary>
    '''__DataBinding__control347 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control347(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs when the enclosing repeater row is data-bound. It writes the row's DisPer field
        ' into the box's value and also into a data-entvalue attribute. Typing changes only the
        ' live value property and not that attribute, so the page keeps both the bound value and
        ' the edited one.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        ' sender is the control raising DataBinding. The cast throws InvalidCastException if this
        ' handler is ever attached to a control that is not an HtmlInputText.
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)

        ' BindingContainer must be a RepeaterItem for this cast to succeed. If the control is
        ' placed in any other kind of template, binding throws at this line before any value is
        ' written.
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Me.Eval looks up DisPer on the data item at the top of the page's binding stack, which
        ' during a repeater item bind is that row. Convert.ToString gives an empty string for
        ' Nothing or DBNull. Numbers are formatted in the request culture, so 12.5 becomes "12,5"
        ' under a culture that uses a comma decimal separator.
        target.Value = Convert.ToString(Me.Eval("DisPer"), System.Globalization.CultureInfo.CurrentCulture)
        ' The field is evaluated a second time rather than copied from target.Value. Both calls
        ' read the same data item, so the attribute and the value match when the page renders.
        target.Attributes("data-entvalue") = Convert.ToString(Me.Eval("DisPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control348 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control348() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the hidden input that carries the row's DisPer next to the visible
        ' discount-percent box. Hidden inputs are always included in a form post.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ' Setting TemplateControl to the page makes this page the control's owner for
        ' template-relative work such as URL resolution.
        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' The ID is the same on every row, but the RepeaterItem is a naming container, so each row
        ' renders a distinct name and client id prefixed by its item. Server code must call
        ' FindControl("hidDisPer") on a specific item, not on the page.
        ctrl.ID = "hidDisPer"

        ' The handler is attached when the control is built, before any binding. It fires whenever
        ' DataBind runs on this control or an ancestor, which includes the repeater binding this
        ' row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control348

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control348 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control348(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the row's DisPer into the hidden field, so it matches the value placed in the
        ' visible discount-percent box by the handler above.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Only the value is set here. Unlike the visible discount boxes, no data-entvalue
        ' attribute is written.
        target.Value = Convert.ToString(Me.Eval("DisPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control349 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control349() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the per-row discount amount box. Its client handlers filter keystrokes, select
        ' the contents on focus, and hand the element to the row discount calculation on blur.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "text")

        ' The onkeypress handler returns whatever NumbersOnly returns. A false return cancels the
        ' keystroke in the browser, so the character is never entered.
        ctrl.Attributes.Add("onkeypress", "return NumbersOnly(event);")

        ' Selecting the whole text on focus means the first keystroke replaces the existing amount
        ' instead of appending to it.
        ctrl.Attributes.Add("onfocus", "this.select()")

        ' calculateDiscountitemwise receives the element itself (this), which gives the script a
        ' starting point for reaching the other fields of the same row.
        ctrl.Attributes.Add("onblur", "calculateDiscountitemwise(this);")

        ctrl.Attributes.Add("class", "input_allocate4")

        ' The inline style is emitted alongside the class. Its width and right alignment override
        ' any conflicting rules in input_allocate4.
        ctrl.Attributes.Add("style", "width: 75%; text-align: right;")

        ctrl.ID = "txtdisAmt"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control349

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control349 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control349(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Binds DisAmt exactly as DisPer is bound: both the value and data-entvalue receive the
        ' row's field as a current-culture string.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Me.Eval("DisAmt"), System.Globalization.CultureInfo.CurrentCulture)
        ' data-entvalue stays at the server-supplied amount while the user edits the box. A later
        ' read of the attribute therefore still returns the amount as bound, for example "150",
        ' even after the value changes to "120".
        target.Attributes("data-entvalue") = Convert.ToString(Me.Eval("DisAmt"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control350 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control350() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden partner of the discount amount box. It is posted with the form whatever the
        ' visible box's state.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidDisAmt"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control350

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control350 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control350(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes DisAmt here as well, so before any client-side change the hidden and visible
        ' amounts hold the same string.
        target.Value = Convert.ToString(Me.Eval("DisAmt"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control351 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control351() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the per-row CGST rate box. It is rendered disabled, so the rate cannot be typed
        ' into in the browser while it stays that way.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "text")

        ' callTaxProcessitemwise is passed the element so tax can be recomputed for its row. A
        ' disabled element cannot take focus, so this handler and the focus and keypress ones act
        ' only if page script enables the box.
        ctrl.Attributes.Add("onblur", "callTaxProcessitemwise(this); ")

        ' Browsers leave disabled inputs out of the submitted form. Whatever this box shows never
        ' posts back, and hidCGSTrate carries the bound rate instead.
        ctrl.Disabled = True

        ctrl.Attributes.Add("onfocus", "this.select()")

        ctrl.Attributes.Add("onkeypress", "return NumbersOnly(event);")

        ctrl.Attributes.Add("class", "input_allocate4")

        ctrl.Attributes.Add("style", "width: 75%; text-align: right;")

        ' The row's GST pair uses the IDs txtCGSTrate and txtSGSTrate. Script or server lookups
        ' must use these exact spellings and letter case.
        ctrl.ID = "txtCGSTrate"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control351

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control351 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control351(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the row's CGSTrate into the disabled box. While the box stays disabled, this
        ' value serves only as display.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The value is a current-culture string. A rate of 2.5 under a comma-decimal culture is
        ' shown as "2,5", and any script parsing it must allow for that.
        target.Value = Convert.ToString(Me.Eval("CGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control352 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control352() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden partner of txtCGSTrate, bound from the same CGSTrate field. It gives the postback
        ' a copy of the rate that the disabled box cannot submit.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidCGSTrate"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control352

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control352 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control352(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the same field as the visible rate box, so the two agree at render time.
        target.Value = Convert.ToString(Me.Eval("CGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control354 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control354() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the SGST rate box that the tdSGSTRate cell contains. Its attributes match the
        ' CGST rate box, including being disabled and calling callTaxProcessitemwise on blur.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.Attributes.Add("type", "text")

        ctrl.Attributes.Add("onblur", "callTaxProcessitemwise(this); ")

        ' Disabled for the same reason as the CGST box: the value is not posted, and hidSGSTrate
        ' in the same cell carries it instead.
        ctrl.Disabled = True

        ctrl.Attributes.Add("onfocus", "this.select()")

        ctrl.Attributes.Add("onkeypress", "return NumbersOnly(event);")

        ctrl.Attributes.Add("class", "input_allocate4")

        ctrl.Attributes.Add("style", "width: 75%; text-align: right;")

        ' Renders with a per-row client id derived from txtSGSTrate and the repeater item, like
        ' every other control in this row.
        ctrl.ID = "txtSGSTrate"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control354

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control354 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control354(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the row's SGSTrate into the disabled box when the cell's row is bound.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' An empty string results when SGSTrate is Nothing or DBNull, so the box shows blank
        ' rather than zero for a missing rate.
        target.Value = Convert.ToString(Me.Eval("SGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control355 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control355() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden SGST rate carrier. The cell builder adds it immediately after the visible SGST
        ' box.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidSGSTrate"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control355

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control355 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control355(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the row's SGSTrate into the hidden partner, keeping it equal to the disabled
        ' box's bound value.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = Convert.ToString(Me.Eval("SGSTrate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control353 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control353() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the SGST rate table cell and fills it with children in render order: whitespace,
        ' the SGST rate box, whitespace, the hidden SGST rate, whitespace.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        ' Passing "td" fixes the tag name, so the cell renders as a td element.
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        ctrl.TemplateControl = Me

        ctrl.ID = "tdSGSTRate"

        ' Each row's cell gets a different rendered id, but every one shares the sgst class. That
        ' class is therefore the common handle for selecting all SGST cells at once.
        ctrl.Attributes.Add("class", "sgst")

        ctrl.Attributes.Add("style", "width: 4%; text-align: right;")

        Dim parser As System.Web.UI.IParserAccessor

        ' AddParsedSubObject on this cell appends to its Controls collection, so the order of the
        ' calls below is the order in which the children render.
        parser = CType(ctrl, System.Web.UI.IParserAccessor)

        ' The literal line break and indentation reproduce the spacing between tags in the page
        ' markup. The inputs are inline, so removing these literals can change the visible gap
        ' around them.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        ' The child builder attaches its own DataBinding handler. When the repeater binds this
        ' row, binding reaches the cell's children and fills the SGST box too.
        __ctrl = Me.__BuildControl__control354()

        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

        ' The hidden field is built after the visible box, which keeps it second among the cell's
        ' controls.
        __ctrl1 = Me.__BuildControl__control355()

        parser.AddParsedSubObject(__ctrl1)

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control356 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control356() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the per-row tax amount box. It is readonly rather than disabled, so the browser
        ' still submits its value even though the user cannot type into it.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "text")

        ctrl.Attributes.Add("onblur", "callTaxProcessitemwise(this); ")

        ctrl.Attributes.Add("onfocus", "this.select()")

        ctrl.Attributes.Add("onkeypress", "return NumbersOnly(event);")

        ' Readonly inputs can still take focus, so the onfocus and onblur handlers fire here,
        ' unlike on the disabled rate boxes. Keystrokes do not alter a readonly value.
        ctrl.Attributes.Add("readonly", "readonly")

        ctrl.Attributes.Add("class", "input_allocate4")

        ctrl.Attributes.Add("style", "width: 75%; text-align: right;")

        ctrl.ID = "txttaxAmt"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control356

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control356 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control356(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fills the tax amount box from the row's TaxAmt field during the row's binding.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Only the value is set. No data-entvalue copy is kept for the tax amount, unlike the two
        ' discount fields.
        target.Value = Convert.ToString(Me.Eval("TaxAmt"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control357 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control357() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden copy of TaxAmt, placed next to the readonly tax amount box.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidTaxAmt"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control357

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control357 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control357(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Binds the same TaxAmt string as the readonly box, so both post the same value unless
        ' script changes one of them.
        target.Value = Convert.ToString(Me.Eval("TaxAmt"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control358 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control358() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Starts a run of builders that create only hidden inputs. Each is bound to one column of
        ' the row and gives the page and the postback access to per-row tax data that has no
        ' visible box here.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidPurTaxPer"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control358

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control358 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control358(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The field name PurTaxPer matches the ID suffix. Renaming the column requires changing
        ' this Eval argument, or DataBinder throws when the row binds.
        target.Value = Convert.ToString(Me.Eval("PurTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control359 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control359() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidSaleTaxPer follows the same pattern as the purchase tax field: a fixed ID, made
        ' unique per row by the repeater item.
        ctrl.ID = "hidSaleTaxPer"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control359

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control359 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control359(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's SaleTaxPer as a current-culture string.
        target.Value = Convert.ToString(Me.Eval("SaleTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control360 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control360() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidMrpTaxPer holds a third tax percentage beside the purchase and sale ones, each bound
        ' from its own column.
        ctrl.ID = "hidMrpTaxPer"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control360

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control360 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control360(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's MrpTaxPer. If the column is absent from the data source, Eval throws
        ' and the whole repeater bind fails.
        target.Value = Convert.ToString(Me.Eval("MrpTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control361 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control361() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidCGSTratio and hidSGSTratio are separate columns from the CGSTrate and SGSTrate values
        ' bound into the visible boxes.
        ctrl.ID = "hidCGSTratio"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control361

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control361 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control361(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's CGSTratio as a current-culture string.
        target.Value = Convert.ToString(Me.Eval("CGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control362 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control362() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidSGSTratio"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control362

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control362 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control362(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's SGSTratio, paired with the CGST ratio above.
        target.Value = Convert.ToString(Me.Eval("SGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control363 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control363() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidCGSTper and hidSGSTper are again distinct fields from the rate and ratio fields. Each
        ' Eval names its own column.
        ctrl.ID = "hidCGSTper"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control363

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control363 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control363(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's CGSTper.
        target.Value = Convert.ToString(Me.Eval("CGSTper"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control364 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control364() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ctrl.ID = "hidSGSTper"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control364

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control364 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control364(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's SGSTper.
        target.Value = Convert.ToString(Me.Eval("SGSTper"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control365 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control365() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' The ID hidAlias differs from the bound field TAlias. Code searching by field name will
        ' not find this control by that name.
        ctrl.ID = "hidAlias"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control365

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control365 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control365(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes TAlias. Convert.ToString returns string columns unchanged, apart from Nothing or
        ' DBNull becoming an empty string.
        target.Value = Convert.ToString(Me.Eval("TAlias"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control366 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control366() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' The control is named hidFreeQtyTaxRequired but is bound from a column named TaxRequired.
        ctrl.ID = "hidFreeQtyTaxRequired"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control366

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control366 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control366(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' If TaxRequired is a Boolean column, Convert.ToString writes "True" or "False" regardless
        ' of culture. Client comparisons must match that casing.
        target.Value = Convert.ToString(Me.Eval("TaxRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control367 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control367() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidAmtSaleTax is bound from the AmtSaleTax column of the same row.
        ctrl.ID = "hidAmtSaleTax"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control367

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control367 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control367(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's AmtSaleTax as a current-culture string.
        target.Value = Convert.ToString(Me.Eval("AmtSaleTax"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control368 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control368() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' hidBatchCess carries the row's BatchCess value.
        ctrl.ID = "hidBatchCess"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control368

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control368 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control368(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Writes the row's BatchCess field.
        target.Value = Convert.ToString(Me.Eval("BatchCess"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control369 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control369() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.TemplateControl = Me

        ctrl.Attributes.Add("type", "hidden")

        ' The ID is spelled hiItemCessPer, without the "d" used by the other hidden fields.
        ' Lookups must use this exact spelling.
        ctrl.ID = "hiItemCessPer"

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control369

        Return ctrl

    End Function

    '''<summary>
    '''__DataBinding__control369 method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control369(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Binds from the column MCN_CESSPER. The control ID and the column name differ, so each
        ' must be renamed on its own.
        target.Value = Convert.ToString(Me.Eval("MCN_CESSPER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

End Class
End Namespace
