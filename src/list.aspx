<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="list.aspx.vb" Inherits="Assignment_2___Prototype.list" %>
<!DOCTYPE html>
<html>
<head><title>Car list</title></head>
<body>
    <form runat="server">
        <asp:GridView ID="GridView1" runat="server" DataSourceID="SqlDataSource1" />
        <asp:Button ID="Button1" runat="server" Text="Add Car" />
        <asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:ConnectionString %>"
            ProviderName="<%$ ConnectionStrings:ConnectionString.ProviderName %>" SelectCommand="SELECT * FROM Car" />
    </form>
</body>
</html>
