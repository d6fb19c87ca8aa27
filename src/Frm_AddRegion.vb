''' <summary>
''' Form that registers a new region. On load it takes the highest region ID in the table, adds one
''' and shows the result padded to two digits. The add button inserts that ID and the typed name,
''' together with the current time, user and machine data from globals and the fixed status
''' 'ACTIVO'. It then clears the boxes and reruns the load logic to show the next ID. Both handlers
''' use the shared connection Conexiones.Glb_cnnServer and report any error in a message box instead
''' of throwing.
''' </summary>
Public Class Frm_AddRegion
    Private Sub btn_cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cerrar.Click
        Me.Close()
    End Sub

    Private Sub Frm_AddRegion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Frm_AddRegion
        ' On an empty table MAX returns NULL, so ISNULL turns it into 0 and the first ID is 1.
        Dim _SQL As String = "Select ISNULL(MAX(Id_Region), 0)+1 FROM Gob_Regiones "
        Dim _sql_Cmd As New SqlClient.SqlCommand(_SQL, Conexiones.Glb_cnnServer)
        Dim _Dr_Lote As Integer
        ' ExecuteScalar returns an Object, and assigning it to an Integer relies on implicit
        ' conversion.
        _Dr_Lote = _sql_Cmd.ExecuteScalar()
        ' The "00" format pads to at least two digits, so 7 shows as "07" and 123 stays "123".
        txt_Id.Text = _Dr_Lote.ToString("00")
        _sql_Cmd.Dispose()
        Exit Sub
Err_Frm_AddRegion:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Añadir Region )")
        Exit Sub
    End Sub

    Private Sub btn_agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_agregar.Click
        On Error GoTo Err_btn_agregar_Click
        Dim _Sql As String = "INSERT INTO Gob_Regiones(Id_Region, Region, Fecha_Alta, Id_Usuario_Alta, "
        _Sql += "Estatus, Ip, Equipo, MAC) VALUES(@Id_Region, @Region, @Fecha_Alta, "
        _Sql += "@Id_Usuario_Alta, 'ACTIVO', @Ip,@Equipo, @MAC)"
        Dim _Cmd As New SqlClient.SqlCommand(_Sql, Conexiones.Glb_cnnServer)


        ' The ID goes in as the box's text, such as "07", not as the integer read at load.
        _Cmd.Parameters.AddWithValue("@Id_Region", txt_Id.Text)
        _Cmd.Parameters.AddWithValue("@Region", txt_Region.Text)
        _Cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        _Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Glb_Usuario)
        _Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        _Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        _Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        _Cmd.ExecuteNonQuery()
        _Cmd.Dispose()

        ' After a save the ID box is cleared and the next ID is read again.
        txt_Region.Clear()
        txt_Id.Clear()
        ' Calling the Load handler directly reuses its query and its error handling to refill the
        ' ID box.
        Frm_AddRegion_Load(sender, e)


        Exit Sub
Err_btn_agregar_Click:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
        Exit Sub

    End Sub

End Class
