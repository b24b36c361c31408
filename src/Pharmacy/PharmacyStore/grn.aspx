<%@ Page Title="Good Receipt Note" Language="VB" AutoEventWireup="false" MasterPageFile="~/site.master"
    CodeFile="grn.aspx.vb" Inherits="PharmacyStore_GRN" %>

<asp:content id="Content1" contentplaceholderid="head" runat="Server">

    <link href="../../css/bootstrap.min.css" type="text/css" rel="stylesheet" />
    <link href="../../css/plugins/select2/select2.css" type="text/css" rel="stylesheet" />
    <link href="../../css/plugins/datepicker/bootstrap-datepicker.css" type="text/css" rel="stylesheet" />
  
    <script type="text/javascript" src="grn.js?v=1.1"></script>

    <style type="text/css">
        #printDiv
        {
            display: none;
        }
        
        @media print
        {
            header, form, #printDiv ~ *, #screen
            {
               visibility: hidden;
               display: none;
            }
            #printDiv, #printDiv *
            {
                visibility: visible;
            }
            #printDiv
            {
                position: relative;
                left: 20;
                word-wrap:normal;
                throw: 1cm;
                display: block !important;
            }
        }
        .item-grn tr td label
        {
            font-size: 11px !important;
        }
        .items tr td label
        {
            font-size: 11px !important;
        }
    </style>
    <script src="../../js/plugins/select2/select2.full.min.js"></script>
    <script src="../../js/plugins/datatables/jquery.datatables.js" type="text/javascript"></script>
</asp:content>
<asp:content id="Content2" contentplaceholderid="ContentPlaceHolder1" runat="Server">
    <div id="screen">
        <div style="font-size: 12px; margin-top: 0px; display: none" id="divstatus">
        </div>
        <div class="">
         
            <div id="panelsearching" style="padding-top: 5px; padding-bottom: 5px;"  runat="server">
                <div class="row">
                    <div class="col-md-10">
                        <h1 class="m-t-xs m-b-xs" style="font-size: 20px">Good Receipt Note</h1>
                    </div>
                    <div class="col-md-2">
                           <div class="ibox-tools">
                                <a class="btn bg-theme btn-sm" href='<%=ResolveUrl("~")%>PharmacyStore/dashboard.aspx'>Back </a>
                            </div>
                    </div>
                </div>
            </div>

       <div class="ibox">
             <div class="ibox-content p-b-xs">
                  <div class="row">
                        <div class="col-md-2">
                             <div class="form-group">
                                     <label class="control-label">LR No</label>
                                        <div class="input-group">
                                        <input type="text" id="txtLrNo" class="form-control" onkeypress="return isNumberKey(event)"  autocomplete="off" maxlength="100"/>
                                      <span class="input-group-btn"> <button type="button" id="btnGetGrn" onclick="getLrTransaction();" class="btn bg-theme">Get Records </button> </span>
                                    </div>
                            </div>
                      
                        </div>
                          
                      </div>
                    </div>
                </div> 

            <div class="panel panel-info" id="div1" runat="server">
                <div class="panel-heading">
                    <div class="panel-title">
                        GRN Details</div>
                </div>
                <div class="panel-body">
                    <div class="col-md-12">
                    <div class="ibox">
                        <div id="divHide">
                            <%= Me.Page.DisplayMessage() %>

                            <div class="ibox" id="MasterDiv">
                                <div class="">
                                   
                                    <div class="row">
                                       <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Financial Year:<span style="color: red; font-size: 13px;">*</span></label>
                                                        <div class="input-group">
                                                     <input type="text" id="txtFinancialYear" class="form-control" title="Press F2 for Financial Year" />
                                                     <asp:HiddenField ID="hidFinancialYear" runat="server" />
                                                        <span class=" input-group-addon"  onclick="FunShowFinancialYearEntry();" style="cursor: pointer; border-left: none;background-color: #fafafa;">
                                                             <span class="fa fa-search" style="color:#8f8f8f;" aria-hidden="true"></span>
                                                        </span>
                                                    </div>
                                                </div>
                                            </div>
                                        <div class="col-md-4">
                                         <div class="form-group">
                                                <label for="sel1">
                                                        GRN No:</label>
                                                <input type="text" id="txtGrnNo" class="form-control" onkeypress="return numbersonly();"
                                                    readonly="readonly" disabled value="0" />
                                            </div>
                                        </div>
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        GRN Date:<span style="color: red; font-size: 13px;">*</span></label>
                                                <div class='input-group date'>
                                                            <input type="text" data-date-format="MM/dd/yyyy" class="form-control" id="txtGrnDate"
                                                                onblur="dateValidate(this);" readonly />
                                                            <label class="input-group-addon btn" style="border-left: none;background-color: #fafafa;" for="txtFromDate">
                                                                <span class="fa fa-calendar" style="color:#8f8f8f;"></span>
                                                            </label>
                                                        </div>
                                            </div>
                                        </div>
                                    </div>

                                      <div class="row">
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Supplier:</label>
                                                 <div class="input-group">
                                                        <input type="text" id="txtSupplier1" class="form-control" autocomplete="off" disabled />
                                                    <asp:HiddenField ID="hdnSupllierCode" runat="server" />
                                                <span class="input-group-addon" style="cursor: pointer; border-left: none;background-color: #fafafa;" onclick="pageobject.supplier.CustShowing();">
                                                          <span class="fa fa-search" for="txtSupplier1" style="color:#8f8f8f;"></span>
                                                  </span>
                                                </div>
                                            </div>
                                        </div>
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        LRNo:</label>
                                                 <input type="text" id="txtLrNo1" disabled="disabled" class="form-control" autocomplete="off" />
                                                  <asp:HiddenField ID="hdnlrid" runat="server" />
                                            </div>
                                        </div>
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        PO No/Date:</label>
                                                 <input type="text" id="txtPODateNo" disabled="disabled" class="form-control" autocomplete="off" />
                                                 <asp:HiddenField ID="hdnPONo" runat="server" />
                                            </div>
                                        </div>
                                    </div>
                                    <div class="row">
                                         <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Bill No:</label>
                                                <input type="text" id="txtBillNo" class="form-control" autocomplete="off" disabled="disabled" />
                                            </div>
                                        </div>
                                         <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Bill Date:</label>
                                                <div class='input-group date'>
                                                            <input type="text" id="txtFBillDate" data-date-format="MM/dd/yyyy" class="form-control" title="Press F2 for Current Date" readonly="readonly"
                                                                    disabled="disabled" />
                                                            <label class="input-group-addon btn" style="border-left: none;background-color: #fafafa;" for="txtFromDate">
                                                                <span class="fa fa-calendar" style="color:#8f8f8f;"></span>
                                                            </label>
                                                        </div>
                                            </div>
                                        </div>
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Department:</label>
                                                <input type="text" id="txtDeptGRN1" class="form-control" autocomplete="off" disabled="disabled" />
                                                <asp:HiddenField ID="hid" runat="server" />
                                            </div>
                                        </div>
                                    </div>
                                        
                                       
                                </div>
                            </div>
                        </div>
                    </div>

                      <div id="divItemDetails">

                          <div class="ibox" id="ItemPanel">
                                <div class="ibox-content">
                                    <div class="row">
                                        <div class="col-md-9">
                                            <div class="form-group">
                                                <label for="sel1">
                                                    Item Name:</label>
                                                 <div class="input-group">
                                                        <input type="text" id="txtItem" class="form-control" autocomplete="off"  />
                                                <asp:HiddenField ID="hidItemType" runat="server" />
                                                <asp:HiddenField ID="hidMappedCode" runat="server" />
                                                  <input type="hidden" id="hidItemName" />
                                                <asp:HiddenField ID="hidItemCode" runat="server" />
                                                <asp:HiddenField ID="hidExchangeFlag" runat="server" />
                                                <asp:HiddenField ID="hidExchangeValC" runat="server" />
                                                <asp:HiddenField ID="hidMultipleInsertFlag" runat="server" />
                                                <asp:HiddenField ID="hidduplicateflag" runat="server" />
                                                 <asp:HiddenField ID="hidNarcoticDrug" runat="server" />
                                                <span class=" input-group-addon" onclick="pageobject.Item.ItemSearch();" style="cursor: pointer;border-left: none;background-color: #fafafa;">
                                                         <span class="glyphicon glyphicon-search" for="txtItem" style="color:#8f8f8f;"></span>
                                                </span>
                                                 </div> 
                                            </div>
                                        </div>
                                         <div class="col-md-3">
                                            <div class="form-group">
                                                 <label for="sel1" >
                                                        Supplier Item Code:</label>
                                                  <input type="text" id="txtsupplieritem" onblur="itemValidate(this);" class="form-control"
                                                    autocomplete="off" />
                                                 <asp:HiddenField ID="hidserialno" runat="server" />
                                            </div>
                                        </div>
                                    </div>

                                    <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Quantity</h5>
                                        </div>
                                    </div>

                                     <div class="row ">
                                        <div class="col-md-2">
                                            <div class="form-group">
                                                  <label for="sel1" >
                                                        Challan Qty:</label>
                                                <input type="text" id="txtFChallanQty" class="form-control" autocomplete="off" style="text-align: right;" min="0" max="999999"
                                                     onblur="maxvalue(this);" />
                                            </div>
                                        </div>
                                        <div></div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        UOM:</label> 
                                                  <select class="form-control" id="cmbUOMMain" onchange="FunFreeQtyUOM();">
                                                          <option value="N">No</option>
                                                          <option value="B">Box</option>
                                                          <option value="P">Pack</option>
                                                      </select>
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                  <label for="sel1" >
                                                        Recieved Qty:<span style="color: red; font-size: 13px;">*</span></label>
                                               <input type="text" id="txtFrecQty" class="Mandatory form-control" onkeypress="return NumbersOnly(event);" autocomplete="off"
                                                    onblur="calQty(this);" style="text-align: right;" min="0"
                                                    max="999999" />
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                  <label for="sel1" >
                                                        UOM:</label>
                                                <asp:DropDownList id="cmbUOMRecQty" class="form-control" runat="server" > </asp:DropDownList>
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                  <label for="sel1" >
                                                       Free Qty:</label>
                                                
                                                <input type="text" onblur="calTaxableFreeQuantity(this)" class="form-control" id="txtFfreeqty"  autocomplete="off"  onkeypress="return NumbersOnly(event);" style="text-align: right;" min="0"/>
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                  <label for="sel1" >
                                                        UOM:</label>
                                                 <asp:DropDownList id="cmbUOMFreeQty" class="form-control" runat="server" > </asp:DropDownList>
                                            </div>
                                        </div>
                                    </div>

                                    
                                        <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Pricing</h5>
                                        </div>
                                    </div>

                                    <div class="row ">
                                        <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Tax Type:<span style="color: red; font-size: 13px;">*</span></label>
                                                <select id="cmbTaxType" class="form-control" onchange="callTaxProcess();">
                                                    <option value="4">Both</option>
                                                    <option value="2">CGST & SGST</option>
                                                    <option value="3">IGST</option>
                                                </select>
                                            </div>
                                        </div>
                                          <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        CGST Rate:<span style="color: red; font-size: 13px;">*</span></label>
                                               <input type="text" disabled="disabled" id="txtFCGSTrate" onblur="callTaxProcess(this);"
                                                    onkeypress="return NumbersOnly(event);" onfocus="this.select()" autocomplete="off" class="Mandatory form-control" style="text-align: right;" />

                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" id="tfSGSTRate">
                                                        SGST Rate:<span style="color: red; font-size: 13px;">*</span></label>
                                                 <input type="text" disabled="disabled" id="txtFSGSTrate" onblur="callTaxProcess(this);"
                                                    onkeypress="return NumbersOnly(event);" onfocus="this.select()" autocomplete="off" class="Mandatory form-control" style="text-align: right;" />
                                            </div>
                                        </div>

                                         <div class="col-md-2">
                                            <div class="form-group">
                                          
                                                <label for="sel1" >
                                                        IGST Rate:<span style="color: red; font-size: 13px;"></span></label>
                                                <asp:HiddenField ID="hidFPurTaxPer" runat="server" />
                                                <asp:HiddenField ID="hidFSaleTaxPer" runat="server" />
                                                <asp:HiddenField ID="hidFMrpTaxPer" runat="server" />
                                                <asp:HiddenField ID="hidFCGSTratio" runat="server" />
                                                <asp:HiddenField ID="hidFSGSTratio" runat="server" />
                                                <asp:HiddenField ID="hidFCGSTper" runat="server" />
                                                <asp:HiddenField ID="hidFSGSTper" runat="server" />
                                                <asp:HiddenField ID="hidFAlias" runat="server" />
                                                <asp:HiddenField ID="hidFFreeQtyTaxRequired" runat="server" />
                                                <asp:HiddenField ID="hidFAmtSaleTax" runat="server" />
                                                <asp:HiddenField ID="hidFBatchCess" runat="server" />
                                                <asp:HiddenField ID="hidFCessPer" runat="server" />
                                                 <input type="text" disabled="disabled" id="txtFtaxAmt" onblur="callTaxProcess(this);"
                                                    onkeypress="return NumbersOnly(event);" onfocus="this.select()" autocomplete="off" readonly="readonly" style="text-align: right;" />
                                                <asp:HiddenField ID="hidFtaxAmt" runat="server" />
                                                 <asp:HiddenField ID="hidFtaxType" runat="server" />
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                 <label for="sel1" >
                                                        Mrp/Unit:</label>
                                                  <input type="text" id="txtForgMRP" onblur="callTaxProcess(this);" onfocus="this.select()"
                                                    onkeypress="return NumbersOnly(event);" class="Mandatory form-control" autocomplete="off" style="text-align: right;" />
                                               <asp:HiddenField ID="hidForgMRP" runat="server" />
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Selling Price:</label>
                                                <input type="text" id="txtFsellingPrice" class="Mandatory form-control" autocomplete="off" onfocus="this.select()"
                                                    style="text-align: right;" />
                                                <asp:HiddenField ID="hidFSellPrice" runat="server" /></td>
                                            </div>
                                        </div>
                                    </div>
                                     
                                    <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Discount</h5>
                                        </div>
                                    </div>

                                    <div class="row ">
                                    <div class="col-md-1.5">
                                            <div class="form-group">
                                                <label for="sel1" style="font-size: 11px;">
                                                      Discountable:</label>
                                                 <asp:DropDownList runat="server" ID="cmbdiscount" class="form-control" style="font-size: 10px;">
                                                        <asp:ListItem Value="B" Text="Box"></asp:ListItem>
                                                        <asp:ListItem Value="P" Text="Pack"></asp:ListItem>
                                                        <asp:ListItem Value="N" Selected="True" Text="No"></asp:ListItem>
                                                    </asp:DropDownList>
                                            </div>
                                        </div>

                                        <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Discount %:</label>
                                                    <input type="text" id="txtFdisPer" class="Mandatory form-control" onkeypress="return NumbersOnly(event);"
                                                        onfocus="this.select()" onblur="calculateDiscount(this);" style="text-align: right;" autocomplete="off"/>
                                                 <asp:HiddenField ID="hidFdisPer" runat="server" />
                                            </div>
                                        </div>

                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Discount Amount:</label>
                                                 <input type="text" id="txtFdisAmt" maxlength="10" class="Mandatory form-control" onkeypress="return NumbersOnly(event);"
                                                    onfocus="this.select()" onblur="calculateDiscount(this);" style="text-align: right;" autocomplete="off"/>
                                                <asp:HiddenField ID="hidFdisAmt" runat="server" />
                                            </div>
                                        </div>
                                    </div>

                                      <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Bonus</h5>
                                        </div>
                                    </div>
                                     <div class="row ">
                                     <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                       Bonus:</label>
                                            <input type="text" id="txtFbonusqty"  class="Mandatory form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                            <asp:HiddenField ID="hidFbonusqty" runat="server" />
                                            </div>
                                        </div>

                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1">
                                                       UOM:</label>


                                                  <select id="cmbUOMBonusQty" class="form-control" onfocus="this.select()">
                                                        <option value="N">No</option>
                                                        <option value="B">Box</option>
                                                        <option value="P">Pack</option>
                                                    </select>
                                                      <asp:HiddenField ID="hidFbonusUom" runat="server" />
                                            </div>
                                        </div>

                                          <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                       Received Date:</label>
                                                    <div class="input-group date">

                                                         <input type="text" id="txtDate" data-date-format="MM/dd/yyyy" class="Mandatory form-control" onfocus="this.select()" title="Press F2 for Current Date" onblur="dateValidate(this);" readonly />
                                                      
                                                       <label class="input-group-addon btn" style="border-left: none;background-color: #fafafa;" for="txtFromDate">
                                                             <span class="fa fa-calendar" style="color:#8f8f8f;" ></span>
                                                         </label>
                                                         </div>
                                            <asp:HiddenField ID="hidFrecdate" runat="server" />
                                            </div>
                                        </div>
                                       
                                          <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1">
                                                   Expiry Date:</label>
                                                  <div class="input-group date">

                                                         <input type="text" onfocus="this.select()" data-date-format="MM/yyyy" class="Mandatory form-control"  id="txtFexpdate" onblur="chkdate(this);" readonly title="Press F2 for Current Date"/>
                                                  
                                                                <label class="input-group-addon btn" style="border-left: none;background-color: #fafafa;" for="txtFromDate">
                                                                        <span class="fa fa-calendar" style="color:#8f8f8f;"></span>
                                                                </label>
                                                  </div>
                                              <asp:HiddenField ID="hidexpiry" runat="server" />
                                            </div>
                                        </div>
                                           <div class="col-md-1.5">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                    Dispatchable:</label>
                                                  <asp:DropDownList runat="server" ID="cmbDispatch" class="form-control" style="font-size: 10px;">
                                                        <asp:ListItem Value="B" Text="Box"></asp:ListItem>
                                                        <asp:ListItem Value="P" Text="Pack"></asp:ListItem>
                                                        <asp:ListItem Value="N" Selected="True" Text="No"></asp:ListItem>
                                                    </asp:DropDownList>
                                            </div>
                                        </div>
                                     </div>

                            <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Slab Rates</h5>
                                        </div>
                                    </div>

                             <div class="row ">
                            <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                   Slab 1:</label> 
                                             <input type="text" id="txtSlab1"  class="form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                            </div>
                                        </div>

                                          <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1">
                                                      Slab 2:</label>
                                                  <input type="text" id="txtSlab2"  class="form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                            </div>
                                        </div>

                                        <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                       Slab 3:</label>
                                                    <input type="text" id="txtSlab3"  class="form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                         
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Slab 4:</label>
                                               <input type="text" id="txtSlab4"  class="form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                       
                                            </div>
                                        </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                        Slab 5:</label>
                                               <input type="text" id="txtSlab5"  class="form-control" onkeypress="return NumbersOnly(event);" style="text-align: right;" autocomplete="off" />
                                       
                                            </div>
                                        </div>
                                     </div> 

                                  <div class="row ">
                                        <div class="col-md-12">
                                            <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Batch</h5>
                                        </div>
                                    </div>

                                     <div class="row ">
                                        <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                       Batch No:<span style="color: red; font-size: 13px;">*</span></label>
                                                  <input type="text" id="txtFbatchname" class="Mandatory form-control" onfocus="this.select()" onkeypress="return alphanumeric(event)" autocomplete="off" />
                                       <asp:HiddenField ID="hidFbatchname" runat="server" />
                                            </div>
                                        </div>

                                         <div class="col-md-2">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                       Rack No:</label>
                                                
                                             <input type="text" onblur="bindRackNoToGRN();" class="form-control" id="txtFrackno"  autocomplete="off" onkeypress="return alphabets(event),AllowSingleQuote(event)" />
                                        <asp:HiddenField ID="hidFrackno" runat="server" />
                                     </div>
                                    </div>

                                    <div class="col-md-2">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                       MRP Tax Amt:</label>
                                                
                                            <input type="text" id="txtFmrpTaxAmt" class="form-control" autocomplete="off"
                                                    onkeypress="return NumbersOnly(event);" style="text-align: right;" disabled="disabled" />
                                        <asp:HiddenField ID="hidFmrpTaxAmt" runat="server" />
                                     </div>
                                     </div>
                                      <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       SelRate Tax Amt:</label>
                                                
                                            <input type="text" id="txtFSelTaxAmt" class="form-control" autocomplete="off" disabled="disabled"
                                                    style="text-align: right;" />
                                        <asp:HiddenField ID="hidFselTaxAmt" runat="server" />
                                     </div>
                                    </div>
                                       <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       Purchase TaxAmt:</label>
                                                
                                              <input type="text" id="txtFpurTaxAmt" class="form-control" autocomplete="off" disabled="disabled"
                                                     style="text-align: right;" />
                                        <asp:HiddenField ID="hidFpurTaxAmt" runat="server" />
                                     </div>
                                    </div>
                                    </div> 

                                     <div class="row ">
                                          <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       Center MRP Amt:</label>
                                                
                                              <input type="text" id="txtFcentMrpAmt" class="form-control" autocomplete="off" disabled="disabled"
                                                     style="text-align: right;" />
                                        <asp:HiddenField ID="hidFcentMrpAmt" runat="server" />
                                     </div>
                                    </div>

                                          <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       Center SelRate Amt:</label>
                                                
                                             <input type="text" id="txtFcentSelRateAmt" class="form-control" autocomplete="off" disabled="disabled"
                                                   style="text-align: right;" />
                                        <asp:HiddenField ID="hidFcentSelRateAmt" runat="server" />
                                     </div>
                                    </div>
                                         <div class="col-md-2">
                                            <div class="form-group">
                                                <label for="sel1" >
                                                       Scheme:</label>
                                                
                                           <input type="text" id="txtFScheme" class="form-control" autocomplete="off" onkeypress="return alphanumeric(event)"
                                                    onfocus="this.select()" autofocus />
                                        <asp:HiddenField ID="hidFScheme" runat="server" />
                                     </div>
                                     </div>
                                        <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       CGST Amt:</label>
                                                
                                             <input type="text" id="txtFCGSTAmt" class="form-control" autocomplete="off" style="text-align:right" onkeypress="return NumbersOnly(event);" onfocus="this.select()" onblur="callFextendedamt(this);" />
                                        <asp:HiddenField ID="hidFCGSTAmt" runat="server" />
                                     </div>
                                    </div>

                                         <div class="col-md-2">
                                       <div class="form-group">
                                                <label for="sel1" >
                                                       SGST Amt:</label>
                                                
                                             <input type="text" id="txtFSGSTAmt" class="form-control" autocomplete="off" style="text-align:right" onkeypress="return NumbersOnly(event);" onfocus="this.select()" onblur="callFextendedamt(this);" />
                                        <asp:HiddenField ID="hidFSGSTAmt" runat="server" />
                                        <asp:HiddenField ID="hidFCGSTRate" runat="server" />
                                        <asp:HiddenField ID="hidFSGSTRate" runat="server" />
                                     </div>
                                    </div>
                              </div>       
                                     
                              <div class="row ">
                                   <div class="col-md-12">
                                       <h4 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Freebies Item</h4>
                                   </div>
                              </div>

                               <div class="row ">
                             
                                       <div class="col-md-3">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                     Free Item Code:</label>
                                               <input type="text" id="txtFitemFree"  class="Mandatory form-control" onkeypress="return AllowSingleQuote(event)" style="text-align: right;" autocomplete="off" />
                                            </div>
                                     </div>
                                         <div class="col-md-3">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                     Free Quantity:</label>
                                               <input type="text" id="txtFitemQtyFree"  class="Mandatory form-control" onkeypress="return NumbersOnly(event)" style="text-align: right;" autocomplete="off" />
                                            </div>
                                     </div>

                                        <div class="col-md-2">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                     UOM:</label>
                                               <asp:DropDownList ID="cmbitemUomFreeqty" runat="server" class="Mandatory form-control" onkeypress="return AllowSingleQuote(event)">
                           <asp:ListItem Value="B" Text="Box"></asp:ListItem>
                                              <asp:ListItem Value="P" Text="Packs"></asp:ListItem>
                                           <asp:ListItem Value="N" Selected="True" Text="No"></asp:ListItem>
                                         </asp:DropDownList>
                                            </div>
                                     </div>

                                     <div class="col-md-2">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                     Free Batch:</label>
                                               <input type="text" id="txtFfreebatchname" class="Mandatory form-control" onkeypress="return AllowSingleQuote(event)" autocomplete="off"/>
                                            </div>
                                     </div>

                                       <div class="col-md-2">
                                         <div class="form-group">
                                                <label for="sel1" >
                                                     Free Expiry:</label>
                                                <div class='input-group date' id='txtFfreeexpiry'>
                                                            <input type='text' data-date-format="MM/yyyy" onfocus="this.select()"  id="datetimepicker3" class="Mandatory form-control" readonly="readonly"/> 
                                                          
                                                           <label class="input-group-addon btn" style="border-left: none;background-color: #fafafa;" for="datetimepicker3">
                                                             <span class="fa fa-calendar" style="color:#8f8f8f;"></span>
                                                         </label>
                                                        </div>
                                            </div>
                                     </div>


               </div>

                          <div class="jdoe">

                        <div align="left">
                            <div class="form-group">
                            <label for="sel1" id="Label3" >
                                    Free Item Mrp:<span style="color: red; font-size: 13px;">*</span></label>
                             <input type="text" id="txtFfreeitemmrp" class="Mandatory form-control" onkeypress="return alphanumeric(event)" autocomplete="off" style="text-align: right;" />
                            </div>
                        </div>
                         <div align="right"> 
                                <div class="form-group">
                                  <label class="radio-inline"><input type="radio" name="optradio" checked id="optradioAllowTaxFreebies">Tax required for Freebies</label>
                                <label class="radio-inline"><input type="radio" name="optradio" id="optradioNotAllowTaxFreebies">Tax not required for Freebies</label>
                                 </div>   
                            </div>
                              </div>

               <div id="div2" runat="server" class="items" style="height: 460px; overflow-y: auto;">
                         
                          </div>
                    </div>
                          </div>

                          <div class="row ">
                                   <div class="col-md-12">
                                       <h4 style="border-bottom: 1px solid #ddd;margin-top: 0px;">DCR Item</h4>
                                   </div>
                              </div>
                                <div class="jdoe">
                           <div id="dcr" runat = "server" class="items" style="height: 35%; width: 100%">
                            <table id="tbl_dcr" rules="all" border="1" class="wrapper" style="background-color: #fff;width: 99%">
                                <tr id="dcr_hd" class="GridHeader" style="padding-left:5px; width: 100%" align="left">
                                    <td style="width: 5%">
                                        Del
                                    </td>
                                    <td style="width: 5%">
                                        SNo
                                    </td>
                                    <td style="width: 10%">
                                        Item Code
                                    </td>
                                    <td style="width: 15%">
                                        Item Name
                                    </td>
                                    <td style="width: 14%" align="center">
                                        Supplier Item Code
                                    </td>
                                
                                      <td style="width: 10%" align="center">
                                      Rec.Qty
                                    </td>
                                     <td style="width:5%" align="center" >
                                        UOM</td>

                                     <td style="width: 5%" align="center">
                                      Free.Qty
                                    </td>

                                      <td style="width: 4%" align="center">
                                       UOM</td>

                                      <td style="width: 9%" align="center">
                                       MRP</td>
                                     <td style="width: 5%" align="center">
                                        Buy Rate</td>

                                       <td style="width: 5%" align="center">
                                        Sel Rate</td>
                                       <td style="width: 5%" align="center">
                                        Batch</td>
                                      <td style="width: 6%" align="center">
                                       Expiry</td>
                                      <td style="width: 8%" align="center">
                                       Tax Amt</td>
                                      <td style="width: 8%" align="center">
                                       Ext Amt</td>
                                </tr>
                            </table>
                        </div>
                    </div>

               <div class="row ">
                    <div class="">
                                            <div class="ibox-content">
                                            <div class="row">
                                            
                                             <div class="col-md-12">
                                                  <table style="width: 100%">
                            <tr>
                                <td align="left">
                                        <div class="form-group">
                                            <label for="Select2" class="control-label">Notes:</label>
                                            <textarea id="txtRemark" cols="85" rows="3" maxlength="500" style="margin-top: 2px;" class="form-control no-resize no-resize-horizontal"></textarea>
                                        </div>
                                </td>
                            </tr>
                        </table>
                                                <h5 style="border-bottom: 1px solid #ddd;margin-top: 0px;">Amount</h5>
                                             
                                        </div>
                                        </div>
                                             <div class="row ">
                                             <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Value:</label>
                                                <input type="text" id="txtValue" class="form-control" onkeypress="return NumbersOnly(event);"
                                                    readonly="readonly" style="text-align: right;" />
                                                <asp:HiddenField ID="hidgrosschallanvalue" runat="server" />
                                                <asp:HiddenField ID="hidValue" runat="server" />
                                            </div>
                                        </div>
                                          <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Discount Val:</label>
                                                <input type="text" id="txtDiscVal" class="form-control" onkeypress="return NumbersOnly(event);"
                                                    readonly="readonly" style="text-align: right;" />
                                            </div>
                                        </div>
                                          
                                        <div class="col-md-4">
                                             <div class="form-group">
                                                <label for="sel1">
                                                        Net Value:</label>
                                                <input type="text" id="txtNetVal" class="form-control" onkeypress="return NumbersOnly(event);"
                                                    readonly="readonly" style="text-align: right;" />

                                            </div>
                                        </div>

                                    </div>
                                </div></div></div>
            </div>

                    </div>        
                    <div class="row" style="text-align: right;">
                      <div class="form-group">
                            <div class="col-md-12"> 
              
                                <label for="c_name" class="control-label"></label>
                               <button type="button" class="btn btn-default waves-effect pull-left"><=</button>
                                <button id="btnsave" type="submit" class="btn btn-danger" style="width:15%" onclick="reject();">Reject </button>
                                 <button type="button" id="btnaddpayment" class="btn btn-primary" style="width:15%" onclick="checkmultipleinvoice();">Save </button> 
                           
                            </div>
                        </div>
                    </div>         
                </div>
            </div>
           <div style="display: none" class="form-group">
                        <div class="col-sm-12">
                            <textarea style="height: 300px; overflow-y: auto; width: 100%;" id="comments" cols="40"
                                rows="10"></textarea>
                        </div>
          </div>
        </div>
    </div>


    <!-- modal -->
    <div class="modal fade" id="divPrint" style="overflow-y: auto;">
        <div class="modal-dialog" style="width: 1500px;">
            <div class="modal-content">
                <div class="modal-header">
                    <h4 class="modal-title">Print Preview</h4>
                </div>
                <div class="modal-body">
                    <div id="PrintDisplay">
                        <div id="printDiv">  
                             <table style="border: none; width: 99%;"> 
                                  <tr>   
                                      <td colspan="3" style="height:100px;text-align:center">   
                                                            <h4>STOCK ENTRY VOUCHER</h4>
                                                            </td>
                                                        </tr>
                                                      </table>
                            </div>
                    </div>
                </div>
                
                <div class="modal-footer">
                     <button type="button" class="btn btn-default" data-dismiss="modal">
                        <span class="fa fa-close"></span>Close
                    </button>
                     <button onclick="printGRN();" data-toggle="modal" type="button" class="btn btn-primary"> 
                    <span class="fa fa-print"></span> Print
                    </button>
                </div>
            </div>
        </div>
    </div>

   <div class="modal fade" id="mdMultipleInsertDialog" data-backdrop="static" data-keyboard="false">
        <div class="modal-dialog modal-lg">
            <div class="modal-content">
                <div class="modal-header">
                    <button type="button" class="close" data-dismiss="modal" aria-label="Close">
                        <span aria-hidden="true">&times;</span>
                    </button>
                    <h4 class="modal-title">Select Item</h4>
                </div>
                <div class="modal-body" style="min-height: 200px">
                    <input type="hidden" id="hidMultipleInsertId" />
                  
                    <div id="dvMultipleInsert">
                    </div>
                    
                </div>
                <div class="modal-footer">
                    <button type="button" id="btnMulInsertItem" class="btn btn-primary waves-effect waves-light"
                        >Ok</button>
                    <button type="button" class="btn btn-default waves-effect" data-dismiss="modal">Cancel</button>
                </div>
            </div>
        </div>
    </div>
</asp:content>
