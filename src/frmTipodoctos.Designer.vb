<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipodoctos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipodoctos))
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.pnl_Botones = New System.Windows.Forms.Panel()
        Me.pnl_bt_Eli = New System.Windows.Forms.Panel()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.pnl_bt_Con = New System.Windows.Forms.Panel()
        Me.cmdConsultar = New System.Windows.Forms.Button()
        Me.pnl_bt_Mod = New System.Windows.Forms.Panel()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.pnl_bt_Nu = New System.Windows.Forms.Panel()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.GridSucursales = New System.Windows.Forms.DataGridView()
        Me.Col_Empresas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridSeries = New System.Windows.Forms.DataGridView()
        Me.Col_Id_Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_SerFisc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Col_Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Id_Sucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Clave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cl_ctctb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cl_Naturaleza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_TipComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.cmb_Natura = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_F_Subtipo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb_F_Empresa = New System.Windows.Forms.ComboBox()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_F_Tipo = New System.Windows.Forms.TextBox()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        Me.CmdRefrescar = New System.Windows.Forms.Button()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.pnl_Captura = New System.Windows.Forms.Panel()
        Me.pnl_detalle = New System.Windows.Forms.Panel()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_T_SubTipo = New System.Windows.Forms.TextBox()
        Me.txt_T_Tipo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnl_Datos = New System.Windows.Forms.Panel()
        Me.cmb_naturaleza = New System.Windows.Forms.ComboBox()
        Me.cmb_Empresa = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_TipComp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_CveTipDoc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_AfContable = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_tip = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_subtip = New System.Windows.Forms.TextBox()
        Me.GridDetalle = New System.Windows.Forms.DataGridView()
        Me.Btn_Eliminar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Col_Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_sucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cl_CveTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_Serie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_SerieFiscal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cl_CveClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_Folio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_FolioAnt_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_FolioAnt_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CL_FolioAnt_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameAcciones.SuspendLayout()
        Me.pnl_Botones.SuspendLayout()
        Me.pnl_bt_Eli.SuspendLayout()
        Me.pnl_bt_Con.SuspendLayout()
        Me.pnl_bt_Mod.SuspendLayout()
        Me.pnl_bt_Nu.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        CType(Me.GridSucursales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameConsultas.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.pnl_Captura.SuspendLayout()
        Me.pnl_detalle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnl_Datos.SuspendLayout()
        CType(Me.GridDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
        Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
        Me.FrameAcciones.Controls.Add(Me.Label19)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 539)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1095, 70)
        Me.FrameAcciones.TabIndex = 5
        Me.FrameAcciones.TabStop = False
        '
        'pnl_Botones
        '
        Me.pnl_Botones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Eli)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Con)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Mod)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Nu)
        Me.pnl_Botones.Location = New System.Drawing.Point(6, 15)
        Me.pnl_Botones.Name = "pnl_Botones"
        Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones.TabIndex = 493
        '
        'pnl_bt_Eli
        '
        Me.pnl_bt_Eli.Controls.Add(Me.cmdEliminar)
        Me.pnl_bt_Eli.Location = New System.Drawing.Point(308, 5)
        Me.pnl_bt_Eli.Name = "pnl_bt_Eli"
        Me.pnl_bt_Eli.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Eli.TabIndex = 33
        '
        'cmdEliminar
        '
        Me.cmdEliminar.BackColor = System.Drawing.Color.White
        Me.cmdEliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminar.Image = CType(resources.GetObject("cmdEliminar.Image"), System.Drawing.Image)
        Me.cmdEliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEliminar.Location = New System.Drawing.Point(0, 0)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(90, 45)
        Me.cmdEliminar.TabIndex = 10
        Me.cmdEliminar.Text = "&Eliminar"
        Me.cmdEliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdEliminar.UseVisualStyleBackColor = False
        '
        'pnl_bt_Con
        '
        Me.pnl_bt_Con.Controls.Add(Me.cmdConsultar)
        Me.pnl_bt_Con.Location = New System.Drawing.Point(210, 5)
        Me.pnl_bt_Con.Name = "pnl_bt_Con"
        Me.pnl_bt_Con.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Con.TabIndex = 1
        '
        'cmdConsultar
        '
        Me.cmdConsultar.BackColor = System.Drawing.Color.White
        Me.cmdConsultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdConsultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConsultar.Image = CType(resources.GetObject("cmdConsultar.Image"), System.Drawing.Image)
        Me.cmdConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdConsultar.Location = New System.Drawing.Point(0, 0)
        Me.cmdConsultar.Name = "cmdConsultar"
        Me.cmdConsultar.Size = New System.Drawing.Size(90, 45)
        Me.cmdConsultar.TabIndex = 9
        Me.cmdConsultar.Text = "&Consultar"
        Me.cmdConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdConsultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdConsultar.UseVisualStyleBackColor = False
        '
        'pnl_bt_Mod
        '
        Me.pnl_bt_Mod.Controls.Add(Me.cmdModificar)
        Me.pnl_bt_Mod.Location = New System.Drawing.Point(112, 5)
        Me.pnl_bt_Mod.Name = "pnl_bt_Mod"
        Me.pnl_bt_Mod.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Mod.TabIndex = 33
        '
        'cmdModificar
        '
        Me.cmdModificar.BackColor = System.Drawing.Color.White
        Me.cmdModificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModificar.Image = CType(resources.GetObject("cmdModificar.Image"), System.Drawing.Image)
        Me.cmdModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdModificar.Location = New System.Drawing.Point(0, 0)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(90, 45)
        Me.cmdModificar.TabIndex = 8
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdModificar.UseVisualStyleBackColor = False
        '
        'pnl_bt_Nu
        '
        Me.pnl_bt_Nu.Controls.Add(Me.cmdNuevo)
        Me.pnl_bt_Nu.Location = New System.Drawing.Point(14, 5)
        Me.pnl_bt_Nu.Name = "pnl_bt_Nu"
        Me.pnl_bt_Nu.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Nu.TabIndex = 0
        '
        'cmdNuevo
        '
        Me.cmdNuevo.BackColor = System.Drawing.Color.White
        Me.cmdNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevo.Image = CType(resources.GetObject("cmdNuevo.Image"), System.Drawing.Image)
        Me.cmdNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdNuevo.Location = New System.Drawing.Point(0, 0)
        Me.cmdNuevo.Name = "cmdNuevo"
        Me.cmdNuevo.Size = New System.Drawing.Size(90, 45)
        Me.cmdNuevo.TabIndex = 7
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNuevo.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label19.AutoSize = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(501, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(185, 20)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "TIPO DE DOCUMENTOS"
        '
        'CmdSalir
        '
        Me.CmdSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSalir.BackColor = System.Drawing.Color.White
        Me.CmdSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CmdSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalir.Image = CType(resources.GetObject("CmdSalir.Image"), System.Drawing.Image)
        Me.CmdSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdSalir.Location = New System.Drawing.Point(978, 19)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(85, 45)
        Me.CmdSalir.TabIndex = 13
        Me.CmdSalir.Text = "&Salir"
        Me.CmdSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdSalir.UseVisualStyleBackColor = False
        '
        'CmdCancela
        '
        Me.CmdCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.Enabled = False
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(887, 19)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 45)
        Me.CmdCancela.TabIndex = 12
        Me.CmdCancela.Text = "Ca&ncelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.Enabled = False
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(796, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 11
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'SSTab
        '
        Me.SSTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Location = New System.Drawing.Point(0, -1)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 538)
        Me.SSTab.TabIndex = 4
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.GridSucursales)
        Me.TabConsulta.Controls.Add(Me.GridSeries)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 24)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1087, 510)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'GridSucursales
        '
        Me.GridSucursales.AllowUserToAddRows = False
        Me.GridSucursales.AllowUserToDeleteRows = False
        Me.GridSucursales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridSucursales.BackgroundColor = System.Drawing.Color.White
        Me.GridSucursales.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridSucursales.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.GridSucursales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Empresas})
        Me.GridSucursales.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSucursales.Location = New System.Drawing.Point(738, 6)
        Me.GridSucursales.Name = "GridSucursales"
        Me.GridSucursales.RowHeadersVisible = False
        Me.GridSucursales.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.GridSucursales.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridSucursales.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSucursales.Size = New System.Drawing.Size(139, 402)
        Me.GridSucursales.TabIndex = 492
        '
        'Col_Empresas
        '
        Me.Col_Empresas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Empresas.Frozen = True
        Me.Col_Empresas.HeaderText = "Sucursales"
        Me.Col_Empresas.Name = "Col_Empresas"
        Me.Col_Empresas.Width = 92
        '
        'GridSeries
        '
        Me.GridSeries.AllowUserToAddRows = False
        Me.GridSeries.AllowUserToDeleteRows = False
        Me.GridSeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridSeries.BackgroundColor = System.Drawing.Color.White
        Me.GridSeries.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridSeries.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.GridSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Id_Cliente, Me.CL_SerFisc})
        Me.GridSeries.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSeries.Location = New System.Drawing.Point(887, 6)
        Me.GridSeries.Name = "GridSeries"
        Me.GridSeries.RowHeadersVisible = False
        Me.GridSeries.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.GridSeries.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.GridSeries.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSeries.Size = New System.Drawing.Size(192, 402)
        Me.GridSeries.TabIndex = 491
        '
        'Col_Id_Cliente
        '
        Me.Col_Id_Cliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Id_Cliente.Frozen = True
        Me.Col_Id_Cliente.HeaderText = "Serie"
        Me.Col_Id_Cliente.Name = "Col_Id_Cliente"
        Me.Col_Id_Cliente.Width = 59
        '
        'CL_SerFisc
        '
        Me.CL_SerFisc.HeaderText = "Serie Fiscal"
        Me.CL_SerFisc.Name = "CL_SerFisc"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Tipo, Me.Col_Id, Me.Col_Id_Sucursal, Me.Col_Clave, Me.Cl_ctctb, Me.Cl_Naturaleza, Me.CL_TipComp})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 6)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(729, 402)
        Me.Grid.TabIndex = 487
        '
        'Col_Tipo
        '
        Me.Col_Tipo.HeaderText = "Clave Tipo"
        Me.Col_Tipo.Name = "Col_Tipo"
        '
        'Col_Id
        '
        Me.Col_Id.HeaderText = "Tipo"
        Me.Col_Id.Name = "Col_Id"
        '
        'Col_Id_Sucursal
        '
        Me.Col_Id_Sucursal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Id_Sucursal.HeaderText = "Subtipo"
        Me.Col_Id_Sucursal.Name = "Col_Id_Sucursal"
        Me.Col_Id_Sucursal.Width = 73
        '
        'Col_Clave
        '
        Me.Col_Clave.HeaderText = "Empresa"
        Me.Col_Clave.Name = "Col_Clave"
        '
        'Cl_ctctb
        '
        Me.Cl_ctctb.HeaderText = "Cuenta AFContableAlm"
        Me.Cl_ctctb.Name = "Cl_ctctb"
        '
        'Cl_Naturaleza
        '
        Me.Cl_Naturaleza.HeaderText = "Naturaleza"
        Me.Cl_Naturaleza.Name = "Cl_Naturaleza"
        '
        'CL_TipComp
        '
        Me.CL_TipComp.HeaderText = "TipoComprobante"
        Me.CL_TipComp.Name = "CL_TipComp"
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.cmb_Natura)
        Me.FrameConsultas.Controls.Add(Me.Label12)
        Me.FrameConsultas.Controls.Add(Me.Label11)
        Me.FrameConsultas.Controls.Add(Me.txt_F_Subtipo)
        Me.FrameConsultas.Controls.Add(Me.Label10)
        Me.FrameConsultas.Controls.Add(Me.cmb_F_Empresa)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Controls.Add(Me.Label9)
        Me.FrameConsultas.Controls.Add(Me.txt_F_Tipo)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.CmdRefrescar)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 414)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1081, 93)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'cmb_Natura
        '
        Me.cmb_Natura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_Natura.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmb_Natura.FormattingEnabled = True
        Me.cmb_Natura.Items.AddRange(New Object() {"ABONO", "CARGO", "TODAS"})
        Me.cmb_Natura.Location = New System.Drawing.Point(157, 66)
        Me.cmb_Natura.Name = "cmb_Natura"
        Me.cmb_Natura.Size = New System.Drawing.Size(145, 21)
        Me.cmb_Natura.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(157, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 586
        Me.Label12.Text = "Naturaleza:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(157, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 585
        Me.Label11.Text = "Subtipo:"
        '
        'txt_F_Subtipo
        '
        Me.txt_F_Subtipo.AcceptsReturn = True
        Me.txt_F_Subtipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_F_Subtipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_F_Subtipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_F_Subtipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_F_Subtipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_F_Subtipo.Location = New System.Drawing.Point(157, 29)
        Me.txt_F_Subtipo.MaxLength = 100
        Me.txt_F_Subtipo.Name = "txt_F_Subtipo"
        Me.txt_F_Subtipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_F_Subtipo.Size = New System.Drawing.Size(145, 21)
        Me.txt_F_Subtipo.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 583
        Me.Label10.Text = "Tipo:"
        '
        'cmb_F_Empresa
        '
        Me.cmb_F_Empresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_F_Empresa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmb_F_Empresa.FormattingEnabled = True
        Me.cmb_F_Empresa.Location = New System.Drawing.Point(6, 29)
        Me.cmb_F_Empresa.Name = "cmb_F_Empresa"
        Me.cmb_F_Empresa.Size = New System.Drawing.Size(145, 21)
        Me.cmb_F_Empresa.TabIndex = 0
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(308, 29)
        Me.CboEstatusConsulta.MaxLength = 20
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(111, 21)
        Me.CboEstatusConsulta.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(305, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 15)
        Me.Label27.TabIndex = 581
        Me.Label27.Text = "Estatus:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 579
        Me.Label9.Text = "Empresa:"
        '
        'txt_F_Tipo
        '
        Me.txt_F_Tipo.AcceptsReturn = True
        Me.txt_F_Tipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_F_Tipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_F_Tipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_F_Tipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_F_Tipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_F_Tipo.Location = New System.Drawing.Point(6, 66)
        Me.txt_F_Tipo.MaxLength = 100
        Me.txt_F_Tipo.Name = "txt_F_Tipo"
        Me.txt_F_Tipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_F_Tipo.Size = New System.Drawing.Size(145, 21)
        Me.txt_F_Tipo.TabIndex = 1
        '
        'BtnExporta_a_Excel
        '
        Me.BtnExporta_a_Excel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExporta_a_Excel.BackColor = System.Drawing.Color.White
        Me.BtnExporta_a_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnExporta_a_Excel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnExporta_a_Excel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnExporta_a_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExporta_a_Excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExporta_a_Excel.Image = CType(resources.GetObject("BtnExporta_a_Excel.Image"), System.Drawing.Image)
        Me.BtnExporta_a_Excel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(990, 24)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(85, 45)
        Me.BtnExporta_a_Excel.TabIndex = 6
        Me.BtnExporta_a_Excel.Text = "&Exportar Excel"
        Me.BtnExporta_a_Excel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExporta_a_Excel.UseVisualStyleBackColor = False
        '
        'CmdRefrescar
        '
        Me.CmdRefrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdRefrescar.BackColor = System.Drawing.Color.White
        Me.CmdRefrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdRefrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRefrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRefrescar.Image = CType(resources.GetObject("CmdRefrescar.Image"), System.Drawing.Image)
        Me.CmdRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdRefrescar.Location = New System.Drawing.Point(893, 24)
        Me.CmdRefrescar.Name = "CmdRefrescar"
        Me.CmdRefrescar.Size = New System.Drawing.Size(85, 45)
        Me.CmdRefrescar.TabIndex = 5
        Me.CmdRefrescar.Text = "&Refrescar"
        Me.CmdRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdRefrescar.UseVisualStyleBackColor = False
        '
        'TabCaptura
        '
        Me.TabCaptura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabCaptura.Controls.Add(Me.pnl_Captura)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 24)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1087, 510)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'pnl_Captura
        '
        Me.pnl_Captura.Controls.Add(Me.pnl_detalle)
        Me.pnl_Captura.Controls.Add(Me.GroupBox1)
        Me.pnl_Captura.Controls.Add(Me.pnl_Datos)
        Me.pnl_Captura.Controls.Add(Me.GridDetalle)
        Me.pnl_Captura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Captura.Location = New System.Drawing.Point(3, 3)
        Me.pnl_Captura.Name = "pnl_Captura"
        Me.pnl_Captura.Size = New System.Drawing.Size(1079, 502)
        Me.pnl_Captura.TabIndex = 33
        '
        'pnl_detalle
        '
        Me.pnl_detalle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_detalle.Controls.Add(Me.btn_Add)
        Me.pnl_detalle.Location = New System.Drawing.Point(849, 468)
        Me.pnl_detalle.Name = "pnl_detalle"
        Me.pnl_detalle.Size = New System.Drawing.Size(228, 31)
        Me.pnl_detalle.TabIndex = 114
        '
        'btn_Add
        '
        Me.btn_Add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Add.Enabled = False
        Me.btn_Add.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Add.Location = New System.Drawing.Point(0, 0)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(228, 31)
        Me.btn_Add.TabIndex = 23
        Me.btn_Add.Text = "Agregar Detalle"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_T_SubTipo)
        Me.GroupBox1.Controls.Add(Me.txt_T_Tipo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(842, 66)
        Me.GroupBox1.TabIndex = 111
        Me.GroupBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(194, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "Subtipo: "
        '
        'txt_T_SubTipo
        '
        Me.txt_T_SubTipo.AcceptsReturn = True
        Me.txt_T_SubTipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_T_SubTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_T_SubTipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_T_SubTipo.Enabled = False
        Me.txt_T_SubTipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_T_SubTipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_T_SubTipo.Location = New System.Drawing.Point(197, 35)
        Me.txt_T_SubTipo.MaxLength = 50
        Me.txt_T_SubTipo.Name = "txt_T_SubTipo"
        Me.txt_T_SubTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_T_SubTipo.Size = New System.Drawing.Size(230, 21)
        Me.txt_T_SubTipo.TabIndex = 15
        '
        'txt_T_Tipo
        '
        Me.txt_T_Tipo.AcceptsReturn = True
        Me.txt_T_Tipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_T_Tipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_T_Tipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_T_Tipo.Enabled = False
        Me.txt_T_Tipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_T_Tipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_T_Tipo.Location = New System.Drawing.Point(9, 35)
        Me.txt_T_Tipo.MaxLength = 12
        Me.txt_T_Tipo.Name = "txt_T_Tipo"
        Me.txt_T_Tipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_T_Tipo.Size = New System.Drawing.Size(179, 21)
        Me.txt_T_Tipo.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Tipo: "
        '
        'pnl_Datos
        '
        Me.pnl_Datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_Datos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_Datos.Controls.Add(Me.cmb_naturaleza)
        Me.pnl_Datos.Controls.Add(Me.cmb_Empresa)
        Me.pnl_Datos.Controls.Add(Me.Label7)
        Me.pnl_Datos.Controls.Add(Me.txt_TipComp)
        Me.pnl_Datos.Controls.Add(Me.Label4)
        Me.pnl_Datos.Controls.Add(Me.txt_CveTipDoc)
        Me.pnl_Datos.Controls.Add(Me.Label3)
        Me.pnl_Datos.Controls.Add(Me.txt_AfContable)
        Me.pnl_Datos.Controls.Add(Me.Label8)
        Me.pnl_Datos.Controls.Add(Me.Label5)
        Me.pnl_Datos.Controls.Add(Me.txt_tip)
        Me.pnl_Datos.Controls.Add(Me.Label1)
        Me.pnl_Datos.Controls.Add(Me.Label6)
        Me.pnl_Datos.Controls.Add(Me.txt_subtip)
        Me.pnl_Datos.Enabled = False
        Me.pnl_Datos.Location = New System.Drawing.Point(849, 11)
        Me.pnl_Datos.Name = "pnl_Datos"
        Me.pnl_Datos.Size = New System.Drawing.Size(228, 451)
        Me.pnl_Datos.TabIndex = 110
        '
        'cmb_naturaleza
        '
        Me.cmb_naturaleza.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_naturaleza.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmb_naturaleza.FormattingEnabled = True
        Me.cmb_naturaleza.Items.AddRange(New Object() {"ABONO", "CARGO"})
        Me.cmb_naturaleza.Location = New System.Drawing.Point(15, 218)
        Me.cmb_naturaleza.Name = "cmb_naturaleza"
        Me.cmb_naturaleza.Size = New System.Drawing.Size(190, 21)
        Me.cmb_naturaleza.TabIndex = 19
        '
        'cmb_Empresa
        '
        Me.cmb_Empresa.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Empresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Empresa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmb_Empresa.FormattingEnabled = True
        Me.cmb_Empresa.Location = New System.Drawing.Point(15, 99)
        Me.cmb_Empresa.Name = "cmb_Empresa"
        Me.cmb_Empresa.Size = New System.Drawing.Size(190, 21)
        Me.cmb_Empresa.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(14, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Tipo Comprobante"
        '
        'txt_TipComp
        '
        Me.txt_TipComp.AcceptsReturn = True
        Me.txt_TipComp.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TipComp.BackColor = System.Drawing.Color.White
        Me.txt_TipComp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_TipComp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_TipComp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TipComp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_TipComp.Location = New System.Drawing.Point(15, 338)
        Me.txt_TipComp.MaxLength = 15
        Me.txt_TipComp.Name = "txt_TipComp"
        Me.txt_TipComp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_TipComp.Size = New System.Drawing.Size(190, 21)
        Me.txt_TipComp.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(14, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "Cve Tipo Documento"
        '
        'txt_CveTipDoc
        '
        Me.txt_CveTipDoc.AcceptsReturn = True
        Me.txt_CveTipDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_CveTipDoc.BackColor = System.Drawing.Color.White
        Me.txt_CveTipDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_CveTipDoc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_CveTipDoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CveTipDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_CveTipDoc.Location = New System.Drawing.Point(15, 298)
        Me.txt_CveTipDoc.MaxLength = 15
        Me.txt_CveTipDoc.Name = "txt_CveTipDoc"
        Me.txt_CveTipDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_CveTipDoc.Size = New System.Drawing.Size(190, 21)
        Me.txt_CveTipDoc.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(14, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "AfContable Almacen"
        '
        'txt_AfContable
        '
        Me.txt_AfContable.AcceptsReturn = True
        Me.txt_AfContable.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_AfContable.BackColor = System.Drawing.Color.White
        Me.txt_AfContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_AfContable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_AfContable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_AfContable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_AfContable.Location = New System.Drawing.Point(15, 258)
        Me.txt_AfContable.MaxLength = 15
        Me.txt_AfContable.Name = "txt_AfContable"
        Me.txt_AfContable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_AfContable.Size = New System.Drawing.Size(190, 21)
        Me.txt_AfContable.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(14, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "Naturaleza"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(14, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 106
        Me.Label5.Text = "Tipo"
        '
        'txt_tip
        '
        Me.txt_tip.AcceptsReturn = True
        Me.txt_tip.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_tip.BackColor = System.Drawing.Color.White
        Me.txt_tip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_tip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_tip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_tip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_tip.Location = New System.Drawing.Point(15, 139)
        Me.txt_tip.MaxLength = 15
        Me.txt_tip.Name = "txt_tip"
        Me.txt_tip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_tip.Size = New System.Drawing.Size(190, 21)
        Me.txt_tip.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(14, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Empresa"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(14, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "SubTipo"
        '
        'txt_subtip
        '
        Me.txt_subtip.AcceptsReturn = True
        Me.txt_subtip.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_subtip.BackColor = System.Drawing.Color.White
        Me.txt_subtip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_subtip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_subtip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_subtip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_subtip.Location = New System.Drawing.Point(15, 179)
        Me.txt_subtip.MaxLength = 15
        Me.txt_subtip.Name = "txt_subtip"
        Me.txt_subtip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_subtip.Size = New System.Drawing.Size(190, 21)
        Me.txt_subtip.TabIndex = 18
        '
        'GridDetalle
        '
        Me.GridDetalle.AllowUserToAddRows = False
        Me.GridDetalle.AllowUserToDeleteRows = False
        Me.GridDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridDetalle.BackgroundColor = System.Drawing.Color.White
        Me.GridDetalle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Btn_Eliminar, Me.Col_Empresa, Me.Col_sucursal, Me.Cl_CveTipoDoc, Me.CL_Serie, Me.CL_SerieFiscal, Me.Cl_CveClave, Me.CL_Folio, Me.CL_FolioAnt_1, Me.CL_FolioAnt_2, Me.CL_FolioAnt_3})
        Me.GridDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetalle.Location = New System.Drawing.Point(1, 72)
        Me.GridDetalle.Name = "GridDetalle"
        Me.GridDetalle.Size = New System.Drawing.Size(842, 427)
        Me.GridDetalle.StandardTab = True
        Me.GridDetalle.TabIndex = 109
        '
        'Btn_Eliminar
        '
        Me.Btn_Eliminar.HeaderText = "Borrar"
        Me.Btn_Eliminar.Name = "Btn_Eliminar"
        Me.Btn_Eliminar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Col_Empresa
        '
        Me.Col_Empresa.HeaderText = "Empresa"
        Me.Col_Empresa.Name = "Col_Empresa"
        Me.Col_Empresa.Width = 110
        '
        'Col_sucursal
        '
        Me.Col_sucursal.HeaderText = "Sucursal"
        Me.Col_sucursal.Name = "Col_sucursal"
        '
        'Cl_CveTipoDoc
        '
        Me.Cl_CveTipoDoc.HeaderText = "Cve Documento"
        Me.Cl_CveTipoDoc.Name = "Cl_CveTipoDoc"
        '
        'CL_Serie
        '
        Me.CL_Serie.HeaderText = "Serie"
        Me.CL_Serie.Name = "CL_Serie"
        '
        'CL_SerieFiscal
        '
        Me.CL_SerieFiscal.HeaderText = "Serie Fiscal"
        Me.CL_SerieFiscal.Name = "CL_SerieFiscal"
        '
        'Cl_CveClave
        '
        Me.Cl_CveClave.HeaderText = "Cve Tipo"
        Me.Cl_CveClave.Name = "Cl_CveClave"
        '
        'CL_Folio
        '
        Me.CL_Folio.HeaderText = "Folio"
        Me.CL_Folio.Name = "CL_Folio"
        '
        'CL_FolioAnt_1
        '
        Me.CL_FolioAnt_1.HeaderText = "Folio Ant 1"
        Me.CL_FolioAnt_1.Name = "CL_FolioAnt_1"
        '
        'CL_FolioAnt_2
        '
        Me.CL_FolioAnt_2.HeaderText = "Folio Ant 2"
        Me.CL_FolioAnt_2.Name = "CL_FolioAnt_2"
        '
        'CL_FolioAnt_3
        '
        Me.CL_FolioAnt_3.HeaderText = "Folio Ant 3"
        Me.CL_FolioAnt_3.Name = "CL_FolioAnt_3"
        '
        'frmTipodoctos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1095, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTipodoctos"
        Me.Text = "Catalogo de Tipodoctos"
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.pnl_Botones.ResumeLayout(False)
        Me.pnl_bt_Eli.ResumeLayout(False)
        Me.pnl_bt_Con.ResumeLayout(False)
        Me.pnl_bt_Mod.ResumeLayout(False)
        Me.pnl_bt_Nu.ResumeLayout(False)
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        CType(Me.GridSucursales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.TabCaptura.ResumeLayout(False)
        Me.pnl_Captura.ResumeLayout(False)
        Me.pnl_detalle.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnl_Datos.ResumeLayout(False)
        Me.pnl_Datos.PerformLayout()
        CType(Me.GridDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents GridSucursales As System.Windows.Forms.DataGridView
    Friend WithEvents GridSeries As System.Windows.Forms.DataGridView
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents CboEstatusConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txt_F_Tipo As System.Windows.Forms.TextBox
    Private WithEvents BtnExporta_a_Excel As System.Windows.Forms.Button
    Private WithEvents CmdRefrescar As System.Windows.Forms.Button
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents pnl_Captura As System.Windows.Forms.Panel
    Friend WithEvents Col_Empresas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents txt_T_SubTipo As System.Windows.Forms.TextBox
    Public WithEvents txt_T_Tipo As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnl_Datos As System.Windows.Forms.Panel
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txt_subtip As System.Windows.Forms.TextBox
    Friend WithEvents GridDetalle As System.Windows.Forms.DataGridView
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txt_TipComp As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txt_CveTipDoc As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txt_AfContable As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Col_Id_Cliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_SerFisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_Empresa As System.Windows.Forms.ComboBox
    Public WithEvents txt_tip As System.Windows.Forms.TextBox
    Friend WithEvents cmb_naturaleza As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Natura As System.Windows.Forms.ComboBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txt_F_Subtipo As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb_F_Empresa As System.Windows.Forms.ComboBox
    Friend WithEvents Col_Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Id_Sucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Clave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cl_ctctb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cl_Naturaleza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_TipComp As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_Eliminar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Col_Empresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_sucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cl_CveTipoDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_Serie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_SerieFiscal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cl_CveClave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_Folio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_FolioAnt_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_FolioAnt_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CL_FolioAnt_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnl_Botones As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Eli As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Con As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Mod As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Nu As System.Windows.Forms.Panel
    Friend WithEvents pnl_detalle As System.Windows.Forms.Panel
End Class
