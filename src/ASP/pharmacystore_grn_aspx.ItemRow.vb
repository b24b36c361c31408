Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control151 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control151() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Creates the per-row hidden input hidSGSTratio. It starts with no value.
        ' __DataBinding__control151 fills it in later, so the field renders empty if the item is
        ' never data-bound. It is one of ten hidden inputs that __BuildControl__control143 places
        ' after the visible tax type name in the tax cell.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        ' The ID only has to be unique inside its naming container. Each RepeaterItem is a naming
        ' container, so every row gets its own hidSGSTratio, and the id sent to the browser is
        ' prefixed by the containers above it. Server code must therefore find it per item, for
        ' example with FindControl on the RepeaterItem, and not on the page.
        __ctrl.ID = "hidSGSTratio"
        ' The handler is attached when the control is built but runs only when DataBind reaches
        ' this control, after the repeater has pushed the row's data item. Without this line the
        ' field would never receive the ratio.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control151
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hidSGSTratio from the current row's "SGSTratio" value. Me.Eval reads from the
    ''' innermost data item being bound. It therefore works only while the repeater item is binding;
    ''' called outside data binding it throws InvalidOperationException.
    ''' </summary>
    Sub __DataBinding__control151(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        ' The cast requires the binding container to be a RepeaterItem. If this control is placed
        ' under any other data-bound container type, CType throws InvalidCastException before the
        ' value is set.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Convert.ToString with a format provider turns Nothing or DBNull into an empty string and
        ' formats numbers with the thread's current culture. A ratio of 0.5 renders as "0.5" under
        ' en-US but "0,5" under de-DE, so anything that parses this field must expect the server
        ' culture's decimal separator.
        target.Value = System.Convert.ToString(Me.Eval("SGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control152 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control152() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the per-row hidden input hidAlias. Its ID and the column it reads ("TAlias")
        ' differ, so searching for one name will not find the other. Like the other hidden inputs
        ' in the tax cell, it carries a row value into the posted form without showing it.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidAlias"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control152
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies the row's TAlias value into hidAlias as the item binds. If the data item has no
    ''' property or column of that name, DataBinder throws an HttpException naming the missing
    ''' property. It does not fall back to an empty value.
    ''' </summary>
    Sub __DataBinding__control152(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TAlias"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control153 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control153() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the per-row hidden input hidFreeQtyTaxRequired. It is bound from the field
        ' "TaxRequired", not from a field matching its ID, so renaming the control does not affect
        ' which value it carries.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidFreeQtyTaxRequired"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control153
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes the row's TaxRequired value into the hidden field. If that value is a Boolean,
    ''' Convert.ToString yields "True" or "False" with a capital first letter, so a comparison
    ''' against lowercase "true" would fail.
    ''' </summary>
    Sub __DataBinding__control153(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TaxRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control154 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control154() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the per-row hidden input whose ID is spelled hiItemCessPer, with "hi" rather than
        ' the "hid" used by its neighbours. Any lookup by ID, on the server or in the browser,
        ' must use this exact spelling.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hiItemCessPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control154
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hiItemCessPer from the row's MCN_CESSPER value. A null or DBNull cess percentage
    ''' becomes an empty string, not "0", so anything reading the field has to treat an empty value
    ''' as its own case.
    ''' </summary>
    Sub __DataBinding__control154(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("MCN_CESSPER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control143 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control143() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the tax-type cell of the item row. It holds a visible tax type name followed by
        ' ten hidden inputs with that row's tax name, code, percentages, ratios, alias,
        ' tax-required flag and cess percentage. Children render in the order they are added, so
        ' the text appears first and the hidden inputs follow. Like the other clickable data
        ' cells, it uses class highlightTR and a pointer cursor.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 5%; cursor: pointer;"
        ' __BuildControl__control144 supplies the visible tax type name. It is added first, so the
        ' text precedes every hidden input in the cell's HTML.
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control144
        ' AddParsedSubObject adds each child to the cell's Controls collection. HtmlTableCell is a
        ' container control, so these children render between its <td> and </td> tags.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control145
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control146
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control147
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control148
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control149
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control150
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        ' hidSGSTratio, built by __BuildControl__control151, sits right after hidCGSTratio, so the
        ' two ratios end up next to each other in the cell's markup.
        Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control151
        __parser.AddParsedSubObject(__ctrl12)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl13 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control152
        __parser.AddParsedSubObject(__ctrl13)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control153
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control154
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        ' The cell's own DataBinding handler runs before its children are bound, because a control
        ' raises DataBinding before binding its child controls. The data-slno attribute is
        ' therefore set while the same row item is current.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control143
        Return __ctrl
    End Function

    ''' <summary>
    ''' Stamps the cell with the row's Slno as an HTML attribute. A row whose Slno is 12 renders
    ''' data-slno="12", which browser code can read from the cell when it is clicked.
    ''' </summary>
    Sub __DataBinding__control143(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control157 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control157() As System.Web.UI.DataBoundLiteralControl
        ' Builds the literal that shows the tax amount inside lblTotaltax.
        ' DataBoundLiteralControl(1, 1) reserves one static and one data-bound slot. No static
        ' string is ever set, so rendering writes only the bound value, without surrounding
        ' whitespace.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = ctrl
        ' The literal gets its text only through this handler. If the label is rendered without
        ' binding, the amount cell is blank.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control157
        Return __ctrl
    End Function

    ''' <summary>
    ''' Puts the row's TaxAmount into the literal's single bound slot. The handler is Public but,
    ''' like the others, relies on Me.Eval, so it only works inside a data-binding pass.
    ''' </summary>
    Public Sub __DataBind__control157(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Index 0 is the only bound slot, because the constructor asked for one. Writing index 1
        ' would fail with an IndexOutOfRangeException. A tax amount of 1234.5 shows as "1234.5" or
        ' "1234,5" depending on the current culture.
        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TaxAmount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control156 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control156() As Global.System.Web.UI.WebControls.Label
        ' Builds the lblTotaltax label that wraps the bound tax amount.
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label

        ' ApplyStyleSheetSkin applies the page's style-sheet theme skin for Label before any
        ' property is set. Values assigned afterwards, such as the ID, take precedence over the
        ' skin.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "lblTotaltax"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control157
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        ' The amount is added as a child control of the label and is not assigned to its Text
        ' property. Reading lblTotaltax.Text on the server therefore does not give back the bound
        ' amount; the value exists only in the child literal.
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control155 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control155() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the right-aligned, 7% wide tax-amount cell. It holds only whitespace around
        ' lblTotaltax, so the cell's visible content is exactly the bound TaxAmount.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 7%; cursor: pointer;text-align:right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label = Me.__BuildControl__control156
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        ' Like the other highlightTR cells, this cell carries data-slno, so a click on the amount
        ' can be traced back to its row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control155
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the tax-amount cell from the row's Slno. The value is formatted with the
    ''' current culture, which for an integer Slno yields plain digits.
    ''' </summary>
    Sub __DataBinding__control155(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control160 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control160() As System.Web.UI.DataBoundLiteralControl
        ' Builds the literal that shows the row's total amount inside lblTotalAmount. With one
        ' static and one bound slot and no static string set, it renders the bare value, just as
        ' the tax-amount literal does.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = ctrl
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control160
        Return __ctrl
    End Function

    ''' <summary>
    ''' Puts the row's TotalAmount into the single bound slot of the literal. Without this handler
    ''' the total cell would render empty.
    ''' </summary>
    Public Sub __DataBind__control160(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' TotalAmount is converted with the current culture, so it is formatted the same way as
        ' TaxAmount. Any script that sums or compares the two must parse both with the same
        ' separator rules.
        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TotalAmount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control159 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control159() As Global.System.Web.UI.WebControls.Label
        ' Builds lblTotalAmount. The skin is applied before the ID is set, and the total is held
        ' as a child literal, not in Text.
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "lblTotalAmount"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control160
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control158 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control158() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 8% wide, right-aligned total-amount cell. It holds lblTotalAmount between two
        ' whitespace literals, the second of which begins with an extra space.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 8%; cursor: pointer;text-align:right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label = Me.__BuildControl__control159
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control158
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the total cell, so every clickable data cell in a row reports the same
    ''' Slno as the row itself.
    ''' </summary>
    Sub __DataBinding__control158(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control162 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control162() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds the ImgBtnAddBatch image button with CommandName "EditBatch". Clicking it posts
        ' back and raises a Command event. That event bubbles up to the enclosing repeater's
        ' ItemCommand with the command name and the argument set at bind time.
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ' The skin is applied first, so the CssClass, ImageUrl, ToolTip and CommandName set below
        ' win over any skin values for ImageButton.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "ImgBtnAddBatch"
        __ctrl.Attributes("title") = "Clear"
        __ctrl.Attributes("Style") = "padding: 3px; cursor: pointer; margin-top: 1px;"
        __ctrl.CssClass = "NewButton"
        ' This relative path points into an img folder next to the page, while the edit and delete
        ' buttons use ../Img one level up. Moving the page changes which file each button loads.
        __ctrl.ImageUrl = "img/AddBatch.png"
        __ctrl.ToolTip = "Edit Batch"
        __ctrl.CommandName = "EditBatch"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control162
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the row's Slno as the EditBatch command argument when the item binds.
    ''' </summary>
    Sub __DataBinding__control162(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' CommandArgument is a string. For a row with Slno 3 the ItemCommand handler receives "3"
        ' and must convert it before using it as a number. If this row is never bound, the
        ' argument is empty.
        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control161 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control161() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the narrow, right-aligned cell that holds ImgBtnAddBatch. The class attribute is
        ' set to an empty string, so the cell renders class="" rather than omitting the attribute.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control162
        __parser.AddParsedSubObject(__ctrl1)
        ' The closing literal holds two line breaks and then indentation. It affects only the
        ' spacing of the HTML source between this cell and the next.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control164 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control164() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds the ImageButton1 button with CommandName "EditRow". Its CssClass holds two class
        ' names, NewButton and grnitemedit. The second gives this button a selector of its own,
        ' since the other image buttons share only NewButton.
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "ImageButton1"
        __ctrl.ImageUrl = "../Img/Edit.png"
        ' The inline style uses !important on the padding, so a stylesheet rule for NewButton
        ' cannot enlarge this button's padding.
        __ctrl.Attributes("Style") = "padding: 0px !important; margin-top: 0px;"
        __ctrl.CommandName = "EditRow"
        __ctrl.CssClass = "NewButton grnitemedit"
        __ctrl.ToolTip = "Edit Item"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control164
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the row's Slno as the EditRow command argument, the same key carried by the row's
    ''' data-slno attribute.
    ''' </summary>
    Sub __DataBinding__control164(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Every command button in the row carries the same Slno, so an ItemCommand handler tells
        ' the actions apart only by CommandName: EditBatch, EditRow, DeleteRow or showBatch.
        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control163 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control163() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the narrow, left-aligned cell that holds the EditRow image button.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: left;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control164
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control166 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control166() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds the imgDelete image button with CommandName "DeleteRow". Clicking it posts back,
        ' and the repeater's ItemCommand receives the command together with the row's Slno.
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        ' The ID is unique per row because the RepeaterItem is the naming container. Each row's
        ' delete button therefore posts back under its own name.
        __ctrl.ID = "imgDelete"
        __ctrl.Attributes("title") = "Clear"
        __ctrl.Attributes("Style") = "padding: 3px; cursor: pointer; margin-top: 1px;"
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../Img/cross_close.png"
        __ctrl.ToolTip = "Delete Row"
        __ctrl.CommandName = "DeleteRow"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control166
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the row's Slno as the DeleteRow command argument.
    ''' </summary>
    Sub __DataBinding__control166(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' If two rows have the same Slno, their delete buttons carry the same argument. The
        ' handler cannot tell those rows apart from the argument alone, so Slno must be unique
        ' within the list.
        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control165 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control165() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the narrow, left-aligned cell that holds the DeleteRow image button. It is the
        ' third of the three 1% wide action cells.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: left;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control166
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control168 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control168() As Global.System.Web.UI.WebControls.Button
        ' Builds BTNviewBatch, a regular Button with CommandName "showBatch" and text "View
        ' Batch". The inline display:none hides it, but it stays in the rendered form. It can
        ' still submit its command if something clicks it, and its CssClass "showbatch" gives
        ' browser code a selector for it.
        Dim ctrl As Global.System.Web.UI.WebControls.Button

        Dim __ctrl As Global.System.Web.UI.WebControls.Button
        ctrl = New Global.System.Web.UI.WebControls.Button

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "BTNviewBatch"
        __ctrl.CommandName = "showBatch"
        __ctrl.Attributes("Style") = "cursor: pointer; display: none;"
        __ctrl.CssClass = "showbatch"
        __ctrl.Text = "View Batch"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control168
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the row's Slno as the showBatch command argument.
    ''' </summary>
    Sub __DataBinding__control168(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.Button = CType(sender, System.Web.UI.WebControls.Button)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' When bound, a row with Slno 7 posts "showBatch" with argument "7" to the repeater's
        ' ItemCommand.
        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control167 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control167() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the last cell of the row. It has no class or style and holds only the hidden View
        ' Batch button.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Button = Me.__BuildControl__control168
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the item row's cell collection. There are sixteen cells, added in order c0 to c15, and
    ''' that order is the left-to-right column order in the browser. The data cells come first, then
    ''' the three image-button cells, then the cell with the hidden View Batch button. Adding to
    ''' HtmlTableCellCollection appends to the row's Controls, so reordering these pairs moves whole
    ''' columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim c0 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control18
        __ctrl.Add(c0)
        Dim c1 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control20
        __ctrl.Add(c1)
        Dim c2 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control26
        __ctrl.Add(c2)
        Dim c3 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control30
        __ctrl.Add(c3)
        Dim c4 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control34
        __ctrl.Add(c4)
        Dim c5 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control37
        __ctrl.Add(c5)
        Dim c6 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control52
        __ctrl.Add(c6)
        Dim c7 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control137
        __ctrl.Add(c7)
        Dim c8 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control140
        __ctrl.Add(c8)
        Dim c9 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control143
        __ctrl.Add(c9)
        Dim c10 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control155
        __ctrl.Add(c10)
        Dim c11 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control158
        __ctrl.Add(c11)
        Dim c12 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control161
        __ctrl.Add(c12)
        Dim c13 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control163
        __ctrl.Add(c13)
        Dim c14 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control165
        __ctrl.Add(c14)
        Dim c15 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control167
        __ctrl.Add(c15)
    End Sub

    '''<summary>
    '''__BuildControl__control16 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control16() As System.Web.UI.HtmlControls.HtmlTableRow
        ' Builds the tr for one item. It is named lstrow, has a light grey background and a
        ' data-slno attribute. It holds the sixteen cells built by __BuildControl__control17.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        ' Assigning TemplateControl ties the row to this page as the template that created it. The
        ' row then resolves template-relative operations against this page, not against some other
        ' container.
        ctrl.TemplateControl = Me

        __ctrl = ctrl
        ' BgColor is written out as the tr's bgcolor attribute, so every item row gets the same
        ' grey background regardless of stylesheet.
        __ctrl.BgColor = "#f0efef"
        __ctrl.ID = "lstrow"
        ' All cells and their DataBinding handlers exist before the row is bound. When DataBind
        ' later runs on the row, each cell's handler fires in turn while the same item is current.
        Me.__BuildControl__control17(__ctrl.Cells)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control16
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the row itself, so browser code can find a row by its Slno without going
    ''' through one of its cells.
    ''' </summary>
    Sub __DataBinding__control16(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableRow = CType(sender, System.Web.UI.HtmlControls.HtmlTableRow)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Fills the container it is given with one item's content: indentation, the item row and
    ''' indentation again. It returns nothing and adds to the passed container. Each call builds a
    ''' fresh row with its own controls and handlers, so no state is shared between items.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        Dim fieldTemplateControl1 As System.Web.UI.HtmlControls.HtmlTableRow = Me.__BuildControl__control16
        parser.AddParsedSubObject(fieldTemplateControl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
    End Sub

    '''<summary>
    '''__BuildControl__control172 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control172() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds an empty td with no attributes and no children. It renders as a blank cell that
        ' only takes up a column position.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control173 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control173() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds an empty td fixed at 5% width. It has no content and no data binding, so it
        ' renders the same for every use.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("style") = "width: 5%;"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control175 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control175() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtFtypeName, a disabled text box with the fixed value "Direct" and the class
        ' Mandatory.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = ctrl
        __ctrl.Attributes("type") = "text"
        __ctrl.ID = "txtFtypeName"
        ' Browsers do not submit disabled fields. On postback the server therefore receives
        ' nothing for this box and keeps the value it had before; the user cannot change it
        ' either.
        __ctrl.Disabled = true
        __ctrl.Attributes("class") = "Mandatory"
        __ctrl.Attributes("style") = "width: 90%; color: #000;"
        ' autocomplete off stops the browser from offering earlier entries for this box.
        __ctrl.Attributes("autocomplete") = "off"
        __ctrl.Value = "Direct"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control176 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control176() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input txtFtypeCode with the fixed value "D". It is hidden and not
        ' disabled, so unlike the visible box beside it, it is submitted with every postback.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.Value = "D"
        __ctrl.ID = "txtFtypeCode"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control174 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control174() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds a 10% wide cell that pairs the disabled display box with its hidden code field.
        ' The visible box shows a fixed text, and the hidden field carries a fixed value that the
        ' browser posts back.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("style") = "width: 10%;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control175
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control176
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control178 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control178() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtDocNo, a disabled text box. It has no value, only the placeholder "Not
        ' Applicable". It is not data-bound, and because it is disabled the browser omits it from
        ' postbacks.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = ctrl
        __ctrl.Attributes("type") = "text"
        __ctrl.Attributes("placeholder") = "Not Applicable"
        __ctrl.Disabled = true
        __ctrl.ID = "txtDocNo"
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 90%"
        __ctrl.Attributes("autocomplete") = "off"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control52 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control52() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 9% wide batch cell. It shows a bound value and two hidden inputs, followed by
        ' a div hidden by display:none. That div wraps the nested rptItemBatches repeater, so all
        ' of the row's batches are rendered into the page but stay invisible until browser code
        ' shows the div.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 9%; cursor: pointer;"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control53
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control54
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control55
        __parser.AddParsedSubObject(__ctrl3)
        ' The div's opening tag is plain text inside this literal, and its closing tag is in a
        ' later literal. Removing or moving either literal leaves the cell's HTML unbalanced.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            " & "<div class=""divBatchList"" style=""display: none;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))
        Dim __ctrl4 As System.Web.UI.WebControls.Repeater = Me.__BuildControl__control56
        ' The nested repeater is a child of this cell and so sits inside the outer RepeaterItem.
        ' It is bound during the same DataBind call that binds this row.
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            " & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control52
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the batch cell from the outer row's Slno. The handler runs before the
    ''' nested repeater binds, so at this point the current data item is still the outer row.
    ''' </summary>
    Sub __DataBinding__control52(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control56 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control56() As System.Web.UI.WebControls.Repeater
        ' Builds rptItemBatches, the nested repeater that lists the batches of one item row.
        ' Separate delegates build its header, each item and its footer. Its data source is chosen
        ' per outer row in __DataBinding__control56.
        Dim ctrl As System.Web.UI.WebControls.Repeater

        Dim __ctrl As System.Web.UI.WebControls.Repeater
        ctrl = New System.Web.UI.WebControls.Repeater

        __ctrl = ctrl
        ' CompiledTemplateBuilder calls the given method each time the template is instantiated.
        ' The header and footer are built once per binding and the item template once per batch
        ' entry.
        __ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control57))
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control59))
        __ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control136))
        __ctrl.ID = "rptItemBatches"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control56
        Return __ctrl
    End Function

    ''' <summary>
    ''' Chooses the nested repeater's data for the current outer row. Repeater raises DataBinding
    ''' before it creates its items, so the DataSource set here is the one enumerated in the same
    ''' pass.
    ''' </summary>
    Sub __DataBinding__control56(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.Repeater = CType(sender, System.Web.UI.WebControls.Repeater)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Me.Eval runs while the outer row is the current data item, so "BatchList" is read from
        ' that row. Inside the nested repeater's own items the innermost data item is the batch
        ' entry, so their Eval calls read batch fields, not row fields. Repeater's DataSource
        ' setter accepts only Nothing, an IEnumerable or an IListSource, and throws
        ' ArgumentException for anything else.
        target.DataSource = Me.Eval("BatchList")
    End Sub

    '''<summary>
    '''__BuildControl__control59 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control59(ByVal __ctrl As System.Web.UI.Control)
        ' Builds the markup of one batch entry. Closing and opening tags such as "</td>", "<td>"
        ' and "</tr>" live in plain literals between the child controls. The order of these
        ' AddParsedSubObject calls is therefore the HTML structure of the batch row, and inserting
        ' a control between two literals places it in a different cell.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control60
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control61
        __parser.AddParsedSubObject(__ctrl2)
        ' Ends the first part of the batch row with a closing td and opens the next cell, which
        ' holds the checkbox and the long run of hidden fields that follows.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            "))
        ' The checkbox is a server control inside the batch item, so its checked state is posted
        ' back per batch entry under a name prefixed by both repeater items.
        Dim __ctrl3 As System.Web.UI.WebControls.CheckBox = Me.__BuildControl__control62
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control63
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control64
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control65
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control66
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control67
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control68
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control69
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control70
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control71
        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control72
        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control73
        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control74
        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control75
        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control76
        __parser.AddParsedSubObject(__ctrl17)
        Dim __ctrl18 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control77
        __parser.AddParsedSubObject(__ctrl18)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl19 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control78
        __parser.AddParsedSubObject(__ctrl19)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl20 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control79
        __parser.AddParsedSubObject(__ctrl20)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl21 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control80
        __parser.AddParsedSubObject(__ctrl21)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl22 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control81
        __parser.AddParsedSubObject(__ctrl22)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl23 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control82
        __parser.AddParsedSubObject(__ctrl23)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl24 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control83
        __parser.AddParsedSubObject(__ctrl24)
        Dim __ctrl25 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control84
        __parser.AddParsedSubObject(__ctrl25)
        Dim __ctrl26 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control85
        __parser.AddParsedSubObject(__ctrl26)
        Dim __ctrl27 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control86
        __parser.AddParsedSubObject(__ctrl27)
        Dim __ctrl28 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control87
        __parser.AddParsedSubObject(__ctrl28)
        Dim __ctrl29 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control88
        __parser.AddParsedSubObject(__ctrl29)
        Dim __ctrl30 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control89
        __parser.AddParsedSubObject(__ctrl30)
        Dim __ctrl31 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control90
        __parser.AddParsedSubObject(__ctrl31)
        Dim __ctrl32 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control91
        __parser.AddParsedSubObject(__ctrl32)
        Dim __ctrl33 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control92
        __parser.AddParsedSubObject(__ctrl33)
        Dim __ctrl34 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control93
        __parser.AddParsedSubObject(__ctrl34)
        Dim __ctrl35 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control94
        __parser.AddParsedSubObject(__ctrl35)
        Dim __ctrl36 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control95
        __parser.AddParsedSubObject(__ctrl36)
        ' Closes the cell that held the checkbox and hidden fields. The next child,
        ' __BuildControl__control96, is a server-side table cell that renders its own td tags.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            "))
        Dim __ctrl37 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control96
        __parser.AddParsedSubObject(__ctrl37)
        Dim __ctrl38 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control99
        __parser.AddParsedSubObject(__ctrl38)
        Dim __ctrl39 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control100
        __parser.AddParsedSubObject(__ctrl39)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl40 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control101
        __parser.AddParsedSubObject(__ctrl40)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl41 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control102
        __parser.AddParsedSubObject(__ctrl41)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl42 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control103
        __parser.AddParsedSubObject(__ctrl42)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl43 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control104
        __parser.AddParsedSubObject(__ctrl43)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl44 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control105
        __parser.AddParsedSubObject(__ctrl44)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl45 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control106
        __parser.AddParsedSubObject(__ctrl45)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl46 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control107
        __parser.AddParsedSubObject(__ctrl46)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl47 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control108
        __parser.AddParsedSubObject(__ctrl47)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl48 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control109
        __parser.AddParsedSubObject(__ctrl48)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl49 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control110
        __parser.AddParsedSubObject(__ctrl49)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl50 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control111
        __parser.AddParsedSubObject(__ctrl50)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl51 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control112
        __parser.AddParsedSubObject(__ctrl51)
        Dim __ctrl52 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control113
        __parser.AddParsedSubObject(__ctrl52)
        Dim __ctrl53 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control114
        __parser.AddParsedSubObject(__ctrl53)
        Dim __ctrl54 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control115
        __parser.AddParsedSubObject(__ctrl54)
        Dim __ctrl55 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control116
        __parser.AddParsedSubObject(__ctrl55)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl56 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control117
        __parser.AddParsedSubObject(__ctrl56)
        Dim __ctrl57 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control118
        __parser.AddParsedSubObject(__ctrl57)
        Dim __ctrl58 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control119
        __parser.AddParsedSubObject(__ctrl58)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl59 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control120
        __parser.AddParsedSubObject(__ctrl59)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl60 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control121
        __parser.AddParsedSubObject(__ctrl60)
        ' Closes the cell holding the second run of hidden fields and opens the last cell, which
        ' receives a button, a hidden field and a further nested repeater.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            "))
        Dim __ctrl61 As System.Web.UI.WebControls.Button = Me.__BuildControl__control122
        __parser.AddParsedSubObject(__ctrl61)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        Dim __ctrl62 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control123
        __parser.AddParsedSubObject(__ctrl62)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        ' Adds a third-level repeater inside the batch entry. Any Eval made while its items bind
        ' resolves against that repeater's own data items, not against the batch or the outer row.
        Dim __ctrl63 As System.Web.UI.WebControls.Repeater = Me.__BuildControl__control124
        __parser.AddParsedSubObject(__ctrl63)
        ' Closes the last cell and the batch row. Every batch item therefore ends with </tr>, and
        ' the header and footer supply the table around these rows.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
    End Sub

    '''<summary>
    '''__BuildControl__control136 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control136(ByVal __ctrl As System.Web.UI.Control)
        ' Footer of rptItemBatches. It emits only the closing tbody and table tags, once after all
        ' batch items. The markup that opens them has to come before the items for the batch list
        ' to form a valid table.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    </tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
    End Sub

    '''<summary>
    '''__BuildControl__control137 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control137() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 8% wide HSN code cell. It shows the row's HsnCode as text and also keeps a
        ' copy in the hidden input hidHsnCode. The visible text and the posted value come from two
        ' separate Eval calls on the same field.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 8%; cursor: pointer;"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control138
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control139
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        ' Attaches the data-slno handler, as on the other clickable data cells, so clicking the
        ' HSN cell can be mapped to the row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control137
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the HSN cell from the row's Slno.
    ''' </summary>
    Sub __DataBinding__control137(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control138 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control138() As System.Web.UI.DataBoundLiteralControl
        ' Builds a literal with two static slots and one bound slot. It renders static 0, then the
        ' bound HsnCode, then static 1. Both static strings are a line break plus indentation, so
        ' a code of 1234 appears padded by whitespace that browsers collapse in the cell.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl = ctrl
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control138
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the single bound slot of the HSN literal.
    ''' </summary>
    Public Sub __DataBind__control138(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The value is placed between the two static strings at render time. An empty or null
        ' HsnCode leaves only the whitespace, and the cell looks blank.
        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("HsnCode"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control139 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control139() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input hidHsnCode. It carries the same HsnCode as the visible text, but
        ' in a form field that is posted back.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidHsnCode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control139
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hidHsnCode as the row binds. It evaluates HsnCode again, independently of the visible
    ''' literal.
    ''' </summary>
    Sub __DataBinding__control139(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The visible text and the hidden value are formatted the same way, so under the same
        ' culture the two stay identical.
        target.Value = System.Convert.ToString(Me.Eval("HsnCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control140 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control140() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 5% wide unit cell. It shows the row's ItemUnit as padded text and keeps it in
        ' hidItemUnit for postback, the same layout as the HSN cell.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 5%; cursor: pointer;"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control141
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control142
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control140
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets data-slno on the unit cell from the row's Slno.
    ''' </summary>
    Sub __DataBinding__control140(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control141 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control141() As System.Web.UI.DataBoundLiteralControl
        ' Builds the padded literal for ItemUnit: two whitespace static strings around one bound
        ' value, rendered static, bound, static.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl = ctrl
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control141
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the unit literal's bound slot from ItemUnit. If the field is missing, DataBinder
    ''' throws an HttpException naming it instead of leaving the cell empty.
    ''' </summary>
    Public Sub __DataBind__control141(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("ItemUnit"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control142 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control142() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input hidItemUnit, the posted copy of the row's unit.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidItemUnit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control142
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies ItemUnit into hidItemUnit, so the unit shown and the unit posted come from the same
    ''' field of the same data item.
    ''' </summary>
    Sub __DataBinding__control142(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("ItemUnit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control144 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control144() As System.Web.UI.DataBoundLiteralControl
        ' Builds the padded literal that shows the tax type name at the start of the tax cell. As
        ' with the HSN and unit literals, whitespace surrounds the single bound value.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl = ctrl
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control144
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the tax type name literal from TaxTypeName. The same field is read again by
    ''' hidTaxTypeName.
    ''' </summary>
    Public Sub __DataBind__control144(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TaxTypeName"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control145 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control145() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidTaxTypeName, the posted copy of the visible tax type name. It is the first of
        ' the ten hidden inputs in the tax cell.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidTaxTypeName"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control145
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies TaxTypeName into the hidden field. A null name becomes an empty string.
    ''' </summary>
    Sub __DataBinding__control145(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TaxTypeName"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control146 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control146() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidTaxTypeCode. It holds the row's tax type code next to its display name, so the
        ' code and the name reach the browser and the postback together.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidTaxTypeCode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control146
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hidTaxTypeCode from the TaxTypeCode field of the current row.
    ''' </summary>
    Sub __DataBinding__control146(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TaxTypeCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control147 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control147() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidPurTaxPer, which carries the row's PurTaxPer value in the tax cell.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidPurTaxPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control147
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies PurTaxPer into the hidden field with current-culture formatting. A value of 12.5
    ''' becomes "12,5" under a comma-decimal culture.
    ''' </summary>
    Sub __DataBinding__control147(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("PurTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control148 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control148() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidSaleTaxPer, which carries the row's SaleTaxPer value alongside the purchase
        ' and MRP percentages.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidSaleTaxPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control148
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hidSaleTaxPer from SaleTaxPer. If the row has no such field, binding fails with an
    ''' HttpException, not an empty value.
    ''' </summary>
    Sub __DataBinding__control148(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("SaleTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control149 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control149() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidMrpTaxPer, the third percentage field in the tax cell.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidMrpTaxPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control149
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies MrpTaxPer into the hidden field. Null or DBNull gives an empty string, not zero.
    ''' </summary>
    Sub __DataBinding__control149(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("MrpTaxPer"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control150 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control150() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds hidCGSTratio. The ID is written with a lowercase "ratio", while the bound field
        ' name is "CGSTRatio". Server and browser lookups must use the ID exactly as spelled here.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidCGSTratio"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control150
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills hidCGSTratio from the row's CGSTRatio. It is formatted like hidSGSTratio, so the two
    ''' ratios use the same decimal separator.
    ''' </summary>
    Sub __DataBinding__control150(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' The field name here is "CGSTRatio", while the SGST handler asks for "SGSTratio". Each
        ' must match the casing the data source uses for that field, so the two lookups are not
        ' interchangeable.
        target.Value = System.Convert.ToString(Me.Eval("CGSTRatio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

End Class
End Namespace
