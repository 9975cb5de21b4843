<%@ Control Inherits="samm_componentes.controles_ort_ort_variables" %>
<asp:GridView ID="grd_variables" runat="server" DataKeyNames="id"><Columns><asp:TemplateField><ItemTemplate><asp:TextBox ID="txt_valor" runat="server"/></ItemTemplate></asp:TemplateField></Columns></asp:GridView><asp:Button ID="btn_registrar" runat="server" Text="Registrar"/>
