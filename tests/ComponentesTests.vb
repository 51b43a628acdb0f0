''' <summary>
''' Checks over HTTP that the local page, given a control file in c and a value in p, shows that
''' value as the origin id, and that a non-numeric value fails without showing one.
''' </summary>
Public Class ComponentesTests

    Private Function Abrir(ByVal p_str As String) As String
        Return New System.Net.WebClient().DownloadString("http://127.0.0.1:8080/ejemplo.aspx?" & p_str)
    End Function

    <Xunit.Fact>
    Public Sub Otros_muestra_el_id()
        ' The trailing < stops a longer number such as 420 from matching.
        Xunit.Assert.Contains("Origen: 42<", Abrir("c=cat_pop_unificarOtros.ascx&p=42"))
    End Sub

    <Xunit.Fact>
    Public Sub Temarios_muestra_el_id()
        Xunit.Assert.Contains("Origen: 7<", Abrir("c=cat_pop_unificarTemarios.ascx&p=7"))
    End Sub

    <Xunit.Fact>
    Public Sub Parametro_no_numerico_da_error_sin_enlazar()
        ' WebClient throws on an error status, but the exception's Response still carries the
        ' error page body.
        Dim ex = Xunit.Assert.Throws(Of System.Net.WebException)(Function() Abrir("c=cat_pop_unificarOtros.ascx&p=x"))
        Dim body = New System.IO.StreamReader(ex.Response.GetResponseStream()).ReadToEnd()
        Xunit.Assert.Contains("FormatException", body)
        Xunit.Assert.DoesNotContain("Origen: ", body)
    End Sub

End Class
