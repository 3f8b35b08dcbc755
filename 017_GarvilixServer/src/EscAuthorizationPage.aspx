<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="EscAuthorizationPage.aspx.vb" Inherits="Garvilix.Server.EscAuthorizationPage" %>

<!DOCTYPE html>
<html>
<head runat="server">
    <title>Garvilix - Mailbox Permission</title>
</head>
<body>
    <form id="form1" runat="server">
        <h2>Garvilix - Grant access to your mailbox</h2>
        <asp:Panel ID="ControlPanel" runat="server">
            <p>Please enter your password to allow the Garvilix Server to access your mailbox.</p>
            <table>
                <tr id="un" runat="server">
                    <td>User name:</td>
                    <td><asp:Label ID="UsernameLabel" runat="server" /></td>
                </tr>
                <tr id="pw" runat="server">
                    <td>Password:</td>
                    <td><asp:TextBox ID="PasswordTextBox" runat="server" TextMode="Password" /></td>
                </tr>
                <tr>
                    <td></td>
                    <td><asp:Button ID="SubmitButton" runat="server" Text="Set Permissions" /></td>
                </tr>
            </table>
        </asp:Panel>
        <asp:Panel ID="ErrorPanel" runat="server" Visible="false">
            <table>
                <tr id="errhead" runat="server">
                    <td><asp:Label ID="ErrorHeader" runat="server" /></td>
                </tr>
                <tr id="errmsg" runat="server">
                    <td><asp:Label ID="ErrorDescription" runat="server" Visible="false" /></td>
                </tr>
            </table>
            <asp:Button ID="ShowExceptionInfo" runat="server" Text="Show more information" />
            <asp:Button ID="SendExceptionButton" runat="server" Text="Send Error" />
        </asp:Panel>
        <asp:Panel ID="SuccessPanel" runat="server" Visible="false">
            <p>The permissions were set successfully. You can close this page.</p>
        </asp:Panel>
        <asp:Panel ID="PermissionAlreadyGrantedPanel" runat="server" Visible="false">
            <p>The permissions have already been granted. You can close this page.</p>
        </asp:Panel>
    </form>
</body>
</html>
