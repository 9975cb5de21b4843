''' <summary>Hospeda el control pedido</summary>
Public Class _Default
    Inherits Page

    Sub s_cargar() Handles Me.Init
        Dim ctl As Object = LoadControl(Request("control"))
        Form.Controls.Add(ctl)
        If TypeOf ctl Is samm_controles.controles_general_valorLista Then
            AddHandler CType(ctl, samm_controles.controles_general_valorLista).aceptar, Sub() Form.Controls.Add(New LiteralControl("Aceptado"))
            If Not IsPostBack Then ctl.a_int_Catalogo = Request("id") : ctl.s_enlazar()
        ElseIf TypeOf ctl Is samm_componentes.Componente And Not IsPostBack Then
            If Request("p") > "" Then ctl.s_establecerParametro(Request("p"))
            If Request("id") > "" Then ctl.s_enlazar(Request("id"))
        End If
    End Sub
End Class
