Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    '''<summary>
    '''__BuildControl__control179 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control179() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Each call creates a new hidden input and returns it without storing it in any member of
        ' the class, so the calling cell builder holds the only reference. Calling it twice gives
        ' two separate controls that both carry the ID hidFDocShowNo. The DebuggerNonUserCode
        ' attribute on this builder, and on every other one here, makes the debugger step over it
        ' when only user code is shown.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ' This attributes entry is what the rendered input tag carries as its type.
        ' HtmlInputControl also reads its Type property from this same entry, so the tag and the
        ' property cannot disagree.
        ctrl.Attributes.Add("type", "hidden")
        
        ' No Value is assigned here, unlike the hidden fields in the 27% cell further down. The
        ' tag therefore renders with no value attribute until code or a postback supplies one. The
        ' ID is the key for server-side lookups and is the basis of the rendered id and name, so
        ' renaming it breaks anything that looks the field up by this string.
        ctrl.ID = "hidFDocShowNo"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control180 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control180() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' Has the same shape as the hidFDocShowNo builder and differs only in its ID. It also
        ' leaves Value unassigned, so its first rendered tag has no value attribute.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFDocNo"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control177 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control177() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds one table cell containing, in order, the text input returned by
        ' __BuildControl__control178, then hidFDocShowNo, then hidFDocNo, with a whitespace
        ' literal before each and one after the last. Children render in the order they are added,
        ' so moving a call reorders the tags inside the cell.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ' The HtmlTableCell constructor takes the tag name, so passing "td" makes this render as a
        ' data cell. Passing "th" would emit a header cell instead.
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ' The width goes into an inline style and is a percentage of the table, not of the cell's
        ' contents. The seven cells built in this class ask for 8, 8, 27, 9, 8, 5 and 5 percent,
        ' which is 70 percent together.
        ctrl.Attributes.Add("style", "width: 8%;")
        
        ' The cast exposes AddParsedSubObject. On a container control like this cell, that method
        ' appends each object to the cell's Controls collection. Every child below goes through
        ' this one reference, so they all share the cell as parent.
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        ' ChrW(13) and ChrW(10) are a carriage return and a line feed, and the spaces after them
        ' are indentation. The literal writes that text into the response exactly as given.
        ' Browsers collapse each run of such whitespace into at most one space, so these literals
        ' shape the HTML text far more than the visible row.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' The child comes from its own builder just before it is added, so its ID and attributes
        ' are already fixed when it joins the cell. It does not pick up a different identity after
        ' insertion.
        ctrl1 = Me.__BuildControl__control178
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' hidFDocShowNo is placed directly after the text input. The order of these calls is the
        ' only thing that decides the order of the tags inside the cell.
        ctrl2 = Me.__BuildControl__control179
        parser.AddParsedSubObject(ctrl2)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' hidFDocNo is the last input in this cell. Only the closing whitespace literal follows
        ' it.
        ctrl3 = Me.__BuildControl__control180
        parser.AddParsedSubObject(ctrl3)
        
        ' The closing literal is indented less than the separators above it. Like them, it holds
        ' only a line break and spaces and contributes no element.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        ' The cell is returned unattached. It and its three inputs render, and the inputs receive
        ' posted data, only after a caller places the cell into the page's control tree.
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control182 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control182() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtDocDate, the one input in this class that is both disabled and given
        ' placeholder text. Each call returns a new instance.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ' The browser shows the placeholder only while the box is empty. Because the field is also
        ' disabled, the user cannot type over it, so the text stays visible unless code fills in a
        ' value.
        ctrl.Attributes.Add("placeholder", "Not Applicable")
        
        ' Disabled writes a disabled attribute into the tag. Browsers leave disabled fields out of
        ' the form post, so on postback the server receives nothing for txtDocDate. txtUnit is
        ' only readonly, so its value is still posted.
        ctrl.Disabled = True
        
        ctrl.ID = "txtDocDate"
        
        ctrl.Attributes.Add("class", "")
        
        ' At 90% of its 8% cell, the box spans about 7.2% of the table width (0.90 × 8 = 7.2),
        ' which leaves a small margin inside the cell.
        ctrl.Attributes.Add("style", "width: 90%")
        
        ' autocomplete="off" asks the browser not to offer previously typed entries. All six
        ' visible text inputs in this class set it.
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control181 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control181() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Wraps only txtDocDate in an 8% cell, with one whitespace literal before the input and
        ' one after. The cell has three children in total.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ctrl.Attributes.Add("style", "width: 8%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control182
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control184 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control184() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtFitemName, the only visible input in the widest cell. At 97% of a 27% cell it
        ' spans roughly 26.2% of the table (0.97 × 27 = 26.19).
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ctrl.ID = "txtFitemName"
        
        ' The class attribute holds two space-separated tokens, Mandatory and divDicEnable.
        ' txtFitemCode and txtFtaxTypeName get exactly the same pair, so any style rule or script
        ' that selects either token matches all three fields at once.
        ctrl.Attributes.Add("class", "Mandatory divDicEnable")
        
        ctrl.Attributes.Add("style", "width: 97%")
        
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control185 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control185() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' The builders from hidFItemAlias through hidFItemTax all follow one pattern: hidden type,
        ' a distinct ID, and Value set to an empty string. Each call returns a fresh instance.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFItemAlias"
        
        ' Assigning "" stores an explicit value attribute, so the tag renders with an empty value
        ' instead of leaving the attribute out. The hidden fields built for the tax cell omit this
        ' step. On postback, the value the browser sends for this field replaces it.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control186 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control186() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFitemName"
        
        ' Same empty starting value as hidFItemAlias, so on first render both fields carry
        ' identical empty values and differ only in ID.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control187 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control187() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFPrate"
        
        ' HtmlInputHidden compares the value posted for it with its current Value and raises
        ' ServerChange when they differ. The empty string set here is the value that comparison
        ' starts from within this control's own setup.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control188 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control188() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFMRP"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control189 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control189() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFOrgMRP"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control190 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control190() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFBatchRequired"
        
        ' Starts empty like its neighbours. Whatever value later lands in it arrives only through
        ' code or a postback, not through this builder.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control191 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control191() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFMarginRequired"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control192 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control192() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFItemMarginPer"
        
        ' hidFItemMarginPer and hidFRangeMarginPer come from consecutive builders and end up
        ' adjacent in the 27% cell. Their order there follows the calls in the cell builder, not
        ' their IDs.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control193 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control193() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFRangeMarginPer"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control194 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control194() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFPurRateFor"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control195 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control195() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFMrpRateFor"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control196 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control196() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFStripQty"
        
        ' hidFStripQty and hidFPackQty are also adjacent in the cell. Both begin with an empty
        ' value and are posted like any other hidden input.
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control197 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control197() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFPackQty"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control198 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control198() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFItemTax"
        
        ctrl.Value = ""
        
        ' hidFItemTax is the last hidden field added to the 27% cell. Only the closing whitespace
        ' literal follows it there.
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control183 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control183() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 27% cell. It holds txtFitemName first, then fourteen hidden inputs from
        ' hidFItemAlias to hidFItemTax in builder order 185 to 198. A whitespace literal comes
        ' before each of the fifteen inputs and one more closes the block, giving the cell 31
        ' children.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ' At 27%, this is the widest cell built in this class. Its visible box is set to 97% of
        ' it.
        ctrl.Attributes.Add("style", "width: 27%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control184
        ' The visible text box is added before any hidden field, so in the rendered cell it comes
        ' first and the fourteen hidden inputs follow it.
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl2 = Me.__BuildControl__control185
        ' From here on every child apart from the separators is a hidden input. None of them takes
        ' visible space, so the cell's visible content stays the single text box.
        parser.AddParsedSubObject(ctrl2)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl3 = Me.__BuildControl__control186
        parser.AddParsedSubObject(ctrl3)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl4 = Me.__BuildControl__control187
        parser.AddParsedSubObject(ctrl4)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl5 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl5 = Me.__BuildControl__control188
        parser.AddParsedSubObject(ctrl5)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl6 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl6 = Me.__BuildControl__control189
        parser.AddParsedSubObject(ctrl6)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl7 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl7 = Me.__BuildControl__control190
        parser.AddParsedSubObject(ctrl7)
        
        ' This separator holds two line breaks where the others hold one, and it sits between
        ' hidFBatchRequired and hidFMarginRequired. It is still only whitespace and does not
        ' change the order or number of fields.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl8 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl8 = Me.__BuildControl__control191
        parser.AddParsedSubObject(ctrl8)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl9 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl9 = Me.__BuildControl__control192
        ' hidFItemMarginPer, then hidFRangeMarginPer, then hidFPurRateFor follow in that fixed
        ' order. Inserting a new field means adding both its call and a separator literal so the
        ' spacing pattern holds.
        parser.AddParsedSubObject(ctrl9)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl10 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl10 = Me.__BuildControl__control193
        parser.AddParsedSubObject(ctrl10)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl11 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl11 = Me.__BuildControl__control194
        parser.AddParsedSubObject(ctrl11)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl12 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl12 = Me.__BuildControl__control195
        parser.AddParsedSubObject(ctrl12)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl13 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl13 = Me.__BuildControl__control196
        parser.AddParsedSubObject(ctrl13)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl14 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl14 = Me.__BuildControl__control197
        ' hidFPackQty is the fourteenth input in this cell and the second to last hidden one,
        ' directly before hidFItemTax.
        parser.AddParsedSubObject(ctrl14)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl15 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl15 = Me.__BuildControl__control198
        parser.AddParsedSubObject(ctrl15)
        
        ' The closing literal has the shorter indent that every cell builder here uses for its
        ' final whitespace.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        ' Returned unattached like the other cells. None of its fourteen hidden values can be
        ' posted until the cell is in the control tree and the form is submitted.
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control200 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control200() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtFitemCode with the same Mandatory and divDicEnable tokens and autocomplete
        ' off. At 91% of its 9% cell it covers about 8.2% of the table (0.91 × 9 = 8.19).
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ctrl.ID = "txtFitemCode"
        
        ctrl.Attributes.Add("class", "Mandatory divDicEnable")
        
        ctrl.Attributes.Add("style", "width: 91%")
        
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control201 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control201() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' hidFitemCode starts with an empty value, like the hidden fields in the 27% cell, and so
        ' renders an explicit empty value attribute.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFitemCode"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control202 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control202() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' PrehidFitemCode is built exactly like hidFitemCode apart from its ID. On first render
        ' the two carry the same empty value, and the only way to tell them apart is by ID.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "PrehidFitemCode"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control199 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control199() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 9% cell, which holds txtFitemCode followed by hidFitemCode and
        ' PrehidFitemCode. It has the same three-input, four-literal layout as the first cell in
        ' this class but different children.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ctrl.Attributes.Add("style", "width: 9%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control200
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl2 = Me.__BuildControl__control201
        ' hidFitemCode goes directly after the visible code box. PrehidFitemCode follows it as the
        ' last input of the cell.
        parser.AddParsedSubObject(ctrl2)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl3 = Me.__BuildControl__control202
        parser.AddParsedSubObject(ctrl3)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control204 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control204() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' txtHsnCode has no class attribute and is neither readonly nor disabled. Unlike
        ' txtFitemName, txtFitemCode and txtFtaxTypeName, it does not carry the Mandatory token,
        ' and the user can edit it freely.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ctrl.ID = "txtHsnCode"
        
        ' At 90% of an 8% cell, the box covers about 7.2% of the table, the same as txtDocDate.
        ctrl.Attributes.Add("style", "width: 90%")
        
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control205 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control205() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' hidFHsnCode starts with an empty value, the same pattern as the hidden fields in the 27%
        ' and 9% cells.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFHsnCode"
        
        ctrl.Value = ""
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control203 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control203() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the 8% cell that holds txtHsnCode and then hidFHsnCode. With three literals it
        ' has five children.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ctrl.Attributes.Add("style", "width: 8%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control204
        parser.AddParsedSubObject(ctrl1)
        
        ' This separator is indented deeper than the others in the class. The closing literal
        ' below starts with a single space before its line break. Both are plain whitespace and
        ' add no element.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                "))
        
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl2 = Me.__BuildControl__control205
        parser.AddParsedSubObject(ctrl2)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(" "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control207 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control207() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Builds txtUnit, which is readonly rather than disabled. The user cannot edit it, but
        ' browsers still include it in the form post, so its value reaches the server on postback,
        ' unlike txtDocDate.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ctrl.ID = "txtUnit"
        
        ' readonly is a boolean attribute, so its presence is what matters. The string "readonly"
        ' is the conventional value but is not what triggers the behaviour.
        ctrl.Attributes.Add("readonly", "readonly")
        
        ctrl.Attributes.Add("class", "")
        
        ' At 80% of a 5% cell, the box spans about 4% of the table (0.80 × 5 = 4).
        ctrl.Attributes.Add("style", "width: 80%")
        
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control206 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control206() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds one of the two 5% cells. It holds only txtUnit between two whitespace literals.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ctrl.Attributes.Add("style", "width: 5%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control207
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control209 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control209() As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' txtFtaxTypeName carries the Mandatory and divDicEnable pair. Its style string ends with
        ' a semicolon, which CSS accepts just as well. At 90% of a 5% cell it covers about 4.5% of
        ' the table.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText
        
        ctrl.Attributes.Add("type", "text")
        
        ctrl.ID = "txtFtaxTypeName"
        
        ctrl.Attributes.Add("class", "Mandatory divDicEnable")
        
        ctrl.Attributes.Add("style", "width: 90%;")
        
        ctrl.Attributes.Add("autocomplete", "off")
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control210 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control210() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ' The ten hidden inputs from hidFtaxTypeName through hidFCessPer never assign Value. They
        ' render without a value attribute until code sets one or a postback loads one, which
        ' differs from the empty value attribute the other hidden fields emit.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFtaxTypeName"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control211 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control211() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFtaxTypeCode is placed right after hidFtaxTypeName in the tax cell. Like it, it
        ' starts with no value attribute.
        ctrl.ID = "hidFtaxTypeCode"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control212 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control212() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFPurTaxPer and hidFSaleTaxPer are consecutive in both builder number and cell
        ' position. Neither is given a starting value.
        ctrl.ID = "hidFPurTaxPer"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control213 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control213() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFSaleTaxPer"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control214 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control214() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFCGSTRatio and hidFSGSTRatio are built identically and differ only in ID. They sit
        ' next to each other in the tax cell.
        ctrl.ID = "hidFCGSTRatio"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control215 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control215() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFSGSTRatio"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control216 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control216() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFMrpTaxPer follows the two ratio fields in the cell and, like them, starts without a
        ' value attribute.
        ctrl.ID = "hidFMrpTaxPer"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control217 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control217() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ctrl.ID = "hidFAlias"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control218 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control218() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFFreeQtyTaxRequired is the second to last hidden input in the tax cell, directly
        ' before hidFCessPer.
        ctrl.ID = "hidFFreeQtyTaxRequired"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control219 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control219() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden
        
        ctrl.Attributes.Add("type", "hidden")
        
        ' hidFCessPer is the last input added to the tax cell.
        ctrl.ID = "hidFCessPer"
        
        Return ctrl
        
    End Function
    
    '''<summary>
    '''__BuildControl__control208 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control208() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ' Builds the second 5% cell. It holds txtFtaxTypeName followed by ten hidden inputs,
        ' hidFtaxTypeName through hidFCessPer, in builder order 210 to 219. Eleven inputs and
        ' twelve whitespace literals give the cell 23 children.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        
        ctrl.Attributes.Add("style", "width: 5%;")
        
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ctrl1 = Me.__BuildControl__control209
        ' The visible tax type box comes first. Every later input in this cell is hidden and takes
        ' no visible space.
        parser.AddParsedSubObject(ctrl1)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl2 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl2 = Me.__BuildControl__control210
        parser.AddParsedSubObject(ctrl2)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl3 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl3 = Me.__BuildControl__control211
        parser.AddParsedSubObject(ctrl3)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl4 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl4 = Me.__BuildControl__control212
        parser.AddParsedSubObject(ctrl4)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl5 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl5 = Me.__BuildControl__control213
        parser.AddParsedSubObject(ctrl5)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl6 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl6 = Me.__BuildControl__control214
        ' The two ratio fields are added back to back here, after hidFSaleTaxPer and before
        ' hidFMrpTaxPer. Changing these calls changes their rendered order.
        parser.AddParsedSubObject(ctrl6)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl7 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl7 = Me.__BuildControl__control215
        parser.AddParsedSubObject(ctrl7)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl8 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl8 = Me.__BuildControl__control216
        parser.AddParsedSubObject(ctrl8)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl9 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl9 = Me.__BuildControl__control217
        parser.AddParsedSubObject(ctrl9)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl10 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl10 = Me.__BuildControl__control218
        parser.AddParsedSubObject(ctrl10)
        
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                            "))
        
        Dim ctrl11 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl11 = Me.__BuildControl__control219
        parser.AddParsedSubObject(ctrl11)
        
        ' The closing literal ends the cell's content with the shorter indent. Like every literal
        ' in this class, it carries only line breaks and spaces.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(""& Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                        "))
        
        ' Returned unattached. The eleven inputs render and post only after a caller places this
        ' cell into the page's control tree.
        Return ctrl
        
    End Function
    
End Class
End Namespace
