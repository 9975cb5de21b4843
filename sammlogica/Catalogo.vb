''' <summary>Items del catalogo y sus listas de precio</summary>
Public Class Catalogo
    ''' <summary>Listas de precio del item; filtro en 0: cualquiera</summary>
    Public Shared Function f_dtt_listasDePrecioXCatalogo(p_int_idCatalogo As Integer, p_int_idLista As Integer, p_int_idEmpresa As Integer) As DataTable
        ' "? IN (0,id)" passes when the filter is 0 or equals the column, e.g. list 0 returns
        ' every list of the catalog, list 5 only id 5; the company filter works the same way.
        Return datos.f_dtt_consultar("SELECT * FROM lista_precio WHERE id_catalogo=? AND ? IN (0,id) AND ? IN (0,id_empresa) ORDER BY id", p_int_idCatalogo, p_int_idLista, p_int_idEmpresa)
    End Function

    Public Shared Function f_dtt_otrosCatalogos(p_int_idCatalogo As Integer) As DataTable
        Return datos.f_dtt_consultar("SELECT * FROM catalogo WHERE id<>? ORDER BY nombre", p_int_idCatalogo)
    End Function

    Public Shared Sub s_unificar(p_int_idOrigen As Integer, p_int_idDestino As Integer)
        ' Price lists are repointed before the origin item is deleted, so no list is left
        ' referring to the removed id.
        datos.s_ejecutar("UPDATE lista_precio SET id_catalogo=? WHERE id_catalogo=?", p_int_idDestino, p_int_idOrigen)
        datos.s_ejecutar("DELETE FROM catalogo WHERE id=?", p_int_idOrigen)
    End Sub
End Class
