<%@ Page Language="vb" %>
<script runat="server">
Sub Page_Load()
    Dim c As samm_componentes.Componente = LoadControl(Request("c"))
    Controls.Add(c)
    c.s_establecerParametro(Request("p"))
End Sub
</script>
