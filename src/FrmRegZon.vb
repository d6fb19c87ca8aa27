' Keeps two related SQL Server catalogs, regions (Gob_Regiones) and zones (Gob_Zonas), on one
' form, and runs every query through the shared connection Glb_cnnServer. Each half works the same
' way: filter controls build a SELECT, the grid is rebuilt from it, a picked row is loaded into a
' data panel, and the accept button acts on the stored action code to insert, update or toggle
' status. The codes live in AccionRegiones and AccionZonas (1 new, 2 modify, 3 consult, 4 status
' change). Inactive rows are painted light gray, and that color is read back later to label the
' status button. On load, the profile table Glb_dtAccesos_Perfil can disable button panels.
Imports System.Data.SqlClient


Public Class FrmRegZon
   ''' <summary>
   ''' Action the region panel is in. The New, Modify, Consult and Delete buttons set it to 1 to 4;
   ''' CmdAceptar_R_Click and CmdCancela_R_Click branch on it, and CmdSalir_R_Click resets it to 0.
   ''' </summary>
   Dim AccionRegiones As Integer = 0
   ''' <summary>
   ''' Key of the region row last picked by Modify, Consult or Delete, read from the grid's
   ''' Colid_Empresa cell. EliminaRegion uses this field, not the panel's key box.
   ''' </summary>
   Dim id_Region As String
   ''' <summary>
   ''' Action the zone panel is in, using the same codes as AccionRegiones; read by
   ''' CmdAceptar_Z_Click and CmdCancela_Z_Click.
   ''' </summary>
   Dim AccionZonas As Integer = 0
   ''' <summary>
   ''' Key of the zone row last picked, read from the grid's ColidCl2 cell. EliminaZona reads the
   ''' panel box txt_clave_Z instead of this field.
   ''' </summary>
   Dim id_Zonas As String
#Region "REGIONES"
   ''' <summary>
   ''' Runs the query from EstableceSqlReg and rebuilds GridReg one row per record. Values are added
   ''' by position, so their order must match the grid's column order. It also writes the row count
   ''' into the form caption.
   ''' </summary>
   Private Sub RellenarGridReg()
      Dim rs As SqlDataReader
      Dim SelectCommand As String
      Dim Total As Integer


      ' Any failure jumps to ErrorLocal, which restores the cursor, closes the reader if it was
      ' opened and shows the message. Rows already added stay in the grid.
      On Error GoTo ErrorLocal
      SelectCommand = EstableceSqlReg()
      Dim CommRg As New SqlCommand(SelectCommand, Glb_cnnServer)
      ' SqlClient by default allows one open reader per connection, and Glb_cnnServer is shared by
      ' every query on the form, so both exit paths close this reader.
      rs = CommRg.ExecuteReader
      Me.Cursor = Cursors.WaitCursor
      GridReg.Rows.Clear()
      If rs.HasRows = True Then
         While (rs.Read())
            ' DBNull.ToString gives an empty string, so a NULL column lands in the grid as "". IIf
            ' evaluates both branches, so each column is read twice.
            GridReg.Rows.Add(IIf(rs("Id_Region").ToString.Length <> 0, rs("Id_Region"), ""),
                                 IIf(rs("Region").ToString.Length <> 0, rs("Region"), ""),
                                 IIf(rs("Id_Usuario_Alta").ToString.Length <> 0, rs("Id_Usuario_Alta"), ""),
                                 IIf(rs("Id_Usuario_fum").ToString.Length <> 0, rs("Id_Usuario_fum"), ""),
                                 IIf(rs("Fum").ToString.Length <> 0, rs("Fum"), ""),
                                 IIf(rs("Ip").ToString.Length <> 0, rs("Ip"), ""),
                                 IIf(rs("Equipo").ToString.Length <> 0, rs("Equipo"), ""),
                                 IIf(rs("MAC").ToString.Length <> 0, rs("MAC"), ""))
            ' Any status other than exactly ACTIVO after trimming (for example INACTIVO) turns the
            ' row gray. GridReg_CellClick later reads this color as the row's status.
            If Trim(rs("Estatus").ToString) <> "ACTIVO" Then
               GridReg.Rows(GridReg.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            End If
            Total += 1
         End While
      End If
      ' Example: five matching regions give the caption "( 5) Regiones". RellenarGridZon
      ' overwrites the same caption, so after the Load handler the zone count is what shows.
      Me.Text = "( " & Total & ") Regiones"
      Me.Cursor = Cursors.Default
      rs.Close()
      rs = Nothing
      Exit Sub
ErrorLocal:
      Me.Cursor = Cursors.Default
      If Not rs Is Nothing Then rs.Close()
      rs = Nothing
      MsgBox(Err.Description, vbCritical, "Error ( RellenaGridRegiones )")
   End Sub
   ''' <summary>
   ''' Builds the region query text. The always-true base condition Region &lt;&gt; '' lets each
   ''' optional filter start with And. Example: name filter Nor and status ACTIVO give ... WHERE
   ''' Region &lt;&gt; '' And Region Like ('%Nor%')  And Estatus = 'ACTIVO' Order By Id_Region Asc.
   ''' </summary>
   Public Function EstableceSqlReg() As String
      Dim Sql As String
      Sql = ""
      Sql = Sql & "SELECT * FROM Gob_Regiones "
      Sql = Sql & "WHERE Region <> ''"
      If Len(Trim(txt_Region.Text)) >= 1 Then
         ' A single quote in the typed text is doubled, so a name such as O'Neil stays inside the
         ' SQL literal.
         Sql = Sql & " And Region Like ('%" & Replace(Trim(txt_Region.Text), "'", "''") & "%') "
      End If

      ' A blank status or TODAS adds no status condition, so rows of every status are listed.
      If Trim(CboEstatusReg.Text) <> "" And Trim(CboEstatusReg.Text) <> "TODAS" Then
         Sql = Sql & " And Estatus = " & "'" & Trim(CboEstatusReg.Text) & "'"
      End If

      Sql = Sql & " Order By Id_Region Asc   "
      EstableceSqlReg = Sql
   End Function
   ''' <summary>
   ''' Labels the status button Activar for a gray row and Eliminar otherwise. A click on a cell
   ''' and the status button itself update the label.
   ''' </summary>
   Private Sub GridReg_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridReg.CellClick
      ' CurrentCell is Nothing when the grid is empty or nothing is selected; the button label is
      ' then left as it was.
      If GridReg.CurrentCell Is Nothing Then Exit Sub
      ' The color set by RellenarGridReg is the only status hint in the grid. The handler never
      ' reads e, so the direct call from cmdEliminar_R_Click with Nothing behaves like a click.
      If GridReg.Rows(GridReg.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
         cmdEliminar_R.Text = "&Activar"
      Else
         cmdEliminar_R.Text = "&Eliminar"
      End If
   End Sub

   ''' <summary>
   ''' The query reruns on every key release, so the grid follows the name filter as it is typed.
   ''' </summary>
   Private Sub txt_Region_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Region.KeyUp
      RellenarGridReg()
   End Sub

   ''' <summary>
   ''' For an INCLUYENTE profile, each half's four action buttons go to EvaluarAcciones along with
   ''' the form name. Both grids are then filled before Permisos runs.
   ''' </summary>
   Private Sub FrmRegZon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      If UCase(Trim(Glb_TipoPerfil)) = "INCLUYENTE" Then
         EvaluarAcciones(Me.Name, cmdNuevo_R, cmdModificar_R, cmdConsultar_R, cmdEliminar_R)
         EvaluarAcciones(Me.Name, cmdNuevo_Z, cmdModificar_Z, cmdConsultar_Z, cmdEliminar_Z)
      End If
      RellenarGridReg()
      ' Besides the grid, this also binds cmb_Region to the active regions, so the combo is ready
      ' before any zone can be edited.
      RellenarGridZon()
      Permisos()
   End Sub

   Private Sub btn_R_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_R_Refrescar.Click
      RellenarGridReg()
   End Sub

   Private Sub CboEstatusReg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstatusReg.SelectedIndexChanged
      RellenarGridReg()
   End Sub

   ''' <summary>
   ''' The export gets the grid as it is currently filtered, not the whole table.
   ''' </summary>
   Private Sub btn_R_exportar_Click(sender As Object, e As EventArgs) Handles btn_R_exportar.Click
      If (MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbYesNo + vbQuestion, "Exportar a Excel")) = MsgBoxResult.Yes Then
         Me.Cursor = Cursors.WaitCursor
         Exporta_a_Excel(GridReg)
         Me.Cursor = Cursors.Default
      End If
   End Sub

   ''' <summary>
   ''' Opens a cleared panel and sets action 1. The action buttons are disabled, so only Accept or
   ''' Cancel can end the action.
   ''' </summary>
   Private Sub cmdNuevo_R_Click(sender As Object, e As EventArgs) Handles cmdNuevo_R.Click
      OcultarYLimpiarReg()
      AccionRegiones = 1
      DesActivaAccionesReg()
      ActivaOpcionesReg()
   End Sub
   ''' <summary>
   ''' Toggles the region panel's visibility, and clears the key and name boxes in both branches.
   ''' Each call flips the panel, so calls must come in pairs: one opens it (New, or TraerDatosReg)
   ''' and one closes it (a successful accept, or cancel).
   ''' </summary>
   Public Sub OcultarYLimpiarReg()
      If pnl_R_datos.Visible Then
         pnl_R_datos.Visible = False
         txt_clave_R.Text = ""
         txt_FilRegion.Text = ""
      Else
         pnl_R_datos.Visible = True
         txt_clave_R.Text = ""
         txt_FilRegion.Text = ""
      End If
   End Sub

   ''' <summary>
   ''' Re-enables the four action buttons when an action ends; always paired with
   ''' DesActivaOpcionesReg.
   ''' </summary>
   Private Sub ActivaAccionesReg()
      cmdNuevo_R.Enabled = True
      cmdModificar_R.Enabled = True
      cmdConsultar_R.Enabled = True
      cmdEliminar_R.Enabled = True
   End Sub
   ''' <summary>
   ''' Disabled while an action is open, so a second action cannot replace AccionRegiones mid-way.
   ''' </summary>
   Private Sub DesActivaAccionesReg()
      cmdNuevo_R.Enabled = False
      cmdModificar_R.Enabled = False
      cmdConsultar_R.Enabled = False
      cmdEliminar_R.Enabled = False
   End Sub
   Private Sub ActivaOpcionesReg()
      CmdAceptar_R.Enabled = True
      CmdCancela_R.Enabled = True
   End Sub
   Private Sub DesActivaOpcionesReg()
      CmdAceptar_R.Enabled = False
      CmdCancela_R.Enabled = False
   End Sub
   ''' <summary>
   ''' Flips whether the name box can be edited. Consult and status change lock it after loading,
   ''' then call this once more on accept or cancel to unlock it. The key box is never touched here.
   ''' </summary>
   Private Sub ActivaDesactivaEdicionReg()
      If txt_FilRegion.Enabled Then
         txt_FilRegion.Enabled = False
      Else
         txt_FilRegion.Enabled = True
      End If
   End Sub

   ''' <summary>
   ''' Cases 3 and 4 locked the name box, so only they toggle it back; 1 and 2 left it editable.
   ''' RellenarGridReg then replaces the caption just set with the row count, and the panel is
   ''' closed.
   ''' </summary>
   Private Sub CmdCancela_R_Click(sender As Object, e As EventArgs) Handles CmdCancela_R.Click
      Select Case AccionRegiones
         Case 1, 2, 5, 6, 7
            MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
            ActivaAccionesReg()
            DesActivaOpcionesReg()
         Case 3, 4
            ActivaAccionesReg()
            DesActivaOpcionesReg()
            ActivaDesactivaEdicionReg()
      End Select

      Me.Text = My.Application.Info.ProductName
      RellenarGridReg()
      OcultarYLimpiarReg()
   End Sub

   ''' <summary>
   ''' Both action codes are reset, since the form serves both halves, before the form closes.
   ''' </summary>
   Private Sub CmdSalir_R_Click(sender As Object, e As EventArgs) Handles CmdSalir_R.Click
      AccionZonas = 0
      AccionRegiones = 0
      Me.Close()
   End Sub

   ''' <summary>
   ''' The non-blank name rule applies to every action, including consult and status change, where
   ''' the box already holds the loaded name.
   ''' </summary>
   Private Sub CmdAceptar_R_Click(sender As Object, e As EventArgs) Handles CmdAceptar_R.Click

      If Len(Trim(txt_FilRegion.Text)) <= 0 Then
         MsgBox("El nombre de la región es Obligatorio, Verifica la Información ", vbCritical, "Falta el nombre de la región")
         Exit Sub
      End If

      Select Case AccionRegiones
         Case 1
            ' If InsertarRegion fails, it has already shown the error. The panel stays open with
            ' Accept and Cancel enabled, so the user can retry or cancel.
            If (MsgBox("Agregar la Región: " & Trim(txt_FilRegion.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               If InsertarRegion() Then
                  MsgBox("La región: " & Trim(txt_FilRegion.Text) & " se registro correctamente", vbInformation, "Región Registrada Correctamente")
                  RellenarGridReg()
                  OcultarYLimpiarReg()
                  ActivaAccionesReg()
                  DesActivaOpcionesReg()
                  Exit Sub
               End If
            End If
         Case 2
            If (MsgBox("Modificar la Región: " & Trim(txt_FilRegion.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               ' Same flow as insert: on failure nothing is reset and the panel stays open for
               ' another try.
               If ModificaReg() = True Then
                  MsgBox("La Region: " & Trim(txt_FilRegion.Text) & " se modifico correctamente", vbInformation, "Region modificada Correctamente")
                  RellenarGridReg()
                  OcultarYLimpiarReg()
                  ActivaAccionesReg()
                  DesActivaOpcionesReg()
                  Exit Sub
               End If
            End If
         Case 3 ''Consultar
            ' Consult only closes the panel, refreshes the grid and unlocks the name box; no
            ' database write happens.
            OcultarYLimpiarReg()
            RellenarGridReg()
            ActivaAccionesReg()
            DesActivaOpcionesReg()
            ActivaDesactivaEdicionReg()
         Case 4
            Dim msg As String
            ' The word shown comes from the button label set by the last CellClick. The new status
            ' itself is decided in the database by EliminaRegion.
            msg = IIf(cmdEliminar_R.Text = "&Activar", "reactivar", "eliminar")
            If (MsgBox("Deseas " & msg & " la Región: " & Trim(txt_FilRegion.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               If EliminaRegion() Then
                  MsgBox("Se cambio el estatus de: " & Trim(txt_FilRegion.Text) & " correctamente", vbInformation, "Región modificada correctamente")
                  RellenarGridReg()
                  ActivaAccionesReg()
                  DesActivaOpcionesReg()
                  OcultarYLimpiarReg()
                  ' Unlocks the name box that cmdEliminar_R_Click locked. If the user answers No,
                  ' the panel stays open until Cancel is pressed.
                  ActivaDesactivaEdicionReg()
               End If
            End If
      End Select
   End Sub

   ''' <summary>
   ''' Inserts a new ACTIVE region. Its key is computed inside the SQL from the current row count,
   ''' and the audit values (user, client time, IP, machine name, MAC) come from the globals.
   ''' Returns False after showing the error if the command fails.
   ''' </summary>
   Public Function InsertarRegion() As Boolean
      Dim cmdwInsert As SqlCommand
      Dim SQLwInsert As String

      On Error GoTo ErrS

      SQLwInsert = "INSERT INTO Gob_Regiones(Id_Region, Region, Fecha_Alta, Id_Usuario_Alta, Estatus, Ip, Equipo, MAC) "
      ' LEN of the count tells whether it has one digit. Counts 0 to 9 get a leading zero and 10
      ' or more are used as they are. Example: 0 rows give key 00, 7 rows give 07, 12 rows give
      ' 12.
      SQLwInsert = SQLwInsert & "VALUES(IIF((SELECT LEN(COUNT(Id_Region)) FROM Gob_Regiones) = 1, (SELECT CONCAT('0',CAST(COUNT("
      SQLwInsert = SQLwInsert & "Id_Region) AS nvarchar)) FROM Gob_Regiones), (SELECT CAST(COUNT(Id_Region) AS nvarchar) FROM Gob_Regiones)), "
      SQLwInsert = SQLwInsert & "@Region, @Fecha_Alta, @Id_Usuario_Alta, 'ACTIVO', @Ip, @Equipo, @MAC)"
      cmdwInsert = New SqlClient.SqlCommand(SQLwInsert, Glb_cnnServer)

      ' The name is stored as typed, while the empty check and the messages use the trimmed text.
      cmdwInsert.Parameters.AddWithValue("@Region", txt_FilRegion.Text)
      ' The date comes from the client clock, not the server.
      cmdwInsert.Parameters.AddWithValue("@Fecha_Alta", (DateTime.Now))
      cmdwInsert.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
      cmdwInsert.Parameters.AddWithValue("@Ip", Glb_IP)
      cmdwInsert.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      cmdwInsert.Parameters.AddWithValue("@MAC", Glb_MAC)
      cmdwInsert.ExecuteNonQuery()

      InsertarRegion = True
      Exit Function

ErrS:
      InsertarRegion = False
      MsgBox(Err.Description, vbCritical, "Error ( InsertaRegion)")
   End Function
   ''' <summary>
   ''' Action 2. The region key is read from the current row's Colid_Empresa cell and loaded through
   ''' TraerDatosReg. The name box stays editable for the update.
   ''' </summary>
   Private Sub cmdModificar_R_Click(sender As Object, e As EventArgs) Handles cmdModificar_R.Click
      If GridReg.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If
      AccionRegiones = 2
      id_Region = GridReg.Rows(GridReg.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString()
      ' TraerDatosReg opens the panel only when the row is found. On False the buttons are left
      ' unchanged, but AccionRegiones already holds 2.
      Dim Datos As Boolean = TraerDatosReg(id_Region)
      If Datos Then
         ActivaOpcionesReg()
         DesActivaAccionesReg()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Regiones )"
      Else
         MsgBox("La Region seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Región no localizada")
      End If
   End Sub
   ''' <summary>
   ''' Loads one region by its trimmed key into the panel. Returns True only when a row came back.
   ''' When nothing is found, or on error, it returns False and leaves the panel as it was.
   ''' </summary>
   Public Function TraerDatosReg(ByVal Clave_Region As String) As Boolean
      Dim TraeSQL As String
      Dim cmdTrae As SqlCommand
      Dim Rs As SqlDataReader


      On Error GoTo ErrS

      TraeSQL = ""
      TraeSQL = TraeSQL & "SELECT * FROM Gob_Regiones "
      TraeSQL = TraeSQL & " Where Id_Region = @Id_Region"
      TraeSQL = TraeSQL & " Order By Id_Region Asc"

      cmdTrae = New SqlClient.SqlCommand(TraeSQL, Glb_cnnServer)
      cmdTrae.Parameters.AddWithValue("@Id_Region", Trim(Clave_Region))
      Rs = cmdTrae.ExecuteReader
      TraerDatosReg = False

      If Rs.HasRows Then

         ' Toggling the panel clears both boxes, so it must happen before they are filled.
         OcultarYLimpiarReg()

         Rs.Read()

         ' A NULL column becomes an empty string in the box.
         txt_clave_R.Text = IIf(Rs("Id_Region") Is DBNull.Value, "", Rs("Id_Region"))
         txt_FilRegion.Text = IIf(Rs("Region") Is DBNull.Value, "", Rs("Region"))
         TraerDatosReg = True

      End If

      ' The reader is closed before returning, so the caller's next command can use the shared
      ' connection.
      Rs.Close()
      Rs = Nothing
      Exit Function

ErrS:
      If Not Rs Is Nothing Then Rs.Close()
      Rs = Nothing
      TraerDatosReg = False
      MsgBox(Err.Description, vbCritical, "Error ( TraerDatosReg )")
   End Function

   ''' <summary>
   ''' Returns False and shows the error when the update fails.
   ''' </summary>
   Public Function ModificaReg() As Boolean
      Dim ComandoS As SqlCommand
      Dim SQLModifica As String

      On Error GoTo ErrMod

      ' Writes the name from the panel by the key in txt_clave_R, which TraerDatosReg filled, and
      ' stamps Fum and Id_Usuario_fum. Estatus is not changed. Affected rows are not checked, so a
      ' key that matches nothing still returns True.
      SQLModifica = "UPDATE Gob_Regiones SET Region = @Region, Fum = @Fum, Id_Usuario_fum = @Id_Usuario_fum,  "
      SQLModifica = SQLModifica & "Ip = @Ip, Equipo = @Equipo, MAC = @MAC WHERE Id_Region = @Id_Region "

      ComandoS = New SqlClient.SqlCommand(SQLModifica, Glb_cnnServer)

      ComandoS.Parameters.AddWithValue("@Region", txt_FilRegion.Text)
      ComandoS.Parameters.AddWithValue("@Id_Region", txt_clave_R.Text)
      ComandoS.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
      ComandoS.Parameters.AddWithValue("@Fum", (DateTime.Now))
      ComandoS.Parameters.AddWithValue("@Ip", Glb_IP)
      ComandoS.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      ComandoS.Parameters.AddWithValue("@MAC", Glb_MAC)
      ComandoS.ExecuteNonQuery()

      ModificaReg = True
      Exit Function
ErrMod:
      ModificaReg = False
      MsgBox(Err.Description, vbCritical, "Error ( ModificaReg )")
   End Function
   ''' <summary>
   ''' Action 3 loads the selected region read-only. Accept then just closes the panel and unlocks
   ''' the box.
   ''' </summary>
   Private Sub cmdConsultar_R_Click(sender As Object, e As EventArgs) Handles cmdConsultar_R.Click
      If GridReg.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If

      AccionRegiones = 3
      id_Region = GridReg.Rows(GridReg.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString()
      Dim Datos As Boolean = TraerDatosReg(id_Region)
      If Datos Then
         ' The name box is locked only after a successful load. The accept or cancel for action 3
         ' depends on this, since it toggles the box back.
         ActivaDesactivaEdicionReg()
         ActivaOpcionesReg()
         DesActivaAccionesReg()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Regiones )"
      Else
         MsgBox("La región seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Región no localizada")
      End If
   End Sub

   ''' <summary>
   ''' Action 4 first refreshes the Eliminar/Activar label from the current row's color, then loads
   ''' the row and locks the name box until the user confirms.
   ''' </summary>
   Private Sub cmdEliminar_R_Click(sender As Object, e As EventArgs) Handles cmdEliminar_R.Click
      If GridReg.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If
      AccionRegiones = 4
      Call GridReg_CellClick(GridReg, Nothing)
      id_Region = GridReg.Rows(GridReg.CurrentCell.RowIndex).Cells("Colid_Empresa").Value.ToString()
      Dim Datos As Boolean = TraerDatosReg(id_Region)
      If Datos Then
         ActivaDesactivaEdicionReg()
         ActivaOpcionesReg()
         DesActivaAccionesReg()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Regiones )"
      Else
         MsgBox("La región no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Región no localizada")
      End If
   End Sub

   ''' <summary>
   ''' Flips a region's status: ACTIVO becomes INACTIVO, and any other value becomes ACTIVO. It also
   ''' stamps the modify audit fields. The row is found by the id_Region field set in
   ''' cmdEliminar_R_Click.
   ''' </summary>
   Public Function EliminaRegion() As Boolean
      Dim ComandoS As SqlCommand
      Dim SQLEliminar As String

      On Error GoTo ErrEl
      SQLEliminar = ""
      ' The subquery reads the same row's current status. Example: a row with INACTIVO, or NULL,
      ' comes out ACTIVO; a row with ACTIVO comes out INACTIVO.
      SQLEliminar = SQLEliminar & "UPDATE Gob_Regiones SET Estatus = IIF((SELECT Estatus FROM Gob_Regiones WHERE  "
      SQLEliminar = SQLEliminar & "Id_Region = @Id_Region) = 'ACTIVO', 'INACTIVO', 'ACTIVO'),  "
      SQLEliminar = SQLEliminar & "Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, Ip=@Ip, Equipo=@Equipo, MAC = @MAC "
      SQLEliminar = SQLEliminar & "WHERE Id_Region = @Id_Region "

      ComandoS = New SqlClient.SqlCommand(SQLEliminar, Glb_cnnServer)
      ComandoS.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
      ComandoS.Parameters.AddWithValue("@Fum", (DateTime.Now))
      ComandoS.Parameters.AddWithValue("@Ip", Glb_IP)
      ComandoS.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      ComandoS.Parameters.AddWithValue("@MAC", Glb_MAC)
      ComandoS.Parameters.AddWithValue("@Id_Region", id_Region)
      ComandoS.ExecuteNonQuery()

      EliminaRegion = True

      Exit Function
ErrEl:
      EliminaRegion = False
      MsgBox(Err.Description, vbOKOnly, "Error ( EliminaReg )")
   End Function
#End Region
#Region "ZONAS"
   ''' <summary>
   ''' Rebuilds GridZon from EstableceSqlZon the same way as the region grid. It then reloads
   ''' cmb_Region with the active regions and writes the zone count into the caption.
   ''' </summary>
   Private Sub RellenarGridZon()
      Dim rs As SqlDataReader
      Dim SelectCommand, SelectCommand2 As String
      Dim Total As Integer
      Dim dt As DataTable
      Dim da As SqlDataAdapter


      On Error GoTo ErrorLocal
      SelectCommand = EstableceSqlZon()
      Dim CommRg As New SqlCommand(SelectCommand, Glb_cnnServer)
      rs = CommRg.ExecuteReader
      Me.Cursor = Cursors.WaitCursor
      GridZon.Rows.Clear()
      If rs.HasRows = True Then
         While (rs.Read())
            ' Region comes from a LEFT JOIN, so a zone whose Id_Region matches no region shows an
            ' empty region cell.
            GridZon.Rows.Add(IIf(rs("Id_Zona").ToString.Length <> 0, rs("Id_Zona"), ""),
                                 IIf(rs("Zona").ToString.Length <> 0, rs("Zona"), ""),
                                 IIf(rs("Region").ToString.Length <> 0, rs("Region"), ""),
                                 IIf(rs("Id_Usuario_Alta").ToString.Length <> 0, rs("Id_Usuario_Alta"), ""),
                                 IIf(rs("Id_Usuario_fum").ToString.Length <> 0, rs("Id_Usuario_fum"), ""),
                                 IIf(rs("Fum").ToString.Length <> 0, rs("Fum"), ""),
                                 IIf(rs("Ip").ToString.Length <> 0, rs("Ip"), ""),
                                 IIf(rs("Equipo").ToString.Length <> 0, rs("Equipo"), ""),
                                 IIf(rs("MAC").ToString.Length <> 0, rs("MAC"), ""))
            ' Gray marks any zone whose own status is not ACTIVO; GridZon_CellClick reads it.
            If Trim(rs("Estatus").ToString) <> "ACTIVO" Then
               GridZon.Rows(GridZon.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            End If
            Total += 1
         End While
      End If
      ' Closed here because the adapter below runs a second query on the same connection.
      rs.Close()

      ' Only active regions can be picked for a zone.
      SelectCommand2 = "SELECT * FROM Gob_Regiones WHERE Estatus = 'ACTIVO'"
      Dim comm As New SqlCommand(SelectCommand2, Glb_cnnServer)
      da = New SqlClient.SqlDataAdapter
      dt = New DataTable

      ' The binding is removed first: a bound ComboBox throws if Items.Clear is called while
      ' DataSource is set.
      cmb_Region.DataSource = Nothing
      cmb_Region.Items.Clear()
      cmb_Region.Refresh()

      da.SelectCommand = comm
      da.Fill(dt)
      cmb_Region.DataSource = dt
      ' Display and value are chosen by column position in SELECT *, so the region name must be
      ' the second column of Gob_Regiones and the key the first.
      cmb_Region.DisplayMember = dt.Columns(1).ColumnName
      cmb_Region.ValueMember = dt.Columns(0).ColumnName

      Me.Text = "( " & Total & ") Zonas"
      Me.Cursor = Cursors.Default
      comm = Nothing
      rs = Nothing
      da.Dispose()
      Exit Sub
ErrorLocal:
      Me.Cursor = Cursors.Default
      If Not rs Is Nothing Then rs.Close()
      rs = Nothing
      MsgBox(Err.Description, vbCritical, "Error ( RellenaGridZonas )")
   End Sub
   ''' <summary>
   ''' Builds the zone query joined to its region's name. Base condition Z.Id_Zona &lt;&gt; '' so
   ''' filters can follow with And. Example: zone filter Sur and region filter Nor give ... And
   ''' Z.Zona Like ('%Sur%')  And R.Region Like ('%Nor%') ...
   ''' </summary>
   Public Function EstableceSqlZon() As String
      Dim Sql As String
      Sql = ""
      Sql = Sql & "SELECT Z.Id_Zona, Z.Zona, R.Region, Z.Id_Usuario_Alta, Z.Id_Usuario_fum, Z.Fum, Z.Ip, Z.Equipo, Z.MAC, Z.Estatus "
      Sql = Sql & "FROM Gob_Zonas AS Z LEFT JOIN Gob_Regiones AS R ON (Z.Id_Region = R.Id_Region) "
      Sql = Sql & "WHERE Z.Id_Zona <> ''"
      If Len(Trim(txt_Zona.Text)) >= 1 Then
         Sql = Sql & " And Z.Zona Like ('%" & Replace(Trim(txt_Zona.Text), "'", "''") & "%') "
      End If
      If Len(Trim(txt_f_reg.Text)) >= 1 Then
         ' With a region-name filter, zones without a matching region drop out, because the NULL
         ' name from the LEFT JOIN never satisfies LIKE.
         Sql = Sql & " And R.Region Like ('%" & Replace(Trim(txt_f_reg.Text), "'", "''") & "%') "
      End If

      ' Filters on the zone's own status only; the region's status has no effect.
      If Trim(CboEstatusZon.Text) <> "" And Trim(CboEstatusZon.Text) <> "TODAS" Then
         Sql = Sql & " And Z.Estatus = " & "'" & Trim(CboEstatusZon.Text) & "'"
      End If

      Sql = Sql & " Order By Z.Id_Zona Asc   "
      EstableceSqlZon = Sql
   End Function
   ''' <summary>
   ''' Refilling the zone grid also rebinds cmb_Region, so its selection resets on each key release.
   ''' </summary>
   Private Sub txt_f_reg_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_f_reg.KeyUp
      RellenarGridZon()
   End Sub

   Private Sub txt_Zona_KeyUp(sender As Object, e As KeyEventArgs) Handles txt_Zona.KeyUp
      RellenarGridZon()
   End Sub

   ''' <summary>
   ''' Changing the status filter reruns the zone query right away.
   ''' </summary>
   Private Sub CboEstatusZon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEstatusZon.SelectedIndexChanged
      RellenarGridZon()
   End Sub

   Private Sub btn_Z_Refrescar_Click(sender As Object, e As EventArgs) Handles btn_Z_Refrescar.Click
      RellenarGridZon()
   End Sub

   Private Sub btn_Z_exportar_Click(sender As Object, e As EventArgs) Handles btn_Z_exportar.Click
      If (MsgBox("¿Desea exportar la información mostrada en esta Tabla a Microsoft Excel?", vbYesNo + vbQuestion, "Exportar a Excel")) = MsgBoxResult.Yes Then
         Me.Cursor = Cursors.WaitCursor
         Exporta_a_Excel(GridZon)
         Me.Cursor = Cursors.Default
      End If
   End Sub

   ''' <summary>
   ''' Action 1 for zones: open a cleared panel and leave only Accept and Cancel enabled.
   ''' </summary>
   Private Sub cmdNuevo_Z_Click(sender As Object, e As EventArgs) Handles cmdNuevo_Z.Click
      OcultarYLimpiarZon()
      AccionZonas = 1
      DesActivaAccionesZon()
      ActivaOpcionesZon()
   End Sub
   ''' <summary>
   ''' Works like OcultarYLimpiarReg and also clears the region choice, so the accept check fails
   ''' until a region is picked.
   ''' </summary>
   Public Sub OcultarYLimpiarZon()
      If pnl_Z_datos.Visible Then
         pnl_Z_datos.Visible = False
         txt_clave_Z.Text = ""
         txt_FilZona.Text = ""
         cmb_Region.SelectedIndex = -1
      Else
         pnl_Z_datos.Visible = True
         txt_clave_Z.Text = ""
         txt_FilZona.Text = ""
         cmb_Region.SelectedIndex = -1
      End If
   End Sub

   Private Sub ActivaAccionesZon()
      cmdNuevo_Z.Enabled = True
      cmdModificar_Z.Enabled = True
      cmdConsultar_Z.Enabled = True
      cmdEliminar_Z.Enabled = True
   End Sub
   Private Sub DesActivaAccionesZon()
      cmdNuevo_Z.Enabled = False
      cmdModificar_Z.Enabled = False
      cmdConsultar_Z.Enabled = False
      cmdEliminar_Z.Enabled = False
   End Sub
   Private Sub ActivaOpcionesZon()
      CmdAceptar_Z.Enabled = True
      CmdCancela_Z.Enabled = True
   End Sub
   Private Sub DesActivaOpcionesZon()
      CmdAceptar_Z.Enabled = False
      CmdCancela_Z.Enabled = False
   End Sub
   ''' <summary>
   ''' Locks or unlocks the zone name and its region combo together, for consult and status change.
   ''' </summary>
   Private Sub ActivaDesactivaEdicionZon()
      If txt_FilZona.Enabled Then
         txt_FilZona.Enabled = False
         cmb_Region.Enabled = False
      Else
         txt_FilZona.Enabled = True
         cmb_Region.Enabled = True
      End If
   End Sub

   ''' <summary>
   ''' Cases 3 and 4 locked the name box and combo, so only they unlock them. The grid is then
   ''' refilled, which rebinds the combo, and the panel is closed.
   ''' </summary>
   Private Sub CmdCancela_Z_Click(sender As Object, e As EventArgs) Handles CmdCancela_Z.Click
      Select Case AccionZonas
         Case 1, 2, 5, 6, 7
            MsgBox("Accion Cancelada", vbExclamation, "Cancelar")
            ActivaAccionesZon()
            DesActivaOpcionesZon()
         Case 3, 4
            ActivaAccionesZon()
            DesActivaOpcionesZon()
            ActivaDesactivaEdicionZon()
      End Select

      Me.Text = My.Application.Info.ProductName
      RellenarGridZon()
      OcultarYLimpiarZon()
   End Sub

   ''' <summary>
   ''' Same as the region exit: both action codes reset, then the form closes.
   ''' </summary>
   Private Sub CmdSalir_Z_Click(sender As Object, e As EventArgs) Handles CmdSalir_Z.Click
      AccionZonas = 0
      AccionRegiones = 0
      Me.Close()
   End Sub

   Private Sub CmdAceptar_Z_Click(sender As Object, e As EventArgs) Handles CmdAceptar_Z.Click
      ' An empty combo text means no region is chosen. Both the name and the region are required
      ' for every action.
      If Len(Trim(txt_FilZona.Text)) <= 0 Or cmb_Region.Text.Length = 0 Then
         MsgBox("El nombre de la zona y región es Obligatorio, Verifica la Información ", vbCritical, "Falta el nombre de la zona y región")
         Exit Sub
      End If

      Select Case AccionZonas
         Case 1
            If (MsgBox("Agregar la Zona: " & Trim(txt_FilZona.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               ' On failure the panel stays open with Accept and Cancel enabled.
               If InsertarZona() Then
                  MsgBox("La zona: " & Trim(txt_FilZona.Text) & " se registro correctamente", vbInformation, "Zona Registrada Correctamente")
                  RellenarGridZon()
                  OcultarYLimpiarZon()
                  ActivaAccionesZon()
                  DesActivaOpcionesZon()
                  Exit Sub
               End If
            End If
         Case 2
            If (MsgBox("Modificar la Zona: " & Trim(txt_FilZona.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               If ModificaZon() = True Then
                  MsgBox("La Zona: " & Trim(txt_FilZona.Text) & " se modifico correctamente", vbInformation, "Zona modificada Correctamente")
                  RellenarGridZon()
                  OcultarYLimpiarZon()
                  ActivaAccionesZon()
                  DesActivaOpcionesZon()
                  Exit Sub
               End If
            End If
         Case 3 ''Consultar
            ' Consult writes nothing; it closes the panel and unlocks the controls locked on load.
            OcultarYLimpiarZon()
            RellenarGridZon()
            ActivaAccionesZon()
            DesActivaOpcionesZon()
            ActivaDesactivaEdicionZon()
         Case 4
            Dim msg As String
            ' The wording follows the button label set by GridZon_CellClick from the row color.
            msg = IIf(cmdEliminar_Z.Text = "&Activar", "reactivar", "eliminar")
            If (MsgBox("Deseas " & msg & " la zona: " & Trim(txt_FilZona.Text) & " ?", vbQuestion + vbYesNo, "Confirmar")) = vbYes Then
               If EliminaZona() Then
                  MsgBox("Se cambio el estatus de: " & Trim(txt_FilZona.Text) & " correctamente", vbInformation, "Zona modificada correctamente")
                  RellenarGridZon()
                  ActivaAccionesZon()
                  DesActivaOpcionesZon()
                  OcultarYLimpiarZon()
                  ActivaDesactivaEdicionZon()
               End If
            End If
      End Select
   End Sub

   ''' <summary>
   ''' Inserts an ACTIVE zone. The key comes from the Gob_Zonas row count, padded the same way as
   ''' regions (7 rows give 07, 15 give 15). The region key comes from the combo's bound value.
   ''' </summary>
   Public Function InsertarZona() As Boolean
      Dim cmdwInsert As SqlCommand
      Dim SQLwInsert As String

      On Error GoTo ErrS

      SQLwInsert = "INSERT INTO Gob_Zonas(Id_Zona, Zona, Estatus, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC, Id_Region) "
      SQLwInsert = SQLwInsert & "VALUES(("
      SQLwInsert = SQLwInsert & "IIF((SELECT LEN(COUNT(Id_Zona)) FROM Gob_Zonas) = 1, "
      SQLwInsert = SQLwInsert & "(SELECT CONCAT('0', CAST(COUNT(Id_Zona) AS nvarchar)) FROM Gob_Zonas), "
      SQLwInsert = SQLwInsert & "(SELECT CAST(COUNT(Id_Zona) AS nvarchar) FROM Gob_Zonas))), "
      SQLwInsert = SQLwInsert & "@Zona, 'ACTIVO', @Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC, @Id_Region) "

      cmdwInsert = New SqlClient.SqlCommand(SQLwInsert, Glb_cnnServer)
      cmdwInsert.Parameters.AddWithValue("@Zona", txt_FilZona.Text)
      ' SelectedValue holds Id_Region, from ValueMember set in RellenarGridZon, and is sent as
      ' text.
      cmdwInsert.Parameters.AddWithValue("@Id_Region", cmb_Region.SelectedValue.ToString)
      cmdwInsert.Parameters.AddWithValue("@Fecha_Alta", (DateTime.Now))
      cmdwInsert.Parameters.AddWithValue("@Id_Usuario_Alta", Trim(Glb_Usuario))
      cmdwInsert.Parameters.AddWithValue("@Ip", Glb_IP)
      cmdwInsert.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      cmdwInsert.Parameters.AddWithValue("@MAC", Glb_MAC)
      cmdwInsert.ExecuteNonQuery()

      InsertarZona = True
      Exit Function

ErrS:
      InsertarZona = False
      MsgBox(Err.Description, vbCritical, "Error ( InsertarZona)")
   End Function

   ''' <summary>
   ''' Action 2 for zones: the key comes from the current row's ColidCl2 cell and the row is loaded
   ''' through TraerDatosZon with the controls left editable.
   ''' </summary>
   Private Sub cmdModificar_Z_Click(sender As Object, e As EventArgs) Handles cmdModificar_Z.Click
      If GridZon.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If
      AccionZonas = 2
      id_Zonas = GridZon.Rows(GridZon.CurrentCell.RowIndex).Cells("ColidCl2").Value.ToString()
      Dim Datos As Boolean = TraerDatosZon(id_Zonas)
      If Datos Then
         ActivaOpcionesZon()
         DesActivaAccionesZon()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Zonas )"
      Else
         MsgBox("La zona seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Zona no localizada")
      End If
   End Sub

   ''' <summary>
   ''' Loads one zone by trimmed key into the panel and selects its region in cmb_Region by key.
   ''' Returns True only when a row came back; otherwise, or on error, it returns False.
   ''' </summary>
   Public Function TraerDatosZon(ByVal Clave_Zona As String) As Boolean
      Dim TraeSQL As String
      Dim cmdTrae As SqlCommand
      Dim Rs As SqlDataReader


      On Error GoTo ErrS

      TraeSQL = ""
      TraeSQL = TraeSQL & "SELECT * FROM Gob_Zonas "
      TraeSQL = TraeSQL & " Where Id_Zona = @Id_Zona"
      TraeSQL = TraeSQL & " Order By Id_Zona Asc"

      cmdTrae = New SqlClient.SqlCommand(TraeSQL, Glb_cnnServer)
      cmdTrae.Parameters.AddWithValue("@Id_Zona", Trim(Clave_Zona))
      Rs = cmdTrae.ExecuteReader
      TraerDatosZon = False

      If Rs.HasRows Then

         ' Opening the panel clears the boxes and the combo, so it must come before they are
         ' filled.
         OcultarYLimpiarZon()

         Rs.Read()

         txt_clave_Z.Text = IIf(Rs("Id_Zona") Is DBNull.Value, "", Rs("Id_Zona"))
         txt_FilZona.Text = IIf(Rs("Zona") Is DBNull.Value, "", Rs("Zona"))
         ' Selection is by Id_Region against the combo's ValueMember. A NULL region becomes "",
         ' which matches no bound key.
         cmb_Region.SelectedValue = IIf(Rs("Id_Region") Is DBNull.Value, "", Rs("Id_Region"))
         TraerDatosZon = True

      End If

      Rs.Close()
      Rs = Nothing
      Exit Function

ErrS:
      If Not Rs Is Nothing Then Rs.Close()
      Rs = Nothing
      TraerDatosZon = False
      MsgBox(Err.Description, vbCritical, "Error ( TraerDatosZon )")
   End Function

   ''' <summary>
   ''' Action 3 loads the zone, then locks the name and region until accept or cancel.
   ''' </summary>
   Private Sub cmdConsultar_Z_Click(sender As Object, e As EventArgs) Handles cmdConsultar_Z.Click
      If GridZon.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If

      AccionZonas = 3
      id_Zonas = GridZon.Rows(GridZon.CurrentCell.RowIndex).Cells("ColidCl2").Value.ToString()
      Dim Datos As Boolean = TraerDatosZon(id_Zonas)
      If Datos Then
         ActivaDesactivaEdicionZon()
         ActivaOpcionesZon()
         DesActivaAccionesZon()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Zonas )"
      Else
         MsgBox("La zona seleccionada no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Zona no localizada")
      End If
   End Sub
   ''' <summary>
   ''' Updates name and region by the key in txt_clave_Z and stamps the modify audit fields; status
   ''' is untouched. SelectedValue is passed as the bound object, not converted to text as in
   ''' InsertarZona.
   ''' </summary>
   Public Function ModificaZon() As Boolean
      Dim ComandoS As SqlCommand
      Dim SQLModifica As String

      On Error GoTo ErrMod

      SQLModifica = "UPDATE Gob_Zonas SET Zona = @Zona, Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum,  "
      SQLModifica = SQLModifica & "Ip = @Ip, Equipo = @Equipo, MAC = @MAC, Id_Region = @Id_Region WHERE Id_Zona = @Id_Zona "

      ComandoS = New SqlClient.SqlCommand(SQLModifica, Glb_cnnServer)

      ComandoS.Parameters.AddWithValue("@Zona", txt_FilZona.Text)
      ComandoS.Parameters.AddWithValue("@Id_Zona", txt_clave_Z.Text)
      ComandoS.Parameters.AddWithValue("@Id_Region", cmb_Region.SelectedValue)
      ComandoS.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
      ComandoS.Parameters.AddWithValue("@Fum", (DateTime.Now))
      ComandoS.Parameters.AddWithValue("@Ip", Glb_IP)
      ComandoS.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      ComandoS.Parameters.AddWithValue("@MAC", Glb_MAC)
      ComandoS.ExecuteNonQuery()

      ModificaZon = True
      Exit Function
ErrMod:
      ModificaZon = False
      MsgBox(Err.Description, vbCritical, "Error ( ModificaZon )")
   End Function

   ''' <summary>
   ''' Action 4 refreshes the Eliminar/Activar label from the row color first, then loads the zone
   ''' and locks its controls.
   ''' </summary>
   Private Sub cmdEliminar_Z_Click(sender As Object, e As EventArgs) Handles cmdEliminar_Z.Click
      If GridZon.Rows.Count <= 0 Then
         MsgBox("Selecciona Una Celda Valida e Intenta de Nuevo La Funcion", vbInformation, "Celda Invalida")
         Exit Sub
      End If
      AccionZonas = 4
      Call GridZon_CellClick(GridZon, Nothing)
      id_Zonas = GridZon.Rows(GridZon.CurrentCell.RowIndex).Cells("ColidCl2").Value.ToString()
      Dim Datos As Boolean = TraerDatosZon(id_Zonas)
      If Datos Then
         ActivaDesactivaEdicionZon()
         ActivaOpcionesZon()
         DesActivaAccionesZon()
         Me.Text = My.Application.Info.ProductName & " ( Consultando Zonas )"
      Else
         MsgBox("La zona no se localizo, Refresca los datos e intenta de nuevo", vbCritical, "Región no localizada")
      End If
   End Sub

   ''' <summary>
   ''' Flips a zone's status the same way as EliminaRegion: ACTIVO becomes INACTIVO, anything else
   ''' becomes ACTIVO. The key is txt_clave_Z, filled by TraerDatosZon.
   ''' </summary>
   Public Function EliminaZona() As Boolean
      Dim ComandoS As SqlCommand
      Dim SQLEliminar As String

      On Error GoTo ErrEl
      SQLEliminar = ""
      SQLEliminar = SQLEliminar & "UPDATE Gob_Zonas SET Estatus = IIF((SELECT Estatus FROM Gob_Zonas WHERE Id_Zona = @Id_Zona) = 'ACTIVO', 'INACTIVO', 'ACTIVO'), "
      SQLEliminar = SQLEliminar & "Id_Usuario_fum = @Id_Usuario_fum, Fum = @Fum, Ip = @Ip, Equipo = @Equipo, MAC = @MAC "
      SQLEliminar = SQLEliminar & "WHERE Id_Zona = @Id_Zona"

      ComandoS = New SqlClient.SqlCommand(SQLEliminar, Glb_cnnServer)
      ComandoS.Parameters.AddWithValue("@Id_Zona", txt_clave_Z.Text)
      ComandoS.Parameters.AddWithValue("@Id_Usuario_fum", Trim(Glb_Usuario))
      ComandoS.Parameters.AddWithValue("@Fum", (DateTime.Now))
      ComandoS.Parameters.AddWithValue("@Ip", Glb_IP)
      ComandoS.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
      ComandoS.Parameters.AddWithValue("@MAC", Glb_MAC)
      ComandoS.ExecuteNonQuery()

      EliminaZona = True

      Exit Function
ErrEl:
      EliminaZona = False
      MsgBox(Err.Description, vbOKOnly, "Error ( EliminaZon )")
   End Function

   ''' <summary>
   ''' Labels the zone status button Activar for a gray, inactive row and Eliminar otherwise. It is
   ''' also called directly from cmdEliminar_Z_Click, and it never reads e.
   ''' </summary>
   Private Sub GridZon_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridZon.CellClick
      If GridZon.CurrentCell Is Nothing Then Exit Sub
      If GridZon.Rows(GridZon.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGray Then
         cmdEliminar_Z.Text = "&Activar"
      Else
         cmdEliminar_Z.Text = "&Eliminar"
      End If
   End Sub

#End Region

   ''' <summary>
   ''' For any profile other than exactly EXCLUYENTE (this check is not trimmed or upper-cased,
   ''' unlike the Load handler's), each profile row whose third column names this form can disable
   ''' buttons. Columns 4 to 7 (indexes 4 to 7) hold the new, modify, delete and consult flags. Any
   ''' value other than "1" disables both halves' panel for that action. It only disables and never
   ''' re-enables.
   ''' </summary>
   Private Sub Permisos()
      If Glb_TipoPerfil <> "EXCLUYENTE" Then
         For Each Fila As DataRow In Glb_dtAccesos_Perfil.Rows
            If UCase(Fila.Item(2).ToString) = UCase(Me.GetType.Name) Then  ''SOLO OBTENEMOS LA FILA DEL FORMA CORRECTO
               If Fila.Item(4).ToString <> "1" Then ''ALTA
                  pnl_bt_Nu.Enabled = False
                  pnl_bt_Nu2.Enabled = False
               End If
               If Fila.Item(5).ToString <> "1" Then ''MODIFICAR    
                  pnl_bt_Mod.Enabled = False
                  pnl_bt_Mod2.Enabled = False
               End If
               If Fila.Item(6).ToString <> "1" Then ''ELIMINAR
                  pnl_bt_Eli.Enabled = False
                  pnl_bt_Eli2.Enabled = False
               End If
               If Fila.Item(7).ToString <> "1" Then ''CONSULTAR
                  pnl_bt_Con.Enabled = False
                  pnl_bt_Con2.Enabled = False
               End If
            End If
         Next
      End If
   End Sub

End Class
