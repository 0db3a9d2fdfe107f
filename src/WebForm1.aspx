<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="sRadEditorToolbarAddControls.WebForm1" %>
<%@ Register TagPrefix="radE" Namespace="Telerik.WebControls" Assembly="RadEditor" %>
<html>
<body>
    <form id="Form1" runat="server">
        <radE:RadEditor ID="RadEditor1" runat="server" />
        <table id="tblHolder" runat="server">
            <tr>
                <td><asp:Label ID="lbl_myLable" runat="server" /></td>
                <td><asp:TextBox ID="tBox_myTextBox" runat="server" /></td>
                <td><asp:CheckBox ID="cBox_myCheckBox" runat="server" /></td>
            </tr>
        </table>
    </form>
</body>
</html>
