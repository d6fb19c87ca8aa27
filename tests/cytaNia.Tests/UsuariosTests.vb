Imports cytaNia.My
Imports System.IO
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Usuarios (frmUsuarios), abierta desde el grupo Configuración del menú lateral: alta con el
''' empleado elegido en FrmSelectEmpleado y su empresa y sucursal por omisión, cambio, consulta,
''' baja y reactivación, filtros y exportación.
''' </summary>
Public Class UsuariosTests
    Inherits Programa

    ''' <summary>
    ''' Logs in and opens the Configuración group of the side menu before opening frmUsuarios from
    ''' the main window.
    ''' </summary>
    Private Function AbrirUsuarios() As frmUsuarios
        Dim Principal As MdiPrincipal = Entrar()
        Buscar(Of Button)(Principal, "btnConfiguracion").PerformClick()
        Return Abrir(Of frmUsuarios)(Principal)
    End Function

    ''' <summary>
    ''' Reads one column or || expression for a login. Convert.ToString turns numbers into text and
    ''' Nothing or DBNull into an empty string, so tests can compare strings such as 0 and 1.
    ''' </summary>
    Private Function Dato(ByVal Campo As String, ByVal Usuario As String) As String
        Return Convert.ToString(Servidor.Valor("SELECT " & Campo & " FROM Gob_Usuarios WHERE usuario = '" & Usuario & "'"))
    End Function

    ' Da de alta un usuario con el empleado que el filtro deja primero y su empresa y sucursal.
    Private Function NuevoUsuario(ByVal f As frmUsuarios, ByVal Empleado As String, ByVal Empresa As String, ByVal Sucursal As String) As String
        ' The login is u plus eight hex digits of a new GUID, nine characters in all.
        Dim U As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Clic(f, "cmdNuevo")
        f.txt_i_Usuario.Text = U
        f.txt_i_Pass.Text = "clave"
        f.txt_i_PreAlias.Text = "Lic."
        f.txt_i_Nombre.Text = "Nombre " & U
        ' Index 0 of the profile type, group 1 and profile 2 are stored as Incluyente, CORPORATIVO
        ' and CONSULTA, as the first test reads back.
        f.cmb_i_TipPerfil.SelectedIndex = 0
        f.cmb_i_Grupo.SelectedValue = 1
        f.cmb_i_Perfil.SelectedValue = 2
        Mensajes.AlAbrir("FrmSelectUser", Sub(s As FrmSelectEmpleado)
                                              s.txtFiltro.Text = Empleado
                                              ' The filter must leave the wanted employee in the
                                              ' first row, because that row is the one selected
                                              ' and accepted.
                                              s.Grid.CurrentCell = s.Grid.Rows(0).Cells(0)
                                              s.btnAceptar.PerformClick()
                                          End Sub)
        Clic(f, "BtnBuscaEmpleado")
        ' Mensajes atiende cada ventana una sola vez: la siguiente búsqueda abre una instancia nueva.
        MyProject.Forms.FrmSelectEmpleado = Nothing
        ' Company and branch are set only after the employee search, because the companies offered
        ' follow the chosen employee.
        f.cmb_EmpDef.SelectedValue = Empresa
        f.cmb_SucDef.SelectedValue = Sucursal
        Clic(f, "CmdAceptar")
        Return U
    End Function

    <Fact>
    Public Sub Usuarios_SeDanDeAltaConEmpleadoEmpresaYSucursalSeModificanYSeConsultan()
        Dim f As frmUsuarios = AbrirUsuarios()
        Dim A As String = NuevoUsuario(f, "Ramírez", "EMP02", "SUC02")
        Assert.Equal("El usuario " & A & " se dio de alta correctamente", Mensajes.Ultimo())
        ' Ramírez is employee 3. Estatus 1 marks an active user, and deactivation later stores 0.
        Assert.Equal("3|1|CORPORATIVO|2|CONSULTA|Incluyente|1|EMP02|SUC02", Dato("Empleado || '|' || Id_Grupo || '|' || grupo || '|' || Id_Perfil || '|' || Perfil || '|' || TipoPerfil || '|' || Estatus || '|' || Id_Empresa_Default || '|' || Id_Sucursal_Default", A))
        ' Juan Pérez trabaja en EMP01 y EMP02: la lista de empresas es la suya.
        Dim B As String = NuevoUsuario(f, "Pérez", "EMP01", "SUC01")
        Assert.Equal("1|EMP01|SUC01", Dato("Empleado || '|' || Id_Empresa_Default || '|' || Id_Sucursal_Default", B))
        ' The grid's third column joins prefix and name, giving Lic. followed by Nombre and the
        ' login.
        Assert.Equal("Lic. Nombre " & B, Elegir(f.Grid, B).Cells(2).Value)

        Elegir(f.Grid, A)
        Clic(f, "cmdModificar")
        ' Modify reloads every stored choice into the capture controls, including the employee id
        ' and the default company and branch.
        Assert.Equal({"Incluyente", "CORPORATIVO", "CONSULTA", "3", "EMP02", "SUC02"}, {f.cmb_i_TipPerfil.Text, f.cmb_i_Grupo.Text, f.cmb_i_Perfil.Text, f.Txt_IdEmpleado.Text, f.cmb_EmpDef.Text, f.cmb_SucDef.Text})
        f.txt_i_Correo.Text = A & "@cytania.mx"
        ' Index 1 stores Excluyente, and the modifying user, admin, is recorded in Id_Usuario_fum.
        f.cmb_i_TipPerfil.SelectedIndex = 1
        Clic(f, "CmdAceptar")
        Assert.Contains("Usuario: " & A & " modificada correctamente", Mensajes.Textos)
        Assert.Equal(A & "@cytania.mx|Excluyente|admin", Dato("Correo || '|' || TipoPerfil || '|' || Id_Usuario_fum", A))
        Assert.Equal("Excluyente", Elegir(f.Grid, A).Cells(5).Value)

        Elegir(f.Grid, B)
        Clic(f, "cmdConsultar")
        Assert.Equal(B, f.txt_i_Usuario.Text)
        Assert.Equal("SUC01", f.cmb_SucDef.Text)
        ' Consultation disables the capture panel, and Aceptar then returns to the list tab.
        Assert.False(f.pnl_Captura.Enabled)
        Clic(f, "CmdAceptar")
        Assert.Same(f.TabConsulta, f.SSTab.SelectedTab)
    End Sub

    <Fact>
    Public Sub Eliminar_DesactivaElUsuarioYActivarLoReactiva()
        Dim f As frmUsuarios = AbrirUsuarios()
        Dim U As String = NuevoUsuario(f, "Morales", "EMP02", "SUC02")
        Elegir(f.Grid, U)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("0", Dato("Estatus", U))
        ' The deactivated user stays listed exactly once and is grayed, while the first row is
        ' not.
        Assert.Equal(Color.LightGray, Elegir(f.Grid, U).DefaultCellStyle.BackColor)
        Assert.NotEqual(Color.LightGray, f.Grid.Rows(0).DefaultCellStyle.BackColor)
        Assert.Equal(1, f.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(1).Value = U))

        ' With an inactive user selected, the delete button offers &Activar, and confirming
        ' restores Estatus 1 and the normal color.
        Assert.Equal("&Activar", Buscar(Of Button)(f, "cmdEliminar").Text)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("Usuario: " & U & " alterada correctamente", Mensajes.Ultimo())
        Assert.Equal("1", Dato("Estatus", U))
        Assert.NotEqual(Color.LightGray, Elegir(f.Grid, U).DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Public Sub Usuario_SinDatosObligatoriosSeRechaza()
        Dim f As frmUsuarios = AbrirUsuarios()
        Dim U As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Clic(f, "cmdNuevo")
        f.txt_i_Usuario.Text = U
        f.txt_i_Pass.Text = "clave"
        ' Only login and password are given, so the save is refused, nothing is inserted and
        ' Aceptar stays enabled.
        Clic(f, "CmdAceptar")
        Assert.Equal("Datos obligatorios vaciós, Verifica la Información ", Mensajes.Ultimo())
        Assert.Equal("0", Convert.ToString(Servidor.Valor("SELECT COUNT(*) FROM Gob_Usuarios WHERE usuario = '" & U & "'")))
        Assert.True(Buscar(Of Button)(f, "CmdAceptar").Enabled)
    End Sub

    <Fact>
    Public Sub FiltrosYExportar_MuestranYEscribenLosUsuariosElegidos()
        Dim f As frmUsuarios = AbrirUsuarios()
        f.txt_usuario.Text = "consul"
        ' Button2 applies the login filter, and consul matches only consulta.
        Clic(f, "Button2")
        Assert.Equal({"consulta"}, f.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray())
        f.txt_usuario.Text = ""
        f.txt_nombre.Text = "Administrador"
        ' No button is clicked after the name and status changes, yet the grid already shows only
        ' admin, so these controls refresh the list themselves.
        f.cmb_estatus.SelectedIndex = 1
        Assert.Equal({"admin"}, f.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray())

        ' Files written from one second earlier count as this export, which allows for timestamp
        ' granularity. Single fails if none or more than one qualify.
        Dim Antes As Date = Date.Now.AddSeconds(-1)
        Clic(f, "Button1")
        Assert.StartsWith("¿Desea exportar", Mensajes.Textos(0))
        Dim Csv As FileInfo = New DirectoryInfo(Path.GetTempPath()).GetFiles("frmUsuarios_*.csv").Where(Function(a) a.LastWriteTime >= Antes).Single()
        ' The file has two lines, the header and admin's record, quoted field by field.
        Assert.Equal(2, File.ReadAllLines(Csv.FullName).Length)
        Assert.Contains("""1"",""admin"",""Ing. Administrador del sistema""", File.ReadAllText(Csv.FullName))
    End Sub
End Class
