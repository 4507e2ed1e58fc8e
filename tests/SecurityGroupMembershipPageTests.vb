Imports System.Net
Imports System.Net.Http
Imports Xunit

' Through the running site: its address is the setting SITE_URL, this machine by default.
Public Class SecurityGroupMembershipPageTests
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")

    Private Shared Function GetPage(query As String) As (Status As HttpStatusCode, Body As String)
        Using client As New HttpClient()
            Dim response = client.GetAsync(Site & "/admin/passwordresetportal/users/viewsecuritygroupmembership.aspx?" & query).Result
            Return (response.StatusCode, response.Content.ReadAsStringAsync().Result)
        End Using
    End Function

    <Fact>
    Public Sub NamesTheGroupFromTheQueryString()
        Dim page = GetPage("MemberType=Security%20Group&SecurityGroupName=Sales%20%26%20Marketing")
        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Contains("Below are all the users who are members of the <strong>'Security Group'</strong> called <strong>'Sales &amp; Marketing'</strong>.", page.Body)
    End Sub

    <Fact>
    Public Sub RequestValidationRefusesMarkup()
        Dim page = GetPage("MemberType=Security%20Group&SecurityGroupName=%3Cb%3Ex")
        Assert.Equal(HttpStatusCode.InternalServerError, page.Status)
        Assert.DoesNotContain("<b>x", page.Body)
    End Sub
End Class
