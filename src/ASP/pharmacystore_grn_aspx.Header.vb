Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Shared across every instance of the page: the first constructor sets it after loading the
    ''' string resource and the file dependency list, so later requests skip that work.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the page's string resource once it has been read; __Render__control2 writes slices of
    ''' it by offset and length through WriteUTF8ResourceString.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Holds the wrapped list of the markup and code-behind paths the page depends on, built once
    ''' and reused by all instances.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        ' Set on every instance before the shared setup, because the resource and dependency work
        ' below runs against this path.
        Me.AppRelativeVirtualPath = "~/PharmacyStore/GRN.aspx"
        ' The check and the assignment to True are separate steps, so two first requests arriving
        ' together may both run the setup; each run produces the same values, so the repeat only
        ' costs time.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' VB array bounds are inclusive, so dependencies(1) declares two slots, index 0 for
            ' the markup file and index 1 for the code-behind.
            Dim dependencies(1) As String
            dependencies(0) = "~/PharmacyStore/GRN.aspx"
            dependencies(1) = "~/PharmacyStore/GRN.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False turns off automatic wiring of handlers by method name, so Page_Load and
    ''' similar handlers run only if they are attached explicitly, for example with Handles clauses.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim ctrl As New HtmlTitle()
        Dim parser As IParserAccessor = ctrl
        ' The title text is added as a literal child, so it renders inside the title element
        ' exactly as written.
        parser.AddParsedSubObject(New LiteralControl("Item wise Search"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As New HtmlLink()
        ' The relative href resolves against the page URL under PharmacyStore, so ../CSS points
        ' one folder up, while css/CommonStyles.css below points into a folder beside the page.
        ctrl.Href = "../CSS/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../CSS/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As New HtmlLink()
        ctrl.Href = "css/CommonStyles.css"
        ' The rel value differs in case from the other links; HTML treats rel keywords
        ' case-insensitively, so it still loads as a stylesheet.
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "Stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        ' Builds the head element and adds the title and four stylesheet links in a fixed order;
        ' the render method below addresses these children by index, so that order must not
        ' change.
        Dim ctrl As New HtmlHead("head")
        Dim title As HtmlTitle = __BuildControl__control3()
        Dim link1, link2, link3, link4 As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(title)
        link1 = __BuildControl__control4()
        parser.AddParsedSubObject(link1)
        link2 = __BuildControl__control5()
        parser.AddParsedSubObject(link2)
        link3 = __BuildControl__control6()
        parser.AddParsedSubObject(link3)
        link4 = __BuildControl__control7()
        parser.AddParsedSubObject(link4)
        ' With a render delegate in place the head no longer renders its children automatically,
        ' so __Render__control2 must render each child itself, and any child it skips never
        ' reaches the output.
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the head by interleaving its children with literal text and resource slices:
    ''' Controls(0) is the title, 1 and 2 are the first two links, 3 is the jQuery UI theme link and
    ''' 4 is CommonStyles.css, matching the add order in __BuildControl__control2.
    ''' </summary>
    Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        ' The three script tags are written after the first two stylesheets and before the jQuery
        ' UI theme, so the jQuery library loads ahead of the two scripts that follow it.
        __w.Write(vbCrLf & "    <script src=""../jqueryui/js/jquery-1.9.0.js"" type=""text/javascript""></script>" & vbCrLf & "    <script src=""../jqueryui/js/commonScript.js"" type=""text/javascript""></script>" & vbCrLf & "    <script src=""../jqueryui/js/Consultation.js"" type=""text/javascript""></script>" & vbCrLf & "    ")
        parameterContainer.Controls(3).RenderControl(__w)
        ' The resource slices are contiguous; each offset is the previous offset plus its length,
        ' for example 0+292 gives 292, 292+32732 gives 33024 and 33024+9244 gives 42268. Changing
        ' one length shifts every later offset.
        Me.WriteUTF8ResourceString(__w, 0, 292, True)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 292, 32732, True)
        ' The Pagefrom request value is escaped for use inside a JavaScript string literal, so
        ' quotes and line breaks in it cannot end the surrounding script string early.
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Pagefrom")))
        Me.WriteUTF8ResourceString(__w, 33024, 9244, True)
        ' The view-state value is written unencoded into a quoted script string and compared with
        ' "True". When it matches, the script takes mhcode from the ddlHospital dropdown;
        ' otherwise it uses the session HoCode written next.
        __w.Write(Me.ViewState("CentralHospital"))
        __w.Write("' == ""True"") {" & vbCrLf & "                        paramData.mhcode = $(""#ddlHospital"").val();" & vbCrLf & "                    }" & vbCrLf & "                    else {" & vbCrLf & "                        paramData.mhcode = '")
        ' The session HoCode is written as is between quotes in the script.
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 42268, 396, True)
        __w.Write(Me.ViewState("CentralHospital"))
        __w.Write("' == ""True"") {" & vbCrLf & "                        paramData.mhcode = $(""#ddlHospital"").val();" & vbCrLf & "                    }" & vbCrLf & "                    else {" & vbCrLf & "                        paramData.mhcode = '")
        __w.Write(Session("HoCode"))
        Me.WriteUTF8ResourceString(__w, 42664, 7739, True)
        ' editmode is written, encoded, at two separate points in the script, once here and once
        ' two lines below.
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("editmode")))
        Me.WriteUTF8ResourceString(__w, 50403, 606, True)
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("editmode")))
        Me.WriteUTF8ResourceString(__w, 51009, 24111, True)
        ' BlockAdd from the request is escaped the same way before being placed in the script.
        __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("BlockAdd")))
        Me.WriteUTF8ResourceString(__w, 75120, 150203, True)
        ' The session StoreCounter value is written directly into the output between the last two
        ' resource slices.
        __w.Write(Session("StoreCounter"))
        Me.WriteUTF8ResourceString(__w, 225323, 5834, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As New ScriptManager()
        ' Storing the instance in the page field lets the code-behind reach the script manager by
        ' name.
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        ' Allows client script to call the page's static web methods through the PageMethods proxy
        ' that the script manager emits.
        ctrl.EnablePageMethods = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' The progress message is a single literal, so the only way to change its wording is to
        ' edit this text.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div style=""position:absolute; width: 61%; top: 3%;z-index:1;"" class=""divNormalMessage"" >" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdateProgress1() As UpdateProgress
        Dim ctrl As New UpdateProgress()
        UpdateProgress1 = ctrl
        ' The template is built through a delegate, so the progress markup is created only when
        ' the control instantiates its template.
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
        ctrl.ID = "UpdateProgress1"
        ' The progress indicator shows only during asynchronous postbacks started by the panel
        ' with ID UpdHome; renaming that panel breaks the link without raising an error.
        ctrl.AssociatedUpdatePanelID = "UpdHome"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDocNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ' The assignment fills the field the code-behind uses, so server code reads and writes
        ' this input through txtDocNo.
        txtDocNo = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtDocNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:5em;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doc#")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtDate = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:5.5em;")
        ' Disabled inputs are not included in a form post, so the server does not receive this
        ' field's value from the browser on postback.
        ctrl.Disabled = True
        CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        ' The date picker is passed the element id as a string, so it depends on the id staying
        ' txtDate.
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "GrnDateNewCal('txtDate','');")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim item As New ListItem()
        ' Cash is preselected, so a new form defaults to payment type "C" until the user picks
        ' Credit ("R").
        item.Selected = True
        item.Value = "C"
        item.Text = "Cash"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Value = "R"
        item.Text = "Credit"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As ListItemCollection)
        Dim cashItem As ListItem = __BuildControl__control11()
        __ctrl.Add(cashItem)
        Dim creditItem As ListItem = __BuildControl__control12()
        __ctrl.Add(creditItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDRPtype() As DropDownList
        Dim ctrl As New DropDownList()
        DRPtype = ctrl
        ctrl.TemplateControl = Me
        ' The skin is applied before the ID and attributes are set, so any value set afterwards
        ' overrides the theme.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DRPtype"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100%;")
        ' Fills the dropdown's item collection with the Cash and Credit entries, in that order.
        __BuildControl__control10(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtReceivedOn() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtReceivedOn = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtReceivedOn"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "NewCal(this);")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Received on")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSupplierName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSupplierName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtSupplierName"
        ' Browser autocomplete is switched off, so saved form history does not cover suggestions
        ' that page script offers for this field.
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "Off")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory divDicEnable")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 96%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Supplier")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' An empty autofocus attribute is enough in HTML to give this field focus when the page
        ' loads.
        CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSupplierName() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidSupplierName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Hidden fields start empty; any value they carry on postback comes from client script, or
        ' from server code that set Value on an earlier request.
        ctrl.ID = "hidSupplierName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSupplierCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidSupplierCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSupplierCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidIGSTsupplier() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidIGSTsupplier = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidIGSTsupplier"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSupplierGSTtin() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidSupplierGSTtin = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSupplierGSTtin"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPendPO() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnPendPO = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPendPO"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnPendTempGRN() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnPendTempGRN = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPendTempGRN"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtManufacturerName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtManufacturerName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtManufacturerName"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "divDicEnable")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "Off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Manufacturer")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidManufacturerName() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidManufacturerName = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidManufacturerName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidManufacturerCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidManufacturerCode = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidManufacturerCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDescription() As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtDescription = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "txtDescription"
        ctrl.ID = "txtDescription"
        ctrl.Rows = 2
        ctrl.Cols = 20
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Description")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "Off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97%; text-align: left; padding-right: 2px; margin-top: 2px;resize:none;")
        ' A maxlength on a textarea limits typing in browsers that support it; it does not
        ' restrict the value the server receives.
        CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "80")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBillDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBillDate = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtBillDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "DateNewCal(this);")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill Date")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtInvoiceNo() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtInvoiceNo = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtInvoiceNo"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Invoice No.")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' MaxLength renders as a maxlength attribute, which limits only typing in the browser;
        ' posted values are not checked against 25 here.
        ctrl.MaxLength = 25
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidInvoiceNo() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidInvoiceNo = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidInvoiceNo"
        ' Starts explicitly empty, so the first render posts back an empty invoice number until
        ' script or server code sets one.
        ctrl.Value = ""
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNfrmPO() As Button
        Dim ctrl As New Button()
        BTNfrmPO = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNfrmPO"
        ' With submit behavior off, the button renders as a plain button that posts back through
        ' __doPostBack rather than as a native form submit.
        ctrl.UseSubmitBehavior = False
        ' The button is hidden from view, so users cannot click it directly and a postback through
        ' it must start from script.
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = "FrmPO"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNfrmTmpGRN() As Button
        Dim ctrl As New Button()
        BTNfrmTmpGRN = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNfrmTmpGRN"
        ctrl.UseSubmitBehavior = False
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = "FrmTmpGRN"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlBTNfrmHeldGRN() As Button
        Dim ctrl As New Button()
        BTNfrmHeldGRN = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BTNfrmHeldGRN"
        ctrl.UseSubmitBehavior = False
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
        ctrl.Text = "BTNfrmHeldGRN"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkCess() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkCess = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkCess"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 0px; margin-left: 5px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkGstInterState() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkGstInterState = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkGstInterState"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; float: left; margin-top: 0px; margin-left: 3px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPaymentDate() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtPaymentDate = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtPaymentDate"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 93%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "NewCal(this);")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Payment Date")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBillAmount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBillAmount = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtBillAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
        ' Returning false from numOnly cancels the keypress, so a non-numeric key never reaches
        ' the field.
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill Amount")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCashDicountPer() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtCashDicountPer = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtCashDicountPer"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        ' Runs after each key is released, so processCommonDiscount sees the field's value with
        ' the new character already in it.
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeyup", "processCommonDiscount(this);")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right; float: right; width: 30%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCashDicountAmount() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtCashDicountAmount = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtCashDicountAmount"
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
        ' Runs after each key is released, so processAmount sees the updated discount amount.
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeyup", "processAmount();")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right; float: right; width: 60%;")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        Return ctrl
    End Function
End Class
End Namespace
