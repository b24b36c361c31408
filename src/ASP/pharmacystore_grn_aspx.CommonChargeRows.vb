Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__DataBind__control539 binds the control Slno.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBind__control539(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Eval reads "Slno" from the data item of the row being bound. The data source must expose
        ' a field or property with exactly this name, or binding throws.
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' BindingContainer is this row's RepeaterItem. The cast throws if the control is placed in
        ' a binding container of another type.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' hidSlno and the CommandArgument of both row buttons read the same field. All four values
        ' therefore stay equal within a row.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control540 builds the control hidSlno.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control540() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every row repeats this ID. The RepeaterItem is a naming container, so the rendered id
        ' and name get a per-row prefix, and each row's hidden value posts back separately.
        __ctrl.ID = "hidSlno"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control540

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control540 binds the control hidSlno.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control540(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Hidden copy of the displayed serial number. It posts back with the form, so the server
        ' can read each row's value from that item's controls after a postback.
        target.Value = System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control541 builds the control ChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control541() As System.Web.UI.DataBoundLiteralControl

        ' A literal created with (2, 1) has two static strings around one bound slot and renders
        ' them as static 0, bound 0, static 1. Static 0 closes the serial-number cell and opens
        ' the 75% name cell. With ChargesName "Freight" the output is "</td>", the name cell's
        ' opening tag, "Freight", then a line break and indentation.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me

        ' Only indexes 0 and 1 exist for the static strings, and only index 0 for the bound one.
        ' Any other index falls outside the arrays sized by the constructor.
        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 75%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control541

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control541 binds the control ChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBind__control541(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Convert.ToString turns Nothing or DBNull into an empty string. A missing name therefore
        ' renders an empty cell and does not throw.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("ChargesName"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control542 builds the control hidChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control542() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidChargesName"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control542

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control542 binds the control hidChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control542(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Keeps the name available on postback. The visible text is a literal, and a literal posts
        ' nothing back.
        target.Value = System.Convert.ToString(Eval("ChargesName"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control543 builds the control hidChargesCode.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control543() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidChargesCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control543

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control543 binds the control hidChargesCode.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control543(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Code and alias have no visible cell. These hidden fields are the only place in the row
        ' that carries them.
        target.Value = System.Convert.ToString(Eval("ChargesCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control544 builds the control hidAlias.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control544() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidAlias"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control544

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control544 binds the control hidAlias.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control544(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Eval("ChargesAlias"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control545 builds the control hidExcludeStkVal.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control545() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidExcludeStkVal"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control545

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control545 binds the control hidExcludeStkVal.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control545(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Eval("EXCLUDESTOCKVAL"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control546 builds the control TypeName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control546() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me

        ' The style of the type cell holds its only declaration inside a CSS comment. The cell
        ' therefore has no set width and takes what the other cells leave.
        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""/*width: 75%; */"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control546

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control546 binds the control TypeName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBind__control546(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, System.Convert.ToString(Eval("TypeName"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control547 builds the control hidTypeName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control547() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidTypeName"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control547

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control547 binds the control hidTypeName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control547(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Holds the same TypeName as the visible cell. Later visible formatting of the type does
        ' not change this value.
        target.Value = System.Convert.ToString(Eval("TypeName"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control548 builds the control hidTypeCode.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control548() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidTypeCode"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control548

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control548 binds the control hidTypeCode.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control548(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Eval("TypeCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control549 builds the control Amount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control549() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me

        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td style=""width: 21%; text-align: right; padding-right: 2px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control549

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control549 binds the control Amount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBind__control549(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl

        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Amount is formatted with the server's current culture. A value of 1234.5 renders as
        ' "1234.5" under a culture that uses a period and as "1234,5" under one that uses a comma.
        ' hidAmount is filled the same way, so any code parsing it back has to use the same
        ' culture.
        target.SetDataBoundString(0, System.Convert.ToString(Eval("Amount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control550 builds the control hidAmount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control550() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidAmount"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control550

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control550 binds the control hidAmount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control550(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Eval("Amount"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control551 builds the control ImageButton1.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control551() As System.Web.UI.WebControls.ImageButton

        Dim __ctrl As New System.Web.UI.WebControls.ImageButton()
        ' Relative URLs such as "../Img/Edit.png" are resolved against the directory of
        ' TemplateControl, which is this page. Moving the page to another folder changes which
        ' image file is requested.
        __ctrl.TemplateControl = Me
        ' Skin values from the page theme are applied first. Every property set after this line
        ' overrides the skin's value for this button.
        __ctrl.ApplyStyleSheetSkin(CType(Me, System.Web.UI.Page))
        __ctrl.ID = "ImageButton1"
        __ctrl.ImageUrl = "../Img/Edit.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ' An ImageButton click raises a Command event that bubbles up to the Repeater's
        ' ItemCommand. There the handler compares CommandName strings, so "EditRow" must match
        ' that comparison exactly.
        __ctrl.CommandName = "EditRow"
        __ctrl.CssClass = "NewButton"
        __ctrl.ToolTip = "Edit Item"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control551

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control551 binds the control ImageButton1.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control551(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton

        target = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' CommandArgument carries this row's Slno into ItemCommand. Two rows with the same Slno
        ' cannot be told apart there.
        target.CommandArgument = System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control552 builds the control imgDelete.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control552() As System.Web.UI.WebControls.ImageButton

        Dim __ctrl As New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(CType(Me, System.Web.UI.Page))
        __ctrl.ID = "imgDelete"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Clear")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px; cursor: pointer;")
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../Img/cross_close.png"
        __ctrl.ToolTip = "Delete Row"
        __ctrl.CommandName = "DeleteRow"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control552

        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control552 binds the control imgDelete.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    Public Sub __DataBinding__control552(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton

        target = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        ' Delete passes the same Slno argument as edit. Only the CommandName "DeleteRow" tells the
        ' two clicks apart.
        target.CommandArgument = System.Convert.ToString(Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds one charge row inside __ctrl, the container for a single Repeater item. Controls
    ''' render in the order the AddParsedSubObject calls add them, and the table markup is split
    ''' across them. Each label literal closes the previous cell before opening its own, so moving,
    ''' dropping or adding a call leaves the td tags unbalanced. The row holds the serial number,
    ''' then the name with its hidden copies, type, amount, an edit cell and a delete cell, and ends
    ''' with the closing tr.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control538(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl539 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control539()

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl539)
        Dim __ctrl540 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control540()
        __parser.AddParsedSubObject(__ctrl540)
        Dim __ctrl541 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control541()
        __parser.AddParsedSubObject(__ctrl541)
        Dim __ctrl542 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control542()
        __parser.AddParsedSubObject(__ctrl542)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl543 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control543()
        __parser.AddParsedSubObject(__ctrl543)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl544 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control544()
        __parser.AddParsedSubObject(__ctrl544)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl545 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control545()
        __parser.AddParsedSubObject(__ctrl545)
        Dim __ctrl546 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control546()
        __parser.AddParsedSubObject(__ctrl546)
        Dim __ctrl547 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control547()
        __parser.AddParsedSubObject(__ctrl547)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl548 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control548()
        __parser.AddParsedSubObject(__ctrl548)
        Dim __ctrl549 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control549()
        __parser.AddParsedSubObject(__ctrl549)
        Dim __ctrl550 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control550()
        __parser.AddParsedSubObject(__ctrl550)
        ' Closes the amount cell and opens the edit cell. The split "width: 1" & "%" joins to
        ' "width: 1%". The name, amount and two button cells add up to 75 + 21 + 1 + 1 = 98
        ' percent, and the type cell has no active width.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td class='' style=""width: 1" & _
                    "%; text-align: center;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))
        Dim __ctrl551 As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control551()
        __parser.AddParsedSubObject(__ctrl551)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <td class='' style=""width: 1" & _
                    "%; text-align: center;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
        Dim __ctrl552 As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control552()
        __parser.AddParsedSubObject(__ctrl552)
        ' Closes the delete cell and then the row. This method never opens that tr, so the row
        ' start must come from whatever is rendered before the first control here.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tr>" & _
                    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))
    End Sub

    '''<summary>
    '''__BuildControl__control554 builds the control txtFCommonChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control554() As System.Web.UI.HtmlControls.HtmlInputText

        ' Footer inputs for a new charge. They have no DataBinding handler, so their content comes
        ' from values set on the server or posted by the browser, not from a data item.
        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtFCommonChargesName"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory divDicEnable")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 95%")
        ' Stops the browser from offering remembered entries over the field.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control555 builds the control hidFChargesName.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control555() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFChargesName"
        ' Starts empty each time the footer is built. A value arrives only through the post.
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control556 builds the control hidFChargesCode.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control556() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFChargesCode"
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control557 builds the control hidFAlias.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control557() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFAlias"
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control558 builds the control hidFExcludeStkVal.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control558() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFExcludeStkVal"
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control559 builds the control txtFCommonChageType.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control559() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtFCommonChageType"
        ' The field is readonly, not disabled. Browsers still submit readonly fields, so the type
        ' value posts back even though the user cannot type into it.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control560 builds the control hidFCommonChageType.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control560() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFCommonChageType"
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control561 builds the control txtFamount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control561() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtFamount"
        ' Returning false from a keypress handler cancels that keystroke. Keypress fires only for
        ' typed keys, so pasted or dropped text reaches the field without passing through
        ' NumbersOnly.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory divDicEnable")
        ' Right alignment matches the amount cell in the rows above.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%; text-align: right;")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control562 builds the control hidFamount.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control562() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFamount"
        __ctrl.Value = ""

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control563 builds the control hidFitemSlno.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control563() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidFitemSlno"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control564 builds the control imgAdd.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control564() As System.Web.UI.WebControls.ImageButton

        ' imgAdd has no DataBinding handler, and neither has ImageButton4, so neither carries a
        ' CommandArgument. Their CommandName values, "AddRow" and "ClearChrg", are all that
        ' distinguishes them in the command handler.
        Dim __ctrl As New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(CType(Me, System.Web.UI.Page))
        __ctrl.ImageUrl = "../Img/OK.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        __ctrl.CommandName = "AddRow"
        __ctrl.CssClass = "NewButton"
        __ctrl.ID = "imgAdd"
        __ctrl.ToolTip = "Add Item"

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control565 builds the control ImageButton4.
    '''</summary>
    '''<remarks>
    '''Don't modify the contents of this method with the code editor.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control565() As System.Web.UI.WebControls.ImageButton

        Dim __ctrl As New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(CType(Me, System.Web.UI.Page))
        __ctrl.ImageUrl = "../Img/Clear.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        __ctrl.CommandName = "ClearChrg"
        __ctrl.CssClass = "NewButton"
        __ctrl.ID = "ImageButton4"
        __ctrl.ToolTip = "Clear"

        Return __ctrl
    End Function

End Class
End Namespace
