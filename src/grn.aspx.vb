Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DatamateFx40.Mediware.CAS.Core
Imports DatamateFx40.Mediware.CAS.Domain

Partial Public Class PharmacyStore_GRN
    Inherits System.Web.UI.Page

    Protected WithEvents form1 As HtmlForm
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents UpdateProgress1 As UpdateProgress
    Protected WithEvents UpdHome As UpdatePanel
    Protected WithEvents txtDocNo As HtmlInputText
    Protected WithEvents txtDate As HtmlInputText
    Protected WithEvents DRPtype As DropDownList
    Protected WithEvents txtReceivedOn As HtmlInputText
    Protected WithEvents txtSupplierName As HtmlInputText
    Protected WithEvents hidSupplierName As HtmlInputHidden
    Protected WithEvents hidSupplierCode As HtmlInputHidden
    Protected WithEvents hidIGSTsupplier As HtmlInputHidden
    Protected WithEvents hidSupplierGSTtin As HtmlInputHidden
    Protected WithEvents hdnPendPO As HtmlInputHidden
    Protected WithEvents hdnPendTempGRN As HtmlInputHidden
    Protected WithEvents txtManufacturerName As HtmlInputText
    Protected WithEvents hidManufacturerName As HtmlInputHidden
    Protected WithEvents hidManufacturerCode As HtmlInputHidden
    Protected WithEvents txtDescription As HtmlTextArea
    Protected WithEvents txtBillDate As HtmlInputText
    Protected WithEvents txtInvoiceNo As HtmlInputText
    Protected WithEvents hidInvoiceNo As HtmlInputHidden
    Protected WithEvents BTNfrmPO As Button
    Protected WithEvents BTNfrmTmpGRN As Button
    Protected WithEvents BTNfrmHeldGRN As Button
    Protected WithEvents chkCess As HtmlInputCheckBox
    Protected WithEvents chkGstInterState As HtmlInputCheckBox
    Protected WithEvents txtPaymentDate As HtmlInputText
    Protected WithEvents txtBillAmount As HtmlInputText
    Protected WithEvents txtCashDicountPer As HtmlInputText
    Protected WithEvents txtCashDicountAmount As HtmlInputText
    Protected WithEvents LBLtotal As Label
    Protected WithEvents hidTotBeforeRound As HtmlInputHidden
    Protected WithEvents LBLamount As Label
    Protected WithEvents LBLtax As Label
    Protected WithEvents LBLcess As Label
    Protected WithEvents LBLotherAmt As Label
    Protected WithEvents hidOtherChargeCommon As HtmlInputHidden
    Protected WithEvents hidITOtherCharge As HtmlInputHidden
    Protected WithEvents DivFunctionKeys As HtmlGenericControl
    Protected WithEvents DivOfferItem As HtmlGenericControl
    Protected WithEvents DivGSTtaxDisplay As HtmlGenericControl
    Protected WithEvents lblCGSTmain As Label
    Protected WithEvents LBLvalueCGST As Label
    Protected WithEvents LBLvalueSGST As Label
    Protected WithEvents updPanel1 As UpdatePanel
    Protected WithEvents divGrnItems As HtmlGenericControl
    Protected WithEvents hdnMode As HtmlInputHidden
    Protected WithEvents hdnLastEditItem As HtmlInputHidden
    Protected WithEvents hdnSavedBatches As HtmlInputHidden
    Protected WithEvents hdnSavedItems As HtmlInputHidden
    Protected WithEvents hdnpopupbatchmode As HtmlInputHidden
    Protected WithEvents hiddenIteCode As HtmlInputHidden
    Protected WithEvents hiddenItemName As HtmlInputHidden
    Protected WithEvents btnshowbatch As Button
    Protected WithEvents hdnslno As HtmlInputHidden
    Protected WithEvents rptGrnItems As Repeater
    Protected WithEvents updDisplayEnteredBatch As UpdatePanel
    Protected WithEvents hdnDisplayEnteredBatchMode As HtmlInputHidden
    Protected WithEvents rptDisplayEnteredBatch As Repeater
    Protected WithEvents divFooterTools As HtmlGenericControl
    Protected WithEvents hdnLastPurchaseData As HtmlInputHidden
    Protected WithEvents hdnPucSlNo As HtmlInputHidden
    Protected WithEvents hdnHeldPucSlNo As HtmlInputHidden
    Protected WithEvents hdnGRNapproved As HtmlInputHidden
    Protected WithEvents hdnStockApprovalParam As HtmlInputHidden
    Protected WithEvents CloseButton As HtmlInputButton
    Protected WithEvents btnBarPrint As HtmlInputButton
    Protected WithEvents btnPrint As HtmlInputButton
    Protected WithEvents btnDelete As HtmlInputButton
    Protected WithEvents BTNSave As HtmlButton
    Protected WithEvents BTNConvert As HtmlInputButton
    Protected WithEvents lblCancel As HtmlGenericControl
    Protected WithEvents btnTc As HtmlInputButton
    Protected WithEvents IMGhold As ImageButton
    Protected WithEvents divBatchInfo As HtmlGenericControl
    Protected WithEvents btnBatchClose As ImageButton
    Protected WithEvents txtOrginalAmount As HtmlInputHidden
    Protected WithEvents updPOPUP As UpdatePanel
    Protected WithEvents TdItemInformation As HtmlTableCell
    Protected WithEvents TdLastPurchaseDetails As HtmlTableCell
    Protected WithEvents hdnPOPUPMode As HtmlInputHidden
    Protected WithEvents hdnslnoforOC As HtmlInputHidden
    Protected WithEvents hidFrom As HtmlInputHidden
    Protected WithEvents rptPOPUPGrnBatches As Repeater
    Protected WithEvents BTNselectBatches As HtmlInputButton
    Protected WithEvents divOtherChargesForItem As HtmlGenericControl
    Protected WithEvents ImgOtherChargesClose As ImageButton
    Protected WithEvents updOtherChargesForItem As UpdatePanel
    Protected WithEvents hdnOtherChargesForItemMode As HtmlInputHidden
    Protected WithEvents rptOtherChargesForItem As Repeater
    Protected WithEvents BTNselectItemOtherCharges As Button
    Protected WithEvents BTNselectItemOtherChargesItemWise As Button
    Protected WithEvents divApplyCommonCharges As HtmlGenericControl
    Protected WithEvents btnCloseApplyCommonCharges As ImageButton
    Protected WithEvents rptCommonCharges As Repeater
    Protected WithEvents BTNCommonChargeApply As Button
    Protected WithEvents divApplyDiscount As HtmlGenericControl
    Protected WithEvents btnDiscountApplyClose As ImageButton
    Protected WithEvents txtEachDisPer As HtmlInputText
    Protected WithEvents txtEachDisAmt As HtmlInputText
    Protected WithEvents BTNeachDiscountApply As HtmlInputButton
    Protected WithEvents divOfferItems As HtmlGenericControl
    Protected WithEvents btncloseOfferitems As ImageButton
    Protected WithEvents divrepeater As HtmlGenericControl
    Protected WithEvents rptofferitems As Repeater
    Protected WithEvents hidLBLtotalFirst As HtmlInputHidden
    Protected WithEvents hidAmtDecimal As HtmlInputHidden
    Protected WithEvents hidItemDecimal As HtmlInputHidden
    Protected WithEvents hidTotalDecimal As HtmlInputHidden
    Protected WithEvents hidItemExpiry As HtmlInputHidden
    Protected WithEvents hidExpiryGrace As HtmlInputHidden
    Protected WithEvents hidItemListing As HtmlInputHidden
    Protected WithEvents hidexpbatch As HtmlInputHidden
    Protected WithEvents hidPOValidation As HtmlInputHidden
    Protected WithEvents hidActiveItem As HtmlInputHidden
    Protected WithEvents hidCess As HtmlInputHidden
    Protected WithEvents hidGST As HtmlInputHidden
    Protected WithEvents hidGrnQtyDecimal As HtmlInputHidden
    Protected WithEvents hidbarcodeprint As HtmlInputHidden
    Protected WithEvents hidbarcodeqty As HtmlInputHidden
    Protected WithEvents BTNforRetreiveData As Button
    Protected WithEvents btnForOfferItems As Button
    Protected WithEvents BTNforCalDiscount As Button
    Protected WithEvents BTNbatchReset As Button
    Protected WithEvents BTNresetTax As Button
    Protected WithEvents hidQuantityRound As HtmlInputHidden
    Protected WithEvents divTemporaryGRN As HtmlGenericControl
    Protected WithEvents btnCloseTemporaryGRN As ImageButton
    Protected WithEvents rptTemporaryGRN As Repeater
    Protected WithEvents BTNloadTemporaryGRN As Button
    Protected WithEvents BTNRefreshTemporaryGRN As Button
    Protected WithEvents divPurchaseOrder As HtmlGenericControl
    Protected WithEvents btnClosePurchaseOrder As ImageButton
    Protected WithEvents rdoPO As RadioButton
    Protected WithEvents rdoWO As RadioButton
    Protected WithEvents rptPurchaseOrder As Repeater
    Protected WithEvents BTNloadPurchaseOrder As Button
    Protected WithEvents BTNRefreshPurchaseOrder As Button
    Protected WithEvents divPOList As HtmlGenericControl
    Protected WithEvents btnClosePOList As ImageButton
    Protected WithEvents rptPOList As Repeater
    Protected WithEvents BTNloadPOList As Button
    Protected WithEvents BTNRefreshPOList As Button
    Protected WithEvents DivBarcodePrint As HtmlGenericControl
    Protected WithEvents BtnCloseBarcode As ImageButton
    Protected WithEvents div2 As HtmlGenericControl
    Protected WithEvents RptBarcode As Repeater
    Protected WithEvents btnBarCodePrint As Button
    Protected WithEvents hdnYesNo As HtmlInputHidden
    Protected WithEvents hdnMarkedPOs As HtmlInputHidden
    Protected WithEvents hidFromPO As HtmlInputHidden
    Protected WithEvents BTNactivateYesNo As HtmlInputButton
    Protected WithEvents btnprintbarcode As HtmlInputButton
    Protected WithEvents hdnEditMode As HtmlInputHidden
    Protected WithEvents hidEditBatchCliked As HtmlInputHidden
    Protected WithEvents divHeldGRN As HtmlGenericControl
    Protected WithEvents btnCloseHeldGRN As ImageButton
    Protected WithEvents RptHeldGrns As Repeater
    Protected WithEvents BTNloadHeldGRN As Button
    Protected WithEvents BTNRefreshHeldGRN As Button
    Protected WithEvents DivDIrectIssue As HtmlGenericControl
    Protected WithEvents hidPucSlno As HtmlInputHidden
    Protected WithEvents btnCloseStoreIssue As ImageButton
    Protected WithEvents ddlHospital As DropDownList
    Protected WithEvents ddltype As DropDownList
    Protected WithEvents troutlet As HtmlTableRow
    Protected WithEvents txtOutLet As HtmlInputText
    Protected WithEvents hidOuCode As HtmlInputHidden
    Protected WithEvents hidOucType As HtmlInputHidden
    Protected WithEvents trStore As HtmlTableRow
    Protected WithEvents txtStore As HtmlInputText
    Protected WithEvents hidStore As HtmlInputHidden
    Protected WithEvents txtIssuedBy As HtmlInputText
    Protected WithEvents txtReceivedBy As HtmlInputText
    Protected WithEvents BtsSaveDirectStoreIssue As Button
    Protected WithEvents BtnCloseConv As HtmlInputButton
    Protected WithEvents divCancelReason As HtmlGenericControl
    Protected WithEvents txtCancelReason As HtmlTextArea
    Protected WithEvents btnOkCancel As HtmlInputButton
    Protected WithEvents Hidden1 As HtmlInputHidden
    Protected WithEvents batchvisibility As HtmlInputHidden

    ''' <summary>
    ''' The GRN being entered: its items, each with its batches, kept for the user's session.
    ''' </summary>
    Protected ReadOnly Property GrnItemList As List(Of GrnItems)
        Get
            If Session("GrnItems") Is Nothing Then Session("GrnItems") = New List(Of GrnItems)
            Return CType(Session("GrnItems"), List(Of GrnItems))
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Session("GrnItems") = New List(Of GrnItems)
            BindGrnItems()
        End If
    End Sub

    Private Sub BindGrnItems()
        rptGrnItems.DataSource = GrnItemList.Where(Function(item) Not item.IsRemoved).ToList()
        rptGrnItems.DataBind()
    End Sub

    ''' <summary>
    ''' Name of a quantity unit code as the page's unit lists show it.
    ''' </summary>
    Protected Function getUnitName(ByVal unitCode As String) As String
        Select Case unitCode
            Case "B"
                Return "Box"
            Case "P"
                Return "Pack"
            Case "N"
                Return "No"
        End Select
        Return unitCode
    End Function

    Protected Function GetpurTypeText(ByVal purType As String) As String
        Select Case purType
            Case "P"
                Return "PO"
            Case "W"
                Return "WO"
        End Select
        Return purType
    End Function

    Protected Function TrimData(ByVal text As String, ByVal length As Integer) As String
        If text.Length <= length Then Return text
        Return text.Substring(0, length) & "..."
    End Function

    ''' <summary>
    ''' CSS classes of a document's select box: the kind of document ("P" purchase order, "T" temporary GRN)
    ''' and its GST kind, which the page's script compares with the supplier's before the documents load.
    ''' </summary>
    Protected Function ConfirmGSTclasses(ByVal docType As String, ByVal igstBill As String, ByVal gstSupplier As String) As String
        Return If(docType = "P", "chkPO", "chkTmpGRN") & If(igstBill = "Y", " IGSTBill", " LocalBill") & If(gstSupplier = "Y", " GSTSupplier", " NonGSTSupplier")
    End Function

End Class
