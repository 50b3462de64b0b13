<%@ Page Language="VB" AutoEventWireup="false" CodeFile="DentalOrdering.aspx.vb" Inherits="EMR_DentalOrdering" %>

<html>
<head runat="server">
    <title></title>
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet">
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />
    <script type="text/javascript" src="../FusionCharts/FusionCharts.js"></script>
    <script type="text/javascript" src="../Scripts/EMR/EMRScripts.js"></script>
    <script type="text/ecmascript">
        var DoNotValidate = "";

        function AddTextToDiagnosis(tval) {
            var tarea = document.getElementById('diagnosis2')
            tarea.value = tval;
        }


        function ChangeCaption(jqueryDialogName, CaptionName) {
           
            return false;
        }
        function ChangeOpnIpType() {
            var Scheme = document.getElementById("hidScheme").value;
            var OpnIpType = document.getElementById("hidopnDentType").value
            $("#divRadType").html($("#radType").html());


            if (OpnIpType == "P2") {
                $("#optWalkin").html($("#optPanel").html());
            }
            else {
                OPOrIP = "OP"
                $("#optWalkin").html($("#optOP").html());
            }

            if (window.parent.uptabs != null) {
                if (window.parent.uptabs.tabs('option', 'active') == 4) {
                    var url = document.URL;
                    var visit = url.substring(url.indexOf(':') + 1, url.indexOf(':') + 9);
                    url = url.replace(visit, "")
                    if ((OpnIpType == "P" || OpnIpType == "E") && Scheme != "N") {
                  //      window.open("../EMR/PatientRecords.aspx?VisitNo=" + document.getElementById("hidEmrVNo").value)
                    }
                    else if ((OpnIpType == "" || OpnIpType == "P2") && Scheme != "N") {
                        window.open("../IPOPProfile.aspx?VisitNo=" + document.getElementById("hidEmrVNo").value)

                    }
                }
            }

        }
        function AccessRight() {
            if (window.parent.document.getElementById("hidAccessRight").value == "N") {
                $("#tblMain input").attr('disabled', true);
                $("#tblMain img").attr('disabled', true);
                $(".btn-DiagDel").hide();
                $(".btnDiv").hide();
                $("#divPeriodHist").hide();
                $("#divQueue").hide();
                /*$("#btnSave").hide();*/
                $(".btnCancel").hide();
                /* $("#btnHold").hide();*/
            }
            else {
                $("#tblMain input").attr('disabled', false);
                $("#tblMain img").attr('disabled', false);
                $(".btn-DiagDel").show();
                $(".btnDiv").show();
                $("#divPeriodHist").show();
                $("#divQueue").show();
                /*$("#btnSave").show();*/
                $(".btnCancel").show();
                /* $("#btnHold").show();*/
            }
            //  $(window.document).readyState="complete"
            //   $("#InvPriority").attr('disabled', false);
        }
        function ShowFavList() {
            //  $.prettyPhoto.open("Iframe/EMR/EMRFavList.aspx?VisitNo=" + document.getElementById("hidEmrVNo").value, "Favourite List", "", { animation_speed: "fast", theme: 'facebook', opacity: 0.80, social_tools: false, deeplinking: false, default_width: 750, useIframe: true, allowresize: true, changepicturecallback: function () { Resize() }, beforeClose: function () { GetSelectedFav() } })

        }
        function btFavClick() {
            var FavList = document.getElementById("hidFav").value;
            var DoctorCode = window.parent.document.getElementById("hidDoCode").value;
            RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-GetFavourite&VisitNo=" + document.getElementById("hidEmrVNo").value + "&FavList=" + FavList + "&DoCode=" + DoctorCode;
            GetAsyncAjaxResponse('POST', RequestUrl, null, function () {
                if (xmlHttp.readyState == 4 && xmlHttp.status == 200) {
                
                FillPrescriptionGrid();
                }
            }
         
  )
           
        }

  
        function GetSelectedFav() {
            RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-GetSelectedFav&VisitNo=" + document.getElementById("hidEmrVNo").value ;

            GetAsyncAjaxResponse('POST', RequestUrl, null, ProcessChkFavResponse);
            document.getElementById("hidMouseOverSave").value = "Y"
        }

        function OpenENT(Form) {
            if (document.getElementById("tblrecallPatient") != null) {
                if ($("#tblrecallPatient").find("#chkRecall")[0].checked == true) {
                    if ($("#tblrecallPatient").find("#lblrecallpatdate")[0].value == "") {
                        alert("Please select the recall date");
                        return;
                    }
                }

            }


            if (document.getElementById("hidShift").value == "") {
                if (parent.NavFunc != undefined)
                    parent.NavFunc("EMR/EMRShift.aspx?mod=EMR");


                var res = XmlHttpPostRequest('../AjaxRequest.aspx', 'ReqType=EMR-GetCurrentShiftDateTime')
                var inParam = res.split(':-:')
                if (inParam[0] != "1") {
                    document.getElementById("hidShift").value = inParam[0];
                    $("#lblShift").text(document.getElementById("hidShift").value);
                    CallNextPage(Form);
                }
            }
            else
                CallNextPage(Form);
        }
        function CallNextPage(Form) {
            if (document.getElementById("chkDirectAdmission").checked == false)
                document.getElementById("chkPtAdmission").checked = false

            Dvstatus = open;
            if (document.getElementById("Order").className == "active") {
                if (parent.NavFunc != undefined)
                    parent.NavFunc(Form + ".aspx?pt_no=" + '<%= HttpUtility.JavaScriptStringEncode(Request("pt_no")) %>' + "&DoCode=" + '<%= HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>' + "&VisitNo=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitNo")) %>' + "&VisitDate=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitDate")) %>' + "");
            });


            $("body").on("click", '.Favourites', '', function () {
                RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-InvFav&DoCode=" + '<%= HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>'+ "&PtNo=" + '<%= HttpUtility.JavaScriptStringEncode(Request("Pt_No")) %>' + "&VisitNo=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitNo")) %>' + "&DoCode=" + '<%= HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>' + "&OPIP=OP&Filter=" + escape(sCurWord) + "&Mode=ICDDESC&Favourite=" + Fav ;
                }
               
                else {
                    RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-GetDiagnosisList&PtNo=" + '<%= HttpUtility.JavaScriptStringEncode(Request("Pt_No")) %>' + "&VisitNo=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitNo")) %>' + "&DoCode=" + '<%= HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>'+ "&VisitDate=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitDate")) %>' + "&DoCode=" + DoCode + "&Filter=" + escape(sCurWord) + "&Mode=ICDDESC";
                }

                GetAsyncResponse(RequestUrl, CreateSuggestions)

            }
            function RenderFavlist(Itemname) {
                $("#divSuggestions").show()
                document.getElementById("divSuggestions").innerHTML = "	<span onclick='BindByFavourite(\"" + Itemname + "\");' class='select-element-unselectd' style='cursor: pointer;color: #444;" +
                                               						 " WIDTH: 100%; display: inline-block; margin: 4px 0px 3px 4px;'>Favourites</span>"
            }
            function BindByFavourite(ItemName) {

                document.getElementById("SuggestionBox").value = ""
                $("#chkFav")[0].checked = true
                RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-InvFav&DoCode=" + ''+ "&PtNo=" + ''+ "&VisitNo=" + ''+ "&DoCode=" + ''+ "&OPIP=OP&Filter=" + escape(ItemName) + "&Mode=ICDDESC&Favourite=" + "Y";
                    GetAsyncResponse(RequestUrl, CreateSuggestions)
            }
            //        function GetselectedFav(){
            //        //$("#SuggestionBox")[0].class
            //        }
            keystr.onkeydown = function () {
                Fav = "N"
                if (event.keyCode == 34) {
                    if (document.getElementById("btFav").disabled != undefined && document.getElementById("btFav").disabled == false){

                        try {

                            if (document.getElementById("bt_export").disabled == true) {
                                bt_export = document.getElementById("bt_new")
                            } else {
                                bt_export = document.getElementById("bt_export")
                            }
                            Fav = "Y"
                            RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-GetDiagnosisList&PtNo=" + ''+ "&VisitNo=" + ''+ "&DoCode=" + ''+ "&VisitDate=" + '<%= HttpUtility.JavaScriptStringEncode(Request("VisitDate")) %>' + "&DoCode=" + DoCode + "&OPIP=OP&Filter=&Mode=ICDDESC&Favourite=" + Fav;
                            GetAsyncResponse(RequestUrl, CreateSuggestions)
                        } catch (e) {
                            RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-GetDiagnosisList&PtNo=" + ''+ "&VisitNo=" + ''+ "&DoCode=" + ''+ "&VisitDate=" + '' + "&DoCode=" + DoCode + "&OPIP=OP&Filter=" + escape(sCurWord) + "&Mode=ICDDESC&Favourite=" + Fav
                            GetAsyncResponse(RequestUrl, CreateSuggestions)
                        }
                    }
                }
            }
            function GetPatSummy() {


            }
            function SetHeaderTitle() {

                $("#head-title").html($("#hidPatheadertitle").val())
            }

         function KeyDownWithTextClear(e) { // for Diagnosis Textclear
             var parKeycode = e.keyCode;      //08 -Backspace ,46-Delete ,32-Space
            

             if ((parKeycode == 8) || (parKeycode == 46) || (parKeycode == 32)) {
            $("#______IcdRes").text("");
            RequestUrl = "../AjaxRequest.aspx?ReqType=EMR-IcdKeyDown&IcdCode=" + $("#IcdCode").text() +"&end=" + "&frm=nav"+ "";

            GetAsyncAjaxResponse('POST', RequestUrl, null, function () {
                if (xmlHttp.readyState == 4 && xmlHttp.status == 200) {
                var Res = xmlHttp.responseText;
                var Getcierogrid = document.getElementById("divICIDRes");
                var GetcierogridData = Getcierogrid.getElementsByTagName("tr");

                if (GetcierogridData.length == 1) {
                
                    GetcierogridData[0].style.cssText = "color:black;font-weight:bold;background-color:red;";

                }
                // $("#divICIDRes").html(Res)

                GetcierogridData = Getcierogrid.getElementsByTagName("tr");
               

                if (Res.indexOf("__icdDesc") != -1) {
                    BindIcdTable();
                    newRIcd()
                 
                }
                }


            })
            $("#IcdCode").text("");
            document.getElementById("dd").value = "";

             };
             };
        function KeyDownToResetRes() { // for Diagnosis Textclear using after delete
            document.getElementById("dd").value = "";
            $("#______IcdRes").text("")

        }
    

        function EnableIcdAppend() {
            $("<option value='R'>R</option><option value='C'>C</option>").appendTo("#IcdType")
            IcdType_Onchange()
        }
        function ClearIcdSelection() {
            //lblopnDentType"

            $("#lblopnDentType").text("Patient Type");;

        }
         function gridMouseOver() {

             $("#___InvGridRes").mouseenter(function () {

                 window.parent.document.getElementById('hidopnDentType1').value = '';

             })

         }
    </script>
    <style type="text/css">
        .FloatRight
        {
            float: right;
        }
        .TRClick
        {
            cursor: pointer;
        }
    </style>
</head>
<body>

    <script src="../Scripts/JsGrid_new.min.js" type="text/javascript"></script>

    <script src="../Scripts/jquery.datetimepicker.js" type="text/javascript"></script>

    <script src="../jqueryui/js/jquery.ui.datepicker.js"></script>

    <script type="text/javascript" language="javascript">


        function ShowDiagnosisHistory() {
    
        }
        function Noimage(Image) {
            Image.src = "../Images/default-doctor2.jpg";
        }
        function updateRowIndexes() {

            $("#divRecords tr").each(function (rowNum) {
                if ($(this).find("#iSno").length != 0) {
                    $(this).find("#iSno").val(rowNum + 1)

                }

            })

             
            $("#tblGrid").find("#ICDtbody TR").each(function () {
                $(this).find("#tdIcdSno").text($(this)[0].rowIndex)
            })

        }


        function AccessRight() {
            if (window.parent.document.getElementById("hidAccessRight").value == "N") {
                $("#tblMain input").attr('disabled', true);
                $("#tblMain img").attr('disabled', true);
                $(".btn-DiagDel").hide();
                $(".btnDiv").hide();
                $("#divPeriodHist").hide();
                $("#divQueue").hide();
                //  $("#btnSave").hide();

                $(".btnCancel").hide();
                $("#btnHold").hide();
            }
            else {



                $("#tblMain input").attr('disabled', false);
                $("#tblMain img").attr('disabled', false);
                $(".btn-DiagDel").show();
                $(".btnDiv").show();
                $("#divPeriodHist").show();
                $("#divQueue").show();
                //   $("#btnSave").show();

                $(".btnCancel").show();
                $("#btnHold").show();

            }
        }
    </script>

    <script language="javascript" type="text/javascript">
        function EndCalltimer() {
            document.getElementById("__timer").runat = ""
        }

        function SetDefault() {
            window.parent.document.getElementById("hidLoaded").value = "Y"


        }


        function _Force(_Inv) {
            if (document.getElementById("btCodeSave").disabled == false)
                SaveICDCode();
            window.location = "DentalOrdering.aspx?ForceRef=Y&Inv=" + _Inv;
           
        }

    </script>

    <style type="text/css">
        .FS11
        {
            font-size: x-small;
            font-weight: 100;
        }
        
    </style>
    <input type="hidden" id="ptno" runat="server" />
    <input type="hidden" id="hidReLoad" runat="server" value="" />
    <form method="post" runat="server" id="myform" name="myform" class="FRM">
    <asp:ScriptManager runat="server" ID="ScriptManager1">
    </asp:ScriptManager>
    <asp:UpdateProgress runat="server" ID="updateProgress1">
        <ProgressTemplate>
            <div class="divLoadStatus" style="top: 40px">
                Working...Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <ul id="" class="tabs">
        <li class="active" style="width: 15%; text-align: center;" id="ExmEntry" runat="server">
            <a rel="#tab_3_contents" id="tab3" class="tab" style="cursor: pointer;">Examination</a></li>
        <li style="width: 15%; text-align: center;" runat="server" id="Exam">
            <a rel="#tab_2_contents" id="tab2" class="tab" style="cursor: pointer;">Treatment Plan</a></li>
        <li style="width: 15%; text-align: center;" runat="server" id="Order"><a rel="#tab_1_contents" id="tab1" class="tab"
            style="cursor: pointer;">Order</a></li>
        <li style="display: none;" runat="server" id="Perio"><a rel="#tab_4_contents" id="tab4"
            class="tab" style="cursor: pointer;">Perio Chart</a></li>
        <li style="width: 15%;text-align: center;" runat="server" id="Diagnosis"><a rel="#tab_5_contents" id="tab5"
            class="tab" style="cursor: pointer;">Diagnosis</a></li>
    </ul>
    <div id="divErr" runat="server" style="z-index: 10000; right: 0px; float: right;
        top: 115px">
    </div>
    <div id="divRadType" runat="server" style="margin-top: 0px; margin-left: 5px; width: 46%;
                                float: left; height: 1px;">
                            </div>
    <div id="divComment" runat="server" style="z-index: 10000; top: 90px; width: 756px;
        display: none">
        <div style="background-color: White; border: 1px solid #9c9c9c; height: 56px; text-align: left;
            left: -15%; width: 100%; padding: 0px 0px 4px 0px; float: left" id="tblMain">
            <div style="width: 100%; float: left">
                <div class="hLine">
                </div>
            </div>
            <div style="margin-left: 0px; width: 12%; float: left; top: 0px;">
                <div style="width: 100%; float: left;">
                    <label for="NormalPref">
                        Normal</label>
                    <input type="text" id="txtpreferencesNormal" runat="server" class="Removed_Default_Csu"
                        style="width: 98%; height: 20px;">
                </div>
                <div style="width: 100%; float: left;">
                    <label for="PerioPref">
                        Perio</label>
                    <input type="text" id="txtpreferencesPerio" runat="server" class="Removed_Default_Csu"
                        style="width: 98%; height: 20px;">
                </div>
                <div style="width: 100%; float: left;">
                    <label for="ProsPref">
                        Prosthesis</label>
                    <input type="text" id="txtpreferencesPros" runat="server" class="Removed_Default_Csu"
                        style="width: 98%; height: 20px;">
                </div>
                <div style="width: 100%; float: left;">
                    <label for="ExoPref">
                        Endodontics</label>
                    <input type="text" id="txtpreferencesExo" runat="server" class="Removed_Default_Csu"
                        style="width: 98%; height: 20px;">
                </div>
            </div>
            <div style="width: 12%; display: none; margin-left: 130px;" runat="server" id="divVIE"
                visible="false">
                <div class="LeftLabel">
                    <label for="Complaints">
                        Complaints</label></div>
                <textarea id="Complaints" runat="server" style="width: 300px; height: 44px; float: left;
                    resize: none" wrap="on" name="Complaints"></textarea>
            </div>
        </div>
    </div>
    <div style="position: absolute; left: 98%">
        <img src="../Images/info.png" style="cursor: pointer" width="15px" height="15px">
    </div>
    <div class="hLine" id="divMain">
    </div>
    <div id="tab_2_contents" runat="server" class="FL" style="height: 100%; width: 100%;">
    </div>
    <div id="tab_3_contents" runat="server" class="FL" style="height: 100%; width: 100%;">
    </div>
    <div id="tab_1_contents" runat="server" class="FL" style="height: 84%; width: 100%;">
    </div>
    <div id="tab_4_contents" runat="server" class="FL" style="height: 100%; width: 100%;">
    </div>
    <div id="tab_5_contents" runat="server" class="FL" style="height: 100%; width: 100%;">
    </div>
    <div id="Repaste" style="display: none">
    </div>
    <input type="hidden" runat="server" id="hidDoctorList" />
    <div id="ResultData" style="display: none">
    </div>
    <asp:HiddenField runat="server" ID="hidTreatedby" EnableViewState="false" />
    <asp:HiddenField ID="hidImageCount" runat="server" />
    <asp:HiddenField ID="hidNewVisit" runat="server" />
    <asp:HiddenField ID="hidImages" runat="server" value="sample" />
    <asp:HiddenField runat="server" ID="hidScheme" EnableViewState="false" />
    <asp:HiddenField runat="server" ID="hidSchemeStatus" EnableViewState="false" />
    <label id="lblopnDentType" runat="server" for="opnDentType">
                                    Patient Type</label>
    <asp:DropDownList ID="opnDentType" runat="server" ClientIDMode="Static" Style="width: 100px;
                                    height: 29px;" AutoPostBack="true">
    </asp:DropDownList>
    <asp:CheckBox ID="chkSchemeOnly" runat="server" AutoPostBack="true" Style="display: none" />
    <input type="button" id="btFav" runat="server" value="Show Fav List" class="NewButton" style="margin-left: 20px;" />
    <input type="hidden" id="hidFav" runat="server" value="N" />
    <input type="hidden" id="hidActiveMenu" runat="server" value="ExmEntry" />
    <input type="hidden" id="hidopnDentType" runat="server" />
    <input type="button" id="btnMark" runat="server" value="Draw" class="NewButton" style="margin-left: 20px;" />
    <input type="button" id="btnChkCreditLimit" runat="server" value="" class="NewButton" style="margin-left: 20px;
                                    display: none;" />
    <input type="hidden" id="hidGISlno" runat="server" value="" />
    <asp:GridView ID="grdScheme" runat="server">
        <HeaderStyle CssClass="TableHead" />
        <RowStyle CssClass="TableData FS11" />
        <PagerStyle CssClass="pgr" />
        <PagerSettings Position="TopAndBottom" />
        <Columns>
            <asp:TemplateField>
                <ItemTemplate>
                                                    <img src='<%# IIf(Container.DataItem("Scheme") = "I" And Container.DataItem("SchemeStatus") = "Y", "../Img/Umbrella.png", IIf(Container.DataItem("Scheme") = "Y", "../Img/Scheme.png", "../Img/NoImage16.png")) %>'
                                                        title="<%# IIf(Container.DataItem("Scheme") = "I" And Container.DataItem("SchemeStatus") = "Y", "Under Insurance", IIf(Container.DataItem("Scheme") = "Y", "Under Scheme", "")) %>"
                                                        style="float: left" />
                                                    <input type="hidden" id="txtScheme" runat="server" value='<%# Container.DataItem("Scheme") %>' />
                                                    <input type="hidden" id="hidSchemeStatus" runat="server" value='<%# Container.DataItem("SchemeStatus") %>' />
                </ItemTemplate>
            </asp:TemplateField>
        </Columns>
    </asp:GridView>
    </form>
   
</body>
</html>
