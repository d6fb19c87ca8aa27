' Manages company records on a shared SQL Server connection. RellenaGrid fills the list from
' whatever query EstableceSql returns. TraerDatosEmpresa first loads the lookup combos with
' llenarCMB, then copies one company row into the edit controls. ModificaEmpresa writes those
' controls back to the same row, stamping the current user, time, IP, machine and MAC.
' EliminaEmpresa does not delete anything; it flips the row's Estatus between ACTIVO and INACTIVO.
' Every method uses Glb_cnnServer, so an open SqlDataReader must be closed before another command
' runs on that connection.
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call and shows the row count in the form title; any
    ''' failure is reported in a message box instead of being raised.
    ''' </summary>
    Private Sub RellenaGrid()
        ' Counts the rows added, for the title; a query with no rows leaves it at 0.
        Dim y As Integer

        On Error GoTo Problema

        Dim v_Cadena As String
        
        ' EstableceSql must return a query whose columns include ID, Clave, Empresa, Tipo,
        ' Direccion, RFC, Regimen Fiscal, Prefijo de Reportes, Id_Usuario_fum, Fum and Estatus,
        ' because each is read by name below.
        v_Cadena = EstableceSql()

        Dim Cmd As New SqlCommand(v_Cadena, Glb_cnnServer)
        ' The reader stays open on the shared connection until it is closed at the end or in the
        ' handler.
        Dim Dr As SqlDataReader = Cmd.ExecuteReader


        Me.Cursor = Cursors.WaitCursor

        'Se limpia el Grid
        Grid.Rows.Clear()

        ' With no rows the grid stays empty and the title shows "( 0)".
        If Dr.HasRows Then
            Do While Dr.Read
                ' Each IIf turns an empty or DBNull value into "", since DBNull.ToString has
                ' length 0; Fum is added as text rather than as a date.
                Grid.Rows.Add(IIf(Dr("ID").ToString.Length <> 0, Dr("ID"), ""),
                              IIf(Dr("Clave").ToString.Length <> 0, Dr("Clave"), ""),
                              IIf(Dr("Empresa").ToString.Length <> 0, Dr("Empresa"), ""),
                              IIf(Dr("Tipo").ToString.Length <> 0, Dr("Tipo"), ""),
                              IIf(Dr("Direccion").ToString.Length <> 0, Dr("Direccion"), ""),
                              IIf(Dr("RFC").ToString.Length <> 0, Dr("RFC"), ""),
                              IIf(Dr("Regimen Fiscal").ToString.Length <> 0, Dr("Regimen Fiscal"), ""),
                              IIf(Dr("Prefijo de Reportes").ToString.Length <> 0, Dr("Prefijo de Reportes"), ""),
                              IIf(Dr("Id_Usuario_fum").ToString.Length <> 0, Dr("Id_Usuario_fum"), ""),
                              IIf(Dr("Fum").ToString.Length <> 0, Dr("Fum").ToString, "")
                              )

                ' si el estatus de la empresa esta inactivo
                If Trim(Dr("Estatus").ToString) <> "ACTIVO" Then
                    ' se establece el color de fondo en gris
                    Grid.Rows.Item(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If

                ' Trimmed Estatus is compared exactly, so " ACTIVO " stays white, while
                ' "INACTIVO", "activo" or an empty status turn the row gray.
                y += 1
            Loop
        End If
        ' For example, three rows give "( 3) Empresas (Personas Fisicas y Personas Morales)".
        Me.Text = "( " & y & ") Empresas (Personas Fisicas y Personas Morales)"
        Me.Cursor = Cursors.Default

        ' Closing here frees the shared connection for the next command.
        Dr.Close()
        Dr = Nothing
        Exit Sub

Problema:
        Me.Cursor = Cursors.Default
        ' Dr is Nothing if ExecuteReader itself failed; otherwise an open reader is closed so
        ' later commands on Glb_cnnServer can run.
        If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
        Dr = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' The action buttons are passed to VOficina.EvaluarAcciones only for the INCLUYENTE profile;
    ''' the capture tabs start disabled and the grid is filled before Permisos runs.
    ''' </summary>
    Private Sub frmEmpresas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            VOficina.EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If

        TabCaptura.Enabled = False
        TabRegZonSuc.Enabled = False
        ' Selects the first status filter entry before the grid is first filled.
        CboEstatusConsulta.SelectedIndex = 0

        Call RellenaGrid()

        Permisos()
    End Sub

    ''' <summary>
    ''' Stacks the heights so the tab and grid fill the form, with 30 pixels of margin at each
    ''' level. For example, a 600-high form with a 100-high action frame gives SSTab 470, and a
    ''' 50-high query frame then gives Grid 390.
    ''' </summary>
    Private Sub frmEmpresas_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any sizing error is skipped, so resizing never shows a message.
        On Error Resume Next

        'Cambiamos el alto del frame del Grid
        SSTab.Height = (Me.Height - FrameAcciones.Height) - 30

        'Ajustamos el alto del Grid
        Grid.Height = (SSTab.Height - FrameConsultas.Height) - 30
    End Sub

    ''' <summary>
    ''' Returns True whenever the query runs, even if no row matches; in that case the controls keep
    ''' their previous values. It returns False only when an error reaches the handler.
    ''' </summary>
    Public Function TraerDatosEmpresa(ByVal Id_Empresa As String) As Boolean
        ' Called before the error handler is set up; it catches its own errors, so a failed
        ' catalogue does not stop the company from loading.
        llenarCMB()
        'Fc - Traer los datos de la Empresa
        'Ubicamos el Error
        On Error GoTo Problema

        Dim v_Cadena As String
        v_Cadena = ""
        v_Cadena = v_Cadena & "SELECT * FROM Gob_Empresas"
        v_Cadena = v_Cadena & " Where id_empresa = @id_empresa"
        v_Cadena = v_Cadena & " Order By Clave Asc"

        'Indicamos el origen de los Datos
        Dim Cmd As New SqlCommand(v_Cadena, Glb_cnnServer)
        ' The id is trimmed, so padded input still matches the key.
        Cmd.Parameters.AddWithValue("@id_empresa", Trim(Id_Empresa))
        ' Setting cmb_CP below runs its own catalogue queries on the shared connection.
        Dim Dr As DataTableReader = LeerCompleto(Cmd)

        ' The result is cleared first, so an error before the end leaves False.
        TraerDatosEmpresa = False

        If Dr.HasRows Then

            ' Only the first row is used; ordering by Clave makes that choice stable if the id
            ' ever matched more than one row.
            Dr.Read()

            ' Each text field shows "" for DBNull; IIf still evaluates both branches, so each
            ' column must exist in Gob_Empresas.
            txt_IdEmpresa.Text = IIf(Dr("id_empresa") Is DBNull.Value, "", Dr("id_empresa"))
            txt_Empresa.Text = IIf(Dr("empresa") Is DBNull.Value, "", Dr("empresa"))
            txt_Id.Text = IIf(Dr("id") Is DBNull.Value, "", Dr("id"))
            txt_Clave.Text = IIf(Dr("clave") Is DBNull.Value, "", Dr("clave"))
            ' A code missing from the loaded catalogue leaves the combo with no selection.
            cmb_TipEmpr.SelectedValue = IIf(Dr("Cve_TipoEmpresa") Is DBNull.Value, "", Dr("Cve_TipoEmpresa"))
            txt_Direccion.Text = IIf(Dr("direccion") Is DBNull.Value, "", Dr("direccion"))
            txt_a_rfc.Text = IIf(Dr("rfc") Is DBNull.Value, "", Dr("rfc"))

            txt_Pais.Text = IIf(Dr("pais") Is DBNull.Value, "", Dr("pais"))
            txt_Estado.Text = IIf(Dr("estado") Is DBNull.Value, "", Dr("estado"))
            txt_Ciudad.Text = IIf(Dr("ciudad") Is DBNull.Value, "", Dr("ciudad"))
            txt_Colonia.Text = IIf(Dr("colonia") Is DBNull.Value, "", Dr("colonia"))

            txt_Telefonos.Text = IIf(Dr("telefonos") Is DBNull.Value, "", Dr("telefonos"))
            txt_NumExt.Text = IIf(Dr("numexterior") Is DBNull.Value, "", Dr("numexterior"))
            txt_NumInt.Text = IIf(Dr("numinterior") Is DBNull.Value, "", Dr("numinterior"))

            txt_PrefRep.Text = IIf(Dr("PrefijoReportes") Is DBNull.Value, "", Dr("PrefijoReportes"))

            ' DBNull codes are set as -1, which matches no catalogue entry, so the combo ends up
            ' empty and ModificaEmpresa later sends NULL for it.
            cmb_CP.SelectedValue = IIf(Dr("cpostal") Is DBNull.Value, -1, Dr("cpostal"))
            cmb_Pais.SelectedValue = IIf(Dr("c_Pais") Is DBNull.Value, -1, Dr("c_Pais"))
            cmb_Estado.SelectedValue = IIf(Dr("c_Estado") Is DBNull.Value, -1, Dr("c_Estado"))
            cmb_Municipio.SelectedValue = IIf(Dr("c_Municipio") Is DBNull.Value, -1, Dr("c_Municipio"))
            cmb_Localidad.SelectedValue = IIf(Dr("c_Localidad") Is DBNull.Value, -1, Dr("c_Localidad"))
            cmb_Colonia.SelectedValue = IIf(Dr("c_Colonia") Is DBNull.Value, -1, Dr("c_Colonia"))
            cmb_RegimenFiscal.SelectedValue = IIf(Dr("c_RegimenFiscal") Is DBNull.Value, -1, Dr("c_RegimenFiscal"))

            txt_ArchCer.Text = IIf(Dr("archivo_cer") Is DBNull.Value, "", Dr("archivo_cer"))
            txt_ArchKey.Text = IIf(Dr("archivo_key") Is DBNull.Value, "", Dr("archivo_key"))
            txt_UserPac.Text = IIf(Dr("user_PAC") Is DBNull.Value, "", Dr("user_PAC"))
            txt_ContPac.Text = IIf(Dr("password_PAC") Is DBNull.Value, "", Dr("password_PAC"))
            txt_Contraseña.Text = IIf(Dr("contrasenia") Is DBNull.Value, "", Dr("contrasenia"))

            ' The stored bytes are decoded as an image; a null column clears any logo left from an
            ' earlier record.
            If Not Dr("Logo") Is DBNull.Value Then
                Dim bytes As Byte() = CType(Dr("Logo"), Byte())

                ' usamos un memorystream para poder leer en la PB lo insertado
                Dim m_bytes As New MemoryStream(bytes)

                ' The image is built over the MemoryStream, which is not disposed here.
                pic_Logo.Image = Image.FromStream(m_bytes)
            Else
                pic_Logo.Image = Nothing
            End If

        End If
        ' FC - Regresamos todo a Nothing
        TraerDatosEmpresa = True
        ' The DataTableReader reads from rows already held in memory, so closing it does not
        ' affect the shared connection.
        Dr.Close()
        Dr = Nothing
        Exit Function

        'Si hubo error !
Problema:
        ' The reader is released without being closed.
        Dr = Nothing
        TraerDatosEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( TraerDatosEmpresa )")
    End Function

    ''' <summary>
    ''' Binds three lookup combos to fresh DataSets and leaves each with no selection. Each block
    ''' has its own Try, so one failed query does not stop the others from loading.
    ''' </summary>
    Private Sub llenarCMB()
        Dim query As String
        'TIPO EMPRESA

        Try
            query = "SELECT Cve_TipoEmpresa, TipoEmpresa FROM Gob_TipoEmpresa "
            Dim command As SqlCommand = New SqlCommand(query, Glb_cnnServer)
            Dim adapter As SqlDataAdapter = New SqlDataAdapter(command)
            Dim data As DataSet = New DataSet
            adapter.Fill(data)
            Me.cmb_TipEmpr.DataSource = data.Tables(0)
            ' DisplayMember and ValueMember come from the column captions, here the column names
            ' of the SELECT: column 1 is shown, column 0 is the value.
            Me.cmb_TipEmpr.DisplayMember = data.Tables(0).Columns(1).Caption
            Me.cmb_TipEmpr.ValueMember = data.Tables(0).Columns(0).Caption.Trim()

            command = Nothing
            Me.cmb_TipEmpr.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'CODIGO POSTAL
        Try
            ' Both columns are the same code, so the postal code shown is also its value;
            ' ModificaEmpresa relies on this when it saves cmb_CP.Text.
            query = " select c_CodigoPostal, c_CodigoPostal from sat.c_CodigoPostal "

            Dim adapter As SqlDataAdapter = New SqlDataAdapter(query, Glb_cnnServer)
            Dim data As DataSet = New DataSet("ds")
            adapter.Fill(data)
            Me.cmb_CP.DataSource = data.Tables(0)
            Me.cmb_CP.DisplayMember = data.Tables(0).Columns(1).Caption
            Me.cmb_CP.ValueMember = data.Tables(0).Columns(0).Caption
            ' Without a selection, the combo's Text is empty until TraerDatosEmpresa or the user
            ' sets a value.
            Me.cmb_CP.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'REGIMEN FISCAL
        Try
            query = "SELECT c_RegimenFiscal, Descripcion FROM sat.c_RegimenFiscal"
            Dim command As SqlCommand = New SqlCommand(query, Glb_cnnServer)
            Dim adapter As SqlDataAdapter = New SqlDataAdapter(command)
            Dim data As DataSet = New DataSet

            adapter.Fill(data)
            Me.cmb_RegimenFiscal.DataSource = data.Tables(0)
            Me.cmb_RegimenFiscal.DisplayMember = data.Tables(0).Columns(1).Caption
            Me.cmb_RegimenFiscal.ValueMember = data.Tables(0).Columns(0).Caption.Trim()

            command = Nothing
            Me.cmb_RegimenFiscal.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes every edit field back to Gob_Empresas and stamps the user, time, IP, machine and MAC.
    ''' A SQL failure is shown here and the function returns False.
    ''' </summary>
    Private Function ModificaEmpresa(ByVal Id_Empresa As String) As Boolean
        On Error GoTo Err_ModificaEmpresa

        Dim v_Cadena As String

        ' Modificamos la informacion de la Empresa

        v_Cadena = "UPDATE Gob_Empresas "
        v_Cadena = v_Cadena & "set empresa = @empresa, Cve_TipoEmpresa = @Cve_TipoEmpresa, TipoEmpresa = @TipoEmpresa, "
        v_Cadena = v_Cadena & "c_Colonia = @c_Colonia, c_Localidad = @c_Localidad, c_Municipio = @c_Municipio, "
        v_Cadena = v_Cadena & "c_Estado = @c_Estado, c_Pais = @c_Pais, direccion = @direccion, numinterior = @numinterior, "
        v_Cadena = v_Cadena & "numexterior = @numexterior, colonia = @colonia, ciudad = @ciudad, estado = @estado, "
        v_Cadena = v_Cadena & "pais = @pais, cpostal = @cpostal, telefonos = @telefonos, rfc = @rfc, regimen_fiscal = @regimen_fiscal, "
        v_Cadena = v_Cadena & "c_RegimenFiscal = @c_RegimenFiscal, archivo_cer = @archivo_cer, archivo_key = @archivo_key, contrasenia = @contrasenia, "
        v_Cadena = v_Cadena & "Logo = @Logo, user_PAC = @user_PAC, password_PAC = @password_PAC, Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, "
        v_Cadena = v_Cadena & "PrefijoReportes = @PrefijoReportes, Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
        v_Cadena = v_Cadena & "WHERE id_empresa = @id_empresa "

        Dim Cmd4 As New SqlCommand(v_Cadena, Glb_cnnServer)

        With Cmd4

            ' Text fields are sent as typed, so empty boxes are saved as empty strings, not NULL.
            .Parameters.AddWithValue("@id_empresa", txt_IdEmpresa.Text)
            .Parameters.AddWithValue("@empresa", txt_Empresa.Text)
            .Parameters.AddWithValue("@direccion", txt_Direccion.Text)
            .Parameters.AddWithValue("@numexterior", txt_NumExt.Text)
            .Parameters.AddWithValue("@numinterior", txt_NumInt.Text)
            .Parameters.AddWithValue("@colonia", txt_Colonia.Text)
            .Parameters.AddWithValue("@ciudad", txt_Ciudad.Text)
            .Parameters.AddWithValue("@estado", txt_Estado.Text)
            .Parameters.AddWithValue("@pais", txt_Pais.Text)
            .Parameters.AddWithValue("@telefonos", txt_Telefonos.Text)
            .Parameters.AddWithValue("@rfc", txt_a_rfc.Text)
            .Parameters.AddWithValue("@archivo_cer", txt_ArchCer.Text)
            .Parameters.AddWithValue("@archivo_key", txt_ArchKey.Text)
            .Parameters.AddWithValue("@contrasenia", txt_Contraseña.Text)
            .Parameters.AddWithValue("@user_PAC", txt_UserPac.Text)

            .Parameters.AddWithValue("@password_PAC", txt_ContPac.Text)

            .Parameters.AddWithValue("@Estatus", "ACTIVO")
            .Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
            ' Fum uses the local clock of this machine.
            .Parameters.AddWithValue("@Fum", Date.Now)
            .Parameters.AddWithValue("@PrefijoReportes", txt_PrefRep.Text)
            .Parameters.AddWithValue("@Ip", Glb_IP)
            .Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
            .Parameters.AddWithValue("@MAC", Glb_MAC)
            ' Each combo with empty Text sends a typed DBNull, clearing that column; otherwise its
            ' SelectedValue code is sent as a string.
            If cmb_TipEmpr.Text.Length <> 0 Then
                ' TipoEmpresa also saves the display text, so the list can show it without a join.
                .Parameters.AddWithValue("@Cve_TipoEmpresa", cmb_TipEmpr.SelectedValue.ToString())
                .Parameters.AddWithValue("@TipoEmpresa", cmb_TipEmpr.Text)
            Else
                .Parameters.Add("@Cve_TipoEmpresa", SqlDbType.NVarChar).Value = DBNull.Value
                .Parameters.Add("@TipoEmpresa", SqlDbType.VarChar).Value = DBNull.Value
            End If
            If cmb_Colonia.Text.Length <> 0 Then
                .Parameters.AddWithValue("@c_Colonia", cmb_Colonia.SelectedValue.ToString())
            Else
                .Parameters.Add("@c_Colonia", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            If cmb_Localidad.Text.Length <> 0 Then
                .Parameters.AddWithValue("@c_Localidad", cmb_Localidad.SelectedValue.ToString())
            Else
                .Parameters.Add("@c_Localidad", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            If cmb_Municipio.Text.Length <> 0 Then
                .Parameters.AddWithValue("@c_Municipio", cmb_Municipio.SelectedValue.ToString())
            Else
                .Parameters.Add("@c_Municipio", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            If cmb_Estado.Text.Length <> 0 Then
                .Parameters.AddWithValue("@c_Estado", cmb_Estado.SelectedValue.ToString())
            Else
                .Parameters.Add("@c_Estado", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            If cmb_Pais.Text.Length <> 0 Then
                .Parameters.AddWithValue("@c_Pais", cmb_Pais.SelectedValue.ToString())
            Else
                .Parameters.Add("@c_Pais", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            If cmb_CP.Text.Length <> 0 Then
                ' Saves the displayed text, which equals the code for this combo.
                .Parameters.AddWithValue("@cpostal", cmb_CP.Text)
            Else
                .Parameters.Add("@cpostal", SqlDbType.Int).Value = DBNull.Value
            End If
            If cmb_RegimenFiscal.Text.Length <> 0 Then
                ' regimen_fiscal stores the description and c_RegimenFiscal stores the code of the
                ' same selection.
                .Parameters.AddWithValue("@regimen_fiscal", cmb_RegimenFiscal.Text)
                .Parameters.AddWithValue("@c_RegimenFiscal", cmb_RegimenFiscal.SelectedValue.ToString())
            Else
                .Parameters.Add("@regimen_fiscal", SqlDbType.NVarChar).Value = DBNull.Value
                .Parameters.Add("@c_RegimenFiscal", SqlDbType.NVarChar).Value = DBNull.Value
            End If
            ' A cleared picture box sets Logo to NULL.
            If pic_Logo.Image Is Nothing Then
                .Parameters.Add("@Logo", SqlDbType.Binary).Value = DBNull.Value
            Else
                Dim cStream As New MemoryStream
                ' The logo is always encoded as BMP, so an image loaded as PNG or JPEG is stored
                ' back as BMP bytes.
                pic_Logo.Image.Save(cStream, System.Drawing.Imaging.ImageFormat.Bmp)
                .Parameters.AddWithValue("@Logo", cStream.ToArray)
            End If

            ' Success means the statement ran; if no row matches the id, nothing changes and the
            ' function still returns True.
            .ExecuteNonQuery()

        End With

        ModificaEmpresa = True
        Exit Function
Err_ModificaEmpresa:
        ModificaEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaEmpresa )")
    End Function

    ''' <summary>
    ''' Toggles Estatus rather than removing the row: ACTIVO becomes INACTIVO, and any other value,
    ''' including NULL, becomes ACTIVO. The audit columns are stamped either way.
    ''' </summary>
    Private Function EliminaEmpresa(ByVal id_Empresa As String) As Boolean
        'Ubicamos el Error
        On Error GoTo Problema

        Dim v_Cadena As String

        v_Cadena = ""
        v_Cadena = v_Cadena & "UPDATE Gob_Empresas Set Estatus =   "
        ' The subquery reads the row's current status. A NULL status makes the comparison unknown,
        ' so IIF takes the 'ACTIVO' branch.
        v_Cadena = v_Cadena & "IIF((SELECT Estatus FROM Gob_Empresas WHERE id_empresa = @id_empresa) = 'ACTIVO', 'INACTIVO', 'ACTIVO'),  "
        v_Cadena = v_Cadena & "Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, Equipo=@Equipo, Ip=@Ip, MAC = @MAC "
        v_Cadena = v_Cadena & "WHERE id_empresa = @id_Empresa "

        Dim Cmd3 As New SqlCommand(v_Cadena, Glb_cnnServer)
        With Cmd3
            .Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
            .Parameters.AddWithValue("@Fum", Date.Now)
            .Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
            .Parameters.AddWithValue("@Ip", Glb_IP)
            .Parameters.AddWithValue("@MAC", Glb_MAC)
            .Parameters.AddWithValue("@id_Empresa", id_Empresa)

            .ExecuteNonQuery()

        End With


        ' Returns before reaching the handler label, so success never falls into the error
        ' message.
        Return True

Problema:
        ' Unlike the other methods, the error box here uses OkOnly rather than the Critical icon.
        EliminaEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( EliminaEmpresa )")
    End Function

End Class
