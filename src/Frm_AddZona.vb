''' <summary>
''' Form that registers a new zone under a chosen region. On load it shows the next zone ID through
''' LeeSiguienteId and fills the region combo box from Gob_Regiones, showing names and keeping IDs
''' as values. The add button inserts the zone with the selected region's ID, the fixed status
''' 'ACTIVO' and the session globals from the current user and machine. It then clears the name and
''' ID and reads the next ID again. All queries run on the shared connection
''' Conexiones.Glb_cnnServer, which ExecuteScalar needs already open.
''' </summary>
Public Class Frm_AddZona

    ''' <summary>
    ''' Shows the next zone ID. On an empty table the first ID is 1.
    ''' </summary>
    Private Sub LeeSiguienteId()
        ' This method has no error handler of its own, so a failure here is caught by the calling
        ' handler's On Error block.
        Dim _Sql As String = "Select ISNULL(MAX(Id_Zona),0)+1 FROM Gob_Zonas "
        Dim _Cmd As New SqlClient.SqlCommand(_Sql, Conexiones.Glb_cnnServer)
        Dim _Id As Integer
        ' The Object from ExecuteScalar is converted to Integer implicitly.
        _Id = _Cmd.ExecuteScalar()
        txt_Id.Text = _Id.ToString("00")
        _Cmd.Dispose()
    End Sub

    Private Sub Frm_AddZona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_Frm_AddZona_Load
        ' An error here jumps to the handler before the region list below is filled.
        LeeSiguienteId()

        Dim _Sql As String = "Select Id_Region, Region from Gob_Regiones "
        Dim _CmdCmb As New SqlClient.SqlCommand(_Sql, Conexiones.Glb_cnnServer)
        Dim da As New SqlClient.SqlDataAdapter(_CmdCmb)
        Dim ds As New DataSet
        da.Fill(ds)
        cmb_Region.DataSource = ds.Tables(0)
        ' Captions of filled DataTable columns default to their names, so the combo shows Region
        ' and returns Id_Region as its value.
        cmb_Region.DisplayMember = ds.Tables(0).Columns(1).Caption
        cmb_Region.ValueMember = ds.Tables(0).Columns(0).Caption.Trim
        _CmdCmb = Nothing


        _CmdCmb = Nothing

        Exit Sub
Err_Frm_AddZona_Load:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Añadir Region )")
        Exit Sub
    End Sub

    Private Sub btn_cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cerrar.Click
        Me.Close()

    End Sub

    Private Sub btn_agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_agregar.Click
        On Error GoTo Err_btn_agregar_Click

        Dim _Sql As String = "INSERT INTO Gob_Zonas(Id_Zona, Zona, Estatus, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC, Id_Region) "
        _Sql += "VALUES(@Id_Zona, @Zona, 'ACTIVO', @Id_Usuario_Alta, @Fecha_Alta, @Ip, @Equipo, @MAC, @Id_Region) "
        Dim _Cmd As New SqlClient.SqlCommand(_Sql, Conexiones.Glb_cnnServer)


        _Cmd.Parameters.AddWithValue("@Id_Zona", txt_Id.Text)
        _Cmd.Parameters.AddWithValue("@Zona", txt_Zona.Text)
        ' SelectedValue is the Id_Region of the chosen combo row, so the new zone is linked to
        ' that region.
        _Cmd.Parameters.AddWithValue("@Id_Region", cmb_Region.SelectedValue)

        _Cmd.Parameters.AddWithValue("@Fecha_Alta", Date.Now)
        _Cmd.Parameters.AddWithValue("@Id_Usuario_Alta", Glb_Usuario)
        _Cmd.Parameters.AddWithValue("@Ip", Glb_IP)
        _Cmd.Parameters.AddWithValue("@Equipo", Glb_EQUIPO)
        _Cmd.Parameters.AddWithValue("@MAC", Glb_MAC)
        _Cmd.ExecuteNonQuery()
        _Cmd.Dispose()

        ' Only name and ID are cleared; the chosen region stays selected, and the next ID is read
        ' again.
        txt_Zona.Clear()
        txt_Id.Clear()
        ' LeeSiguienteId is called here without the load handler, so the region list is not
        ' refilled and the selection is kept.
        LeeSiguienteId()


        Exit Sub
Err_btn_agregar_Click:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
        Exit Sub

    End Sub


End Class
