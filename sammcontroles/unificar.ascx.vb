''' <summary>Unifica un item del catalogo en otro</summary>
Public Class controles_general_unificar
    Inherits UserControl
    Protected ddl_destino As DropDownList
    Protected WithEvents btn_unificar As Button
    Protected lbl_mensaje As Label

    ''' <summary>
    ''' The origin id is stored in ViewState and reads as 0 until set.
    ''' </summary>
    Public Property a_int_idOrigen() As Integer
        Get
            Return CInt(ViewState("a_int_idOrigen"))
        End Get
        Set(value As Integer)
            ViewState("a_int_idOrigen") = value
        End Set
    End Property

    Public Sub s_enlazar()
        ' Only catalogs other than the origin are listed, so an item cannot be unified into
        ' itself.
        ddl_destino.DataSource = Catalogo.f_dtt_otrosCatalogos(a_int_idOrigen)
        ddl_destino.DataBind()
    End Sub

    ''' <summary>Pasa las listas de precio al item elegido</summary>
    Sub s_unificar() Handles btn_unificar.Click
        ' Price lists move to the chosen item and the origin is deleted, so the selected text is
        ' read from the list that was already bound.
        Catalogo.s_unificar(a_int_idOrigen, ddl_destino.SelectedValue)
        lbl_mensaje.Text = "Unificado en " & ddl_destino.SelectedItem.Text
    End Sub
End Class
