Imports System.Data.SqlClient
Imports System.IO

Public Module fun
    ''' <summary>
    ''' There is no Excel here: the grid's visible headers and rows go to a CSV file in the temp
    ''' folder, which the system's handler for .csv (Excel, where it is installed) then opens. Where
    ''' the system can't open it, the user is told where the file is.
    ''' </summary>
    Public Sub Exporta_a_Excel(ByVal Grid As DataGridView)
        On Error GoTo L0
        Dim sArchivo As String = Path.Combine(Path.GetTempPath(), Grid.FindForm().Name & "_" & Format(Now, "yyyyMMddHHmmssfff") & ".csv")
        Dim Columnas = Grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine(String.Join(",", Columnas.Select(Function(c) CampoCsv(c.HeaderText))))
        For Each Fila As DataGridViewRow In Grid.Rows
            If Not Fila.IsNewRow Then sb.AppendLine(String.Join(",", Columnas.Select(Function(c) CampoCsv(Fila.Cells(c.Index).FormattedValue))))
        Next
        File.WriteAllText(sArchivo, sb.ToString(), New System.Text.UTF8Encoding(True))
        On Error GoTo L1
        Process.Start(sArchivo)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Exporta_a_Excel )")
        Exit Sub
L1:
        MsgBox("Información exportada a " & sArchivo, MsgBoxStyle.Information, "Exportar a Excel")
    End Sub

    Private Function CampoCsv(ByVal Valor As Object) As String
        Return """" & Convert.ToString(Valor).Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' Fills the main window's company combo with the codes of the active companies; Todas adds a
    ''' TODAS item first.
    ''' </summary>
    Public Sub pubRellenarCboEmpresas(ByVal Combo As ComboBox, ByVal Todas As Boolean)
        On Error GoTo L0
        Dim Cmd As New SqlCommand("SELECT Id_Empresa FROM Gob_Empresas WHERE Estatus = 'ACTIVO' ORDER BY Id_Empresa", Glb_cnnServer)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Combo.Items.Clear()
        If Todas Then Combo.Items.Add("TODAS")
        While Dr.Read()
            Combo.Items.Add(Trim(Dr("Id_Empresa")))
        End While
        Dr.Close()
        If Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
        Exit Sub
L0:
        MsgBox(Err.Description, vbOKOnly, "Error (pubRellenarCboEmpresas)")
    End Sub

    ''' <summary>
    ''' Binds the combo to the active modules: Modulo shows, Id_Modulo is the value. Todas adds a
    ''' TODAS row with value 0.
    ''' </summary>
    Public Sub pubRellenarCboModulo(ByVal Combo As ComboBox, ByVal Todas As Boolean)
        On Error GoTo L0
        Dim myAdp As New SqlDataAdapter("SELECT Id_Modulo, Modulo FROM Gob_Modulos WHERE Estatus = 1 ORDER BY Modulo", Glb_cnnServer)
        Dim myDst As New DataSet
        myAdp.Fill(myDst)
        If Todas Then myDst.Tables(0).Rows.Add(0, "TODAS")
        Combo.DataSource = myDst.Tables(0)
        Combo.DisplayMember = "Modulo"
        Combo.ValueMember = "Id_Modulo"
        If Todas Then Combo.SelectedValue = 0
        Exit Sub
L0:
        MsgBox(Err.Description, vbOKOnly, "Error (pubRellenarCboModulo)")
    End Sub

    ''' <summary>
    ''' Loads the name of company Id_Empresa into GLb_NombreEmpresa. False when no such company.
    ''' </summary>
    Public Function DatosEmpresa(ByVal Id_Empresa As String) As Boolean
        On Error GoTo L0
        Dim Cmd As New SqlCommand("SELECT empresa FROM Gob_Empresas WHERE Id_Empresa = @Id_Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Id_Empresa)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        DatosEmpresa = Dr.Read()
        If DatosEmpresa Then GLb_NombreEmpresa = Trim(Dr("empresa").ToString)
        Dr.Close()
        Exit Function
L0:
        DatosEmpresa = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( DatosEmpresa )")
    End Function

    ''' <summary>
    ''' Loads the report prefix of the selected company (Glb_Id_Empresa) into Glb_PrefijoReporte.
    ''' </summary>
    Public Sub GlbPrefijoReporte()
        On Error GoTo L0
        Dim Cmd As New SqlCommand("SELECT PrefijoReportes FROM Gob_Empresas WHERE Id_Empresa = @Id_Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa)
        Glb_PrefijoReporte = Trim(Convert.ToString(Cmd.ExecuteScalar()))
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( GlbPrefijoReporte )")
    End Sub

    ''' <summary>
    ''' Grants a screen to a profile. Sp(0) is 1 for the screen Sp(4) alone, 2 for every screen of
    ''' module Sp(3) the profile lacks; Sp(2) profile, Sp(5) to Sp(8) consult, new, modify and
    ''' delete rights, Sp(9) the user. The result holds the rows written, 0 on success (else 1),
    ''' and the message.
    ''' </summary>
    Public Function SP_SetAccesos(ByVal Sp() As String) As String()
        Dim Sql As String = "INSERT INTO Gob_Accesos (Id_Perfil, Id_Forma, LeerDatos, InsertarDatos, ActualizarDatos, EliminarDatos, Id_Usuario, Fum) " &
            "SELECT @Id_Perfil, F.Id_Forma, @LeerDatos, @InsertarDatos, @ActualizarDatos, @EliminarDatos, @Id_Usuario, @Fum FROM Gob_Formas F " &
            "WHERE F.Id_Forma NOT IN (SELECT Id_Forma FROM Gob_Accesos WHERE Id_Perfil = @Id_Perfil) AND "
        Sql &= IIf(Val(Sp(0)) = 2, "F.Id_Modulo = @Id_Modulo", "F.Id_Forma = @Id_Forma")
        Dim Cmd As New SqlCommand(Sql, Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Perfil", Val(Sp(2)))
        Cmd.Parameters.AddWithValue("@Id_Modulo", Val(Sp(3)))
        Cmd.Parameters.AddWithValue("@Id_Forma", Val(Sp(4)))
        Cmd.Parameters.AddWithValue("@LeerDatos", CBool(Sp(5)))
        Cmd.Parameters.AddWithValue("@InsertarDatos", CBool(Sp(6)))
        Cmd.Parameters.AddWithValue("@ActualizarDatos", CBool(Sp(7)))
        Cmd.Parameters.AddWithValue("@EliminarDatos", CBool(Sp(8)))
        Cmd.Parameters.AddWithValue("@Id_Usuario", Val(Sp(9)))
        Cmd.Parameters.AddWithValue("@Fum", Now)
        Return EjecutaSP(Cmd)
    End Function

    ''' <summary>
    ''' Saves the four rights of every row of the access grid.
    ''' </summary>
    Public Function SP_SetUpdateAccesos(ByVal dtAccesos As DataTable) As String()
        Dim Total As Integer = 0
        For Each Fila As DataRow In dtAccesos.Rows
            Dim Cmd As New SqlCommand("UPDATE Gob_Accesos SET LeerDatos = @LeerDatos, InsertarDatos = @InsertarDatos, ActualizarDatos = @ActualizarDatos, " &
                "EliminarDatos = @EliminarDatos, Id_Usuario = @Id_Usuario, Fum = @Fum WHERE Id_Acceso = @Id_Acceso", Glb_cnnServer)
            Cmd.Parameters.AddWithValue("@LeerDatos", Fila("LeerDatos"))
            Cmd.Parameters.AddWithValue("@InsertarDatos", Fila("InsertarDatos"))
            Cmd.Parameters.AddWithValue("@ActualizarDatos", Fila("ActualizarDatos"))
            Cmd.Parameters.AddWithValue("@EliminarDatos", Fila("EliminarDatos"))
            Cmd.Parameters.AddWithValue("@Id_Usuario", Glb_Id_Usuario)
            Cmd.Parameters.AddWithValue("@Fum", Now)
            Cmd.Parameters.AddWithValue("@Id_Acceso", Fila("Id_Acceso"))
            Dim Res() As String = EjecutaSP(Cmd)
            If Res(1) <> "0" Then Return Res
            Total += Val(Res(0))
        Next
        Return {Total, 0, ""}
    End Function

    ''' <summary>
    ''' Revokes the access whose Id_Acceso is Sp(1).
    ''' </summary>
    Public Function SP_SetDeleteAccesos(ByVal Sp() As String) As String()
        Dim Cmd As New SqlCommand("DELETE FROM Gob_Accesos WHERE Id_Acceso = @Id_Acceso", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Acceso", Val(Sp(1)))
        Return EjecutaSP(Cmd)
    End Function

    ''' <summary>
    ''' The rows of Cmd read whole into memory, so that the caller may run other commands on the
    ''' shared connection, which takes no second open reader, while it goes through them.
    ''' </summary>
    Public Function LeerCompleto(ByVal Cmd As SqlCommand) As DataTableReader
        Dim Dt As New DataTable
        Call New SqlDataAdapter(Cmd).Fill(Dt)
        Return Dt.CreateDataReader
    End Function

    Private Function EjecutaSP(ByVal Cmd As SqlCommand) As String()
        Try
            Return {Cmd.ExecuteNonQuery(), 0, ""}
        Catch ex As SqlException
            Return {0, 1, ex.Message}
        End Try
    End Function
End Module
