<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="AddCar.aspx.vb" Inherits="Assignment_2___Prototype.AddCar" %>
<!DOCTYPE html>
<html>
<head><title>Add a car</title></head>
<body>
    <form runat="server">
        <p><asp:Label ID="Label1" runat="server" Text="Car model" /> <asp:TextBox ID="txtCarModel" runat="server" /></p>
        <p><asp:Label ID="Label2" runat="server" Text="Type" /> <asp:TextBox ID="txtType" runat="server" /></p>
        <p><asp:Label ID="Label3" runat="server" Text="Colour" /> <asp:TextBox ID="txtColour" runat="server" /></p>
        <p><asp:Label ID="Label4" runat="server" Text="Year" /> <asp:TextBox ID="txtYear" runat="server" /></p>
        <p><asp:Label ID="Label5" runat="server" Text="Fuel" />
            <asp:DropDownList ID="dropdownFuel" runat="server">
                <asp:ListItem>Petrol</asp:ListItem>
                <asp:ListItem>Diesel</asp:ListItem>
                <asp:ListItem>Hybrid</asp:ListItem>
                <asp:ListItem>Electric</asp:ListItem>
            </asp:DropDownList></p>
        <p><asp:Label ID="Label6" runat="server" Text="Engine" /> <asp:TextBox ID="txtEngine" runat="server" /></p>
        <p><asp:Label ID="Label7" runat="server" Text="Transmission" />
            <asp:RadioButtonList ID="rbTransmission" runat="server">
                <asp:ListItem>Manual</asp:ListItem>
                <asp:ListItem>Automatic</asp:ListItem>
            </asp:RadioButtonList></p>
        <p><asp:Label ID="Label8" runat="server" Text="Wheel size" /> <asp:TextBox ID="txtWheelSize" runat="server" /></p>
        <p><asp:CheckBox ID="chkBoxBluetooth" runat="server" Text="Bluetooth" />
            <asp:CheckBox ID="chkBoxNavigation" runat="server" Text="Navigation" />
            <asp:CheckBox ID="chkBoxSecurity" runat="server" Text="Security" />
            <asp:CheckBox ID="chkBoxSunroof" runat="server" Text="Sunroof" /></p>
        <p>Photo <asp:FileUpload ID="txtImage" runat="server" /></p>
        <asp:Button ID="btnAddCar" runat="server" Text="Add Car" />
    </form>
</body>
</html>
