<%@ Page AutoEventWireup="false" Inherits="Bridge.Manos" %>
<html>
<head><title>Manos</title></head>
<body>
    <form runat="server">
        <asp:LinkButton ID="lbu_Apelaciones" runat="server" Text="Apelaciones" /><br />
        <asp:LinkButton ID="lbu_Remates" runat="server" Text="Remates" /><br />
        <asp:LinkButton ID="lbu_ManoMaestro" runat="server" Text="Manos maestras" />
    </form>
</body>
</html>
