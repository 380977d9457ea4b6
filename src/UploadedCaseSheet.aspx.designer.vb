'The controls of the page, as the compiled page (ASP/UploadedCaseSheet.aspx.designer.vb) builds them.

Partial Public Class NS_UploadedCaseSheet

    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected WithEvents ScriptManager2 As Global.System.Web.UI.ScriptManager

    Protected WithEvents updateProgress1 As Global.System.Web.UI.UpdateProgress

    Protected WithEvents UpdatePanel2 As Global.System.Web.UI.UpdatePanel

    Protected WithEvents hidFolderName As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents DivContent1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents divAttach As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents FileUpload1 As Global.System.Web.UI.WebControls.FileUpload

    Protected WithEvents hidfileName As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents spfile As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents txtDocumentDate As Global.System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents txtFileDescription As Global.System.Web.UI.HtmlControls.HtmlTextArea

    Protected WithEvents lblAllowedTypes As Global.System.Web.UI.WebControls.Label

    Protected WithEvents lblMaxFileSize As Global.System.Web.UI.WebControls.Label

    Protected WithEvents hdnMaxFileSize As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    Protected WithEvents btAdd As Global.System.Web.UI.WebControls.Button

    Protected WithEvents btCancel As Global.System.Web.UI.WebControls.Button

    Protected WithEvents divnRows As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents divprint As Global.System.Web.UI.HtmlControls.HtmlGenericControl
End Class
