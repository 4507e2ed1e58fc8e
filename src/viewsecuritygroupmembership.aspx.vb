Imports System.Web.UI

Partial Class admin_passwordresetportal_users_viewsecuritygroupmembership
    Inherits BasePages.AdminPage

    ''' <summary>
    ''' Fills the controls only on the first request, so postbacks skip the directory lookups; the
    ''' domain, domain controller and group name all come from the query string.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            FQDN.Text = Request.QueryString("FQDN")
            DomainControllerFQDN.Text = Request.QueryString("DomainControllerFQDN")
            LoadSecurityGroupMembers(Request.QueryString("SecurityGroupName"))
        End If
    End Sub

    'Lists the cn of each member of the group, from the domain controller named in the query string
    Private Sub LoadSecurityGroupMembers(ByVal securityGroupName As String)
        Dim domainPath As String = "LDAP://" & DomainControllerFQDN.Text & "/"
        ' Turns the dotted domain name into a distinguished name, for example "a.b.c" becomes
        ' "DC=a,DC=b,DC=c".
        Using domain As New DirectoryEntry(domainPath & "DC=" & FQDN.Text.Replace(".", ",DC="))
            ' The group name is escaped so characters such as * or ( match literally instead of
            ' changing the filter.
            Using searcher As New DirectorySearcher(domain, "(&(objectClass=group)(cn=" & EscapeLdapFilterValue(securityGroupName) & "))")
                Dim securityGroup As SearchResult = searcher.FindOne()
                ' If no group matches, the list stays empty.
                If securityGroup IsNot Nothing Then
                    ' Each "member" value is a distinguished name, bound on the same domain
                    ' controller to read its cn.
                    For Each memberDN As String In securityGroup.GetDirectoryEntry().Properties("member")
                        Using member As New DirectoryEntry(domainPath & memberDN)
                            SecurityGroupMembers.Items.Add(member.Properties("cn").Value.ToString())
                        End Using
                    Next
                End If
            End Using
        End Using
    End Sub

    'RFC 4515: a value in an LDAP filter escapes \ * ( and )
    Private Shared Function EscapeLdapFilterValue(ByVal value As String) As String
        ' The backslash is replaced first so the backslashes added by the later escapes are not
        ' escaped again.
        Return value.Replace("\", "\5c").Replace("*", "\2a").Replace("(", "\28").Replace(")", "\29")
    End Function
End Class
