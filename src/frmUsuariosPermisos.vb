' Runs a two-part maintenance screen over SQL Server: one part for permission types
' (Gob_TipoPermisos) and one for assignments of those types to users (Gob_UsuariosPermisos). Each
' part has a filtered grid, a detail panel, action buttons and an Accept/Cancel pair. Each action
' button stores a mode number in the part's Accion field, and Accept and Cancel read that number
' to decide what to do. "Eliminar" never deletes a row. It flips Estatus between ACTIVO and
' INACTIVO, and inactive rows are painted LightGray, which is the colour the CellClick handlers
' read back. Every query runs on the shared Glb_cnnServer, which SqlClient requires to be open,
' and each reader is closed before the next command runs.
Imports System.Data.SqlClient

Public Class frmUsuariosPermisos

    ''' <summary>
    ''' Set by the section-1 action buttons and read by Cmd_1_Aceptar_Click and Cmd_1_Cancela_Click.
    ''' Only the Salir button resets it to 0, so after Accept or Cancel it keeps the last mode.
    ''' </summary>
    Dim AccionPermisos As Integer = 0 '0=Default 1=Nuevo 2=Modificar 3=Consultar 4=Eliminar
    ''' <summary>
    ''' Although declared Integer, it receives the Col_Id cell text, which is converted implicitly,
    ''' and it is turned back into a string when passed to TraerDatosPermisos.
    ''' </summary>
    Dim intIdPermiso As Integer
    Dim AccionAsignacion As Integer = 0 '0=Default 1=Nuevo 2=Modificar 3=Consultar 4=Eliminar
    ''' <summary>
    ''' Together with tipo_asg, this is the key (user + permission type) of the assignment row
    ''' picked in Grid_2. It is captured before the panel is loaded, so ModificaAsignacion can find
    ''' the original row even if the user edits both fields.
    ''' </summary>
    Dim Id_user_asg As String
    Dim tipo_asg As String

    ''' <summary>
    ''' Profile-based button evaluation happens first, then both grids are filled, then Permisos
    ''' runs last so its disabling of button panels is the final word.
    ''' </summary>
    Private Sub frmUsuariosPermisos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The comparison ignores case and surrounding spaces. Only INCLUYENTE profiles hand the
        ' form name and the four section-1 action buttons to EvaluarAcciones.
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            EvaluarAcciones(Me.Name, cmd_1_Nuevo, cmd_1_Modificar, cmd_1_Consultar, cmd_1_Eliminar)
        End If
        RellenarGrid()
        RellenarGrid_2()
        Permisos()
    End Sub

#Region "Opciones_Permisos"

    ''' <summary>
    ''' Builds the Grid_1 query text. The fixed Id_Permiso &lt;&gt; '' condition gives the WHERE a
    ''' starting clause, so every optional filter can simply be appended beginning with And.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim StrSQL As String = ""
        StrSQL += "SELECT * FROM Gob_TipoPermisos "
        StrSQL += "WHERE Id_Permiso <> ''"

        ' The filter is added only when the trimmed text is non-empty. RellenarGrid wraps the
        ' value in %, so typing "adm" becomes "%adm%" and matches any TipoPermiso containing it.
        If Len(Trim(txt_1_F_Permiso.Text)) >= 1 Then
            StrSQL += " And TipoPermiso Like @F_Permiso "
        End If

        ' A blank status or "TODAS" means no status filter. Any other value is matched exactly
        ' against Estatus through @F_Estatus.
        If Trim(Cbo_1_F_Estatus.Text) <> "" And Trim(Cbo_1_F_Estatus.Text) <> "TODAS" Then
            StrSQL = StrSQL & " And Estatus = @F_Estatus"
        End If

        StrSQL += " Order By Id_Permiso Asc   "
        Return StrSQL
    End Function

    ''' <summary>
    ''' Runs EstableceSql's query, rebuilds Grid_1 from scratch, greys every row whose Estatus is
    ''' not ACTIVO and puts the row count in the form title. The grey colour is the only status
    ''' marker that Grid_1_CellClick later reads.
    ''' </summary>
    Private Sub RellenarGrid()
        ' Any runtime error jumps to the handler below, which restores the cursor, closes the
        ' reader if one was opened and shows the error text.
        On Error GoTo OcurrioUnError
        Dim Sql As String = EstableceSql()
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' Both parameters are always added; the SQL only references those whose clause
        ' EstableceSql appended.
        Cmd.Parameters.AddWithValue("@F_Permiso", "%" & Trim(txt_1_F_Permiso.Text) & "%")
        Cmd.Parameters.AddWithValue("@F_Estatus", Cbo_1_F_Estatus.Text)
        ' SqlClient allows one open reader per connection by default, so this reader must be
        ' closed on every path before another command uses Glb_cnnServer.
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Dim Rc As Integer

        Me.Cursor = Cursors.WaitCursor
        Grid_1.Rows.Clear()
        If Reader.HasRows Then
            Do While Reader.Read
                ' Values are added positionally, so their order must match Grid_1's column order.
                ' A value whose ToString is empty, such as DBNull, is shown as "".
                Grid_1.Rows.Add(IIf(Reader("Id_Permiso").ToString.Length <> 0, Reader("Id_Permiso"), ""),
                          IIf(Reader("TipoPermiso").ToString.Length <> 0, Reader("TipoPermiso"), ""),
                          IIf(Reader("Descripcion").ToString.Length <> 0, Reader("Descripcion"), ""),
                          IIf(Reader("Id_Usuario_Alta").ToString.Length <> 0, Reader("Id_Usuario_Alta"), ""),
                          IIf(Reader("Fecha_Alta").ToString.Length <> 0, Reader("Fecha_Alta"), ""))

                ' Any status other than ACTIVO, including a null shown as "", makes the just-added
                ' last row LightGray.
                If Trim(Reader("Estatus").ToString) <> "ACTIVO" Then
                    Grid_1.Rows(Grid_1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If

                Rc += 1
            Loop
        End If
        ' With three rows read, the title becomes "( 3) Permisos". Zero rows gives "( 0)
        ' Permisos", because Rc starts at 0.
        Me.Text = "( " & Rc & ") Permisos"

        Me.Cursor = Cursors.Default
        Reader.Close()
        Reader = Nothing
        Exit Sub
' Reader is still Nothing if ExecuteReader itself failed, hence the IsNot Nothing check before
' closing.
OcurrioUnError:
        Me.Cursor = Cursors.Default
        If Reader IsNot Nothing Then Reader.Close()
        Reader = Nothing
        MsgBox(Err.Description, vbCritical, "Error ( RellenaGrid )")
    End Sub

    Private Sub btn_1_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_1_Refrescar.Click
        RellenarGrid()
    End Sub
    ''' <summary>
    ''' Fires on every key release, so each keystroke runs a fresh query against the server.
    ''' </summary>
    Private Sub txt_1_F_Permiso_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_1_F_Permiso.KeyUp
        RellenarGrid()
    End Sub

    Private Sub Cbo_1_F_Estatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_1_F_Estatus.SelectedIndexChanged
        RellenarGrid()
    End Sub
    Private Sub btn_1_Exportar_Click(sender As Object, e As EventArgs) Handles btn_1_Exportar.Click
        ' Nothing is exported unless the user answers Yes. The wait cursor covers only the
        ' Exporta_a_Excel call.
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid_1)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' ActivaAcciones and DesActivaAcciones work as the opposite of the Opciones pair below: while
    ''' the detail panel is open, the action buttons are off and Aceptar/Cancelar are on, and the
    ''' reverse once it closes.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmd_1_Nuevo.Enabled = True
        cmd_1_Modificar.Enabled = True
        cmd_1_Consultar.Enabled = True
        cmd_1_Eliminar.Enabled = True
    End Sub
    Private Sub DesActivaAcciones()
        cmd_1_Nuevo.Enabled = False
        cmd_1_Modificar.Enabled = False
        cmd_1_Consultar.Enabled = False
        cmd_1_Eliminar.Enabled = False
    End Sub
    Private Sub ActivaOpciones()
        Cmd_1_Aceptar.Enabled = True
        Cmd_1_Cancela.Enabled = True
    End Sub
    Private Sub DesActivaOpciones()
        Cmd_1_Aceptar.Enabled = False
        Cmd_1_Cancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Hides and locks the panel and blanks its fields. A blank txt_1_ID is what a later Nuevo
    ''' relies on, because InsertaPermiso lets the database assign the Id.
    ''' </summary>
    Private Sub LimpiarOcultar()
        pnl_1_datos.Enabled = False
        pnl_1_datos.Visible = False
        txt_1_ID.Text = ""
        txt_1_Permiso.Text = ""
        txt_1_Descripcion.Text = ""
    End Sub

    ''' <summary>
    ''' Opens an empty, editable panel in mode 1. The fields are already blank from LimpiarOcultar
    ''' or the form's initial state.
    ''' </summary>
    Private Sub cmd_1_Nuevo_Click(sender As Object, e As EventArgs) Handles cmd_1_Nuevo.Click
        pnl_1_datos.Visible = True
        pnl_1_datos.Enabled = True
        AccionPermisos = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
    End Sub

    ''' <summary>
    ''' Loads one permission by Id into the panel fields and returns True only if a row was found.
    ''' Only the first row read is used. On error it returns False after showing the message.
    ''' </summary>
    Function TraerDatosPermisos(Id As String) As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""
        StrSQL += "SELECT * FROM Gob_TipoPermisos"
        StrSQL += " Where Id_Permiso = @Id_Permiso"
        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Permiso", Trim(Id))
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Dim Rc As Integer

        ' The default is False, so an empty result leaves the panel fields untouched and the
        ' caller reports "not found".
        TraerDatosPermisos = False
        If Reader.HasRows Then
            Reader.Read()
            ' DBNull values become "" so the text boxes never receive DBNull.
            txt_1_ID.Text = IIf(Reader("Id_Permiso") Is DBNull.Value, "", Reader("Id_Permiso"))
            txt_1_Permiso.Text = IIf(Reader("TipoPermiso") Is DBNull.Value, "", Reader("TipoPermiso"))
            txt_1_Descripcion.Text = IIf(Reader("Descripcion") Is DBNull.Value, "", Reader("Descripcion"))

            TraerDatosPermisos = True
        End If
        Reader.Close()
        Reader = Nothing
        Exit Function
OcurrioUnError:
        If Reader IsNot Nothing Then Reader.Close()
        Reader = Nothing
        TraerDatosPermisos = False
        MsgBox(Err.Description, vbCritical, "Error ( TraerDatosModulo )")
    End Function

    Private Sub cmd_1_Modificar_Click(sender As Object, e As EventArgs) Handles cmd_1_Modificar.Click
        ' Stops only on an empty grid. The row used is the one holding Grid_1's current cell.
        If Grid_1.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionPermisos = 2
        intIdPermiso = Grid_1.Rows(Grid_1.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString()

        ' The panel opens, editable, only if the record still exists. Otherwise the mode is
        ' already 2 but the panel stays hidden and the buttons unchanged.
        If TraerDatosPermisos(intIdPermiso) Then
            pnl_1_datos.Visible = True
            Call ActivaOpciones()
            Call DesActivaAcciones()
            pnl_1_datos.Enabled = True
            Me.Text = My.Application.Info.ProductName & " ( Modificar Permiso )"
        Else
            MsgBox("El permiso seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Permiso no localizado")
        End If
    End Sub

    Private Sub Cmd_1_Salir_Click(sender As Object, e As EventArgs) Handles Cmd_1_Salir.Click
        AccionPermisos = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same lookup as Modificar, but the panel is shown disabled. Aceptar stays enabled and in mode
    ''' 3 only closes the panel.
    ''' </summary>
    Private Sub cmd_1_Consultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_1_Consultar.Click
        If Grid_1.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionPermisos = 3
        intIdPermiso = Grid_1.Rows(Grid_1.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString()
        If TraerDatosPermisos(intIdPermiso) Then
            pnl_1_datos.Visible = True
            pnl_1_datos.Enabled = False
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & " ( Consultando Permiso )"
        Else
            MsgBox("El permiso seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Permiso no localizado")
        End If
    End Sub

    Private Sub cmd_1_Eliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_1_Eliminar.Click
        If Grid_1.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionPermisos = 4
        ' Runs the CellClick logic first so cmd_1_Eliminar's label ("&Activar" or "&Eliminar")
        ' matches the current row's colour. Cmd_1_Aceptar_Click later reads that label to word its
        ' confirmation. The handler never uses e, so Nothing is acceptable.
        Call Grid_1_CellClick(Grid_1, Nothing)
        intIdPermiso = Grid_1.Rows(Grid_1.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString()
        If TraerDatosPermisos(intIdPermiso) Then
            pnl_1_datos.Visible = True
            pnl_1_datos.Enabled = False
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Me.Text = My.Application.Info.ProductName & " ( Eliminando Permiso )"
        Else
            MsgBox("El permiso seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Permiso no localizado")
        End If
    End Sub

    Private Sub Cmd_1_Cancela_Click(sender As Object, e As EventArgs) Handles Cmd_1_Cancela.Click
        ' Modes 1, 2, 5, 6 and 7 announce the cancellation and modes 3 and 4 restore the buttons
        ' silently. For mode 0 or any other value the buttons are left as they are, but the grid
        ' is still refreshed and the panel hidden.
        Select Case AccionPermisos
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                Call ActivaAcciones()
                Call DesActivaOpciones()
            Case 3, 4
                Call ActivaAcciones()
                Call DesActivaOpciones()
        End Select
        ' RellenarGrid runs next and sets the title to the row count, so that count is what
        ' remains displayed.
        Me.Text = My.Application.Info.ProductName

        Call RellenarGrid()
        Call LimpiarOcultar()
    End Sub

    ''' <summary>
    ''' Inserts a new permission type. Id_Permiso is omitted so the database supplies it, Fecha_Alta
    ''' is the server's GETDATE() and Estatus starts as ACTIVO. Machine, MAC, IP and user come from
    ''' the global session values. Returns True after execution, or False and a message on error.
    ''' </summary>
    Function InsertaPermiso() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "INSERT INTO Gob_TipoPermisos(TipoPermiso, Descripcion, Id_Usuario_Alta, Fecha_Alta, Equipo, MAC, Ip, Estatus) "
        StrSQL += "VALUES(@TipoPermiso, @Descripcion, @Id_Usuario_Alta, GETDATE(), @Equipo, @MAC, @Ip, 'ACTIVO') "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@TipoPermiso", txt_1_Permiso.Text)
        Cmd.Parameters.AddWithValue("@Descripcion", txt_1_Descripcion.Text)

        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))

        Cmd.ExecuteNonQuery()
        InsertaPermiso = True
        Exit Function
OcurrioUnError:
        InsertaPermiso = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaPermiso )")
    End Function
    ''' <summary>
    ''' Rewrites only TipoPermiso, Descripcion and the modification audit columns (Fum fields,
    ''' machine data) for the row whose Id is in txt_1_ID. Estatus and the Alta fields are left as
    ''' stored.
    ''' </summary>
    Function ModificaPermiso() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "UPDATE Gob_TipoPermisos SET TipoPermiso = @TipoPermiso, Descripcion = @Descripcion, Equipo = @Equipo,  "
        StrSQL += "MAC = @MAC, Ip = @Ip, Id_Usuario_Fum =  @Id_Usuario_Fum, Fecha_Fum = GETDATE() "
        StrSQL += "WHERE Id_Permiso = @Id_Permiso "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("Id_Permiso", txt_1_ID.Text)

        Cmd.Parameters.AddWithValue("@TipoPermiso", txt_1_Permiso.Text)
        Cmd.Parameters.AddWithValue("@Descripcion", txt_1_Descripcion.Text)

        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Trim(Glb_Usuario))

        Cmd.ExecuteNonQuery()
        ModificaPermiso = True
        Exit Function
OcurrioUnError:
        ModificaPermiso = False
        MsgBox(Err.Description, vbCritical, "Error ( ModificaPermiso )")
    End Function

    ''' <summary>
    ''' Toggles the status instead of deleting. The subquery reads the row's current Estatus: ACTIVO
    ''' becomes INACTIVO and any other value becomes ACTIVO. A NULL status compares as unknown in
    ''' SQL, so IIF takes the false branch and it becomes INACTIVO. The modification audit columns
    ''' are stamped in the same statement.
    ''' </summary>
    Function EliminaPermiso() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "UPDATE Gob_TipoPermisos SET Estatus =   "
        StrSQL += "IIF((SELECT Estatus FROM Gob_TipoPermisos WHERE Id_Permiso = @Id_Permiso) <> 'ACTIVO', 'ACTIVO', 'INACTIVO'), "
        StrSQL += "Equipo = @Equipo, MAC = @MAC, Ip = @Ip, Id_Usuario_Fum =  @Id_Usuario_Fum, Fecha_Fum = GETDATE() "
        StrSQL += "WHERE Id_Permiso = @Id_Permiso "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("Id_Permiso", txt_1_ID.Text)

        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Trim(Glb_Usuario))

        Cmd.ExecuteNonQuery()
        EliminaPermiso = True
        Exit Function
OcurrioUnError:
        EliminaPermiso = False
        MsgBox(Err.Description, vbCritical, "Error ( EliminaPermiso )")
    End Function


    ''' <summary>
    ''' Dispatches on AccionPermisos. On a successful write the grid is refreshed, the panel cleared
    ''' and the buttons restored. If the user answers No or the write fails, the panel stays open
    ''' for retry or Cancel.
    ''' </summary>
    Private Sub Cmd_1_Aceptar_Click(sender As Object, e As EventArgs) Handles Cmd_1_Aceptar.Click
        Dim strAccion As String

        ' The required-field check is skipped only when txt_1_ID is exactly "1". For any other
        ' value, including the blank ID of a new record, both permiso and descripción need
        ' non-blank text.
        If txt_1_ID.Text <> "1" Then
            If Len(Trim(txt_1_Permiso.Text)) <= 0 Or Len(Trim(txt_1_Descripcion.Text)) <= 0 Then
                MsgBox("El permiso y la descripción es Obligatorio, Verifica la Información ", vbCritical, "Falta información")
                Exit Sub
            End If
        End If

        Select Case AccionPermisos
            Case 1 'Nuevo
                If MsgBox("Agregar el permiso: " & Trim(txt_1_Permiso.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If InsertaPermiso() Then
                        MsgBox("El permiso: " & Trim(txt_1_Permiso.Text) & " se registro correctamente", vbInformation, "Permiso Registrado Correctamente")
                        Call RellenarGrid()
                        Call LimpiarOcultar()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                    End If
                End If
            Case 2 'Modificar
                If MsgBox("Modificar el permiso: " & Trim(txt_1_Permiso.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If ModificaPermiso() Then
                        MsgBox("El permiso: " & Trim(txt_1_Permiso.Text) & " se modifico correctamente", vbInformation, "Modulo Modificado Correctamente")
                        Call RellenarGrid()
                        Call LimpiarOcultar()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                    End If
                End If
            Case 3 'Consultar
                Call LimpiarOcultar()
                Call ActivaAcciones()
                Call DesActivaOpciones()
            Case 4 'ELiminar
                ' The wording comes from the button label that Grid_1_CellClick set from the row
                ' colour: "&Activar" gives "reactivar" and anything else gives "eliminar".
                strAccion = IIf(cmd_1_Eliminar.Text = "&Activar", "reactivar", "eliminar")

                If MsgBox("Deseas " & strAccion & " el perfil: " & Trim(txt_1_Permiso.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    ' The panel fields are cleared after the refresh here. Case 4 calls the same
                    ' set of methods as cases 1 and 2, only in a different order.
                    If EliminaPermiso() Then
                        MsgBox("Se cambio el estatus de: " & Trim(txt_1_Permiso.Text) & " correctamente", vbInformation, "Permiso modificado correctamente")
                        Call RellenarGrid()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                        Call LimpiarOcultar()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the row's background colour as the status flag. A LightGray row, painted by
    ''' RellenarGrid for non-ACTIVO records, relabels the delete button as "&amp;Activar".
    ''' </summary>
    Private Sub Grid_1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid_1.CellClick
        If Grid_1.CurrentCell Is Nothing Then Exit Sub
        If Grid_1.Rows(Grid_1.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmd_1_Eliminar.Text = "&Activar"
        Else
            cmd_1_Eliminar.Text = "&Eliminar"
        End If
    End Sub
#End Region

#Region "Opciones_Asignaciones"

    ''' <summary>
    ''' Builds the Grid_2 query. The LEFT JOIN on Id_Usuario = usuario keeps assignments that have
    ''' no matching user row, and their nombre comes back null and shows blank. The fixed Id_Usuario
    ''' &lt;&gt; '' condition lets each filter be appended with And.
    ''' </summary>
    Private Function EstableceSql_2() As String
        Dim StrSQL As String = ""
        StrSQL += "SELECT U.Id_Usuario, N.nombre, U.TipoPermiso, U.Permiso, U.Id_Usuario_Fum, U.Fecha_Fum, U.Estatus "
        StrSQL += "FROM Gob_UsuariosPermisos AS U LEFT JOIN Gob_Usuarios AS N ON (U.Id_Usuario = N.usuario) "
        StrSQL += "WHERE Id_Usuario <> ''"

        ' Each text filter is independent and becomes a %value% LIKE pattern in RellenarGrid_2.
        ' For example, user "ju" plus permission "ven" keeps rows matching both.
        If Len(Trim(txt_2_F_Usuario.Text)) >= 1 Then
            StrSQL += " And U.Id_Usuario Like @F_Usuario "
        End If
        If Len(Trim(txt_2_F_Permiso.Text)) >= 1 Then
            StrSQL += " And U.TipoPermiso Like @F_Permiso "
        End If
        If Len(Trim(txt_2_F_Nombre.Text)) >= 1 Then
            StrSQL += " And N.nombre Like @F_Nombre "
        End If
        ' The permission-active filter is written as an inline literal: "ACTIVO" maps to Permiso =
        ' 'SI', and any other non-blank value other than TODAS maps to 'NO'.
        If Trim(cmb_2_F_PermAct.Text) <> "" And Trim(cmb_2_F_PermAct.Text) <> "TODAS" Then
            If Trim(cmb_2_F_PermAct.Text) = "ACTIVO" Then
                StrSQL += " And U.Permiso = 'SI'"
            Else
                StrSQL += " And U.Permiso = 'NO'"
            End If
        End If
        If Trim(cmb_2_F_Estatus.Text) <> "" And Trim(cmb_2_F_Estatus.Text) <> "TODAS" Then
            StrSQL = StrSQL & " And U.Estatus = @F_Estatus"
        End If

        StrSQL += " Order By U.Id_Usuario Asc   "
        Return StrSQL
    End Function

    ''' <summary>
    ''' Same pattern as RellenarGrid, for assignments. All four parameters are always added and the
    ''' SQL uses only those whose clauses were appended.
    ''' </summary>
    Private Sub RellenarGrid_2()
        On Error GoTo OcurrioUnError
        Dim Sql As String = EstableceSql_2()
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@F_Usuario", "%" & Trim(txt_2_F_Usuario.Text) & "%")
        Cmd.Parameters.AddWithValue("@F_Permiso", "%" & Trim(txt_2_F_Permiso.Text) & "%")
        Cmd.Parameters.AddWithValue("@F_Nombre", "%" & Trim(txt_2_F_Nombre.Text) & "%")
        Cmd.Parameters.AddWithValue("@F_Estatus", cmb_2_F_Estatus.Text)
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Dim Rc As Integer

        Me.Cursor = Cursors.WaitCursor
        Grid_2.Rows.Clear()
        If Reader.HasRows Then
            Do While Reader.Read
                ' Positional values must follow Grid_2's column order: user, name, permission
                ' type, Permiso, modifying user, modification date. Estatus is read for colouring
                ' but is not shown.
                Grid_2.Rows.Add(IIf(Reader("Id_Usuario").ToString.Length <> 0, Reader("Id_Usuario"), ""),
                          IIf(Reader("nombre").ToString.Length <> 0, Reader("nombre"), ""),
                          IIf(Reader("TipoPermiso").ToString.Length <> 0, Reader("TipoPermiso"), ""),
                          IIf(Reader("Permiso").ToString.Length <> 0, Reader("Permiso"), ""),
                          IIf(Reader("Id_Usuario_Fum").ToString.Length <> 0, Reader("Id_Usuario_Fum"), ""),
                          IIf(Reader("Fecha_Fum").ToString.Length <> 0, Reader("Fecha_Fum"), ""))

                ' Colouring is applied in sequence, so a row with Permiso NO turns LightSalmon
                ' first and is then overwritten by LightGray if its Estatus is not ACTIVO. Only
                ' the grey state changes Grid_2_CellClick's label.
                If Trim(Reader("Permiso")) = "NO" Then
                    Grid_2.Rows(Grid_2.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSalmon
                End If
                If Trim(Reader("Estatus").ToString) <> "ACTIVO" Then
                    Grid_2.Rows(Grid_2.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                Rc += 1
            Loop
        End If
        ' For example, two rows read gives the title "( 2) Asignación de Permisos".
        Me.Text = "( " & Rc & ") Asignación de Permisos"

        Me.Cursor = Cursors.Default
        Reader.Close()
        Reader = Nothing
        Exit Sub
OcurrioUnError:
        Me.Cursor = Cursors.Default
        If Reader IsNot Nothing Then Reader.Close()
        Reader = Nothing
        MsgBox(Err.Description, vbCritical, "Error ( RellenarGrid_2 )")
    End Sub
    Private Sub btn_2_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_2_Refrescar.Click
        RellenarGrid_2()
    End Sub
    Private Sub cmb_2_F_PermAct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_2_F_PermAct.SelectedIndexChanged
        RellenarGrid_2()
    End Sub
    Private Sub cmb_2_F_Estatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_2_F_Estatus.SelectedIndexChanged
        RellenarGrid_2()
    End Sub
    Private Sub txt_2_F_Permiso_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_2_F_Permiso.KeyUp
        RellenarGrid_2()
    End Sub
    Private Sub txt_2_F_Usuario_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_2_F_Usuario.KeyUp
        RellenarGrid_2()
    End Sub
    Private Sub txt_2_F_Nombre_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_2_F_Nombre.KeyUp
        RellenarGrid_2()
    End Sub
    Private Sub btn_2_Exportar_Click(sender As Object, e As EventArgs) Handles btn_2_Exportar.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbYesNo + vbQuestion, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid_2)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens the user picker modally and, once it returns, copies Glb_UserSelect into the panel.
    ''' The global is blanked afterwards so a later search does not inherit an old choice.
    ''' </summary>
    Private Sub btn_2_BuscarUs_Click(sender As Object, e As EventArgs) Handles btn_2_BuscarUs.Click
        Dim FUsuarios As FrmSelectUser

        FUsuarios = New FrmSelectUser
        FUsuarios.ShowDialog()

        txt_2_Usuario.Text = Glb_UserSelect
        Glb_UserSelect = ""
    End Sub

    ''' <summary>
    ''' Fills cmb_2_TipoPerm with every permission type, whatever its Estatus, showing TipoPermiso
    ''' and using Id_Permiso as the value. It leaves nothing selected.
    ''' </summary>
    Private Sub llenarCMBPermisos()
        On Error GoTo OcurrioUnError

        Dim StrSQL As String
        Dim Cmd As SqlCommand
        Dim Dta As SqlDataAdapter
        Dim Dts As DataTable

        Me.Cursor = Cursors.WaitCursor

        StrSQL = "SELECT Id_Permiso, TipoPermiso FROM Gob_TipoPermisos "
        Cmd = New SqlCommand(StrSQL, Glb_cnnServer)
        Dta = New SqlDataAdapter
        Dts = New DataTable

        ' A bound ComboBox's Items cannot be changed, so the DataSource is detached before
        ' Items.Clear.
        cmb_2_TipoPerm.DataSource = Nothing
        cmb_2_TipoPerm.Items.Clear()
        cmb_2_TipoPerm.Refresh()

        Dta.SelectCommand = Cmd
        Dta.Fill(Dts)

        cmb_2_TipoPerm.DataSource = Dts
        cmb_2_TipoPerm.DisplayMember = Dts.Columns(1).ColumnName
        cmb_2_TipoPerm.ValueMember = Dts.Columns(0).ColumnName
        ' Clears the selection the binding would otherwise make. Callers run this before
        ' TraerDatosAsign so the stored type text written there is not wiped.
        cmb_2_TipoPerm.SelectedValue = -1
        cmb_2_TipoPerm.Text = ""

        Me.Cursor = Cursors.Default
        Cmd = Nothing
        Dta.Dispose()
        Exit Sub
OcurrioUnError:
        Me.Cursor = Cursors.Default
        Cmd = Nothing
        Dta.Dispose()
        MsgBox(Err.Description, vbCritical, "Error ( llenarCMBPermisos )")
    End Sub

    ''' <summary>
    ''' ActivaAcciones2 and DesActivaAcciones2, with the Opciones2 pair, toggle the section-2
    ''' buttons in opposite sets, as in section 1.
    ''' </summary>
    Private Sub ActivaAcciones2()
        cmd_2_Nuevo.Enabled = True
        cmd_2_Modificar.Enabled = True
        cmd_2_Consultar.Enabled = True
        cmd_2_Eliminar.Enabled = True
    End Sub
    Private Sub DesActivaAcciones2()
        cmd_2_Nuevo.Enabled = False
        cmd_2_Modificar.Enabled = False
        cmd_2_Consultar.Enabled = False
        cmd_2_Eliminar.Enabled = False
    End Sub
    Private Sub ActivaOpciones2()
        Cmd_2_Aceptar.Enabled = True
        Cmd_2_Cancela.Enabled = True
    End Sub
    Private Sub DesActivaOpciones2()
        Cmd_2_Aceptar.Enabled = False
        Cmd_2_Cancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Both Text and SelectedIndex are reset so neither combo keeps a typed value or a list
    ''' selection.
    ''' </summary>
    Private Sub LimpiarOcultar2()
        pnl_2_datos.Enabled = False
        pnl_2_datos.Visible = False
        txt_2_Usuario.Text = ""
        cmb_2_TipoPerm.Text = ""
        cmb_2_TipoPerm.SelectedIndex = -1
        cmb_2_PermisoAct.Text = ""
        cmb_2_PermisoAct.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' The panel is editable only in mode 1 (new) or 2 (modify). Consult, delete and any other mode
    ''' show it read-only.
    ''' </summary>
    Private Sub ActivarDesactivarEdicion2()
        If AccionAsignacion = 1 Or AccionAsignacion = 2 Then
            pnl_2_datos.Enabled = True
        Else
            pnl_2_datos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the permission-type list before opening the editable panel, so the user can pick from
    ''' it.
    ''' </summary>
    Private Sub cmd_2_Nuevo_Click(sender As Object, e As EventArgs) Handles cmd_2_Nuevo.Click
        pnl_2_datos.Visible = True
        pnl_2_datos.Enabled = True
        AccionAsignacion = 1
        Call llenarCMBPermisos()
        Call DesActivaAcciones2()
        Call ActivaOpciones2()
        Call ActivarDesactivarEdicion2()
    End Sub

    ''' <summary>
    ''' Loads the assignment identified by the Id_user_asg / tipo_asg pair, which callers set
    ''' beforehand, into the panel. It returns True only when a row is found. The joined nombre is
    ''' selected but not shown.
    ''' </summary>
    Function TraerDatosAsign() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""
        StrSQL += "SELECT U.Id_Usuario, N.nombre, U.TipoPermiso, U.Permiso "
        StrSQL += "FROM Gob_UsuariosPermisos AS U LEFT JOIN Gob_Usuarios AS N ON (U.Id_Usuario = N.usuario) "
        StrSQL += "WHERE Id_Usuario = @Id_Usuario AND TipoPermiso = @TipoPermiso "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Usuario", Id_user_asg)
        Cmd.Parameters.AddWithValue("@TipoPermiso", tipo_asg)
        Dim Reader As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Dim Rc As Integer

        TraerDatosAsign = False
        If Reader.HasRows Then
            Reader.Read()
            txt_2_Usuario.Text = IIf(Reader("Id_Usuario") Is DBNull.Value, "", Reader("Id_Usuario"))
            ' The combo is filled through its Text, so the stored TipoPermiso appears even if that
            ' name is not among the loaded items.
            cmb_2_TipoPerm.Text = IIf(Reader("TipoPermiso") Is DBNull.Value, "", Reader("TipoPermiso"))
            cmb_2_PermisoAct.Text = IIf(Reader("Permiso") Is DBNull.Value, "", Reader("Permiso"))

            TraerDatosAsign = True
        End If
        Reader.Close()
        Reader = Nothing
        Exit Function
OcurrioUnError:

        If Reader IsNot Nothing Then Reader.Close()
        Reader = Nothing
        TraerDatosAsign = False
        MsgBox(Err.Description, vbCritical, "Error ( TraerDatosAsign )")
    End Function

    Private Sub cmd_2_Modificar_Click(sender As Object, e As EventArgs) Handles cmd_2_Modificar.Click
        If Grid_2.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionAsignacion = 2
        ' The row's user and permission-type cells are captured as the old key before anything is
        ' edited.
        Id_user_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_id_user").Value.ToString()
        tipo_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_tipper").Value.ToString()

        ' The list is loaded first because llenarCMBPermisos blanks the combo, and TraerDatosAsign
        ' must write its text afterwards.
        Call llenarCMBPermisos()

        If TraerDatosAsign() Then
            pnl_2_datos.Visible = True
            Call ActivaOpciones2()
            Call DesActivaAcciones2()
            Call ActivarDesactivarEdicion2()
            Me.Text = My.Application.Info.ProductName & " ( Modificar Asignaciones )"
        Else
            MsgBox("La asignacion seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Asignacion no localizadassss")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Modificar, but ActivarDesactivarEdicion2 leaves the panel read-only because the
    ''' mode is 3.
    ''' </summary>
    Private Sub cmd_2_Consultar_Click(sender As Object, e As EventArgs) Handles cmd_2_Consultar.Click
        If Grid_2.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionAsignacion = 3
        Id_user_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_id_user").Value.ToString()
        tipo_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_tipper").Value.ToString()

        Call llenarCMBPermisos()

        If TraerDatosAsign() Then
            pnl_2_datos.Visible = True
            Call ActivaOpciones2()
            Call DesActivaAcciones2()
            Call ActivarDesactivarEdicion2()
            Me.Text = My.Application.Info.ProductName & " ( Consultar Asignaciones )"
        Else
            MsgBox("La asignacion seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Asignacion no localizadassss")
        End If
    End Sub

    Private Sub cmd_2_Eliminar_Click(sender As Object, e As EventArgs) Handles cmd_2_Eliminar.Click
        If Grid_2.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If
        AccionAsignacion = 4
        ' Syncs cmd_2_Eliminar's label with the current row's colour before the mode-4 panel
        ' opens, because Cmd_2_Aceptar_Click words its confirmation from that label.
        Call Grid_2_CellClick(Grid_2, Nothing)
        Id_user_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_id_user").Value.ToString()
        tipo_asg = Grid_2.Rows(Grid_2.CurrentCell.RowIndex).Cells("col_tipper").Value.ToString()

        Call llenarCMBPermisos()

        If TraerDatosAsign() Then
            pnl_2_datos.Visible = True
            Call ActivaOpciones2()
            Call DesActivaAcciones2()
            Call ActivarDesactivarEdicion2()
            Me.Text = My.Application.Info.ProductName & " ( Eliminar Asignaciones )"
        Else
            MsgBox("La asignacion seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Asignacion no localizadassss")
        End If
    End Sub

    Private Sub Cmd_2_Salir_Click(sender As Object, e As EventArgs) Handles Cmd_2_Salir.Click
        AccionAsignacion = 0
        Me.Close()
    End Sub
    Private Sub Cmd_2_Cancela_Click(sender As Object, e As EventArgs) Handles Cmd_2_Cancela.Click
        ' Follows the same mode rules as Cmd_1_Cancela_Click. Here too, the refresh that follows
        ' sets the title to the row count.
        Select Case AccionAsignacion
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                Call ActivaAcciones2()
                Call DesActivaOpciones2()
            Case 3, 4
                Call ActivaAcciones2()
                Call DesActivaOpciones2()
        End Select
        Me.Text = My.Application.Info.ProductName

        Call RellenarGrid_2()
        Call LimpiarOcultar2()
    End Sub

    ''' <summary>
    ''' Inserts the assignment using the panel's text values, so the permission is stored by its
    ''' TipoPermiso name, not by Id_Permiso. Estatus starts as ACTIVO. No existing-pair check is
    ''' made here; anything the database rejects lands in the error handler and returns False.
    ''' </summary>
    Function InsertaAsignacion() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "INSERT INTO Gob_UsuariosPermisos(Id_Usuario, TipoPermiso, Permiso, Id_Usuario_Alta, Fecha_Alta, Equipo, MAC, Ip, Estatus) "
        StrSQL += "VALUES (@Id_Usuario, @TipoPermiso, @Permiso, @Id_Usuario_Alta, GETDATE(), @Equipo, @MAC, @Ip, 'ACTIVO') "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@Id_Usuario", txt_2_Usuario.Text)
        Cmd.Parameters.AddWithValue("@TipoPermiso", cmb_2_TipoPerm.Text)
        Cmd.Parameters.AddWithValue("@Permiso", cmb_2_PermisoAct.Text)

        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))

        Cmd.ExecuteNonQuery()
        InsertaAsignacion = True
        Exit Function
OcurrioUnError:
        InsertaAsignacion = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaAsignacion )")
    End Function
    ''' <summary>
    ''' Can change the key itself: the new user and type come from the panel, and the WHERE uses the
    ''' old pair captured when the row was picked. For example, moving "VENTAS" from user A to B
    ''' matches A/VENTAS and rewrites it as B/VENTAS.
    ''' </summary>
    Function ModificaAsignacion() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "UPDATE Gob_UsuariosPermisos SET Id_Usuario = @Id_Usuario, TipoPermiso = @TipoPermiso, Permiso = @Permiso, "
        StrSQL += "Equipo = @Equipo, MAC = @MAC, Ip = @Ip, Id_Usuario_Fum = @Id_Usuario_Fum, Fecha_Fum = GETDATE() "
        StrSQL += "WHERE Id_Usuario = @Id_UsuarioOld AND TipoPermiso = @TipoPermisoOld "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@Id_Usuario", txt_2_Usuario.Text)
        Cmd.Parameters.AddWithValue("@TipoPermiso", cmb_2_TipoPerm.Text)
        Cmd.Parameters.AddWithValue("@Permiso", cmb_2_PermisoAct.Text)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Trim(Glb_Usuario))
        Cmd.Parameters.AddWithValue("@Id_UsuarioOld", Id_user_asg)
        Cmd.Parameters.AddWithValue("@TipoPermisoOld", tipo_asg)

        Cmd.ExecuteNonQuery()
        ModificaAsignacion = True
        Exit Function
OcurrioUnError:
        ModificaAsignacion = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaAsignacion )")
    End Function

    ''' <summary>
    ''' Flips the assignment's Estatus with the same ACTIVO/INACTIVO toggle as EliminaPermiso. It is
    ''' keyed on the panel's user and type, which in mode 4 are read-only and were loaded from the
    ''' selected row.
    ''' </summary>
    Function EliminaAsignacion() As Boolean
        On Error GoTo OcurrioUnError
        Dim StrSQL As String = ""

        StrSQL += "UPDATE Gob_UsuariosPermisos SET Estatus =  "
        StrSQL += "IIF((SELECT Estatus FROM Gob_UsuariosPermisos WHERE Id_Usuario = @Id_Usuario AND TipoPermiso = @TipoPermiso) <> 'ACTIVO', 'ACTIVO', 'INACTIVO'), "
        StrSQL += "Equipo = @Equipo, MAC = @MAC, Ip = @Ip, Id_Usuario_Fum = @Id_Usuario_Fum, Fecha_Fum = GETDATE() "
        StrSQL += "WHERE Id_Usuario = @Id_Usuario AND TipoPermiso = @TipoPermiso "

        Dim Cmd As New SqlClient.SqlCommand(StrSQL, Glb_cnnServer)

        Cmd.Parameters.AddWithValue("@Id_Usuario", txt_2_Usuario.Text)
        Cmd.Parameters.AddWithValue("@TipoPermiso", cmb_2_TipoPerm.Text)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Fum", Trim(Glb_Usuario))

        Cmd.ExecuteNonQuery()
        EliminaAsignacion = True
        Exit Function
OcurrioUnError:
        EliminaAsignacion = False
        MsgBox(Err.Description, vbCritical, "Error ( EliminaAsignacion )")
    End Function

    Private Sub Cmd_2_Aceptar_Click(sender As Object, e As EventArgs) Handles Cmd_2_Aceptar.Click
        Dim strAccion As String

        ' All three fields are required in every mode, including consult, so an assignment loaded
        ' with a blank value blocks even closing through Aceptar.
        If txt_2_Usuario.Text.Length <= 0 Or cmb_2_TipoPerm.Text.Length <= 0 Or cmb_2_PermisoAct.Text.Length <= 0 Then
            MsgBox("Datos faltantes obligatorios, Verifica la Información ", vbCritical, "Falta información")
            Exit Sub
        End If

        Select Case AccionAsignacion
            Case 1 'Nuevo
                If MsgBox("Agregar asignación de permiso: " & Trim(cmb_2_TipoPerm.Text) & " al usuario: " & txt_2_Usuario.Text & "?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If InsertaAsignacion() Then
                        MsgBox("El permiso: " & Trim(cmb_2_TipoPerm.Text) & " se asignó correctamente", vbInformation, "Permiso agregado correctamente")
                        Call RellenarGrid_2()
                        Call LimpiarOcultar2()
                        Call ActivaAcciones2()
                        Call DesActivaOpciones2()
                    End If
                End If
            Case 2 'Modificar
                ' Confirmation text uses the captured old key, not the edited panel values, so the
                ' user confirms which existing assignment is being changed.
                If MsgBox("Modificar la asignación: " & tipo_asg & " para el usuario: " & Id_user_asg & "?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If ModificaAsignacion() Then
                        MsgBox("Permiso: " & Trim(cmb_2_TipoPerm.Text) & " modificado correctamente", vbInformation, "Permiso de usuario modificado correctamente")
                        Call RellenarGrid_2()
                        Call LimpiarOcultar2()
                        Call ActivaAcciones2()
                        Call DesActivaOpciones2()
                    End If
                End If
            Case 3 'Consultar
                Call LimpiarOcultar2()
                Call ActivaAcciones2()
                Call DesActivaOpciones2()
            Case 4 'ELiminar
                ' "&Activar" on the button, set from the row being grey, selects the word
                ' "reactivar", and anything else selects "eliminar".
                strAccion = IIf(cmd_2_Eliminar.Text = "&Activar", "reactivar", "eliminar")

                If MsgBox("Desea " & strAccion & " el permiso: " & tipo_asg & " del usuario: " & Id_user_asg & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If EliminaAsignacion() Then
                        MsgBox("Se cambio el estatus del permiso: " & tipo_asg & " en el usuario: " & Id_user_asg & " correctamente", vbInformation, "Asignación modificada correctamente")
                        Call RellenarGrid_2()
                        Call ActivaAcciones2()
                        Call DesActivaOpciones2()
                        Call LimpiarOcultar2()
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors Grid_1_CellClick. Only LightGray counts, so a LightSalmon row (Permiso NO but still
    ''' ACTIVO) keeps the "&amp;Eliminar" label.
    ''' </summary>
    Private Sub Grid_2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid_2.CellClick
        If Grid_2.CurrentCell Is Nothing Then Exit Sub
        If Grid_2.Rows(Grid_2.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmd_2_Eliminar.Text = "&Activar"
        Else
            cmd_2_Eliminar.Text = "&Eliminar"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Applies per-form restrictions from Glb_dtAccesos_Perfil. The EXCLUYENTE test here is an
    ''' exact, case-sensitive match, unlike the trimmed, upper-cased INCLUYENTE test at load.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil = "EXCLUYENTE" Then
            Exit Sub
        End If

        For Each fila As DataRow In Glb_dtAccesos_Perfil.Rows()
            ' A row applies when its column 2 matches this form's type name, ignoring case.
            ' Columns 4, 5, 6 and 7 govern new, modify, delete and consult respectively.
            If UCase(fila(2).ToString) = UCase(Me.GetType().Name.ToString) Then
                ' Any value other than the string "1" disables that action's button panel in both
                ' sections at once. Nothing here re-enables a panel, so if several rows match,
                ' each can only take away more.
                If fila(4).ToString <> "1" Then
                    pnl_bt_Nu.Enabled = False
                    pnl_bt_Nu2.Enabled = False
                End If
                If fila(5).ToString <> "1" Then
                    pnl_bt_Mod.Enabled = False
                    pnl_bt_Mod2.Enabled = False
                End If
                If fila(6).ToString <> "1" Then
                    pnl_bt_Eli.Enabled = False
                    pnl_bt_Eli2.Enabled = False
                End If
                If fila(7).ToString <> "1" Then
                    pnl_bt_Con.Enabled = False
                    pnl_bt_Con2.Enabled = False
                End If
            End If
        Next
    End Sub

End Class
