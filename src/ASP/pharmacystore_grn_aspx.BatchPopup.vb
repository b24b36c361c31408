Option Strict On
Option Explicit On

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Builds a drop-down named and identified as DRPFMRPqtyUnit. It holds three options, each
        ''' produced by its own builder. The order of the AddParsedSubObject calls sets the order of
        ''' the options. With no selection made, a browser shows the first added option as selected,
        ''' so moving the calls changes the default choice.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control487() As System.Web.UI.HtmlControls.HtmlSelect
            Dim result As System.Web.UI.HtmlControls.HtmlSelect
            Dim ctrl As System.Web.UI.HtmlControls.HtmlSelect = New System.Web.UI.HtmlControls.HtmlSelect()
            ctrl.Name = "DRPFMRPqtyUnit"
            ' The keypress filter is set as a raw attribute on the select element, so it renders
            ' exactly as written. It calls the client-side NumbersOnly function, and whatever that
            ' returns decides whether the key goes through.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ctrl.ID = "DRPFMRPqtyUnit"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 40%")
            ' Only the order of the AddParsedSubObject calls matters. The first item is created
            ' before the other two variables are declared, but that has no effect on the output.
            Dim firstItem As System.Web.UI.WebControls.ListItem = __BuildControl__control488()
            Dim secondItem, thirdItem As System.Web.UI.WebControls.ListItem
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(firstItem)
            secondItem = __BuildControl__control489()
            parser.AddParsedSubObject(secondItem)
            thirdItem = __BuildControl__control490()
            parser.AddParsedSubObject(thirdItem)
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFMRPqtyUnit, which starts with the value "N". It sits beside
        ''' the DRPFMRPqtyUnit drop-down in the same cell, so client script that wants to mirror or
        ''' flag the unit choice can find both together.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control491() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ctrl.ID = "hidFMRPqtyUnit"
            ' "N" is the starting value on every fresh render. Any code that compares against it
            ' has to treat "N" as the untouched state, not an empty string.
            ctrl.Value = "N"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the txtFmrp text box. When it loses focus it calls callTaxProcess with itself as
        ''' the argument. When it gains focus it selects its whole content, so typing replaces the
        ''' old number instead of adding to it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control492() As System.Web.UI.HtmlControls.HtmlInputText
            Dim result As System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' Keypresses pass through NumbersOnly, and "Mandatory" is applied as a CSS class. This
            ' renders the class and nothing else; the server code here does not check that a value
            ' is present.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ctrl.ID = "txtFmrp"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 48%; text-align: right;")
            ' Turning autocomplete off keeps the browser from suggesting earlier entries in a
            ' field that callTaxProcess reads on blur.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFmrp with an empty starting value. It is rendered in the same
        ''' cell as txtFmrp, so client script can keep a copy next to the visible box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control493() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFmrp"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFrmrpChanged, starting empty. The ID spelling differs from
        ''' the hidFmrp pattern. Client lookups by ID must use "hidFrmrpChanged" exactly as written.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control494() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFrmrpChanged"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnMrpEdited, starting at "N" like hidFMRPqtyUnit. Two
        ''' conventions live in this one cell: hidFrmrpChanged starts empty, while this field starts
        ''' at "N". Readers of either field must allow for that.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control495() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMrpEdited"
            ctrl.Value = "N"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Assembles one table cell, 10% wide and right-aligned. In order it holds the unit
        ''' drop-down, its hidden field, the txtFmrp box, and three hidden fields for that box. Each
        ''' child comes from its own builder call, and the add order is the order in the rendered
        ''' markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control486() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell = New System.Web.UI.HtmlControls.HtmlTableCell("td")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 10%; text-align: right;")
            Dim unitSelect As System.Web.UI.HtmlControls.HtmlSelect
            Dim unitHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim mrpText As System.Web.UI.HtmlControls.HtmlInputText
            Dim mrpHidden, mrpChangedHidden, mrpEditedHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            ' The whitespace-only literals between children reproduce the source indentation in
            ' the output. Removing them changes only whitespace in the HTML, not the layout of the
            ' inputs.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            unitSelect = __BuildControl__control487()
            parser.AddParsedSubObject(unitSelect)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            unitHidden = __BuildControl__control491()
            parser.AddParsedSubObject(unitHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            mrpText = __BuildControl__control492()
            parser.AddParsedSubObject(mrpText)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            mrpHidden = __BuildControl__control493()
            parser.AddParsedSubObject(mrpHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            mrpChangedHidden = __BuildControl__control494()
            parser.AddParsedSubObject(mrpChangedHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            mrpEditedHidden = __BuildControl__control495()
            parser.AddParsedSubObject(mrpEditedHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFcalculatedValue. It is marked readonly, so the user cannot type into it, but
        ''' it still carries the same onfocus select and onblur callTaxProcess hooks as txtFmrp. Its
        ''' content is expected to be set by script or by the server.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control497() As System.Web.UI.HtmlControls.HtmlInputText
            Dim result As System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText = New System.Web.UI.HtmlControls.HtmlInputText()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFcalculatedValue"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
            ' An empty class attribute is still rendered as class="". It carries no styling from
            ' any class.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFcalculatedValue, starting empty. It sits in the same cell as
        ''' the readonly txtFcalculatedValue box.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control498() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFcalculatedValue"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFOtherChargesCalculated, starting empty. It is placed in the
        ''' calculated-value cell, not in the cell with the BTNaddOtherCharges button.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control499() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFOtherChargesCalculated"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Assembles a cell 7% wide and right-aligned. It holds the readonly calculated text box
        ''' and the two hidden fields hidFcalculatedValue and hidFOtherChargesCalculated, in that
        ''' order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control496() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell = New System.Web.UI.HtmlControls.HtmlTableCell("td")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim calculatedText As System.Web.UI.HtmlControls.HtmlInputText
            Dim calculatedHidden, otherChargesHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            calculatedText = __BuildControl__control497()
            parser.AddParsedSubObject(calculatedText)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            calculatedHidden = __BuildControl__control498()
            parser.AddParsedSubObject(calculatedHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            otherChargesHidden = __BuildControl__control499()
            parser.AddParsedSubObject(otherChargesHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the "OC" server button. ApplyStyleSheetSkin runs first, so every property set
        ''' after it (CssClass, Text, ToolTip, bold font) overrides any value a theme skin supplies.
        ''' Because the button sits in a repeater template, clicking it posts back and raises the
        ''' repeater's ItemCommand with CommandName "CallOtherCharge".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control501() As System.Web.UI.WebControls.Button
            Dim result As System.Web.UI.WebControls.Button
            Dim ctrl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.CommandName = "CallOtherCharge"
            ctrl.ID = "BTNaddOtherCharges"
            ' Style is passed through the attribute accessor rather than through a typed property,
            ' so the cursor rule is written straight onto the rendered element.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "cursor: pointer;")
            ctrl.CssClass = "NewButton"
            ctrl.Text = "OC"
            ctrl.ToolTip = "Other Charges"
            ctrl.Font.Bold = True
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Wraps the "OC" button in a narrow centred cell (1% wide). The empty class attribute
        ''' renders as class="".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control500() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell = New System.Web.UI.HtmlControls.HtmlTableCell("td")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
            Dim otherChargesButton As System.Web.UI.WebControls.Button
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            otherChargesButton = __BuildControl__control501()
            parser.AddParsedSubObject(otherChargesButton)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hidFitemSlno with no Value assigned, so it starts with whatever
        ''' default HtmlInputHidden gives it, not a set literal. It shares a cell with the add
        ''' button.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control503() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFitemSlno"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the add image button. As with the "OC" button, the skin is applied first and the
        ''' explicit settings then override it. A click raises the repeater's ItemCommand with
        ''' CommandName "AddRow". The image path is relative, so it resolves against the folder that
        ''' holds the page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control504() As System.Web.UI.WebControls.ImageButton
            Dim result As System.Web.UI.WebControls.ImageButton
            Dim ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../Img/OK.png"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px")
            ctrl.CommandName = "AddRow"
            ctrl.CssClass = "NewButton"
            ctrl.ID = "imgAdd"
            ctrl.ToolTip = "Add Item"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Assembles the cell holding hidFitemSlno and the "AddRow" image button. The hidden field
        ''' is added before the button, so it comes first in the markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control502() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell = New System.Web.UI.HtmlControls.HtmlTableCell("td")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
            Dim itemSlnoHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim addButton As System.Web.UI.WebControls.ImageButton
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            itemSlnoHidden = __BuildControl__control503()
            parser.AddParsedSubObject(itemSlnoHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            addButton = __BuildControl__control504()
            parser.AddParsedSubObject(addButton)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the clear image button under the ID "ImageButton4", with CommandName "ClearTxt".
        ''' Server handlers that switch on CommandName must match "ClearTxt" exactly. Code that
        ''' looks the button up must use the ID "ImageButton4".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control506() As System.Web.UI.WebControls.ImageButton
            Dim result As System.Web.UI.WebControls.ImageButton
            Dim ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../Img/Clear.png"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px")
            ctrl.CommandName = "ClearTxt"
            ctrl.CssClass = "NewButton"
            ctrl.ID = "ImageButton4"
            ctrl.ToolTip = "Clear"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Wraps the "ClearTxt" image button in its own narrow centred cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control505() As System.Web.UI.HtmlControls.HtmlTableCell
            Dim result As System.Web.UI.HtmlControls.HtmlTableCell
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell = New System.Web.UI.HtmlControls.HtmlTableCell("td")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
            Dim clearButton As System.Web.UI.WebControls.ImageButton
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            clearButton = __BuildControl__control506()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills the cells of the entry row directly through the row's cell collection. It makes 21
        ''' Add calls, one cell per builder. The order of the calls is the left-to-right column
        ''' order. The last five cells (unit/txtFmrp, calculated value, "OC", add, clear) are built
        ''' in this file, so reordering them shifts the matching columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control409(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
            Dim cell1 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control410()
            __ctrl.Add(cell1)
            ' Declaring cell10 to cell21 partway through the sequence has no effect. Only the
            ' order of the Add calls decides placement.
            Dim cell10, cell11, cell12, cell13, cell14, cell15, cell16, cell17, cell18, cell19 As System.Web.UI.HtmlControls.HtmlTableCell
            Dim cell2 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control411()
            __ctrl.Add(cell2)
            Dim cell20, cell21 As System.Web.UI.HtmlControls.HtmlTableCell
            Dim cell3 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control413()
            __ctrl.Add(cell3)
            Dim cell4 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control422()
            __ctrl.Add(cell4)
            Dim cell5 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control425()
            __ctrl.Add(cell5)
            Dim cell6 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control431()
            __ctrl.Add(cell6)
            Dim cell7 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control440()
            __ctrl.Add(cell7)
            Dim cell8 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control446()
            __ctrl.Add(cell8)
            Dim cell9 As System.Web.UI.HtmlControls.HtmlTableCell = __BuildControl__control449()
            __ctrl.Add(cell9)
            cell10 = __BuildControl__control452()
            __ctrl.Add(cell10)
            cell11 = __BuildControl__control455()
            __ctrl.Add(cell11)
            cell12 = __BuildControl__control458()
            __ctrl.Add(cell12)
            cell13 = __BuildControl__control461()
            __ctrl.Add(cell13)
            cell14 = __BuildControl__control464()
            __ctrl.Add(cell14)
            cell15 = __BuildControl__control467()
            __ctrl.Add(cell15)
            cell16 = __BuildControl__control483()
            __ctrl.Add(cell16)
            cell17 = __BuildControl__control486()
            __ctrl.Add(cell17)
            cell18 = __BuildControl__control496()
            __ctrl.Add(cell18)
            cell19 = __BuildControl__control500()
            __ctrl.Add(cell19)
            cell20 = __BuildControl__control502()
            __ctrl.Add(cell20)
            cell21 = __BuildControl__control505()
            __ctrl.Add(cell21)
        End Sub

        ''' <summary>
        ''' Builds the entry row with ID "lsterow" and a fixed light background. TemplateControl is
        ''' set to the page, and then the row's Cells collection is filled by the cell-sequence
        ''' builder rather than by parsed children.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control408() As System.Web.UI.HtmlControls.HtmlTableRow
            Dim result As System.Web.UI.HtmlControls.HtmlTableRow
            Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow = New System.Web.UI.HtmlControls.HtmlTableRow()
            ctrl.TemplateControl = Me
            ctrl.BgColor = "#f0efef"
            ctrl.ID = "lsterow"
            ' Passes the row's Cells collection, not the row itself. The cell-sequence method adds
            ' HtmlTableCell objects straight into it, which is how an HtmlTableRow holds its
            ' cells.
            __BuildControl__control409(ctrl.Cells)
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Serves as the footer template of the batches repeater: whitespace, then the "lsterow"
        ''' entry row, then literal markup. A Repeater creates its footer even when the bound data
        ''' has no rows, so this entry row appears with an empty batch list.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control407(ByVal __ctrl As System.Web.UI.Control)
            Dim row As System.Web.UI.HtmlControls.HtmlTableRow
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
            row = __BuildControl__control408()
            parser.AddParsedSubObject(row)
            ' The literal closes </tbody> and </table>. The matching opening tags have to come
            ' from markup rendered earlier in the repeater output. Changing either side alone
            ' leaves the table unbalanced.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </tbody> </table>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' Creates the batches repeater and stores it in the rptPOPUPGrnBatches field before
        ''' setting anything else, so page code can reach it through that field. The header and
        ''' footer templates are instantiated once per data binding. The item template is
        ''' instantiated once per data row, between them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlrptPOPUPGrnBatches() As System.Web.UI.WebControls.Repeater
            Dim result As System.Web.UI.WebControls.Repeater
            Dim ctrl As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
            rptPOPUPGrnBatches = ctrl
            ctrl.TemplateControl = Me
            ' Each template is wrapped as a CompiledTemplateBuilder around a page method. The
            ' repeater calls that method with a fresh container each time it instantiates the
            ' template, so controls built inside never share instances between rows.
            ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control311))
            ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control314))
            ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control407))
            ctrl.ID = "rptPOPUPGrnBatches"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the BTNselectBatches input and stores it in its field. Because its type is
        ''' "button", it does not submit the form by itself; any action has to come from attached
        ''' script or server handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlBTNselectBatches() As System.Web.UI.HtmlControls.HtmlInputButton
            Dim result As System.Web.UI.HtmlControls.HtmlInputButton
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputButton = New System.Web.UI.HtmlControls.HtmlInputButton()
            BTNselectBatches = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "BTNselectBatches"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: 10px; float: right; margin-right: 10px; width: 115px;")
            ' The access key "B" matches the "[Alt+B]" hint written into the caption. Changing one
            ' without the other makes the visible hint wrong.
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("accesskey", "B")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.Value = "Add Batch[Alt+B]"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Serves as the content template of the updPOPUP panel. In order, it lays out a two-row
        ''' table holding the item-information cell and the last-purchase cell. Then come three
        ''' hidden fields: hdnPOPUPMode, hdnslnoforOC and hidFrom. Then a 400px scrolling div with
        ''' the batches repeater, a stored literal block, and the BTNselectBatches button.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control310(ByVal __ctrl As System.Web.UI.Control)
            Dim itemInfoCell, lastPurchaseCell As System.Web.UI.HtmlControls.HtmlTableCell
            Dim popupModeHidden, slnoHidden, fromHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim batchesRepeater As System.Web.UI.WebControls.Repeater
            Dim selectBatchesButton As System.Web.UI.HtmlControls.HtmlInputButton
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            ' The literals here write raw table and row tags around the server-side cells. The
            ' server cells are plain children of the template, and the tr/table nesting exists
            ' only in the text.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <table style=""width: 98%; color: black; padding: 0.1em; margin: 0 auto;margin-top:3em;"">" & vbCrLf & "                                <tr>" & vbCrLf & "                                    "))
            itemInfoCell = __BuildControlTdItemInformation()
            parser.AddParsedSubObject(itemInfoCell)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    "))
            lastPurchaseCell = __BuildControlTdLastPurchaseDetails()
            parser.AddParsedSubObject(lastPurchaseCell)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </tr>" & vbCrLf & "                            </table>" & vbCrLf & vbCrLf & "                            "))
            popupModeHidden = __BuildControlhdnPOPUPMode()
            parser.AddParsedSubObject(popupModeHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
            slnoHidden = __BuildControlhdnslnoforOC()
            parser.AddParsedSubObject(slnoHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl("                            " & vbCrLf & "                            "))
            fromHidden = __BuildControlhidFrom()
            parser.AddParsedSubObject(fromHidden)
            ' Opens the div divBatchScroll with a fixed 400px height and vertical overflow set to
            ' auto. A long list of batch rows scrolls inside the popup instead of making it
            ' taller.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <div style=""height:400px !important;overflow-y: auto;"" id=""divBatchScroll"">" & vbCrLf & "                                "))
            batchesRepeater = __BuildControlrptPOPUPGrnBatches()
            parser.AddParsedSubObject(batchesRepeater)
            ' Inserts a block of static markup held in the page's resource data rather than as an
            ' inline string. Its offset and length arguments have to stay paired with that stored
            ' data.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(252746, 268, True))
            selectBatchesButton = __BuildControlBTNselectBatches()
            parser.AddParsedSubObject(selectBatchesButton)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                            </div>" & vbCrLf & "                        "))
        End Sub

        ''' <summary>
        ''' Creates the updPOPUP panel and stores it in its field. Its content comes from the popup
        ''' content template. Inside an UpdatePanel, an asynchronous postback from these controls
        ''' can refresh just this panel's markup instead of the whole page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlupdPOPUP() As System.Web.UI.UpdatePanel
            Dim result As System.Web.UI.UpdatePanel
            Dim ctrl As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
            updPOPUP = ctrl
            ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control310))
            ctrl.ID = "updPOPUP"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the outer divBatchInfo container and stores it in its field. It holds a stored
        ''' markup block, the close image button, the hidden original-amount field and the updPOPUP
        ''' panel, in that order. It is absolutely positioned and 98% wide, which is what lets it
        ''' overlay the page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControldivBatchInfo() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim result As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            divBatchInfo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divBatchInfo"
            ' With Visible set to False, the div and everything inside it render nothing to the
            ' browser until server code sets Visible to True. The children are still created on
            ' the server, so their fields can be used while the div is hidden.
            ctrl.Visible = False
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder")
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;overflow: auto;margin: 0 auto; border-width: 2px;position:absolute;")
            Dim closeButton As System.Web.UI.WebControls.ImageButton
            Dim orginalAmountHidden As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim popupPanel As System.Web.UI.UpdatePanel
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(253014, 518, True))
            closeButton = __BuildControlbtnBatchClose()
            parser.AddParsedSubObject(closeButton)
            ' This literal closes div tags that are opened inside the stored block before it. The
            ' close button therefore sits inside that markup, and the hidden field and the panel
            ' come after it.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    " & vbCrLf & "                        </div>" & vbCrLf & "                    "))
            orginalAmountHidden = __BuildControltxtOrginalAmount()
            parser.AddParsedSubObject(orginalAmountHidden)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    "))
            popupPanel = __BuildControlupdPOPUP()
            parser.AddParsedSubObject(popupPanel)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the ImgOtherChargesClose image button and stores it in its field. The skin is
        ''' applied first, then an empty Style attribute and a white close icon on a relative path.
        ''' No CommandName is set, so server code has to handle it through its own click event.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlImgOtherChargesClose() As System.Web.UI.WebControls.ImageButton
            Dim result As System.Web.UI.WebControls.ImageButton
            Dim ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
            ImgOtherChargesClose = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "")
            ctrl.ID = "ImgOtherChargesClose"
            ctrl.ImageUrl = "../Img/whiteclose.png"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the hidden field hdnOtherChargesForItemMode and stores it in its field, starting
        ''' empty. Both server and client code can read or set it, since it posts back with the
        ''' form.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlhdnOtherChargesForItemMode() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            hdnOtherChargesForItemMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnOtherChargesForItemMode"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' A template body made only of one stored static markup block, with no server controls.
        ''' Everything it renders is fixed text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control508(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(253532, 1292, True))
        End Sub

        ''' <summary>
        ''' Starts an item-template row as a data-bound literal with two static parts and one bound
        ''' slot. It renders static part 0 (the tr tag with id "lstrow" and the opening td), then
        ''' the bound value, then static part 1. For example, if Slno is 3, the output is the
        ''' opening tags, then "3", then the line break.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control510() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                            <td style=""width: 2%;"">" & vbCrLf & "                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control510
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills the literal's single bound slot when the item binds. Me.Eval reads "Slno" from the
        ''' repeater's current data item. Convert.ToString turns Nothing into an empty string and
        ''' formats numbers with the current culture. Eval fails if the data item has no "Slno"
        ''' member, or if it runs outside data binding.
        ''' </summary>
        Public Sub __DataBind__control510(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hidSlno and attaches its data-binding handler. The value
        ''' is assigned only when the repeater item binds, so the field stays empty on an item that
        ''' is never data-bound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control511() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control511
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies the row's Slno into hidSlno's value, the same way the visible literal gets it.
        ''' After a postback, the hidden field carries the same number the row showed.
        ''' </summary>
        Public Sub __DataBinding__control511(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.Value = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the second data-bound literal of the item row. It closes the first cell, opens a
        ''' 75% wide cell, and leaves one slot for the bound text between its two static parts.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control512() As System.Web.UI.DataBoundLiteralControl
            Dim result As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""width: 75%;"">" & vbCrLf & "                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control512
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Writes the row's ChargesName into the literal's slot, using the same Eval and
        ''' Convert.ToString path as Slno. A missing value renders as an empty cell, and a data item
        ''' without a "ChargesName" member makes Eval fail.
        ''' </summary>
        Public Sub __DataBind__control512(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As System.Web.UI.WebControls.RepeaterItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("ChargesName"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the per-row hidden field hidChargesName. Its value comes from the data-binding
        ''' handler attached here when the repeater item binds, alongside the visible ChargesName
        ''' text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control513() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChargesName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control513
            result = ctrl
            Return result
        End Function
    End Class
End Namespace
