Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DatamateFx40.Mediware.CAS.Core
Imports DatamateFx40.Mediware.CAS.Domain

Partial Public Class PharmacyStore_GRN
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' The page's server controls, matched to the markup by id. WithEvents lets the Handles clauses
    ''' of the event procedures below attach to them, and each Html* field posts its Value back on
    ''' every request, which is how the hidden fields carry the page's state from one postback to
    ''' the next.
    ''' </summary>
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
    ''' <summary>
    ''' hdnPucSlNo holds the database key of the GRN opened in the page and is empty for a new one.
    ''' Read through ToDecimal, empty counts as nought, which SaveGrn takes as a GRN still to be
    ''' inserted and SavedGrn as none saved.
    ''' </summary>
    Protected WithEvents hdnPucSlNo As HtmlInputHidden
    ''' <summary>
    ''' hdnHeldPucSlNo takes the key of a held GRN when BTNloadHeldGRN opens it; ClearPage empties
    ''' it again.
    ''' </summary>
    Protected WithEvents hdnHeldPucSlNo As HtmlInputHidden
    ''' <summary>
    ''' hdnGRNapproved holds the PUC_STATUS of the GRN last opened by LoadGrn: S lets Page_PreRender
    ''' enable the convert button, C makes IsDeleted refuse saving and holding, and it is empty for
    ''' a new GRN.
    ''' </summary>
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
    ''' <summary>
    ''' hidLBLtotalFirst keeps the total before cash discount that ShowTotals last showed. Comparing
    ''' against it tells ShowTotals whether the total has moved since, and only then is a percent
    ''' cash discount turned into an amount again.
    ''' </summary>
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
    ''' <summary>
    ''' hdnMarkedPOs carries the POC_SLNO keys of the ticked orders, comma separated, so that
    ''' BindPOList can list their items again on a refresh postback.
    ''' </summary>
    Protected WithEvents hdnMarkedPOs As HtmlInputHidden
    Protected WithEvents hidFromPO As HtmlInputHidden
    Protected WithEvents BTNactivateYesNo As HtmlInputButton
    Protected WithEvents btnprintbarcode As HtmlInputButton
    ''' <summary>
    ''' hdnEditMode names the GRN key that the page's script asks BTNforRetreiveData to open;
    ''' LoadGrn also sets it to the key it opened.
    ''' </summary>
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

    ' ---------- the GRN kept for the user's session ----------

    ''' <summary>
    ''' The GRN being entered: its items, each with its batches, kept for the user's session.
    ''' </summary>
    Protected ReadOnly Property GrnItemList As List(Of GrnItems)
        Get
            ' The list is created on first use and kept under one session key, so every postback
            ' of the session works on the same list until NewGrn removes the key. The repeater
            ' rows are only a view of it, rebuilt by BindGrnItems.
            If Session("GrnItems") Is Nothing Then Session("GrnItems") = New List(Of GrnItems)
            Return CType(Session("GrnItems"), List(Of GrnItems))
        End Get
    End Property

    ''' <summary>
    ''' The batches in the batch popup, for the item whose Slno is Session("BatchItem"); they are stored on
    ''' the item only by "Add Batch".
    ''' </summary>
    Private ReadOnly Property PopupBatches As List(Of BatchListWithOtherCharges)
        Get
            ' The popup works on copies made by CopyBatch, so edits and deletions there leave the
            ' item's own batches unchanged until BTNselectBatches copies them back; CloseBatches
            ' simply drops them.
            If Session("PopupBatches") Is Nothing Then Session("PopupBatches") = New List(Of BatchListWithOtherCharges)
            Return CType(Session("PopupBatches"), List(Of BatchListWithOtherCharges))
        End Get
    End Property

    ''' <summary>The charges in the other-charges popup, stored on their batch only by "Select".</summary>
    Private ReadOnly Property PopupCharges As List(Of ItemWiseOtherCharges)
        Get
            ' OpenOtherCharges fills this with the target's own charge objects in a new list, so
            ' adding or removing rows here does not touch the target's list until a Select button
            ' stores it.
            If Session("PopupCharges") Is Nothing Then Session("PopupCharges") = New List(Of ItemWiseOtherCharges)
            Return CType(Session("PopupCharges"), List(Of ItemWiseOtherCharges))
        End Get
    End Property

    ''' <summary>The charges of the batch being entered in the batch entry row, before it is added.</summary>
    Private Property EntryCharges As List(Of ItemWiseOtherCharges)
        Get
            ' Unlike the other session lists, this one is not created on read. Nothing means the
            ' entry row has no charges, which Calculate and the save loop both take as none.
            Return CType(Session("EntryCharges"), List(Of ItemWiseOtherCharges))
        End Get
        Set(ByVal value As List(Of ItemWiseOtherCharges))
            Session("EntryCharges") = value
        End Set
    End Property

    ''' <summary>The common charges of the GRN, shared out over its items.</summary>
    Private ReadOnly Property CommonCharges As DataTable
        Get
            ' Every column is a string, amounts included as Amount formatted them, so readers go
            ' through ToDecimal. The table is built once per session, and NewGrn's removal of the
            ' key makes the next read build an empty one.
            If Session("CommonCharges") Is Nothing Then
                Dim table As New DataTable()
                For Each column As String In {"Slno", "ChargesName", "ChargesCode", "ChargesAlias", "EXCLUDESTOCKVAL", "TypeName", "TypeCode", "Amount"}
                    table.Columns.Add(column, GetType(String))
                Next
                Session("CommonCharges") = table
            End If
            Return CType(Session("CommonCharges"), DataTable)
        End Get
    End Property

    Private Sub NewGrn()
        ' Forgets every session value of the GRN being entered, popups included, and the
        ' properties above recreate empty lists on their next read. DisplayItem is not among the
        ' keys, so LoadGrn and ClearPage follow this with ShowEnteredBatches on an empty Slno.
        For Each key As String In {"GrnItems", "PopupBatches", "PopupCharges", "EntryCharges", "CommonCharges", "BatchItem", "EditBatch"}
            Session.Remove(key)
        Next
    End Sub

    ' ---------- opening the page ----------

    Public Sub New()
        ' The radio buttons of the order popup post nothing while neither is ticked, which Mono's event
        ' validation refuses on every postback; the page's other markup turns it off as well.
        EnableEventValidation = False
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Mono lists a panel updated with its parent as one to refresh on its own; the panels of the
        ' popups are missing from the browser's page until they open, so they refresh only with UpdHome.
        updPOPUP.UpdateMode = UpdatePanelUpdateMode.Conditional
        updOtherChargesForItem.UpdateMode = UpdatePanelUpdateMode.Conditional
        ' A click on btnPrint must be a full postback, because its handler replaces the whole
        ' response with a printable page, which a partial postback of an UpdatePanel could not
        ' take in.
        ScriptManager1.RegisterPostBackControl(btnPrint)
        ' Only the first request starts a fresh GRN. Session state left by an earlier visit is
        ' cleared, the settings are copied into hidden fields once and travel with each postback
        ' from then on, and both dates default to today.
        If Not IsPostBack Then
            NewGrn()
            LoadSettings()
            txtDate.Value = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txtReceivedOn.Value = txtDate.Value
            BindGrnItems()
        ElseIf Request.Form("__EVENTTARGET") = "divApplyCommonCharges" Then
            ShowCommonCharges()
        End If
    End Sub

    Protected Sub Page_PreRender(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PreRender
        ' PreRender runs after the event handlers, so the supplier-dependent controls, the GST
        ' label and the totals reflect whatever this request's handler changed. ShowTotals runs on
        ' every request, whatever the event.
        DivOfferItem.Visible = hidSupplierCode.Value <> ""
        btnTc.Disabled = hidSupplierCode.Value = ""
        ' A removed attribute does not outlive the request, so the disabled state is set on every one.
        BTNConvert.Disabled = hdnGRNapproved.Value <> "S"
        ShowTotals()
        lblCGSTmain.Text = If(chkGstInterState.Checked, "IGST", "CGST")
    End Sub

    ''' <summary>The page's settings, from web.config, into the hidden fields its script and code read.</summary>
    Private Sub LoadSettings()
        ' Each setting falls back to the given default when web.config lacks the key. The hidden
        ' fields are read back by Places, AddBatchRow and the checks on later postbacks.
        hidAmtDecimal.Value = Setting("AmtDecimal", "2")
        hidItemDecimal.Value = Setting("ItemDecimal", "2")
        hidTotalDecimal.Value = Setting("TotalDecimal", "2")
        hidGrnQtyDecimal.Value = Setting("GrnQtyDecimal", "0")
        hidQuantityRound.Value = Setting("QuantityRound", "N")
        hidItemExpiry.Value = Setting("ItemExpiry", "Y")
        hidExpiryGrace.Value = Setting("ExpiryGrace", "0")
        hidCess.Value = Setting("Cess", "Y")
        hidGST.Value = Setting("GST", "Y")
        hidPOValidation.Value = Setting("POValidation", "Y")
        hidItemListing.Value = Setting("ItemListing", "")
        hdnStockApprovalParam.Value = Setting("StockApprovalParam", "N")
        ' CentralHospital has no hidden field, so it travels in ViewState, where
        ' BTNConvert_ServerClick compares it with the exact text True.
        ViewState("CentralHospital") = Setting("CentralHospital", "False")
    End Sub

    Private Shared Function Setting(ByVal name As String, ByVal fallback As String) As String
        ' The fallback is used only when the key is absent; a key present with an empty value
        ' yields the empty string.
        Return If(ConfigurationManager.AppSettings(name), fallback)
    End Function

    ' ---------- numbers, dates and fields ----------

    ''' <summary>
    ''' Reads a number the page wrote as a string. The data classes' strings are formatted with the current
    ''' culture, so they are parsed with it; an empty or unreadable value is nought.
    ''' </summary>
    Private Shared Function ToDecimal(ByVal text As String) As Decimal
        Dim value As Decimal
        ' NumberStyles.Any also accepts group separators, a currency sign and parentheses, so in a
        ' culture with comma grouping "1,250.50" reads as 1250.5. Nothing, empty or text such as
        ' "abc" gives nought rather than an exception, and the validations rely on this when they
        ' test for values of nought or less.
        If Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, value) Then Return value
        Return 0D
    End Function

    Private Function Places(ByVal field As HtmlInputHidden, ByVal fallback As Integer) As Integer
        Dim value As Integer
        ' An empty or non-integer hidden field gives the fallback, so formatting still has a
        ' number of places to use.
        If Integer.TryParse(field.Value, value) Then Return value
        Return fallback
    End Function

    Private Function Amount(ByVal value As Decimal) As String
        ' The value is rounded half away from zero before formatting, so with two places 2.345
        ' shows as 2.35 instead of the 2.34 that banker's rounding gives. The places are read from
        ' hidTotalDecimal on each call.
        Return Math.Round(value, Places(hidTotalDecimal, 2), MidpointRounding.AwayFromZero).ToString("F" & Places(hidTotalDecimal, 2), CultureInfo.CurrentCulture)
    End Function

    Private Function Rate(ByVal value As Decimal) As String
        ' Rounds the same way as Amount but uses the AmtDecimal places, for rates and MRPs; with
        ' three places 12.5 shows as 12.500.
        Return Math.Round(value, Places(hidAmtDecimal, 2), MidpointRounding.AwayFromZero).ToString("F" & Places(hidAmtDecimal, 2), CultureInfo.CurrentCulture)
    End Function

    Private Shared Function Number(ByVal value As Decimal) As String
        ' At most two decimals and no trailing zeros: 12.50 gives "12.5", 3.00 gives "3" and 7.126
        ' gives "7.13". Quantities, percents and ratios are kept as strings in this form.
        Return value.ToString("0.##", CultureInfo.CurrentCulture)
    End Function

    Private Shared Function ToDate(ByVal text As String) As Object
        Dim value As Date
        ' Returns Object so the result can go straight into a command parameter. It is a Date, or
        ' DBNull for empty text or text not written as two-digit day, two-digit month and
        ' four-digit year; the database stores DBNull as NULL, and AddBatchRow takes it as a badly
        ' written date.
        If Date.TryParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, value) Then Return value
        Return DBNull.Value
    End Function

    Private Shared Function DateText(ByVal value As Object) As String
        ' The reverse of ToDate: Nothing and DBNull give an empty string, and any other value goes
        ' through CDate and is written as dd/MM/yyyy.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CDate(value).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The posted value of a field inside a repeater item (or any container), by its id.</summary>
    Private Shared Function GetValue(ByVal container As Control, ByVal id As String) As String
        Dim ctrl As Control = container.FindControl(id)
        ' HtmlInputCheckBox derives from HtmlInputControl, so it is tested first; otherwise a
        ' checkbox would return its value attribute instead of Y or N. A RadioButton is a CheckBox
        ' and also gives Y or N. An id not found in the container gives an empty string.
        If TypeOf ctrl Is HtmlInputCheckBox Then Return If(CType(ctrl, HtmlInputCheckBox).Checked, "Y", "N")
        If TypeOf ctrl Is HtmlInputControl Then Return CType(ctrl, HtmlInputControl).Value.Trim()
        If TypeOf ctrl Is HtmlTextArea Then Return CType(ctrl, HtmlTextArea).Value.Trim()
        If TypeOf ctrl Is HtmlSelect Then Return CType(ctrl, HtmlSelect).Value
        If TypeOf ctrl Is ListControl Then Return CType(ctrl, ListControl).SelectedValue
        If TypeOf ctrl Is CheckBox Then Return If(CType(ctrl, CheckBox).Checked, "Y", "N")
        Return ""
    End Function

    Private Shared Sub SetValue(ByVal container As Control, ByVal id As String, ByVal value As String)
        ' Uses the same order of type tests as GetValue. A text area or list control under the id,
        ' or no control at all, is left unchanged, and a checkbox is ticked only by exactly Y.
        Dim ctrl As Control = container.FindControl(id)
        If TypeOf ctrl Is HtmlInputCheckBox Then
            CType(ctrl, HtmlInputCheckBox).Checked = value = "Y"
        ElseIf TypeOf ctrl Is HtmlInputControl Then
            CType(ctrl, HtmlInputControl).Value = value
        ElseIf TypeOf ctrl Is HtmlSelect Then
            CType(ctrl, HtmlSelect).Value = value
        ElseIf TypeOf ctrl Is CheckBox Then
            CType(ctrl, CheckBox).Checked = value = "Y"
        End If
    End Sub

    Private Shared Function FooterOf(ByVal repeater As Repeater) As RepeaterItem
        ' The footer is the repeater's last child. That holds only for a repeater with a
        ' FooterTemplate, and only after it has been bound or rebuilt; callers that rebind do so
        ' first and fill the footer afterwards, because DataBind recreates the footer's controls.
        Return CType(repeater.Controls(repeater.Controls.Count - 1), RepeaterItem)
    End Function

    ''' <summary>Shows a message in the page's script, after a full or a partial postback.</summary>
    Private Sub ShowMessage(ByVal text As String)
        ' Registering through ScriptManager makes the script run after partial postbacks too. The
        ' key is always message, and a second registration with the same type and key in one
        ' response is ignored, so only the first message of a request shows.
        ' JavaScriptStringEncode stops quotes in the text from ending the script string.
        ScriptManager.RegisterStartupScript(Me, GetType(Page), "message", "ShowMessage('" & HttpUtility.JavaScriptStringEncode(text) & "');", True)
    End Sub

    ''' <summary>Shows or hides a popup that its markup hides with display: none.</summary>
    Private Shared Sub ShowDiv(ByVal div As HtmlGenericControl, ByVal show As Boolean)
        ' Both spellings of the hidden rule are stripped before one is added back, so repeated
        ' calls never stack them. The div's markup must carry a style attribute, because Replace
        ' is called on it directly.
        Dim style As String = div.Attributes("style").Replace("display: none;", "").Replace("display:none;", "").Trim()
        div.Attributes("style") = If(show, style, style & " display: none;")
    End Sub

    ' ---------- the database ----------

    Private Shared Function OpenConnection() As MySqlConnection
        ' The connection is returned open, and every caller wraps it in Using so it is closed when
        ' the caller's work is done.
        Dim connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("GRN").ConnectionString)
        connection.Open()
        Return connection
    End Function

    ''' <summary>A command whose values are its parameters, named @p0, @p1, ... in the SQL.</summary>
    Private Shared Function NewCommand(ByVal connection As MySqlConnection, ByVal transaction As MySqlTransaction, ByVal sql As String, ByVal values As Object()) As MySqlCommand
        Dim command As New MySqlCommand(sql, connection, transaction)
        ' Values are bound in order, the i-th to @pi, so the SQL must number its placeholders from
        ' @p0 in the order of the values; Nothing becomes DBNull. AddWithValue takes the parameter
        ' type from the value's .NET type, which is why callers convert to Integer, Decimal or
        ' Date first.
        For i As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return command
    End Function

    Private Shared Function GetTable(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
        ' Each call opens and closes its own connection, so reads made through GetTable are
        ' outside any transaction a caller holds. The barcodes that SaveGrn reads before opening
        ' its own transaction are one such read.
        Using connection As MySqlConnection = OpenConnection()
            Dim table As New DataTable()
            Using adapter As New MySqlDataAdapter(NewCommand(connection, Nothing, sql, values))
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Private Shared Function Execute(ByVal connection As MySqlConnection, ByVal transaction As MySqlTransaction, ByVal sql As String, ByVal ParamArray values As Object()) As Object
        ' ExecuteScalar returns the first column of the first row, or Nothing when there is none.
        ' For the INSERT …; SELECT LAST_INSERT_ID() commands that value is the new row's key; for
        ' plain UPDATE and DELETE statements the result is ignored.
        Return NewCommand(connection, transaction, sql, values).ExecuteScalar()
    End Function

    ''' <summary>The rows of a table as name-value pairs, the form the page's script reads.</summary>
    Private Shared Function ToRows(ByVal table As DataTable) As List(Of Dictionary(Of String, Object))
        Dim rows As New List(Of Dictionary(Of String, Object))
        For Each row As DataRow In table.Rows
            Dim values As New Dictionary(Of String, Object)
            For Each column As DataColumn In table.Columns
                ' DBNull becomes an empty string and decimals are formatted by Number, so the
                ' page's script gets at most two decimal places; values of every other type are
                ' passed as read.
                values(column.ColumnName) = If(IsDBNull(row(column)), "", If(TypeOf row(column) Is Decimal, Number(CDec(row(column))), row(column)))
            Next
            rows.Add(values)
        Next
        Return rows
    End Function

    ' ---------- the page's methods: choosing by name ----------

    Private Const ItemColumns As String = "I.IT_CODE, I.ITC_DESC, I.ITC_ALIAS, I.ITC_HSNCODE, I.ITC_UNIT, I.ITN_PRATE, I.ITN_MRP, I.ITC_BATCHREQ, I.ITC_MARGINREQ, I.ITN_MARGINPER, I.ITN_RANGEMARGINPER, I.ITC_PURRATEFOR, I.ITC_MRPRATEFOR, I.ITN_STRIPQTY, I.ITN_PACKQTY, I.ITN_CESSPER, T.TX_CODE, T.TXC_NAME, T.TXC_ALIAS, T.TXN_PURTAXPER, T.TXN_SALETAXPER, T.TXN_CGSTRATIO, T.TXN_SGSTRATIO, T.TXN_MRPTAXPER, T.TXC_TAXREQUIRED"

    ''' <summary>
    ''' Page methods are Shared and called from the page's script, so they reach only their
    ''' arguments and the database, never the page's controls. Each search matches names that start
    ''' with the typed prefix, twenty at most where a LIMIT is given.
    ''' </summary>
    <WebMethod(EnableSession:=True)>
    Public Shared Function GetSuppliers(ByVal prefix As String) As List(Of Dictionary(Of String, Object))
        ' PENDINGPO counts the supplier's approved orders that have an item balance above nought,
        ' and PENDINGTEMPGRN counts its temporary GRNs still in status P. A Nothing prefix
        ' concatenates to just %, which matches every name.
        Return ToRows(GetTable("SELECT S.SU_CODE, S.SUC_NAME, S.SUC_IGST, S.SUC_GSTIN, " &
            "(SELECT COUNT(*) FROM PURCHASEORDER P WHERE P.SU_CODE = S.SU_CODE AND P.POC_APPROVED = 'Y' AND EXISTS (SELECT 1 FROM PURCHASEORDERITEM D WHERE D.POC_SLNO = P.POC_SLNO AND D.POI_BALQTY > 0)) AS PENDINGPO, " &
            "(SELECT COUNT(*) FROM TEMPGRN G WHERE G.SU_CODE = S.SU_CODE AND G.GRC_STATUS = 'P') AS PENDINGTEMPGRN " &
            "FROM SUPPLIER S WHERE S.SUC_NAME LIKE @p0 ORDER BY S.SUC_NAME LIMIT 20", prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetManufacturers(ByVal prefix As String) As List(Of Dictionary(Of String, Object))
        Return ToRows(GetTable("SELECT MF_CODE, MFC_NAME FROM MANUFACTURER WHERE MFC_NAME LIKE @p0 ORDER BY MFC_NAME LIMIT 20", prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetItems(ByVal prefix As String, ByVal byCode As Boolean) As List(Of Dictionary(Of String, Object))
        ' byCode only picks one of two fixed column names, so the typed prefix still goes in as a
        ' parameter: True searches the item alias, False the description.
        Return ToRows(GetTable("SELECT " & ItemColumns & " FROM ITEM I JOIN TAXTYPE T ON T.TX_CODE = I.TX_CODE WHERE " &
            If(byCode, "I.ITC_ALIAS", "I.ITC_DESC") & " LIKE @p0 ORDER BY I.ITC_DESC LIMIT 20", prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetTaxTypes(ByVal prefix As String) As List(Of Dictionary(Of String, Object))
        Return ToRows(GetTable("SELECT TX_CODE, TXC_NAME, TXC_ALIAS, TXN_PURTAXPER, TXN_SALETAXPER, TXN_CGSTRATIO, TXN_SGSTRATIO, TXN_MRPTAXPER, TXC_TAXREQUIRED FROM TAXTYPE WHERE TXC_NAME LIKE @p0 ORDER BY TXC_NAME", prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetCharges(ByVal prefix As String) As List(Of Dictionary(Of String, Object))
        Return ToRows(GetTable("SELECT CH_CODE, CHC_NAME, CHC_ALIAS, CHC_TYPE, CHC_TYPENAME, CHC_EXCLUDESTOCKVAL FROM CHARGE WHERE CHC_NAME LIKE @p0 ORDER BY CHC_NAME", prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetOutlets(ByVal prefix As String, ByVal mhcode As String) As List(Of Dictionary(Of String, Object))
        ' Outlets, and stores in GetStores, are limited to the hospital whose MH_CODE the script
        ' passes, matched exactly, with the name prefix as the second parameter.
        Return ToRows(GetTable("SELECT OU_CODE, OUC_NAME, OUC_TYPE FROM OUTLET WHERE MH_CODE = @p0 AND OUC_NAME LIKE @p1 ORDER BY OUC_NAME", mhcode, prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetStores(ByVal prefix As String, ByVal mhcode As String) As List(Of Dictionary(Of String, Object))
        Return ToRows(GetTable("SELECT ST_CODE, STC_NAME FROM STORE WHERE MH_CODE = @p0 AND STC_NAME LIKE @p1 ORDER BY STC_NAME", mhcode, prefix & "%"))
    End Function

    <WebMethod(EnableSession:=True)>
    Public Shared Function GetSupplierTerms(ByVal supplierCode As String) As String
        Dim table As DataTable = GetTable("SELECT SUC_TERMS FROM SUPPLIER WHERE SU_CODE = @p0", supplierCode)
        ' A supplier code with no row gives an empty string.
        Return If(table.Rows.Count = 0, "", CStr(table.Rows(0)("SUC_TERMS")))
    End Function

    ' ---------- the item rows ----------

    Private Function FindItem(ByVal slno As String) As GrnItems
        ' Matching is on the Slno text, so "2" and "02" are different rows. The result is Nothing
        ' when no row matches, which every caller tests for.
        Return GrnItemList.FirstOrDefault(Function(item) item.Slno = slno)
    End Function

    Private Function NextSlno(ByVal slnos As IEnumerable(Of String)) As String
        ' The next number is one more than the largest present: {"1", "3"} gives "4", an empty
        ' list gives "1", and text that is not a number counts as nought. Item rows keep their
        ' numbers after a deletion, so gaps stay, whereas batches and charges are renumbered on
        ' delete.
        Return (slnos.Select(Function(slno) CInt(ToDecimal(slno))).DefaultIfEmpty(0).Max() + 1).ToString(CultureInfo.CurrentCulture)
    End Function

    ''' <summary>The rows of the grid: every item of the GRN but those removed, or back in the footer for change.</summary>
    Private Sub BindGrnItems()
        ' A row being changed lives in the footer instead, and removed rows stay in the list only
        ' for SaveGrn. The totals are worked out again from the list on every bind.
        rptGrnItems.DataSource = GrnItemList.Where(Function(item) Not item.IsRemoved AndAlso Not item.IsEdited).ToList()
        rptGrnItems.DataBind()
        ShowTotals()
    End Sub

    Protected Sub rptGrnItems_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles rptGrnItems.ItemCommand
        ' The footer commands AddRow, ClearTxt and callbatch act on e.Item as the footer; the
        ' other commands carry the row's Slno as their argument.
        Select Case e.CommandName
            Case "AddRow"
                AddItemRow(e.Item)
            Case "ClearTxt"
                ' Clearing the footer ends any change: the row flagged as being changed goes back
                ' into the grid with its stored values, because the footer's typed values are
                ' never read.
                For Each item As GrnItems In GrnItemList
                    item.IsEdited = False
                Next
                BindGrnItems()
            Case "EditRow"
                EditItemRow(FindItem(CStr(e.CommandArgument)))
            Case "DeleteRow"
                DeleteItemRow(FindItem(CStr(e.CommandArgument)))
            Case "EditBatch"
                OpenBatches(FindItem(CStr(e.CommandArgument)))
            ' Adds or updates the footer's item and opens its batches in one step. When the footer
            ' fails validation, AddItemRow returns Nothing and OpenBatches does nothing.
            Case "callbatch"
                OpenBatches(AddItemRow(e.Item))
            Case "showBatch"
                ShowEnteredBatches(CStr(e.CommandArgument))
        End Select
    End Sub

    ''' <summary>
    ''' Adds the item of the footer as a row, or puts it back in place of the row that was being changed.
    ''' </summary>
    Private Function AddItemRow(ByVal footer As RepeaterItem) As GrnItems
        ' The typed name must still equal the name picked from the list, which hidFitemName keeps,
        ' so a name edited after picking is refused. The tax type needs both its name and its
        ' code.
        If GetValue(footer, "txtFitemName") = "" OrElse GetValue(footer, "hidFitemCode") = "" OrElse GetValue(footer, "txtFitemName") <> GetValue(footer, "hidFitemName") Then
            ShowMessage("Choose the item.")
            Return Nothing
        End If
        If GetValue(footer, "txtFitemCode") = "" Then
            ShowMessage("Enter the item code.")
            Return Nothing
        End If
        If GetValue(footer, "txtFtaxTypeName") = "" OrElse GetValue(footer, "hidFtaxTypeCode") = "" Then
            ShowMessage("Choose the tax type.")
            Return Nothing
        End If
        ' Only EditItemRow fills hidFitemSlno, so an empty value makes a new Direct row with no
        ' document, numbered after the largest Slno.
        Dim item As GrnItems = FindItem(GetValue(footer, "hidFitemSlno"))
        If item Is Nothing Then
            item = New GrnItems With {.Slno = NextSlno(GrnItemList.Select(Function(row) row.Slno)), .TypeCode = "D", .TypeName = "Direct", .DocNo = "", .DocShowNo = "", .DocDt = ""}
            GrnItemList.Add(item)
        End If
        item.ItemName = GetValue(footer, "txtFitemName")
        item.ItemAlias = GetValue(footer, "txtFitemCode")
        item.ItemCode = GetValue(footer, "hidFitemCode")
        item.PreItemCode = GetValue(footer, "PrehidFitemCode")
        item.Prate = GetValue(footer, "hidFPrate")
        item.MRP = GetValue(footer, "hidFMRP")
        item.OrgMRP = GetValue(footer, "hidFOrgMRP")
        item.BatchRequired = GetValue(footer, "hidFBatchRequired")
        item.MarginRequired = GetValue(footer, "hidFMarginRequired")
        item.ItemMarginPer = GetValue(footer, "hidFItemMarginPer")
        item.RangeMarginPer = GetValue(footer, "hidFRangeMarginPer")
        item.PurRateFor = GetValue(footer, "hidFPurRateFor")
        item.MrpRateFor = GetValue(footer, "hidFMrpRateFor")
        ' Empty or unreadable pack counts become nought, which StripPackOf treats as not given.
        item.StripQty = CInt(ToDecimal(GetValue(footer, "hidFStripQty")))
        item.PackQty = CInt(ToDecimal(GetValue(footer, "hidFPackQty")))
        item.HsnCode = GetValue(footer, "txtHsnCode")
        item.ItemUnit = GetValue(footer, "txtUnit")
        item.TaxTypeName = GetValue(footer, "txtFtaxTypeName")
        item.TaxTypeCode = GetValue(footer, "hidFtaxTypeCode")
        item.PurTaxPer = GetValue(footer, "hidFPurTaxPer")
        item.SaleTaxPer = GetValue(footer, "hidFSaleTaxPer")
        item.CGSTRatio = GetValue(footer, "hidFCGSTRatio")
        item.SGSTRatio = GetValue(footer, "hidFSGSTRatio")
        item.MrpTaxPer = GetValue(footer, "hidFMrpTaxPer")
        item.TAlias = GetValue(footer, "hidFAlias")
        item.TaxRequired = GetValue(footer, "hidFFreeQtyTaxRequired")
        item.MCN_CESSPER = CDbl(ToDecimal(GetValue(footer, "hidFCessPer")))
        item.IsEdited = False
        ' A changed row may have a new tax type or new rates, so its stored batches take the
        ' item's tax again and are worked out anew. A change from 12 to 18 percent, for example,
        ' raises every batch's tax and value, and then the row's total.
        If item.BatchList IsNot Nothing Then
            For Each batch As BatchListWithOtherCharges In item.BatchList
                CopyTax(item, batch)
                Calculate(batch, item)
            Next
            UpdateItemTotals(item)
        End If
        BindGrnItems()
        Return item
    End Function

    Private Sub EditItemRow(ByVal item As GrnItems)
        If item Is Nothing Then Return
        ' Only one row can be in the footer, so the flag is set on the chosen row and cleared on
        ' all others. The grid is bound first so the footer is recreated before it is filled;
        ' binding afterwards would lose these values.
        For Each row As GrnItems In GrnItemList
            row.IsEdited = row Is item
        Next
        BindGrnItems()
        Dim footer As RepeaterItem = FooterOf(rptGrnItems)
        SetValue(footer, "hidFitemSlno", item.Slno)
        SetValue(footer, "txtFtypeName", item.TypeName)
        SetValue(footer, "txtFtypeCode", item.TypeCode)
        SetValue(footer, "txtDocNo", item.DocShowNo)
        SetValue(footer, "hidFDocShowNo", item.DocShowNo)
        SetValue(footer, "hidFDocNo", item.DocNo)
        SetValue(footer, "txtDocDate", item.DocDt)
        SetValue(footer, "txtFitemName", item.ItemName)
        SetValue(footer, "hidFitemName", item.ItemName)
        SetValue(footer, "hidFItemAlias", item.ItemAlias)
        SetValue(footer, "txtFitemCode", item.ItemAlias)
        SetValue(footer, "hidFitemCode", item.ItemCode)
        SetValue(footer, "PrehidFitemCode", item.PreItemCode)
        SetValue(footer, "hidFPrate", item.Prate)
        SetValue(footer, "hidFMRP", item.MRP)
        SetValue(footer, "hidFOrgMRP", item.OrgMRP)
        SetValue(footer, "hidFBatchRequired", item.BatchRequired)
        SetValue(footer, "hidFMarginRequired", item.MarginRequired)
        SetValue(footer, "hidFItemMarginPer", item.ItemMarginPer)
        SetValue(footer, "hidFRangeMarginPer", item.RangeMarginPer)
        SetValue(footer, "hidFPurRateFor", item.PurRateFor)
        SetValue(footer, "hidFMrpRateFor", item.MrpRateFor)
        SetValue(footer, "hidFStripQty", item.StripQty.ToString(CultureInfo.CurrentCulture))
        SetValue(footer, "hidFPackQty", item.PackQty.ToString(CultureInfo.CurrentCulture))
        SetValue(footer, "txtHsnCode", item.HsnCode)
        SetValue(footer, "hidFHsnCode", item.HsnCode)
        SetValue(footer, "txtUnit", item.ItemUnit)
        SetValue(footer, "txtFtaxTypeName", item.TaxTypeName)
        SetValue(footer, "hidFtaxTypeName", item.TaxTypeName)
        SetValue(footer, "hidFtaxTypeCode", item.TaxTypeCode)
        SetValue(footer, "hidFPurTaxPer", item.PurTaxPer)
        SetValue(footer, "hidFSaleTaxPer", item.SaleTaxPer)
        SetValue(footer, "hidFCGSTRatio", item.CGSTRatio)
        SetValue(footer, "hidFSGSTRatio", item.SGSTRatio)
        SetValue(footer, "hidFMrpTaxPer", item.MrpTaxPer)
        SetValue(footer, "hidFAlias", item.TAlias)
        SetValue(footer, "hidFFreeQtyTaxRequired", item.TaxRequired)
        ' The cess percent is a Double on the item and goes through Number, so it shows at most
        ' two decimals.
        SetValue(footer, "hidFCessPer", Number(CDec(item.MCN_CESSPER)))
    End Sub

    ''' <summary>Removes a row; a row already saved stays, marked removed, so that saving deletes it.</summary>
    Private Sub DeleteItemRow(ByVal item As GrnItems)
        If item Is Nothing Then Return
        If item.IsSaved Then
            item.IsRemoved = True
        Else
            GrnItemList.Remove(item)
        End If
        BindGrnItems()
        ' If the batches shown under the grid belonged to this row, the list is cleared, since
        ' ShowEnteredBatches shows nothing for a removed or missing row.
        If CStr(Session("DisplayItem")) = item.Slno Then ShowEnteredBatches("")
    End Sub

    ''' <summary>The batches of a row, shown under the grid.</summary>
    Private Sub ShowEnteredBatches(ByVal slno As String)
        ' The row is remembered in DisplayItem so that later recalculations and the stored-batch
        ' charges popup can find it. An empty Slno, a missing row or a removed row binds nothing
        ' and clears the list.
        Dim item As GrnItems = FindItem(slno)
        Session("DisplayItem") = slno
        hdnDisplayEnteredBatchMode.Value = slno
        rptDisplayEnteredBatch.DataSource = If(item Is Nothing OrElse item.IsRemoved, Nothing, item.BatchList)
        rptDisplayEnteredBatch.DataBind()
    End Sub

    Protected Sub btnshowbatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnshowbatch.Click
        ShowEnteredBatches(hdnslno.Value)
    End Sub

    ' ---------- batches ----------

    ''' <summary>Quantities in numbers (unit N): a pack holds StripCnt numbers and a box PackCnt packs.</summary>
    Private Shared Function StripPackOf(ByVal item As GrnItems) As GrnStripPack
        Dim pack As New GrnStripPack()
        ' Counts of nought or less leave the GrnStripPack's own defaults in place.
        If item.StripQty > 0 Then pack.StripCnt = item.StripQty
        If item.PackQty > 0 Then pack.PackCnt = item.PackQty
        Return pack
    End Function

    Private Shared Function InNumbers(ByVal quantity As Decimal, ByVal unit As String, ByVal pack As GrnStripPack) As Decimal
        ' With StripCnt 10 and PackCnt 5, 2 boxes give 2 × 5 × 10 = 100 and 3 packs give 30; N, or
        ' any other code, is returned as given.
        Select Case unit
            Case "B"
                Return quantity * pack.PackCnt * pack.StripCnt
            Case "P"
                Return quantity * pack.StripCnt
        End Select
        Return quantity
    End Function

    ''' <summary>The tax of the item, with the CGST and SGST rates it makes (all of it IGST for an inter-state supplier).</summary>
    Private Sub CopyTax(ByVal item As GrnItems, ByVal batch As BatchListWithOtherCharges)
        ' The batch takes the item's tax fields whole, and then SetRates splits the purchase tax
        ' according to the GST kind ticked now.
        batch.PurTaxPer = item.PurTaxPer
        batch.SaleTaxPer = item.SaleTaxPer
        batch.MrpTaxPer = item.MrpTaxPer
        batch.CGSTratio = item.CGSTRatio
        batch.SGSTratio = item.SGSTRatio
        batch.TAlias = item.TAlias
        batch.TaxRequired = item.TaxRequired
        batch.MCN_CESSPER = item.MCN_CESSPER
        SetRates(batch)
    End Sub

    Private Sub SetRates(ByVal batch As BatchListWithOtherCharges)
        ' Inter-state puts the whole purchase tax on the CGST rate, which the page labels IGST.
        ' Otherwise each rate is the tax times its ratio in percent: 12 percent with ratios of 50
        ' and 50 gives 6 and 6, and 18 with a ratio of 50 gives 9.
        Dim taxPer As Decimal = ToDecimal(batch.PurTaxPer)
        If chkGstInterState.Checked Then
            batch.CGSTrate = Number(taxPer)
            batch.SGSTrate = Number(0D)
        Else
            batch.CGSTrate = Number(taxPer * ToDecimal(batch.CGSTratio) / 100)
            batch.SGSTrate = Number(taxPer * ToDecimal(batch.SGSTratio) / 100)
        End If
    End Sub

    Private Function NewBatchFor(ByVal item As GrnItems) As BatchListWithOtherCharges
        ' A new batch starts with the item's purchase rate and MRPs, a quantity of 0 and empty
        ' discounts, so Calculate takes the percent route and finds no discount.
        Dim batch As New BatchListWithOtherCharges With {
            .BatchNo = "", .ExpDate = "", .BatchRequired = item.BatchRequired, .QtyUnit = "N", .Qty = "0", .FreeQtyUnit = "N", .FreeQty = "0",
            .Rate = item.Prate, .DisPer = "", .DisAmt = "", .OrgMRP = item.OrgMRP, .MRP = item.MRP, .MRPqtyUnit = "N"}
        CopyTax(item, batch)
        Return batch
    End Function

    ''' <summary>
    ''' Works a batch out: amount = quantity x rate; the discount amount, where given, gives its percent,
    ''' else the percent gives the amount; CGST and SGST on the amount less discount; cess when the cess
    ''' box is ticked; the calculated value is the amount less discount with tax, cess and other charges.
    ''' </summary>
    Private Sub Calculate(ByVal batch As BatchListWithOtherCharges, ByVal item As GrnItems)
        ' Worked example: quantity 10 at rate 25.00 gives 250. A 10 percent discount with no
        ' amount gives 25, leaving 225 taxable. CGST and SGST at 6 percent give 13.50 each, cess
        ' at 1 percent with the box ticked gives 2.25, and with other charges of 20 the value is
        ' 225 + 27 + 2.25 + 20 = 274.25. Free quantity is converted to numbers but never priced.
        Dim pack As GrnStripPack = StripPackOf(item)
        ' An offer batch is always priced at nought, whatever rate was typed.
        If batch.offeritem Then batch.Rate = Rate(0D)
        Dim qty As Decimal = ToDecimal(batch.Qty)
        Dim gross As Decimal = qty * ToDecimal(batch.Rate)
        Dim disAmt As Decimal = ToDecimal(batch.DisAmt)
        Dim disPer As Decimal = ToDecimal(batch.DisPer)
        ' A given amount sets the percent (30 on 250 is 12 percent); otherwise the percent sets
        ' the amount. With a gross of nought the amount route is skipped and the amount becomes
        ' nought. DisAmt is written back formatted, so after one pass it is never empty and later
        ' passes keep the amount, unless a caller empties DisAmt, as ReadPopupRows and
        ' BTNforCalDiscount do when only the percent should count.
        If batch.DisAmt <> "" AndAlso gross > 0 Then disPer = disAmt * 100 / gross Else disAmt = gross * disPer / 100
        Dim taxable As Decimal = gross - disAmt
        Dim cgst As Decimal = taxable * ToDecimal(batch.CGSTrate) / 100
        Dim sgst As Decimal = taxable * ToDecimal(batch.SGSTrate) / 100
        Dim cess As Decimal = If(chkCess.Checked, taxable * CDec(batch.MCN_CESSPER) / 100, 0D)
        Dim other As Decimal = If(batch.OtherChargesList Is Nothing, 0D, batch.OtherChargesList.Sum(Function(charge) ToDecimal(charge.Amount)))
        batch.Qty = Number(qty)
        batch.FreeQty = Number(ToDecimal(batch.FreeQty))
        batch.ActualQty = Number(InNumbers(qty, batch.QtyUnit, pack))
        batch.ActualFreeQty = Number(InNumbers(ToDecimal(batch.FreeQty), batch.FreeQtyUnit, pack))
        batch.Rate = Rate(ToDecimal(batch.Rate))
        batch.DisPer = Number(Math.Round(disPer, 2))
        batch.DisAmt = Amount(disAmt)
        ' Despite their names, CGSTper and SGSTper take the tax amounts, while CGSTrate and
        ' SGSTrate hold the percents. AmtSaleTax is the sale tax percent applied to the purchase
        ' amount after discount.
        batch.CGSTper = Amount(cgst)
        batch.SGSTper = Amount(sgst)
        batch.TaxAmt = Amount(cgst + sgst)
        batch.AmtSaleTax = Amount(taxable * ToDecimal(batch.SaleTaxPer) / 100)
        batch.BatchCess = Amount(cess)
        batch.OtherChargesCalculated = Amount(other)
        batch.CalculatedValue = Amount(taxable + cgst + sgst + cess + other)
    End Sub

    Private Shared Function Taxable(ByVal batch As BatchListWithOtherCharges) As Decimal
        ' Recomputed from the stored, already rounded strings of quantity, rate and discount;
        ' ShowTotals sums these values as the GRN's amount.
        Return ToDecimal(batch.Qty) * ToDecimal(batch.Rate) - ToDecimal(batch.DisAmt)
    End Function

    Private Sub UpdateItemTotals(ByVal item As GrnItems)
        ' An item with no batch list totals nought. TaxAmount and TotalAmount keep full precision,
        ' while Value is the rounded text that the grid shows.
        Dim batches As List(Of BatchListWithOtherCharges) = If(item.BatchList, New List(Of BatchListWithOtherCharges))
        item.TaxAmount = batches.Sum(Function(batch) ToDecimal(batch.TaxAmt))
        item.TotalAmount = batches.Sum(Function(batch) ToDecimal(batch.CalculatedValue))
        item.Value = Amount(item.TotalAmount)
    End Sub

    Private Shared Function CopyBatch(ByVal batch As BatchListWithOtherCharges) As BatchListWithOtherCharges
        Dim copy As New BatchListWithOtherCharges()
        ' Every public property is copied by reflection, which makes a shallow copy. The charge
        ' list is then replaced by a new list, so adding or removing charges on the copy leaves
        ' the original's list intact, although the charge objects themselves are still shared.
        For Each prop As Reflection.PropertyInfo In GetType(BatchListWithOtherCharges).GetProperties()
            prop.SetValue(copy, prop.GetValue(batch, Nothing), Nothing)
        Next
        If batch.OtherChargesList IsNot Nothing Then copy.OtherChargesList = New List(Of ItemWiseOtherCharges)(batch.OtherChargesList)
        Return copy
    End Function

    Private Function BatchItem() As GrnItems
        ' This is the item the batch popup is open for, found by the Slno that OpenBatches stored;
        ' it is Nothing once CloseBatches has removed the key.
        Return FindItem(CStr(Session("BatchItem")))
    End Function

    ''' <summary>Opens the batch popup for an item, with a copy of its batches.</summary>
    Private Sub OpenBatches(ByVal item As GrnItems)
        If item Is Nothing Then Return
        ' Opening starts from a clean entry row, with no batch being changed and no waiting
        ' charges, and the popup holds copies, so nothing reaches the item before "Add Batch".
        Session("BatchItem") = item.Slno
        Session.Remove("EditBatch")
        EntryCharges = Nothing
        PopupBatches.Clear()
        If item.BatchList IsNot Nothing Then PopupBatches.AddRange(item.BatchList.Select(AddressOf CopyBatch))
        divBatchInfo.Visible = True
        ' Item text is HTML-encoded before it goes into the cell's inner HTML.
        TdItemInformation.InnerHtml = String.Format("<b>{0}</b> ({1}) &nbsp; Unit: {2} &nbsp; Tax: {3} &nbsp; Batch required: {4}",
            HttpUtility.HtmlEncode(item.ItemName), HttpUtility.HtmlEncode(item.ItemAlias), HttpUtility.HtmlEncode(item.ItemUnit), HttpUtility.HtmlEncode(item.TaxTypeName), If(item.BatchRequired = "Y", "Yes", "No"))
        ShowLastPurchase(item)
        BindPopupBatches()
    End Sub

    ''' <summary>The item's last purchase, from the saved GRNs, shown in the batch popup.</summary>
    Private Sub ShowLastPurchase(ByVal item As GrnItems)
        ' Takes the newest batch of the item in any saved (S) GRN, ordered by GRN date and then by
        ' the batch's key; held and deleted GRNs are ignored.
        Dim table As DataTable = GetTable("SELECT G.PUD_DATE, S.SUC_NAME, B.ITC_BATCHNO, B.PDN_RATE, B.ITN_MRP FROM GRNBATCH B JOIN GRN G ON G.PUC_SLNO = B.PUC_SLNO " &
            "JOIN SUPPLIER S ON S.SU_CODE = G.SU_CODE WHERE B.IT_CODE = @p0 AND G.PUC_STATUS = 'S' ORDER BY G.PUD_DATE DESC, B.PDN_SLNO DESC LIMIT 1", item.ItemCode)
        If table.Rows.Count = 0 Then
            hdnLastPurchaseData.Value = ""
            TdLastPurchaseDetails.InnerHtml = "Last purchase: none"
            Return
        End If
        Dim row As DataRow = table.Rows(0)
        ' The hidden field carries the same five values joined by |, for the page's script.
        hdnLastPurchaseData.Value = String.Join("|", DateText(row("PUD_DATE")), CStr(row("SUC_NAME")), CStr(row("ITC_BATCHNO")), Rate(CDec(row("PDN_RATE"))), Rate(CDec(row("ITN_MRP"))))
        TdLastPurchaseDetails.InnerHtml = String.Format("Last purchase: {0} from {1}, batch {2}, rate {3}, MRP {4}",
            DateText(row("PUD_DATE")), HttpUtility.HtmlEncode(CStr(row("SUC_NAME"))), HttpUtility.HtmlEncode(CStr(row("ITC_BATCHNO"))), Rate(CDec(row("PDN_RATE"))), Rate(CDec(row("ITN_MRP"))))
    End Sub

    Private Sub BindPopupBatches()
        ' The footer is filled only after the bind, because binding recreates it.
        rptPOPUPGrnBatches.DataSource = PopupBatches
        rptPOPUPGrnBatches.DataBind()
        FillBatchFooter()
    End Sub

    ''' <summary>The batch being changed in the entry row, when one is.</summary>
    Private Function EditingBatch() As BatchListWithOtherCharges
        ' Session EditBatch holds the Slno of the batch in the entry row. When it is not set, CStr
        ' gives an empty string and no numbered batch matches.
        Return PopupBatches.FirstOrDefault(Function(batch) batch.Slno = CStr(Session("EditBatch")))
    End Function

    Protected Sub rptPOPUPGrnBatches_ItemCreated(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptPOPUPGrnBatches.ItemCreated
        ' The entry row binds its hidden fields to the batch being changed, or to a new one.
        If e.Item.ItemType = ListItemType.Footer Then e.Item.DataItem = If(EditingBatch(), New BatchListWithOtherCharges())
    End Sub

    Protected Sub rptPOPUPGrnBatches_ItemDataBound(ByVal sender As Object, ByVal e As RepeaterItemEventArgs) Handles rptPOPUPGrnBatches.ItemDataBound
        ' Only the data rows get their unit lists here; FillBatchFooter fills the footer's lists.
        If e.Item.ItemType <> ListItemType.Item AndAlso e.Item.ItemType <> ListItemType.AlternatingItem Then Return
        Dim batch As BatchListWithOtherCharges = CType(e.Item.DataItem, BatchListWithOtherCharges)
        FillUnits(CType(e.Item.FindControl("ddlqtyunit"), DropDownList).Items, batch.QtyUnit)
        FillUnits(CType(e.Item.FindControl("ddlfreeqtyunit"), DropDownList).Items, batch.FreeQtyUnit)
        FillUnits(CType(e.Item.FindControl("ddlmrpqtyunit"), DropDownList).Items, batch.MRPqtyUnit)
    End Sub

    ''' <summary>
    ''' The units B, P and N of a unit list, the given one selected. The entry row's lists need them too:
    ''' Mono's HtmlSelect drops the items of its markup when its row is bound.
    ''' </summary>
    Private Sub FillUnits(ByVal items As ListItemCollection, ByVal unit As String)
        ' A Nothing unit selects N. A code other than B, P or N selects nothing, so the browser
        ' shows the first option, Box.
        items.Clear()
        For Each code As String In {"B", "P", "N"}
            items.Add(New ListItem(getUnitName(code), code) With {.Selected = code = If(unit, "N")})
        Next
    End Sub

    ''' <summary>The batch entry row: the batch being changed, or a new one with the item's rate, MRP and tax.</summary>
    Private Sub FillBatchFooter()
        Dim item As GrnItems = BatchItem()
        If item Is Nothing Then Return
        Dim footer As RepeaterItem = FooterOf(rptPOPUPGrnBatches)
        Dim batch As BatchListWithOtherCharges = EditingBatch()
        ' A new entry row is worked out with the waiting charges while its quantity is 0, so its
        ' calculated value shows the charges alone, for example 15.00 for charges of 15. The
        ' quantity and discount fields are then blanked for typing.
        If batch Is Nothing Then
            batch = NewBatchFor(item)
            batch.OtherChargesList = EntryCharges
            Calculate(batch, item)
            batch.Qty = ""
            batch.FreeQty = ""
            batch.DisPer = ""
            batch.DisAmt = ""
        End If
        FillUnits(CType(footer.FindControl("DRPFqtyUnit"), HtmlSelect).Items, batch.QtyUnit)
        FillUnits(CType(footer.FindControl("DRPFfreeQtyUnit"), HtmlSelect).Items, batch.FreeQtyUnit)
        FillUnits(CType(footer.FindControl("DRPFMRPqtyUnit"), HtmlSelect).Items, batch.MRPqtyUnit)
        ' AddBatchRow does not read this field; it decides between adding and replacing from the
        ' EditBatch session value.
        SetValue(footer, "hidFitemSlno", If(EditingBatch() Is Nothing, "", batch.Slno))
        SetValue(footer, "chkFofferitem", If(batch.offeritem, "Y", "N"))
        ' Each value goes to both the visible box and its hidden twin, and for the DRPF lists
        ' SetValue selects the matching option.
        For Each pair As String() In {
                New String() {"txtFbatchNo", batch.BatchNo}, New String() {"hidFbatchNo", batch.BatchNo}, New String() {"txtFexpDate", batch.ExpDate},
                New String() {"hidFexpDate", batch.ExpDate}, New String() {"DRPFqtyUnit", batch.QtyUnit}, New String() {"hidFqtyUnit", batch.QtyUnit},
                New String() {"txtFqty", batch.Qty}, New String() {"hidFqty", batch.Qty}, New String() {"DRPFfreeQtyUnit", batch.FreeQtyUnit},
                New String() {"hidFfreeQtyUnit", batch.FreeQtyUnit}, New String() {"txtFfreeQty", batch.FreeQty}, New String() {"hidFfreeQty", batch.FreeQty},
                New String() {"txtFrate", batch.Rate}, New String() {"hidFrate", batch.Rate}, New String() {"txtFdisPer", batch.DisPer},
                New String() {"hidFdisPer", batch.DisPer}, New String() {"txtFdisAmt", batch.DisAmt}, New String() {"hidFdisAmt", batch.DisAmt},
                New String() {"txtFCGSTrate", batch.CGSTrate}, New String() {"hidFCGSTrate", batch.CGSTrate}, New String() {"txtFSGSTrate", batch.SGSTrate},
                New String() {"hidFSGSTrate", batch.SGSTrate}, New String() {"txtFtaxAmt", batch.TaxAmt}, New String() {"hidFtaxAmt", batch.TaxAmt},
                New String() {"hidFPurTaxPer", batch.PurTaxPer}, New String() {"hidFSaleTaxPer", batch.SaleTaxPer}, New String() {"hidFMrpTaxPer", batch.MrpTaxPer},
                New String() {"hidFCGSTratio", batch.CGSTratio}, New String() {"hidFSGSTratio", batch.SGSTratio}, New String() {"hidFCGSTper", batch.CGSTper},
                New String() {"hidFSGSTper", batch.SGSTper}, New String() {"hidFAlias", batch.TAlias}, New String() {"hidFFreeQtyTaxRequired", batch.TaxRequired},
                New String() {"hidFAmtSaleTax", batch.AmtSaleTax}, New String() {"hidFBatchCess", batch.BatchCess}, New String() {"hidFCessPer", Number(CDec(batch.MCN_CESSPER))},
                New String() {"txtForgMRP", batch.OrgMRP}, New String() {"hidForgMRP", batch.OrgMRP}, New String() {"DRPFMRPqtyUnit", batch.MRPqtyUnit},
                New String() {"hidFMRPqtyUnit", batch.MRPqtyUnit}, New String() {"txtFmrp", batch.MRP}, New String() {"hidFmrp", batch.MRP},
                New String() {"txtFcalculatedValue", batch.CalculatedValue}, New String() {"hidFcalculatedValue", batch.CalculatedValue},
                New String() {"hidFOtherChargesCalculated", batch.OtherChargesCalculated}, New String() {"hidFBatchRequired", item.BatchRequired}}
            SetValue(footer, pair(0), pair(1))
        Next
        Dim batchNo As HtmlInputText = CType(footer.FindControl("txtFbatchNo"), HtmlInputText)
        ' A required batch number gets the Mandatory class; otherwise the class is cleared.
        batchNo.Attributes("class") = If(item.BatchRequired = "Y", "Mandatory", "")
    End Sub

    ''' <summary>Takes the changes typed into the batch rows of the popup into its batches.</summary>
    Private Sub ReadPopupRows()
        Dim item As GrnItems = BatchItem()
        ' Typed edits exist only in the posted rows, and every rebind rebuilds the rows from
        ' PopupBatches, so each handler that rebinds the popup calls this first. Nothing is read
        ' while the popup is closed.
        If item Is Nothing OrElse Not divBatchInfo.Visible Then Return
        For Each row As RepeaterItem In rptPOPUPGrnBatches.Items
            ' Posted rows beyond the end of the list, for batches removed since, are skipped.
            If row.ItemIndex >= PopupBatches.Count Then Exit For
            Dim batch As BatchListWithOtherCharges = PopupBatches(row.ItemIndex)
            ' The batch number is upper-cased, except that batches whose PdcType is G keep theirs
            ' as it is.
            If batch.PdcType <> "G" Then batch.BatchNo = GetValue(row, "txtbatch").ToUpperInvariant()
            batch.ExpDate = GetValue(row, "txtexpdate")
            batch.offeritem = GetValue(row, "chkofferitem") = "Y"
            batch.QtyUnit = GetValue(row, "ddlqtyunit")
            batch.Qty = GetValue(row, "txtqty")
            batch.FreeQtyUnit = GetValue(row, "ddlfreeqtyunit")
            batch.FreeQty = GetValue(row, "txtfreeqty")
            batch.Rate = GetValue(row, "txtrate")
            Dim disPer As String = GetValue(row, "txtdisPer")
            Dim disAmt As String = GetValue(row, "txtdisAmt")
            ' When only the percent was changed and the amount still shows the old figure, the
            ' amount is emptied so Calculate works it out from the new percent: 10 percent and
            ' 25.00 on 250, changed to 20 percent, become 20 percent and 50.00. If both were
            ' changed, the amount wins.
            If disPer <> batch.DisPer AndAlso disAmt = batch.DisAmt Then disAmt = ""
            batch.DisPer = disPer
            batch.DisAmt = disAmt
            batch.OrgMRP = GetValue(row, "txtorgmrp")
            batch.MRPqtyUnit = GetValue(row, "ddlmrpqtyunit")
            batch.MRP = GetValue(row, "txtmrp")
            Calculate(batch, item)
        Next
    End Sub

    Protected Sub rptPOPUPGrnBatches_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles rptPOPUPGrnBatches.ItemCommand
        ReadPopupRows()
        ' The argument is a 1-based row number and becomes a list index. A missing or unreadable
        ' argument gives -1, which the index checks below reject.
        Dim index As Integer = CInt(ToDecimal(CStr(e.CommandArgument))) - 1
        Select Case e.CommandName
            Case "AddRow"
                AddBatchRow(e.Item)
            Case "ClearTxt"
                Session.Remove("EditBatch")
                EntryCharges = Nothing
                BindPopupBatches()
            Case "EditRow"
                If index < 0 OrElse index >= PopupBatches.Count Then Return
                ' The entry row takes the batch's own charge list, the same object, so AddBatchRow
                ' can put it back unchanged.
                Session("EditBatch") = PopupBatches(index).Slno
                EntryCharges = PopupBatches(index).OtherChargesList
                BindPopupBatches()
            Case "DeleteRow"
                If index < 0 OrElse index >= PopupBatches.Count Then Return
                PopupBatches.RemoveAt(index)
                ' Numbers are rewritten 1 to n so each Slno stays equal to its position plus one.
                ' EditBatch is dropped because the number it held may now name another batch.
                For i As Integer = 0 To PopupBatches.Count - 1
                    PopupBatches(i).Slno = (i + 1).ToString(CultureInfo.CurrentCulture)
                Next
                Session.Remove("EditBatch")
                BindPopupBatches()
            Case "CallOtherCharge"
                OpenOtherCharges("F", "", EntryCharges)
            Case "CallOtherChargeItemWise"
                If index < 0 OrElse index >= PopupBatches.Count Then Return
                ' R mode passes the zero-based index as text, which
                ' BTNselectItemOtherChargesItemWise reads back from hdnslnoforOC.
                OpenOtherCharges("R", index.ToString(CultureInfo.CurrentCulture), PopupBatches(index).OtherChargesList)
                BindPopupBatches()
        End Select
    End Sub

    ''' <summary>Adds the batch of the entry row, or puts it in place of the one being changed.</summary>
    Private Sub AddBatchRow(ByVal footer As RepeaterItem)
        Dim item As GrnItems = BatchItem()
        If item Is Nothing Then Return
        Dim batchNo As String = GetValue(footer, "txtFbatchNo").ToUpperInvariant()
        Dim expiry As String = GetValue(footer, "txtFexpDate")
        ' The checks run in a fixed order and stop at the first failure with one message, and
        ' nothing is changed until all of them pass.
        If batchNo = "" AndAlso item.BatchRequired = "Y" Then
            ShowMessage("Enter the batch number: this item needs one.")
            Return
        End If
        If expiry = "" AndAlso hidItemExpiry.Value = "Y" Then
            ShowMessage("Enter the expiry date.")
            Return
        End If
        ' An expiry that is given must parse as dd/MM/yyyy, even when the setting does not require
        ' one.
        If expiry <> "" AndAlso IsDBNull(ToDate(expiry)) Then
            ShowMessage("Enter the expiry date as dd/MM/yyyy.")
            Return
        End If
        ' With ExpiryGrace 30, a batch must expire no earlier than today plus 30 days. The check
        ' applies only when ItemExpiry is Y.
        Dim earliest As Date = Date.Today.AddDays(CInt(ToDecimal(hidExpiryGrace.Value)))
        If expiry <> "" AndAlso hidItemExpiry.Value = "Y" AndAlso CDate(ToDate(expiry)) < earliest Then
            ShowMessage("The batch expires too soon: its expiry date must be " & DateText(earliest) & " or later.")
            Return
        End If
        ' Quantities keep the decimal places the store allows, rounded to them where it says so.
        Dim qty As String = GetValue(footer, "txtFqty")
        Dim freeQty As String = GetValue(footer, "txtFfreeQty")
        Dim qtyPlaces As Integer = Places(hidGrnQtyDecimal, 0)
        ' Rounding to the allowed places changes a number that has more. With 0 places, 2.5 is
        ' refused unless QuantityRound is Y, in which case it becomes 3, with halves rounded away
        ' from zero.
        If Math.Round(ToDecimal(qty), qtyPlaces) <> ToDecimal(qty) OrElse Math.Round(ToDecimal(freeQty), qtyPlaces) <> ToDecimal(freeQty) Then
            If hidQuantityRound.Value <> "Y" Then
                ShowMessage("Enter the quantities with no more than " & qtyPlaces & " decimal places.")
                Return
            End If
            qty = Number(Math.Round(ToDecimal(qty), qtyPlaces, MidpointRounding.AwayFromZero))
            freeQty = Number(Math.Round(ToDecimal(freeQty), qtyPlaces, MidpointRounding.AwayFromZero))
        End If
        ' A batch of free goods only is allowed: quantity 0 with free quantity 5 passes.
        If ToDecimal(qty) <= 0 AndAlso ToDecimal(freeQty) <= 0 Then
            ShowMessage("Enter the quantity.")
            Return
        End If
        If GetValue(footer, "txtFrate") = "" Then
            ShowMessage("Enter the rate.")
            Return
        End If
        If GetValue(footer, "txtForgMRP") = "" OrElse GetValue(footer, "txtFmrp") = "" Then
            ShowMessage("Enter the MRP.")
            Return
        End If
        Dim batch As BatchListWithOtherCharges = EditingBatch()
        If hidPOValidation.Value = "Y" AndAlso (item.TypeCode = "P" OrElse item.TypeCode = "W") Then
            ' The order check counts the popup's other batches in numbers, leaving out the one
            ' being replaced, and adds the new quantity. With 100 pending, other batches at 60 and
            ' 2 packs of 10 typed, 80 passes; 5 packs make 110 and are refused. Free quantity is
            ' not counted.
            Dim received As Decimal = PopupBatches.Where(Function(row) row IsNot batch).Sum(Function(row) ToDecimal(row.ActualQty)) +
                InNumbers(ToDecimal(qty), GetValue(footer, "DRPFqtyUnit"), StripPackOf(item))
            Dim pending As Decimal = PendingOnOrder(item)
            If received > pending Then
                ShowMessage("The batches of " & item.ItemName & " come to " & Number(received) & ", more than the " & Number(pending) & " pending on the order.")
                Return
            End If
        End If
        ' A changed batch keeps its own charges unless the entry row holds a charge list. EditRow
        ' put the batch's own list there, so normally it is the same list.
        If batch Is Nothing Then
            batch = NewBatchFor(item)
            batch.Slno = NextSlno(PopupBatches.Select(Function(row) row.Slno))
            batch.OtherChargesList = EntryCharges
            PopupBatches.Add(batch)
        ElseIf EntryCharges IsNot Nothing Then
            batch.OtherChargesList = EntryCharges
        End If
        batch.BatchNo = batchNo
        batch.ExpDate = expiry
        batch.offeritem = GetValue(footer, "chkFofferitem") = "Y"
        batch.QtyUnit = GetValue(footer, "DRPFqtyUnit")
        batch.Qty = qty
        batch.FreeQtyUnit = GetValue(footer, "DRPFfreeQtyUnit")
        batch.FreeQty = freeQty
        batch.Rate = GetValue(footer, "txtFrate")
        batch.DisPer = GetValue(footer, "txtFdisPer")
        batch.DisAmt = GetValue(footer, "txtFdisAmt")
        batch.OrgMRP = GetValue(footer, "txtForgMRP")
        batch.MRPqtyUnit = GetValue(footer, "DRPFMRPqtyUnit")
        batch.MRP = GetValue(footer, "txtFmrp")
        Calculate(batch, item)
        Session.Remove("EditBatch")
        EntryCharges = Nothing
        BindPopupBatches()
    End Sub

    ''' <summary>The quantity of an order's item still to come: its balance, with what this GRN took from it when saved.</summary>
    Private Function PendingOnOrder(ByVal item As GrnItems) As Decimal
        ' The balance already lacks what this GRN took when it was saved, and saving again gives
        ' that back first, so it is added back here: a balance of 20 plus 80 taken gives 100. For
        ' a GRN not yet saved the key is 0 and nothing is added. With no order row the result is
        ' 0, which refuses any quantity.
        Dim table As DataTable = GetTable("SELECT D.POI_BALQTY + COALESCE((SELECT SUM(I.ITN_ORDERQTY) FROM GRNITEM I JOIN GRN G ON G.PUC_SLNO = I.PUC_SLNO " &
            "WHERE I.PUC_SLNO = @p2 AND G.PUC_STATUS = 'S' AND I.ITC_DOCTYPE IN ('P', 'W') AND I.ITC_DOCNO = D.POC_SLNO AND I.IT_CODE = D.IT_CODE), 0) " &
            "FROM PURCHASEORDERITEM D WHERE D.POC_SLNO = @p0 AND D.IT_CODE = @p1", item.DocNo, item.ItemCode, CInt(ToDecimal(hdnPucSlNo.Value)))
        Return If(table.Rows.Count = 0, 0D, CDec(table.Rows(0)(0)))
    End Function

    ''' <summary>"Add Batch": stores the popup's batches on the item and closes the popup.</summary>
    Protected Sub BTNselectBatches_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles BTNselectBatches.ServerClick
        Dim item As GrnItems = BatchItem()
        If item Is Nothing Then Return
        ReadPopupRows()
        ' The popup's rows are read first so typed changes count. At least one batch is needed,
        ' and an item that needs batch numbers needs every batch numbered.
        If PopupBatches.Count = 0 Then
            ShowMessage("Add at least one batch.")
            Return
        End If
        If item.BatchRequired = "Y" AndAlso PopupBatches.Any(Function(batch) batch.BatchNo = "") Then
            ShowMessage("Enter the batch number: this item needs one.")
            BindPopupBatches()
            Return
        End If
        ' Copies go onto the item, so the item's batches and any later popup do not share batch
        ' objects.
        item.BatchList = PopupBatches.Select(AddressOf CopyBatch).ToList()
        UpdateItemTotals(item)
        CloseBatches()
        BindGrnItems()
        ShowEnteredBatches(item.Slno)
    End Sub

    Protected Sub btnBatchClose_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnBatchClose.Click
        CloseBatches()
    End Sub

    Private Sub CloseBatches()
        ' Dropping the popup's keys discards every unsaved edit in it; the item keeps only what
        ' "Add Batch" stored.
        divBatchInfo.Visible = False
        For Each key As String In {"PopupBatches", "BatchItem", "EditBatch", "EntryCharges"}
            Session.Remove(key)
        Next
    End Sub

    ''' <summary>Clears the batch entry row.</summary>
    Protected Sub BTNbatchReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNbatchReset.Click
        If Not divBatchInfo.Visible Then Return
        ' The rows typed so far are read first, so only the entry row is cleared, not changes made
        ' to the listed batches.
        ReadPopupRows()
        Session.Remove("EditBatch")
        EntryCharges = Nothing
        BindPopupBatches()
    End Sub

    ''' <summary>Works every batch's taxes out again after the GST inter-state or the cess box changed.</summary>
    Protected Sub BTNresetTax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNresetTax.Click
        ReadPopupRows()
        For Each item As GrnItems In GrnItemList
            If item.BatchList Is Nothing Then Continue For
            For Each batch As BatchListWithOtherCharges In item.BatchList
                ' SetRates is used rather than CopyTax, so each batch keeps its own tax percent
                ' and ratios and only their split changes with the GST box. Calculate reads the
                ' cess box itself.
                SetRates(batch)
                Calculate(batch, item)
            Next
            UpdateItemTotals(item)
        Next
        BindGrnItems()
        If divBatchInfo.Visible Then
            ' The popup's copies are recalculated too, so they agree with the stored batches when
            ' "Add Batch" copies them back.
            For Each batch As BatchListWithOtherCharges In PopupBatches
                SetRates(batch)
                Calculate(batch, BatchItem())
            Next
            BindPopupBatches()
        End If
        If CStr(Session("DisplayItem")) <> "" Then ShowEnteredBatches(CStr(Session("DisplayItem")))
    End Sub

    ' ---------- totals ----------

    ''' <summary>
    ''' The GRN's totals from its items: amount less discount, tax, cess, other charges of the batches and
    ''' the common charges; the total before the cash discount, and after it, rounded.
    ''' </summary>
    Private Sub ShowTotals()
        ' Only rows not removed count. A row that is in the footer for change still counts,
        ' because it is still in the list.
        Dim batches As List(Of BatchListWithOtherCharges) = GrnItemList.Where(Function(item) Not item.IsRemoved AndAlso item.BatchList IsNot Nothing).SelectMany(Function(item) item.BatchList).ToList()
        Dim amountTotal As Decimal = batches.Sum(AddressOf Taxable)
        Dim tax As Decimal = batches.Sum(Function(batch) ToDecimal(batch.TaxAmt))
        Dim cess As Decimal = batches.Sum(Function(batch) ToDecimal(batch.BatchCess))
        Dim batchCharges As Decimal = batches.Sum(Function(batch) ToDecimal(batch.OtherChargesCalculated))
        Dim common As Decimal = CommonCharges.Rows.Cast(Of DataRow)().Sum(Function(row) ToDecimal(CStr(row("Amount"))))
        ' The common charges go into the stock value of the batches by their value, unless left out of it.
        Dim stockCharges As Decimal = CommonCharges.Rows.Cast(Of DataRow)().Where(Function(row) CStr(row("EXCLUDESTOCKVAL")) <> "Y").Sum(Function(row) ToDecimal(CStr(row("Amount"))))
        ' Worked example: common charges of 50 that count in stock value, spread over batches
        ' valued 300 and 100, add 37.50 and 12.50, giving stock values of 337.50 and 112.50. When
        ' the batches total nought, nothing is added. SaveGrn runs this first and stores StockVal.
        Dim value As Decimal = batches.Sum(Function(batch) ToDecimal(batch.CalculatedValue))
        For Each batch As BatchListWithOtherCharges In batches
            batch.StockVal = CDbl(ToDecimal(batch.CalculatedValue) + If(value > 0, stockCharges * ToDecimal(batch.CalculatedValue) / value, 0D))
        Next
        ' Example: an amount of 225, tax of 27, cess of 2.25, batch charges of 20 and common
        ' charges of 50 make 324.25 before the cash discount.
        Dim first As Decimal = amountTotal + tax + cess + batchCharges + common
        ' A cash discount given in percent is worked out again on a total that has changed.
        If txtCashDicountPer.Value.Trim() <> "" AndAlso Amount(first) <> hidLBLtotalFirst.Value Then
            ' With 2 percent on 324.25 the amount becomes 6.49, rounded half away from zero. While
            ' the total has not moved since it was last shown, the amount in the box stays as it
            ' is, so an amount typed by hand is kept.
            txtCashDicountAmount.Value = Amount(first * ToDecimal(txtCashDicountPer.Value) / 100D)
        End If
        ' The cash discount is taken as an amount, so 324.25 less 6.49 leaves 317.76. The shown
        ' total is rounded to a whole number, 318.00, while hidTotBeforeRound keeps 317.76.
        Dim beforeRound As Decimal = first - ToDecimal(txtCashDicountAmount.Value)
        LBLamount.Text = Amount(amountTotal)
        LBLtax.Text = Amount(tax)
        LBLcess.Text = Amount(cess)
        LBLotherAmt.Text = Amount(batchCharges + common)
        hidITOtherCharge.Value = Amount(batchCharges)
        hidOtherChargeCommon.Value = Amount(common)
        ' Inter-state shows all the tax as the first GST figure, which PreRender labels IGST.
        If chkGstInterState.Checked Then
            LBLvalueCGST.Text = Amount(tax)
            LBLvalueSGST.Text = Amount(0D)
        Else
            LBLvalueCGST.Text = Amount(batches.Sum(Function(batch) ToDecimal(batch.CGSTper)))
            LBLvalueSGST.Text = Amount(batches.Sum(Function(batch) ToDecimal(batch.SGSTper)))
        End If
        hidLBLtotalFirst.Value = Amount(first)
        hidTotBeforeRound.Value = Amount(beforeRound)
        LBLtotal.Text = Amount(Math.Round(beforeRound, 0, MidpointRounding.AwayFromZero))
    End Sub

    ' ---------- other charges of a batch ----------

    ''' <summary>
    ''' Opens the other-charges popup. The mode says whose charges they are: F the batch of the entry row,
    ''' R a batch row of the popup (index in hdnslnoforOC), D a stored batch shown under the grid (its Slno).
    ''' </summary>
    Private Sub OpenOtherCharges(ByVal mode As String, ByVal target As String, ByVal charges As List(Of ItemWiseOtherCharges))
        ' The popup holds the target's charge objects in a new list. AddRow replaces a changed
        ' charge with a new object instead of altering it, so the target's own charges stay as
        ' they were until a Select button stores the popup's list, and closing without Select
        ' leaves them untouched.
        hdnOtherChargesForItemMode.Value = mode
        hdnslnoforOC.Value = target
        PopupCharges.Clear()
        If charges IsNot Nothing Then PopupCharges.AddRange(charges)
        divOtherChargesForItem.Visible = True
        ' F stores charges for the entry row. R and D both go through the item-wise Select, which
        ' tells them apart by the mode field.
        BTNselectItemOtherCharges.Visible = mode = "F"
        BTNselectItemOtherChargesItemWise.Visible = mode <> "F"
        BindPopupCharges()
    End Sub

    Private Sub BindPopupCharges()
        rptOtherChargesForItem.DataSource = PopupCharges
        rptOtherChargesForItem.DataBind()
    End Sub

    Protected Sub rptDisplayEnteredBatch_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles rptDisplayEnteredBatch.ItemCommand
        ' The argument is the Slno of a stored batch within the row shown under the grid, which
        ' DisplayedBatch finds through DisplayItem.
        If e.CommandName <> "OtherCharges" Then Return
        Dim batch As BatchListWithOtherCharges = DisplayedBatch(CStr(e.CommandArgument))
        If batch IsNot Nothing Then OpenOtherCharges("D", batch.Slno, batch.OtherChargesList)
    End Sub

    Private Function DisplayedBatch(ByVal slno As String) As BatchListWithOtherCharges
        Dim item As GrnItems = FindItem(CStr(Session("DisplayItem")))
        If item Is Nothing OrElse item.BatchList Is Nothing Then Return Nothing
        Return item.BatchList.FirstOrDefault(Function(batch) batch.Slno = slno)
    End Function

    Protected Sub rptOtherChargesForItem_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles rptOtherChargesForItem.ItemCommand
        Select Case e.CommandName
            Case "AddRow"
                ' A charge needs a chosen name and code and an amount above nought. An empty
                ' hidFitemSlno adds a new charge numbered after the largest; a known Slno is
                ' replaced at the same position.
                Dim code As String = GetValue(e.Item, "hidFChargesCode")
                If GetValue(e.Item, "txtFChargesName") = "" OrElse code = "" Then
                    ShowMessage("Choose the charge.")
                    Return
                End If
                If ToDecimal(GetValue(e.Item, "txtFamount")) <= 0 Then
                    ShowMessage("Enter the amount of the charge.")
                    Return
                End If
                Dim charge As ItemWiseOtherCharges = PopupCharges.FirstOrDefault(Function(row) row.Slno = GetValue(e.Item, "hidFitemSlno"))
                If charge Is Nothing Then
                    charge = New ItemWiseOtherCharges With {.Slno = NextSlno(PopupCharges.Select(Function(row) row.Slno))}
                    PopupCharges.Add(charge)
                Else
                    charge = New ItemWiseOtherCharges With {.Slno = charge.Slno}
                    PopupCharges(PopupCharges.FindIndex(Function(row) row.Slno = charge.Slno)) = charge
                End If
                charge.ChargesName = GetValue(e.Item, "txtFChargesName")
                charge.ChargesCode = code
                charge.ChargesAlias = GetValue(e.Item, "hidFAlias")
                charge.Amount = Amount(ToDecimal(GetValue(e.Item, "txtFamount")))
                BindPopupCharges()
            Case "EditRow"
                Dim charge As ItemWiseOtherCharges = PopupCharges.FirstOrDefault(Function(row) row.Slno = CStr(e.CommandArgument))
                ' The repeater is bound first because binding recreates the footer, which is then
                ' filled with the charge to change.
                BindPopupCharges()
                If charge Is Nothing Then Return
                Dim footer As RepeaterItem = FooterOf(rptOtherChargesForItem)
                SetValue(footer, "hidFitemSlno", charge.Slno)
                SetValue(footer, "txtFChargesName", charge.ChargesName)
                SetValue(footer, "hidFChargesName", charge.ChargesName)
                SetValue(footer, "hidFChargesCode", charge.ChargesCode)
                SetValue(footer, "hidFAlias", charge.ChargesAlias)
                SetValue(footer, "txtFamount", charge.Amount)
                SetValue(footer, "hidFamount", charge.Amount)
            Case "DeleteRow"
                ' The remaining charges are renumbered 1 to n after the removal.
                PopupCharges.RemoveAll(Function(row) row.Slno = CStr(e.CommandArgument))
                For i As Integer = 0 To PopupCharges.Count - 1
                    PopupCharges(i).Slno = (i + 1).ToString(CultureInfo.CurrentCulture)
                Next
                BindPopupCharges()
            Case "ClearTxt"
                BindPopupCharges()
        End Select
    End Sub

    ''' <summary>"Select" for the batch of the entry row: its charges wait there until the batch is added.</summary>
    Protected Sub BTNselectItemOtherCharges_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNselectItemOtherCharges.Click
        ' The entry row's charges wait in session, as a copy of the popup's list, until
        ' AddBatchRow puts them on the batch. The preview works the entry row out from its posted
        ' quantity, rate and discount, so the calculated value shown already includes the charges;
        ' no other field of the row is touched.
        EntryCharges = New List(Of ItemWiseOtherCharges)(PopupCharges)
        Dim footer As RepeaterItem = FooterOf(rptPOPUPGrnBatches)
        Dim item As GrnItems = BatchItem()
        If item IsNot Nothing Then
            Dim preview As BatchListWithOtherCharges = NewBatchFor(item)
            preview.OtherChargesList = EntryCharges
            preview.QtyUnit = GetValue(footer, "DRPFqtyUnit")
            preview.Qty = GetValue(footer, "txtFqty")
            preview.Rate = GetValue(footer, "txtFrate")
            preview.DisPer = GetValue(footer, "txtFdisPer")
            preview.DisAmt = GetValue(footer, "txtFdisAmt")
            Calculate(preview, item)
            SetValue(footer, "hidFOtherChargesCalculated", preview.OtherChargesCalculated)
            SetValue(footer, "txtFcalculatedValue", preview.CalculatedValue)
            SetValue(footer, "hidFcalculatedValue", preview.CalculatedValue)
        End If
        CloseOtherCharges()
    End Sub

    ''' <summary>"Select" for a batch row of the popup, or a stored batch: its charges count in its value.</summary>
    Protected Sub BTNselectItemOtherChargesItemWise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNselectItemOtherChargesItemWise.Click
        Dim charges As New List(Of ItemWiseOtherCharges)(PopupCharges)
        If hdnOtherChargesForItemMode.Value = "R" Then
            ' The popup rows are read before the batch changes so that the rebind does not lose
            ' typed edits. An index beyond the end of the list is ignored.
            ReadPopupRows()
            Dim index As Integer = CInt(ToDecimal(hdnslnoforOC.Value))
            If index < PopupBatches.Count Then
                PopupBatches(index).OtherChargesList = charges
                Calculate(PopupBatches(index), BatchItem())
            End If
            BindPopupBatches()
        ElseIf hdnOtherChargesForItemMode.Value = "D" Then
            ' A stored batch is changed on the item directly, with no Add Batch step, so the row's
            ' totals and the batches shown under the grid are refreshed at once.
            Dim item As GrnItems = FindItem(CStr(Session("DisplayItem")))
            Dim batch As BatchListWithOtherCharges = DisplayedBatch(hdnslnoforOC.Value)
            If batch IsNot Nothing Then
                batch.OtherChargesList = charges
                Calculate(batch, item)
                UpdateItemTotals(item)
                BindGrnItems()
                ShowEnteredBatches(item.Slno)
            End If
        End If
        CloseOtherCharges()
    End Sub

    Protected Sub ImgOtherChargesClose_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles ImgOtherChargesClose.Click
        CloseOtherCharges()
    End Sub

    Private Sub CloseOtherCharges()
        divOtherChargesForItem.Visible = False
        ' The next read of PopupCharges creates an empty list.
        Session.Remove("PopupCharges")
    End Sub

    ' ---------- common charges of the GRN ----------

    Private Sub ShowCommonCharges()
        divApplyCommonCharges.Visible = True
        BindCommonCharges()
    End Sub

    Private Sub BindCommonCharges()
        rptCommonCharges.DataSource = CommonCharges
        rptCommonCharges.DataBind()
    End Sub

    Protected Sub rptCommonCharges_ItemCommand(ByVal source As Object, ByVal e As RepeaterCommandEventArgs) Handles rptCommonCharges.ItemCommand
        ' Unlike a batch's charges, these rows are changed in place in the session table, so an
        ' edit counts at once.
        Dim table As DataTable = CommonCharges
        Select Case e.CommandName
            Case "AddRow"
                Dim code As String = GetValue(e.Item, "hidFChargesCode")
                If GetValue(e.Item, "txtFCommonChargesName") = "" OrElse code = "" Then
                    ShowMessage("Choose the charge.")
                    Return
                End If
                If ToDecimal(GetValue(e.Item, "txtFamount")) <= 0 Then
                    ShowMessage("Enter the amount of the charge.")
                    Return
                End If
                ' An empty hidFitemSlno adds a row numbered after the largest; otherwise the row
                ' with that Slno is overwritten.
                Dim row As DataRow = table.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CStr(r("Slno")) = GetValue(e.Item, "hidFitemSlno"))
                If row Is Nothing Then
                    row = table.NewRow()
                    row("Slno") = NextSlno(table.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Slno"))))
                    table.Rows.Add(row)
                End If
                row("ChargesName") = GetValue(e.Item, "txtFCommonChargesName")
                row("ChargesCode") = code
                row("ChargesAlias") = GetValue(e.Item, "hidFAlias")
                ' An EXCLUDESTOCKVAL of Y keeps the charge out of the share that ShowTotals adds
                ' to the batches' stock values; the charge still counts in the total.
                row("EXCLUDESTOCKVAL") = GetValue(e.Item, "hidFExcludeStkVal")
                row("TypeName") = GetValue(e.Item, "txtFCommonChageType")
                row("TypeCode") = GetValue(e.Item, "hidFCommonChageType")
                row("Amount") = Amount(ToDecimal(GetValue(e.Item, "txtFamount")))
                BindCommonCharges()
            Case "EditRow"
                BindCommonCharges()
                Dim row As DataRow = table.Rows.Cast(Of DataRow)().FirstOrDefault(Function(r) CStr(r("Slno")) = CStr(e.CommandArgument))
                If row Is Nothing Then Return
                Dim footer As RepeaterItem = FooterOf(rptCommonCharges)
                SetValue(footer, "hidFitemSlno", CStr(row("Slno")))
                SetValue(footer, "txtFCommonChargesName", CStr(row("ChargesName")))
                SetValue(footer, "hidFChargesName", CStr(row("ChargesName")))
                SetValue(footer, "hidFChargesCode", CStr(row("ChargesCode")))
                SetValue(footer, "hidFAlias", CStr(row("ChargesAlias")))
                SetValue(footer, "hidFExcludeStkVal", CStr(row("EXCLUDESTOCKVAL")))
                SetValue(footer, "txtFCommonChageType", CStr(row("TypeName")))
                SetValue(footer, "hidFCommonChageType", CStr(row("TypeCode")))
                SetValue(footer, "txtFamount", CStr(row("Amount")))
                SetValue(footer, "hidFamount", CStr(row("Amount")))
            Case "DeleteRow"
                ' The rows are collected with ToList first, because rows cannot be removed from
                ' the collection being enumerated; the rest are then renumbered 1 to n.
                For Each row As DataRow In table.Rows.Cast(Of DataRow)().Where(Function(r) CStr(r("Slno")) = CStr(e.CommandArgument)).ToList()
                    table.Rows.Remove(row)
                Next
                For i As Integer = 0 To table.Rows.Count - 1
                    table.Rows(i)("Slno") = (i + 1).ToString(CultureInfo.CurrentCulture)
                Next
                BindCommonCharges()
            Case "ClearChrg"
                BindCommonCharges()
        End Select
    End Sub

    ''' <summary>"Select": the common charges go over the items by value, and into the totals.</summary>
    Protected Sub BTNCommonChargeApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNCommonChargeApply.Click
        ' Rows were already stored when they were added, so this only closes the popup.
        ' PreRender's totals include the charges whichever way the popup is closed.
        divApplyCommonCharges.Visible = False
        ShowTotals()
    End Sub

    Protected Sub btnCloseApplyCommonCharges_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnCloseApplyCommonCharges.Click
        divApplyCommonCharges.Visible = False
    End Sub

    ' ---------- discount for each item ----------

    ''' <summary>
    ''' The discount of the discount popup applied to every item: a percent to each batch, or an amount to
    ''' each item, shared over its batches by their amount; then taxes, values and totals again.
    ''' </summary>
    Protected Sub BTNforCalDiscount_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNforCalDiscount.Click
        Dim percent As Decimal = ToDecimal(txtEachDisPer.Value)
        Dim discount As Decimal = ToDecimal(txtEachDisAmt.Value)
        ' A percent above 100 is refused. A percent or amount of nought or less counts as not
        ' given, and when both are given the percent wins.
        If percent > 100 Then
            ShowMessage("The discount cannot be more than 100%.")
            Return
        End If
        If percent <= 0 AndAlso discount <= 0 Then
            ShowMessage("Enter the discount percent or amount.")
            Return
        End If
        For Each item As GrnItems In GrnItemList.Where(Function(row) Not row.IsRemoved AndAlso row.BatchList IsNot Nothing)
            ' Worked example: an amount of 40 on an item whose batches gross 300 and 100 puts 30
            ' and 10 on them. The amount is applied to each item, so three items take 40 each.
            Dim gross As Decimal = item.BatchList.Sum(Function(batch) ToDecimal(batch.Qty) * ToDecimal(batch.Rate))
            For Each batch As BatchListWithOtherCharges In item.BatchList
                If percent > 0 Then
                    ' The amount is emptied so that Calculate works it out from the percent
                    ' instead of keeping the old amount.
                    batch.DisAmt = ""
                    batch.DisPer = Number(percent)
                Else
                    batch.DisAmt = Amount(If(gross > 0, discount * ToDecimal(batch.Qty) * ToDecimal(batch.Rate) / gross, 0D))
                End If
                Calculate(batch, item)
            Next
            UpdateItemTotals(item)
        Next
        ' The popup's fields are emptied after applying, so they start empty next time.
        txtEachDisPer.Value = ""
        txtEachDisAmt.Value = ""
        BindGrnItems()
        If CStr(Session("DisplayItem")) <> "" Then ShowEnteredBatches(CStr(Session("DisplayItem")))
    End Sub

    ' ---------- documents the GRN is made from ----------

    ''' <summary>A row of the GRN for an item of the item master, made from a document.</summary>
    Private Function ItemFromMaster(ByVal itemCode As Object, ByVal typeCode As String, ByVal typeName As String, ByVal docNo As String, ByVal docShowNo As String, ByVal docDate As Object) As GrnItems
        ' The code must name an ITEM row that joins a TAXTYPE, because the first row is read with
        ' no check. The new row gets the next Slno and an empty batch list for the caller to fill.
        Dim table As DataTable = GetTable("SELECT " & ItemColumns & " FROM ITEM I JOIN TAXTYPE T ON T.TX_CODE = I.TX_CODE WHERE I.IT_CODE = @p0", itemCode)
        Dim row As DataRow = table.Rows(0)
        Return New GrnItems With {
            .Slno = NextSlno(GrnItemList.Select(Function(item) item.Slno)), .TypeCode = typeCode, .TypeName = typeName,
            .DocNo = docNo, .DocShowNo = docShowNo, .DocDt = DateText(docDate),
            .ItemName = CStr(row("ITC_DESC")), .ItemAlias = CStr(row("ITC_ALIAS")), .ItemCode = CStr(row("IT_CODE")), .PreItemCode = "",
            .Prate = Rate(CDec(row("ITN_PRATE"))), .MRP = Rate(CDec(row("ITN_MRP"))), .OrgMRP = Rate(CDec(row("ITN_MRP"))),
            .BatchRequired = CStr(row("ITC_BATCHREQ")), .ItemUnit = CStr(row("ITC_UNIT")), .HsnCode = CStr(row("ITC_HSNCODE")),
            .TaxTypeName = CStr(row("TXC_NAME")), .TaxTypeCode = CStr(row("TX_CODE")), .PurTaxPer = Number(CDec(row("TXN_PURTAXPER"))),
            .SaleTaxPer = Number(CDec(row("TXN_SALETAXPER"))), .CGSTRatio = Number(CDec(row("TXN_CGSTRATIO"))), .SGSTRatio = Number(CDec(row("TXN_SGSTRATIO"))),
            .MrpTaxPer = Number(CDec(row("TXN_MRPTAXPER"))), .TAlias = CStr(row("TXC_ALIAS")), .TaxRequired = CStr(row("TXC_TAXREQUIRED")),
            .MarginRequired = CStr(row("ITC_MARGINREQ")), .ItemMarginPer = Number(CDec(row("ITN_MARGINPER"))), .RangeMarginPer = Number(CDec(row("ITN_RANGEMARGINPER"))),
            .PurRateFor = CStr(row("ITC_PURRATEFOR")), .MrpRateFor = CStr(row("ITC_MRPRATEFOR")), .StripQty = CInt(row("ITN_STRIPQTY")),
            .PackQty = CInt(row("ITN_PACKQTY")), .MCN_CESSPER = CDbl(row("ITN_CESSPER")), .BatchList = New List(Of BatchListWithOtherCharges)}
    End Function

    Private Function NeedSupplier() As Boolean
        ' Shows the message and returns False when no supplier code is set; the order, temporary
        ' GRN and offer popups all need a supplier.
        If hidSupplierCode.Value <> "" Then Return True
        ShowMessage("Choose the supplier first.")
        Return False
    End Function

    ''' <summary>Documents of another GST kind than the supplier's are refused together.</summary>
    Private Function SameGSTKind(ByVal igstBills As IEnumerable(Of String)) As Boolean
        ' Every document's IGST flag must match the supplier's, which counts as N unless it is
        ' exactly Y. One mismatch refuses the whole selection, and an empty selection passes.
        If igstBills.All(Function(igst) igst = If(hidIGSTsupplier.Value = "Y", "Y", "N")) Then Return True
        ShowMessage("The selected documents are of another GST kind than the supplier; none were loaded.")
        Return False
    End Function

    ' From purchase order: the supplier's approved orders with quantity pending, then their pending items.

    Protected Sub BTNfrmPO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNfrmPO.Click
        If Not NeedSupplier() Then Return
        ' When neither radio button is ticked, purchase orders are listed.
        If Not rdoWO.Checked Then rdoPO.Checked = True
        ShowDiv(divPurchaseOrder, True)
        BindPurchaseOrders()
    End Sub

    Private Sub BindPurchaseOrders()
        ' Only the supplier's approved orders of the chosen kind that have an item balance above
        ' nought are listed, oldest first.
        rptPurchaseOrder.DataSource = GetTable("SELECT P.PO_NO, P.POC_SLNO, P.PO_APPR_USR, P.POD_DATE, S.SUC_NAME, P.SU_CODE, P.POC_IGSTBILL, P.POC_GSTSUPPLIER " &
            "FROM PURCHASEORDER P JOIN SUPPLIER S ON S.SU_CODE = P.SU_CODE WHERE P.SU_CODE = @p0 AND P.POC_TYPE = @p1 AND P.POC_APPROVED = 'Y' " &
            "AND EXISTS (SELECT 1 FROM PURCHASEORDERITEM D WHERE D.POC_SLNO = P.POC_SLNO AND D.POI_BALQTY > 0) ORDER BY P.POD_DATE, P.PO_NO",
            hidSupplierCode.Value, If(rdoWO.Checked, "W", "P"))
        rptPurchaseOrder.DataBind()
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons and the refresh button, since each of them only lists
    ''' the orders again.
    ''' </summary>
    Protected Sub rdoPO_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoPO.CheckedChanged, rdoWO.CheckedChanged, BTNRefreshPurchaseOrder.Click
        BindPurchaseOrders()
    End Sub

    Protected Sub btnClosePurchaseOrder_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnClosePurchaseOrder.Click
        ShowDiv(divPurchaseOrder, False)
    End Sub

    Private Shared Function Ticked(ByVal row As RepeaterItem, ByVal checkBox As String, ByVal hidden As String) As Boolean
        ' A row counts as ticked either by its checkbox or by its hidden field, which the page's
        ' script sets to Y.
        Return GetValue(row, checkBox) = "Y" OrElse GetValue(row, hidden) = "Y"
    End Function

    Protected Sub BTNloadPurchaseOrder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNloadPurchaseOrder.Click
        Dim orders As List(Of RepeaterItem) = rptPurchaseOrder.Items.Cast(Of RepeaterItem)().Where(Function(row) Ticked(row, "chkpoSelect", "hidpoSelect")).ToList()
        If orders.Count = 0 Then
            ShowMessage("Tick the orders to load.")
            Return
        End If
        ' The GST check runs before anything is kept, so a refusal leaves the popup open and no
        ' orders marked.
        If Not SameGSTKind(orders.Select(Function(row) GetValue(row, "hidPOIGST"))) Then Return
        hdnMarkedPOs.Value = String.Join(",", orders.Select(Function(row) GetValue(row, "hidPOSLNO")))
        ShowDiv(divPurchaseOrder, False)
        divPOList.Visible = True
        BindPOList()
    End Sub

    Private Sub BindPOList()
        ' Keys are parsed to integers and each gets its own placeholder, so "12,15" gives IN (@p0,
        ' @p1). With no keys the list is IN (NULL), which matches no row.
        Dim slnos As Integer() = hdnMarkedPOs.Value.Split(","c).Where(Function(slno) slno <> "").Select(Function(slno) CInt(ToDecimal(slno))).ToArray()
        Dim names As String = String.Join(", ", slnos.Select(Function(slno, i) "@p" & i))
        rptPOList.DataSource = GetTable("SELECT P.PO_NO, P.POC_SLNO, DATE_FORMAT(P.POD_DATE, '%d/%m/%Y') AS NEWDT, I.ITC_DESC, D.IT_CODE, D.POI_BALQTY AS bal_QTY, D.ITC_PURTYPE " &
            "FROM PURCHASEORDERITEM D JOIN PURCHASEORDER P ON P.POC_SLNO = D.POC_SLNO JOIN ITEM I ON I.IT_CODE = D.IT_CODE " &
            "WHERE D.POI_BALQTY > 0 AND D.POC_SLNO IN (" & If(names = "", "NULL", names) & ") ORDER BY P.PO_NO, I.ITC_DESC", slnos.Cast(Of Object)().ToArray())
        rptPOList.DataBind()
    End Sub

    Protected Sub BTNRefreshPOList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNRefreshPOList.Click
        BindPOList()
    End Sub

    Protected Sub btnClosePOList_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnClosePOList.Click
        divPOList.Visible = False
    End Sub

    ''' <summary>The ticked pending items become rows of type P, the order as their document, the pending quantity as their batch.</summary>
    Protected Sub BTNloadPOList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNloadPOList.Click
        Dim rows As List(Of RepeaterItem) = rptPOList.Items.Cast(Of RepeaterItem)().Where(Function(row) Ticked(row, "chkPOitemSelect", "hidPOitemSelect")).ToList()
        If rows.Count = 0 Then
            ShowMessage("Tick the items to load.")
            Return
        End If
        ' Each ticked order item becomes its own row, even for an item already in the GRN. Its one
        ' batch takes the whole balance, in numbers, at the order's rate, and PoQty records that
        ' balance.
        For Each row As RepeaterItem In rows
            Dim order As DataRow = GetTable("SELECT D.POI_RATE, D.POI_BALQTY, D.ITC_PURTYPE, P.PO_NO, P.POD_DATE FROM PURCHASEORDERITEM D JOIN PURCHASEORDER P ON P.POC_SLNO = D.POC_SLNO " &
                "WHERE D.POC_SLNO = @p0 AND D.IT_CODE = @p1", GetValue(row, "hidPOCSLNO"), GetValue(row, "hidITCODE")).Rows(0)
            ' The order item's purchase type becomes the row's type code; SaveGrn takes quantity
            ' from the order only for P and W.
            Dim kind As String = CStr(order("ITC_PURTYPE"))
            Dim item As GrnItems = ItemFromMaster(GetValue(row, "hidITCODE"), kind, GetpurTypeText(kind), GetValue(row, "hidPOCSLNO"), CStr(order("PO_NO")), order("POD_DATE"))
            Dim batch As BatchListWithOtherCharges = NewBatchFor(item)
            batch.Slno = "1"
            batch.PdcType = kind
            batch.Qty = Number(CDec(order("POI_BALQTY")))
            batch.PoQty = batch.Qty
            batch.PoQtyUnit = "N"
            batch.PoFreeQty = "0"
            batch.PoFreeQtyUnit = "N"
            batch.Rate = Rate(CDec(order("POI_RATE")))
            Calculate(batch, item)
            item.BatchList.Add(batch)
            UpdateItemTotals(item)
            GrnItemList.Add(item)
        Next
        hidFromPO.Value = "Y"
        divPOList.Visible = False
        BindGrnItems()
    End Sub

    ' From temporary GRN.

    Protected Sub BTNfrmTmpGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNfrmTmpGRN.Click
        If Not NeedSupplier() Then Return
        ShowDiv(divTemporaryGRN, True)
        BindTemporaryGRNs()
    End Sub

    Private Sub BindTemporaryGRNs()
        ' Only the supplier's temporary GRNs still in status P are offered; saving marks the ones
        ' used as G.
        rptTemporaryGRN.DataSource = GetTable("SELECT G.GR_NO, G.GRC_SLNO, G.GRD_DATE, S.SUC_NAME, G.SU_CODE, G.GRC_IGSTBILL, G.GRC_GSTSUPPLIER " &
            "FROM TEMPGRN G JOIN SUPPLIER S ON S.SU_CODE = G.SU_CODE WHERE G.SU_CODE = @p0 AND G.GRC_STATUS = 'P' ORDER BY G.GRD_DATE, G.GR_NO", hidSupplierCode.Value)
        rptTemporaryGRN.DataBind()
    End Sub

    Protected Sub BTNRefreshTemporaryGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNRefreshTemporaryGRN.Click
        BindTemporaryGRNs()
    End Sub

    Protected Sub btnCloseTemporaryGRN_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnCloseTemporaryGRN.Click
        ShowDiv(divTemporaryGRN, False)
    End Sub

    ''' <summary>The ticked temporary GRNs become rows of type T, each batch as it was received.</summary>
    Protected Sub BTNloadTemporaryGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNloadTemporaryGRN.Click
        Dim grns As List(Of RepeaterItem) = rptTemporaryGRN.Items.Cast(Of RepeaterItem)().Where(Function(row) Ticked(row, "chkGrnSelect", "hidGrnSelect")).ToList()
        If grns.Count = 0 Then
            ShowMessage("Tick the temporary GRNs to load.")
            Return
        End If
        If Not SameGSTKind(grns.Select(Function(row) GetValue(row, "hidTempGrnIGST"))) Then Return
        For Each grn As RepeaterItem In grns
            ' Each line of each ticked temporary GRN becomes its own row of type T, with the
            ' temporary GRN's key as its document and one batch holding the line's batch number,
            ' expiry, quantities, rate and MRP.
            For Each line As DataRow In GetTable("SELECT D.*, G.GR_NO, G.GRD_DATE FROM TEMPGRNITEM D JOIN TEMPGRN G ON G.GRC_SLNO = D.GRC_SLNO WHERE D.GRC_SLNO = @p0 ORDER BY D.GRI_SLNO", GetValue(grn, "hidGRNSLNO")).Rows
                Dim item As GrnItems = ItemFromMaster(line("IT_CODE"), "T", "Temp. GRN", CStr(line("GRC_SLNO")), CStr(line("GR_NO")), line("GRD_DATE"))
                Dim batch As BatchListWithOtherCharges = NewBatchFor(item)
                batch.Slno = "1"
                batch.PdcType = "T"
                batch.ItcSlno = CStr(line("GRI_SLNO"))
                batch.BatchNo = CStr(line("GRC_BATCHNO"))
                batch.ExpDate = DateText(line("GRD_EXPDATE"))
                batch.Qty = Number(CDec(line("GRN_QTY")))
                batch.FreeQty = Number(CDec(line("GRN_FREE")))
                batch.Rate = Rate(CDec(line("GRN_RATE")))
                batch.MRP = Rate(CDec(line("GRN_MRP")))
                batch.OrgMRP = batch.MRP
                Calculate(batch, item)
                item.BatchList.Add(batch)
                UpdateItemTotals(item)
                GrnItemList.Add(item)
            Next
        Next
        ShowDiv(divTemporaryGRN, False)
        BindGrnItems()
    End Sub

    ' From held GRN: a held GRN loads whole, header and all, so that saving completes it.

    Protected Sub BTNfrmHeldGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNfrmHeldGRN.Click
        ' Held GRNs of every supplier are listed, not only those of the chosen supplier.
        divHeldGRN.Visible = True
        BindHeldGRNs()
    End Sub

    Private Sub BindHeldGRNs()
        RptHeldGrns.DataSource = GetTable("SELECT G.PUC_BILLNO, G.PU_NO, G.PUC_SLNO, G.PUD_DATE, S.SUC_NAME, G.SU_CODE FROM GRN G JOIN SUPPLIER S ON S.SU_CODE = G.SU_CODE " &
            "WHERE G.PUC_STATUS = 'H' ORDER BY G.PUC_SLNO")
        RptHeldGrns.DataBind()
    End Sub

    Protected Sub BTNRefreshHeldGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNRefreshHeldGRN.Click
        BindHeldGRNs()
    End Sub

    Protected Sub btnCloseHeldGRN_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnCloseHeldGRN.Click
        divHeldGRN.Visible = False
    End Sub

    Protected Sub BTNloadHeldGRN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNloadHeldGRN.Click
        ' Only the first ticked row is loaded. LoadGrn replaces the whole page with it, so saving
        ' afterwards writes over the held GRN instead of adding a new one.
        Dim held As RepeaterItem = RptHeldGrns.Items.Cast(Of RepeaterItem)().FirstOrDefault(Function(row) Ticked(row, "chkGrnSelect", "hidHeldGrnSelect"))
        If held Is Nothing Then
            ShowMessage("Tick the held GRN to load.")
            Return
        End If
        divHeldGRN.Visible = False
        LoadGrn(CInt(ToDecimal(GetValue(held, "hidGRNSLNO"))))
        hdnHeldPucSlNo.Value = hdnPucSlNo.Value
    End Sub

    ' Offer items: the supplier's items that came with free quantity in earlier GRNs.

    Protected Sub btnForOfferItems_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnForOfferItems.Click
        If Not NeedSupplier() Then Return
        divOfferItems.Visible = True
        ' A read-only list of the supplier's saved batches that came with free quantity, newest
        ' GRN first.
        rptofferitems.DataSource = GetTable("SELECT I.ITC_ALIAS, I.ITC_DESC, B.ITC_BATCHNO, B.ITD_EXPDATE, B.PDN_FREE, B.PDN_RATE, B.PDN_TAXAMT, B.ITN_ORIGINALMRP, B.ITN_MRP " &
            "FROM GRNBATCH B JOIN GRN G ON G.PUC_SLNO = B.PUC_SLNO JOIN ITEM I ON I.IT_CODE = B.IT_CODE " &
            "WHERE G.SU_CODE = @p0 AND G.PUC_STATUS = 'S' AND B.PDN_FREE > 0 ORDER BY G.PUD_DATE DESC, I.ITC_DESC", hidSupplierCode.Value)
        rptofferitems.DataBind()
    End Sub

    Protected Sub btncloseOfferitems_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btncloseOfferitems.Click
        divOfferItems.Visible = False
    End Sub

    ' ---------- saving, holding and opening a GRN ----------

    ''' <summary>A supplier picked from the list, its name in the box as picked.</summary>
    Private Function SupplierChosen() As Boolean
        ' The typed supplier name must still be the one picked from the list, as with items.
        Return hidSupplierCode.Value <> "" AndAlso txtSupplierName.Value.Trim() <> "" AndAlso txtSupplierName.Value.Trim() = hidSupplierName.Value.Trim()
    End Function

    ''' <summary>The header fields the page marks Mandatory, and rows with their batches, before a save.</summary>
    Private Function ReadyToSave() As Boolean
        ' The first check that fails sets the only message shown; removed rows are not checked.
        Dim message As String = Nothing
        Dim items As List(Of GrnItems) = GrnItemList.Where(Function(item) Not item.IsRemoved).ToList()
        If Not SupplierChosen() Then
            message = "Choose the supplier."
        ElseIf txtInvoiceNo.Value.Trim() = "" Then
            message = "Enter the invoice number."
        ElseIf txtBillAmount.Value.Trim() = "" Then
            message = "Enter the bill amount."
        ElseIf items.Count = 0 Then
            message = "Add at least one item."
        Else
            For Each item As GrnItems In items
                If item.BatchList Is Nothing OrElse item.BatchList.Count = 0 Then
                    message = "Enter the batches of " & item.ItemName & "."
                ElseIf item.BatchRequired = "Y" AndAlso item.BatchList.Any(Function(batch) batch.BatchNo = "") Then
                    message = "Enter the batch numbers of " & item.ItemName & "."
                End If
                If message IsNot Nothing Then Exit For
            Next
        End If
        If message Is Nothing Then Return True
        ShowMessage(message)
        Return False
    End Function

    ''' <summary>A deleted GRN stays deleted: it is neither saved nor held again.</summary>
    Private Function IsDeleted() As Boolean
        ' Status C is the deleted mark that btnOkCancel_ServerClick sets and LoadGrn reads back.
        If hdnGRNapproved.Value <> "C" Then Return False
        ShowMessage("The GRN is deleted; it cannot be saved again.")
        Return True
    End Function

    Protected Sub BTNSave_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles BTNSave.ServerClick
        If IsDeleted() OrElse Not ReadyToSave() Then Return
        ' Reloading from the database after saving shows what was stored, including the PU_NO that
        ' SaveGrn assigned, which the message then reads from txtDocNo.
        Dim slno As Integer = SaveGrn("S")
        LoadGrn(slno)
        ShowMessage("GRN " & txtDocNo.Value & " saved.")
    End Sub

    ''' <summary>Hold: the GRN is written as held, to be completed later from the held GRNs.</summary>
    Protected Sub IMGhold_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles IMGhold.Click
        If IsDeleted() Then Return
        If Not SupplierChosen() Then
            ShowMessage("Choose the supplier.")
            Return
        End If
        ' A hold needs only the supplier. PU_NO is assigned only on saving, so a held GRN has no
        ' number yet; ClearPage then starts a new, empty GRN.
        SaveGrn("H")
        ClearPage()
        ShowMessage("The GRN is held; it is listed under held GRNs.")
    End Sub

    ''' <summary>
    ''' Writes the GRN with its items, batches and charges, as held (H) or saved (S). A GRN opened again
    ''' is written over; a saved one first gives back what it took from its orders. A batch that stays keeps its barcode.
    ''' </summary>
    Private Function SaveGrn(ByVal status As String) As Integer
        ' ShowTotals runs first so that the total labels the header reads, and each batch's
        ' StockVal, reflect the lists as they are now. The old barcodes are read before the
        ' transaction, on their own connection.
        ShowTotals()
        Dim slno As Integer = CInt(ToDecimal(hdnPucSlNo.Value))
        Dim barcodes As List(Of DataRow) = GetTable("SELECT IT_CODE, ITC_BATCHNO, PDN_BARCODE FROM GRNBATCH WHERE PUC_SLNO = @p0 ORDER BY PDN_SLNO", slno).Rows.Cast(Of DataRow)().ToList()
        Using connection As MySqlConnection = OpenConnection()
            Using transaction As MySqlTransaction = connection.BeginTransaction()
                ' The header values follow @p0 to @p20 of the UPDATE, with the key last for its
                ' WHERE; the INSERT's columns take the same order.
                Dim header As Object() = {
                    ToDate(txtDate.Value), ToDate(txtReceivedOn.Value), DRPtype.SelectedValue, CInt(ToDecimal(hidSupplierCode.Value)),
                    If(hidManufacturerCode.Value = "", CObj(DBNull.Value), CInt(ToDecimal(hidManufacturerCode.Value))), txtDescription.Value.Trim(),
                    txtInvoiceNo.Value.Trim(), ToDate(txtBillDate.Value), ToDate(txtPaymentDate.Value), ToDecimal(txtBillAmount.Value),
                    If(chkCess.Checked, "Y", "N"), If(chkGstInterState.Checked, "Y", "N"), ToDecimal(txtCashDicountPer.Value), ToDecimal(txtCashDicountAmount.Value),
                    ToDecimal(LBLamount.Text), ToDecimal(LBLtax.Text), ToDecimal(LBLcess.Text), ToDecimal(LBLotherAmt.Text), ToDecimal(LBLtotal.Text), status, slno}
                ' A GRN written before is rewritten. Its orders are given back first, while
                ' PUC_STATUS still holds the old status that GiveBackOrders tests; then all its
                ' charges, batches and items are deleted and written anew below.
                If slno > 0 Then
                    GiveBackOrders(connection, transaction, slno)
                    For Each table As String In {"GRNCHARGE", "GRNBATCH", "GRNITEM"}
                        Execute(connection, transaction, "DELETE FROM " & table & " WHERE PUC_SLNO = @p0", slno)
                    Next
                    Execute(connection, transaction, "UPDATE GRN SET PUD_DATE = @p0, PUD_RECEIVEDON = @p1, PUC_TYPE = @p2, SU_CODE = @p3, MF_CODE = @p4, PUC_DESC = @p5, " &
                        "PUC_BILLNO = @p6, PUD_BILLDATE = @p7, PUD_PAYMENTDATE = @p8, PUN_BILLAMOUNT = @p9, PUC_CESS = @p10, PUC_IGST = @p11, PUN_CASHDISPER = @p12, " &
                        "PUN_CASHDISAMT = @p13, PUN_AMOUNT = @p14, PUN_TAX = @p15, PUN_CESSAMT = @p16, PUN_OTHER = @p17, PUN_TOTAL = @p18, PUC_STATUS = @p19 WHERE PUC_SLNO = @p20", header)
                Else
                    ' A new GRN is inserted, and the key returned by LAST_INSERT_ID replaces the 0
                    ' for every row written after it.
                    slno = CInt(Execute(connection, transaction, "INSERT INTO GRN (PUD_DATE, PUD_RECEIVEDON, PUC_TYPE, SU_CODE, MF_CODE, PUC_DESC, PUC_BILLNO, PUD_BILLDATE, " &
                        "PUD_PAYMENTDATE, PUN_BILLAMOUNT, PUC_CESS, PUC_IGST, PUN_CASHDISPER, PUN_CASHDISAMT, PUN_AMOUNT, PUN_TAX, PUN_CESSAMT, PUN_OTHER, PUN_TOTAL, PUC_STATUS) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19); SELECT LAST_INSERT_ID();", header))
                End If
                If status = "S" Then
                    ' A number is given only to a GRN that has none, so saving again keeps the
                    ' number: one more than the largest in GRN, with none counting as 0. The inner
                    ' SELECT is wrapped in a derived table because MySQL refuses a subquery that
                    ' reads the table being updated.
                    Execute(connection, transaction, "UPDATE GRN SET PU_NO = (SELECT N FROM (SELECT COALESCE(MAX(PU_NO), 0) + 1 AS N FROM GRN) AS NEXTNO) WHERE PUC_SLNO = @p0 AND PU_NO IS NULL", slno)
                End If
                Dim line As Integer = 0
                For Each item As GrnItems In GrnItemList.Where(Function(row) Not row.IsRemoved)
                    line += 1
                    ' Quantity taken from an order is counted in numbers, with free quantity
                    ' excluded.
                    Dim received As Decimal = item.BatchList.Sum(Function(batch) ToDecimal(batch.ActualQty))
                    Dim taken As Decimal = 0D
                    If status = "S" AndAlso (item.TypeCode = "P" OrElse item.TypeCode = "W") Then
                        Dim balance As Object = Execute(connection, transaction, "SELECT POI_BALQTY FROM PURCHASEORDERITEM WHERE POC_SLNO = @p0 AND IT_CODE = @p1", item.DocNo, item.ItemCode)
                        ' No more than the balance is taken: with 80 pending and 100 received, 80
                        ' is taken and the balance becomes 0. ITN_ORDERQTY records the 80, which
                        ' is exactly what GiveBackOrders returns later. A held GRN takes nothing.
                        taken = Math.Min(received, If(balance Is Nothing, 0D, CDec(balance)))
                        Execute(connection, transaction, "UPDATE PURCHASEORDERITEM SET POI_BALQTY = POI_BALQTY - @p0 WHERE POC_SLNO = @p1 AND IT_CODE = @p2", taken, item.DocNo, item.ItemCode)
                    ElseIf status = "S" AndAlso item.TypeCode = "T" Then
                        ' A saved GRN marks each temporary GRN it used as G, and GiveBackOrders
                        ' sets it back to P.
                        Execute(connection, transaction, "UPDATE TEMPGRN SET GRC_STATUS = 'G' WHERE GRC_SLNO = @p0", item.DocNo)
                    End If
                    ' Items are numbered in their order in the list, and DocNo and DocShowNo
                    ' default to empty strings.
                    Dim itemSlno As Integer = CInt(Execute(connection, transaction, "INSERT INTO GRNITEM (PUC_SLNO, ITN_LINE, IT_CODE, ITC_DOCTYPE, ITC_DOCNO, ITC_DOCSHOWNO, ITD_DOCDT, " &
                        "ITC_TAXTYPE, TX_CODE, ITN_TAXAMOUNT, ITN_TOTALAMOUNT, ITN_ORDERQTY) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11); SELECT LAST_INSERT_ID();",
                        slno, line, item.ItemCode, item.TypeCode, If(item.DocNo, ""), If(item.DocShowNo, ""), ToDate(item.DocDt), item.TaxTypeName, item.TaxTypeCode, item.TaxAmount, item.TotalAmount, taken))
                    Dim batchLine As Integer = 0
                    For Each batch As BatchListWithOtherCharges In item.BatchList
                        batchLine += 1
                        ' The batch insert's values follow its column list, @p0 to @p31.
                        Dim batchSlno As Integer = CInt(Execute(connection, transaction, "INSERT INTO GRNBATCH (PUI_SLNO, PUC_SLNO, IT_CODE, PDN_LINE, ITC_BATCHNO, ITD_EXPDATE, PDC_OFFER, " &
                            "PDC_QTYUNIT, PDN_QTY, PDC_FREEUNIT, PDN_FREE, PDN_ACTUALQTY, PDN_ACTUALFREE, PDN_POQTY, PDN_RATE, PDN_DISPER, PDN_DISAMT, PDN_PURTAXPER, PDN_CGSTRATIO, " &
                            "PDN_SGSTRATIO, PDN_CGSTRATE, PDN_SGSTRATE, PDN_CGSTAMT, PDN_SGSTAMT, PDN_TAXAMT, PDN_CESS, ITN_ORIGINALMRP, ITN_MRP, PDC_MRPUNIT, PDN_OTHER, PDN_VALUE, PDN_STOCKVAL) " &
                            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26, " &
                            "@p27, @p28, @p29, @p30, @p31); SELECT LAST_INSERT_ID();",
                            itemSlno, slno, item.ItemCode, batchLine, If(batch.BatchNo, ""), ToDate(batch.ExpDate), If(batch.offeritem, "Y", "N"), batch.QtyUnit, ToDecimal(batch.Qty),
                            batch.FreeQtyUnit, ToDecimal(batch.FreeQty), ToDecimal(batch.ActualQty), ToDecimal(batch.ActualFreeQty), ToDecimal(batch.PoQty), ToDecimal(batch.Rate),
                            ToDecimal(batch.DisPer), ToDecimal(batch.DisAmt), ToDecimal(batch.PurTaxPer), ToDecimal(batch.CGSTratio), ToDecimal(batch.SGSTratio), ToDecimal(batch.CGSTrate),
                            ToDecimal(batch.SGSTrate), ToDecimal(batch.CGSTper), ToDecimal(batch.SGSTper), ToDecimal(batch.TaxAmt), ToDecimal(batch.BatchCess), ToDecimal(batch.OrgMRP),
                            ToDecimal(batch.MRP), batch.MRPqtyUnit, ToDecimal(batch.OtherChargesCalculated), ToDecimal(batch.CalculatedValue), CDec(batch.StockVal)))
                        ' An old barcode is reused for a batch with the same item code and batch
                        ' number; the first match is taken and removed, so two such batches take
                        ' two different old barcodes in order. A new batch gets the item code
                        ' followed by its new key padded to six digits: item 345 with key 78 gives
                        ' 345000078.
                        Dim kept As DataRow = barcodes.FirstOrDefault(Function(row) CStr(row("IT_CODE")) = item.ItemCode AndAlso CStr(row("ITC_BATCHNO")) = If(batch.BatchNo, ""))
                        barcodes.Remove(kept)
                        Execute(connection, transaction, "UPDATE GRNBATCH SET PDN_BARCODE = COALESCE(@p1, CONCAT(IT_CODE, LPAD(PDN_SLNO, 6, '0'))) WHERE PDN_SLNO = @p0",
                            batchSlno, If(kept Is Nothing, Nothing, kept("PDN_BARCODE")))
                        ' A batch's charges are stored with its key, while the GRN's common
                        ' charges below carry NULL there, which is how LoadGrn tells them apart.
                        For Each charge As ItemWiseOtherCharges In If(batch.OtherChargesList, New List(Of ItemWiseOtherCharges))
                            Execute(connection, transaction, "INSERT INTO GRNCHARGE (PUC_SLNO, PDN_SLNO, CH_CODE, CHC_NAME, CHC_ALIAS, CHN_AMOUNT) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                                slno, batchSlno, charge.ChargesCode, charge.ChargesName, If(charge.ChargesAlias, ""), ToDecimal(charge.Amount))
                        Next
                    Next
                Next
                For Each charge As DataRow In CommonCharges.Rows
                    Execute(connection, transaction, "INSERT INTO GRNCHARGE (PUC_SLNO, PDN_SLNO, CH_CODE, CHC_NAME, CHC_ALIAS, CHC_TYPE, CHC_TYPENAME, CHC_EXCLUDESTOCKVAL, CHN_AMOUNT) " &
                        "VALUES (@p0, NULL, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", slno, charge("ChargesCode"), charge("ChargesName"), charge("ChargesAlias"), charge("TypeCode"),
                        charge("TypeName"), If(CStr(charge("EXCLUDESTOCKVAL")) = "Y", "Y", "N"), ToDecimal(CStr(charge("Amount"))))
                Next
                ' Nothing is committed until every row is written; if any statement throws, the
                ' Using block disposes of the transaction uncommitted.
                transaction.Commit()
            End Using
        End Using
        Return slno
    End Function

    ''' <summary>A saved GRN gives back to its orders the quantity it took, and frees its temporary GRNs.</summary>
    Private Shared Sub GiveBackOrders(ByVal connection As MySqlConnection, ByVal transaction As MySqlTransaction, ByVal slno As Integer)
        ' Only a saved GRN took anything, so a held or deleted one returns at once. Each order
        ' line gets back the ITN_ORDERQTY recorded for it, and each temporary GRN used returns to
        ' status P.
        If CStr(Execute(connection, transaction, "SELECT PUC_STATUS FROM GRN WHERE PUC_SLNO = @p0", slno)) <> "S" Then Return
        Execute(connection, transaction, "UPDATE PURCHASEORDERITEM D JOIN GRNITEM I ON I.ITC_DOCNO = D.POC_SLNO AND I.IT_CODE = D.IT_CODE " &
            "SET D.POI_BALQTY = D.POI_BALQTY + I.ITN_ORDERQTY WHERE I.PUC_SLNO = @p0 AND I.ITC_DOCTYPE IN ('P', 'W')", slno)
        Execute(connection, transaction, "UPDATE TEMPGRN G JOIN GRNITEM I ON I.ITC_DOCNO = G.GRC_SLNO SET G.GRC_STATUS = 'P' WHERE I.PUC_SLNO = @p0 AND I.ITC_DOCTYPE = 'T'", slno)
    End Sub

    ''' <summary>Opens a written GRN: its header, items, batches and charges.</summary>
    Private Sub LoadGrn(ByVal slno As Integer)
        ' Loading follows the keys: items are kept by PUI_SLNO so their batches can find them, and
        ' batches by PDN_SLNO so their charges can find them. A key with no GRN row leaves the
        ' page as it was.
        Dim headers As DataTable = GetTable("SELECT G.*, S.SUC_NAME, S.SUC_IGST, S.SUC_GSTIN, M.MFC_NAME FROM GRN G JOIN SUPPLIER S ON S.SU_CODE = G.SU_CODE " &
            "LEFT JOIN MANUFACTURER M ON M.MF_CODE = G.MF_CODE WHERE G.PUC_SLNO = @p0", slno)
        If headers.Rows.Count = 0 Then
            ShowMessage("There is no such GRN.")
            Return
        End If
        Dim header As DataRow = headers.Rows(0)
        ' The session GRN is cleared only once the header has been found.
        NewGrn()
        hdnPucSlNo.Value = slno.ToString(CultureInfo.InvariantCulture)
        hdnEditMode.Value = hdnPucSlNo.Value
        txtDocNo.Value = If(IsDBNull(header("PU_NO")), "", CStr(header("PU_NO")))
        txtDate.Value = DateText(header("PUD_DATE"))
        txtReceivedOn.Value = DateText(header("PUD_RECEIVEDON"))
        DRPtype.SelectedValue = CStr(header("PUC_TYPE"))
        txtSupplierName.Value = CStr(header("SUC_NAME"))
        hidSupplierName.Value = txtSupplierName.Value
        hidSupplierCode.Value = CStr(header("SU_CODE"))
        hidIGSTsupplier.Value = CStr(header("SUC_IGST"))
        hidSupplierGSTtin.Value = CStr(header("SUC_GSTIN"))
        txtManufacturerName.Value = If(IsDBNull(header("MFC_NAME")), "", CStr(header("MFC_NAME")))
        hidManufacturerName.Value = txtManufacturerName.Value
        hidManufacturerCode.Value = If(IsDBNull(header("MF_CODE")), "", CStr(header("MF_CODE")))
        txtDescription.Value = CStr(header("PUC_DESC"))
        txtInvoiceNo.Value = CStr(header("PUC_BILLNO"))
        hidInvoiceNo.Value = txtInvoiceNo.Value
        txtBillDate.Value = DateText(header("PUD_BILLDATE"))
        txtPaymentDate.Value = DateText(header("PUD_PAYMENTDATE"))
        txtBillAmount.Value = Amount(CDec(header("PUN_BILLAMOUNT")))
        ' The cess and GST boxes are set before the batches are recalculated below, so Calculate
        ' uses the choices saved with the GRN.
        chkCess.Checked = CStr(header("PUC_CESS")) = "Y"
        chkGstInterState.Checked = CStr(header("PUC_IGST")) = "Y"
        lblCancel.InnerText = If(CStr(header("PUC_STATUS")) = "C", "Deleted: " & CStr(header("PUC_CANCELREASON")), "")
        hdnGRNapproved.Value = CStr(header("PUC_STATUS"))

        Dim items As New Dictionary(Of Integer, GrnItems)
        For Each row As DataRow In GetTable("SELECT * FROM GRNITEM WHERE PUC_SLNO = @p0 ORDER BY ITN_LINE", slno).Rows
            ' Item data comes from the item master as it is now, and the row's type name is
            ' rebuilt from its type code.
            Dim item As GrnItems = ItemFromMaster(row("IT_CODE"), CStr(row("ITC_DOCTYPE")), "", CStr(row("ITC_DOCNO")), CStr(row("ITC_DOCSHOWNO")), row("ITD_DOCDT"))
            item.TypeName = If(item.TypeCode = "P" OrElse item.TypeCode = "W", GetpurTypeText(item.TypeCode), If(item.TypeCode = "T", "Temp. GRN", "Direct"))
            item.IsSaved = True
            GrnItemList.Add(item)
            items(CInt(row("PUI_SLNO"))) = item
        Next
        Dim batches As New Dictionary(Of Integer, BatchListWithOtherCharges)
        For Each row As DataRow In GetTable("SELECT * FROM GRNBATCH WHERE PUC_SLNO = @p0 ORDER BY PUI_SLNO, PDN_LINE", slno).Rows
            Dim item As GrnItems = items(CInt(row("PUI_SLNO")))
            ' NewBatchFor gives the batch the master's current tax fields. The saved tax percent,
            ' ratios and rates then overwrite theirs, while the sale tax percent, MRP tax percent
            ' and cess percent stay as the master has them.
            Dim batch As BatchListWithOtherCharges = NewBatchFor(item)
            batch.Slno = CStr(row("PDN_LINE"))
            batch.IsBSaved = True
            batch.PdcType = item.TypeCode
            batch.BatchNo = CStr(row("ITC_BATCHNO"))
            batch.ExpDate = DateText(row("ITD_EXPDATE"))
            batch.offeritem = CStr(row("PDC_OFFER")) = "Y"
            batch.QtyUnit = CStr(row("PDC_QTYUNIT"))
            batch.Qty = Number(CDec(row("PDN_QTY")))
            batch.PoQty = Number(CDec(row("PDN_POQTY")))
            batch.FreeQtyUnit = CStr(row("PDC_FREEUNIT"))
            batch.FreeQty = Number(CDec(row("PDN_FREE")))
            batch.Rate = Rate(CDec(row("PDN_RATE")))
            batch.DisPer = Number(CDec(row("PDN_DISPER")))
            batch.DisAmt = Amount(CDec(row("PDN_DISAMT")))
            batch.PurTaxPer = Number(CDec(row("PDN_PURTAXPER")))
            batch.CGSTratio = Number(CDec(row("PDN_CGSTRATIO")))
            batch.SGSTratio = Number(CDec(row("PDN_SGSTRATIO")))
            batch.CGSTrate = Number(CDec(row("PDN_CGSTRATE")))
            batch.SGSTrate = Number(CDec(row("PDN_SGSTRATE")))
            batch.OrgMRP = Rate(CDec(row("ITN_ORIGINALMRP")))
            batch.MRP = Rate(CDec(row("ITN_MRP")))
            batch.MRPqtyUnit = CStr(row("PDC_MRPUNIT"))
            item.BatchList.Add(batch)
            batches(CInt(row("PDN_SLNO"))) = batch
        Next
        For Each row As DataRow In GetTable("SELECT * FROM GRNCHARGE WHERE PUC_SLNO = @p0 ORDER BY PCN_SLNO", slno).Rows
            If IsDBNull(row("PDN_SLNO")) Then
                Dim charge As DataRow = CommonCharges.NewRow()
                charge("Slno") = (CommonCharges.Rows.Count + 1).ToString(CultureInfo.CurrentCulture)
                charge("ChargesName") = row("CHC_NAME")
                charge("ChargesCode") = CStr(row("CH_CODE"))
                charge("ChargesAlias") = row("CHC_ALIAS")
                charge("EXCLUDESTOCKVAL") = row("CHC_EXCLUDESTOCKVAL")
                charge("TypeName") = row("CHC_TYPENAME")
                charge("TypeCode") = row("CHC_TYPE")
                charge("Amount") = Amount(CDec(row("CHN_AMOUNT")))
                CommonCharges.Rows.Add(charge)
            Else
                Dim batch As BatchListWithOtherCharges = batches(CInt(row("PDN_SLNO")))
                If batch.OtherChargesList Is Nothing Then batch.OtherChargesList = New List(Of ItemWiseOtherCharges)
                batch.OtherChargesList.Add(New ItemWiseOtherCharges With {.Slno = (batch.OtherChargesList.Count + 1).ToString(CultureInfo.CurrentCulture),
                    .ChargesName = CStr(row("CHC_NAME")), .ChargesCode = CStr(row("CH_CODE")), .ChargesAlias = CStr(row("CHC_ALIAS")), .Amount = Amount(CDec(row("CHN_AMOUNT")))})
            End If
        Next
        ' Tax amounts, values and actual quantities are not read back but worked out again from
        ' the saved inputs, with the saved rates used as stored, and the rows' totals follow.
        For Each item As GrnItems In GrnItemList
            For Each batch As BatchListWithOtherCharges In item.BatchList
                Calculate(batch, item)
            Next
            UpdateItemTotals(item)
        Next
        BindGrnItems()
        ' The cash discount as saved, on the total it was saved with.
        txtCashDicountPer.Value = Number(CDec(header("PUN_CASHDISPER")))
        ' These are set after BindGrnItems, whose ShowTotals has already stored this total in
        ' hidLBLtotalFirst, so PreRender finds the total unchanged and keeps the saved amount
        ' instead of working it out from the percent.
        txtCashDicountAmount.Value = Amount(CDec(header("PUN_CASHDISAMT")))
        ShowEnteredBatches("")
    End Sub

    ''' <summary>The page opened with editmode: its script asks for the saved GRN it names.</summary>
    Protected Sub BTNforRetreiveData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNforRetreiveData.Click
        ' An empty or unreadable hdnEditMode gives key 0, which finds no GRN.
        LoadGrn(CInt(ToDecimal(hdnEditMode.Value)))
    End Sub

    ''' <summary>A new, empty GRN in the page.</summary>
    Private Sub ClearPage()
        NewGrn()
        ' Every header field and key is emptied, including the saved GRN's key and status, so the
        ' next save inserts a new GRN.
        For Each field As HtmlInputControl In {txtDocNo, txtSupplierName, hidSupplierName, hidSupplierCode, hidIGSTsupplier, hidSupplierGSTtin, hdnPendPO, hdnPendTempGRN,
                txtManufacturerName, hidManufacturerName, hidManufacturerCode, txtBillDate, txtInvoiceNo, hidInvoiceNo, txtPaymentDate, txtBillAmount,
                txtCashDicountPer, txtCashDicountAmount, hdnPucSlNo, hdnHeldPucSlNo, hdnEditMode, hdnMarkedPOs, hidFromPO, hdnGRNapproved}
            field.Value = ""
        Next
        txtDescription.Value = ""
        chkCess.Checked = False
        chkGstInterState.Checked = False
        lblCancel.InnerText = ""
        BindGrnItems()
        ShowEnteredBatches("")
    End Sub

    Protected Sub CloseButton_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.ServerClick
        ' The redirect makes a fresh first request, whose Page_Load clears the session GRN.
        Response.Redirect("GRN.aspx")
    End Sub

    ''' <summary>The saved GRN the page shows, or a message and nothing.</summary>
    Private Function SavedGrn() As DataRow
        ' Only a saved (S) GRN qualifies; held, deleted and new GRNs give the message instead.
        Dim table As DataTable = GetTable("SELECT G.*, S.SUC_NAME FROM GRN G JOIN SUPPLIER S ON S.SU_CODE = G.SU_CODE WHERE G.PUC_SLNO = @p0 AND G.PUC_STATUS = 'S'", CInt(ToDecimal(hdnPucSlNo.Value)))
        If table.Rows.Count > 0 Then Return table.Rows(0)
        ShowMessage("Save the GRN first.")
        Return Nothing
    End Function

    ' ---------- delete ----------

    ''' <summary>Deletes the saved GRN, with the reason asked for: it is marked cancelled and gives back what it took.</summary>
    Protected Sub btnOkCancel_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnOkCancel.ServerClick
        ' A reason is required, and only its first 50 characters are stored. Orders and temporary
        ' GRNs are given back before the status turns to C, because GiveBackOrders acts only on a
        ' saved GRN.
        Dim reason As String = txtCancelReason.Value.Trim()
        If reason = "" Then
            ShowMessage("Enter the reason for deleting the GRN.")
            Return
        End If
        Dim grn As DataRow = SavedGrn()
        If grn Is Nothing Then Return
        Dim slno As Integer = CInt(grn("PUC_SLNO"))
        Using connection As MySqlConnection = OpenConnection()
            Using transaction As MySqlTransaction = connection.BeginTransaction()
                GiveBackOrders(connection, transaction, slno)
                Execute(connection, transaction, "UPDATE GRN SET PUC_STATUS = 'C', PUC_CANCELREASON = @p1 WHERE PUC_SLNO = @p0", slno, Left(reason, 50))
                transaction.Commit()
            End Using
        End Using
        txtCancelReason.Value = ""
        LoadGrn(slno)
        ShowMessage("GRN " & txtDocNo.Value & " deleted.")
    End Sub

    ' ---------- barcodes, print and supplier terms ----------

    Protected Sub btnBarPrint_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnBarPrint.ServerClick
        Dim grn As DataRow = SavedGrn()
        If grn Is Nothing Then Return
        DivBarcodePrint.Visible = True
        ' QTY is the actual quantity plus the free quantity in numbers, cast to a whole number.
        RptBarcode.DataSource = GetTable("SELECT B.PUC_SLNO, B.IT_CODE AS ITCODE, I.ITC_DESC, B.ITC_BATCHNO AS BATCHNO, B.ITD_EXPDATE, B.PDN_BARCODE, " &
            "CAST(B.PDN_ACTUALQTY + B.PDN_ACTUALFREE AS SIGNED) AS QTY, B.ITN_MRP AS MRP, B.PDN_RATE AS RATE, B.ITN_ORIGINALMRP, G.SU_CODE, GI.ITC_DOCTYPE, GI.ITD_DOCDT " &
            "FROM GRNBATCH B JOIN GRNITEM GI ON GI.PUI_SLNO = B.PUI_SLNO JOIN GRN G ON G.PUC_SLNO = B.PUC_SLNO JOIN ITEM I ON I.IT_CODE = B.IT_CODE " &
            "WHERE B.PUC_SLNO = @p0 ORDER BY GI.ITN_LINE, B.PDN_LINE", grn("PUC_SLNO"))
        RptBarcode.DataBind()
    End Sub

    ''' <summary>Sends each batch's labels, as many as asked, to the label printer.</summary>
    Protected Sub btnBarCodePrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBarCodePrint.Click
        Dim labels As New List(Of String)
        For Each row As RepeaterItem In RptBarcode.Items
            ' The label count is the number typed for each batch; an empty or unreadable value
            ' gives none. An expiry that parses in the current culture is shortened to MM/yyyy;
            ' otherwise it is printed as given.
            Dim count As Integer = CInt(ToDecimal(GetValue(row, "txtqty")))
            Dim expiry As String = GetValue(row, "hidExpiryDate")
            Dim expiryDate As Date
            If Date.TryParse(expiry, CultureInfo.CurrentCulture, DateTimeStyles.None, expiryDate) Then expiry = expiryDate.ToString("MM/yyyy", CultureInfo.InvariantCulture)
            Dim label As String = String.Join(" | ", GetValue(row, "hidBarcode"), GetValue(row, "HidBatchNo"), "Exp " & expiry, "MRP " & Rate(ToDecimal(GetValue(row, "HidMRP"))))
            For i As Integer = 1 To count
                labels.Add(label)
            Next
        Next
        ' Each label is repeated once per count, and with no labels at all nothing is sent.
        If labels.Count = 0 Then
            ShowMessage("Enter how many labels to print.")
            Return
        End If
        Dim printer As New LabelPrinter()
        printer.Print(labels)
        DivBarcodePrint.Visible = False
        ShowMessage(labels.Count & " labels sent to the label printer.")
    End Sub

    Protected Sub BtnCloseBarcode_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles BtnCloseBarcode.Click
        DivBarcodePrint.Visible = False
    End Sub

    ''' <summary>The saved GRN as a page to print.</summary>
    Protected Sub btnPrint_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.ServerClick
        ' Writes a standalone HTML page that prints itself on load, in place of the page, and
        ' Response.End stops the rest of the request. Text from the database is HTML-encoded.
        Dim grn As DataRow = SavedGrn()
        If grn Is Nothing Then Return
        Dim html As New Text.StringBuilder()
        html.Append("<!DOCTYPE html><html><head><title>GRN ").Append(grn("PU_NO")).Append("</title><style>body{font-family:Verdana,Arial,sans-serif;font-size:12px}")
        html.Append("table{border-collapse:collapse;width:100%}th,td{border:1px solid #999;padding:2px 4px}td.n{text-align:right}</style></head><body onload=""window.print()"">")
        html.AppendFormat("<h2>Goods Receipt Note {0}</h2><p>Date: {1} &nbsp; Supplier: {2} &nbsp; Invoice: {3} of {4}</p>", grn("PU_NO"), DateText(grn("PUD_DATE")),
            HttpUtility.HtmlEncode(CStr(grn("SUC_NAME"))), HttpUtility.HtmlEncode(CStr(grn("PUC_BILLNO"))), DateText(grn("PUD_BILLDATE")))
        html.Append("<table><tr><th>Sl.</th><th>Item</th><th>Batch</th><th>Expiry</th><th>Qty</th><th>Free</th><th>Rate</th><th>Disc.</th><th>Tax</th><th>MRP</th><th>Value</th></tr>")
        Dim line As Integer = 0
        For Each row As DataRow In GetTable("SELECT I.ITC_DESC, B.* FROM GRNBATCH B JOIN GRNITEM GI ON GI.PUI_SLNO = B.PUI_SLNO JOIN ITEM I ON I.IT_CODE = B.IT_CODE " &
                "WHERE B.PUC_SLNO = @p0 ORDER BY GI.ITN_LINE, B.PDN_LINE", grn("PUC_SLNO")).Rows
            line += 1
            html.AppendFormat("<tr><td>{0}</td><td>{1}</td><td>{2}</td><td>{3}</td><td class=""n"">{4} {5}</td><td class=""n"">{6}</td><td class=""n"">{7}</td><td class=""n"">{8}</td><td class=""n"">{9}</td><td class=""n"">{10}</td><td class=""n"">{11}</td></tr>",
                line, HttpUtility.HtmlEncode(CStr(row("ITC_DESC"))), HttpUtility.HtmlEncode(CStr(row("ITC_BATCHNO"))), DateText(row("ITD_EXPDATE")), Number(CDec(row("PDN_QTY"))),
                getUnitName(CStr(row("PDC_QTYUNIT"))), Number(CDec(row("PDN_FREE"))), Rate(CDec(row("PDN_RATE"))), Amount(CDec(row("PDN_DISAMT"))), Amount(CDec(row("PDN_TAXAMT"))),
                Rate(CDec(row("ITN_MRP"))), Amount(CDec(row("PDN_VALUE"))))
        Next
        html.Append("</table><p>")
        html.AppendFormat("Amount: {0} &nbsp; Tax: {1} &nbsp; Cess: {2} &nbsp; Other charges: {3} &nbsp; Cash discount: {4} &nbsp; <b>Total: {5}</b>", Amount(CDec(grn("PUN_AMOUNT"))),
            Amount(CDec(grn("PUN_TAX"))), Amount(CDec(grn("PUN_CESSAMT"))), Amount(CDec(grn("PUN_OTHER"))), Amount(CDec(grn("PUN_CASHDISAMT"))), Amount(CDec(grn("PUN_TOTAL"))))
        html.Append("</p></body></html>")
        Response.Clear()
        Response.ContentType = "text/html"
        Response.Write(html.ToString())
        Response.End()
    End Sub

    ' ---------- convert as a direct store issue ----------

    Protected Sub BTNConvert_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles BTNConvert.ServerClick
        Dim grn As DataRow = SavedGrn()
        If grn Is Nothing Then Return
        ' A GRN converts only once: an existing store issue for it stops the conversion.
        Dim issues As DataTable = GetTable("SELECT SI_NO FROM STOREISSUE WHERE PUC_SLNO = @p0", grn("PUC_SLNO"))
        If issues.Rows.Count > 0 Then
            ShowMessage("The GRN is already converted into direct store issue " & CStr(issues.Rows(0)("SI_NO")) & ".")
            Return
        End If
        hidPucSlno.Value = CStr(grn("PUC_SLNO"))
        ' All hospitals are listed when CentralHospital is exactly True; otherwise only the one in
        ' session HoCode.
        ddlHospital.DataSource = If(CStr(ViewState("CentralHospital")) = "True",
            GetTable("SELECT MH_CODE, MHC_NAME FROM HOSPITAL ORDER BY MHC_NAME"),
            GetTable("SELECT MH_CODE, MHC_NAME FROM HOSPITAL WHERE MH_CODE = @p0", CStr(Session("HoCode"))))
        ddlHospital.DataTextField = "MHC_NAME"
        ddlHospital.DataValueField = "MH_CODE"
        ddlHospital.DataBind()
        ddltype.SelectedValue = "O"
        troutlet.Visible = True
        trStore.Visible = False
        For Each field As HtmlInputControl In {txtOutLet, hidOuCode, hidOucType, txtStore, hidStore, txtIssuedBy, txtReceivedBy}
            field.Value = ""
        Next
        DivDIrectIssue.Visible = True
    End Sub

    Protected Sub ddltype_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ddltype.SelectedIndexChanged
        ' The outlet and store rows switch with the issue type, and only the one shown is checked
        ' when saving.
        troutlet.Visible = ddltype.SelectedValue = "O"
        trStore.Visible = ddltype.SelectedValue = "S"
    End Sub

    Protected Sub BtsSaveDirectStoreIssue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtsSaveDirectStoreIssue.Click
        ' The target is an outlet for type O and a store for type S, and both its name box and its
        ' hidden code must be filled.
        Dim toOutlet As Boolean = ddltype.SelectedValue = "O"
        Dim toCode As String = If(toOutlet, hidOuCode.Value, hidStore.Value)
        Dim message As String = Nothing
        If ddlHospital.SelectedValue = "" Then
            message = "Choose the hospital."
        ElseIf toCode = "" OrElse If(toOutlet, txtOutLet.Value, txtStore.Value).Trim() = "" Then
            message = If(toOutlet, "Choose the outlet.", "Choose the store.")
        ElseIf txtIssuedBy.Value.Trim() = "" Then
            message = "Enter who issues the goods."
        ElseIf txtReceivedBy.Value.Trim() = "" Then
            message = "Enter who receives the goods."
        End If
        If message IsNot Nothing Then
            ShowMessage(message)
            Return
        End If
        Dim slno As Integer = CInt(ToDecimal(hidPucSlno.Value))
        Dim number As Object
        Using connection As MySqlConnection = OpenConnection()
            Using transaction As MySqlTransaction = connection.BeginTransaction()
                ' The issue number is one more than the largest, read inside the same transaction
                ' that inserts it.
                number = Execute(connection, transaction, "SELECT COALESCE(MAX(SI_NO), 0) + 1 FROM STOREISSUE")
                Dim issue As Object = Execute(connection, transaction, "INSERT INTO STOREISSUE (SI_NO, SID_DATE, PUC_SLNO, MH_CODE, SIC_TYPE, SIC_TOCODE, SIC_ISSUEDBY, SIC_RECEIVEDBY) " &
                    "VALUES (@p0, CURDATE(), @p1, @p2, @p3, @p4, @p5, @p6); SELECT LAST_INSERT_ID();", number, slno, ddlHospital.SelectedValue, ddltype.SelectedValue,
                    CInt(ToDecimal(toCode)), txtIssuedBy.Value.Trim(), txtReceivedBy.Value.Trim())
                ' Each batch of the GRN becomes one issue line with its actual plus free quantity,
                ' in the GRN's item and batch order.
                Execute(connection, transaction, "INSERT INTO STOREISSUEITEM (SIC_SLNO, IT_CODE, ITC_BATCHNO, SIN_QTY) SELECT @p0, IT_CODE, ITC_BATCHNO, PDN_ACTUALQTY + PDN_ACTUALFREE " &
                    "FROM GRNBATCH WHERE PUC_SLNO = @p1 ORDER BY PUI_SLNO, PDN_LINE", issue, slno)
                transaction.Commit()
            End Using
        End Using
        DivDIrectIssue.Visible = False
        ShowMessage("Direct store issue " & CStr(number) & " saved.")
    End Sub

    Protected Sub btnCloseStoreIssue_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles btnCloseStoreIssue.Click
        DivDIrectIssue.Visible = False
    End Sub

    Protected Sub BtnCloseConv_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCloseConv.ServerClick
        DivDIrectIssue.Visible = False
    End Sub

    ''' <summary>
    ''' Name of a quantity unit code as the page's unit lists show it.
    ''' </summary>
    Protected Function getUnitName(ByVal unitCode As String) As String
        ' An unknown code comes back as it is.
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

    ''' <summary>
    ''' P gives PO, W gives WO, and any other code comes back as itself.
    ''' </summary>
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
        ' Text within the length is kept. Longer text is cut and marked, so ("Amoxicillin", 4)
        ' gives "Amox...", three characters longer than the length.
        If text.Length <= length Then Return text
        Return text.Substring(0, length) & "..."
    End Function

    ''' <summary>
    ''' CSS classes of a document's select box: the kind of document ("P" purchase order, "T" temporary GRN)
    ''' and its GST kind, which the page's script compares with the supplier's before the documents load.
    ''' </summary>
    Protected Function ConfirmGSTclasses(ByVal docType As String, ByVal igstBill As String, ByVal gstSupplier As String) As String
        ' Example: ("P", "Y", "N") gives "chkPO IGSTBill NonGSTSupplier"; any type other than P
        ' gives chkTmpGRN.
        Return If(docType = "P", "chkPO", "chkTmpGRN") & If(igstBill = "Y", " IGSTBill", " LocalBill") & If(gstSupplier = "Y", " GSTSupplier", " NonGSTSupplier")
    End Function

End Class
