''' <summary>
''' Integration tests that drive the site over HTTP on localhost, asking the host page to load a
''' control path and checking the HTML that comes back. f_str_get fetches a page synchronously.
''' f_str_post first fetches the same page, scrapes its form fields, fills the ones without a value
''' from the supplied values in order, and posts the form back. Posted forms may change stored data,
''' so later assertions depend on what has already run against the same database.
''' </summary>
Public Class Pruebas
    Shared cli As New HttpClient
    Const str_url = "http://127.0.0.1:8080/?control=~/controles/"

    Function f_str_get(p_str As String) As String
        ' Result blocks until the response arrives, which keeps each test sequential.
        Return cli.GetStringAsync(str_url & p_str).Result
    End Function

    Function f_str_post(p_str As String, ParamArray p_str_valores() As String) As String
        Dim campos As New Dictionary(Of String, String), valores As New Queue(Of String)(p_str_valores)
        ' Group 1 is the field name and group 3 is its value attribute when one follows inside the
        ' tag; otherwise the tag closes with no value.
        For Each m As Match In Regex.Matches(f_str_get(p_str), "name=""(\S+)""[^>]*?(value=""(\S*)""|>)")
            ' Fields without a value take the next supplied value, e.g. "9" then "". A later field
            ' with the same name overwrites an earlier one. Running out of values makes Dequeue
            ' throw.
            campos(m.Groups(1).Value) = If(m.Groups(3).Success, m.Groups(3).Value, valores.Dequeue())
        Next
        Return cli.PostAsync(str_url & p_str, New FormUrlEncodedContent(campos)).Result.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' Each row gives a control path with query, a pattern that must match and one that must not;
    ''' "|" is regex alternation, so "Motor|Grua|Pala" fails if any of the three appears.
    ''' </summary>
    <Theory>
    <InlineData("general/valorLista.ascx&id=2", "Lista B", "Lista A")>
    <InlineData("general/bocadillo.ascx", "bocadillo", "Lista")>
    <InlineData("equ/inc/pendientesCampana.ascx&id=1", "Bomba", "Motor|Grua|Pala")>
    <InlineData("equ/pop/registrarParametros.ascx&p=1|1", "<td>Presion</td><td>7</td>", "Caudal")>
    <InlineData("equ/pop/registrarParametros.ascx&p=1", "Caudal", "Nivel")>
    Sub s_listar(p_str As String, p_str_esta As String, p_str_noEsta As String)
        Dim str_html = f_str_get(p_str)
        Assert.Matches(p_str_esta, str_html)
        Assert.DoesNotMatch(p_str_noEsta, str_html)
    End Sub

    <Fact>
    Sub s_aceptar()
        Assert.Contains("Aceptado", f_str_post("general/valorLista.ascx&id=2"))
    End Sub

    <Fact>
    Sub s_unificar()
        Assert.Contains("Unificado en Tuerca", f_str_post("cat/pop/unificarProductos.ascx&p=3", "2"))
        Assert.Contains("Lista C", f_str_get("general/valorLista.ascx&id=2"))
        Assert.DoesNotMatch(">(Tornillo|Perno)<", f_str_get("cat/pop/unificarProductos.ascx&p=1"))
    End Sub

    <Fact>
    Sub s_registrar()
        ' The two empty inputs receive "9" and ""; the pattern expects Nivel to show 9 and a later
        ' Carga row to show 3.
        Assert.Matches("<td>Nivel</td><td>9</td>[\s\S]*<td>Carga</td><td>3</td>", f_str_post("equ/pop/registrarParametros.ascx&p=2", "9", ""))
    End Sub
End Class
