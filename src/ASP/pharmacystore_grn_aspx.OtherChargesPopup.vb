' Builds the controls and markup of an other-charges popup as a control tree. A hidden-by-default,
' centred div holds a close button, an UpdatePanel and two select buttons. Inside the panel are a
' mode field and a scrolling repeater of charges. The repeater's item template renders one table
' row per charge, writing ChargesName, ChargesCode, ChargesAlias and Amount into hidden inputs and
' visible text when data-bound, and giving the edit and delete buttons the row's Slno. Its footer
' template renders a single entry row with name and amount boxes and add and clear buttons. Each
' builder creates a control, sets its attributes and appends its children in render order, and
' outer builders call inner ones; item values appear only after DataBind runs on the repeater.
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Globalization
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN

        ''' <summary>
        ''' Runs when the row's hidden input is data-bound. Me.Eval reads ChargesName from the data
        ''' item currently being bound, which inside the item template is the repeater item's data
        ''' item, so each row gets its own charge's name. The current culture governs how the value
        ''' becomes text.
        ''' </summary>
        Public Sub __DataBinding__control513(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("ChargesName"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Creates the per-row hidden input for the charge code. Each RepeaterItem is a naming
        ''' container, so the fixed ID hidChargesCode becomes unique per row on the client, and
        ''' server code can find it with FindControl on the item.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control514() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChargesCode"
            ' Value is filled only when DataBind reaches this control. A postback without
            ' rebinding keeps whatever the input loaded from the posted form.
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control514
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies ChargesCode of the item being bound into the row's hidden input, so each row
        ''' carries its code alongside the name.
        ''' </summary>
        Public Sub __DataBinding__control514(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("ChargesCode"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Creates the per-row hidden input for the alias. Like hidChargesCode, its ID repeats in
        ''' every row but is scoped by the RepeaterItem naming container.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control515() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidAlias"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control515
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Copies ChargesAlias of the item being bound into hidAlias. Together with the name and
        ''' code inputs, this gives each row three posted values.
        ''' </summary>
        Public Sub __DataBinding__control515(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("ChargesAlias"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Creates the literal that closes the name cell, opens the right-aligned amount cell and
        ''' prints the amount. A DataBoundLiteralControl renders static string 0, then the bound
        ''' string, then static string 1, so the amount lands inside the new cell.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control516() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            ' The arguments (2, 1) reserve two static strings and one data-bound string. The
            ' indices used by SetStaticString and SetDataBoundString must stay within these
            ' counts, or the underlying arrays throw an index error.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""width: 21%; text-align: right; padding-right: 2px;"">" & vbCrLf & "                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control516
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills the single bound slot with Amount, formatted by the current culture. For example,
        ''' an amount of 1250.5 renders as 1250.5 under an English culture but as 1250,5 under a
        ''' culture whose decimal separator is a comma.
        ''' </summary>
        Public Sub __DataBind__control516(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Holds the same Amount as the visible text, but in an input. The input is posted back
        ''' with the form, while the literal text is not.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control517() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidAmount"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control517
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Uses the same culture-dependent conversion as the visible amount, so both show identical
        ''' text. Any code that parses this value back must use the same culture to read it
        ''' correctly.
        ''' </summary>
        Public Sub __DataBinding__control517(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Me.Eval("Amount"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Edit button for the row. Its EditRow command bubbles through the RepeaterItem to the
        ''' repeater's ItemCommand, which tells rows apart by the CommandArgument set at binding.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control518() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ' ApplyStyleSheetSkin applies any stylesheet-theme skin for ImageButton first, so the
            ' properties set on the following lines override the skin's values.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ImageButton1"
            ctrl.ImageUrl = "../Img/Edit.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
            ctrl.CommandName = "EditRow"
            ctrl.CssClass = "NewButton"
            ctrl.ToolTip = "Edit Item"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control518
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Stores the bound item's Slno as the command argument, so an EditRow handler receives the
        ''' serial number as a string. Two rows with the same Slno would send the same argument and
        ''' could not be told apart.
        ''' </summary>
        Public Sub __DataBinding__control518(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As ImageButton = CType(sender, ImageButton)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Delete button for the row. It sits in its own 1% action cell right after the edit cell
        ''' and raises DeleteRow through the same ItemCommand path.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control519() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "imgDelete"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Clear")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px; cursor: pointer;")
            ctrl.CssClass = "NewButton"
            ctrl.ImageUrl = "../Img/cross_close.png"
            ctrl.ToolTip = "Delete Row"
            ctrl.CommandName = "DeleteRow"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control519
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Binds Slno exactly as for the edit button, so EditRow and DeleteRow on one row carry the
        ''' same argument. The argument is fixed at binding time and changes only when the repeater
        ''' is rebound.
        ''' </summary>
        Public Sub __DataBinding__control519(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As RepeaterItem
            Dim target As ImageButton = CType(sender, ImageButton)
            dataItemContainer = CType(target.BindingContainer, RepeaterItem)
            target.CommandArgument = Convert.ToString(Me.Eval("Slno"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds one item-template row into the RepeaterItem passed as container; the repeater
        ''' calls it once per data item. Children are appended in render order, and the literals
        ''' between them supply the surrounding td and tr markup, so moving a call moves that
        ''' control to another cell.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control509(ByVal container As Control)
            Dim literal1 As DataBoundLiteralControl = __BuildControl__control510()
            Dim deleteButton As ImageButton
            Dim hidden1 As HtmlInputHidden
            Dim literal2 As DataBoundLiteralControl
            Dim hidden2, hidden3, hidden4 As HtmlInputHidden
            Dim literal3 As DataBoundLiteralControl
            Dim hidden5 As HtmlInputHidden
            Dim editButton As ImageButton
            ' AddParsedSubObject appends each child to the container's Controls collection, the
            ' same path the page parser uses for declared markup.
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(literal1)
            hidden1 = __BuildControl__control511()
            parser.AddParsedSubObject(hidden1)
            literal2 = __BuildControl__control512()
            parser.AddParsedSubObject(literal2)
            hidden2 = __BuildControl__control513()
            parser.AddParsedSubObject(hidden2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden3 = __BuildControl__control514()
            parser.AddParsedSubObject(hidden3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            hidden4 = __BuildControl__control515()
            parser.AddParsedSubObject(hidden4)
            ' This one literal closes the name cell, opens the amount cell and shows the amount,
            ' so the hidAmount input added next sits inside the amount cell.
            literal3 = __BuildControl__control516()
            parser.AddParsedSubObject(literal3)
            hidden5 = __BuildControl__control517()
            parser.AddParsedSubObject(hidden5)
            ' Closes the amount cell and opens the first 1% action cell. The hidclass class marks
            ' this cell and the next one, which hold only the edit and delete buttons.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td class='hidclass' style=""width: 1%; text-align: center;"">" & vbCrLf & "                                                "))
            editButton = __BuildControl__control518()
            parser.AddParsedSubObject(editButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td class='hidclass' style=""width: 1%; text-align: center;"">" & vbCrLf & "                                                    "))
            deleteButton = __BuildControl__control519()
            parser.AddParsedSubObject(deleteButton)
            ' Closes the last action cell and the row, so the next item's output starts a fresh
            ' row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' First footer cell: a 2% wide cell whose only content is a non-breaking space, so the
        ''' cell is not empty.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control523() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 2%;")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Text box where a new charge name is typed; autocomplete off suppresses the browser's own
        ''' suggestion list. It has no data-binding handler, so its value comes only from user input
        ''' or page code.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control525() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFChargesName"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory divDicEnable")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Starts with an empty Value each time the footer is built. Unlike the item rows' hidden
        ''' inputs it has no data binding, so only posted form data or page code gives it a value.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control526() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFChargesName"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Code counterpart of hidFChargesName, also built with an empty Value and without data
        ''' binding.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control527() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFChargesCode"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Alias counterpart of the other footer hidden inputs, built empty and filled only by
        ''' posted data or page code.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control528() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFAlias"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Assembles the 75% name cell of the entry row: the text box followed by the name, code
        ''' and alias hidden inputs. These mirror the ChargesName, ChargesCode and ChargesAlias
        ''' values that each item row carries.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control524() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 75%;")
            Dim nameInput As HtmlInputText
            Dim nameHidden, codeHidden, aliasHidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            nameInput = __BuildControl__control525()
            parser.AddParsedSubObject(nameInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            nameHidden = __BuildControl__control526()
            parser.AddParsedSubObject(nameHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            codeHidden = __BuildControl__control527()
            parser.AddParsedSubObject(codeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            aliasHidden = __BuildControl__control528()
            parser.AddParsedSubObject(aliasHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' The onkeypress handler returns the result of NumbersOnly, so a false result cancels the
        ''' keystroke in the browser. The text is right-aligned like the amounts in the item rows.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control530() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtFamount"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory divDicEnable")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%; text-align: right;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Hidden amount input for the entry row, built with an empty Value and not data-bound.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control531() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFamount"
            ctrl.Value = ""
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Uses the same width and style as the item rows' amount cell (21%, right aligned, 2px
        ''' right padding), so the entry amount lines up with the listed amounts.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control529() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 21%; text-align: right; padding-right: 2px;")
            Dim amountInput As HtmlInputText
            Dim amountHidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            amountInput = __BuildControl__control530()
            parser.AddParsedSubObject(amountInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            amountHidden = __BuildControl__control531()
            parser.AddParsedSubObject(amountHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Hidden input in the add cell with no initial Value, unlike the other footer hidden
        ''' inputs, which are set to empty explicitly.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control533() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFitemSlno"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' The AddRow command bubbles from the footer RepeaterItem to the repeater's ItemCommand.
        ''' It has no CommandArgument, so any handler must read the new charge from the footer's
        ''' inputs.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control534() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../Img/OK.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
            ctrl.CommandName = "AddRow"
            ctrl.CssClass = "NewButton"
            ctrl.ID = "imgAdd"
            ctrl.ToolTip = "Add Item"
            result = ctrl
            Return result
        End Function

        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control532() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
            Dim slnoHidden As HtmlInputHidden
            Dim addButton As ImageButton
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            slnoHidden = __BuildControl__control533()
            parser.AddParsedSubObject(slnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            addButton = __BuildControl__control534()
            parser.AddParsedSubObject(addButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' ClearTxt is another command that reaches the repeater's ItemCommand; like AddRow, it
        ''' carries no argument.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control536() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ImageUrl = "../Img/Clear.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
            ctrl.CommandName = "ClearTxt"
            ctrl.CssClass = "NewButton"
            ctrl.ID = "ImageButton4"
            ctrl.ToolTip = "Clear"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Last footer cell, a centred 1% cell holding only the clear button.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control535() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 1%; text-align: center;")
            Dim clearButton As ImageButton
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            clearButton = __BuildControl__control536()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            result = cell
            Return result
        End Function

        ''' <summary>
        ''' Adds the five footer cells in order: spacer, name, amount, add and clear. HtmlTableRow
        ''' renders its Cells collection in this order, and the widths add up to 100 percent: 2 + 75
        ''' + 21 + 1 + 1.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control522(ByVal cells As HtmlTableCellCollection)
            Dim spacerCell As HtmlTableCell = __BuildControl__control523()
            cells.Add(spacerCell)
            Dim nameCell As HtmlTableCell = __BuildControl__control524()
            cells.Add(nameCell)
            Dim amountCell As HtmlTableCell = __BuildControl__control529()
            cells.Add(amountCell)
            Dim addCell As HtmlTableCell = __BuildControl__control532()
            cells.Add(addCell)
            Dim clearCell As HtmlTableCell = __BuildControl__control535()
            cells.Add(clearCell)
        End Sub

        ''' <summary>
        ''' Creates the footer's entry row as a server-side HtmlTableRow with a light grey
        ''' background and the ID lstrow, then fills its cells.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control521() As HtmlTableRow
            Dim result As HtmlTableRow
            Dim row As HtmlTableRow = New HtmlTableRow()
            row.TemplateControl = Me
            row.BgColor = "#f0efef"
            row.ID = "lstrow"
            __BuildControl__control522(row.Cells)
            result = row
            Return result
        End Function

        ''' <summary>
        ''' Footer template: appends the entry row, then a literal that closes tbody and table.
        ''' Whatever the repeater renders before the footer must therefore already have opened them.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control520(ByVal container As Control)
            Dim row As HtmlTableRow
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            row = __BuildControl__control521()
            parser.AddParsedSubObject(row)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </tbody> </table>" & vbCrLf & "                                    "))
        End Sub

        ''' <summary>
        ''' Assigns the new repeater to the rptOtherChargesForItem field before its templates are
        ''' set, so page code can reach it through that field. When the repeater is bound, it
        ''' instantiates the header and footer templates once each and the item template once per
        ''' data item.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlrptOtherChargesForItem() As Repeater
            Dim result As Repeater
            Dim ctrl As Repeater = New Repeater()
            rptOtherChargesForItem = ctrl
            ctrl.TemplateControl = Me
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control508))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control509))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control520))
            ctrl.ID = "rptOtherChargesForItem"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Content of the update panel: the mode hidden input, then a 100px-high scrolling div
        ''' around the repeater, so a long charge list scrolls inside the popup rather than
        ''' stretching it. The mode input lives inside the panel, so it is re-rendered with each
        ''' partial update of this panel.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control507(ByVal container As Control)
            Dim modeHidden As HtmlInputHidden
            Dim chargesRepeater As Repeater
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            modeHidden = __BuildControlhdnOtherChargesForItemMode()
            parser.AddParsedSubObject(modeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div style=""height: 100px; overflow-y: auto;margin-top:4em;"" id=""divOtherChargeScroll"" >" & vbCrLf & "                                "))
            chargesRepeater = __BuildControlrptOtherChargesForItem()
            parser.AddParsedSubObject(chargesRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        "))
        End Sub

        ''' <summary>
        ''' Assigns updOtherChargesForItem and gives it the content template. In a partial postback
        ''' only the panel's content is re-rendered, so changes made on the server to controls
        ''' outside it, such as the select buttons, do not reach the browser that way.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlupdOtherChargesForItem() As UpdatePanel
            Dim result As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            updOtherChargesForItem = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control507))
            ctrl.ID = "updOtherChargesForItem"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Select button stored in BTNselectItemOtherCharges. It sits outside the repeater and has
        ''' no CommandName, so a click raises its own Click event rather than the repeater's
        ''' ItemCommand.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlBTNselectItemOtherCharges() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            BTNselectItemOtherCharges = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BTNselectItemOtherCharges"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px;")
            ctrl.CssClass = "NewButton btnhide"
            ctrl.Text = "Select[Alt+O]"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Second select button. AccessKey L lets the browser trigger it with its access-key
        ''' modifier, matching the Alt+L in its text.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlBTNselectItemOtherChargesItemWise() As Button
            Dim result As Button
            Dim ctrl As Button = New Button()
            BTNselectItemOtherChargesItemWise = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BTNselectItemOtherChargesItemWise"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px;")
            ctrl.CssClass = "NewButton btnhide"
            ctrl.AccessKey = "L"
            ctrl.Text = "Select[Alt+L]"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Builds the popup container. With Visible False, neither the div nor any of its children
        ''' is rendered until server code sets it True, so the repeater and buttons are absent from
        ''' the HTML at first. Once shown, absolute positioning at 50%/50% with translate(-50%,-50%)
        ''' centres the 40%-wide box, and z-index 1 places it above normally stacked content.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControldivOtherChargesForItem() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divOtherChargesForItem = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divOtherChargesForItem"
            ctrl.Visible = False
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow LGBorder")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;overflow: hidden; position: absolute; top: 50%; left:50%;z-index:1;transform:translate(-50%,-50%)")
            Dim closeButton As ImageButton
            Dim chargesPanel As UpdatePanel
            Dim selectButton, selectItemWiseButton As Button
            Dim parser As IParserAccessor = ctrl
            ' The static markup around the close button is read from the page's resource block by
            ' offset and length rather than written inline.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(254824, 266, True))
            closeButton = __BuildControlImgOtherChargesClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(255090, 299, True))
            chargesPanel = __BuildControlupdOtherChargesForItem()
            parser.AddParsedSubObject(chargesPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            selectButton = __BuildControlBTNselectItemOtherCharges()
            parser.AddParsedSubObject(selectButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            selectItemWiseButton = __BuildControlBTNselectItemOtherChargesItemWise()
            parser.AddParsedSubObject(selectItemWiseButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Image button stored in btnCloseApplyCommonCharges with an empty Style attribute. It has
        ''' no CommandName, so a click is reported through its Click event.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControlbtnCloseApplyCommonCharges() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            btnCloseApplyCommonCharges = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "")
            ctrl.ID = "btnCloseApplyCommonCharges"
            ctrl.ImageUrl = "../Img/whiteclose.png"
            result = ctrl
            Return result
        End Function

        ''' <summary>
        ''' Fills the given container with one block of static markup read from the page resources;
        ''' nothing in it is data-bound.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Sub __BuildControl__control537(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(255389, 1276, True))
        End Sub

        ''' <summary>
        ''' Literal that opens a row with the same grey background and lstrow ID as the footer entry
        ''' row and starts its 2% first cell. The data-bound string from __DataBind__control539 is
        ''' placed between the two static strings, inside that cell.
        ''' </summary>
        <DebuggerNonUserCode()> _
        Private Function __BuildControl__control539() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                    <td style=""width: 2%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control539
            result = ctrl
            Return result
        End Function

    End Class

End Namespace
