<%@ Page Inherits="FlightCompanyDictionarygrid" %>
<form runat="server"></form>
