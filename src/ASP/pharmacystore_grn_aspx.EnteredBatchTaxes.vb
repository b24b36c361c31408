Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Builds the server controls for part of one repeater row and fills each one from that row's
    ''' data. The row gets right-aligned table cells that show the SGST rate, tax amount, original
    ''' MRP, MRP per unit and a calculated value as text, plus hidden inputs that carry those
    ''' figures and related ones (purchase, sale and MRP tax percentages, CGST/SGST ratios and
    ''' percentages, cess, sale tax amount, other charges). Each __BuildControl__ function creates
    ''' one control, sets its ID and attributes and attaches a DataBinding handler; the control gets
    ''' its value only when the repeater binds the item. Each handler reads one field with Me.Eval
    ''' and writes it with Convert.ToString under the current culture. Most td tags are raw text
    ''' split across literals: a cell opened in one literal's static string is closed by a later
    ''' literal's static string, so the order in which these controls are added decides the row's
    ''' HTML.
    ''' </summary>
    Public Sub __DataBinding__control270(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        ' A control inside a repeater template has its RepeaterItem as BindingContainer. CType
        ' throws InvalidCastException if the control is placed under any other kind of binding
        ' container, so this handler works only inside the repeater's item template.
        Container = CType(target.BindingContainer, RepeaterItem)
        ' Me.Eval reads CGSTrate from the data item on top of the page's binding stack, which
        ' during item binding is this row's item. Because of CurrentCulture, a rate of 2.5 is
        ' written as "2.5" under en-US but as "2,5" under a culture with a comma decimal
        ' separator, so whatever parses this hidden value must expect the request culture's
        ' format.
        target.Value = Convert.ToString(Me.Eval("CGSTrate"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the text part of the SGST cell. DataBoundLiteralControl(2, 1) holds two static
    ''' strings and one bound slot and renders them as static 0, bound 0, static 1, so the rate is
    ''' printed between two newline-and-indent runs. DebuggerNonUserCode makes the debugger step
    ''' over this builder.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control272() As DataBoundLiteralControl
        Dim built As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.SetStaticString(0, vbCrLf & "                                                         ")
        ctrl.SetStaticString(1, vbCrLf & "                                                         ")
        ' The value is not set here because the row's data exists only after the repeater binds
        ' the item and raises DataBinding. __DataBind__control272 then fills slot 0; until that
        ' happens the control renders only its whitespace.
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control272
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Fills bound slot 0 with the SGST rate. __DataBinding__control273 puts the same field into
    ''' hidSGSTrate with the same conversion, so for one row the displayed rate and the hidden rate
    ''' are identical strings.
    ''' </summary>
    Public Sub __DataBind__control272(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("SGSTrate"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the hidden input hidSGSTrate that sits next to the visible SGST rate in the same
    ''' cell. RepeaterItem is a naming container, so every row reuses this ID while each row gets
    ''' its own ClientID and form name. Server code reaches one row's input with FindControl on that
    ''' item.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control273() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSGSTrate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control273
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Copies SGSTrate into Value, which is rendered as the input's value attribute and is posted
    ''' back with the form.
    ''' </summary>
    Public Sub __DataBinding__control273(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("SGSTrate"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the SGST rate cell tdSGSTRate as a server-side HtmlTableCell with class sgst and
    ''' right alignment, and adds its children. This td is a real control, unlike the cells opened
    ''' by literal text later on, so the control writes its own closing tag.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control271() As HtmlTableCell
        Dim built As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.TemplateControl = Me
        ctrl.ID = "tdSGSTRate"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "sgst")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
        ' Children render in the order they are added through IParserAccessor: first the literal
        ' with the visible rate, then the hidden input, then a plain whitespace literal. Changing
        ' the order of these calls changes the order of the HTML inside the cell.
        Dim literal As DataBoundLiteralControl = __BuildControl__control272()
        Dim hidden As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
        hidden = __BuildControl__control273()
        parser.AddParsedSubObject(hidden)
        ' This trailing LiteralControl has no DataBinding handler, so it is fixed text and is the
        ' same in every row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Builds a literal whose first static string opens a new right-aligned td as raw markup, just
    ''' before the tax amount. The cell is plain text rather than a control, so its &lt;/td&gt; must
    ''' come from a later literal's leading static string, such as the one built by
    ''' __BuildControl__control288. Editing one side without the other leaves the row's table markup
    ''' unbalanced.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control274() As DataBoundLiteralControl
        Dim built As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                        " & vbCrLf & "                                                        <td style=""text-align: right;"">" & vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control274
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Puts TaxAmt into slot 0, so the rendered text is the opening td, then the amount, then the
    ''' newline and indent from static string 1. Under en-US, a row whose TaxAmt is 18.75 shows
    ''' "18.75" in that cell.
    ''' </summary>
    Public Sub __DataBind__control274(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("TaxAmt"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidTaxAmt, the hidden copy of the displayed tax amount. The input and the visible
    ''' text are filled from TaxAmt by separate handlers.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control275() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTaxAmt"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control275
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Uses the same CurrentCulture conversion as __DataBind__control274, so hidTaxAmt and the
    ''' visible amount hold the same text for a row.
    ''' </summary>
    Public Sub __DataBinding__control275(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("TaxAmt"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidPurTaxPer. No literal here displays PurTaxPer or any field bound by the hidden
    ''' inputs that follow, up to hiItemCessPer. Those values exist in the page only as hidden
    ''' fields.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control276() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPurTaxPer"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control276
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Eval looks up the field by name on the bound item and throws when the item has no field of
    ''' that name. Renaming the PurTaxPer column therefore means changing this string too.
    ''' </summary>
    Public Sub __DataBinding__control276(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PurTaxPer"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidSaleTaxPer. The ID is fixed and the type attribute is hidden, so each bound row
    ''' renders exactly one such field.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control277() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSaleTaxPer"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control277
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads SaleTaxPer for the row being bound.
    ''' </summary>
    Public Sub __DataBinding__control277(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("SaleTaxPer"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidMrpTaxPer, the hidden field for the row's MRP tax percentage.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control278() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidMrpTaxPer"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control278
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads MrpTaxPer with the same culture-dependent conversion as the other hidden values.
    ''' </summary>
    Public Sub __DataBinding__control278(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MrpTaxPer"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidCGSTratio. This file keeps the CGST/SGST rates, ratios and percentages as separate
    ''' columns bound independently; none of them is computed from another.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control279() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCGSTratio"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control279
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads CGSTratio straight from the data item.
    ''' </summary>
    Public Sub __DataBinding__control279(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("CGSTratio"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidSGSTratio, the SGST counterpart of hidCGSTratio.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control280() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSGSTratio"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control280
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads SGSTratio straight from the data item.
    ''' </summary>
    Public Sub __DataBinding__control280(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("SGSTratio"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidCGSTper. The field behind it is CGSTper, which is a different column from the
    ''' CGSTrate used by __DataBinding__control270.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control281() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCGSTper"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control281
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads CGSTper for the row.
    ''' </summary>
    Public Sub __DataBinding__control281(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("CGSTper"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidSGSTper, the hidden field for the SGSTper column.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control282() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSGSTper"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control282
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads SGSTper, which is separate from the SGSTrate shown in tdSGSTRate.
    ''' </summary>
    Public Sub __DataBinding__control282(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("SGSTper"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidAlias. The input's ID and its bound field have different names.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control283() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidAlias"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control283
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' hidAlias is filled from the field TAlias, not from one called Alias.
    ''' </summary>
    Public Sub __DataBinding__control283(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("TAlias"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidFreeQtyTaxRequired. Its name differs from the field it carries.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control284() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidFreeQtyTaxRequired"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control284
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' hidFreeQtyTaxRequired takes its value from the TaxRequired field, so a lookup by either name
    ''' must use the right one.
    ''' </summary>
    Public Sub __DataBinding__control284(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("TaxRequired"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidAmtSaleTax, the hidden field for the AmtSaleTax column.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control285() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidAmtSaleTax"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control285
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads AmtSaleTax for the row being bound.
    ''' </summary>
    Public Sub __DataBinding__control285(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("AmtSaleTax"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidBatchCess, the hidden field for the BatchCess column.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control286() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidBatchCess"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control286
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads BatchCess for the row being bound.
    ''' </summary>
    Public Sub __DataBinding__control286(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("BatchCess"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input whose ID is spelled hiItemCessPer. Any FindControl call or client
    ''' lookup must use this exact spelling.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control287() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiItemCessPer"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control287
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Fills hiItemCessPer from the MCN_CESSPER field.
    ''' </summary>
    Public Sub __DataBinding__control287(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MCN_CESSPER"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The leading static string first writes the &lt;/td&gt; that closes the cell opened by
    ''' __BuildControl__control274, then a blank line, then opens a new right-aligned td for the
    ''' original MRP. So this literal both ends one cell and starts the next.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control288() As DataBoundLiteralControl
        Dim built As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                        </td>" & vbCrLf & vbCrLf & "                                                        <td style=""text-align: right;"">" & vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control288
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Shows OrgMRP in the newly opened cell. hidOrgMRP carries the same value through its own
    ''' handler.
    ''' </summary>
    Public Sub __DataBind__control288(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("OrgMRP"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidOrgMRP, the hidden copy of the displayed original MRP.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control289() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOrgMRP"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control289
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Uses the same field and conversion as __DataBind__control288, so the hidden and visible
    ''' original MRP match.
    ''' </summary>
    Public Sub __DataBinding__control289(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("OrgMRP"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' This literal closes the original MRP cell and opens the MRP-per-unit cell in its leading
    ''' static text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control290() As DataBoundLiteralControl
        Dim built As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""text-align: right;"">" & vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control290
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Builds the displayed text as the MRP, a slash, then the result of getUnitName for the row's
    ''' MRPqtyUnit.
    ''' </summary>
    Public Sub __DataBind__control290(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        ' The & operator turns MRP into text before the culture-aware Convert.ToString is applied.
        ' For a row with MRP 120 the cell reads "120/" followed by whatever getUnitName returns.
        ' MRPqtyUnit goes through CStr first, so the row must hold a value that converts to
        ' String.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("MRP") & "/" & getUnitName(CStr(Me.Eval("MRPqtyUnit"))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidMRP. It holds the MRP alone, without the slash and unit name added to the visible
    ''' text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control291() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidMRP"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control291
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads only MRP. A row showing "120/" and a unit name in the cell has "120" here.
    ''' </summary>
    Public Sub __DataBinding__control291(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MRP"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidUnitMRP. It keeps the raw MRPqtyUnit value, while the visible cell shows that
    ''' value passed through getUnitName.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control292() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidUnitMRP"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control292
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Stores MRPqtyUnit as it comes from the data item, without calling getUnitName.
    ''' </summary>
    Public Sub __DataBinding__control292(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MRPqtyUnit"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' This literal closes the MRP cell and opens the cell for the calculated value, with the same
    ''' markup pattern as __BuildControl__control290.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control293() As DataBoundLiteralControl
        Dim built As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""text-align: right;"">" & vbCrLf & "                                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control293
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Shows CalculatedValue as it is read from the data item; this file does not compute it.
    ''' </summary>
    Public Sub __DataBind__control293(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("CalculatedValue"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds hidCalculatedValue, the hidden copy of the displayed calculated value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control294() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCalculatedValue"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control294
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Uses the same field and conversion as __DataBind__control293, so the visible and hidden
    ''' calculated values match.
    ''' </summary>
    Public Sub __DataBinding__control294(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("CalculatedValue"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hidOtherChargesCalculated. No literal here displays OtherChargesCalculated, so the
    ''' row carries this figure only in this hidden field.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control295() As HtmlInputHidden
        Dim built As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOtherChargesCalculated"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control295
        built = ctrl
        Return built
    End Function

    ''' <summary>
    ''' Reads OtherChargesCalculated and writes it with the current culture's number format, like
    ''' every other value in this file.
    ''' </summary>
    Public Sub __DataBinding__control295(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("OtherChargesCalculated"), CultureInfo.CurrentCulture)
    End Sub
End Class
End Namespace
