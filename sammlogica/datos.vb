''' <summary>Consultas con parametros a la base samm</summary>
Public Class datos
    Public Shared Function f_dtt_consultar(p_str_sql As String, ParamArray p_obj() As Object) As DataTable
        ' ODBC uses positional ? markers, so parameters are added unnamed in the same order as
        ' p_obj.
        Dim cmd As New OdbcCommand(p_str_sql, New OdbcConnection(ConfigurationManager.ConnectionStrings("samm").ConnectionString))
        For Each obj In p_obj
            cmd.Parameters.AddWithValue("", obj)
        Next
        f_dtt_consultar = New DataTable
        ' Fill opens and closes the connection itself.
        Call New OdbcDataAdapter(cmd).Fill(f_dtt_consultar)
    End Function

    Public Shared Sub s_ejecutar(p_str_sql As String, ParamArray p_obj() As Object)
        ' Statements without results reuse the query path; the returned table is discarded.
        f_dtt_consultar(p_str_sql, p_obj)
    End Sub
End Class
