' Lists the rows of the Gob_Modulos table in a grid, filtered by module text, description text and
' status, and lets the user add, edit, view and switch the status of a module. Each action button
' stores a mode number in AccionModulos and loads the selected row into the edit panel through
' TraerDatosModulo. It also swaps the action buttons for Aceptar and Cancela. CmdAceptar_Click
' then dispatches on that number to the insert, update or status query and refreshes the grid.
' Every query runs on the shared Glb_cnnServer connection, which is used as is and never opened or
' closed here.
Imports System.Data.SqlClient

Public Class FrmModulos
    ''' <summary>
    ''' Mode of the edit panel: 0 when closing, 1 new, 2 modify, 3 consult, 4 status change;
    ''' CmdAceptar_Click and CmdCancela_Click branch on it.
    ''' </summary>
    Dim AccionModulos As Integer = 0
    ''' <summary>
    ''' Key taken from the Colid_Empresa cell of the grid's current row and passed to
    ''' TraerDatosModulo.
    ''' </summary>
    Dim id_Modulo As String

    ''' <summary>
    ''' Starts from WHERE Modulo &lt;&gt; '' so that each optional filter can simply be appended
    ''' with And; single quotes in the typed text are doubled, so typing O'Neil gives Modulo Like
    ''' ('%O''Neil%').
    ''' </summary>
    Private Function EstableceSql() As String
        Dim Sql = ""
        Sql = Sql & "SELECT * FROM Gob_Modulos "
        Sql = Sql & "WHERE Modulo <> ''"

        ' A box that is empty or holds only spaces adds no condition, because the trimmed length
        ' is checked.
        If Len(Trim(txt_Region.Text)) >= 1 Then
            Sql = Sql & " And Modulo Like ('%" & Replace(Trim(txt_Region.Text), "'", "''") & "%') "
        End If

        If Len(Trim(txt_descripcion.Text)) >= 1 Then
            Sql = Sql & " And Descipcion Like ('%" & Replace(Trim(txt_descripcion.Text), "'", "''") & "%') "
        End If

        ' Any combo text other than INACTIVO maps to 1; the value is computed even for TODAS or an
        ' empty combo but only appended when neither of those is selected.
        Dim Estatus As Integer = IIf(CboEstatusMod.Text = "INACTIVO", 0, 1)
        If Trim(CboEstatusMod.Text) <> "" And Trim(CboEstatusMod.Text) <> "TODAS" Then
            Sql = Sql & " And Estatus = '" & Estatus.ToString & "'"
        End If

        Sql = Sql & " Order By Id_Modulo Asc   "
        EstableceSql = Sql
    End Function

    ''' <summary>
    ''' Runs the query from EstableceSql, clears the grid and adds one row per record in the column
    ''' order Id, Modulo, Descripcion, Id_Usuario, FUM, then shades inactive rows and writes the
    ''' count into the form title. It is called on load, on every filter change or key release, and
    ''' after each save or cancel.
    ''' </summary>
    Private Sub RellenarGrid()
        Dim c As Integer
        ' Any error jumps to L0, which restores the cursor, closes the reader if it is still open
        ' and shows the message. Closing matters because the next command on the same connection
        ' can fail while a reader is open, unless the connection allows multiple active result
        ' sets.
        On Error GoTo L0
        Dim Sql = EstableceSql()
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)
        Dim rst As SqlDataReader = cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor

        Grid.Rows.Clear()
        If rst.HasRows Then
            Do While rst.Read
                ' IIf is a function, so both branches are evaluated; the integer Length converts
                ' to Boolean, so length 0 yields an empty string and any other length yields the
                ' field value.
                Grid.Rows.Add(
                    IIf(rst("Id_Modulo").ToString.Length, rst("Id_Modulo"), ""),
                    IIf(rst("Modulo").ToString.Length, rst("Modulo"), ""),
                    IIf(rst("Descipcion").ToString.Length, rst("Descipcion"), ""),
                    IIf(rst("Id_Usuario").ToString.Length, rst("Id_Usuario"), ""),
                    IIf(rst("FUM").ToString.Length, rst("FUM"), ""))

                ' A bit column reads as "True" when set; False and DBNull both give other text, so
                ' such rows turn grey. Grid_CellClick reads this exact colour to choose the
                ' Activar or Eliminar caption, so the two must change together.
                If Trim(rst("Estatus").ToString) <> "True" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                c = c + 1
            Loop
        End If
        ' With three records the title becomes "( 3) Modulos"; with none it shows "( 0) Modulos".
        Text = "( " & c & ") Modulos"

        Me.Cursor = Cursors.Default
        rst.Close() : rst = Nothing
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        If rst IsNot Nothing AndAlso Not rst.IsClosed Then rst.Close()
        rst = Nothing
        MsgBox(Err.Description, vbCritical, "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' For an INCLUYENTE profile the four action buttons go to EvaluarAcciones; the grid is then
    ''' filled and Permisos applied, in that order.
    ''' </summary>
    Private Sub FrmModulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            EvaluarAcciones(Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If

        RellenarGrid()
        Permisos()
    End Sub
    Private Sub btn_R_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_R_Refrescar.Click
        RellenarGrid()
    End Sub

    Private Sub CboEstatusMod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstatusMod.SelectedIndexChanged
        RellenarGrid()
    End Sub

    ''' <summary>
    ''' Each key release queries the database again, so the grid follows the text as it is typed.
    ''' </summary>
    Private Sub txt_Region_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Region.KeyUp
        RellenarGrid()
    End Sub

    Private Sub txt_descripcion_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_descripcion.KeyUp
        RellenarGrid()
    End Sub
    ''' <summary>
    ''' Relies on the panel being hidden at this point, so that the toggle in OcultarYLimpiar shows
    ''' it with empty fields.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        OcultarYLimpiar()
        AccionModulos = 1
        DesActivaAcciones()
        ActivaOpciones()
    End Sub
    ''' <summary>
    ''' Toggles the panel instead of setting it, and clears the key, module and description boxes in
    ''' both branches. Callers depend on pairing: opening an action shows the panel, and a finished
    ''' save or a cancel hides it again.
    ''' </summary>
    Public Sub OcultarYLimpiar()
        If pnl_R_datos.Visible = True Then
            pnl_R_datos.Visible = False
            txt_FilModulo.Text = "" : txt_clave_R.Text = ""
            txt_FilDescripcion.Text = ""
        Else
            pnl_R_datos.Visible = True
            txt_FilModulo.Text = "" : txt_clave_R.Text = ""
            txt_FilDescripcion.Text = ""
        End If
    End Sub
    Private Sub btn_R_exportar_Click(sender As Object, e As EventArgs) Handles btn_R_exportar.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub

#Region "Acciones Menu"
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
    ''' Flips the enabled state of the two edit boxes. Modes 3 and 4 call it once on entry and once
    ''' on exit to restore it; mode 2 never calls it, so its boxes stay editable.
    ''' </summary>
    Private Sub ActivaDesactivaEdicion()
        If txt_FilModulo.Enabled = True Then
            txt_FilModulo.Enabled = False
            txt_FilDescripcion.Enabled = False
        Else
            txt_FilModulo.Enabled = True
            txt_FilDescripcion.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Modes 3 and 4 undo the read-only lock set on entry; every mode then resets the title,
    ''' reloads the grid and toggles the panel closed.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case AccionModulos
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                ActivaAcciones()
                DesActivaOpciones()
            Case 3, 4
                ActivaAcciones()
                DesActivaOpciones()
                ActivaDesactivaEdicion()
        End Select
        Text = My.Application.Info.ProductName
        RellenarGrid()
        OcultarYLimpiar()
    End Sub

    ''' <summary>
    ''' The row count check only guards against an empty grid; the key is read from the current row,
    ''' and saving happens later in CmdAceptar_Click through ModificaModulo.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
        Else
            AccionModulos = 2
            id_Modulo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells.Item("Colid_Empresa").Value.ToString
            If TraerDatosModulo(id_Modulo) = True Then
                ActivaOpciones()
                DesActivaAcciones()
                Text = My.Application.Info.ProductName & " ( Consultando Modulos )"
            Else
                MsgBox("El mdoulo seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Modulo no localizado")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up one module by key, with quotes doubled, and on a hit toggles the panel and copies
    ''' three fields, turning DBNull into an empty string. It returns True only when a row was
    ''' found. txt_clave_R receives the key that ModificaModulo and EliminaModulo later use in their
    ''' WHERE clauses.
    ''' </summary>
    Public Function TraerDatosModulo(Clave_Modulo As String) As Boolean
        On Error GoTo L0
        Dim SqlModulosLocalizar As String = ""
        SqlModulosLocalizar = SqlModulosLocalizar & "SELECT * FROM Gob_Modulos "
        SqlModulosLocalizar = SqlModulosLocalizar & " Where Id_Modulo = '" & Replace(Trim(Clave_Modulo), "'", "''") & "'"
        SqlModulosLocalizar = SqlModulosLocalizar & " Order By Id_Modulo Asc"
        Dim cmd As New SqlCommand(SqlModulosLocalizar, Glb_cnnServer)
        Dim Resultado As SqlDataReader
        Resultado = cmd.ExecuteReader
        ' Preset to False, so a key with no matching row falls through and reports not found.
        TraerDatosModulo = False
        If Resultado.HasRows Then
            OcultarYLimpiar()
            Resultado.Read()
            'llenaremos los datos para ser editados
            txt_clave_R.Text = IIf(Resultado("Id_Modulo") Is DBNull.Value, "", Resultado("Id_Modulo"))
            txt_FilModulo.Text = IIf(Resultado("Modulo") Is DBNull.Value, "", Resultado("Modulo"))
            txt_FilDescripcion.Text = IIf(Resultado("Descipcion") Is DBNull.Value, "", Resultado("Descipcion"))

            TraerDatosModulo = True
        End If
        Resultado.Close() : Resultado = Nothing
        Exit Function
L0:
        ' On the error path the reader may never have been created, so it is only closed when it
        ' exists.
        If Resultado IsNot Nothing Then Resultado.Close()
        Resultado = Nothing
        TraerDatosModulo = False
        MsgBox(Err.Description, vbCritical, "Error ( TraerDatosModulo )")
    End Function

    ''' <summary>
    ''' Same lookup as modify, but the edit boxes are then disabled so the data can only be viewed;
    ''' Aceptar in mode 3 just closes the panel.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
        Else
            AccionModulos = 3
            id_Modulo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells.Item("Colid_Empresa").Value.ToString
            If TraerDatosModulo(id_Modulo) = True Then
                ActivaDesactivaEdicion()
                ActivaOpciones()
                DesActivaAcciones()
                Text = My.Application.Info.ProductName & " ( Consultando Modulos )"
            Else
                MsgBox("El modulo de empresa seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Modulo no localizada")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Grid_CellClick runs first so the button caption matches the current row's colour before
    ''' CmdAceptar_Click builds its confirmation text from that caption.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
        Else
            AccionModulos = 4
            Call Grid_CellClick(Grid, Nothing)
            id_Modulo = Grid.Rows(Grid.CurrentCell.RowIndex).Cells.Item("Colid_Empresa").Value.ToString
            If TraerDatosModulo(id_Modulo) = True Then
                ActivaDesactivaEdicion()
                ActivaOpciones()
                DesActivaAcciones()
                Text = My.Application.Info.ProductName & " ( Consultando Modulos )"
            Else
                MsgBox("El modulo seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Modulo no localizada")
            End If
        End If
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        AccionModulos = 0
        Close()
    End Sub
#End Region

    ''' <summary>
    ''' Both boxes must be non-blank after trimming in every mode, including consult and status
    ''' change, where they were filled from the row. Each save path refreshes and resets the buttons
    ''' only when its function returns True; on failure the panel stays open so the user can retry
    ''' or cancel.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        If Len(Trim(txt_FilModulo.Text)) <= 0 Or Len(Trim(txt_FilDescripcion.Text)) <= 0 Then
            MsgBox("El modulo y la descripción es Obligatorio, Verifica la Información ",
                   vbCritical, "Falta el modulo o la descripción del modulo")
        Else
            Select Case AccionModulos
                Case 1
                    If MsgBox("Agregar el modulo: " & Trim(txt_FilModulo.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                        If InsertaModulo() = True Then
                            MsgBox("El modulo: " & Trim(txt_FilModulo.Text) & " se registro correctamente", vbInformation, "Modulo Registrado Correctamente")
                            RellenarGrid()
                            OcultarYLimpiar()
                            ActivaAcciones()
                            DesActivaOpciones()
                        End If
                    End If
                Case 2
                    If MsgBox("Modificar el modulo: " & Trim(txt_FilModulo.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                        If ModificaModulo() = True Then
                            MsgBox("El modulo: " & Trim(txt_FilModulo.Text) & " se modifico correctamente", vbInformation, "Modulo Modificado Correctamente")
                            RellenarGrid()
                            OcultarYLimpiar()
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
                    ' The verb comes from the caption set by Grid_CellClick: a grey row offers
                    ' "reactivar", any other row "eliminar".
                    Dim Titulo As String = IIf(cmdEliminar.Text = "&Activar", "reactivar", "eliminar")
                    If MsgBox("Deseas " & Titulo & " el modulo: " & Trim(txt_FilModulo.Text) & " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                        If EliminaModulo() = True Then
                            MsgBox("Se cambio el estatus de: " & Trim(txt_FilModulo.Text) & " correctamente", vbInformation, "Modulo modificado correctamente")
                            RellenarGrid()
                            ActivaAcciones()
                            DesActivaOpciones()
                            OcultarYLimpiar()
                            ActivaDesactivaEdicion()
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Named parameters carry the text, so quotes need no escaping; status is fixed at 1, Id_Modulo
    ''' is left for the database to fill, and FUM takes the local current time. The text boxes are
    ''' stored untrimmed even though validation trims them.
    ''' </summary>
    Public Function InsertaModulo() As Boolean
        On Error GoTo L0
        Dim Sql = ""
        Sql = Sql & "INSERT INTO Gob_Modulos(Modulo, Descipcion, Estatus, Id_Usuario, FUM) "
        Sql = Sql & "VALUES (@Modulo, @Descipcion, 1, @Id_Usuario, @FUM)"
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)

        cmd.Parameters.AddWithValue("@Modulo", txt_FilModulo.Text)
        cmd.Parameters.AddWithValue("@Descipcion", txt_FilDescripcion.Text)
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))

        cmd.ExecuteNonQuery()
        InsertaModulo = True
        Exit Function
L0:
        InsertaModulo = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaModulo )")
    End Function

    ''' <summary>
    ''' Updates the row whose key is in txt_clave_R and leaves Estatus unchanged; parameters bind by
    ''' name, so their order in the collection does not matter.
    ''' </summary>
    Public Function ModificaModulo() As Boolean
        On Error GoTo L0
        Dim Sql = "UPDATE Gob_Modulos SET Modulo = @Modulo, Descipcion = @Descripcion, Id_Usuario = @Id_Usuario, FUM = @FUM  "
        Sql = Sql & "WHERE Id_Modulo = @Id_Modulo "
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)

        cmd.Parameters.AddWithValue("@Modulo", txt_FilModulo.Text)
        cmd.Parameters.AddWithValue("@Descripcion", txt_FilDescripcion.Text)
        cmd.Parameters.AddWithValue("@Id_Modulo", txt_clave_R.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        cmd.Parameters.AddWithValue("@FUM", Date.Now)

        cmd.ExecuteNonQuery()
        ModificaModulo = True
        Exit Function
L0:
        ModificaModulo = False
        MsgBox(Err.Description, vbCritical, "Error ( ModificaModulo )")
    End Function

    ''' <summary>
    ''' Flips the status through a subquery on the same key: a stored 1 becomes 0, and any other
    ''' value becomes 1. An active row therefore turns grey after the refresh, and a grey row
    ''' becomes active again. It returns True whenever the statement runs, whatever the number of
    ''' rows affected.
    ''' </summary>
    Public Function EliminaModulo() As Boolean
        On Error GoTo L0
        Dim Sql = ""
        Sql = Sql & "UPDATE Gob_Modulos SET Id_Usuario = @Id_Usuario, FUM = @FUM, Estatus = IIF((SELECT Estatus FROM Gob_Modulos WHERE Id_Modulo = @Id_Modulo) = 1, 0, 1) "
        Sql = Sql & "WHERE Id_Modulo = @Id_Modulo "
        Dim cmd As New SqlCommand(Sql, Glb_cnnServer)

        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Id_Usuario))
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Modulo", txt_clave_R.Text)

        cmd.ExecuteNonQuery()
        EliminaModulo = True
        Exit Function
L0:
        EliminaModulo = False
        MsgBox(Err.Description, vbOKOnly, "Error ( EliminaModulo )")
    End Function

    ''' <summary>
    ''' Reads the row colour set by RellenarGrid; the event arguments are not used, which lets
    ''' cmdEliminar_Click call it with Nothing.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentCell Is Nothing Then
            Exit Sub
        End If
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If
    End Sub

    ''' <summary>
    ''' An EXCLUYENTE profile returns at once. Otherwise each access row whose third column matches
    ''' this form's type name, ignoring case, supplies flags in columns 4 to 7 for new, modify,
    ''' delete and consult. Any value other than "1" disables that button's panel. Panels are never
    ''' re-enabled here, so with several matching rows a single non-1 flag is enough to disable one.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil = "EXCLUYENTE" Then
            Exit Sub
        End If
        For Each Perm As DataRow In Glb_dtAccesos_Perfil.Rows
            If UCase(Perm(2).ToString) = UCase(Me.GetType.Name) Then

                If Perm(4).ToString <> "1" Then 'Nuevo
                    pnl_bt_Nu.Enabled = False
                End If

                If Perm(5).ToString <> "1" Then 'Modificar
                    pnl_bt_Mod.Enabled = False
                End If

                If Perm(6).ToString <> "1" Then 'Eliminar
                    pnl_bt_Eli.Enabled = False
                End If

                If Perm(7).ToString <> "1" Then 'Consultar
                    pnl_bt_Con.Enabled = False
                End If

            End If
        Next
    End Sub

End Class
