<%@ page language="VB" masterpagefile="~/DefaultNew.Master" autoeventwireup="false" inherits="PharmacyStore_GRN" title="Goods Receipt Note" codebehind="grn.aspx.vb" %>
<%@ MasterType VirtualPath="~/DefaultNew.Master" %>


<asp:Content ContentPlaceHolderID="ContentPlaceHolder1" runat="Server">

    <div style="width: 100%; text-align: left;">
        <div style="width: 100%; text-align: left;">

            <div style="width: 100%; text-align: left;">
                <div style="width: 100%; text-align: left;">
                    <div class="box-header with-border">
                        <asp:LinkButton ID="btnNew" class="btn btn-warning" runat="Server" Text="New" OnClick="btnNew_Click" Style="margin-left: 35px; position: relative;" TabIndex="19"><i class="fa fa-plus"></i>NEW</asp:LinkButton>
                        <asp:LinkButton ID="btnSave" class="btn btn-danger" TabIndex="20" OnClick="btnSave_Click"
                            CausesValidation="false" runat="Server"  Style="margin-left: 35px; position: relative;"><i class="fa fa-save"></i>Save</asp:LinkButton>
                        <asp:LinkButton ID="btnSearch" TabIndex="21" OnClick="btnSearch_Click" class="btn btn-primary" CausesValidation="false" runat="Server" Style="margin-left: 35px; position: relative;" ><i class="fa fa-search"></i>SEARCH</asp:LinkButton>
                        <asp:LinkButton ID="btnPrint" runat="server" Text="Print" OnClick="btnPrint_Click" class="btn btn-success" CausesValidation="false" Style="margin-left: 35px; position: relative;"><i class="fa fa-print"></i>PRINT</asp:LinkButton>
                        <asp:LinkButton ID="btnCancel" runat="Server" Text="Cancel" TabIndex="23" OnClick="btnCancel_Click"
                            class="btn btn-default" CausesValidation="false" Style="margin-left: 35px; position: relative;"><i class="fa fa-times"></i> Cancel</asp:LinkButton>
                        <asp:CheckBox ID="chksaveFiscal" class="btn btn-danger" Text="Save to Fiscal DB" runat="Server" TabIndex="22" Checked="true" OnClick="chksaveFiscal_Click" Style="margin-left: 35px; position: relative;"
                            Visible="true" />
                    </div>
                </div>
            </div>

            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Date</label>
                        <asp:TextBox ID="txtDate" runat="server" class="form-control" Width="120px" TabIndex="1"
                            OnDataBinding="txtDate_DataBinding" OnTextChanged="txtDate_TextChanged" AutoPostBack="True"></asp:TextBox>
                        <asp:Image ID="imgCalender" runat="server" AlternateText="Click to show calendar"
                            ImageUrl="~/Images/Calendar_scheduleHS.png" Style="margin-left: 5px; position: absolute; margin-top: 24px;" />
                        <asp:CalendarExtender ID="txtDate_CalendarExtender" runat="server" Enabled="True"
                            TargetControlID="txtDate" PopupButtonID="imgCalender" Format="dd/MM/yyyy">
                        </asp:CalendarExtender>
                    </div>

                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body" style="height: 45px">
                    <div class="form-group">
                        <label for="exampleInputEmail1">GRN #</label>
                        <asp:TextBox ID="txtGrn" class="form-control" runat="Server" TabIndex="4" Width="120px" OnDataBinding="txtGrn_DataBinding"></asp:TextBox>
                    </div>
                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">* Time</label>
                        <asp:TextBox ID="txtTime" runat="server" Width="120px" class="form-control" TabIndex="2"
                            OnDataBinding="txtTime_DataBinding" OnTextChanged="txtTime_TextChanged" AutoPostBack="True" MaxLength="8"></asp:TextBox>
                        <asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ErrorMessage="*"
                            ControlToValidate="txtTime" ForeColor="Red" ValidationGroup="save"></asp:RequiredFieldValidator>
                        <asp:RegularExpressionValidator ID="revtxtTime" runat="server" ControlToValidate="txtTime"
                            ErrorMessage="Invalid time" Display="Dynamic" ValidationExpression="^([0-1]?[0-9]|2[0-3]):[0-5][0-9](:[0-5][0-9])?$"
                            ValidationGroup="save"></asp:RegularExpressionValidator>
                    </div>
                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Vender</label>
                        <asp:DropDownList ID="ddlVender" runat="server" class="form-control" TabIndex="3"
                            OnDataBinding="ddlVender_DataBinding" OnSelectedIndexChanged="ddlVender_SelectedIndexChanged" AutoPostBack="True"
                            Width="311px" OnDataBound="ddlVender_DataBound">
                        </asp:DropDownList>
                    </div>
                </div>
            </div>

            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Invoice #</label>
                        <asp:TextBox ID="txtInv" class="form-control" runat="Server" TabIndex="5" Width="120px" OnDataBinding="txtInv_DataBinding"></asp:TextBox>
                    </div>

                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Invoice Date</label>
                        <asp:TextBox ID="txtInvDate" runat="server" TabIndex="6" Width="120px" class="form-control"
                            OnDataBinding="txtInvDate_DataBinding"></asp:TextBox>
                        <asp:Image ID="imginvdt" runat="server" ImageUrl="~/Images/Calendar_scheduleHS.png"
                            AlternateText="Click to show calendar" Style="margin-left: 5px; position: absolute; margin-top: 24px;" />
                        <asp:CalendarExtender ID="txtInvDate_CalendarExtender" runat="server" Enabled="True"
                            TargetControlID="txtInvDate" PopupButtonID="imginvdt" Format="dd/MM/yyyy">
                        </asp:CalendarExtender>
                    </div>

                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">PO #</label>
                        <asp:TextBox ID="txtpono" runat="server" ReadOnly="true" class="form-control" TabIndex="5" Width="140px" OnDataBinding="txtpono_DataBinding"></asp:TextBox>
                    </div>
                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Rack</label>
                        <asp:TextBox ID="txtRackNo" runat="server" TabIndex="7" class="form-control" Width="120px" OnDataBinding="txtRackNo_DataBinding"></asp:TextBox>
                    </div>
                </div>
            </div>

            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Tender Type</label>
                        <asp:DropDownList ID="ddlTenderType" runat="server" TabIndex="7" class="form-control" Width="178px" OnDataBinding="ddlTenderType_DataBinding">
                        </asp:DropDownList>
                    </div>
                </div>
            </div>

            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Tender No</label>
                        <asp:DropDownList ID="ddlTenderNo" runat="server" TabIndex="7" class="form-control"
                            Width="178px" OnDataBinding="ddlTenderNo_DataBinding">
                        </asp:DropDownList>
                    </div>
                </div>
            </div>
            <div class="col-md-4">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Remarks</label>
                        <asp:TextBox ID="txtRemarks" runat="server" MaxLength="100" TabIndex="7" class="form-control" Width="178px" OnDataBinding="txtRemarks_DataBinding">
                        </asp:TextBox>
                    </div>
                </div>
            </div>

            <div class="col-md-4" style="display: none;">
                <div class="box-body">
                    <div class="form-group">
                        <label for="exampleInputEmail1">Discount</label>
                        <asp:TextBox ID="txtDiscount" runat="server" MaxLength="5" class="form-control" TabIndex="8"
                            Width="100px" OnDataBinding="txtDiscount_DataBinding" AutoPostBack="True" OnTextChanged="txtDiscount_TextChanged"></asp:TextBox>
                        <asp:RegularExpressionValidator ID="revtxtDiscount" runat="server" ControlToValidate="txtDiscount"
                            ErrorMessage="Invalid" Display="Dynamic" ValidationExpression="^(\d{1}(\.\d{0,2})?|\.\d{1,2})$"
                            ValidationGroup="save"></asp:RegularExpressionValidator>
                        <asp:RegularExpressionValidator ID="revDiscount" runat="server" ControlToValidate="txtDiscount"
                            ErrorMessage="Only Numbers with 2 decimal places" ValidationExpression="\d*(\.\d{1,2})?"></asp:RegularExpressionValidator>
                    </div>
                </div>
            </div>
            <div class="col-md-7">
                <div class="box-body">
                </div>
            </div>

            <div class="col-md-4">
                <div class="box-body">
                </div>
            </div>


        </div>

        <div class="col-md-4">
            <div class="box-body">
                <div class="row">
                    <div class="row">
                        <div class="form-group">
                            <label for="exampleInputEmail1">On Arrival</label>
                            <asp:CheckBox ID="chkArrival" runat="server" TabIndex="8" Text="" BorderStyle="None"
                                AutoPostBack="True" OnCheckedChanged="chkArrival_CheckedChanged" />
                        </div>
                    </div>

                    <div class="row">
                        <div class="col-md-6">
                            <label for="exampleInputEmail1">Center Name</label>
                            <asp:TextBox ID="txtCenter" TabIndex="9" runat="server" class="form-control" Width="100px"
                                OnDataBinding="txtCenter_DataBinding"></asp:TextBox>
                        </div>

                        <div class="col-md-6">
                            <label for="exampleInputEmail1">Vehicle No</label>
                            <asp:TextBox ID="txtVehicle" runat="server" class="form-control" Width="100px" TabIndex="10"
                                OnDataBinding="txtVehicle_DataBinding"></asp:TextBox>
                        </div>
                    </div>
                </div>
            </div>
        </div>
        <div class="col-md-4">
            <div class="box-body">
                <div class="form-group">
                    <label for="exampleInputEmail1">Branch Sample(Y/N)</label>
                    <asp:DropDownList ID="ddlSample" runat="server" TabIndex="11" AutoPostBack="True"
                        OnSelectedIndexChanged="ddlSample_SelectedIndexChanged" Height="20px" Width="42px">
                        <asp:ListItem>N</asp:ListItem>
                        <asp:ListItem>Y</asp:ListItem>
                    </asp:DropDownList>
                </div>
            </div>
        </div>
        <div class="col-md-4">
            <div class="box-body">
                <div class="form-group">
                    <label for="exampleInputEmail1">Tender No</label>
                    <asp:DropDownList ID="ddltenno" runat="server" TabIndex="12" OnSelectedIndexChanged="ddltenno_SelectedIndexChanged"
                        AutoPostBack="True">
                    </asp:DropDownList>
                </div>
            </div>
        </div>

        <% '-------------------------------ME7-FIFO----------------------------------------------------- %>

        <div class="col-md-4">
            <div class="box-body" style="height: 45px">
                <div class="form-group">
                    <asp:RadioButtonList ID="rbtnGRND1DataSettings" runat="server" Height="20%" Width="70%"
                        RepeatDirection="Horizontal">
                        <asp:ListItem>GRN</asp:ListItem>
                        <asp:ListItem>D1</asp:ListItem>
                        <asp:ListItem>Normal</asp:ListItem>
                    </asp:RadioButtonList>
                </div>
            </div>
        </div>
        <% '-------------------------------ME7-FIFO------------------------------------------------------ %>

    </div>


</asp:Content>
