<%@ Page Language="VB" AutoEventWireup="false" CodeFile="StoreRequisitionDetails.aspx.vb" Inherits="Indent_StoreRequisitionDetails" %>

<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title>Requisition Status</title>
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
    <script type="text/javascript" src="../js/jquery-1.8.2.min.js"></script>
    <script src="../jqueryui/js/jquery-ui-1.10.0.custom.min.js"></script>
    <script src="../js/jquery.dataTables.js"></script>
    <script type="text/javascript" src="../js/JsBarcode.all.js"></script>
    <script src="../js/StoreRequistionDetails.js" type="text/javascript"></script>
    <script type="text/javascript">
        var MsgButtonId = '<%=MsgButton.ClientID%>';
        $(document).ready(function () {
            var InitialHeight = 100;
        });
    </script>
</head>
<body>
    <form id="StoreRequisition" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server">
        </asp:ScriptManager>

        <input type="hidden" id="hdn_itcode" runat="server" />
        <input type="hidden" id="hdnActionState" runat="server" />
        <input type="hidden" id="hdnStoreCode" runat="server" value="" />
        <input type="hidden" id="hdnPharCode" runat="server" value="" />
        <input type="hidden" id="hdnReqFrom" runat="server" value="" />
        <input type="hidden" id="hdnReqTo" runat="server" value="S" />
        <input type="hidden" id="hdnPriority" runat="server" value="H" />
        <input type="hidden" id="hdnReqtBy" runat="server" value="" />
        <input type="hidden" id="hdnReqType" runat="server" value="P" />
        <input type="hidden" id="hdnReqDocId" runat="server" value="" />
        <input type="hidden" id="hdnOutletCode" runat="server" value="" />
        <input type="hidden" id="hdnRequsetFrom" runat="server" value="" />
        <input type="hidden" id="hdnEdtDbSerialNo" runat="server" value="" />
        <input type="hidden" id="hdnPageState" runat="server" value="I" />

                <table style="position: relative; width: 99.7%;">
                    <tr>
                        <td style="width: 6%;">Doc #</td>
                        <td style="width: 10%; font-weight: bold;">
                            <div id="div_lblDocId" runat="server" class=""></div>
                        </td>
                        <td style="font-weight:normal;">Date</td>
                        <td>
                            <div id="div_lblsysdate" runat="server" class="">
                            </div>
                        </td>
                        <td style="font-weight:normal;">From Clinic</td>
                        <td>
                            <div id="div_lblClinic" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                        <td style="font-weight:normal;">Outlet</td>
                        <td>
                            <div id="div_lblOutlet" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                    </tr>
                    <tr style="height:20px;">
                        <td style="font-weight:normal;">Requestion Type</td>
                        <td>
                            <div id="div_lblReqType" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                        <td style="font-weight:normal;">To Clinic</td>
                        <td>
                            <div id="div_lblClinicTo" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                        <td style="font-weight:normal;">Requested By</td>
                        <td>
                            <div id="div_lblReqUser" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                        <td>
                            <div id="divStPh" runat="server" style="font-weight:normal;">
                                Store/ Pharmacy
                            </div>
                        </td>
                        <td>
                            <div id="div_lblStPh" runat="server" class="" style="text-transform: uppercase;">
                            </div>
                        </td>
                    </tr>
                </table>


        <div id="dvProductGroupTable" style="width: 100%; position: relative;">
            <table id="IssueTble" class="EMRTable_Block" style="position: relative; border-collapse: collapse; width: 100%;">
                <thead>
                    <tr class="EMRDataHead">
                        <td class="" style="text-align: Left;width: 3%">S.No
                        </td>
                        <td class="" style="text-align: Left;width: 7%">Group
                        </td>
                        <td class="" style="text-align: Left;width: 8%">Code
                        </td>
                        <td class="" style="text-align: Left;width: 7%">Cl.Code
                        </td>
                        <td class="" style="text-align: Left; width: 25%">Product Name
                        </td>
                        <td class="" style="text-align: center; width:5%">Units</td>
                        <td class="" style="text-align: left;width: 5%">Pack/Box</td>
                        <td class="" style="text-align: right; width: 5%">Qty
                        </td>                        
                        <td class="" style="text-align: right; width: 5%">Stock
                        </td>
                        <td class="" style="text-align: right;width: 10%">Dept Appr
                        </td>  
                        <td class="" style="text-align: left;width: 10%">Store Appr
                        </td>  
                        <td class="" style="text-align: left;width: 10%">Issue
                        </td> 
                    </tr>
                </thead>
                <tbody>
                    <asp:Repeater ID="RptrStoreRequestTable" runat="server">
                        <HeaderTemplate>
                        </HeaderTemplate>
                        <ItemTemplate>
                            <tr>
                                <td class='' style="text-align: Left;width: 3%;">
                                    <%# Container.ItemIndex + 1 %>
                                </td>
                                <td class='' style="text-align: Left;width: 7%;">
                                    <%# Container.DataItem("Mcc_Desc") %>
                                </td>
                                <td class='' style="text-align: Left;width:8%">
                                    <%# Container.DataItem("STPH") %>
                                </td>
                                <td class='' style="text-align: Left;width: 7%">
                                    <%# Container.DataItem("itc_alias") %>
                                </td>
                                <td class='' style="text-align: left;width: 25%">
                                    <%# Container.DataItem("item") %>
                                </td>
                                  <td class='' style="text-align: right;width: 5%;padding-right:5px;">
                                      <%# Container.DataItem("SRN_UOMQTY") %>
                                </td>
                                 <td class='' style="text-align: left;width: 5%">
                                          <%# IIf(Container.DataItem("SRC_UOMTYPE") = "N", "No.", IIf(Container.DataItem("SRC_UOMTYPE") = "S", "Pack", IIf(Container.DataItem("SRC_UOMTYPE") = "B", "Box", "No."))) %>
                                 </td>
                                <td class='' style="text-align: right; width: 5%">
                                    <%# Container.DataItem("reqqty") %>
                                </td>
                                <td class='' style="text-align: right; width: 5%;padding-right:5px;">
                                    <%# Container.DataItem("supqty") %>
                                </td>
                                <td class='' style="text-align: left;width: 10%">
                                    <%# Container.DataItem("deptapproval") %>
                                </td>
                                <td class='' style="text-align: left;width: 10%">
                                    <%# Container.DataItem("genapproval") %>
                                </td>
                                <td class='' style="text-align: left;width: 10%">
                                    <%# Container.DataItem("issuestatus") %>
                                </td>
                            </tr>
                        </ItemTemplate>
                        <FooterTemplate>
                            </tbody>
                        </table>
                        </FooterTemplate>
                    </asp:Repeater>
                </tbody>
        </div>


                <table id="tblPendingSearch" class="style1" style="text-align: left; height: 100%; display: none;">
                    <tr>
                        <td class="UserName" style="padding-right: 5%;">
                            <span id="Span1" runat="server" class="UserName" style="cursor: default; margin-left: 10px; padding-right: 25px;">From</span>
                        </td>
                        <td align="left">
                            <input type="text" class="serchdateclass" id="txtFromDate" runat="server" style="width: 150PX; position: relative;"
                                placeholder="From Date" title="From Date" />
                        </td>
                        <td align="right">
                            <span id="Span2" runat="server" class="UserName" style="cursor: default; margin-left: 10px; padding-right: 25px;">To</span>
                        </td>
                        <td align="left">
                            <input type="text" class="serchdateclass" id="txtToDate" runat="server" style="width: 150PX; position: relative;"
                                placeholder="To Date" title="To Date" />
                        </td>
                        <td align="right">
                            <span id="Span3" runat="server" class="UserName" style="cursor: default; margin-left: 10px; padding-right: 25px;">Doc #</span>
                        </td>
                        <td align="left">
                            <input type="text" class="serchdateclass" id="txtDocId" runat="server" style="width: 150PX; position: relative;"
                                placeholder="Doc #" title="Doc#" />
                        </td>
                        <td align="right">
                            <span id="Span4" runat="server" class="UserName" style="cursor: default; margin-left: 10px; padding-right: 25px;">Store</span>
                        </td>
                        <td align="left">
                            <select class="UserName" id="selStore" runat="server" style="width: 250px; position: relative;" name="D3"></select>
                        </td>
                        <td style="padding-right: 2%;">
                            <asp:ImageButton ID="ImgPendingSearch" runat="server" CssClass="NewButton" title="Search"
                                ImageUrl="../img/search.png" Style="top: 3px;" />
                        </td>
                    </tr>
                </table>
        <div style="display: none">
            <input type="button" id="btnPrint" runat="server" value="Print" class="NewButton" style="height: 30px; width: 100px; display: none;" />
            <input type="button" class="NewButton" id="viewList" runat="server" value="View Previous" style="height: 30px; width: 100px; display: none;"
                onclick="ChagePageView()" />
            <asp:Button ID="imgbtn_excel" runat="server" Visible="false" Text="XLS" class="NewButton"
                Style="height: 30px; width: 100px; " />
            <asp:Button ID="btnWord" runat="server" Visible="false" Text="Word" class="NewButton"
                Style="height: 30px; width: 100px;" />
            <asp:Button ID="btnCancel" runat="server" Text="Cancel" class="NewButton"
                Style="height: 30px; width: 100px;" />
            <input name="CloseButton" type="button" class="NewButton" id="CloseButton" value=" Close"
                style="height: 30px; width: 100px; display: none;" />
            <asp:Button ID="MsgButton" runat="server" Text="" class="NewButton" Style="height: 30px; width: 100px; display: none" />
            <asp:Button ID="hidden_button" runat="server" Text="" ClientIDMode="Static" Style="display: none" />
            <asp:Button ID="btnFill" runat="server" Text="" class="NewButton" Style="height: 30px; width: 100px; top: 0px; left: 0px; display: none" />
            <input type="hidden" id="hdnSerial" runat="server" value="" />
            <input type="hidden" id="hdntype" runat="server" value="" />
            <input type="hidden" id="hdn_value" runat="server" value="" />
        </div>

        <div id="divDisplayHead" style="display: none;">
            <div id="divDisplay" runat="server" style="display: none;">
            </div>
        </div>
    </form>
</body>
</html>
