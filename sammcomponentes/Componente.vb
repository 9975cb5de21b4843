''' <summary>Base de los componentes</summary>
Public Class Componente
    Inherits UserControl

    ''' <summary>
    ''' Kept in ViewState so the id survives postbacks; CInt of a missing entry yields 0.
    ''' </summary>
    Public Property a_int_idRegistro() As Integer
        Get
            Return CInt(ViewState("a_int_idRegistro"))
        End Get
        Set(value As Integer)
            ViewState("a_int_idRegistro") = value
        End Set
    End Property

    ''' <summary>
    ''' The host page calls this with the request's id on first load only.
    ''' </summary>
    Public Overridable Sub s_enlazar(p_id As Integer)
        a_int_idRegistro = p_id
    End Sub

    ''' <summary>Recibe el parametro de la ventana</summary>
    Public Overridable Sub s_establecerParametro(p_str As String)
    End Sub
End Class
