Namespace BasePages
    ''' <summary>
    ''' Adds no members, so deriving pages behave exactly like System.Web.UI.Page.
    ''' </summary>
    Public Class AdminPage
        Inherits System.Web.UI.Page
    End Class
End Namespace
