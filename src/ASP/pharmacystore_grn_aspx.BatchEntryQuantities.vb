Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Builds the batch-number text box, the first child of the batch cell assembled in
        ''' __BuildControl__control413. Each call creates a new HtmlInputText, so every Repeater row
        ''' gets its own instance. The DebuggerNonUserCode attribute makes the debugger step over
        ''' this method.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control414() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            ' Attributes set through IAttributeAccessor go into the control's Attributes
            ' collection and are rendered as HTML attributes, so the onblur and onfocus strings
            ' run as browser script and the server does not interpret them.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "AssignThis(this);")
            ' this.select() highlights the whole value when the box gains focus, so typing
            ' replaces the existing batch number instead of appending to it.
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            ' The ID only has to be unique within its naming container. The binding handlers below
            ' require a RepeaterItem as the container, and RepeaterItem is a naming container, so
            ' each row renders its own prefixed client ID and name for txtFbatchNo.
            ctrl.ID = "txtFbatchNo"
            ' Mandatory is only a CSS class name here. Nothing in this method rejects an empty
            ' value.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 85%")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ' MaxLength renders as the maxlength attribute, so the browser stops typing after 15
            ' characters. Nothing in this method limits the length of the value the server
            ' receives.
            ctrl.MaxLength = 15
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds hidFbatchNo, a hidden field that is neither preset nor data-bound. It renders
        ''' without a stored value unless something else in the page sets Value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control415() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFbatchNo"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds hidFItcSlno and attaches __DataBinding__control416, so the field receives the
        ''' row's ItcSlno only when DataBind runs on it or on an ancestor such as the Repeater item.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control416() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFItcSlno"
            ' The handler is attached before the control is added to its cell, so it is in place
            ' by the time the Repeater binds the item.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control416
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Runs while one Repeater row is being bound. Me.Eval resolves ItcSlno against the page's
        ''' current data item, which is the row on the data-binding context. Outside a data-binding
        ''' pass, Page.Eval has no current item and throws.
        ''' </summary>
        Public Sub __DataBinding__control416(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast throws InvalidCastException if the binding container is not a RepeaterItem,
            ' so this field has to stay inside a Repeater item template.
            container = CType(target.BindingContainer, RepeaterItem)
            ' Convert.ToString returns an empty string for Nothing or DBNull, so a row without
            ' ItcSlno yields an empty hidden value instead of an error. Formatting uses the
            ' current culture, which matters for decimals or dates.
            target.Value = Convert.ToString(Me.Eval("ItcSlno"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidFItcFlag, bound to the row's ItcFlag field through __DataBinding__control417.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control417() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFItcFlag"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control417
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Follows the same pattern as __DataBinding__control416 for ItcFlag: the container must be
        ''' a RepeaterItem, and a missing or DBNull value becomes an empty string.
        ''' </summary>
        Public Sub __DataBinding__control417(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("ItcFlag"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidFPdcType, bound to the row's PdcType through __DataBinding__control418.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control418() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFPdcType"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control418
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies the row's PdcType into the hidden field. Like the other binding handlers, it
        ''' relies on the page's current data item and so works only during the row's DataBind.
        ''' </summary>
        Public Sub __DataBinding__control418(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("PdcType"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Unlike the bound fields before it, hidFBatchRequired is neither preset nor bound, so
        ''' this file carries no row value into it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control419() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFBatchRequired"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds hidFBSaved. The bound column is named IsBSaved, which differs from the control's
        ''' ID, so a renamed data column has to be changed in __DataBinding__control420.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control420() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFBSaved"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control420
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies IsBSaved from the row. If the column is Boolean, Convert.ToString gives True or
        ''' False regardless of culture, and DBNull gives an empty string, so script reading this
        ''' field can see three different values.
        ''' </summary>
        Public Sub __DataBinding__control420(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("IsBSaved"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds hidFQtyEdit, bound to the row's QtyEdit through __DataBinding__control421.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control421() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFQtyEdit"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control421
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Uses the same binding pattern: it reads QtyEdit from the row being bound and writes it
        ''' as text, which is empty when the field is Nothing or DBNull.
        ''' </summary>
        Public Sub __DataBinding__control421(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("QtyEdit"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Assembles the batch cell, a td 7% wide holding the visible batch box followed by seven
        ''' hidden fields. Children added through IParserAccessor render in the order they are added
        ''' and take the same positions in the cell's Controls collection, with whitespace literals
        ''' between them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control413() As HtmlTableCell
            Dim result As HtmlTableCell
            ' Passing "td" to HtmlTableCell makes it render as a data cell rather than a header
            ' cell.
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 7%;")
            Dim batchNoInput As HtmlInputText
            ' Each builder returns a fresh instance, so every call to this method produces an
            ' independent set of controls for its own row.
            Dim batchNoHidden, itcSlnoHidden, itcFlagHidden, pdcTypeHidden, batchRequiredHidden, bSavedHidden, qtyEditHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            ' These literals carry only line breaks and indentation. Removing them changes only
            ' the whitespace in the rendered HTML, although whitespace between inline inputs can
            ' show as a small gap.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            batchNoInput = Me.__BuildControl__control414()
            parser.AddParsedSubObject(batchNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            batchNoHidden = Me.__BuildControl__control415()
            parser.AddParsedSubObject(batchNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            itcSlnoHidden = Me.__BuildControl__control416()
            parser.AddParsedSubObject(itcSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            itcFlagHidden = Me.__BuildControl__control417()
            parser.AddParsedSubObject(itcFlagHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            pdcTypeHidden = Me.__BuildControl__control418()
            parser.AddParsedSubObject(pdcTypeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            batchRequiredHidden = Me.__BuildControl__control419()
            parser.AddParsedSubObject(batchRequiredHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            bSavedHidden = Me.__BuildControl__control420()
            parser.AddParsedSubObject(bSavedHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            qtyEditHidden = Me.__BuildControl__control421()
            parser.AddParsedSubObject(qtyEditHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the expiry date box. MaxLength 10 fits the dd/MM/yyyy placeholder exactly: two
        ''' day digits, a slash, two month digits, a slash and four year digits make 2+1+2+1+4 = 10
        ''' characters.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control423() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFexpDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            ' A mouse click into the box fires both onfocus and onclick, so the text is selected
            ' and NewCal(this) runs. Tabbing into the box fires only onfocus.
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "NewCal(this);")
            ' The placeholder is only a hint shown while the box is empty. It does not enforce the
            ' date format.
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 87%")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFexpDate starts with an explicitly empty value and is not bound, so no stored expiry
        ''' date reaches it from this file.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control424() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFexpDate"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The expiry cell is 7% wide like the batch cell. It holds the date box, a line break and
        ''' the hidden date field, in that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control422() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 7%;")
            Dim expDateInput As HtmlInputText
            Dim expDateHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            expDateInput = Me.__BuildControl__control423()
            parser.AddParsedSubObject(expDateInput)
            ' Unlike the other literals, this one contains markup, a <br /> tag, so removing it
            ' changes the cell's rendered HTML and not just its whitespace.
            parser.AddParsedSubObject(New LiteralControl("<br />" & vbCrLf & "                                                " & vbCrLf & "                                                "))
            expDateHidden = Me.__BuildControl__control424()
            parser.AddParsedSubObject(expDateHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' First of the three quantity-unit items. The values are B, P and N, with the texts Box,
        ''' Pack and No, and the browser posts the value rather than the text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control427() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "B"
            item.Text = "Box"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control428() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "P"
            item.Text = "Pack"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control429() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            ' Because this item is marked Selected, No is the initial choice of the quantity-unit
            ' list. It matches the N preset in hidFqtyUnit.
            item.Selected = True
            item.Value = "N"
            item.Text = "No"
            result = item
            Return result
        End Function

        ''' <summary>
        ''' Builds the quantity-unit drop-down. Items are added in the order B, P, N, so they sit at
        ''' indexes 0, 1 and 2, and any code that selects by index depends on this order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control426() As HtmlSelect
            Dim result As HtmlSelect
            Dim ctrl As HtmlSelect = New HtmlSelect()
            ' Name is set before ID, and the rendered name attribute comes from the control's
            ' unique ID inside the Repeater row, so each row posts its own value.
            ctrl.Name = "DRPFqtyUnit"
            ctrl.ID = "DRPFqtyUnit"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-align: right;")
            Dim boxItem As ListItem = Me.__BuildControl__control427()
            Dim packItem, noItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(boxItem)
            packItem = Me.__BuildControl__control428()
            parser.AddParsedSubObject(packItem)
            noItem = Me.__BuildControl__control429()
            parser.AddParsedSubObject(noItem)
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFqtyUnit starts at N, the same value as the list's default item, so the hidden copy
        ''' and the visible choice agree before the user changes anything.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control430() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFqtyUnit"
            ctrl.Value = "N"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The quantity-unit cell is 5% wide and right-aligned. It holds the drop-down followed by
        ''' its hidden companion.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control425() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim qtyUnitSelect As HtmlSelect
            Dim qtyUnitHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            qtyUnitSelect = Me.__BuildControl__control426()
            parser.AddParsedSubObject(qtyUnitSelect)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            qtyUnitHidden = Me.__BuildControl__control430()
            parser.AddParsedSubObject(qtyUnitHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the received-quantity box. A keypress handler that returns false cancels that key
        ''' in the browser, so NumbersOnly decides which typed characters are accepted. Pasted text
        ''' raises no keypress and is not filtered here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control432() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            ' callTaxProcess runs only when this box loses focus, unlike txtFrate, which also
            ' calls it on every input event.
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this); ")
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFqty"
            ' The class is an empty string, so unlike the batch, expiry and rate boxes this box is
            ' not marked Mandatory. It also has no MaxLength.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFqty starts explicitly empty and is not bound.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control433() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFqty"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFTempPOQty starts empty and is not bound. Its ID uses upper-case PO, while the next
        ''' three IDs use Po.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control434() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFTempPOQty"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control435() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ' This ID and the three after it begin with a capital H. getElementById in the browser
            ' is case-sensitive, so script must use these exact spellings.
            ctrl.ID = "HidFTempPoQtyUnit"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' HidFTempPoFreeQty starts as a single space rather than an empty string, unlike its
        ''' neighbours. A check that treats only "" as empty sees this field as filled until
        ''' something overwrites it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control436() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidFTempPoFreeQty"
            ctrl.Value = " "
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control437() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidFTempPoFreeQtyUnit"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' HidFActualQty starts empty and is not bound. This file does not set it afterwards.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control438() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidFActualQty"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control439() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "HidFActualFreeQty"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The quantity cell holds the visible quantity box followed by seven hidden fields in a
        ''' fixed order: hidFqty, the four TempPo fields, then the two Actual fields. All start
        ''' empty except HidFTempPoFreeQty, and none is bound, so their values come from outside
        ''' this file.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control431() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim qtyInput As HtmlInputText
            Dim qtyHidden, tempPoQtyHidden, tempPoQtyUnitHidden, tempPoFreeQtyHidden, tempPoFreeQtyUnitHidden, actualQtyHidden, actualFreeQtyHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            qtyInput = Me.__BuildControl__control432()
            parser.AddParsedSubObject(qtyInput)
            ' This literal holds two line breaks, which only add whitespace to the rendered HTML.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                " & vbCrLf & "                                                "))
            qtyHidden = Me.__BuildControl__control433()
            parser.AddParsedSubObject(qtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            tempPoQtyHidden = Me.__BuildControl__control434()
            parser.AddParsedSubObject(tempPoQtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            tempPoQtyUnitHidden = Me.__BuildControl__control435()
            parser.AddParsedSubObject(tempPoQtyUnitHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            tempPoFreeQtyHidden = Me.__BuildControl__control436()
            parser.AddParsedSubObject(tempPoFreeQtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            tempPoFreeQtyUnitHidden = Me.__BuildControl__control437()
            parser.AddParsedSubObject(tempPoFreeQtyUnitHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            actualQtyHidden = Me.__BuildControl__control438()
            parser.AddParsedSubObject(actualQtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            actualFreeQtyHidden = Me.__BuildControl__control439()
            parser.AddParsedSubObject(actualFreeQtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' These are the same three unit items as in the quantity-unit list, built as separate
        ''' instances so that changing one list's items leaves the other list alone.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control442() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "B"
            item.Text = "Box"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control443() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "P"
            item.Text = "Pack"
            result = item
            Return result
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control444() As ListItem
            Dim result As ListItem
            Dim item As ListItem = New ListItem()
            ' Marking No as Selected makes it the initial choice of the free-quantity unit list,
            ' matching the N preset in hidFfreeQtyUnit.
            item.Selected = True
            item.Value = "N"
            item.Text = "No"
            result = item
            Return result
        End Function

        ''' <summary>
        ''' Builds the free-quantity unit drop-down with the same B, P, N order and default N as
        ''' DRPFqtyUnit. No shared code keeps the two lists in step, so a change to the units has to
        ''' be made in both places.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control441() As HtmlSelect
            Dim result As HtmlSelect
            Dim ctrl As HtmlSelect = New HtmlSelect()
            ctrl.Name = "DRPFfreeQtyUnit"
            ctrl.ID = "DRPFfreeQtyUnit"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; text-align: right;")
            Dim boxItem As ListItem = Me.__BuildControl__control442()
            Dim packItem, noItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(boxItem)
            packItem = Me.__BuildControl__control443()
            parser.AddParsedSubObject(packItem)
            noItem = Me.__BuildControl__control444()
            parser.AddParsedSubObject(noItem)
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFfreeQtyUnit starts at N, matching the selected No item of DRPFfreeQtyUnit.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control445() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFfreeQtyUnit"
            ctrl.Value = "N"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The free-quantity unit cell mirrors the quantity-unit cell: 5% wide, right-aligned, with
        ''' the list first and the hidden field after it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control440() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim freeQtyUnitSelect As HtmlSelect
            Dim freeQtyUnitHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            freeQtyUnitSelect = Me.__BuildControl__control441()
            parser.AddParsedSubObject(freeQtyUnitSelect)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            freeQtyUnitHidden = Me.__BuildControl__control445()
            parser.AddParsedSubObject(freeQtyUnitHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the free-quantity box with the same handlers as txtFqty. NumbersOnly filters
        ''' typed keys, and callTaxProcess runs when the box loses focus.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control447() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFfreeQty"
            ' Like txtFqty, this box has an empty class and no MaxLength, so the free quantity is
            ' not marked Mandatory.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' hidFfreeQty starts explicitly empty and is not bound.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control448() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFfreeQty"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The free-quantity cell holds only the visible box and one hidden field, unlike the
        ''' quantity cell with its seven.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control446() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 5%; text-align: right;")
            Dim freeQtyInput As HtmlInputText
            Dim freeQtyHidden As HtmlInputHidden
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            freeQtyInput = Me.__BuildControl__control447()
            parser.AddParsedSubObject(freeQtyInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            freeQtyHidden = Me.__BuildControl__control448()
            parser.AddParsedSubObject(freeQtyHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the rate box. It is the only box here that calls callTaxProcess on input as well
        ''' as on blur, so the script runs on every change, including pastes that NumbersOnly never
        ''' sees, and once more when focus leaves.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control450() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("onblur", "callTaxProcess(this);")
            CType(ctrl, IAttributeAccessor).SetAttribute("oninput", "callTaxProcess(this);")
            CType(ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFrate"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ' The rate box is marked Mandatory like the batch and expiry boxes, and it shares the
            ' 75% width and right alignment of the quantity boxes.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

    End Class
End Namespace
