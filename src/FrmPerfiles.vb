' Maintains the Gob_Perfiles table from a Windows form. It lists profiles with their user counts,
' filters them by name as the user types, shows the users of a clicked profile, and adds, edits,
' views or toggles the status of a profile. Nuevo, Modificar, Consultar and Eliminar each open the
' edit panel, store their mode in PerfilModulos and swap the main buttons for Aceptar and Cancela.
' Aceptar then runs the database write for that mode, and Cancela undoes the form state. The panel
' and edit-field helpers flip their state rather than set it, so each opening call must be matched
' by one closing call.
Imports System.Data.SqlClient

Public Class FrmPerfiles

#Region "Declaracion de Variables (Empieza)"
    ''' <summary>
    ''' Mode of the pending action: 1 new, 2 modify, 3 consult, 4 status change, and 0 after Salir.
    ''' CmdAceptar and CmdCancela branch on it.
    ''' </summary>
    Dim PerfilModulos As Integer = 0
    ''' <summary>
    ''' Key of the selected profile. ModificaPerfil and EliminaPerfil use it in their WHERE clause,
    ''' so a row must be selected before Aceptar.
    ''' </summary>
    Dim id_Perfil As String
#End Region

#Region "Establece SQL"
    ''' <summary>
    ''' Builds the profile-list query. The user count comes from a correlated subquery for each
    ''' profile. The name filter is added only when txt_Perfil has at least one non-blank character,
    ''' so an empty box lists every profile with a non-empty Id_Perfil.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim strSql As String
        strSql = "SELECT P.Id_Perfil, P.Perfil, P.Tipo_Perfil, P.Estatus,  "
        strSql += "(SELECT COUNT(NUW.Id_Perfil) FROM Gob_Usuarios AS NUW Where NUW.Id_Perfil = P.Id_Perfil) AS NumUsr "
        strSql += "FROM Gob_Perfiles AS P WHERE P.Id_Perfil <> '' "

        If Len(Trim(txt_Perfil.Text)) >= 1 Then
            ' The wildcards are added in RellenarGrid, not here. Typing adm sends %adm%, which
            ' matches any profile name containing adm.
            strSql = strSql & " And P.Perfil Like (@Perfil) "
        End If

        strSql += " Order By P.Id_Perfil Asc   "


        Return strSql
    End Function

#End Region

#Region "Rellenar Datagrid"
    ''' <summary>
    ''' Reloads Grid from EstableceSql, greys out profiles that are not active and shows the row
    ''' count in the caption. Errors are shown in a message box instead of being raised, so callers
    ''' carry on after a failed load.
    ''' </summary>
    Private Sub RellenarGrid()
        On Error GoTo Errores
        Dim Str_sql As String
        Str_sql = EstableceSql()
        Dim cmd As New SqlCommand(Str_sql, Glb_cnnServer)
        ' The parameter is added even when EstableceSql left the filter out; in that case the
        ' command text does not reference it.
        cmd.Parameters.AddWithValue("@Perfil", "%" & Trim(txt_Perfil.Text) & "%")
        Dim rdr As SqlDataReader = cmd.ExecuteReader
        Dim Registros As Integer

        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        If rdr.HasRows Then
            While rdr.Read
                ' A column gets an empty string when its value's text is empty, which also covers
                ' DBNull because its ToString is empty.
                Me.Grid.Rows.Add(IIf(rdr!Id_Perfil.ToString.Length <> 0, rdr!Id_Perfil, ""),
                                 IIf(rdr!Perfil.ToString.Length <> 0, rdr!Perfil, ""),
                                 IIf(rdr!Tipo_Perfil.ToString.Length <> 0, rdr!Tipo_Perfil, ""),
                                 IIf(rdr!NumUsr.ToString.Length <> 0, rdr!NumUsr, ""))
                ' Rows whose trimmed Estatus is not exactly ACTIVO are painted LightGray.
                ' Grid_CellClick and cmdEliminar_Click read this colour back to choose between
                ' Activar and Eliminar, so changing the colour here means changing it there too.
                If Trim(rdr!Estatus.ToString) <> "ACTIVO" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                Registros += 1
            End While
        End If

        ' With three rows read, the caption becomes ( 3) Perfiles.
        Me.Text = "( " & Registros & ") Perfiles"
        Me.Cursor = Cursors.Default
        rdr.Close()
        rdr = Nothing
        Exit Sub
Errores:
        Me.Cursor = Cursors.Default
        ' rdr is still Nothing when ExecuteReader itself failed, hence the check before closing
        ' it.
        If rdr IsNot Nothing Then rdr.Close()
        rdr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub
#End Region

#Region "Load de Formulario"
    Private Sub FrmPerfiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            Call EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If

        ' The grid is filled first; Permisos then runs and can only disable button panels.
        RellenarGrid()
        Permisos()


    End Sub
#End Region


#Region "Refrescar Datos del Grid"
    Private Sub btn_R_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_R_Refrescar.Click
        RellenarGrid()
    End Sub
#End Region


#Region "Buscar Perfil (Escribiendo) (Tecleando) (Automatico)"
    ''' <summary>
    ''' Every key release re-queries the database, including keys such as arrows or Shift that leave
    ''' the text unchanged.
    ''' </summary>
    Private Sub txt_Perfil_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Perfil.KeyUp
        RellenarGrid()
    End Sub
#End Region

#Region "Exportar a Excel"
    Private Sub btn_R_exportar_Click(sender As Object, e As EventArgs) Handles btn_R_exportar.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region


#Region "Salir"
    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        ' Resets the mode so no pending action is kept.
        PerfilModulos = 0
        Me.Close()
    End Sub
#End Region

#Region "Doble Click en Grid"
    Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        If Grid.Rows.Count > 0 Then
            ' The key is trimmed and upper-cased before it is stored in id_Perfil and passed to
            ' RellenaUsuarios. The Modificar, Consultar and Eliminar handlers store the raw cell
            ' text instead.
            id_Perfil = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_ID").Value.ToString))
            lbl_Perfil.Text = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Perfil").Value.ToString))

            RellenaUsuarios(id_Perfil)
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub

    ''' <summary>
    ''' Fills Grid_Usuarios with the id and nombre of every user whose Id_Perfil equals the trimmed
    ''' sId. It has no error handler, so a database error propagates to the click handler that
    ''' called it.
    ''' </summary>
    Private Sub RellenaUsuarios(sId As String)
        Dim str_sql = "SELECT id, nombre FROM Gob_Usuarios WHERE Id_Perfil = @Id_Perfil"
        Dim cmd As SqlCommand = New SqlCommand(str_sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Perfil", Trim(sId))
        Dim rdr As SqlDataReader = cmd.ExecuteReader

        Grid_Usuarios.Rows.Clear()

        If rdr.HasRows Then
            While rdr.Read
                Grid_Usuarios.Rows.Add(IIf(rdr!id.ToString.Length <> 0, rdr!id, ""),
                                       IIf(rdr!nombre.ToString.Length <> 0, rdr!nombre, ""))
            End While
        End If

        rdr.Close()
        rdr = Nothing
    End Sub
#End Region

#Region "Click en Grid"
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.Rows.Count > 0 Then
            id_Perfil = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_ID").Value.ToString))
            lbl_Perfil.Text = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Perfil").Value.ToString))
            RellenaUsuarios(id_Perfil)
            ' A grey row is an inactive profile, so the status button offers to reactivate it.
            If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
                cmdEliminar.Text = "&Activar"
            Else
                cmdEliminar.Text = "&Eliminar"
            End If
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub
#End Region

#Region "Nuevo"
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        ' Shows the empty panel. Because OcultarYLimpiar toggles, this relies on the panel being
        ' hidden at this point.
        OcultarYLimpiar()
        PerfilModulos = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()
    End Sub
#End Region

#Region "Oculta y Limpia"
    ''' <summary>
    ''' Toggles the visibility of pnl_R_datos and clears the id, name and type fields in both
    ''' directions. Each show must therefore be matched by exactly one hide when the action ends.
    ''' </summary>
    Sub OcultarYLimpiar()
        If pnl_R_datos.Visible = True Then
            pnl_R_datos.Visible = False
            txt_Fil_Id.Text = ""
            txt_Fil_Perfil.Text = ""
            cmb_Fil_TipPer.SelectedIndex = -1
        Else
            pnl_R_datos.Visible = True
            txt_Fil_Id.Text = ""
            txt_Fil_Perfil.Text = ""
            cmb_Fil_TipPer.SelectedIndex = -1
        End If
    End Sub
#End Region

#Region "Activa/Desactiva Botones Principales"
    'Activa Codigo
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    'DesActiva Codigo
    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub
#End Region

#Region "Activa/Desactiva Opciones"
    Private Sub ActivaOpciones()
        Me.CmdAceptar.Enabled = True
        Me.CmdCancela.Enabled = True
    End Sub
    Private Sub DesActivaOpciones()
        Me.CmdAceptar.Enabled = False
        Me.CmdCancela.Enabled = False
    End Sub
#End Region

#Region "Activa/DesActiva Edicion"
    ''' <summary>
    ''' Toggles, rather than sets, whether the name and type fields can be edited. Consultar and
    ''' Eliminar call it once to lock the fields; Cancela, or Aceptar in modes 3 and 4, calls it
    ''' again to unlock them.
    ''' </summary>
    Private Sub ActivaDesactivaEdicion()
        If txt_Fil_Perfil.Enabled = True Then
            txt_Fil_Perfil.Enabled = False
            cmb_Fil_TipPer.Enabled = False
        Else
            txt_Fil_Perfil.Enabled = True
            cmb_Fil_TipPer.Enabled = True
        End If
    End Sub
#End Region

#Region "Cancelar"
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case PerfilModulos
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Call ActivaAcciones()
                Call DesActivaOpciones()

            ' Only modes 3 and 4 toggle editing back, because only their opening handlers locked
            ' the fields.
            Case 3, 4
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call ActivaDesactivaEdicion()
        End Select
        Me.Text = My.Application.Info.ProductName
        Call RellenarGrid()
        ' Toggles the panel hidden again, undoing the show done by Nuevo or TraerDatosPerfil.
        OcultarYLimpiar()
    End Sub
#End Region

#Region "Modificar"

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count > 0 Then
            ' The fields stay editable in mode 2, so the user can change the name and type before
            ' pressing Aceptar.
            PerfilModulos = 2
            id_Perfil = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_ID").Value.ToString
            If TraerDatosPerfil(id_Perfil) = True Then
                Call ActivaOpciones()
                Call DesActivaAcciones()
                Me.Text = My.Application.Info.ProductName & " ( Consultando Modulos )"

            Else
                MsgBox("El perfil seleccionado no se localizo, Refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Perfil no localizado")
            End If

        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub

    ''' <summary>
    ''' Loads one profile by key into the panel and returns True only when a row is found. On a hit
    ''' it first calls OcultarYLimpiar, which shows the hidden panel, and then fills the fields. A
    ''' miss leaves the panel unchanged and returns False; an error shows a message and also returns
    ''' False.
    ''' </summary>
    Function TraerDatosPerfil(ByVal Clave_Modulo As String) As Boolean
        On Error GoTo Errores
        Dim SQL As String = ""
        SQL += "SELECT * FROM Gob_Perfiles "
        SQL += " Where Id_Perfil = @Id_Perfil"
        Dim cmd As New SqlCommand(SQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Perfil", Trim(Clave_Modulo))
        Dim rdr As SqlDataReader = cmd.ExecuteReader

        TraerDatosPerfil = False
        If rdr.HasRows Then
            Call OcultarYLimpiar()
            rdr.Read()
            txt_Fil_Id.Text = IIf(rdr!Id_Perfil Is System.DBNull.Value, "", rdr!Id_Perfil)
            txt_Fil_Perfil.Text = IIf(rdr!Perfil Is System.DBNull.Value, "", rdr!Perfil)
            ' Tipo_Perfil is read as a boolean and shown as SI or NO. InsertaPerfil and
            ' ModificaPerfil convert these same two words back to 1 and 0.
            cmb_Fil_TipPer.Text = IIf(rdr!Tipo_Perfil = True, "SI", "NO")
            TraerDatosPerfil = True

        End If

        rdr.Close()
        rdr = Nothing
        Exit Function
Errores:
        If rdr IsNot Nothing Then rdr.Close()
        rdr = Nothing
        TraerDatosPerfil = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraerDatosPerfil )")
    End Function

#End Region

#Region "Consultar"
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count > 0 Then
            ' Mode 3 shows the profile read-only. In this mode Aceptar writes nothing and only
            ' closes the view.
            PerfilModulos = 3
            id_Perfil = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_ID").Value.ToString

            If TraerDatosPerfil(id_Perfil) = True Then
                Call ActivaDesactivaEdicion()
                Call ActivaOpciones()
                Call DesActivaAcciones()
                Me.Text = My.Application.Info.ProductName & " ( Consultando Perfiles )"
            Else
                MsgBox("El perfil seleccionada no se localizo, Refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Perfil no localizado")
            End If
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub
#End Region

#Region "Eliminar"
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count > 0 Then
            PerfilModulos = 4
            id_Perfil = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_ID").Value.ToString
            ' The caption is recomputed from the row colour here, so the status word is correct
            ' even when the row was selected without a CellClick.
            cmdEliminar.Text = IIf(Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray, "&Activar", "&Eliminar")

            If TraerDatosPerfil(id_Perfil) = True Then
                Call ActivaDesactivaEdicion()
                Call ActivaOpciones()
                Call DesActivaAcciones()
                Me.Text = My.Application.Info.ProductName & " ( Consultando Perfiles )"
            Else
                MsgBox("El perfil seleccionada no se localizo, Refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Perfil no localizado")
            End If

        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub
#End Region

#Region "Aceptar"


    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click


        ' Both name and type are required in every mode, including mode 3, where TraerDatosPerfil
        ' has already filled them.
        If Len(Trim(txt_Fil_Perfil.Text)) <= 0 Or Len(Trim(cmb_Fil_TipPer.Text)) <= 0 Then

            MsgBox("Faltan datos obligatorios, Verifica la Información ", MsgBoxStyle.Critical, "Falta información del perfil")

            Exit Sub
        End If

        Select Case PerfilModulos
            Case 1
                If MsgBox("Agregar el perfil: " & Trim(txt_Fil_Perfil.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If InsertaPerfil() Then

                        MsgBox("El perfil: " & Trim(txt_Fil_Perfil.Text) & " se registro correctamente", MsgBoxStyle.Information, "Perfil Registrado Correctamente")
                        Call RellenarGrid()
                        Call OcultarYLimpiar()

                        ActivaAcciones()
                        DesActivaOpciones()

                    End If

                Else
                    ' Declining the confirmation leaves the panel open and the mode unchanged, so
                    ' the user can keep editing or press Cancela.
                    Exit Sub

                End If

            Case 2
                If MsgBox("Modificar el perfil: " & Trim(txt_Fil_Perfil.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If ModificaPerfil() Then
                        MsgBox("El perfil: " & Trim(txt_Fil_Perfil.Text) & " se modifico correctamente", MsgBoxStyle.Information, "Perfil Modificado Correctamente")
                        Call RellenarGrid()
                        Call OcultarYLimpiar()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                    End If

                Else
                    Exit Sub

                End If

            Case 3
                ' Closes the read-only view: hides the panel, reloads the grid, restores the
                ' buttons and unlocks the fields that Consultar locked.
                Call OcultarYLimpiar()
                Call RellenarGrid()
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call ActivaDesactivaEdicion()

            Case 4
                Dim sCadena As String

                ' This word only changes the confirmation text; the stored status is flipped by
                ' EliminaPerfil whatever the caption says.
                sCadena = IIf(cmdEliminar.Text = "&Activar", "reactivar", "eliminar")
                If MsgBox("Deseas " & sCadena & " el perfil: " & Trim(txt_Fil_Perfil.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If EliminaPerfil() Then
                        MsgBox("Se cambio el estatus de: " & Trim(txt_Fil_Perfil.Text) & " correctamente", MsgBoxStyle.Information, "Perfil modificada correctamente")
                        Call RellenarGrid()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                        Call OcultarYLimpiar()
                        Call ActivaDesactivaEdicion()

                    End If

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Inserts a new profile with Estatus set to ACTIVO, together with the audit user, time and
    ''' machine data. Id_Perfil is not in the column list, so its value comes from the database.
    ''' Tipo_Perfil is stored as 1 for SI and 0 for anything else.
    ''' </summary>
    Function InsertaPerfil() As Boolean
        On Error GoTo Errores
        Dim sSQL As String = ""
        sSQL += "INSERT INTO Gob_Perfiles(Perfil, Tipo_Perfil, Estatus, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC) "
        sSQL += "VALUES(@Perfil, @Tipo_Perfil, 'ACTIVO', @Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC) "
        Dim cmd As New SqlCommand(sSQL, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Perfil", txt_Fil_Perfil.Text)
        cmd.Parameters.AddWithValue("@Tipo_Perfil", IIf(cmb_Fil_TipPer.Text = "SI", 1, 0))
        cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()

        ' Return leaves before the Errores label, so the handler code runs only after an error.
        Return True


Errores:
        InsertaPerfil = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaPerfil )")
        Exit Function
    End Function

    ''' <summary>
    ''' An error from ExecuteNonQuery is shown here and the function returns False.
    ''' </summary>
    Function ModificaPerfil() As Boolean
        On Error GoTo Errores
        Dim sSql As String
        sSql = "UPDATE Gob_Perfiles SET Perfil = @Perfil, Tipo_Perfil = @Tipo_Perfil, "
        sSql += "Id_Usuario_Fum = @Id_Usuario, Fum = @FUM, Ip = @Ip, Equipo = @Equipo, MAC = @MAC " &
                " WHERE Id_Perfil = @Id_Perfil"

        Dim cmd As New SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Perfil", txt_Fil_Perfil.Text)
        ' id_Perfil was set from the selected row by cmdModificar_Click, and the update changes
        ' only the row with that key.
        cmd.Parameters.AddWithValue("@Id_Perfil", id_Perfil)
        cmd.Parameters.AddWithValue("@Tipo_Perfil", IIf(cmb_Fil_TipPer.Text = "SI", 1, 0))
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()
        ModificaPerfil = True
        Exit Function

Errores:
        ModificaPerfil = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaPerfil )")
    End Function

    ''' <summary>
    ''' Flips Estatus for id_Perfil. The subquery reads the current value, so ACTIVO becomes
    ''' INACTIVO and any other value becomes ACTIVO. The same statement also stamps the audit
    ''' fields. Errors are shown in a message box and the function returns False.
    ''' </summary>
    Function EliminaPerfil() As Boolean
        On Error GoTo error1
        Dim str_sql As String
        str_sql = "UPDATE Gob_Perfiles SET Estatus =  "
        str_sql += "IIF((SELECT Estatus FROM Gob_Perfiles WHERE Id_Perfil = @Id_Perfil) = 'ACTIVO', 'INACTIVO', 'ACTIVO'), "
        str_sql += "Id_Usuario_Fum = @Id_Usuario, Fum = @FUM, Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
        str_sql += "WHERE Id_Perfil = @Id_Perfil "
        Dim cmd As New SqlCommand(str_sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Perfil", id_Perfil)
        cmd.Parameters.AddWithValue("@FUM", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()
        Return True

error1:
        EliminaPerfil = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( EliminaPerfil )")
        Exit Function
    End Function

#End Region

#Region "Permisos"
    ''' <summary>
    ''' Applies the current profile's access rows to this form unless Glb_TipoPerfil is exactly
    ''' EXCLUYENTE. A row applies when its item 2 equals this class name, ignoring case. Items 4, 5,
    ''' 6 and 7 control the new, modify, delete and consult panels, and any value other than the
    ''' text 1 disables that panel. The method only disables panels; it never re-enables one.
    ''' </summary>
    Private Sub Permisos()
        Dim dr As DataRow

        If Glb_TipoPerfil <> "EXCLUYENTE" Then

            For Each dr In Glb_dtAccesos_Perfil.Rows

                If UCase(dr.Item(2).ToString) = UCase(Me.GetType.Name) Then

                    If dr.Item(4).ToString <> "1" Then
                        pnl_bt_Nu.Enabled = False
                    End If

                    If dr.Item(5).ToString <> "1" Then
                        pnl_bt_Mod.Enabled = False
                    End If

                    If dr.Item(6).ToString <> "1" Then
                        pnl_bt_Eli.Enabled = False
                    End If

                    If dr.Item(7).ToString <> "1" Then
                        pnl_bt_Con.Enabled = False
                    End If
                End If
            Next
        End If
    End Sub
#End Region

End Class
