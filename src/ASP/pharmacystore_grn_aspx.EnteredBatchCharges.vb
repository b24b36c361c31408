Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Builds the entered-batch display in the page's control tree: an UpdatePanel whose
        ''' content is a hidden mode field followed by the rptDisplayEnteredBatch repeater, plus
        ''' four standalone hidden inputs kept in page fields. Each builder creates one control,
        ''' sets its ID and markup, and may attach a DataBinding handler that reads the current data
        ''' item through Eval. Repeaters call the template builders for the header, for each item
        ''' and for the footer, and children are added in the order they render. Every outer row
        ''' carries an OC button keyed by Slno and a hidden nested repeater that lists that row's
        ''' OtherChargesList entries as table rows.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control296() As Button
            Dim __ctrl As Button = New Button()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "BTNoc"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;")
            __ctrl.CssClass = "NewButton"
            __ctrl.Text = "OC"
            ' The command name travels with the CommandArgument set during binding. The command
            ' event bubbles from the button through its RepeaterItem to the ItemCommand of
            ' rptDisplayEnteredBatch, so one handler can tell the OC click apart from other
            ' commands and know which row raised it.
            __ctrl.CommandName = "OtherCharges"
            ' The handler runs only when the row is data-bound, not when the template is
            ' instantiated. Until DataBind reaches the row, Enabled keeps its default and
            ' CommandArgument stays empty.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control296
            Return __ctrl
        End Function

        ''' <summary>
        ''' This runs while the outer row is being bound, so Eval reads fields of that row's data
        ''' item.
        ''' </summary>
        Public Sub __DataBinding__control296(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As Button = CType(sender, Button)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The button is enabled only when offeritem is false. A row whose offeritem is True
            ' renders a disabled OC button, and False renders a clickable one. offeritem must
            ' convert to Boolean; a value CBool cannot convert, such as DBNull, raises
            ' InvalidCastException during binding.
            target.Enabled = CBool(IIf(CBool(Me.Eval("offeritem")), False, True))
            ' Slno becomes the command argument. Convert.ToString turns Nothing or DBNull into an
            ' empty string, so a handler receives "" rather than Nothing for a row without a
            ' serial number.
            target.CommandArgument = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control298(ByVal __ctrl As Control)
            ' This is the header template of the nested charges repeater, and it contributes a
            ' single literal.
            Dim __parser As IParserAccessor = __ctrl
            ' The header markup is read from the page's embedded resource rather than written as
            ' an inline string. Changing it means changing that resource, not a literal in this
            ' method.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(244063, 1313, True))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control300() As DataBoundLiteralControl
            ' Two static strings and one bound slot render as static 0, then bound value 0, then
            ' static 1. With Slno 7, the output is the row and first-cell opening tags, then 7,
            ' then a line break and indentation.
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            ' A new table row and its first cell open once for each charge entry, so every entry
            ' in the nested list becomes exactly one row of the charges table.
            __ctrl.SetStaticString(0, vbCrLf & "                                                                    <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                                                        <td style=""width: 2%;"">" & vbCrLf & "                                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control300
            Return __ctrl
        End Function

        ''' <summary>
        ''' This fires once per nested item. Eval now reads the charge entry, because the nested
        ''' RepeaterItem is the innermost data item container while its children are bound.
        ''' </summary>
        Public Sub __DataBind__control300(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The visible serial number uses current-culture formatting. A null Slno leaves the
            ' first cell empty instead of failing.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control301() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID hidSlno repeats on every nested row. The RepeaterItem naming container
            ' prefixes each rendered id and name, so each row posts its own value, and server code
            ' finds it with that item's FindControl("hidSlno").
            __ctrl.ID = "hidSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control301
            Return __ctrl
        End Function

        Public Sub __DataBinding__control301(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The hidden copy holds the same Slno as the visible cell. On postback, the posted
            ' form value is loaded back into Value, so it can be read without rebinding.
            target.Value = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control302() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            ' The serial-number cell closes here, and the wide name cell opens. That cell also
            ' holds the name, code and alias hidden inputs that follow in the item builder.
            __ctrl.SetStaticString(0, vbCrLf & "                                                                        </td>" & vbCrLf & "                                                                        <td style=""width: 75%;"">" & vbCrLf & "                                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control302
            Return __ctrl
        End Function

        Public Sub __DataBind__control302(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' ChargesName is shown in the middle cell. A null name renders as an empty cell,
            ' because Convert.ToString returns an empty string.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("ChargesName"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control303() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The posted name comes from this hidden input, so server code reading charges on
            ' postback depends on the ID hidChargesName staying unchanged.
            __ctrl.ID = "hidChargesName"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control303
            Return __ctrl
        End Function

        Public Sub __DataBinding__control303(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' This keeps the hidden name in step with the visible text; both are bound from the
            ' same field of the same entry.
            target.Value = Convert.ToString(Me.Eval("ChargesName"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control304() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' ChargesCode and ChargesAlias appear in the row only through hidChargesCode and
            ' hidAlias, never as visible text. Removing these inputs removes the only copy the
            ' browser posts back.
            __ctrl.ID = "hidChargesCode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control304
            Return __ctrl
        End Function

        Public Sub __DataBinding__control304(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The code value is written as culture-formatted text, so a numeric code arrives back
            ' as a string that must be parsed.
            target.Value = Convert.ToString(Me.Eval("ChargesCode"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control305() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' hidAlias is the ID, even though the bound field is ChargesAlias. Lookups by
            ' FindControl must use "hidAlias".
            __ctrl.ID = "hidAlias"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control305
            Return __ctrl
        End Function

        Public Sub __DataBinding__control305(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The alias is bound at the same moment as the name and code, so all three hidden
            ' inputs of a row describe the same charge entry.
            target.Value = Convert.ToString(Me.Eval("ChargesAlias"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control306() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            ' The name cell closes and the amount cell opens. The three cell widths, 2%, 75% and
            ' 21%, add up to the whole row.
            __ctrl.SetStaticString(0, vbCrLf & "                                                                        </td>" & vbCrLf & "                                                                        <td style=""width: 21%;"">" & vbCrLf & "                                                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control306
            Return __ctrl
        End Function

        Public Sub __DataBind__control306(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' Amount is formatted with the current culture, so 1234.5 shows as 1234.5 under en-US
            ' but as 1234,5 under de-DE. Anything parsing this text back must use the same
            ' culture.
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control307() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' hidAmount is the posted copy of the amount shown beside it, and it is the value a
            ' postback handler can read back per row.
            __ctrl.ID = "hidAmount"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control307
            Return __ctrl
        End Function

        Public Sub __DataBinding__control307(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' The hidden amount uses the same culture formatting as the visible one. A postback
            ' reading hidAmount therefore gets culture-specific text, not an invariant number.
            target.Value = Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' This method assembles one nested charge row in rendered order: the Slno cell with
        ''' hidSlno, the name cell with the hidden name, code and alias, then the amount cell with
        ''' hidAmount. The literals carry the opening and closing td and tr tags, so moving a
        ''' control past a literal moves it into a different cell.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control299(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control300()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control301()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As DataBoundLiteralControl = Me.__BuildControl__control302()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As HtmlInputHidden = Me.__BuildControl__control303()
            __parser.AddParsedSubObject(__ctrl4)
            ' Plain whitespace literals sit between the hidden inputs. They only affect the
            ' indentation of the rendered HTML, not the layout.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control304()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControl__control305()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As DataBoundLiteralControl = Me.__BuildControl__control306()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As HtmlInputHidden = Me.__BuildControl__control307()
            __parser.AddParsedSubObject(__ctrl8)
            ' This literal closes the amount cell and the row opened by the first bound literal.
            ' The two must stay paired, or the next entry's row nests inside this one.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </td>" & vbCrLf & "                                                                    </tr>" & vbCrLf & "                                                                "))
        End Sub

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control308(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            ' This is the footer of the nested charges table, closing its tbody and table. It is
            ' added once per nested repeater, after the last item, not once per row.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    </tbody> </table>" & vbCrLf & "                                                                "))
        End Sub

        ''' <summary>
        ''' This builds the per-row charges repeater. It is not stored in a page field, so code
        ''' reaches each row's copy through that outer row's
        ''' FindControl("rptItemOtherChargesInBatchRow").
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control297() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            __ctrl.TemplateControl = Me
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control298))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control299))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control308))
            __ctrl.ID = "rptItemOtherChargesInBatchRow"
            ' The repeater starts hidden. It renders nothing, header and footer included, until
            ' code sets Visible to True on a particular row's instance.
            __ctrl.Visible = False
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control297
            Return __ctrl
        End Function

        ''' <summary>
        ''' This runs while the outer row is being bound, so Eval reads OtherChargesList from the
        ''' outer row's data item, not from a charge entry.
        ''' </summary>
        Public Sub __DataBinding__control297(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As Repeater = CType(sender, Repeater)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' DataSource is assigned inside the DataBinding event, before the repeater builds its
            ' items from that source. A list with no entries yields no item rows.
            target.DataSource = Me.Eval("OtherChargesList")
        End Sub

        ''' <summary>
        ''' This method assembles one row of rptDisplayEnteredBatch in rendered order. It finishes
        ''' the first cell after a bound literal and hidden input, then fills a second cell that
        ''' starts with a CheckBox followed by alternating bound literals and hidden inputs. Next
        ''' come an HtmlTableCell, further literals and hidden inputs, and finally a last cell
        ''' holding the OC button and the nested charges repeater. Because the literal strings hold
        ''' the closing tags, each control's cell is set by where it sits among them.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control234(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control235()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control236()
            __parser.AddParsedSubObject(__ctrl2)
            ' The first cell closes here, and the second opens with an empty style attribute.
            ' Everything added until the next closing literal renders inside that second cell.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                         <td style="""">" & vbCrLf & "                                                            "))
            Dim __ctrl3 As CheckBox = Me.__BuildControl__control237()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As DataBoundLiteralControl = Me.__BuildControl__control238()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control239()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControl__control240()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl7 As HtmlInputHidden = Me.__BuildControl__control241()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl8 As HtmlInputHidden = Me.__BuildControl__control242()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl9 As HtmlInputHidden = Me.__BuildControl__control243()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl10 As HtmlInputHidden = Me.__BuildControl__control244()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
            Dim __ctrl11 As HtmlInputHidden = Me.__BuildControl__control245()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                             "))
            Dim __ctrl12 As HtmlInputHidden = Me.__BuildControl__control246()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As DataBoundLiteralControl = Me.__BuildControl__control247()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As HtmlInputHidden = Me.__BuildControl__control248()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As DataBoundLiteralControl = Me.__BuildControl__control249()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As HtmlInputHidden = Me.__BuildControl__control250()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                "))
            Dim __ctrl17 As HtmlInputHidden = Me.__BuildControl__control251()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControl__control252()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Dim __ctrl19 As HtmlInputHidden = Me.__BuildControl__control253()
            __parser.AddParsedSubObject(__ctrl19)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Dim __ctrl20 As HtmlInputHidden = Me.__BuildControl__control254()
            __parser.AddParsedSubObject(__ctrl20)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Dim __ctrl21 As HtmlInputHidden = Me.__BuildControl__control255()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            Dim __ctrl22 As HtmlInputHidden = Me.__BuildControl__control256()
            __parser.AddParsedSubObject(__ctrl22)
            Dim __ctrl23 As DataBoundLiteralControl = Me.__BuildControl__control257()
            __parser.AddParsedSubObject(__ctrl23)
            Dim __ctrl24 As HtmlInputHidden = Me.__BuildControl__control258()
            __parser.AddParsedSubObject(__ctrl24)
            Dim __ctrl25 As DataBoundLiteralControl = Me.__BuildControl__control259()
            __parser.AddParsedSubObject(__ctrl25)
            Dim __ctrl26 As HtmlInputHidden = Me.__BuildControl__control260()
            __parser.AddParsedSubObject(__ctrl26)
            Dim __ctrl27 As DataBoundLiteralControl = Me.__BuildControl__control261()
            __parser.AddParsedSubObject(__ctrl27)
            Dim __ctrl28 As HtmlInputHidden = Me.__BuildControl__control262()
            __parser.AddParsedSubObject(__ctrl28)
            Dim __ctrl29 As DataBoundLiteralControl = Me.__BuildControl__control263()
            __parser.AddParsedSubObject(__ctrl29)
            Dim __ctrl30 As HtmlInputHidden = Me.__BuildControl__control264()
            __parser.AddParsedSubObject(__ctrl30)
            Dim __ctrl31 As DataBoundLiteralControl = Me.__BuildControl__control265()
            __parser.AddParsedSubObject(__ctrl31)
            Dim __ctrl32 As HtmlInputHidden = Me.__BuildControl__control266()
            __parser.AddParsedSubObject(__ctrl32)
            Dim __ctrl33 As DataBoundLiteralControl = Me.__BuildControl__control267()
            __parser.AddParsedSubObject(__ctrl33)
            Dim __ctrl34 As HtmlInputHidden = Me.__BuildControl__control268()
            __parser.AddParsedSubObject(__ctrl34)
            Dim __ctrl35 As DataBoundLiteralControl = Me.__BuildControl__control269()
            __parser.AddParsedSubObject(__ctrl35)
            Dim __ctrl36 As HtmlInputHidden = Me.__BuildControl__control270()
            __parser.AddParsedSubObject(__ctrl36)
            ' This closes the second cell. The HtmlTableCell added next is a server-side cell, so
            ' it can be reached and changed from code rather than being fixed text.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        "))
            Dim __ctrl37 As HtmlTableCell = Me.__BuildControl__control271()
            __parser.AddParsedSubObject(__ctrl37)
            Dim __ctrl38 As DataBoundLiteralControl = Me.__BuildControl__control274()
            __parser.AddParsedSubObject(__ctrl38)
            Dim __ctrl39 As HtmlInputHidden = Me.__BuildControl__control275()
            __parser.AddParsedSubObject(__ctrl39)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl40 As HtmlInputHidden = Me.__BuildControl__control276()
            __parser.AddParsedSubObject(__ctrl40)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl41 As HtmlInputHidden = Me.__BuildControl__control277()
            __parser.AddParsedSubObject(__ctrl41)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl42 As HtmlInputHidden = Me.__BuildControl__control278()
            __parser.AddParsedSubObject(__ctrl42)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl43 As HtmlInputHidden = Me.__BuildControl__control279()
            __parser.AddParsedSubObject(__ctrl43)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl44 As HtmlInputHidden = Me.__BuildControl__control280()
            __parser.AddParsedSubObject(__ctrl44)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl45 As HtmlInputHidden = Me.__BuildControl__control281()
            __parser.AddParsedSubObject(__ctrl45)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl46 As HtmlInputHidden = Me.__BuildControl__control282()
            __parser.AddParsedSubObject(__ctrl46)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl47 As HtmlInputHidden = Me.__BuildControl__control283()
            __parser.AddParsedSubObject(__ctrl47)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl48 As HtmlInputHidden = Me.__BuildControl__control284()
            __parser.AddParsedSubObject(__ctrl48)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl49 As HtmlInputHidden = Me.__BuildControl__control285()
            __parser.AddParsedSubObject(__ctrl49)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl50 As HtmlInputHidden = Me.__BuildControl__control286()
            __parser.AddParsedSubObject(__ctrl50)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl51 As HtmlInputHidden = Me.__BuildControl__control287()
            __parser.AddParsedSubObject(__ctrl51)
            Dim __ctrl52 As DataBoundLiteralControl = Me.__BuildControl__control288()
            __parser.AddParsedSubObject(__ctrl52)
            Dim __ctrl53 As HtmlInputHidden = Me.__BuildControl__control289()
            __parser.AddParsedSubObject(__ctrl53)
            Dim __ctrl54 As DataBoundLiteralControl = Me.__BuildControl__control290()
            __parser.AddParsedSubObject(__ctrl54)
            Dim __ctrl55 As HtmlInputHidden = Me.__BuildControl__control291()
            __parser.AddParsedSubObject(__ctrl55)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl56 As HtmlInputHidden = Me.__BuildControl__control292()
            __parser.AddParsedSubObject(__ctrl56)
            Dim __ctrl57 As DataBoundLiteralControl = Me.__BuildControl__control293()
            __parser.AddParsedSubObject(__ctrl57)
            Dim __ctrl58 As HtmlInputHidden = Me.__BuildControl__control294()
            __parser.AddParsedSubObject(__ctrl58)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim __ctrl59 As HtmlInputHidden = Me.__BuildControl__control295()
            __parser.AddParsedSubObject(__ctrl59)
            ' The last cell opens here. It holds only the OC button and the nested repeater, both
            ' bound from the same outer data item. The button's Slno therefore always belongs to
            ' the row whose OtherChargesList that repeater shows.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style="""">" & vbCrLf & "                                                            "))
            Dim __ctrl60 As Button = Me.__BuildControl__control296()
            __parser.AddParsedSubObject(__ctrl60)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            ' The nested repeater is added as a child of this item, so it is data-bound as part of
            ' the item and its DataBinding handler sees this row's data.
            Dim __ctrl61 As Repeater = Me.__BuildControl__control297()
            __parser.AddParsedSubObject(__ctrl61)
            ' This closes the last cell and the row. Every outer item must end here, or the next
            ' item's row would open inside this one.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                    </tr>" & vbCrLf & "                                                "))
        End Sub

        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control309(ByVal __ctrl As Control)
            ' This is the footer of rptDisplayEnteredBatch, added once after all rows.
            Dim __parser As IParserAccessor = __ctrl
            ' It closes the tbody and table of the outer list. This assumes that element pair was
            ' opened earlier in the rendered output, before the first row.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    </tbody> </table>" & vbCrLf & "                                                "))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlrptDisplayEnteredBatch() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            ' The repeater is stored in the page field before it is configured, so page code can
            ' bind it and handle its events. The field points at the single instance created
            ' inside the update panel's content.
            Me.rptDisplayEnteredBatch = __ctrl
            __ctrl.TemplateControl = Me
            ' The header comes from control231, each row from the item builder above, and the
            ' footer from the method that closes the table. The three together must produce
            ' balanced table markup.
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control231))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control234))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control309))
            __ctrl.ID = "rptDisplayEnteredBatch"
            ' No DataBinding handler is attached here, so nothing in this method sets DataSource.
            ' If it is unset when DataBind runs, no rows are created.
            Return __ctrl
        End Function

        ''' <summary>
        ''' This is the update panel's content: the hidden mode field comes first, then the
        ''' repeater.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control230(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            ' The mode field sits inside the panel, next to the repeater, so a partial postback
            ' that refreshes the panel re-renders both together and keeps them in step.
            Dim __ctrl1 As HtmlInputHidden = Me.__BuildControlhdnDisplayEnteredBatchMode()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            ' The repeater is created here, inside the panel content. That is why
            ' rptDisplayEnteredBatch exists only after the UpdatePanel has instantiated its
            ' ContentTemplate.
            Dim __ctrl2 As Repeater = Me.__BuildControlrptDisplayEnteredBatch()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()> _
        Private Function __BuildControlupdDisplayEnteredBatch() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            ' The panel is kept in a page field so code-behind can reach it, for example to update
            ' it or to check its state during a partial postback.
            Me.updDisplayEnteredBatch = __ctrl
            __ctrl.TemplateControl = Me
            ' The UpdatePanel instantiates this template into its content container. It calls the
            ' content builder once with that container as the parent for the hidden field and the
            ' repeater.
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control230))
            __ctrl.ID = "updDisplayEnteredBatch"
            'CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            Return __ctrl
        End Function

        ''' <summary>
        ''' Each of the four hidden inputs below is stored in a page field, so page code reads and
        ''' writes Value directly. The browser posts the value back, and it is restored into Value
        ''' on the next postback.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnLastPurchaseData() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnLastPurchaseData = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The fixed ID hdnLastPurchaseData is how client script and server code both refer to
            ' this input. Renaming it breaks any lookup by ID.
            __ctrl.ID = "hdnLastPurchaseData"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnPucSlNo() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            ' hdnPucSlNo and hdnHeldPucSlNo are separate fields with separate values, so writing
            ' one never changes the other.
            Me.hdnPucSlNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPucSlNo"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnHeldPucSlNo() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnHeldPucSlNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' The value round-trips as plain text, so anything stored here must be turned into a
            ' string before it is written and parsed after it is read.
            __ctrl.ID = "hdnHeldPucSlNo"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControlhdnGRNapproved() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            ' hdnGRNapproved holds text only. Code that tests it must compare against exactly the
            ' text that was written, because an empty Value and any other string are just
            ' different strings.
            Me.hdnGRNapproved = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnGRNapproved"
            Return __ctrl
        End Function

    End Class
End Namespace
