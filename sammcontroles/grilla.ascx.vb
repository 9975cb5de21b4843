''' <summary>Grilla que muestra una tabla</summary>
Public Class controles_grilla
    Inherits UserControl
    Protected grd_datos As GridView

    Public Sub s_enlazar(p_dtt As DataTable, p_bol_seleccionar As Boolean)
        ' When true, every row gets a Select link; it is set before DataBind so the bound rows
        ' include it.
        grd_datos.AutoGenerateSelectButton = p_bol_seleccionar
        grd_datos.DataSource = p_dtt
        grd_datos.DataBind()
    End Sub
End Class
