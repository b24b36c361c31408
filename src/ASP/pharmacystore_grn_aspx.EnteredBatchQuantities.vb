Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control246 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control246() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Each call returns a new hidden input whose Value stays empty until the DataBinding
        ' handler wired below runs, so this builder must be called before the containing Repeater
        ' is data-bound.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Makes this page the control's template owner, the same page instance whose Eval the
        ' binding handler calls to read the current row.
        ctrl.TemplateControl = Me
        ' Writes type="hidden" into the control's attribute collection, so the rendered tag is a
        ' hidden form field that travels back with each postback.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every row gets this same ID. RepeaterItem is a naming container, so the rendered names
        ' differ per row, while server code can find the field inside one row by this plain ID.
        ctrl.ID = "hidQtyEdit"
        ' The value is set only when DataBinding fires. On a request that does not rebind, the
        ' control keeps whatever value was posted back or restored from view state.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control246
        Return ctrl
    End Function

    ''' <summary>
    ''' Copies the current row's QtyEdit value into the hidden field as text, so the row's value is
    ''' carried through the page and back on postback.
    ''' </summary>
    Public Sub __DataBinding__control246(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        ' Requires the binding container to be a RepeaterItem. If this control were bound anywhere
        ' else, CType would raise InvalidCastException before any value is written.
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Eval reads the named field from the data item being bound, so it is valid only during
        ' data binding. Convert.ToString turns Nothing or DBNull into an empty string, and formats
        ' numbers with the thread's current culture: 12.5 becomes "12,5" under a culture that uses
        ' a comma as its decimal separator.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("QtyEdit"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control247 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control247() As Global.System.Web.UI.DataBoundLiteralControl
        ' Static markup and bound text come from separate slots, so the HTML layout and the row
        ' data can be set independently.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Two static slots and one bound slot render in the order static 0, bound 0, static 1: the
        ' table markup first, then the ExpDate text, then trailing whitespace.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Closes the previous table cell and opens the next one before the bound text, so the
        ' value lands inside its own cell. Reordering the slots would break the row's column
        ' alignment.
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style="""">" & ControlChars.NewLine & ControlChars.NewLine & "                           " & _
                "                                 ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        ' The literal's text slot stays empty until this handler runs during data binding.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control247
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the visible ExpDate cell. The hidden hidExpDate field built next carries the same
    ''' field's text for the same row.
    ''' </summary>
    Public Sub __DataBind__control247(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' For a DateTime value, Convert.ToString with the current culture gives the culture's
        ' general date-and-time pattern, so the time part appears too. DBNull or Nothing renders
        ' as an empty cell.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("ExpDate"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control248 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control248() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden counterpart of the ExpDate cell, holding the same converted text so
        ' the value posts back with the row.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidExpDate"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control248
        Return ctrl
    End Function

    ''' <summary>
    ''' Binding handler for hidExpDate. It produces the same string as the visible cell because both
    ''' call Convert.ToString on Eval("ExpDate") with CurrentCulture.
    ''' </summary>
    Public Sub __DataBinding__control248(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Any code that parses this value back must use the same culture, because the text follows
        ' the culture's date pattern rather than a fixed format.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("ExpDate"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control249 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control249() As Global.System.Web.UI.DataBoundLiteralControl
        ' Same two-static, one-bound layout as the ExpDate cell, but the cell opened here is
        ' right-aligned for a numeric value.
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' The style attribute is split across two string pieces only for line length; the rendered
        ' markup is one text-align: right declaration.
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""text-align: ri" & _
                "ght;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control249
        Return ctrl
    End Function

    ''' <summary>
    ''' Shows the row's Qty in the right-aligned cell opened by static slot 0.
    ''' </summary>
    Public Sub __DataBind__control249(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Qty is shown exactly as Convert.ToString renders it, with no fixed number of decimals.
        ' Only the line amount in the later control is rounded via FormatNumber.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("Qty"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control250 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control250() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Hidden twin of the visible Qty cell, created with the same pattern as the other hidden
        ' inputs in this row.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidQty holds the row's raw Qty text, whereas the visible cell holds the same text inside
        ' markup that is not posted back.
        ctrl.ID = "hidQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control250
        Return ctrl
    End Function

    ''' <summary>
    ''' Binds hidQty from Eval("Qty"). An empty string results when the field is DBNull.
    ''' </summary>
    Public Sub __DataBinding__control250(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ctl.Value = Global.System.Convert.ToString(Me.Eval("Qty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control251 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control251() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidTempPOQty. Among these builders, the PoQty, PoQtyUnit, PoFreeQty and
        ' PoFreeQtyUnit fields go only into hidden inputs and never into a literal cell.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID spells "PO" in capitals while the bound field below is "PoQty". The ID and the
        ' data field name are independent strings.
        ctrl.ID = "hidTempPOQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control251
        Return ctrl
    End Function

    Public Sub __DataBinding__control251(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Stores the row's PoQty as culture-formatted text so it posts back alongside the entered
        ' Qty.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("PoQty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control252 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control252() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' This ID begins with a capital "Hid", unlike hidQty. Server-side FindControl compares IDs
        ' case-sensitively, so lookups must match this spelling exactly.
        ctrl.ID = "HidTempPoQtyUnit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control252
        Return ctrl
    End Function

    Public Sub __DataBinding__control252(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Keeps the raw PoQtyUnit value. No getUnitName conversion is applied to it, unlike the
        ' QtyUnit and FreeQtyUnit cells.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("PoQtyUnit"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control253 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control253() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds HidTempPoFreeQty. Like the other Po fields, it goes only into a hidden field, so
        ' it appears in the posted form but not as cell text.
        ctrl.ID = "HidTempPoFreeQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control253
        Return ctrl
    End Function

    Public Sub __DataBinding__control253(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Converts PoFreeQty to text with the current culture. DBNull yields an empty string, not
        ' "0".
        ctl.Value = Global.System.Convert.ToString(Me.Eval("PoFreeQty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control254 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control254() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds HidTempPoFreeQtyUnit, the unit companion of HidTempPoFreeQty, following the same
        ' hidden-input pattern.
        ctrl.ID = "HidTempPoFreeQtyUnit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control254
        Return ctrl
    End Function

    Public Sub __DataBinding__control254(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Raw PoFreeQtyUnit value, unconverted, mirroring how PoQtyUnit is stored.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("PoFreeQtyUnit"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control255 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control255() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds HidActualQty. ActualQty, like ActualFreeQty below, is bound only into a hidden
        ' field in this row template.
        ctrl.ID = "HidActualQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control255
        Return ctrl
    End Function

    Public Sub __DataBinding__control255(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Stores ActualQty as text. It is separate from Qty, which this row both displays and
        ' stores in hidQty.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("ActualQty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control256 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control256() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Builds HidActualFreeQty, the free-quantity companion of HidActualQty.
        ctrl.ID = "HidActualFreeQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control256
        Return ctrl
    End Function

    Public Sub __DataBinding__control256(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Converts ActualFreeQty with the current culture, the same as every other hidden field
        ' here.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("ActualFreeQty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control257 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control257() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Opens a right-aligned cell in which the quantity's unit is shown by name rather than by
        ' the stored value.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""text-align: ri" & _
                "ght;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control257
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the unit cell by passing the row's QtyUnit through the page's getUnitName.
    ''' </summary>
    Public Sub __DataBind__control257(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' CStr passes Nothing through, but raises InvalidCastException for a DBNull field, whereas
        ' the hidden hidQtyUnit path turns DBNull into an empty string. Rows bound here therefore
        ' need a non-DBNull QtyUnit.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.getUnitName(CStr(Me.Eval("QtyUnit"))), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control258 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control258() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidQtyUnit keeps the raw QtyUnit value that the visible cell displays only after
        ' conversion through getUnitName.
        ctrl.ID = "hidQtyUnit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control258
        Return ctrl
    End Function

    Public Sub __DataBinding__control258(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Raw QtyUnit text. Posted-back code receives this value, not the displayed name.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("QtyUnit"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control259 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control259() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Right-aligned cell for FreeQty, with the same slot order as the Qty cell: markup, value,
        ' whitespace.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""text-align: ri" & _
                "ght;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control259
        Return ctrl
    End Function

    Public Sub __DataBind__control259(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Shows FreeQty as Convert.ToString renders it under the current culture, with no
        ' rounding.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("FreeQty"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control260 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control260() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidFreeQty mirrors the visible FreeQty cell for postback.
        ctrl.ID = "hidFreeQty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control260
        Return ctrl
    End Function

    Public Sub __DataBinding__control260(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Same conversion as the visible cell, so the two strings match for any given row.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("FreeQty"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control261 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control261() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Static slot 0 here writes the style value with a leading space (" text-align: right;"),
        ' which browsers ignore, so it aligns the same as the other numeric cells.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style="" " & _
                "text-align: right;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control261
        Return ctrl
    End Function

    Public Sub __DataBind__control261(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Displays the free-quantity unit by name via getUnitName. As with QtyUnit, CStr raises
        ' InvalidCastException if FreeQtyUnit is DBNull.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.getUnitName(CStr(Me.Eval("FreeQtyUnit"))), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control262 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control262() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidFreeQtyUnit carries the raw FreeQtyUnit value next to the displayed name.
        ctrl.ID = "hidFreeQtyUnit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control262
        Return ctrl
    End Function

    Public Sub __DataBinding__control262(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' The line continuation only splits the argument list. The call is the same
        ' Convert.ToString(Eval(...), CurrentCulture) used by the other hidden fields.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("FreeQtyUnit") _
                , Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control263 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control263() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Right-aligned cell for the unit Rate.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""text-align: ri" & _
                "ght;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control263
        Return ctrl
    End Function

    Public Sub __DataBind__control263(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Shows Rate unrounded. The line amount computed in the next literal uses this same Rate.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("Rate"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control264 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control264() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidRate holds the row's Rate text so it posts back with the quantities.
        ctrl.ID = "hidRate"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control264
        Return ctrl
    End Function

    Public Sub __DataBinding__control264(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Converts Rate with the current culture, matching the visible Rate cell.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("Rate"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control265 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control265() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Three static and two bound slots render static 0, the line amount, static 1, DisPer,
        ' static 2, so this one literal fills two adjacent right-aligned cells.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""" & _
                "text-align: right;"">" & ControlChars.NewLine & "                                                          ")
        ' Sits between the two bound values: it closes the amount cell and opens the
        ' discount-percent cell.
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                          " & _
                "                              <td style=""text-align: right;"">" & ControlChars.NewLine & "                                                       " & _
                "     ")
        ctrl.SetStaticString(2, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control265
        Return ctrl
    End Function

    Public Sub __DataBind__control265(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Multiplies Rate by Qty with late binding, then rounds to the number of decimals read
        ' from the page-level hidTotalDecimal field. Every row uses that one setting, and it must
        ' hold an integer string before binding, because CInt("") throws. Example: Rate 12.5, Qty
        ' 4 and hidTotalDecimal "2" give "50.00". Because digit grouping is off, 1250 × 10 gives
        ' "12500.00". A negative amount shows a minus sign, not parentheses, and 0.25 keeps its
        ' leading zero as "0.25".
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(FormatNumber(Me.Eval("Rate") * Me.Eval("Qty"), CInt(Me.hidTotalDecimal.Value), TriState.True, TriState.False, TriState.False), Global.System.Globalization.CultureInfo.CurrentCulture))
        ' Fills the second cell with DisPer exactly as Convert.ToString renders it, unrounded,
        ' unlike the amount before it.
        ctl.SetDataBoundString(1, Global.System.Convert.ToString(Me.Eval("DisPer"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control266 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control266() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidDisPer carries the row's discount percent as text for postback.
        ctrl.ID = "hidDisPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control266
        Return ctrl
    End Function

    Public Sub __DataBinding__control266(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Same CurrentCulture conversion as the visible DisPer text, so both show the same string.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("DisPer"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control267 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control267() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Right-aligned cell for the discount amount DisAmt.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td style=""" & _
                "text-align: right;"">" & ControlChars.NewLine & "                                                            ")
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control267
        Return ctrl
    End Function

    Public Sub __DataBind__control267(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Shows DisAmt as stored. It is not recomputed from the amount and DisPer here, and it is
        ' not rounded with hidTotalDecimal.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("DisAmt"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control268 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control268() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidDisAmt carries DisAmt for postback next to the displayed value.
        ctrl.ID = "hidDisAmt"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control268
        Return ctrl
    End Function

    Public Sub __DataBinding__control268(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Converts DisAmt with the current culture, the same as its visible cell.
        ctl.Value = Global.System.Convert.ToString(Me.Eval("DisAmt"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control269 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control269() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Opens a cell with class "cgstigst" as well as right alignment, so styles or scripts that
        ' select that class can act on this column.
        ctrl.SetStaticString(0, ControlChars.NewLine & "                                                        </td>" & ControlChars.NewLine & "                                                        <td class=" & _
                """cgstigst"" style=""text-align: right;"">" & ControlChars.NewLine & "                                     " & _
                "                    ")
        ' Trailing whitespace after the bound text. Unlike the earlier literals, it carries one
        ' fewer space of indentation.
        ctrl.SetStaticString(1, ControlChars.NewLine & "                                                         ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control269
        Return ctrl
    End Function

    Public Sub __DataBind__control269(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim ctl As Global.System.Web.UI.DataBoundLiteralControl
        Dim Container As Global.System.Web.UI.WebControls.RepeaterItem
        ctl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(ctl.BindingContainer, Global.System.Web.UI.WebControls.RepeaterItem)
        ' Shows CGSTrate in the cgstigst cell using the current culture's number format.
        ctl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("CGSTrate"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control270 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control270() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidCGSTrate is the hidden companion of the CGSTrate cell. Its DataBinding handler is
        ' attached on the next line, like every other hidden field here.
        ctrl.ID = "hidCGSTrate"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control270
        Return ctrl
    End Function

End Class
End Namespace
