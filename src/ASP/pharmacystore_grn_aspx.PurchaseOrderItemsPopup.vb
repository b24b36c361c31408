' Builds the server-side control tree for a pop-up panel that lists rows with a checkbox each,
' plus the row parts of a second item list. A hidden div holds a close button, a repeater and
' Select and Refresh buttons. The repeater's header, item and footer templates are wrapped as
' delegates, so ASP.NET calls the row builder once for each data row when the repeater is bound.
' Each row mixes DataBoundLiteralControls, which render fixed markup with bound text slotted in
' between, and hidden inputs that carry the same row values back on postback. Row values are
' written only in DataBinding handlers that read the current data item through Eval, so nothing
' row-specific appears until DataBind runs.
Namespace ASP
Partial Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Creates the header's select-all checkbox. The CSS class chkAllPOitem stays fixed in the
    ''' rendered HTML, while the ID gets the repeater item's naming prefix, so the class is the
    ''' stable handle for styles or script.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control606() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        __ctrl.TemplateControl = Me
        __ctrl.ID = "chkAllPOitemSelect"
        __ctrl.Attributes.Add("class", "chkAllPOitem")
        __ctrl.Attributes.Add("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        __ctrl.Attributes.Add("type", "checkbox")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Hidden companion to the select-all box. It is created with the value "N" every time the
    ''' header template is instantiated, so any other value has to arrive through a postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control607() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidAllPOitemSelect"
        __ctrl.Value = "N"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Header template builder. Controls render in the order they are added. This method opens the
    ''' table head and leaves a tbody open, the item rows fill that tbody, and the footer closes it.
    ''' Changing the closing or opening tags here means changing the footer to match.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control605(ByVal __ctrl As System.Web.UI.Control)
        Dim chkAllPOitemSelect As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim hidAllPOitemSelect As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' Emits a block of static markup taken from the page's markup resource. The offset and
        ' length arguments locate that block and have to match the resource exactly.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(263371, 1092, True))
        chkAllPOitemSelect = Me.__BuildControl__control606()
        __parser.AddParsedSubObject(chkAllPOitemSelect)
        ' The whitespace literals only keep the rendered HTML indented and carry no behaviour.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        hidAllPOitemSelect = Me.__BuildControl__control607()
        __parser.AddParsedSubObject(hidAllPOitemSelect)
        ' Closes the header cell, header row and thead, then opens the tbody that every item row
        ' is written into.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </th>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </thead>" & vbCrLf & "                                    <tbody>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Builds the literal that opens each row: the row tag, a numbering cell and the start of the
    ''' purchase-order cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control609() As System.Web.UI.DataBoundLiteralControl

        ' Three static strings and two bound slots render interleaved as static0, bound0, static1,
        ' bound1, static2. For the third row this gives the row and cell tags, then "3", then the
        ' closing and opening cell tags, then the PO_NO text, then the indent before the hidden
        ' inputs.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(3, 2)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                    " & _
                "<td style=""width: 6%"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    " & _
                "<td style=""width: 6%;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(2, vbCrLf & "                                        ")
        ' The bound slots stay empty until the DataBinding event fires, which happens only when
        ' DataBind is called on the repeater or one of its ancestors.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control609)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Fills the two slots of the row-opening literal. The CType on BindingContainer raises an
    ''' InvalidCastException unless the control sits inside a RepeaterItem, so this handler works
    ''' only within this repeater's templates.
    ''' </summary>
    Public Sub __DataBind__control609(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' ItemIndex is zero-based, so adding one makes the first row show 1 and the tenth row show
        ' 10.
        __ctrl.SetDataBoundString(0, System.Convert.ToString((container.ItemIndex + 1), System.Globalization.CultureInfo.CurrentCulture))
        ' Me.Eval reads from the data item currently being bound, which is this row's item.
        ' Convert.ToString turns Nothing or DBNull into an empty string, so a missing PO_NO
        ' renders an empty cell instead of failing.
        __ctrl.SetDataBoundString(1, System.Convert.ToString(Me.Eval("PO_NO"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' The visible PO number is plain literal text, which a browser never posts back. This hidden
    ''' input repeats the value so it can be read on postback. Every row reuses the ID hidPONO, but
    ''' the RepeaterItem is a naming container, so each row's input gets its own rendered name and
    ''' can be found per row with FindControl.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control610() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidPONO"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control610)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Uses the same field as the visible PO cell, so if the field name changes, both places must
    ''' change together.
    ''' </summary>
    Public Sub __DataBinding__control610(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("PO_NO"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Carries the row's POC_SLNO value, which is posted back but never shown in the visible cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control611() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidPOCSLNO"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control611)

        Return __ctrl

    End Function


    ''' <summary>
    ''' A null or DBNull POC_SLNO gives an empty value, not an error, because Convert.ToString is
    ''' used.
    ''' </summary>
    Public Sub __DataBinding__control611(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("POC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Two static strings around one bound slot: static0 closes the PO cell and opens a 15% cell,
    ''' the slot takes NEWDT, and static1 is the indent that places the following hidden date input
    ''' inside that same cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control612() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <t" & _
                "d style=""width: 15%;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control612)

        Return __ctrl

    End Function


    ''' <summary>
    ''' If NEWDT is a DateTime, it is formatted with the current thread culture, so the text shown
    ''' changes with the culture the request runs under. A string field passes through unchanged.
    ''' </summary>
    Public Sub __DataBind__control612(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(Me.Eval("NEWDT"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Hidden copy of NEWDT for postback, rendered in the same cell as the visible date.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control613() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidPODDATE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control613)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Formatted with CurrentCulture just like the visible text, so any code that parses this value
    ''' back has to use the same culture or parsing can fail or swap the day and month.
    ''' </summary>
    Public Sub __DataBinding__control613(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("NEWDT"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Closes the date cell and opens the wide 46% description cell. The single bound slot receives
    ''' ITC_DESC.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control614() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <t" & _
                "d style=""width: 46%;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control614)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Shows ITC_DESC as given, with no case change or truncation, unlike the other item list
    ''' further down.
    ''' </summary>
    Public Sub __DataBind__control614(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(Me.Eval("ITC_DESC"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Hidden item code for the row, taken from the IT_CODE field. The second list reads a
    ''' differently named ITCODE field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control615() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidITCODE"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control615)

        Return __ctrl

    End Function


    ''' <summary>
    ''' An empty IT_CODE posts back as an empty string, because Convert.ToString maps Nothing and
    ''' DBNull to "".
    ''' </summary>
    Public Sub __DataBinding__control615(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("IT_CODE"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Hidden copy of the description, so the text shown in the description cell is also available
    ''' on postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control616() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidITCDESC"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control616)

        Return __ctrl

    End Function


    Public Sub __DataBinding__control616(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("ITC_DESC"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Opens a right-aligned 20% cell for the quantity, with padding so the numbers do not touch
    ''' the cell edge.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control617() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & vbCrLf & "                          " & _
                "          <td style=""width: 20%; text-align: right; padding-right:1em;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control617)

        Return __ctrl

    End Function


    ''' <summary>
    ''' A numeric bal_QTY is formatted with the current culture, so the decimal separator follows
    ''' that culture, for example 12.5 or 12,5.
    ''' </summary>
    Public Sub __DataBind__control617(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.SetDataBoundString(0, System.Convert.ToString(Me.Eval("bal_QTY"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Hidden copy of bal_QTY that makes the shown quantity available on postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control618() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidPendingQty"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control618)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Uses the same CurrentCulture formatting as the visible quantity, so parsing it back needs a
    ''' matching culture.
    ''' </summary>
    Public Sub __DataBinding__control618(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("bal_QTY"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' static0 opens a 6% cell for the purchase-type text. static1 closes that cell and opens the
    ''' narrow 1% cell where the row checkbox and its hidden flag are placed next.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control619() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <t" & _
                "d style=""width: 6%;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & vbCrLf & "                                    </td>" & vbCrLf & "                             " & _
                "       <td style=""width: 1%; text-align: right; padding-right: 2px;"">" & vbCrLf & "                        " & _
                "                ")
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control619)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Displays the result of GetpurTypeText for the row's ITC_PURTYPE.
    ''' </summary>
    Public Sub __DataBind__control619(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' CStr raises an InvalidCastException on DBNull, unlike the Convert.ToString calls
        ' elsewhere, so ITC_PURTYPE must hold a value in every row bound to this template.
        __ctrl.SetDataBoundString(0, System.Convert.ToString(GetpurTypeText(CStr(Me.Eval("ITC_PURTYPE"))), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Per-row selection checkbox. The shared class chkPOitem groups every row's box, which matters
    ''' because each row's ID gets its own naming prefix when rendered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control620() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        __ctrl.TemplateControl = Me
        __ctrl.ID = "chkPOitemSelect"
        __ctrl.Attributes.Add("class", "chkPOitem")
        __ctrl.Attributes.Add("style", "vertical-align: middle; float: left; margin-top: 5px; margin-left: 5px;")
        __ctrl.Attributes.Add("type", "checkbox")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Per-row hidden flag paired with the checkbox, set to "N" each time a row is instantiated.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control621() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidPOitemSelect"
        __ctrl.Value = "N"
        Return __ctrl

    End Function

    ''' <summary>
    ''' Item template builder, called once per data row. The order of additions is the row's layout:
    ''' each hidden input is added right after the literal that opened its cell, so it renders
    ''' inside that cell. Moving a call shifts an input into a different cell or leaves the tr and
    ''' td tags unbalanced.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control608(ByVal __ctrl As System.Web.UI.Control)
        ' The row-opening literal must come first, because it emits the tr and the first two td
        ' tags that the hidden PO inputs then sit inside.
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control609
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(__ctrl1)

        Dim hidPONO As System.Web.UI.HtmlControls.HtmlInputHidden

        hidPONO = Me.__BuildControl__control610

        __parser.AddParsedSubObject(hidPONO)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        Dim hidPOCSLNO As System.Web.UI.HtmlControls.HtmlInputHidden

        hidPOCSLNO = Me.__BuildControl__control611

        __parser.AddParsedSubObject(hidPOCSLNO)

        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control612

        __parser.AddParsedSubObject(__ctrl2)

        Dim hidPODDATE As System.Web.UI.HtmlControls.HtmlInputHidden

        hidPODDATE = Me.__BuildControl__control613

        __parser.AddParsedSubObject(hidPODDATE)

        Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control614

        __parser.AddParsedSubObject(__ctrl3)

        Dim hidITCODE As System.Web.UI.HtmlControls.HtmlInputHidden

        hidITCODE = Me.__BuildControl__control615

        __parser.AddParsedSubObject(hidITCODE)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        Dim hidITCDESC As System.Web.UI.HtmlControls.HtmlInputHidden

        hidITCDESC = Me.__BuildControl__control616

        __parser.AddParsedSubObject(hidITCDESC)

        Dim __ctrl4 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control617

        __parser.AddParsedSubObject(__ctrl4)

        Dim hidPendingQty As System.Web.UI.HtmlControls.HtmlInputHidden

        hidPendingQty = Me.__BuildControl__control618

        __parser.AddParsedSubObject(hidPendingQty)

        Dim __ctrl5 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control619

        ' This literal closes the type cell and opens the last cell, so the checkbox and flag
        ' below land in that last cell.
        __parser.AddParsedSubObject(__ctrl5)

        Dim chkPOitemSelect As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
        chkPOitemSelect = Me.__BuildControl__control620()
        __parser.AddParsedSubObject(chkPOitemSelect)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        Dim hidPOitemSelect As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        hidPOitemSelect = Me.__BuildControl__control621()
        __parser.AddParsedSubObject(hidPOitemSelect)

        ' Closes the checkbox cell and the row. The header leaves a tbody open, so rows stack
        ' inside it.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                    " & _
                "            </tr>" & vbCrLf & "                            "))

    End Sub

    ''' <summary>
    ''' Footer template builder, instantiated once. It closes the tbody and the table opened by the
    ''' header template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control622(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "           " & _
                "                 "))

    End Sub

    ''' <summary>
    ''' Creates the PO list repeater and stores it in the page field rptPOList before it is
    ''' returned, so page code can bind it. The templates are only wrapped here: the builder methods
    ''' run later, when the repeater instantiates its items. With an empty data source the header
    ''' and footer are still instantiated, so an empty table is rendered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlrptPOList() As System.Web.UI.WebControls.Repeater
        Dim __ctrl As New System.Web.UI.WebControls.Repeater
        Me.rptPOList = __ctrl
        __ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control605))
        __ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control608))
        __ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control622))
        __ctrl.ID = "rptPOList"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Select button and stores it in BTNloadPOList. ApplyStyleSheetSkin runs before the
    ''' properties are set, so the CssClass, Text and style values set afterwards take precedence
    ''' over the stylesheet skin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBTNloadPOList() As System.Web.UI.WebControls.Button
        Dim __ctrl As New System.Web.UI.WebControls.Button
        Me.BTNloadPOList = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "BTNloadPOList"
        ' The inline style is added as a raw attribute and renders together with the NewButton
        ' class. Because both buttons float right, the one added first ends up rightmost.
        __ctrl.Attributes.Add("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        __ctrl.CssClass = "NewButton"
        __ctrl.Text = "Select"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Refresh button, built the same way as the Select button and stored in BTNRefreshPOList, with
    ''' the skin again applied before the explicit properties.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBTNRefreshPOList() As System.Web.UI.WebControls.Button
        Dim __ctrl As New System.Web.UI.WebControls.Button
        Me.BTNRefreshPOList = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "BTNRefreshPOList"
        __ctrl.Attributes.Add("Style", "margin-top: 10px; float: right; margin-right: 10px; width: 100px; margin-bottom: 10px;")
        __ctrl.CssClass = "NewButton"
        __ctrl.Text = "Refresh"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the pop-up container and stores it in divPOList. Its children are added in render
    ''' order: static markup, the close button, more static markup, the repeater, a closing div,
    ''' then the two buttons.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivPOList() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divPOList = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divPOList"
        ' A server control with Visible set to False renders no markup at all, nor does any of its
        ' children, so the list and buttons are missing from the HTML until code sets Visible to
        ' True.
        __ctrl.Visible = False
        __ctrl.Attributes.Add("class", "LGShadow LGBorder")
        ' Absolute positioning with a negative top margin and a left margin places the panel over
        ' the page content instead of in the normal layout flow.
        __ctrl.Attributes.Add("style", "width: 65%; overflow: hidden; height: auto; min-height: 200px; max-height: none; position: absolute; margin-top: -40%; margin-left: 18%;")
        Dim btnClosePOList As System.Web.UI.WebControls.ImageButton
        Dim rptPOListCtrl As System.Web.UI.WebControls.Repeater
        Dim btnLoad As System.Web.UI.WebControls.Button
        Dim btnRefresh As System.Web.UI.WebControls.Button
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        ' Static markup taken from the page resource; the offset and length must match the
        ' resource.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(264463, 265, True))
        btnClosePOList = Me.__BuildControlbtnClosePOList()
        __parser.AddParsedSubObject(btnClosePOList)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(264728, 391, True))
        rptPOListCtrl = Me.__BuildControlrptPOList()
        __parser.AddParsedSubObject(rptPOListCtrl)
        ' Emits a closing div tag, so the Select and Refresh buttons render after that div has
        ' ended.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    "))
        btnLoad = Me.__BuildControlBTNloadPOList()
        __parser.AddParsedSubObject(btnLoad)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                    "))
        btnRefresh = Me.__BuildControlBTNRefreshPOList()
        __parser.AddParsedSubObject(btnRefresh)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Close image button stored in BtnCloseBarcode. The skin is applied before the image path and
    ''' size are set, and the relative image path resolves from the page's own folder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBtnCloseBarcode() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As New System.Web.UI.WebControls.ImageButton
        Me.BtnCloseBarcode = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Attributes.Add("Style", "height: 27px; width: 72%;")
        __ctrl.ID = "BtnCloseBarcode"
        __ctrl.ImageUrl = "../Img/whiteclose.png"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Template builder that emits a single static markup block from the page resource and binds no
    ''' data values.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control623(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(265119, 1140, True))

    End Sub

    ''' <summary>
    ''' Opens an item row of the second list. Four static strings and three slots interleave:
    ''' static1 ends with title=" and static2 starts with "&gt;, so slot 1 lands inside the title
    ''' attribute and slot 2 becomes the visible cell text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control625() As System.Web.UI.DataBoundLiteralControl

        ' The constructor counts, four static strings and three bound strings, must match the
        ' SetStaticString indexes below and the SetDataBoundString indexes in the handler.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(4, 3)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"">" & vbCrLf & "                                    " & _
                "<td style=""width: 2%;"">" & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                      " & vbCrLf & _
                "                                        <td style=""width: 45%;"" title=""")
        __ctrl.SetStaticString(2, """>" & vbCrLf & "                                               ")
        __ctrl.SetStaticString(3, vbCrLf & "                                               ")
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control625)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Fills the number, tooltip and visible description for each row of the second list.
    ''' </summary>
    Public Sub __DataBind__control625(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Zero-based ItemIndex plus one, so the first row is numbered 1.
        __ctrl.SetDataBoundString(0, System.Convert.ToString((container.ItemIndex + 1), System.Globalization.CultureInfo.CurrentCulture))
        ' The full ITC_DESC goes into the title attribute as a tooltip, so the whole description
        ' can be seen on hover even when the visible text is shortened.
        __ctrl.SetDataBoundString(1, System.Convert.ToString(Me.Eval("ITC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
        ' The visible text is ITC_DESC in proper case, passed to TrimData with 50. For example,
        ' "AMOXICILLIN CAPSULE" displays as "Amoxicillin Capsule". CStr raises an
        ' InvalidCastException on DBNull, so this column needs a value in every row.
        __ctrl.SetDataBoundString(2, System.Convert.ToString(TrimData(StrConv(CStr(Me.Eval("ITC_DESC")), VbStrConv.ProperCase), 50), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Hidden row serial taken from PUC_SLNO. Each row's copy is told apart on postback by its
    ''' naming-container prefix.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control626() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidSlno"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control626)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Convert.ToString turns a null or DBNull PUC_SLNO into an empty value.
    ''' </summary>
    Public Sub __DataBinding__control626(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("PUC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Hidden item code for the second list, read from the ITCODE field, which is not the IT_CODE
    ''' field used by the PO rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control627() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "hidItcode"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control627)

        Return __ctrl

    End Function


    Public Sub __DataBinding__control627(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("ITCODE"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Hidden batch number for the row, so it can be read back on postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control628() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("type", "hidden")
        __ctrl.ID = "HidBatchNo"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control628)

        Return __ctrl

    End Function


    ''' <summary>
    ''' Reads BATCHNO for the row; a missing batch number gives an empty string.
    ''' </summary>
    Public Sub __DataBinding__control628(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        __ctrl.Value = System.Convert.ToString(Me.Eval("BATCHNO"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

End Class
End Namespace
