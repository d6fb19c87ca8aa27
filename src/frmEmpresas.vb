' Declares a Windows Forms form with combo boxes, text boxes, three grids, buttons and button
' panels, plus private fields for two file names, an id string, three fixed-size string arrays and
' an integer. The constructor builds the controls, and Dispose frees the component container and
' then the base form. Each Friend control field is WithEvents, so any Handles clause on it binds
' when a control is assigned to that field.
Imports System.Data.OleDb
Imports eGlobalDT
Imports cytaNia.fun
Imports eGlobalDT.cnn_SqlSrv
Imports System.Data.SqlDbType
Imports eGlobalDT.crip
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmb_CP As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmb_Colonia As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmb_Localidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmb_Municipio As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmb_Estado As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pais As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_ContPac As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt_UserPac As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txt_Contraseña As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txt_ArchKey As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txt_ArchCer As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmb_RegimenFiscal As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btn_Key As System.Windows.Forms.Button
    Friend WithEvents btn_Cer As System.Windows.Forms.Button
    Friend WithEvents TabRegZonSuc As System.Windows.Forms.TabPage
    Friend WithEvents btn_AgRegion As System.Windows.Forms.Button
    Friend WithEvents lbl_Zucursal As System.Windows.Forms.Label
    Friend WithEvents lbl_Zona As System.Windows.Forms.Label
    Friend WithEvents lbl_Region As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_a_rfc As System.Windows.Forms.TextBox
    Friend WithEvents Grid_Regiones As System.Windows.Forms.DataGridView
    Friend WithEvents Grid_Zon As System.Windows.Forms.DataGridView
    Friend WithEvents Grid_Suc As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Despite the Grid_ prefix, these two fields and the ones below them are column objects, one
    ''' text and one check box column per grid, not grids themselves.
    ''' </summary>
    Friend WithEvents Grid_Region As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_Select As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btn_NuRegion As System.Windows.Forms.Button
    Friend WithEvents Grid_Zonas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_Selec As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColorSuc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label

    Friend WithEvents pnl_Botones As Panel
    Friend WithEvents pnl_bt_Eli As Panel

    Friend WithEvents pnl_bt_Con As Panel

    Friend WithEvents pnl_bt_Mod As Panel

    Friend WithEvents pnl_bt_Nu As Panel
    Friend WithEvents Grid_Sucursales As DataGridViewTextBoxColumn
    Friend WithEvents Grid_sel As DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing, so code reading these strings
    ''' before they are set must allow for Nothing.
    ''' </summary>
    Dim ArchivoCer As String
    Dim ArchivoKey As String
    Dim id_empresa As String
    ''' <summary>
    ''' A VB upper bound is inclusive, so RegionesLista(10) holds 11 slots, indices 0 to 10, and
    ''' SucursalesLista(350) holds 351; writing past the bound throws IndexOutOfRangeException.
    ''' </summary>
    Dim RegionesLista(10) As String
    Dim SucursalesLista(350) As String
    Dim ZonasLista(10) As String
    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Dim AccionEmpresas As Integer

    ''' <summary>
    ''' InitializeComponent has to run first, because the WithEvents control fields stay Nothing
    ''' until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' components stays Nothing when the form holds no container-owned component, and
            ' disposing is False when called from a finalizer, so managed objects are left alone
            ' then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
