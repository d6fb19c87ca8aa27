Public Module VOficina
    ''' <summary>
    ''' Opens the screen whose class name is given as a child of MdiPrincipal. A screen already
    ''' open is brought to the front instead of opened twice.
    ''' </summary>
    Public Function lF_oFormulario(ByVal sForma As String) As Form
        For Each vForm As Form In MdiPrincipal.MdiChildren
            If UCase(vForm.GetType.Name) = UCase(Trim(sForma)) Then
                vForm.Activate()
                Return vForm
            End If
        Next
        Dim tForma As Type = GetType(VOficina).Assembly.GetType("cytaNia." & Trim(sForma), False, True)
        If tForma Is Nothing Then
            MsgBox("La pantalla " & sForma & " no existe.", MsgBoxStyle.Exclamation, "Abrir pantalla")
            Return Nothing
        End If
        Dim oForma As Form = CType(Activator.CreateInstance(tForma), Form)
        oForma.MdiParent = MdiPrincipal
        oForma.Show()
        Return oForma
    End Function

    ''' <summary>
    ''' Enables each action button by the signed-in profile's right on the screen sForma: columns
    ''' 4 to 7 of Glb_dtAccesos_Perfil are new, modify, delete and consult.
    ''' </summary>
    Public Sub EvaluarAcciones(ByVal sForma As String, ByVal btnNuevo As Button, ByVal btnModificar As Button, ByVal btnConsultar As Button, ByVal btnEliminar As Button)
        For Each Perm As DataRow In Glb_dtAccesos_Perfil.Rows
            If UCase(Perm(2).ToString) = UCase(sForma) Then
                btnNuevo.Enabled = (Perm(4).ToString = "1")
                btnModificar.Enabled = (Perm(5).ToString = "1")
                btnEliminar.Enabled = (Perm(6).ToString = "1")
                btnConsultar.Enabled = (Perm(7).ToString = "1")
            End If
        Next
    End Sub
End Module
