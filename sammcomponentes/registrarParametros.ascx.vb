' Splits an equipment and group identifier out of the parameter string and initializes
' ort_variables1 with both.
Imports samm_logica
Imports samm_controles
Partial Class controles_equ_pop_registrarParametros
    Inherits Componente
    Public Overrides Sub s_establecerParametro(ByVal p_str As String)
        MyBase.s_establecerParametro(p_str)
        Dim int_idEquipo As Integer = 0
        Dim int_idGrupo As Integer = 0
        ' "12|3" gives equipment 12 and group 3, while "12" gives equipment 12 and group 0; a
        ' non-numeric part makes CInt throw.
        If p_str.Contains("|") Then
            int_idEquipo = CInt(p_str.Split("|"c)(0))
            int_idGrupo = CInt(p_str.Split("|"c)(1))
        Else
            int_idGrupo = 0
            int_idEquipo = CInt(p_str)
        End If
        ort_variables1.s_inicializar(-1, int_idEquipo, int_idGrupo)
    End Sub
End Class
