Imports System.IO

Public Class TipoDoctosTests
    Inherits Programa

    ''' <summary>
    ''' Builds a type code of D plus the first six hex digits of a new GUID in upper case, seven
    ''' characters in all, so each call yields a fresh code.
    ''' </summary>
    Private Function Clave() As String
        Return "D" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
    End Function

    ''' <summary>
    ''' Captures and saves a new document type with company EMP01, account 1105-001 and receipt type
    ''' I. The code serves as both tipo and CveTipDoc, and callers vary only the subtype and the
    ''' nature.
    ''' </summary>
    Private Sub Capturar(ByVal f As frmTipodoctos, ByVal Tipo As String, ByVal Subtipo As String, ByVal Naturaleza As String)
        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        f.cmb_Empresa.SelectedValue = "EMP01"
        f.txt_tip.Text = Tipo
        f.txt_subtip.Text = Subtipo
        f.cmb_naturaleza.Text = Naturaleza
        f.txt_AfContable.Text = "1105-001"
        f.txt_CveTipDoc.Text = Tipo
        f.txt_TipComp.Text = "I"
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' Selects a type by typing it into the tipo filter and clicking the first row. DataGridView
    ''' has no public way to raise CellClick, so the protected OnCellClick is invoked by reflection
    ''' for row 0, column 0. This works only while the filter leaves the wanted type in the first
    ''' row.
    ''' </summary>
    Private Overloads Sub Elegir(ByVal f As frmTipodoctos, ByVal Tipo As String)
        f.txt_F_Tipo.Text = Tipo
        f.Grid.CurrentCell = f.Grid.Rows(0).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Grid, {New DataGridViewCellEventArgs(0, 0)})
    End Sub

    ' Adds a series through Frm_AddDocDetalle, opened by btn_Add of the capture tab.
    Private Sub AgregarSerie(ByVal f As frmTipodoctos, ByVal Serie As String, ByVal Folio As Integer, ByVal Visto As List(Of String))
        ' The handler is registered before btn_Add is clicked, because the detail dialog opens
        ' during that click. It records the company, type and subtype the dialog was prefilled
        ' with, then fills the series fields and accepts.
        Mensajes.AlAbrir("Frm_AddDocDetalle", Sub(d)
                                                  Visto.Add(Buscar(Of TextBox)(d, "txt_Empresa").Text & " " & Buscar(Of TextBox)(d, "txt_Tipo").Text & " " & Buscar(Of TextBox)(d, "txt_SubTipo").Text)
                                                  Buscar(Of ComboBox)(d, "cmb_Sucursales").Text = "SUC01"
                                                  Buscar(Of TextBox)(d, "txt_CveTipDoc").Text = f.txt_T_Tipo.Text
                                                  Buscar(Of TextBox)(d, "txt_Serie").Text = Serie
                                                  ' For series B and folio 10, this gives fiscal
                                                  ' series BF, key B1, folio 10 and previous folio 9,
                                                  ' the values later read back from CLI_TipoDoctosDet.
                                                  Buscar(Of TextBox)(d, "txt_SerieFisc").Text = Serie & "F"
                                                  Buscar(Of TextBox)(d, "txt_CveDoc").Text = Serie & "1"
                                                  Buscar(Of TextBox)(d, "txt_Folio").Text = Folio
                                                  Buscar(Of TextBox)(d, "txt_FolAnt1").Text = Folio - 1
                                                  Buscar(Of Button)(d, "CmdAceptar").PerformClick()
                                              End Sub)
        f.btn_Add.PerformClick()
    End Sub

    <Fact>
    Public Sub TiposDeDocumento_AltaModificacionConsultaYSeriesPorSucursal()
        Dim Principal As MdiPrincipal = Entrar()
        ' The sample button must place the form inside the main window, and Controls.Find with
        ' True also searches nested controls.
        Buscar(Of Button)(Principal, "btnEjemplo").PerformClick()
        Assert.True(Principal.Controls.Find("frmTipodoctos", True)(0).Visible)
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Principal)
        Dim Uno As String = Clave(), Dos As String = Clave(), Visto As New List(Of String)
        Capturar(f, Uno, "CON", "CARGO")
        Assert.Equal("El tipo de documento " & Uno & " se dio de alta correctamente", Mensajes.Ultimo())
        Capturar(f, Dos, "CRE", "ABONO")
        ' The columns are joined with || into one space-separated string. The creating user is
        ' expected to be admin for the session opened here.
        Assert.Equal("EMP01 CON CARGO 1105-001 I ACTIVO admin", Servidor.Valor("SELECT id_empresa || ' ' || subtipo || ' ' || naturaleza || ' ' || ctactb_AfContableAlm || ' ' || c_TipoComprobante || ' ' || Estatus || ' ' || Id_Usuario_Alta FROM CLI_TipoDoctos WHERE tipo = '" & Uno & "'"))
        ' The tipo and nature filters combine: Dos was saved as ABONO, so it shows under ABONO and
        ' disappears under CARGO. Nature is then reset to TODAS, so later selections by tipo alone
        ' still find their row.
        f.txt_F_Tipo.Text = Dos
        f.cmb_Natura.Text = "ABONO"
        Assert.Equal({Dos}, f.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Col_Id").Value.ToString()))
        f.cmb_Natura.Text = "CARGO"
        Assert.Equal(0, f.Grid.Rows.Count)
        f.cmb_Natura.Text = "TODAS"

        Elegir(f, Uno)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        Assert.Equal("EMP01", f.cmb_Empresa.Text)
        Assert.Equal("CARGO", f.cmb_naturaleza.Text)
        AgregarSerie(f, "B", 10, Visto)
        AgregarSerie(f, "C", 1, Visto)
        ' Both dialogs opened prefilled with the type being modified (EMP01, Uno, CON), whatever
        ' series was being added.
        Assert.Equal({"EMP01 " & Uno & " CON", "EMP01 " & Uno & " CON"}, Visto)
        Assert.Equal({"B", "C"}, f.GridDetalle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("CL_Serie").Value.ToString()))
        Assert.Equal("SUC01 B BF B1 10 9 1", Servidor.Valor("SELECT id_sucursal || ' ' || serie || ' ' || serieFiscal || ' ' || cvedocto || ' ' || folio || ' ' || folioant1 || ' ' || Estatus FROM CLI_TipoDoctosDet WHERE tipo = '" & Uno & "' AND serie = 'B'"))
        ' The header edits are typed before another grid row is clicked. Aceptar must still save
        ' them to Uno, not to Dos, and carry the new subtype to both of Uno's series.
        f.txt_subtip.Text = "CONT"
        f.txt_AfContable.Text = "1105-002"
        Elegir(f, Dos)
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("El documento " & Uno & " se modificó correctamente", Mensajes.Ultimo())
        Assert.Equal("CONT 1105-002", Servidor.Valor("SELECT subtipo || ' ' || ctactb_AfContableAlm FROM CLI_TipoDoctos WHERE tipo = '" & Uno & "'"))
        Assert.Equal(2, Servidor.Valor("SELECT COUNT(*) FROM CLI_TipoDoctosDet WHERE tipo = '" & Uno & "' AND subtipo = 'CONT'"))

        Elegir(f, Dos)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        AgregarSerie(f, "A", 5, Visto)
        ' Cancel discards only the header edit. Series A was already stored when the detail dialog
        ' accepted, so it still appears for Dos in the sucursal and series grids.
        Buscar(Of Button)(f, "CmdCancela").PerformClick()
        Elegir(f, Dos)
        Assert.Equal({"SUC01"}, f.GridSucursales.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
        Assert.Equal({"A"}, f.GridSeries.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
        ' Consultation loads the record read-only: the data panel and the detail grid are disabled
        ' while the single series is shown.
        Buscar(Of Button)(f, "cmdConsultar").PerformClick()
        Assert.Equal("CRE", f.txt_subtip.Text)
        Assert.False(f.pnl_Datos.Enabled)
        Assert.Equal(1, f.GridDetalle.Rows.Count)
        Assert.False(f.GridDetalle.Enabled)
    End Sub

    <Fact>
    Public Sub Aceptar_SinTipoComprobante_SeNiegaConSuMensajeYNoGuarda()
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Entrar())
        Dim Tipo As String = Clave()
        Buscar(Of Button)(f, "cmdNuevo").PerformClick()
        f.cmb_Empresa.SelectedValue = "EMP01"
        f.txt_tip.Text = Tipo
        f.txt_CveTipDoc.Text = Tipo
        ' Subtype, nature, account and receipt type are left empty, so the save is refused,
        ' nothing is inserted and the panel stays editable for correction.
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()

        Assert.Equal("Datos obligatorios vaciós, Verifica la Información ", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM CLI_TipoDoctos WHERE tipo = '" & Tipo & "'"))
        Assert.True(f.pnl_Datos.Enabled)
    End Sub

    <Fact>
    Public Sub Eliminar_AlternaElEstatusYLaFilaInactivaSeVeGris()
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Entrar())
        Dim Tipo As String = Clave()
        Capturar(f, Tipo, "CON", "CARGO")
        Dim Eliminar As Button = Buscar(Of Button)(f, "cmdEliminar")

        Elegir(f, Tipo)
        ' The same button toggles the status, and the first press on an active type deactivates it
        ' once CmdAceptar is clicked.
        Eliminar.PerformClick()
        Assert.False(f.pnl_Datos.Enabled)
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM CLI_TipoDoctos WHERE tipo = '" & Tipo & "'"))
        ' With the status filter on INACTIVO, the deactivated row is listed in gray and the button
        ' offers &Activar.
        f.CboEstatusConsulta.Text = "INACTIVO"
        Elegir(f, Tipo)
        Assert.Equal(Drawing.Color.LightGray, f.Grid.Rows(0).DefaultCellStyle.BackColor)
        Assert.Equal("&Activar", Eliminar.Text)

        Eliminar.PerformClick()
        Buscar(Of Button)(f, "CmdAceptar").PerformClick()
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM CLI_TipoDoctos WHERE tipo = '" & Tipo & "'"))
        ' Once reactivated, the type no longer matches the INACTIVO filter still in force, so the
        ' grid is empty.
        Assert.Equal(0, f.Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub BorrarDetalle_QuitaLasSeriesDeEsaSucursal()
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Entrar())
        Dim Tipo As String = Clave()
        Capturar(f, Tipo, "CON", "CARGO")
        Elegir(f, Tipo)
        Buscar(Of Button)(f, "cmdModificar").PerformClick()
        AgregarSerie(f, "A", 1, New List(Of String))
        AgregarSerie(f, "B", 1, New List(Of String))

        ' Clicking the first detail cell asks for deletion. Answering No keeps both series;
        ' answering Yes removes them.
        f.GridDetalle.CurrentCell = f.GridDetalle.Rows(0).Cells(0)
        Dim Clic = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Mensajes.Respuesta = DialogResult.No
        Clic.Invoke(f.GridDetalle, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal(2, Servidor.Valor("SELECT COUNT(*) FROM CLI_TipoDoctosDet WHERE tipo = '" & Tipo & "'"))
        Mensajes.Respuesta = DialogResult.Yes
        ' Both series belong to SUC01, so one deletion clears the two rows for that sucursal,
        ' leaving none in the table or the grid.
        Clic.Invoke(f.GridDetalle, {New DataGridViewCellEventArgs(0, 0)})

        Assert.Equal("Detalle eliminado correctamente", Mensajes.Ultimo())
        Assert.Equal(0, Servidor.Valor("SELECT COUNT(*) FROM CLI_TipoDoctosDet WHERE tipo = '" & Tipo & "'"))
        Assert.Equal(0, f.GridDetalle.Rows.Count)
    End Sub

    <Fact>
    Public Sub Exportar_EscribeElListadoEnUnCsv()
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Entrar())
        ' Existing export files are recorded first, so the file from this export is the single new
        ' one. Single fails if none or several appear.
        Dim Antes As New HashSet(Of String)(Directory.GetFiles(Path.GetTempPath(), "frmTipodoctos_*.csv"))
        f.txt_F_Tipo.Text = "NCR"
        Buscar(Of Button)(f, "BtnExporta_a_Excel").PerformClick()

        ' Textos(0) is the first message shown, which is the export confirmation.
        Assert.StartsWith("¿Desea exportar", Mensajes.Textos(0))
        Dim Lineas As String() = File.ReadAllLines(Directory.GetFiles(Path.GetTempPath(), "frmTipodoctos_*.csv").Single(Function(a) Not Antes.Contains(a)))
        ' Filtering on NCR leaves one row, so the file holds the quoted header and exactly one
        ' quoted record.
        Assert.Equal({"""Clave Tipo"",""Tipo"",""Subtipo"",""Empresa"",""Cuenta AFContableAlm"",""Naturaleza"",""TipoComprobante""",
                      """NCR"",""NCR"",""DEV"",""EMP01"",""4102-001"",""ABONO"",""E"""}, Lineas)
    End Sub

    <Fact>
    Public Sub PerfilDeConsulta_SoloPuedeConsultar()
        ' With the consulta profile, the new, modify, delete and detail panels are disabled, while
        ' consulting FAC still shows its single series A.
        Dim f As frmTipodoctos = Abrir(Of frmTipodoctos)(Entrar("consulta", "consulta"))

        Assert.False(f.pnl_bt_Nu.Enabled)
        Assert.False(f.pnl_bt_Mod.Enabled)
        Assert.False(f.pnl_bt_Eli.Enabled)
        Assert.False(f.pnl_detalle.Enabled)
        Elegir(f, "FAC")
        Buscar(Of Button)(f, "cmdConsultar").PerformClick()
        Assert.Equal({"A"}, f.GridDetalle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("CL_Serie").Value.ToString()))
    End Sub
End Class
