<%@ Page Inherits="_Default" CodeBehind="Default.aspx.vb" AutoEventWireup="false" %>
<%@ Register Src="~/userprofile.ascx" TagName="UserProfile" TagPrefix="uc" %>
<html>
<body>
<form runat="server">
<uc:UserProfile ID="UserProfile1" runat="server" />
<asp:Button ID="btnSaveProfile1" runat="server" Text="Save" />
<asp:Button ID="btnSaveProfile" runat="server" Text="Save for ?username=" />
<asp:Label ID="lblResult" runat="server" />
</form>
</body>
</html>
