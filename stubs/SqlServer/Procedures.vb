' Stands in for SQL Server: the stored procedures the program calls by name.
Public Module Procedures
    ' Runs procedure `name` with the parameters the client sent (names keep their "@").
    ' Inputs are read and OUTPUT parameters set through Prm(ps, "@name").Value; result sets may be added to rs
    ' (e.g. with Engine.Run). Returns the procedure's return status. Called under Engine.Lk.
    Function Run(name As String, ps As List(Of Param), rs As List(Of Result)) As Integer
        Select Case name.ToLowerInvariant().Replace("dbo.", "").Replace("[", "").Replace("]", "")
            Case "gob_sp_abc_sucursales_rel"
                ' The address of a company in a branch: @iOpcion 1 adds it, 2 updates it, 3 deletes it
                ' (Estatus 0) or reactivates it (Estatus 1). Answers @iError 1 where it refuses.
                Const Donde = " WHERE Id_Empresa = @Id_Empresa AND Id_Sucursal = @Id_Sucursal"
                Dim Estatus = Engine.Scalar("SELECT COALESCE(Estatus, 0) FROM Gob_Rel_DirEmpSuc" & Donde, ps)
                Dim Rel = "La empresa " & Convert.ToString(Prm(ps, "@Id_Empresa").Value) & " en la sucursal " & Convert.ToString(Prm(ps, "@Id_Sucursal").Value)
                Dim Opcion = CInt(Prm(ps, "@iOpcion").Value)
                Prm(ps, "@iError").Value = 1
                If Opcion = 1 AndAlso Estatus IsNot DBNull.Value Then
                    Prm(ps, "@msg").Value = Rel & " ya tiene dirección"
                ElseIf Opcion <> 1 AndAlso Estatus Is DBNull.Value Then
                    Prm(ps, "@msg").Value = Rel & " no tiene dirección"
                ElseIf Opcion = 1 Then
                    Engine.Run("INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave, Id_Zona, direccion, NumInterior, NumExterior, telefono1, cpostal, c_Colonia, c_Localidad, " &
                               "c_Municipio, c_Estado, c_Pais, Estatus, Id_Usuario_Alta, Fecha_Alta, Ip, Equipo, MAC) VALUES (@Id_Empresa, @Id_Sucursal, @Clave, @Zona, @Direccion, " &
                               "@NumInt, @NumExt, @Telefono, @CP, @Colonia, @Localidad, @Municipio, @Estado, @Pais, 1, @Id_Usuario, GETDATE(), @Ip, @Equipo, @Mac)", ps, rs)
                    Prm(ps, "@iError").Value = 0 : Prm(ps, "@msg").Value = Rel & ": dirección agregada"
                ElseIf Opcion = 2 Then
                    Engine.Run("UPDATE Gob_Rel_DirEmpSuc SET Clave = @Clave, Id_Zona = @Zona, direccion = @Direccion, NumInterior = @NumInt, NumExterior = @NumExt, telefono1 = @Telefono, " &
                               "cpostal = @CP, c_Colonia = @Colonia, c_Localidad = @Localidad, c_Municipio = @Municipio, c_Estado = @Estado, c_Pais = @Pais, Id_Usuario_fum = @Id_Usuario, " &
                               "Fum = GETDATE(), Ip = @Ip, Equipo = @Equipo, MAC = @Mac" & Donde, ps, rs)
                    Prm(ps, "@iError").Value = 0 : Prm(ps, "@msg").Value = Rel & ": dirección actualizada"
                ElseIf Opcion = 3 Then
                    Engine.Run("UPDATE Gob_Rel_DirEmpSuc SET Estatus = " & If(CInt(Estatus) = 1, 0, 1) & ", Id_Usuario_fum = @Id_Usuario, Fum = GETDATE()" & Donde, ps, rs)
                    Prm(ps, "@iError").Value = 0 : Prm(ps, "@msg").Value = Rel & If(CInt(Estatus) = 1, ": dirección eliminada", ": dirección reactivada")
                Else
                    Prm(ps, "@msg").Value = "Opción no válida: " & Opcion
                End If
                Return 0
            Case Else
                Throw New SqlFail("Could not find stored procedure '" & name & "'.", 2812)
        End Select
    End Function

    ' The parameter of that name (without regard to case), or Nothing.
    Function Prm(ps As List(Of Param), name As String) As Param
        Return ps.Find(Function(x) x.Name.Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function
End Module
