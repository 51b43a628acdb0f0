' Parses the parameter as the origin id for uni_unificar before binding it; non-numeric text makes
' Integer.Parse throw.
Partial Class controles_cat_pop_unificarOtros
    Inherits Componente

    Public Overrides Sub s_establecerParametro(ByVal p_str As String)
        MyBase.s_establecerParametro(p_str)
        uni_unificar.a_int_idOrigen = Integer.Parse(p_str)
        uni_unificar.s_enlazar()
    End Sub

End Class
