Imports System.Web.UI
Imports Telerik.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class admin_passwordresetportal_users_viewsecuritygroupmembership_aspx
        Inherits Global.admin_passwordresetportal_users_viewsecuritygroupmembership

        Private Shared initialized As Boolean
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/admin/passwordresetportal/users/viewsecuritygroupmembership.aspx"
            If Not initialized Then
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/passwordresetportal/users/viewsecuritygroupmembership.aspx"
                dependencies(1) = "~/admin/passwordresetportal/users/viewsecuritygroupmembership.aspx.vb"
                fileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function BuildDocumentStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStylesheetLink() As HtmlControls.HtmlLink
            Dim link As New HtmlControls.HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildScriptsLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8537.min.js""></script>" & vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitle() As HtmlControls.HtmlTitle
            Dim title As New HtmlControls.HtmlTitle()
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLitHead() As WebControls.Literal
            Dim literal As New WebControls.Literal()
            litHead = literal
            literal.ID = "litHead"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStyleLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<style type=""text/css"">" & vbCrLf &
                "    html,body,form " & vbCrLf &
                "    { " & vbCrLf &
                "    /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf &
                "        To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf &
                "    overflow: auto; " & vbCrLf &
                "    padding: 0;" & vbCrLf &
                "    margin: 0;" & vbCrLf &
                "    height: 100%; " & vbCrLf &
                "} " & vbCrLf &
                "</style>" & vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildScriptBlockLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"">" & vbCrLf & vbCrLf &
                "    $(document).ready(function () {" & vbCrLf &
                "        ResizeWindow();" & vbCrLf &
                "    });" & vbCrLf & vbCrLf &
                "    //Automatically resize the window based on the different browser types" & vbCrLf &
                "    function ResizeWindow() {" & vbCrLf &
                "        //Get the Rad Window" & vbCrLf &
                "        var oWindow = GetRadWindow();" & vbCrLf & vbCrLf &
                "        var x = 0;" & vbCrLf &
                "        var y = 0;" & vbCrLf &
                "        var innerPageHeight = document.getElementById('innerPageContainer').offsetHeight" & vbCrLf &
                "        var innerPageWidth = document.getElementById('innerPageContainer').offsetWidth" & vbCrLf &
                "        var BrowserHeight = $(window.top).height();" & vbCrLf & vbCrLf &
                "        if (self.innerHeight) {" & vbCrLf &
                "            x = self.innerWidth;" & vbCrLf &
                "            y = self.innerHeight;" & vbCrLf &
                "        }" & vbCrLf &
                "        else if (document.documentElement && document.documentElement.clientHeight) {" & vbCrLf &
                "            x = document.documentElement.clientWidth;" & vbCrLf &
                "            y = document.documentElement.clientHeight;" & vbCrLf &
                "        }" & vbCrLf &
                "        else if (document.body) {" & vbCrLf &
                "            x = document.body.clientWidth;" & vbCrLf &
                "            y = document.body.clientHeight;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        if (y > BrowserHeight)" & vbCrLf &
                "            y = BrowserHeight - 20;" & vbCrLf &
                "        else" & vbCrLf &
                "            y += 35;" & vbCrLf & vbCrLf &
                "        oWindow.setSize(x, y);" & vbCrLf &
                "        oWindow.center();" & vbCrLf &
                "    }" & vbCrLf & vbCrLf &
                "    //This code is used to provide a reference to the radwindow ""wrapper""" & vbCrLf &
                "    function GetRadWindow() {" & vbCrLf &
                "        var oWindow = null;" & vbCrLf &
                "        if (window.radWindow) oWindow = window.radWindow;" & vbCrLf &
                "        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow;" & vbCrLf &
                "        return oWindow;" & vbCrLf &
                "    }" & vbCrLf & vbCrLf &
                "    function Close_Window() {" & vbCrLf &
                "        var oWindow = GetRadWindow();" & vbCrLf &
                "        oWindow.close(""Confirmed"");" & vbCrLf &
                "    }" & vbCrLf &
                vbTab & vbCrLf &
                vbTab & "</script>" & vbCrLf & vbTab)
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadCodeBlock2() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            RadCodeBlock2 = codeBlock
            codeBlock.ID = "RadCodeBlock2"
            Dim script As LiteralControl = BuildScriptBlockLiteral()
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(script)
            Return codeBlock
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHead1() As HtmlControls.HtmlHead
            Dim head As New HtmlControls.HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim link As HtmlControls.HtmlLink = BuildStylesheetLink()
            Dim scripts As LiteralControl
            Dim title As HtmlControls.HtmlTitle
            Dim headLiteral As WebControls.Literal
            Dim style As LiteralControl
            Dim codeBlock As RadCodeBlock
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(link)
            scripts = BuildScriptsLiteral()
            parser.AddParsedSubObject(scripts)
            title = BuildTitle()
            parser.AddParsedSubObject(title)
            headLiteral = BuildLitHead()
            parser.AddParsedSubObject(headLiteral)
            style = BuildStyleLiteral()
            parser.AddParsedSubObject(style)
            codeBlock = BuildRadCodeBlock2()
            parser.AddParsedSubObject(codeBlock)
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBodyStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFormStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf)
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadScriptManager1() As RadScriptManager
            Dim scriptManager As New RadScriptManager()
            RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            scriptManager.AsyncPostBackTimeout = 3600
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildScriptManagerSpacingLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadAjaxManager1() As RadAjaxManager
            Dim ajaxManager As New RadAjaxManager()
            RadAjaxManager1 = ajaxManager
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            DirectCast(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Return ajaxManager
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildOuterContainerStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto;"">" & vbCrLf & "        ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildInnerContainerStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "     <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "    <div class=""title"">")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildImage2() As WebControls.Image
            Dim image As New WebControls.Image()
            Image2 = image
            image.ApplyStyleSheetSkin(Me)
            image.ID = "Image2"
            image.ImageUrl = "~/images/black-user-accounts-16.png"
            image.ImageAlign = WebControls.ImageAlign.Baseline
            Return image
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitleEndLiteral() As LiteralControl
            Dim literal As New LiteralControl("&nbsp;&nbsp;Security Group Membership</div> " & vbCrLf & "    <div class=""line"" style=""width: 250px;""></div>  " & vbCrLf & "        <br />" & vbCrLf & "        ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadCodeBlock1() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf RenderRadCodeBlock1))
            Return codeBlock
        End Function

        Private Sub RenderRadCodeBlock1(writer As HtmlTextWriter, parameterContainer As System.Web.UI.Control)
            writer.Write(vbCrLf & "        Below are all the users who are members of the <strong>'")
            writer.Write(System.Web.HttpUtility.HtmlEncode(Request.QueryString("MemberType")))
            writer.Write("'</strong> called <strong>'")
            writer.Write(System.Web.HttpUtility.HtmlEncode(Request.QueryString("SecurityGroupName")))
            writer.Write("'</strong>." & vbCrLf & "        ")
        End Sub

        <DebuggerNonUserCode()>
        Private Function BuildListSpacingLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        <br /><br />" & vbCrLf & "        ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildSecurityGroupMembers() As RadListBox
            Dim listBox As New RadListBox()
            SecurityGroupMembers = listBox
            listBox.ApplyStyleSheetSkin(Me)
            listBox.ID = "SecurityGroupMembers"
            Dim size As New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
            listBox.Height = size
            size = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            listBox.Width = size
            listBox.Skin = "Metro"
            listBox.SelectionMode = ListBoxSelectionMode.Multiple
            listBox.Sort = RadListBoxSort.Ascending
            Return listBox
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildButtonContainerStartLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    <div style=""text-align: center; padding-top: 20px;"">" & vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCloseButton() As RadButton
            Dim button As New RadButton()
            CloseButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CloseButton"
            button.Skin = "Metro"
            button.Text = "Close"
            button.OnClientClicked = "Close_Window"
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPanelEndLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "     </div>" & vbCrLf & "            </div>" & vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildMainPanel() As RadAjaxPanel
            Dim panel As New RadAjaxPanel()
            MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim innerStart As LiteralControl
            Dim image As WebControls.Image
            Dim titleEnd As LiteralControl
            Dim codeBlock As RadCodeBlock
            Dim listSpacing As LiteralControl
            Dim listBox As RadListBox
            Dim buttonStart As LiteralControl
            Dim button As RadButton
            Dim panelEnd As LiteralControl
            Dim parser As IParserAccessor
            Dim size As New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            panel.Width = size
            size = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            panel.Height = size
            panel.CssClass = "mainPanel"
            innerStart = BuildInnerContainerStartLiteral()
            parser = panel
            parser.AddParsedSubObject(innerStart)
            image = BuildImage2()
            parser.AddParsedSubObject(image)
            titleEnd = BuildTitleEndLiteral()
            parser.AddParsedSubObject(titleEnd)
            codeBlock = BuildRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            listSpacing = BuildListSpacingLiteral()
            parser.AddParsedSubObject(listSpacing)
            listBox = BuildSecurityGroupMembers()
            parser.AddParsedSubObject(listBox)
            buttonStart = BuildButtonContainerStartLiteral()
            parser.AddParsedSubObject(buttonStart)
            button = BuildCloseButton()
            parser.AddParsedSubObject(button)
            panelEnd = BuildPanelEndLiteral()
            parser.AddParsedSubObject(panelEnd)
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildOuterContainerEndLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "       ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFQDN() As WebControls.TextBox
            Dim textBox As New WebControls.TextBox()
            FQDN = textBox
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "FQDN"
            DirectCast(textBox, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTextBoxSpacingLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "       ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDomainControllerFQDN() As WebControls.TextBox
            Dim textBox As New WebControls.TextBox()
            DomainControllerFQDN = textBox
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "DomainControllerFQDN"
            DirectCast(textBox, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFormEndLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildForm1() As HtmlControls.HtmlForm
            Dim form As New HtmlControls.HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim formStart As LiteralControl = BuildFormStartLiteral()
            Dim domainControllerBox As WebControls.TextBox
            Dim formEnd As LiteralControl
            Dim scriptManager As RadScriptManager
            Dim managerSpacing As LiteralControl
            Dim ajaxManager As RadAjaxManager
            Dim outerStart As LiteralControl
            Dim panel As RadAjaxPanel
            Dim outerEnd As LiteralControl
            Dim fqdnBox As WebControls.TextBox
            Dim textBoxSpacing As LiteralControl
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(formStart)
            scriptManager = BuildRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            managerSpacing = BuildScriptManagerSpacingLiteral()
            parser.AddParsedSubObject(managerSpacing)
            ajaxManager = BuildRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            outerStart = BuildOuterContainerStartLiteral()
            parser.AddParsedSubObject(outerStart)
            panel = BuildMainPanel()
            parser.AddParsedSubObject(panel)
            outerEnd = BuildOuterContainerEndLiteral()
            parser.AddParsedSubObject(outerEnd)
            fqdnBox = BuildFQDN()
            parser.AddParsedSubObject(fqdnBox)
            textBoxSpacing = BuildTextBoxSpacingLiteral()
            parser.AddParsedSubObject(textBoxSpacing)
            domainControllerBox = BuildDomainControllerFQDN()
            parser.AddParsedSubObject(domainControllerBox)
            formEnd = BuildFormEndLiteral()
            parser.AddParsedSubObject(formEnd)
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildDocumentEndLiteral() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(page As admin_passwordresetportal_users_viewsecuritygroupmembership_aspx)
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim documentStart As LiteralControl = BuildDocumentStartLiteral()
            Dim head As HtmlControls.HtmlHead
            Dim bodyStart As LiteralControl
            Dim form As HtmlControls.HtmlForm
            Dim documentEnd As LiteralControl
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(documentStart)
            head = BuildHead1()
            parser.AddParsedSubObject(head)
            bodyStart = BuildBodyStartLiteral()
            parser.AddParsedSubObject(bodyStart)
            form = BuildForm1()
            parser.AddParsedSubObject(form)
            documentEnd = BuildDocumentEndLiteral()
            parser.AddParsedSubObject(documentEnd)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            BuildControlTree(Me)
            AddWrappedFileDependencies(fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1343298082
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
