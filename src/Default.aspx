<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="Assignment_2___Prototype._Default" %>
<!DOCTYPE html>
<html>
<head><title>Cars</title></head>
<body>
    <h1>Cars</h1>
    <a href="list.aspx">Car list</a> | <a href="AddCar.aspx">Add a car</a> | <a href="Details.aspx">Car details</a>
</body>
</html>
