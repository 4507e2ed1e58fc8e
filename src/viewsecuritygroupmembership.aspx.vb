Imports System.Web.UI

Partial Class admin_passwordresetportal_users_viewsecuritygroupmembership
    Inherits BasePages.AdminPage
End Class
