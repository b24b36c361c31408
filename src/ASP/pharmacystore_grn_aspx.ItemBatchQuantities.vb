Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control54 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs as the DataBinding handler of the enclosing row's hidden input; the sender is the
        ' input this handler was attached to.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        ' The cast requires the input to be inside a Repeater item; placed outside a repeater
        ' template, CType throws InvalidCastException.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Me.Eval reads ItemCode from the data item the repeater is binding at this moment, not
        ' from the page. Convert.ToString with the current culture turns a null into an empty
        ' string rather than throwing.
        target.Value = Convert.ToString(Me.Eval("ItemCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control55 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control55() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ' Only the type attribute and ID are set here; the value is left for
        ' __DataBinding__control55 to fill when the row binds.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "PrehiditemCode"
        ' Hooking DataBinding means the value is written only when DataBind reaches this control;
        ' after a postback without rebinding, the input keeps the value the browser posted.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control55)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control55 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' PreItemCode goes into its own input, PrehiditemCode, next to the ItemCode input set by
        ' __DataBinding__control54, so both codes travel with the row.
        target.Value = Convert.ToString(Me.Eval("PreItemCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control58 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control58() As System.Web.UI.WebControls.Label
        Dim ctrl As System.Web.UI.WebControls.Label
        ctrl = New System.Web.UI.WebControls.Label()
        ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin runs before the ID, inline style and Text, so these explicit
        ' settings override any skin values for this label.
        ctrl.ApplyStyleSheetSkin(Me)
        ' No page field is assigned, so this label is reached only through FindControl on its
        ' container, and the lookup must use this exact ID.
        ctrl.ID = "lblCGST"
        ' A fixed font-size of 12px is set inline, so it applies whatever the surrounding header
        ' text size is.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size:12px;")
        ctrl.Text = "CGST"
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control57 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control57(ByVal __ctrl As System.Web.UI.Control)
        ' The supplied container gets its children in a fixed order: a static block, the CGST
        ' label, then another static block. The label's place in the rendered markup depends on
        ' that order.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' The static markup before the label comes from the page's resources as one block.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(236303, 1407, True))

        Dim lblCGST As System.Web.UI.WebControls.Label
        lblCGST = __BuildControl__control58()
        __parser.AddParsedSubObject(lblCGST)

        ' The markup after the label, also read from resources, finishes what the first block
        ' started around the label.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(237710, 1414, True))

    End Sub

    '''<summary>
    '''__BuildControl__control60 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control60() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' Sized for two static strings and one bound string, rendered as static 0, bound 0, static
        ' 1. Setting an index outside 0–1 for static or above 0 for bound would be out of range.
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 opens the row with id "lstrow" and its first cell, so this literal must come
        ' before the other controls of the first cell.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        <tr id=""lstrow"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td >" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' Static 1 is only a line break and indentation after the bound value, which leaves the
        ' first cell open for the controls that follow.
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' The bound slot stays empty until the row's DataBinding runs __DataBind__control60.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control60)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control60 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control60(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' Same repeater precondition: the BindingContainer cast fails outside a Repeater item.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Unlike ItemIndex numbering, the row number comes from the Slno field, so gaps in the
        ' data show through. Records with Slno 1, 2 and 5 display 1, 2 and 5.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control61 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control61() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ' Sets TemplateControl to the page so this input binds and resolves within the page's
        ' template context.
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSlno"
        ' Filled at bind time by __DataBinding__control61 from the same Slno as the visible
        ' number.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control61)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control61 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control61(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Literal text is not sent back with the form, so this hidden input is how the row's Slno
        ' reaches the server on postback.
        target.Value = Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control62 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control62() As System.Web.UI.WebControls.CheckBox
        Dim ctrl As System.Web.UI.WebControls.CheckBox
        ctrl = New System.Web.UI.WebControls.CheckBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkofferitem"
        ' Disabled here, the checkbox only displays the offer flag. A disabled input is not
        ' posted, so a change to it cannot reach the server through this control.
        ctrl.Enabled = False
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control62)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control62 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.CheckBox

        target = CType(sender, System.Web.UI.WebControls.CheckBox)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' CType on the Eval result accepts a Boolean, a "True"/"False" string or a number
        ' (non-zero is True); a DBNull offeritem throws InvalidCastException when the row binds.
        target.Checked = CType(Me.Eval("offeritem"), System.Boolean)
    End Sub

    '''<summary>
    '''__BuildControl__control63 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control63() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 closes the previous cell and opens the next one, so the batch number renders in
        ' a new column right after the first cell's controls.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' The bound slot is filled from BatchNo by __DataBind__control63 when the row binds.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control63)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control63 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control63(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("BatchNo"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control64 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control64() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' A hidden copy of the batch number shown in the cell, so the value is available on
        ' postback and to client script.
        ctrl.ID = "hidBatchNo"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control64)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control64 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Bound from the same BatchNo field as the visible literal, so the two match right after
        ' binding; only this copy can be changed by script and posted.
        target.Value = Convert.ToString(Me.Eval("BatchNo"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control65 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control65() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds ItcSlno for the row; nothing in this row displays it.
        ctrl.ID = "hidItcSlno"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control65)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control65 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Convert.ToString formats a numeric ItcSlno with the current culture, so code parsing it
        ' back must use the same culture.
        target.Value = Convert.ToString(Me.Eval("ItcSlno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control66 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control66() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Carries the row's ItcFlag; it only holds data and does not affect how this row renders
        ' here.
        ctrl.ID = "hidItcFlag"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control66)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control66 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A null ItcFlag becomes an empty string instead of throwing.
        target.Value = Convert.ToString(Me.Eval("ItcFlag"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control67 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control67() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds the row's PdcType; in this row it drives no styling or enabled state.
        ctrl.ID = "hidPdcType"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control67)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control67 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads PdcType from the current data item.
        target.Value = Convert.ToString(Me.Eval("PdcType"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control68 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds BatchRequired as a posted value; no batch input in this row uses it for a class or
        ' state.
        ctrl.ID = "hidBatchRequired"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control68)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control68 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control68(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads BatchRequired from the current data item.
        target.Value = Convert.ToString(Me.Eval("BatchRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control69 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control69() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The control ID is hdnmedstock but the data field is medstockqty, so find the control by
        ' the ID and change the source by the field name.
        ctrl.ID = "hdnmedstock"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control69)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control69 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control69(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Numeric stock quantities are formatted with the server's current culture, so the decimal
        ' separator in the posted value follows that culture.
        target.Value = Convert.ToString(Me.Eval("medstockqty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control70 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control70() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidBSaved is bound from IsBSaved, a different name from its ID.
        ctrl.ID = "hidBSaved"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control70)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control70 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A Boolean IsBSaved comes out as "True" or "False"; a numeric one as its digits. Script
        ' comparing this value must expect the form the field actually holds.
        target.Value = Convert.ToString(Me.Eval("IsBSaved"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control71 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control71() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidQtyEdit is bound from QtyEdit; it is posted with the row like the other hidden
        ' fields.
        ctrl.ID = "hidQtyEdit"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control71)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control71 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control71(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads QtyEdit from the current data item; a null gives an empty string.
        target.Value = Convert.ToString(Me.Eval("QtyEdit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control72 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control72() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 closes the batch column and opens a new cell, so the expiry date renders in the
        ' column after the batch number.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td >" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' The date text is filled in by __DataBind__control72 at bind time.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control72)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control72 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control72(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A DateTime is rendered in the server's current culture. 31 December 2025 prints as
        ' "31/12/2025 00:00:00" under en-GB and "12/31/2025 12:00:00 AM" under en-US, so the
        ' displayed format depends on server settings.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("ExpDate"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control73 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control73() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' A hidden copy of the expiry date for the form post, since the cell text is not
        ' submitted.
        ctrl.ID = "hidExpDate"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control73)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control73 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Uses the same culture conversion as the visible literal, so the posted text only parses
        ' back correctly with the same culture.
        target.Value = Convert.ToString(Me.Eval("ExpDate"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control74 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control74() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 closes the expiry cell and opens the next, so the quantity unit gets its own
        ' column.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' Bound by __DataBind__control74 from QtyUnit when the row binds.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control74)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control74 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control74(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' QtyUnit shows in the cell as plain text, converted with the current culture.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("QtyUnit"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control75 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control75() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' A hidden copy of the unit shown in the cell, posted with the form.
        ctrl.ID = "hidQtyUnit"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control75)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control75 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control75(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Bound from the same QtyUnit field as the visible text, so the two agree right after
        ' binding.
        target.Value = Convert.ToString(Me.Eval("QtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control76 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control76() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 closes the unit cell and opens the quantity cell.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        ' Filled from Qty by __DataBind__control76 at bind time.
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control76)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control76 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control76(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A fractional Qty is formatted with the current culture. 2.5 renders as "2.5" under en-US
        ' but "2,5" under de-DE, so client script reading this text must expect the server's
        ' separator.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("Qty"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control77 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control77() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' A hidden copy of Qty, posted with the form because the cell text is not.
        ctrl.ID = "hidQty"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control77)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control77 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Same culture-dependent formatting as the visible quantity, so the hidden value and the
        ' cell text match.
        target.Value = Convert.ToString(Me.Eval("Qty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control78 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control78() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID is hidTempPOQty but the data field is PoQty, so the purchase-order quantity
        ' travels with the row next to the received Qty.
        ctrl.ID = "hidTempPOQty"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control78)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control78 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A null PoQty becomes an empty string rather than failing the bind.
        target.Value = Convert.ToString(Me.Eval("PoQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control79 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control79() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' HidTempPoQtyUnit holds the unit for PoQty; it is bound separately from the row's own
        ' QtyUnit.
        ctrl.ID = "HidTempPoQtyUnit"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control79)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control79 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads PoQtyUnit from the current data item.
        target.Value = Convert.ToString(Me.Eval("PoQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control80 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control80() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' HidTempPoFreeQty carries the PoFreeQty field; the ID and the field name differ.
        ctrl.ID = "HidTempPoFreeQty"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control80)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control80 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' A numeric PoFreeQty uses the same culture formatting as the other quantity fields.
        target.Value = Convert.ToString(Me.Eval("PoFreeQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control81 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control81() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds the unit of the free quantity, PoFreeQtyUnit, apart from the PoQty unit.
        ctrl.ID = "HidTempPoFreeQtyUnit"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control81)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control81 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Reads PoFreeQtyUnit from the current data item.
        target.Value = Convert.ToString(Me.Eval("PoFreeQtyUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control82 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control82() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' HidActualQty is bound from ActualQty, separately from hidQty, so the row carries both
        ' values.
        ctrl.ID = "HidActualQty"
        AddHandler ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control82)
        Return ctrl
    End Function

    '''<summary>
    '''__BuildControl__control82 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' ActualQty is converted like the other quantities, so code comparing it with hidQty
        ' should parse both with the same culture.
        target.Value = Convert.ToString(Me.Eval("ActualQty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

End Class
End Namespace
