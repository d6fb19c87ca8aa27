Imports System.IO

''' <summary>
''' The Configuración screens: modules (FrmModulos), screens (frmFormulario), profiles
''' (FrmPerfiles) and the access rights of a profile (frmAccesos).
''' </summary>
Public Class ConfiguracionTests
    Inherits Programa

    ''' <summary>
    ''' Six upper-case hex digits taken from a new GUID for each test instance. They are appended to
    ''' every module, form and profile name, so rows made by one test never match the lookups and
    ''' filters of another test or of an earlier run.
    ''' </summary>
    Private ReadOnly Clave As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()

    ' A click on a cell, as the user makes it: the cell becomes current and CellClick is raised.
    Private Overloads Sub Clic(ByVal Grid As DataGridView, ByVal Fila As Integer, Optional ByVal Columna As Integer = 0)
        Grid.CurrentCell = Grid.Rows(Fila).Cells(Columna)
        ' OnCellClick is protected, so it is reached through reflection. CurrentCell is set first
        ' so that the form finds the same current row it would after a real click.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Columna, Fila)})
    End Sub

    Private Function Fila(ByVal Grid As DataGridView, ByVal Columna As Integer, ByVal Valor As String) As Integer
        ' Gives the index of the first row whose cell in Columna reads Valor. Convert.ToString
        ' turns Nothing and DBNull into an empty string, and First throws when no row matches,
        ' which fails the test at that point.
        Return Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(Columna).Value) = Valor).Index
    End Function

    ''' <summary>
    ''' Asserts nothing itself: callers read the outcome from Mensajes or from the table, which lets
    ''' the rejection test use it with a blank description.
    ''' </summary>
    Private Sub AltaModulo(ByVal Modulos As FrmModulos, ByVal Modulo As String, ByVal Descripcion As String)
        Clic(Modulos, "cmdNuevo")
        Buscar(Of TextBox)(Modulos, "txt_FilModulo").Text = Modulo
        Buscar(Of TextBox)(Modulos, "txt_FilDescripcion").Text = Descripcion
        Clic(Modulos, "CmdAceptar")
    End Sub

    <Fact>
    Public Sub Modulos_AltaModificaConsultaDaDeBajaFiltraYExporta()
        Dim Modulos As FrmModulos = Abrir(Of FrmModulos)(Entrar())
        AltaModulo(Modulos, "Compras" & Clave, "Órdenes de compra")
        AltaModulo(Modulos, "Almacen" & Clave, "Existencias")
        ' Only the latest message is checked, the one for the second alta.
        Assert.Equal("El modulo: Almacen" & Clave & " se registro correctamente", Mensajes.Ultimo())
        Dim Grid As DataGridView = Modulos.Grid
        Assert.Equal("Existencias", Grid.Rows(Fila(Grid, 1, "Almacen" & Clave)).Cells(2).Value)
        ' The title counts every row of the grid, including modules left by other tests, so the
        ' expected text is built from Rows.Count rather than a fixed number.
        Assert.Equal("( " & Grid.Rows.Count & ") Modulos", Modulos.Text)

        Clic(Grid, Fila(Grid, 1, "Compras" & Clave))
        Clic(Modulos, "cmdModificar")
        Buscar(Of TextBox)(Modulos, "txt_FilDescripcion").Text = "Compras y proveedores"
        Clic(Modulos, "CmdAceptar")
        ' The change is read back from Gob_Modulos itself, not just from the grid.
        Assert.Equal("Compras y proveedores", Servidor.Valor("SELECT Descipcion FROM Gob_Modulos WHERE Modulo = 'Compras" & Clave & "'"))

        Clic(Grid, Fila(Grid, 1, "Almacen" & Clave))
        Clic(Modulos, "cmdConsultar")
        Assert.Equal("Existencias", Buscar(Of TextBox)(Modulos, "txt_FilDescripcion").Text)
        ' Consultar shows the record with the key field locked; accepting ends that mode and
        ' unlocks the field again.
        Assert.False(Buscar(Of TextBox)(Modulos, "txt_FilModulo").Enabled)
        Clic(Modulos, "CmdAceptar")
        Assert.True(Buscar(Of TextBox)(Modulos, "txt_FilModulo").Enabled)

        Clic(Grid, Fila(Grid, 1, "Almacen" & Clave))
        Clic(Modulos, "cmdEliminar")
        Clic(Modulos, "CmdAceptar")
        ' A baja is logical: the row stays in Gob_Modulos with Estatus False and remains in the
        ' grid painted LightGray, while the still active Compras row keeps its colour.
        Assert.Equal(False, Servidor.Valor("SELECT Estatus FROM Gob_Modulos WHERE Modulo = 'Almacen" & Clave & "'"))
        Assert.Equal(Drawing.Color.LightGray, Grid.Rows(Fila(Grid, 1, "Almacen" & Clave)).DefaultCellStyle.BackColor)
        Assert.NotEqual(Drawing.Color.LightGray, Grid.Rows(Fila(Grid, 1, "Compras" & Clave)).DefaultCellStyle.BackColor)

        ' The INACTIVO status plus the Clave text as filter leave only the module given de baja
        ' above.
        Modulos.CboEstatusMod.Text = "INACTIVO"
        Buscar(Of TextBox)(Modulos, "txt_Region").Text = Clave
        Clic(Modulos, "btn_R_Refrescar")
        Assert.Equal({"Almacen" & Clave}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value))
        ' The export is split on line feeds with empty entries dropped, so two lines mean the
        ' header plus the one filtered row, with each field in double quotes.
        Dim Csv As String() = Exportar(Modulos, "btn_R_exportar").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(2, Csv.Length)
        Assert.Contains("""Almacen" & Clave & """,""Existencias""", Csv(1))
    End Sub

    <Fact>
    Public Sub Modulos_UnInactivoSeReactivaConSuPalabra()
        Dim Modulos As FrmModulos = Abrir(Of FrmModulos)(Entrar())
        AltaModulo(Modulos, "Nomina" & Clave, "Recibos")
        ' The same eliminar-and-accept steps toggle the status. The first pass asks to eliminar
        ' the active module and the second to reactivar the inactive one, so the module ends
        ' active again.
        For Each Palabra As String In {"eliminar", "reactivar"}
            Clic(Modulos.Grid, Fila(Modulos.Grid, 1, "Nomina" & Clave))
            Clic(Modulos, "cmdEliminar")
            Clic(Modulos, "CmdAceptar")
            ' Mensajes.Textos keeps every message shown, so the question is found even though
            ' other messages follow it.
            Assert.Contains("Deseas " & Palabra & " el modulo: Nomina" & Clave & " ?", Mensajes.Textos)
        Next
        Assert.Equal(True, Servidor.Valor("SELECT Estatus FROM Gob_Modulos WHERE Modulo = 'Nomina" & Clave & "'"))
    End Sub

    <Fact>
    Public Sub Modulos_SinDescripcionSeRechaza()
        Dim Modulos As FrmModulos = Abrir(Of FrmModulos)(Entrar())
        ' A description of two blanks counts as missing. Nothing is stored, and CmdAceptar stays
        ' enabled so the user can correct the entry.
        AltaModulo(Modulos, "Caja" & Clave, "  ")
        Assert.Equal("El modulo y la descripción es Obligatorio, Verifica la Información ", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM Gob_Modulos WHERE Modulo = 'Caja" & Clave & "'"))
        Assert.True(Buscar(Of Button)(Modulos, "CmdAceptar").Enabled)
    End Sub

    ''' <summary>
    ''' An empty Modulo leaves the module combo untouched, which Formas_SinModuloSeRechaza relies
    ''' on.
    ''' </summary>
    Private Sub AltaForma(ByVal Formas As frmFormulario, ByVal Forma As String, ByVal Modulo As String, ByVal Grupo As String)
        Clic(Formas, "cmdNuevo")
        Formas.txt_i_Forma.Text = Forma
        Formas.txt_i_Descripcion.Text = "Pantalla " & Forma
        Formas.txt_i_Tipo.Text = "CAT"
        If Modulo <> "" Then Formas.cmb_i_modulo.Text = Modulo
        Formas.cmb_i_grupo.Text = Grupo
        Clic(Formas, "CmdAceptar")
    End Sub

    <Fact>
    Public Sub Formas_AltaConModuloYGrupoModificaConsultaDaDeBajaFiltraYExporta()
        Dim Formas As frmFormulario = Abrir(Of frmFormulario)(Entrar())
        AltaForma(Formas, "frmCaja" & Clave, "Ventas", "EJEMPLO")
        AltaForma(Formas, "frmBancos" & Clave, "cytaNia", "GENERAL")
        Assert.Equal("La Forma: frmBancos" & Clave & " se registro correctamente", Mensajes.Ultimo())
        ' The stored Id_Modulo and Grupo are read in one query; Ventas is expected to have Id 2,
        ' the same value checked after the change below.
        Assert.Equal("2 EJEMPLO", Servidor.Valor("SELECT CAST(Id_Modulo AS nvarchar) + ' ' + Grupo FROM Gob_Formas WHERE Forma = 'frmCaja" & Clave & "'"))
        Dim Grid As DataGridView = Formas.Grid
        Dim Caja As DataGridViewRow = Grid.Rows(Fila(Grid, 1, "frmCaja" & Clave))
        ' Columns 3 to 5 show the module name, type and group as text.
        Assert.Equal({"Ventas", "CAT", "EJEMPLO", "1"}, {Caja.Cells(3).Value, Caja.Cells(4).Value, Caja.Cells(5).Value, Caja.Cells(6).Value})

        Clic(Grid, Fila(Grid, 1, "frmBancos" & Clave))
        Clic(Formas, "cmdModificar")
        ' Modificar loads the stored module and group back into the combos.
        Assert.Equal("cytaNia", Formas.cmb_i_modulo.Text)
        Assert.Equal("GENERAL", Formas.cmb_i_grupo.Text)
        Formas.cmb_i_modulo.Text = "Ventas"
        Clic(Formas, "CmdAceptar")
        Assert.Equal(2, Servidor.Valor("SELECT Id_Modulo FROM Gob_Formas WHERE Forma = 'frmBancos" & Clave & "'"))

        Clic(Grid, Fila(Grid, 1, "frmCaja" & Clave))
        Clic(Formas, "cmdConsultar")
        Assert.False(Formas.cmb_i_modulo.Enabled)
        Clic(Formas, "CmdAceptar")
        Clic(Grid, Fila(Grid, 1, "frmCaja" & Clave))
        Clic(Formas, "cmdEliminar")
        Clic(Formas, "CmdAceptar")
        Assert.Equal(False, Servidor.Valor("SELECT Estatus FROM Gob_Formas WHERE Forma = 'frmCaja" & Clave & "'"))

        ' After one refresh with the Clave filter, the module, group and status combos are
        ' expected to refilter the grid by themselves, with no further click on btn_R_Refrescar.
        Formas.txt_Forma.Text = Clave
        Clic(Formas, "btn_R_Refrescar")
        Formas.cmb_modulo.Text = "Ventas"
        Formas.cmb_grupo.Text = "GENERAL"
        Assert.Equal({"frmBancos" & Clave}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value))
        Formas.cmb_grupo.Text = "TODOS"
        Formas.CboEstatusMod.Text = "INACTIVO"
        Assert.Equal({"frmCaja" & Clave}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value))
        ' With one row left, row 0 is the inactive form and is painted LightGray.
        Assert.Equal(Drawing.Color.LightGray, Grid.Rows(0).DefaultCellStyle.BackColor)
        Dim Csv As String() = Exportar(Formas, "btn_R_exportar").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(2, Csv.Length)
        ' The exported line begins with the grid's column 0 value, followed by the form name.
        Assert.StartsWith("""" & Grid.Rows(0).Cells(0).Value & """,""frmCaja" & Clave & """", Csv(1))
    End Sub

    <Fact>
    Public Sub Formas_SinModuloSeRechaza()
        Dim Formas As frmFormulario = Abrir(Of frmFormulario)(Entrar())
        AltaForma(Formas, "frmSinModulo" & Clave, "", "GENERAL")
        Assert.Equal("Todos los campos son obligatorios, Verifica la Información ", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM Gob_Formas WHERE Forma = 'frmSinModulo" & Clave & "'"))
    End Sub
    ''' <summary>
    ''' Tipo is typed into the combo as SI or NO; the empty string passed by
    ''' Perfiles_SinTipoSeRechaza leaves the profile without a type.
    ''' </summary>
    Private Sub AltaPerfil(ByVal Perfiles As FrmPerfiles, ByVal Perfil As String, ByVal Tipo As String)
        Clic(Perfiles, "cmdNuevo")
        Buscar(Of TextBox)(Perfiles, "txt_Fil_Perfil").Text = Perfil
        Perfiles.cmb_Fil_TipPer.Text = Tipo
        Clic(Perfiles, "CmdAceptar")
    End Sub

    <Fact>
    Public Sub Perfiles_AltaModificaConsultaMuestraSusUsuariosDaDeBajaFiltraYExporta()
        Dim Perfiles As FrmPerfiles = Abrir(Of FrmPerfiles)(Entrar())
        AltaPerfil(Perfiles, "VENTAS" & Clave, "SI")
        AltaPerfil(Perfiles, "CAJA" & Clave, "NO")
        Assert.Equal("El perfil: CAJA" & Clave & " se registro correctamente", Mensajes.Ultimo())
        ' Unlike a module's Estatus, a profile's Estatus holds the text ACTIVO, and Tipo NO is
        ' stored as 0.
        Assert.Equal("0 ACTIVO", Servidor.Valor("SELECT CAST(Tipo_Perfil AS nvarchar) + ' ' + Estatus FROM Gob_Perfiles WHERE Perfil = 'CAJA" & Clave & "'"))
        Dim Grid As DataGridView = Perfiles.Grid
        ' For VENTAS, entered with SI, the grid shows True in column 2 and 0 in column 3.
        Assert.Equal({"True", "0"}, {Grid.Rows(Fila(Grid, 1, "VENTAS" & Clave)).Cells(2).Value.ToString, Grid.Rows(Fila(Grid, 1, "VENTAS" & Clave)).Cells(3).Value.ToString})

        Clic(Grid, Fila(Grid, 1, "CAJA" & Clave))
        Clic(Perfiles, "cmdModificar")
        Assert.Equal("NO", Perfiles.cmb_Fil_TipPer.Text)
        Perfiles.cmb_Fil_TipPer.Text = "SI"
        Clic(Perfiles, "CmdAceptar")
        Assert.Equal(True, Servidor.Valor("SELECT Tipo_Perfil FROM Gob_Perfiles WHERE Perfil = 'CAJA" & Clave & "'"))
        ' Once a modification is accepted, the accept button is disabled and the data panel is
        ' hidden.
        Assert.False(Buscar(Of Button)(Perfiles, "CmdAceptar").Enabled)
        Assert.False(Buscar(Of Panel)(Perfiles, "pnl_R_datos").Visible)

        Clic(Grid, Fila(Grid, 1, "VENTAS" & Clave))
        Clic(Perfiles, "cmdConsultar")
        Assert.False(Perfiles.cmb_Fil_TipPer.Enabled)
        Clic(Perfiles, "CmdAceptar")
        Clic(Grid, Fila(Grid, 1, "VENTAS" & Clave))
        Clic(Perfiles, "cmdEliminar")
        Clic(Perfiles, "CmdAceptar")
        ' A profile's baja writes INACTIVO to Estatus and greys its row, while CAJA keeps its
        ' colour.
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Perfiles WHERE Perfil = 'VENTAS" & Clave & "'"))
        Assert.Equal(Drawing.Color.LightGray, Grid.Rows(Fila(Grid, 1, "VENTAS" & Clave)).DefaultCellStyle.BackColor)
        Assert.NotEqual(Drawing.Color.LightGray, Grid.Rows(Fila(Grid, 1, "CAJA" & Clave)).DefaultCellStyle.BackColor)

        ' A click on a profile's row loads its name and its users; this expects the ADMINISTRADOR
        ' profile, with the Administrador del sistema user, to exist beforehand.
        Clic(Grid, Fila(Grid, 1, "ADMINISTRADOR"))
        Assert.Equal("ADMINISTRADOR", Perfiles.lbl_Perfil.Text)
        Assert.Contains(Perfiles.Grid_Usuarios.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(1).Value = "Administrador del sistema")

        Buscar(Of TextBox)(Perfiles, "txt_Perfil").Text = Clave
        Clic(Perfiles, "btn_R_Refrescar")
        ' No status filter is set here, so the inactive VENTAS stays listed, ahead of CAJA in the
        ' order they were created.
        Assert.Equal({"VENTAS" & Clave, "CAJA" & Clave}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value))
        Dim Csv As String() = Exportar(Perfiles, "btn_R_exportar").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(3, Csv.Length)
        Assert.Contains(""",""CAJA" & Clave & """,""True"",""0""", Csv(2))
    End Sub

    <Fact>
    Public Sub Perfiles_SinTipoSeRechaza()
        Dim Perfiles As FrmPerfiles = Abrir(Of FrmPerfiles)(Entrar())
        AltaPerfil(Perfiles, "SINTIPO" & Clave, "")
        Assert.Equal("Faltan datos obligatorios, Verifica la Información ", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM Gob_Perfiles WHERE Perfil = 'SINTIPO" & Clave & "'"))
    End Sub
    ' Opens frmAccesos on the detail of the profile as the user does, by a click on its Id_Perfil button.
    Private Function AbrirAccesos(ByVal Principal As MdiPrincipal, ByVal Perfil As String) As frmAccesos
        Dim Accesos As frmAccesos = Abrir(Of frmAccesos)(Principal)
        Dim Renglon As Integer = Fila(Accesos.GridAccesosPerfiles, 1, Perfil)
        Accesos.GridAccesosPerfiles.Focus()
        Accesos.GridAccesosPerfiles.CurrentCell = Accesos.GridAccesosPerfiles.Rows(Renglon).Cells(0)
        ' Column 0 holds a button, and a click on a button raises CellContentClick rather than
        ' CellClick, so that protected method is invoked through reflection once the row is
        ' current.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Accesos.GridAccesosPerfiles, {New DataGridViewCellEventArgs(0, Renglon)})
        Return Accesos
    End Function

    ''' <summary>
    ''' cmdNuevo grants the selected form at once with the checked rights; no CmdAceptar follows,
    ''' and the success message is read right after.
    ''' </summary>
    Private Sub Otorgar(ByVal Accesos As frmAccesos, ByVal Id_Forma As Integer, ByVal Consultar As Boolean, ByVal Insertar As Boolean)
        Accesos.CmbForma.SelectedValue = Id_Forma
        Accesos.ChkConsultar.Checked = Consultar
        Accesos.ChkInsertar.Checked = Insertar
        Clic(Accesos, "cmdNuevo")
    End Sub

    <Fact>
    Public Sub Accesos_OtorgaCambiaDerechosRevocaYExporta()
        ' The profile is inserted straight into the table rather than through FrmPerfiles, and its
        ' Id is read back for the queries below.
        Servidor.Valor("INSERT INTO Gob_Perfiles (Perfil, Tipo_Perfil, Estatus) VALUES ('ACCESOS" & Clave & "', 1, 'ACTIVO')")
        Dim Id_Perfil As Object = Servidor.Valor("SELECT Id_Perfil FROM Gob_Perfiles WHERE Perfil = 'ACCESOS" & Clave & "'")
        Dim Accesos As frmAccesos = AbrirAccesos(Entrar(), "ACCESOS" & Clave)
        Assert.True(Accesos.TabDetalle.Visible)
        Assert.Equal("ACCESOS" & Clave, Accesos.txtPerfil.Text)
        Accesos.CmbModulo.SelectedValue = 1
        Otorgar(Accesos, 6, True, False)
        Otorgar(Accesos, 8, True, True)
        Assert.Equal("El Movimiento Ha Sido Dado De Alta Correctamente", Mensajes.Ultimo())
        ' Each granted form gives its Id, a colon and the four rights Leer, Insertar, Actualizar
        ' and Eliminar as digits. Form 6 with only Consultar gives 6:1000; form 8 with Consultar
        ' and Insertar gives 8:1100.
        Assert.Equal("6:1000 8:1100", Servidor.Valor("SELECT group_concat(Id_Forma || ':' || LeerDatos || InsertarDatos || ActualizarDatos || EliminarDatos, ' ') FROM Gob_Accesos WHERE Id_Perfil = " & Id_Perfil))
        Dim Grid As DataGridView = Accesos.Grid
        Assert.Equal({"Módulos", "Perfiles"}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(3).Value).OrderBy(Function(v) v))
        ' Forms already granted drop out of CmbForma's list.
        Assert.DoesNotContain(CType(Accesos.CmbForma.DataSource, DataTable).Rows.Cast(Of DataRow)(), Function(r) r(0) = 6 OrElse r(0) = 8)
        Dim General As DataGridViewRow = Accesos.GridAccesosPerfiles.Rows(Fila(Accesos.GridAccesosPerfiles, 1, "ACCESOS" & Clave))
        ' Cells(3) of the profile's general row counts its granted forms: 2 here, and 1 after the
        ' revoke below.
        Assert.Equal({"1", "2"}, {General.Cells(2).Value, General.Cells(3).Value})

        Clic(Accesos, "cmdModificar")
        ' In modify mode, a click on column 6 of the Módulos row toggles its Actualizar right, and
        ' accepting saves it to Gob_Accesos.
        Clic(Grid, Fila(Grid, 3, "Módulos"), 6)
        Clic(Accesos, "CmdAceptar")
        Assert.Equal("El Movimiento Ha Sido Modificado Correctamente", Mensajes.Ultimo())
        Assert.Equal(True, Servidor.Valor("SELECT ActualizarDatos FROM Gob_Accesos WHERE Id_Forma = 6 AND Id_Perfil = " & Id_Perfil))
        Clic(Accesos, "cmdModificar")
        ' The next column is toggled the same way but cancelled, so the grid shows it unchecked
        ' again.
        Clic(Grid, Fila(Grid, 3, "Módulos"), 7)
        Clic(Accesos, "CmdCancela")
        Assert.Equal(False, Grid.Rows(Fila(Grid, 3, "Módulos")).Cells(7).Value)

        ' cmdEliminar revokes the form of the current row, so CurrentCell is set directly instead
        ' of through Clic.
        Grid.CurrentCell = Grid.Rows(Fila(Grid, 3, "Perfiles")).Cells(0)
        Clic(Accesos, "cmdEliminar")
        Clic(Accesos, "CmdAceptar")
        Assert.Equal("El Movimiento Ha Sido Eliminado Correctamente", Mensajes.Ultimo())
        Assert.Equal("6", Servidor.Valor("SELECT group_concat(Id_Forma) FROM Gob_Accesos WHERE Id_Perfil = " & Id_Perfil).ToString)
        ' The revoked form 8 returns to CmbForma's list.
        Assert.Contains(CType(Accesos.CmbForma.DataSource, DataTable).Rows.Cast(Of DataRow)(), Function(r) r(0) = 8)
        Dim Csv As String() = Exportar(Accesos, "Button7").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(2, Csv.Length)
        ' The exported row lists profile, module, form and the four rights, with Actualizar now
        ' True for Módulos.
        Assert.Contains("""ACCESOS" & Clave & """,""cytaNia"",""Módulos"",""True"",""False"",""True"",""False""", Csv(1))

        Buscar(Of Button)(Accesos, "Button2").Focus()
        Clic(Accesos, "Button2")
        Assert.True(Accesos.TabGeneral.Visible)
        ' BtnRefrescar_G1 reloads the general grid, where the profile's count of forms is now 1.
        Clic(Accesos, "BtnRefrescar_G1")
        Assert.Equal("1", Accesos.GridAccesosPerfiles.Rows(Fila(Accesos.GridAccesosPerfiles, 1, "ACCESOS" & Clave)).Cells(3).Value)
        ' The title counts the grid's rows without the new-row placeholder, with no space before
        ' Formas.
        Assert.Equal("cytaNia ( " & Accesos.GridAccesosPerfiles.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow) & "Formas Encontradas)", Accesos.Text)
    End Sub

    <Fact>
    Public Sub Accesos_ModuloSinFormasNoOtorgaNada()
        ' A module with no forms. The total of Gob_Accesos rows taken before and after shows that
        ' cmdNuevo grants nothing for it.
        Servidor.Valor("INSERT INTO Gob_Modulos (Modulo, Descipcion, Estatus) VALUES ('Vacio" & Clave & "', 'Sin pantallas', 1)")
        Dim Antes As Object = Servidor.Valor("SELECT COUNT(*) FROM Gob_Accesos")
        ' The CONSULTA profile is expected to exist beforehand.
        Dim Accesos As frmAccesos = AbrirAccesos(Entrar(), "CONSULTA")
        Accesos.CmbModulo.Text = "Vacio" & Clave
        Clic(Accesos, "cmdNuevo")
        Assert.Equal("Sin más formas para este módulo", Mensajes.Ultimo())
        Assert.Equal(Antes, Servidor.Valor("SELECT COUNT(*) FROM Gob_Accesos"))
    End Sub

    <Fact>
    Public Sub Accesos_LoOtorgadoHabilitaSoloEsosBotonesAlEntrar()
        ' A profile and a user for it are created directly in the tables, with the password clave
        ' that is used for the login below.
        Servidor.Valor("INSERT INTO Gob_Perfiles (Perfil, Tipo_Perfil, Estatus) VALUES ('LECTOR" & Clave & "', 1, 'ACTIVO')")
        Servidor.Valor("INSERT INTO Gob_Usuarios (usuario, contraseña, nombre, Id_Perfil, TipoPerfil, Estatus) SELECT 'lector" & Clave & "', 'clave', 'Lector', Id_Perfil, 'Incluyente', 1 FROM Gob_Perfiles WHERE Perfil = 'LECTOR" & Clave & "'")
        Dim Accesos As frmAccesos = AbrirAccesos(Entrar(), "LECTOR" & Clave)
        Accesos.CmbModulo.SelectedValue = 1
        ' Only Consultar on form 6 is granted to this profile.
        Otorgar(Accesos, 6, True, False)
        Dispose()

        Dim Principal As MdiPrincipal = Entrar("lector" & Clave, "clave")
        ' Logged in as the new user, the operations submenu holds a single button, for FrmModulos,
        ' the one form granted above.
        Assert.Equal({"FrmModulos"}, Buscar(Of Panel)(Principal, "panelOperacionesSubMenu").Controls.Cast(Of Control)().Select(Function(b) b.Name))
        Dim Modulos As FrmModulos = Abrir(Of FrmModulos)(Principal)
        ' CanSelect is False for a disabled or hidden button, so only Consultar, the one right
        ' granted, is left usable.
        Assert.False(Buscar(Of Button)(Modulos, "cmdNuevo").CanSelect)
        Assert.False(Buscar(Of Button)(Modulos, "cmdModificar").CanSelect)
        Assert.False(Buscar(Of Button)(Modulos, "cmdEliminar").CanSelect)
        Assert.True(Buscar(Of Button)(Modulos, "cmdConsultar").CanSelect)
    End Sub
End Class
