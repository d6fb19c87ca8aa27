''' <summary>
''' Globals that frmLogin fills at sign-in and every screen reads.
''' </summary>
Public Module NetVariables
    ''' <summary>
    ''' AccionRel sends this with Glb_EQUIPO, Glb_IP and Glb_MAC as its logging parameters.
    ''' </summary>
    Public Glb_Usuario As String = ""
    Public Glb_Id_Usuario As Integer
    Public Glb_TipoPerfil As String = ""
    Public Glb_Modulo As String = ""
    Public Glb_IP As String = ""
    Public Glb_EQUIPO As String = ""
    Public Glb_MAC As String = ""
    Public Glb_dtAccesos_Perfil As New DataTable
    Public Glb_Id_Empresa As String = ""
    Public GLb_NombreEmpresa As String = ""
    Public Glb_PrefijoReporte As String = ""
    Public Glb_NombrePantallaActual As String = ""
    Public Glb_NombreFormaActual As String = ""
    Public Glb_sURL_TI_INC As String = ""
    Public Glb_iSincronizaArchivosSAT As Integer
    Public Glb_iSincronizaArchivosRPT As Integer

    Public BackBlackModulo As Color
    Public hexColorBackModulo As String = ""
    Public hexColorForeModulo As String = "#000000"

    Public Const Accion_Insertar As Integer = 1
    Public Const Accion_Modificar As Integer = 2
    Public Const Accion_Eliminar As Integer = 3
    Public AccionSucursales As Integer
    Public AccionXmlgruposCorp As Integer
    Public BtnCancelar As Boolean
    Public ActualizaXmlParametrosTodos As Boolean

    ''' <summary>
    ''' The pickers only write these on a selection. A value from an earlier pick remains if the
    ''' picker closes without one.
    ''' </summary>
    Public Glb_UserSelect As String = ""
    ''' <summary>
    ''' FrmSelectEmpleado fills this pair, and FrmSelectUser fills Glb_UserSelect.
    ''' </summary>
    Public Glb_SelEmpId As String = ""
    Public Glb_SelEmpNom As String = ""
    Public Glb_TipoDoc As String = ""
    Public Glb_SubTipDoc As String = ""
    Public Glb_EmprDoc As String = ""
End Module
