Imports System.Globalization

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControltxtorgmrp control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control370() As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' Creates the editable text box that shows one row's OrgMRP value. In the browser,
        ' NumbersOnly decides each keystroke, and a false return cancels the key. Focus selects
        ' the whole value, so typing replaces it. When focus leaves, the element is passed to
        ' callTaxProcessitemwise. The value itself is not set here; it arrives only when the row
        ' data-binds.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' Each call returns a new instance, so every repeater row owns its own box even though all
        ' rows use the ID "txtorgmrp". The row acts as naming container, so the rendered client
        ' IDs differ from row to row.
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' __BuildControl__control370

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "text"

        ' Text

        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this);"

        ' Text

        ctrl.Attributes("onfocus") = "this.select()"

        ' Text

        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"

        ' Text

        ctrl.Attributes("class") = "input_allocate4 Mandatory"

        ' Text

        ctrl.Attributes("style") = "width: 75%; text-align: right;"

        ' ID

        ctrl.ID = "txtorgmrp"

        ' Without this subscription the box would render empty. The value is filled only in the
        ' DataBinding event, which is raised when DataBind reaches this control inside its row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control370

        ' The caller adds the returned control to the row; the handler attached above stays with
        ' this instance.
        __BuildControl__control370 = ctrl

    End Function

    ''' <summary>
    ''' Runs once per row during data binding. Eval reads the named field from the current row's
    ''' data item, so it only works inside a DataBind pass. A field name missing from the bound item
    ''' raises an error at bind time.
    ''' </summary>
    Public Sub __DataBinding__control370(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' The cast assumes the control sits inside a Repeater item. In any other container type
        ' CType throws InvalidCastException before the value is set.
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ' The cast holds because this handler is attached only to the HtmlInputText built above.
        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputText)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Convert.ToString turns a null or DBNull field into an empty string and formats numbers
        ' with the server's current culture. For example, 12.5 renders as "12.5" under a culture
        ' with a dot separator but as "12,5" where the decimal separator is a comma.
        ctrl.Value = Convert.ToString(Eval("OrgMRP"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidOrgMRP control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control371() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates a hidden input that receives the same OrgMRP value as the visible box, so both
        ' start equal when the row renders. As a posted form field, its value is loaded back into
        ' Value on postback, so server code can read it from the row after the round trip.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control371

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidOrgMRP"

        ' This is bound to the same field as the visible box, so right after binding the two
        ' controls hold identical text.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control371

        __BuildControl__control371 = ctrl

    End Function

    ''' <summary>
    ''' This handler fills the hidden OrgMRP copy and reads the current row's data item in the same
    ''' way as the visible box's handler.
    ''' </summary>
    Public Sub __DataBinding__control371(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' A null field gives an empty string. Because both controls use CurrentCulture, the number
        ' text matches the visible box character for character.
        ctrl.Value = Convert.ToString(Eval("OrgMRP"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlddlmrpqtyunit control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control372() As Global.System.Web.UI.WebControls.DropDownList

        ' Creates the unit drop-down shown beside the MRP box. No DataBinding handler is attached,
        ' so neither its items nor its selected value come from this code.
        Dim ctrl As Global.System.Web.UI.WebControls.DropDownList

        ' The theme skin is applied right after creation, before the ID and style are set, so any
        ' property assigned afterwards overrides the skin's value for that property.
        ctrl = New Global.System.Web.UI.WebControls.DropDownList

        ' __BuildControl__control372

        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin

        ctrl.ApplyStyleSheetSkin(Me)

        ' ID

        ctrl.ID = "ddlmrpqtyunit"

        ' Text

        ctrl.Attributes("Style") = "width: 40%;"

        ' The list is returned with no binding hook; row binding leaves it as it is.
        __BuildControl__control372 = ctrl

    End Function

    '''<summary>
    '''__BuildControltxtmrp control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control373() As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' Creates the editable box for the row's MRP value. It has the same browser behaviour as
        ' the OrgMRP box: numeric keystrokes only, select on focus, and a recalculation call on
        ' blur. Its width is 49% instead of 75%.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' __BuildControl__control373

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "text"

        ' Text

        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this);"

        ' Text

        ctrl.Attributes("onfocus") = "this.select()"

        ' Text

        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"

        ' Text

        ctrl.Attributes("class") = "input_allocate4 Mandatory"

        ' Text

        ctrl.Attributes("style") = "width: 49%; text-align: right;"

        ' ID

        ctrl.ID = "txtmrp"

        ' Without this hook the MRP box would stay empty after the row binds.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control373

        __BuildControl__control373 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies the row's MRP field into the visible box during binding.
    ''' </summary>
    Public Sub __DataBinding__control373(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputText)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' A field value of 100 renders as "100", and null gives "". Decimal values follow the
        ' current culture's separator.
        ctrl.Value = Convert.ToString(Eval("MRP"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidMRP control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control374() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates the hidden copy of MRP. Like hidOrgMRP, it is posted back with the form and
        ' starts equal to the visible MRP box.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control374

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidMRP"

        ' Binding must be attached here, or the hidden MRP would post back empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control374

        __BuildControl__control374 = ctrl

    End Function

    ''' <summary>
    ''' This handler fills the hidden MRP copy from the same field as the visible MRP box.
    ''' </summary>
    Public Sub __DataBinding__control374(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' The value text is identical to the visible MRP box because both read "MRP" with
        ' CurrentCulture.
        ctrl.Value = Convert.ToString(Eval("MRP"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidUnitMRP control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control375() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates a hidden input for the row's MRPqtyUnit value. The unit drop-down has no
        ' binding, so this is the only control in the row that receives that field.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control375

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidUnitMRP"

        ' Without this hook the unit value would not reach the page at all.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control375

        __BuildControl__control375 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies MRPqtyUnit into the hidden unit field during row binding.
    ''' </summary>
    Public Sub __DataBinding__control375(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Null or DBNull becomes "". Any other value is converted with the current culture.
        ctrl.Value = Convert.ToString(Eval("MRPqtyUnit"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControltxtcalvalue control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control376() As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' Creates the box that displays the row's CalculatedValue. The readonly attribute stops
        ' typing in the browser, yet a readonly field is still submitted with the form, so its
        ' value reaches the server on postback. Unlike the MRP boxes, it has no select-on-focus
        ' handler, and its class omits Mandatory.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' __BuildControl__control376

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "text"

        ' Text

        ctrl.Attributes("onblur") = "callTaxProcessitemwise(this);"

        ' Text

        ctrl.Attributes("onkeypress") = "return NumbersOnly(event);"

        ' Text

        ctrl.Attributes("class") = "input_allocate4"

        ' Text

        ctrl.Attributes("readonly") = "readonly"

        ' Text

        ctrl.Attributes("style") = "width: 75%; text-align: right;"

        ' ID

        ctrl.ID = "txtcalvalue"

        ' Without this hook the calculated value would render empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control376

        __BuildControl__control376 = ctrl

    End Function

    ''' <summary>
    ''' This handler fills the read-only box from the row's CalculatedValue field.
    ''' </summary>
    Public Sub __DataBinding__control376(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputText)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' An empty string appears when CalculatedValue is null. Numbers follow the current
        ' culture's format.
        ctrl.Value = Convert.ToString(Eval("CalculatedValue"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidCalculatedValue control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control377() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates the hidden copy of CalculatedValue. It starts equal to the read-only box and is
        ' posted back alongside it.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control377

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidCalculatedValue"

        ' Without this hook the hidden calculated value would post back empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control377

        __BuildControl__control377 = ctrl

    End Function

    ''' <summary>
    ''' This handler binds the hidden calculated value from the same field as the visible read-only
    ''' box.
    ''' </summary>
    Public Sub __DataBinding__control377(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Same conversion as the visible box, so both start with identical text.
        ctrl.Value = Convert.ToString(Eval("CalculatedValue"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidOtherChargesCalculated control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control378() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates a hidden input for OtherChargesCalculated. No visible control in this file shows
        ' that field, so this input is where the row keeps it.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control378

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidOtherChargesCalculated"

        ' Without this hook the other-charges total would be missing from the row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control378

        __BuildControl__control378 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies the row's OtherChargesCalculated field during binding.
    ''' </summary>
    Public Sub __DataBinding__control378(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Null becomes "". Numeric values are written with the current culture.
        ctrl.Value = Convert.ToString(Eval("OtherChargesCalculated"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlBTNaddOtherCharges control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control379() As Global.System.Web.UI.WebControls.Button

        ' Creates the "OC" button for a row. Because it sits in a repeater item, a click bubbles
        ' up as the Repeater's ItemCommand event with CommandName "CallOtherChargeItemWise" and
        ' the row number stamped at binding. The command handler identifies the row through that
        ' number.
        Dim ctrl As Global.System.Web.UI.WebControls.Button

        ctrl = New Global.System.Web.UI.WebControls.Button

        ' __BuildControl__control379

        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin

        ctrl.ApplyStyleSheetSkin(Me)

        ' CommandName

        ctrl.CommandName = "CallOtherChargeItemWise"

        ' ID

        ctrl.ID = "BTNaddOtherCharges"

        ' Text

        ctrl.Attributes("Style") = "cursor: pointer;"

        ' Text

        ctrl.Text = "OC"

        ' CssClass

        ctrl.CssClass = "NewButton"

        ' ToolTip

        ctrl.ToolTip = "Other Charges"

        ' Bold

        ctrl.Font.Bold = True

        ' Binding is needed only to set CommandArgument; the button shows no data field.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control379

        __BuildControl__control379 = ctrl

    End Function

    ''' <summary>
    ''' This handler derives the argument from the row's position, not from any data field.
    ''' </summary>
    Public Sub __DataBinding__control379(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.WebControls.Button
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.WebControls.Button)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' ItemIndex is zero-based, so adding 1 yields a 1-based row number. For example, the third
        ' row has ItemIndex 2 and gets "3". Code that uses the argument as a list index has to
        ' subtract 1.
        ctrl.CommandArgument = Convert.ToString(BindingContainer.ItemIndex + 1, CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlImageButton1 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control380() As Global.System.Web.UI.WebControls.ImageButton

        ' Creates the edit image button. The inline display:none keeps it hidden in the page,
        ' although it is still rendered. A click bubbles as an ItemCommand with CommandName
        ' "EditRow".
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ' __BuildControl__control380

        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin

        ctrl.ApplyStyleSheetSkin(Me)

        ' ID

        ctrl.ID = "ImageButton1"

        ' ImageUrl

        ctrl.ImageUrl = "../Img/Edit.png"

        ' Text

        ctrl.Attributes("Style") = "padding: 1px; margin-top: 1px; display: none;"

        ' CommandName

        ctrl.CommandName = "EditRow"

        ' CssClass

        ctrl.CssClass = "NewButton"

        ' ToolTip

        ctrl.ToolTip = "Edit Item"

        ' This hook is needed to give the edit button its row number.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control380

        __BuildControl__control380 = ctrl

    End Function

    ''' <summary>
    ''' This handler stamps the row number on the edit button in the same way as the OC button, so
    ''' all three row commands share one numbering.
    ''' </summary>
    Public Sub __DataBinding__control380(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.WebControls.ImageButton)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' The argument is 1-based. For example, the first row gives "1".
        ctrl.CommandArgument = Convert.ToString(BindingContainer.ItemIndex + 1, CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlimgDelete control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control381() As Global.System.Web.UI.WebControls.ImageButton

        ' Creates the visible clear image button. A click bubbles as an ItemCommand with
        ' CommandName "DeleteRow" and the 1-based row number.
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ' __BuildControl__control381

        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin

        ctrl.ApplyStyleSheetSkin(Me)

        ' ID

        ctrl.ID = "imgDelete"

        ' Text

        ctrl.Attributes("title") = "Clear"

        ' Text

        ctrl.Attributes("Style") = "padding: 1px; cursor: pointer; margin-top: 1px;"

        ' CssClass

        ctrl.CssClass = "NewButton"

        ' ImageUrl

        ctrl.ImageUrl = "../Img/clear.png"

        ' ToolTip

        ctrl.ToolTip = "Delete Row"

        ' CommandName

        ctrl.CommandName = "DeleteRow"

        ' Without this hook the delete command would carry an empty argument.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control381

        __BuildControl__control381 = ctrl

    End Function

    ''' <summary>
    ''' This handler sets the delete button's CommandArgument from the row position during binding.
    ''' </summary>
    Public Sub __DataBinding__control381(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.WebControls.ImageButton)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' For example, ItemIndex 0 gives "1", which matches the numbering used by the EditRow and
        ' OC commands.
        ctrl.CommandArgument = Convert.ToString(BindingContainer.ItemIndex + 1, CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlBTNoc control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control382() As Global.System.Web.UI.WebControls.Button

        ' Creates a second "OC" button, hidden by inline display:none. It has no CommandName and
        ' no binding handler, so any command it raises carries an empty name and an empty
        ' argument.
        Dim ctrl As Global.System.Web.UI.WebControls.Button

        ctrl = New Global.System.Web.UI.WebControls.Button

        ' __BuildControl__control382

        ctrl.TemplateControl = Me

        ' ApplyStyleSheetSkin

        ctrl.ApplyStyleSheetSkin(Me)

        ' ID

        ctrl.ID = "BTNoc"

        ' Text

        ctrl.Attributes("Style") = "cursor: pointer; display: none;"

        ' CssClass

        ctrl.CssClass = "NewButton"

        ' Text

        ctrl.Text = "OC"

        ' The button is returned with no binding hook, so nothing about it changes when the row
        ' binds.
        __BuildControl__control382 = ctrl

    End Function

    ''' <summary>
    ''' Header template for the other-charges repeater. It adds a single literal whose text is read
    ''' from the page's string resource block, not from a string in this code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control384(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        ' The arguments locate the text within the resource block and mark it as ASCII-only.
        __parser.AddParsedSubObject(CreateResourceBasedLiteralControl(250328, 1220, True))

    End Sub

    ''' <summary>
    ''' Creates the first markup piece of each other-charges row. DataBoundLiteralControl(2, 1)
    ''' holds two static strings and one bound slot, and renders static 0, then bound 0, then static
    ''' 1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control386() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' For example, with Slno 3 the output is the row-opening "<tr ...><td style=\"width:
        ' 2%;\">", then "3", then a line break and indentation. The hidden Slno input follows
        ' right after.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ' __BuildControl__control386

        ctrl.TemplateControl = Me

        ' Static string 0 opens the row and its first cell. Nothing closes them until the final
        ' literal in the item builder, so every piece in between lands inside this row.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                            " & _
                "<tr bgcolor=""#f0efef"" id=""lstrow"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "<td style=""width: 2%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Static string 1 holds only whitespace, so the next control still falls inside the 2%
        ' cell.
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Without this handler the bound slot stays empty and the cell shows no serial number.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control386

        __BuildControl__control386 = ctrl

    End Function

    ''' <summary>
    ''' This handler fills the literal's single bound slot with the row's Slno as plain text in the
    ''' markup.
    ''' </summary>
    Public Sub __DataBind__control386(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Index 0 is the only bound slot created by the (2, 1) constructor, so any other index
        ' would be out of range.
        ctrl.SetDataBoundString(0, Convert.ToString(Eval("Slno"), CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControlhidSlno control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control387() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates the hidden input that carries Slno, so the serial number posts back with the
        ' form.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control387

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidSlno"

        ' Without this hook the posted serial number would be empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control387

        __BuildControl__control387 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies Slno into the hidden input during row binding.
    ''' </summary>
    Public Sub __DataBinding__control387(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' This uses the same conversion as the visible serial text, so both show the same value.
        ctrl.Value = Convert.ToString(Eval("Slno"), CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates the second markup piece of the row. It closes the Slno cell, opens the 75% cell, and
    ''' puts ChargesName in its bound slot.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control388() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ' __BuildControl__control388

        ctrl.TemplateControl = Me

        ' The closing "</td>" must come before the new "<td>", so the hidden Slno input stays in
        ' the first cell.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "<td style=""width: 75%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Static string 1 is only whitespace, so the hidden name, code and alias inputs added next
        ' fall into the 75% cell.
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Without this hook the charge name would be missing from the visible cell.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control388

        __BuildControl__control388 = ctrl

    End Function

    ''' <summary>
    ''' This handler writes the row's ChargesName into the literal's single bound slot.
    ''' </summary>
    Public Sub __DataBind__control388(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' The name is inserted as text into the markup. A null name leaves the cell blank.
        ctrl.SetDataBoundString(0, Convert.ToString(Eval("ChargesName"), CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControlhidChargesName control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control389() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates the hidden copy of ChargesName, which posts back alongside the visible text.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control389

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidChargesName"

        ' Without this hook the hidden name would post back empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control389

        __BuildControl__control389 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies ChargesName into the hidden input during binding.
    ''' </summary>
    Public Sub __DataBinding__control389(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' This is the same field as the visible cell text, so both start identical.
        ctrl.Value = Convert.ToString(Eval("ChargesName"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidChargesCode control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control390() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates a hidden input for ChargesCode. The code is not shown visibly; this input is
        ' where the row carries it.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control390

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidChargesCode"

        ' Without this hook the code would be missing on postback.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control390

        __BuildControl__control390 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies the row's ChargesCode during binding.
    ''' </summary>
    Public Sub __DataBinding__control390(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Null or DBNull becomes "".
        ctrl.Value = Convert.ToString(Eval("ChargesCode"), CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControlhidAlias control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control391() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates a hidden input whose ID is hidAlias but whose value comes from the ChargesAlias
        ' field.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control391

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidAlias"

        ' Without this hook the alias would not be carried in the row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control391

        __BuildControl__control391 = ctrl

    End Function

    ''' <summary>
    ''' This handler reads ChargesAlias from the current row's data item.
    ''' </summary>
    Public Sub __DataBinding__control391(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' The field name here is ChargesAlias, which differs from the control ID.
        ctrl.Value = Convert.ToString(Eval("ChargesAlias"), CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates the third markup piece of the row. It closes the name cell, opens a right-aligned
    ''' 21% cell, and binds Amount into its slot. The three cell widths add up to 98%.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control392() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ' __BuildControl__control392

        ctrl.TemplateControl = Me

        ' The right alignment of this cell also applies to the hidden amount input that follows.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "<td style=""width: 21%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Static string 1 is whitespace only, so hidAmount falls inside the amount cell.
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' Without this hook the amount cell would render empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control392

        __BuildControl__control392 = ctrl

    End Function

    ''' <summary>
    ''' This handler writes the row's Amount into the bound slot of the amount cell.
    ''' </summary>
    Public Sub __DataBind__control392(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' For example, an Amount of 150.5 renders as "150.5", or as "150,5" under a comma-decimal
        ' culture. Null gives an empty cell.
        ctrl.SetDataBoundString(0, Convert.ToString(Eval("Amount"), CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControlhidAmount control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control393() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' Creates the hidden copy of Amount, which posts back with the form.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

        ' __BuildControl__control393

        ctrl.TemplateControl = Me

        ' Text

        ctrl.Attributes("type") = "hidden"

        ' ID

        ctrl.ID = "hidAmount"

        ' Without this hook the hidden amount would post back empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control393

        __BuildControl__control393 = ctrl

    End Function

    ''' <summary>
    ''' This handler copies Amount into the hidden input during binding.
    ''' </summary>
    Public Sub __DataBinding__control393(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' This uses the same conversion as the visible amount, so both start with identical text.
        ctrl.Value = Convert.ToString(Eval("Amount"), CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Item template for the other-charges repeater, run once for each element of the data source.
    ''' It assembles one table row with three cells: Slno (2%), the charge name with hidden name,
    ''' code and alias (75%), and the amount (21%). Children render in the order they are added, so
    ''' the split opening and closing tags nest only if this order is kept.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control385(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The row-opening piece goes first, so that everything added after it lands inside the row
        ' and the first cell.
        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl = __BuildControl__control386()

        ' The container passed in is the new repeater item. Each AddParsedSubObject call appends
        ' one child to it, in sequence.
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(__ctrl1)

        ' Added after the opening literal, so the hidden Slno sits in the 2% cell.
        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control387()
        __parser.AddParsedSubObject(__ctrl2)

        ' This closes the first cell and opens the name cell, and must stay between hidSlno and
        ' hidChargesName.
        Dim __ctrl3 As Global.System.Web.UI.DataBoundLiteralControl = __BuildControl__control388()
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control389()
        __parser.AddParsedSubObject(__ctrl4)

        ' This is plain whitespace between the hidden inputs and takes part in no binding.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    "))

        Dim __ctrl5 As Global.System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control390()
        __parser.AddParsedSubObject(__ctrl5)

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    "))

        ' The alias input is added before the amount literal, so it stays in the 75% name cell.
        Dim __ctrl6 As Global.System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control391()
        __parser.AddParsedSubObject(__ctrl6)

        ' This closes the name cell and opens the amount cell.
        Dim __ctrl7 As Global.System.Web.UI.DataBoundLiteralControl = __BuildControl__control392()
        __parser.AddParsedSubObject(__ctrl7)

        ' The hidden amount lands in the right-aligned 21% cell.
        Dim __ctrl8 As Global.System.Web.UI.HtmlControls.HtmlInputHidden = __BuildControl__control393()
        __parser.AddParsedSubObject(__ctrl8)

        ' This closes the amount cell and the row, balancing the "<tr>" and "<td>" opened by the
        ' first literal.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "</td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                            " & _
                "</tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                        "))

    End Sub

    ''' <summary>
    ''' Footer template for the other-charges repeater. After the last item row it writes the
    ''' closing tbody and table tags.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control394(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                            " & _
                "</tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                        "))

    End Sub

    ''' <summary>
    ''' Builds the nested repeater that lists the other charges belonging to one outer row. The
    ''' header, item and footer templates are wired to the builder methods above, and the item
    ''' builder runs once per charge.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control383() As Global.System.Web.UI.WebControls.Repeater

        Dim ctrl As Global.System.Web.UI.WebControls.Repeater

        ctrl = New Global.System.Web.UI.WebControls.Repeater

        ' __BuildControl__control383

        ctrl.TemplateControl = Me

        ' HeaderTemplate

        ctrl.HeaderTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control384)

        ' ItemTemplate

        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control385)

        ' FooterTemplate

        ctrl.FooterTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control394)

        ' ID

        ctrl.ID = "rptItemOtherChargesInBatchRow"

        ' DataSource is assigned in this handler rather than at build time, because it depends on
        ' the outer row being bound.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control383

        __BuildControl__control383 = ctrl

    End Function

    ''' <summary>
    ''' When the outer row binds, DataBind reaches this repeater and its DataBinding event fires
    ''' before it creates any items. At that point Eval reads the outer row's data item, since the
    ''' repeater's binding container is the outer RepeaterItem. The repeater then builds its items
    ''' from the DataSource set here, so the assignment must happen in this event.
    ''' </summary>
    Public Sub __DataBinding__control383(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim ctrl As Global.System.Web.UI.WebControls.Repeater
        Dim BindingContainer As Global.System.Web.UI.WebControls.RepeaterItem

        ctrl = CType(sender, Global.System.Web.UI.WebControls.Repeater)

        ' BindingContainer

        BindingContainer = CType(ctrl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' OtherChargesList has to be something a Repeater can enumerate. Each element becomes one
        ' row and must expose Slno, ChargesName, ChargesCode, ChargesAlias and Amount, or Eval
        ' fails in the item handlers. For example, a list of two charges gives two table rows.
        ctrl.DataSource = Eval("OtherChargesList")

    End Sub

    ''' <summary>
    ''' Another header builder whose single literal also comes from the page's string resource
    ''' block, at a different position.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control396(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        ' The arguments give the text's position and length in the resource block and mark it as
        ' ASCII-only.
        __parser.AddParsedSubObject(CreateResourceBasedLiteralControl(251548, 1198, True))

    End Sub

    ''' <summary>
    ''' Creates a row-opening markup piece identical to the first Slno piece: the "&lt;tr&gt;" and a
    ''' 2% cell, with one bound slot between two static strings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control398() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' The (2, 1) shape again means static 0, then bound 0, then static 1, with index 0 as the
        ' only valid bound slot.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ' __BuildControl__control398

        ctrl.TemplateControl = Me

        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                            " & _
                "<tr bgcolor=""#f0efef"" id=""lstrow"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                " & _
                "<td style=""width: 2%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                                                                    ")

        ' This hooks the handler that fills the bound slot when the enclosing row data-binds;
        ' without it the slot renders empty.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control398

        ' The literal is returned for the caller to add in render order, ahead of the controls
        ' that belong inside this row.
        __BuildControl__control398 = ctrl

    End Function

End Class
End Namespace
