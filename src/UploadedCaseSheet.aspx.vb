Imports System.Data.OracleClient
Imports System.Web.UI.WebControls

Partial Class NS_UploadedCaseSheet
    Inherits System.Web.UI.Page

End Class
