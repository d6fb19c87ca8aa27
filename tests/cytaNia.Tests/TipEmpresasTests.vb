Public Class TipEmpresasTests
    Inherits Catalogo

    <Fact>
    Public Sub TipoEmpresa_SeAgregaModificaConsultaDesactivaYExporta()
        Dim f As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Entrar())
        Dim Grid As DataGridView = Buscar(Of DataGridView)(f, "Grid")
        Dim Nombre As String = Unico("TIPO")
        Dim Filas As Integer = Servidor.Valor("SELECT COUNT(*) FROM Gob_TipoEmpresa")

        Clic(f, "cmdNuevo")
        f.txt_TipEmpr.Text = Nombre
        f.txt_Actividad.Text = "Venta al mayoreo"
        Clic(f, "CmdAceptar")
        Dim Clave As String = Servidor.Valor("SELECT Cve_TipoEmpresa FROM Gob_TipoEmpresa WHERE TipoEmpresa = '" & Nombre & "'")
        Assert.Equal(If(Filas + 1 < 10, "T0", "T") & (Filas + 1), Clave)
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_TipoEmpresa WHERE Cve_TipoEmpresa = '" & Clave & "'"))

        Elegir(Grid, Nombre)
        Clic(f, "cmdModificar")
        Assert.Equal(Clave, f.txt_clave.Text)
        f.txt_Actividad.Text = "Venta al menudeo"
        Clic(f, "CmdAceptar")
        Assert.Equal("Venta al menudeo", Servidor.Valor("SELECT Actividad FROM Gob_TipoEmpresa WHERE Cve_TipoEmpresa = '" & Clave & "'"))

        Elegir(Grid, Nombre)
        Clic(f, "cmdConsultar")
        Assert.Equal("Venta al menudeo", f.txt_Actividad.Text)
        Assert.False(f.txt_TipEmpr.Enabled)
        Clic(f, "CmdAceptar")
        Assert.True(f.txt_TipEmpr.Enabled)

        Elegir(Grid, Nombre)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_TipoEmpresa WHERE Cve_TipoEmpresa = '" & Clave & "'"))
        Assert.Equal(Drawing.Color.LightGray, Elegir(Grid, Nombre).DefaultCellStyle.BackColor)

        Assert.Contains(Nombre, Exportar(f, "BtnExporta_a_Excel"))
    End Sub
End Class
