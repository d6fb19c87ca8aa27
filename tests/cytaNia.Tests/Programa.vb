Imports cytaNia.My

''' <summary>
''' Each test starts the program as a user does: the stand-in is up, frmLogin (the startup form)
''' signs in and opens MdiPrincipal. Dispose closes every form the test left open.
''' </summary>
Public MustInherit Class Programa
    Implements IDisposable

    Protected Sub New()
        Servidor.Iniciar()
        Mensajes.Iniciar()
    End Sub

    Protected Function Entrar(Optional ByVal Usuario As String = "admin", Optional ByVal Contraseña As String = "admin") As MdiPrincipal
        Dim Login As frmLogin = MyProject.Forms.frmLogin
        Login.Show()
        Login.txtUsuario.Text = Usuario
        Login.txtContraseña.Text = Contraseña
        Login.btnAceptar.PerformClick()
        Application.DoEvents()
        Return MyProject.Forms.MdiPrincipal
    End Function

    ''' <summary>Opens a screen through its side-menu button, as a click on it does.</summary>
    Protected Function Abrir(Of T As Form)(ByVal Principal As MdiPrincipal) As T
        Dim Boton As Button = Principal.Controls.Find(GetType(T).Name, True).OfType(Of Button)().First()
        Principal.Click_btn_menus(Boton, EventArgs.Empty)
        Application.DoEvents()
        Return Principal.MdiChildren.OfType(Of T)().First()
    End Function

    ' A control of the form by its name, for those the form keeps Private.
    Protected Function Buscar(Of T As Control)(ByVal Forma As Control, ByVal Nombre As String) As T
        Return Forma.Controls.Find(Nombre, True).OfType(Of T)().First()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Mensajes.Cerrar()
        Application.DoEvents()
    End Sub
End Class
