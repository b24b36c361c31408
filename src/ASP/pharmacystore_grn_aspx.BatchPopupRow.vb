Imports System.Web
Imports System.Web.Caching
Imports System.Web.SessionState
Imports System.Web.Security
Imports System.Web.Profile
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebParts
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN
    
    '''<summary>
    '''__DataBind__control398 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control398(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Handles DataBinding for a DataBoundLiteralControl inside a Repeater item. Its text is
        ' built at bind time, not at build time, so the serial number only appears once the owning
        ' Repeater or one of its ancestors has had DataBind called. Before that, the literal
        ' renders only its static pieces.
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim container As System.Web.UI.WebControls.RepeaterItem
        ' The sender is always the control this handler was attached to, so the cast holds unless
        ' the handler is wired to a different control type. In that case the direct cast throws
        ' InvalidCastException.
        target = CType(sender,System.Web.UI.DataBoundLiteralControl)
        ' Precondition: the control must sit inside a RepeaterItem. If the markup is moved into
        ' another kind of templated container, BindingContainer is no longer a RepeaterItem and
        ' this direct cast throws during DataBind.
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Eval on the page reads the current data item from the page's data-binding context, which
        ' during an item's DataBind is that RepeaterItem's DataItem. A missing "Slno" field makes
        ' DataBinder throw, and Convert.ToString turns null or DBNull into an empty string. Slot 0
        ' is the only data-bound slot, so the value is placed after the first static string.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control399 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control399() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input that carries the row's serial number back to the server. The
        ' visible literal shows the same value, and this field makes it readable from the posted
        ' form or from server code after postback.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ' The type attribute is set explicitly so the rendered input tag is always a hidden field,
        ' matching the declared markup.
        ctrl.Attributes("type") = "hidden"
        ' RepeaterItem is a naming container, so this ID is unique only within one row. The
        ' rendered name and id carry the item's prefix, so every row posts its own hidSlno value.
        ' Server code must find it through the row, for example with FindControl on the
        ' RepeaterItem.
        ctrl.ID = "hidSlno"
        ' The Value is not set here. It is filled only when DataBinding fires, so a postback that
        ' rebuilds the rows without rebinding gets the value from the posted form or view state
        ' instead.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control399
        ' The caller adds the returned control to the item in order, and that position decides
        ' where the input renders within the row markup.
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBinding__control399 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control399(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies the row's Slno into the hidden input when the row is data bound. It pairs with
        ' the visible serial-number literal, and both read the same field, so they stay equal
        ' after each bind.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem
        ' The same casting rules as the literal handler apply: the sender must be the
        ' HtmlInputHidden this handler was wired to, and its binding container must be a
        ' RepeaterItem.
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Null or DBNull becomes an empty Value. Numbers are formatted with the server thread's
        ' current culture, so a decimal serial such as 3.5 would post back as "3,5" under a
        ' comma-decimal culture. Any server-side parse must use the same culture.
        target.Value = System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''__BuildControl__control400 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control400() As System.Web.UI.DataBoundLiteralControl
        ' Builds the literal that closes the serial-number cell, opens the wide 75% cell and shows
        ' the charge name. Static and bound text are combined into one control so the cell
        ' boundary and the displayed value render as a single literal.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' The arguments reserve two static strings and one data-bound string. The control renders
        ' them interleaved as static 0, bound 0, static 1, so the charge name lands between the
        ' new cell's opening tag and the trailing whitespace.
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static slot 0 closes the previous <td> and opens the 75% cell. Rendering a name
        ' "Freight" gives "</td><td style=width 75%>Freight" followed by static slot 1, with the
        ' original line breaks and indentation kept.
        ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td style=""width: 75%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")
        ' Static slot 1 is only a line break and indentation. It separates the charge name text
        ' from the hidden inputs that follow in the same cell and has no effect on layout.
        ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")
        ' Like the other bound literals, the charge name is filled in only when DataBinding fires.
        ' Before binding, the cell renders with its tags but no visible name.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control400
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBind__control400 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control400(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fills the charge-name text inside the 75% cell when the row is data bound. It uses the
        ' same RepeaterItem cast precondition as the other handlers in this template.
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' A missing "ChargesName" field makes Eval throw, while null or DBNull shows as an empty
        ' cell. The text is written into slot 0, between the opening <td> and the trailing
        ' whitespace.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("ChargesName"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control401 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control401() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input holding the charge name for the row. This keeps the displayed
        ' name available on postback, because the literal text itself is not posted back.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID is scoped by the RepeaterItem naming container, so each row has its own
        ' hidChargesName and it must be looked up per row.
        ctrl.ID = "hidChargesName"
        ' The value arrives only through DataBinding, the same as the other hidden inputs in this
        ' row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control401
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBinding__control401 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control401(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Writes the row's ChargesName into the hidden input during DataBind, keeping it equal to
        ' the name shown in the visible literal.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Null or DBNull becomes an empty Value. The string is stored as-is and posted back
        ' unchanged unless client script edits the field.
        target.Value = System.Convert.ToString(Eval("ChargesName"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''__BuildControl__control402 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control402() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input for the charge code. Unlike name, serial and amount, the code
        ' has no visible counterpart in this row, so this field is the only place the row exposes
        ' it.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID is unique only within the row's naming container, like the other hidden fields of
        ' this template.
        ctrl.ID = "hidChargesCode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control402
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBinding__control402 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control402(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies ChargesCode into the hidden input when the row binds, using the same RepeaterItem
        ' container precondition.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' A missing ChargesCode column makes DataBinder throw at bind time, while a null value
        ' yields an empty string. Anything that identifies a charge from posted data gets an empty
        ' code for such rows.
        target.Value = System.Convert.ToString(Eval("ChargesCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''__BuildControl__control403 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control403() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds a hidden input whose ID, hidAlias, differs from the field it is bound to,
        ' ChargesAlias. Code that reads the alias back must use the control ID, not the column
        ' name.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' This ID is what FindControl and the posted form name use; the data column name does not
        ' appear in the rendered markup.
        ctrl.ID = "hidAlias"
        ' The value is assigned only by the DataBinding handler below.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control403
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBinding__control403 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control403(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fills hidAlias from the row's ChargesAlias field during DataBind.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Null and DBNull map to an empty string. Like the code field, the alias has no visible
        ' text in the row, so it travels only through this hidden input.
        target.Value = System.Convert.ToString(Eval("ChargesAlias"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''__BuildControl__control404 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control404() As System.Web.UI.DataBoundLiteralControl
        ' Builds the literal that ends the 75% name cell, opens the 21% amount cell and shows the
        ' amount. It follows the same two-static, one-bound layout as the charge-name literal, so
        ' the amount renders between the new cell tag and the trailing whitespace.
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static slot 0 closes the name cell, so the hidden inputs for name, code and alias must
        ' be added before this control to stay inside the 75% cell. It then opens the 21% cell.
        ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <td style=""width: 21%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")
        ' Static slot 1 is whitespace only. It separates the amount text from the hidden amount
        ' field in the same cell.
        ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")
        ' The amount text is set only during DataBinding; before that the 21% cell renders with no
        ' visible amount.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control404
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBind__control404 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control404(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the row's amount in the 21% cell when the row is data bound.
        Dim target As System.Web.UI.DataBoundLiteralControl
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.DataBoundLiteralControl)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' The amount is formatted with the current culture and no format string, so a decimal
        ' 1250.5 renders as "1250.5" under en-US and "1250,5" under de-DE. Precision follows the
        ' stored value, for example 1250.50 stays "1250.50" for a decimal holding two places.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("Amount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control405 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control405() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden input that carries the amount for the row, keeping a posted copy of
        ' the displayed amount.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        ctrl.Attributes("type") = "hidden"
        ' The ID is scoped to the row, so each row posts a separate hidAmount.
        ctrl.ID = "hidAmount"
        ' As with the other fields, the value depends on DataBinding having run for this row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control405
        Return ctrl
    End Function
    
    '''<summary>
    '''__DataBinding__control405 Method.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control405(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies Amount into the hidden input during DataBind, in the same culture-dependent text
        ' form as the visible literal.
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim container As System.Web.UI.WebControls.RepeaterItem
        target = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' The value is culture-formatted text, not a number. Server code reading it back must
        ' parse with the same culture, or "1250,5" may fail or be misread as a different value.
        target.Value = System.Convert.ToString(Eval("Amount"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''__BuildControl__control397 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control397(ByVal __ctrl As System.Web.UI.Control)
        ' Item template for the rptotherchargesitemwise Repeater. The Repeater calls it through a
        ' CompiledTemplateBuilder once per data item, passing the new RepeaterItem as the
        ' container. It appends the row's controls in render order: serial number, name cell with
        ' name, code and alias hidden fields, amount cell, then the closing tags.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        ' Added first, so its output, the serial-number text, starts the row's content. Nothing in
        ' this template emits a <tr> before it, so the markup ahead of this control must be
        ' provided by control398's own static strings.
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control398
        
        ' AddParsedSubObject appends to the item's Controls collection, and render order follows
        ' the order of these calls. Reordering them reorders the HTML and can move fields into the
        ' wrong cell.
        __parser.AddParsedSubObject(__ctrl2)
        
        ' hidSlno must come after the serial literal and before control400, because control400
        ' closes the cell this field belongs in.
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control399
        
        __parser.AddParsedSubObject(__ctrl3)
        
        Dim __ctrl4 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control400
        
        ' After this literal the open cell is the 75% name cell, so the following hidden inputs
        ' render inside it.
        __parser.AddParsedSubObject(__ctrl4)
        
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control401
        
        __parser.AddParsedSubObject(__ctrl5)
        
        ' This literal and the one further down contain only a line break and indentation. They
        ' keep the rendered HTML readable and do not change layout.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control402
        
        __parser.AddParsedSubObject(__ctrl6)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
        
        ' hidAlias is the last control placed inside the name cell. It must stay before
        ' control404, whose first static string closes that cell.
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control403
        
        __parser.AddParsedSubObject(__ctrl7)
        
        ' control404 closes the name cell and opens the amount cell, so everything added after it
        ' belongs to the 21% column.
        Dim __ctrl8 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control404
        
        __parser.AddParsedSubObject(__ctrl8)
        
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control405
        
        __parser.AddParsedSubObject(__ctrl9)
        
        ' Closes the amount cell and the row. Every bound item therefore ends with </td></tr>, and
        ' the row must have been opened by markup earlier in this same item for the table to be
        ' well formed.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
    End Sub
    
    '''<summary>
    '''__BuildControl__control406 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control406(ByVal __ctrl As System.Web.UI.Control)
        ' Footer template for rptotherchargesitemwise. The Repeater instantiates it once, after
        ' all items, with the footer RepeaterItem as container.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        ' Emits only the closing </tbody> and </table>. The table is well formed only if the
        ' header template opens both tags; changing either template without the other breaks the
        ' markup.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            </tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
    End Sub
    
    '''<summary>
    '''__BuildControl__control395 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control395() As System.Web.UI.WebControls.Repeater
        ' Creates the Repeater that lists other charges for a single row. Its templates are
        ' assigned as builders and run only when the Repeater creates its items during data
        ' binding or when it rebuilds from view state. Nothing in this method sets a data source.
        Dim ctrl As System.Web.UI.WebControls.Repeater
        ctrl = New System.Web.UI.WebControls.Repeater
        ' TemplateControl ties the Repeater to this page, so Eval and page-level resolution inside
        ' its templates work against the page.
        ctrl.TemplateControl = Me
        ' The header builder runs once per bind, before any items, and must open the markup that
        ' the footer closes.
        ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control396)
        ' Each data item produces a RepeaterItem into which control397 adds its controls. With
        ' zero items only the header and footer render, which yields an empty table.
        ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control397)
        ' The footer closes the table, so it must stay assigned whenever the header is.
        ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control406)
        ' This Repeater is created inside another item template, so each outer row gets its own
        ' instance with this ID. It is unique only within its enclosing naming container and is
        ' found per outer row.
        ctrl.ID = "rptotherchargesitemwise"
        Return ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control314 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control314(ByVal __ctrl As System.Web.UI.Control)
        ' Builds one editable row of a batch table for the repeater that uses this template. The
        ' row is a sequence of cells, each holding a visible input, checkbox or dropdown followed
        ' by hidden inputs. Later cells hold action buttons and a hidden area with two nested
        ' repeaters. Render order is exactly the order of the AddParsedSubObject calls below, so
        ' cell membership depends on where each closing-and-opening literal falls.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        ' The first child is a bound literal whose output starts the row's content, followed by
        ' its paired hidden field.
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control315
        
        __parser.AddParsedSubObject(__ctrl2)
        
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control316
        
        __parser.AddParsedSubObject(__ctrl3)
        
        ' Closes the first cell and opens a 3% cell, so the checkbox added next renders inside it.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 3%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' A server CheckBox; its checked state is posted per row because it lives inside the
        ' item's naming container.
        Dim __ctrl4 As System.Web.UI.WebControls.CheckBox = Me.__BuildControl__control317
        
        __parser.AddParsedSubObject(__ctrl4)
        
        ' Starts a 7% cell that holds one visible text input and eight hidden inputs.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 7%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' The visible text input comes first in the cell, then control319 through control326. Each
        ' hidden input is separated by a whitespace-only literal.
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control318
        
        __parser.AddParsedSubObject(__ctrl5)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control319
        
        __parser.AddParsedSubObject(__ctrl6)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control320
        
        __parser.AddParsedSubObject(__ctrl7)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control321
        
        __parser.AddParsedSubObject(__ctrl8)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control322
        
        __parser.AddParsedSubObject(__ctrl9)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control323
        
        __parser.AddParsedSubObject(__ctrl10)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control324
        
        __parser.AddParsedSubObject(__ctrl11)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control325
        
        __parser.AddParsedSubObject(__ctrl12)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl13 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control326
        
        __parser.AddParsedSubObject(__ctrl13)
        
        ' Closes the 7% cell and opens a second 7% cell, for control327 and its hidden companion
        ' control328.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 7%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl14 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control327
        
        __parser.AddParsedSubObject(__ctrl14)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl15 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control328
        
        __parser.AddParsedSubObject(__ctrl15)
        
        ' Closes that cell and opens a right-aligned 5% cell holding a DropDownList and one hidden
        ' input.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' This DropDownList and the others in the row are separate instances per row, so each row
        ' keeps its own selected value.
        Dim __ctrl16 As System.Web.UI.WebControls.DropDownList = Me.__BuildControl__control329
        
        __parser.AddParsedSubObject(__ctrl16)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl17 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control330
        
        __parser.AddParsedSubObject(__ctrl17)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' The right-aligned 5% cell opened just before holds a text input followed by seven hidden
        ' inputs, control332 to control338.
        Dim __ctrl18 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control331
        
        __parser.AddParsedSubObject(__ctrl18)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl19 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control332
        
        __parser.AddParsedSubObject(__ctrl19)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl20 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control333
        
        __parser.AddParsedSubObject(__ctrl20)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl21 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control334
        
        __parser.AddParsedSubObject(__ctrl21)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl22 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control335
        
        __parser.AddParsedSubObject(__ctrl22)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl23 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control336
        
        __parser.AddParsedSubObject(__ctrl23)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl24 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control337
        
        __parser.AddParsedSubObject(__ctrl24)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl25 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control338
        
        __parser.AddParsedSubObject(__ctrl25)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' Another right-aligned 5% cell with a dropdown and one hidden input, following the same
        ' pattern as control329 and control330.
        Dim __ctrl26 As System.Web.UI.WebControls.DropDownList = Me.__BuildControl__control339
        
        __parser.AddParsedSubObject(__ctrl26)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl27 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control340
        
        __parser.AddParsedSubObject(__ctrl27)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' This cell and the four cells that follow each hold exactly one text input and one hidden
        ' input, control341 to control350. Each cell is right-aligned at 5% width.
        Dim __ctrl28 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control341
        
        __parser.AddParsedSubObject(__ctrl28)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl29 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control342
        
        __parser.AddParsedSubObject(__ctrl29)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl30 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control343
        
        __parser.AddParsedSubObject(__ctrl30)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl31 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control344
        
        __parser.AddParsedSubObject(__ctrl31)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl32 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control345
        
        __parser.AddParsedSubObject(__ctrl32)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl33 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control346
        
        __parser.AddParsedSubObject(__ctrl33)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl34 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control347
        
        __parser.AddParsedSubObject(__ctrl34)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl35 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control348
        
        __parser.AddParsedSubObject(__ctrl35)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl36 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control349
        
        __parser.AddParsedSubObject(__ctrl36)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl37 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control350
        
        __parser.AddParsedSubObject(__ctrl37)
        
        ' This cell is 4% wide and carries the class cgstigst, the only class-bearing cell in the
        ' row apart from empty class attributes. Style rules or client script can select it by
        ' that class.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td class=""cgstigst"" style=""width: 4%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl38 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control351
        
        __parser.AddParsedSubObject(__ctrl38)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl39 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control352
        
        __parser.AddParsedSubObject(__ctrl39)
        
        ' This literal closes the previous cell but opens no new <td>. The next control is a
        ' server HtmlTableCell that renders its own <td> and </td>.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        
        ' control353 is a server-side table cell, so its attributes and contents can be changed
        ' per row from server code, unlike the plain-markup cells around it.
        Dim __ctrl40 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control353
        
        __parser.AddParsedSubObject(__ctrl40)
        
        ' Opens the next right-aligned 5% cell after the server cell. It holds a text input
        ' followed by thirteen hidden inputs, control357 to control369.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl43 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control356
        
        __parser.AddParsedSubObject(__ctrl43)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl44 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control357
        
        __parser.AddParsedSubObject(__ctrl44)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl45 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control358
        
        __parser.AddParsedSubObject(__ctrl45)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl46 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control359
        
        __parser.AddParsedSubObject(__ctrl46)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl47 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control360
        
        __parser.AddParsedSubObject(__ctrl47)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl48 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control361
        
        __parser.AddParsedSubObject(__ctrl48)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl49 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control362
        
        __parser.AddParsedSubObject(__ctrl49)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl50 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control363
        
        __parser.AddParsedSubObject(__ctrl50)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl51 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control364
        
        __parser.AddParsedSubObject(__ctrl51)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl52 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control365
        
        __parser.AddParsedSubObject(__ctrl52)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl53 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control366
        
        __parser.AddParsedSubObject(__ctrl53)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl54 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control367
        
        __parser.AddParsedSubObject(__ctrl54)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl55 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control368
        
        __parser.AddParsedSubObject(__ctrl55)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl56 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control369
        
        __parser.AddParsedSubObject(__ctrl56)
        
        ' Closes the cell with the many hidden inputs and opens another right-aligned 5% cell for
        ' control370 and control371.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl57 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control370
        
        __parser.AddParsedSubObject(__ctrl57)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl58 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control371
        
        __parser.AddParsedSubObject(__ctrl58)
        
        ' Opens a wider 9% right-aligned cell holding a dropdown, a text input and two hidden
        ' inputs, in that order.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 9%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl59 As System.Web.UI.WebControls.DropDownList = Me.__BuildControl__control372
        
        __parser.AddParsedSubObject(__ctrl59)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl60 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control373
        
        __parser.AddParsedSubObject(__ctrl60)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl61 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control374
        
        __parser.AddParsedSubObject(__ctrl61)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl62 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control375
        
        __parser.AddParsedSubObject(__ctrl62)
        
        ' Opens a 5% cell with one text input and two hidden inputs.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""width: 5%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl63 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control376
        
        __parser.AddParsedSubObject(__ctrl63)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl64 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control377
        
        __parser.AddParsedSubObject(__ctrl64)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl65 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control378
        
        __parser.AddParsedSubObject(__ctrl65)
        
        ' A 1% right-aligned cell with a Button and an ImageButton. Their click events are raised
        ' through the row, so the parent repeater can learn which row was clicked.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td class='' style=""width: 1%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl66 As System.Web.UI.WebControls.Button = Me.__BuildControl__control379
        
        __parser.AddParsedSubObject(__ctrl66)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl67 As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control380
        
        __parser.AddParsedSubObject(__ctrl67)
        
        ' A 1% left-aligned cell holding a second ImageButton.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td class='' style=""width: 1%; text-align: left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl68 As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control381
        
        __parser.AddParsedSubObject(__ctrl68)
        
        ' The final cell has no width. It holds a Button and then the hidden block of nested
        ' repeaters.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        Dim __ctrl69 As System.Web.UI.WebControls.Button = Me.__BuildControl__control382
        
        __parser.AddParsedSubObject(__ctrl69)
        
        ' The div is plain markup with style display none. Its contents are rendered and posted
        ' with the form but hidden until client code changes the style. Because it is not a server
        ' control, its id is emitted unchanged in every row.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <div id=""divItemOtherChargesInBatchRow"" style=""display: none;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        
        ' A nested Repeater placed in each row. Each outer row gets a separate instance scoped by
        ' the row's naming container, and it binds whatever data source is assigned to it for that
        ' row.
        Dim __ctrl70 As System.Web.UI.WebControls.Repeater = Me.__BuildControl__control383
        
        __parser.AddParsedSubObject(__ctrl70)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        
        ' Builds a fresh rptotherchargesitemwise for this row by calling the same builder, so the
        ' per-charge lists of different rows never share controls.
        Dim __ctrl71 As System.Web.UI.WebControls.Repeater = Me.__BuildControl__control395
        
        __parser.AddParsedSubObject(__ctrl71)
        
        ' Closes the hidden div, the last cell and the row, completing the <tr>. The enclosing
        ' repeater's header and footer must supply the table around it.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))
    End Sub
    
    '''<summary>
    '''__BuildControl__control410 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control410() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds a 2% server table cell containing only a non-breaking space. Because it is an
        ' HtmlTableCell, server code can change its attributes or visibility before render.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ' Passing "td" makes the cell render as a data cell rather than a header cell.
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ' Setting the style through Attributes writes it verbatim into the rendered tag.
        ctrl.Attributes("style") = "width: 2%;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl,System.Web.UI.IParserAccessor)
        
        ' The non-breaking space gives the cell content, so browsers keep its width and borders
        ' instead of collapsing an empty cell.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("&nbsp;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        
        ' Children added through the parser become the cell's Controls, so the space renders
        ' between the cell's own opening and closing tags.
        Return ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control412 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control412() As System.Web.UI.WebControls.CheckBox
        ' Builds the checkbox with ID chkFofferitem that sits in the 3% cell built below. It is a
        ' server control, so its checked state round-trips on postback.
        Dim ctrl As System.Web.UI.WebControls.CheckBox
        ctrl = New System.Web.UI.WebControls.CheckBox
        ' The stylesheet skin is applied before the ID and any other property. Values set on the
        ' control afterwards override the skin, and if the page has no stylesheet theme the call
        ' changes nothing.
        ctrl.ApplyStyleSheetSkin(Me)
        ' The ID is unique only within the nearest naming container, so lookups must go through
        ' that container.
        ctrl.ID = "chkFofferitem"
        Return ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control411 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control411() As System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds a 3% server table cell and places the chkFofferitem checkbox inside it,
        ' surrounded by whitespace literals.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.Attributes("style") = "width: 3%;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl,System.Web.UI.IParserAccessor)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
        
        ' The checkbox is built by its own method and appended between the whitespace literals, so
        ' it renders inside this cell's tags.
        Dim __ctrl2 As System.Web.UI.WebControls.CheckBox = Me.__BuildControl__control412
        
        __parser.AddParsedSubObject(__ctrl2)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        
        ' The caller receives the finished cell with its children already attached and only needs
        ' to add it to its parent in the right position.
        Return ctrl
    End Function
End Class
End Namespace
