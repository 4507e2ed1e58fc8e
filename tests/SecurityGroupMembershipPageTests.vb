Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Through the running site and sample directory: their addresses are the settings SITE_URL and DIRECTORY, this machine by default.
Public Class SecurityGroupMembershipPageTests
    ''' <summary>
    ''' If falls back only when the variable is Nothing, so a set but empty variable yields an empty
    ''' address.
    ''' </summary>
    Friend Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    ''' <summary>
    ''' Host and port without a scheme, because it is sent as DomainControllerFQDN and must come
    ''' back unchanged in the page.
    ''' </summary>
    Friend Shared ReadOnly Directory As String = If(Environment.GetEnvironmentVariable("DIRECTORY"), "127.0.0.1:3890")

    ''' <summary>
    ''' Blocks on .Result instead of awaiting, and returns the body whatever the status, so error
    ''' responses can be inspected too.
    ''' </summary>
    Private Shared Function GetPage(securityGroupName As String) As (Status As HttpStatusCode, Body As String)
        Dim query = "MemberType=Security%20Group&FQDN=corp.example.com&DomainControllerFQDN=" & Directory &
            "&SecurityGroupName=" & Uri.EscapeDataString(securityGroupName)
        Using client As New HttpClient()
            Dim response = client.GetAsync(Site & "/admin/passwordresetportal/users/viewsecuritygroupmembership.aspx?" & query).Result
            Return (response.StatusCode, response.Content.ReadAsStringAsync().Result)
        End Using
    End Function

    ''' <summary>
    ''' Takes each option's text in page order; an option with extra attributes or nested markup
    ''' would not match.
    ''' </summary>
    Private Shared Function ListedMembers(body As String) As String()
        Return Regex.Matches(body, "<option value=""[^""]*"">([^<]*)</option>").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    <Fact>
    Public Sub ListsTheGroupsMembersSorted()
        Dim page = GetPage("Sales & Marketing")
        Assert.Equal(HttpStatusCode.OK, page.Status)
        ' The name appears as &amp;, so the page must HTML-encode it when writing it out.
        Assert.Contains("Below are all the users who are members of the <strong>'Security Group'</strong> called <strong>'Sales &amp; Marketing'</strong>.", page.Body)
        ' Compared in order, so this also checks that the members are listed alphabetically.
        Assert.Equal({"Adam Brown", "Maria Lopez", "Zoe Walker"}, ListedMembers(page.Body))
        Assert.Contains("value=""corp.example.com"" name=""FQDN""", page.Body)
        Assert.Contains("value=""" & Directory & """ name=""DomainControllerFQDN""", page.Body)
    End Sub

    <Fact>
    Public Sub RequestValidationRefusesMarkup()
        Dim page = GetPage("<b>x")
        Assert.Equal(HttpStatusCode.InternalServerError, page.Status)
        ' The tag must not be echoed back in the error page.
        Assert.DoesNotContain("<b>x", page.Body)
    End Sub

    <Fact>
    Public Sub FindsAGroupWithFilterCharactersInItsName()
        ' Parentheses in the name must not break the group lookup; the group has exactly one
        ' member.
        Assert.Equal({"Ben Carter"}, ListedMembers(GetPage("Sales (EU)").Body))
    End Sub

    <Theory>
    <InlineData("No Such Group")>
    <InlineData("Empty Group")>
    Public Sub AGroupNotFoundOrWithoutMembersGivesAnEmptyList(securityGroupName As String)
        ' A missing group and a memberless one both give a normal page with no options, not an
        ' error.
        Dim page = GetPage(securityGroupName)
        Assert.Equal(HttpStatusCode.OK, page.Status)
        Assert.Empty(ListedMembers(page.Body))
    End Sub
End Class
