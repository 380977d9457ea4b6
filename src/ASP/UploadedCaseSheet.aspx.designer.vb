Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_uploadedcasesheet_aspx
        Inherits Global.NS_UploadedCaseSheet

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/NS/UploadedCaseSheet.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/NS/UploadedCaseSheet.aspx"
                dependencies(1) = "~/NS/UploadedCaseSheet.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager2() As ScriptManager
            Dim ctrl As New ScriptManager()
            Me.ScriptManager2 = ctrl
            ctrl.ID = "ScriptManager2"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                    Working...Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            Me.updateProgress1 = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "updateProgress1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidFolderName() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidFolderName = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFolderName"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivContent1() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.DivContent1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DivContent1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 90%;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    <iframe id=""divFileUpload"" style=""width: 100%; height: 100%; border: none;""></iframe>" & vbCrLf & "                                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlFileUpload1() As FileUpload
            Dim ctrl As New FileUpload()
            Me.FileUpload1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "FileUpload1"
            ctrl.Width = New Unit(70.0R, UnitType.Percentage)
            ctrl.CssClass = "Mandatory"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidfileName() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidfileName = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidfileName"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspfile() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.spfile = ctrl
            ctrl.ID = "spfile"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "color: Red")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDocumentDate() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtDocumentDate = ctrl
            ctrl.ID = "txtDocumentDate"
            ctrl.Name = "txtDocumentDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtFileDescription() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            Me.txtFileDescription = ctrl
            ctrl.ID = "txtFileDescription"
            ctrl.Name = "txtFileDescription"
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "1000")
            ctrl.Rows = 4
            ctrl.Cols = 40
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblAllowedTypes() As Label
            Dim ctrl As New Label()
            Me.lblAllowedTypes = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblAllowedTypes"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "color: brown;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblMaxFileSize() As Label
            Dim ctrl As New Label()
            Me.lblMaxFileSize = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMaxFileSize"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "color: brown;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMaxFileSize() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hdnMaxFileSize = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMaxFileSize"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtAdd() As Button
            Dim ctrl As New Button()
            Me.btAdd = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.UseSubmitBehavior = False
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "top: 3px; margin-left: 10px;" & vbCrLf & "                                                                        width: 100px;")
            ctrl.ID = "btAdd"
            ctrl.Text = " Save "
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtCancel() As Button
            Dim ctrl As New Button()
            Me.btCancel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.UseSubmitBehavior = False
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "top: 3px; margin-left: 10px;" & vbCrLf & "                                                                        width: 100px; left: 0px;")
            ctrl.ID = "btCancel"
            ctrl.Text = " Cancel "
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivAttach() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.divAttach = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divAttach"
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 731, True))
            parser.AddParsedSubObject(Me.__BuildControlFileUpload1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControlhidfileName())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    <br />" & vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControlspfile())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(731, 637, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDocumentDate())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1368, 927, True))
            parser.AddParsedSubObject(Me.__BuildControltxtFileDescription())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2295, 344, True))
            parser.AddParsedSubObject(Me.__BuildControllblAllowedTypes())
            parser.AddParsedSubObject(New LiteralControl("<br />" & vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControllblMaxFileSize())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td align=""center"">" & vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControlhdnMaxFileSize())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtAdd())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtCancel())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2639, 316, True))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivprint() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.divprint = ctrl
            ctrl.ID = "divprint"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;" & vbCrLf & "                                                        padding: 2px; color: black; width: 90px; display: inline;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2955, 283, True))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivnRows() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            Me.divnRows = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divnRows"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; right: 2%; margin-top: -63px;" & vbCrLf & "                                                    padding: 2px; color: black; position: absolute;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3238, 462, True))
            parser.AddParsedSubObject(Me.__BuildControldivprint())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControlhidFolderName())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControlDivContent1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControldivAttach())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControldivnRows())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.UpdatePanel2 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ctrl.ID = "UpdatePanel2"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""SummaryDiv"" style=""border: none; margin: 5px; width: 100%;"">" & vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlupdateProgress1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3700, 393, True))
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4093, 2525, True))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal container As ns_uploadedcasesheet_aspx)
            Me.InitializeCulture()
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.__BuildControlform1())
            container.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        Private Sub __Render__control1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(writer, 6618, 1716, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(writer, 8334, 2850, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("PT_NO")))
            writer.Write("' + ""&DoCode="" + '")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            writer.Write("' + '&physlno=' + $(""#hidphyslno"").val() + '&imgCode=' + sList + ""&nRows="" + nRows + ""&VisitNo="" + '")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
            Me.WriteUTF8ResourceString(writer, 11184, 3727, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("pt_no")))
            writer.Write("' + ""&Ipno="" + '")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Ipno")))
            writer.Write("' + ""&DoCode="" + '")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            writer.Write("' + ""&AdmitDate="" + '")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            writer.Write("');" & vbCrLf & "//                return false;" & vbCrLf & "                    window.parent.parent.frames.parent.$('#CallingPageDiv').dialog('close');" & vbCrLf & "            });" & vbCrLf & "            if ('")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("ExternalFile")))
            writer.Write("' == 'Y') {" & vbCrLf & "                $(""#divFileUpload"").attr(""src"", ""PatientFileUpdate.aspx?pt_no=")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("pt_no")))
            Me.WriteUTF8ResourceString(writer, 14911, 653, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("pt_no")))
            Me.WriteUTF8ResourceString(writer, 15564, 552, True)
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("permissionforhiding")))
            writer.Write("' == 'yes') {" & vbCrLf & "                    $('#divNewDoc').hide();" & vbCrLf & "                    $('#divFooterTools').hide();" & vbCrLf & "                    $('.dataTables_filter').hide();" & vbCrLf & "                }" & vbCrLf & "                if ('")
            writer.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Type")))
            Me.WriteUTF8ResourceString(writer, 16116, 1151, True)
            parameterContainer.Controls(0).RenderControl(writer)
            writer.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1692202590
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
