''' <summary>
''' Maintains the document-type catalog in CLI_TipoDoctos, along with its per-branch detail rows in
''' CLI_TipoDoctosDet, from one form with a query tab and a capture tab. RellenaGrid builds the list
''' from the filter controls and reruns whenever a filter changes. New, Modificar, Consultar and
''' Eliminar save the selected row's key into the Tipo, Subtipo and Empresa fields, record the
''' chosen mode in AccionTipoDoc and load the record into the capture tab. CmdAceptar then branches
''' on that mode to insert, update, or toggle the status, while CmdCancela restores the query tab.
''' Detail rows are listed, added through a separate dialog, and deleted per branch from
''' GridDetalle.
''' </summary>
Public Class frmTipodoctos
    ''' <summary>
    ''' Tipo, Subtipo and Empresa hold the key of the row last picked in Grid. The detail queries
    ''' and the UPDATE in ModificarDocto read these fields directly instead of taking them as
    ''' parameters.
    ''' </summary>
    Dim Tipo As String
    Dim Subtipo As String
    Dim Empresa As String
    ''' <summary>
    ''' Holds the current mode: 1 for new, 2 for modify, 3 for consult and 4 for the status toggle.
    ''' CmdAceptar and CmdCancela branch on it, and Grid_CellClick checks it.
    ''' </summary>
    Dim AccionTipoDoc As Integer

    ''' <summary>
    ''' Empties the capture fields and unbinds cmb_Empresa. Because of that, ActivaControles has to
    ''' run again to reload the companies before the next capture.
    ''' </summary>
    Private Sub Limpiar()
        Me.txt_T_Tipo.Text = ""
        Me.txt_T_SubTipo.Text = ""
        ' Clearing DataSource before Items.Clear matters, because a bound ComboBox does not allow
        ' direct changes to its Items collection.
        Me.cmb_Empresa.DataSource = Nothing
        Me.cmb_Empresa.Items.Clear()
        Me.cmb_Empresa.Refresh()
        Me.cmb_Empresa.Text = ""
        Me.txt_tip.Text = ""
        Me.txt_subtip.Text = ""
        Me.cmb_naturaleza.Text = ""
        Me.cmb_naturaleza.SelectedIndex = -1
        Me.txt_TipComp.Text = ""
        Me.txt_AfContable.Text = ""
        Me.txt_CveTipDoc.Text = ""
    End Sub
    ''' <summary>
    ''' Disables and empties the detail grid, so no stale branch rows can be clicked after leaving
    ''' the capture tab.
    ''' </summary>
    Private Sub LimpiarGridDet()
        Me.GridDetalle.Enabled = False
        Me.GridDetalle.DataSource = Nothing
        Me.GridDetalle.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Enables the capture panel and requeries Gob_Empresas on every call. The mode handlers run it
    ''' before TraerDatosTipo so that the combo already has values to select.
    ''' </summary>
    Private Sub ActivaControles()
        Me.pnl_Datos.Enabled = True
        Me.Cursor = Cursors.WaitCursor
        ' The same column is selected twice, so the display and value members are both the company
        ' id.
        Dim StrQuery As String = "SELECT id_empresa, id_empresa FROM Gob_Empresas  "
        Dim Cmd As New SqlClient.SqlCommand(StrQuery, Glb_cnnServer())
        Dim Da As New SqlClient.SqlDataAdapter
        Dim Dt As New DataTable
        Me.cmb_Empresa.DataSource = Nothing
        Me.cmb_Empresa.Items.Clear()
        Me.cmb_Empresa.Refresh()
        Da.SelectCommand = Cmd
        Da.Fill(Dt)
        Me.cmb_Empresa.DataSource = Dt
        Me.cmb_Empresa.DisplayMember = Dt.Columns(1).ColumnName
        Me.cmb_Empresa.ValueMember = Dt.Columns(0).ColumnName
        ' The selection is reset after binding so that no company appears chosen until the user or
        ' TraerDatosTipo picks one.
        Me.cmb_Empresa.SelectedValue = -1
        Me.Cursor = Cursors.Default
        Cmd = Nothing
        Da.Dispose()
    End Sub
    Private Sub DesActivaControles()
        Me.pnl_Datos.Enabled = False
    End Sub
    ''' <summary>
    ''' ActivaAcciones/DesActivaAcciones and ActivaOpciones/DesActivaOpciones toggle in opposite
    ''' pairs: the list actions are available only while no Aceptar/Cancelar is pending, and the
    ''' other way round.
    ''' </summary>
    Private Sub ActivaAcciones()
        Me.cmdNuevo.Enabled = True
        Me.cmdModificar.Enabled = True
        Me.cmdConsultar.Enabled = True
        Me.cmdEliminar.Enabled = True
    End Sub
    Private Sub ActivaOpciones()
        Me.CmdAceptar.Enabled = True
        Me.CmdCancela.Enabled = True
    End Sub
    Private Sub DesActivaAcciones()
        Me.cmdNuevo.Enabled = False
        Me.cmdModificar.Enabled = False
        Me.cmdConsultar.Enabled = False
        Me.cmdEliminar.Enabled = False
    End Sub
    Private Sub DesActivaOpciones()
        Me.CmdAceptar.Enabled = False
        Me.CmdCancela.Enabled = False
    End Sub
    ''' <summary>
    ''' Builds the list query by appending one AND clause per non-empty filter. A combo filter
    ''' showing "TODAS" adds nothing, so it means no restriction on that column.
    ''' </summary>
    Private Function EstableceSql() As String
        Dim Sql As String = Nothing
        Sql = ""
        Sql &= " SELECT * FROM CLI_TipoDoctos "
        ' The constant condition lets every optional filter below start with " And " without
        ' checking whether it is the first one.
        Sql &= " Where tipo <> ''  "
        If Me.cmb_F_Empresa.Text.Length <> 0 And Me.cmb_F_Empresa.Text <> "TODAS" Then Sql &= " And id_empresa = @id_empresa "
        ' The wildcards are concatenated in SQL around the parameter, so typing "FAC" matches any
        ' subtipo that contains FAC anywhere.
        If Me.txt_F_Subtipo.Text.Length <> 0 Then Sql &= " And subtipo LIKE '%' + @subtipo + '%' "
        If Me.txt_F_Tipo.Text.Length <> 0 Then Sql &= " And tipo LIKE '%' + @tipo + '%' "
        If Me.cmb_Natura.Text.Length <> 0 And Me.cmb_Natura.Text <> "TODAS" Then
            Sql &= " And naturaleza = @naturaleza "
        End If
        If Me.CboEstatusConsulta.Text.Length <> 0 And Me.CboEstatusConsulta.Text <> "TODAS" Then Sql &= " And Estatus = @Estatus"
        Sql &= " Order By tipo Asc "
        EstableceSql = Sql
    End Function
    ''' <summary>
    ''' Runs the filtered query and refills Grid with one row per type. It also updates the window
    ''' title with the count of rows found.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Sql As String = EstableceSql()
        Dim Cmdx As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        ' All five parameters are always added. SQL Server accepts parameters that the statement
        ' text does not reference, so the filters that EstableceSql left out do no harm.
        Cmdx.Parameters.AddWithValue("@id_empresa", Me.cmb_F_Empresa.Text)
        Cmdx.Parameters.AddWithValue("@subtipo", Me.txt_F_Subtipo.Text)
        Cmdx.Parameters.AddWithValue("@tipo", Me.txt_F_Tipo.Text)
        Cmdx.Parameters.AddWithValue("@naturaleza", Me.cmb_Natura.Text)
        Cmdx.Parameters.AddWithValue("@Estatus", Me.CboEstatusConsulta.Text)
        Dim Rd As SqlClient.SqlDataReader = Cmdx.ExecuteReader
        Me.Cursor = Cursors.WaitCursor
        Me.Grid.Rows.Clear()
        Dim Registros As Integer = 0
        If Rd.HasRows Then
            While Rd.Read
                ' Each value is written in the grid's column order: CveTipoDocto, tipo, subtipo,
                ' company, accounting account, naturaleza, comprobante type. A DBNull turns into
                ' an empty ToString, so nulls show as blank cells.
                Grid.Rows.Add(IIf(Rd("CveTipoDocto").ToString.Length <> 0, Rd("CveTipoDocto"), ""), _
                              IIf(Rd("tipo").ToString.Length <> 0, Rd("tipo"), ""), _
                              IIf(Rd("subtipo").ToString.Length <> 0, Rd("subtipo"), ""), _
                              IIf(Rd("id_empresa").ToString.Length <> 0, Rd("id_empresa"), ""), _
                              IIf(Rd("ctactb_AfContableAlm").ToString.Length <> 0, Rd("ctactb_AfContableAlm"), ""), _
                              IIf(Rd("naturaleza").ToString.Length <> 0, Rd("naturaleza"), ""), _
                              IIf(Rd("c_TipoComprobante").ToString.Length <> 0, Rd("c_TipoComprobante"), ""))
                ' Colorea la fila si no esta activa
                If Trim((Rd("Estatus").ToString)) <> "ACTIVO" Then
                    ' This gray background is the only marker of an inactive type that the form
                    ' keeps. Grid_CellClick reads it back to label cmdEliminar as Activar or
                    ' Eliminar.
                    Me.Grid.Rows(Me.Grid.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If
                Registros = Registros + 1
            End While
        End If
        ' Registros counts the rows read, so a filter that matches three types produces "( 3 ...
        ' )" in the title.
        Text = My.Application.Info.ProductName & " ( " & Registros & " Tios de Documentos Encontrados )"
        Me.Cursor = Cursors.Default
        Rd.Close()
        Rd = Nothing
        Exit Sub

' Reached on any error in the query or while filling the grid. The reader is closed here only if
' it was opened, and the message is then shown.
L0:
        Me.Cursor = Cursors.Default
        If Rd IsNot Nothing Then Rd.Close()
        Rd = Nothing
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' When the trimmed, upper-cased profile is INCLUYENTE, EvaluarAcciones adjusts the four action
    ''' buttons first. Permisos runs last, so its panel restrictions apply on top of everything.
    ''' </summary>
    Private Sub frmTipodoctos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
            Call EvaluarAcciones(Me.Name, cmdNuevo, cmdModificar, cmdConsultar, cmdEliminar) ' Esta funcion viene en el Modulo VOficina
        End If
        ' The list is filled before llenarCMBEmpresa loads the company filter, so this first query
        ' runs with an empty company filter and returns every company.
        RellenaGrid()
        llenarCMBEmpresa()
        Permisos()
    End Sub

    ''' <summary>
    ''' Fills the company filter combo and appends one extra row displaying "TODAS", which
    ''' EstableceSql treats as "no company filter".
    ''' </summary>
    Private Sub llenarCMBEmpresa()
        Me.Cursor = Cursors.WaitCursor
        Dim StrQuery As String = "SELECT id_empresa, id_empresa FROM Gob_Empresas  "
        Dim Cmd As New SqlClient.SqlCommand(StrQuery, Glb_cnnServer())
        Dim Da As New SqlClient.SqlDataAdapter
        Dim Dt As New DataTable
        Me.cmb_F_Empresa.DataSource = Nothing
        Me.cmb_F_Empresa.Items.Clear()
        Me.cmb_F_Empresa.Refresh()
        Da.SelectCommand = Cmd
        Da.Fill(Dt)
        Dim Dt_Copy As DataTable = Dt.Copy
        ' The synthetic row takes the row count plus one in its first column, so with 3 companies
        ' it is added as (4, "TODAS"). It goes into a copy, which leaves the fetched table
        ' unchanged.
        Dt_Copy.Rows.Add(Dt_Copy.Rows.Count + 1, "TODAS")
        Me.cmb_F_Empresa.DataSource = Dt_Copy
        Me.cmb_F_Empresa.DisplayMember = Dt_Copy.Columns(1).ColumnName
        Me.cmb_F_Empresa.ValueMember = Dt_Copy.Columns(0).ColumnName
        Me.cmb_F_Empresa.SelectedValue = -1
        Me.Cursor = Cursors.Default
        Cmd = Nothing
        Da.Dispose()
    End Sub

    ''' <summary>
    ''' Each filter control reruns RellenaGrid on its own change event, so the list follows the
    ''' filters as they are edited.
    ''' </summary>
    Private Sub cmb_F_Empresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_F_Empresa.SelectedIndexChanged
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Subtipo refreshes on KeyUp and Tipo on TextChanged. In both cases every keystroke issues a
    ''' new query.
    ''' </summary>
    Private Sub txt_F_Subtipo_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_F_Subtipo.KeyUp
        RellenaGrid()
    End Sub

    Private Sub txt_F_Tipo_TextChanged(sender As Object, e As EventArgs) Handles txt_F_Tipo.TextChanged
        RellenaGrid()
    End Sub

    Private Sub cmb_Natura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_Natura.SelectedIndexChanged
        RellenaGrid()
    End Sub

    Private Sub CboEstatusConsulta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstatusConsulta.SelectedIndexChanged
        RellenaGrid()
    End Sub

    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()

    End Sub

    ''' <summary>
    ''' Clicking a row saves its key, uppercased and trimmed, and loads that type's branches and
    ''' series into the side grids. It also sets the label of cmdEliminar from the row's color.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' While a type is being modified the key saved by Modificar is kept as it is.
        If Me.AccionTipoDoc = 2 AndAlso Me.CmdAceptar.Enabled Then Exit Sub
        ' The key is taken from the named cells of the current row, not from e.RowIndex, so it
        ' always follows the grid's current cell.
        Me.Tipo = Trim(UCase(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Id").Value.ToString))
        Me.Subtipo = Trim(UCase(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString))
        Me.Empresa = Trim(UCase(Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).Cells("Col_Clave").Value.ToString))
        ' Empresa must be assigned before these calls, because both queries read the Empresa field
        ' for their company parameter.
        Call RellenarSucur(Tipo, Subtipo)
        Call RellenarSeries(Tipo, Subtipo)

        ' A gray row was inactive when RellenaGrid drew it, so the button is offered as Activar.
        ' Any other row is offered as Eliminar.
        If Me.Grid.Rows(Me.Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
            cmdEliminar.Text = "&Activar"
        Else
            cmdEliminar.Text = "&Eliminar"
        End If

    End Sub

    ''' <summary>
    ''' Lists every distinct branch that has a detail row for the given type, subtype and the
    ''' company held in Empresa.
    ''' </summary>
    Private Sub RellenarSucur(ByVal sTipo As String, ByVal Subtipo As String)
        Dim SQl As String = "SELECT DISTINCT(id_sucursal) As Sucursal FROM CLI_TipoDoctosDet WHERE tipo = @tipo AND subtipo = @subtipo AND  id_empresa = @id_empresa "
        Dim Cmd As New SqlClient.SqlCommand(SQl, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@tipo", sTipo)
        Cmd.Parameters.AddWithValue("@subtipo", Subtipo)
        Cmd.Parameters.AddWithValue("@id_empresa", Empresa)
        Dim Rs As SqlClient.SqlDataReader = Cmd.ExecuteReader
        GridSucursales.Rows.Clear()
        If Rs.HasRows Then
            While Rs.Read
                ' Each row holds a single value: the branch id, or an empty string when it is
                ' null.
                GridSucursales.Rows.Add(IIf(Rs("Sucursal").ToString.Length <> 0, Rs("Sucursal"), ""))
            End While
        End If
        Rs.Close()
        Rs = Nothing
    End Sub

    ''' <summary>
    ''' Exports Grid as it is currently shown, so only the rows that pass the active filters are
    ''' exported, after the user confirms.
    ''' </summary>
    Private Sub BtnExporta_a_Excel_Click(sender As Object, e As EventArgs) Handles BtnExporta_a_Excel.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Switches to capture mode for a new type. The company combo is reloaded and the detail grid
    ''' stays disabled, since no detail exists yet.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        Me.AccionTipoDoc = 1
        Me.SSTab.SelectedTab = TabCaptura
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        Call LimpiarGridDet()
        Text = My.Application.Info.ProductName & " ( Nuevo Tipo de Documento)"
    End Sub

    ''' <summary>
    ''' Lists each distinct serie/serieFiscal pair used by the type's detail rows. GROUP BY merges
    ''' rows of several branches that share the same pair into one line.
    ''' </summary>
    Private Sub RellenarSeries(ByVal sTipo As String, ByVal Subtipo As String)
        Dim SQl As String = "SELECT serie, serieFiscal FROM CLI_TipoDoctosDet WHERE tipo = @tipo AND subtipo = @subtipo AND  id_empresa = @id_empresa GROUP BY serie, serieFiscal"
        Dim Cmd As New SqlClient.SqlCommand(SQl, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@tipo", sTipo)
        Cmd.Parameters.AddWithValue("@subtipo", Subtipo)
        Cmd.Parameters.AddWithValue("@id_empresa", Empresa)
        Dim Rs As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Me.GridSeries.Rows.Clear()
        If Rs.HasRows Then
            While Rs.Read
                Me.GridSeries.Rows.Add(IIf(Rs("serie").ToString.Length <> 0, Rs("serie"), ""),
                                       IIf(Rs("serieFiscal").ToString.Length <> 0, Rs("serieFiscal"), ""))
            End While
        End If
        Rs.Close()
        Rs = Nothing
    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs) Handles CmdSalir.Click
        Reset()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the selected row's key untrimmed and loads the record for editing. Detail rows can be
    ''' added or deleted while in this mode.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Me.Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' MODIFICAR
        Me.AccionTipoDoc = 2
        Me.Tipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id").Value.ToString
        Me.Subtipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id_Sucursal").Value.ToString
        Me.Empresa = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Clave").Value.ToString
        ' The combo has to be filled before TraerDatosTipo, because TraerDatosTipo selects the
        ' stored company by value.
        ActivaControles()
        If TraerDatosTipo(Me.Tipo, Me.Subtipo, Me.Empresa) Then
            ActivaOpciones()
            DesActivaAcciones()
            Me.SSTab.SelectedTab = TabCaptura
            Me.btn_Add.Enabled = True
            ' LLenarGridDet reads txt_T_Tipo and txt_T_SubTipo, so these two assignments must come
            ' before the call on the next line.
            Me.txt_T_Tipo.Text = Me.Tipo
            Me.txt_T_SubTipo.Text = Me.Subtipo
            Call LLenarGridDet()
            Me.GridDetalle.Enabled = True
            Text = My.Application.Info.ProductName & " ( Modificando Tipo de Documento ) "
        Else
            MsgBox("El Grupo Corporativo Seleccionado no se localizo, Refresca e Intenta de Nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Loads the record read-only in mode 4. CmdAceptar then toggles the type's status through
    ''' EliminarDocto instead of deleting the row.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Me.Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        ' ELIMINAR
        Me.AccionTipoDoc = 4
        Me.Tipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id").Value.ToString
        Me.Subtipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id_Sucursal").Value.ToString
        Me.Empresa = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Clave").Value.ToString
        ActivaControles()
        If TraerDatosTipo(Me.Tipo, Me.Subtipo, Me.Empresa) Then
            ActivaOpciones()
            DesActivaAcciones()
            Me.SSTab.SelectedTab = TabCaptura
            ' ActivaControles has just enabled the panel, so it is disabled again here to keep the
            ' key fields that EliminarDocto reads from being edited.
            Me.pnl_Datos.Enabled = False
            Me.txt_T_Tipo.Text = Me.Tipo
            Me.txt_T_SubTipo.Text = Me.Subtipo
            Call LLenarGridDet()
            Me.GridDetalle.Enabled = False
            Text = My.Application.Info.ProductName & " ( Eliminar Tipo de Documento) "
        Else
            MsgBox("El Grupo Corporativo Seleccionado no se localizo, Refresca e Intenta de Nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Returns to the query tab from any mode. Editing modes also refresh the list and lock the
    ''' panel. Consult mode (3) only resets the buttons and the fields.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click
        Select Case Me.AccionTipoDoc
            Case 1, 2, 4, 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Me.SSTab.SelectedTab = TabConsulta

                ActivaAcciones()
                DesActivaOpciones()
                RellenaGrid()
                Me.btn_Add.Enabled = False
                Me.pnl_Datos.Enabled = False
                Call Limpiar()

            Case 3
                Me.SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                Call Limpiar()
        End Select
        Call LimpiarGridDet()
        Text = My.Application.Info.ProductName & " ( Listado de Grupos Corporativos ) "
    End Sub

    ''' <summary>
    ''' Consult mode loads the same data as the other modes, but leaves both the panel and the
    ''' detail grid disabled.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Me.Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        End If
        Me.AccionTipoDoc = 3
        Me.Tipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id").Value.ToString
        Me.Subtipo = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Id_Sucursal").Value.ToString
        Me.Empresa = Me.Grid.Rows(Me.Grid.CurrentCell().RowIndex).Cells("Col_Clave").Value.ToString
        ActivaControles()
        If TraerDatosTipo(Me.Tipo, Me.Subtipo, Me.Empresa) Then
            ActivaOpciones()
            DesActivaAcciones()
            Me.SSTab.SelectedTab = TabCaptura
            Me.pnl_Datos.Enabled = False
            Me.txt_T_Tipo.Text = Me.Tipo
            Me.txt_T_SubTipo.Text = Me.Subtipo
            Call LLenarGridDet()
            Me.GridDetalle.Enabled = False
            Text = My.Application.Info.ProductName & " ( Consultando Grupo Corporativo ) "
        Else
            MsgBox("El Grupo Corporativo Seleccionado no se localizo, Refresca e Intenta de Nuevo", MsgBoxStyle.Critical, "Grupo Corporativo no Localizado")
        End If
    End Sub

    ''' <summary>
    ''' Hands the current type, subtype and company to the detail dialog through globals. ShowDialog
    ''' blocks until the dialog closes, so the grid is refreshed only after any additions have been
    ''' made.
    ''' </summary>
    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Glb_TipoDoc = Me.txt_T_Tipo.Text
        Glb_SubTipDoc = Me.txt_T_SubTipo.Text
        Glb_EmprDoc = Me.Empresa
        Frm_AddDocDetalle.ShowDialog()
        Call LLenarGridDet()
    End Sub

    ''' <summary>
    ''' Confirms the pending action in the current mode. The required-field check applies in every
    ''' mode, including consult mode, where TraerDatosTipo has already filled those fields.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' The type, document key, company and comprobante type are mandatory. An empty company
        ' combo (SelectedIndex -1) stops the save as well.
        If Len(Trim(Me.txt_tip.Text)) <= 0 Or Len(Trim(Me.txt_CveTipDoc.Text)) <= 0 Or Me.cmb_Empresa.SelectedIndex = -1 Or Me.txt_TipComp.Text.Length <= 0 Then
            MsgBox("Datos obligatorios vaciós, Verifica la Información ", MsgBoxStyle.Critical, "Falta de datos")
            Exit Sub
        End If
        Select Case Me.AccionTipoDoc
            Case 1  ' insertando 
                If insertarTipDoc() Then
                    Me.SSTab.SelectedTab = TabConsulta
                    MsgBox("El tipo de documento " & Me.txt_tip.Text & " se dio de alta correctamente")
                    ActivaAcciones()
                    DesActivaOpciones()
                    DesActivaControles()
                    Call LimpiarGridDet()
                    Call Limpiar()
                End If
            ' A successful update leaves the capture fields locked and cleared. If the update
            ' fails or the user answers No, the form stays in modify mode with the data still
            ' there.
            Case 2  ' Modificando
                If MsgBox("Modificar el docuemnto: " & Trim(Me.txt_T_Tipo.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If ModificarDocto() Then
                        MsgBox("El documento " & Me.Tipo & " se modificó correctamente", MsgBoxStyle.OkCancel, "Modificado")
                        Reset()
                        Me.SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                        Call LimpiarGridDet()
                        Call Limpiar()
                    End If
                End If
            ' Consult mode writes nothing and simply goes back to the list.
            Case 3
                Reset()
                Me.SSTab.SelectedTab = TabConsulta
                ActivaAcciones()
                DesActivaOpciones()
                DesActivaControles()
                Call LimpiarGridDet()
                Call Limpiar()
            Case 4
                If MsgBox("Deseas Modificar el tipo de Documento: " & Trim(Me.txt_T_Tipo.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    ' EliminarDocto flips the status. The next RellenaGrid shows the type gray or
                    ' white to match.
                    If EliminarDocto() Then
                        MsgBox("Tipo de documento: " & Trim(Me.txt_T_Tipo.Text) & " alterada correctamente", MsgBoxStyle.Information, "Docuemnto alterado")
                        Reset()
                        Me.SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        Call LimpiarGridDet()
                        Call Limpiar()
                    End If
                End If

        End Select
        ' Runs after every branch, whether the action succeeded, failed or was declined, so the
        ' list always reflects the database.
        Text = My.Application.Info.ProductName
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Loads the first row matching the full key into the capture fields. It returns True only when
    ''' such a row exists; when no row is found the result keeps its default value of False.
    ''' </summary>
    Public Function TraerDatosTipo(ByVal tipo As String, ByVal subtipo As String, ByVal empresa As String) As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql &= " SELECT * FROM CLI_TipoDoctos"
        Sql &= " Where tipo = @tipo AND subtipo = @subtipo AND id_empresa = @id_empresa"
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@tipo", tipo)
        Cmd.Parameters.AddWithValue("@subtipo", subtipo)
        Cmd.Parameters.AddWithValue("@id_empresa", empresa)
        Dim Rs As SqlClient.SqlDataReader
        Rs = Cmd.ExecuteReader
        If Rs.HasRows Then
            Rs.Read()
            Me.txt_tip.Text = IIf(Rs("tipo") Is DBNull.Value, "", Rs("tipo"))
            Me.txt_subtip.Text = IIf(Rs("subtipo") Is DBNull.Value, "", Rs("subtipo"))
            ' Selecting by value requires the combo to be bound already. ActivaControles handles
            ' this in every caller.
            Me.cmb_Empresa.SelectedValue = IIf(Rs("id_empresa") Is DBNull.Value, "", Rs("id_empresa"))
            Me.cmb_naturaleza.Text = IIf(Rs("naturaleza") Is DBNull.Value, "", Rs("naturaleza"))
            Me.txt_AfContable.Text = IIf(Rs("ctactb_AfContableAlm") Is DBNull.Value, "", Rs("ctactb_AfContableAlm"))
            Me.txt_CveTipDoc.Text = IIf(Rs("CveTipoDocto") Is DBNull.Value, "", Rs("CveTipoDocto"))
            Me.txt_TipComp.Text = IIf(Rs("c_TipoComprobante") Is DBNull.Value, "", Rs("c_TipoComprobante"))
            TraerDatosTipo = True
        End If
        Rs.Close()
        Rs = Nothing
        Exit Function
' On a database error the panel is disabled and the reader is closed if it was opened, and the
' function then reports failure to the caller.
L0:
        Call DesActivaControles()
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        TraerDatosTipo = False
        MsgBox(Err.Description, , "Error ( TraerDatosTipo)")
    End Function

    ''' <summary>
    ''' Fills GridDetalle with every detail row of the type and subtype typed in the capture fields,
    ''' restricted to the company held in Empresa.
    ''' </summary>
    Public Sub LLenarGridDet()
        On Error GoTo L0
        Dim Sql As String = "SELECT id_empresa, id_sucursal, CveTipoDocto, serie, serieFiscal,  "
        Sql &= "cvedocto, folio, folioant1, folioant2, folioant3 FROM CLI_TipoDoctosDet "
        Sql &= "WHERE subtipo = @subtipo AND tipo = @tipo AND id_empresa = @id_empresa"

        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@tipo", Me.txt_T_Tipo.Text)
        Cmd.Parameters.AddWithValue("@subtipo", Me.txt_T_SubTipo.Text)
        Cmd.Parameters.AddWithValue("@id_empresa", Empresa)
        Dim Rd As SqlClient.SqlDataReader = Cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor
        Me.GridDetalle.Rows.Clear()
        If Rd.HasRows Then
            While Rd.Read
                ' The first cell is the text "Eliminar" for the button column that
                ' GridDetalle_CellClick reacts to. The remaining values follow the grid's column
                ' order, not the SELECT order.
                Me.GridDetalle.Rows.Add("Eliminar", _
                                        IIf(Rd("id_empresa").ToString.Length <> 0, Rd("id_empresa"), ""), _
                                        IIf(Rd("id_sucursal").ToString.Length <> 0, Rd("id_sucursal"), ""), _
                                        IIf(Rd("cvedocto").ToString.Length <> 0, Rd("cvedocto"), ""), _
                                        IIf(Rd("serie").ToString.Length <> 0, Rd("serie"), ""), _
                                        IIf(Rd("serieFiscal").ToString.Length <> 0, Rd("serieFiscal"), ""), _
                                        IIf(Rd("CveTipoDocto").ToString.Length <> 0, Rd("CveTipoDocto"), ""), _
                                        IIf(Rd("folio").ToString.Length <> 0, Rd("folio"), ""), _
                                        IIf(Rd("folioant1").ToString.Length <> 0, Rd("folioant1"), ""), _
                                        IIf(Rd("folioant2").ToString.Length <> 0, Rd("folioant2"), ""), _
                                        IIf(Rd("folioant3").ToString.Length <> 0, Rd("folioant3"), ""))
            End While
        End If

        Text = My.Application.Info.ProductName & " ( Detalles de Documentos Encontrados )"
        Me.Cursor = Cursors.Default
        Rd.Close()
        Rd = Nothing
        Exit Sub

L0:
        Me.Cursor = Cursors.Default
        If Rd IsNot Nothing Then Rd.Close()
        Rd = Nothing
        MsgBox(Err.Description, , "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' Inserts the typed type as a new ACTIVO record. It stamps the user, IP, equipment and MAC
    ''' from globals, and the server's current time from GETDATE.
    ''' </summary>
    Private Function insertarTipDoc() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql &= "INSERT INTO CLI_TipoDoctos (id_empresa, tipo, subtipo, naturaleza,  ctactb_AfContableAlm, "
        Sql &= "CveTipoDocto, c_TipoComprobante, Asistente, Estatus, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC)  "
        Sql &= "VALUES (@id_empresa, @tipo, @subtipo, @naturaleza, @ctactb_AfContableAlm, @CveTipoDocto, "
        Sql &= "@c_TipoComprobante, NULL, 'ACTIVO', @Id_Usuario_Alta, GETDATE(), @Ip, @Equipo, @MAC) "
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        ' The combo's text is used, which is the company id itself because the display and value
        ' columns both hold id_empresa.
        Cmd.Parameters.AddWithValue("@id_empresa", Me.cmb_Empresa.Text)
        Cmd.Parameters.AddWithValue("@tipo", Me.txt_tip.Text)
        Cmd.Parameters.AddWithValue("@subtipo", Me.txt_subtip.Text)
        Cmd.Parameters.AddWithValue("@naturaleza", IIf(Me.cmb_naturaleza.Text.Length <> 0, Me.cmb_naturaleza.Text, ""))
        Cmd.Parameters.AddWithValue("@ctactb_AfContableAlm", Me.txt_AfContable.Text)
        Cmd.Parameters.AddWithValue("@CveTipoDocto", Me.txt_CveTipDoc.Text)
        Cmd.Parameters.AddWithValue("@c_TipoComprobante", Me.txt_TipComp.Text)
        Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.ExecuteNonQuery()
        ' Success returns here, so the L0 block below runs only when an error occurred.
        Return True

L0:
        insertarTipDoc = False
        MsgBox(Err.Description, vbCritical, "Error ( InsertaTipoDoc )")
    End Function

    ''' <summary>
    ''' Deletes one branch's detail rows when the button column is clicked on a row that has a
    ''' company. After the user confirms, the grid is reloaded.
    ''' </summary>
    Private Sub GridDetalle_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDetalle.CellClick
        If e.ColumnIndex >= 0 AndAlso UCase(Me.GridDetalle.Columns(e.ColumnIndex).Name) = "BTN_ELIMINAR" AndAlso GridDetalle.Rows.Count >= 1 AndAlso Me.GridDetalle.Rows(Me.GridDetalle.CurrentCell().RowIndex).Cells("Col_Empresa").Value.ToString <> "" Then
            'PUEDE ELIMINAR
            Dim Empresa As String = Me.GridDetalle.Rows(Me.GridDetalle.CurrentCell().RowIndex).Cells("Col_Empresa").Value.ToString
            Dim Sucursal As String = Me.GridDetalle.Rows(Me.GridDetalle.CurrentCell().RowIndex).Cells("Col_sucursal").Value.ToString
            Dim Doc As String = Me.txt_T_Tipo.Text
            Dim SubTip As String = Me.txt_T_SubTipo.Text
            If MsgBox("Deseas eliminar este documento de la sucursal " & Sucursal & "?" _
                      , MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                      "Confirmar Eliminacion") = MsgBoxResult.Yes Then
                If EliminaDetalleDoc(Empresa, Sucursal, Doc, SubTip) Then
                    MsgBox("Detalle eliminado correctamente")
                    LLenarGridDet()
                Else
                    MsgBox("Error al elimiar esta relación....")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes every detail row of the type for the given company and branch. The result is preset
    ''' to True and becomes False only through the error handler.
    ''' </summary>
    Private Function EliminaDetalleDoc(ByVal Empr As String, ByVal Suc As String, ByVal Tip As String, ByVal SubT As String) As Boolean
        EliminaDetalleDoc = True
        On Error GoTo L0
        Dim Sql As String = ""
        ' Series are not part of the condition, so a branch with series A and B loses both rows in
        ' one click.
        Sql &= " DELETE CLI_TipoDoctosDet WHERE id_empresa = @id_empresa AND id_sucursal = @Sucursal AND subtipo = @subtipo AND tipo = @tipo"
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@id_empresa", Empr)
        Cmd.Parameters.AddWithValue("@tipo", Tip)
        Cmd.Parameters.AddWithValue("@Sucursal", Suc)
        Cmd.Parameters.AddWithValue("@subtipo", SubT)
        Cmd.ExecuteNonQuery()
        Return True
L0:
        EliminaDetalleDoc = False
        MsgBox(Err.Description, vbCritical, "Error ( EliminaDetalleDoc )")
    End Function

    ''' <summary>
    ''' Updates the header and its detail rows in a single command, moving them from the saved key
    ''' to the values typed in the capture fields.
    ''' </summary>
    Private Function ModificarDocto() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        Sql &= "UPDATE CLI_TipoDoctos SET id_empresa = @id_empresa, tipo = @tipo, subtipo = @subtipo, naturaleza = @naturaleza,  "
        Sql &= "ctactb_AfContableAlm = @ctactb_AfContableAlm, CveTipoDocto = @CveTipoDocto, c_TipoComprobante = @c_TipoComprobante,   "
        Sql &= "Id_Usuario_fum = @Id_Usuario_fum, Fum = GETDATE(), Ip = @Ip, MAC = @MAC, Equipo = @Equipo "
        ' The WHERE clause uses the key saved when Modificar was pressed, which is what lets
        ' company, tipo and subtipo themselves be edited. Rows in CLI_TipoDoctosDet are moved to
        ' the new key in the same batch.
        Sql &= "WHERE id_empresa = @id_empresaorig AND tipo = @tipoorig AND subtipo = @subtipoorig; "
        Sql &= "UPDATE CLI_TipoDoctosDet SET id_empresa = @id_empresa, tipo = @tipo, subtipo = @subtipo "
        Sql &= "WHERE id_empresa = @id_empresaorig AND tipo = @tipoorig AND subtipo = @subtipoorig"
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        ' The original key comes from the fields set by cmdModificar_Click. The Grid_CellClick
        ' guard keeps those fields unchanged while modify mode is pending.
        Cmd.Parameters.AddWithValue("@id_empresaorig", Empresa)
        Cmd.Parameters.AddWithValue("@tipoorig", Tipo)
        Cmd.Parameters.AddWithValue("@subtipoorig", Subtipo)
        Cmd.Parameters.AddWithValue("@id_empresa", Me.cmb_Empresa.Text)
        Cmd.Parameters.AddWithValue("@tipo", Me.txt_tip.Text)
        Cmd.Parameters.AddWithValue("@subtipo", Me.txt_subtip.Text)
        Cmd.Parameters.AddWithValue("@naturaleza", IIf(Me.cmb_naturaleza.Text.Length <> 0, Me.cmb_naturaleza.Text, ""))
        Cmd.Parameters.AddWithValue("@ctactb_AfContableAlm", Me.txt_AfContable.Text)
        Cmd.Parameters.AddWithValue("@CveTipoDocto", Me.txt_CveTipDoc.Text)
        Cmd.Parameters.AddWithValue("@c_TipoComprobante", Me.txt_TipComp.Text)
        Cmd.Parameters.AddWithValue("@Id_Usuario_fum", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.ExecuteNonQuery()
        Return True

L0:
        ModificarDocto = False
        MsgBox(Err.Description, vbCritical, "Error ( ModificarDocto )Then")
    End Function

    ''' <summary>
    ''' Toggles the type's status rather than deleting it. A current value of ACTIVO becomes
    ''' INACTIVO, and any other value, including NULL, becomes ACTIVO.
    ''' </summary>
    Private Function EliminarDocto() As Boolean
        On Error GoTo L0
        Dim Sql As String = ""
        ' The subquery reads the current status of the same key. A NULL status makes the
        ' comparison unknown, so IIF takes its last branch and sets 'ACTIVO'.
        Sql &= "UPDATE CLI_TipoDoctos Set Estatus = IIF((Select Estatus FROM CLI_TipoDoctos WHERE id_empresa = @id_empresa And tipo = @tipo And subtipo = @subtipo)  "
        Sql &= "= 'ACTIVO', 'INACTIVO', 'ACTIVO'), Id_Usuario_fum = @Id_Usuario_fum, Fum= GETDATE(), Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
        Sql &= "WHERE id_empresa = @id_empresa AND tipo = @tipo AND subtipo = @subtipo "
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer())
        ' The key is read from the locked capture fields that TraerDatosTipo filled, not from the
        ' saved Tipo/Subtipo/Empresa fields.
        Cmd.Parameters.AddWithValue("@id_empresa", Me.cmb_Empresa.Text)
        Cmd.Parameters.AddWithValue("@tipo", Me.txt_tip.Text)
        Cmd.Parameters.AddWithValue("@subtipo", Me.txt_subtip.Text)
        Cmd.Parameters.AddWithValue("@Id_Usuario_fum", Glb_Usuario)
        Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        Cmd.ExecuteNonQuery()
        Return True

L0:
        EliminarDocto = False
        MsgBox(Err.Description, , "Error ( EliminarDocto )")
    End Function

    ''' <summary>
    ''' Applies per-form permissions from Glb_dtAccesos_Perfil. Rows whose third column names this
    ''' form's class are checked, and columns 4 to 7 must equal "1" for new, modify, delete and
    ''' consult to stay enabled.
    ''' </summary>
    Private Sub Permisos()
        'Si tiene permisos restringidos ejecuta cambios
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each Permiso As DataRow In Glb_dtAccesos_Perfil.Rows
                ' Comparing against the runtime class name case-insensitively means that
                ' "FRMTIPODOCTOS" in the permission table matches this form.
                If UCase(Permiso(2).ToString) = UCase(Me.GetType.Name) Then
                    If Permiso(4).ToString <> "1" Then
                        'Boton Nuevo   
                        Me.pnl_bt_Nu.Enabled = False
                    End If
                    ' Without modify permission the detail panel is locked too, which blocks
                    ' adding and deleting branch rows.
                    If Permiso(5).ToString <> "1" Then
                        'Boton Modificar     
                        Me.pnl_bt_Mod.Enabled = False
                        Me.pnl_detalle.Enabled = False
                    End If

                    If Permiso(6).ToString <> "1" Then
                        'Boton Eliminar
                        Me.pnl_bt_Eli.Enabled = False
                    End If
                    If Permiso(7).ToString <> "1" Then
                        'Boton Consultar
                        Me.pnl_bt_Con.Enabled = False
                    End If
                End If
            Next
        End If
    End Sub
End Class
