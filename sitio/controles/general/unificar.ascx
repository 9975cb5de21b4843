<%@ Control Inherits="samm_controles.controles_general_unificar" %>
<asp:DropDownList ID="ddl_destino" runat="server" DataTextField="nombre" DataValueField="id"/><asp:Button ID="btn_unificar" runat="server" Text="Unificar"/><asp:Label ID="lbl_mensaje" runat="server"/>
