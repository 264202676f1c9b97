<%@ page language="VB" autoeventwireup="false" CodeBehind="viewguide.aspx.vb" Inherits="passwords_shared_viewguide" ViewStateEncryptionMode="Always"%>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
<script type="text/javascript" src="/App_JScript/jquery-1.12.4.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8692.min.js"></script>
    <title></title>
<asp:Literal ID="litHead" runat="server" />
<style type="text/css">
    html,body,form 
    { 
    overflow: auto; 
    padding: 0;
    margin: 0;
    height: 100%; 
    } 

    #DivReadOnlyEditor .reToolbarWrapper
    {
        display:none;
    }

    .reToolCell
        {
            display: none;
        }

    /* The following CSS needs to be copied to the page to produce textbox-like RadEditor */
    
    .reLeftVerticalSide, 
    .reRightVerticalSide, 
    .reToolZone,
    .reToolCell
    {
        background: white !important;
    }
    
    .reToolCell
    {
        display: none\9 !important; /* for all versions of IE in order to prevent border bottom disappearing */
    }
    
    .reContentCell
    {
        border-width: 0 !important;
    }

    .RadEditor
    {
        filter: chroma(color=c2dcf0);
    }
    
    .reWrapper_corner,
    .reWrapper_center 
    {
        display: none !important; /* for FF */            
    }
    
    td.reWrapper_corner,
    td.reWrapper_center 
    {
        display: block\9 !important; /* for all versions of IE */            
    }
</style>
    <telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
<script type="text/javascript">

    $(document).ready(function () {
        ResizeWindow();
    });

    //Automatically resize the window based on the different browser types
    function ResizeWindow() {
        //Get the Rad Window
        var oWindow = GetRadWindow();
        var BrowserHeight = $(window.top).height();
        var x = $('#innerPageContainer').outerHeight();
        var requiredHeight = x + 75; //Add extra height for the footer

        if (requiredHeight > BrowserHeight) {
            //Since the RadWindow is higher than the browser window, we need to allow overflow to occur
            changecss('html', 'overflow', 'auto')
            changecss('body', 'overflow', 'auto')
            changecss('form', 'overflow', 'auto')
            $('#innerPageContainer').height(requiredHeight); //Give the innerpage a little more height so we can see the entire page when scrolling occurs
            oWindow.set_height(BrowserHeight - 20);
        }
        else {
            oWindow.set_height(requiredHeight);
        }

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
</telerik:RadCodeBlock>
</head>
<body class="helpBody">
    <form id="form1" runat="server">
     <telerik:radscriptmanager ID="RadScriptManager1" AsyncPostBackTimeout="3600" runat="server" ></telerik:radscriptmanager>
    <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server" AsyncPostBackTimeout="3600" ></telerik:RadAjaxManager>
<div id="outerPageContainer" class="outerPageContainer">
        <telerik:RadAjaxPanel ID="MainPanel" runat="server" Width="100%" Height="100%" CssClass="mainPanel">
        <div id="innerPageContainer" class="innerPageContainer">
     <div id="paddingContainer" class="paddingContainer">
         <div class="title"><asp:Image ID="Image1" runat="server" ImageUrl="~/images/black-guide-16.png" ImageAlign="Baseline" />&nbsp;<asp:Label ID="TitleLabel" runat="server"></asp:Label></div> 
    <div class="line" style="width: 100%;"></div>  
        <!-- Beginning of Content Area -->
         
         <telerik:RadEditor ID="RadEditor1" runat="server" Skin="Metro" EditModes="Preview"
         EnableResize="false" ContentFilters="98947"
         BorderColor="White" style="padding: 0px; margin: 0px; width: 100%; height: 100%">
             <Tools>
                 <telerik:EditorToolGroup>
                 </telerik:EditorToolGroup>
             </Tools>
             <CssFiles>
                 <telerik:EditorCssFile Value="~/App_Themes/EditorContentArea.css" />
             </CssFiles>
         </telerik:RadEditor>
                
        <!-- End of Content Area -->
        </div>
                </div>
         <div id="popupFooter" class="popupFooter">
             <asp:LinkButton ID="CloseButton" runat="server" CssClass="stLink2" 
                 OnClientClick="Close_Window();" Text="Close" 
                 Style="margin-right: 30px;"></asp:LinkButton>
        </div> 
        </telerik:RadAjaxPanel>
        </div>
    </form>
</body>
</html>
