<%@ Page Language="C#" Inherits="_Default" %>
<!DOCTYPE html>
<html>
<body>
    <form id="form1" runat="server">
        <label>Name <input type="text" id="txtName" runat="server" /></label><br />
        <label>Email <input type="text" id="txtEmail" runat="server" /></label><br />
        <label>Phone <input type="text" id="txtTel" runat="server" /></label><br />
        <label>Message <textarea id="txtMessage" runat="server"></textarea></label><br />
        <asp:Button id="btnSend" runat="server" Text="Send" />
    </form>
</body>
</html>
