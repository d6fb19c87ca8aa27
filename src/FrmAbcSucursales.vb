' Partial Windows Forms class holding the form's constructor, disposal and control fields,
' including address combo boxes, a grid and three panels. The constructor must build the controls
' before anything uses them, and Dispose releases the component container before the base form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAbcSucursales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the controls through InitializeComponent; until it runs, every WithEvents control
    ''' field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the container throws.
        Try
            ' The container is released only on explicit disposal, and is skipped when the form
            ' owns no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label22 As Label
    Friend WithEvents txt_clave As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Grid_Asg As DataGridView
    Friend WithEvents cmb_colonia As ComboBox
    Friend WithEvents cmb_cp As ComboBox
    Friend WithEvents cmb_estado As ComboBox
    Friend WithEvents cmb_municipio As ComboBox
    Friend WithEvents cmb_localidad As ComboBox
    Friend WithEvents cmb_pais As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents grb_Direccion As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_el_p As Panel
    Friend WithEvents btn_mo_p As Panel
    Friend WithEvents btn_ad_p As Panel
    Friend WithEvents ColIdEmp As DataGridViewTextBoxColumn
    Friend WithEvents ColIdSuc As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn

    Private id_empresa As String
    Private id_sucursal As String
    Private clave As String
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private icbo As Integer
    ''' <summary>
    ''' Holds Chr(0) until assigned.
    ''' </summary>
    Private Sep As Char
End Class
