<%@ Page Title="" Language="VB" AutoEventWireup="false" Inherits="EMR_DentalOrdering" MasterPageFile="~/Master/Threecoloumn.master"
    EnableEventValidation="false" EnableViewState="true" CodeFile="DentalOrdering.aspx.vb" %>

<%@ Register TagPrefix="Menu" TagName="menuEMR" Src="~/common/MenuEMR.ascx" %>
<%@ Register TagPrefix="Patient" TagName="uscPatient" Src="~/common/patient.ascx" %>
<%@ Register Src="../Common/EpisodeDate.ascx" TagName="EpisodeDate" TagPrefix="ucl" %>
<%@ Register Assembly="Obout.ComboBox" Namespace="Obout.ComboBox" TagPrefix="obcl" %>
<%@ Register Assembly="Obout.Grid.NET" Namespace="Obout.Grid" TagPrefix="cc1" %>
<%@ Register Src="../Common/PractitionerCtrl.ascx" TagName="PractitionerCtrl" TagPrefix="ucl" %>
<%@ Register Assembly="DatamateFx40.Mediware.CAS.Core" Namespace="DatamateFx40.Mediware.CAS.Web"
    TagPrefix="ContextDrivenDropDownList" %>
<%@ Register Assembly="DatamateFx40.Mediware.CAS.Core" Namespace="DatamateFx40.Mediware.CAS.Web"
    TagPrefix="TextBoxAutoComplete" %>
<%@ Register Src="../Common/ToothOptionDirect.ascx" TagName="ToothOptionDirect" TagPrefix="ucl" %>
<script type="text/javascript">
    function pageLoad() {
        $get('__LATEST_UPDATE_PANEL_').value = 'ctl00_cph_Main_updPanel1';
    }
    function makeDropDown(code, value) {
        addOption(document.getElementById('cph_Main_drpPdCode'), value, code);
    }

    function setfocus() {
        window.setTimeout(function () { document.getElementById('cph_search_txtName').focus(); }, 0);
    }
</script>
<asp:Content ID="Content1" ContentPlaceHolderID="cph_Main" runat="Server">
    <style type="text/css">
        .reset
        {
            position: relative;
            padding: 0 0 0 0;
            float: left;
            font-size: 8pt;
            font-family: Futura,Arial;
        }
        
        .reset1
        {
            position: relative;
            padding: 0 0 0 0;
            float: left;
            font-size: 8pt;
            font-family: Futura,Arial;
        }
        .lpd-patient-det
        {
            position: relative;
            padding: 0 0 0 0;
            float: left;
            text-indent: 7pt;
            font-size: 8pt;
        }
        .rdo-create
        {
            font-family: Arial,helvetica,verdana,sans-serif;
            border-collapse: collapse;
            border: 0px;
        }
        
        .drpboxSize
        {
            width: 78px !important;
        }
        
        a .attach
        {
            width: 68px;
            height: 26px;
        }
        
        .dropDown
        {
            font-size: 12px;
        }
    </style>
    <asp:UpdatePanel runat="server" ID="updPanel1" UpdateMode="Conditional">
        <ContentTemplate>
                                <input type="hidden" id="hdnChanged" value="0" runat="server" onfocus="return document.activeElement;" />
                                <input type="hidden" id="hdnInSchemeCheck" runat="server"/>
                                <asp:Repeater runat="server" ID="rptDentOrder">
                                    <HeaderTemplate>
                                    </HeaderTemplate>
                                    <ItemTemplate>
                                            </td>
                                            <td>
                                                </div>
                                            </td>
                                            <td align="left">
                                                </textarea>
                                            </td>
                                            <td>
                                                
                                                
                                            </td>
                                            <td align="left" nowrap>
                                                
                                                <asp:ImageButton runat="server" ImageUrl='<%# IIf(Container.DataItem("Billed") = "Y", "../Img/Billed.png", "../Img/boxclose.png") %>'
                                                    CommandArgument='<%# Container.DataItem("PO_SLNO") + "," + Container.DataItem("PR_SLNO") + "," + Container.DataItem("ProcPdCode") + "," + CDate(Container.DataItem("DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "," + Container.DataItem("INC_SLNO") + "," + Container.DataItem("ToothSlno") %>'
                                                    CommandName='<%# IIf(Container.DataItem("Billed") = "Y", "Billed", "DeleteRow") %>'
                                                    ToolTip='<%# IIf(Container.DataItem("Billed") = "Y", "Billed", "Cancel") %>'
                                                    style='<%# IIf(Container.DataItem("Billed") = "Y", "border: none;", "border: none;cursor:pointer;") %>'
                                                    Visible='<%# IIf((Container.DataItem("ApprovalStatus") = "Y" Or Container.DataItem("ApprovalStatus") = "S" Or Container.DataItem("ApprovalStatus") = "R") And Container.DataItem("Billed") = "N", "false", "true") %>' />
                                                <input type="hidden" id="hidRptBilled" runat="server" value='<%# Container.DataItem("Billed") %>' />
                                            </td>
                                        </tr>
                                    </ItemTemplate>
                                    <FooterTemplate>
                                        </tbody> </table>
                                    </FooterTemplate>
                                </asp:Repeater>
                                <input type="hidden" id="hidDentCode" value="" runat="server" />
                                <input type="hidden" id="hidTooth" value="" runat="server" />
                                <input type="hidden" id="hidToothNo" value="" runat="server" />
                                <input type="hidden" id="hidToothSlNo" value="" runat="server" />
                                <input type="hidden" id="hidSurface" value="" runat="server" />
                                <input type="hidden" id="hidPdCode" value="" runat="server" />
                                <input type="button" id="btSave" runat="server" style="display: none;" />
                                <input type="button" id="btDeleteTempImg" runat="server" style="display: none;" />
                                <input type="hidden" id="hidCoords" value="" runat="server" />    
                                <input type="button" id="btDelSave" runat="server" style="display: none;" />                            
                            </ContentTemplate>
        <Triggers>
            <asp:AsyncPostBackTrigger ControlID="btDeleteTempImg" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btnDummySave" EventName="Click" />
            <asp:AsyncPostBackTrigger ControlID="btSave" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btFav" EventName="ServerClick" />            
            <asp:AsyncPostBackTrigger ControlID="chkSchemeOnly" EventName="CheckedChanged" />
            <asp:AsyncPostBackTrigger ControlID="btnOrder" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="grdItemSelection" EventName="RowCommand" />
            <asp:AsyncPostBackTrigger ControlID="btDelSave" EventName="ServerClick" />
        </Triggers>
    </asp:UpdatePanel>
</asp:Content>
