' Stand-in for Guifreaks.NavigationBar.NaviBandClientArea, a third-party control that can't be had
' here: a plain container control that the main window places and sizes.
Public Class NaviBandClientArea
    Inherits System.Windows.Forms.ContainerControl

    Public Sub New(container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub
End Class
