<%@ Page Inherits="ASP.CompanyTermsDictionarygrid" %>
<form runat="server"></form>
