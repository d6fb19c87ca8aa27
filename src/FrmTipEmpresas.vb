''' <summary>
''' Maintains the Gob_TipoEmpresa catalog of company types through a grid and an edit panel on one
''' form. RellenarGrid rebuilds the grid from EstableceSql's query whenever the filter text, the
''' status combo or the refresh button changes. The action buttons load the selected row through
''' TraerDatosTipEmpr and set AccionTipEmpr, so CmdAceptar knows whether to insert, update, view or
''' toggle status. Panel visibility and text-box editability are flipped by toggling helpers, so
''' each opening call must be matched by the closing call in CmdAceptar or CmdCancela. Row colour
''' carries status: grey rows are not ACTIVO and switch the delete button to an activate label.
''' </summary>
Public Class FrmTipEmpresas

    ''' <summary>
    ''' Pending action: 0 none, 1 new, 2 modify, 3 consult, 4 delete or reactivate. CmdAceptar and
    ''' CmdCancela branch on it, and it keeps its value after an action completes until another
    ''' button overwrites it.
    ''' </summary>
    Private AccionTipEmpr As Integer = 0
    ''' <summary>
    ''' Key read from the Colid_Empresa cell of the grid's current row by the Consultar, Eliminar
    ''' and Modificar buttons, then passed to TraerDatosTipEmpr.
    ''' </summary>
    Private id_TipEmpresa As String

    Private Sub FrmTipEmpresas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the trimmed, upper-cased profile INCLUYENTE goes through EvaluarAcciones, while
        ' Permisos runs afterwards for any profile other than EXCLUYENTE, so both can apply to the
        ' same form.
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            ' Agregar los controles en el orden: Nuevo, Modificar, Consultar, Eliminar 
            Call EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar)
        End If

        ' The grid is filled before permissions are applied, so the first load shows all matching
        ' rows whichever buttons end up disabled.
        Call RellenarGrid()
        Call Permisos()
    End Sub

    ''' <summary>
    ''' The base condition excludes empty keys and gives the optional clauses a WHERE to append And
    ''' to; each optional clause is added only when its control has a value.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim cSql As String = ""

        cSql = cSql & "SELECT Cve_TipoEmpresa AS Clave, TipoEmpresa, Actividad, Id_Usuario_Alta, "
        cSql = cSql & "Id_Usuario_fum, Fum, Ip, Equipo, MAC, Estatus FROM Gob_TipoEmpresa "
        cSql = cSql & "WHERE Cve_TipoEmpresa <> ''"

        ' Substring match because the parameter is wrapped in % on both sides: the filter cons
        ' matches Constructora.
        If Len(Trim(TxtFiltro.Text)) >= 1 Then
            cSql = cSql & " And TipoEmpresa Like ('%' + @Filtro + '%') "
        End If
        ' Empty or TODAS means no status restriction; any other combo text must equal the stored
        ' Estatus.
        If Trim(CboEstatusConsulta.Text) <> "" And Trim(CboEstatusConsulta.Text) <> "TODAS" Then
            cSql = cSql & " And Estatus = @Estatus"
        End If

        cSql = cSql & " Order By Clave Asc   "

        EstableceSql = cSql
    End Function

    ''' <summary>
    ''' Reloads the grid from the current filters and retitles the form with the row count. On error
    ''' it restores the cursor, closes the reader if one was opened and shows the message.
    ''' </summary>
    Private Sub RellenarGrid()
        Dim Cont As Integer
        On Error GoTo L0

        Dim Sql As String = EstableceSql()
        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' Both parameters are bound on every call, while the SQL text refers to them only when
        ' EstableceSql added the matching clause.
        cmd.Parameters.AddWithValue("@Filtro", Trim(TxtFiltro.Text))
        cmd.Parameters.AddWithValue("@Estatus", Trim(CboEstatusConsulta.Text))
        Dim Rs As SqlClient.SqlDataReader = cmd.ExecuteReader

        Cursor = Cursors.WaitCursor

        ' An error after this point leaves the grid holding only the rows added so far.
        Grid.Rows.Clear()

        If Rs.HasRows = True Then
            While Rs.Read
                ' Nine cells are added in select-list order, so the grid columns must follow that
                ' order. Empty values become empty strings, and Estatus is not shown as a cell.
                Grid.Rows.Add(IIf(Rs("Clave").ToString.Length <> 0, Rs("Clave"), ""),
                IIf(Rs("TipoEmpresa").ToString.Length <> 0, Rs("TipoEmpresa"), ""),
                IIf(Rs("Actividad").ToString.Length <> 0, Rs("Actividad"), ""),
                IIf(Rs("Id_Usuario_Alta").ToString.Length <> 0, Rs("Id_Usuario_Alta"), ""),
                IIf(Rs("Id_Usuario_fum").ToString.Length <> 0, Rs("Id_Usuario_fum"), ""),
                IIf(Rs("Fum").ToString.Length <> 0, Rs("Fum"), ""),
                IIf(Rs("Ip").ToString.Length <> 0, Rs("Ip"), ""),
                IIf(Rs("Equipo").ToString.Length <> 0, Rs("Equipo"), ""),
                               IIf(Rs("MAC").ToString.Length <> 0, Rs("MAC"), ""))

                ' Any status other than ACTIVO paints the row grey, and Grid_CellClick later reads
                ' this colour to choose between Activar and Eliminar.
                If Trim(Rs("Estatus").ToString) <> "ACTIVO" Then
                    Grid.Rows(Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                Cont = Cont + 1
            End While

        End If
        ' With 5 rows read, the caption becomes ( 5) Tipo de Empresas.
        Text = "( " & Cont & ") Tipo de Empresas"

        Cursor = Cursors.Default
        Rs.Close()
        Rs = Nothing
        Exit Sub
L0:
        Cursor = Cursors.Default
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        MsgBox(Err.Description, vbCritical, "Error ( RellenaGrid )")
    End Sub

    Private Sub TxtFiltro_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtFiltro.KeyUp
        Call RellenarGrid()
    End Sub

    Private Sub CboEstatusConsulta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstatusConsulta.SelectedIndexChanged
        Call RellenarGrid()
    End Sub

    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbQuestion + vbYesNo, "Exportar a Excel") = vbYes Then
            Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid)
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call RellenarGrid()
    End Sub

    ''' <summary>
    ''' OcultarYLimpiar shows the hidden panel with cleared fields, and the action buttons stay
    ''' locked until Aceptar or Cancelar.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click

        Call OcultarYLimpiar()
        AccionTipEmpr = 1
        Call DesActivaAcciones()
        Call ActivaOpciones()

    End Sub

    ''' <summary>
    ''' This check runs for every action, including consult and delete, so the loaded record needs a
    ''' non-blank name and activity before any action can complete.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        If Len(Trim(txt_TipEmpr.Text)) <= 0 Or Len(Trim(txt_Actividad.Text)) <= 0 Then
            MsgBox("El nombre y actividad es Obligatorio, Verifica la Información ", vbCritical, "Falta el nombre o la actividad del tipo de empresa")
            Exit Sub
        End If

        ' After a successful insert, update or status change the same cleanup runs. A declined
        ' confirmation or a failed write leaves the panel open for another try.
        Select Case AccionTipEmpr
            Case 1
                If MsgBox("Agregar el tipo de empresa : " + Trim(txt_TipEmpr.Text) + " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If InsertaTipEmpr() = True Then
                        MsgBox("El tipo de empresa: " + Trim(txt_TipEmpr.Text) + " se registro correctamente", vbInformation, "Empresa Registrada Correctamente")
                        Call RellenarGrid()
                        Call OcultarYLimpiar()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                    End If
                End If

            Case 2
                If MsgBox("Modificar el tipo de empresa : " + Trim(txt_TipEmpr.Text) + " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If ModificaTipEmpr() = True Then
                        MsgBox("El tipo de empresa: " + Trim(txt_TipEmpr.Text) + " se modifico correctamente", vbInformation, "Empresa Modificada Correctamente")
                        Call RellenarGrid()
                        Call OcultarYLimpiar()
                        Call ActivaAcciones()
                        Call DesActivaOpciones()
                    End If
                End If
            ' Consulting writes nothing: Aceptar closes the panel and re-enables the text boxes
            ' that cmdConsultar disabled.
            Case 3 ' Consultar
                Call OcultarYLimpiar()
                Call RellenarGrid()
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call ActivaDesactivaEdicion()
            Case 4
                ' The wording follows the label that Grid_CellClick set from the row colour, so it
                ' matches the flip EliminaTipEmpr performs.
                Dim msj As String = IIf(cmdEliminar.Text = "&Activar", "reactivar", "eliminar")
                If MsgBox("Deseas " + msj + " el tipo de empresa : " + Trim(txt_TipEmpr.Text) + " ?", vbQuestion + vbYesNo, "Confirmar") = vbYes Then
                    If EliminaTipEmpr(Trim(txt_TipEmpr.Text)) = True Then
                        MsgBox("Se cambio el estatus de: " + Trim(txt_TipEmpr.Text) + " correctamente", vbInformation, "Empresa modificada correctamente")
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
    ''' Inserts a new ACTIVO record and returns True; on error it shows the message and returns
    ''' False.
    ''' </summary>
    Function InsertaTipEmpr() As Boolean
        On Error GoTo L0

        Dim Sql As String = ""

        Sql = Sql & "INSERT INTO Gob_TipoEmpresa(Cve_TipoEmpresa, TipoEmpresa, Actividad, Estatus, Fecha_Alta, Id_Usuario_Alta, Ip, Equipo, MAC) "
        Sql = Sql & "ValUES ("
        ' The key is the current row count plus one, with a T prefix and padded to two digits when
        ' it has one digit: 4 rows give T05, and 11 rows give T12.
        Sql = Sql & "(SELECT IIF(LEN(COUNT(Cve_TipoEmpresa)+1) = 1, CONCAT('T0',CAST(COUNT(Cve_TipoEmpresa)+1 AS nvarchar))"
        Sql = Sql & ", CONCAT('T',CAST(COUNT(Cve_TipoEmpresa)+1 AS nvarchar))) FROM Gob_TipoEmpresa), "
        Sql = Sql & "@TipoEmpresa, @Actividad, 'ACTIVO', @Fecha_Alta, @Id_Usuario_Alta, @Ip, @Equipo, @MAC) "

        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@TipoEmpresa", txt_TipEmpr.Text)
        cmd.Parameters.AddWithValue("@Actividad", txt_Actividad.Text)
        cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.ExecuteNonQuery()

        Return True
L0:
        InsertaTipEmpr = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaTipEmpr )")
    End Function

    ''' <summary>
    ''' Toggles the panel, hiding it when visible and showing it when hidden, and clears the three
    ''' fields either way. Callers therefore depend on the current visibility.
    ''' </summary>
    Sub OcultarYLimpiar()
        If pnl_datos.Visible = True Then
            pnl_datos.Visible = False

            txt_TipEmpr.Text = ""
            txt_Actividad.Text = ""
            txt_clave.Text = ""
        Else
            pnl_datos.Visible = True

            txt_TipEmpr.Text = ""
            txt_Actividad.Text = ""
            txt_clave.Text = ""
        End If
    End Sub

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
    ''' Sets nothing directly and only flips the current state. Consult and delete call it once on
    ''' opening and once on closing, and an unpaired call leaves the boxes in the opposite state.
    ''' </summary>
    Private Sub ActivaDesactivaEdicion()

        If txt_TipEmpr.Enabled = True Then
            txt_TipEmpr.Enabled = False
            txt_Actividad.Enabled = False
        Else
            txt_TipEmpr.Enabled = True
            txt_Actividad.Enabled = True
        End If
    End Sub


    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        AccionTipEmpr = 0

        Close()
    End Sub

    ''' <summary>
    ''' Values 3 and 4 also undo the editability toggle made when the record was opened. Values 1
    ''' and 2 only show a message, because their text boxes stayed editable.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click

        Select Case AccionTipEmpr
            Case 1, 2, 5, 6, 7
                MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
                Call ActivaAcciones()
                Call DesActivaOpciones()

            Case 3, 4
                Call ActivaAcciones()
                Call DesActivaOpciones()
                Call ActivaDesactivaEdicion()

        End Select
        ' When it succeeds, RellenarGrid below replaces this caption with the row-count title.
        Text = My.Application.Info.ProductName
        Call RellenarGrid()
        Call OcultarYLimpiar()
    End Sub

    ''' <summary>
    ''' Needs at least one grid row. Loads the current row into the panel as read-only and locks the
    ''' actions until Aceptar or Cancelar.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click

        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        AccionTipEmpr = 3 ' Consultar

        id_TipEmpresa = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString

        If TraerDatosTipEmpr(id_TipEmpresa) = True Then
            Call ActivaDesactivaEdicion()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = My.Application.Info.ProductName & " ( Consultando Tipo Empresas )"
        Else
            MsgBox("El tipo de empresa seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Tipo de empresa no localizada")
        End If

    End Sub
    ''' <summary>
    ''' Looks up one record by its trimmed key. When found, it opens the panel through
    ''' OcultarYLimpiar, fills it and returns True. A missing key returns False and leaves the panel
    ''' unchanged.
    ''' </summary>
    Public Function TraerDatosTipEmpr(ByVal Clave_TipEmpr As String) As Boolean
        On Error GoTo L0

        Dim sSql As String = ""
        Dim Tabla_Datos As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim Rs As SqlClient.SqlDataReader

        sSql = sSql & "SELECT * FROM Gob_TipoEmpresa "
        sSql = sSql & " Where Cve_TipoEmpresa = @Cve_TipoEmpresa"
        sSql = sSql & " Order By Cve_TipoEmpresa Asc"

        cmd = New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Cve_TipoEmpresa", Trim(Clave_TipEmpr))
        Rs = cmd.ExecuteReader
        Tabla_Datos = False
        If Rs.HasRows = True Then
            Call OcultarYLimpiar()
            Rs.Read()

            ' Database nulls become empty strings, so the text boxes never receive DBNull.
            txt_TipEmpr.Text = IIf(Rs("TipoEmpresa") Is System.DBNull.Value, "", Rs("TipoEmpresa"))
            txt_Actividad.Text = IIf(Rs("Actividad") Is System.DBNull.Value, "", Rs("Actividad"))
            ' txt_clave keeps the stored key, which ModificaTipEmpr and EliminaTipEmpr use in
            ' their WHERE clauses.
            txt_clave.Text = IIf(Rs("Cve_TipoEmpresa") Is System.DBNull.Value, "", Rs("Cve_TipoEmpresa"))

            Tabla_Datos = True
        End If
        Rs.Close()
        Rs = Nothing

        TraerDatosTipEmpr = Tabla_Datos
        Exit Function
L0:
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        TraerDatosTipEmpr = False
        MsgBox(Err.Description, vbCritical, "Error ( TraerDatosTipEmpr )")
    End Function

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        AccionTipEmpr = 4 ' Eliminar

        id_TipEmpresa = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString
        ' Called directly so the button label reflects the current row even when it was selected
        ' without a click. The handler ignores its event argument, so Nothing is passed.
        Call Grid_CellClick(Grid, Nothing)

        If TraerDatosTipEmpr(id_TipEmpresa) = True Then
            Call ActivaDesactivaEdicion()
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = My.Application.Info.ProductName & " ( Consultando Tipo Empresas )"
        Else
            MsgBox("El tipo de empresa seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Tipo de empresa no localizada")
        End If
    End Sub
    ''' <summary>
    ''' Keeps the delete button label in step with the selected row: grey rows offer Activar, others
    ''' Eliminar.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentCell Is Nothing Then Exit Sub
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If
    End Sub
    ''' <summary>
    ''' Flips the status of the record whose key is in txt_clave and stamps the modifying user,
    ''' time, IP, machine name and MAC. On error it shows the message and returns False.
    ''' </summary>
    Public Function EliminaTipEmpr(ByVal clave_TipEmpr As String) As Boolean
        On Error GoTo L0

        Dim sSql As String = ""

        sSql = "UPDATE Gob_TipoEmpresa Set Estatus =  "
        ' Flips ACTIVO to INACTIVO, and any other status to ACTIVO. Rows are matched by key, so
        ' exactly one row is changed.
        sSql = sSql & "IIF(Estatus = 'ACTIVO', 'INACTIVO', 'ACTIVO'),  "
        sSql = sSql & "Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
        sSql = sSql & "WHERE Cve_TipoEmpresa = @Cve_TipoEmpresa "

        Dim cmd As New SqlClient.SqlCommand(sSql, Glb_cnnServer)
        ' Uses the key exactly as TraerDatosTipEmpr loaded it into the text box, so the WHERE
        ' clause matches the stored value.
        cmd.Parameters.AddWithValue("@Cve_TipoEmpresa", txt_clave.Text)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Fum", Date.Now)
        cmd.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
        cmd.ExecuteNonQuery()

        Return True
L0:
        EliminaTipEmpr = False
        MsgBox(Err.Description, vbOKOnly, "Error ( EliminaTipEmpr )")
    End Function
    ''' <summary>
    ''' Selects and loads the row the same way as consulting, but leaves editability alone, so the
    ''' name and activity can be changed before Aceptar.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
            Exit Sub
        End If

        AccionTipEmpr = 2 ' Modificar

        id_TipEmpresa = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString

        If TraerDatosTipEmpr(id_TipEmpresa) = True Then
            Call ActivaOpciones()
            Call DesActivaAcciones()
            Text = My.Application.Info.ProductName & " ( Consultando Tipo Empresas )"
        Else
            MsgBox("El tipo de empresa seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Tipo de empresa no localizada")
        End If
    End Sub

    ''' <summary>
    ''' Updates the name and activity of the record in txt_clave and stamps the modification fields,
    ''' leaving Estatus unchanged.
    ''' </summary>
    Function ModificaTipEmpr() As Boolean
        On Error GoTo L0

        Dim Sql As String = ""

        Sql = "UPDATE Gob_TipoEmpresa SET TipoEmpresa = @TipoEmpresa, Actividad = @Actividad,  "
        Sql = Sql & "Fum = @Fum, Id_Usuario_fum = @Id_Usuario_fum, Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
        Sql = Sql & "WHERE Cve_TipoEmpresa = @Cve_TipoEmpresa "

        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Cve_TipoEmpresa", txt_clave.Text)
        cmd.Parameters.AddWithValue("@TipoEmpresa", txt_TipEmpr.Text)
        cmd.Parameters.AddWithValue("@Actividad", txt_Actividad.Text)
        cmd.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
        cmd.Parameters.AddWithValue("@Fum", Date.Now)
        cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        cmd.Parameters.AddWithValue("@MAC", Glb_MAC)

        cmd.ExecuteNonQuery()

        ModificaTipEmpr = True
        Exit Function
L0:
        ModificaTipEmpr = False
        MsgBox(Err.Description, vbCritical, "Error ( ModificaTipEmpr )")
    End Function

    ''' <summary>
    ''' Scans the profile access rows for this form's type name, compared after UCase on both sides.
    ''' Column 2 holds the form name and columns 4 to 7 hold the new, modify, delete and consult
    ''' flags.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each reg As DataRow In Glb_dtAccesos_Perfil.Rows
                If UCase(reg.Item(2).ToString) = UCase(Me.GetType().Name) Then

                    ' Any value other than 1 disables that button panel. Nothing here re-enables a
                    ' panel, so one turned off by any matching row stays off.
                    If reg.Item(4).ToString <> "1" Then pnl_bt_Nu.Enabled = False
                    If reg.Item(5).ToString <> "1" Then pnl_bt_Mod.Enabled = False
                    If reg.Item(6).ToString <> "1" Then pnl_bt_Eli.Enabled = False
                    If reg.Item(7).ToString <> "1" Then pnl_bt_Con.Enabled = False
                End If
            Next
        End If
    End Sub
End Class
