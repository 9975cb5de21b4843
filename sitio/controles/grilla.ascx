<%@ Control Inherits="samm_controles.controles_grilla" %>
<asp:GridView ID="grd_datos" runat="server"/>
