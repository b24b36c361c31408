Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Builds, as server controls, a run of table cells whose IDs mark an amount box, two
        ''' discount boxes, two tax-rate boxes, a tax-amount box with many hidden companions, and an
        ''' MRP box, plus three standalone list items with values B, P and N. Each cell builder
        ''' creates an HtmlTableCell, calls the matching input and hidden-field builders, and
        ''' appends their results with whitespace literals through IParserAccessor, so child order
        ''' in each td is exactly the order of those calls. Input builders write their HTML
        ''' attributes through IAttributeAccessor as literal strings, so the onblur, onfocus and
        ''' onkeypress values name client-side script functions the page must supply. Every builder
        ''' returns a fresh control, and no state is shared between them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control451() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            ' Writing type through IAttributeAccessor stores the attribute as a plain string; the
            ' value starts empty, so hidFrate carries nothing until script or server code assigns
            ' it.
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFrate"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' Composes a 7%-wide, right-aligned cell from the input returned by
        ''' __BuildControl__control450 followed by the hidFrate hidden field from
        ''' __BuildControl__control451.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control449() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            ' Casting to IParserAccessor reaches AddParsedSubObject, which appends each object to
            ' the cell's Controls collection in call order; reordering these calls moves the input
            ' and hidden field within the rendered td.
            Dim parser As IParserAccessor = cell
            ' The literals hold the markup's line break and indentation as separate child
            ' controls, so the rendered HTML keeps that whitespace around the input and the hidden
            ' field.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control450()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control451()
            parser.AddParsedSubObject(hidden)
            ' The closing literal has less indentation than the two before it, reproducing the
            ' whitespace that ends the cell's content.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFamount: blur calls calcAmount with the box itself, focus selects the current
        ''' text so typing replaces it, and keypress returns the result of NumbersOnly(event), so a
        ''' false result from that function cancels the keystroke.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control453() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("onblur", "calcAmount(this);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFamount"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ' Mandatory is only a CSS class string here; nothing in this builder checks that a
            ' value is entered.
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            ' Turning autocomplete off stops the browser from offering earlier entries in this
            ' box.
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        ''' <summary>
        ''' This ID uses the hdn prefix rather than the hid prefix of the other hidden fields, so
        ''' any lookup by ID must use hdnAmount exactly.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control454() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnAmount"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' Same layout as __BuildControl__control449: a 7%-wide, right-aligned cell holding
        ''' txtFamount and then hdnAmount, with whitespace literals between and after them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control452() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control453()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control454()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFdisPer. It shares the calculateDiscount blur handler with txtFdisAmt, and the
        ''' element passed as this is the only thing that tells the two calls apart.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control456() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(input, IAttributeAccessor).SetAttribute("onblur", "calculateDiscount(this);")
            input.ID = "txtFdisPer"
            ' An empty class attribute is written explicitly, so unlike the Mandatory boxes
            ' neither discount box carries that class; this box also has no MaxLength.
            CType(input, IAttributeAccessor).SetAttribute("class", "")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control457() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFdisPer"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' The discount-percentage cell is 5% wide, narrower than the 7% cells around it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control455() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control456()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control457()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFdisAmt, the companion of txtFdisPer, with the same numeric keypress filter
        ''' and the same calculateDiscount blur handler.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control459() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(input, IAttributeAccessor).SetAttribute("onblur", "calculateDiscount(this);")
            input.ID = "txtFdisAmt"
            CType(input, IAttributeAccessor).SetAttribute("class", "")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            ' MaxLength limits how many characters can be typed, so a value such as 1234567.89
            ' uses all ten; the percentage box has no such limit.
            input.MaxLength = 10
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control460() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFdisAmt"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' Wraps txtFdisAmt and hidFdisAmt in a 7%-wide, right-aligned cell, following the same
        ''' input-then-hidden order as the other two-control cells.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control458() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control459()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control460()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFCGSTrate as a disabled box that still carries blur, focus and keypress
        ''' handlers; those handlers can only fire once client script removes the disabled state.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control462() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            ' Disabled renders the disabled attribute: the user cannot focus or edit the box, and
            ' browsers leave disabled fields out of the posted form data, so server code cannot
            ' rely on this box's posted value while it stays disabled.
            input.Disabled = True
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFCGSTrate"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        ''' <summary>
        ''' hidFCGSTrate starts empty; it sits next to the disabled rate box in the same cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control463() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFCGSTrate"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' The cgstigst class on this cell, and the sgst class on the next rate cell, are the only
        ''' classes set on cells in this set, giving styles or scripts a hook for each rate column;
        ''' both cells are 4% wide.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control461() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "cgstigst")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 4%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control462()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control463()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFSGSTrate with the same attributes as txtFCGSTrate, including Disabled, so the
        ''' same form-post rule applies to it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control465() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            input.Disabled = True
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFSGSTrate"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        ''' <summary>
        ''' hidFSGSTrate starts empty, like the other hidden field paired with a visible rate box.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control466() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFSGSTrate"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' Unlike the other cells here, this one gets a server ID, tfSGSTRate, so it renders an id
        ''' attribute and can be located with FindControl; the cells without an ID cannot be looked
        ''' up that way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control464() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.ID = "tfSGSTRate"
            CType(cell, IAttributeAccessor).SetAttribute("class", "sgst")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 4%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control465()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control466()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtFtaxAmt with the same numeric keypress filter and the callTaxProcess blur
        ''' handler, but marks it readonly instead of disabled.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control468() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFtaxAmt"
            ' Readonly, unlike disabled on the rate boxes, still lets the box take focus, fire its
            ' blur handler and send its value with the form; it only blocks typing.
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(input, IAttributeAccessor).SetAttribute("class", "")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        ''' <summary>
        ''' hidFtaxAmt and the next field, hidFtaxType, both start with an empty value and are the
        ''' first two hidden fields placed after txtFtaxAmt.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control469() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFtaxAmt"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control470() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFtaxType"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' From hidFPurTaxPer through hidFCessPer the builders leave Value unassigned, whereas the
        ''' earlier hidden-field builders set it to an empty string.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control471() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFPurTaxPer"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control472() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFSaleTaxPer"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control473() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFMrpTaxPer"
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' hidFCGSTratio and hidFSGSTratio, and after them hidFCGSTper and hidFSGSTper, are added
        ''' to the cell in CGST-then-SGST order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control474() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFCGSTratio"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control475() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFSGSTratio"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control476() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFCGSTper"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control477() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFSGSTper"
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' hidFAlias is built the same way as its neighbours, with only an ID and the hidden type
        ''' set.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control478() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFAlias"
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' hidFFreeQtyTaxRequired is created with no value, so it carries nothing until script or
        ''' server code sets it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control479() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFFreeQtyTaxRequired"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control480() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFAmtSaleTax"
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' hidFBatchCess and the following hidFCessPer are the last two of the fourteen hidden
        ''' fields placed in the tax-amount cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control481() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFBatchCess"
            result = hidden
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control482() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidFCessPer"
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' Packs the read-only txtFtaxAmt box and fourteen hidden fields into one 7%-wide cell, so
        ''' this column shows a single visible box while the other values sit hidden inside the same
        ''' td.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control467() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim taxAmtInput As HtmlInputText
            ' The order of these declarations differs from the order below; only the assignment
            ' and AddParsedSubObject sequence decides render order: hidFtaxAmt, hidFtaxType,
            ' hidFPurTaxPer, hidFSaleTaxPer, hidFMrpTaxPer, the two ratio fields, the two per
            ' fields, hidFAlias, hidFFreeQtyTaxRequired, hidFAmtSaleTax, hidFBatchCess,
            ' hidFCessPer.
            Dim sgstPerHidden, aliasHidden, freeQtyTaxHidden, amtSaleTaxHidden, batchCessHidden, cessPerHidden, taxAmtHidden, taxTypeHidden, purTaxPerHidden, saleTaxPerHidden, mrpTaxPerHidden, cgstRatioHidden, sgstRatioHidden, cgstPerHidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            ' Each control is preceded by the same indentation literal, so the rendered td lists
            ' every field on its own line in the same order as the calls.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            taxAmtInput = __BuildControl__control468()
            parser.AddParsedSubObject(taxAmtInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            taxAmtHidden = __BuildControl__control469()
            parser.AddParsedSubObject(taxAmtHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            taxTypeHidden = __BuildControl__control470()
            parser.AddParsedSubObject(taxTypeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            purTaxPerHidden = __BuildControl__control471()
            parser.AddParsedSubObject(purTaxPerHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            saleTaxPerHidden = __BuildControl__control472()
            parser.AddParsedSubObject(saleTaxPerHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            mrpTaxPerHidden = __BuildControl__control473()
            parser.AddParsedSubObject(mrpTaxPerHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            cgstRatioHidden = __BuildControl__control474()
            parser.AddParsedSubObject(cgstRatioHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            sgstRatioHidden = __BuildControl__control475()
            parser.AddParsedSubObject(sgstRatioHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            cgstPerHidden = __BuildControl__control476()
            parser.AddParsedSubObject(cgstPerHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            sgstPerHidden = __BuildControl__control477()
            parser.AddParsedSubObject(sgstPerHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            aliasHidden = __BuildControl__control478()
            parser.AddParsedSubObject(aliasHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            freeQtyTaxHidden = __BuildControl__control479()
            parser.AddParsedSubObject(freeQtyTaxHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            amtSaleTaxHidden = __BuildControl__control480()
            parser.AddParsedSubObject(amtSaleTaxHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            batchCessHidden = __BuildControl__control481()
            parser.AddParsedSubObject(batchCessHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            cessPerHidden = __BuildControl__control482()
            parser.AddParsedSubObject(cessPerHidden)
            ' Only the final literal has the shorter indentation, matching the other cells'
            ' closing whitespace.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Builds txtForgMRP with the Mandatory class and the callTaxProcess blur handler; unlike
        ''' the two rate boxes it is not disabled, so it can be edited and is posted with the form.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control484() As HtmlInputText
            Dim result As HtmlInputText
            Dim input As New HtmlInputText()
            CType(input, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtForgMRP"
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = input
            Return result
        End Function

        ''' <summary>
        ''' hidForgMRP starts empty and follows txtForgMRP in the next cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control485() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidForgMRP"
            hidden.Value = ""
            result = hidden
            Return result
        End Function

        ''' <summary>
        ''' A 7%-wide, right-aligned cell holding txtForgMRP and then hidForgMRP, built the same way
        ''' as the other input-plus-hidden cells.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control483() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 7%; text-align: right;")
            Dim input As HtmlInputText
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            input = __BuildControl__control484()
            parser.AddParsedSubObject(input)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden = __BuildControl__control485()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Each list item is built on its own. Value is the code a postback reports for the
        ''' selection and Text is the label the user sees, so server code compares against B, P or
        ''' N, not against the labels.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control488() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "B"
            item.Text = "Box"
            result = item
            Return result
        End Function

        ''' <summary>
        ''' The Pack item uses the code P and is not marked selected.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control489() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Value = "P"
            item.Text = "Pack"
            result = item
            Return result
        End Function

        ''' <summary>
        ''' Selected marks No as the initial choice when these items fill a list. If a second item
        ''' were also marked, a DropDownList would throw when it renders, because it allows only one
        ''' selected item.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control490() As ListItem
            Dim result As ListItem
            Dim item As New ListItem()
            item.Selected = True
            item.Value = "N"
            item.Text = "No"
            result = item
            Return result
        End Function
    End Class
End Namespace
