<%@ Control Inherits="samm_componentes.controles_cat_pop_unificarProductos" %>
<%@ Register TagPrefix="s" TagName="u" Src="~/controles/general/unificar.ascx" %><s:u ID="uni_unificar" runat="server"/>
