' Builds the table cells for one repeater row that lists a document and an item: a document-number
' cell, a document-date cell, an item cell, and the start of an item-alias cell. Each builder
' creates one control, sets its fixed attributes and ID, attaches a DataBinding handler and
' returns it. The cell builders call the child builders and append the results in render order.
' When the row is data-bound, each handler reads one field of the current data item through Eval
' and formats it with the current culture. The result is written as visible text, as a hidden
' input's value, or as the cell's data-slno attribute. Every handler casts its binding container
' to RepeaterItem, so these controls only work inside a Repeater template.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Creates the literal that shows DocShowNo in the document-number cell. It takes no data at
    ''' build time; the attached handler supplies the text when DataBind reaches it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' Two static strings and one bound slot render as static 0, bound 0, static 1. The bound
        ' value therefore sits between two newline-plus-indent runs in the HTML.
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control31
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Runs while the enclosing repeater row is being data-bound. Page.Eval resolves "DocShowNo"
    ''' against the data item currently being bound. Convert.ToString turns Nothing or DBNull into
    ''' an empty string, so a missing number renders as blank text rather than failing.
    ''' </summary>
    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' CType throws InvalidCastException if the binding container is anything other than a
        ' RepeaterItem. A Nothing container casts to Nothing without error.
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("DocShowNo"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the hidden input that carries DocNo, which this cell does not display. The
    ''' RepeaterItem is a naming container, so the ID only has to be unique within one row; each row
    ''' renders its own hidDocNo with a row-qualified client ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidDocNo"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control32
        result = hidden
        Return result
    End Function

    ''' <summary>
    ''' Fills the input with the current row's DocNo. For an integer such as 1024 the text is "1024"
    ''' in every culture, because integer formatting with a provider adds no group separators.
    ''' </summary>
    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("DocNo"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds a second hidden input bound to the same DocShowNo field that the visible literal
    ''' shows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidDocShowNo"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control33
        result = hidden
        Return result
    End Function

    ''' <summary>
    ''' Reads the same field as the visible number, so the hidden value and the displayed text match
    ''' for a row as long as both read "DocShowNo".
    ''' </summary>
    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("DocShowNo"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Assembles the document-number cell. The children go in this order: the DocShowNo literal,
    ''' hidDocNo, a whitespace literal, hidDocShowNo, and closing whitespace. Reordering the calls
    ''' changes the emitted HTML order but not the bound values.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "highlightTR")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 8%; cursor: pointer;")
        Dim literal As DataBoundLiteralControl = __BuildControl__control31()
        Dim hidDocNo, hidDocShowNo As HtmlInputHidden
        ' Adding through IParserAccessor puts each child into the cell's Controls collection, so
        ' binding the cell also binds these children.
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        hidDocNo = __BuildControl__control32()
        parser.AddParsedSubObject(hidDocNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidDocShowNo = __BuildControl__control33()
        parser.AddParsedSubObject(hidDocShowNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ' Control.DataBind raises the cell's own DataBinding before it binds the children. This
        ' handler therefore runs before the literal and hidden inputs receive their values.
        AddHandler cell.DataBinding, AddressOf __DataBinding__control30
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Puts the row's Slno on the td as data-slno. The three cells built here all set this
    ''' attribute from the same field, so the row's Slno can be read from any of them in the
    ''' rendered HTML.
    ''' </summary>
    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = CType(sender, HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, IAttributeAccessor).SetAttribute("data-slno", Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the literal that shows DocDt in the document-date cell, with the same
    ''' two-static-one-bound layout as the document-number literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control35
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Fills the visible date text from DocDt during row binding.
    ''' </summary>
    Public Sub __DataBind__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The value is formatted with the current culture. If the field holds a DateTime, the text
        ' uses that culture's general pattern, including the time part. The same value therefore
        ' reads differently under cultures with a different day and month order.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("DocDt"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the hidden input that keeps the document date next to its visible text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidDocDt"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control36
        result = hidden
        Return result
    End Function

    ''' <summary>
    ''' Fills the hidden date during row binding from the same field as the visible date.
    ''' </summary>
    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Stores the same culture-dependent text as the visible date, not an invariant form, so
        ' any code that parses it back has to use the same culture.
        target.Value = Convert.ToString(Me.Eval("DocDt"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Assembles the document-date cell: the date literal, hidDocDt, then trailing whitespace. It
    ''' uses the same class, width and cursor as the document-number cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "highlightTR")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 8%; cursor: pointer;")
        Dim literal As DataBoundLiteralControl = __BuildControl__control35()
        Dim hidDocDt As HtmlInputHidden
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        hidDocDt = __BuildControl__control36()
        parser.AddParsedSubObject(hidDocDt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        AddHandler cell.DataBinding, AddressOf __DataBinding__control34
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Sets data-slno on the date cell from the same Slno field as the other two cells.
    ''' </summary>
    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = CType(sender, HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, IAttributeAccessor).SetAttribute("data-slno", Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the literal that shows ItemName as the visible text of the item cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control38
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Fills the visible item name during row binding.
    ''' </summary>
    Public Sub __DataBind__control38(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' A null or DBNull ItemName becomes an empty string, so the cell shows only its
        ' surrounding whitespace.
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("ItemName"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds a hidden input holding ItemName, the same field the item cell displays.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItemName"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control39
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("ItemName"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds a hidden input holding ItemAlias. The alias cell later shows the same field as
    ''' visible text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItemAlias"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control40
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("ItemAlias"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for Prate.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidPrate"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control41
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The text depends on the culture. A Decimal 12.50 becomes "12.50" under a culture with a
        ' period decimal separator and "12,50" under one that uses a comma.
        target.Value = Convert.ToString(Me.Eval("Prate"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for MRP; the culture rule for decimals applies here too.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidMRP"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control42
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MRP"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for OrgMRP, a separate field from MRP, so the two hidden values can
    ''' differ for one row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidOrgMRP"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control43
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("OrgMRP"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for BatchRequired.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidBatchRequired"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control44
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' If the field is a Boolean, the value becomes "True" or "False", because Boolean
        ' formatting ignores the culture.
        target.Value = Convert.ToString(Me.Eval("BatchRequired"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for MarginRequired; a Boolean field is formatted the same way as
    ''' BatchRequired.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control45() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidMarginRequired"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control45
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MarginRequired"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for ItemMarginPer.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItemMarginPer"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control46
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("ItemMarginPer"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for RangeMarginPer, bound to its own field separate from
    ''' ItemMarginPer.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control47() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidRangeMarginPer"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control47
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("RangeMarginPer"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for PurRateFor.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control48() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidPurRateFor"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control48
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PurRateFor"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for MrpRateFor.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control49() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidMrpRateFor"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control49
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("MrpRateFor"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for StripQty.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidStripQty"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control50
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("StripQty"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the hidden input for PackQty, the last child of the item cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidPackQty"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control51
        result = hidden
        Return result
    End Function

    Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PackQty"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Assembles the item cell: the visible ItemName literal, followed by thirteen hidden inputs
    ''' that carry the item's name, alias, rates, flags, margins and quantities. The rendered order
    ''' follows the AddParsedSubObject calls, not the order of the variable declarations.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As HtmlTableCell
        Dim result As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("class", "highlightTR")
        ' Unlike the two narrower cells, this cell allows wrapping and breaks long words, so a
        ' long item name stays within its 27% width.
        CType(cell, IAttributeAccessor).SetAttribute("style", "white-space: normal; word-break: break-all; cursor: pointer;width: 27%;")
        Dim literal As DataBoundLiteralControl = __BuildControl__control38()
        Dim hidRangeMarginPer, hidPurRateFor, hidMrpRateFor, hidStripQty, hidPackQty, hidItemName, hidItemAlias, hidPrate, hidMRP, hidOrgMRP, hidBatchRequired, hidMarginRequired, hidItemMarginPer As HtmlInputHidden
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(literal)
        hidItemName = __BuildControl__control39()
        parser.AddParsedSubObject(hidItemName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidItemAlias = __BuildControl__control40()
        parser.AddParsedSubObject(hidItemAlias)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidPrate = __BuildControl__control41()
        parser.AddParsedSubObject(hidPrate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidMRP = __BuildControl__control42()
        parser.AddParsedSubObject(hidMRP)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidOrgMRP = __BuildControl__control43()
        parser.AddParsedSubObject(hidOrgMRP)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidBatchRequired = __BuildControl__control44()
        parser.AddParsedSubObject(hidBatchRequired)
        ' This separator holds two newline-indent runs where the others hold one; the difference
        ' affects only whitespace in the output.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            " & vbCrLf & "                                                            "))
        hidMarginRequired = __BuildControl__control45()
        parser.AddParsedSubObject(hidMarginRequired)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidItemMarginPer = __BuildControl__control46()
        parser.AddParsedSubObject(hidItemMarginPer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidRangeMarginPer = __BuildControl__control47()
        parser.AddParsedSubObject(hidRangeMarginPer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidPurRateFor = __BuildControl__control48()
        parser.AddParsedSubObject(hidPurRateFor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidMrpRateFor = __BuildControl__control49()
        parser.AddParsedSubObject(hidMrpRateFor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidStripQty = __BuildControl__control50()
        parser.AddParsedSubObject(hidStripQty)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
        hidPackQty = __BuildControl__control51()
        parser.AddParsedSubObject(hidPackQty)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        ' As with the other cells, this handler runs before the cell's children are bound.
        AddHandler cell.DataBinding, AddressOf __DataBinding__control37
        result = cell
        Return result
    End Function

    ''' <summary>
    ''' Sets data-slno on the item cell, so all three cells carry the same row number.
    ''' </summary>
    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = CType(sender, HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, IAttributeAccessor).SetAttribute("data-slno", Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the literal for the item-alias cell. It shows ItemAlias, the same field stored in
    ''' hidItemAlias inside the item cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                            ")
        literal.SetStaticString(1, vbCrLf & "                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control53
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Fills the visible alias text from ItemAlias during row binding. Null or DBNull gives an
    ''' empty string.
    ''' </summary>
    Public Sub __DataBind__control53(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("ItemAlias"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the hidItemCode hidden input and attaches __DataBinding__control54, which supplies
    ''' its value when the row is bound.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control54() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidItemCode"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control54
        result = hidden
        Return result
    End Function
End Class
End Namespace
