<%@ Page Language="vb" AutoEventWireup="false" ViewStateEncryptionMode="Always"
    CodeFile="viewsecuritygroupmembership.aspx.vb" Inherits="admin_passwordresetportal_users_viewsecuritygroupmembership" %><%@ Register Assembly="Telerik.Web.UI" Namespace="Telerik.Web.UI" TagPrefix="telerik" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link rel="stylesheet" type="text/css" href="~/App_Themes/stylesheet-8000.css" />
<script type="text/javascript" src="/App_JScript/jquery-1.12.4.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8537.min.js"></script>
    <title></title>
    <asp:Literal ID="litHead" runat="server" />
<style type="text/css">
    html,body,form 
    { 
    /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. 
        To ensure the image scrolls we need 'position: absolute' on the wrapping table */
    overflow: auto; 
    padding: 0;
    margin: 0;
    height: 100%; 
} 
</style>
    <telerik:RadCodeBlock ID="RadCodeBlock2" runat="server">
<script type="text/javascript">

    $(document).ready(function () {
        ResizeWindow();
    });

    //Automatically resize the window based on the different browser types
    function ResizeWindow() {
        //Get the Rad Window
        var oWindow = GetRadWindow();

        var x = 0;
        var y = 0;
        var innerPageHeight = document.getElementById('innerPageContainer').offsetHeight
        var innerPageWidth = document.getElementById('innerPageContainer').offsetWidth
        var BrowserHeight = $(window.top).height();

        if (self.innerHeight) {
            x = self.innerWidth;
            y = self.innerHeight;
        }
        else if (document.documentElement && document.documentElement.clientHeight) {
            x = document.documentElement.clientWidth;
            y = document.documentElement.clientHeight;
        }
        else if (document.body) {
            x = document.body.clientWidth;
            y = document.body.clientHeight;
        }

        if (y > BrowserHeight)
            y = BrowserHeight - 20;
        else
            y += 35;

        oWindow.setSize(x, y);
        oWindow.center();
    }

    //This code is used to provide a reference to the radwindow "wrapper"
    function GetRadWindow() {
        var oWindow = null;
        if (window.radWindow) oWindow = window.radWindow;
        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;
        return oWindow;
    }

    function Close_Window() {
        var oWindow = GetRadWindow();
        oWindow.close("Confirmed");
    }
	
	</script>
	</telerik:RadCodeBlock></head>
<body>
    <form id="form1" runat="server">
<telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600"></telerik:RadScriptManager>
    <telerik:RadAjaxManager ID="RadAjaxManager1" AsyncPostBackTimeout="3600" runat="server"></telerik:RadAjaxManager>
    <div id="outerPageContainer" class="outerPageContainer" style="overflow: auto;">
        <telerik:RadAjaxPanel ID="MainPanel" runat="server" Width="100%" Height="100%" CssClass="mainPanel">
        <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
     <div id="paddingContainer" class="paddingContainer">
    <div class="title"><asp:Image ID="Image2" runat="server" ImageUrl="~/images/black-user-accounts-16.png" ImageAlign="Baseline" />&nbsp;&nbsp;Security Group Membership</div> 
    <div class="line" style="width: 250px;"></div>  
        <br />
        <telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
        Below are all the users who are members of the <strong>'<%: Request.QueryString("MemberType")%>'</strong> called <strong>'<%: Request.QueryString("SecurityGroupName")%>'</strong>.
        </telerik:RadCodeBlock>
        <br /><br />
        <telerik:RadListBox ID="SecurityGroupMembers" runat="server" Height="300px" Width="100%" SelectionMode="Multiple" Skin="Metro" Sort="Ascending"></telerik:RadListBox>
    <div style="text-align: center; padding-top: 20px;">
    <telerik:RadButton ID="CloseButton" runat="server" Skin="Metro" Text="Close" OnClientClicked="Close_Window"></telerik:RadButton>
    </div>
     </div>
            </div>
    </telerik:RadAjaxPanel>
    </div>
       <asp:TextBox ID="FQDN" runat="server" style="display: none;" />
       <asp:TextBox ID="DomainControllerFQDN" runat="server" style="display: none;" />
    </form>
</body>
</html>
