<%@ Page Theme="LightGrayTheme" %>
<html>
<head runat="server"><title>maxblox</title></head>
<body>
<asp:Label runat="server" SkinID="None" ForeColor="Navy" Text="Light gray" />
</body>
</html>
