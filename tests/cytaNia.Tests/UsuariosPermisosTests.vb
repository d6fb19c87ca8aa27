''' <summary>
''' Drives frmUsuariosPermisos through its two tabs. The first tab manages permission types in
''' Gob_TipoPermisos with the cmd_1 buttons and Grid_1. The second assigns those types to users in
''' Gob_UsuariosPermisos with the cmd_2 buttons and Grid_2. Assignments refer to a type by its name,
''' so a type is captured before it is assigned, and SSTab is switched to TabAsignaciones before any
''' cmd_2 button is used. Each check reads the resulting row back with Servidor.Valor or inspects
''' the grids, their row colors and the exported text.
''' </summary>
Public Class UsuariosPermisosTests
    Inherits Programa

    <Fact>
    Public Sub PermisoYAsignacion_SeAgreganModificanConsultanDesactivanYExportan()
        Dim f As frmUsuariosPermisos = Abrir(Of frmUsuariosPermisos)(Entrar())
        Dim Tipos As String() = {Unico("PERMISO"), Unico("PERMISO")}
        For Each Nuevo As String In Tipos
            Clic(f, "cmd_1_Nuevo")
            f.txt_1_Permiso.Text = Nuevo
            f.txt_1_Descripcion.Text = "Autoriza cancelaciones"
            Clic(f, "Cmd_1_Aceptar")
        Next
        Dim Tipo As String = Tipos(0)
        ' Id_Permiso is assigned by the database, and the modify step must show the same value in
        ' txt_1_ID.
        Dim Id As Integer = Servidor.Valor("SELECT Id_Permiso FROM Gob_TipoPermisos WHERE TipoPermiso = '" & Tipo & "'")

        Elegir(f.Grid_1, Tipo)
        Clic(f, "cmd_1_Modificar")
        Assert.Equal(Id.ToString(), f.txt_1_ID.Text)
        f.txt_1_Descripcion.Text = "Autoriza devoluciones"
        Clic(f, "Cmd_1_Aceptar")
        Assert.Equal("Autoriza devoluciones", Servidor.Valor("SELECT Descripcion FROM Gob_TipoPermisos WHERE Id_Permiso = " & Id))

        Elegir(f.Grid_1, Tipo)
        Clic(f, "cmd_1_Consultar")
        Assert.Equal("Autoriza devoluciones", f.txt_1_Descripcion.Text)
        Assert.False(f.pnl_1_datos.Enabled)
        Clic(f, "Cmd_1_Aceptar")

        f.SSTab.SelectedTab = f.TabAsignaciones
        For i As Integer = 0 To 1 ' consulta gets the first type, admin the second
            Dim Usuario As String = {"consulta", "admin"}(i)
            Clic(f, "cmd_2_Nuevo")
            ' The user dialog opens inside the btn_2_BuscarUs click, so its handler is registered
            ' first. Usuario is declared inside the loop, so each handler picks the row whose
            ' first cell is that pass's login and accepts, and the login must then appear in
            ' txt_2_Usuario.
            Mensajes.AlAbrir("FrmSelectUser", Sub(s)
                                                  Dim g As DataGridView = Buscar(Of DataGridView)(s, "Grid")
                                                  g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value.ToString = Usuario).Cells(0)
                                                  Buscar(Of Button)(s, "btnAceptar").PerformClick()
                                              End Sub)
            Clic(f, "btn_2_BuscarUs")
            Assert.Equal(Usuario, f.txt_2_Usuario.Text)
            Buscar(Of ComboBox)(f, "cmb_2_TipoPerm").Text = Tipos(i)
            f.cmb_2_PermisoAct.Text = "SI"
            Clic(f, "Cmd_2_Aceptar")
        Next
        ' Grid_2 shows the user's name beside each assignment: admin is listed as Administrador
        ' del sistema and consulta as Usuario de consulta.
        Assert.Equal("Administrador del sistema", Elegir(f.Grid_2, Tipos(1), 2).Cells(1).Value)
        Assert.Equal("SI", Servidor.Valor("SELECT Permiso FROM Gob_UsuariosPermisos WHERE Id_Usuario = 'consulta' AND TipoPermiso = '" & Tipo & "'"))
        Assert.Equal("Usuario de consulta", Elegir(f.Grid_2, Tipo, 2).Cells(1).Value)

        ' Modify acts on the consulta row selected just above. Setting Permiso to NO paints that
        ' row LightSalmon, while admin's SI row keeps another color.
        Clic(f, "cmd_2_Modificar")
        f.cmb_2_PermisoAct.Text = "NO"
        Clic(f, "Cmd_2_Aceptar")
        Assert.Equal("NO", Servidor.Valor("SELECT Permiso FROM Gob_UsuariosPermisos WHERE Id_Usuario = 'consulta' AND TipoPermiso = '" & Tipo & "'"))
        Assert.NotEqual(Drawing.Color.LightSalmon, Elegir(f.Grid_2, Tipos(1), 2).DefaultCellStyle.BackColor)
        Assert.Equal(Drawing.Color.LightSalmon, Elegir(f.Grid_2, Tipo, 2).DefaultCellStyle.BackColor)

        Clic(f, "cmd_2_Consultar")
        Assert.Equal(Tipo, Buscar(Of ComboBox)(f, "cmb_2_TipoPerm").Text)
        Assert.False(f.pnl_2_datos.Enabled)
        Clic(f, "Cmd_2_Aceptar")

        Elegir(f.Grid_2, Tipo, 2)
        ' Deactivating consulta's assignment leaves admin's assignment of Tipos(1) in the export.
        Clic(f, "cmd_2_Eliminar")
        Clic(f, "Cmd_2_Aceptar")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_UsuariosPermisos WHERE Id_Usuario = 'consulta' AND TipoPermiso = '" & Tipo & "'"))
        Assert.Contains(Tipos(1), Exportar(f, "btn_2_Exportar"))

        f.SSTab.SelectedTab = f.TabPermisos
        ' The type itself is deactivated last, after it has been used in assignments, and the type
        ' export still contains the other type.
        Elegir(f.Grid_1, Tipo)
        Clic(f, "cmd_1_Eliminar")
        Clic(f, "Cmd_1_Aceptar")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_TipoPermisos WHERE Id_Permiso = " & Id))
        Assert.Contains(Tipos(1), Exportar(f, "btn_1_Exportar"))
    End Sub

    <Fact>
    Public Sub PermisoSinDescripcionYAsignacionSinUsuario_SeRechazanConSuMensaje()
        Dim f As frmUsuariosPermisos = Abrir(Of frmUsuariosPermisos)(Entrar())
        Dim Tipo As String = Unico("PERMISO")
        Clic(f, "cmd_1_Nuevo")
        f.txt_1_Permiso.Text = Tipo
        ' Without a description the type is refused, so no Id_Permiso exists for the name.
        ' Likewise, an assignment with no user chosen is refused, and no row with an empty user is
        ' stored.
        Clic(f, "Cmd_1_Aceptar")
        Assert.Equal("El permiso y la descripción es Obligatorio, Verifica la Información ", Mensajes.Ultimo())
        Assert.Null(Servidor.Valor("SELECT Id_Permiso FROM Gob_TipoPermisos WHERE TipoPermiso = '" & Tipo & "'"))

        f.SSTab.SelectedTab = f.TabAsignaciones
        Clic(f, "cmd_2_Nuevo")
        Buscar(Of ComboBox)(f, "cmb_2_TipoPerm").Text = "DESCUENTOS"
        f.cmb_2_PermisoAct.Text = "SI"
        Clic(f, "Cmd_2_Aceptar")
        Assert.Equal("Datos faltantes obligatorios, Verifica la Información ", Mensajes.Ultimo())
        Assert.Null(Servidor.Valor("SELECT Id_Usuario FROM Gob_UsuariosPermisos WHERE Id_Usuario = ''"))
    End Sub

    <Fact>
    Public Sub AsignacionInactiva_SeReactivaConElMismoBoton()
        Dim Tipo As String = Unico("PERMISO")
        ' The type and an INACTIVO assignment for admin are inserted directly, so the form opens
        ' with that row in gray.
        Servidor.Valor("INSERT INTO Gob_TipoPermisos (TipoPermiso, Descripcion, Estatus) VALUES ('" & Tipo & "', 'Autoriza cortes', 'ACTIVO')")
        Servidor.Valor("INSERT INTO Gob_UsuariosPermisos (Id_Usuario, TipoPermiso, Permiso, Estatus) VALUES ('admin', '" & Tipo & "', 'SI', 'INACTIVO')")
        Dim f As frmUsuariosPermisos = Abrir(Of frmUsuariosPermisos)(Entrar())
        f.SSTab.SelectedTab = f.TabAsignaciones
        Assert.Equal(Drawing.Color.LightGray, Elegir(f.Grid_2, Tipo, 2).DefaultCellStyle.BackColor)
        Clic(f, "cmd_2_Eliminar")
        ' On an inactive assignment, the delete button asks to reactivate, naming both type and
        ' user, and the status returns to ACTIVO.
        Clic(f, "Cmd_2_Aceptar")
        Assert.Contains("Desea reactivar el permiso: " & Tipo & " del usuario: admin ?", Mensajes.Textos)
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_UsuariosPermisos WHERE TipoPermiso = '" & Tipo & "'"))
    End Sub
End Class
