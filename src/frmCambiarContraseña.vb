Imports System.Data.SqlClient

Public Class frmCambiarContraseña
    Private Sub frmCambiarContraseña_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtActual.Text = ""
        txtNueva.Text = ""
        txtConfirmar.Text = ""
    End Sub

    ''' <summary>
    ''' Saves the signed-in user's new password, only where the current one is right.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        On Error GoTo L0
        If txtNueva.Text = "" Then
            MsgBox("Capture la nueva contraseña", MsgBoxStyle.Exclamation, "Cambiar contraseña")
            Exit Sub
        End If
        If txtNueva.Text <> txtConfirmar.Text Then
            MsgBox("La confirmación no coincide con la nueva contraseña", MsgBoxStyle.Exclamation, "Cambiar contraseña")
            Exit Sub
        End If
        ' The WHERE clause itself checks the current password, so a wrong one, or an id with no
        ' row, updates nothing and leaves the stored password unchanged.
        Dim Cmd As New SqlCommand("UPDATE Gob_Usuarios SET contraseña = @nueva WHERE id = @id AND contraseña = @actual", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@nueva", txtNueva.Text)
        Cmd.Parameters.AddWithValue("@id", Glb_Id_Usuario)
        Cmd.Parameters.AddWithValue("@actual", txtActual.Text)
        ' ExecuteNonQuery returns the number of rows updated. Zero means no row matched both the
        ' id and the current password.
        If Cmd.ExecuteNonQuery() = 0 Then
            MsgBox("La contraseña actual no es correcta", MsgBoxStyle.Exclamation, "Cambiar contraseña")
            Exit Sub
        End If
        MsgBox("Contraseña cambiada correctamente", MsgBoxStyle.Information, "Cambiar contraseña")
        Me.Close()
        ' This exit keeps a successful change from falling into the handler.
        Exit Sub
' Any runtime error, such as a closed Glb_cnnServer, shows its description and leaves the form
' open.
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Cambiar contraseña )")
    End Sub
End Class
