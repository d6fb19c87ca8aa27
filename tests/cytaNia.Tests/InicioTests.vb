Imports cytaNia.My

Public Class InicioTests
    Inherits Programa

    <Fact>
    Public Sub Entrar_AbreLaVentanaPrincipalConElUsuarioLosColoresYElMenuDelPerfil()
        Dim Principal As MdiPrincipal = Entrar()

        Assert.True(Principal.Visible)
        Assert.False(MyProject.Forms.frmLogin.Visible)
        Assert.Equal("admin", Principal.lblUsuario.Text)
        Assert.Equal(Drawing.ColorTranslator.FromHtml("#1a7508"), Principal.StatusStrip.BackColor)
        Assert.Contains(Buscar(Of Panel)(Principal, "panelGeneralSubMenu").Controls.Cast(Of Control)(), Function(b) b.Name = "FrmTipEmpresas")
        Assert.Contains(Buscar(Of Panel)(Principal, "panelOperacionesSubMenu").Controls.Cast(Of Control)(), Function(b) b.Name = "FrmModulos")
    End Sub
End Class
