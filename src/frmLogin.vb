Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.NetworkInformation

Public Class frmLogin
    ''' <summary>
    ''' Signs the user in against Gob_Usuarios (active users only), fills the globals the screens
    ''' read, loads the accesses of the user's profile and opens MdiPrincipal, which closes this
    ''' form once its own setup is done.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        On Error GoTo L0
        If Trim(txtUsuario.Text) = "" Then
            MsgBox("Capture el usuario", MsgBoxStyle.Exclamation, "Iniciar sesión")
            txtUsuario.Focus()
            Exit Sub
        End If

        Dim Cmd As New SqlCommand("SELECT id, usuario, Id_Perfil, TipoPerfil FROM Gob_Usuarios WHERE usuario = @usuario AND contraseña = @contraseña AND Estatus = 1", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@usuario", Trim(txtUsuario.Text))
        Cmd.Parameters.AddWithValue("@contraseña", txtContraseña.Text)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        If Not Dr.Read() Then
            Dr.Close()
            MsgBox("Usuario o contraseña incorrectos", MsgBoxStyle.Exclamation, "Iniciar sesión")
            txtContraseña.Text = ""
            txtContraseña.Focus()
            Exit Sub
        End If
        Glb_Id_Usuario = Dr("id")
        Glb_Usuario = Trim(Dr("usuario"))
        Dim Id_Perfil As Integer = Dr("Id_Perfil")
        ' frmUsuarios keeps the type as Incluyente or Excluyente; the screens compare it in capitals.
        Glb_TipoPerfil = UCase(Trim(Dr("TipoPerfil").ToString))
        Dr.Close()

        Glb_Modulo = My.Application.Info.ProductName
        Glb_sURL_TI_INC = My.Settings.URL_TI_INC
        Glb_EQUIPO = Environment.MachineName
        Glb_IP = Dns.GetHostAddresses(Dns.GetHostName()).Where(Function(a) a.AddressFamily = Sockets.AddressFamily.InterNetwork).Select(Function(a) a.ToString).DefaultIfEmpty("").First()
        Glb_MAC = NetworkInterface.GetAllNetworkInterfaces().Where(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback).Select(Function(n) n.GetPhysicalAddress().ToString).DefaultIfEmpty("").First()

        ' Column 2 is the screen's class name and columns 4 to 7 the new, modify, delete and consult
        ' rights as 1 or 0, the order that Permisos() and EvaluarAcciones read.
        Dim Adp As New SqlDataAdapter("SELECT A.Id_Acceso, A.Id_Perfil, F.Forma AS forma, F.Descripcion, CAST(A.InsertarDatos AS int) AS Nuevo, " &
                                      "CAST(A.ActualizarDatos AS int) AS Modificar, CAST(A.EliminarDatos AS int) AS Eliminar, CAST(A.LeerDatos AS int) AS Consultar, F.Grupo " &
                                      "FROM Gob_Accesos A INNER JOIN Gob_Formas F ON A.Id_Forma = F.Id_Forma WHERE A.Id_Perfil = @Id_Perfil AND F.Estatus = 1 ORDER BY F.Grupo, F.Descripcion", Glb_cnnServer)
        Adp.SelectCommand.Parameters.AddWithValue("@Id_Perfil", Id_Perfil)
        Glb_dtAccesos_Perfil = New DataTable
        Adp.Fill(Glb_dtAccesos_Perfil)

        Me.Hide()
        MdiPrincipal.Show()
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( Iniciar sesión )")
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
End Class
