<%@ Page Language="vb" AutoEventWireup="false" CodeFile="ErrorForm.aspx.vb" Inherits="ErrorForm" %>

<!DOCTYPE html>
<html lang="en">
<head>
    <title>Error</title>
</head>
<body>
    <h1 id="lblMessage" runat="server"></h1>
</body>
</html>
