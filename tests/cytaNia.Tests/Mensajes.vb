''' <summary>
''' Under Mono a MsgBox is a modal form. This closes each one the program shows, keeps its text
''' and answers it with Respuesta; a modal form named in AlAbrir is handed to its action once.
''' </summary>
Public Module Mensajes
    Public ReadOnly Textos As New List(Of String)
    Public Respuesta As DialogResult = DialogResult.Yes
    Private ReadOnly Acciones As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly Atendidas As New HashSet(Of Form)
    Private Iniciado As Boolean

    Public Sub Iniciar()
        Textos.Clear()
        Respuesta = DialogResult.Yes
        If Iniciado Then Exit Sub
        Iniciado = True
        AddHandler Application.Idle, AddressOf Revisar
    End Sub

    Public Sub AlAbrir(ByVal Forma As String, ByVal Accion As Action(Of Form))
        Acciones(Forma) = Accion
    End Sub

    ' The modal forms the test saw are disposed with it: left to the finalizer, their fonts may
    ' already be gone.
    Public Sub Cerrar()
        For Each f As Form In Atendidas
            f.Dispose()
        Next
        Atendidas.Clear()
    End Sub

    Public Function Ultimo() As String
        Return If(Textos.Count = 0, "", Textos(Textos.Count - 1))
    End Function

    Private Sub Revisar(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If f.GetType().Name = "MessageBoxForm" AndAlso Not Atendidas.Contains(f) Then
                Atendidas.Add(f)
                Textos.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.DialogResult = Respuesta
            ElseIf Acciones.ContainsKey(f.Name) Then
                Atendidas.Add(f)
                Dim Accion As Action(Of Form) = Acciones(f.Name)
                Acciones.Remove(f.Name)
                Accion(f)
            End If
        Next
    End Sub
End Module
