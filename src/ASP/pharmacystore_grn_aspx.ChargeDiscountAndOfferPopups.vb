Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control553(ByVal __ctrl As System.Web.UI.Control)
        ' Casting to IParserAccessor lets children be added the same way declarative markup would
        ' add them. Each AddParsedSubObject call appends to the container's Controls, so moving a
        ' call moves that element in the HTML.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' Pulls a slice of static markup from the page's embedded string resource, given as an
        ' offset and a length in characters. If the surrounding markup changes, the offset and
        ' length must still match the resource, or the wrong text renders.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(256665, 286, True))
        ' The text input and the four hidden inputs that follow share one cell, since no cell
        ' boundary falls between them.
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl1 = Me.__BuildControl__control554()
        __parser.AddParsedSubObject(__ctrl1)
        ' Only a CRLF and indentation go between inputs. This keeps the rendered source readable
        ' and has no effect on behaviour apart from adding whitespace text nodes.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl2 = Me.__BuildControl__control555()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl3 = Me.__BuildControl__control556()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl4 = Me.__BuildControl__control557()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl5 = Me.__BuildControl__control558()
        __parser.AddParsedSubObject(__ctrl5)
        ' Closes the current cell and opens a cell fixed at 15% width. The next text input and
        ' hidden input sit together in it.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                   " & _
                " <td style=" & Global.Microsoft.VisualBasic.ChrW(34) & "width: 15%;" & Global.Microsoft.VisualBasic.ChrW(34) & ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl6 = Me.__BuildControl__control559()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl7 = Me.__BuildControl__control560()
        __parser.AddParsedSubObject(__ctrl7)
        ' Opens a right-aligned cell of 20% width with 2px right padding. Numeric input placed
        ' here lines up to the right like the amount columns.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                   " & _
                " <td style=" & Global.Microsoft.VisualBasic.ChrW(34) & "width: 20%; text-align: right; padding-right: 2px;" & Global.Microsoft.VisualBasic.ChrW(34) & ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl8 = Me.__BuildControl__control561()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl9 = Me.__BuildControl__control562()
        __parser.AddParsedSubObject(__ctrl9)
        ' Opens a narrow, centred cell for one hidden input and one image button.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                "d class='' style=" & Global.Microsoft.VisualBasic.ChrW(34) & "width: 1%; text-align: center;" & Global.Microsoft.VisualBasic.ChrW(34) & ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        ' This hidden input shares the cell with the image button, so the two render next to each
        ' other.
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl10 = Me.__BuildControl__control563()
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl11 As System.Web.UI.WebControls.ImageButton
        __ctrl11 = Me.__BuildControl__control564()
        __parser.AddParsedSubObject(__ctrl11)
        ' A second narrow, centred cell holds the other image button.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <t" & _
                "d class='' style=" & Global.Microsoft.VisualBasic.ChrW(34) & "width: 1%; text-align: center;" & Global.Microsoft.VisualBasic.ChrW(34) & ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl12 As System.Web.UI.WebControls.ImageButton
        __ctrl12 = Me.__BuildControl__control565()
        __parser.AddParsedSubObject(__ctrl12)
        ' Ends the footer by closing the last cell, the row, the tbody and the table. This is the
        ' only place in this template where the table is closed.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                            "))
    End Sub

    ''' <summary>
    ''' Creates the repeater that lists common charges inside the divApplyCommonCharges popup. The
    ''' header, item and footer templates are only stored as delegates here. Their build methods run
    ''' later, when the repeater instantiates its templates during data binding, once for the
    ''' header, once per data item and once for the footer.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlrptCommonCharges() As System.Web.UI.WebControls.Repeater
        Dim __ctrl As System.Web.UI.WebControls.Repeater
        __ctrl = New System.Web.UI.WebControls.Repeater

        ' The page field is assigned before the templates are set, so page code refers to this
        ' same instance once building finishes.
        Me.rptCommonCharges = __ctrl
        __ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control537))

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control538))

        __ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control553))

        ' The ID also becomes the naming-container prefix for controls inside the templates,
        ' because Repeater implements INamingContainer. Renaming it changes the client IDs of
        ' every control in its items.
        __ctrl.ID = "rptCommonCharges"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the server-side Apply button of the common-charges popup. Clicking it submits the
    ''' form and posts back.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlBTNCommonChargeApply() As System.Web.UI.WebControls.Button
        Dim __ctrl As System.Web.UI.WebControls.Button
        __ctrl = New System.Web.UI.WebControls.Button

        Me.BTNCommonChargeApply = __ctrl
        ' The stylesheet theme skin is applied first, so the properties set afterwards override
        ' any skin values.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "BTNCommonChargeApply"
        ' The inline style is stored through IAttributeAccessor as a raw attribute. It floats the
        ' button right with fixed margins and a 100px width.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px" & _
                ";")
        __ctrl.CssClass = "NewButton"
        ' The text only shows the Alt+G hint. No AccessKey is set on this control, so the shortcut
        ' is not bound through this button's properties.
        __ctrl.Text = "Select[Alt+G]"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the common-charges popup. Because Visible is False, it is not rendered at all until
    ''' server code sets Visible to True on a later request. This is unlike divApplyDiscount, which
    ''' always renders and is only hidden with CSS.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivApplyCommonCharges() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divApplyCommonCharges = __ctrl
        ' With TemplateControl set to this page, relative paths and resources inside the div
        ' resolve against this page.
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divApplyCommonCharges"
        ' A control with Visible False emits no HTML at all, so client script cannot show this
        ' popup. Only a postback that sets Visible can do so.
        __ctrl.Visible = False
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' Setting top and left to 50% and then translating by -50% in both directions centres the
        ' box on its positioned ancestor, whatever its height. The width is 40% and the height is
        ' auto.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 40%; overflow: hidden; height: auto; position: absolute; top: 50%; left: 50%;transf" & _
                "orm:translate(-50%,-50%);")

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' Opens the title bar, which is absolutely positioned and 2.5em high, and the container
        ' that holds the close button.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div class=""TitleDisplay"" style=""position: absolute; width: 10" & _
                "0%; margin-top: 0%; box-sizing: border-box; height: 2.5em;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <di" & _
                "v id=""DivCloseApplyCommonCharges"" style="""">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                     " & _
                "       "))
        Dim __ctrl1 As System.Web.UI.WebControls.ImageButton
        ' The close image button is added inside the title-bar container opened just above.
        __ctrl1 = Me.__BuildControlbtnCloseApplyCommonCharges()
        __parser.AddParsedSubObject(__ctrl1)
        ' A resource slice sits between the close button and the repeater. It holds the rest of
        ' the title bar and the markup that wraps the list.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(256951, 382, True))
        Dim __ctrl2 As System.Web.UI.WebControls.Repeater
        ' The repeater is nested inside this popup, so its rows render only when the popup is
        ' visible.
        __ctrl2 = Me.__BuildControlrptCommonCharges()
        __parser.AddParsedSubObject(__ctrl2)
        ' Closes a div, so the Apply button that follows falls outside that wrapper.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                       " & _
                " "))
        Dim __ctrl3 As System.Web.UI.WebControls.Button
        ' The Apply button is added last, below the list.
        __ctrl3 = Me.__BuildControlBTNCommonChargeApply()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                " & _
                ""))

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the close button of the discount popup. As an ImageButton, it submits the form with
    ''' the click coordinates when clicked.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnDiscountApplyClose() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton
        __ctrl = New System.Web.UI.WebControls.ImageButton

        Me.btnDiscountApplyClose = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        ' Writes an empty Style attribute, so the button renders with style="" and no inline
        ' styling.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "")
        __ctrl.ID = "btnDiscountApplyClose"
        ' The image path is relative to this page's folder. Moving the page to another directory
        ' depth would break it.
        __ctrl.ImageUrl = "../Img/whiteclose.png"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the discount-percentage input. On keypress, numOnly(event) runs and its return value
    ''' decides whether the key is accepted, because returning false from onkeypress cancels the
    ''' keystroke. On keyup, CheckPercentage receives this element, so the check applies to the
    ''' field's value after the key has changed it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtEachDisPer() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtEachDisPer = __ctrl
        __ctrl.ID = "txtEachDisPer"
        ' onkeypress returns the result of numOnly, and a false result blocks the character before
        ' it reaches the field.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align: right; width: 50%;")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' CheckPercentage gets the input element itself, unlike CheckDiscAmt, which is called
        ' without arguments.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeyup", "CheckPercentage(this);")

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the discount-amount input. It uses the same numOnly keypress filter as the percentage
    ''' field, but its keyup check, CheckDiscAmt(), receives no element reference.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtEachDisAmt() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtEachDisAmt = __ctrl
        __ctrl.ID = "txtEachDisAmt"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align: right; width: 50%;")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' Calls CheckDiscAmt with no arguments after every key release.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeyup", "CheckDiscAmt();")

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the discount popup's Select button as a plain HTML input. Its type is button, so
    ''' clicking it does not submit the form by itself, and no server click handler is attached
    ''' here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlBTNeachDiscountApply() As System.Web.UI.HtmlControls.HtmlInputButton
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputButton

        Me.BTNeachDiscountApply = __ctrl
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ' Name and ID are both set to the same string, so the posted field name and the client id
        ' match for this button.
        __ctrl.Name = "BTNeachDiscountApply"
        __ctrl.Value = "Select[Alt+D]"
        __ctrl.ID = "BTNeachDiscountApply"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: 10px; float: right; margin-right: 90px; width: 100px; margin-bottom: 10px" & _
                ";")

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the discount popup. Unlike the other two popups, it is always rendered and hidden
    ''' with display:none in its style, so client script can show it by changing the style, with no
    ''' postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivApplyDiscount() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divApplyDiscount = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divApplyDiscount"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' display:none is the only thing hiding this div. Removing it, or adding Visible False,
        ' changes how the popup is opened: with Visible False, script could no longer find it.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none; width: 30%; overflow: hidden; height: auto; position: absolute; top: 5" & _
                "0%; left: 50%; transform: translate(-50%,-50%);")

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' Two CRLFs come first, then the title bar and the container for the close button,
        ' matching the other popups' layout.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div class=""TitleDisplay"" style=""position:" & _
                " absolute; width: 100%; margin-top: 0%; box-sizing: border-box; height: 2.5em;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <div" & _
                " id=""DivCloseApplyDiscount"" style="""">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                           " & _
                " "))
        Dim __ctrl1 As System.Web.UI.WebControls.ImageButton
        __ctrl1 = Me.__BuildControlbtnDiscountApplyClose()
        __parser.AddParsedSubObject(__ctrl1)
        ' This resource slice covers the markup between the close button and the percentage field.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(257333, 692, True))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl2 = Me.__BuildControltxtEachDisPer()
        __parser.AddParsedSubObject(__ctrl2)
        ' This resource slice is the markup separating the percentage input from the amount input.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(258025, 530, True))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl3 = Me.__BuildControltxtEachDisAmt()
        __parser.AddParsedSubObject(__ctrl3)
        ' This resource slice leads up to the cell that holds the Select button.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(258555, 368, True))
        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl4 = Me.__BuildControlBTNeachDiscountApply()
        __parser.AddParsedSubObject(__ctrl4)
        ' Closes the button's cell, the row, the table and the inner div. These closings pair with
        ' tags opened in the preceding resource slices.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                " & _
                "                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the close button of the offer-items popup. It uses the same image as the discount
    ''' close button but sets no inline style attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtncloseOfferitems() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton
        __ctrl = New System.Web.UI.WebControls.ImageButton

        Me.btncloseOfferitems = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "btncloseOfferitems"
        __ctrl.ImageUrl = "../Img/whiteclose.png"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the header template of rptofferitems from a single resource slice. The items emit bare
    ''' rows and the footer closes tbody and table, so this header must open the table and tbody for
    ''' the markup to be well formed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control566(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(258923, 1802, True))
    End Sub

    ''' <summary>
    ''' Builds one row of the offer-items list as a DataBoundLiteralControl with 11 static strings
    ''' and 10 data-bound strings. On render, the static and bound strings alternate: static 0,
    ''' bound 0, static 1, bound 1, through to bound 9 and static 10. For example, static 0 opens
    ''' the row and first cell, bound 0 is the row number, and static 1 closes that cell and opens
    ''' the 10% cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control568() As System.Web.UI.DataBoundLiteralControl

        ' The two counts must match the SetStaticString indexes 0–10 and the SetDataBoundString
        ' indexes 0–9. An index outside those ranges would fail.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(11, 10)
        __ctrl.TemplateControl = Me

        ' Every row gets the same background colour and the same literal id attribute, since this
        ' string does not vary per item.
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 2%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             " & _
                "                           ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td s" & _
                "tyle=""width: 10%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(2, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td s" & _
                "tyle=""width: 18%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(3, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td s" & _
                "tyle=""width: 10%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(4, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td s" & _
                "tyle=""width: 10%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        ' From this cell on, the cells are right-aligned because they hold the formatted numeric
        ' values.
        __ctrl.SetStaticString(5, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 10%;" & _
                " text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(6, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 10%;" & _
                " text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(7, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 10%;" & _
                " text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(8, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 " & _
                "                   <td style=""width: 10%; text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(9, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 10%;" & _
                " text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        ' The last static string closes the final cell and the row. Nothing follows the tenth
        ' bound value.
        __ctrl.SetStaticString(10, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            ")
        ' The handler runs each time this literal is data-bound, filling the ten bound strings for
        ' the current repeater item.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBind__control568)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the ten values of one offer-items row. The RepeaterItem comes from BindingContainer,
    ''' and Eval reads fields from the item currently being bound. Guarded numeric fields fall back
    ''' to fixed text when the value is DBNull. Otherwise they are formatted with a digit count
    ''' taken from a hidden field. Both hidTotalDecimal.Value and hidAmtDecimal.Value must parse as
    ''' integers before the repeater binds, because CInt throws on an empty or non-numeric string.
    ''' </summary>
    Public Sub __DataBind__control568(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' ItemIndex starts at 0, so the first row shows 1, the second shows 2, and so on.
        __ctrl.SetDataBoundString(0, Convert.ToString((Container.ItemIndex + 1), System.Globalization.CultureInfo.CurrentCulture))
        __ctrl.SetDataBoundString(1, Convert.ToString(Eval("ITC_ALIAS"), System.Globalization.CultureInfo.CurrentCulture))
        ' ProperCase capitalises the first letter of each word and lowercases the rest, so
        ' "PARACETAMOL TABLET" becomes "Paracetamol Tablet". This field has no DBNull guard, and
        ' CStr throws on DBNull, so ITC_DESC must be non-null in every row.
        __ctrl.SetDataBoundString(2, Convert.ToString(StrConv(CStr(Eval("ITC_DESC")), VbStrConv.ProperCase), System.Globalization.CultureInfo.CurrentCulture))
        ' IIf evaluates both branches and returns Object. That is harmless here because Eval on a
        ' null column just returns DBNull and Convert.ToString accepts it.
        __ctrl.SetDataBoundString(3, Convert.ToString(IIf(Not IsDBNull(Eval("ITC_BATCHNO")), Eval("ITC_BATCHNO"), ""), System.Globalization.CultureInfo.CurrentCulture))
        ' If() short-circuits, so CDate only runs when the expiry is not DBNull. A null expiry
        ' renders as an empty cell.
        __ctrl.SetDataBoundString(4, Convert.ToString(If(Not IsDBNull(Eval("ITD_EXPDATE")), New GenFunction().GetDateString(CDate(Eval("ITD_EXPDATE")), "dd/MM/yyyy"), ""), System.Globalization.CultureInfo.CurrentCulture))
        ' Uses hidTotalDecimal for the digit count, and TriState.False turns off digit grouping.
        ' With 2 digits, 1234.5 renders as "1234.50". A null value always renders as "0.00",
        ' whatever the configured digit count.
        __ctrl.SetDataBoundString(5, Convert.ToString(If(Not IsDBNull(Eval("PDN_FREE")), FormatNumber(Eval("PDN_FREE"), CInt(hidTotalDecimal.Value), , , TriState.False), "0.00"), System.Globalization.CultureInfo.CurrentCulture))
        ' Uses hidAmtDecimal for the digit count. The null fallback "0.0000" is fixed text, so it
        ' can show a different number of digits than non-null rows if hidAmtDecimal is not 4.
        __ctrl.SetDataBoundString(6, Convert.ToString(If(Not IsDBNull(Eval("PDN_RATE")), FormatNumber(Eval("PDN_RATE"), CInt(hidAmtDecimal.Value), , , TriState.False), "0.0000"), System.Globalization.CultureInfo.CurrentCulture))
        ' The tax amount uses the same total-decimal setting and "0.00" fallback as the free
        ' quantity.
        __ctrl.SetDataBoundString(7, Convert.ToString(If(Not IsDBNull(Eval("PDN_TAXAMT")), FormatNumber(Eval("PDN_TAXAMT"), CInt(hidTotalDecimal.Value), , , TriState.False), "0.00"), System.Globalization.CultureInfo.CurrentCulture))
        ' Both MRP columns use the amount-decimal setting and the "0.0000" fallback, like the
        ' rate. The decimal separator comes from the current culture.
        __ctrl.SetDataBoundString(8, Convert.ToString(If(Not IsDBNull(Eval("ITN_ORIGINALMRP")), FormatNumber(Eval("ITN_ORIGINALMRP"), CInt(hidAmtDecimal.Value), , , TriState.False), "0.0000"), System.Globalization.CultureInfo.CurrentCulture))
        __ctrl.SetDataBoundString(9, Convert.ToString(If(Not IsDBNull(Eval("ITN_MRP")), FormatNumber(Eval("ITN_MRP"), CInt(hidAmtDecimal.Value), , , TriState.False), "0.0000"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the item template. A new literal is created for each data item, so every row has its
    ''' own control and its own DataBinding handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control567(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control568()
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' The offer-items footer only closes the tbody and table, with no footer row of its own.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control569(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "                            "))
    End Sub

    ''' <summary>
    ''' Creates the offer-items repeater. Its header opens the table, each item adds one literal row
    ''' and the footer closes the table. The ID prefixes client IDs inside the items.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlrptofferitems() As System.Web.UI.WebControls.Repeater
        Dim __ctrl As System.Web.UI.WebControls.Repeater
        __ctrl = New System.Web.UI.WebControls.Repeater

        Me.rptofferitems = __ctrl
        __ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control566))

        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control567))

        __ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control569))

        __ctrl.ID = "rptofferitems"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Wraps the offer-items list in a scroll region with a fixed height of 150px, so long lists
    ''' scroll instead of growing the popup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivrepeater() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divrepeater = __ctrl
        __ctrl.ID = "divrepeater"
        ' The title bar is absolutely positioned and 2.5em high, so it takes no layout space. The
        ' 4em top margin keeps the first rows from sliding under it.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 150px; color: black; overflow: auto; margin-top: 4em;")

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))
        Dim __ctrl1 As System.Web.UI.WebControls.Repeater
        __ctrl1 = Me.__BuildControlrptofferitems()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    "))

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the offer-items popup. Like the common-charges popup, it starts with Visible False,
    ''' so it renders nothing until server code makes it visible.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivOfferItems() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divOfferItems = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divOfferItems"
        __ctrl.Visible = False
        ' Uses both the shadow and border classes, while the other two popups use only the border
        ' class.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGShadow LGBorder")
        ' Centred by the same 50% offset and -50% translate technique, at 60% width and with no
        ' fixed height.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 60%; overflow: hidden; position: absolute; top: 50%; left: 50%; transform: transl" & _
                "ate(-50%,-50%);")

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div class=""TitleDisplay"" style=""position: absolute; width: 10" & _
                "0%; margin-top: 0%; box-sizing: border-box; height: 2.5em;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <di" & _
                "v id=""DivClosedivOfferItems"" style="""">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                          " & _
                "  "))
        Dim __ctrl1 As System.Web.UI.WebControls.ImageButton
        __ctrl1 = Me.__BuildControlbtncloseOfferitems()
        __parser.AddParsedSubObject(__ctrl1)
        ' A resource slice between the close button and the scroll region holds the rest of the
        ' title bar.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(260725, 293, True))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControldivrepeater()
        ' The scroll region containing the repeater is added after the title-bar markup.
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                " & _
                ""))

        Return __ctrl
    End Function

    ''' <summary>
    ''' Hidden inputs like this one are posted back with the form, so whatever server or client code
    ''' writes into Value survives the round trip. None of these hidden fields sets an initial value
    ''' here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidLBLtotalFirst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidLBLtotalFirst = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidLBLtotalFirst"

        Return __ctrl
    End Function

    ''' <summary>
    ''' The offer-items row binder reads this field's value with CInt as the digit count for rate
    ''' and MRP columns. It must hold an integer string before rptofferitems binds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidAmtDecimal() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidAmtDecimal = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidAmtDecimal"

        Return __ctrl
    End Function

    ''' <summary>
    ''' A plain hidden input. No initial value is set here, and the binder in this file does not
    ''' read it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidItemDecimal() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidItemDecimal = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidItemDecimal"

        Return __ctrl
    End Function

    ''' <summary>
    ''' The offer-items row binder reads this field's value with CInt as the digit count for the
    ''' free quantity and tax amount columns. It must hold an integer string before binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidTotalDecimal() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidTotalDecimal = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidTotalDecimal"

        Return __ctrl
    End Function

    ''' <summary>
    ''' A plain hidden input with an explicit hidden type and no initial value. Its content is only
    ''' what other code writes into Value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidItemExpiry() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidItemExpiry = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidItemExpiry"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Like the other hidden fields, it is bound to this page through TemplateControl and rendered
    ''' as type hidden. It starts with no value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidExpiryGrace() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidExpiryGrace = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidExpiryGrace"

        Return __ctrl
    End Function

    ''' <summary>
    ''' A plain hidden input whose value round-trips on each postback. Nothing in this file reads or
    ''' writes it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidItemListing() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidItemListing = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidItemListing"

        Return __ctrl
    End Function

    ''' <summary>
    ''' The last hidden input in this group. It has no initial value and is carried with the form
    ''' across postbacks.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidexpbatch() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidexpbatch = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidexpbatch"

        Return __ctrl
    End Function

End Class
End Namespace
