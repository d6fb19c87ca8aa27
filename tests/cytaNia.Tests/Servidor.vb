Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts, once per test run, the SQL Server stand-in on a free loopback port with a fresh
''' database made from db/, and points the program's connection setting at it.
''' </summary>
Public Module Servidor
    Private Proceso As Process

    Public Sub Iniciar()
        If Proceso IsNot Nothing Then Exit Sub
        Dim Raiz As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
        While Not Directory.Exists(Path.Combine(Raiz, "db"))
            Raiz = Path.GetDirectoryName(Raiz.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim Libre As New TcpListener(IPAddress.Loopback, 0)
        Libre.Start()
        Dim Puerto As Integer = CType(Libre.LocalEndpoint, IPEndPoint).Port
        Libre.Stop()
        Dim Base As String = Path.Combine(Path.GetTempPath(), "cytaNia_" & Guid.NewGuid().ToString("N") & ".db")
        Dim Inicio As New ProcessStartInfo("dotnet", String.Format("""{0}"" {1} ""{2}"" ""{3}""",
            Path.Combine(Raiz, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll"), Puerto, Base, Path.Combine(Raiz, "db"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Proceso = Process.Start(Inicio)
        Dim Linea As String = Proceso.StandardOutput.ReadLine()
        While Linea IsNot Nothing AndAlso Not Linea.Contains("listening")
            Linea = Proceso.StandardOutput.ReadLine()
        End While
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not Proceso.HasExited Then Proceso.Kill()
        cytaNia.My.MySettings.Default("cnnServer") = "Data Source=127.0.0.1," & Puerto & ";Initial Catalog=cytaNia;User ID=sa;Password=cytaNia;Encrypt=false"
    End Sub

    ''' <summary>The first column of the first row a query returns, straight from the database.</summary>
    Public Function Valor(ByVal Sql As String) As Object
        Return New SqlClient.SqlCommand(Sql, cytaNia.Conexiones.Glb_cnnServer()).ExecuteScalar()
    End Function
End Module
