''' <summary>Hospeda el control pedido</summary>
Public Class _Default
    Inherits Page

    Sub s_cargar() Handles Me.Init
        ' Without a control parameter the page adds nothing.
        If Request("control") = "" Then Return
        ' Loaded in Init on every request, postbacks included, so the control's events and view
        ' state are restored.
        Dim ctl As Object = LoadControl(Request("control"))
        Dim lst = TryCast(ctl, samm_controles.controles_general_valorLista)
        Form.Controls.Add(ctl)
        If lst IsNot Nothing Then
            AddHandler lst.aceptar, Sub() Form.Controls.Add(New LiteralControl("Aceptado"))
            ' The catalog id is set and bound only on first load; postbacks rely on view state.
            If Not IsPostBack Then lst.a_int_Catalogo = Request("id") : lst.s_enlazar()
        ElseIf TypeOf ctl Is samm_componentes.Componente And Not IsPostBack Then
            ' ctl is Object, so these calls are late-bound; "> """ holds for any non-empty value,
            ' and the id text is converted to Integer.
            If Request("p") > "" Then ctl.s_establecerParametro(Request("p"))
            If Request("id") > "" Then ctl.s_enlazar(Request("id"))
        End If
    End Sub
End Class
