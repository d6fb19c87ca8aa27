Imports System.Data.SqlClient

''' <summary>
''' Form that lists users in Grid from the union of Gob_Usuarios and Gob_UsuariosEliminados and
''' captures one user at a time on TabCaptura. Each of the four action buttons (new, modify,
''' consult, eliminate) sets AccionUsuario, loads or clears the capture panel and swaps the action
''' buttons for CmdAceptar/CmdCancela. CmdAceptar then commits according to that mode, and
''' CmdCancela abandons it. Both return to TabConsulta and refresh the grid.
''' </summary>
Public Class frmUsuarios
    ''' <summary>
    ''' Mode of the pending capture: 1 new (cmdNuevo), 2 modify (cmdModificar), 3 consult
    ''' (cmdConsultar), 4 eliminate/activate (cmdEliminar). CmdAceptar and CmdCancela branch on it.
    ''' It is never reset to 0 after a commit, so it keeps the last mode until another action button
    ''' is pressed.
    ''' </summary>
    Dim AccionUsuario As Integer
    ''' <summary>
    ''' Login text of the current grid row (column Col_Usuario). TraerDatosUsuarios looks the record
    ''' up by it, and the modify confirmation prompt shows it.
    ''' </summary>
    Dim strUsuario As String
    Dim intUsuarioID As Integer

    ''' <summary>
    ''' Startup order: action buttons are evaluated first, then the grid is filled with the current
    ''' filters, and Permisos runs last so it can still disable button panels.
    ''' </summary>
    Private Sub frmUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Trim and UCase make " incluyente " match as well. Permisos instead compares
        ' Glb_TipoPerfil exactly against "EXCLUYENTE".
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then

            VOficina.EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)

        End If

        RellenaGrid()
        Permisos()

    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, any failing statement is skipped and the rest still run. After
    ''' the dialog closes, the selection is read back from Glb_SelEmpId and Glb_SelEmpNom, and
    ''' CargarEmpSuc then rebuilds the company list for that employee id.
    ''' </summary>
    Private Sub BtnBuscaEmpleado_Click(sender As Object, e As EventArgs) Handles BtnBuscaEmpleado.Click
        On Error Resume Next
        FrmSelectEmpleado.ShowDialog()
        Me.Txt_IdEmpleado.Text = Glb_SelEmpId
        Me.txt_NomEmpleado.Text = Glb_SelEmpNom
        CargarEmpSuc()
        txt_NomEmpleado.Focus()
    End Sub

    ''' <summary>
    ''' Runs after DesActivaControles has unbound the group and profile combos, so both lists must
    ''' be reloaded here before the panel is usable.
    ''' </summary>
    Private Sub ActivaControles()
        Me.pnl_Captura.Enabled = True
        CargaCmbGrupos()
        CargaCmbPerfil()

    End Sub

    ''' <summary>
    ''' With an empty employee id, both the company and branch combos are emptied. Otherwise the
    ''' combos are rebuilt from the employee's rows in Nom_Rel_Emp_Emp with Estatus '1', and then
    ''' the branches are rebuilt.
    ''' </summary>
    Private Sub CargarEmpSuc()
        If Me.Txt_IdEmpleado.Text.Length <> 0 Then
            Dim sSql As String

            ' Id_Empresa is selected twice because display and value columns are picked by
            ' position below (Columns(1) and Columns(0)), so the list shows the company id itself.
            sSql = " select Id_Empresa, Id_Empresa from Nom_Rel_Emp_Emp   "
            sSql = sSql & " WHERE Estatus = '1'  AND Id_Empleado = @Id_Empleado"

            Dim da As SqlClient.SqlDataAdapter = New SqlDataAdapter(sSql, Glb_cnnServer)
            da.SelectCommand.Parameters.AddWithValue("@Id_Empleado", Txt_IdEmpleado.Text)
            Dim ds As DataSet = New DataSet("ds")
            da.Fill(ds)
            ' Appends a blank choice (value 0, text "") at the end of the list. For example, an
            ' employee linked to companies 3 and 7 yields the items 3, 7 and a blank.
            ' SelectedIndex = -1 then leaves nothing chosen.
            ds.Tables(0).Rows.Add(0, "")
            ' Binding and resetting the index can raise cmb_EmpDef_SelectedIndexChanged, which
            ' also calls CargaSuc.
            cmb_EmpDef.DataSource = ds.Tables(0)
            cmb_EmpDef.DisplayMember = ds.Tables(0).Columns(1).Caption
            cmb_EmpDef.ValueMember = ds.Tables(0).Columns(0).Caption
            cmb_EmpDef.SelectedIndex = -1
            ' CargaSuc filters by cmb_EmpDef.Text as it stands at this moment. TraerDatosUsuarios
            ' sets the saved company text only after this call.
            CargaSuc()
        Else
            cmb_EmpDef.DataSource = Nothing
            cmb_EmpDef.Items.Clear()
            cmb_EmpDef.Text = ""
            cmb_SucDef.DataSource = Nothing
            cmb_SucDef.Items.Clear()
            cmb_SucDef.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the branch list for the company whose text is in cmb_EmpDef, using the same
    ''' pattern: id used as both display and value, a blank row with value 0 at the end, and no
    ''' selection. It is called from CargarEmpSuc and on every company selection change.
    ''' </summary>
    Private Sub CargaSuc()
        Dim sSql As String

        sSql = " SELECT Id_Sucursal, Id_Sucursal FROM Gob_Rel_DirEmpSuc "
        sSql = sSql & " where Id_Empresa = @Id_Empresa"

        Dim da As SqlClient.SqlDataAdapter = New SqlDataAdapter(sSql, Glb_cnnServer)
        ' The filter takes the combo's Text rather than SelectedValue, so it uses whatever company
        ' text is shown or was assigned.
        da.SelectCommand.Parameters.AddWithValue("@Id_Empresa", cmb_EmpDef.Text)
        Dim ds As DataSet = New DataSet("ds")
        da.Fill(ds)
        ds.Tables(0).Rows.Add(0, "")

        cmb_SucDef.DataSource = ds.Tables(0)
        cmb_SucDef.DisplayMember = ds.Tables(0).Columns(1).Caption
        cmb_SucDef.ValueMember = ds.Tables(0).Columns(0).Caption
        cmb_SucDef.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Returns the capture tab to its empty, locked state. Every finish and cancel path calls it,
    ''' and cmdNuevo calls it before enabling the panel.
    ''' </summary>
    Private Sub DesActivaControles()
        Me.pnl_Captura.Enabled = False
        Me.txt_i_Id.Text = ""
        Me.txt_i_Usuario.Text = ""
        Me.txt_i_Pass.Text = ""
        Me.txt_i_PreAlias.Text = ""
        Me.txt_i_Nombre.Text = ""
        Me.txt_i_Comentarios.Text = ""
        Me.txt_i_Ubicacion.Text = ""
        Me.txt_i_Clave.Text = ""
        Me.txt_i_Correo.Text = ""
        Me.txt_i_PassCorreo.Text = ""
        Me.txt_NomEmpleado.Text = ""
        Me.Txt_IdEmpleado.Text = ""
        ' The profile-type list keeps its fixed items, so only its selection is cleared.
        Me.cmb_i_TipPerfil.SelectedIndex = -1

        ' DataSource is removed before Items.Clear because a ComboBox throws if its Items are
        ' changed while it is data-bound. The combos stay empty until CargaCmbGrupos,
        ' CargaCmbPerfil or CargarEmpSuc fills them again.
        Me.cmb_i_Grupo.DataSource = Nothing
        Me.cmb_i_Grupo.Items.Clear()
        Me.cmb_i_Grupo.Text = ""
        Me.cmb_i_Perfil.DataSource = Nothing
        Me.cmb_i_Perfil.Items.Clear()
        Me.cmb_i_Perfil.Text = ""
        Me.cmb_EmpDef.DataSource = Nothing
        Me.cmb_EmpDef.Items.Clear()
        Me.cmb_EmpDef.Text = ""
        Me.cmb_SucDef.DataSource = Nothing
        Me.cmb_SucDef.Items.Clear()
        Me.cmb_SucDef.Text = ""
    End Sub

    ''' <summary>
    ''' Loads groups with Estatus 'ACTIVO': Id_Grupo is the value and Grupo the text, plus a
    ''' trailing blank row with id 0. Nothing is selected, so TraerDatosUsuarios can set
    ''' SelectedValue afterwards.
    ''' </summary>
    Sub CargaCmbGrupos()

        Dim sSql As String

        sSql = " SELECT Id_Grupo, Grupo FROm Gob_Grupos "
        sSql = sSql & " WHERE Estatus = 'ACTIVO'  "

        Dim da As SqlClient.SqlDataAdapter = New SqlDataAdapter(sSql, Conexiones.Glb_cnnServer)
        Dim ds As DataSet = New DataSet("ds")
        da.Fill(ds)
        ds.Tables(0).Rows.Add(0, "")

        cmb_i_Grupo.DataSource = ds.Tables(0)
        cmb_i_Grupo.DisplayMember = ds.Tables(0).Columns(1).Caption
        cmb_i_Grupo.ValueMember = ds.Tables(0).Columns(0).Caption
        cmb_i_Grupo.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Same as CargaCmbGrupos for profiles: Id_Perfil is the value and Perfil the text, with a
    ''' blank row of id 0 and no selection.
    ''' </summary>
    Sub CargaCmbPerfil()

        Dim sSql As String

        sSql = " SELECT Id_Perfil, Perfil FROM Gob_Perfiles "
        sSql = sSql & " WHERE Estatus = 'ACTIVO'  "

        Dim da As SqlClient.SqlDataAdapter = New SqlDataAdapter(sSql, Conexiones.Glb_cnnServer)
        Dim ds As DataSet = New DataSet("ds")
        da.Fill(ds)
        ds.Tables(0).Rows.Add(0, "")

        cmb_i_Perfil.DataSource = ds.Tables(0)
        cmb_i_Perfil.DisplayMember = ds.Tables(0).Columns(1).Caption
        cmb_i_Perfil.ValueMember = ds.Tables(0).Columns(0).Caption
        cmb_i_Perfil.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' The four grid actions are enabled here. Every path enables them together with
    ''' DesActivaOpciones, so actions and confirm/cancel are never usable at the same time.
    ''' </summary>
    Private Sub ActivaAcciones()
        Me.cmdNuevo.Enabled = True
        Me.cmdModificar.Enabled = True
        Me.cmdConsultar.Enabled = True
        Me.cmdEliminar.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        Me.cmdNuevo.Enabled = False
        Me.cmdModificar.Enabled = False
        Me.cmdConsultar.Enabled = False
        Me.cmdEliminar.Enabled = False
    End Sub

    ''' <summary>
    ''' Confirm and cancel are disabled outside a capture. ActivaOpciones re-enables them whenever
    ''' an action button opens TabCaptura.
    ''' </summary>
    Private Sub DesActivaOpciones()
        Me.CmdAceptar.Enabled = False
        Me.CmdCancela.Enabled = False
    End Sub

    Private Sub ActivaOpciones()
        Me.CmdAceptar.Enabled = True
        Me.CmdCancela.Enabled = True
    End Sub

    Private Function EstableceSql() As String
        Dim sSql As String
        Dim sAux As String

        sAux = ""

        sAux = sAux & "SELECT id, usuario, CONCAT(PreAlias, ' ', nombre) AS nombre, grupo, Perfil, TipoPerfil, Correo, Estatus "
        sAux = sAux & "FROM (SELECT * FROM Gob_Usuarios UNION SELECT * FROM Gob_UsuariosEliminados) AS X"
        ' The always-present condition lets each optional filter start with " And".
        sAux = sAux & " Where id <> ''"

        'Usuarios
        If Len(Trim(Me.txt_usuario.Text)) >= 1 Then sAux = sAux & " And usuario Like @usuario "
        'Nombre
        If Len(Trim(Me.txt_nombre.Text)) >= 1 Then sAux = sAux & " And nombre Like @nombre "
        'Estatus
        If Me.cmb_estatus.Text.Length <> 0 And Me.cmb_estatus.Text <> "TODAS" Then sAux = sAux & " And Estatus = '" & IIf(Me.cmb_estatus.Text = "ACTIVO", 1, 0) & "'"

        sAux = sAux & " Order By id Asc "


        sSql = sAux

        EstableceSql = sSql
    End Function

    ''' <summary>
    ''' Runs EstableceSql, then rebuilds Grid row by row. Null columns become a single space, rows
    ''' whose Estatus is not "1" are shaded, and the row count goes into the title. On error, the
    ''' cursor is restored, the reader is closed and the message is shown.
    ''' </summary>
    Private Sub RellenaGrid()
        Dim cMumero As Integer

        On Error GoTo L0

        Dim sSql As String = EstableceSql()
        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        ' Both parameters are always added, wrapped in %, even when the text does not reference
        ' them. For example, "ana" becomes "%ana%", and an empty filter gives "%%" but is then
        ' unused.
        cmm.Parameters.AddWithValue("@usuario", "%" & Trim(txt_usuario.Text) & "%")
        cmm.Parameters.AddWithValue("@nombre", "%" & Trim(txt_nombre.Text) & "%")
        Dim dr As SqlDataReader = cmm.ExecuteReader

        Me.Cursor = Cursors.WaitCursor
        ' Rows are cleared only after ExecuteReader has succeeded, so a failing query leaves the
        ' previous rows on screen.
        Me.Grid.Rows.Clear()
        If dr.HasRows Then
            Do While dr.Read
                Me.Grid.Rows.Add(IIf(dr("id") Is DBNull.Value, " ", dr("id")), IIf(dr("usuario") Is DBNull.Value, " ", dr("usuario")), IIf(dr("nombre") Is DBNull.Value, " ", dr("nombre")), IIf(dr("grupo") Is DBNull.Value, " ", dr("grupo")), IIf(dr("Perfil") Is DBNull.Value, " ", dr("Perfil")), IIf(dr("TipoPerfil") Is DBNull.Value, " ", dr("TipoPerfil")), IIf(dr("Correo") Is DBNull.Value, " ", dr("Correo")))


                ' LightGray is also the marker Grid_CellClick reads to choose between Activar and
                ' Eliminar, so changing this color changes that logic.
                If Trim(dr("Estatus").ToString) <> "1" Then Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

                cMumero = cMumero + 1
            Loop
        End If
        ' For example, 12 rows read gives "( 12 Usuarios Encontradas )" after the product name.
        Me.Text = My.Application.Info.ProductName & " ( " & cMumero & " Usuarios Encontradas ) "

        Me.Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        Exit Sub
' If ExecuteReader itself failed, dr is still Nothing, which is why it is tested before closing.
L0:
        Me.Cursor = Cursors.Default
        If dr IsNot Nothing Then dr.Close()
        dr = Nothing

        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' The query reruns on every key release, so the grid follows the filter text as it is typed.
    ''' </summary>
    Private Sub txt_usuario_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_usuario.KeyUp
        RellenaGrid()
    End Sub

    Private Sub txt_nombre_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_nombre.KeyUp
        RellenaGrid()
    End Sub

    Private Sub cmb_estatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_estatus.SelectedIndexChanged
        RellenaGrid()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Exports Grid as currently filtered and shaded, after a yes/no confirmation.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Exporta_a_Excel(Me.Grid)
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        NetVariables.AccionSucursales = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Order matters: DesActivaControles locks the panel and unbinds the combos, then
    ''' ActivaControles re-enables the panel and reloads the group and profile lists. In reverse
    ''' order, the panel would stay locked and the lists empty.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        AccionUsuario = 1
        DesActivaControles()
        DesActivaAcciones()
        ActivaOpciones()

        ActivaControles()
        SSTab.SelectedTab = TabCaptura
        Me.Text = My.Application.Info.ProductName & " ( Registrar Nuevo Usuario) "
    End Sub

    ''' <summary>
    ''' The guard only checks that the grid has rows; the record taken is the one in
    ''' Grid.CurrentCell's row. It is loaded by login but later updated by the id stored in
    ''' intUsuarioID.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        AccionUsuario = 2
        strUsuario = Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Usuario").Value.ToString

        intUsuarioID = CInt(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString)

        If TraerDatosUsuarios(strUsuario) = True Then
            ' Unlike consult and eliminate, modify leaves the loaded fields editable.
            Me.pnl_Captura.Enabled = True
            ActivaOpciones()
            DesActivaAcciones()
            SSTab.SelectedTab = TabCaptura
            Me.Text = My.Application.Info.ProductName & " ( Modificar Sucursal )  "
        Else
            MsgBox("El Usuario Seleccionado No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Usuario no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Each mode returns to TabConsulta, restores the action buttons, disables confirm/cancel and
    ''' clears the capture fields. Only consult (3) skips the "Accion Cancelada" message.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case AccionUsuario
            Case 1
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 2
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 3
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 4
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 5
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 6
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
        End Select

        ' These run whatever the mode, including when no case matched: the fields are cleared, the
        ' title reset and the grid reloaded.
        DesActivaControles()
        Me.Text = My.Application.Info.ProductName
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Fills the capture tab for the login given. Returns True only when a row is found in either
    ''' user table; if both tables hold that login, the lowest id comes first. The group and profile
    ''' lists are reloaded first so that the SelectedValue assignments below can find their ids.
    ''' </summary>
    Function TraerDatosUsuarios(ByVal Id_Usuario As String) As Boolean
        On Error GoTo L0

        CargaCmbGrupos()
        CargaCmbPerfil()

        Dim sSql As String = ""
        Dim dr As DataTableReader

        sSql = ""
        ' The password column is aliased to pass because it is read below as dr.Item("pass").
        sSql = sSql & "SELECT id,usuario,contraseña pass,prealias,nombre,comentarios,correo,passcorreo,empleado,id_grupo,id_perfil,tipoperfil, "
        sSql = sSql & " Id_Empresa_Default, Id_Sucursal_Default "
        sSql = sSql & " FROM (SELECT * FROM Gob_Usuarios UNION SELECT * FROM Gob_UsuariosEliminados) AS X"
        sSql = sSql & " Where usuario  = @usuario"
        sSql = sSql & " Order By id Asc    "

        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        cmm.Parameters.AddWithValue("@usuario", Trim(Id_Usuario))

        ' CargarEmpSuc and ObtenerUser below query the shared connection while the row is read.
        dr = LeerCompleto(cmm)
        TraerDatosUsuarios = False
        If dr.HasRows Then
            dr.Read()
            txt_i_Id.Text = IIf(dr.Item("id") Is DBNull.Value, "", dr.Item("id"))
            txt_i_Usuario.Text = IIf(dr.Item("usuario") Is DBNull.Value, "", dr.Item("usuario"))
            txt_i_Pass.Text = IIf(dr.Item("pass") Is DBNull.Value, "", dr.Item("pass"))
            txt_i_PreAlias.Text = IIf(dr.Item("PreAlias") Is DBNull.Value, "", dr.Item("PreAlias"))
            txt_i_Nombre.Text = IIf(dr.Item("nombre") Is DBNull.Value, "", dr.Item("nombre"))
            txt_i_Comentarios.Text = IIf(dr.Item("Comentarios") Is DBNull.Value, "", dr.Item("Comentarios"))
            txt_i_Correo.Text = IIf(dr.Item("Correo") Is DBNull.Value, "", dr.Item("Correo"))
            txt_i_PassCorreo.Text = IIf(dr.Item("PassCorreo") Is DBNull.Value, "", dr.Item("PassCorreo"))
            Txt_IdEmpleado.Text = IIf(dr.Item("Empleado") Is DBNull.Value, "", dr.Item("Empleado"))
            ' A null group or profile maps to -1 instead of a loaded id; the blank row carries 0.
            cmb_i_Grupo.SelectedValue = IIf(dr.Item("Id_Grupo") Is DBNull.Value, -1, dr.Item("Id_Grupo"))
            cmb_i_Perfil.SelectedValue = IIf(dr.Item("Id_Perfil") Is DBNull.Value, -1, dr.Item("Id_Perfil"))
            cmb_i_TipPerfil.Text = IIf(dr.Item("TipoPerfil") Is DBNull.Value, -1, dr.Item("TipoPerfil"))
            ' Must run after Txt_IdEmpleado is set and before the default company is assigned,
            ' because it rebinds cmb_EmpDef with this employee's companies. Running it later would
            ' wipe the saved choice.
            CargarEmpSuc()
            ' The company is set before the branch because a company change can reload cmb_SucDef
            ' through cmb_EmpDef_SelectedIndexChanged.
            cmb_EmpDef.Text = IIf(dr.Item("Id_Empresa_Default") Is DBNull.Value, -1, dr.Item("Id_Empresa_Default"))
            cmb_SucDef.Text = IIf(dr.Item("Id_Sucursal_Default") Is DBNull.Value, -1, dr.Item("Id_Sucursal_Default"))

            ' When TipoPerfil is present, ObtenerUser overwrites both employee boxes with the
            ' first Gob_Usuarios row whose Empleado matches.
            If dr.Item("TipoPerfil") IsNot DBNull.Value Then ObtenerUser(dr.Item("Empleado"))


            TraerDatosUsuarios = True
            dr.Close()
        End If
        dr = Nothing
        Exit Function
' Any runtime error makes the load report False after showing the error text, so callers show
' their "not found" message as well.
L0:
        dr = Nothing
        TraerDatosUsuarios = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosSucursal )")
    End Function

    ''' <summary>
    ''' Looks up Gob_Usuarios by employee id and copies the first match's Empleado and nombre into
    ''' the employee boxes. With no match, the boxes keep their current text.
    ''' </summary>
    Sub ObtenerUser(ByVal Id_Empleado As String)

        Dim sSql As String
        Dim dr As SqlDataReader

        sSql = " SELECT Empleado, nombre FROM Gob_Usuarios Where Empleado = @Empleado "

        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        cmm.Parameters.AddWithValue("@Empleado", Id_Empleado)

        dr = cmm.ExecuteReader

        If dr.HasRows Then
            dr.Read()
            Txt_IdEmpleado.Text = IIf(dr.Item("Empleado") Is DBNull.Value, "", dr.Item("Empleado"))
            txt_NomEmpleado.Text = IIf(dr.Item("nombre") Is DBNull.Value, "", dr.Item("nombre"))
        End If
        dr.Close()
        dr = Nothing

    End Sub

    ''' <summary>
    ''' Consult loads the record into a locked panel; confirming (mode 3) only closes it, and
    ''' intUsuarioID is not updated.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Me.Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        AccionUsuario = 3
        strUsuario = Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Usuario").Value.ToString

        If TraerDatosUsuarios(strUsuario) = True Then
            Me.pnl_Captura.Enabled = False
            ActivaOpciones()
            DesActivaAcciones()
            SSTab.SelectedTab = TabCaptura
            Me.Text = My.Application.Info.ProductName & " ( Consultando Sucursal )"
        Else
            MsgBox("El usuario seleccionado no se localizo, Refresca los datos e intenta de nuevo", MsgBoxStyle.Critical, "Usuario no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Sets the eliminate button's caption from the current row's shading: gray rows (status not
    ''' "1") offer "&amp;Activar", others "&amp;Eliminar". EliminaUsuario chooses its table by this
    ''' caption, so it must be in sync with the selected row.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentCell Is Nothing Then Exit Sub
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If

        AccionUsuario = 4
        ' Called directly, with no event arguments, because the handler reads only
        ' Grid.CurrentCell; this syncs the caption with the row about to be loaded.
        Call Grid_CellClick(Grid, Nothing)
        strUsuario = Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Usuario").Value.ToString

        intUsuarioID = CInt(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString)

        If TraerDatosUsuarios(strUsuario) = True Then
            ' The panel stays locked; confirming in mode 4 toggles the status.
            Me.pnl_Captura.Enabled = False
            ActivaOpciones()
            DesActivaAcciones()
            SSTab.SelectedTab = TabCaptura
            Me.Text = My.Application.Info.ProductName & "( Eliminar Sucursal )"
        Else
            MsgBox("El Usuario Seleccionado No Se Localizo, Refresca Los Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Usuario no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Inserts the captured user with Estatus fixed to 1, so new users start active. The audit
    ''' columns come from Glb_Usuario, the current time, Glb_EQUIPO, Glb_IP and Glb_MAC. Returns
    ''' True after ExecuteNonQuery; on error, shows the message and returns False.
    ''' </summary>
    Function InsertaUsuario() As Boolean
        On Error GoTo L0

        Dim sSql As String = ""

        sSql = " "

        sSql = sSql & " INSERT INTO Gob_Usuarios (usuario, contraseña, PreAlias, nombre, Empleado, Id_Grupo, grupo, Id_Perfil, "
        sSql = sSql & " Perfil, TipoPerfil, Correo, PassCorreo, Comentarios, Estatus, Equipo, Ip, MAC, Id_Usuario_Alta, Fecha_Alta, Id_Empresa_Default, Id_Sucursal_Default)"
        sSql = sSql & " VALUES(@usuario, @contraseña, @PreAlias, @nombre, @Empleado, @Id_Grupo, @grupo, @Id_Perfil,"
        sSql = sSql & " @Perfil, @TipoPerfil, @Correo, @PassCorreo,  @Comentarios, 1, @Equipo, @Ip, @MAC, @Id_Usuario_Alta, @Fecha_Alta, @Id_Empresa_Default, @Id_Sucursal_Default)"

        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        cmm.Parameters.AddWithValue("@usuario", Me.txt_i_Usuario.Text)
        cmm.Parameters.AddWithValue("@contraseña", Me.txt_i_Pass.Text)
        cmm.Parameters.AddWithValue("@PreAlias", Me.txt_i_PreAlias.Text)
        cmm.Parameters.AddWithValue("@nombre", Me.txt_i_Nombre.Text)
        cmm.Parameters.AddWithValue("@Empleado", Me.Txt_IdEmpleado.Text)
        ' A combo with empty text sends "" for both id and name. Choosing, say, group "Ventas"
        ' with id 5 sends 5 and "Ventas".
        cmm.Parameters.AddWithValue("@Id_Grupo", IIf(cmb_i_Grupo.Text.Length <> 0, cmb_i_Grupo.SelectedValue, ""))
        cmm.Parameters.AddWithValue("@grupo", IIf(cmb_i_Grupo.Text.Length <> 0, cmb_i_Grupo.Text, ""))
        cmm.Parameters.AddWithValue("@Id_Perfil", IIf(cmb_i_Perfil.Text.Length <> 0, cmb_i_Perfil.SelectedValue, ""))
        cmm.Parameters.AddWithValue("@Perfil", IIf(cmb_i_Perfil.Text.Length <> 0, cmb_i_Perfil.Text, ""))
        cmm.Parameters.AddWithValue("@TipoPerfil", Me.cmb_i_TipPerfil.Text)
        cmm.Parameters.AddWithValue("@Correo", Me.txt_i_Correo.Text)
        cmm.Parameters.AddWithValue("@PassCorreo", Me.txt_i_PassCorreo.Text)
        cmm.Parameters.AddWithValue("@Comentarios", Me.txt_i_Comentarios.Text)
        cmm.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
        cmm.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        cmm.Parameters.AddWithValue("@Ip", Glb_IP)
        cmm.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmm.Parameters.AddWithValue("@MAC", Glb_MAC)
        ' Default company and branch are stored as the text shown in their combos, which is the
        ' id, since both list columns hold it.
        cmm.Parameters.AddWithValue("@Id_Empresa_Default", Me.cmb_EmpDef.Text)
        cmm.Parameters.AddWithValue("@Id_Sucursal_Default", Me.cmb_SucDef.Text)

        cmm.ExecuteNonQuery()
        Return True
L0:
        InsertaUsuario = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaUsuario)")
    End Function

    ''' <summary>
    ''' Checks required data for every mode: login and password must be non-blank after trimming, a
    ''' profile type must be chosen, and nombre must be non-empty (untrimmed, so spaces pass). Then
    ''' it commits according to AccionUsuario.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click


        If Len(Trim(Me.txt_i_Usuario.Text)) <= 0 Or Len(Trim(Me.txt_i_Pass.Text)) <= 0 Or Me.cmb_i_TipPerfil.SelectedIndex = -1 Or Len(Me.txt_i_Nombre.Text) <= 0 Then
            MsgBox("Datos obligatorios vaciós, Verifica la Información ", MsgBoxStyle.Critical, "Falta de datos")
            Exit Sub
        End If

        Select Case AccionUsuario
            Case 1
                ' If the insert fails, the buttons and fields are left as they are, so the user
                ' can correct the data and confirm again.
                If InsertaUsuario() = True Then
                    MsgBox("El usuario " & Me.txt_i_Usuario.Text & " se dio de alta correctamente")
                    SSTab.SelectedTab = TabConsulta
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                End If
            Case 2
                If MsgBox("Modificar el usuario: " & Trim(strUsuario) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If ModificaUsuario(CStr(intUsuarioID)) = True Then
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                    End If
                End If
            Case 3
                Reset()
                SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
            Case 4
                ' Mode 4 toggles the status through EliminaUsuario after confirmation; answering
                ' No leaves the capture open.
                If MsgBox("Deseas modificar el usuario: " & Trim(Me.txt_i_Usuario.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If EliminaUsuario(CStr(intUsuarioID)) = True Then
                        MsgBox("Usuario: " & Trim(Me.txt_i_Usuario.Text) & " alterada correctamente", MsgBoxStyle.Information, "Usuario modificado")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                    End If
                End If
        End Select

        ' Runs for every mode and outcome, including a declined confirmation or a failed save, so
        ' the grid always reflects the database afterwards.
        Me.Text = My.Application.Info.ProductName
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Rewrites every editable column of the Gob_Usuarios row with the given id. It stamps Fum and
    ''' Id_Usuario_fum with the current time and user, and shows its own success message. On error,
    ''' it returns False and also sets ActualizaXmlParametrosTodos to False.
    ''' </summary>
    Private Function ModificaUsuario(ByVal id_Usuario As String) As Boolean
        On Error GoTo L0

        Dim sSql As String

        If cmdEliminar.Text = "Eliminar" Then
            sSql = "UPDATE Gob_Usuarios SET  "
        Else
            sSql = "UPDATE Gob_UsuariosEliminados SET  "
        End If


        sSql = "UPDATE Gob_Usuarios SET  "
        sSql = sSql & " usuario = @usuario,"
        sSql = sSql & " contraseña = @contraseña,"
        sSql = sSql & " PreAlias = @PreAlias,"
        sSql = sSql & " nombre = @nombre,"
        sSql = sSql & " Empleado = @Empleado,"
        sSql = sSql & " Id_Grupo = @Id_Grupo,"
        sSql = sSql & " grupo = @grupo,"
        sSql = sSql & " Id_Perfil = @Id_Perfil,"
        sSql = sSql & " Perfil = @Perfil,"
        sSql = sSql & " TipoPerfil = @TipoPerfil,"
        sSql = sSql & " Correo = @Correo,"
        sSql = sSql & " PassCorreo = @PassCorreo,"
        sSql = sSql & " Comentarios = @Comentarios,"
        sSql = sSql & " Fum = @Fum,"
        sSql = sSql & " Id_Usuario_fum = @Id_Usuario_fum,"
        sSql = sSql & " Equipo = @Equipo,"
        sSql = sSql & " Ip = @Ip,"
        sSql = sSql & " Id_Empresa_Default = @Id_Empresa_Default,"
        sSql = sSql & " Id_Sucursal_Default = @Id_Sucursal_Default,"
        sSql = sSql & " MAC = @MAC"
        sSql = sSql & " WHERE id = @id"

        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        ' The id arrives as text from CStr(intUsuarioID) and is compared with the id column by the
        ' server.
        cmm.Parameters.AddWithValue("@id", id_Usuario)
        cmm.Parameters.AddWithValue("@usuario", Me.txt_i_Usuario.Text)
        cmm.Parameters.AddWithValue("@contraseña", Me.txt_i_Pass.Text)
        cmm.Parameters.AddWithValue("@PreAlias", Me.txt_i_PreAlias.Text)
        cmm.Parameters.AddWithValue("@nombre", Me.txt_i_Nombre.Text)
        cmm.Parameters.AddWithValue("@Empleado", Me.Txt_IdEmpleado.Text)
        cmm.Parameters.AddWithValue("@Id_Grupo", IIf(cmb_i_Grupo.Text.Length <> 0, cmb_i_Grupo.SelectedValue, ""))
        cmm.Parameters.AddWithValue("@grupo", IIf(cmb_i_Grupo.Text.Length <> 0, cmb_i_Grupo.Text, ""))
        cmm.Parameters.AddWithValue("@Id_Perfil", IIf(cmb_i_Perfil.Text.Length <> 0, cmb_i_Perfil.SelectedValue, ""))
        cmm.Parameters.AddWithValue("@Perfil", IIf(cmb_i_Perfil.Text.Length <> 0, cmb_i_Perfil.Text, ""))
        cmm.Parameters.AddWithValue("@TipoPerfil", Me.cmb_i_TipPerfil.Text)
        cmm.Parameters.AddWithValue("@Correo", Me.txt_i_Correo.Text)
        cmm.Parameters.AddWithValue("@PassCorreo", Me.txt_i_PassCorreo.Text)
        cmm.Parameters.AddWithValue("@Comentarios", Me.txt_i_Comentarios.Text)
        cmm.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
        cmm.Parameters.AddWithValue("@Fum", Date.Now)
        cmm.Parameters.AddWithValue("@Ip", Glb_IP)
        cmm.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmm.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmm.Parameters.AddWithValue("@Id_Empresa_Default", Me.cmb_EmpDef.Text)
        cmm.Parameters.AddWithValue("@Id_Sucursal_Default", Me.cmb_SucDef.Text)

        cmm.ExecuteNonQuery()
        ModificaUsuario = True
        MsgBox("Usuario: " & Trim(Me.txt_i_Usuario.Text) & " modificada correctamente", MsgBoxStyle.Information, "Usuario modificada correctamente")
        Exit Function
L0:
        ModificaUsuario = False
        ActualizaXmlParametrosTodos = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaUsuario )")
    End Function

    ''' <summary>
    ''' Flips Estatus for the given id: a current value of 1 becomes 0, anything else becomes 1. For
    ''' example, an active user (1) becomes 0 and shows gray after the grid refresh. The caption
    ''' "&amp;Eliminar" targets Gob_Usuarios, and "&amp;Activar" targets Gob_UsuariosEliminados.
    ''' </summary>
    Private Function EliminaUsuario(ByVal id_usuario As String) As Boolean
        On Error GoTo L0

        Dim sSql As String = ""

        If cmdEliminar.Text = "&Eliminar" Then
            ' When the subquery finds no row, the comparison with 1 is unknown and IIF yields 1.
            sSql = sSql & "UPDATE Gob_Usuarios SET Estatus = IIF((SELECT Estatus FROM Gob_Usuarios WHERE id = @id) = 1, 0, 1) WHERE id = @id   "
        Else
            sSql = sSql & "UPDATE Gob_UsuariosEliminados SET Estatus = IIF((SELECT Estatus FROM Gob_Usuarios WHERE id = @id) = 1, 0, 1) WHERE id = @id   "
        End If

        Dim cmm As New SqlCommand(sSql, Conexiones.Glb_cnnServer)
        cmm.Parameters.AddWithValue("@id", id_usuario)

        cmm.ExecuteNonQuery()
        Return True
L0:
        EliminaUsuario = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( EliminaUsuario )")
    End Function

    ''' <summary>
    ''' Skipped entirely when Glb_TipoPerfil is exactly "EXCLUYENTE". Otherwise, each access row
    ''' whose column 2 matches this form's type name (case-insensitive) is checked: columns 4–7 gate
    ''' the new, modify, eliminate and consult panels, and any value other than "1" disables that
    ''' panel. It only disables, so if several rows match, one denial is enough.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each row As DataRow In Glb_dtAccesos_Perfil.Rows
                If UCase(row(2).ToString) = UCase(Me.GetType.Name) Then
                    If row(4).ToString <> "1" Then pnl_bt_Nu.Enabled = False
                    If row(5).ToString <> "1" Then pnl_bt_Mod.Enabled = False
                    If row(6).ToString <> "1" Then pnl_bt_Eli.Enabled = False
                    If row(7).ToString <> "1" Then pnl_bt_Con.Enabled = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Keeps the branch list tied to the chosen company. This also fires while CargarEmpSuc and
    ''' TraerDatosUsuarios rebind or set the company.
    ''' </summary>
    Private Sub cmb_EmpDef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_EmpDef.SelectedIndexChanged
        CargaSuc()
    End Sub

    Private Sub txt_i_PassCorreo_TextChanged(sender As Object, e As EventArgs) Handles txt_i_PassCorreo.TextChanged

    End Sub
End Class
