Imports System.IO
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Sucursales (FrmAbcSucursales), abierta desde el grupo General del menú lateral: alta, cambio,
''' consulta, baja y reactivación, las direcciones por empresa (Gob_SP_ABC_Sucursales_Rel), los
''' vendedores, clientes y empresas de la sucursal elegida y la exportación.
''' </summary>
Public Class SucursalesTests
    Inherits Programa

    ''' <summary>
    ''' The password is always the same text as the user name, so any user passed here must be
    ''' stored that way, as admin and consulta are. The General group is expanded before Abrir, as a
    ''' user does.
    ''' </summary>
    Private Function AbrirSucursales(Optional ByVal Usuario As String = "admin") As FrmAbcSucursales
        Dim Principal As MdiPrincipal = Entrar(Usuario, Usuario)
        Buscar(Of Button)(Principal, "btnGeneral").PerformClick()
        Return Abrir(Of FrmAbcSucursales)(Principal)
    End Function

    ''' <summary>
    ''' "S" plus eight uppercase hex digits gives a branch id that is unique to this call. Frontier
    ''' index 1 shows as "SI" once the branch is reopened.
    ''' </summary>
    Private Function NuevaSucursal(ByVal f As FrmAbcSucursales) As String
        Dim Suc As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Clic(f, "cmdNuevo")
        f.txt_sucursal.Text = Suc
        f.cmb_Tipo.SelectedValue = "02"
        f.cmb_Frontera.SelectedIndex = 1
        f.cmb_Hrs.Text = "-06"
        Clic(f, "CmdAceptar")
        Return Suc
    End Function

    ' Abre la sucursal en Modificar y llena en la pestaña Asignar la dirección de una empresa.
    Private Sub LlenarDireccion(ByVal f As FrmAbcSucursales, ByVal Empresa As String, ByVal Zona As String, ByVal CP As Integer, ByVal Colonia As String)
        f.SSTab.SelectedTab = f.TabAsignar
        ' The combos are set in the order a user would pick them: company, zone, postal code,
        ' municipality code, locality code and colonia.
        f.cmb_empresa.SelectedValue = Empresa
        f.cmb_zona.SelectedValue = Zona
        f.txt_clave.Text = "07"
        f.cmb_cp.SelectedValue = CP
        f.cmb_municipio.SelectedValue = "039"
        f.cmb_localidad.SelectedValue = "01"
        f.cmb_colonia.SelectedValue = Colonia
        f.txt_NumIn.Text = "5"
        f.txt_direccion.Text = "Calle " & Empresa
    End Sub

    ''' <summary>
    ''' Y is appended to the WHERE clause and must begin with " AND". Campo may be a || expression.
    ''' Convert.ToString turns Nothing into "" and numbers into text, such as "0".
    ''' </summary>
    Private Function Dato(ByVal Campo As String, ByVal Tabla As String, ByVal Suc As String, Optional ByVal Y As String = "") As String
        Return Convert.ToString(Servidor.Valor("SELECT " & Campo & " FROM " & Tabla & " WHERE id_sucursal = '" & Suc & "'" & Y))
    End Function

    <Fact>
    Public Sub Sucursales_SeDanDeAltaConIdConsecutivoSeModificanYSeConsultan()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        Dim A As String = NuevaSucursal(f)
        Assert.Equal("La sucursal " & A & " se dio de alta correctamente", Mensajes.Ultimo())
        ' Opening a new capture reloads the responsible-branch list, which already includes the
        ' branch just added.
        Clic(f, "cmdNuevo")
        ' La nueva sucursal ya puede ser responsable de otra.
        Assert.Contains(CType(f.cmb_Responsable.DataSource, DataTable).Rows.Cast(Of DataRow), Function(r) r("id_sucursal").ToString = A)
        Clic(f, "CmdCancela")
        Dim B As String = NuevaSucursal(f)
        ' Ids are consecutive: if A got id 41, B must get 42.
        Assert.Equal(CInt(Dato("id", "Gob_Sucursales", A)) + 1, CInt(Dato("id", "Gob_Sucursales", B)))

        Elegir(f.Grid, B)
        Clic(f, "cmdModificar")
        ' Modify loads the stored frontier value and locks the branch id so it cannot be changed.
        Assert.Equal("SI", f.cmb_Frontera.Text)
        Assert.False(f.txt_sucursal.Enabled)
        f.cmb_Tipo.SelectedValue = "01"
        f.cmb_Responsable.Text = A
        Clic(f, "CmdAceptar")
        Assert.Contains("Sucursal: " & B & " modificada correctamente", Mensajes.Textos)
        ' One || expression reads three columns at once, for example "01|SABCD1234|1".
        Assert.Equal("01|" & A & "|1", Dato("cve_Tipo || '|' || id_Sucursal_responsable || '|' || Es_Frontera", "Gob_Sucursales", B))
        Assert.Equal("MATRIZ", Elegir(f.Grid, B).Cells(2).Value)

        ' Consult acts on the row made current by the Elegir just before. It shows the data in a
        ' disabled capture panel, and Aceptar returns to the consult tab.
        Clic(f, "cmdConsultar")
        Assert.Equal(B, f.txt_sucursal.Text)
        Assert.Equal("MATRIZ", f.cmb_Tipo.Text)
        Assert.False(f.pnl_Captura.Enabled)
        Clic(f, "CmdAceptar")
        Assert.Same(f.TabConsulta, f.SSTab.SelectedTab)
    End Sub

    <Fact>
    Public Sub Eliminar_DesactivaLaSucursalYSusDireccionesYActivarSoloLaReactiva()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        Dim S As String = NuevaSucursal(f)
        ' An active EMP01 address is inserted directly, to see what happens to it when the branch
        ' is deleted and reactivated.
        Servidor.Valor("INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Estatus) VALUES ('EMP01', '" & S & "', 1)")

        Elegir(f.Grid, S)
        Assert.Equal("&Eliminar", Buscar(Of Button)(f, "cmdEliminar").Text)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("INACTIVO", Dato("Estatus", "Gob_Sucursales", S))
        ' Deleting the branch also sets its addresses to 0, but reactivating brings back only the
        ' branch; the address stays at 0.
        Assert.Equal("0", Dato("Estatus", "Gob_Rel_DirEmpSuc", S))
        ' Inactive rows are painted LightGray, while an active branch such as SUC01 is not.
        Assert.Equal(Color.LightGray, Elegir(f.Grid, S).DefaultCellStyle.BackColor)
        Assert.NotEqual(Color.LightGray, f.Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "SUC01").DefaultCellStyle.BackColor)

        Assert.Equal("&Activar", Buscar(Of Button)(f, "cmdEliminar").Text)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("ACTIVO", Dato("Estatus", "Gob_Sucursales", S))
        Assert.Equal("0", Dato("Estatus", "Gob_Rel_DirEmpSuc", S))
    End Sub

    <Fact>
    Public Sub Direcciones_SeAgreganActualizanEliminanYReactivanConElProcedimiento()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        Dim S As String = NuevaSucursal(f)
        Elegir(f.Grid, S)
        Clic(f, "cmdModificar")
        LlenarDireccion(f, "EMP01", "01", 44100, "0001")
        Clic(f, "btn_add")
        Assert.Equal("La empresa EMP01 en la sucursal " & S & ": dirección agregada", Mensajes.Ultimo())
        Clic(f, "btn_add")
        ' A second add for the same company is refused because the branch already has that
        ' company's address.
        Assert.Equal("La empresa EMP01 en la sucursal " & S & " ya tiene dirección", Mensajes.Ultimo())
        LlenarDireccion(f, "EMP02", "00", 64000, "0004")
        Clic(f, "btn_add")
        Assert.Equal(2, f.Grid_Asg.Rows.Count)
        ' In Grid_Asg the company is in column 0, so Elegir searches that column. Column 3 shows
        ' MONTERREY for EMP02's codes.
        Assert.Equal("MONTERREY", Elegir(f.Grid_Asg, "EMP02", 0).Cells(3).Value)
        f.txt_direccion.Text = "Av. Nueva"
        f.txt_NumEx.Text = "12"
        ' Update applies to the address last filled in the capture, which is EMP02's.
        Clic(f, "btn_update")
        Assert.Equal("La empresa EMP02 en la sucursal " & S & ": dirección actualizada", Mensajes.Ultimo())
        ' c_Estado and c_Pais are never typed in the form, yet the stored row holds NLE and MEX.
        ' The status stays 1 after the update.
        Assert.Equal("Av. Nueva|12|64000|0004|NLE|MEX|00|1", Dato("direccion || '|' || NumExterior || '|' || cpostal || '|' || c_Colonia || '|' || c_Estado || '|' || c_Pais || '|' || Id_Zona || '|' || Estatus", "Gob_Rel_DirEmpSuc", S, " AND Id_Empresa = 'EMP02'"))

        ' El doble clic trae la dirección de EMP01 a la captura; Eliminar la da de baja y de nuevo la reactiva.
        Elegir(f.Grid_Asg, "EMP01", 0, "OnCellDoubleClick")
        Assert.Equal("Calle EMP01", f.txt_direccion.Text)
        Assert.Equal("0001", f.cmb_colonia.SelectedValue)
        ' Delete acts on the EMP01 address that the double click loaded, and it sets its status to
        ' 0 instead of removing the row.
        Clic(f, "btn_del")
        Assert.Equal("La empresa EMP01 en la sucursal " & S & ": dirección eliminada", Mensajes.Ultimo())
        Assert.Equal("0", Dato("Estatus", "Gob_Rel_DirEmpSuc", S, " AND Id_Empresa = 'EMP01'"))
        Assert.Equal(Color.LightGray, Elegir(f.Grid_Asg, "EMP01", 0).DefaultCellStyle.BackColor)
        Assert.Equal("&Activar", Buscar(Of Button)(f, "btn_del").Text)
        ' Once the address is inactive, the same button reads Activar and sets the status back to
        ' 1.
        Clic(f, "btn_del")
        Assert.Equal("La empresa EMP01 en la sucursal " & S & ": dirección reactivada", Mensajes.Ultimo())
        Assert.Equal("1", Dato("Estatus", "Gob_Rel_DirEmpSuc", S, " AND Id_Empresa = 'EMP01'"))
    End Sub

    <Fact>
    Public Sub Direccion_SinDatosObligatoriosOQueNoExisteSeRechaza()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        Dim S As String = NuevaSucursal(f)
        Elegir(f.Grid, S)
        Clic(f, "cmdModificar")
        f.SSTab.SelectedTab = f.TabAsignar
        ' Nothing has been filled yet, so the add is refused before any database work.
        Clic(f, "btn_add")
        Assert.Equal("Campos necesarios, llenar datos obligatorios", Mensajes.Ultimo())
        LlenarDireccion(f, "EMP01", "01", 44100, "0001")
        ' Update and delete both refuse a company that has no address yet, and neither one creates
        ' a row.
        Clic(f, "btn_update")
        Assert.Equal("La empresa EMP01 en la sucursal " & S & " no tiene dirección", Mensajes.Ultimo())
        Clic(f, "btn_del")
        Assert.Equal("La empresa EMP01 en la sucursal " & S & " no tiene dirección", Mensajes.Ultimo())
        Assert.Equal(0, f.Grid_Asg.Rows.Count)
        Assert.Equal("0", Dato("COUNT(*)", "Gob_Rel_DirEmpSuc", S))
    End Sub

    <Fact>
    Public Sub FiltroYSeleccion_MuestranLaSucursalConSusVendedoresClientesYEmpresas()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        ' Lowercase "uc01" still finds SUC01, so the filter matches part of the id regardless of
        ' case.
        f.TxtFiltro.Text = "uc01"
        Clic(f, "CmdRefrescar")
        Assert.Equal({"SUC01"}, f.Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray())
        ' Cells 4 and 5 hold the text "2", the same number as the vendors and clients listed
        ' below.
        Assert.Equal({"2", "2"}, {f.Grid.Rows(0).Cells(4).Value, f.Grid.Rows(0).Cells(5).Value})
        Elegir(f.Grid, "SUC01")
        Assert.Equal({"V001", "V002"}, f.gridVendedores.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToArray())
        Assert.Equal({"C001", "C002"}, f.GridClientes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToArray())
        Assert.Equal("EMP01", f.GridEmpresas.Rows(0).Cells(0).Value)
        ' Changing the status filter refills the grid without a click on Refrescar; with the SUC01
        ' filter still set, no inactive rows remain.
        f.CboEstatusConsulta.Text = "INACTIVO"
        Assert.Equal(0, f.Grid.Rows.Count)

        ' Una sucursal cuyo tipo no está en Gob_TipoSucursales se lista con el tipo en blanco.
        Dim SinTipo As String = Unico("SINTIPO")
        ' The inserted id is MAX(id)+1, and tipo '99' has no row in Gob_TipoSucursales, yet the
        ' branch must still be listed with an empty type cell.
        Servidor.Valor("INSERT INTO Gob_Sucursales (id, id_sucursal, cve_Tipo, Estatus) SELECT MAX(CAST(id AS int)) + 1, '" & SinTipo & "', '99', 'ACTIVO' FROM Gob_Sucursales")
        f.CboEstatusConsulta.Text = "ACTIVO"
        f.TxtFiltro.Text = SinTipo
        Clic(f, "CmdRefrescar")
        Assert.Equal({SinTipo, ""}, {f.Grid.Rows(0).Cells(1).Value, f.Grid.Rows(0).Cells(2).Value})
    End Sub

    <Fact>
    Public Sub Consulta_SoloPuedeConsultar()
        ' The consulta user may only consult, so every change button is disabled, including the
        ' three _p buttons.
        Dim f As FrmAbcSucursales = AbrirSucursales("consulta")
        Assert.False(Buscar(Of Button)(f, "cmdNuevo").Enabled)
        Assert.False(Buscar(Of Button)(f, "cmdModificar").Enabled)
        Assert.False(Buscar(Of Button)(f, "cmdEliminar").Enabled)
        Assert.True(Buscar(Of Button)(f, "cmdConsultar").Enabled)
        Assert.False(f.btn_ad_p.Enabled)
        Assert.False(f.btn_mo_p.Enabled)
        Assert.False(f.btn_el_p.Enabled)
    End Sub

    <Fact>
    Public Sub Exportar_EscribeLaTablaEnUnCsv()
        Dim f As FrmAbcSucursales = AbrirSucursales()
        ' Going back one second allows for coarse file timestamps. Single fails unless exactly one
        ' matching CSV was written since then.
        Dim Antes As Date = Date.Now.AddSeconds(-1)
        Clic(f, "BtnExporta_a_Excel")
        ' The first message is the export confirmation, which Mensajes answers Yes by default.
        Assert.StartsWith("¿Desea exportar", Mensajes.Textos(0))
        Dim Csv As FileInfo = New DirectoryInfo(Path.GetTempPath()).GetFiles("FrmAbcSucursales_*.csv").Where(Function(a) a.LastWriteTime >= Antes).Single()
        Assert.Contains("""2"",""SUC02"",""SUCURSAL"",""SUC01""", File.ReadAllText(Csv.FullName))
    End Sub
End Class
