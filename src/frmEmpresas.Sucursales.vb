' Maintains a company's links to its branches and fills its address fields from the postal code.
' The save handler sorts grid rows into checked and unchecked branch ids and compares them with
' SucursalesLista to find links to delete and links to add. It runs one SQL command per link on
' Conexiones.Glb_cnnServer and then reloads the lists. Two postal-code handlers share the same
' cascade: colonias by code, then country and state, then municipalities and localities of that
' state. Permisos disables buttons according to the rows of the profile access table.
Imports System.Data.SqlClient

Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        'Guardar las listas de las sucursales


        ObteneRegZonSuc()
        Dim cont As Integer = 0
        Dim cont_del As Integer = 0
        ' A VB array bound is the last index, so each array has Rows.Count + 1 slots. Slots past
        ' the filled count stay Nothing and reach the set operations below.
        Dim seleccionados(Grid_Suc.Rows.Count) As String
        Dim no_seleccionados(Grid_Suc.Rows.Count) As String


        For Each dtRow As DataGridViewRow In Grid_Suc.Rows
            ' Column 1 holds the check state and column 0 the branch id. Checked ids are packed
            ' from index 0 upward.
            If dtRow.Cells(1).Value = True Then
                seleccionados(cont) = dtRow.Cells(0).Value.ToString
                cont = cont + 1
            End If

            If dtRow.Cells(1).Value = False Then
                no_seleccionados(cont_del) = dtRow.Cells(0).Value.ToString
                cont_del = cont_del + 1
            End If
        Next

        ' Intersect and Except return distinct values. Example: grid ids 1, 3 and 5 with 1 and 3
        ' checked, and SucursalesLista {3, 5}. Then kept is {3}, deleted is {5}, and new is {1,
        ' Nothing}. The Nothing comes from an unused slot.
        Dim relacion_conservada() As String = seleccionados.Intersect(SucursalesLista).ToArray
        Dim relaciones_eliminadas() As String = no_seleccionados.Intersect(SucursalesLista).ToArray
        Dim nuevas_relaciones() As String = seleccionados.Except(relacion_conservada).ToArray

        '------------ agregar ------------------------------

        If MsgBox("Esto agregara o eliminara todas las relaciones de sucursales a la que pertenece, ¿Está  seguro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmacion") = MsgBoxResult.Yes Then

            '----------------eliminar

            Dim err As Boolean = False
            ' Delete and insert failures are tracked separately, so the final messages can report
            ' either or both.
            Dim err_add As Boolean = False


            ' The deletes run before the inserts, each as its own command with no transaction. A
            ' failure stops the remaining deletes, but the ones already executed stay done, and
            ' the insert block still runs.
            Try


                ' UBound of an empty array is -1, so nothing runs when there are no links to
                ' remove.
                For i As Integer = 0 To UBound(relaciones_eliminadas)

                    Dim stError As String = "DELETE Gob_Rel_DirEmpSuc WHERE Id_Empresa = @empresa AND Id_Sucursal = @sucursal "

                    Dim cmd2 As New SqlCommand(stError, Conexiones.Glb_cnnServer)
                    cmd2.Parameters.AddWithValue("@empresa", txt_IdEmpresa.Text)
                    cmd2.Parameters.AddWithValue("@sucursal", relaciones_eliminadas(i))
                    cmd2.ExecuteNonQuery()

                Next
            Catch ex As Exception
                err = True
                MsgBox(ex.Message)
            End Try
            Try

                For i As Integer = 0 To UBound(nuevas_relaciones)


                    ' VB treats a Nothing string as equal to "", so this skips the unused array
                    ' slots that Except carried into the new list.
                    If nuevas_relaciones(i) <> "" Then


                        Dim Str As String = "INSERT INTO Gob_Rel_EmpSuc (Id_Empresa, Id_Sucursal, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC, Estatus) "
                        ' Each new link is written with the literal status ACTIVO. The audit
                        ' columns are filled from the NetVariables user, IP, machine name and MAC.
                        Str += "VALUES(@Id_Empresa, @Id_Sucursal, @Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC, 'ACTIVO') "

                        Dim cmd As New SqlCommand(Str, Conexiones.Glb_cnnServer)
                        cmd.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
                        cmd.Parameters.AddWithValue("@Id_Sucursal", nuevas_relaciones(i))
                        cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(NetVariables.Glb_Usuario))
                        cmd.Parameters.AddWithValue("@Fecha_Alta", DateTime.Now)
                        cmd.Parameters.AddWithValue("@Ip", NetVariables.Glb_IP)
                        cmd.Parameters.AddWithValue("@Equipo", NetVariables.Glb_EQUIPO)
                        cmd.Parameters.AddWithValue("@MAC", NetVariables.Glb_MAC)
                        cmd.ExecuteNonQuery()

                    End If


                Next
            Catch ex As Exception
                err_add = True
                MsgBox(ex.Message)
            End Try


            If err_add = True Then
                MsgBox("Error al agregar sucursales")
            End If

            If err = True Then
                MsgBox("Error al eliminar relación de sucursales")
            End If

            ' The success message appears only when neither block caught an exception.
            If (err_add = False And err = False) Then
                MsgBox("Sucursales modificadas correctamente")

            End If
            ObteneRegZonSuc()
            llenarCKLSucursales()
        End If


        ' This runs whatever the user answered, so a cancelled save still reloads the lists and
        ' grid.
        ObteneRegZonSuc()
        llenarCKLSucursales()

    End Sub

    Private Sub btn_Cer_Click(sender As Object, e As EventArgs) Handles btn_Cer.Click
        ' Only the file name is kept, not its folder, because SafeFileName drops the path.
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        Dim NuevoArch As New OpenFileDialog
        NuevoArch.Filter = "Archivos cer|*.cer"
        NuevoArch.FilterIndex = 1
        NuevoArch.RestoreDirectory = True
        If NuevoArch.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_ArchCer.Text = NuevoArch.SafeFileName

        End If
    End Sub

    Private Sub btn_Key_Click(sender As Object, e As EventArgs) Handles btn_Key.Click
        Dim NuevoArch As New OpenFileDialog
        ' Same pattern as the certificate picker, limited to .key files. txt_ArchKey receives the
        ' bare file name.
        NuevoArch.Filter = "Archivos key|*.key"
        NuevoArch.FilterIndex = 1
        NuevoArch.RestoreDirectory = True
        If NuevoArch.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_ArchKey.Text = NuevoArch.SafeFileName

        End If
    End Sub

    Private Sub Permisos()

        ' Profiles of type EXCLUYENTE skip every restriction here. For any other type, each row of
        ' the access table is checked.
        If Glb_TipoPerfil <> "EXCLUYENTE" Then

            Dim row As DataRow
            For Each row In Glb_dtAccesos_Perfil.Rows
                ' Column 2 names a form and is compared case-insensitively with this form's class
                ' name. Any flag other than the text "1" disables the matching controls. Nothing
                ' here re-enables a control.
                If UCase(row.Item(2).ToString) = UCase(Me.GetType.Name) Then

                    If row.Item(4).ToString <> "1" Then ' Nuevo 
                        pnl_bt_Nu.Enabled = False
                    End If

                    If row.Item(5).ToString <> "1" Then ' editar 
                        pnl_bt_Mod.Enabled = False
                        btn_AgRegion.Enabled = False
                        Button3.Enabled = False
                    End If


                    If row.Item(6).ToString <> "1" Then  ' eliminar
                        pnl_bt_Eli.Enabled = False


                    End If

                    If row.Item(7).ToString <> "1" Then  ' consultar

                        pnl_bt_Con.Enabled = False
                    End If
                End If

                ' Rows for the region/zone form also limit this form, disabling its buttons for
                ' creating regions when that form lacks the create permission.
                If UCase(row.Item(2).ToString) = "FRMREGZON" Then

                    If row.Item(4).ToString <> "1" Then ' Nuevo 
                        btn_NuRegion.Enabled = False
                        Button2.Enabled = False
                    End If
                End If


            Next
        End If

    End Sub

    Private Sub cmb_CP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_CP.SelectedIndexChanged


        ' An empty code exits early and leaves the previous address selections as they are.
        If cmb_CP.Text.Length = 0 Then Exit Sub

        Dim Str As String
        Str = " select c_colonia, NombreAsentamiento from sat.c_colonia where c_CodigoPostal = @cp "


        Dim da As New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
        da.SelectCommand.Parameters.AddWithValue("@cp", cmb_CP.Text)

        Dim ds As New DataSet("ds")

        da.Fill(ds)

        ' Fill adds a table for the result even when it has no rows, so the colonia combo is
        ' bound, possibly to an empty list, with nothing preselected.
        If ds.Tables.Count > 0 Then
            cmb_Colonia.DataSource = ds.Tables(0)
            cmb_Colonia.DisplayMember = ds.Tables(0).Columns(1).Caption
            cmb_Colonia.ValueMember = ds.Tables(0).Columns(0).Caption
            cmb_Colonia.SelectedIndex = -1
        End If

        Str = "select P.c_Pais, P.Descripcion AS Pais, E.[Nombre del estado] AS Estado, E.c_Estado AS idEstado " & _
                            "FROM sat.c_CodigoPostal AS CP INNER JOIN sat.c_Estado AS E ON (E.c_Estado = Cp.c_Estado ) " & _
                            "INNER JOIN sat.c_Pais AS P ON (P.c_Pais = E.c_Pais) " & _
                            "WHERE CP.c_CodigoPostal = @cp "
        da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
        da.SelectCommand.Parameters.AddWithValue("@cp", cmb_CP.Text)
        Dim ds2 As New DataSet("ds2")
        Dim estado As String

        da.Fill(ds2)

        ' The join yields a row only when the code exists in the postal-code catalog. Row 0
        ' supplies the state id that filters the municipality and locality queries.
        If ds2.Tables(0).Rows.Count > 0 Then

            estado = ds2.Tables(0).Rows(0).Item("idEstado").ToString


            cmb_Pais.DataSource = ds2.Tables(0)
            cmb_Pais.DisplayMember = ds2.Tables(0).Columns(1).Caption
            cmb_Pais.ValueMember = ds2.Tables(0).Columns(0).Caption
            cmb_Pais.SelectedIndex = 0


            ' Country and state are bound to the same DataTable. Under one BindingContext,
            ' WinForms gives them a shared CurrencyManager, so moving one combo moves the other.
            ' Index 0 selects the first row in both.
            cmb_Estado.DataSource = ds2.Tables(0)
            cmb_Estado.DisplayMember = ds2.Tables(0).Columns(2).Caption
            cmb_Estado.ValueMember = ds2.Tables(0).Columns(3).Caption
            cmb_Estado.SelectedIndex = 0

            'municipio

            Str = "select c_Municipio, Descripción from sat.c_Municipio WHERE c_Estado = @estado"
            da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
            da.SelectCommand.Parameters.AddWithValue("@estado", estado)
            Dim ds3 As New DataSet

            da.Fill(ds3)

            ' Municipalities and localities depend only on the state, not on the code, so every
            ' code in a state gives the same lists. They start with no selection.
            cmb_Municipio.DataSource = ds3.Tables(0)
            cmb_Municipio.DisplayMember = ds3.Tables(0).Columns(1).Caption
            cmb_Municipio.ValueMember = ds3.Tables(0).Columns(0).Caption
            cmb_Municipio.SelectedIndex = -1

            ' localidad

            Str = "select c_Localidad, Descripción from sat.c_Localidad WHERE c_Estado = @estado"
            da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
            da.SelectCommand.Parameters.AddWithValue("@estado", estado)
            Dim ds1 As New DataSet("ds")
            da.Fill(ds1)

            cmb_Localidad.DataSource = ds1.Tables(0)
            cmb_Localidad.DisplayMember = ds1.Tables(0).Columns(1).Caption
            cmb_Localidad.ValueMember = ds1.Tables(0).Columns(0).Caption
            cmb_Localidad.SelectedIndex = -1

        Else
            ' The selections are cleared before the data sources are detached and the text is
            ' blanked. This also discards the colonia list bound above when the code has no
            ' catalog row.
            cmb_Pais.SelectedIndex = -1
            cmb_Estado.SelectedIndex = -1
            cmb_Municipio.SelectedIndex = -1
            cmb_Localidad.SelectedIndex = -1
            cmb_Colonia.SelectedIndex = -1

            cmb_Pais.DataSource = Nothing
            cmb_Estado.DataSource = Nothing
            cmb_Municipio.DataSource = Nothing
            cmb_Localidad.DataSource = Nothing
            cmb_Colonia.DataSource = Nothing


            cmb_Pais.Text = ""
            cmb_Estado.Text = ""
            cmb_Municipio.Text = ""
            cmb_Localidad.Text = ""
            cmb_Colonia.Text = ""

            estado = ""
        End If

    End Sub


    ''' <summary>
    ''' Repeats the SelectedIndexChanged cascade on every key release. Each keystroke therefore
    ''' issues up to four queries.
    ''' </summary>
    Private Sub cmb_CP_KeyUp(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmb_CP.KeyUp


        ' As in the selection handler, clearing the text exits without resetting the other combos.
        If cmb_CP.Text.Length = 0 Then Exit Sub

        Dim Str As String
        Str = " select c_colonia, NombreAsentamiento from sat.c_colonia where c_CodigoPostal = @cp "


        Dim da As New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
        da.SelectCommand.Parameters.AddWithValue("@cp", cmb_CP.Text)

        Dim ds As New DataSet("ds")

        da.Fill(ds)

        If ds.Tables.Count > 0 Then
            cmb_Colonia.DataSource = ds.Tables(0)
            cmb_Colonia.DisplayMember = ds.Tables(0).Columns(1).Caption
            cmb_Colonia.ValueMember = ds.Tables(0).Columns(0).Caption
            cmb_Colonia.SelectedIndex = -1
        End If

        Str = "select P.c_Pais, P.Descripcion AS Pais, E.[Nombre del estado] AS Estado, E.c_Estado AS idEstado " & _
                            "FROM sat.c_CodigoPostal AS CP INNER JOIN sat.c_Estado AS E ON (E.c_Estado = Cp.c_Estado ) " & _
                            "INNER JOIN sat.c_Pais AS P ON (P.c_Pais = E.c_Pais) " & _
                            "WHERE CP.c_CodigoPostal = @cp "
        da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
        da.SelectCommand.Parameters.AddWithValue("@cp", cmb_CP.Text)
        Dim ds2 As New DataSet("ds2")
        Dim estado As String

        da.Fill(ds2)

        ' A partial code that matches no catalog row falls into the clearing branch. The address
        ' combos empty while the user is still typing.
        If ds2.Tables(0).Rows.Count > 0 Then

            estado = ds2.Tables(0).Rows(0).Item("idEstado").ToString


            cmb_Pais.DataSource = ds2.Tables(0)
            cmb_Pais.DisplayMember = ds2.Tables(0).Columns(1).Caption
            cmb_Pais.ValueMember = ds2.Tables(0).Columns(0).Caption
            cmb_Pais.SelectedIndex = 0


            ' Shares the DataTable with cmb_Pais, so both follow the same current row.
            cmb_Estado.DataSource = ds2.Tables(0)
            cmb_Estado.DisplayMember = ds2.Tables(0).Columns(2).Caption
            cmb_Estado.ValueMember = ds2.Tables(0).Columns(3).Caption
            cmb_Estado.SelectedIndex = 0

            'municipio

            Str = "select c_Municipio, Descripción from sat.c_Municipio WHERE c_Estado = @estado"
            da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
            da.SelectCommand.Parameters.AddWithValue("@estado", estado)
            Dim ds3 As New DataSet

            da.Fill(ds3)

            cmb_Municipio.DataSource = ds3.Tables(0)
            cmb_Municipio.DisplayMember = ds3.Tables(0).Columns(1).Caption
            cmb_Municipio.ValueMember = ds3.Tables(0).Columns(0).Caption
            cmb_Municipio.SelectedIndex = -1

            ' localidad

            Str = "select c_Localidad, Descripción from sat.c_Localidad WHERE c_Estado = @estado"
            da = New SqlDataAdapter(Str, Conexiones.Glb_cnnServer)
            da.SelectCommand.Parameters.AddWithValue("@estado", estado)
            Dim ds1 As New DataSet("ds")
            da.Fill(ds1)

            ' The localities come from the same state id as the municipalities, taken from row 0
            ' of the country/state result.
            cmb_Localidad.DataSource = ds1.Tables(0)
            cmb_Localidad.DisplayMember = ds1.Tables(0).Columns(1).Caption
            cmb_Localidad.ValueMember = ds1.Tables(0).Columns(0).Caption
            cmb_Localidad.SelectedIndex = -1

        Else
            cmb_Pais.SelectedIndex = -1
            cmb_Estado.SelectedIndex = -1
            cmb_Municipio.SelectedIndex = -1
            cmb_Localidad.SelectedIndex = -1
            cmb_Colonia.SelectedIndex = -1

            cmb_Pais.DataSource = Nothing
            cmb_Estado.DataSource = Nothing
            cmb_Municipio.DataSource = Nothing
            cmb_Localidad.DataSource = Nothing
            cmb_Colonia.DataSource = Nothing


            cmb_Pais.Text = ""
            cmb_Estado.Text = ""
            cmb_Municipio.Text = ""
            cmb_Localidad.Text = ""
            cmb_Colonia.Text = ""

            estado = ""
        End If

    End Sub


End Class
