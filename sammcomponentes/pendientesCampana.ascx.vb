' Fills the equipment grid from Equipo.f_dtt_equiposCampana whenever the component is bound to a
' record.
Imports samm_controles
Imports samm_logica
Imports samm_web
Partial Class controles_equ_inc_pendientesCampana
    Inherits Componente
    Public Overrides Sub s_enlazar(ByVal p_id As Integer)
        ' The base binding runs first, and the grid is bound after it.
        MyBase.s_enlazar(p_id)
        s_bindEquipos()
    End Sub
    Sub s_bindEquipos()
        With griEquipos
            .s_enlazar( _
            Equipo.f_dtt_equiposCampana(a_int_idRegistro, True, web.f_str_empresaActual("equ_campana"), ""), _
            False _
            )
        End With
    End Sub
End Class
