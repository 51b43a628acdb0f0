' Stand-in for controles_general_unificar of samm_controles, another assembly of the application: shows the origin id it is bound to.
Public Class controles_general_unificar
    Inherits System.Web.UI.WebControls.Label

    Public a_int_idOrigen As Integer

    Public Sub s_enlazar()
        Text = "Origen: " & a_int_idOrigen
    End Sub

End Class
