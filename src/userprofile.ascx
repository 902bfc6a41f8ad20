<%@ Control Inherits="Controls_UserProfile" CodeBehind="userprofile.ascx.vb" AutoEventWireup="false" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajax" %>
<asp:Label ID="Label7" runat="server" Text="User profile" /><br />
<asp:Label ID="lblLogonName" runat="server" Text="Logon name" AssociatedControlID="txtLogonName" />
<asp:TextBox ID="txtLogonName" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator3" runat="server" ControlToValidate="txtLogonName" ErrorMessage="Logon name is required." Display="None" />
<ajax:ValidatorCalloutExtender ID="ValidatorCalloutExtender5" runat="server" TargetControlID="RequiredFieldValidator3" /><br />
<asp:Label ID="lblFName" runat="server" Text="First name" AssociatedControlID="txtFName" />
<asp:TextBox ID="txtFName" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator4" runat="server" ControlToValidate="txtFName" ErrorMessage="First name is required." Display="None" />
<ajax:ValidatorCalloutExtender ID="ValidatorCalloutExtender1" runat="server" TargetControlID="RequiredFieldValidator4" /><br />
<asp:Label ID="lblLName" runat="server" Text="Last name" AssociatedControlID="txtLName" />
<asp:TextBox ID="txtLName" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator5" runat="server" ControlToValidate="txtLName" ErrorMessage="Last name is required." Display="None" />
<ajax:ValidatorCalloutExtender ID="ValidatorCalloutExtender2" runat="server" TargetControlID="RequiredFieldValidator5" /><br />
<asp:Label ID="lblEmail" runat="server" Text="E-mail" AssociatedControlID="txtEmail" />
<asp:TextBox ID="txtEmail" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="txtEmail" ErrorMessage="E-mail is required." Display="None" />
<ajax:ValidatorCalloutExtender ID="ValidatorCalloutExtender11" runat="server" TargetControlID="RequiredFieldValidator1" /><br />
<asp:Label ID="lblGroupoUser" runat="server" Text="User group" AssociatedControlID="txtGroupoUser" />
<asp:TextBox ID="txtGroupoUser" runat="server" />
<asp:RequiredFieldValidator ID="RequiredFieldValidator8" runat="server" ControlToValidate="txtGroupoUser" ErrorMessage="User group is required." Display="None" />
<ajax:ValidatorCalloutExtender ID="ValidatorCalloutExtender7" runat="server" TargetControlID="RequiredFieldValidator8" /><br />
<asp:ValidationSummary ID="upValidationSummary1" runat="server" />
