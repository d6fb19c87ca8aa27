''' <summary>
''' Lists the active employees of the payroll part, narrowed by name; the choice goes back in
''' Glb_SelEmpId and Glb_SelEmpNom.
''' </summary>
Public Class FrmSelectEmpleado
    Inherits FrmSelectUser

    Public Sub New()
        MyBase.New()
        Me.Text = "Seleccionar empleado"
    End Sub

    Protected Overrides ReadOnly Property Consulta As String
        Get
            Return "SELECT Id_Empleado AS Empleado, Nombre FROM Nom_Empleados WHERE Estatus = 1 AND Nombre LIKE '%' + @Filtro + '%' ORDER BY Nombre"
        End Get
    End Property

    Protected Overrides Sub Seleccionar(ByVal Fila As DataGridViewRow)
        Glb_SelEmpId = Trim(Fila.Cells(0).Value.ToString)
        Glb_SelEmpNom = Trim(Fila.Cells(1).Value.ToString)
    End Sub
End Class
