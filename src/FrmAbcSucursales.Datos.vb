' Holds the data side of a branch maintenance form. It switches the capture panels and the command
' buttons on and off, and fills the type, postal code, branch, company and zone combo boxes from
' SQL Server. It lists branches in Grid and loads one branch into the capture fields. Every query
' runs on the shared Conexiones.Glb_cnnServer connection. RellenaGrid takes its SQL from
' EstableceSql and binds @Filtro and @Estatus. TraerDatosSucursal calls LlenarCMB before reading
' the branch row, then closes its reader before it calls CargaRel.
Partial Class FrmAbcSucursales
    Inherits System.Windows.Forms.Form

    Private WithEvents btn_update As System.Windows.Forms.Button
    Private WithEvents btn_del As System.Windows.Forms.Button
    Private WithEvents btn_add As System.Windows.Forms.Button
    Public WithEvents cmb_Tipo As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Enables only the two panels and txt_sucursal and leaves field values untouched;
    ''' DesActivaControles is the one that also clears them.
    ''' </summary>
    Private Sub ActivaControles()
        pnl_Captura.Enabled = True   'Activa Capturas/Botones
        pnl_asignacion.Enabled = True
        txt_sucursal.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables both panels and resets the capture fields, the combos and the assignment grid, so
    ''' the next capture starts from a blank screen.
    ''' </summary>
    Private Sub DesActivaControles()
        pnl_Captura.Enabled = False   'DesActiva Capturas
        pnl_asignacion.Enabled = False
        txt_id.Text = ""
        txt_sucursal.Text = ""
        cmb_Hrs.Text = ""
        cmb_Tipo.Text = ""
        ' A bound ComboBox cannot have its Items cleared, so DataSource is detached before
        ' Items.Clear.
        cmb_Responsable.DataSource = Nothing
        cmb_Responsable.Text = ""
        cmb_Responsable.Items.Clear()
        cmb_Tipo.SelectedIndex = -1
        cmb_Responsable.SelectedIndex = -1
        cmb_Frontera.SelectedIndex = -1
        cmb_Hrs.SelectedIndex = -1
        cmb_empresa.SelectedIndex = -1
        cmb_zona.SelectedValue = -1
        dtm_Fecha.Value = Date.Now
        cmb_cp.SelectedIndex = -1
        cmb_pais.SelectedIndex = -1
        cmb_estado.SelectedIndex = -1
        cmb_municipio.SelectedIndex = -1
        cmb_localidad.SelectedIndex = -1
        cmb_colonia.SelectedIndex = -1
        ' These combos lose their lists here and offer no choices until a loader such as
        ' CargarCodigoPostal, CargaCmbEmprs or CargaCmbZonas binds them again.
        cmb_cp.DataSource = Nothing
        cmb_pais.DataSource = Nothing
        cmb_estado.DataSource = Nothing

        cmb_municipio.DataSource = Nothing
        cmb_localidad.DataSource = Nothing
        cmb_colonia.DataSource = Nothing
        cmb_empresa.DataSource = Nothing
        cmb_zona.DataSource = Nothing

        cmb_cp.Text = ""
        cmb_pais.Text = ""
        cmb_estado.Text = ""
        cmb_municipio.Text = ""
        cmb_localidad.Text = ""
        cmb_colonia.Text = ""
        cmb_empresa.Text = ""
        cmb_zona.Text = ""
        txt_NumIn.Text = ""
        txt_NumEx.Text = ""
        txt_telefonos.Text = ""
        txt_direccion.Text = ""
        txt_clave.Text = ""

        Grid_Asg.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The Acciones are the four record commands and the Opciones are the accept/cancel pair; each
    ''' group is switched as a unit.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists branch types ordered by Cve_Tipo. Setting SelectedIndex to -1 after binding leaves no
    ''' type chosen, since binding otherwise selects the first row.
    ''' </summary>
    Public Sub CargaCveTipo()
        Dim StrSql As String
        StrSql = " Select Cve_Tipo, Tipo from Gob_TipoSucursales "
        StrSql = StrSql & " ORDER BY Cve_Tipo "
        Dim Sq As New SqlClient.SqlDataAdapter(StrSql, Conexiones.Glb_cnnServer)
        Dim Rs As New DataSet("ds")
        Sq.Fill(Rs)
        ' Appends a row with an empty key and an empty name, so the list offers a blank choice.
        Rs.Tables(0).Rows.Add("", "")
        cmb_Tipo.DataSource = Rs.Tables(0)
        ' Column captions equal the column names unless set, so Tipo is shown and Cve_Tipo is the
        ' value.
        cmb_Tipo.DisplayMember = Rs.Tables(0).Columns(1).Caption
        cmb_Tipo.ValueMember = Rs.Tables(0).Columns(0).Caption
        cmb_Tipo.SelectedIndex = -1
    End Sub


    Public Sub CargarCodigoPostal()
        Dim strSql As String
        ' Both selected columns are the code itself, so the shown text and the value are the same;
        ' unlike CargaCveTipo, no blank row is appended.
        strSql = " select c_CodigoPostal, c_CodigoPostal from sat.c_CodigoPostal "
        Dim sq As New SqlClient.SqlDataAdapter(strSql, Conexiones.Glb_cnnServer)
        Dim rs As New DataSet("ds")
        sq.Fill(rs)
        cmb_cp.DataSource = rs.Tables(0)
        cmb_cp.DisplayMember = rs.Tables(0).Columns(1).Caption
        cmb_cp.ValueMember = rs.Tables(0).Columns(0).Caption
        cmb_cp.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Fills the responsible-branch combo with active branches only. The value is id and the shown
    ''' text is id_sucursal, and TraerDatosSucursal selects by that text.
    ''' </summary>
    Public Sub CargaCmbSucursal()
        Dim StrSql As String
        StrSql = " Select id, id_sucursal from Gob_Sucursales "
        StrSql = StrSql & " WHERE id <> ''  "
        StrSql = StrSql & " AND Estatus = 'ACTIVO' "
        Dim Sq As New SqlClient.SqlDataAdapter(StrSql, Conexiones.Glb_cnnServer)
        Dim Rs As New DataSet("ds")
        Sq.Fill(Rs)
        ' The appended row (0, "") gives a blank entry.
        Rs.Tables(0).Rows.Add(0, "")
        cmb_Responsable.DataSource = Rs.Tables(0)
        cmb_Responsable.DisplayMember = Rs.Tables(0).Columns(1).Caption
        cmb_Responsable.ValueMember = Rs.Tables(0).Columns(0).Caption
        cmb_Responsable.SelectedIndex = -1
    End Sub

    Public Sub CargaCmbZonas()
        Dim strSql As String

        ' Because the WHERE tests Re.Id_Empresa, only zones with a relation row for the company
        ' currently in cmb_empresa.Text are returned. That makes this call depend on a company
        ' being chosen first.
        strSql = "select z.Id_Zona, Z.Zona from Gob_Zonas Z "
        strSql = strSql & "LEFT JOIn Gob_Rel_EmprRegZon AS Re ON (Z.Id_Zona = Re.Id_Zona) "
        strSql = strSql & "WHERE Re.Id_Empresa = @IdEmpresa"

        Dim sq As New SqlClient.SqlDataAdapter(strSql, Conexiones.Glb_cnnServer)
        sq.SelectCommand.Parameters.AddWithValue("@IdEmpresa", cmb_empresa.Text)
        Dim rs As New DataSet("ds")

        sq.Fill(rs)
        cmb_zona.DataSource = rs.Tables(0)
        cmb_zona.DisplayMember = rs.Tables(0).Columns(1).Caption
        cmb_zona.ValueMember = rs.Tables(0).Columns(0).Caption
        cmb_zona.SelectedIndex = -1
    End Sub

    Public Sub CargaCmbEmprs()
        Dim strSql As String

        ' The company id serves as both the shown text and the value.
        strSql = "SELECT Id_Empresa, Id_Empresa FROM Gob_Empresas "

        Dim sq As New SqlClient.SqlDataAdapter(strSql, Conexiones.Glb_cnnServer)
        Dim rs As New DataSet("ds")
        sq.Fill(rs)
        cmb_empresa.DataSource = rs.Tables(0)
        cmb_empresa.DisplayMember = rs.Tables(0).Columns(1).Caption
        cmb_empresa.ValueMember = rs.Tables(0).Columns(0).Caption
        cmb_empresa.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Builds the grid query. It covers branches with a non-empty id_sucursal and adds the type
    ''' name and the counts of distinct sellers and clients linked in CLI_Rel_Suc_Ven_Cli, with
    ''' Coalesce turning a missing count into 0. RellenaGrid binds both parameters even when a
    ''' filter is not appended.
    ''' </summary>
    Private Function EstableceSql() As String

        Dim Sql As String
        Sql = ""

        Sql = Sql & " SELECT S.id, S.id_sucursal, TS.Tipo, S.id_Sucursal_responsable, S.Estatus,"
        Sql = Sql & " Coalesce((Select Count(Distinct(R.Id_Vendedor)) From CLI_Rel_Suc_Ven_Cli R Where R.Id_Sucursal=S.id_sucursal),0) As NumVendedor,"
        Sql = Sql & " Coalesce((Select Count(Distinct(R.Id_Cliente)) From CLI_Rel_Suc_Ven_Cli R Where R.Id_Sucursal=S.Id_Sucursal),0) As NumClientes"
        Sql = Sql & " FROM Gob_Sucursales AS S "
        Sql = Sql & " LEFT JOIN Gob_TipoSucursales AS TS ON (S.cve_Tipo = TS.Cve_Tipo) "
        Sql = Sql & " Where S.id_sucursal <> ''"

        'FILTRO 1: SUCURSAL
        If Len(Trim(TxtFiltro.Text)) >= 1 Then
            ' A filter of "NOR" becomes LIKE '%NOR%' and matches any branch whose name contains
            ' it.
            Sql = Sql & " And S.id_sucursal Like ('%' + @Filtro + '%') "
        End If

        'FILTRO 2: ESTATUS
        If CboEstatusConsulta.Text.Length <> 0 And CboEstatusConsulta.Text <> "TODAS" Then
            ' Added only when the status combo has text other than "TODAS".
            Sql = Sql & " And S.Estatus = @Estatus"
        End If

        Sql = Sql & " Order By S.id Asc "
        EstableceSql = Sql
    End Function

    ''' <summary>
    ''' The cast makes the maximum numeric, so ids "7" and "12" give 13 rather than 8; an empty
    ''' table gives 0 + 1 = 1. The command does not open the connection, so it must already be open.
    ''' </summary>
    Private Sub SacaClave()
        ' The next branch id is the highest stored id plus one.
        Dim Cmd As New SqlClient.SqlCommand("SELECT COALESCE(MAX(CAST(id AS int)), 0) + 1 FROM Gob_Sucursales", Conexiones.Glb_cnnServer)
        txt_id.Text = Cmd.ExecuteScalar().ToString
    End Sub

    Private Sub RellenaGrid()
        ' Any error jumps to the handler, which restores the cursor, closes the reader and shows
        ' the message.
        On Error GoTo Err_RellenaGrid
        Dim Sql As String
        Dim Rs As SqlClient.SqlDataReader
        Dim I As Integer
        Sql = EstableceSql()
        Dim Cmd As New SqlClient.SqlCommand(Sql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        Cmd.Parameters.AddWithValue("@Estatus", CboEstatusConsulta.Text)
        Rs = Cmd.ExecuteReader
        Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        If Rs.HasRows Then
            Do While Rs.Read()
                ' Cells are added by position: id, branch, type, responsible, seller count, client
                ' count. The grid's column order must match this. An empty responsible is shown as
                ' blank.
                Grid.Rows.Add(Trim(Rs!id), Trim(Rs!Id_Sucursal),
                              Trim(Rs!Tipo.ToString), IIf(Rs!id_Sucursal_responsable.ToString.Length <= 0, "", Rs!id_Sucursal_responsable),
                              Trim(Rs!NumVendedor), Trim(Rs!NumClientes))
                ' Branches whose status is not ACTIVO are shaded light gray in the row just added.
                If Trim(Rs!Estatus.ToString) <> "ACTIVO" Then Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                I = I + 1
            Loop
        End If

        Me.Text = My.Application.Info.ProductName + " ( " + CStr(I) + " Sucursales Encontradas ) "

        Cursor = Cursors.Default
        ' Closing the reader frees the shared connection for the next command.
        Rs.Close()
        Rs = Nothing
        Exit Sub
Err_RellenaGrid:
        Cursor = Cursors.Default
        ' Rs is still Nothing if the error came before ExecuteReader.
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        MsgBox(Err.Description, vbCritical, "Error ( RellenaGrid )")
    End Sub

    Private Sub FrmAbcSucursales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only when the trimmed, upper-cased profile is INCLUYENTE are the four commands passed to
        ' VOficina.EvaluarAcciones.
        If UCase(Trim(NetVariables.Glb_TipoPerfil)) = "INCLUYENTE" Then VOficina.EvaluarAcciones(Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        ' Keeps the culture's decimal separator in Sep.
        Sep = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        icbo = 0

        icbo = 1
        RellenaGrid()
        Permisos()
    End Sub

    ''' <summary>
    ''' Returns True only when a row with that id_sucursal exists. Both the not-found path and the
    ''' error path return False, and the error path also shows a message.
    ''' </summary>
    Public Function TraerDatosSucursal(ByVal Id_Sucursal As String) As Boolean
        On Error GoTo Err_Extraer
        LlenarCMB()
        Dim StrSql As String = ""

        StrSql = StrSql & " SELECT * FROM Gob_Sucursales "
        ' Looks the row up by id_sucursal, not by the numeric id.
        StrSql = StrSql & " Where id_sucursal  = @IdSucursal"
        StrSql = StrSql & " Order By id Asc    "

        Dim Cmd As New SqlClient.SqlCommand(StrSql, Conexiones.Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@IdSucursal", Trim(Id_Sucursal))
        Dim Rs As SqlClient.SqlDataReader
        Rs = Cmd.ExecuteReader
        TraerDatosSucursal = False

        If Rs.HasRows Then
            Rs.Read()

            txt_id.Text = IIf(Rs("id") Is DBNull.Value, "", Rs("id"))
            txt_sucursal.Text = IIf(Rs("id_sucursal") Is DBNull.Value, "", Rs("id_sucursal"))
            If Rs!cve_Tipo Is DBNull.Value Then
                cmb_Tipo.SelectedIndex = -1
            Else
                cmb_Tipo.SelectedValue = Rs!cve_Tipo
            End If
            If Rs!id_Sucursal_responsable Is DBNull.Value Then
                cmb_Responsable.SelectedIndex = -1
            Else
                ' Selects the responsible branch by its shown id_sucursal text.
                cmb_Responsable.Text = Rs!id_Sucursal_responsable
            End If
            If Rs!Es_Frontera Is DBNull.Value Then
                cmb_Frontera.SelectedIndex = -1
            Else
                ' True selects the second item and False the first, so the combo's item order
                ' carries the meaning.
                If Rs!Es_Frontera = True Then
                    cmb_Frontera.SelectedIndex = 1
                Else
                    cmb_Frontera.SelectedIndex = 0
                End If
            End If
            If Rs!hra_dif Is DBNull.Value Then
                cmb_Hrs.SelectedIndex = -1
            Else
                cmb_Hrs.Text = Rs!hra_dif
            End If
            ' A null opening date leaves dtm_Fecha at its previous value, which is the current
            ' time after DesActivaControles.
            If Rs!Apertura IsNot DBNull.Value Then dtm_Fecha.Value = Rs!Apertura

            ' The reader is closed first: CargaRel queries the shared connection, which takes no
            ' second open reader.
            Rs.Close()
            CargaRel()
            TraerDatosSucursal = True
        End If
        ' Close on a reader that is already closed has no effect, so the found path, which closed
        ' it before CargaRel, also passes safely through here.
        Rs.Close()
        Rs = Nothing
        Exit Function
Err_Extraer:
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        TraerDatosSucursal = False
        MsgBox(Err.Description, vbOKOnly, "Error ( TraerDatosSucursal )")
    End Function

End Class
