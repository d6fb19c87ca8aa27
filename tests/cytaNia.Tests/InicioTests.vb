Imports cytaNia.My

Public Class InicioTests
    Inherits Programa

    <Fact>
    Public Sub Entrar_AbreLaVentanaPrincipalConElUsuarioLosColoresYElMenuDelPerfil()
        Dim Principal As MdiPrincipal = Entrar()

        Assert.True(Principal.Visible)
        ' btnAceptar_Click hides the login form before it shows MdiPrincipal.
        Assert.False(MyProject.Forms.frmLogin.Visible)
        Assert.Equal("admin", Principal.lblUsuario.Text)
        Assert.Equal(Drawing.ColorTranslator.FromHtml("#1a7508"), Principal.StatusStrip.BackColor)
        Assert.Contains(Buscar(Of Panel)(Principal, "panelGeneralSubMenu").Controls.Cast(Of Control)(), Function(b) b.Name = "FrmTipEmpresas")
        Assert.Contains(Buscar(Of Panel)(Principal, "panelOperacionesSubMenu").Controls.Cast(Of Control)(), Function(b) b.Name = "FrmModulos")
        Assert.Contains(Buscar(Of Panel)(Principal, "panelReportesSubMenu").Controls.Cast(Of Control)(), Function(b) b.Name = "frmTipodoctos")
    End Sub

    <Fact>
    Public Sub Entrar_SinUsuarioOConContraseñaIncorrecta_SeRechaza()
        ' A blank user name is rejected before any query runs; the wrong password in the next call
        ' makes the query return no row.
        Entrar("", "admin")
        Assert.Equal("Capture el usuario", Mensajes.Ultimo())
        Entrar("admin", "otra")
        Assert.Equal("Usuario o contraseña incorrectos", Mensajes.Ultimo())

        ' Both rejections leave btnAceptar_Click before Me.Hide. The MdiPrincipal that Entrar
        ' returns is only created, never shown, so OpenForms holds none.
        Assert.True(MyProject.Forms.frmLogin.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of MdiPrincipal)())
    End Sub

    <Fact>
    Public Sub Menu_AbreLaPantallaDentroDeLaVentanaPrincipal()
        Dim Principal As MdiPrincipal = Entrar()
        Buscar(Of Button)(Principal, "btnGeneral").PerformClick()
        Assert.True(Buscar(Of Panel)(Principal, "panelGeneralSubMenu").Visible)

        ' Abrir finds the side-menu button named after the screen's class and passes it to
        ' Click_btn_menus.
        Dim Pantalla As FrmTipEmpresas = Abrir(Of FrmTipEmpresas)(Principal)

        Assert.Same(Principal, Pantalla.MdiParent)
        Assert.True(Pantalla.Visible)
        Assert.Equal("FrmTipEmpresas", NetVariables.Glb_NombreFormaActual)
        Buscar(Of Button)(Principal, "btnGeneral").PerformClick()
        Assert.True(Buscar(Of Panel)(Principal, "panelGeneralSubMenu").Visible)
    End Sub

    <Fact>
    Public Sub Empresa_OtraEmpresaCargaSuNombreYCierraLasPantallas()
        Dim Principal As MdiPrincipal = Entrar()
        Abrir(Of FrmTipEmpresas)(Principal)

        Principal.CboEmpresas.SelectedItem = "EMP02"
        Application.DoEvents()

        Assert.Equal("EMP02", NetVariables.Glb_Id_Empresa)
        Assert.Contains("Servicios Regiomontanos", Principal.lblEmpresaAplicacion.Text)
        Assert.Empty(Principal.MdiChildren)
    End Sub

    <Fact>
    Public Sub Empresa_ConLogoLoMuestraYSinLogoDejaVacioElRecuadro()
        Dim Imagen As New IO.MemoryStream
        Call New Drawing.Bitmap(4, 4).Save(Imagen, Drawing.Imaging.ImageFormat.Bmp)
        ' The logo is written over the shared connection before sign-in. It stays on EMP02 for the
        ' rest of the run, while EMP01 keeps none.
        Dim Cmd As New SqlClient.SqlCommand("UPDATE Gob_Empresas SET Logo = @Logo WHERE Id_Empresa = 'EMP02'", cytaNia.Conexiones.Glb_cnnServer())
        Cmd.Parameters.AddWithValue("@Logo", Imagen.ToArray())
        Cmd.ExecuteNonQuery()
        Dim Principal As MdiPrincipal = Entrar()

        Principal.CboEmpresas.SelectedItem = "EMP02"
        Assert.Equal(New Drawing.Size(4, 4), Principal.PicLogo.Image.Size)
        Principal.CboEmpresas.SelectedItem = "EMP01"
        Assert.Null(Principal.PicLogo.Image)
    End Sub

    <Fact>
    Public Sub CambiarContraseña_GuardaLaNuevaSoloConLaActualCorrecta()
        ' The random suffix keeps the insert from clashing with a user that an earlier test in the
        ' same database has already added.
        Dim Usuario As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Valor("INSERT INTO Gob_Usuarios (usuario, contraseña, nombre, Id_Perfil, TipoPerfil, Estatus) VALUES ('" & Usuario & "', 'vieja', 'Prueba', 1, 'Incluyente', 1)")
        Dim Principal As MdiPrincipal = Entrar(Usuario, "vieja")

        CambiarContraseña(Principal, "equivocada", "nueva")
        Assert.Equal("La contraseña actual no es correcta", Mensajes.Ultimo())
        CambiarContraseña(Principal, "vieja", "nueva")
        Assert.Equal("nueva", Valor("SELECT contraseña FROM Gob_Usuarios WHERE usuario = '" & Usuario & "'"))

        ' Dispose closes every open form, so the next Entrar gets a fresh default frmLogin
        ' instance.
        Dispose()
        Assert.True(Entrar(Usuario, "nueva").Visible)
    End Sub

    ''' <summary>
    ''' The action is registered before the click. Revisar runs on Application.Idle inside the
    ''' dialog's modal loop and hands it the form once. Closing the form when a refused password
    ''' leaves it open ends that loop, so PerformClick can return.
    ''' </summary>
    Private Sub CambiarContraseña(ByVal Principal As MdiPrincipal, ByVal Actual As String, ByVal Nueva As String)
        Mensajes.AlAbrir("frmCambiarContraseña", Sub(f)
                                                     Dim Cambio As frmCambiarContraseña = f
                                                     Cambio.txtActual.Text = Actual
                                                     Cambio.txtNueva.Text = Nueva
                                                     Cambio.txtConfirmar.Text = Nueva
                                                     Cambio.btnAceptar.PerformClick()
                                                     If Cambio.Visible Then Cambio.Close()
                                                 End Sub)
        Buscar(Of Button)(Principal, "btnCambiarContraseña").PerformClick()
    End Sub

    <Fact>
    Public Sub Incidencia_SinDireccionConfiguradaNoHaceNada()
        Dim Principal As MdiPrincipal = Entrar()
        ' Sign-in copies this from the URL_TI_INC setting, which is blank in the test
        ' configuration.
        Assert.Equal("", NetVariables.Glb_sURL_TI_INC)

        Buscar(Of Button)(Principal, "btnInc").PerformClick()

        ' Iniciar clears Textos for each test, so an empty list means the button showed no message
        ' box.
        Assert.Empty(Mensajes.Textos)
    End Sub

    <Fact>
    Public Sub Salir_PreguntaPrimeroYConNoSigueAbierta()
        Dim Principal As MdiPrincipal = Entrar()
        ' The exit question is answered No, so the window must stay open.
        Mensajes.Respuesta = DialogResult.No

        Buscar(Of Button)(Principal, "btnCerrar").PerformClick()

        Assert.Equal("¿Seguro que desea salir del sistema?", Mensajes.Ultimo())
        Assert.True(Principal.Visible)
    End Sub
End Class
