Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits PharmacyStore_GRN

    ''' <summary>
    ''' Builds part of a goods-received page: a hidden popup that lists held records in a repeater,
    ''' plus the outlet/store selector and its input rows. Each repeater row gets its own hidden
    ''' inputs, literal text and a checkbox, and its DataBinding handlers copy fields from the row's
    ''' record into them when the repeater binds. The builders that create named controls also store
    ''' them in page fields such as RptHeldGrns and divHeldGRN, so the rest of the class can reach
    ''' them. The order of AddParsedSubObject calls is the order of the rendered markup, so controls
    ''' and literal strings must stay interleaved exactly as they are.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control645() As HtmlInputHidden
        ' The item template runs once per repeater item, so a new hidden input is built for every
        ' row; its value is filled later by the DataBinding handler, not here.
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This ID repeats in every row. RepeaterItem is a naming container, so each row's rendered
        ' id and name get their own prefix, and server code must use FindControl on the item to
        ' find a particular row's field.
        ctrl.ID = "hidGRNNUM"
        ' The value is set only when DataBind reaches this control; on a postback without
        ' rebinding, the control takes its value from the posted form instead.
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control645
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs once per row while the repeater binds. Eval is the page helper that reads a field from
    ''' the record currently being bound, which is this row's data item. Convert.ToString turns a
    ''' DBNull field into an empty string rather than failing.
    ''' </summary>
    Public Sub __DataBinding__control645(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("PU_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control646() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGRNSLNO"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control646
        Return ctrl
    End Function

    ''' <summary>
    ''' Same pattern as the PU_NO handler, reading PUC_SLNO into the row's hididden serial-number
    ''' field.
    ''' </summary>
    Public Sub __DataBinding__control646(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("PUC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control647() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidbillno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control647
        Return ctrl
    End Function

    ''' <summary>
    ''' Same pattern again, storing PUC_BILLNO so the bill number posts back with its row.
    ''' </summary>
    Public Sub __DataBinding__control647(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("PUC_BILLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control648() As DataBoundLiteralControl
        ' The constructor reserves two static strings and one bound string, and they render as
        ' static 0, bound 0, static 1. Here the formatted date lands after the previous cell is
        ' closed and a 20% cell is opened, followed by the trailing whitespace.
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control648
        Return ctrl
    End Function

    ''' <summary>
    ''' A new GenFunction is created for every row bound. CDate requires PUD_DATE to hold a date or
    ''' a string VB can convert; a DBNull value makes CDate throw InvalidCastException during
    ''' binding.
    ''' </summary>
    Public Sub __DataBind__control648(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        ' The display text uses the fixed dd/MM/yyyy pattern passed to GetDateString, so it does
        ' not follow the server culture.
        target.SetDataBoundString(0, Convert.ToString(New GenFunction().GetDateString(CDate(Eval("PUD_DATE")), "dd/MM/yyyy"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control649() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidGRDDate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control649
        Return ctrl
    End Function

    ''' <summary>
    ''' Keeps the raw PUD_DATE converted with the current culture, so this hidden text can be
    ''' formatted differently from the dd/MM/yyyy text shown beside it. Code that reads it back must
    ''' parse it with the same culture.
    ''' </summary>
    Public Sub __DataBinding__control649(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("PUD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control650() As DataBoundLiteralControl
        ' Same two-static, one-bound layout as the date literal: the supplier name is placed
        ' inside a newly opened 58% cell.
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 58%;"">" & vbCrLf & "                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control650
        Return ctrl
    End Function

    ''' <summary>
    ''' Puts the row's SUC_NAME between the two static strings; a DBNull name gives an empty cell.
    ''' </summary>
    Public Sub __DataBind__control650(sender As Object, e As EventArgs)
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Eval("SUC_NAME"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control651() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUCODE"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control651
        Return ctrl
    End Function

    ''' <summary>
    ''' Copies SU_CODE into the row, so the supplier code travels with the form while only the name
    ''' is shown.
    ''' </summary>
    Public Sub __DataBinding__control651(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control652() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSUNAME"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control652
        Return ctrl
    End Function

    ''' <summary>
    ''' SUC_NAME is bound twice per row: once as visible text and once here as a hidden value that
    ''' is posted with the form.
    ''' </summary>
    Public Sub __DataBinding__control652(sender As Object, e As EventArgs)
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Eval("SUC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control653() As HtmlInputCheckBox
        ' The checkbox has no DataBinding handler, so it carries no record data itself; a row's
        ' record is identified by the hidden fields beside it.
        Dim ctrl As New HtmlInputCheckBox()
        ctrl.TemplateControl = Me
        ctrl.ID = "chkGrnSelect"
        ' Every row's checkbox shares the class chkHeldGRN, so all of them can be selected as a
        ' group by that class.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chkHeldGRN")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;" & vbCrLf & "                                            float: left; margin-top: 5px; margin-left: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control654() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidHeldGrnSelect"
        ' The value is fixed when the row is built, not bound. Every row starts as "N", and
        ' rebinding rebuilds the rows, which resets each one to "N".
        ctrl.Value = "N"
        Return ctrl
    End Function

    ''' <summary>
    ''' Item template builder, called with the RepeaterItem as parent for each data item. Every
    ''' control created here ends up in that item's Controls collection, in the order it is added.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control643(parent As Control)
        ' The lead literal comes first, so whatever markup it holds comes before the hidden fields
        ' in each row.
        Dim leadLiteral As DataBoundLiteralControl = __BuildControl__control644()
        Dim selectBox As HtmlInputCheckBox
        Dim selectHidden, grnNumHidden, grnSlnoHidden, billNoHidden As HtmlInputHidden
        Dim dateLiteral As DataBoundLiteralControl
        Dim dateHidden As HtmlInputHidden
        Dim supplierLiteral As DataBoundLiteralControl
        Dim supplierCodeHidden, supplierNameHidden As HtmlInputHidden
        ' AddParsedSubObject adds children the same way the page parser would, appending each one
        ' to the parent's Controls in sequence.
        Dim parser As IParserAccessor = parent
        parser.AddParsedSubObject(leadLiteral)
        grnNumHidden = __BuildControl__control645()
        parser.AddParsedSubObject(grnNumHidden)
        ' Whitespace-only literals affect only the formatting of the HTML source, not the layout.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        grnSlnoHidden = __BuildControl__control646()
        parser.AddParsedSubObject(grnSlnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        billNoHidden = __BuildControl__control647()
        parser.AddParsedSubObject(billNoHidden)
        dateLiteral = __BuildControl__control648()
        parser.AddParsedSubObject(dateLiteral)
        dateHidden = __BuildControl__control649()
        parser.AddParsedSubObject(dateHidden)
        supplierLiteral = __BuildControl__control650()
        parser.AddParsedSubObject(supplierLiteral)
        supplierCodeHidden = __BuildControl__control651()
        parser.AddParsedSubObject(supplierCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        supplierNameHidden = __BuildControl__control652()
        parser.AddParsedSubObject(supplierNameHidden)
        ' Closes the supplier cell and opens the narrow right-aligned cell that holds the
        ' selection checkbox and its hidden flag.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 1%; text-align: right; padding-right: 2px;"">" & vbCrLf & "                                        "))
        selectBox = __BuildControl__control653()
        parser.AddParsedSubObject(selectBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        selectHidden = __BuildControl__control654()
        parser.AddParsedSubObject(selectHidden)
        ' Closes the row; the next item's output follows directly after this closing tr.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Footer template: closes the tbody and the table the rows sit in. It is rendered once, after
    ''' the last item.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control655(parent As Control)
        Dim parser As IParserAccessor = parent
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Storing the repeater in RptHeldGrns lets the class bind it, and binding is what runs the
    ''' item template and the per-row handlers above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRptHeldGrns() As Repeater
        Dim ctrl As New Repeater()
        RptHeldGrns = ctrl
        ' Only the template builders are stored here. They run later, when the repeater creates
        ' its header, footer and items.
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(AddressOf __BuildControl__control640)
        ctrl.ItemTemplate = New CompiledTemplateBuilder(AddressOf __BuildControl__control643)
        ctrl.FooterTemplate = New CompiledTemplateBuilder(AddressOf __BuildControl__control655)
        ctrl.ID = "RptHeldGrns"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNloadHeldGRN() As Button
        ' ApplyStyleSheetSkin runs before the properties below, so the CssClass and Text set
        ' afterwards override any skin values.
        Dim ctrl As New Button()
        BTNloadHeldGRN = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNloadHeldGRN"
        ' Both buttons float right. Select is added first, so in the browser it sits rightmost and
        ' Refresh appears to its left.
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px;" & vbCrLf & "                        width: 100px; margin-bottom: 10px;")
        ctrl.CssClass = "NewButton"
        ctrl.Text = "Select"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNRefreshHeldGRN() As Button
        Dim ctrl As New Button()
        BTNRefreshHeldGRN = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNRefreshHeldGRN"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px;" & vbCrLf & "                        width: 100px; margin-bottom: 10px;")
        ctrl.CssClass = "NewButton"
        ctrl.Text = "Refresh"
        Return ctrl
    End Function

    ''' <summary>
    ''' Popup container that holds the close button, the scrollable held-record list and the Select
    ''' and Refresh buttons.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivHeldGRN() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divHeldGRN = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divHeldGRN"
        ' While Visible is False, neither the div nor any of its children render, so their hidden
        ' fields are not posted either. Server code has to set Visible to True to show the popup.
        ctrl.Visible = False
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' Absolute positioning with a negative top margin lifts the popup over the page content
        ' instead of pushing the content down.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30%; overflow: hidden; height: auto; min-height: 200px; max-height: none;" & vbCrLf & "                    position: absolute; margin-top: -40%; margin-left: 30%;")
        Dim closeButton As ImageButton
        Dim heldRepeater As Repeater
        Dim loadButton, refreshButton As Button
        Dim parser As IParserAccessor = ctrl
        ' The opening markup is read from the page's resource block instead of being built from
        ' strings here; the close button is placed right after it.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(267952, 263, True))
        closeButton = __BuildControlbtnCloseHeldGRN()
        parser.AddParsedSubObject(closeButton)
        ' Closes the header divs and opens a 200px div with vertical scrolling, so a long list
        ' scrolls inside the popup while the buttons stay below it.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                  </div>" & vbCrLf & "                    </div>" & vbCrLf & vbCrLf & vbCrLf & "                    <div style=""height: 200px; overflow-y: auto;"">" & vbCrLf & "                        "))
        heldRepeater = __BuildControlRptHeldGrns()
        parser.AddParsedSubObject(heldRepeater)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    "))
        loadButton = __BuildControlBTNloadHeldGRN()
        parser.AddParsedSubObject(loadButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        refreshButton = __BuildControlBTNRefreshHeldGRN()
        parser.AddParsedSubObject(refreshButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidPucSlno() As HtmlInputHidden
        ' This hidden field sits outside the repeater, so unlike the per-row fields it has one
        ' fixed ID and is reachable through the hidPucSlno page field.
        Dim ctrl As New HtmlInputHidden()
        hidPucSlno = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidPucSlno"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnCloseStoreIssue() As ImageButton
        ' The image URL is relative, so it resolves from the page's folder up one level into Img.
        Dim ctrl As New ImageButton()
        btnCloseStoreIssue = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "border: none")
        ctrl.ID = "btnCloseStoreIssue"
        ctrl.ImageUrl = "../Img/whiteclose.png"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlddlHospital() As DropDownList
        ' No items are added to this list here, so it starts empty until other code fills it.
        Dim ctrl As New DropDownList()
        ddlHospital = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddlHospital"
        ctrl.CssClass = "FocusNxt Mandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 91%;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control657() As ListItem
        Dim item As New ListItem()
        item.Value = "O"
        item.Text = "Outlet"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control658() As ListItem
        Dim item As New ListItem()
        item.Value = "S"
        item.Text = "Store"
        Return item
    End Function

    ''' <summary>
    ''' Outlet is added before Store, so when no selection has been made the list shows Outlet first
    ''' and selected.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control656(items As ListItemCollection)
        Dim outletItem As ListItem = __BuildControl__control657()
        items.Add(outletItem)
        Dim storeItem As ListItem = __BuildControl__control658()
        items.Add(storeItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlddltype() As DropDownList
        Dim ctrl As New DropDownList()
        ddltype = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ddltype"
        ' With AutoPostBack on, every change between Outlet and Store submits the form at once
        ' instead of waiting for a button.
        ctrl.AutoPostBack = True
        ctrl.CssClass = "FocusNxt Mandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 91%;")
        __BuildControl__control656(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Label cell of the outlet row; its 30% width, together with the 3% colon cell and the 50%
    ''' input cell, leaves 17% of the row unassigned.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control660() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 30%; color: black;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <b>Outlet</b>" & vbCrLf & "                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control661() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 3%; color: black;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <b>:</b>" & vbCrLf & "                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' autocomplete=off stops the browser from offering previously typed entries in this box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOutLet() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtOutLet = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 87%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "divDicEnable Mandatory")
        ctrl.ID = "txtOutLet"
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidOuCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidOuCode = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOuCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidOucType() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidOucType = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidOucType"
        Return ctrl
    End Function

    ''' <summary>
    ''' The outlet input cell holds the visible text box and two hidden values in one cell, so all
    ''' three post back together.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control662() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 50%")
        Dim outletText As HtmlInputText
        Dim outletCodeHidden, outletTypeHidden As HtmlInputHidden
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        outletText = __BuildControltxtOutLet()
        parser.AddParsedSubObject(outletText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        outletCodeHidden = __BuildControlhidOuCode()
        parser.AddParsedSubObject(outletCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        outletTypeHidden = __BuildControlhidOucType()
        parser.AddParsedSubObject(outletTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' The cells are added as label, colon, input, which is their left-to-right order in the row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control659(cells As HtmlTableCellCollection)
        Dim labelCell As HtmlTableCell = __BuildControl__control660()
        cells.Add(labelCell)
        Dim colonCell As HtmlTableCell = __BuildControl__control661()
        cells.Add(colonCell)
        Dim inputCell As HtmlTableCell = __BuildControl__control662()
        cells.Add(inputCell)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControltroutlet() As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        ' Giving the row an ID and a page field lets the class handle the whole outlet line as one
        ' server control.
        troutlet = ctrl
        ctrl.ID = "troutlet"
        __BuildControl__control659(ctrl.Cells)
        Return ctrl
    End Function

    ''' <summary>
    ''' Store label cell, with the same widths and styling as the outlet label.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control664() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 30%; color: black;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <b>Store</b>" & vbCrLf & "                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control665() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 3%; color: black;")
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <b>:</b>" & vbCrLf & "                                    "))
        Return cell
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtStore() As HtmlInputText
        ' Built the same way as txtOutLet, with the same classes and autocomplete turned off.
        Dim ctrl As New HtmlInputText()
        txtStore = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 87%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "divDicEnable Mandatory")
        ctrl.ID = "txtStore"
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidStore() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidStore = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidStore"
        Return ctrl
    End Function

    ''' <summary>
    ''' Store input cell: like the outlet cell, but it carries only one hidden value next to the
    ''' text box.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control666() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        CType(cell, IAttributeAccessor).SetAttribute("style", "width: 50%")
        Dim storeText As HtmlInputText
        Dim storeHidden As HtmlInputHidden
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        storeText = __BuildControltxtStore()
        parser.AddParsedSubObject(storeText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        storeHidden = __BuildControlhidStore()
        parser.AddParsedSubObject(storeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return cell
    End Function

End Class
End Namespace
