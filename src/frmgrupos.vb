' Maintains corporate groups in Gob_Grupos and their company and branch assignments in
' Gob_GruposDet through a two-tab form that runs every command on the shared connection
' Glb_cnnServer. The list tab shows each group with counts of users, companies and branches, and
' it reloads as the user types a filter. The New, Modify, Consult and Eliminar buttons store a
' mode in AccionXmlgruposCorp (1 new, 2 modify, 3 consult, 4 status toggle), load the capture tab,
' and leave CmdAceptar or CmdCancela to act on that mode and return to the list. Eliminar never
' deletes a group; it flips Estatus between ACTIVO and INACTIVO, and inactive groups are painted
' gray. Detail rows and users refer to a group by its name, so a rename rewrites them too.
Imports System.Math
Public Class frmGrupos

    ''' <summary>
    ''' Id taken as text from the ColId_Grupo cell of the current grid row; it is converted to
    ''' Integer when passed to TraerDatosGrupoCorp.
    ''' </summary>
    Dim IdGrupoSeleccionado As String

    ''' <summary>
    ''' Number of groups loaded by the last RellenaGrid, shown in the window title.
    ''' </summary>
    Dim Contador As Integer
    ''' <summary>
    ''' Text of the ColUsuarios count for the row chosen in cmdEliminar_Click, used to block the
    ''' status change while users remain.
    ''' </summary>
    Dim Usuarios As String
    Dim RowTemp As DataRow

    ''' <summary>
    ''' Enables only the name; TxtIdGrupo keeps its state, which is why modify mode disables it
    ''' explicitly.
    ''' </summary>
    Private Sub ActivaControles()
        TxtNombre.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        TxtIdGrupo.Enabled = False
        TxtNombre.Enabled = False
    End Sub

    ''' <summary>
    ''' The Acciones pair switches the list buttons and the Opciones pair switches Aceptar/Cancelar;
    ''' every mode change enables one set and disables the other, so a capture must be closed before
    ''' another starts.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdModificar.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        cmdModificar.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the capture fields, including the company and branch counts; GridDetalle is cleared
    ''' separately by the callers that need it.
    ''' </summary>
    Private Sub Reset()
        TxtIdGrupo.Text = ""
        TxtNombre.Text = ""
        txtUsuarios.Text = ""
        txt_empr.Text = ""
        txtSuc.Text = ""
    End Sub

    ''' <summary>
    ''' Permission filters run before the first load so the list appears with the buttons already
    ''' limited by profile.
    ''' </summary>
    Private Sub frmGrupos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If
        RellenaGrid()
        Permisos()
    End Sub


    ''' <summary>
    ''' Builds the list query; the three counts are correlated subqueries evaluated per group row.
    ''' </summary>
    Private Function EstableceSql() As String

        Dim Sql As String = ""

        Dim filtrar_pos As String = ""

        Sql = Sql & " Select        "
        Sql = Sql & " Id_grupo,     "
        Sql = Sql & " Grupo,        "
        Sql = Sql & " (Select CoalEsce(Count(*),0) From Gob_Usuarios U    "
        ' The counts match on the group name, not on Id_grupo, so renaming a group must also
        ' rename its users and detail rows (see ModificaGrupoCorp).
        Sql = Sql & " Where U.Grupo = G.Grupo ) As Usuarios,                   "
        Sql = Sql & " (Select CoalEsce(Count(*),0) From Gob_GruposDet              "
        Sql = Sql & " Where Grupo = G.Grupo And Tipo = 'EMPRESA') As Empresas, "
        Sql = Sql & " (Select CoalEsce(Count(*),0)     "
        Sql = Sql & " From Gob_GruposDet "
        Sql = Sql & " Where Grupo = G.Grupo And Tipo = 'SUCURSAL') As Sucursales,G.Fecha_Alta, G.Id_Usuario_Alta, G.Estatus  "
        Sql = Sql & " From Gob_Grupos G     "
        Sql = Sql & " Where id_grupo <> ''  "

        If Len(Trim(TxtFiltro.Text)) >= 0 Then
            ' With an empty TxtFiltro the pattern becomes '%%', which matches any non-null value,
            ' so the whole list is returned; @Filtro is bound by RellenaGrid.
            Sql = Sql & " And (id_grupo Like ('%' + @Filtro + '%') Or Grupo Like ('%' + @Filtro + '%')) "
        End If

        Sql = Sql & " Order By Id_grupo Asc "

        EstableceSql = Sql

    End Function

    ''' <summary>
    ''' Reloads the list grid from EstableceSql and updates the title count; errors are shown in a
    ''' message box instead of being raised.
    ''' </summary>
    Private Sub RellenaGrid()

        On Error GoTo L0

        Dim Sql As String = EstableceSql()
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        Dr = Cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor

        ' Clearing before the read loop keeps repeated calls, one per filter keystroke, from
        ' stacking rows.
        Grid.Rows.Clear()
        Contador = 0

        If Dr.HasRows Then

            Do While Dr.Read

                ' Values are added by position, so their order must match the grid's column order;
                ' Fecha_Alta becomes text such as 05/03/2024 14:07:09.
                Grid.Rows.Add(Trim(Dr!id_grupo), Trim(Dr!grupo), Trim(Dr!Usuarios), Trim(Dr!Empresas), Trim(Dr!Sucursales),
                                    Format(Dr!Fecha_Alta, "dd/MM/yyyy HH:mm:ss"), Trim(Dr!Id_Usuario_Alta))

                ' Any status other than ACTIVO turns the row gray, and Grid_CellClick reads that
                ' color to label the Eliminar button.
                If Trim(Dr!Estatus.ToString) <> "ACTIVO" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

                End If

                Contador = Contador + 1

            Loop

        End If

        Me.Text = My.Application.Info.ProductName & " ( " & Contador & " Grupos Corporativos Encontrados )"

        Me.Cursor = Cursors.Default
        ' The reader is closed on both exits because an open SqlDataReader keeps the shared
        ' connection busy and a later command on it would fail.
        Dr.Close()
        Dr = Nothing
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' Loads the detail grid for the group whose name is in TxtNombre and counts its companies and
    ''' branches.
    ''' </summary>
    Private Sub RellenaGridDet()

        On Error GoTo L0

        Dim Sql As String = ""
        Dim Dr As SqlClient.SqlDataReader
        Dim Str_empreas As Integer = Nothing
        Dim Str_sucursal As Integer = Nothing

        Sql = ""
        Sql = Sql & " Select            "
        Sql = Sql & " Grupo,         "
        Sql = Sql & " Tipo,             "
        Sql = Sql & " Elemento          "
        Sql = Sql & " From Gob_GruposDet    "
        Sql = Sql & " Where Grupo = @Grupo  "
        Sql = Sql & " Order By id_grupo asc, Tipo Asc, elemento Asc     "

        Me.Cursor = Cursors.WaitCursor
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' Filters by the name, not the id, so TxtNombre must already be filled by
        ' TraerDatosGrupoCorp before this runs.
        Cmd.Parameters.AddWithValue("@Grupo", Trim(TxtNombre.Text))
        Dr = Cmd.ExecuteReader
        GridDetalle.Rows.Clear()

        If Dr.HasRows Then

            Do While Dr.Read

                ' The first cell holds the caption that GridDetalle_CellContentClick answers when
                ' its ColEliminar column is clicked.
                GridDetalle.Rows.Add("Eliminar", Trim(Dr!Grupo), Trim(Dr!Tipo), Trim(Dr!Elemento))

                If Trim(Dr!Tipo) <> "EMPRESA" Then
                    GridDetalle.Rows(GridDetalle.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                Else
                    GridDetalle.Rows(GridDetalle.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                End If

                ' Every type other than EMPRESA counts as a branch; for example two EMPRESA rows
                ' and one SUCURSAL row give txt_empr "2" and txtSuc "1".
                If Trim(Dr!Tipo) = "EMPRESA" Then
                    Str_empreas += 1
                Else
                    Str_sucursal += 1
                End If

            Loop
            txt_empr.Text = Str_empreas.ToString
            txtSuc.Text = Str_sucursal.ToString
        End If

        Me.Cursor = Cursors.Default
        Dr.Close()

        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        If Dr IsNot Nothing Then Dr.Close()
        MsgBox(Err.Description, , "Error ( RellenaGridDet )")
    End Sub


    ''' <summary>
    ''' Fills the capture fields for one group id and returns True only when a row was found; a
    ''' failed query also returns False after showing the error.
    ''' </summary>
    Public Function TraerDatosGrupoCorp(ByVal Id_Grupo As Integer) As Boolean

        On Error GoTo L0

        Dim Sql As String = ""
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader

        Sql = ""
        Sql = Sql & " Select        "
        Sql = Sql & " id_grupo,     "
        Sql = Sql & " grupo,        "
        Sql = Sql & " Fecha_Fum,     "
        Sql = Sql & " (Select CoalEsce(Count(*),0) From Gob_Usuarios   "
        Sql = Sql & " Where Grupo = G.Grupo ) As Usuarios    "
        Sql = Sql & " From Gob_Grupos G     "
        ' Because the parameter is an Integer, only a number can be appended to the SQL text.
        Sql = Sql & " Where id_Grupo = " & Id_Grupo

        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        Dr = Cmd.ExecuteReader
        TraerDatosGrupoCorp = False

        If Dr.HasRows Then
            Dr.Read()
            TxtIdGrupo.Text = Trim(Dr!id_Grupo)
            TxtNombre.Text = Trim(Dr!Grupo)
            ' txtUsuarios gets the count of users whose Grupo equals this group's name.
            txtUsuarios.Text = Trim(Dr!Usuarios)

            TraerDatosGrupoCorp = True

        End If
        Dr.Close()
        Dr = Nothing

        Exit Function
L0:
        If Dr IsNot Nothing Then Dr.Close()
        Dr = Nothing
        TraerDatosGrupoCorp = False
        MsgBox(Err.Description, , "Error ( TraerDatosGrupoCorp )")

    End Function


    ''' <summary>
    ''' Adds a new active group with audit data from the session globals; returns True on success,
    ''' or False after showing the error.
    ''' </summary>
    Public Function InsertaGrupoCorp() As Boolean

        On Error GoTo L0

        Dim Sql As String = ""
        Dim Cmd As SqlClient.SqlCommand

        Sql = ""
        ' Id_Grupo is not supplied, so its value comes from the table definition.
        Sql = Sql & " INSERT INTO Gob_Grupos (Grupo, Id_Usuario_Alta, Fecha_Alta, Equipo, MAC, Ip, Estatus)   "
        Sql = Sql & " VALUES(@Grupo, @Id_Usuario_Alta, @Fecha_Alta, @Equipo, @MAC, @Ip, 'ACTIVO') "

        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Grupo", TxtNombre.Text)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.ExecuteNonQuery()

        ' Returning here keeps a successful insert from falling into the error label.
        Return True
L0:
        InsertaGrupoCorp = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaGrupoCorp )")

    End Function
    ''' <summary>
    ''' Renames the group and stamps the audit columns in one batch of three UPDATE statements on
    ''' the record whose id is in TxtIdGrupo.
    ''' </summary>
    Private Function ModificaGrupoCorp(ByVal id_Grupo As Integer) As Boolean

        On Error GoTo L0

        Dim Sql As String = ""
        Dim Cmd As SqlClient.SqlCommand

        Sql = ""
        ' The detail rows and the users carry the group's name, so they take the new name first.
        Sql = Sql & " UPDATE Gob_GruposDet SET Id_Grupo = @Grupo, Grupo = @Grupo Where Grupo = (Select Grupo From Gob_Grupos Where Id_Grupo = @Id_Grupo) "
        Sql = Sql & " UPDATE Gob_Usuarios SET Grupo = @Grupo Where Grupo = (Select Grupo From Gob_Grupos Where Id_Grupo = @Id_Grupo) "
        ' After this statement the detail rows hold the new name in both Id_Grupo and Grupo, the
        ' shape that btn_AddDet_Click inserts and EliminaElementoGrupo deletes.
        Sql = Sql & " UPDATE Gob_Grupos SET Grupo = @Grupo, Equipo = @Equipo, MAC = @MAC, Ip = @Ip, Id_Usuario_Fum = @Id_Usuario_Fum, "
        Sql = Sql & " Fecha_Fum = @Fecha_Fum   "
        Sql = Sql & " Where Id_Grupo    = @Id_Grupo "

        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@Grupo", TxtNombre.Text)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Fecha_Fum", Date.Now)
        ' The id is bound from TxtIdGrupo, which TraerDatosGrupoCorp filled when modify mode
        ' began.
        Cmd.Parameters.AddWithValue("@Id_Grupo", TxtIdGrupo.Text)

        Cmd.ExecuteNonQuery()

        Return True

L0:
        ModificaGrupoCorp = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaGrupoCorp )")
    End Function


    ''' <summary>
    ''' Toggles the group's Estatus and stamps the audit columns; the row itself is never removed.
    ''' </summary>
    Private Function EliminaGrupoCorp(ByVal id_Grupo As Integer) As Boolean


        On Error GoTo L0

        Dim Sql As String = ""
        Dim Cmd As SqlClient.SqlCommand

        Sql = ""
        Sql = Sql & "UPDATE Gob_Grupos SET "
        ' The subselect reads the status before the change: ACTIVO becomes INACTIVO and any other
        ' value becomes ACTIVO, while a NULL status makes the comparison unknown, so IIF yields
        ' INACTIVO.
        Sql = Sql & "Estatus = IIF((SELECT Estatus FROm Gob_Grupos WHERE Id_Grupo = @id_grupo) <> 'ACTIVO', 'ACTIVO', 'INACTIVO'), "
        Sql = Sql & "Equipo = @Equipo, MAC = @MAC, Ip = @Ip, Id_Usuario_Fum = @Id_Usuario_Fum, Fecha_Fum = @Fecha_Fum "
        Sql = Sql & "WHERE Id_Grupo = @id_grupo "

        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@id_grupo", TxtIdGrupo.Text)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Fecha_Fum", Date.Now)
        Cmd.ExecuteNonQuery()

        Return True
L0:
        EliminaGrupoCorp = False
        MsgBox(Err.Description, , "Error ( EliminaGrupoCorp )")
    End Function

    Private Sub CmdCancela_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Sets the shared BtnCancelar flag while the pointer is over the cancel button and clears
        ' it when the pointer leaves.
        BtnCancelar = True
    End Sub
    Private Sub CmdCancela_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnCancelar = True
    End Sub
    Private Sub CmdCancela_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnCancelar = False
    End Sub

    Private Sub CmdSalir_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnCancelar = True
    End Sub
    Private Sub CmdSalir_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnCancelar = True
    End Sub
    Private Sub CmdSalir_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        BtnCancelar = False
    End Sub

    '<!--- ---------------------------------------------------Inicia Botones--------------------------------------------------------------------!>

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        ' Guards against an empty list before CurrentCell is read.
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub

        End If

        ' Mode 2 tells CmdAceptar_Click to save through ModificaGrupoCorp.
        AccionXmlgruposCorp = 2
        IdGrupoSeleccionado = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Grupo").Value.ToString

        ' The grid text is converted to Integer here; when no row is found the form stays on the
        ' list.
        If TraerDatosGrupoCorp(IdGrupoSeleccionado) Then

            ActivaControles()
            ActivaOpciones()
            DesActivaAcciones()
            ' The id stays locked because ModificaGrupoCorp uses it to find the record.
            TxtIdGrupo.Enabled = False

            SSTab.SelectedTab = TabCaptura
            ' Must follow TraerDatosGrupoCorp because the detail query uses the name it loads.
            RellenaGridDet()

            ' Adding detail rows is possible only in modify mode; Aceptar and Cancelar disable the
            ' button again.
            btn_Add.Enabled = True

            Me.Text = My.Application.Info.ProductName & " ( Modificar Grupo Corporativo )"

        Else
            MsgBox("El Grupo Corporativo Seleccionado No Se Localizo, Refresca e Intenta de Nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")

        End If


    End Sub


    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click

        ' Mode 1 tells CmdAceptar_Click to insert.
        AccionXmlgruposCorp = 1

        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        ' Reset plus clearing GridDetalle drops anything left from a previous group.
        Reset()

        GridDetalle.Rows.Clear()
        SSTab.SelectedTab = TabCaptura

        Me.Text = My.Application.Info.ProductName & " ( Nueva Grupo Corporativo )"

    End Sub

    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' Mode 3 is read-only; Aceptar and Cancelar simply return to the list.
        AccionXmlgruposCorp = 3
        IdGrupoSeleccionado = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Grupo").Value.ToString

        If TraerDatosGrupoCorp(IdGrupoSeleccionado) Then

            DesActivaControles()
            ActivaOpciones()
            DesActivaAcciones()

            SSTab.SelectedTab = TabCaptura
            RellenaGridDet()
            Me.Text = My.Application.Info.ProductName & " ( Consultando Grupo Corporativo ) "
        Else
            MsgBox("El Grupo Corporativo Seleccionado no se localizo, Refresca e Intenta de Nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")

        End If

    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        ' Mode 4 makes CmdAceptar_Click ask for confirmation and toggle the status.
        AccionXmlgruposCorp = 4
        IdGrupoSeleccionado = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColId_Grupo").Value.ToString
        Usuarios = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("ColUsuarios").Value.ToString

        ' A count of 1 or more blocks the toggle; a non-numeric cell skips the check.
        If IsNumeric(Usuarios) Then
            If CInt(Usuarios) >= 1 Then
                MsgBox("El Grupo que deseas eliminar tiene elementos registrados.", MsgBoxStyle.Critical, "El grupo :" & Trim(IdGrupoSeleccionado) & " no se Puede eliminar")
                Exit Sub
            End If
        End If

        If TraerDatosGrupoCorp(IdGrupoSeleccionado) Then

            DesActivaControles()
            ActivaOpciones()
            DesActivaAcciones()

            SSTab.SelectedTab = TabCaptura
            RellenaGridDet()
            Me.Text = My.Application.Info.ProductName & " ( Eliminar Grupo Corporativo )"
        Else
            MsgBox("El Grupo Corporativo seleccionada no se localizo, refresca e intenta de nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")

        End If

    End Sub


    ''' <summary>
    ''' Runs the pending action for AccionXmlgruposCorp; a non-blank name is required in every mode,
    ''' and consult or toggle modes pass because TraerDatosGrupoCorp filled it.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        If Len(Trim(TxtNombre.Text)) <= 0 Then
            MsgBox("El Nombre del Grupo es Obligatorio, Verifica ", MsgBoxStyle.Critical, "Falta Nombre de Grupo")
            Exit Sub
        End If

        Select Case AccionXmlgruposCorp

            Case 1
                ' On a failed save the form stays on the capture tab with the entered data, since
                ' the error was already shown.
                If InsertaGrupoCorp() Then
                    MsgBox("El Grupo : " & Trim(TxtNombre.Text) & " se registro correctamente", MsgBoxStyle.Information, "Grupo corporativo registrado correctamente")
                    Reset()
                    SSTab.SelectedTab = TabConsulta
                    ActivaAcciones()
                    DesActivaOpciones()
                End If

            Case 2
                If ModificaGrupoCorp(Trim(TxtIdGrupo.Text)) Then
                    MsgBox("El Grupo: " & Trim(TxtNombre.Text) & " Se Modifico Correctamente", MsgBoxStyle.Information, "Grupo Corporativo Modificado Correctamente")
                    Reset()
                    SSTab.SelectedTab = TabConsulta
                    ActivaAcciones()
                    DesActivaOpciones()
                    ' Closes the detail entry panel that only modify mode can open.
                    btn_Add.Enabled = False
                    pnl_datos.Visible = False

                    cmb_Tipo.Text = ""
                    cmb_Elemento.Text = ""
                End If

            Case 3
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()

            Case 4
                ' Answering No leaves the form on the capture tab in mode 4.
                If MsgBox("Deseas modificar el estatus de el Grupo : " & Trim(TxtNombre.Text) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmar Modificacion") = MsgBoxResult.Yes Then
                    If EliminaGrupoCorp(Trim(TxtIdGrupo.Text)) Then
                        MsgBox("El estatus del Grupo : " & Trim(TxtNombre.Text) & " Se modifico Correctamente", MsgBoxStyle.Information, "Grupo Corporativo modificado Correctamente")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()


                    End If
                End If

        End Select

        Me.Text = My.Application.Info.ProductName
        ' The list reloads after every case, so status colors and counts reflect what was saved.
        RellenaGrid()
    End Sub


    ''' <summary>
    ''' Abandons the pending action; modes 5 to 7 take the same path as 1, 2 and 4.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case AccionXmlgruposCorp


            Case 1, 2, 4, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                RellenaGrid()
                btn_Add.Enabled = False
                pnl_datos.Visible = False

                cmb_Tipo.Text = ""
                cmb_Elemento.Text = ""

            ' Consult mode changed nothing, so the list is not reloaded.
            Case 3
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()


        End Select

        Me.Text = My.Application.Info.ProductName & " ( Listado de Grupos Corporativos ) "

    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub BtnExportarAExcel_Click(sender As Object, e As EventArgs) Handles BtnExportarAExcel.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Every key release requeries the server, so the list follows the filter as it is typed.
    ''' </summary>
    Private Sub TxtFiltro_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtFiltro.KeyUp
        RellenaGrid()
    End Sub

    '<!--- ---------------------------------------------------Termina Botones--------------------------------------------------------------------!>
    Private Sub GridDetalle_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDetalle.CellContentClick
        ' Acts only on the ColEliminar column of a row that has a group name.
        If UCase(GridDetalle.Columns(e.ColumnIndex).Name) = "COLELIMINAR" And GridDetalle.Rows.Count >= 1 And GridDetalle.Rows(GridDetalle.CurrentCell.RowIndex).Cells("ColGrupoDet").Value.ToString <> "" Then
            Dim Str_Grupo As String = GridDetalle.Rows(GridDetalle.CurrentCell.RowIndex).Cells("ColGrupoDet").Value.ToString
            Dim Str_Tipo As String = GridDetalle.Rows(GridDetalle.CurrentCell.RowIndex).Cells("ColTipo").Value.ToString
            Dim Str_Elemento As String = GridDetalle.Rows(GridDetalle.CurrentCell.RowIndex).Cells("ColElemento").Value.ToString

            If MsgBox("Deseas eliminar " & Str_Tipo & " (" & Trim(Str_Elemento) & ")", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmar Eliminacion") = MsgBoxResult.Yes Then
                ' On success the detail grid is loaded again here, after the reload already done
                ' inside EliminaElementoGrupo.
                If EliminaElementoGrupo(Str_Grupo, Str_Tipo, Str_Elemento) Then
                    MsgBox("Detalle eliminado correctamente")
                    RellenaGridDet()
                Else
                    MsgBox("Error al elimiar esta relación....")

                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' Deletes one detail row identified by group name, type and element; returns True on success
    ''' or False after showing the error.
    ''' </summary>
    Private Function EliminaElementoGrupo(ByVal Grupo As String, ByVal Tipo As String, ByVal elemento As String) As Boolean

        On Error GoTo L0

        Dim Sql As String = ""
        Dim Cmd As SqlClient.SqlCommand

        Sql = ""
        ' The group name is compared with both Id_Grupo and Grupo because detail rows store the
        ' name in both columns.
        Sql = Sql & " DELETE gob_gruposdet WHERE Id_Grupo = @id_grupo AND Grupo = @id_grupo AND Elemento = @Elemento AND Tipo = @Tipo"
        Cmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@id_grupo", Grupo)
        Cmd.Parameters.AddWithValue("@Elemento", elemento)
        Cmd.Parameters.AddWithValue("@Tipo", Tipo)
        Cmd.ExecuteNonQuery()
        RellenaGridDet()
        Return True

L0:
        EliminaElementoGrupo = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( EliminaElementoGrupo )")

    End Function


    ''' <summary>
    ''' Shows or hides the detail entry panel; opening it copies the current name into Txt_Grupo,
    ''' which btn_AddDet_Click stores.
    ''' </summary>
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        If pnl_datos.Visible = True Then
            pnl_datos.Visible = False
            cmb_Tipo.Text = ""
            cmb_Elemento.Text = ""

        Else
            pnl_datos.Visible = True
            Txt_Grupo.Text = TxtNombre.Text
            cmb_Tipo.Text = ""
            cmb_Elemento.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Refills cmb_Elemento with company ids when the type is EMPRESA, otherwise with distinct
    ''' branch ids.
    ''' </summary>
    Private Sub cmb_Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Tipo.SelectedIndexChanged

        On Error GoTo L0

        If cmb_Tipo.Text = "EMPRESA" Then

            Me.Cursor = Cursors.WaitCursor

            ' The id is selected twice so that column 1 serves as display and column 0 as value,
            ' both showing the id.
            Dim Sql As String = "SELECT id_empresa, id_empresa FROM Gob_Empresas   "
            Dim Cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
            Dim Da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
            Dim Dt As DataTable = New DataTable

            ' DataSource is released before Items.Clear because WinForms refuses to change Items
            ' while a data source is bound.
            cmb_Elemento.DataSource = Nothing
            cmb_Elemento.Items.Clear()
            cmb_Elemento.Refresh()

            Da.SelectCommand = Cmd
            Da.Fill(Dt)

            cmb_Elemento.DataSource = Dt
            cmb_Elemento.DisplayMember = Dt.Columns(1).ColumnName
            cmb_Elemento.ValueMember = Dt.Columns(0).ColumnName
            cmb_Elemento.SelectedValue = -1

            Me.Cursor = Cursors.Default

            Cmd = Nothing
            Da.Dispose()

        Else

            On Error GoTo L0

            Me.Cursor = Cursors.WaitCursor

            ' Group By collapses branch ids that repeat in Gob_Sucursales into one entry each.
            Dim Sql As String = "SELECT id_sucursal, id_sucursal from Gob_Sucursales Group By id_sucursal   "
            Dim Cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
            Dim Da As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
            Dim Dt As DataTable = New DataTable

            cmb_Elemento.DataSource = Nothing
            cmb_Elemento.Items.Clear()
            cmb_Elemento.Refresh()

            Da.SelectCommand = Cmd
            Da.Fill(Dt)

            cmb_Elemento.DataSource = Dt
            cmb_Elemento.DisplayMember = Dt.Columns(1).ColumnName
            cmb_Elemento.ValueMember = Dt.Columns(0).ColumnName
            cmb_Elemento.SelectedValue = -1

            Me.Cursor = Cursors.Default

            Cmd = Nothing
            Da.Dispose()

        End If
        Exit Sub

L0:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaCmbEmpresas )")
    End Sub


    ''' <summary>
    ''' Inserts one detail row for the group whose name is in Txt_Grupo, then reloads the detail
    ''' grid.
    ''' </summary>
    Private Sub btn_AddDet_Click(sender As Object, e As EventArgs) Handles btn_AddDet.Click

        Try
            ' Both combos must hold text; the element is stored as typed or selected.
            If cmb_Tipo.Text.Length <> 0 And cmb_Elemento.Text.Length <> 0 Then

                Dim SqlDet As String = ""
                Dim cmd As SqlClient.SqlCommand

                SqlDet = ""
                SqlDet = SqlDet & " INSERT INTO gob_gruposdet   "
                ' With no column list the values fill the table's columns in order: the group name
                ' twice, element, type, user and timestamp.
                SqlDet = SqlDet & " VALUES(@id_Grupo, @id_Grupo, @Elemento, @Tipo, @Id_Usuario, @Fum) "
                cmd = New SqlClient.SqlCommand(SqlDet, Glb_cnnServer)
                cmd.Parameters.AddWithValue("@fecha", Date.Now)
                cmd.Parameters.AddWithValue("@id_Grupo", Txt_Grupo.Text)
                cmd.Parameters.AddWithValue("@Elemento", cmb_Elemento.Text)
                cmd.Parameters.AddWithValue("@Tipo", Trim(cmb_Tipo.Text))
                cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
                cmd.Parameters.AddWithValue("@Fum", Date.Now)
                cmd.ExecuteNonQuery()

                MsgBox("Detalle Agregado correctamente")
                RellenaGridDet()

            Else
                MsgBox("Error ( El tipo y elemento no pueden estar vacíos )")
            End If

            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error ( InsertaDetalle )")
        End Try

    End Sub


    ''' <summary>
    ''' Disables buttons per access row unless the profile is EXCLUYENTE; only rows whose third
    ''' column names this form class apply.
    ''' </summary>
    Private Sub Permisos()
        Dim row As DataRow

        If Glb_TipoPerfil <> "EXCLUYENTE" Then

            For Each row In Glb_dtAccesos_Perfil.Rows

                If UCase(row(2).ToString) = UCase(Me.GetType.Name) Then

                    ' Columns 4 to 7 hold new, modify, delete and consult rights; any value other
                    ' than "1" disables that button's panel.
                    If (row(4).ToString <> "1") Then
                        pnl_bt_Nu.Enabled = False
                    End If
                    If (row(5).ToString <> "1") Then
                        pnl_bt_Mod.Enabled = False
                        ' Without modify rights pnl_secButton is disabled as well.
                        pnl_secButton.Enabled = False
                    End If
                    If (row(6).ToString <> "1") Then
                        pnl_bt_Eli.Enabled = False
                    End If
                    If (row(7).ToString <> "1") Then
                        pnl_bt_Con.Enabled = False
                    End If

                End If

            Next

        End If
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentCell Is Nothing Then Exit Sub
        ' Gray rows are inactive groups from RellenaGrid, so the same button reads Activar; it
        ' toggles the status either way.
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If

    End Sub

    Private Sub pnl_bt_Eli_Paint(sender As Object, e As PaintEventArgs) Handles pnl_bt_Eli.Paint

    End Sub
End Class
