' Manages branch records on a Windows form. A consult grid lists branches, and selecting a row
' loads that branch's sellers, clients and active companies into three side grids through the
' shared id_sucursal field. The new, modify, consult and delete buttons store the chosen mode in
' AccionSucursales and prepare the capture tab; all but new also load the branch with
' TraerDatosSucursal. CmdAceptar later dispatches on that same value to insert, update or toggle
' the branch status, while CmdCancela backs out, and both return to the consult tab and refresh
' the grid. The delete button's caption, set from the selected row's gray color, decides whether
' deactivation also disables the branch's company relations.
Partial Public Class FrmAbcSucursales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Grid_Asg with one row per Gob_Rel_DirEmpSuc record of the branch, ordered by company.
    ''' The zone name comes through a LEFT JOIN, so a relation without a zone still appears, with an
    ''' empty Zona cell. Rows whose Estatus is not "1" are painted LightGray; for example, Estatus 0
    ''' gives a gray row and Estatus 1 keeps the default color.
    ''' </summary>
    Private Function CargaRel()
        On Error GoTo Err_



        Dim Sql As String
        Sql = ""
        Sql = Sql & " select s.Id_Empresa, s.Id_Sucursal, s.Clave, Z.Zona, s.id_usuario_alta, s.id_usuario_fum, s.Estatus from Gob_Rel_DirEmpSuc AS s"
        Sql = Sql & " LEFT JOIN Gob_Zonas AS Z ON (s.Id_Zona = Z.Id_Zona)"
        Sql = Sql & " WHERE s.Id_Sucursal = @Id_Sucursal "
        Sql = Sql & " Order By s.Id_Empresa Asc    "

        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        ' Appending an empty string turns a Nothing id_sucursal into "", so the parameter always
        ' gets a string value instead of a null reference.
        Cmd.Parameters.AddWithValue("@Id_Sucursal", id_sucursal & "")

        Dim Rs As SqlClient.SqlDataReader

        Rs = Cmd.ExecuteReader


        Grid_Asg.Rows.Clear()

        If Rs.HasRows Then
            While Rs.Read


                Grid_Asg.Rows.Add(Trim(Rs("Id_Empresa").ToString), Trim(Rs("Id_Sucursal").ToString), Trim(Rs("Clave").ToString), _
                    Trim(Rs("Zona").ToString), Trim(Rs("id_usuario_alta").ToString), Trim(Rs("id_usuario_fum").ToString))

                If Trim(Rs("Estatus").ToString) = "1" Then
                Else
                    ' The row just added is the last one, so Rows.Count - 1 indexes it.
                    Me.Grid_Asg.Rows(Me.Grid_Asg.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                End If

            End While
        End If
        Rs.Close()
        Rs = Nothing

        Exit Function
Err_:
        ' The reader is closed here as well because, without multiple active result sets, an open
        ' SqlDataReader blocks further commands on Glb_cnnServer. The IsNot Nothing check covers
        ' failures raised before ExecuteReader assigned Rs.
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( TraerDatosSucursal )")
        Exit Function
    End Function

    ''' <summary>
    ''' Looks up a zone by Id_Zona, clears Grid and sets the form caption, showing the wait cursor
    ''' while the query runs.
    ''' </summary>
    Private Sub SeleRegZon(ByVal Id_Zona As String)
        On Error GoTo Err_
        Dim Sql As String
        Sql = "SELECT Id_Zona, Id_Region FROM Gob_Zonas WHERE Id_Zona = @Id_Zona"

        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Zona", Id_Zona & "")
        Dim Rs As SqlClient.SqlDataReader
        Rs = Cmd.ExecuteReader

        Me.Cursor = Cursors.WaitCursor
        Grid.Rows.Clear()
        If Rs.HasRows Then

            While Rs.Read

            End While

        End If
        Me.Text = My.Application.Info.ProductName & " ( Sucursales Encontradas ) "
        Me.Cursor = Cursors.Default

        Rs.Close()
        Rs = Nothing
        Exit Sub
Err_:
        ' The cursor is restored first so that an error does not leave the form showing the wait
        ' cursor.
        Me.Cursor = Cursors.Default
        If Rs IsNot Nothing Then Rs.Close()
        Rs = Nothing
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' Updates the editable fields of the branch whose key is in txt_sucursal.Text, along with the
    ''' audit columns: user, timestamp, and the Ip, Equipo and MAC globals. It returns True after
    ''' showing its own success message, or False after showing the error.
    ''' </summary>
    Private Function ModificaSucursal(ByVal id_Sucursal As String) As Boolean
        On Error GoTo Err_
        Dim Sql As String

        Sql = "UPDATE Gob_Sucursales SET cve_Tipo = @cve_Tipo, Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, id_Sucursal_responsable = @id_Sucursal_responsable, "
        Sql += "Es_Frontera = @Es_Frontera, hra_dif = @hra_dif, Ip = @Ip, Equipo = @Equipo, MAC = @MAC, Apertura = @Apertura "
        Sql += "WHERE id_sucursal = @id_sucursal  "

        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        With cmd
            .Parameters.AddWithValue("@cve_Tipo", cmb_Tipo.SelectedValue.ToString)
            ' A blank responsible or hour-difference combo is stored as an empty string.
            ' Es_Frontera becomes 1 only for the exact text "SI", so "Si" or an empty combo both
            ' store 0.
            .Parameters.AddWithValue("@id_Sucursal_responsable", IIf((cmb_Responsable.Text.Length <> 0), cmb_Responsable.Text, ""))
            .Parameters.AddWithValue("@Es_Frontera", IIf(cmb_Frontera.Text = "SI", 1, 0))
            .Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
            .Parameters.AddWithValue("@Fum", Date.Now)
            .Parameters.AddWithValue("@hra_dif", IIf((cmb_Hrs.Text.Length <> 0), cmb_Hrs.Text, ""))
            .Parameters.AddWithValue("@Ip", Glb_IP)
            .Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
            .Parameters.AddWithValue("@MAC", Glb_MAC)
            ' Only the date part of the picker is sent, so a picked value with a time of 10:45 is
            ' stored with time 00:00.
            .Parameters.AddWithValue("@Apertura", dtm_Fecha.Value.Date)
            .Parameters.AddWithValue("@id_sucursal", txt_sucursal.Text)
            .ExecuteNonQuery()
        End With
        ModificaSucursal = True
        MsgBox("Sucursal: " & Trim(txt_sucursal.Text) & " modificada correctamente", MsgBoxStyle.Information, "Sucursal modificada correctamente")
        Exit Function
Err_:
        ModificaSucursal = False

        ' Besides returning False, the failure path also clears the shared
        ' ActualizaXmlParametrosTodos flag.
        ActualizaXmlParametrosTodos = False


        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( ModificaEmpresa )")
        Exit Function
    End Function

    ''' <summary>
    ''' Flips Gob_Sucursales.Estatus for the branch in txt_sucursal.Text. The subquery reads the
    ''' current value: 'ACTIVO' becomes 'INACTIVO', and any other value, including 'INACTIVO' or
    ''' NULL, becomes 'ACTIVO'.
    ''' </summary>
    Private Function EliminaSucursal(ByVal id_Sucursal As String) As Boolean
        On Error GoTo Err_

        Dim Sql As String
        Sql = ""
        Sql &= " UPDATE Gob_Sucursales Set Estatus =      "
        Sql &= " IIF((SELECT Estatus FROM Gob_Sucursales WHERE id_sucursal = @id_sucursal) = 'ACTIVO', 'INACTIVO', 'ACTIVO')  "
        Sql &= " Where id_sucursal = @id_sucursal "
        ' When the caption is "&Eliminar", which Grid_CellClick sets for a non-gray row, every
        ' company relation of the branch is also set to Estatus 0. That paints those relations
        ' gray in CargaRel and removes them from RellenaEmpresas. With "&Activar", only the branch
        ' status changes and its relations are left as they are.
        If cmdEliminar.Text = "&Eliminar" Then
            ' Both statements run in a single ExecuteNonQuery, since T-SQL accepts two statements
            ' separated only by whitespace.
            Sql &= " "
            Sql &= " UPDATE Gob_Rel_DirEmpSuc SET Estatus = 0 WHERE Id_Sucursal = @id_sucursal"
        End If
        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        With Cmd
            .Parameters.AddWithValue("@id_sucursal", txt_sucursal.Text)
            .ExecuteNonQuery()
        End With

        EliminaSucursal = True
        Exit Function
Err_:
        EliminaSucursal = False
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error ( EliminaSucursal )")
        Exit Function
    End Function

    ''' <summary>
    ''' Inserts a new branch that always starts as 'ACTIVO', stamping Fecha_Alta with the current
    ''' time and recording the creating user and the machine data from the globals. The other fields
    ''' come from the capture controls, using the same blank-to-empty and "SI"-to-1 rules as
    ''' ModificaSucursal.
    ''' </summary>
    Public Function InsertaSucursal() As Boolean
        On Error GoTo Err_

        Dim Sql As String
        Sql = ""
        Sql &= " INSERT INTO Gob_Sucursales (cve_Tipo, id_sucursal, Estatus, id, Id_Usuario_Alta, Fecha_Alta, id_Sucursal_responsable, Es_Frontera,  "
        Sql &= " hra_dif, Ip, Equipo, MAC, Apertura) "
        Sql &= " VAlUES(@cve_Tipo, @id_sucursal, 'ACTIVO', @id, @Id_Usuario_Alta, @Fecha_Alta, @id_Sucursal_responsable, @Es_Frontera, @hra_dif,  "
        Sql &= " @Ip, @Equipo, @MAC, @Apertura) "

        Dim Cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)

        With Cmd
            .Parameters.AddWithValue("@cve_Tipo", cmb_Tipo.SelectedValue.ToString)
            .Parameters.AddWithValue("@id_sucursal", Me.txt_sucursal.Text)
            .Parameters.AddWithValue("@id_Sucursal_responsable", IIf((cmb_Responsable.Text.Length <> 0), cmb_Responsable.Text, ""))
            .Parameters.AddWithValue("@Es_Frontera", IIf(cmb_Frontera.Text = "SI", 1, 0))
            .Parameters.AddWithValue("@hra_dif", IIf((cmb_Hrs.Text.Length <> 0), cmb_Hrs.Text, ""))
            ' SQL Server parameter names are case-insensitive, so @Id binds to @id in the VALUES
            ' list.
            .Parameters.AddWithValue("@Id", txt_id.Text)
            .Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
            .Parameters.AddWithValue("@Fecha_Alta", Date.Now)
            .Parameters.AddWithValue("@Ip", Glb_IP)
            .Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
            .Parameters.AddWithValue("@MAC", Glb_MAC)
            .Parameters.AddWithValue("@Apertura", dtm_Fecha.Value.Date)

            .ExecuteNonQuery()
        End With
        InsertaSucursal = True
        Exit Function
Err_:
        InsertaSucursal = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaSucursal)")
        Exit Function
    End Function

    Private Sub CmbEmpresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub FrameAcciones_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RevizaTipoSucursal()

    End Sub

    Private Sub CmbSucursal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CmbCveTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Accepts digits, the separator character held in Sep, and control keys such as Backspace. Any
    ''' other key is discarded by setting Handled.
    ''' </summary>
    Private Sub TTxtClave_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Not (Char.IsNumber(e.KeyChar) Or e.KeyChar.Equals(Me.Sep) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub


    'Inicializa Los Objetos de Vendedores
    Private Sub RellenaVendedores(ByVal sID As String)

        ' The inner query reduces CLI_Rel_Suc_Ven_Cli to distinct company, branch and seller
        ' triples. The join keeps only Vendedores rows of Tipo 'Vendedor' in the same company. The
        ' outer GROUP BY then lists a seller once even when it is linked through several
        ' companies; for example, seller 7 under companies 1 and 2 with the same name gives one
        ' row.
        Dim Sql As String
        Sql = ""

        Sql += "  select R.Id_Vendedor , V.nombre "
        Sql += "  from "
        Sql += "  (Select Id_Empresa,Id_Sucursal,Id_Vendedor "
        Sql += "  From CLI_Rel_Suc_Ven_Cli "
        Sql += "  Group by Id_Empresa,Id_Sucursal,Id_Vendedor "
        Sql += "  ) R "
        Sql += "  Inner Join Vendedores V on V.id_empresa =R.Id_Empresa "
        Sql += " And V.Tipo ='Vendedor' and V.id_vendedor = R.Id_Vendedor "
        Sql += "  Where R.Id_Sucursal = @Id_Sucursal "
        Sql += " GROUP BY R.Id_Vendedor, V.nombre"

        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(sID))
        Dim rs As SqlClient.SqlDataReader
        rs = cmd.ExecuteReader
        gridVendedores.Rows.Clear()

        If rs.HasRows Then
            While rs.Read
                gridVendedores.Rows.Add(Trim(rs("Id_Vendedor")), Trim(rs("Nombre")))
            End While
        End If
        rs.Close()
        rs = Nothing

    End Sub

    'Inicializa Los Objetos de Clientes
    Private Sub RellenaClientes(ByVal sID As String)
        Dim Sql As String
        ' Matches branch clients to Clientes on id_cliente_ant through a LEFT JOIN, so a relation
        ' without a matching client still yields a row; only the client id is placed in
        ' GridClientes.
        Sql = "SELECT R.id_Cliente, C.nombre FROM CLI_Rel_ClienteSucursal "
        Sql += "AS R LEFT JOIN Clientes AS C ON (R.id_Cliente = C.id_cliente_ant) "
        Sql += "WHERE id_Sucursal = @id_Sucursal"

        Dim cmd As New SqlClient.SqlCommand(Sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@id_Sucursal", Trim(sID))
        Dim rs As SqlClient.SqlDataReader
        rs = cmd.ExecuteReader
        GridClientes.Rows.Clear()

        If rs.HasRows Then
            While rs.Read
                ' A null id has an empty ToString, so the cell receives "" rather than DBNull.
                GridClientes.Rows.Add(IIf(rs("id_Cliente").ToString.Length <> 0, rs("id_Cliente"), ""))
            End While
        End If

        rs.Close()
        rs = Nothing

    End Sub

    'Inicializa los Objetos de Empresa
    Private Sub RellenaEmpresas(ByVal sID As String)

        Dim sql As String
        ' Lists only active relations (Estatus = 1), grouped so that each company appears once
        ' even when the branch has several rows for it. The "&Eliminar" path of EliminaSucursal
        ' sets these relations to 0, which empties this grid for that branch.
        sql = "SELECT Id_Empresa FROM Gob_Rel_DirEmpSuc WHERE Id_Sucursal = @Id_Sucursal AND Estatus = 1"
        sql += " GROUP BY Id_Empresa"

        Dim cmd As New SqlClient.SqlCommand(sql, Glb_cnnServer)
        cmd.Parameters.AddWithValue("@Id_Sucursal", Trim(sID))
        Dim rs As SqlClient.SqlDataReader
        rs = cmd.ExecuteReader
        GridEmpresas.Rows.Clear()

        If rs.HasRows Then
            While rs.Read
                GridEmpresas.Rows.Add(IIf(rs("Id_Empresa").ToString.Length <> 0, rs("Id_Empresa"), ""))
            End While
        End If

        rs.Close()
        rs = Nothing

    End Sub

    ''' <summary>
    ''' Repeats the lookup part of Grid_CellClick but leaves the delete caption alone. The id is
    ''' trimmed, upper-cased and stored in id_sucursal, then used to refill the sellers, clients and
    ''' companies grids in that order.
    ''' </summary>
    Private Sub Grid_CellDoubleClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            id_sucursal = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString))
            RellenaVendedores(id_sucursal)
            RellenaClientes(id_sucursal)
            RellenaEmpresas(id_sucursal)
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 tells CmdAceptar to insert. LlenarCMB fills the combos before SacaClave runs, and
    ''' then the capture tab is shown with a matching caption.
    ''' </summary>
    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click

        AccionSucursales = 1
        DesActivaAcciones()
        ActivaOpciones()
        ActivaControles()
        LlenarCMB()
        SacaClave()

        SSTab.SelectedTab = TabCaptura
        Me.Text = My.Application.Info.ProductName & " ( Registrar Nueva Sucursal ) "

    End Sub

    ''' <summary>
    ''' Reloads the lookup combos, with zones last; CargaCmbZonas also reruns whenever cmb_empresa
    ''' changes to a non-empty text.
    ''' </summary>
    Public Sub LlenarCMB()
        CargaCveTipo()
        CargaCmbSucursal()
        CargaCmbEmprs()
        CargarCodigoPostal()
        CargaCmbZonas()

    End Sub

    ''' <summary>
    ''' Mode 2 loads the selected branch into the capture controls using the id exactly as stored in
    ''' the grid. If the branch is not found, the form stays on the consult tab and shows an error
    ''' message.
    ''' </summary>
    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            AccionSucursales = 2

            id_sucursal = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString

            If TraerDatosSucursal(id_sucursal) Then
                ActivaControles()
                ActivaOpciones()
                DesActivaAcciones()
                ' The key box is locked because ModificaSucursal uses txt_sucursal.Text as its
                ' WHERE key, so editing it would update a different branch.
                txt_sucursal.Enabled = False

                SSTab.SelectedTab = TabCaptura
                Me.Text = My.Application.Info.ProductName & " ( Modificar Sucursal )  "
            Else
                MsgBox("La Sucursal Seleccionada No Se Localizo, Refresca Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Sucursal no Localizada")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mode 3 is read-only: the controls are disabled before the data loads, and CmdAceptar in this
    ''' mode only returns to the consult tab.
    ''' </summary>
    Private Sub cmdConsultar_Click(sender As Object, e As EventArgs) Handles cmdConsultar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            AccionSucursales = 3

            id_sucursal = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString

            DesActivaControles()
            If TraerDatosSucursal(id_sucursal) Then
                ActivaOpciones()
                DesActivaAcciones()

                SSTab.SelectedTab = TabCaptura
                Me.Text = My.Application.Info.ProductName & " ( Consultando Sucursal )"
            Else
                MsgBox("La Sucursal Seleccionada No Se Localizo, Refresca Los Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Sucursal no Localizada")
            End If
        End If
    End Sub

    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else
            AccionSucursales = 4
            ' Calling the click handler directly, with no event args (which it never reads),
            ' resets cmdEliminar's caption from the current row's color before EliminaSucursal
            ' checks it. The call also refills the side grids.
            Call Grid_CellClick(Grid, Nothing)

            id_sucursal = Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString

            DesActivaControles()

            If TraerDatosSucursal(id_sucursal) Then
                ActivaOpciones()
                DesActivaAcciones()

                SSTab.SelectedTab = TabCaptura
                Me.Text = My.Application.Info.ProductName & "( Eliminar Sucursal )"
            Else
                MsgBox("La Sucursal Seleccionado No Se Localizo, Refresca Los Datos e Intenta de Nuevo", MsgBoxStyle.Critical, "Sucursal no Localizado")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on AccionSucursales: mode 1 inserts without confirmation, modes 2 and 4 ask
    ''' Yes/No first, and mode 3 just leaves the view. A successful operation returns to the consult
    ''' tab with actions enabled and options and controls disabled. A failed insert or update keeps
    ''' the capture tab open for correction.
    ''' </summary>
    Private Sub CmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click
        Select Case AccionSucursales
            Case 1
                If InsertaSucursal() Then
                    SSTab.SelectedTab = TabConsulta
                    ActivaAcciones()
                    DesActivaOpciones()
                    MsgBox("La sucursal " & txt_sucursal.Text & " se dio de alta correctamente")
                    DesActivaControles()
                End If
            Case 2
                If MsgBox("Modificar la Sucursal : " & Trim(txt_sucursal.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If ModificaSucursal(Trim(txt_sucursal.Text)) Then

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
                If MsgBox("Deseas Eliminar la Sucursal : " & Trim(txt_sucursal.Text) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
                    If EliminaSucursal(Trim(txt_sucursal.Text)) Then
                        MsgBox("Sucursal: " & Trim(txt_sucursal.Text) & " alterada correctamente", MsgBoxStyle.Information, "Sucursal alterada")
                        Reset()
                        SSTab.SelectedTab = TabConsulta
                        ActivaAcciones()
                        DesActivaOpciones()
                        DesActivaControles()
                    End If
                End If
        End Select
        ' These two steps run in every case, even after a failure or a No answer, so the grid
        ' always shows current database rows after Aceptar.
        Me.Text = My.Application.Info.ProductName
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Every mode except consultation (3) shows a cancellation message, and both branches return to
    ''' the consult tab. A value of 0 matches no case, but the controls are still disabled and the
    ''' grid is still refreshed.
    ''' </summary>
    Private Sub CmdCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Select Case AccionSucursales
            Case 1, 2, 4, 5, 6, 7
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
        End Select
        DesActivaControles()
        Me.Text = My.Application.Info.ProductName
        RellenaGrid()
    End Sub

    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        AccionSucursales = 0
        Me.Close()
    End Sub


    Private Sub CmdRefrescar_Click(sender As Object, e As EventArgs) Handles CmdRefrescar.Click
        RellenaGrid()
    End Sub

    Private Sub BtnExporta_a_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExporta_a_Excel.Click
        If MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exportar a Excel") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor

            Exporta_a_Excel(Grid)

            Me.Cursor = Cursors.Default
        End If
    End Sub


    ''' <summary>
    ''' Re-queries the grid on every key release, so each keystroke in the filter box runs a fresh
    ''' search.
    ''' </summary>
    Private Sub TxtFiltro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtFiltro.KeyUp
        RellenaGrid()
    End Sub

    Private Sub CboEstatusConsulta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboEstatusConsulta.SelectedIndexChanged
        RellenaGrid()
    End Sub

    Private Sub cmb_Region_SelectedIndexChanged(sender As Object, e As EventArgs)
        CargaCmbZonas()
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick

        ' A LightGray row is taken as an inactive branch. The caption chosen here later decides
        ' how EliminaSucursal behaves; cmdEliminar sets it again for the current row.
        If Grid.CurrentCell Is Nothing Then Exit Sub
        If Grid.Rows(Grid.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then

            cmdEliminar.Text = "&Activar"

        Else

            cmdEliminar.Text = "&Eliminar"

        End If

        If Grid.Rows.Count <= 0 Then
            MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", MsgBoxStyle.Information, "Celda Invalida")
        Else

            id_sucursal = Trim(UCase(Grid.Rows(Grid.CurrentCell.RowIndex).Cells("Col_Id_Sucursal").Value.ToString))
            RellenaVendedores(id_sucursal)
            RellenaClientes(id_sucursal)
            RellenaEmpresas(id_sucursal)
        End If

    End Sub
    ''' <summary>
    ''' Applies the profile's access rights unless Glb_TipoPerfil is "EXCLUYENTE". Each
    ''' Glb_dtAccesos_Perfil row whose column 2 equals this form's class name, ignoring case, is
    ''' checked: columns 4 to 7 must hold "1", or the paired controls are disabled. For example, a
    ''' "0" in column 6 disables pnl_bt_Eli and btn_el_p. The method only disables controls and
    ''' never re-enables them.
    ''' </summary>
    Private Sub Permisos()
        If Glb_TipoPerfil <> "EXCLUYENTE" Then
            For Each r As DataRow In Glb_dtAccesos_Perfil.Rows
                If UCase(r(2).ToString) = UCase(Me.GetType.Name) Then
                    If r(4).ToString <> "1" Then
                        pnl_bt_Nu.Enabled = False
                        btn_ad_p.Enabled = False
                    End If
                    If r(5).ToString <> "1" Then
                        pnl_bt_Mod.Enabled = False
                        btn_mo_p.Enabled = False
                    End If
                    If r(6).ToString <> "1" Then
                        pnl_bt_Eli.Enabled = False
                        btn_el_p.Enabled = False
                    End If
                    If r(7).ToString <> "1" Then
                        pnl_bt_Con.Enabled = False
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Zones reload only while a company is chosen; clearing the combo text leaves the zone list as
    ''' it was.
    ''' </summary>
    Private Sub cmb_empresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_empresa.SelectedIndexChanged
        If cmb_empresa.Text.Length <> 0 Then
            CargaCmbZonas()
        End If
    End Sub
End Class
