<%@ Page Inherits="sitio._Default" AutoEventWireup="false" %>
<form runat="server"></form>
