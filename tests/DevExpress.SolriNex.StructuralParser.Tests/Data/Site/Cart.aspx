<%@ Page Language="C#" Inherits="Shop.Web.Cart" %>
<html>
<head>
    <style>
        .total { font-weight: bold; }
    </style>
</head>
<body>
    <form id="CartForm" runat="server">
        <asp:Label id="TotalLabel" runat="server" CssClass="total" />
        <input id="Quantity" type="text" runat="server" />
        <button id="Refresh" onclick="refresh()">Refresh</button>
        <p>Items: <%= Items.Count %></p>
    </form>
    <script type="text/javascript">
        function refresh() { location.reload(); }
    </script>
</body>
</html>
