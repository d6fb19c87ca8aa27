' Keeps the address part of the branch form in step with the SAT catalog tables over the shared
' connection Conexiones.Glb_cnnServer. A postal code in cmb_cp fills the colonia, country, state,
' municipio and localidad combos. Double-clicking a grid row reads a saved address into the fields
' through TraerDatosRel. It sets cmb_cp before the dependent combos because the postal code
' handler rebinds them. The add, update and delete buttons send the fields to a stored procedure
' through AccionRel, and the list is reloaded with CargaRel only when it reports success.
Imports System.Data.SqlClient
Partial Public Class FrmAbcSucursales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Also runs when TraerDatosRel assigns cmb_cp.SelectedValue and that moves the selection to
    ''' another item. Its body is the same as cmb_cp_KeyUp's, so a change to one must be made in
    ''' both.
    ''' </summary>
    Private Sub cmb_cp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cp.SelectedIndexChanged
        ' Empty postal code text leaves every dependent combo as it was.
        If cmb_cp.Text.Length <> 0 Then
            Dim Sql As String
            Sql = " select c_colonia," & _
                  " NombreAsentamiento" & _
                  " from sat.c_colonia" & _
                  " where" & _
                  " c_CodigoPostal = @cp "
            Dim Sdp As New Data.SqlClient.SqlDataAdapter(Sql, Conexiones.Glb_cnnServer)
            Sdp.SelectCommand.Parameters.AddWithValue("@cp", cmb_cp.Text)
            Dim Ds As New Data.DataSet("ds")
            Sdp.Fill(Ds)
            cmb_colonia.DataSource = Ds.Tables(0)
            ' No Caption is set on these columns, so Caption returns the column name and the
            ' SELECT order decides the binding: column 1 (NombreAsentamiento) is shown and column
            ' 0 (c_colonia) is the value.
            cmb_colonia.DisplayMember = Ds.Tables(0).Columns(1).Caption
            cmb_colonia.ValueMember = Ds.Tables(0).Columns(0).Caption
            ' Clearing the selection makes the user pick a colonia instead of getting the first
            ' row by default.
            cmb_colonia.SelectedIndex = -1


            'Cargar pais, estado
            Dim Sql2 As String
            Dim id_estado As String
            ' Joins the postal code to its state and the state to its country, so one row gives
            ' both codes and both names.
            Sql2 = "select " & _
                    "P.c_Pais, " & _
                    "P.Descripcion AS Pais," & _
                    "E.[Nombre del estado] AS Estado," & _
                    "E.c_Estado AS idEstado " & _
                   "FROM " & _
                    "sat.c_CodigoPostal AS CP " & _
                    "INNER JOIN sat.c_Estado AS E ON (E.c_Estado = Cp.c_Estado ) " & _
                    "INNER JOIN sat.c_Pais AS P ON (P.c_Pais = E.c_Pais) " & _
                    "WHERE " & _
                    "CP.c_CodigoPostal = @cp "
            Dim Sdpp As New Data.SqlClient.SqlDataAdapter(Sql2, Conexiones.Glb_cnnServer)
            Sdpp.SelectCommand.Parameters.AddWithValue("@cp", cmb_cp.Text)
            Dim Dsp As New Data.DataSet("ds2")
            Sdpp.Fill(Dsp)
            ' No row means the postal code is not in sat.c_CodigoPostal, and the Else branch then
            ' empties all five dependent combos.
            If Dsp.Tables(0).Rows.Count > 0 Then
                ' Only the first row's state is used to filter municipios and localidades.
                id_estado = Dsp.Tables(0).Rows(0)("idEstado").ToString
                cmb_pais.DataSource = Dsp.Tables(0)
                cmb_pais.DisplayMember = Dsp.Tables(0).Columns(1).Caption
                cmb_pais.ValueMember = Dsp.Tables(0).Columns(0).Caption
                cmb_pais.SelectedIndex = 0
                ' cmb_pais and cmb_estado are bound to the same DataTable, so under the form's
                ' BindingContext they share one position, and index 0 puts both on the same row.
                cmb_estado.DataSource = Dsp.Tables(0)
                cmb_estado.DisplayMember = Dsp.Tables(0).Columns(2).Caption
                cmb_estado.ValueMember = Dsp.Tables(0).Columns(3).Caption
                cmb_estado.SelectedIndex = 0


                Dim Sql_Mun As String
                ' Municipios are filtered by state only, not by postal code, so the list holds
                ' every municipio of the state.
                Sql_Mun = "select c_Municipio, Descripción from sat.c_Municipio WHERE c_Estado = @estado"
                Dim STD_Mun As New System.Data.SqlClient.SqlDataAdapter(Sql_Mun, Conexiones.Glb_cnnServer)
                STD_Mun.SelectCommand.Parameters.AddWithValue("@estado", id_estado)
                Dim DTS_Mun As New System.Data.DataSet
                STD_Mun.Fill(DTS_Mun)
                cmb_municipio.DataSource = DTS_Mun.Tables(0)
                cmb_municipio.DisplayMember = DTS_Mun.Tables(0).Columns(1).Caption
                cmb_municipio.ValueMember = DTS_Mun.Tables(0).Columns(0).Caption
                cmb_municipio.SelectedIndex = -1

                ' Sql_Mun is reused for the localidad query, which is also filtered by state only.
                Sql_Mun = "select c_Localidad, Descripción from sat.c_Localidad WHERE c_Estado = @estado"
                Dim SDP_Loc As New Data.SqlClient.SqlDataAdapter(Sql_Mun, Conexiones.Glb_cnnServer)
                SDP_Loc.SelectCommand.Parameters.AddWithValue("@estado", id_estado)
                Dim DS_Loc As New Data.DataSet("ds")
                SDP_Loc.Fill(DS_Loc)
                cmb_localidad.DataSource = DS_Loc.Tables(0)
                cmb_localidad.DisplayMember = DS_Loc.Tables(0).Columns(1).Caption
                cmb_localidad.ValueMember = DS_Loc.Tables(0).Columns(0).Caption
                cmb_localidad.SelectedIndex = -1

            Else
                id_estado = ""
                ' The order is: clear the selection, then unbind, then blank the text, so no item
                ' or leftover display text from the old lists remains.
                cmb_pais.SelectedIndex = -1
                cmb_estado.SelectedIndex = -1
                cmb_municipio.SelectedIndex = -1
                cmb_localidad.SelectedIndex = -1
                cmb_colonia.SelectedIndex = -1

                cmb_pais.DataSource = Nothing
                cmb_estado.DataSource = Nothing
                cmb_municipio.DataSource = Nothing
                cmb_localidad.DataSource = Nothing
                cmb_colonia.DataSource = Nothing

                cmb_pais.Text = ""
                cmb_estado.Text = ""
                cmb_municipio.Text = ""
                cmb_localidad.Text = ""
                cmb_colonia.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as cmb_cp_SelectedIndexChanged, run on every key release while the text is not
    ''' empty. Typing a five-digit code runs the full set of queries after each of the five keys.
    ''' </summary>
    Private Sub cmb_cp_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmb_cp.KeyUp
        If cmb_cp.Text.Length <> 0 Then
            Dim Sql As String
            Sql = " select c_colonia," & _
                  " NombreAsentamiento" & _
                  " from sat.c_colonia" & _
                  " where" & _
                  " c_CodigoPostal = @cp "
            Dim Sdp As New Data.SqlClient.SqlDataAdapter(Sql, Conexiones.Glb_cnnServer)
            Sdp.SelectCommand.Parameters.AddWithValue("@cp", cmb_cp.Text)
            Dim Ds As New Data.DataSet("ds")
            Sdp.Fill(Ds)
            cmb_colonia.DataSource = Ds.Tables(0)
            cmb_colonia.DisplayMember = Ds.Tables(0).Columns(1).Caption
            cmb_colonia.ValueMember = Ds.Tables(0).Columns(0).Caption
            cmb_colonia.SelectedIndex = -1


            'Cargar pais, estado
            Dim Sql2 As String
            Dim id_estado As String
            Sql2 = "select " & _
                    "P.c_Pais, " & _
                    "P.Descripcion AS Pais," & _
                    "E.[Nombre del estado] AS Estado," & _
                    "E.c_Estado AS idEstado " & _
                   "FROM " & _
                    "sat.c_CodigoPostal AS CP " & _
                    "INNER JOIN sat.c_Estado AS E ON (E.c_Estado = Cp.c_Estado ) " & _
                    "INNER JOIN sat.c_Pais AS P ON (P.c_Pais = E.c_Pais) " & _
                    "WHERE " & _
                    "CP.c_CodigoPostal = @cp "
            Dim Sdpp As New Data.SqlClient.SqlDataAdapter(Sql2, Conexiones.Glb_cnnServer)
            Sdpp.SelectCommand.Parameters.AddWithValue("@cp", cmb_cp.Text)
            Dim Dsp As New Data.DataSet("ds2")
            Sdpp.Fill(Dsp)
            If Dsp.Tables(0).Rows.Count > 0 Then
                id_estado = Dsp.Tables(0).Rows(0)("idEstado").ToString
                cmb_pais.DataSource = Dsp.Tables(0)
                cmb_pais.DisplayMember = Dsp.Tables(0).Columns(1).Caption
                cmb_pais.ValueMember = Dsp.Tables(0).Columns(0).Caption
                cmb_pais.SelectedIndex = 0
                cmb_estado.DataSource = Dsp.Tables(0)
                cmb_estado.DisplayMember = Dsp.Tables(0).Columns(2).Caption
                cmb_estado.ValueMember = Dsp.Tables(0).Columns(3).Caption
                cmb_estado.SelectedIndex = 0


                Dim Sql_Mun As String
                Sql_Mun = "select c_Municipio, Descripción from sat.c_Municipio WHERE c_Estado = @estado"
                Dim STD_Mun As New System.Data.SqlClient.SqlDataAdapter(Sql_Mun, Conexiones.Glb_cnnServer)
                STD_Mun.SelectCommand.Parameters.AddWithValue("@estado", id_estado)
                Dim DTS_Mun As New System.Data.DataSet
                STD_Mun.Fill(DTS_Mun)
                cmb_municipio.DataSource = DTS_Mun.Tables(0)
                cmb_municipio.DisplayMember = DTS_Mun.Tables(0).Columns(1).Caption
                cmb_municipio.ValueMember = DTS_Mun.Tables(0).Columns(0).Caption
                cmb_municipio.SelectedIndex = -1

                Sql_Mun = "select c_Localidad, Descripción from sat.c_Localidad WHERE c_Estado = @estado"
                Dim SDP_Loc As New Data.SqlClient.SqlDataAdapter(Sql_Mun, Conexiones.Glb_cnnServer)
                SDP_Loc.SelectCommand.Parameters.AddWithValue("@estado", id_estado)
                Dim DS_Loc As New Data.DataSet("ds")
                SDP_Loc.Fill(DS_Loc)
                cmb_localidad.DataSource = DS_Loc.Tables(0)
                cmb_localidad.DisplayMember = DS_Loc.Tables(0).Columns(1).Caption
                cmb_localidad.ValueMember = DS_Loc.Tables(0).Columns(0).Caption
                cmb_localidad.SelectedIndex = -1

            Else
                id_estado = ""
                cmb_pais.SelectedIndex = -1
                cmb_estado.SelectedIndex = -1
                cmb_municipio.SelectedIndex = -1
                cmb_localidad.SelectedIndex = -1
                cmb_colonia.SelectedIndex = -1

                cmb_pais.DataSource = Nothing
                cmb_estado.DataSource = Nothing
                cmb_municipio.DataSource = Nothing
                cmb_localidad.DataSource = Nothing
                cmb_colonia.DataSource = Nothing

                cmb_pais.Text = ""
                cmb_estado.Text = ""
                cmb_municipio.Text = ""
                cmb_localidad.Text = ""
                cmb_colonia.Text = ""
            End If
        End If
    End Sub
#Region "Relacion de Direcciones"
    Private Sub Grid_Asg_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid_Asg.CellDoubleClick
        If Grid_Asg.Rows.Count > 0 Then
            ' Handles CellDoubleClick: under Mono a double-click on a text cell raises no
            ' CellContentDoubleClick.
            ' The keys are read from the current cell's row, not from e.RowIndex. They are trimmed
            ' and upper-cased before the lookup.
            TraerDatosRel(Trim(UCase(Grid_Asg.Rows(Grid_Asg.CurrentCell.RowIndex).Cells("ColIdEmp").Value.ToString)), Trim(UCase(Grid_Asg.Rows(Grid_Asg.CurrentCell.RowIndex).Cells("ColIdSuc").Value.ToString)))
        Else
            ' Reached only when the grid has no rows at all.
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        End If
    End Sub

    ''' <summary>
    ''' Loads one saved address relation into the form and returns True only when a row for the
    ''' company and branch pair was found and applied.
    ''' </summary>
    Function TraerDatosRel(ByVal Id_EmpresaR As String, ByVal Id_SucursalR As String) As Boolean
        On Error GoTo Err_CargaDatos
        Dim Sql As String = ""
        Dim Dr As DataTableReader, Cmd As SqlCommand
        ' The columns are read by name below, so their order in the table does not matter here.
        Sql = Sql & " select * from Gob_Rel_DirEmpSuc Where Id_Empresa = @Id_Empresa and Id_Sucursal = @Id_Sucursal "
        Cmd = New SqlCommand(Sql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Id_EmpresaR)
        Cmd.Parameters.AddWithValue("@Id_Sucursal", Id_SucursalR)
        ' The combos' change handlers below query the shared connection while the row is read.
        Dr = LeerCompleto(Cmd)

        ' Stays False on the no-row path, which shows no message and leaves every field untouched.
        TraerDatosRel = False
        If Dr.HasRows Then
            Dr.Read()
            ' A null key column is passed to SelectedValue as -1, and a null text column becomes
            ' an empty string.
            cmb_empresa.SelectedValue = IIf(Dr("Id_Empresa") Is DBNull.Value, -1, Dr("Id_Empresa"))
            cmb_zona.SelectedValue = IIf(Dr("Id_Zona") Is DBNull.Value, -1, Dr("Id_Zona"))
            txt_clave.Text = IIf(Dr("Clave") Is DBNull.Value, "", Dr("Clave"))
            txt_NumIn.Text = IIf(Dr("NumInterior") Is DBNull.Value, "", Dr("NumInterior"))
            txt_NumEx.Text = IIf(Dr("NumExterior") Is DBNull.Value, "", Dr("NumExterior"))
            txt_telefonos.Text = IIf(Dr("telefono1") Is DBNull.Value, "", Dr("telefono1"))
            txt_direccion.Text = IIf(Dr("direccion") Is DBNull.Value, "", Dr("direccion"))
            ' Must come before municipio, localidad and colonia. If the postal code changes, the
            ' cmb_cp handler rebinds those three lists with no selection, and the next three lines
            ' then pick the saved keys in the new lists. Setting them first would leave them
            ' cleared.
            cmb_cp.SelectedValue = IIf(Dr("cpostal") Is DBNull.Value, -1, Dr("cpostal"))
            cmb_municipio.SelectedValue = IIf(Dr("c_Municipio") Is DBNull.Value, -1, Dr("c_Municipio"))
            cmb_localidad.SelectedValue = IIf(Dr("c_Localidad") Is DBNull.Value, -1, Dr("c_Localidad"))
            cmb_colonia.SelectedValue = IIf(Dr("c_Colonia") Is DBNull.Value, -1, Dr("c_Colonia"))

            TraerDatosRel = True
            ' The reader is closed only on the path where a row was read.
            Dr.Close()
        End If
        Dr = Nothing
        Exit Function
' Any runtime error in the lookup or the field assignments lands here, shows its description and
' returns False.
Err_CargaDatos:
        Dr = Nothing
        TraerDatosRel = False
        MsgBox(Err.Description, , "Error ( TraerDatosRelacion )")
    End Function

    Private Function AccionRel(ByVal Accion As Integer) As Boolean
        On Error GoTo Err_AccionRel
        Dim Cmd As SqlClient.SqlCommand = Nothing
        Cmd = New SqlClient.SqlCommand("Gob_SP_ABC_Sucursales_Rel", Conexiones.Glb_cnnServer)
        Cmd.CommandType = CommandType.StoredProcedure
        Cmd.Parameters.Add("@iOpcion", SqlDbType.Int)
        Cmd.Parameters("@iOpcion").Value = Accion
        Cmd.Parameters("@iOpcion").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Id_Empresa", SqlDbType.NVarChar, 25)
        ' The company goes as the combo's displayed text, while TraerDatosRel sets this combo
        ' through SelectedValue.
        Cmd.Parameters("@Id_Empresa").Value = cmb_empresa.Text
        Cmd.Parameters("@Id_Empresa").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Id_Sucursal", SqlDbType.NVarChar, 25)
        ' The branch comes from the form's id_sucursal field, not from a control on this page.
        Cmd.Parameters("@Id_Sucursal").Value = Me.id_sucursal
        Cmd.Parameters("@Id_Sucursal").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Clave", SqlDbType.NVarChar, 10)
        Cmd.Parameters("@Clave").Value = txt_clave.Text
        Cmd.Parameters("@Clave").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Colonia", SqlDbType.NVarChar, 6)
        ' The catalog combos send their SelectedValue, the catalog key from the cmb_cp lookups,
        ' not the displayed name.
        Cmd.Parameters("@Colonia").Value = cmb_colonia.SelectedValue
        Cmd.Parameters("@Colonia").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Localidad", SqlDbType.NVarChar, 6)
        Cmd.Parameters("@Localidad").Value = cmb_localidad.SelectedValue
        Cmd.Parameters("@Localidad").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Municipio", SqlDbType.NVarChar, 6)
        Cmd.Parameters("@Municipio").Value = cmb_municipio.SelectedValue
        Cmd.Parameters("@Municipio").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Telefono", SqlDbType.NVarChar, 50)
        Cmd.Parameters("@Telefono").Value = txt_telefonos.Text
        Cmd.Parameters("@Telefono").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Estado", SqlDbType.NVarChar, 6)
        Cmd.Parameters("@Estado").Value = cmb_estado.SelectedValue
        Cmd.Parameters("@Estado").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Pais", SqlDbType.NVarChar, 6)
        Cmd.Parameters("@Pais").Value = cmb_pais.SelectedValue
        Cmd.Parameters("@Pais").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@NumInt", SqlDbType.Int)
        ' Integer.Parse throws on non-numeric text such as "12A", which jumps to Err_AccionRel and
        ' returns False. btn_del checks no fields before calling, so this parse also runs on
        ' delete.
        Cmd.Parameters("@NumInt").Value = Integer.Parse(txt_NumIn.Text)
        Cmd.Parameters("@NumInt").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@NumExt", SqlDbType.Int)
        ' The exterior number is optional: empty text goes to the procedure as NULL.
        If txt_NumEx.Text.Length >= 1 Then
            Cmd.Parameters("@NumExt").Value = Integer.Parse(txt_NumEx.Text)
        Else
            Cmd.Parameters("@NumExt").Value = DBNull.Value
        End If
        Cmd.Parameters("@NumExt").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@CP", SqlDbType.Int)
        ' The postal code is sent as an integer, so a code typed as "06700" reaches the procedure
        ' as 6700.
        Cmd.Parameters("@CP").Value = Integer.Parse(cmb_cp.Text)
        Cmd.Parameters("@CP").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Direccion", SqlDbType.NVarChar, 100)
        Cmd.Parameters("@Direccion").Value = txt_direccion.Text
        Cmd.Parameters("@Direccion").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Zona", SqlDbType.NVarChar, 2)
        Cmd.Parameters("@Zona").Value = cmb_zona.SelectedValue
        Cmd.Parameters("@Zona").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Id_Usuario", SqlDbType.NVarChar, 15)
        ' The user, machine name, IP and MAC come from the shared NetVariables values and are
        ' passed with every action.
        Cmd.Parameters("@Id_Usuario").Value = NetVariables.Glb_Usuario
        Cmd.Parameters("@Id_Usuario").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Equipo", SqlDbType.NVarChar, 30)
        Cmd.Parameters("@Equipo").Value = NetVariables.Glb_EQUIPO
        Cmd.Parameters("@Equipo").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Ip", SqlDbType.NVarChar, 30)
        Cmd.Parameters("@Ip").Value = NetVariables.Glb_IP
        Cmd.Parameters("@Ip").Direction = ParameterDirection.Input

        Cmd.Parameters.Add("@Mac", SqlDbType.NVarChar, 30)
        Cmd.Parameters("@Mac").Value = NetVariables.Glb_MAC
        Cmd.Parameters("@Mac").Direction = ParameterDirection.Input

        ' The procedure fills @iError and @msg, and these two decide the result below.
        Cmd.Parameters.Add("@iError", SqlDbType.Int)
        Cmd.Parameters("@iError").Direction = ParameterDirection.Output

        Cmd.Parameters.Add("@msg", SqlDbType.NVarChar, 250)
        Cmd.Parameters("@msg").Direction = ParameterDirection.Output

        Cmd.ExecuteNonQuery()
        ' On @iError = 1 the message is shown and control falls through to Exit Function with the
        ' return value still at its default of False.
        If Cmd.Parameters("@iError").Value = 1 Then
            MsgBox(Cmd.Parameters("@msg").Value)
        Else

            ' For any other @iError the procedure's message is shown as well, but True is returned
            ' so the caller reloads the list.
            MsgBox(Cmd.Parameters("@msg").Value)
            Return True

        End If

        Exit Function

' Any exception while building or running the command ends here with False and a message box.
Err_AccionRel:
        AccionRel = False
        MsgBox(Err.Description, , "Error ( AccionRel )  ")
    End Function

    ''' <summary>
    ''' All eight required fields must have text before the insert is attempted. Exterior number,
    ''' phone, address, state and country are not checked. VB's And evaluates every test, which is
    ''' harmless here because each is a plain Length read.
    ''' </summary>
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click

        If cmb_empresa.Text.Length <> 0 And txt_clave.Text.Length <> 0 And cmb_zona.Text.Length <> 0 And cmb_cp.Text.Length <> 0 And cmb_municipio.Text.Length <> 0 And cmb_localidad.Text.Length <> 0 And cmb_colonia.Text.Length <> 0 And txt_NumIn.Text.Length <> 0 Then
            ' The grid is reloaded only when the procedure reported success.
            If AccionRel(Accion_Insertar) = True Then
                CargaRel()
            End If
        Else
            MsgBox("Campos necesarios, llenar datos obligatorios")
        End If

    End Sub
    ''' <summary>
    ''' Same required-field check as btn_add_Click, then the modify action.
    ''' </summary>
    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        If cmb_empresa.Text.Length <> 0 And txt_clave.Text.Length <> 0 And cmb_zona.Text.Length <> 0 And cmb_cp.Text.Length <> 0 And cmb_municipio.Text.Length <> 0 And cmb_localidad.Text.Length <> 0 And cmb_colonia.Text.Length <> 0 And txt_NumIn.Text.Length <> 0 Then
            If AccionRel(Accion_Modificar) = True Then
                CargaRel()
            End If
        Else
            MsgBox("Campos necesarios, llenar datos obligatorios")
        End If

    End Sub

    ''' <summary>
    ''' Calls AccionRel with no field checks, so the current form values, including the numeric
    ''' parses, are sent as they stand.
    ''' </summary>
    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click

        If AccionRel(Accion_Eliminar) = True Then
            CargaRel()
        End If

    End Sub

    ''' <summary>
    ''' Rows painted LightGray are treated as inactive. For them the same button reads Activar, and
    ''' it still calls AccionRel(Accion_Eliminar).
    ''' </summary>
    Private Sub Grid_Asg_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid_Asg.CellClick
        ' CurrentCell is Nothing when the grid is empty or has no current cell, and the button
        ' caption is then left unchanged.
        If Grid_Asg.CurrentCell Is Nothing Then Exit Sub
        If Grid_Asg.Rows(Grid_Asg.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            ' The ampersand makes the following letter the button's Alt-key mnemonic, so the
            ' shortcut changes along with the caption.
            btn_del.Text = "&Activar"
        Else
            btn_del.Text = "&Eliminar"
        End If
    End Sub
#End Region


End Class
