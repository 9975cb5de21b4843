<%@ Control Inherits="samm_componentes.controles_equ_pop_registrarParametros" %>
<%@ Register TagPrefix="s" TagName="v" Src="~/controles/ort/ort_variables.ascx" %><s:v ID="ort_variables1" runat="server"/>
