' Captures companies in a two-tab form: the explore tab lists companies, and the capture tab edits
' one. A toolbar button sets the shared mode AccionEmpresas (1 new, 2 modify, 3 consult, 4 delete
' or reactivate) and prepares the capture tab. CmdAceptar then branches on that same mode to
' InsertaEmpresa, ModificaEmpresa or EliminaEmpresa, and only on success resets the form and
' requeries the grid. Every query runs on the shared Glb_cnnServer connection, which must already
' be open. ObteneRegZonSuc fills RegionesLista, and LlenarChbRegion reads it to tick region rows,
' so the lists must be filled first.
Imports System.Data.SqlClient

Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when ExecuteNonQuery completes. Any runtime error jumps to the handler,
    ''' which shows the error text and returns False, so CmdAceptar leaves the capture tab and the
    ''' user's input untouched.
    ''' </summary>
    Public Function InsertaEmpresa() As Boolean
        On Error GoTo Err_InsertaEmpresa
        Dim sSql As String = ""
        ' The column list and the VALUES list must stay in the same order, 36 entries each.
        ' Parameters are bound by name, so the order of the Add calls below doesn't matter, but
        ' every placeholder needs exactly one parameter.
        sSql &= "INSERT INTO Gob_Empresas(clave, id, id_empresa, empresa, Cve_TipoEmpresa, TipoEmpresa, c_Colonia, c_Localidad, "
        sSql &= "c_Municipio, c_Estado, c_Pais, direccion, numexterior, numinterior, colonia, ciudad, estado, pais, cpostal, "
        sSql &= "telefonos, rfc, regimen_fiscal, c_RegimenFiscal, archivo_cer, archivo_key, contrasenia, Logo, user_PAC, "
        sSql &= "password_PAC, Estatus, Id_Usuario_Alta, Fecha_Alta, PrefijoReportes, Ip, Equipo, MAC) "
        sSql &= "VALUES(@clave, @id, @id_empresa, @empresa, @Cve_TipoEmpresa, @TipoEmpresa, @c_Colonia, @c_Localidad, "
        sSql &= "@c_Municipio, @c_Estado, @c_Pais, @direccion, @numexterior, @numinterior, @colonia, @ciudad, @estado, @pais, @cpostal, "
        sSql &= "@telefonos, @rfc, @regimen_fiscal, @c_RegimenFiscal, @archivo_cer, @archivo_key, @contrasenia, @Logo, @user_PAC, "
        sSql &= "@password_PAC, @Estatus, @Id_Usuario_Alta, @Fecha_Alta, @PrefijoReportes, @Ip, @Equipo, @MAC)"
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@clave", txt_Clave.Text)
        cmd.Parameters.AddWithValue("@id", txt_Id.Text)
        cmd.Parameters.AddWithValue("@id_empresa", txt_IdEmpresa.Text)
        cmd.Parameters.AddWithValue("@empresa", txt_Empresa.Text)
        cmd.Parameters.AddWithValue("@direccion", txt_Direccion.Text)
        cmd.Parameters.AddWithValue("@numexterior", txt_NumExt.Text)
        cmd.Parameters.AddWithValue("@numinterior", txt_NumInt.Text)
        cmd.Parameters.AddWithValue("@colonia", txt_Colonia.Text)
        cmd.Parameters.AddWithValue("@ciudad", txt_Ciudad.Text)
        cmd.Parameters.AddWithValue("@estado", txt_Estado.Text)
        cmd.Parameters.AddWithValue("@pais", txt_Pais.Text)
        cmd.Parameters.AddWithValue("@telefonos", txt_Telefonos.Text)
        cmd.Parameters.AddWithValue("@rfc", txt_a_rfc.Text)
        cmd.Parameters.AddWithValue("@archivo_cer", txt_ArchCer.Text)
        cmd.Parameters.AddWithValue("@archivo_key", txt_ArchKey.Text)
        cmd.Parameters.AddWithValue("@contrasenia", txt_Contraseña.Text)
        cmd.Parameters.AddWithValue("@user_PAC", txt_UserPac.Text)
        cmd.Parameters.AddWithValue("@password_PAC", txt_ContPac.Text)
        ' A new row always starts as ACTIVO. The audit fields come from the logged-in user, the
        ' client clock (Now) and the machine globals, not from the form.
        cmd.Parameters.AddWithValue("@Estatus", "ACTIVO")
        cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Fecha_Alta", Now)
        cmd.Parameters.AddWithValue("@PrefijoReportes", txt_PrefRep.Text)
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        ' For each catalog combo, empty Text means no choice, and a typed NULL is sent instead.
        ' Otherwise the catalog key (SelectedValue) and, where a column exists for it, the shown
        ' text are both stored. If no list item is selected, SelectedValue is Nothing, ToString
        ' raises an error, and the handler returns False.
        If cmb_TipEmpr.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@Cve_TipoEmpresa", cmb_TipEmpr.SelectedValue.ToString)
            cmd.Parameters.AddWithValue("@TipoEmpresa", cmb_TipEmpr.Text)
        Else
            ' Both branches add the same parameter names, so the INSERT always gets all of its
            ' placeholders whichever way the combo is set.
            cmd.Parameters.Add("@Cve_TipoEmpresa", SqlDbType.NVarChar).Value = DBNull.Value
            cmd.Parameters.Add("@TipoEmpresa", SqlDbType.VarChar).Value = DBNull.Value
        End If
        If cmb_Colonia.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@c_Colonia", cmb_Colonia.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@c_Colonia", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        If cmb_Localidad.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@c_Localidad", cmb_Localidad.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@c_Localidad", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        If cmb_Municipio.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@c_Municipio", cmb_Municipio.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@c_Municipio", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        If cmb_Estado.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@c_Estado", cmb_Estado.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@c_Estado", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        If cmb_Pais.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@c_Pais", cmb_Pais.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@c_Pais", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        ' The postal code stores the combo's text itself, not its SelectedValue, and a missing
        ' value is typed as Int.
        If cmb_CP.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@cpostal", cmb_CP.Text)
        Else
            cmd.Parameters.Add("@cpostal", SqlDbType.Int).Value = DBNull.Value
        End If
        If cmb_RegimenFiscal.Text.Length <> 0 Then
            cmd.Parameters.AddWithValue("@regimen_fiscal", cmb_RegimenFiscal.Text)
            cmd.Parameters.AddWithValue("@c_RegimenFiscal", cmb_RegimenFiscal.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@regimen_fiscal", SqlDbType.NVarChar).Value = DBNull.Value
            cmd.Parameters.Add("@c_RegimenFiscal", SqlDbType.NVarChar).Value = DBNull.Value
        End If
        ' The picture is re-encoded as BMP whatever file it was loaded from. A JPG chosen in
        ' btn_img is therefore stored as bitmap bytes, usually much larger than the file. With no
        ' picture, the column gets a NULL typed as Binary.
        If pic_Logo.Image Is Nothing Then
            cmd.Parameters.Add("@Logo", SqlDbType.Binary).Value = DBNull.Value
        Else
            Dim msLogo As New IO.MemoryStream
            pic_Logo.Image.Save(msLogo, System.Drawing.Imaging.ImageFormat.Bmp)
            cmd.Parameters.AddWithValue("@Logo", msLogo.ToArray())
        End If
        ' Runs on its own with no transaction, so a failure here leaves nothing partly written by
        ' this method.
        cmd.ExecuteNonQuery()
        cmd = Nothing
        Return True
' Reached only through On Error, because the success path leaves at Return True.
Err_InsertaEmpresa:
        cmd = Nothing
        InsertaEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaEmpresa )")
    End Function

#Region "Crud Explorar (Query, Refrescar , Exportar a excel)"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RellenaGrid()
    End Sub

    Private Sub BtnExporta_a_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExporta_a_Excel.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Grid)
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Each key release in a filter box requeries the grid, so typing "ABC" runs RellenaGrid three
    ''' times.
    ''' </summary>
    Private Sub TxtFiltro_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFiltro.KeyUp
        RellenaGrid()
    End Sub
    Private Sub txt_F_Direccion_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_F_Direccion.KeyUp
        RellenaGrid()
    End Sub

    Private Sub CboEstatusConsulta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboEstatusConsulta.SelectedIndexChanged
        RellenaGrid()
    End Sub
    Private Sub txt_F_Tipo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_F_Tipo.KeyUp
        RellenaGrid()
    End Sub

#End Region

#Region "Crud Capturar (NUEVO-MODIFICAR-CONSULTAR-Eliminar)"


    ''' <summary>
    ''' Mode 1 starts from an empty form with freshly loaded combos. The region, zone and branch
    ''' grids are cleared, and their tab stays disabled while a new company is captured.
    ''' </summary>
    Private Sub cmdNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuevo.Click
        AccionEmpresas = 1
        Reset()
        llenarCMB()
        Grid_Regiones.Rows.Clear()
        Grid_Zon.Rows.Clear()
        Grid_Suc.Rows.Clear()
        TabRegZonSuc.Enabled = False

        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        ' The company id is editable only in new mode. Modify mode locks it because
        ' ModificaEmpresa receives this text as the key.
        txt_IdEmpresa.Enabled = True
        TabRegZonSuc.Enabled = False
        ' ObtenerIDMAX is queried once for each box. Clave is zero-padded to two digits and Id is
        ' not: a next id of 7 gives Clave "07" and Id "7", and 123 gives "123" for both.
        txt_Clave.Text = ObtenerIDMAX().ToString("D2")
        txt_Id.Text = ObtenerIDMAX().ToString
        SSTab.SelectedTab = TabCaptura
        Text = My.Application.Info.ProductName & " ( Registrar Nueva Empresa ) "
    End Sub
    '..........................................................................................
    Private Function ObtenerIDMAX() As Integer
        ' Starts at 0 so that an empty table gives 0. MAX(id)+1 is NULL when there are no rows,
        ' and NULL reads back as an empty string, so the IIf keeps MaxId.
        Dim MaxId As Integer = 0
        Dim sSql As String

        sSql = "SELECT MAX(id)+1 AS 'max' FROM Gob_Empresas"
        Dim cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        ' The query returns a single row. The reader must be closed before another command runs on
        ' this shared connection.
        Dim rDr = cmd.ExecuteReader
        If rDr.HasRows Then
            Do While rDr.Read
                MaxId = IIf(rDr("max").ToString.Length <> 0, rDr("max"), MaxId)
            Loop
        End If
        rDr.Close()

        Return MaxId

    End Function
    ' ------------------------- Nuevo
    Private Sub cmdModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModificar.Click
        ' The key comes from the Colid_Empresa cell of the grid's current row and goes into the
        ' shared id_empresa. TraerDatosEmpresa returns False when that company can't be loaded,
        ' and the mode is then left set with the explore tab still shown.
        If Grid.Rows.Count > 0 Then        ' Si existe información para editar.
            AccionEmpresas = 2
            id_empresa = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
            If TraerDatosEmpresa(id_empresa) = True Then
                ActivaOpciones()
                DesActivaAcciones()
                ActivaControles()
                ' Only modify mode refreshes the region, zone and branch data. Consult and delete
                ' show the fields read-only without it.
                ActualizaRegZonSuc()
                txt_IdEmpresa.Enabled = False
                SSTab.SelectedTab = TabCaptura
                Text = My.Application.Info.ProductName & " ( Modificar Empresa )  "
            Else
                MsgBox("La Empresa Seleccionada No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Empresa no Localizada")
            End If
        Else
            MsgBox("Selecciona una celda valida e intenta de nuevo la funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub
    ' ------------------------- Modificar
    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click

        If Grid.Rows.Count > 0 Then                                     ' Si existe información para ver.
            AccionEmpresas = 3
            ' Here the key is trimmed before lookup, unlike in the modify and delete handlers.
            id_empresa = Trim(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString)
            If TraerDatosEmpresa(id_empresa) = True Then
                ' Controls are disabled first, so consult mode shows the loaded record read-only
                ' while Aceptar and Cancelar stay usable.
                DesActivaControles()
                ActivaOpciones()
                DesActivaAcciones()
                SSTab.SelectedTab = TabCaptura
                Text = My.Application.Info.ProductName & " ( Consultando Empresa )"
            Else
                MsgBox("La Empresa Seleccionada No Se Localizo, Refresca Los Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Empresa no Localizada")
            End If
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If

    End Sub

    ' ------------------------- Consultar
    Private Sub cmdEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEliminar.Click

        If Grid.Rows.Count > 0 Then                                     ' Si existe información para eliminar.
            AccionEmpresas = 4
            ' Runs the grid's cell-click handler with Nothing as its event args before the key is
            ' read, so that handler must not use e on this path.
            Call Grid_CellClick(Grid, Nothing)
            id_empresa = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
            If TraerDatosEmpresa(id_empresa) = True Then
                DesActivaControles()
                ActivaOpciones()
                DesActivaAcciones()
                SSTab.SelectedTab = TabCaptura
                Text = My.Application.Info.ProductName & "( Eliminar Empresa )"
            Else
                MsgBox("La empresa seleccionada no se localizo, Refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Empresa no Localizada")
            End If
        Else
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If

    End Sub
    ' ------------------------- Eliminar
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click

        ' Every mode that can change data shows a cancel notice. Consult mode (3) just returns to
        ' the list. Any other value, including 0, skips both branches but still clears the grids
        ' and requeries below.
        Select Case AccionEmpresas
            Case 1, 2, 4, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 3
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
        End Select

        Grid_Regiones.Rows.Clear()
        Grid_Zon.Rows.Clear()
        Grid_Suc.Rows.Clear()

        Text = My.Application.Info.ProductName
        RellenaGrid()

    End Sub
    ' --------------------------- Salir
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        ' Resets the shared mode before closing so no pending action is carried over.
        AccionEmpresas = 0
        Close()
    End Sub

    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        ' Checked for every mode, consult included. Values are trimmed, so an id of "   " counts
        ' as empty and is rejected.
        If Len(Trim(txt_IdEmpresa.Text)) <= 0 Or Len(Trim(txt_Empresa.Text)) <= 0 Then
            MsgBox("El id y nombre de la Empresa es Obligatorio, Verifica la Informacion ", MsgBoxStyle.Critical, "Falta id o nombre de la Empresa")
            Exit Sub
        End If

        Select Case AccionEmpresas

            Case 1                                  ' Cuando es un nuevo Registro.
                If MsgBox("Agregar la Empresa : " & Trim(txt_IdEmpresa.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    ' On failure InsertaEmpresa has already shown the error, so nothing else
                    ' happens here and the form stays in capture mode for a retry.
                    If InsertaEmpresa() = True Then
                        MsgBox("La Empresa : " & Trim(txt_IdEmpresa.Text) & " se registro correctamente", MsgBoxStyle.Information, "Empresa Registrada Correctamente")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                        RellenaGrid()
                    End If
                End If

            Case 2                                  ' Cuando se modifica un registro

                If MsgBox("Modificar la Empresa : " & Trim(txt_IdEmpresa.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If ModificaEmpresa(Trim(txt_IdEmpresa.Text)) Then
                        MsgBox("Empresa : " & Trim(txt_IdEmpresa.Text) & "modificada correctamente", MsgBoxStyle.Information, "Empresa modificada correctamente")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                        RellenaGrid()
                    End If
                End If
            Case 3                                  ' Para consultar
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 4
                ' The verb follows the caption of cmdEliminar: "&Activar" asks to reactivate, and
                ' any other caption asks to delete. EliminaEmpresa gets the trimmed id, and
                ' success is reported as a status change.
                If MsgBox("Deseas " & IIf(cmdEliminar.Text = "&Activar", "reactivar", "eliminar") & " la Empresa : " & Trim(txt_IdEmpresa.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If EliminaEmpresa(Trim(txt_IdEmpresa.Text)) Then
                        MsgBox("Se cambio es estatus de: " & Trim(txt_IdEmpresa.Text) & " correctamente", MsgBoxStyle.Information, "Empresa modificada correctamente")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                        RellenaGrid()
                    End If
                End If
        End Select
        ' The title is reset whatever the outcome, even when the user answered No and the capture
        ' tab stays open.
        Text = My.Application.Info.ProductName
    End Sub
    ''' <summary>
    ''' Only JPG and PNG files are offered. An unreadable or invalid image file throws, and the
    ''' catch shows a generic message while pic_Logo keeps its previous image.
    ''' </summary>
    Private Sub btn_img_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_img.Click
        Try
            Dialogo.InitialDirectory = "c:\\"
            Dialogo.Filter = "Archivos jpg (*.jpg)|*.jpg|Archivos png (*.png)|*.png"
            Dialogo.FilterIndex = 1
            Dialogo.RestoreDirectory = True
            If Dialogo.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim archivo As String
                archivo = Dialogo.FileName
                ' Image.FromFile keeps the file open for as long as the Image is alive.
                pic_Logo.Image = Image.FromFile(archivo)
            End If
        Catch ex As Exception
            MsgBox("Error al cargar la imagen, puede que este dañada, intente con otra")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears the three lists and refills them for the company in txt_IdEmpresa: region names, zone
    ''' names and branch ids. Each list is written by position from 0, so it needs room for every
    ''' row returned.
    ''' </summary>
    Private Sub ObteneRegZonSuc()
        LimpiarArreglos()
        ' Set after LimpiarArreglos, so an error raised while clearing isn't caught here.
        On Error GoTo Err_ObteneRegZonSuc
        Cursor = Cursors.WaitCursor
        Dim sSqlReg As String = "SELECT E.Id_Empresa, R.Region "
        sSqlReg &= "FROM Gob_Rel_EmprRegZon AS E  "
        sSqlReg &= "LEFT JOIN Gob_Regiones AS R ON(E.Id_Region = R.Id_Region)  "
        sSqlReg &= "LEFT JOIN Gob_Zonas AS Z ON(E.Id_Zona = Z.Id_Zona) "
        sSqlReg &= "WHERE E.Id_Empresa = @Id_Empresa "
        ' Grouping gives one row per distinct region. A company linked to three zones of the same
        ' region has three relation rows but yields that region once.
        sSqlReg &= "GROUP BY E.Id_Empresa, R.Region "
        Dim cmdReg As New SqlClient.SqlCommand(sSqlReg, Glb_cnnServer)
        cmdReg.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
        Dim rdrReg As SqlClient.SqlDataReader = cmdReg.ExecuteReader
        Dim iReg As Integer = 0
        If rdrReg.HasRows Then
            Do While rdrReg.Read
                ' A relation row with no matching region comes back with NULL Region, and it is
                ' stored as an empty string.
                RegionesLista(iReg) = rdrReg("Region").ToString
                iReg += 1
            Loop
        End If
        rdrReg.Close()
        rdrReg = Nothing
        Dim sSqlZon As String = "SELECT E.Id_Empresa, Z.Zona "
        sSqlZon &= "FROM Gob_Rel_EmprRegZon AS E  "
        sSqlZon &= "LEFT JOIN Gob_Regiones AS R ON(E.Id_Region = R.Id_Region)  "
        sSqlZon &= "LEFT JOIN Gob_Zonas AS Z ON(E.Id_Zona = Z.Id_Zona) "
        sSqlZon &= "WHERE E.Id_Empresa = @Id_Empresa "
        ' Same relation rows as above, but grouped by zone, so each distinct zone appears once.
        sSqlZon &= "GROUP BY E.Id_Empresa, Z.Zona "
        Dim cmdZon As New SqlClient.SqlCommand(sSqlZon, Glb_cnnServer)
        cmdZon.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
        Dim rdrZon As SqlClient.SqlDataReader = cmdZon.ExecuteReader
        Dim iZon As Integer = 0
        If rdrZon.HasRows Then
            Do While rdrZon.Read
                ZonasLista(iZon) = rdrZon("Zona").ToString
                iZon += 1
            Loop
        End If
        rdrZon.Close()
        rdrZon = Nothing
        Dim sSqlSuc As String = "SELECT S.id_sucursal, R.Id_Empresa  "
        sSqlSuc &= "FROM Gob_Sucursales AS S  "
        sSqlSuc &= "LEFT JOIN Gob_Rel_DirEmpSuc AS R ON(S.id_sucursal = R.Id_Sucursal)  "
        ' Filtering on a column of the joined table drops branches that have no relation row, so
        ' only the company's own branches are listed.
        sSqlSuc &= "WHERE R.Id_Empresa = @Id_Empresa "
        Dim cmdSuc As New SqlClient.SqlCommand(sSqlSuc, Glb_cnnServer)
        cmdSuc.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
        Dim rdrSuc As SqlClient.SqlDataReader = cmdSuc.ExecuteReader
        Dim iSuc As Integer = 0
        If rdrSuc.HasRows Then
            Do While rdrSuc.Read
                SucursalesLista(iSuc) = rdrSuc("id_sucursal").ToString
                iSuc += 1
            Loop
        End If
        rdrSuc.Close()
        rdrSuc = Nothing
' Reached both after normal completion and on any error. No message is shown, so a failed query
' simply leaves the lists partly filled, and the reader checks close whatever is still open.
Err_ObteneRegZonSuc:
        Cursor = Cursors.Default
        If rdrReg IsNot Nothing AndAlso Not rdrReg.IsClosed Then rdrReg.Close()
        If rdrZon IsNot Nothing AndAlso Not rdrZon.IsClosed Then rdrZon.Close()
        If rdrSuc IsNot Nothing AndAlso Not rdrSuc.IsClosed Then rdrSuc.Close()
        rdrReg = Nothing
        rdrZon = Nothing
        rdrSuc = Nothing
    End Sub

    ''' <summary>
    ''' Lists every region in Id_Region order in Grid_Regiones and colors rows by position. It then
    ''' ticks column 1 of each row whose name is in RegionesLista, so ObteneRegZonSuc must have run
    ''' first for the ticks to match the company.
    ''' </summary>
    Private Sub LlenarChbRegion()
        On Error GoTo Err_LlenarChbRegion
        Cursor = Cursors.WaitCursor
        Dim sSql As String
        Dim iColor As Integer = 0
        sSql = "SELECT Region FROM Gob_Regiones Order By Id_Region"
        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        Dim rDr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Cursor = Cursors.WaitCursor
        Grid_Regiones.Rows.Clear()
        If rDr.HasRows Then
            Do While rDr.Read
                Grid_Regiones.Rows.Add(New Object() {rDr("Region").ToString})
                ' The color follows the row position, not the region. With this order the fourth
                ' region (iColor 3) is always Pink, and rows from the tenth on (iColor 9 and up)
                ' keep the default color.
                If iColor = 0 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Peru
                End If
                If iColor = 1 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Blue
                End If
                If iColor = 2 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Green
                End If
                If iColor = 3 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Pink
                End If
                If iColor = 4 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Purple
                End If
                If iColor = 5 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gold
                End If
                If iColor = 6 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Violet
                End If
                If iColor = 7 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Orange
                End If
                If iColor = 8 Then
                    Grid_Regiones.Rows(Grid_Regiones.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Magenta
                End If
                iColor += 1
            Loop
        End If
        Cursor = Cursors.Default
        rDr.Close()
        rDr = Nothing
        ' Names are compared exactly, case and spaces included, against every slot of
        ' RegionesLista up to its upper bound.
        For Each fila As DataGridViewRow In Grid_Regiones.Rows
            For i As Integer = 0 To UBound(RegionesLista)
                If fila.Cells(0).Value.ToString = RegionesLista(i) Then
                    fila.Cells(1).Value = True
                End If
            Next
        Next
        ' Leaves before the label so that a successful load doesn't fall into the error handler
        ' and show a message box.
        Exit Sub
Err_LlenarChbRegion:
        Cursor = Cursors.Default
        If rDr IsNot Nothing Then rDr.Close()
        rDr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

End Class
