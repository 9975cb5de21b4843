''' <summary>Registra lecturas de las variables de un equipo</summary>
Public Class controles_ort_ort_variables
    Inherits UserControl
    Protected grd_variables As GridView
    Protected WithEvents btn_registrar As Button

    ''' <summary>
    ''' The ids are kept in ViewState so the button handler can reuse them on postback without
    ''' another call here.
    ''' </summary>
    Public Sub s_inicializar(p_int_idOrden As Integer, p_int_idEquipo As Integer, p_int_idGrupo As Integer)
        ViewState("idOrden") = p_int_idOrden
        ViewState("idEquipo") = p_int_idEquipo
        ViewState("idGrupo") = p_int_idGrupo
        s_enlazar()
    End Sub

    Sub s_enlazar()
        grd_variables.DataSource = Equipo.f_dtt_variables(ViewState("idEquipo"), ViewState("idGrupo"))
        grd_variables.DataBind()
    End Sub

    Sub s_registrar() Handles btn_registrar.Click
        For Each row As GridViewRow In grd_variables.Rows
            Dim str_valor As String = CType(row.FindControl("txt_valor"), TextBox).Text
            ' Blank boxes are skipped, so only filled rows add a reading; the row's data key is
            ' the variable id.
            If str_valor <> "" Then Equipo.s_registrarLectura(grd_variables.DataKeys(row.RowIndex).Value, ViewState("idOrden"), str_valor)
        Next
        ' Rebinding reloads each variable's latest reading, so the values just saved appear.
        s_enlazar()
    End Sub
End Class
