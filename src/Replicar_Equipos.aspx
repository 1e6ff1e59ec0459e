<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="Replicar_Equipos.aspx.vb" Inherits="Campeonatos_Replicar_Equipos" %>
<!DOCTYPE html>
<html>
<head id="Head1" runat="server">
    <title>Replicar equipos</title>
</head>
<body>
    <form id="form1" runat="server">
        <h1><asp:Label ID="lbl_Campeonato" runat="server" /></h1>
        <p><asp:Label ID="lbl_Bajada" runat="server" /></p>
        <asp:Panel ID="pan_Datos" runat="server">
            <asp:Table ID="tbl_Lista" runat="server" />
        </asp:Panel>
        <asp:Button ID="Button1" runat="server" Text="Volver" />
    </form>
</body>
</html>
