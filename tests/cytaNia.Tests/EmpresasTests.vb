Imports System.IO

''' <summary>
''' Each test opens a fresh frmEmpresas through Abrir(Entrar()) and drives it by clicking buttons
''' found by name. It then checks the outcome by querying Servidor directly and by reading the texts
''' recorded in Mensajes.
''' </summary>
Public Class EmpresasTests
    Inherits Programa

    ''' <summary>
    ''' Returns "E" followed by the first 8 hex digits of a new GUID in upper case, 9 characters in
    ''' all. Companies, regions and zones created by different tests or runs therefore never share
    ''' an id.
    ''' </summary>
    Private Function Clave() As String
        Return "E" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ' Chooses Archivo in the next file dialog: Mono's dialog form has no name; its file name box is
    ' the ComboBox that is not a drop-down list. Mono's dialog refuses to open where the desktop
    ' folder is missing.
    Private Sub ElegirArchivo(ByVal Archivo As String)
        ' CreateDirectory does nothing when the folder already exists, so it can run before every
        ' dialog.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        ' The empty name matches the unnamed dialog form. The handler receives that dialog as d
        ' and runs when the next file dialog opens.
        Mensajes.AlAbrir("", Sub(d)
                                 ' The explicit stack walks the whole control tree depth first.
                                 ' The file name box may sit inside nested containers rather than
                                 ' among the dialog's direct children.
                                 Dim Todos As New List(Of Control), Pila As New Stack(Of Control)(d.Controls.Cast(Of Control))
                                 While Pila.Count > 0
                                     Dim c As Control = Pila.Pop()
                                     Todos.Add(c)
                                     For Each h As Control In c.Controls : Pila.Push(h) : Next
                                 End While
                                 ' The exact type test rules out classes derived from ComboBox. If
                                 ' no matching box exists, First throws and fails the test instead
                                 ' of silently choosing nothing.
                                 Todos.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
                                 ' The button is matched by its English caption "Open", and
                                 ' clicking it accepts the file name just typed.
                                 Todos.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                             End Sub)
    End Sub

    ' Registers a company through the capture tab, with the postal code's first municipality,
    ' locality and colonia.
    Private Sub Registrar(ByVal f As frmEmpresas, ByVal Id As String, ByVal Nombre As String, ByVal Cp As Integer)
        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        f.txt_IdEmpresa.Text = Id
        f.txt_Empresa.Text = Nombre
        ' Both codes are fixed, so any company made this way has type T02 and fiscal regime 601.
        f.cmb_TipEmpr.SelectedValue = "T02"
        ' The postal code fills the municipality, locality and colonia lists. The three
        ' SelectedIndex lines must therefore come after it, or there would be no entries to pick.
        f.cmb_CP.SelectedValue = Cp
        f.cmb_Municipio.SelectedIndex = 0
        f.cmb_Localidad.SelectedIndex = 0
        f.cmb_Colonia.SelectedIndex = 0
        f.cmb_RegimenFiscal.SelectedValue = "601"
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' Clears the filter and reloads the grid with Button1, the same search button used with a
    ''' filter further down. It then makes the row whose first cell equals Id current. First throws
    ''' if the company is not listed.
    ''' </summary>
    Private Overloads Sub Elegir(ByVal f As frmEmpresas, ByVal Id As String)
        f.TxtFiltro.Text = ""
        Buscar(Of Button)(f, "Button1").PerformClick()
        f.Grid.CurrentCell = f.Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value = Id).Cells(0)
    End Sub

    <Fact>
    Public Sub Empresas_RegistrarModificarYConsultar_GuardanDatosLogoArchivosYCodigoPostal()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Dim Uno As String = Clave(), Dos As String = Clave()
        Dim Cer As String = Path.Combine(Path.GetTempPath(), Uno & ".cer"), Key As String = Path.Combine(Path.GetTempPath(), Uno & ".key")
        File.WriteAllText(Cer, "x") : File.WriteAllText(Key, "x")

        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        ' The next id is read before saving, while the new record is still only on the form. For
        ' example, MAX(id) 6 gives 7, shown as "7" in txt_Id and "07" in txt_Clave through the D2
        ' format.
        Dim Siguiente As Integer = Servidor.Valor("SELECT MAX(id) + 1 FROM Gob_Empresas")
        Assert.Equal(Siguiente.ToString(), f.txt_Id.Text)
        Assert.Equal(Siguiente.ToString("D2"), f.txt_Clave.Text)
        f.txt_IdEmpresa.Text = Uno
        f.txt_Empresa.Text = "TORTILLERÍA " & Uno
        f.cmb_TipEmpr.SelectedValue = "T01"
        ' Choosing the postal code alone must fill country and state; the next two asserts check
        ' exactly that.
        f.cmb_CP.SelectedValue = 45050
        Assert.Equal("México", f.cmb_Pais.Text)
        Assert.Equal("Jalisco", f.cmb_Estado.Text)
        f.cmb_Municipio.SelectedValue = "120"
        f.cmb_Localidad.SelectedValue = "02"
        f.cmb_Colonia.SelectedValue = "0003"
        f.cmb_RegimenFiscal.SelectedValue = "626"
        ' Each ElegirArchivo call must come right before the button that opens its dialog, because
        ' the handler only applies to the next dialog shown.
        ElegirArchivo(Cer)
        f.btn_Cer.PerformClick()
        ElegirArchivo(Key)
        f.btn_Key.PerformClick()
        ' A 6×4 bitmap with a single red pixel at (2,1). After the company is reloaded, checking
        ' that pixel proves the logo survived storage, not just that some image came back.
        Dim Logo As New Drawing.Bitmap(6, 4), Png As String = Path.Combine(Path.GetTempPath(), Uno & ".png")
        Logo.SetPixel(2, 1, Drawing.Color.Red)
        Logo.Save(Png, Drawing.Imaging.ImageFormat.Png)
        ElegirArchivo(Png)
        f.btn_img.PerformClick()
        Assert.Equal(6, f.pic_Logo.Image.Width)
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("La Empresa : " & Uno & " se registro correctamente", Mensajes.Ultimo())
        ' A second company in another state, used later by the consult step.
        Registrar(f, Dos, "CONSULTORÍA " & Dos, 66220)

        ' Only the bare file names are stored, not the temp paths, so the files' content ("x")
        ' does not matter.
        Assert.Equal(Uno & ".cer", Servidor.Valor("SELECT archivo_cer FROM Gob_Empresas WHERE Id_Empresa = '" & Uno & "'"))
        Assert.Equal(Uno & ".key", Servidor.Valor("SELECT archivo_key FROM Gob_Empresas WHERE Id_Empresa = '" & Uno & "'"))
        ' The SQLite || operator joins the columns with spaces. The expected text lists postal
        ' code, colonia, locality, municipality, state, country, regime, type and a new company's
        ' ACTIVO status, in that order.
        Assert.Equal("45050 0003 02 120 JAL MEX 626 T01 ACTIVO", Servidor.Valor("SELECT cpostal || ' ' || c_Colonia || ' ' || c_Localidad || ' ' || c_Municipio || ' ' || c_Estado || ' ' || c_Pais || ' ' || c_RegimenFiscal || ' ' || Cve_TipoEmpresa || ' ' || Estatus FROM Gob_Empresas WHERE Id_Empresa = '" & Uno & "'"))
        Assert.Equal("66220 NLE", Servidor.Valor("SELECT cpostal || ' ' || c_Estado FROM Gob_Empresas WHERE Id_Empresa = '" & Dos & "'"))
        f.TxtFiltro.Text = Uno
        Buscar(Of Button)(f, "Button1").PerformClick()
        ' Filtering by the unique key must leave exactly one row.
        Assert.Equal({Uno}, f.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))

        f.Grid.CurrentCell = f.Grid.Rows(0).Cells(0)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        ' Modify reloads the stored codes and shows their names: colonia 0003 appears as Ciudad
        ' del Sol and municipality 120 as Zapopan.
        Assert.Equal("Ciudad del Sol", f.cmb_Colonia.Text)
        Assert.Equal("Zapopan", f.cmb_Municipio.Text)
        Assert.Equal(Drawing.Color.Red.ToArgb(), CType(f.pic_Logo.Image, Drawing.Bitmap).GetPixel(2, 1).ToArgb())
        f.txt_Empresa.Text = "TORTILLERÍA LA NUEVA " & Uno
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("TORTILLERÍA LA NUEVA " & Uno, Servidor.Valor("SELECT empresa FROM Gob_Empresas WHERE Id_Empresa = '" & Uno & "'"))

        Elegir(f, Dos)
        Buscar(Of Button)(f, "cmdConsultar").PerformClick()
        Assert.Equal("CONSULTORÍA " & Dos, f.txt_Empresa.Text)
        Assert.Equal("Nuevo León", f.cmb_Estado.Text)
        ' Consult fills the fields but leaves the capture tab disabled, so nothing can be edited.
        Assert.False(f.TabCaptura.Enabled)
    End Sub

    <Fact>
    Public Sub Aceptar_SinNombre_SeNiegaConSuMensajeYNoGuarda()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Dim Id As String = Clave()
        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        f.txt_IdEmpresa.Text = Id
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()

        ' Only the id was filled in. The name check rejects the record before any insert, and
        ' Aceptar stays enabled so the user can correct it.
        Assert.Equal("El id y nombre de la Empresa es Obligatorio, Verifica la Informacion ", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM Gob_Empresas WHERE Id_Empresa = '" & Id & "'"))
        Assert.True(Buscar(Of Button)(f, "CmdAceptar").Enabled)
    End Sub

    <Fact>
    Public Sub Eliminar_AlternaElEstatusYElBotonDiceActivarEnLasInactivas()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Dim Id As String = Clave()
        Registrar(f, Id, "ABARROTES " & Id, 44100)
        Dim Eliminar As Button = Buscar(Of Button)(f, "cmdEliminar")

        Elegir(f, Id)
        ' Eliminar does not delete the record: after Aceptar it only switches the status to
        ' INACTIVO.
        Eliminar.PerformClick()
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Empresas WHERE Id_Empresa = '" & Id & "'"))
        ' Changing the status filter reloads the grid, and inactive rows are painted LightGray.
        f.CboEstatusConsulta.Text = "INACTIVO"
        Dim Fila As DataGridViewRow = f.Grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value = Id)
        Assert.Equal(Drawing.Color.LightGray, Fila.DefaultCellStyle.BackColor)
        f.CboEstatusConsulta.Text = "TODAS"
        ' EMP01 is a seeded active company, used to show that active rows keep a different color
        ' in the TODAS view.
        Assert.NotEqual(Drawing.Color.LightGray, f.Grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value = "EMP01").DefaultCellStyle.BackColor)
        f.CboEstatusConsulta.Text = "INACTIVO"
        Fila = f.Grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value = Id)
        f.Grid.CurrentCell = Fila.Cells(0)
        ' DataGridView has no public way to click a cell, so the protected OnCellClick is invoked
        ' by reflection to raise CellClick. That handler relabels the button; the ampersand in
        ' "&Activar" marks its access key.
        Dim Clic = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Clic.Invoke(f.Grid, {New DataGridViewCellEventArgs(0, Fila.Index)})
        Assert.Equal("&Activar", Eliminar.Text)

        Eliminar.PerformClick()
        ' Mensajes.Respuesta is the reply given to the next confirmation. No leaves the status
        ' unchanged; Yes at 149 reactivates the company.
        Mensajes.Respuesta = DialogResult.No
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("Deseas reactivar la Empresa : " & Id & " ?", Mensajes.Ultimo())
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Empresas WHERE Id_Empresa = '" & Id & "'"))
        Mensajes.Respuesta = DialogResult.Yes
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Empresas WHERE Id_Empresa = '" & Id & "'"))
        ' Once active again, the company no longer matches the INACTIVO filter that is still
        ' selected.
        Assert.DoesNotContain(f.Grid.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(0).Value = Id)
    End Sub

    ''' <summary>
    ''' Returns the first-column names of rows whose second-column check box is set, in grid order.
    ''' </summary>
    Private Function Marcadas(ByVal Grid As DataGridView) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells(1).Value = True).Select(Function(r) r.Cells(0).Value.ToString()).ToArray()
    End Function

    Private Sub Marcar(ByVal Grid As DataGridView, ByVal Nombre As String, ByVal Valor As Boolean)
        ' First throws when the name is not listed, which fails the test at the point of the
        ' missing row.
        Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value = Nombre).Cells(1).Value = Valor
    End Sub

    <Fact>
    Public Sub RegionesYZonas_SeGuardanVuelvenMarcadasYMuestranLasSucursalesDeSusZonas()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Dim Id As String = Clave()
        Registrar(f, Id, "PAPELERÍA " & Id, 44100)
        Elegir(f, Id)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        f.SSTab.SelectedTab = f.TabRegZonSuc
        Assert.Empty(Marcadas(f.Grid_Regiones))
        Assert.Equal(0, f.Grid_Suc.Rows.Count)

        Marcar(f.Grid_Regiones, "OCCIDENTE", True)
        Marcar(f.Grid_Regiones, "NORTE", True)
        f.btn_AgRegion.PerformClick()
        Assert.Equal("Regiones modificadas correctamente", Mensajes.Ultimo())
        ' Region links are stored with a NULL Id_Zona. Two checked regions give two such rows.
        Assert.Equal(2, Servidor.Valor("SELECT COUNT(*) FROM Gob_Rel_EmprRegZon WHERE Id_Empresa = '" & Id & "' AND Id_Zona IS NULL"))
        Marcar(f.Grid_Zon, "GUADALAJARA", True)
        Marcar(f.Grid_Zon, "MONTERREY", True)
        f.Button3.PerformClick()
        Assert.Equal("Zonas modificadas correctamente", Mensajes.Ultimo())
        ' Saving zone 01 also stores its region, 01, on the same row.
        Assert.Equal("01", Servidor.Valor("SELECT Id_Region FROM Gob_Rel_EmprRegZon WHERE Id_Empresa = '" & Id & "' AND Id_Zona = '01'"))
        ' The branch grid lists the branches of the checked zones. The StartsWith filter ignores
        ' any other rows, and the expected order is the grid's own.
        Assert.Equal({"SUC02", "SUC01"}, f.Grid_Suc.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()).Where(Function(s) s.StartsWith("SUC")))

        Buscar(Of Button)(f, "CmdCancela").PerformClick()
        Elegir(f, Id)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        f.SSTab.SelectedTab = f.TabRegZonSuc
        ' Cancel, select and Modify again reload the marks from the database. The order follows
        ' the grid rows, not the order the boxes were checked.
        Assert.Equal({"NORTE", "OCCIDENTE"}, Marcadas(f.Grid_Regiones))
        Assert.Equal({"MONTERREY", "GUADALAJARA"}, Marcadas(f.Grid_Zon))

        Marcar(f.Grid_Zon, "MONTERREY", False)
        f.Button3.PerformClick()
        Assert.Equal({"SUC01"}, f.Grid_Suc.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()).Where(Function(s) s.StartsWith("SUC")))
        Marcar(f.Grid_Regiones, "NORTE", False)
        f.btn_AgRegion.PerformClick()
        ' After NORTE is unchecked and saved, GROUP_CONCAT(DISTINCT) over all the company's rows
        ' gives only 01.
        Assert.Equal("01", Servidor.Valor("SELECT GROUP_CONCAT(DISTINCT Id_Region) FROM Gob_Rel_EmprRegZon WHERE Id_Empresa = '" & Id & "'"))
        ' The zones grid offers only zones of checked regions, so MONTERREY is gone once NORTE is
        ' removed.
        Dim Zonas = f.Grid_Zon.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString())
        Assert.Contains("GUADALAJARA", Zonas)
        Assert.DoesNotContain("MONTERREY", Zonas)
    End Sub

    <Fact>
    Public Sub NuevaRegionYNuevaZona_SeAgreganDesdeLaEmpresaConElSiguienteId()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Dim Id As String = Clave(), Region As String = "REGION " & Id, Zona As String = "ZONA " & Id, IdRegion As String = "", Despues As New List(Of String)
        Registrar(f, Id, "MUEBLERÍA " & Id, 64000)
        Elegir(f, Id)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        f.SSTab.SelectedTab = f.TabRegZonSuc
        ' Region ids are text, so they are cast to int before MAX. For example, a highest id of
        ' "03" gives 4, expected as "04" in the dialog.
        Dim Siguiente As Integer = Servidor.Valor("SELECT MAX(CAST(Id_Region AS int)) + 1 FROM Gob_Regiones")

        ' The handler runs inside the modal Frm_AddRegion dialog. It reads the proposed id before
        ' adding and the id shown after adding, then closes the dialog so btn_NuRegion returns.
        Mensajes.AlAbrir("Frm_AddRegion", Sub(d)
                                              IdRegion = Buscar(Of TextBox)(d, "txt_Id").Text
                                              Buscar(Of TextBox)(d, "txt_Region").Text = Region
                                              Buscar(Of Button)(d, "btn_agregar").PerformClick()
                                              Despues.Add(Buscar(Of TextBox)(d, "txt_Id").Text)
                                              Buscar(Of Button)(d, "btn_cerrar").PerformClick()
                                          End Sub)
        f.btn_NuRegion.PerformClick()
        Assert.Equal(Siguiente.ToString("00"), IdRegion)
        Assert.Equal(Region, Servidor.Valor("SELECT Region FROM Gob_Regiones WHERE Id_Region = '" & IdRegion & "'"))
        Marcar(f.Grid_Regiones, Region, True)
        f.btn_AgRegion.PerformClick()

        Mensajes.AlAbrir("Frm_AddZona", Sub(d)
                                            Buscar(Of TextBox)(d, "txt_Zona").Text = Zona
                                            ' The zone's region is chosen by its text, which is
                                            ' the region created just above.
                                            Buscar(Of ComboBox)(d, "cmb_Region").Text = Region
                                            Buscar(Of Button)(d, "btn_agregar").PerformClick()
                                            Despues.Add(Buscar(Of TextBox)(d, "txt_Id").Text)
                                            Buscar(Of Button)(d, "btn_cerrar").PerformClick()
                                        End Sub)
        f.Button2.PerformClick()
        Assert.Equal(IdRegion, Servidor.Valor("SELECT Id_Region FROM Gob_Zonas WHERE Zona = '" & Zona & "'"))
        ' This is read after the new zone exists, so it is the new zone's own id.
        Dim UltimaZona As Integer = Servidor.Valor("SELECT MAX(CAST(Id_Zona AS int)) FROM Gob_Zonas")
        ' After each add, the dialog proposes the following id: the region dialog shows
        ' Siguiente+1 and the zone dialog shows UltimaZona+1.
        Assert.Equal({(Siguiente + 1).ToString("00"), (UltimaZona + 1).ToString("00")}, Despues)
        Assert.Contains(Zona, f.Grid_Zon.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
    End Sub

    <Fact>
    Public Sub Exportar_EscribeElListadoEnUnCsv()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        ' CSV files already in the temp folder are recorded first, so the new export is the single
        ' name not in this set.
        Dim Antes As New HashSet(Of String)(Directory.GetFiles(Path.GetTempPath(), "frmEmpresas_*.csv"))
        ' The filter leaves only EMP02, so the file holds a header line and one data line.
        f.TxtFiltro.Text = "Regiomontanos"
        Buscar(Of Button)(f, "Button1").PerformClick()
        Buscar(Of Button)(f, "BtnExporta_a_Excel").PerformClick()

        ' Textos(0) is the first message shown in this test, the export confirmation. Ultimo is
        ' the final report naming the file.
        Assert.StartsWith("¿Desea exportar", Mensajes.Textos(0))
        Dim Nuevo As String = Directory.GetFiles(Path.GetTempPath(), "frmEmpresas_*.csv").Single(Function(a) Not Antes.Contains(a))
        Assert.Equal("Información exportada a " & Nuevo, Mensajes.Ultimo())
        Dim Lineas As String() = File.ReadAllLines(Nuevo)
        Assert.Equal(2, Lineas.Length)
        Assert.StartsWith("""ID"",""Clave"",""Empresa""", Lineas(0))
        Assert.StartsWith("""EMP02"",""02"",""Servicios Regiomontanos SA de CV""", Lineas(1))
    End Sub

    <Fact>
    Public Sub PerfilDeConsulta_SoloPuedeConsultar()
        ' Logs in with the consulta profile instead of the default account used by the other
        ' tests.
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar("consulta", "consulta"))

        Assert.False(Buscar(Of Panel)(f, "pnl_bt_Nu").Enabled)
        Assert.False(Buscar(Of Panel)(f, "pnl_bt_Mod").Enabled)
        Assert.False(Buscar(Of Panel)(f, "pnl_bt_Eli").Enabled)
        Assert.False(f.btn_AgRegion.Enabled)
        Assert.False(f.Button3.Enabled)
        ' CanSelect checks that the consult button stays usable while the panels holding New,
        ' Modify and Delete are disabled.
        Assert.True(Buscar(Of Button)(f, "cmdConsultar").CanSelect)
    End Sub

    <Fact>
    Public Sub CodigoPostalDesconocido_VaciaPaisEstadoYListas()
        Dim f As frmEmpresas = Abrir(Of frmEmpresas)(Entrar())
        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        f.cmb_CP.SelectedValue = 64000
        Assert.Equal("Nuevo León", f.cmb_Estado.Text)

        ' Setting Text does not raise the key handler that looks up the postal code. OnKeyUp is
        ' therefore invoked by reflection, as a typed digit would raise it.
        f.cmb_CP.Text = "99999"
        Dim Tecla = GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Tecla.Invoke(f.cmb_CP, {New KeyEventArgs(Keys.D9)})
        Assert.Equal("", f.cmb_Pais.Text)
        Assert.Equal("", f.cmb_Estado.Text)
        ' An unknown postal code leaves the municipality and colonia lists with no DataSource at
        ' all, not merely empty.
        Assert.Null(f.cmb_Municipio.DataSource)
        Assert.Null(f.cmb_Colonia.DataSource)
    End Sub
End Class
