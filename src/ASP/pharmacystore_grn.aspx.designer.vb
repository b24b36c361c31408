Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control151 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control151() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidSGSTratio"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control151
        Return __ctrl
    End Function

    Sub __DataBinding__control151(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("SGSTratio"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control152 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control152() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidAlias"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control152
        Return __ctrl
    End Function

    Sub __DataBinding__control152(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TAlias"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control153 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control153() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hidFreeQtyTaxRequired"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control153
        Return __ctrl
    End Function

    Sub __DataBinding__control153(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("TaxRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control154 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control154() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.ID = "hiItemCessPer"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control154
        Return __ctrl
    End Function

    Sub __DataBinding__control154(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Value = System.Convert.ToString(Me.Eval("MCN_CESSPER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control143 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control143() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 5%; cursor: pointer;"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control144
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control145
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control146
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control147
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control148
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control149
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control150
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control151
        __parser.AddParsedSubObject(__ctrl12)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl13 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control152
        __parser.AddParsedSubObject(__ctrl13)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control153
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control154
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control143
        Return __ctrl
    End Function

    Sub __DataBinding__control143(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control157 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control157() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = ctrl
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control157
        Return __ctrl
    End Function

    Public Sub __DataBind__control157(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TaxAmount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control156 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control156() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "lblTotaltax"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control157
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control155 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control155() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 7%; cursor: pointer;text-align:right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label = Me.__BuildControl__control156
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control155
        Return __ctrl
    End Function

    Sub __DataBinding__control155(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control160 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control160() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = ctrl
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control160
        Return __ctrl
    End Function

    Public Sub __DataBind__control160(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("TotalAmount"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control159 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control159() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        Dim __ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "lblTotalAmount"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control160
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control158 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control158() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = "highlightTR"
        __ctrl.Attributes("style") = "width: 8%; cursor: pointer;text-align:right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                           "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label = Me.__BuildControl__control159
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control158
        Return __ctrl
    End Function

    Sub __DataBinding__control158(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control162 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control162() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "ImgBtnAddBatch"
        __ctrl.Attributes("title") = "Clear"
        __ctrl.Attributes("Style") = "padding: 3px; cursor: pointer; margin-top: 1px;"
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "img/AddBatch.png"
        __ctrl.ToolTip = "Edit Batch"
        __ctrl.CommandName = "EditBatch"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control162
        Return __ctrl
    End Function

    Sub __DataBinding__control162(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control161 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control161() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: right;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control162
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control164 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control164() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "ImageButton1"
        __ctrl.ImageUrl = "../Img/Edit.png"
        __ctrl.Attributes("Style") = "padding: 0px !important; margin-top: 0px;"
        __ctrl.CommandName = "EditRow"
        __ctrl.CssClass = "NewButton grnitemedit"
        __ctrl.ToolTip = "Edit Item"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control164
        Return __ctrl
    End Function

    Sub __DataBinding__control164(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control163 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control163() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: left;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control164
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control166 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control166() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "imgDelete"
        __ctrl.Attributes("title") = "Clear"
        __ctrl.Attributes("Style") = "padding: 3px; cursor: pointer; margin-top: 1px;"
        __ctrl.CssClass = "NewButton"
        __ctrl.ImageUrl = "../Img/cross_close.png"
        __ctrl.ToolTip = "Delete Row"
        __ctrl.CommandName = "DeleteRow"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control166
        Return __ctrl
    End Function

    Sub __DataBinding__control166(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control165 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control165() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 1%; text-align: left;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control166
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control168 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control168() As Global.System.Web.UI.WebControls.Button
        Dim ctrl As Global.System.Web.UI.WebControls.Button

        Dim __ctrl As Global.System.Web.UI.WebControls.Button
        ctrl = New Global.System.Web.UI.WebControls.Button

        ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl = ctrl
        __ctrl.ID = "BTNviewBatch"
        __ctrl.CommandName = "showBatch"
        __ctrl.Attributes("Style") = "cursor: pointer; display: none;"
        __ctrl.CssClass = "showbatch"
        __ctrl.Text = "View Batch"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control168
        Return __ctrl
    End Function

    Sub __DataBinding__control168(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.Button = CType(sender, System.Web.UI.WebControls.Button)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.CommandArgument = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control167 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control167() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Button = Me.__BuildControl__control168
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim c0 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control18
        __ctrl.Add(c0)
        Dim c1 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control20
        __ctrl.Add(c1)
        Dim c2 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control26
        __ctrl.Add(c2)
        Dim c3 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control30
        __ctrl.Add(c3)
        Dim c4 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control34
        __ctrl.Add(c4)
        Dim c5 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control37
        __ctrl.Add(c5)
        Dim c6 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control52
        __ctrl.Add(c6)
        Dim c7 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control137
        __ctrl.Add(c7)
        Dim c8 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control140
        __ctrl.Add(c8)
        Dim c9 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control143
        __ctrl.Add(c9)
        Dim c10 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control155
        __ctrl.Add(c10)
        Dim c11 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control158
        __ctrl.Add(c11)
        Dim c12 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control161
        __ctrl.Add(c12)
        Dim c13 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control163
        __ctrl.Add(c13)
        Dim c14 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control165
        __ctrl.Add(c14)
        Dim c15 As System.Web.UI.HtmlControls.HtmlTableCell = Me.__BuildControl__control167
        __ctrl.Add(c15)
    End Sub

    '''<summary>
    '''__BuildControl__control16 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control16() As System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableRow

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableRow
        ctrl = New System.Web.UI.HtmlControls.HtmlTableRow
        ctrl.TemplateControl = Me

        __ctrl = ctrl
        __ctrl.BgColor = "#f0efef"
        __ctrl.ID = "lstrow"
        Me.__BuildControl__control17(__ctrl.Cells)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control16
        Return __ctrl
    End Function

    Sub __DataBinding__control16(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableRow = CType(sender, System.Web.UI.HtmlControls.HtmlTableRow)

        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

        target.Attributes("data-slno") = System.Convert.ToString(Me.Eval("Slno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))
        Dim fieldTemplateControl1 As System.Web.UI.HtmlControls.HtmlTableRow = Me.__BuildControl__control16
        parser.AddParsedSubObject(fieldTemplateControl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))
    End Sub

    '''<summary>
    '''__BuildControl__control172 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control172() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control173 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control173() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("style") = "width: 5%;"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control175 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control175() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = ctrl
        __ctrl.Attributes("type") = "text"
        __ctrl.ID = "txtFtypeName"
        __ctrl.Disabled = true
        __ctrl.Attributes("class") = "Mandatory"
        __ctrl.Attributes("style") = "width: 90%; color: #000;"
        __ctrl.Attributes("autocomplete") = "off"
        __ctrl.Value = "Direct"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control176 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control176() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = ctrl
        __ctrl.Attributes("type") = "hidden"
        __ctrl.Value = "D"
        __ctrl.ID = "txtFtypeCode"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control174 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control174() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")

        __ctrl = ctrl
        __ctrl.Attributes("style") = "width: 10%;"
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText = Me.__BuildControl__control175
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control176
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control178 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control178() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = ctrl
        __ctrl.Attributes("type") = "text"
        __ctrl.Attributes("placeholder") = "Not Applicable"
        __ctrl.Disabled = true
        __ctrl.ID = "txtDocNo"
        __ctrl.Attributes("class") = ""
        __ctrl.Attributes("style") = "width: 90%"
        __ctrl.Attributes("autocomplete") = "off"
        Return __ctrl
    End Function

End Class
End Namespace
