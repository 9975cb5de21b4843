''' <summary>
''' Reads a named appSettings value, returning Nothing when the key is absent.
''' </summary>
Public Class web
    ''' <summary>Empresa actual, de appSettings</summary>
    Public Shared Function f_str_empresaActual(p_str_llave As String) As String
        Return ConfigurationManager.AppSettings(p_str_llave)
    End Function
End Class
