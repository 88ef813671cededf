<%@ Page AutoEventWireup="false" Inherits="Public_GetArticle" %>
<!DOCTYPE html>
<html>
<body>
    <form id="form1" runat="server">
        <h1 id="titleHeader" runat="server"></h1>
        <div id="contentDetail" runat="server"></div>
    </form>
</body>
</html>
