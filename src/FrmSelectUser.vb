Imports System.Data.SqlClient

''' <summary>
''' Lists the active users, narrowed by name as it is typed; the chosen user's login goes back in
''' Glb_UserSelect.
''' </summary>
Public Class FrmSelectUser
    Protected Overridable ReadOnly Property Consulta As String
        Get
            Return "SELECT usuario AS Usuario, nombre AS Nombre FROM Gob_Usuarios WHERE Estatus = 1 AND nombre LIKE '%' + @Filtro + '%' ORDER BY nombre"
        End Get
    End Property

    ''' <summary>
    ''' Called on the current row just before the form closes. Overrides write their own globals
    ''' instead of Glb_UserSelect.
    ''' </summary>
    Protected Overridable Sub Seleccionar(ByVal Fila As DataGridViewRow)
        Glb_UserSelect = Trim(Fila.Cells(0).Value.ToString)
    End Sub

    Private Sub FrmSelectUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFiltro.Text = ""
        RellenaGrid()
    End Sub

    ''' <summary>
    ''' Every call re-queries into a new DataTable. On failure the message is shown and the grid
    ''' keeps its previous rows.
    ''' </summary>
    Private Sub RellenaGrid()
        On Error GoTo L0
        Dim Adp As New SqlDataAdapter(Consulta, Glb_cnnServer)
        Adp.SelectCommand.Parameters.AddWithValue("@Filtro", Trim(txtFiltro.Text))
        Dim dt As New DataTable
        Adp.Fill(dt)
        Grid.DataSource = dt
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( RellenaGrid )")
    End Sub

    ''' <summary>
    ''' Queries on each keystroke. An empty filter makes the pattern '%%', which lists every active
    ''' row.
    ''' </summary>
    Private Sub txtFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtFiltro.TextChanged
        RellenaGrid()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click, Grid.CellDoubleClick
        ' With no current row nothing is written and the form stays open.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Seleccionar(Grid.CurrentRow)
        Me.Close()
    End Sub
End Class
