' Stores the parameter, then binds uni_unificar with it parsed as its origin id.
Partial Class controles_cat_pop_unificarProductos
    Inherits Componente

    Public Overrides Sub s_establecerParametro(p_str As String)
        MyBase.s_establecerParametro(p_str)
        ' Non-numeric or empty text throws here, so binding never runs.
        Me.uni_unificar.a_int_idOrigen = Integer.Parse(p_str)
        Me.uni_unificar.s_enlazar()
    End Sub
End Class
