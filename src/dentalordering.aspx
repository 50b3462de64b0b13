<%@ Page Language="vb" AutoEventWireup="false" Inherits="EMR_DentalOrdering" CodeFile="dentalordering.aspx.vb" %>

<%@ Register Assembly="DevExpress.Web.v17.2, Version=17.2.8.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web" TagPrefix="dx" %>
<%@ Register Assembly="DevExpress.Web.v17.2, Version=17.2.8.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"
    Namespace="DevExpress.Web" TagPrefix="dx" %>
<%@ Register Src="~/Common/UserControl/ClinicalHistory.ascx" TagPrefix="uc1" TagName="ClinicalHistory" %>
<%@ Register Src="~/Common/UserControl/vwPatientHealthInfo.ascx" TagName="PatientHealthInfo"
    TagPrefix="uc" %>
<%@ Register Src="~/Common/UserControl/vwPatientInfo.ascx" TagName="PatientInfo" TagPrefix="uc" %>
<%@ Register Src="~/Common/UserControl/vwPatientOthrInfo.ascx" TagName="PatientOthrInfo"
    TagPrefix="uc" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <link href="../../css/styles.css?version=2" rel="stylesheet" type="text/css" />
    <link href="../../css/dentalordering.css" rel="stylesheet" type="text/css" />
    <link href="css/Emr.css?v=5.9" rel="stylesheet" type="text/css" />
    <link href="../../Content/styles.css" rel="stylesheet" type="text/css" />
    <link href="../../App_Themes/Omega/css/calendar.css" rel="stylesheet" type="text/css" />

    <%--css for labeling drawing--%>
    <link href="library/owlcarousel/owl.carousel.css" rel="stylesheet" type="text/css" />
    <link href="https://cdnjs.cloudflare.com/ajax/libs/jqueryui/1.12.1/themes/base/jquery-ui.min.css"
        rel="stylesheet" type="text/css" />
    <link href="library/JCrop/css/jquery.Jcrop.min.css" rel="stylesheet" type="text/css" />
    <link href="css/DentalLabelImage.css?v=1.188" rel="stylesheet" type="text/css" />
    <script type="text/javascript" src="js/toothdetail.js?version=1"></script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server" EnablePageMethods="true" ScriptMode="Release"
        EnablePartialRendering="true">
    </asp:ScriptManager>
    <asp:UpdateProgress ID="updateProgress1" runat="server">
        <ProgressTemplate>
            <div style="position: fixed; z-index: 999; height: 100%; width: 100%; background: rgba( 255, 255, 255, 0.5 );
                margin: 0 auto; text-align: center;">
                <span style="height: 200%; vertical-align: middle; text-align: center; color: #6f6666;">
                    <br />
                    <img src="../../App_Themes/Omega/images/Loading.gif" style="vertical-align: middle;
                        text-align: center;" />
                </span>
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
        <script src="https://cdnjs.cloudflare.com/ajax/libs/jquery/2.1.4/jquery.min.js" type="text/javascript"></script>
        <script src="relatedjs/jquery.easing.1.3.js" type="text/javascript"></script>
        <script src="relatedjs/Common.js?v1.7" type="text/javascript"></script>
        <script src="relatedjs/Telerik.js" type="text/javascript"></script>

        <div id="nav-control5" class="icon-menu slideInRight" style="display: none;">
            <li class="intgd"><a id="talkdoctor" data-url="" data-id="" href="#" data-toggle="modal"
                data-target="">Talk to a Doctor</a> </li>
        </div>

        <div id="patientContent">
            <div class="tab" data-active="exam">
                <ul>
                    <div class="exam opened linked" data-content="tab_1_contents" data-toggle="tab"
                        data-target="exam" id="ExmEntry" runat="server" style="display: none">
                        Exam
                    </div>
                    <div class="exam linked" data-content="tab_2_contents" data-toggle="tab" data-target="exam"
                        id="Exam" runat="server">
                        Dental Exam
                    </div>
                    <div class="exam closed linked" data-content="tab_3_contents" data-toggle="tab"
                        data-target="exam" id="Order" runat="server">
                        Dental Order
                    </div>
                    <div class="exam closed linked" data-content="tab_4_contents" data-toggle="tab"
                        data-target="exam" id="Perio" runat="server">
                        Perio Chart
                    </div>
                     <div id="Diagnosis" class="exam closed linked" data-content="tab_5_contents" data-toggle="tab"
                        data-target="exam" runat="server">
                        Diagnosis
                    </div>
                </ul>
            </div>
            <div class="tab_contents_container">
                <div id="tab_1_contents" runat="server" class="tab_contents" data-menuid="ExmEntry" style="overflow-y: scroll;
                    overflow-x: hidden;">
                    <!-- ClinicalHistory SLIDER START-->
                    <div id="mainContent">
                        <div id="ClinicalHistoryTab" data-id="" data-date="" style="position: relative">
                            <uc:PatientInfo ID="vwPatientInfo" runat="server" />
                            <uc1:ClinicalHistory runat="server" ID="ClinicalHistory1" />
                        </div>
                    </div>

                </div>
                <div id="tab_2_contents" runat="server" class="tab_contents" data-menuid="Exam" style="overflow-y: scroll;
                    overflow-x: hidden;">
                    <div id="tab_2_contents_data">
                        <div class="loading-overlay" style="background: rgba( 255, 255, 255, 0.5 ); position: fixed;
                            width: 100%; z-index: 999; height: 100%; display: none;">
                            <div id="Div4" style="display: block; position: fixed; top: 48%; left: 48%;">
                                <img runat="server" id="LoaderImage" src="../../App_Themes/Omega/Images/Loader.gif" />
                            </div>
                        </div>
                        <div id="divFrameContent" class="divframescollingclass" style="padding-top: 65px;
                            position: absolute; height: 95%; width: 100%">
                            <iframe id="frmExam" class="divframescollingclass" data-refresh="No" data-url=""
                                title="ClinicalHistory" style="height: 100%; width: 100%; border: none; overflow-x: hidden"
                                data-src="frmDentalClinicalHistory.aspx"></iframe>
                        </div>
                        <iframe id="hidframe" style="display: none"></iframe>
                    </div>
                </div>
                <div id="tab_3_contents" runat="server" class="tab_contents" data-menuid="Order" style="overflow-y: scroll;
                    overflow-x: hidden;">
                    <div id="tab_3_contents_data">
                        <div id="side-menu-order">
                        </div>
                        <div id="selection-area">
                        </div>
                    </div>
                </div>
                <div id="tab_4_contents" runat="server" class="tab_contents" data-menuid="Perio" style="overflow-y: scroll;
                    overflow-x: hidden;">
                    <div id="tab_4_contents_data">
                    </div>
                </div>

                <div id="tab_5_contents" runat="server" class="tab_contents" data-menuid="Order" style="overflow-y: scroll; overflow-x: hidden;">
                    <asp:UpdatePanel ID="UpdatePanel6" runat="server" UpdateMode="Conditional">
                        <ContentTemplate>
                            <div id="divDiagRadType" runat="server">
                            </div>
                            <div id="DaigmainRight" style="margin-top: 2px; margin-left: 5px; width: 46%; float: right;
                                height: 32px; text-align: right; margin-right: 18px;">
                                <label id="Label1" runat="server">
                                    COD</label>
                                <asp:DropDownList onchange="" runat="server" ID="opnDiagDentType" class="TSComboStyle TSCheckLables"
                                    Style="height: 21px; display: none; width: 160px; vertical-align: top; margin-top: 5px;" />
                                <input type="hidden" id="hidopnDiagDentType" runat="server" onchange="btnDiagDentTypeClick()"
                                    class="TSComboStyle" style="height: 21px; display: none; width: 160px; vertical-align: top;
                                    margin-top: 5px;" />
                           
                                 <input type="button" value="Show Fav List" runat="server" id="btnDiagFav" style="display: none;"
                                    class="NewButton" onclick="CodebasedFavload()" />
                                <input type="Button" value="Marking" runat="server" id="btnDaigMark" style="display: none;"
                                    class="NewButton" onclick="OpenImageForm()" />
                            
                                <input type="hidden" id="hidDiagFav" runat="server" />
                            </div>
                            <div id="DaigmainContent">
                                <div id="DaigGridContainer">
                                      <asp:Repeater runat="server" ID="rptItemSelection" ViewStateMode="Disabled">
                                        <ItemTemplate>
                                        </ItemTemplate>
                                    </asp:Repeater>
                                </div>
                            </div>
                            <input type="hidden" id="hidDiagToothNo" runat="server" />
                               <input type="hidden" id="hidDiagSurface" runat="server" />
                              <input type="hidden" id="hidDiagCoords" runat="server" />
                               <input type="hidden" id="hidDiagPdCode" runat="server" />
                            <input type="hidden" id="hidDiagToothSlNo" runat="server" />
                            <input type="hidden" id="hidDiagCount" runat="server" />
                            <input type="button" id="Button4" runat="server" value="Show Fav List" class="NewButton"
                                style="display: none;" />
                        </ContentTemplate>
                    </asp:UpdatePanel>
                    <asp:Button runat="server" ID="btnDiagDentType" CssClass="NewButton" Style="margin-right: 40px;
                        display: none;" />
                    <div id="DiagnosisImage" style="width: 100%; height: 100%;">
                        <img class="ImgEditor" style="width: 100%; height: 100%; background-color: white;
                            z-index: 24;" runat="server" id="imgDiagnosis" data-url="" data-tool="DentPen" usemap="#DentalMap" />
                        <map name="DentalMap">
                        </map>
                        
                        <input type="hidden" id="txtDiagCoords" runat="server" value="" />
                         <input type="hidden" id="hidImgDiagnosis" runat="server" value="" />
                    </div>
                   
            <asp:UpdatePanel ID="UpdatePanel7" runat="server" UpdateMode="Conditional">
                <Triggers>
                    <asp:AsyncPostBackTrigger ControlID="btnLoadPreviousData" EventName="ServerClick" />
                </Triggers>
                <ContentTemplate>
                           <div id="divPreviousDentalDiagnosis" runat="server" class="TSDashBoard  LGBorder LGShadow"
                               visible="true" style="width: 100%; margin-bottom: 5%; margin-top:10%;">
                               <div>
                                   <div id="divDiagnosisSummary" runat="server" style="padding: 10px;" visible="false">
                                   </div>  
                               </div>
                               <input type="hidden" id="hdnPreviousDiagCounter" runat="server" />
                           </div>
                        </ContentTemplate>
            </asp:UpdatePanel>
                  
                </div>
            </div>
        </div>
        </div>
        <div id="divDentMenu">
        </div>
        
        
        <input type="hidden" id="hdnDecimalVal" runat="server" />
        <label id="capMaxcreditLimit" runat="server">
                    Maximum Credit Limit :</label>
                <asp:Label ID="lblMaxCreditLimit" runat="server" Style="font-weight: bold">0.00</asp:Label>
        <asp:Button runat="server" ID="btnDummySave" CssClass="NewButton" Text="Save [Alt+S]"
            Style="margin-right: 40px" UseSubmitBehavior="false"></asp:Button>
        <p id="CptAlertmsg" style="text-align: left;" runat="server">
                        </p>
    </form>
</body>
</html>
