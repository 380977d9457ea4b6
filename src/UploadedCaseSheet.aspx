<%@ Page Language="VB" AutoEventWireup="false" CodeFile="UploadedCaseSheet.aspx.vb"
    Inherits="NS_UploadedCaseSheet" %>

<html>
<head>
    <script type="text/javascript" src="../Scripts/jquery-1.10.2.min.js"></script>
    <script language="javascript" type="text/javascript">
        var Page = '<%= HttpUtility.JavaScriptStringEncode(Request("Page")) %>';
        var sList = '';
     
    </script>
    <script type="text/javascript">//<![CDATA[



//]]></script>
    <script type="text/javascript">
        function getIEVersion()
        {
            var rv = -1; // Return value assumes failure.
            if (navigator.appName == 'Microsoft Internet Explorer')
            {
                var ua = navigator.userAgent;
                var re = new RegExp("MSIE ([0-9]{1,}[\.0-9]{0,})");
                if (re.exec(ua) != null)
                    rv = parseFloat(RegExp.$1);
            }
            return rv;
        }
        
        function ReloadUploadedCaseSheet()
        {
        nRows=$('#tblnRows tbody tr').length;
          $("#divFileUpload").attr("src", "UploadedCaseSheet.aspx?Page=" + Page + "&PT_NO=" + '<%=HttpUtility.JavaScriptStringEncode(Request("PT_NO"))%>' + "&DoCode=" + '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode"))%>' + '&physlno=' + $("#hidphyslno").val() + '&imgCode=' + sList + "&nRows=" + nRows + "&VisitNo=" + '<%=HttpUtility.JavaScriptStringEncode(Request("VisitNo"))%>');
        }
        $(document).ready(function () {

		 $('#divprint').click(function () {
        $("#divFileUpload").attr("src","PatientAllFilePrint.aspx?pt_no=" + '<%=HttpUtility.JavaScriptStringEncode(Request("pt_no"))%>' + "&Ipno=" + '<%=HttpUtility.JavaScriptStringEncode(Request("Ipno"))%>' + "&DoCode=" + '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode"))%>' + "&AdmitDate=" + '<%=HttpUtility.JavaScriptStringEncode(Request("AdmitDate"))%>');
                    window.parent.parent.frames.parent.$('#CallingPageDiv').dialog('close');
            });
            if ('<%=HttpUtility.JavaScriptStringEncode(Request("ExternalFile"))%>' == 'Y') {
                $("#divFileUpload").attr("src", "PatientFileUpdate.aspx?pt_no=<%=HttpUtility.JavaScriptStringEncode(Request("pt_no"))%>")

            }
            else {
                $("#divFileUpload").attr("src", "PatientAllFile.aspx?pt_no=" + '<%=HttpUtility.JavaScriptStringEncode(Request("pt_no"))%>');

            }

if ('<%=HttpUtility.JavaScriptStringEncode(Request("permissionforhiding")) %>' == 'yes') {
                    $('#divNewDoc').hide();
                    $('#divFooterTools').hide();
                    $('.dataTables_filter').hide();
                }
                if ('<%=HttpUtility.JavaScriptStringEncode(Request("Type"))%>' == 'A') {
                $("#btCancel").click(function () {
                    window.parent.parent.frames.parent.$('#CallingPageDiv').dialog('close');
                });
            }
        });
    </script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager2" runat="server" />
    <div id="SummaryDiv" style="border: none; margin: 5px; width: 100%;">
        <asp:UpdateProgress ID="updateProgress1" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus" style="top: 40px">
                    Working...Please Wait...</div>
            </ProgressTemplate>
        </asp:UpdateProgress>
    </div>
    <div id="divAllUploadedCaseSheet" style="margin-left: 5px; margin-right: 5px; margin-bottom: 0px;
        margin-top: 5px; border: 0px; padding: 0px; height: 100%;">
        <asp:UpdatePanel ID="UpdatePanel2" runat="server">
            <ContentTemplate>
                <input type="hidden" id="hidFolderName" runat="server" />
                <div id="DivContent1" runat="server" style="width: 100%; height: 90%;">
                    <iframe id="divFileUpload" style="width: 100%; height: 100%; border: none;"></iframe>
                </div>
                <div id="divAttach" runat="server" visible="false">
                    <table style="margin-left: auto; margin-right: auto;">
                        <tr align="center">
                            <td align="center" colspan="2">
                            </td>
                        </tr>
                        <tr>
                            <td align="center">
                                <asp:FileUpload ID="FileUpload1" runat="server" Width="70%"
                                    CssClass="Mandatory" />
                                <input type="hidden" id="hidfileName" runat="server" />
                                <br />
                                <span id="spfile" runat="server" style="color: Red"></span>
                            </td>
                            <td align="center">
                                <input type="text" name="txtDocumentDate" id="txtDocumentDate" runat="server" style="width: 90px;" />
                            </td>
                            <td align="center">
                                <textarea name="txtFileDescription" rows="4" cols="40" maxlength="1000" id="txtFileDescription"
                                    runat="server"></textarea>
                            </td>
                            <td align="center">
                                <asp:Label ID="lblAllowedTypes" runat="server" Style="color: brown;"></asp:Label><br />
                                <asp:Label ID="lblMaxFileSize" runat="server" Style="color: brown;"></asp:Label>
                            </td>
                            <td align="center">
                                <input type="hidden" id="hdnMaxFileSize" runat="server" />
                                <asp:Button ID="btAdd" runat="server" UseSubmitBehavior="false"
                                    Text=" Save " class="NewButton" Style="top: 3px; margin-left: 10px;
                                    width: 100px;" />
                                <asp:Button ID="btCancel" runat="server" UseSubmitBehavior="false"
                                    Text=" Cancel " class="NewButton" Style="top: 3px; margin-left: 10px;
                                    width: 100px; left: 0px;" />
                            </td>
                        </tr>
                    </table>
                </div>
                <div id="divnRows" runat="server" style="vertical-align: middle; right: 2%; margin-top: -63px;
                    padding: 2px; color: black; position: absolute;">
                    <div id="divContent" style="display: inline;">
                    </div>
                    <div id="divprint" runat="server" class="NewButton" style="vertical-align: middle;
                        padding: 2px; color: black; width: 90px; display: inline;">
                        <div id="content">
                            <div class="innercontent">
                                Print
                            </div>
                        </div>
                    </div>
                </div>
            </ContentTemplate>
        </asp:UpdatePanel>
        <input type="hidden" id="hidphyslno" />
    </div>
    </form>
</body>
</html>
