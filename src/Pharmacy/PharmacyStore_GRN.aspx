<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/Site.Master" EnableEventValidation="false" CodeBehind="PharmacyStore_GRN.aspx.vb" Inherits="PharmacyStore_GRN" %>

<asp:Content ContentPlaceHolderID="cphCylazaContent" runat="server">
    <asp:HiddenField ID="hidRCMLimit" runat="server" />
    <div class="box">
        <div class="box-group">
            <div id="displayTittle">
                <div class="box box-solid">
                    <div class="box-header with-border  text-center">
                        <h3>Pharmacy Store GRN </h3>
                    </div>
                </div>
            </div>

            <div id="divGRN" runat="server">
                <div class="row">
                    <div class="col-lg-12">
                        <div id="divImpresttabs">
                            <div id="imprest-tabs" style="background-color: transparent;">
                                <ul class="nav nav-tabs tabNavi">
                                    <li class="active" id="StockEntry">
                                        <a href="#grn-tab" data-toggle="tab">GRN </a>
                                    </li>
                                    <li id="SignOff">
                                        <a href="#cash-tab" id="tab2ID" data-toggle="tab" runat="server">Sales Price Updation </a>
                                    </li>

                                    <li id="Li1">
                                        <a href="#Optical-tab" id="A2" data-toggle="tab" runat="server">Packing List </a>
                                    </li>
                                </ul>

                                <div class="tab-content">
                                                                        

                                    <div class="tab-pane active" id="grn-tab">
                                        <div id="div3" runat="server">
                                            <div class="row">
                                                <div id="divstockleger" runat="server">

                                                    <div class="row">
                                                        <div class="form-group col-md-2">
                                                            <label for="exampleInputEmail1">RCM No.{<span class="mandatory">*</span>}</label>
                                                            <div class="">
                                                                <asp:TextBox ID="txtRCMNo" runat="server" ClientIDMode="Static" CssClass="form-control" Text='<%# Bind("RcmNumber") %>' placeholder="RCM No" data-original-title="" title=""></asp:TextBox>
                                                            </div>
                                                        </div>
                                                        <div class="box-body">
                                                        <div class="form-group col-md-3">
                                                            <label for="exampleInputEmail1">RCM LimitAmount.</label>
                                                            <div class="">
                                                                <asp:Label ID="lblRcmLimitAmount" runat="server" Text='<%# Bind("rcmLimit") %>'></asp:Label>
                                                            </div>
                                                        </div>
                                                            </div>
                                                    </div>

                                                    <div class="box-body">
                                                        <div class="row">
                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">Supplier</label>
                                                                <div class="">
                                                                    <asp:TextBox ID="txtSupplier" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Supplier" data-original-title="" title=""></asp:TextBox>
                                                                </div>
                                                            </div>
                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">Item Category</label>
                                                                <div class="">
                                                                    <asp:DropDownList ID="ddlItemCategory" ClientIDMode="Static" AutoPostBack="true" CssClass="form-control select2" runat="server"></asp:DropDownList>
                                                                </div>
                                                            </div>
                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">Item Type</label>
                                                                <div class="input-group col-md-12">
                                                                    <asp:DropDownList ID="ddlItemType" ClientIDMode="Static" AutoPostBack="true" CssClass="form-control select2" runat="server"></asp:DropDownList>
                                                                </div>
                                                            </div>
                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">{Invoice No.{<span class="mandatory">*</span>}</label>
                                                                <div class="">
                                                                    <asp:TextBox ID="txtinvoiceNo" runat="server" ClientIDMode="Static" CssClass="form-control" placeholder="Invoice No." MaxLength="30" data-original-title="" title=""></asp:TextBox>
                                                                </div>
                                                            </div>

                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">Invoice Date{<span class="mandatory">*</span>}</label>
                                                                <div class="">
                                                                    <asp:TextBox ID="txtinvoicedate" runat="server" ClientIDMode="Static" CssClass="form-control datepicker" Text='<%# Bind("invoiceDate") %>' placeholder="Invoice Date" data-original-title="" title=""></asp:TextBox>
                                                                </div>
                                                            </div>
                                                            <div class="form-group col-md-2">
                                                                <label for="exampleInputEmail1">Received Date {<span class="mandatory">*</span>}</label>
                                                                <div class="">
                                                                    <asp:TextBox ID="txtReceivedDate" runat="server" ClientIDMode="Static" CssClass="form-control datepicker" Text='<%# Bind("receivedDate") %>' placeholder="Received Date" data-original-title="" title=""></asp:TextBox>
                                                                </div>
                                                            </div> 
                                                        </div>
                                                    </div>
                                                      
                                                    <%--item selection--%>
                                                    <div id="itemSelection" runat="server">
                                                        <div class="box-header with-border">
                                                            <h3 class="box-title">Item Selection</h3>
                                                        </div>
                                                        <div class="box-body">
                                                            <div class="row">
                                                                <div class="form-group col-md-4">
                                                                    <label for="exampleInputEmail1">Item</label>
                                                                    <div class="">
                                                                        <asp:DropDownList ID="ddlItem" CssClass="form-control select2" ClientIDMode="Static" runat="server">
                                                                        </asp:DropDownList>
                                                                    </div>
                                                                </div>
                                                                <div id="divOrder" class="form-group col-md-12">
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">MRP</label>
                                                                        <div class="input-group">
                                                                            <asp:TextBox ID="txtMRP" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                            <div id="divBMRP" class="input-group-addon" style='cursor: pointer'>
                                                                                <i class="fa fa-refresh" aria-hidden="true"  id="spnMRP"></i>
                                                                            </div>
                                                                        </div>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Purchase Price</label>
                                                                        <div class="input-group">
                                                                            <asp:TextBox ID="txtPurchasePrice" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                            <div id="divPPR" class="input-group-addon" style='cursor: pointer'>
                                                                                <i class="fa fa-refresh" aria-hidden="true" id="spnPPR"></i>
                                                                            </div>
                                                                        </div>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Sale Price</label>
                                                                        <div class="input-group">
                                                                            <asp:TextBox ID="txtSalePrice" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                            <div id="divBSPR" class="input-group-addon" style='cursor: pointer'>
                                                                                <i class="fa fa-refresh" aria-hidden="true" id="spnBSPR"></i>
                                                                            </div>
                                                                        </div>
                                                                    </div>

                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Order Quantity</label>
                                                                        <asp:TextBox ID="txtOrderedQuantity" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" placeholder="Ord Qty" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Received Quantity</label>
                                                                        <asp:TextBox ID="txtReceivedQuantity" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" placeholder="Rec Qty" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Free Quantity</label>
                                                                        <asp:TextBox ID="txtFreeQuantity" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("freeQuantity") %>' placeholder="Fr Qty" data-original-title="" title=""></asp:TextBox>
                                                                    </div>

                                                                </div>

                                                                <div class="form-group col-md-12">
                                                                    <div class="form-group col-md-2" runat="server">
                                                                        <label for="exampleInputEmail1">Recd Loose Quantity </label>
                                                                        <asp:TextBox ID="txtLooseQuantity" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" placeholder="Loos Qty" data-original-title="" title=""></asp:TextBox>

                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Cost Price</label>
                                                                        <div class="input-group">
                                                                            <asp:TextBox ID="txtCostPrice" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                            <div id="divCPR" class="input-group-addon" style='cursor: pointer'>
                                                                                <i class="fa fa-refresh" aria-hidden="true" id="spnCPR"></i>
                                                                            </div>
                                                                        </div>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Batch No</label>
                                                                        <asp:TextBox ID="txtBatch" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("batch") %>' placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                    </div>

                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Expiry</label>
                                                                        <asp:TextBox ID="txtExpiry" runat="server" ClientIDMode="Static" CssClass="form-control datepicker" Text='<%# Bind("expiry") %>' placeholder="Max" data-original-title="" title=""></asp:TextBox>
                                                                    </div>


                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Discount %</label>
                                                                        <asp:TextBox ID="txtItemDiscPercent" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Discount(%)" data-original-title="" title=""></asp:TextBox>
                                                                    </div>

                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Discount Value</label>
                                                                        <asp:TextBox ID="txtDiscountValue" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("discountValue") %>' placeholder="Value" data-original-title="" title=""></asp:TextBox>
                                                                    </div>

                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Tax Type</label>
                                                                        <asp:DropDownList ID="ddlTaxType" CssClass="form-control" ClientIDMode="Static" AutoPostBack="true" runat="server">
                                                                        </asp:DropDownList>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-12">

                                                                    <div class="row">
                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">Tax %</label>
                                                                            <div class="input-group col-md-12">
                                                                                <asp:DropDownList ID="ddlPurchaseTaxPercentageOrMrpType" CssClass="form-control" ClientIDMode="Static" runat="server">
                                                                                </asp:DropDownList>
                                                                            </div>
                                                                        </div>
                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1" id="lblDisplayMrp">MRP.Tax Amount </label>
                                                                            <label for="exampleInputEmail1" id="lblDisplayPurchaseTax">Pur.Tax Amount </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtPurchaseTaxAmount" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                            </div>
                                                                        </div>

                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">S.Tax Amou</label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtSaleTaxAmount" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                            </div>
                                                                        </div>
                                                                        <div class="form-group col-md-2" style="display: none">
                                                                            <label for="exampleInputEmail1">M.Tax Amount </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtMRPTaxAmount" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("mrpTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                            </div>
                                                                        </div>

                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">Value </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtValue" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" onkeypress="return CalculateCompleteTotal();"></asp:TextBox>
                                                                            </div>
                                                                        </div>
                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">Discount </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtTotalItemDiscAmount" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title=""></asp:TextBox>
                                                                            </div>
                                                                        </div>

                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">Gross </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtGross" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                            </div>
                                                                        </div>

                                                                        <div class="form-group col-md-2">
                                                                            <label for="exampleInputEmail1">Net </label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtNetAmount" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" Text='<%# Bind("purchaseTaxAmount") %>' placeholder="Quantity" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                            </div>
                                                                        </div>

                                                                    </div>

                                                                </div>

                                                                <div class="col-lg-12 form-group text-right">
                                                                    <button id="btnItemAdd" onclick="return CheckForItemValidation()" type="button" class="btn bg-orange" tabindex="10">Add</button>
                                                                </div>

                                                            </div>
                                                            <div class="box-body no-padding form-group status " style="overflow-y: scroll;">
                                                                <table class="table table-responsive table-bordered" id="tblItemDetails">
                                                                    <asp:Repeater runat="server" ID="rptItemBatch">
                                                                        <HeaderTemplate>
                                                                            <thead class="bg-orange">
                                                                                <tr style="color: white; overflow: scroll;"> rptItemBatch
                                                                                    <th style="width: 12%" class="text-center">Item Name</th>
                                                                                    <th style="width: 9%" class="text-center">H.S.N</th>
                                                                                    <th style="width: 5%" class="text-center">Unit</th>
                                                                                    <th style="width: 6%" class="text-center">orderQty</th>
                                                                                    <th style="width: 6%" class="text-center">rcvdQty</th>
                                                                                    <th style="width: 5%" class="text-center">free Qty</th>
                                                                                    <th style="width: 9%" class="text-center">Us Rate</th>
                                                                                    <th style="width: 6%" class="text-center">Batch No</th>
                                                                                    <th style="width: 6%" class="text-center">Expiry</th>
                                                                                    <th style="width: 9%" class="text-center">Dis%</th>
                                                                                    <th style="width: 6%" class="text-center">Tax</th>
                                                                                    <th style="width: 6%" class="text-center">P.Tax</th>
                                                                                    <th style="width: 6%" class="text-center">S.Tax</th>
                                                                                    <th style="width: 9%" class="text-center">Value</th>
                                                                                    <th style="width: 9%" class="text-center">Gross </th>
                                                                                    <th style="width: 9%" class="text-center">net</th>
                                                                                    <th style="width: 9%" class="text-center">action </th>
                                                                                </tr>
                                                                            </thead>
                                                                            <tbody>
                                                                        </HeaderTemplate>
                                                                        <ItemTemplate>
                                                                            <tr class="text-center">
                                                                                <td runat="server" class="highlightTR" style="width: 9%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("ItemId")) %>
                                                                                    <input type="hidden" runat="server" id="hidItemID" value='<%# Convert.ToString(Eval("ItemId")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidOrderQty" value='<%# Convert.ToString(Eval("OrderedQuantity")) %>' />
                                                                                    <div id='divItemBatch' style='display: none;'>
                                                                                        <asp:Repeater runat="server" ID="rptItemBatch" DataSource='<%# Eval("BatchList") %>'>
                                                                                            <HeaderTemplate>
                                                                                                <table>
                                                                                                    <tbody>
                                                                                            </HeaderTemplate>
                                                                                            <ItemTemplate>
                                                                                                <tr>
                                                                                                    <td>
                                                                                                        <input type="hidden" runat="server" id="hidQty" value='<%# Convert.ToString(Eval("quantity")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidMRP" value='<%# Convert.ToString(Eval("Mrp")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidCostPrice" value='<%# Convert.ToString(Eval("costPrice")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidPurchasePrice" value='<%# Convert.ToString(Eval("purchasePriceExclusive")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidSalePrice" value='<%# Convert.ToString(Eval("salePriceInCusice")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hdLooseQty" value='<%# Convert.ToString(Eval("looseQuantity")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidDiscPer" value='<%# Convert.ToString(Eval("discountPercentage")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidDiscAmount" value='<%# Convert.ToString(Eval("discountValue")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidFreeQty" value='<%# Convert.ToString(Eval("freeQuantity")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidSpecialDiscPercent" value='<%# Convert.ToString(Eval("specialDiscountPercentage")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidSpecialDiscAmount" value='<%# Convert.ToString(Eval("specialDiscountValue")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidItemDiscPercent" value='<%# Convert.ToString(Eval("totalDiscountPercentage")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidTotalDiscountAmount" value='<%# Convert.ToString(Eval("totalDiscountValue")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidTaxTypeCode" value='<%# Convert.ToString(Eval("taxTypeCode")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidPurchaseTaxAmount" value='<%# Convert.ToString(Eval("purchaseTaxAmount")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidSaleTaxAmount" value='<%# Convert.ToString(Eval("saleTaxAmount")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidMRPTaxAmount" value='<%# Convert.ToString(Eval("mrpTaxAmount")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidLineTotal" value='<%# Convert.ToString(Eval("lineTotal")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidGrossTotal" value='<%# Convert.ToString(Eval("grossTotal")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidNetTotal" value='<%# Convert.ToString(Eval("netTotal")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidBatchNo" value='<%# Convert.ToString(Eval("batch")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidExpiryDate" value='<%# Convert.ToString(Eval("expiry")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidItemID1" value='<%# Convert.ToString(Eval("itemId")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidItemNoID" value='<%# Convert.ToString(Eval("itemNo")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidItemName" value='<%# Convert.ToString(Eval("itemName")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidOrderedQty" value='<%# Convert.ToString(Eval("quantity")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidCostPrice1" value='<%# Convert.ToString(Eval("costPrice")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidPurchasePrice1" value='<%# Convert.ToString(Eval("purchasePriceExclusive")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidSalePrice1" value='<%# Convert.ToString(Eval("salePriceInCusice")) %>' />
                                                                                                        <input type="hidden" runat="server" id="hidMRP1" value='<%# Convert.ToString(Eval("Mrp")) %>' />
                                                                                                    </td>
                                                                                                </tr>
                                                                                            </ItemTemplate>
                                                                                            <FooterTemplate>
                                                                        </tbody> </table>
                                                                                            </FooterTemplate>
                                                                                        </asp:Repeater>
                                                                                    </div>
                                                                                </td>
                                                                                <td runat="server" class="highlightTR" style="width: 8%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("HsnCode")) %>
                                                                                    <input type="hidden" runat="server" id="hidHSNCode" value='<%# Convert.ToString(Eval("HsnCode")) %>' />
                                                                                </td>
                                                                                <td runat="server" class="highlightTR" style="width: 5%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("ItemUnit")) %>
                                                                                    <input type="hidden" runat="server" id="hidItemUnit" value='<%# Convert.ToString(Eval("ItemUnit")) %>' />
                                                                                </td>
                                                                                <td runat="server" class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("TaxTypeName")) %>
                                                                                    <input type="hidden" runat="server" id="hidTaxTypeName" value='<%# Convert.ToString(Eval("TaxTypeName")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidTaxTypeCode" value='<%# Convert.ToString(Eval("TaxTypeCode")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidPurTaxPer" value='<%# Convert.ToString(Eval("PurTaxPer")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidSaleTaxPer" value='<%# Convert.ToString(Eval("SaleTaxPer")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidMrpTaxPer" value='<%# Convert.ToString(Eval("MrpTaxPer")) %>' />
                                                                                    <input type="hidden" runat="server" id="hidCGSTratio" value='<%# Convert.ToString(Eval("CGSTratio")) %>' />
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("OrderedQuantity")) %>
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("quantity")) %>
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("freeQuantity")) %>
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("Mrp")) %>
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 6%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("batch")) %>
                                                                                </td>
                                                                                <td class="highlightTR" style="width: 9%; cursor: pointer;" data-slno='<%# Convert.ToString(Eval("Slno")) %>'>
                                                                                    <%# Convert.ToString(Eval("expiry")) %>
                                                                                </td>
                                                                            </tr>
                                                                            </ItemTemplate>
                                                                            <FooterTemplate>
                                                                        </FooterTemplate>
                                                                        
                                                                    </asp:Repeater>
                                                                                    
                                                                                </tbody> </table>
                                                                    
                                                                    
                                                            </div>


                                                        </div>

                                                    </div>

                                                    <div class="col-lg-12 form-group text-right">
                                                        <asp:Button ID="btnSavePharmacy" runat="server" CssClass="btn bg-orange" ClientIDMode="Static" data-original-title="" title="" Text="Save" />
                                                    </div>


                                                    <div class="box-body">
                                                        <div class="row">


                                                            <div class="form-group col-md-12">


                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Billing Category</label>
                                                                    <asp:DropDownList ID="ddlBillingCategory" ClientIDMode="Static" CssClass="form-control select2" runat="server">
                                                                    </asp:DropDownList>
                                                                </div>


                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Bill Form</label>
                                                                    <div class="">
                                                                        <asp:DropDownList ID="CmbBIllForm" CssClass="form-control select2" ClientIDMode="Static" runat="server"></asp:DropDownList>
                                                                    </div>
                                                                </div>


                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">AIType</label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtAiType" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Amount" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Other Taxes</label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtOtherTaxes" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Amount" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Discount %</label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtHeaderDisPer" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Disc%" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Discount Amount</label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtheaderDisAmt" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Discount Amount" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="col-lg-3 form-group" style="text-align: left">
                                                                    <div class="checkbox-success">
                                                                        <asp:CheckBox ClientIDMode="Static" ID="chkAccount" onclick="CheckAccount()" data-original-title="" title="" runat="server" Text=" Account" TextAlign="Left" />
                                                                    </div>

                                                                    <div id="rowAccount" style="display: none;">
                                                                        <div class="form-group col-md-12">
                                                                            <label for="txtHeadDet"><span style="color: red">*</span></label>
                                                                            <div class="">
                                                                                <asp:TextBox ID="txtHeadDet" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" onchange="CheckValueNumber(this.value, this.id)" placeholder="Account Head" onkeyup="bindAccountHead(this.value)" autocomplete="off" data-original-title="" title=""></asp:TextBox>

                                                                                <asp:HiddenField ID="hidHeadID" runat="server" ClientIDMode="Static" Value="" />
                                                                                <asp:HiddenField ID="hidSubLedgerID" runat="server" ClientIDMode="Static" Value="" />
                                                                                <asp:HiddenField ID="hidSubledgertype" runat="server" ClientIDMode="Static" Value="" />
                                                                                <asp:HiddenField ID="hidisSubcode" runat="server" ClientIDMode="Static" Value="" />
                                                                            </div>
                                                                        </div>
                                                                    </div>

                                                                </div>

                                                                <div id="rowAccount1" style="display: none;">
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Credit</label>
                                                                        <div class="">
                                                                            <asp:TextBox ID="txtAccCredit" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Amount" data-original-title="" title=""></asp:TextBox>
                                                                            <asp:HiddenField ID="hidAccCrseq" runat="server" ClientIDMode="Static" Value="" />
                                                                            <asp:HiddenField ID="hidRCMCodeForRowID" runat="server" ClientIDMode="Static" Value="" />
                                                                        </div>
                                                                    </div>
                                                                    <div class="form-group col-md-2">
                                                                        <label for="exampleInputEmail1">Account Bal</label>
                                                                        <div class="">
                                                                            <asp:TextBox ID="txtAccBalance" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Balance" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                        </div>
                                                                    </div>
                                                                </div>

                                                                <div id="sectionTaxDetail" style="display: none;">
                                                                    <div class="col-md-12">
                                                                        <div class="form-group col-md-4">
                                                                            <label for="exampleInputEmail1">Tax Type</label>
                                                                            <asp:DropDownList ID="ddlHeaderTaxType" CssClass="form-control" ClientIDMode="Static" runat="server">
                                                                            </asp:DropDownList>
                                                                        </div>
                                                                    </div>

                                                                    <div class="col-lg-12 form-group">
                                                                        <div id="divTaxTable" runat="server" style="overflow: scroll; height: 300px; width: 100%">
                                                                        </div>
                                                                    </div>
                                                                </div>
                                                            </div>

                                                            <div class="form-group col-md-12">

                                                            </div>

                                                            <div class="form-group col-md-12">


                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Pre Dis% </label>
                                                                    <asp:Label ID="Label16" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtPreDisPer" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Amount" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                </div>


                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Pre Dis Amount</label>
                                                                    <asp:Label ID="Label17" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtPreDisAmt" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" placeholder="Amount" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">TD Tax%</label>
                                                                    <asp:Label ID="Label18" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtTDTaxPer" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="TD Tax%" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">TD Tax Amount</label>
                                                                    <asp:Label ID="Label19" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtTDTaxAmt" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="TD Tax Amount" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Frieght %</label>
                                                                    <asp:Label ID="Label20" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtFrieghtPer" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Frieght% " data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Freight Amount</label>
                                                                    <asp:Label ID="Label21" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtFrieghtAmt" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Freight Amount" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Round Off</label>
                                                                    <asp:Label ID="Label22" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtRoundOff" runat="server" ClientIDMode="Static" CssClass="form-control" placeholder="Round off" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">LandingCost </label>
                                                                    <asp:Label ID="Label23" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtLandingCost" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="Landind Cost" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                    </div>
                                                                </div>

                                                            </div>
                                                            <div class="form-group col-md-12">

                                                                <div class="form-group col-md-4">
                                                                    <label for="exampleInputEmail1">Narration</label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtNarration" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithoutdecimal" placeholder="Narration" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Purchase Total</label>
                                                                    <asp:Label ID="Label24" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtPurchaseTotal" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="0.00"
                                                                            Enabled="false" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Gross Total</label>
                                                                    <asp:Label ID="Label25" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtPurchaseGrossTotal" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" placeholder="0.00"
                                                                            Enabled="false" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                                <div class="form-group col-md-2">
                                                                    <label for="exampleInputEmail1">Net Total</label>
                                                                    <asp:Label ID="Label26" runat="server" Text="Purchase"></asp:Label>
                                                                    <div class="">
                                                                        <asp:TextBox ID="txtPurchaseNetTotal" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal"
                                                                            placeholder="00.000" Enabled="false" data-original-title="" title=""></asp:TextBox>
                                                                    </div>
                                                                </div>
                                                            </div>

                                                        </div>
                                                    </div>
                                                    
                                                </div>
                                            </div>
                                        </div>
                                    </div>
                                    <%--Retail sales price update--%>
                                </div>
                                                                <div class="tab-pane" id="cash-tab" runat="server">
                                                                    <div id="div2" runat="server">
                                                                        <div class="row">
                                                                            <div class="col-lg-12">
                                                                                <div id="div4">
                                                                                    <div id="tabsSignOff">

                                                                                        <div class="tab-content">
                                                                                            <div class="tab-pane active" id="SignOff-tab">
                                                                                                <div id="div5" runat="server">
                                                                                                    <div class="row">
                                                                                                        <div id="Div6" runat="server">

                                                                                                            <div class="row">
                                                                                                                <div class="box-body">

                                                                                                                    <div class="form-group col-md-12">
                                                                                                                        <div class="col-md-12">

                                                                                                                            <div class="col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Item</label>
                                                                                                                                <div class="input-group">
                                                                                                                                    <label class="checkbox-inline">
                                                                                                                                        <asp:CheckBox ID="chkItem" Checked="true" Enabled="false" runat="server" Text=" " data-original-title="" title="" ClientIDMode="Static" /></label>
                                                                                                                                    <label id="lblItem" class="form-control"></label>
                                                                                                                                    <asp:HiddenField ID="hidItem" runat="server" Value="" />

                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Landing Cost</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtlandingCostSalesPrice" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" PlaceHolder="Landing Cost" data-original-title="" title="" Enabled="false"></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Existing Sales Price</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtExistingSalesPrice" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" PlaceHolder="Existing" data-original-title="" title=""></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Amount</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtAmount" runat="server" ClientIDMode="Static" MaxLength="18" CssClass="form-control allownumericwithdecimal" PlaceHolder="MRP" Width="100%" data-original-title="" title=""></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>


                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Percentage</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtPercentage" runat="server" ClientIDMode="Static" MaxLength="18" CssClass="form-control" PlaceHolder="Percentage" data-original-title="" title=""></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Value</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtValueSalesPriceupdation" runat="server" ClientIDMode="Static" MaxLength="18" CssClass="form-control allownumericwithdecimal" PlaceHolder="0.00" Width="100%" data-original-title="" title=""></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>

                                                                                                                            <div class="col-md-2 deletebutton">
                                                                                                                                <label style="color: transparent">help</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:Button ID="btnadd1" CssClass="btn bg-orange " OnClientClick="SalesPriceUpdateTab();" TabIndex="7" runat="server" data-original-title="" ClientIDMode="Static" title="" Text="Add"></asp:Button>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                        </div>
                                                                                                                    </div>

                                                                                                                    <div class="form-group col-md-12">
                                                                                                                        <div class="col-md-12">

                                                                                                                            <div class="col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Landing Cost</label>
                                                                                                                                <div class="input-group">
                                                                                                                                    <label class="checkbox-inline">
                                                                                                                                        <asp:CheckBox ID="chkLandingcost" Checked="true" Enabled="false" runat="server" Text=" " data-original-title="" title="" ClientIDMode="Static" /></label>
                                                                                                                                    <label id="lbllandingCostSale" class="form-control"></label>
                                                                                                                                    <asp:HiddenField ID="hidlandingCostSale" runat="server" Value="" />

                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Existing Sales Price</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtExistingSalesPricelandingCost" runat="server" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" data-original-title="" title=""></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Amount</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtAmountLandingCost" runat="server" data-original-title="" ClientIDMode="Static" MaxLength="18" title="" CssClass="form-control allownumericwithdecimal" PlaceHolder="MRP" Width="100%"></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>


                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Percentage</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtPerlandingCost" runat="server" ClientIDMode="Static" data-original-title="" title="" MaxLength="18" CssClass="form-control" PlaceHolder="Percentage" Width="100%"></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                            <div class="form-group col-md-2">
                                                                                                                                <label for="exampleInputEmail1">Value</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:TextBox ID="txtValueLandingCost" runat="server" ClientIDMode="Static" MaxLength="18" data-original-title="" title="" CssClass="form-control allownumericwithdecimal" PlaceHolder="0.00"></asp:TextBox>
                                                                                                                                </div>
                                                                                                                            </div>

                                                                                                                            <div class="col-md-2 deletebutton">
                                                                                                                                <label style="color: transparent">help</label>
                                                                                                                                <div class="">
                                                                                                                                    <asp:Button ID="btnaddLandingCost" OnClientClick="LandingcostSalesUpdr()" TabIndex="7" CssClass="btn bg-orange " runat="server" Text="Add"></asp:Button>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                        </div>
                                                                                                                    </div>
                                                                                                                    <div class="row">
                                                                                                                        <div class="box-body">
                                                                                                                            <div class="col-md-12">
                                                                                                                                <div class="box-body no-padding form-group status" style="overflow-y: scroll; height: 250px">
                                                                                                                                    <table class="table table-responsive table-bordered table-hover" id="tblSalesPriceUpdation" style="overflow-x: auto">
                                                                                                                                        <thead class="bg-orange">
                                                                                                                                            <tr style="color: white; overflow: scroll;">
                                                                                                                                                <th style="width: 9%" class="text-center">Item</th>
                                                                                                                                                <th style="width: 9%" class="text-center">Landing Cost</th>
                                                                                                                                                <th class="text-center" style="width: 14%">Existing Sales Price</th>
                                                                                                                                                <th class="text-center" style="width: 9%">Amount</th>
                                                                                                                                                <th class="text-center" style="width: 9%">Percentage</th>
                                                                                                                                                <th style="width: 9%" class="text-center">Value</th>
                                                                                                                                                <th style="width: 1%; display: none" class="text-right">Existing Value</th>
                                                                                                                                                <th style="width: 1%; display: none" class="text-right">Percentage Id</th>
                                                                                                                                                <th style="width: 1%; display: none" class="text-right">Amount Value</th>
                                                                                                                                                <th style="width: 1%; display: none" class="text-right">Percentage</th>

                                                                                                                                                <th class="text-center" style="width: 6%">Action </th>

                                                                                                                                            </tr>
                                                                                                                                        </thead>
                                                                                                                                    </table>
                                                                                                                                </div>
                                                                                                                            </div>
                                                                                                                        </div>
                                                                                                                    </div>
                                                                                                                </div>
                                                                                                            </div>
                                                                                                        </div>
                                                                                                    </div>
                                                                                                </div>
                                                                                            </div>

                                                                                        </div>
                                                                                    </div>
                                                                                </div>
                                                                            </div>
                                                                        </div>
                                                                    </div>
                                                                </div>
                                                                <div class="tab-pane" id="Optical-tab" runat="server">
                                                                    <div id="div7" runat="server">
                                                                        <div class="row">
                                                                            <div class="col-lg-12">
                                                                                <div id="div8">
                                                                                    <div id="tabsSignOff1">

                                                                                        <div class="tab-content">
                                                                                            <div class="tab-pane active" id="pagingCriteria-tab">
                                                                                                <div id="div9" runat="server">
                                                                                                    <div class="row">
                                                                                                        <div id="Div10" runat="server">

                                                                                                            <div class="row">
                                                                                                                <div id="pljndiv" style="display: none">
                                                                                                                    <div class="col-lg-12">
                                                                                                                        <div class="box">




                                                                                                                                    <div class="row reg-sec" id="divPagingCriteria">
                                                                                                                                        <div class="box-body">
                                                                                                                                            <div class="form-group col-md-12">
                                                                                                                                                <div class="col-md-12">
                                                                                                                                                    <div class="col-md-2">
                                                                                                                                                        <label class="control-label">Item</label>
                                                                                                                                                        <div class="input-group">

                                                                                                                                                            <label class="checkbox-inline">
                                                                                                                                                                <asp:CheckBox ID="chkPljnItemId" Checked="true" Enabled="false" runat="server" text=" " ClientIDMode="Static" /></label>
                                                                                                                                                            <label id="lblPljnItemId" class="form-control" style="text-align:left"></label>
                                                                                                                                                            <asp:HiddenField ID="hidPljnItemId" runat="server" value="" />

                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-3">
                                                                                                                                                        <label class="control-label">Batch</label>
                                                                                                                                                        <div class="form-group">

                                                                                                                                                            <asp:TextBox ID="txtPljnBatch" ClientIDMode="Static" CssClass="form-control" runat="server" text="" placeholder="Enter batch" MaxLength="50" Autocomplete="Off"></asp:TextBox>
                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-2">
                                                                                                                                                        <label class="control-label">Purchase Price</label>
                                                                                                                                                        <div class="form-group">

                                                                                                                                                            <asp:TextBox ID="txtPljnPurchasePrice" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" runat="server" text="" placeholder="Enter price" value="0" MaxLength="3"></asp:TextBox>
                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-2">
                                                                                                                                                        <label class="control-label">Sale Price</label>
                                                                                                                                                        <div class="form-group">

                                                                                                                                                            <asp:TextBox ID="txtPljnSalePrice" ClientIDMode="Static" CssClass="form-control allownumericwithdecimal" runat="server" text="" placeholder="Enter price" MaxLength="3"></asp:TextBox>
                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-2" style="display: none">

                                                                                                                                                        <label for="exampleInputEmail1">Item Date</label>
                                                                                                                                                        <div class="input-group date" id="">
                                                                                                                                                            <asp:TextBox ID="txtPljnItemDate" ClientIDMode="Static" class="form-control datepicker" runat="server" text="" placeholder="dd/mm/yyyy" value=""></asp:TextBox>
                                                                                                                                                            <div class="input-group-addon">
                                                                                                                                                                <i class="fa fa-calendar"></i>
                                                                                                                                                            </div>
                                                                                                                                                        </div>

                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-2">
                                                                                                                                                        <label class="control-label">Quantity</label>
                                                                                                                                                        <div class="form-group">

                                                                                                                                                            <asp:TextBox ID="txtPljnqty" ClientIDMode="Static" CssClass="form-control" runat="server" text="" placeholder="Enter Qty" MaxLength="8" Autocomplete="Off"></asp:TextBox>
                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-2">

                                                                                                                                                        <label for="exampleInputEmail1">Expiry Date</label>
                                                                                                                                                        <div class="input-group date" id="">
                                                                                                                                                            <asp:TextBox ID="txtPljnExpiryDate" ClientIDMode="Static" class="form-control datepicker" runat="server" text="" placeholder="dd/mm/yyyy" value=""></asp:TextBox>
                                                                                                                                                            <div class="input-group-addon">
                                                                                                                                                                <i class="fa fa-calendar"></i>
                                                                                                                                                            </div>
                                                                                                                                                        </div>

                                                                                                                                                    </div>
                                                                                                                                                    <div class="form-group col-md-1">
                                                                                                                                                        <label class="control-label invisible">Hel</label>
                                                                                                                                                        <div class="form-group">
                                                                                                                                                            <button id="btnPljnadd" runat="server" data-original-title="" title="" class="btn bg-orange ">Add</button>
                                                                                                                                                        </div>
                                                                                                                                                    </div>
                                                                                                                                                </div>
                                                                                                                                            </div>
                                                                                                                                        </div>
                                                                                                                                    </div>
                                                                                                                                </div>


                                                                                                                        </div>
                                                                                                                    </div>
                                                                                                                </div>

                                                                                                                <div class="col-lg-12 form-group" style="overflow: scroll; height: 300px">
                                                                                                                    <table class="table table-responsive table-bordered table-hover" id="tblPrintBatch">
                                                                                                                        <thead class="bg-orange">
                                                                                                                            <tr style="color: white; overflow: scroll;">
                                                                                                                                <th class="text-center">Item</th>
                                                                                                                                <th class="text-center">Batch</th>
                                                                                                                                <th class="text-center">Purchase Price</th>
                                                                                                                                <th class="text-center">Sale Price</th>
                                                                                                                                <th class="text-center">Qty </th>
                                                                                                                                 <th class="text-center" style="width: 6%">Action </th>

                                                                                                                            </tr>
                                                                                                                        </thead>
                                                                                                                        <tbody>
                                                                                                                            <asp:Repeater runat="server" ID="rptPrintBatch">
                                                                                                                                <ItemTemplate>

                                                                                                                                    <tr class="text-center">
                                                                                                                                        <td class="highlightTR" style="min-width: 400px; cursor: pointer;" data-slno='<%# DataBinder.Eval(Container.DataItem, "pljnId")%>'>
                                                                                                                                            <%# DataBinder.Eval(Container.DataItem, "pljnItemName")%>
                                                                                                                                        </td>
                                                                                                                                        <td class="highlightTR" style="min-width: 400px; cursor: pointer;" data-slno='<%# DataBinder.Eval(Container.DataItem, "pljnId")%>'>
                                                                                                                                            <%# DataBinder.Eval(Container.DataItem, "pljnBatch")%>
                                                                                                                                        </td>
                                                                                                                                        <td class="highlightTR" style="min-width: 400px; cursor: pointer;" data-slno='<%# DataBinder.Eval(Container.DataItem, "pljnId")%>'>
                                                                                                                                            <%# DataBinder.Eval(Container.DataItem, "pljnPurchasePrice")%>
                                                                                                                                        </td>
                                                                                                                                        <td class="highlightTR" style="min-width: 400px; cursor: pointer;" data-slno='<%# DataBinder.Eval(Container.DataItem, "pljnId")%>'>
                                                                                                                                            <%# DataBinder.Eval(Container.DataItem, "pljnSalePrice")%>
                                                                                                                                        </td>
                                                                                                                                        <td class="highlightTR" style="min-width: 400px; cursor: pointer;" data-slno='<%# DataBinder.Eval(Container.DataItem, "pljnId")%>'>
                                                                                                                                            <%# DataBinder.Eval(Container.DataItem, "pljnQty")%>
                                                                                                                                        </td>
                                                                                                                                        <td style="width: 100px" data Slno='<%# DataBinder.Eval(Container.DataItem, "pljnExpiry")%>' class=""></td>

                                                                                                                                    </tr>
                                                                                                                                </ItemTemplate>
                                                                                                                            </asp:Repeater>
                                                                                                                        </tbody>

                                                                                                                    </table>
                                                                                                                </div>

                                                                                                            </div>
                                                                                                        </div>
                                                                                                    </div>
                                                                                                </div>
                                                                                            </div>

                                                                                        </div>
                                                                                    </div>
                                                                                </div>
                                                                            </div>
                                                                        </div>
                                                                    </div>
                                                                </div>
                                </div>

                            </div>

                        </div>

                    </div>

                </div>
            </div>

        </div>
    </div>
                    <div class="modal fade" id="DialogItemSearch" tabindex="-1" role="dialog">
                        <div class="modal-dialog modal-lg" role="document">
                            <div class="modal-content">
                                <div class="modal-header">
                                    <button type="button" class="close" data-dismissal="modal" aria-label="Close">
                                        <span aria-hidden="true">x</span>
                                    </button>
                                </div>
                                <div class="modal-body">
                                    <div class="row">
                                        <div id="tblitemgrid" class="col-lg-12">
                                            <div class="box-body" style="overflow: scroll; height: 350px">
                                                <table class="table table-responsive table-bordered table-hover" id="tblGetItem">
                                                    <thead>
                                                        <tr style="height: 30px">
                                                            <th class="text-center" style="width: 9%;">Item No</th>
                                                            <th class="text-center" style="width: 20%;">Item Name</th>
                                                            <th style="width: 5%;" class="text-center">Unit</th>
                                                            <th style="width: 7%;" class="text-center">H.S.N.</th>
                                                        </tr>
                                                    </thead>
                                                </table>
                                            </div>
                                        </div>

                                    </div>
                                </div>
                            </div>
                        </div>
                    </div>

                    <div class="modal fade pn_processing" id="divPageLoad" role="dialog">
                        <div class="modal-dialog modal-sm">
                            <!-- Modal content-->
                            <div class="modal-content">
                                <div class="modal-header">
                                    <button type="button" data-dismissal="divPageLoad" class="close" onclick="return Close();" aria-label="Close">
                                        <span aria-hidden="true">x</span>
                                    </button>
                                </div>
                                <div class="modal-body">
                                    <img src="../Outpatient/Image/Pageloader.gif" alt="Loading" height="300px" width="300px" />
                                </div>
                            </div>
                        </div>
                    </div>
                    </div>
        </div>
        </div>
</asp:Content>
