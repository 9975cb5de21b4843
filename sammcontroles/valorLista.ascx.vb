Imports samm_logica
Imports System.Web.UI.WebControls

Partial Class controles_general_valorLista
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Asigna o devuelve el identificador de catalogo seleccionado
    ''' </summary>
    ''' <returns>Entero con el identificador de catalogo seleccionado</returns>
    Public Property a_int_Catalogo() As Integer
        Get
            ' An unset value reads as 0, since CInt turns Nothing into 0, so the catalogue is 0
            ' until assigned.
            Return CInt(ViewState("a_int_Catalogo"))
        End Get
        Set(ByVal value As Integer)
            ' ViewState carries the value across postbacks, so the grid can be rebound later
            ' without the page setting it again.
            ViewState("a_int_Catalogo") = value
        End Set
    End Property

    ''' <summary>
    ''' Asigna o devuelve el identificador del tipo de catalogo
    ''' </summary>
    ''' <returns>Entero con el identificador del tipo de catalogo</returns>
    Public Property a_int_tipoCatalogo() As Integer
        Get
            Return CInt(ViewState("a_int_tipoCatalogo"))
        End Get
        Set(ByVal value As Integer)
            ViewState("a_int_tipoCatalogo") = value
        End Set
    End Property

    ''' <summary>
    ''' Se llama cuando se presiona el botón aceptar del usuario control
    ''' </summary>
    Public Event aceptar As EventHandler

    ''' <summary>
    ''' RaiseEvent cuando se presiona el botón aceptar
    ''' </summary>
    ''' <param name="sender">*</param>
    ''' <param name="e">*</param>
    Public Overridable Sub OnAceptar(ByVal sender As Object, ByVal e As EventArgs)
        ' If no handler is attached, nothing happens.
        RaiseEvent aceptar(sender, e)
    End Sub

    ''' <summary>
    ''' Metodo que enlaza la grilla con las listas de precio del catalogo seleccionado
    ''' </summary>
    Public Sub s_enlazar()
        ' Changing a_int_Catalogo does not refresh the grid; call this method again afterwards.
        grd_precios.DataSource = Catalogo.f_dtt_listasDePrecioXCatalogo(a_int_Catalogo, 0, 0)
        grd_precios.DataBind()
    End Sub

End Class
