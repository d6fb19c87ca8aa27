''' <summary>
''' Drives frmGrupos through a group's life: creating two groups, adding company and branch members,
''' removing one, renaming, consulting, deactivating and exporting to CSV. It also checks that empty
''' names, empty members and groups that still have elements are refused. Each test logs in, opens
''' the form, clicks buttons by name through the inherited Clic helper and confirms results in
''' Gob_Grupos and Gob_GruposDet through Servidor.
''' </summary>
Public Class GruposTests
    Inherits Programa

    ''' <summary>
    ''' The element is chosen by value after the type text is set. btn_AddDet then adds the pair as
    ''' a new detail row.
    ''' </summary>
    Private Sub Agregar(ByVal f As frmGrupos, ByVal Tipo As String, ByVal Elemento As String)
        f.cmb_Tipo.Text = Tipo
        f.cmb_Elemento.SelectedValue = Elemento
        Clic(f, "btn_AddDet")
    End Sub

    <Fact>
    Public Sub Grupo_SeAgregaConEmpresasYSucursalesModificaConsultaDesactivaYExporta()
        Dim f As frmGrupos = Abrir(Of frmGrupos)(Entrar())
        Dim Nombres As String() = {Unico("GRUPO"), Unico("GRUPO")}
        For Each Nuevo As String In Nombres
            Clic(f, "cmdNuevo")
            f.TxtNombre.Text = Nuevo
            Clic(f, "CmdAceptar")
        Next
        Dim Nombre As String = Nombres(0)
        ' The second group is only created, so its company count is 0.
        Assert.Equal("0", Elegir(f.Grid, Nombres(1)).Cells("ColEmpresas").Value)
        Dim Id As Integer = Servidor.Valor("SELECT Id_Grupo FROM Gob_Grupos WHERE Grupo = '" & Nombre & "'")
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Grupos WHERE Id_Grupo = " & Id))

        Elegir(f.Grid, Nombre)
        Clic(f, "cmdModificar")
        Assert.Equal(Id.ToString(), f.TxtIdGrupo.Text)
        f.TxtNombre.Text = Nombre & " B"
        f.btn_Add.PerformClick()
        Agregar(f, "EMPRESA", "EMP01")
        Agregar(f, "EMPRESA", "EMP02")
        Agregar(f, "SUCURSAL", "SUC02")
        Assert.Equal(3, f.GridDetalle.Rows.Count)
        ' The counters split the three detail rows by type: two companies and one branch.
        Assert.Equal("2", f.txt_empr.Text)
        Assert.Equal("1", f.txtSuc.Text)
        Dim Fila As DataGridViewRow = f.GridDetalle.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("ColElemento").Value = "EMP02")
        f.GridDetalle.CurrentCell = Fila.Cells(0)
        ' The protected OnCellContentClick is invoked by reflection on column 0 of the EMP02 row,
        ' which removes it. DoEvents processes pending messages before the row count is checked.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GridDetalle, {New DataGridViewCellEventArgs(0, Fila.Index)})
        Application.DoEvents()
        Assert.Equal(2, f.GridDetalle.Rows.Count)
        Clic(f, "CmdAceptar")
        Assert.Equal(Nombre & " B", Servidor.Valor("SELECT Grupo FROM Gob_Grupos WHERE Id_Grupo = " & Id))
        ' Detail rows are matched by the group's name, not its id, so the query uses the name
        ' already renamed to " B".
        Assert.Equal("EMP01", Servidor.Valor("SELECT Elemento FROM Gob_GruposDet WHERE Id_Grupo = '" & Nombre & " B' AND Tipo = 'EMPRESA'"))

        Assert.Equal("1", Elegir(f.Grid, Nombre & " B").Cells("ColSucursales").Value)
        Clic(f, "cmdModificar")
        f.TxtNombre.Text = Nombre & " C"
        Clic(f, "CmdAceptar")
        Dim Renombrado As DataGridViewRow = Elegir(f.Grid, Nombre & " C")
        ' After a second rename the group still shows one company and one branch, so its members
        ' follow the new name.
        Assert.Equal({"1", "1"}, {Renombrado.Cells("ColEmpresas").Value, Renombrado.Cells("ColSucursales").Value})
        Clic(f, "cmdConsultar")
        Assert.False(f.TxtNombre.Enabled)
        Assert.Equal({"EMP01", "SUC02"}, f.GridDetalle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("ColElemento").Value.ToString()))
        Clic(f, "CmdAceptar")

        Elegir(f.Grid, Nombre & " C")
        Clic(f, "cmdEliminar")
        Clic(f, "CmdAceptar")
        Assert.Equal("INACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Grupos WHERE Id_Grupo = " & Id))
        Dim Csv As String = Exportar(f, "BtnExportarAExcel")
        ' The export covers inactive groups too. Each original name is a prefix of the renamed
        ' one, so both appear in the CSV.
        Assert.All(Nombres, Sub(n) Assert.Contains(n, Csv))
    End Sub

    <Fact>
    Public Sub GrupoSinNombreYMiembroSinElemento_SeRechazanConSuMensaje()
        Dim f As frmGrupos = Abrir(Of frmGrupos)(Entrar())
        Clic(f, "cmdNuevo")
        Clic(f, "CmdAceptar")
        Assert.Equal("El Nombre del Grupo es Obligatorio, Verifica ", Mensajes.Ultimo())
        Clic(f, "CmdCancela")

        Elegir(f.Grid, "CORPORATIVO")
        Clic(f, "cmdModificar")
        f.btn_Add.PerformClick()
        Clic(f, "btn_AddDet")
        Assert.Equal("Error ( El tipo y elemento no pueden estar vacíos )", Mensajes.Ultimo())
        ' An empty type and element are refused, and the seeded CORPORATIVO group keeps its three
        ' detail rows.
        Assert.Equal(3, f.GridDetalle.Rows.Count)
    End Sub

    <Fact>
    Public Sub GrupoConUsuariosOSinConfirmar_NoCambiaDeEstatus()
        Dim f As frmGrupos = Abrir(Of frmGrupos)(Entrar())
        Elegir(f.Grid, "CORPORATIVO")
        Clic(f, "cmdEliminar")
        ' A group with elements is refused before any confirmation, and the form stays on the
        ' consult tab.
        Assert.Equal("El Grupo que deseas eliminar tiene elementos registrados.", Mensajes.Ultimo())
        Assert.Equal(f.TabConsulta, f.SSTab.SelectedTab)

        Dim Nombre As String = Unico("GRUPO")
        ' Inserted straight into the database with no elements, then loaded by cmdRefrescar.
        ' Answering No to the confirmation must leave it ACTIVO.
        Servidor.Valor("INSERT INTO Gob_Grupos (Grupo, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES ('" & Nombre & "', 'ACTIVO', 'admin', GETDATE())")
        Clic(f, "cmdRefrescar")
        Elegir(f.Grid, Nombre)
        Clic(f, "cmdEliminar")
        Mensajes.Respuesta = DialogResult.No
        Clic(f, "CmdAceptar")
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Grupos WHERE Grupo = '" & Nombre & "'"))
        Assert.Equal("ACTIVO", Servidor.Valor("SELECT Estatus FROM Gob_Grupos WHERE Grupo = 'CORPORATIVO'"))
    End Sub
End Class
