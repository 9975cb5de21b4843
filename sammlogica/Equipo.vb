''' <summary>Equipos, sus variables y lecturas</summary>
Public Class Equipo
    ''' <summary>Equipos de la campana y la empresa, con el texto en el nombre</summary>
    Public Shared Function f_dtt_equiposCampana(p_int_idCampana As Integer, p_bol_pendientes As Boolean, p_str_empresa As String, p_str_nombre As String) As DataTable
        Return datos.f_dtt_consultar("SELECT id,nombre FROM equipo JOIN campana_equipo ON id_equipo=id WHERE id_campana=? AND (pendiente OR NOT ?) AND id_empresa=? AND nombre LIKE '%'||?||'%' ORDER BY id", p_int_idCampana, p_bol_pendientes, CInt(p_str_empresa), p_str_nombre)
    End Function

    ''' <summary>Variables del grupo (0: todas) con su ultimo valor</summary>
    Public Shared Function f_dtt_variables(p_int_idEquipo As Integer, p_int_idGrupo As Integer) As DataTable
        Return datos.f_dtt_consultar("SELECT *,(SELECT valor FROM lectura WHERE id_variable=v.id ORDER BY id DESC LIMIT 1) AS valor FROM variable v WHERE id_equipo=? AND ? IN (0,id_grupo) ORDER BY id", p_int_idEquipo, p_int_idGrupo)
    End Function

    Public Shared Sub s_registrarLectura(p_int_idVariable As Integer, p_int_idOrden As Integer, p_str_valor As String)
        datos.s_ejecutar("INSERT INTO lectura(id_variable,id_orden,valor) VALUES(?,?,?)", p_int_idVariable, p_int_idOrden, p_str_valor)
    End Sub
End Class
