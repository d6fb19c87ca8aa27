Imports System.IO

''' <summary>What the tests of the catalogue screens do on them: click, pick a grid row, export.</summary>
Public MustInherit Class Catalogo
    Inherits Programa

    Protected Sub Clic(ByVal Forma As Form, ByVal Boton As String)
        Buscar(Of Button)(Forma, Boton).PerformClick()
        Application.DoEvents()
    End Sub

    ' Makes current the row whose column Columna shows Texto, with the click the user gives it.
    Protected Function Elegir(ByVal Grid As DataGridView, ByVal Texto As String, Optional ByVal Columna As Integer = 1) As DataGridViewRow
        Dim Fila As DataGridViewRow = Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(Columna).Value.ToString = Texto)
        Grid.CurrentCell = Fila.Cells(Columna)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Columna, Fila.Index)})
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
End Class
