' Navigation page whose three link buttons each store a form name in Session("ModoFormularios")
' and then redirect the browser. The stored name can differ from the redirect target: appeals
' store Apelacion.aspx but go to Apelaciones.aspx, and master hands store ManoMaestra.aspx but go
' to ManosMaestras.aspx.
Partial Class Manos
    Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        '
        ' CODEGEN: El Diseñador de Web Forms requiere esta llamada al método
        '
        InitializeComponent()
    End Sub
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub lbu_Apelaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbu_Apelaciones.Click
        ' The session value is written before Response.Redirect because Redirect ends the current
        ' response, so no later line in the handler would run.
        Session("ModoFormularios") = "Apelacion.aspx"
        Response.Redirect("Apelaciones.aspx")
    End Sub

    Private Sub lbu_Remates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbu_Remates.Click
        ' Unlike the other two buttons, the stored form name and the redirect target are the same
        ' page.
        Session("ModoFormularios") = "ProblemaRemates.aspx"
        Response.Redirect("ProblemaRemates.aspx")
    End Sub

    Private Sub lbu_ManoMaestro_Click(ByVal sender As Object, ByVal e _
                As System.EventArgs) Handles lbu_ManoMaestro.Click
        Session("ModoFormularios") = "ManoMaestra.aspx"
        Response.Redirect("ManosMaestras.aspx")
    End Sub
End Class
