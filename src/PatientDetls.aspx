<%@ Page Language="vb" AutoEventWireup="false" CodeFile="PatientDetls.aspx.vb" Inherits="PatientDetls" EnableSessionState="True" %>

<!DOCTYPE html>
<html lang="en">
<head>
 
    <title>Patient
    </title>
   
    <script src="Script/Menu.js" type="text/javascript"></script>
    <script src="Script/UserProfile.js" type="text/javascript"></script>
    <script type="text/javascript">
        function numPlusOnly(evt) {

            var iKeyCode = (evt.which) ? evt.which : evt.keyCode

            if (iKeyCode > 31 && (iKeyCode < 48 || iKeyCode > 57) && iKeyCode != 43)
                return false;

            return true;
        }
    </script>
    <style type="text/css">
#AppHistoryGrid .pgr table {
margin-top: 0px;
}

#grdvisit .pgr table {
margin-top: 0px;
}

h1 span
{
    font-size:16px;  
}

select option
{
   font-size:20px;
}

#selDiscType {
    margin-top: 0px;
   
    margin-bottom: 1px;
    padding-left:10px;
}
#EntityNameImage {
    left: 1%;
    position: relative;
    z-index: 1;
	cursor:pointer;
}
.patient-info
    {
        width: 295px;
        float: left !important;
 padding: 1px;
    }
    .patient-info h1
    {
        padding:1px;

    }
.patient-info td
{
padding:0px !important;
}

    .SearchComp
    {
        margin-top: 0% !important;
    }

    @media (max-width: 1100px)
    {
        .grdDetails2 td 
        {
            width:130px;
        }
        .grdDetails2 th 
        {
            width:130px;
        }
        .patient-info
        {
            width: 270px;
        }
        
    }

     @media (max-width: 1000px)
    {
        .grdDetails2 td 
        {
            width:100px;
        }
        .grdDetails2 th 
        {
            width:100px;
        }
        
    }
  
    </style>

</head>
<body style="overflow-x: hidden !important">
  
    <form id="NewAppointment" name="NewAppointment" runat="server">
        <asp:ScriptManager ID="ScriptManager2" runat="server">
        </asp:ScriptManager>
        <asp:UpdatePanel ID="UpdatePanel1" runat="server">
            <ContentTemplate>
                <asp:UpdateProgress ID="divLoadMessage" runat="server">
                    <ProgressTemplate>
                            <div class="divNormalMessage">
                                Processing.. Please Wait...</div>
                        </ProgressTemplate>
                </asp:UpdateProgress>
                    <div id="divMessage" class="divNormalMessage" style="display: none">
                    </div>
                    <%--Patient's Details --%>
                    <div id="SearchListDiv" runat="server" style="display: none">
                        <div id="divPatientGrid" style="overflow: auto; width: 100%; height: 405px; padding: 0px">
                            <!--border:1px solid rgb(185, 181, 181)-->
                            <asp:GridView ID="grdPatients" runat="server" CssClass="grdDetails"
                                AutoGenerateColumns="False" BorderStyle="None" CellSpacing="1" AllowPaging="True"
                                PageSize="10">
                                <AlternatingRowStyle CssClass="grdAltItemStyle DocRow"></AlternatingRowStyle>
                                <RowStyle CssClass="grdItemStyle DocRow"></RowStyle>
                                <HeaderStyle CssClass="grdHeader"></HeaderStyle>
                                <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next"
                                    PreviousPageText="Prev." LastPageText="Last"></PagerSettings>
                                <PagerStyle CssClass="pgr"></PagerStyle>
                                <Columns>
                                    
                                    <asp:TemplateField  HeaderStyle-Width="12px" ItemStyle-HorizontalAlign="Right">
                                        <ItemTemplate>
                                            <asp:ImageButton ID="imgEdit" ToolTip="Select" ImageUrl="img/Select.png"
                                                Width="12px" Height="12px" Style="border: none;"
                                                runat="server" CommandName="SelectItem" CommandArgument='<%#Convert.ToString(DataBinder.Eval(Container, "DataItem.PtNo"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                        </ItemTemplate>
                                         
                                    </asp:TemplateField>
                                    <asp:BoundField DataField="PtNo" HeaderText="Patient No">
                                        <ItemStyle CssClass="EnableSelection" HorizontalAlign="Left" />
                                        <HeaderStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtFullName" HeaderText="Name" >
                                       
                                         <ItemStyle  Wrap="true" HorizontalAlign="Left" />
                                        <HeaderStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtGender" HeaderText="Gender">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtAge" HeaderText="Age">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle Wrap="false" HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtMobile" HeaderText="Mobile No">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtPhone" HeaderText="Resident No">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="PtEmail" HeaderText="Email">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                     <asp:BoundField DataField="PtNationality" HeaderText="Nationality">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:BoundField DataField="AddressAll" HeaderText="Address">
                                        <HeaderStyle HorizontalAlign="Left" />
                                        <ItemStyle HorizontalAlign="Left" />
                                    </asp:BoundField>
                                    <asp:TemplateField HeaderText="Info">
                                                   <HeaderStyle></HeaderStyle>
                                                   <ItemStyle HorizontalAlign="Left"></ItemStyle>
                                        <ItemTemplate>
                                            <asp:Image ID="Image1" ImageUrl="~/img/vip.png" Style="vertical-align: middle;"
                                                Visible='<%# If(Eval("pttype") = "VI", True, False) %>'
                                                runat="server" />
                                            <asp:Image ID="Image2" ImageUrl="~/img/vvip.png" Style="vertical-align: middle;"
                                                Visible='<%# If(Eval("pttype") = "VV", True, False) %>'
                                                runat="server" />
                                            <asp:Image ID="Image3" ImageUrl="~/img/followup.png" Style="vertical-align: middle;"
                                                Visible='<%# If(Eval("VSC_FOLLOWUP") = "Y", True, False) %>'
                                                runat="server" />
                                        </ItemTemplate>
                                       
                                    </asp:TemplateField>

                                </Columns>
                                
                            </asp:GridView>
                        </div>
                    </div>
                    <div id="AppContentDiv" runat="server">
                        <p>
                            &nbsp;</p>
                        <h1 class="AppStatus EnableSelection" id="lblPatientID" runat="server" visible="false"
                    style="padding-left: 15px;    margin-left: 1%; margin-top: 10px; width: 20%;">
                        </h1>
                <div class="patient-info" style="padding-left: 4px; font-size: 8pt; margin-top: 0px;
                    padding: 1px; margin-left: 0px; padding-bottom: 5px;background-color:#F0F8FF">
                    <table style="width: 100%; padding: 0px;color:#000;">
                        <tr>
                            <td style="width: 30%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                    Patient No</h1>
                            </td>
                            <td style="width: 70%" colspan="3">
                                <input type="text" id="txtptno" runat="server" readonly="" pasteable="true" placeholder="Patient Number" maxlength="40" class="AppSearchText Mandatory cls EnableSelection AlphabetsOnly"
                                    style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                            <td style="width: 25%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                    Name</h1>
                            </td>
                            <td style="width: 70%" colspan="3">
                                <input type="text" id="txtFirstName" runat="server" readonly="" pasteable="true" placeholder="Patient Name" maxlength="40" class="AppSearchText Mandatory cls EnableSelection AlphabetsOnly"
                                    style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                            <td style="width: 20%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                   Mobile</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <input type="text" id="txtMobile" runat="server" readonly="" pasteable="true" onkeypress="return numPlusOnly(event);" placeholder="Mobile" maxlength="25" class="AppSearchText Mandatory cls EnableSelection"
                                    style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                             <td style="width: 20%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                    Resident No.</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <input type="text" id="txtresidentno" runat="server" readonly="" pasteable="true" onkeypress="return numPlusOnly(event);" placeholder="Residence Number"
                                    maxlength="20" class="AppSearchText cls EnableSelection" style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                               <td style="width: 20%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                   Email</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <input type="text" id="txtEmail" runat="server" readonly="" pasteable="true" onkeypress="return ValidAlphabet(event);"
                                    maxlength="70" placeholder="E-mail" class="AppSearchText cls EnableSelection"
                                    style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                            <td style="width: 20%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                   Age/Gender</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <input type="text" id="txtage" runat="server" readonly="" pasteable="true" onkeypress="return ValidAlphabet(event);"
                                    maxlength="70" placeholder="Age/Gender" class="AppSearchText cls EnableSelection"
                                    style="width: 100%">
                            </td>
                        </tr>
                          <tr>
                              <td style="width: 40%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                  Insurance</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <input type="text" id="txtInsurance" runat="server" readonly="" pasteable="true" onkeypress="return ValidAlphabet(event);"
                                    maxlength="70"  placeholder="Insurance" class="AppSearchText cls EnableSelection" style="width: 100%" >
                            </td>
                        </tr>
                         <tr>
                             <td style="width: 40%">
                                <h1 style="font-size: 12px; font-weight: bold">
                                   Emirates ID</h1>
                            </td>
                            <td style="width: 95%" colspan="3">
                                <input type="text" id="txtEmirates" runat="server" readonly="" pasteable="true" onkeypress="return ValidAlphabet(event);"
                                    maxlength="70"  placeholder="Emirates ID" class="AppSearchText cls EnableSelection" style="width: 100%">
                            </td>
                        </tr>
                        <tr>
                              <td style="width: 40%;">
                                <h1 style="font-size: 12px; font-weight: bold">
                                    Address</h1>
                            </td>
                            <td style="width: 90%" colspan="3">
                                <textarea rows="3" class="AppSearchText EnableSelection" readonly="" pasteable="true" onkeypress="return ValidAlphabet(event);" id="txtAddress" runat="server"
                                    style="width: 100%" maxlength="40" placeholder=""></textarea>
                                                <input type="hidden" id="hidaddreq" runat="server">
                            </td>
                        </tr>
                    </table>
                </div>
                <div id="AppHistoryDiv" runat="server" style="width: 98%; height: 114px; padding: 5px;
                        margin-top: 4%;" visible="true">
                        <div id="divnohis" runat="server" style="width: 90%; padding: 5px; color: Red; font-weight: bold;" visible="false">
                                        No Previous Visits</div>
                                    <asp:GridView ID="grdvisit" runat="server" CssClass="grdDetails2"
                            AutoGenerateColumns="False" BorderStyle="None" CellSpacing="1" AllowPaging="False"
                            PageSize="10">
                            <AlternatingRowStyle CssClass="grdAltItemStyle DocRow"></AlternatingRowStyle>
                            <RowStyle CssClass="grdItemStyle DocRow"></RowStyle>
                            <HeaderStyle CssClass="grdHeader"></HeaderStyle>
                            <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next"
                                PreviousPageText="Prev." LastPageText="Last"></PagerSettings>
                            <PagerStyle CssClass="pgr"></PagerStyle>
                            <Columns>
                                <asp:BoundField DataField="VSD_DATE" HeaderText="Visit Date">
                                    <HeaderStyle HorizontalAlign="Left" />
                                    <ItemStyle HorizontalAlign="Left" />
                                </asp:BoundField>
                                <asp:BoundField DataField="DOC_NAME" HeaderText="Doctor Name">
                                    <HeaderStyle HorizontalAlign="Left" />
                                    <ItemStyle HorizontalAlign="Left" />
                                </asp:BoundField>
                                <asp:BoundField DataField="VSC_FEES" HeaderText="Fees(Y/N)">
                                    <HeaderStyle HorizontalAlign="Left" />
                                    <ItemStyle HorizontalAlign="Left" />
                                </asp:BoundField>
                                <asp:BoundField DataField="MHC_ALIAS" HeaderText="clinic">
                                    <HeaderStyle HorizontalAlign="Left" />
                                    <ItemStyle HorizontalAlign="Left" />
                                </asp:BoundField>
                            </Columns>
                        </asp:GridView>
                          <div id="divser" runat="server" style="overflow: auto; height: 170px;" class="LGBorder LGShadow">
                                    <div id="divnodata" runat="server" style="width: 90%; padding: 5px; color: Red; font-weight: bold;" visible="false">
                                        No  Previous Appointments</div>
                                     <asp:GridView ID="AppHistoryGrid" runat="server" CssClass="grdDetails2"
                                            AutoGenerateColumns="False" BorderStyle="None" CellSpacing="1" AllowPaging="False"
                                            PageSize="10">
                                            <AlternatingRowStyle CssClass="grdAltItemStyle DocRow"></AlternatingRowStyle>
                                            <RowStyle CssClass="grdItemStyle DocRow"></RowStyle>
                                            <HeaderStyle CssClass="grdHeader"></HeaderStyle>
                                            <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next"
                                                PreviousPageText="Prev." LastPageText="Last"></PagerSettings>
                                            <PagerStyle CssClass="pgr"></PagerStyle>
                                            <Columns>
                                                <asp:BoundField DataField="Ptd_datetime" HeaderText="Appointment Date">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="SERIALNO" HeaderText="Serial#">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="MHC_ALIAS" HeaderText=" Clinic">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="DOC_NAME" HeaderText="Doctor Name">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="Status" HeaderText="Current Status">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="ptc_remarks" HeaderText="Remarks">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                                <asp:BoundField DataField="val" HeaderText="ReturnValue" Visible="false">
                                                    <ItemStyle HorizontalAlign="Left" />
                                                    <HeaderStyle HorizontalAlign="Left" />
                                                </asp:BoundField>
                                            </Columns>
                                        </asp:GridView>
                                    <div id="DivTotal" runat="server" style="float: right; font-weight: bold; color: rgb(32, 30, 30);
                                        padding: 10px; width: 41%; line-height: 20px;">
                                    </div>
                                </div>
                    </div>

                        <button type="button" id="btnBack" runat="server" class="WhiteButton" style="left: 0px;
                            position: absolute; padding: 2px 10px 2px 10px;  height: 20px; bottom:1%;">
                           Back
                        </button>

                    </div>
                   
                    
            </ContentTemplate>
        </asp:UpdatePanel>
    </div>
    <div id="AppRightDiv" runat="server" style="height: 522px;display:none;">
        <h1 class="AppStatus" style="margin-top: 20px;">
            Slot Details</h1>
        <h1 class="Label">
            Appointment on</h1>
        <h1 class="SmallValues" id="lblAppDate" runat="server">
            18 Feb 2013</h1>
        <h1 class="Label" id="lblAppStartTimeCaption" runat="server">
            Start on
        </h1>
        <h1 class="SmallValues" id="lblAppStartTime" runat="server">
            09:30</h1>
        <h1 class="Label" id="lblAppEndTimeCaption" runat="server">
            End at</h1>
        <asp:UpdatePanel ID="UpdatePanel3" runat="server">
            <ContentTemplate>
                <asp:DropDownList Style="margin-left: 10px; margin-top: 1px; color: #3A9EEC; font-weight: bold"
                    name="cmbSlotTimeTo" size="1" ID="cmbSlotTimeTo" runat="server" AutoPostBack="true">
                </asp:DropDownList>
                <h1 class="Label" id="lblStotDurCaption" runat="server">
                    Slot Duration</h1>
                <h1 class="SmallValues" id="lblAppDuration" runat="server">
                    (15 Mintues)</h1>
                <h1 class="Label">
                    Appointment for</h1>
                <h1 class="SmallValues" id="lblAppDocName" runat="server">
                    Dr. Doctor Name</h1>
                <h1 class="Label">
                    Speciality</h1>
                <h1 class="SmallValues" id="lblAppDocSpeciality" runat="server">
                    Speciality Name</h1>
                <h1 class="SmallValues" id="lblAE" runat="server" visible="false">
                </h1>
                <h1 class="Label">
                    Doctor Requested date
                </h1>
                <input type="text" placeholder="dd/MM/yyyy" onclick="javascript:NewCal('txtDocReqstdDate','ddmmyyyy')"
                    style="width: 33%; margin-left: 12px; margin-top: 4px;" id="txtDocReqstdDate" runat="server" />
                <div id="divFee" runat="server" class="LGBorder LGShadow" style="margin-top: 10px;
                    min-height: 120px; color: #000; display: none; height: 250px;">
                    <h3 style="background: #ccc; text-transform: uppercase;">
                        Collect Fee</h3>
                    <div id="divInnerDiv">
                        <input type="checkbox" id="ChkCollectFee" runat="server" onclick="EnableFees(this);" /><label
                            for="ChkCollectFee">
                            Collect Fee</label>
                        <div id="divProcs" runat="server" style="margin-top: 4%; padding: 5px; display: none;">
                            <!--<div style="float: right; position: relative; margin-top: -14%;">
                                <select id="cmbPayType" runat="server"><option value="C">Cash</option><option value="R">Credit</option><option value="M">Complimentary</option><option value="O">OPCredit</option></select></div>-->
                            <asp:Repeater ID="RptProced" runat="server">
                                <HeaderTemplate>
                                </HeaderTemplate>
                                <ItemTemplate>
                                    <tr class="grdItemStyle ">
                                        <td>
                                            <%# Container.DataItem("PDC_DESC") %>
                                            <input type="hidden" id="hidPdCode" runat="server" value='<%# Container.DataItem("PD_CODE") %>' />
                                        </td>
                                        <td style="text-align: right;">
                                            <%# Container.DataItem("FEE") %>
                                            <input type="hidden" id="hidFee" runat="server" value='<%# Container.DataItem("FEE") %>' />
                                            <input type="hidden" id="hidAppType" runat="server" value='<%# Container.DataItem("TYP") %>' />
                                        </td>
                                    </tr>
                                </ItemTemplate>
                                <FooterTemplate>
                                        <td id="tdtotal" runat="server" style="font-size: 14px; font-weight: bold; text-align: right;
                                            color: Red;">
                                            0.00
                                        </td>
                                    </tr>
                                    </table>
                                </FooterTemplate>
                            </asp:Repeater>
                            <input type="hidden" id="hidTotal" runat="server" />
                            <input type="hidden" id="hidConsAmt" runat="server" />
                            <input type="hidden" id="hidDiscPer" runat="server" />
                            <input type="hidden" id="hidActFeeSlno" runat="server" />
                            <input type="hidden" id="hidActFeeDt" runat="server" />
                            <input type="hidden" id="hidFirstConFee" runat="server" />
                            <input type="hidden" id="hidConsPdcode" runat="server" />
                            <input type="hidden" id="hidFreeVisitMode" runat="server" />
                            <input type="hidden" id="hidDocConsType" runat="server" />
                            <input type="hidden" id="hidIsRenewal" runat="server" />
                        </div>
                    </div>
                </div>
    
            </ContentTemplate>
        </asp:UpdatePanel>
        <img src="img/Appointment.png" id="imgAppImage" runat="server" style="position: absolute;
            right: 40px; bottom: 35px;" />
    </div>
    </form> </div>
  
</body>
</html>
