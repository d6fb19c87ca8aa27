' Lets a company be linked to regions and zones, then shows the matching zones and branches in
' check-box grids. The module-level arrays RegionesLista, ZonasLista and SucursalesLista drive
' everything: their non-blank entries become the SQL filters and decide which grid rows start
' ticked. ActualizaRegZonSuc is the refresh sequence: it clears the grids, blanks the arrays,
' calls ObteneRegZonSuc, then fills regions, zones and branches in that order, because the zone
' query filters on RegionesLista and the branch query on ZonasLista. The two save handlers compare
' ticked grid rows with those arrays, delete dropped links from Gob_Rel_EmprRegZon and insert new
' ones.
Imports System.Data.SqlClient
Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Grid_Zon with the zones that belong to the regions named in RegionesLista, colours
    ''' each row, and ticks the zones already listed in ZonasLista. Errors jump to Err_Llamada,
    ''' which resets the cursor and shows the message.
    ''' </summary>
    Private Sub llenarCKLZonas()
        Dim sino_coincide As Boolean
        On Error GoTo Err_Llamada

        Dim comando As String = "", recuento As Integer = 0
        Dim parametros As New List(Of String)

        ' If every entry of RegionesLista is blank, the method returns at once and leaves Grid_Zon
        ' as it was.
        For i As Integer = 0 To UBound(RegionesLista)
            If RegionesLista(i) <> "" Then
                sino_coincide = True
            End If
        Next
        If sino_coincide = False Then
            Exit Sub
        End If

        comando = "SELECT Z.Zona, R.Region, R.Id_Region, Z.Id_Zona "
        comando = comando & "FROM Gob_Zonas As Z INNER JOIN Gob_Regiones AS R On (Z.Id_Region = R.Id_Region)  "

        ' The filter is built only when the array has more than one slot. With a single slot, no
        ' WHERE clause is added and every zone is read.
        If UBound(RegionesLista) > 0 Then
            sino_coincide = False
            For i = 0 To UBound(RegionesLista)
                If RegionesLista(i) <> "" Then
                    sino_coincide = True
                End If
            Next
            If sino_coincide = True Then
                comando = comando & "WHERE"
                ' Each non-blank region adds its own parameter, named from the current count
                ' before the Add, so names match list positions. For example, {"A","","B"} builds
                ' "WHERE R.Region = @Region0 OR  R.Region = @Region1 OR Z.Zona = 'abc123' ".
                For Each i As String In RegionesLista
                    If i <> "" Then
                        comando = comando & " R.Region = @Region" & parametros.Count & " OR "
                        parametros.Add(i)
                    End If
                Next
                ' The literal comparison gives the last " OR " a right-hand side, so the WHERE
                ' clause stays valid SQL.
                comando = comando & "Z.Zona = 'abc123' "
            Else
                ' This branch is reached only when the array has several slots but all of them are
                ' blank.
                comando = comando & "WHERE Z.Zona = 'abc123' "
            End If
        End If
        comando = comando & "ORDER BY Z.Id_Zona "

        Dim EMP_cmd As New SqlCommand(comando, Glb_cnnServer)
        ' Parameters are added in the order they were collected, so @RegionN gets parametros(N).
        For p As Integer = 0 To parametros.Count - 1
            EMP_cmd.Parameters.AddWithValue("@Region" & p, parametros(p))
        Next
        Dim EMP_dr As SqlDataReader = EMP_cmd.ExecuteReader
        ' The wait cursor is set only after ExecuteReader has returned, so it covers filling the
        ' grid but not running the query.
        Me.Cursor = Cursors.WaitCursor
        Grid_Zon.Rows.Clear()

        If EMP_dr.HasRows = True Then

            While EMP_dr.Read()
                Grid_Zon.Rows.Add(EMP_dr.Item("Zona").ToString)
                'Modificacion para poner el color respectivo a cada región.---------------------------------------------
                If EMP_dr.Item("Id_Region").ToString() = "00" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Peru
                End If
                If EMP_dr.Item("Id_Region").ToString() = "01" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Blue
                End If
                If EMP_dr.Item("Id_Region").ToString() = "02" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Green
                End If
                If EMP_dr.Item("Id_Region").ToString() = "03" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Pink
                End If
                If EMP_dr.Item("Id_Region").ToString() = "04" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Purple
                End If
                If EMP_dr.Item("Id_Region").ToString() = "05" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gold
                End If
                If EMP_dr.Item("Id_Region").ToString() = "06" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Violet
                End If
                If EMP_dr.Item("Id_Region").ToString() = "07" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Orange
                End If
                If EMP_dr.Item("Id_Region").ToString() = "08" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Magenta
                End If

                ' Cell 2 gets its own colour from Id_Zona, which is independent of the row colour
                ' set from the region.
                If EMP_dr.Item("Id_Zona").ToString = "00" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Pink
                End If
                If EMP_dr.Item("Id_Zona").ToString = "01" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Blue
                End If
                If EMP_dr.Item("Id_Zona").ToString = "02" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Green
                End If
                If EMP_dr.Item("Id_Zona").ToString = "03" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Yellow
                End If
                If EMP_dr.Item("Id_Zona").ToString = "04" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Orange
                End If
                If EMP_dr.Item("Id_Zona").ToString = "05" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.BlueViolet
                End If
                If EMP_dr.Item("Id_Zona").ToString = "06" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.GreenYellow
                End If
                If EMP_dr.Item("Id_Zona").ToString = "07" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Red
                End If
                If EMP_dr.Item("Id_Zona").ToString = "08" Then
                    Grid_Zon.Rows(Grid_Zon.Rows.Count - 1).Cells(2).Style.BackColor = Color.Brown
                End If
                recuento += 1
            End While
        End If
        Me.Cursor = Cursors.Default
        EMP_dr.Close()
        EMP_cmd = Nothing
        ' Rows whose zone name (cell 0) equals an entry of ZonasLista get their check cell (cell
        ' 1) set to True. This restores the saved selection after the reload.
        For Each fila As DataGridViewRow In Grid_Zon.Rows
            For i As Integer = 0 To UBound(ZonasLista)
                If fila.Cells(0).Value.ToString = ZonasLista(i) Then
                    fila.Cells(1).Value = True
                End If
            Next
        Next

        Exit Sub

Err_Llamada:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid ) Then")
    End Sub

    ''' <summary>
    ''' Fills Grid_Suc with the branches of the zones named in ZonasLista, colours each row by zone
    ''' code, and ticks the branches found in SucursalesLista. It has the same error handling as
    ''' llenarCKLZonas.
    ''' </summary>
    Private Sub llenarCKLSucursales()
        Dim sino_coincide As Boolean
        On Error GoTo Err_Llamada

        Dim comando As String = "", recuento As Integer = 0
        For i As Integer = 0 To UBound(ZonasLista)
            If ZonasLista(i) <> "" Then
                sino_coincide = True
            End If
        Next

        ' When no zone is selected, the branch grid is emptied and nothing is queried.
        If sino_coincide = False Then
            Grid_Suc.Rows.Clear()
            Exit Sub
        End If

        comando = "Select S.id_sucursal, Z.Zona, Z.Id_Zona, Z.Id_Zona "
        comando = comando & "FROM Gob_Rel_DirEmpSuc As S LEFT JOIN Gob_Zonas As Z On (S.Id_Zona = Z.Id_Zona) "

        comando = comando & "WHERE  "

        ' Unlike the zone query, blank slots are not skipped here. Each array position gets a
        ' @ZonaN placeholder, so a blank entry simply compares Zona to an empty string.
        If UBound(ZonasLista) > 0 Then
            For i = 0 To UBound(ZonasLista)
                comando = comando & "Z.Zona = @Zona" & i & " OR "
            Next
            comando = comando & " Z.Zona = '123abc'"
        End If
        comando = comando & "ORDER BY Z.Id_Zona "

        Dim EMP_cmd As New SqlCommand(comando, Glb_cnnServer)
        If UBound(ZonasLista) > 0 Then
            For i = 0 To UBound(ZonasLista)
                ' If(..., "") turns a Nothing element into an empty string, so every placeholder
                ' gets a value.
                EMP_cmd.Parameters.AddWithValue("@Zona" & i, If(ZonasLista(i), ""))
            Next
        End If
        Dim EMP_dr As SqlDataReader = EMP_cmd.ExecuteReader
        Me.Cursor = Cursors.WaitCursor
        Grid_Suc.Rows.Clear()

        If EMP_dr.HasRows = True Then
            While EMP_dr.Read()
                Grid_Suc.Rows.Add(EMP_dr.Item("id_sucursal").ToString)
                ' Branch rows take their background from the zone code, using the same "00" to
                ' "08" palette as the zone cells in Grid_Zon.
                If EMP_dr.Item("Id_Zona").ToString() = "00" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Pink
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "01" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Blue
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "02" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Green
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "03" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "04" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Orange
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "05" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.BlueViolet
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "06" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "07" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                End If
                If EMP_dr.Item("Id_Zona").ToString() = "08" Then
                    Grid_Suc.Rows(Grid_Suc.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Brown
                End If
                recuento += 1
            End While
        End If
        Me.Cursor = Cursors.Default
        EMP_dr.Close()
        EMP_cmd = Nothing
        ' Ticks the branches whose id (cell 0) appears in SucursalesLista. Every row is compared
        ' against every array entry.
        For Each fila As DataGridViewRow In Grid_Suc.Rows
            For i As Integer = 0 To UBound(SucursalesLista)
                If fila.Cells(0).Value.ToString = SucursalesLista(i) Then
                    fila.Cells(1).Value = True
                End If
            Next
        Next

        Exit Sub

Err_Llamada:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub


    ''' <summary>
    ''' Blanks every slot of the three selection arrays instead of resizing them. The fillers and
    ''' the save handlers depend on this, because they treat blank entries as unused.
    ''' </summary>
    Private Sub LimpiarArreglos()
        For i = 0 To UBound(RegionesLista)
            RegionesLista(i) = ""
        Next
        For i = 0 To UBound(ZonasLista)
            ZonasLista(i) = ""
        Next
        For i = 0 To UBound(SucursalesLista)
            SucursalesLista(i) = ""
        Next

    End Sub


    ''' <summary>
    ''' ShowDialog is modal, so the refresh runs only after the add-region dialog has closed.
    ''' </summary>
    Private Sub btn_NuRegion_Click(sender As Object, e As EventArgs) Handles btn_NuRegion.Click
        Frm_AddRegion.ShowDialog()
        ActualizaRegZonSuc()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Frm_AddZona.ShowDialog()
        ActualizaRegZonSuc()
    End Sub

    ''' <summary>
    ''' Clearing the grids and blanking the arrays before reloading stops stale selections from
    ''' leaking into the new filters. The order of the calls matters, because each grid filler reads
    ''' the array that the step before it works with.
    ''' </summary>
    Private Sub ActualizaRegZonSuc()
        Grid_Regiones.Rows.Clear()
        Grid_Zon.Rows.Clear()
        Grid_Suc.Rows.Clear()

        LimpiarArreglos()

        ObteneRegZonSuc()
        LlenarChbRegion()
        llenarCKLZonas()

        llenarCKLSucursales()
    End Sub

    ''' <summary>
    ''' Rows painted LightGray switch the delete button's caption to "&amp;Activar", and any other
    ''' row shows "&amp;Eliminar". The &amp; marks the keyboard mnemonic letter.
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
    ''' Saves the company's region links by comparing the ticks in Grid_Regiones with RegionesLista.
    ''' It deletes regions that were unticked and inserts regions that were newly ticked.
    ''' </summary>
    Private Sub btn_AgRegion_Click(sender As Object, e As EventArgs) Handles btn_AgRegion.Click

        Dim conths As Integer = 0, contf As Integer = 0
        ' VB array bounds are upper indexes, so each array has Rows.Count + 1 slots. Slots that
        ' are never filled stay Nothing.
        Dim array_add(Grid_Regiones.Rows.Count) As String, array_del(Grid_Regiones.Rows.Count) As String
        Dim validaAddRegion, validaDelRegion As Boolean

        For Each fila As DataGridViewRow In Grid_Regiones.Rows

            If fila.Cells(1).Value = True Then
                array_add(conths) = fila.Cells(0).Value.ToString()
                conths += 1
            End If
            If fila.Cells(1).Value = False Then
                array_del(contf) = fila.Cells(0).Value.ToString()
                contf += 1
            End If

        Next

        ' Set logic with distinct results. Example: A and C ticked, B unticked, RegionesLista =
        ' {A, B, ""}. Then CoincideAdd = {A}, CoincideDel = {B} and diferencia = {C, Nothing}, so
        ' B is deleted, C is inserted and A is left alone.
        Dim CoincideAdd = array_add.Intersect(RegionesLista).ToArray
        Dim CoincideDel = array_del.Intersect(RegionesLista).ToArray
        Dim diferencia = array_add.Except(CoincideAdd).ToArray

        If MsgBox("Esto agregara o eliminara todas las relaciones con regiones y zonas a la que pertenece, ¿Está  seguro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmacion") = vbYes Then

            Try
                ' All deletes run in one Try, so the first failure stops the remaining deletes and
                ' only sets the flag.
                For i As Integer = 0 To UBound(CoincideDel)
                    Dim comando As String = "DELETE Gob_Rel_EmprRegZon WHERE Id_Empresa = @empresa"
                    ' The link row is matched by region id, which a subquery looks up from the
                    ' region name.
                    comando = comando & " AND Id_Region = (SELECT Id_Region FROM Gob_Regiones WHERE Region = @region)"
                    Dim EMP_cmd As New SqlCommand(comando, Glb_cnnServer)
                    EMP_cmd.Parameters.AddWithValue("@empresa", txt_IdEmpresa.Text)
                    EMP_cmd.Parameters.AddWithValue("@region", If(CoincideDel(i), ""))
                    EMP_cmd.ExecuteNonQuery()
                Next
            Catch ex As Exception
                validaDelRegion = True
                MsgBox(ex.Message)
            End Try

            Try
                For i As Integer = 0 To UBound(diferencia)
                    ' In VB, Nothing compares equal to "", so this test skips both blank entries
                    ' and the unused Nothing slots that Except carried into diferencia.
                    If diferencia(i) <> "" Then
                        Dim comando As String = "INSERT INTO Gob_Rel_EmprRegZon(Id_Empresa, Id_Region, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC, Estatus) "
                        ' New links are stored as 'ACTIVO' along with audit data: the trimmed
                        ' user, the current local time, and the global IP, machine and MAC values.
                        comando = comando & "VALUES (@Id_Empresa, (SELECT Id_Region FROM Gob_Regiones WHERE Region = @Id_Region), @Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC, 'ACTIVO') "
                        Dim EMP_cmd As New SqlClient.SqlCommand(comando, Glb_cnnServer)
                        EMP_cmd.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
                        EMP_cmd.Parameters.AddWithValue("@Id_Region", diferencia(i))
                        EMP_cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
                        EMP_cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
                        EMP_cmd.Parameters.AddWithValue("@Ip", Glb_IP)
                        EMP_cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
                        EMP_cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
                        EMP_cmd.ExecuteNonQuery()
                    End If
                Next
            Catch ex As Exception
                validaAddRegion = True
                MsgBox(ex.Message)
            End Try

            If validaAddRegion = True Then
                MsgBox("Error al agregar regiones")
            End If
            If validaDelRegion = True Then
                MsgBox("Error al eliminar relación de regiones")
            End If
            ' The full refresh runs only when both the delete and the insert phases finished
            ' without an exception.
            If (validaAddRegion = False And validaDelRegion = False) Then
                MsgBox("Regiones modificadas correctamente")
                LimpiarArreglos()
                ActualizaRegZonSuc()
            End If

        End If
        ' These two calls run whether the user confirmed or cancelled, and also after a failed
        ' save.
        ObteneRegZonSuc()
        llenarCKLSucursales()
    End Sub

    ''' <summary>
    ''' Saves the company's zone links using the same tick-versus-array comparison as the region
    ''' handler, with ZonasLista as the reference. ObteneRegZonSuc is called before the grid is
    ''' read.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ObteneRegZonSuc()
        Dim conths As Integer = 0, contf As Integer = 0
        Dim array_add(Grid_Zon.Rows.Count) As String, array_del(Grid_Zon.Rows.Count) As String
        Dim validaAddZona, validaDelZona As Boolean

        For Each fila As DataGridViewRow In Grid_Zon.Rows

            If fila.Cells(1).Value = True Then
                array_add(conths) = fila.Cells(0).Value.ToString()
                conths += 1
            End If
            If fila.Cells(1).Value = False Then
                array_del(contf) = fila.Cells(0).Value.ToString()
                contf += 1
            End If

        Next

        Dim CoincideAdd = array_add.Intersect(ZonasLista).ToArray
        Dim CoincideDel = array_del.Intersect(ZonasLista).ToArray
        ' diferencia holds ticked zones not yet in ZonasLista, plus any Nothing slots, which the
        ' insert loop filters out.
        Dim diferencia = array_add.Except(CoincideAdd).ToArray

        If MsgBox("Esto agregara o eliminara todas las relaciones de zonas a la que pertenece, ¿Está  seguro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmacion") = vbYes Then

            Try
                For i As Integer = 0 To UBound(CoincideDel)
                    ' Deletes only the link rows that carry this zone's id. Region-only rows for
                    ' the same company are not touched.
                    Dim comando As String = "DELETE Gob_Rel_EmprRegZon WHERE Id_Empresa = @empresa AND Id_Zona = "
                    comando = comando & "(SELECT Id_Zona FROM Gob_Zonas where Zona = @zona)"
                    Dim EMP_cmd As New SqlCommand(comando, Glb_cnnServer)
                    EMP_cmd.Parameters.AddWithValue("@empresa", txt_IdEmpresa.Text)
                    EMP_cmd.Parameters.AddWithValue("@zona", CoincideDel(i))
                    EMP_cmd.ExecuteNonQuery()
                Next
            Catch ex As Exception
                validaDelZona = True
                MsgBox(ex.Message)
            End Try
            Try
                For i As Integer = 0 To UBound(diferencia)
                    If diferencia(i) <> "" Then
                        ' The region id is not read from the grid. It is derived from the zone:
                        ' the nested subquery finds the zone's Id_Zona by name, then joins to
                        ' Gob_Regiones to get its Id_Region.
                        Dim comando As String = "INSERT INTO Gob_Rel_EmprRegZon(Id_Empresa, Id_Region, Id_Zona, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC, Estatus) "
                        comando = comando & "VALUES (@Id_Empresa, "
                        ' _ ------------------------------------------------sub consulta para pedir id-region apartir de la zona.------------------------------
                        comando = comando & "(SELECT R.Id_Region FROM Gob_Zonas AS Z INNER JOIN Gob_Regiones AS R ON (Z.Id_Region = R.Id_Region) WHERE Z.Id_Zona = "
                        comando = comando & "(SELECT Id_Zona FROM Gob_Zonas WHERE Zona = @zona))"
                        ' _ -------------------------------------------------------FIN-------------------------------------------------------------------------------------
                        comando = comando & ", (SELECT Id_Zona FROM Gob_Zonas where Zona = @zona),@Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC, 'ACTIVO') "
                        Dim EMP_cmd As New SqlClient.SqlCommand(comando, Glb_cnnServer)
                        EMP_cmd.Parameters.AddWithValue("@Id_Empresa", txt_IdEmpresa.Text)
                        ' A single @zona parameter feeds both subqueries that use it, so the
                        ' region and the zone always come from the same zone name.
                        EMP_cmd.Parameters.AddWithValue("@zona", diferencia(i))
                        EMP_cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
                        EMP_cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
                        EMP_cmd.Parameters.AddWithValue("@Ip", Glb_IP)
                        EMP_cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
                        EMP_cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
                        EMP_cmd.ExecuteNonQuery()

                    End If
                Next
            Catch ex As Exception
                validaAddZona = True
                MsgBox(ex.Message)
            End Try
            If validaAddZona = True Then
                MsgBox("Error al agregar zonas")
            End If
            If validaDelZona = True Then
                MsgBox("Error al eliminar relación de zonas")
            End If
            ' On success only a message is shown. Unlike the region handler, the zone grid is not
            ' rebuilt, and the calls below refresh only the data and the branch grid.
            If (validaAddZona = False And validaDelZona = False) Then
                MsgBox("Zonas modificadas correctamente")
            End If
        End If
        ObteneRegZonSuc()
        llenarCKLSucursales()
    End Sub


End Class
