''' <summary>
''' Creates a profile and a user whose Gob_Accesos rows grant only LeerDatos on four screens, then
''' signs in as that user and opens each of those screens. On every screen, each cmd button other
''' than a refresh must be enabled exactly when its name contains Consultar.
''' </summary>
Public Class SoloConsultaTests
    Inherits Programa

    <Fact>
    Public Sub PerfilQueSoloConsulta_DejaSoloConsultarEnTiposRegionesGruposYPermisos()
        ' Unico puts a space between prefix and suffix; removing it lets the same text serve as
        ' both the user name and the profile name.
        Dim Usuario As String = Unico("LECTOR").Replace(" ", "")
        Servidor.Valor("INSERT INTO Gob_Perfiles (Perfil, Tipo_Perfil, Estatus) VALUES ('" & Usuario & "', 1, 'ACTIVO')")
        Dim Perfil As Integer = Servidor.Valor("SELECT Id_Perfil FROM Gob_Perfiles WHERE Perfil = '" & Usuario & "'")
        Servidor.Valor("INSERT INTO Gob_Usuarios (usuario, contraseña, nombre, Id_Perfil, TipoPerfil, Estatus) VALUES ('" & Usuario & "', 'lector', 'Lector', " & Perfil & ", 'Incluyente', 1)")
        Servidor.Valor("INSERT INTO Gob_Accesos (Id_Perfil, Id_Forma, LeerDatos, InsertarDatos, ActualizarDatos, EliminarDatos) SELECT " & Perfil &
                       ", Id_Forma, 1, 0, 0, 0 FROM Gob_Formas WHERE Forma IN ('FrmTipEmpresas', 'FrmRegZon', 'frmGrupos', 'frmUsuariosPermisos')")
        Dim Principal As MdiPrincipal = Entrar(Usuario, "lector")

        Dim Tipos As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Principal)
        Elegir(Buscar(Of DataGridView)(Tipos, "Grid"), "SERVICIOS")
        ' A consult and accept round trip runs first, so the buttons are checked after the form
        ' has returned from capture mode.
        Clic(Tipos, "cmdConsultar")
        Clic(Tipos, "CmdAceptar")
        For Each f As Form In {Tipos, Abrir(Of FrmRegZon)(Principal), Abrir(Of frmGrupos)(Principal), Abrir(Of frmUsuariosPermisos)(Principal)}
            Dim Acciones = TodosLosBotones(f).Where(Function(x) x.Name.StartsWith("cmd") AndAlso Not x.Name.Contains("Refrescar")).ToList()
            Assert.Equal(If(TypeOf f Is FrmRegZon OrElse TypeOf f Is frmUsuariosPermisos, 8, 4), Acciones.Count)
            Assert.All(Acciones, Sub(b) Assert.True(b.Enabled = b.Name.Contains("Consultar"), f.Name & "." & b.Name))
        Next
    End Sub

    Private Function TodosLosBotones(ByVal c As Control) As IEnumerable(Of Button)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) If(TypeOf h Is Button, {CType(h, Button)}, TodosLosBotones(h)))
    End Function
End Class
