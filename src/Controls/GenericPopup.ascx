<%@ Control Language="C#" Inherits="GenericPopup" %>
<asp:Panel ID="pnlPopup" runat="server" Visible="false" style="position:fixed; top:30%; left:50%; transform:translateX(-50%); padding:10px; border:2px solid #336; background:#fff;">
    <asp:Label ID="lblTitle" runat="server" Font-Bold="true" /><br />
    <asp:Image ID="imgIcon" runat="server" />
    <asp:Label ID="lblMessage" runat="server" /><br />
    <input id="btnOK" runat="server" type="button" onclick="this.parentNode.style.display='none';" />
</asp:Panel>
