''' <summary>
''' Maintains the access rows that tie a profile to the forms of a module, across two tabs. The
''' general tab lists every profile with counts of distinct modules and forms that have access rows.
''' A click on a profile's Id_Perfil cell stores iId_Perfil and swaps to the detail tab. There,
''' RellenaGrid loads that profile's accesses for the chosen module into dtDatosTemp, which is bound
''' to Grid. The new, modify and delete buttons set AccionForma, and Aceptar reads it to pick a
''' stored-procedure helper and reload the grid. CrearDtTemp must run before any RellenaGrid,
''' because the copy loop writes into named columns.
''' </summary>
Public Class frmAccesos
    Dim Forma As String
    ''' <summary>
    ''' Pending action for Aceptar and CmdCancela, compared with the Accion_ constants. It is reset
    ''' to 0 after a successful commit, a cancel, or a module change.
    ''' </summary>
    Dim AccionForma As Integer
    ''' <summary>
    ''' Stays 0 while the module combo is first filled, so CmbModulo_SelectedIndexChanged skips
    ''' refilling the form combo during Load. Set to 1 once both combos are bound.
    ''' </summary>
    Dim cbo As Integer
    ''' <summary>
    ''' Profile chosen on the general tab and used by EstableceSql, pubRellenarCboForma and the
    ''' insert parameters. It is 0 until a profile row is clicked.
    ''' </summary>
    Dim iId_Perfil As Integer

    ''' <summary>
    ''' Bound to Grid and also handed whole to SP_SetUpdateAccesos, so permission flags toggled in
    ''' the grid reach the save through this table.
    ''' </summary>
    Dim dtDatosTemp As New DataTable("dtDatosTemp")
    ''' <summary>
    ''' Scratch row reused by RellenaGrid for each record read.
    ''' </summary>
    Dim RowTemDetalle As DataRow

    ''' <summary>
    ''' Builds the column schema that RellenaGrid fills by name. Adding a column name twice makes
    ''' DataTable throw, so callers clear Columns first, as Load does.
    ''' </summary>
    Sub CrearDtTemp()

        dtDatosTemp.Columns.Add("Id_Acceso", GetType(Integer))
        dtDatosTemp.Columns.Add("Perfil", GetType(String))
        dtDatosTemp.Columns.Add("Modulo", GetType(String))
        dtDatosTemp.Columns.Add("Forma", GetType(String))
        dtDatosTemp.Columns.Add("LeerDatos", GetType(Boolean))
        dtDatosTemp.Columns.Add("InsertarDatos", GetType(Boolean))
        dtDatosTemp.Columns.Add("ActualizarDatos", GetType(Boolean))
        dtDatosTemp.Columns.Add("EliminarDatos", GetType(Boolean))
        dtDatosTemp.Columns.Add("Usuario", GetType(String))
        dtDatosTemp.Columns.Add("FUM", GetType(String))
    End Sub

    ''' <summary>
    ''' The action buttons and the Aceptar/Cancela pair are switched as opposites: modify and delete
    ''' turn actions off and options on, and accept or cancel reverse that.
    ''' </summary>
    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    ''' <summary>
    ''' Only refreshes the user and date fields to the global user and today's short date;
    ''' checkboxes, combos and AccionForma are left alone.
    ''' </summary>
    Private Sub Reset()

        'Fijando Usuario y Fum
        TxtUsuario.Text = ""
        TxtUsuario.Text = Trim(Glb_Usuario)
        TxtFum.Text = Date.Now.ToShortDateString

    End Sub

    Private Sub frmAccesos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AccionForma = 0
        ' Clearing first lets CrearDtTemp re-add the same column names without a duplicate-name
        ' exception.
        dtDatosTemp.Columns.Clear()
        ' Detaching the detail page leaves only the general tab visible until a profile is picked.
        TabDetalle.Parent = Nothing
        CrearDtTemp()

        ' Binding the module combo can raise SelectedIndexChanged; with cbo at 0 that handler
        ' still reloads the grid but does not refill the form combo.
        cbo = 0
        pubRellenarCboModulo(CmbModulo, False)
        cbo = 1
        ' At load iId_Perfil is still 0, so this first list excludes only forms already granted to
        ' a profile with id 0.
        pubRellenarCboForma(CmbForma, CmbModulo.SelectedValue, iId_Perfil, False)

        ' Blanked after binding so no module, form or profile appears selected on the general tab.
        CmbForma.Text = ""
        CmbModulo.Text = ""
        txtPerfil.Text = ""

        'Fijando Usuario y Fum
        TxtUsuario.Text = Trim(Glb_Usuario)
        TxtFum.Text = Date.Now.ToShortDateString

        ' Fills the profile summary first; Permisos then disables the button panels this user may
        ' not use.
        RellenaGridGral()
        Permisos()

    End Sub

    ''' <summary>
    ''' Lists the forms of a module for which the profile has no access row yet, so the combo offers
    ''' only forms that can still be granted. When Todas is set, a (0, "TODAS") row is appended and
    ''' selected. Errors go to a message box.
    ''' </summary>
    Sub pubRellenarCboForma(Combo As ComboBox, Modulo As Integer, Perfil As Integer, Todas As Boolean)

        On Error GoTo L0

        Dim myCmd As SqlClient.SqlCommand
        Dim myAdp As SqlClient.SqlDataAdapter
        Dim myDst As DataSet

        Dim Sql As String
        Sql = " Select f.Id_Forma, f.Descripcion As Forma from Gob_Formas f "
        Sql = Sql & " where f.id_modulo = " & Modulo
        Sql = Sql & " and f.Id_Forma not in (select Id_Forma from Gob_Accesos where id_perfil=" & Perfil & ") "

        myCmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        myAdp = New SqlClient.SqlDataAdapter(myCmd)
        myDst = New DataSet

        myAdp.Fill(myDst)

        If Todas Then myDst.Tables(0).Rows.Add(0, "TODAS")

        Combo.DataSource = myDst.Tables(0)
        ' After Fill, a column's Caption equals its name, so column 1 (the Forma alias) is shown
        ' and column 0 (Id_Forma) is the value.
        Combo.DisplayMember = myDst.Tables(0).Columns(1).Caption
        Combo.ValueMember = myDst.Tables(0).Columns(0).Caption.Trim()

        myCmd = Nothing

        ' SelectedValue 0 is set only after the DataSource is bound, so it lands on the appended
        ' TODAS row.
        If Todas Then
            Combo.SelectedValue = 0
        End If

        Exit Sub
L0:
        MsgBox(Err.Description, vbOKOnly, "Error (pubRellenarCboForma)")
    End Sub

    ''' <summary>
    ''' Runs the EstableceSql query and copies each record into dtDatosTemp, then rebinds Grid and
    ''' shows the record count in the title. On error it restores the cursor, closes the reader and
    ''' shows the message.
    ''' </summary>
    Private Sub RellenaGrid()

        On Error GoTo L0

        Dim myreader As SqlClient.SqlDataReader
        Dim mycmd As SqlClient.SqlCommand
        Dim contador As Int32
        Dim Sql As String
        Sql = EstableceSql()

        mycmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' The module is matched by its display text, because EstableceSql compares M.Modulo, the
        ' name column, not an id.
        mycmd.Parameters.AddWithValue("@Modulo", CmbModulo.Text)
        ' Uses the same non-empty test as EstableceSql's LIKE clause. If one changes without the
        ' other, the SQL names @Forma without declaring it.
        If txt_f_form.Text.Length <> 0 Then mycmd.Parameters.AddWithValue("@Forma", txt_f_form.Text)
        myreader = mycmd.ExecuteReader()
        Cursor = Cursors.WaitCursor
        ' Cleared before reading so the table holds only this query's rows.
        dtDatosTemp.Rows.Clear()

        If myreader.HasRows Then
            While myreader.Read()
                RowTemDetalle = dtDatosTemp.NewRow()
                ' Trim turns each field into text; assigning it back converts to the column type,
                ' e.g. "12" to Integer 12 and "True" to Boolean.
                RowTemDetalle.Item("Id_Acceso") = Trim(myreader("Id_Acceso"))
                RowTemDetalle.Item("Perfil") = Trim(myreader("Perfil"))
                RowTemDetalle.Item("Modulo") = Trim(myreader("Modulo"))
                RowTemDetalle.Item("Forma") = Trim(myreader("Forma"))
                RowTemDetalle.Item("LeerDatos") = Trim(myreader("LeerDatos"))
                RowTemDetalle.Item("InsertarDatos") = Trim(myreader("InsertarDatos"))
                RowTemDetalle.Item("ActualizarDatos") = Trim(myreader("ActualizarDatos"))
                RowTemDetalle.Item("EliminarDatos") = Trim(myreader("EliminarDatos"))
                RowTemDetalle.Item("Usuario") = Trim(myreader("Id_usuario"))
                RowTemDetalle.Item("FUM") = Trim(myreader("FUM"))
                dtDatosTemp.Rows.Add(RowTemDetalle)
                ' Feeds the title; three rows give "( 3Formas Encontradas)".
                contador = contador + 1
            End While
        End If

        Grid.DataSource = dtDatosTemp
        Me.Text = My.Application.Info.ProductName & " ( " & contador & "Formas Encontradas)"
        Cursor = Cursors.Default
        ' Closes the reader so the shared connection can run its next command, since a connection
        ' allows one open reader unless multiple active result sets are enabled.
        myreader.Close()

        mycmd = Nothing

        Exit Sub
L0:
        Cursor = Cursors.Default
        mycmd = Nothing
        If myreader IsNot Nothing Then myreader.Close()
        myreader = Nothing
        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGrid )")

    End Sub


    ''' <summary>
    ''' Returns the access query for the current profile, joining profiles, forms and modules,
    ''' newest FUM first. Because the WHERE tests M.Modulo and P.Id_Perfil, rows whose left joins
    ''' find no match drop out as well.
    ''' </summary>
    Private Function EstableceSql() As String

        Dim Sql As String
        Sql = ""
        Sql = Sql & " select "
        Sql = Sql & " A.Id_Acceso, "
        Sql = Sql & " M.Modulo, "
        Sql = Sql & " P.Perfil, "
        Sql = Sql & " F.Descripcion As Forma, "
        Sql = Sql & " A.LeerDatos, "
        Sql = Sql & " A.InsertarDatos, "
        Sql = Sql & " A.ActualizarDatos, "
        Sql = Sql & " A.EliminarDatos, "
        Sql = Sql & " A.Id_Usuario, "
        Sql = Sql & " A.Fum "
        Sql = Sql & " FROM Gob_Accesos A "
        Sql = Sql & " LEFT JOIN Gob_Perfiles P ON A.Id_Perfil =  P.id_perfil "
        Sql = Sql & " LEFT JOIN Gob_Formas F ON A.Id_Forma =  F.Id_Forma "
        Sql = Sql & " LEFT Join Gob_Modulos M ON F.Id_Modulo =  M.Id_Modulo "
        Sql = Sql & " WHERE A.Id_Acceso <> 0 "

        Sql = Sql & " And M.Modulo = @Modulo "
        ' The profile is written into the text rather than passed as a parameter. While iId_Perfil
        ' is still 0, only a profile with id 0 can match.
        Sql = Sql & " And P.Id_Perfil = '" & iId_Perfil & "' "

        ' Contains-match on the form name: a filter of "Cli" matches "Clientes".
        If txt_f_form.Text.Length <> 0 Then Sql = Sql & " And F.Forma LIKE '%' + @Forma + '%' "
        Sql = Sql & " Order By A.Fum Desc "

        EstableceSql = Sql

    End Function

    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Loads one access row by id into the detail controls and returns True if it was found. A
    ''' missing row or an error returns False.
    ''' </summary>
    Function TraerDatosAcceso(Id_Acceso As String) As Boolean

        On Error GoTo L0

        Dim myreader As SqlClient.SqlDataReader
        Dim mycmd As SqlClient.SqlCommand
        Dim Sql As String

        Sql = ""
        Sql = Sql & " SELECT "
        Sql = Sql & " A.Id_Acceso, "
        Sql = Sql & " A.Id_Perfil, "
        Sql = Sql & " F.Id_modulo, "
        Sql = Sql & " A.Id_Forma, "
        Sql = Sql & " A.LeerDatos, "
        Sql = Sql & " A.InsertarDatos, "
        Sql = Sql & " A.ActualizarDatos, "
        Sql = Sql & " A.EliminarDatos, "
        Sql = Sql & " U.usuario, "
        Sql = Sql & " A.Fum "
        Sql = Sql & " FROM Gob_Accesos A "
        Sql = Sql & " LEFT JOIN Gob_Formas F on A.Id_Forma = F.Id_Forma "
        Sql = Sql & " LEFT join Gob_Usuarios U on A.Id_Usuario = U.id "
        Sql = Sql & " WHERE A.Id_Acceso = @Id_Acceso"

        mycmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' The id is trimmed and sent as a string parameter.
        mycmd.Parameters.AddWithValue("@Id_Acceso", Trim(Id_Acceso))
        myreader = mycmd.ExecuteReader()
        TraerDatosAcceso = False
        If myreader.HasRows Then

            While myreader.Read()
                ' If the selected module actually changes, CmbModulo_SelectedIndexChanged runs
                ' here, refilling CmbForma and reloading the grid before the next line picks the
                ' form.
                CmbModulo.SelectedValue = myreader("id_modulo")
                CmbForma.SelectedValue = myreader("Id_Forma")
                ChkConsultar.Checked = CBool(myreader("LeerDatos"))
                ChkInsertar.Checked = CBool(myreader("InsertarDatos"))
                ChkModificar.Checked = CBool(myreader("ActualizarDatos"))
                ChkEliminar.Checked = CBool(myreader("EliminarDatos"))
                ' Shows the last-modified timestamp with the day first, e.g. 05/03/2024 14:07:09.
                TxtFum.Text = Format(myreader("FUM"), "dd/MM/yyyy HH:mm:ss")
            End While
            TraerDatosAcceso = True
        End If
        myreader.Close()
        mycmd = Nothing

        Exit Function
L0:
        mycmd = Nothing
        If myreader IsNot Nothing Then myreader.Close()
        myreader = Nothing
        TraerDatosAcceso = False
        MsgBox(Err.Description, vbOKOnly, "Error (TraerDatosForma)")
    End Function

    Private Sub BotonExportarAExcel_Click(sender As Object, e As EventArgs)
        If MsgBox("Deseas exportar la informacion mostrada en el Grid a Microsoft Excel", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor

            Cursor = Cursors.Default
        End If

    End Sub

    Private Sub CmdSalir_Click(sender As Object, e As EventArgs)
        Reset()
        dtDatosTemp.Columns.Clear()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits AccionForma. Insert sends ten values taken from the profile, combos, checkboxes and
    ''' user id. Delete sends two values, the second being the current row's COLID. Modify sends
    ''' dtDatosTemp itself. In every branch element 1 of the result equal to 0 means success and the
    ''' grid is reloaded; on failure the method exits before Reset, leaving AccionForma unchanged.
    ''' </summary>
    Sub Aceptar()

        Dim Sp_Parameters() As String
        Dim Sp_Result() As String

        If AccionForma = Accion_Insertar Then

            ' ReDim 9 gives indices 0 to 9. The array is String, so numbers and checkbox states
            ' are stored as text such as "True".
            ReDim Sp_Parameters(9)
            If ChkTodos.Checked Then
                ' Element 0 is 2 when ChkTodos is checked, otherwise 1.
                Sp_Parameters(0) = 2
            Else
                Sp_Parameters(0) = 1
            End If
            Sp_Parameters(1) = 0
            Sp_Parameters(2) = iId_Perfil
            Sp_Parameters(3) = CmbModulo.SelectedValue
            Sp_Parameters(4) = CmbForma.SelectedValue
            Sp_Parameters(5) = ChkConsultar.Checked
            Sp_Parameters(6) = ChkInsertar.Checked
            Sp_Parameters(7) = ChkModificar.Checked
            Sp_Parameters(8) = ChkEliminar.Checked
            Sp_Parameters(9) = Glb_Id_Usuario

        ElseIf AccionForma = Accion_Eliminar Then

            ReDim Sp_Parameters(1)
            Sp_Parameters(0) = 0
            Sp_Parameters(1) = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("COLID").Value

        End If

        ReDim Sp_Result(2)

        Select Case AccionForma
            Case Accion_Insertar

                ' Rows are cleared before the call and refilled only by RellenaGrid on success, so
                ' after a failure the grid stays empty until the next refresh.
                dtDatosTemp.Rows.Clear()
                Sp_Result = SP_SetAccesos(Sp_Parameters)

                If Val(Sp_Result(1)) = 0 Then
                    MsgBox("El Movimiento Ha Sido Dado De Alta Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                    Cursor = Cursors.Default

                    RellenaGrid()

                Else
                    MsgBox("El movimiento no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Movimiento Maquinaria")

                    Exit Sub
                End If


            Case Accion_Modificar

                ' The whole bound table is sent, so the flags flipped in Grid_CellClick are what
                ' get saved.
                Sp_Result = SP_SetUpdateAccesos(dtDatosTemp)

                If Val(Sp_Result(1)) = 0 Then
                    MsgBox("El Movimiento Ha Sido Modificado Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                    Cursor = Cursors.Default

                    RellenaGrid()

                Else
                    MsgBox("El movimiento no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Movimiento Maquinaria")

                    Exit Sub
                End If

            Case Accion_Eliminar

                dtDatosTemp.Rows.Clear()
                Sp_Result = SP_SetDeleteAccesos(Sp_Parameters)

                If Val(Sp_Result(1)) = 0 Then
                    MsgBox("El Movimiento Ha Sido Eliminado Correctamente", MsgBoxStyle.Information, "Movimiento Maquinaria")
                    Cursor = Cursors.Default

                    ' A deleted access makes its form grantable again, so the form combo is
                    ' refilled, with the same cbo guard as a module change.
                    If cbo = 1 And CmbModulo.Items.Count > 0 Then
                        pubRellenarCboForma(CmbForma, CmbModulo.SelectedValue, iId_Perfil, False)
                    End If

                    RellenaGrid()

                Else
                    MsgBox("El movimiento no pudo registrarse Correctamente, verifique informacion e intente nuevamente ", MsgBoxStyle.Information, "Movimiento Maquinaria")

                    Exit Sub
                End If
        End Select

        ' Reached only after a successful branch, or when AccionForma matches none of the three
        ' cases.
        Reset()
        AccionForma = 0
        Me.Text = My.Application.Info.ProductName


    End Sub

    ''' <summary>
    ''' Reloads forms and accesses for the new module. Zeroing AccionForma drops any armed action,
    ''' but the button states are not changed.
    ''' </summary>
    Private Sub CmbModulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbModulo.SelectedIndexChanged
        If cbo = 1 And CmbModulo.Items.Count > 0 Then
            pubRellenarCboForma(CmbForma, CmbModulo.SelectedValue, iId_Perfil, False)
        End If
        RellenaGrid()
        AccionForma = 0
    End Sub

    ''' <summary>
    ''' The grid query filters by module and the form text box, not by this combo, so this only
    ''' refreshes the same data.
    ''' </summary>
    Private Sub CmbForma_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbForma.SelectedIndexChanged

        RellenaGrid()

    End Sub

    Private Sub CmbPerfiles_SelectedIndexChanged(sender As Object, e As EventArgs)

        RellenaGrid()

    End Sub

    ''' <summary>
    ''' Reads the clicked row's profile into iId_Perfil before the column test, so a click on any
    ''' column changes the selected profile, while only the Id_Perfil column switches to the detail
    ''' tab.
    ''' </summary>
    Private Sub GridAccesosPerfiles_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAccesosPerfiles.CellContentClick
        If e.RowIndex >= 0 Then

            Dim Perfil As String
            Perfil = GridAccesosPerfiles.Rows(GridAccesosPerfiles.CurrentCell.RowIndex).Cells("Perfil").Value
            iId_Perfil = GridAccesosPerfiles.Rows(GridAccesosPerfiles.CurrentCell.RowIndex).Cells("Id_Perfil").Value

            If Perfil IsNot Nothing AndAlso (GridAccesosPerfiles.Columns(e.ColumnIndex).Name = "Id_Perfil" And GridAccesosPerfiles.CurrentCell.RowIndex <= (GridAccesosPerfiles.Rows.Count - 1) And GridAccesosPerfiles.Rows.Count >= 1) Then
                TabDetalle.Parent = SSTab
                ' Under Mono an added page shows only once it is selected.
                SSTab.SelectedTab = TabDetalle
                TabGeneral.Parent = Nothing
                ' Runs after iId_Perfil is set, so the grid shows the newly picked profile.
                RellenaGrid()

                ' Refilled for the new profile so that forms it already has drop out of the list.
                pubRellenarCboForma(CmbForma, CmbModulo.SelectedValue, iId_Perfil, False)

                txtPerfil.Text = Perfil


            End If

        End If
    End Sub

    Private Sub btn_salir_Click(sender As Object, e As EventArgs) Handles btn_salir.Click
        Reset()
        Me.Close()
    End Sub

    ''' <summary>
    ''' On every key release, blanks the detail fields and re-queries the profile summary with the
    ''' filter text.
    ''' </summary>
    Private Sub txt_F_Perfil_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_F_Perfil.KeyUp
        txtPerfil.Text = ""
        CmbModulo.Text = ""
        CmbForma.Text = ""
        RellenaGridGral()
    End Sub

    Private Sub BtnRefrescar_G1_Click(sender As Object, e As EventArgs) Handles BtnRefrescar_G1.Click
        txtPerfil.Text = ""
        CmbModulo.Text = ""
        CmbForma.Text = ""
        RellenaGridGral()
    End Sub

    ''' <summary>
    ''' Fills the profile summary with correlated subqueries that count, per profile, the distinct
    ''' modules and forms reached through its access rows. Inner joins skip accesses whose form or
    ''' module is missing. For example, grants to three forms spread over two modules show Modulos 2
    ''' and Formas 3.
    ''' </summary>
    Private Sub RellenaGridGral()

        On Error GoTo L0

        Dim myreader As SqlClient.SqlDataReader
        Dim mycmd As SqlClient.SqlCommand
        Dim contador As Int32
        Dim Sql As String
        Sql = " Select Pe.Id_Perfil,Pe.Perfil,"
        Sql = Sql & " (Select count(distinct(M.Modulo)) "
        Sql = Sql & " from Gob_Accesos A "
        Sql = Sql & " inner join Gob_Perfiles P on A.Id_Perfil=P.Id_Perfil "
        Sql = Sql & " inner join Gob_Formas F on A.Id_Forma = F.Id_Forma "
        Sql = Sql & " inner join Gob_Modulos M on F.Id_Modulo=M.Id_Modulo "
        Sql = Sql & " Where P.Id_Perfil= Pe.id_Perfil) as Modulos, "
        Sql = Sql & " (Select count(distinct(F.Id_Forma))"
        Sql = Sql & " From Gob_Accesos A "
        Sql = Sql & " inner join Gob_Perfiles P on A.Id_Perfil=P.Id_Perfil "
        Sql = Sql & " inner join Gob_Formas F on A.Id_Forma = F.Id_Forma "
        Sql = Sql & " Where P.Id_Perfil= Pe.id_Perfil) as Formas "
        Sql = Sql & " From Gob_Perfiles Pe "

        ' The previous fragment ends in a space, so the WHERE clause is joined correctly; the
        ' filter is a contains-match on the profile name.
        If txt_F_Perfil.Text.Length <> 0 Then Sql = Sql & "WHERE Pe.Perfil LIKE '%' + @Perfil + '%' "
        Sql = Sql & " Order by Pe.id_Perfil"

        mycmd = New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        If txt_F_Perfil.Text.Length <> 0 Then mycmd.Parameters.AddWithValue("@Perfil", txt_F_Perfil.Text)
        myreader = mycmd.ExecuteReader()
        Cursor = Cursors.WaitCursor
        GridAccesosPerfiles.Rows.Clear()
        If myreader.HasRows Then
            While myreader.Read()
                ' Values are added positionally, so they must follow the grid's column order; the
                ' click handler later reads the cells named Perfil and Id_Perfil.
                GridAccesosPerfiles.Rows.Add(Trim(myreader("Id_Perfil")), Trim(myreader("Perfil")), Trim(myreader("Modulos")), Trim(myreader("Formas")))
                contador = contador + 1
            End While
        End If
        ' The caption text is shared with RellenaGrid, but here contador counts profiles.
        Me.Text = My.Application.Info.ProductName & " ( " & contador & "Formas Encontradas)"
        Cursor = Cursors.Default
        myreader.Close()

        mycmd = Nothing

        Exit Sub
L0:
        Cursor = Cursors.Default
        mycmd = Nothing
        If myreader IsNot Nothing Then myreader.Close()
        myreader = Nothing
        MsgBox(Err.Description, vbOKOnly, "Error ( RellenaGrid )")

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Inserts right away, without the accept step, as long as the form combo has at least one
    ''' entry. It then refreshes the form list, so the granted form disappears, and refreshes the
    ''' summary counts.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        If CmbForma.Items.Count >= 1 Then
            AccionForma = Accion_Insertar
            Call Aceptar()

            pubRellenarCboForma(CmbForma, CmbModulo.SelectedValue, iId_Perfil, False)

            RellenaGridGral()

            ActivaAcciones()
            DesActivaOpciones()
        Else
            MsgBox("Sin más formas para este módulo")
        End If

    End Sub

    ''' <summary>
    ''' Only arms the modify mode, in which Grid_CellClick toggles flags; nothing is saved until
    ''' CmdAceptar.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click

        If Grid.Rows.Count >= 1 Then
            AccionForma = Accion_Modificar
            DesActivaAcciones()
            ActivaOpciones()
        Else
            MsgBox("No hay accesos para modificar")
        End If

    End Sub

    ''' <summary>
    ''' Only arms deletion of the current Grid row; the stored-procedure call happens in Aceptar.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count >= 1 Then
            AccionForma = Accion_Eliminar
            DesActivaAcciones()
            ActivaOpciones()
        Else
            MsgBox("No hay accesos para eliminar")
        End If

    End Sub

    ''' <summary>
    ''' Buttons are swapped back before Aceptar runs, so the actions are re-enabled whether or not
    ''' the commit succeeds.
    ''' </summary>
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ActivaAcciones()
        DesActivaOpciones()
        Call Aceptar()
    End Sub

    ''' <summary>
    ''' Confirms the cancel for the armed action and resets the user and date fields. For Modificar
    ''' it also reloads the grid, discarding flag toggles held in dtDatosTemp.
    ''' </summary>
    Private Sub CmdCancela_Click(sender As Object, e As EventArgs) Handles CmdCancela.Click

        Select Case AccionForma

            Case Accion_Insertar
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
            Case Accion_Modificar
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
                RellenaGrid()
            Case Accion_Eliminar
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
            Case 5, 6, 7
                MsgBox("Accion Cancelada", MsgBoxStyle.Exclamation, "Cancelar")
                Reset()
            Case 3
                Reset()
        End Select

        AccionForma = 0

        ActivaAcciones()
        DesActivaOpciones()

        Me.Text = My.Application.Info.ProductName

    End Sub

    ''' <summary>
    ''' In modify mode, a click on one of the four permission columns flips that flag in the current
    ''' row. The column name is mapped to cell indexes 4 to 7.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick


        Dim Columna As Integer

        If e.ColumnIndex < 0 Then Exit Sub

        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
            Exit Sub
        Else
            Select Case Grid.Columns(e.ColumnIndex).Name.Trim
                Case "COLLEER"
                    Columna = 4
                Case "COLINSERTAR"
                    Columna = 5
                Case "COLACTUALIZAR"
                    Columna = 6
                Case "COLELIMINAR"
                    Columna = 7
            End Select
        End If


        If AccionForma = Accion_Modificar Then
            ' A Boolean cell is flipped: False becomes True and True becomes False.
            If Grid.Rows(Grid.CurrentCell.RowIndex).Cells(Columna).Value = True Or Grid.Rows(Grid.CurrentCell.RowIndex).Cells(Columna).Value = False Then

                If Grid.Rows(Grid.CurrentCell.RowIndex).Cells(Columna).Value = False Then
                    Grid.Rows(Grid.CurrentCell.RowIndex).Cells(Columna).Value = True
                Else
                    Grid.Rows(Grid.CurrentCell.RowIndex).Cells(Columna).Value = False
                End If

            End If
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Reset()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reverses the profile click: reattaches and selects the general tab, then detaches the detail
    ''' tab.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TabGeneral.Parent = SSTab
        ' Under Mono an added page shows only once it is selected.
        SSTab.SelectedTab = TabGeneral
        TabDetalle.Parent = Nothing

        ActivaAcciones()

        Me.Text = My.Application.Info.ProductName
    End Sub

    ''' <summary>
    ''' Asks for confirmation and exports Grid's contents through Exporta_a_Excel, with a wait
    ''' cursor while it runs.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Cursor = Cursors.WaitCursor
            Call Exporta_a_Excel(Grid)
            Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Each key release re-runs the detail query.
    ''' </summary>
    Private Sub txt_f_perf_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_f_perf.KeyUp
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Each key release re-runs the detail query, which adds the form-name LIKE filter while this
    ''' box has text.
    ''' </summary>
    Private Sub txt_f_form_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_f_form.KeyUp
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Unless the global profile type is "EXCLUYENTE", finds the rows of the global access table
    ''' whose column 2 equals this form's class name, ignoring case. It disables each button panel
    ''' whose flag column (4 to 7) is not "1". Panels are only ever disabled here, so if several
    ''' rows match, any one lacking a flag turns that panel off; for example, column 4 holding "0"
    ''' disables pnl_bt_Nu.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each myRow As DataRow In Glb_dtAccesos_Perfil.Rows
                If UCase(myRow(2).ToString) = UCase(Me.GetType.Name) Then
                    If myRow(4).ToString <> "1" Then pnl_bt_Nu.Enabled = False
                    If myRow(5).ToString <> "1" Then pnl_bt_Mod.Enabled = False
                    If myRow(6).ToString <> "1" Then pnl_bt_Eli.Enabled = False
                    If myRow(7).ToString <> "1" Then pnl_bt_Con.Enabled = False
                End If
            Next
        End If
    End Sub

End Class
