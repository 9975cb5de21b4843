<%@ Control Inherits="samm_componentes.controles_equ_inc_pendientesCampana" %>
<%@ Register TagPrefix="s" TagName="g" Src="~/controles/grilla.ascx" %><s:g ID="griEquipos" runat="server"/>
