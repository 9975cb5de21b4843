<%@ Control Inherits="samm_controles.controles_general_valorLista" %>
<asp:GridView ID="grd_precios" runat="server"/><asp:Button runat="server" Text="Aceptar" OnClick="OnAceptar"/>
