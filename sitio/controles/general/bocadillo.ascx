<%@ Control Inherits="samm_controles.controles_general_bocadillo" %>
<div class="bocadillo"></div>
