''' <summary>
''' Adds one detail row for a document type to CLI_TipoDoctosDet. On load, the form copies the
''' global type, subtype and company values into its text boxes, then fills the branch combo with
''' the branches linked to that company. Accept calls InsertaDetalleDocto, which sends every field
''' to a parameterized INSERT on the shared connection Conexiones.Glb_cnnServer. The form closes
''' after a successful insert and stays open after a failure.
''' </summary>
Public Class Frm_AddDocDetalle
    Private Sub Frm_AddDocDetalle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txt_Tipo.Text = Glb_TipoDoc
        txt_SubTipo.Text = Glb_SubTipDoc
        txt_Empresa.Text = Glb_EmprDoc
        ' This must run after txt_Empresa is set, because the branch query filters by that value.
        llenarCMBSucursales()
    End Sub
    Private Sub llenarCMBSucursales()
        ' With no company, the combo is cleared instead of being queried.
        If txt_Empresa.Text.Length <> 0 Then
            Dim sc As SqlClient.SqlCommand
            Dim da As New SqlClient.SqlDataAdapter
            Dim Dt As New DataTable
            Dim Qry As String
            Me.Cursor = Cursors.WaitCursor
            Qry = "Select S.id, S.id_sucursal FROM Gob_Sucursales AS S  "
            Qry = Qry + "LEFT JOIN Gob_Rel_DirEmpSuc AS R ON (S.id_sucursal = R.Id_Sucursal) "
            ' The WHERE on R drops branches that have no relation row, and the GROUP BY collapses
            ' repeated relation rows into one entry per branch.
            Qry = Qry + "WHERE R.Id_Empresa = @empresa "
            Qry = Qry + "GROUP BY S.id, S.id_sucursal "
            sc = New SqlClient.SqlCommand(Qry, Conexiones.Glb_cnnServer)
            sc.Parameters.AddWithValue("@empresa", txt_Empresa.Text)
            ' A bound combo's Items cannot be cleared, so DataSource is unbound first.
            cmb_Sucursales.DataSource = Nothing
            cmb_Sucursales.Items.Clear()
            cmb_Sucursales.Refresh()
            da.SelectCommand = sc
            da.Fill(Dt)
            cmb_Sucursales.DataSource = Dt
            ' Column 1 (id_sucursal) is the visible text and column 0 (id) is the value.
            cmb_Sucursales.DisplayMember = Dt.Columns(1).ColumnName
            cmb_Sucursales.ValueMember = Dt.Columns(0).ColumnName
            cmb_Sucursales.SelectedValue = -1
            Me.Cursor = Cursors.Default
            sc = Nothing
            da.Dispose()
        Else
            cmb_Sucursales.DataSource = Nothing
            cmb_Sucursales.SelectedIndex = -1
            cmb_Sucursales.Items.Clear()
            cmb_Sucursales.Text = ""
        End If
    End Sub

    Private Sub CmdCancela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancela.Click
        Me.Close()
    End Sub
    Function InsertaDetalleDocto() As Boolean
        ' Any runtime error jumps to L0, which reports the error and returns False.
        On Error GoTo L0
        Dim Qry As String
        Qry = ""
        Qry = Qry + "INSERT INTO CLI_TipoDoctosDet VALUES(@empresa, @sucursal, @tipo, @subtipo, @CveTipoDocto, @serie, @serieFiscal, @cvedocto,  "
        ' VALUES has no column list, so the parameter order must match the table's column order;
        ' the last value is the constant 1.
        Qry = Qry + "@folio, @folioant1, @folioant2, @folioant3, @fechaant1, @fechaant2, @fechaant3, @id_usuario, @fum, 1) "
        Dim sc As New SqlClient.SqlCommand(Qry, Conexiones.Glb_cnnServer)
        sc.Parameters.AddWithValue("@empresa", txt_Empresa.Text)
        ' The displayed id_sucursal text is stored, not the combo's SelectedValue.
        sc.Parameters.AddWithValue("@sucursal", cmb_Sucursales.Text)
        sc.Parameters.AddWithValue("@tipo", txt_Tipo.Text)
        sc.Parameters.AddWithValue("@subtipo", txt_SubTipo.Text)
        sc.Parameters.AddWithValue("@CveTipoDocto", txt_CveTipDoc.Text)
        sc.Parameters.AddWithValue("@serie", txt_Serie.Text)
        sc.Parameters.AddWithValue("@serieFiscal", txt_SerieFisc.Text)
        sc.Parameters.AddWithValue("@cvedocto", txt_CveDoc.Text)
        sc.Parameters.AddWithValue("@folio", txt_Folio.Text)
        sc.Parameters.AddWithValue("@folioant1", txt_FolAnt1.Text)
        sc.Parameters.AddWithValue("@folioant2", txt_FolAnt2.Text)
        sc.Parameters.AddWithValue("@folioant3", txt_FolAnt3.Text)
        ' A previous-folio date is sent only when its folio box has text; otherwise NULL is
        ' stored.
        sc.Parameters.AddWithValue("@fechaant1", IIf(txt_FolAnt1.Text.Length <> 0, dtp_FolAn1.Value, DBNull.Value))
        sc.Parameters.AddWithValue("@fechaant2", IIf(txt_FolAnt2.Text.Length <> 0, dtp_FolAn2.Value, DBNull.Value))
        sc.Parameters.AddWithValue("@fechaant3", IIf(txt_FolAnt3.Text.Length <> 0, dtp_FolAn3.Value, DBNull.Value))
        sc.Parameters.AddWithValue("@id_usuario", Trim(Glb_Usuario))
        sc.Parameters.AddWithValue("@fum", Date.Now)
        sc.ExecuteNonQuery()
        Return True
L0:
        InsertaDetalleDocto = False
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( InsertaDetalleDocto )")
    End Function

    Private Sub CmdAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAceptar.Click

        ' On failure the form stays open so the fields can be corrected.
        If InsertaDetalleDocto() Then
            MsgBox("Detalle nuevo agregado correctamente")
            Me.Close()
        End If

    End Sub
End Class
