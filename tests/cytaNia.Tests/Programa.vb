Imports cytaNia.My
Imports System.IO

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

    Protected Sub Clic(ByVal Forma As Form, ByVal Boton As String)
        Buscar(Of Button)(Forma, Boton).PerformClick()
        Application.DoEvents()
    End Sub

    ' Makes current the row whose column Columna shows Texto, with the click (or the event named)
    ' the user gives it.
    Protected Function Elegir(ByVal Grid As DataGridView, ByVal Texto As String, Optional ByVal Columna As Integer = 1, Optional ByVal Evento As String = "OnCellClick") As DataGridViewRow
        Dim Fila As DataGridViewRow = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(Columna).Value) = Texto)
        Grid.CurrentCell = Fila.Cells(Columna)
        GetType(DataGridView).GetMethod(Evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Columna, Fila.Index)})
        Return Fila
    End Function

    ' Clicks the export button and gives the text of the CSV it left in the temp folder.
    Protected Function Exportar(ByVal Forma As Form, ByVal Boton As String) As String
        Dim Inicio As DateTime = DateTime.Now.AddSeconds(-1)
        Clic(Forma, Boton)
        Dim Archivo As String = Directory.GetFiles(Path.GetTempPath(), Forma.Name & "_*.csv").Where(Function(a) File.GetLastWriteTime(a) >= Inicio).OrderBy(Function(a) File.GetLastWriteTime(a)).Last()
        Return File.ReadAllText(Archivo)
    End Function

    Protected Function Unico(ByVal Prefijo As String) As String
        Return Prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Mensajes.Cerrar()
        Application.DoEvents()
    End Sub
End Class
