<%@ Page Language="vb" AutoEventWireup="false" CodeFile="Default.aspx.vb" Inherits="_Default" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="head" runat="server" enableviewstate="false">
    <title>CeDAR</title>
    <link href="MainStyleSheet.css" rel="stylesheet" type="text/css" />
    <link rel="icon" type="image/vnd.microsoft.icon" href="CedarLogo_Plain.ico" />
    <link rel="shortcut icon" type="image/x-icon" href="CedarLogo_Plain.ico" />
</head>
<body>
    <form id="form1" runat="server" title="Cedar by CalraNex" enableviewstate="false">
    <div>
    
    <asp:Panel ID="CedarPanel" runat="server" BackColor="White" CssClass="CedarPanelStyle" Font-Bold="True" EnableViewState="False">
        <table style="width:100%;">
            <tr>
                <td style="width:290px">
                    <asp:Image ID="CedarLogo" runat="server" ImageAlign="AbsMiddle" AlternateText="Cedar Logo" ImageUrl="~/CedarLogo_280x84.png" />
                    &nbsp;</td>
                <td>
                    <asp:Label ID="lblFacilityName" runat="server" Text="{facility name}" 
                        CssClass="FacilityNameTitle"></asp:Label>
                    &nbsp;</td>
            </tr>
        </table>
    </asp:Panel>
    
    
    <div style="padding-left:10px">
        <asp:Panel ID="uiViewListPanel" runat="server" enableviewstate="false">
            <table cellpadding="2" cellspacing="4" 
                style="width:100%">
                <tr>
                    <td valign="top" colspan="2">
                        <div style="padding-left:8px; padding-top:6px">
                            <asp:Literal id="literalViewsAndLinks" runat="server" Text="Views" EnableViewState="False"></asp:Literal>
                        </div>
                    </td>
                </tr>
                <tr>
                    <td valign="top">
                        <asp:PlaceHolder ID="uiViewListPlaceholder1" runat="server" EnableViewState="False" />
                    </td>
                    <td valign="top">
                        <asp:PlaceHolder ID="uiViewListPlaceholder2" runat="server" EnableViewState="False" />
                    </td>
                </tr>
            </table>
            <br />
            <asp:HyperLink ID="CustomViewListHyperLink" runat="server" EnableViewState="False" 
                NavigateUrl="CustomViewList.aspx" Font-Size="Smaller" Text="Add / edit custom views" 
                ForeColor="Black"></asp:HyperLink>
        </asp:Panel>
    </div>
        
    </div>

    <div style="padding-top:15px">
    <asp:Label ID="ErrorMsgLabel" runat="server" Visible="False" Font-Size="8pt" 
            ForeColor="#999999" EnableViewState="False"></asp:Label>    
    </div>
</form>
</body>
</html>
