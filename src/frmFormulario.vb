' Manages the catalog of application forms stored in Gob_Formas. It lists them in a grid filtered
' by text boxes and combo boxes, and lets the user add, edit, view or toggle the status of a
' record through a capture panel. The filter controls feed EstableceSql, and RellenarGrid runs
' that parameterized query to rebuild the grid after each filter change. The field
' AccionFormulario remembers which action button opened the panel; CmdAceptar and CmdCancela
' branch on it to run InsertaForm, ModificaForma or EliminaForma and to restore the buttons. All
' queries use the shared connection Glb_cnnServer.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation

Public Class frmFormulario

    ''' <summary>
    ''' Current capture action: 0 none, 1 new, 2 modify, 3 consult, 4 status change. The action
    ''' buttons set it, and CmdAceptar_Click and CmdCancela_Click read it.
    ''' </summary>
    Dim AccionFormulario As Integer = 0
    ''' <summary>
    ''' Id_Forma of the grid row picked for modify, consult or status change, read from that row's
    ''' Colid_Empresa cell.
    ''' </summary>
    Dim id_Formulario As String
#Region "Metodos para el diseño inicial del formulario"

    Private Sub LlenarCmbModulos()
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        Dim SqlStmt As String
        SqlStmt = "SELECT Id_Modulo, Modulo FROM Gob_Modulos order by Modulo "

        Dim comando As New SqlCommand(SqlStmt, Glb_cnnServer)
        Dim DB As New SqlDataAdapter
        Dim dt As New DataTable

        ' The combo is unbound first because Items.Clear is not allowed on a combo while a
        ' DataSource is set.
        Me.cmb_modulo.DataSource = Nothing
        Me.cmb_modulo.Items.Clear()
        Me.cmb_modulo.Refresh()

        DB.SelectCommand = comando
        DB.Fill(dt)
        cmb_modulo.DataSource = dt
        cmb_modulo.DisplayMember = dt.Columns(1).ColumnName
        cmb_modulo.ValueMember = dt.Columns(0).ColumnName

        Dim dt2 = dt.Copy
        cmb_i_modulo.DataSource = dt2
        cmb_i_modulo.DisplayMember = dt2.Columns(1).ColumnName
        cmb_i_modulo.ValueMember = dt2.Columns(0).ColumnName

        Dim dt3 As DataTable = cmb_modulo.DataSource
        dt3.Rows.Add(cmb_modulo.Items.Count + 1, "TODOS")
        cmb_modulo.DataSource = dt3
        ' -1 matches no item, so nothing is chosen. CmdAceptar_Click checks for it on the module combo.
        cmb_modulo.SelectedValue = -1
        cmb_i_modulo.SelectedValue = -1

        Me.Cursor = Cursors.Default
        comando = Nothing
        DB.Dispose()

        Exit Sub
' Error path: the cursor is restored and the adapter released before reporting, because the normal
' exit above was skipped.
L0:
        Me.Cursor = Cursors.Default
        comando = Nothing
        DB.Dispose()
        MsgBox(Err.Description, vbCritical, "Error ( RellenaCmbModulos )")
    End Sub
    ''' <summary>
    ''' Fills the group combos the same way as the module combos, from the distinct Grupo values
    ''' found in Gob_Formas.
    ''' </summary>
    Private Sub LlenarCmbGrupos()
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        Dim SqlStmt As String
        ' Grupo is selected twice so the table has two columns, making the display text and the
        ' value both the group name; InsertaForm and ModificaForma store the combo text.
        SqlStmt = "SELECT Grupo, Grupo " +
                  "FROM Gob_Formas " +
                  "GROUP BY Grupo   "

        Dim comando As New SqlCommand(SqlStmt, Glb_cnnServer)
        Dim DB As New SqlDataAdapter
        Dim dt As New DataTable

        Me.cmb_grupo.DataSource = Nothing
        Me.cmb_grupo.Items.Clear()
        Me.cmb_grupo.Refresh()
        DB.SelectCommand = comando
        DB.Fill(dt)
        cmb_grupo.DataSource = dt
        cmb_grupo.DisplayMember = dt.Columns(1).ColumnName
        cmb_grupo.ValueMember = dt.Columns(0).ColumnName

        Dim dt2 = dt.Copy
        cmb_i_grupo.DataSource = dt2
        cmb_i_grupo.DisplayMember = dt2.Columns(1).ColumnName
        cmb_i_grupo.ValueMember = dt2.Columns(0).ColumnName

        Dim dt3 As DataTable = cmb_grupo.DataSource
        dt3.Rows.Add(cmb_grupo.Items.Count + 1, "TODOS")
        cmb_grupo.DataSource = dt3
        cmb_grupo.SelectedValue = -1
        cmb_i_grupo.SelectedValue = -1

        Me.Cursor = Cursors.Default
        comando = Nothing
        DB.Dispose()
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        comando = Nothing
        DB.Dispose()
        MsgBox(Err.Description, vbCritical, "Error ( RellenaCmbGrupos )")
    End Sub
    ''' <summary>
    ''' Builds the grid query from the filter controls and adds the matching values to Parametros.
    ''' The caller must therefore pass the parameter collection of the command that will run the
    ''' returned text.
    ''' </summary>
    Private Function EstableceSql(ByVal Parametros As SqlParameterCollection) As String
        Dim sql As String = ""

        sql = sql + "SELECT F.Id_Forma, F.Forma, F.Descripcion, M.Modulo, F.Tipo, F.Grupo, F.Id_Usuario_Alta, F.Fum, F.Estatus "
        sql = sql + "FROM Gob_Formas AS F LEFT JOIN Gob_Modulos AS M ON (F.Id_Modulo = M.Id_Modulo) "
        ' Always-true base condition, so each optional filter below can be appended starting with
        ' And.
        sql = sql + "WHERE F.Id_Forma <> ''"

        If Len(Trim(txt_Forma.Text)) >= 1 Then
            ' Wrapping the parameter in % gives a contains search: typing cli matches any Forma
            ' with that text anywhere in it.
            sql = sql + " And F.Forma Like ('%' + @Forma + '%') "
            Parametros.AddWithValue("@Forma", Trim(txt_Forma.Text))
        End If

        If Len(Trim(txt_descripcion.Text)) >= 1 Then
            sql = sql + " And F.Descripcion Like ('%' + @Descripcion + '%') "
            Parametros.AddWithValue("@Descripcion", Trim(txt_descripcion.Text))
        End If

        'Se agrego a la funcion iif true false
        Dim Var_Estatus_M As Integer = IIf(Me.CboEstatusMod.Text = "INACTIVO", 0, 1)
        Dim Var_Modul, Var_Grupo As String

        Var_Modul = IIf(Me.cmb_modulo.Text <> "TODOS" Or Me.cmb_modulo.Text <> "", Me.cmb_modulo.Text, "")
        Var_Grupo = IIf(Me.cmb_grupo.Text <> "TODOS" Or Me.cmb_grupo.Text <> "", Me.cmb_grupo.Text, "")

        ' The status filter is skipped when the combo is empty or shows TODAS. Otherwise INACTIVO
        ' gives 0 and any other text gives 1, so ACTIVO appends And F.Estatus = '1'.
        If Not Trim(CStr(Me.CboEstatusMod.Text.Length)) = 0 And Not Trim(Me.CboEstatusMod.Text) = "TODAS" Then
            sql = sql + " And F.Estatus = '" + Var_Estatus_M.ToString() + "'"
        End If

        If Not Trim(CStr(Me.cmb_modulo.Text.Length)) = 0 And Not Trim(Me.cmb_modulo.Text) = "TODOS" Then
            ' Filters by module name through the join, not by Id_Modulo.
            sql = sql + " And M.Modulo = @Modulo"
            Parametros.AddWithValue("@Modulo", Var_Modul)
        End If

        If Not Trim(CStr(Me.cmb_grupo.Text.Length)) = 0 And Not Trim(Me.cmb_grupo.Text) = "TODOS" Then
            sql = sql + " And F.Grupo = @Grupo"
            Parametros.AddWithValue("@Grupo", Var_Grupo)
        End If

        sql = sql + " Order By Id_Forma Asc   "

        Return sql
    End Function
    ''' <summary>
    ''' Runs the EstableceSql query and rebuilds the grid from scratch, one row per form. It shades
    ''' inactive rows and writes the row count into the form title.
    ''' </summary>
    Private Sub RellenarGrid()
        On Error GoTo L0
        Dim E As Integer
        Dim cmd As New SqlClient.SqlCommand()
        Dim sql As String = Me.EstableceSql(cmd.Parameters)
        cmd.CommandText = sql
        cmd.Connection = Glb_cnnServer
        ' An open reader blocks other commands on the same connection unless MARS is enabled, so
        ' both exits below close it.
        Dim Reg As SqlDataReader = cmd.ExecuteReader

        Me.Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()

        If Reg.HasRows Then
            While Reg.Read
                ' Empty values are added as empty strings. The argument order must match the
                ' grid's column order, with Id_Forma first because the action buttons read it from
                ' Colid_Empresa.
                Grid.Rows.Add(IIf(Reg("Id_Forma").ToString.Length <> 0, Reg("Id_Forma"), ""),
                                        IIf(Reg("Forma").ToString.Length <> 0, Reg("Forma"), ""),
                                        IIf(Reg("Descripcion").ToString.Length <> 0, Reg("Descripcion"), ""),
                                        IIf(Reg("Modulo").ToString.Length <> 0, Reg("Modulo"), ""),
                                        IIf(Reg("Tipo").ToString.Length <> 0, Reg("Tipo"), ""),
                                        IIf(Reg("Grupo").ToString.Length <> 0, Reg("Grupo"), ""),
                                        IIf(Reg("Id_Usuario_Alta").ToString.Length <> 0, Reg("Id_Usuario_Alta"), ""),
                                        IIf(Reg("Fum").ToString.Length <> 0, Reg("Fum"), ""))
                ' Any Estatus whose text is not True, NULL included, shades the row LightGray.
                ' Grid_CellClick later reads this color to label the status button Activar or
                ' Eliminar.
                If Trim(Reg("Estatus").ToString) <> "True" Then
                    Me.Grid.Rows(Me.Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                E = E + 1
            End While
        End If

        ' E counts the rows read, so twelve matches produce the title ( 12) Formas.
        Me.Text = "( " & CStr(E) & ") " & "Formas"


        Me.Cursor = Cursors.Default

        Reg.Close()
        Reg = Nothing

        Exit Sub

' The reader is closed only if it was opened, since the error may come from ExecuteReader itself.
L0:
        Me.Cursor = Cursors.Default
        If Reg IsNot Nothing Then Reg.Close()
        Reg = Nothing

        MsgBox(Err.Description, vbCritical, "Error ( RellenaGrid )")
    End Sub
#End Region

#Region "Opciones de los controles del formularios"
    ''' <summary>
    ''' EvaluarAcciones runs only for INCLUYENTE profiles and Permisos for any profile other than
    ''' EXCLUYENTE. The combos are filled before the grid because EstableceSql reads their text.
    ''' </summary>
    Private Sub frmFormulario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If

        LlenarCmbModulos()
        LlenarCmbGrupos()

        RellenarGrid()
        Permisos()
    End Sub
    ''' <summary>
    ''' Every key release reruns the full query, so the grid follows the text as it is typed.
    ''' </summary>
    Private Sub txt_Forma_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Forma.KeyUp
        Call Me.RellenarGrid()
    End Sub
    Private Sub txt_descripcion_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_descripcion.KeyUp
        Call Me.RellenarGrid()
    End Sub
    Private Sub cmb_modulo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_modulo.SelectedIndexChanged
        Call Me.RellenarGrid()
    End Sub
    Private Sub cmb_grupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_grupo.SelectedIndexChanged
        Call Me.RellenarGrid()
    End Sub
    Private Sub CboEstatusMod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEstatusMod.SelectedIndexChanged
        Call Me.RellenarGrid()
    End Sub
    ''' <summary>
    ''' Also reloads both combo pairs so new modules or groups appear; their selections go back to
    ''' none.
    ''' </summary>
    Private Sub btn_R_Refrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_R_Refrescar.Click
        LlenarCmbModulos()
        LlenarCmbGrupos()
        RellenarGrid()
    End Sub
    Private Sub btn_R_exportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_R_exportar.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

#Region "Opciones Para Capturar registros"

    ''' <summary>
    ''' Toggles the capture panel and clears the capture fields either way. While the panel is
    ''' shown, the grid and the filter frame are disabled, so the selected row can't change in the
    ''' middle of an edit.
    ''' </summary>
    Public Sub OcultarYLimpiar()
        If pnl_Datos.Visible Then
            pnl_Datos.Visible = False
            txt_i_id.Text = ""
            txt_i_Forma.Text = ""
            txt_i_Descripcion.Text = ""
            txt_i_Tipo.Text = ""
            cmb_i_modulo.SelectedValue = -1
            cmb_i_grupo.SelectedValue = -1
            Grid.Enabled = True
            FrameConsultas.Enabled = True
        Else
            pnl_Datos.Visible = True
            txt_i_id.Text = ""
            txt_i_Forma.Text = ""
            txt_i_Descripcion.Text = ""
            txt_i_Tipo.Text = ""
            cmb_i_modulo.SelectedValue = -1
            cmb_i_grupo.SelectedValue = -1
            Grid.Enabled = False
            FrameConsultas.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The action buttons and the Aceptar/Cancelar pair are switched in opposite directions, so
    ''' only one set is usable at a time.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub
    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub
    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub
    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Toggles based on the current state of txt_i_Forma, so calls must come in pairs. Consult and
    ''' status change lock the fields, and the matching cancel or accept unlocks them again.
    ''' </summary>
    Private Sub ActivaDesactivaEdicion()
        If txt_i_Forma.Enabled Then
            txt_i_Forma.Enabled = False
            txt_i_Descripcion.Enabled = False
            cmb_i_modulo.Enabled = False
            txt_i_Tipo.Enabled = False
            cmb_i_grupo.Enabled = False
        Else
            txt_i_Forma.Enabled = True
            txt_i_Descripcion.Enabled = True
            cmb_i_modulo.Enabled = True
            txt_i_Tipo.Enabled = True
            cmb_i_grupo.Enabled = True
        End If
    End Sub
#End Region
#Region "Acciones Para Capturar registros "
#Region "Acciones Botones"


#Region "Registrar Formularios"
    ''' <summary>
    ''' The panel is hidden at this point, so OcultarYLimpiar shows it empty, ready for a new
    ''' record.
    ''' </summary>
    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click
        OcultarYLimpiar()
        AccionFormulario = 1
        DesActivaAcciones()
        ActivaOpciones()

    End Sub
#End Region
#Region "Modificar Formularios"
    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click

        ' Guards against an empty grid before the current row's Colid_Empresa cell is read.
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        AccionFormulario = 2
        id_Formulario = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
        ' TraerDatosForm both loads the row and shows the panel. A False result means the row was
        ' missing or an error was already reported, and the panel stays hidden.
        If TraerDatosForm(id_Formulario) Then
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & " ( Consultando Formularios )"
        Else
            MsgBox("El formulario seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Formulario no localizado")
        End If

    End Sub
#End Region
#Region "Cancelar"
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        ' Actions 1, 2 and 5 to 7 leave the fields editable. Actions 3 and 4 locked them, so here
        ' the lock is undone. OcultarYLimpiar runs last and hides the panel the action had shown.
        Select Case AccionFormulario
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                ActivaAcciones()
                DesActivaOpciones()
            Case 3, 4
                ActivaAcciones()
                DesActivaOpciones()
                ActivaDesactivaEdicion()
        End Select
        Me.Text = My.Application.Info.ProductName
        RellenarGrid()
        OcultarYLimpiar()
    End Sub
#End Region
#Region "Salir"
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        AccionFormulario = 0
        Me.Close()
    End Sub
#End Region
#End Region
#Region "Acciones para Opciones"
    ''' <summary>
    ''' Loads one Gob_Formas row by Id_Forma into the capture panel and returns True if it exists.
    ''' The panel is shown only when a row is found.
    ''' </summary>
    Public Function TraerDatosForm(ByVal Clave_Forma As String) As Boolean
        On Error GoTo L0
        Dim sql As String = ""
        sql = sql + "SELECT * FROM Gob_Formas "
        sql = sql + " Where Id_Forma = @Id_Forma"
        Dim cmd As New SqlClient.SqlCommand(sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Forma", Trim(Clave_Forma))
        Dim Reg As SqlClient.SqlDataReader = cmd.ExecuteReader

        TraerDatosForm = False
        If Reg.HasRows = True Then
            Call OcultarYLimpiar()
            Reg.Read()

            txt_i_id.Text = IIf(Reg("Id_Forma") Is DBNull.Value, "", Reg("Id_Forma"))
            txt_i_Forma.Text = IIf(Reg("Forma") Is DBNull.Value, "", Reg("Forma"))
            txt_i_Descripcion.Text = IIf(Reg("Descripcion") Is DBNull.Value, "", Reg("Descripcion"))
            ' A NULL Id_Modulo falls back to -1, which leaves the combo without a selection, so
            ' CmdAceptar_Click would then report a missing field.
            cmb_i_modulo.SelectedValue = IIf(Reg("Id_Modulo") Is DBNull.Value, -1, Reg("Id_Modulo"))
            txt_i_Tipo.Text = IIf(Reg("Tipo") Is DBNull.Value, "", Reg("Tipo"))
            ' The group value is the group name itself, matching the two name columns loaded by
            ' LlenarCmbGrupos.
            cmb_i_grupo.SelectedValue = IIf(Reg("Grupo") Is DBNull.Value, -1, Reg("Grupo"))

            TraerDatosForm = True
        End If

        Reg.Close()
        Reg = Nothing
        Exit Function
' Any error is reported and returns False, so callers treat it the same as a missing row.
L0:
        If Reg IsNot Nothing Then Reg.Close()
        Reg = Nothing
        TraerDatosForm = False
        MsgBox(Err.Description, vbCritical, "Error ( TraerDatosForm )")
    End Function
    ''' <summary>
    ''' Read-only view: the fields are loaded and then locked by ActivaDesactivaEdicion, and case 3
    ''' of CmdAceptar_Click only closes the panel.
    ''' </summary>
    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionFormulario = 3
        id_Formulario = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
        If TraerDatosForm(id_Formulario) Then
            ActivaDesactivaEdicion()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & " ( Consultando Forms )"
        Else
            MsgBox("La Forma seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Forma no localizada")
        End If
    End Sub
    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionFormulario = 4
        ' Called directly to set the status button caption from the selected row's shading,
        ' because CmdAceptar_Click builds its confirmation text from that caption.
        Call Grid_CellClick(Grid, Nothing)
        id_Formulario = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
        If TraerDatosForm(id_Formulario) Then


            ActivaDesactivaEdicion()
            ActivaOpciones()
            DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & " ( Consultando Forms )"

        Else
            MsgBox("La Forma seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Forma no localizada")
        End If

    End Sub
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        ' All five capture fields are required; the module and the group are checked by index.
        If Len(Trim(txt_i_Forma.Text)) <= 0 Or Len(Trim(txt_i_Descripcion.Text)) <= 0 Or
                                               cmb_i_modulo.SelectedIndex = -1 Or
                                               Len(Trim(txt_i_Tipo.Text)) <= 0 Or
                                               cmb_i_grupo.SelectedIndex = -1 Then
            MsgBox("Todos los campos son obligatorios, Verifica la Información ", vbCritical, "Falta algun dato")
            Exit Sub
        End If

        ' Each successful write refreshes the grid, hides the panel and restores the action
        ' buttons. A declined confirmation or a failed write leaves the panel open for another
        ' try.
        Select Case AccionFormulario
            Case 1
                If MsgBox("Agregar la Forma: " & Trim(txt_i_Forma.Text) + " ?", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = vbYes Then
                    If InsertaForm() Then
                        MsgBox("La Forma: " & Trim(txt_i_Forma.Text) + " se registro correctamente", vbInformation, "Forma Registrado Correctamente")
                        RellenarGrid()
                        Me.OcultarYLimpiar()
                        ActivaAcciones()
                        DesActivaOpciones()

                    End If
                End If
            Case 2
                If MsgBox("Modificar la forma: " & Trim(txt_i_Forma.Text) + " ?", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = vbYes Then
                    If ModificaForma() Then
                        MsgBox("La forma: " & Trim(txt_i_Forma.Text) + " se modifico correctamente", vbInformation, "Forma Modificada Correctamente")
                        RellenarGrid()
                        Me.OcultarYLimpiar()
                        ActivaAcciones()
                        DesActivaOpciones()
                    End If
                End If
            Case 3
                OcultarYLimpiar()
                RellenarGrid()
                ActivaAcciones()
                DesActivaOpciones()
                ActivaDesactivaEdicion()
            Case 4
                ' Caption Activar means the row was shaded as inactive, so the prompt says
                ' reactivar; either way EliminaForma flips the status.
                Dim Mensaje As String = IIf(cmdEliminar.Text = "&Activar", "reactivar", "eliminar")
                If MsgBox("Deseas " & Mensaje & " la forma: " & Trim(txt_i_Forma.Text) + " ?", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = vbYes Then
                    If EliminaForma() Then
                        MsgBox("Se cambio el estatus de: " & Trim(txt_i_Forma.Text) + " correctamente", vbInformation, "Forma modificada correctamente")
                        RellenarGrid()
                        ActivaAcciones()
                        DesActivaOpciones()
                        Me.OcultarYLimpiar()
                        ActivaDesactivaEdicion()
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Inserts a new active row: Estatus is fixed at 1, Id_Forma is not in the column list, and the
    ''' user and machine globals are stored with the current time as Fecha_Alta.
    ''' </summary>
    Public Function InsertaForm() As Boolean
        On Error GoTo L0
        Dim cmd As SqlClient.SqlCommand
        Dim SQL As String = ""
        SQL = SQL + "INSERT INTO Gob_Formas(Forma, Descripcion, Id_Modulo, Estatus, Tipo, Grupo, Id_Usuario_Alta, Fecha_Alta,Ip, Equipo, MAC) "
        SQL = SQL + "VALUES(@Forma, @Descripcion, @Id_Modulo, 1, @Tipo, @Grupo, @Id_Usuario, @FUM, @Ip, @Equipo, @MAC)"

        cmd = New SqlClient.SqlCommand(SQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Forma", txt_i_Forma.Text)
        cmd.Parameters.AddWithValue("@Descripcion", txt_i_Descripcion.Text)
        cmd.Parameters.AddWithValue("@Id_Modulo", cmb_i_modulo.SelectedValue)
        cmd.Parameters.AddWithValue("@Tipo", txt_i_Tipo.Text)
        ' The group combo's text is stored, which equals its value because both bound columns are
        ' the group name.
        cmd.Parameters.AddWithValue("@Grupo", cmb_i_grupo.Text)
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()
        Return True
' Reached only on error, because the success path returns above.
L0:
        InsertaForm = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaForm )")
    End Function
    ''' <summary>
    ''' A database error is shown here and the function returns False.
    ''' </summary>
    Public Function ModificaForma() As Boolean
        On Error GoTo L0
        Dim sql As String = ""
        ' Rewrites every editable column of the row identified by txt_i_id, leaves Estatus
        ' unchanged, and stamps the modifying user, time and machine.
        sql = sql + "UPDATE Gob_Formas SET Forma = @Forma, Descripcion = @Descripcion, Id_Modulo = @Id_Modulo, Tipo = @Tipo, Grupo = @Grupo, "
        sql = sql + "Id_Usuario_fum = @Id_Usuario, Fum = @FUM, Ip = @Ip, Equipo = @Equipo, MAC = @MAC WHERE Id_Forma = @Id_Forma "

        Dim cmd As New SqlClient.SqlCommand(sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Forma", txt_i_id.Text)
        cmd.Parameters.AddWithValue("@Forma", txt_i_Forma.Text)
        cmd.Parameters.AddWithValue("@Descripcion", txt_i_Descripcion.Text)
        cmd.Parameters.AddWithValue("@Id_Modulo", cmb_i_modulo.SelectedValue)
        cmd.Parameters.AddWithValue("@Tipo", txt_i_Tipo.Text)
        cmd.Parameters.AddWithValue("@Grupo", cmb_i_grupo.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()
        Return True
L0:
        ModificaForma = False
        MsgBox(Err.Description, vbCritical, "Error ( ModificaForma )")
    End Function
    ''' <summary>
    ''' Flips Estatus in a single statement, with the subquery reading the current value: 1 becomes
    ''' 0, and 0, NULL or any other value becomes 1. The audit columns are stamped the same way as
    ''' in ModificaForma.
    ''' </summary>
    Public Function EliminaForma() As Boolean
        On Error GoTo L0
        Dim cmd As SqlClient.SqlCommand
        Dim SQL As String = ""
        SQL = SQL + "UPDATE Gob_Formas SET Estatus = IIF((SELECT Estatus FROM Gob_Formas WHERE Id_Forma = @Id_Forma) = 1, 0, 1), "
        SQL = SQL + "Id_Usuario_fum = @Id_Usuario, Fum = @FUM, Ip = @Ip, Equipo = @Equipo, MAC = @MAC  WHERE Id_Forma = @Id_Forma "
        cmd = New SqlClient.SqlCommand(SQL, Glb_cnnServer)

        cmd.Parameters.AddWithValue("@Id_Forma", txt_i_id.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()
        Return True
L0:
        EliminaForma = False
        MsgBox(Err.Description, vbOKOnly, "Error ( EliminaForma )")
    End Function
#End Region
    ''' <summary>
    ''' Sets the status button's caption from the row color that RellenarGrid applied. The event
    ''' argument is never read, which lets cmdEliminar_Click call this with Nothing.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentCell Is Nothing Then Exit Sub
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Finds rows of Glb_dtAccesos_Perfil whose form column equals this class name, ignoring case,
    ''' and disables the panel of each action whose flag is not exactly 1. EXCLUYENTE profiles skip
    ''' the check entirely.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each Fila As DataRow In Glb_dtAccesos_Perfil.Rows
                If UCase(Fila(2).ToString) = UCase(Me.GetType.Name) Then
                    '0.-id_Alta,1.-Id_Modif,2.-formulario,3.-descripFormu,4.-alta,5.-modificacion,6.-eliminacion,7.-consulta

                    If Fila(4).ToString <> "1" Then
                        pnl_bt_Nu.Enabled = False
                    End If

                    If Fila(5).ToString <> "1" Then
                        pnl_bt_Mod.Enabled = False
                    End If

                    If Fila(6).ToString <> "1" Then
                        pnl_bt_Eli.Enabled = False
                    End If

                    If Fila(7).ToString <> "1" Then
                        pnl_bt_Con.Enabled = False
                    End If

                End If
            Next
        End If
    End Sub
End Class
