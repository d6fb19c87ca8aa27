''' <summary>
''' Drives FrmRegZon through its region tab and its zone tab the way a user would. A New, Modify,
''' Consult or Delete button puts a tab into capture mode, and the matching CmdAceptar button
''' commits the change. Each result is checked straight against Gob_Regiones and Gob_Zonas with
''' Servidor.Valor. Names from Unico keep these rows apart from rows left in the shared database by
''' other tests or runs. Before Modificar, Consultar or Eliminar acts on a row, Elegir makes that
''' row current, and the tests refresh the zone tab before they read its region combo.
''' </summary>
Public Class RegZonTests
    Inherits Programa

    <Fact>
    Public Sub RegionYZona_SeAgreganModificanConsultanDesactivanYExportan()
        Dim f As FrmRegZon = Abrir(Of FrmRegZon)(Entrar())
        Dim Region As String = Unico("REGION")
        Dim Zona As String = Unico("ZONA")
        ' The new region's id is expected to be this count written as two digits: with 5 regions
        ' already stored, the new Id_Region must be "05".
        Dim Regiones As Integer = Servidor.Valor("SELECT COUNT(*) FROM Gob_Regiones")

        Clic(f, "cmdNuevo_R")
        Buscar(Of TextBox)(f, "txt_FilRegion").Text = Region
        Clic(f, "CmdAceptar_R")
        Dim IdRegion As String = Servidor.Valor("SELECT Id_Region FROM Gob_Regiones WHERE Region = '" & Region & "'")
        Assert.Equal(Regiones.ToString("00"), IdRegion)

        ' Elegir makes the row current and raises the cell click, so the form loads that region
        ' before Modificar.
        Elegir(f.GridReg, Region)
        Clic(f, "cmdModificar_R")
        Buscar(Of TextBox)(f, "txt_FilRegion").Text = Region & " B"
        Clic(f, "CmdAceptar_R")
        Assert.Equal(Region & " B", Servidor.Valor("SELECT Region FROM Gob_Regiones WHERE Id_Region = '" & IdRegion & "'"))
        ' Or of the two Enabled values is False only when both capture buttons are disabled, which
        ' means the tab has left capture mode.
        Assert.False(Buscar(Of Button)(f, "CmdAceptar_R").Enabled Or Buscar(Of Button)(f, "CmdCancela_R").Enabled)

        ' The same rule applies to zones: the first new zone gets this count as "00"-formatted
        ' text, and the second gets the count plus one.
        Dim Zonas As Integer = Servidor.Valor("SELECT COUNT(*) FROM Gob_Zonas")
        f.SSTab.SelectedTab = f.TabZonas
        Clic(f, "btn_Z_Refrescar")
        For Each Nueva As String In {Zona, Zona & " B"}
            Clic(f, "cmdNuevo_Z")
            Buscar(Of TextBox)(f, "txt_FilZona").Text = Nueva
            ' The new region can be chosen here only because the refresh before this loop reloaded
            ' the combo after the region was created.
            f.cmb_Region.SelectedValue = IdRegion
            Clic(f, "CmdAceptar_Z")
        Next
        Dim IdZona As String = Servidor.Valor("SELECT Id_Zona FROM Gob_Zonas WHERE Zona = '" & Zona & "'")
        Assert.Equal(Zonas.ToString("00"), IdZona)
        Assert.Equal(IdRegion, Servidor.Valor("SELECT Id_Region FROM Gob_Zonas WHERE Id_Zona = '" & IdZona & "'"))
        ' Column 2 of the zone grid shows the region's current name, so it reflects the rename to
        ' "B".
        Assert.Equal(Region & " B", Elegir(f.GridZon, Zona).Cells(2).Value)
        Assert.Equal((Zonas + 1).ToString("00"), Elegir(f.GridZon, Zona & " B").Cells(0).Value)

        Clic(f, "cmdModificar_Z")
        ' The current row is still the second zone, which the Elegir just before made current, so
        ' this moves that zone to region "01".
        f.cmb_Region.SelectedValue = "01"
        Clic(f, "CmdAceptar_Z")
        Assert.Equal("OCCIDENTE", Elegir(f.GridZon, Zona & " B").Cells(2).Value)
        Assert.False(Buscar(Of Button)(f, "CmdAceptar_Z").Enabled Or Buscar(Of Button)(f, "CmdCancela_Z").Enabled)

        Elegir(f.GridZon, Zona)
        Clic(f, "cmdConsultar_Z")
        Assert.Equal(IdRegion, f.cmb_Region.SelectedValue)
        Clic(f, "CmdAceptar_Z")

        Elegir(f.GridZon, Zona)
        ' Deleting only marks the zone INACTIVO; the row stays in Gob_Zonas.
        Clic(f, "cmdEliminar_Z")
        Clic(f, "CmdAceptar_Z")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Zonas WHERE Id_Zona = '" & IdZona & "'"))

        f.SSTab.SelectedTab = f.TabRegiones
        Elegir(f.GridReg, Region & " B")
        Clic(f, "cmdEliminar_R")
        Clic(f, "CmdAceptar_R")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Regiones WHERE Id_Region = '" & IdRegion & "'"))

        ' The exported regions still include the deactivated one. Exportar picks the newest
        ' matching CSV written since a second before the click.
        Assert.Contains(Region & " B", Exportar(f, "btn_R_exportar"))
        f.SSTab.SelectedTab = f.TabZonas
        Assert.Contains(Zona & " B", Exportar(f, "btn_Z_exportar"))
    End Sub

    <Fact>
    Public Sub RegionSinNombreYZonaSinRegion_SeRechazanConSuMensaje()
        Dim f As FrmRegZon = Abrir(Of FrmRegZon)(Entrar())
        Dim Zona As String = Unico("ZONA")
        Clic(f, "cmdNuevo_R")
        Clic(f, "CmdAceptar_R")
        ' The expected texts end with a space and are compared exactly.
        Assert.Equal("El nombre de la región es Obligatorio, Verifica la Información ", Mensajes.Ultimo())
        f.SSTab.SelectedTab = f.TabZonas
        Clic(f, "cmdNuevo_Z")
        Buscar(Of TextBox)(f, "txt_FilZona").Text = Zona
        Clic(f, "CmdAceptar_Z")
        Assert.Equal("El nombre de la zona y región es Obligatorio, Verifica la Información ", Mensajes.Ultimo())
        ' A query with no matching row gives Nothing from ExecuteScalar, so this proves the zone
        ' was never stored.
        Assert.Null(Servidor.Valor("SELECT Id_Zona FROM Gob_Zonas WHERE Zona = '" & Zona & "'"))
    End Sub

    <Fact>
    Public Sub RegionInactiva_NoSeOfreceParaZonasHastaReactivarla()
        Dim f As FrmRegZon = Abrir(Of FrmRegZon)(Entrar())
        Dim Region As String = Unico("REGION")
        Clic(f, "cmdNuevo_R")
        Buscar(Of TextBox)(f, "txt_FilRegion").Text = Region
        Clic(f, "CmdAceptar_R")
        Elegir(f.GridReg, Region)
        Clic(f, "cmdEliminar_R")
        Clic(f, "CmdAceptar_R")
        f.SSTab.SelectedTab = f.TabZonas
        Clic(f, "btn_Z_Refrescar")
        ' The combo's items are bound DataRowView rows, and the refreshed list leaves out the
        ' inactive region.
        Assert.DoesNotContain(Region, f.cmb_Region.Items.Cast(Of DataRowView)().Select(Function(r) r("Region").ToString()))

        f.SSTab.SelectedTab = f.TabRegiones
        ' The Eliminar button's caption follows the status of the current row: "&Eliminar" for an
        ' active region, "&Activar" for an inactive one.
        Elegir(f.GridReg, "NORTE")
        Assert.Equal("&Eliminar", Buscar(Of Button)(f, "cmdEliminar_R").Text)
        Elegir(f.GridReg, Region)
        Assert.Equal("&Activar", Buscar(Of Button)(f, "cmdEliminar_R").Text)
        Clic(f, "cmdEliminar_R")
        Clic(f, "CmdAceptar_R")
        ' Textos is searched as a whole because other message boxes may follow the confirmation,
        ' which Mensajes answers Yes by default.
        Assert.Contains("Deseas reactivar la Región: " & Region & " ?", Mensajes.Textos)
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Regiones WHERE Region = '" & Region & "'"))
        f.SSTab.SelectedTab = f.TabZonas
        Clic(f, "btn_Z_Refrescar")
        Assert.Contains(Region, f.cmb_Region.Items.Cast(Of DataRowView)().Select(Function(r) r("Region").ToString()))
    End Sub
End Class
