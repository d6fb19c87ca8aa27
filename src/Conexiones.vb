Imports System.Data.SqlClient

Public Module Conexiones
    Private cnnServer As SqlConnection

    ''' <summary>
    ''' The one connection every screen shares, opened on first use from the cnnServer setting.
    ''' </summary>
    Public Function Glb_cnnServer() As SqlConnection
        If cnnServer Is Nothing Then cnnServer = New SqlConnection(My.Settings.cnnServer)
        If cnnServer.State <> ConnectionState.Open Then cnnServer.Open()
        Return cnnServer
    End Function
End Module
