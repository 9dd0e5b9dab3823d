<%-- The short example's host page (the web host's part for 033): the dashboard viewer over App_Data/Sales.xml. --%>
<%@ Page Language="C#" Inherits="DashboardHost.DefaultPage" %>
<%@ Register Assembly="DevExpress.XtraDashboard.Web" Namespace="DevExpress.XtraDashboard.Web" TagPrefix="dx" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Sales dashboard</title></head>
<body>
  <form id="form1" runat="server">
    <dx:ASPxDashboardViewer ID="viewer" runat="server" DashboardXmlFile="~/App_Data/Sales.xml" OnDataLoading="OnDataLoading" />
  </form>
</body>
</html>
