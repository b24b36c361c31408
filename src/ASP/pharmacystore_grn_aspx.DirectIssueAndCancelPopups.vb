Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_grn_aspx
    Inherits Global.PharmacyStore_GRN

    ''' <summary>
    ''' Builds part of this page's server control tree: the form body inside the UpdHome update
    ''' panel, the DivDIrectIssue popup with issued-by and received-by boxes plus Save and Close
    ''' buttons, and the divCancelReason panel. Each builder creates one control, stores it in the
    ''' page field of the same name so page code can reach it later, sets its ID and attributes, and
    ''' returns it. Container builders call child builders in a fixed order and pass each result to
    ''' AddParsedSubObject between chunks of static markup, so call order is render order. UpdHome
    ''' fills its content only through a template that runs __BuildControl__control9.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control663(ByVal __ctrl As HtmlTableCellCollection)
        ' The three cells are appended one at a time, so the row renders them left to right in
        ' this order; inserting another cell builder between these calls would push every later
        ' cell one column to the right.
        Dim cell1 As HtmlTableCell = __BuildControl__control664()
        __ctrl.Add(cell1)
        Dim cell2 As HtmlTableCell = __BuildControl__control665()
        __ctrl.Add(cell2)
        Dim cell3 As HtmlTableCell = __BuildControl__control666()
        __ctrl.Add(cell3)
    End Sub

    ''' <summary>
    ''' Builds the trStore row so that it starts hidden; the row and its three cells exist on the
    ''' server either way, so page code only has to change Visible to show it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltrStore() As HtmlTableRow
        Dim result As HtmlTableRow
        Dim ctrl As New HtmlTableRow()
        ' Storing the row in the trStore field is what lets page code toggle it later; the same
        ' object is returned and added to DivDIrectIssue, so both references point to the rendered
        ' row.
        trStore = ctrl
        ctrl.ID = "trStore"
        ' Visible = False leaves the row and all its cells out of the rendered HTML entirely,
        ' unlike a CSS display:none, so client script cannot reveal it; only setting Visible back
        ' to True on the server and rendering again brings it into the page.
        ctrl.Visible = False
        ' The row's own Cells collection is handed to the helper, which adds the cells straight
        ' into it and returns nothing, so the row is complete only once this call has run.
        __BuildControl__control663(ctrl.Cells)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the issued-by text box of the DivDIrectIssue popup, kept in txtIssuedBy so page code
    ''' can read what the user typed after a postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtIssuedBy() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtIssuedBy = ctrl
        ' type, style and class are written through IAttributeAccessor as raw attributes and
        ' render exactly as given; the 87% width is relative to whatever table cell the
        ' surrounding markup places the box in.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 87%;")
        ' MaxLength renders as the maxlength attribute, so the browser stops typing after 30
        ' characters; the posted Value is read as the browser sent it, so any length check on the
        ' server has to be made where the value is used.
        ctrl.MaxLength = 30
        ' Mandatory is set only as a CSS class; no validator control is attached in this builder.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        ctrl.ID = "txtIssuedBy"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same shape as the issued-by builder: a 30-character box with the Mandatory class, stored in
    ''' txtReceivedBy; the two IDs must stay distinct because each ID feeds the name under which the
    ''' input's value is posted.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtReceivedBy() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtReceivedBy = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 87%;")
        ctrl.MaxLength = 30
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        ctrl.ID = "txtReceivedBy"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the server-side Save button of the popup, kept in BtsSaveDirectStoreIssue so page
    ''' code can handle its click.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBtsSaveDirectStoreIssue() As Button
        Dim result As Button
        Dim ctrl As New Button()
        BtsSaveDirectStoreIssue = ctrl
        ' ApplyStyleSheetSkin applies any Button skin from the page's style sheet theme first, so
        ' the style, Text and CssClass assigned afterwards override whatever the skin set for
        ' those properties.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BtsSaveDirectStoreIssue"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%;height:33px;")
        ctrl.Text = "Save"
        ctrl.CssClass = "NewButton"
        ' With UseSubmitBehavior off the button renders as type=button and posts back through the
        ' page's __doPostBack script instead of submitting the form, so pressing Enter in one of
        ' the popup's text boxes does not fire it, while a click still reaches the server as a
        ' Button click.
        ctrl.UseSubmitBehavior = False
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the popup's Close button as a plain HTML input rather than a server Button, so it
    ''' raises no server click event of its own.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBtnCloseConv() As HtmlInputButton
        Dim result As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        BtnCloseConv = ctrl
        ' With type=button a click does not submit the form; any effect of pressing Close has to
        ' come from client script.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "BtnCloseConv"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 22%;height:33px;")
        ctrl.Value = "Close"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the DivDIrectIssue popup container and every control inside it, adding them in the
    ''' order they appear on screen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDivDIrectIssue() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ' Kept in the DivDIrectIssue field so page code can switch the whole popup on and off
        ' through Visible.
        DivDIrectIssue = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "DivDIrectIssue"
        ' Hidden on the server like trStore: with Visible False the popup, including its inputs
        ' and buttons, is left out of the HTML, so its fields post no values until page code sets
        ' Visible to True and the page renders again.
        ctrl.Visible = False
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' Absolute positioning with a negative top margin lays the 39%-wide box over the content
        ' above it instead of taking space in the flow; percentage margins, top as well as left,
        ' are measured against the containing block's width.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 39%; position: absolute; margin-top: -33%; margin-left: 30%;")
        Dim ctlHidPucSlno As HtmlInputHidden
        Dim ctlBtnCloseConv As HtmlInputButton
        Dim ctlBtnCloseStoreIssue As ImageButton
        Dim ctlDdlHospital, ctlDdlType As DropDownList
        Dim ctlTrOutlet, ctlTrStore As HtmlTableRow
        Dim ctlTxtIssuedBy, ctlTxtReceivedBy As HtmlInputText
        Dim ctlBtsSaveDirectStoreIssue As Button
        ' All children go through the div's IParserAccessor, so each AddParsedSubObject call
        ' appends to the div's Controls in call order and the literal markup and server controls
        ' interleave exactly as in the page text.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        ctlHidPucSlno = __BuildControlhidPucSlno()
        parser.AddParsedSubObject(ctlHidPucSlno)
        ' Longer fixed markup is pulled from the page's string resource by offset and size instead
        ' of being built inline; the chunks lie back to back, for example 268215 plus 286 gives
        ' 268501, the offset used two calls later, so every offset and size must match the
        ' resource exactly.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(268215, 286, True))
        ctlBtnCloseStoreIssue = __BuildControlbtnCloseStoreIssue()
        parser.AddParsedSubObject(ctlBtnCloseStoreIssue)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(268501, 717, True))
        ctlDdlHospital = __BuildControlddlHospital()
        parser.AddParsedSubObject(ctlDdlHospital)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(269218, 570, True))
        ctlDdlType = __BuildControlddltype()
        parser.AddParsedSubObject(ctlDdlType)
        ' Closes the cell and row that hold ddltype, so trOutlet and trStore follow as separate
        ' rows of the same table rather than landing inside that cell; dropping either closing tag
        ' would nest them.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & vbCrLf & "                                "))
        ' trOutlet and trStore are server-side table rows added directly into the div's content,
        ' so they render as rows of the surrounding table; trStore starts hidden and trOutlet's
        ' initial state comes from its own builder.
        ctlTrOutlet = __BuildControltroutlet()
        parser.AddParsedSubObject(ctlTrOutlet)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        ctlTrStore = __BuildControltrStore()
        parser.AddParsedSubObject(ctlTrStore)
        ' The resource offset picks up exactly where the chunk before ddltype ended, 269218 plus
        ' 570 giving 269788; inline literals such as the ones around the two rows take no space in
        ' the resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(269788, 486, True))
        ctlTxtIssuedBy = __BuildControltxtIssuedBy()
        parser.AddParsedSubObject(ctlTxtIssuedBy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(270274, 570, True))
        ctlTxtReceivedBy = __BuildControltxtReceivedBy()
        parser.AddParsedSubObject(ctlTxtReceivedBy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(270844, 433, True))
        ' Save and Close share one cell separated only by whitespace, and each is styled at 22% of
        ' that cell's width.
        ctlBtsSaveDirectStoreIssue = __BuildControlBtsSaveDirectStoreIssue()
        parser.AddParsedSubObject(ctlBtsSaveDirectStoreIssue)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        ctlBtnCloseConv = __BuildControlBtnCloseConv()
        parser.AddParsedSubObject(ctlBtnCloseConv)
        ' Closes the last cell, row and table of the popup; together with the opening tags inside
        ' the resource chunks this must stay balanced, or the popup's table would spill into the
        ' rest of the form.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the whole content of UpdHome, receiving the panel's template container as __ctrl;
    ''' every input, label, hidden value, button and popup div of the form is appended here in
    ''' render order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim ctlTxtDocNo As HtmlInputText
        Dim ctlHdnPendPO, ctlHdnPendTempGRN As HtmlInputHidden
        Dim ctlTxtManufacturerName As HtmlInputText
        Dim ctlHidManufacturerName, ctlHidManufacturerCode As HtmlInputHidden
        Dim ctlTxtDescription As HtmlTextArea
        Dim ctlTxtBillDate, ctlTxtInvoiceNo As HtmlInputText
        Dim ctlHidInvoiceNo As HtmlInputHidden
        Dim ctlBTNfrmPO As Button
        Dim ctlTxtDate As HtmlInputText
        Dim ctlBTNfrmTmpGRN, ctlBTNfrmHeldGRN As Button
        Dim ctlChkCess, ctlChkGstInterState As HtmlInputCheckBox
        Dim ctlTxtPaymentDate, ctlTxtBillAmount, ctlTxtCashDicountPer, ctlTxtCashDicountAmount As HtmlInputText
        Dim ctlLBLtotal As Label
        Dim ctlHidTotBeforeRound As HtmlInputHidden
        Dim ctlDRPtype As DropDownList
        Dim ctlLBLamount, ctlLBLtax, ctlLBLcess, ctlLBLotherAmt As Label
        Dim ctlHidOtherChargeCommon, ctlHidITOtherCharge As HtmlInputHidden
        Dim ctlDivFunctionKeys, ctlDivGSTtaxDisplay As HtmlGenericControl
        Dim ctlUpdPanel1, ctlUpdDisplayEnteredBatch As UpdatePanel
        Dim ctlTxtReceivedOn As HtmlInputText
        Dim ctlDivFooterTools, ctlDivBatchInfo, ctlDivOtherChargesForItem, ctlDivApplyCommonCharges, ctlDivApplyDiscount, ctlDivOfferItems As HtmlGenericControl
        Dim ctlHidLBLtotalFirst, ctlHidAmtDecimal, ctlHidItemDecimal, ctlHidTotalDecimal As HtmlInputHidden
        Dim ctlTxtSupplierName As HtmlInputText
        Dim ctlHidItemExpiry, ctlHidExpiryGrace, ctlHidItemListing, ctlHidExpBatch, ctlHidPOValidation, ctlHidActiveItem, ctlHidCess, ctlHidGST, ctlHidGrnQtyDecimal, ctlHidBarcodePrint, ctlHidSupplierName, ctlHidBarcodeQty As HtmlInputHidden
        Dim ctlBTNforRetreiveData, ctlBtnForOfferItems, ctlBTNforCalDiscount, ctlBTNbatchReset, ctlBTNresetTax As Button
        Dim ctlHidQuantityRound As HtmlInputHidden
        Dim ctlDivTemporaryGRN, ctlDivPurchaseOrder, ctlDivPOList As HtmlGenericControl
        Dim ctlHidSupplierCode As HtmlInputHidden
        Dim ctlDivBarcodePrint As HtmlGenericControl
        Dim ctlHdnYesNo, ctlHdnMarkedPOs, ctlHidFromPO As HtmlInputHidden
        Dim ctlBTNactivateYesNo, ctlBtnPrintBarcode As HtmlInputButton
        Dim ctlHdnEditMode, ctlHidEditBatchCliked As HtmlInputHidden
        Dim ctlDivHeldGRN, ctlDivDIrectIssue As HtmlGenericControl
        Dim ctlHidIGSTsupplier, ctlHidSupplierGSTtin As HtmlInputHidden
        ' Children are added through the container's IParserAccessor, so they land in UpdHome's
        ' template container rather than on the page; nothing is returned because the template
        ' supplies the container.
        Dim parser As IParserAccessor = __ctrl
        ' The first chunk here continues from the last chunk of DivDIrectIssue: 270844 plus 433 is
        ' 271277, so the popup's resource text sits before the form body's even though the popup
        ' is added last in this method.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(271277, 1073, True))
        ctlTxtDocNo = __BuildControltxtDocNo()
        parser.AddParsedSubObject(ctlTxtDocNo)
        ' Each offset is the previous one plus its size, 271277 plus 1073 giving 272350, so
        ' resizing any one chunk shifts every later offset in this method.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(272350, 286, True))
        ctlTxtDate = __BuildControltxtDate()
        parser.AddParsedSubObject(ctlTxtDate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(272636, 286, True))
        ctlDRPtype = __BuildControlDRPtype()
        parser.AddParsedSubObject(ctlDRPtype)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(272922, 293, True))
        ctlTxtReceivedOn = __BuildControltxtReceivedOn()
        parser.AddParsedSubObject(ctlTxtReceivedOn)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(273215, 343, True))
        ctlTxtSupplierName = __BuildControltxtSupplierName()
        parser.AddParsedSubObject(ctlTxtSupplierName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ' Six hidden inputs follow the visible supplier name box with only whitespace between
        ' them; they render no visible box and post back with the rest of the form.
        ctlHidSupplierName = __BuildControlhidSupplierName()
        parser.AddParsedSubObject(ctlHidSupplierName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidSupplierCode = __BuildControlhidSupplierCode()
        parser.AddParsedSubObject(ctlHidSupplierCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidIGSTsupplier = __BuildControlhidIGSTsupplier()
        parser.AddParsedSubObject(ctlHidIGSTsupplier)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidSupplierGSTtin = __BuildControlhidSupplierGSTtin()
        parser.AddParsedSubObject(ctlHidSupplierGSTtin)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHdnPendPO = __BuildControlhdnPendPO()
        parser.AddParsedSubObject(ctlHdnPendPO)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHdnPendTempGRN = __BuildControlhdnPendTempGRN()
        parser.AddParsedSubObject(ctlHdnPendTempGRN)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(273558, 306, True))
        ctlTxtManufacturerName = __BuildControltxtManufacturerName()
        parser.AddParsedSubObject(ctlTxtManufacturerName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidManufacturerName = __BuildControlhidManufacturerName()
        parser.AddParsedSubObject(ctlHidManufacturerName)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidManufacturerCode = __BuildControlhidManufacturerCode()
        parser.AddParsedSubObject(ctlHidManufacturerCode)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(273864, 392, True))
        ctlTxtDescription = __BuildControltxtDescription()
        parser.AddParsedSubObject(ctlTxtDescription)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(274256, 291, True))
        ctlTxtBillDate = __BuildControltxtBillDate()
        parser.AddParsedSubObject(ctlTxtBillDate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(274547, 290, True))
        ctlTxtInvoiceNo = __BuildControltxtInvoiceNo()
        parser.AddParsedSubObject(ctlTxtInvoiceNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        ctlHidInvoiceNo = __BuildControlhidInvoiceNo()
        parser.AddParsedSubObject(ctlHidInvoiceNo)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(274837, 692, True))
        ctlBTNfrmPO = __BuildControlBTNfrmPO()
        parser.AddParsedSubObject(ctlBTNfrmPO)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(275529, 384, True))
        ctlBTNfrmTmpGRN = __BuildControlBTNfrmTmpGRN()
        parser.AddParsedSubObject(ctlBTNfrmTmpGRN)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        ctlBTNfrmHeldGRN = __BuildControlBTNfrmHeldGRN()
        parser.AddParsedSubObject(ctlBTNfrmHeldGRN)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(275913, 278, True))
        ctlChkCess = __BuildControlchkCess()
        parser.AddParsedSubObject(ctlChkCess)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(276191, 375, True))
        ctlChkGstInterState = __BuildControlchkGstInterState()
        parser.AddParsedSubObject(ctlChkGstInterState)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(276566, 568, True))
        ctlTxtPaymentDate = __BuildControltxtPaymentDate()
        parser.AddParsedSubObject(ctlTxtPaymentDate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(277134, 259, True))
        ctlTxtBillAmount = __BuildControltxtBillAmount()
        parser.AddParsedSubObject(ctlTxtBillAmount)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(277393, 1718, True))
        ctlTxtCashDicountPer = __BuildControltxtCashDicountPer()
        parser.AddParsedSubObject(ctlTxtCashDicountPer)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(279111, 935, True))
        ctlTxtCashDicountAmount = __BuildControltxtCashDicountAmount()
        parser.AddParsedSubObject(ctlTxtCashDicountAmount)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(280046, 920, True))
        ctlLBLtotal = __BuildControlLBLtotal()
        parser.AddParsedSubObject(ctlLBLtotal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        ctlHidTotBeforeRound = __BuildControlhidTotBeforeRound()
        parser.AddParsedSubObject(ctlHidTotBeforeRound)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(280966, 1403, True))
        ctlLBLamount = __BuildControlLBLamount()
        parser.AddParsedSubObject(ctlLBLamount)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(282369, 903, True))
        ctlLBLtax = __BuildControlLBLtax()
        parser.AddParsedSubObject(ctlLBLtax)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(283272, 896, True))
        ctlLBLcess = __BuildControlLBLcess()
        parser.AddParsedSubObject(ctlLBLcess)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(284168, 889, True))
        ctlLBLotherAmt = __BuildControlLBLotherAmt()
        parser.AddParsedSubObject(ctlLBLotherAmt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        ctlHidOtherChargeCommon = __BuildControlhidOtherChargeCommon()
        parser.AddParsedSubObject(ctlHidOtherChargeCommon)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        ctlHidITOtherCharge = __BuildControlhidITOtherCharge()
        parser.AddParsedSubObject(ctlHidITOtherCharge)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(285057, 793, True))
        ctlDivFunctionKeys = __BuildControlDivFunctionKeys()
        parser.AddParsedSubObject(ctlDivFunctionKeys)
        ' Closes a cell, a row and an inner table, then opens a cell spanning two columns, so
        ' DivGSTtaxDisplay sits beside the preceding content within the same outer row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                          </td>" & vbCrLf & "                          </tr></table>" & vbCrLf & "                        </td>" & vbCrLf & "                        <td colspan=""2"">" & vbCrLf & "                        "))
        ctlDivGSTtaxDisplay = __BuildControlDivGSTtaxDisplay()
        parser.AddParsedSubObject(ctlDivGSTtaxDisplay)
        ' Closes that row and opens a new one whose only cell spans three columns, so updPanel1
        ' runs across the full width of the table.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        </tr>" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                        <tr>" & vbCrLf & "                            <td colspan=""3"">" & vbCrLf & "                                "))
        ' updPanel1 and updDisplayEnteredBatch are UpdatePanels nested inside UpdHome's template,
        ' so any partial postback that refreshes UpdHome re-renders them as well.
        ctlUpdPanel1 = __BuildControlupdPanel1()
        parser.AddParsedSubObject(ctlUpdPanel1)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(285850, 800, True))
        ctlUpdDisplayEnteredBatch = __BuildControlupdDisplayEnteredBatch()
        parser.AddParsedSubObject(ctlUpdDisplayEnteredBatch)
        ' Ends the main form table and the divs around it; everything added after this lies
        ' outside that table but still inside UpdHome's template, so it is refreshed together with
        ' UpdHome.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "                    "))
        ' The footer and the following popup divs are siblings added after the table, each built
        ' whole by its own builder before being appended.
        ctlDivFooterTools = __BuildControldivFooterTools()
        parser.AddParsedSubObject(ctlDivFooterTools)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivBatchInfo = __BuildControldivBatchInfo()
        parser.AddParsedSubObject(ctlDivBatchInfo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivOtherChargesForItem = __BuildControldivOtherChargesForItem()
        parser.AddParsedSubObject(ctlDivOtherChargesForItem)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivApplyCommonCharges = __BuildControldivApplyCommonCharges()
        parser.AddParsedSubObject(ctlDivApplyCommonCharges)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivApplyDiscount = __BuildControldivApplyDiscount()
        parser.AddParsedSubObject(ctlDivApplyDiscount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivOfferItems = __BuildControldivOfferItems()
        parser.AddParsedSubObject(ctlDivOfferItems)
        ' From here on most children are hidden inputs, which render no visible box, so changing
        ' their order alters only the HTML order, not the layout.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(286650, 301, True))
        ctlHidLBLtotalFirst = __BuildControlhidLBLtotalFirst()
        parser.AddParsedSubObject(ctlHidLBLtotalFirst)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidAmtDecimal = __BuildControlhidAmtDecimal()
        parser.AddParsedSubObject(ctlHidAmtDecimal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidItemDecimal = __BuildControlhidItemDecimal()
        parser.AddParsedSubObject(ctlHidItemDecimal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidTotalDecimal = __BuildControlhidTotalDecimal()
        parser.AddParsedSubObject(ctlHidTotalDecimal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidItemExpiry = __BuildControlhidItemExpiry()
        parser.AddParsedSubObject(ctlHidItemExpiry)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidExpiryGrace = __BuildControlhidExpiryGrace()
        parser.AddParsedSubObject(ctlHidExpiryGrace)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidItemListing = __BuildControlhidItemListing()
        parser.AddParsedSubObject(ctlHidItemListing)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        ctlHidExpBatch = __BuildControlhidexpbatch()
        parser.AddParsedSubObject(ctlHidExpBatch)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        ctlHidPOValidation = __BuildControlhidPOValidation()
        parser.AddParsedSubObject(ctlHidPOValidation)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidActiveItem = __BuildControlhidActiveItem()
        parser.AddParsedSubObject(ctlHidActiveItem)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidCess = __BuildControlhidCess()
        parser.AddParsedSubObject(ctlHidCess)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidGST = __BuildControlhidGST()
        parser.AddParsedSubObject(ctlHidGST)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidGrnQtyDecimal = __BuildControlhidGrnQtyDecimal()
        parser.AddParsedSubObject(ctlHidGrnQtyDecimal)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        ctlHidBarcodePrint = __BuildControlhidbarcodeprint()
        parser.AddParsedSubObject(ctlHidBarcodePrint)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
        ctlHidBarcodeQty = __BuildControlhidbarcodeqty()
        parser.AddParsedSubObject(ctlHidBarcodeQty)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlBTNforRetreiveData = __BuildControlBTNforRetreiveData()
        parser.AddParsedSubObject(ctlBTNforRetreiveData)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        ctlBtnForOfferItems = __BuildControlbtnForOfferItems()
        parser.AddParsedSubObject(ctlBtnForOfferItems)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlBTNforCalDiscount = __BuildControlBTNforCalDiscount()
        parser.AddParsedSubObject(ctlBTNforCalDiscount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlBTNbatchReset = __BuildControlBTNbatchReset()
        parser.AddParsedSubObject(ctlBTNbatchReset)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlBTNresetTax = __BuildControlBTNresetTax()
        parser.AddParsedSubObject(ctlBTNresetTax)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidQuantityRound = __BuildControlhidQuantityRound()
        parser.AddParsedSubObject(ctlHidQuantityRound)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivTemporaryGRN = __BuildControldivTemporaryGRN()
        parser.AddParsedSubObject(ctlDivTemporaryGRN)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivPurchaseOrder = __BuildControldivPurchaseOrder()
        parser.AddParsedSubObject(ctlDivPurchaseOrder)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlDivPOList = __BuildControldivPOList()
        parser.AddParsedSubObject(ctlDivPOList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                 "))
        ctlDivBarcodePrint = __BuildControlDivBarcodePrint()
        parser.AddParsedSubObject(ctlDivBarcodePrint)
        ' 286650 plus 301 gives 286951, so none of the hidden fields, buttons or popup divs added
        ' since the previous chunk consumed any resource text.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(286951, 753, True))
        ctlHdnYesNo = __BuildControlhdnYesNo()
        parser.AddParsedSubObject(ctlHdnYesNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHdnMarkedPOs = __BuildControlhdnMarkedPOs()
        parser.AddParsedSubObject(ctlHdnMarkedPOs)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidFromPO = __BuildControlhidFromPO()
        parser.AddParsedSubObject(ctlHidFromPO)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlBTNactivateYesNo = __BuildControlBTNactivateYesNo()
        parser.AddParsedSubObject(ctlBTNactivateYesNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  "))
        ctlBtnPrintBarcode = __BuildControlbtnprintbarcode()
        parser.AddParsedSubObject(ctlBtnPrintBarcode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHdnEditMode = __BuildControlhdnEditMode()
        parser.AddParsedSubObject(ctlHdnEditMode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        ctlHidEditBatchCliked = __BuildControlhidEditBatchCliked()
        parser.AddParsedSubObject(ctlHidEditBatchCliked)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
        ctlDivHeldGRN = __BuildControldivHeldGRN()
        parser.AddParsedSubObject(ctlDivHeldGRN)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & vbCrLf & "                    "))
        ' DivDIrectIssue is the last control added, so the popup renders after every other part of
        ' the form and, being absolutely positioned, overlays it; since it lives inside UpdHome's
        ' template, a partial postback of UpdHome is enough to show or hide it once page code
        ' changes Visible.
        ctlDivDIrectIssue = __BuildControlDivDIrectIssue()
        parser.AddParsedSubObject(ctlDivDIrectIssue)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' Builds UpdHome and stores it in its field; the panel's content is not created here but
    ''' through the template assigned below.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdHome() As UpdatePanel
        Dim result As UpdatePanel
        Dim ctrl As New UpdatePanel()
        UpdHome = ctrl
        ' CompiledTemplateBuilder wraps __BuildControl__control9 as the panel's template, which
        ' the panel runs with its content container when it creates its contents; fields set
        ' inside that method, such as DivDIrectIssue, are therefore filled only once the template
        ' runs, not when this function returns.
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
        ctrl.ID = "UpdHome"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the cancel-reason text area, kept in txtCancelReason so page code can read the reason
    ''' the user entered.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtCancelReason() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtCancelReason = ctrl
        ' Rows and Cols of 2 only set the text area's default size; the 94% width and 4em height
        ' in the style attribute take precedence when it is rendered.
        ctrl.Rows = 2
        ctrl.Cols = 2
        ctrl.ID = "txtCancelReason"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;height:4em;")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
        ' HtmlTextArea has no MaxLength property, so the 50-character limit is written as a raw
        ' maxlength attribute; the browser enforces it while typing, and the posted Value is
        ' whatever the browser sent.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "50")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' OK button of the cancel panel: a plain HTML input of type button, so clicking it does not
    ''' submit the form on its own.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnOkCancel() As HtmlInputButton
        Dim result As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnOkCancel = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnOkCancel"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.Value = "OK"
        ' display:none puts the button in the HTML but hides it, unlike Visible False, so client
        ' script can show it without a postback.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Hidden1 renders as a hidden form field inside divCancelReason; it starts blank and after a
    ''' postback holds whatever value the browser sent back.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlHidden1() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        Hidden1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "Hidden1"
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' batchvisibility follows the same pattern as Hidden1: a hidden field that starts blank and
    ''' carries its posted value across postbacks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbatchvisibility() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        batchvisibility = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "batchvisibility"
        ctrl.Value = ""
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds divCancelReason: a small table with a reason label and text area, a row holding the
    ''' OK button, and two hidden inputs after the table.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivCancelReason() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divCancelReason = ctrl
        ctrl.ID = "divCancelReason"
        ' Hidden with display:none rather than Visible False, so unlike DivDIrectIssue the panel
        ' and its fields are in the HTML from the first render and client script can show it
        ' without a postback.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim ctlTxtCancelReason As HtmlTextArea
        Dim ctlBtnOkCancel As HtmlInputButton
        Dim ctlHidden1, ctlBatchVisibility As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        ' The label and table layout are inline literals here rather than resource chunks, so this
        ' markup can be edited in place without shifting any resource offset.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <table style=""width:100%;"">" & vbCrLf & "            <tr>" & vbCrLf & "              <td style=""width:30%;"">Enter Reason :" & vbCrLf & "                </td>" & vbCrLf & "                <td style=""width:70%;"">" & vbCrLf & "                    " & vbCrLf & "                    "))
        ctlTxtCancelReason = __BuildControltxtCancelReason()
        parser.AddParsedSubObject(ctlTxtCancelReason)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "            <tr>" & vbCrLf & "                    <td></td>" & vbCrLf & "                <td>" & vbCrLf & "                  " & vbCrLf & "                    "))
        ctlBtnOkCancel = __BuildControlbtnOkCancel()
        parser.AddParsedSubObject(ctlBtnOkCancel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "        "))
        ' The hidden fields sit after the closing table tag but still inside the div; hidden
        ' inputs are posted whether or not their container is displayed, so hiding the panel does
        ' not stop their values from reaching the server.
        ctlHidden1 = __BuildControlHidden1()
        parser.AddParsedSubObject(ctlHidden1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "         "))
        ctlBatchVisibility = __BuildControlbatchvisibility()
        parser.AddParsedSubObject(ctlBatchVisibility)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        result = ctrl
        Return result
    End Function
End Class
End Namespace
