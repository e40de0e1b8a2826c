<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Details.aspx.vb" Inherits="Assignment_2___Prototype.Details" %>
<!DOCTYPE html>
<html>
<head><title>Car details</title></head>
<body>
    <form runat="server">
        <asp:DetailsView ID="DetailsView1" runat="server" DataSourceID="SqlDataSource2">
            <Fields><asp:ImageField DataImageUrlField="Picture" HeaderText="Photo" /></Fields>
        </asp:DetailsView>
        <asp:SqlDataSource ID="SqlDataSource2" runat="server" ConnectionString="<%$ ConnectionStrings:ConnectionString %>"
            ProviderName="<%$ ConnectionStrings:ConnectionString.ProviderName %>" SelectCommand="SELECT * FROM Car WHERE CarID = @CarID">
            <SelectParameters><asp:ControlParameter Name="CarID" ControlID="GridView1" PropertyName="SelectedValue" /></SelectParameters>
        </asp:SqlDataSource>
        <asp:GridView ID="GridView1" runat="server" DataSourceID="SqlDataSource1" DataKeyNames="CarID" AutoGenerateSelectButton="true" />
        <asp:SqlDataSource ID="SqlDataSource1" runat="server" ConnectionString="<%$ ConnectionStrings:ConnectionString %>"
            ProviderName="<%$ ConnectionStrings:ConnectionString.ProviderName %>" SelectCommand="SELECT * FROM Car" />
    </form>
</body>
</html>
