''' <summary>
''' Drives FrmTipEmpresas through its buttons and checks each outcome in the form's controls and in
''' Gob_TipoEmpresa through Servidor.Valor. The main test takes one record through capture, change,
''' consultation, deactivation, filtering and export in that order, reusing the key read back after
''' the insert. The other tests cover the rejection of an empty activity, the two-digit key and a
''' reactivation that waits for a Yes. Keys are expected to follow the table's row count, so the
''' tests that check keys count rows before creating anything.
''' </summary>
Public Class TipEmpresasTests
    Inherits Programa

    <Fact>
    Public Sub TipoEmpresa_SeAgregaModificaConsultaDesactivaYExporta()
        Dim f As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Entrar())
        Dim Grid As DataGridView = Buscar(Of DataGridView)(f, "Grid")
        Dim Nombres As String() = {Unico("TIPO"), Unico("TIPO")}
        ' The row count before any insert fixes the expected keys. The nth new type gets T plus
        ' the count plus n, with a 0 added while that number is below 10.
        Dim Filas As Integer = Servidor.Valor("SELECT COUNT(*) FROM Gob_TipoEmpresa")
        For Each Nuevo As String In Nombres
            Clic(f, "cmdNuevo")
            f.txt_TipEmpr.Text = Nuevo
            f.txt_Actividad.Text = "Venta al mayoreo"
            Clic(f, "CmdAceptar")
        Next
        Dim Nombre As String = Nombres(0)
        Dim Clave As String = Servidor.Valor("SELECT Cve_TipoEmpresa FROM Gob_TipoEmpresa WHERE TipoEmpresa = '" & Nombre & "'")
        ' With 8 rows beforehand, the first name expects T09 and the second T10, which shows that
        ' the padding stops at ten.
        Assert.Equal(If(Filas + 1 < 10, "T0", "T") & (Filas + 1), Clave)
        Assert.Equal(If(Filas + 2 < 10, "T0", "T") & (Filas + 2), Elegir(Grid, Nombres(1)).Cells(0).Value)
        ' New types are stored as ACTIVO.
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_TipoEmpresa WHERE Cve_TipoEmpresa = '" & Clave & "'"))

        ' Each action selects the row again, so no step depends on the grid keeping its selection
        ' after a save.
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
        ' Accepting a consultation unlocks the name field again.
        Assert.True(f.txt_TipEmpr.Enabled)

        Elegir(Grid, Nombre)
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_TipoEmpresa WHERE Cve_TipoEmpresa = '" & Clave & "'"))
        ' Inactive rows stay listed and are painted LightGray.
        Assert.Equal(Drawing.Color.LightGray, Elegir(Grid, Nombre).DefaultCellStyle.BackColor)
        f.CboEstatusConsulta.Text = "INACTIVO"
        ' Filtering on INACTIVO plus part of the name must leave only the deactivated type. The
        ' second name is still ACTIVO, so the status filter excludes it.
        f.TxtFiltro.Text = Nombre.Substring(5)
        Clic(f, "Button1")
        Assert.Equal({Nombre}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value.ToString()))

        ' Setting the status to TODAS with an empty text filter lists both names, active and
        ' inactive, so the exported text must contain each one.
        f.CboEstatusConsulta.Text = "TODAS"
        f.TxtFiltro.Text = ""
        Clic(f, "Button1")
        Dim Csv As String = Exportar(f, "BtnExporta_a_Excel")
        Assert.All(Nombres, Sub(n) Assert.Contains(n, Csv))
    End Sub

    ''' <summary>
    ''' Returns the status of a type looked up by its name. The rejection test expects Nothing here
    ''' when no row was inserted.
    ''' </summary>
    Private Function Estatus(ByVal Nombre As String) As String
        Return Servidor.Valor("SELECT Estatus FROM Gob_TipoEmpresa WHERE TipoEmpresa = '" & Nombre & "'")
    End Function

    <Fact>
    Public Sub TipoEmpresa_SinActividadSeRechazaConSuMensaje()
        Dim f As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Entrar())
        Dim Nombre As String = Unico("TIPO")
        Clic(f, "cmdNuevo")
        f.txt_TipEmpr.Text = Nombre
        ' The activity holds only blanks, so it is treated as empty and the save is refused with
        ' the message below.
        f.txt_Actividad.Text = "   "
        Clic(f, "CmdAceptar")
        Assert.Equal("El nombre y actividad es Obligatorio, Verifica la Información ", Mensajes.Ultimo())
        Assert.Null(Estatus(Nombre))
    End Sub

    <Fact>
    Public Sub TipoEmpresa_DesdeLaDecimaLaClaveLlevaDosCifrasSinCero()
        ' Pads the table to at least nine rows with directly inserted ACTIVO types, so the next
        ' key crosses into two digits. With 9 rows, the form should assign T10 with no leading
        ' zero.
        While Servidor.Valor("SELECT COUNT(*) FROM Gob_TipoEmpresa") < 9
            Servidor.Valor("INSERT INTO Gob_TipoEmpresa (Cve_TipoEmpresa, TipoEmpresa, Actividad, Estatus) VALUES ('" & Unico("X").Substring(2) & "', '" & Unico("RELLENO") & "', 'Relleno', 'ACTIVO')")
        End While
        ' The count is taken after padding, because the expected key is T plus this count plus
        ' one.
        Dim Filas As Integer = Servidor.Valor("SELECT COUNT(*) FROM Gob_TipoEmpresa")
        Dim f As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Entrar())
        Dim Nombre As String = Unico("TIPO")
        Clic(f, "cmdNuevo")
        f.txt_TipEmpr.Text = Nombre
        f.txt_Actividad.Text = "Manufactura"
        Clic(f, "CmdAceptar")
        Assert.Equal("T" & (Filas + 1), Servidor.Valor("SELECT Cve_TipoEmpresa FROM Gob_TipoEmpresa WHERE TipoEmpresa = '" & Nombre & "'"))
    End Sub

    <Fact>
    Public Sub TipoEmpresa_InactivoSeReactivaSoloAlConfirmar()
        Dim Nombre As String = Unico("TIPO")
        Servidor.Valor("INSERT INTO Gob_TipoEmpresa (Cve_TipoEmpresa, TipoEmpresa, Actividad, Estatus) VALUES ('" & Unico("X").Substring(2) & "', '" & Nombre & "', 'Pausa', 'INACTIVO')")
        Dim f As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Entrar())
        Dim Grid As DataGridView = Buscar(Of DataGridView)(f, "Grid")
        ' COMERCIALIZADORA is expected to be an existing active row. While an active row is
        ' current the toggle button reads &Eliminar, and selecting the inactive row relabels it
        ' &Activar.
        Assert.NotEqual(Drawing.Color.LightGray, Elegir(Grid, "COMERCIALIZADORA").DefaultCellStyle.BackColor)
        Assert.Equal("&Eliminar", Buscar(Of Button)(f, "cmdEliminar").Text)
        Elegir(Grid, Nombre)
        Assert.Equal("&Activar", Buscar(Of Button)(f, "cmdEliminar").Text)
        Clic(f, "cmdEliminar")
        ' Answering No to the reactivation prompt must leave the type INACTIVO. Only the later
        ' Yes, with CmdAceptar clicked again on the same record, turns it ACTIVO.
        Mensajes.Respuesta = DialogResult.No
        Clic(f, "CmdAceptar")
        Assert.Equal("Deseas reactivar el tipo de empresa : " & Nombre & " ?", Mensajes.Ultimo())
        Assert.Equal("INACTIVO", Estatus(Nombre))
        Mensajes.Respuesta = DialogResult.Yes
        Clic(f, "CmdAceptar")
        Assert.Equal("ACTIVO", Estatus(Nombre))
    End Sub
End Class
