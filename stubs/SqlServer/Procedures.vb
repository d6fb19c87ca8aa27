' Stands in for SQL Server: the stored procedures the program calls by name.
Public Module Procedures
    ' Runs procedure `name` with the parameters the client sent (names keep their "@").
    ' Inputs are read and OUTPUT parameters set through Prm(ps, "@name").Value; result sets may be added to rs
    ' (e.g. with Engine.Run). Returns the procedure's return status. Called under Engine.Lk.
    Function Run(name As String, ps As List(Of Param), rs As List(Of Result)) As Integer
        Select Case name.ToLowerInvariant().Replace("dbo.", "").Replace("[", "").Replace("]", "")
            Case Else
                Throw New SqlFail("Could not find stored procedure '" & name & "'.", 2812)
        End Select
    End Function

    ' The parameter of that name (without regard to case), or Nothing.
    Function Prm(ps As List(Of Param), name As String) As Param
        Return ps.Find(Function(x) x.Name.Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function
End Module
