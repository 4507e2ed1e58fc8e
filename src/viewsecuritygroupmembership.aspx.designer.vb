Partial Public Class admin_passwordresetportal_users_viewsecuritygroupmembership
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents litHead As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents RadCodeBlock2 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm
    Protected WithEvents RadScriptManager1 As Global.Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Global.Telerik.Web.UI.RadAjaxManager
    Protected WithEvents MainPanel As Global.Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents Image2 As Global.System.Web.UI.WebControls.Image
    Protected WithEvents RadCodeBlock1 As Global.Telerik.Web.UI.RadCodeBlock
    Protected WithEvents SecurityGroupMembers As Global.Telerik.Web.UI.RadListBox
    Protected WithEvents CloseButton As Global.Telerik.Web.UI.RadButton
    Protected WithEvents FQDN As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents DomainControllerFQDN As Global.System.Web.UI.WebControls.TextBox
End Class
