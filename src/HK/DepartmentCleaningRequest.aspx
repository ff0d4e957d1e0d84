<%@ Page Language="VB" AutoEventWireup="false" CodeFile="DepartmentCleaningRequest.aspx.vb"
    Inherits="HK_DepartmentCleaningRequest" %>

<!DOCTYPE html >
<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>House Keeping :: Department Cleaning Request</title>
    <link rel="shortcut icon" href="../Img/favicon.ico" />
    <link href="../PAssessment/css/style.css" rel="stylesheet" type="text/css" />
    <link href="css/HkStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
    <link rel="stylesheet" href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" />
    <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
    <script src="../node_modules/jquery/dist/jquery.min.js" type="text/javascript"></script>
    <script src="../node_modules/jquery-ui-dist/jquery-ui.min.js" type="text/javascript"></script>
    <script src="js/DepartmentCleaningRequest.js" type="text/javascript"></script>
    <script type="text/ecmascript">

        var PageHeight = document.documentElement.clientHeight;
        document.getElementById('hidHeight').value = PageHeight;
    </script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server">
    </asp:ScriptManager>
    <asp:UpdateProgress ID="UpdateProgress1" runat="server">
        <ProgressTemplate>
            <div class="divLoadStatus" style="margin-top: -40px;">
                Processing.. Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>
            <div>
                <input type="hidden" id="hidHeight" name="hidHeight" runat="server" />
                <input type="hidden" id="hidTime" name="hidTime" runat="server" />
                
                <input type="hidden" id="hidLocationCode" name="hidLocationCode" runat="server" />
                
                <input type="hidden" id="hidSaveLocationCodeReq" name="hidSaveLocationCodeReq" runat="server" />
                <input type="hidden" id="hidSaveNursingStationCodeReq" name="hidSaveNursingStationCodeReq"
                    runat="server" />
                <input type="hidden" id="hidSaveBedCodeReq" name="hidSaveBedCodeReq" runat="server" />
                <input type="hidden" id="hidRemarks" name="hidRemarks" runat="server" />
                <input type="hidden" id="hidChkLocation" name="hidChkLocation" runat="server" />
                <input type="hidden" id="hidChkBed" name="hidChkBed" runat="server" />
                <input type="hidden" id="hidChkLowPriority" name="hidChkLowPriority" runat="server" />
                <input type="hidden" id="hidChkHighPriority" name="hidChkHighPriority" runat="server" />
                <input type="hidden" id="hidTxtReqDep" name="hidTxtReqDep" runat="server" />
                <input type="hidden" id="hidFullDate" name="hidFullDate" runat="server" />
                <input type="hidden" id="hidhocode" name="hidhocode" runat="server" />
                <input type="hidden" id="hiduscode" name="hiduscode" runat="server" />
                <input type="hidden" id="hidCtime" runat="server" />
                <input type="hidden" id="hidCdate" runat="server" />
                <input type="hidden" id="hidFlag" name="hidFlag" runat="server" />
                <div id="divSearch" style="width: 100%; float: left; border: 0px solid red;">
                    <table style="width: 100%; margin-left: 2px;" class="FromLabel">
                        <tr>
                            <td style="text-align: left; width: 8%;">
                                <input type="text" id="txtRequestedDate" name="txtRequestedDate" size="10" runat="server"
                                    style="height: 15px;
                                        width: 100px;" readonly="readonly" />
                            </td>
                            <td style="text-align: left; width: 10%;">
                                <input type="text" id="txtToDate" runat="server" size="10" style="height: 15px; width: 100px;"
                                    readonly="readonly" />
                                <input type="hidden" id="Hidden1" runat="server" autofocus="autofocus" />
                            </td>
                            <td style="text-align: left; width: 25%;">
                                <input type="text" id="txtLocationToClean" name="txtLocationToClean" runat="server"
                                    class="clrtxt" maxlength='10' style="width: 94%;" />
                            </td>
                            <td style="text-align: left; width: 8%;">
                                <input type="button" id="btnTemp" runat="server" tabindex="5" class="NewButton ctrlDisable"
                                    name="btnTemp" title="Search Request For Cleaning" style="width: 90px; margin-top: 2%;
                                        margin-left: 0px; height: 30px;" value="Search[Alt+R]" accesskey="R" />
                            </td>
                            <td style="text-align: left; width: 9%;">
                                <input id="btnCancel" class="NewButton ctrlDisable" runat="server" type="button" style="width: 90px; margin-top: 2%;
                                        margin-left: 0px; height: 30px;" name="btnCancel" value="Clear[Alt+C]" accesskey="C" />
                            </td>
                            <td style="text-align: left; padding-top: 0px; width: 15%;">
                            </td>
                            <td style="text-align: right; width: 34%;">
                            </td>
                        </tr>
                    </table>
                    <div id="divResult" style="margin: auto; width: 100%; float: left; margin-top: 5px;
                        margin-bottom: 5px; height: auto;">
                                        <input type="hidden" id="hidAutoFocus" name="hidAutoFocus" runat="server" autofocus="autofocus" />
                                        <input type="text" id="txtReqDate" name="txtReqDate" runat="server" readonly="readonly"
                                            size="10" style="width: 130px;" class="Mandatory" placeholder="dd/mm/yyyy" />
                        <table style="margin-left: 3%; width: 95%;">
                            <tr>
                                <td>
                                    <div id="PnCheckComplaint" random _action=nurse.resetTimeout();>
                                            <div id="divAddDepReq">
                                                <div id="ifrDepReqtopbtn" style="float: left; margin-left: 2%; width: 100%; height: 35px;">
                                                    <div id="divPatHeadNurNotePopup" style="float: left; margin-top: 2px; height: 33px;
                                                        margin-bottom: 1px; padding-top: 2px;">
                                        <div id="divpopup" style="display: none;">
                                                        <div id="divPatInfoNurnotfPopup" style="float: left; width: auto; height: auto; font-size: 7pt;
                                                            margin-left: 0px;">
                                                            <input type="checkbox" id="chkLocation" runat="server" tabindex="3" checked="checked"
                                                                value="Location" style="" /><label for="chkLocation">Location</label><input type="text"
                                                                    id="txtSaveLocationReq" runat="server" tabindex="4" maxlength="250" name="txtLocationToClean"
                                                                    size="10" class=" Mandatory" placeholder="LocationName" autocomplete="off" style="width: 230px; margin-top: 0px;" />
                                                    <input type="text" id="txtSaveNursingStationReq" runat="server" tabindex="4" maxlength="30"
                                                                name="txtLocationToClean" autocomplete="off" size="10" class="Mandatory" style="width: 230px;
                                                        margin-top: 0px;" placeholder="Nursing Station" />
                                                            <input type="checkbox" id="chkBed" runat="server" value="Bed" tabindex="3" style="" /><label
                                                                for="chkBed">Bed</label><input type="text" id="txtSaveBedReq" runat="server" maxlength="8"
                                                                    tabindex="5" style="width: 230px;
                                                        margin-top: 0px;" autocomplete="off" name="txtLocationToClean" size="10" class="Mandatory"
                                                                    placeholder="Bed No." />
                                                            <textarea id="txtRemarks" runat="server" rows="2" type="text" maxlength="100" tabindex="6"
                                                                name="txtRemarks" style="width: 306px; float: none;
                                            margin-top: 0px;" placeholder="Remarks" value=""></textarea>
                                                            <input type="checkbox" id="chkLowPriority" runat="server" tabindex="8" value="L"
                                                                style="border-color: green;" />
                                        <label for="chkLowPriority">
                                            Low Priority</label>
                                        <input type="checkbox" id="chkHighPriority" runat="server" tabindex="7" style="border-color: red;"
                                                                value="F" />
                                                        </div>
                                        </div>
                                                        <div id="footer" style="float: left; margin-top: 0px; height: auto; font-size: 7pt;
                                                            margin-bottom: 8px; width: 100%; margin-top: 9px; margin-left: 0%;">
                                                            <div id="divEMRAddDeptReq" style="float: left; margin-top: 0px; height: 10px; font-size: 7pt;
                                                                margin-bottom: 0%; width: 100%; margin-top: 1%;">
                                                                <div class="POuter_Box_Inventory" style="text-align: center;">
                                                                    <asp:GridView ID="GrdDepCleaning" runat="server" CssClass="CommonTable dataTable "
                                                                        BorderStyle="None" CellSpacing="0" CellPadding="0" Width="100%" AllowPaging="True"
                                                                        AutoGenerateColumns="False" PageSize="13" GridLines="None" Visible="true">
                                                                        <RowStyle Height="25px" Width="100%" />
                                                                        <AlternatingRowStyle Height="25px" Width="100%" />
                                                                        <HeaderStyle Height="30px" Width="100%" />
                                                                        <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next"
                                                                            PreviousPageText="Prev." LastPageText="Last" />
                                                                        <PagerStyle CssClass="pgr" />
                                                                        <Columns>
                                                                            <asp:TemplateField HeaderText="Sl#" ItemStyle-HorizontalAlign="Left" HeaderStyle-HorizontalAlign="Left"
                                                                                HeaderStyle-Width="4%" ItemStyle-Width="4%">
                                                                                <ItemTemplate>
                                    <%# Convert.ToString(Container.DataItemIndex + 1)%>
                                </ItemTemplate>
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Request Date" ItemStyle-HorizontalAlign="Left" HeaderStyle-HorizontalAlign="Left"
                                                                                HeaderStyle-Width="14%" ItemStyle-Width="14%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblReqDate" runat="server" Text='<%#Convert.ToDateTime(Eval("REQ_DATE")).ToString("dd/MM/yyyy hh:mm:ss tt")%>'>
                                                                                    </asp:Label>
                                </ItemTemplate>
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Location To Clean" ItemStyle-HorizontalAlign="Left"
                                                                                HeaderStyle-HorizontalAlign="Left" HeaderStyle-Width="14%" ItemStyle-Width="14%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblLocaToClean" runat="server" Text='<%#:Eval("LOCATIONTOCLEAN")%>'></asp:Label>
                                </ItemTemplate>
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Requested By" ItemStyle-HorizontalAlign="Left" HeaderStyle-HorizontalAlign="Left"
                                                                                HeaderStyle-Width="10%" ItemStyle-Width="10%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblReqBy" runat="server" Text='<%#Eval("USC_NAME")%>'></asp:Label>
                                </ItemTemplate>
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Remarks" ItemStyle-HorizontalAlign="Left" HeaderStyle-HorizontalAlign="Left"
                                                                                HeaderStyle-Width="20%" ItemStyle-Width="20%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblRemars" runat="server" Text='<%#Eval("REQ_REMARKS")%>'></asp:Label>
                                </ItemTemplate>
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Priority" HeaderStyle-Width="12%" ItemStyle-Width="12%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblPriority" runat="server" Text='<%#Eval("PRIORITY")%>'></asp:Label>
                                </ItemTemplate>
                                                                                <HeaderStyle HorizontalAlign="Left" />
                                                                                <ItemStyle HorizontalAlign="Left" CssClass="PInfoTd" />
                                                                            </asp:TemplateField>
                                                                            <asp:TemplateField HeaderText="Cleaning Status"
                                                                                HeaderStyle-HorizontalAlign="Left" HeaderStyle-Width="14%" ItemStyle-Width="14%">
                                                                                <ItemTemplate>
                                    <asp:Label ID="lblClStatu" runat="server" Text='<%#Eval("Status")%>'></asp:Label>
                                </ItemTemplate>
                                                                                <ItemStyle HorizontalAlign="Left" />
                                                                            </asp:TemplateField>
                                                                        </Columns>
                                                                    </asp:GridView>
                                                                </div>
                                                            </div>
                                                        </div>
                                                    </div>
                                                </div>
                                            </div>
                                    </div>
                                </td>
                            </tr>
                        </table>
                    </div>
                </div>
                <input type="button" id="btnAddReq" runat="server" style="height: 30px; width: 110px;"
                    value="Add Request" class="NewButton ctrlDisable" onclick="PopupRequest();" />
                <asp:Button ID="btnSearch" runat="server" Text="Search" Style="height: 30px; width: 110px; display: none;"
                    class="NewButton" name="btnSearch" title="Search Requests" />
                <asp:Button ID="btajaxsave" runat="server" Text="Save" name="btajaxsave" class="NewButton"
                    TabIndex="10" Style="display: none;" />
                <input type="button" id="btnCancelSave" runat="server" style="height: 30px; width: 110px;
                    display: none;" name="btnCancelSave" value="Cancel" class="NewButton" tabindex="11" text="Cancel" />
            </div>
        </ContentTemplate>
    </asp:UpdatePanel>
    </form>
</body>
</html>
