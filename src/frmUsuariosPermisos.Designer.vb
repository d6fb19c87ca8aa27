<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUsuariosPermisos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsuariosPermisos))
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabPermisos = New System.Windows.Forms.TabPage()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnl_Botones = New System.Windows.Forms.Panel()
        Me.pnl_bt_Eli = New System.Windows.Forms.Panel()
        Me.cmd_1_Eliminar = New System.Windows.Forms.Button()
        Me.pnl_bt_Con = New System.Windows.Forms.Panel()
        Me.cmd_1_Consultar = New System.Windows.Forms.Button()
        Me.pnl_bt_Mod = New System.Windows.Forms.Panel()
        Me.cmd_1_Modificar = New System.Windows.Forms.Button()
        Me.pnl_bt_Nu = New System.Windows.Forms.Panel()
        Me.cmd_1_Nuevo = New System.Windows.Forms.Button()
        Me.Cmd_1_Salir = New System.Windows.Forms.Button()
        Me.Cmd_1_Cancela = New System.Windows.Forms.Button()
        Me.Cmd_1_Aceptar = New System.Windows.Forms.Button()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.pnl_1_datos = New System.Windows.Forms.Panel()
        Me.txt_1_Descripcion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_1_ID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_1_Permiso = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_1_F_Permiso = New System.Windows.Forms.TextBox()
        Me.btn_1_Exportar = New System.Windows.Forms.Button()
        Me.btn_1_Refrescar = New System.Windows.Forms.Button()
        Me.Cbo_1_F_Estatus = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Grid_1 = New System.Windows.Forms.DataGridView()
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Usuario_Alta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_UsuarioFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabAsignaciones = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnl_Botones2 = New System.Windows.Forms.Panel()
        Me.pnl_bt_Eli2 = New System.Windows.Forms.Panel()
        Me.cmd_2_Eliminar = New System.Windows.Forms.Button()
        Me.pnl_bt_Con2 = New System.Windows.Forms.Panel()
        Me.cmd_2_Consultar = New System.Windows.Forms.Button()
        Me.pnl_bt_Mod2 = New System.Windows.Forms.Panel()
        Me.cmd_2_Modificar = New System.Windows.Forms.Button()
        Me.pnl_bt_Nu2 = New System.Windows.Forms.Panel()
        Me.cmd_2_Nuevo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmd_2_Salir = New System.Windows.Forms.Button()
        Me.Cmd_2_Cancela = New System.Windows.Forms.Button()
        Me.Cmd_2_Aceptar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb_2_F_PermAct = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_2_F_Permiso = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_2_F_Nombre = New System.Windows.Forms.TextBox()
        Me.pnl_2_datos = New System.Windows.Forms.Panel()
        Me.cmb_2_PermisoAct = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_2_TipoPerm = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_2_BuscarUs = New System.Windows.Forms.Button()
        Me.txt_2_Usuario = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_2_F_Usuario = New System.Windows.Forms.TextBox()
        Me.btn_2_Exportar = New System.Windows.Forms.Button()
        Me.btn_2_Refrescar = New System.Windows.Forms.Button()
        Me.cmb_2_F_Estatus = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Grid_2 = New System.Windows.Forms.DataGridView()
        Me.col_id_user = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_tipper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_UsuarioFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab.SuspendLayout
        Me.TabPermisos.SuspendLayout
        Me.FrameAcciones.SuspendLayout
        Me.pnl_Botones.SuspendLayout
        Me.pnl_bt_Eli.SuspendLayout
        Me.pnl_bt_Con.SuspendLayout
        Me.pnl_bt_Mod.SuspendLayout
        Me.pnl_bt_Nu.SuspendLayout
        Me.FrameConsultas.SuspendLayout
        Me.pnl_1_datos.SuspendLayout
        CType(Me.Grid_1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabAsignaciones.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.pnl_Botones2.SuspendLayout
        Me.pnl_bt_Eli2.SuspendLayout
        Me.pnl_bt_Con2.SuspendLayout
        Me.pnl_bt_Mod2.SuspendLayout
        Me.pnl_bt_Nu2.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.pnl_2_datos.SuspendLayout
        CType(Me.Grid_2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabPermisos)
        Me.SSTab.Controls.Add(Me.TabAsignaciones)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 609)
        Me.SSTab.TabIndex = 5
        '
        'TabPermisos
        '
        Me.TabPermisos.Controls.Add(Me.FrameAcciones)
        Me.TabPermisos.Controls.Add(Me.FrameConsultas)
        Me.TabPermisos.Controls.Add(Me.Grid_1)
        Me.TabPermisos.Location = New System.Drawing.Point(4, 24)
        Me.TabPermisos.Name = "TabPermisos"
        Me.TabPermisos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPermisos.Size = New System.Drawing.Size(1087, 581)
        Me.TabPermisos.TabIndex = 0
        Me.TabPermisos.Text = "Permisos"
        Me.TabPermisos.UseVisualStyleBackColor = true
        '
        'FrameAcciones
        '
        Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
        Me.FrameAcciones.Controls.Add(Me.Label7)
        Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
        Me.FrameAcciones.Controls.Add(Me.Cmd_1_Salir)
        Me.FrameAcciones.Controls.Add(Me.Cmd_1_Cancela)
        Me.FrameAcciones.Controls.Add(Me.Cmd_1_Aceptar)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(3, 508)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1081, 70)
        Me.FrameAcciones.TabIndex = 5
        Me.FrameAcciones.TabStop = false
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = true
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(548, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 20)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "PERMISOS"
        '
        'pnl_Botones
        '
        Me.pnl_Botones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Eli)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Con)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Mod)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Nu)
        Me.pnl_Botones.Location = New System.Drawing.Point(3, 15)
        Me.pnl_Botones.Name = "pnl_Botones"
        Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones.TabIndex = 35
        '
        'pnl_bt_Eli
        '
        Me.pnl_bt_Eli.Controls.Add(Me.cmd_1_Eliminar)
        Me.pnl_bt_Eli.Location = New System.Drawing.Point(308, 5)
        Me.pnl_bt_Eli.Name = "pnl_bt_Eli"
        Me.pnl_bt_Eli.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Eli.TabIndex = 33
        '
        'cmd_1_Eliminar
        '
        Me.cmd_1_Eliminar.BackColor = System.Drawing.Color.White
        Me.cmd_1_Eliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_1_Eliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_1_Eliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_1_Eliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_1_Eliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_1_Eliminar.Image = CType(resources.GetObject("cmd_1_Eliminar.Image"),System.Drawing.Image)
        Me.cmd_1_Eliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_1_Eliminar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1_Eliminar.Name = "cmd_1_Eliminar"
        Me.cmd_1_Eliminar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_1_Eliminar.TabIndex = 9
        Me.cmd_1_Eliminar.Text = "&Eliminar"
        Me.cmd_1_Eliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1_Eliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_1_Eliminar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Con
        '
        Me.pnl_bt_Con.Controls.Add(Me.cmd_1_Consultar)
        Me.pnl_bt_Con.Location = New System.Drawing.Point(210, 5)
        Me.pnl_bt_Con.Name = "pnl_bt_Con"
        Me.pnl_bt_Con.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Con.TabIndex = 1
        '
        'cmd_1_Consultar
        '
        Me.cmd_1_Consultar.BackColor = System.Drawing.Color.White
        Me.cmd_1_Consultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_1_Consultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_1_Consultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_1_Consultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_1_Consultar.Image = CType(resources.GetObject("cmd_1_Consultar.Image"),System.Drawing.Image)
        Me.cmd_1_Consultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_1_Consultar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1_Consultar.Name = "cmd_1_Consultar"
        Me.cmd_1_Consultar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_1_Consultar.TabIndex = 8
        Me.cmd_1_Consultar.Text = "&Consultar"
        Me.cmd_1_Consultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1_Consultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_1_Consultar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Mod
        '
        Me.pnl_bt_Mod.Controls.Add(Me.cmd_1_Modificar)
        Me.pnl_bt_Mod.Location = New System.Drawing.Point(112, 5)
        Me.pnl_bt_Mod.Name = "pnl_bt_Mod"
        Me.pnl_bt_Mod.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Mod.TabIndex = 33
        '
        'cmd_1_Modificar
        '
        Me.cmd_1_Modificar.BackColor = System.Drawing.Color.White
        Me.cmd_1_Modificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_1_Modificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_1_Modificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_1_Modificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_1_Modificar.Image = CType(resources.GetObject("cmd_1_Modificar.Image"),System.Drawing.Image)
        Me.cmd_1_Modificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_1_Modificar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1_Modificar.Name = "cmd_1_Modificar"
        Me.cmd_1_Modificar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_1_Modificar.TabIndex = 7
        Me.cmd_1_Modificar.Text = "&Modificar"
        Me.cmd_1_Modificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1_Modificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_1_Modificar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Nu
        '
        Me.pnl_bt_Nu.Controls.Add(Me.cmd_1_Nuevo)
        Me.pnl_bt_Nu.Location = New System.Drawing.Point(14, 5)
        Me.pnl_bt_Nu.Name = "pnl_bt_Nu"
        Me.pnl_bt_Nu.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Nu.TabIndex = 0
        '
        'cmd_1_Nuevo
        '
        Me.cmd_1_Nuevo.BackColor = System.Drawing.Color.White
        Me.cmd_1_Nuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_1_Nuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_1_Nuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_1_Nuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_1_Nuevo.Image = CType(resources.GetObject("cmd_1_Nuevo.Image"),System.Drawing.Image)
        Me.cmd_1_Nuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_1_Nuevo.Location = New System.Drawing.Point(0, 0)
        Me.cmd_1_Nuevo.Name = "cmd_1_Nuevo"
        Me.cmd_1_Nuevo.Size = New System.Drawing.Size(90, 45)
        Me.cmd_1_Nuevo.TabIndex = 6
        Me.cmd_1_Nuevo.Text = "&Nuevo"
        Me.cmd_1_Nuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_1_Nuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_1_Nuevo.UseVisualStyleBackColor = false
        '
        'Cmd_1_Salir
        '
        Me.Cmd_1_Salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_1_Salir.BackColor = System.Drawing.Color.White
        Me.Cmd_1_Salir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_1_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_1_Salir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_1_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_1_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_1_Salir.Image = CType(resources.GetObject("Cmd_1_Salir.Image"),System.Drawing.Image)
        Me.Cmd_1_Salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_1_Salir.Location = New System.Drawing.Point(964, 19)
        Me.Cmd_1_Salir.Name = "Cmd_1_Salir"
        Me.Cmd_1_Salir.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_1_Salir.TabIndex = 12
        Me.Cmd_1_Salir.Text = "&Salir"
        Me.Cmd_1_Salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_1_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_1_Salir.UseVisualStyleBackColor = false
        '
        'Cmd_1_Cancela
        '
        Me.Cmd_1_Cancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_1_Cancela.BackColor = System.Drawing.Color.White
        Me.Cmd_1_Cancela.Enabled = false
        Me.Cmd_1_Cancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_1_Cancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_1_Cancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_1_Cancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_1_Cancela.Image = CType(resources.GetObject("Cmd_1_Cancela.Image"),System.Drawing.Image)
        Me.Cmd_1_Cancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_1_Cancela.Location = New System.Drawing.Point(873, 19)
        Me.Cmd_1_Cancela.Name = "Cmd_1_Cancela"
        Me.Cmd_1_Cancela.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_1_Cancela.TabIndex = 11
        Me.Cmd_1_Cancela.Text = "Ca&ncelar"
        Me.Cmd_1_Cancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_1_Cancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_1_Cancela.UseVisualStyleBackColor = false
        '
        'Cmd_1_Aceptar
        '
        Me.Cmd_1_Aceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_1_Aceptar.BackColor = System.Drawing.Color.White
        Me.Cmd_1_Aceptar.Enabled = false
        Me.Cmd_1_Aceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_1_Aceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_1_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_1_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_1_Aceptar.Image = CType(resources.GetObject("Cmd_1_Aceptar.Image"),System.Drawing.Image)
        Me.Cmd_1_Aceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_1_Aceptar.Location = New System.Drawing.Point(782, 19)
        Me.Cmd_1_Aceptar.Name = "Cmd_1_Aceptar"
        Me.Cmd_1_Aceptar.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_1_Aceptar.TabIndex = 0
        Me.Cmd_1_Aceptar.Text = "&Aceptar"
        Me.Cmd_1_Aceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_1_Aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_1_Aceptar.UseVisualStyleBackColor = false
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Controls.Add(Me.pnl_1_datos)
        Me.FrameConsultas.Controls.Add(Me.Label38)
        Me.FrameConsultas.Controls.Add(Me.txt_1_F_Permiso)
        Me.FrameConsultas.Controls.Add(Me.btn_1_Exportar)
        Me.FrameConsultas.Controls.Add(Me.btn_1_Refrescar)
        Me.FrameConsultas.Controls.Add(Me.Cbo_1_F_Estatus)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 387)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1081, 115)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = false
        '
        'pnl_1_datos
        '
        Me.pnl_1_datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnl_1_datos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_1_datos.Controls.Add(Me.txt_1_Descripcion)
        Me.pnl_1_datos.Controls.Add(Me.Label2)
        Me.pnl_1_datos.Controls.Add(Me.txt_1_ID)
        Me.pnl_1_datos.Controls.Add(Me.Label5)
        Me.pnl_1_datos.Controls.Add(Me.txt_1_Permiso)
        Me.pnl_1_datos.Controls.Add(Me.Label6)
        Me.pnl_1_datos.Location = New System.Drawing.Point(727, 10)
        Me.pnl_1_datos.Name = "pnl_1_datos"
        Me.pnl_1_datos.Size = New System.Drawing.Size(348, 101)
        Me.pnl_1_datos.TabIndex = 581
        Me.pnl_1_datos.Visible = false
        '
        'txt_1_Descripcion
        '
        Me.txt_1_Descripcion.AcceptsReturn = true
        Me.txt_1_Descripcion.BackColor = System.Drawing.Color.White
        Me.txt_1_Descripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_1_Descripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_1_Descripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_1_Descripcion.Location = New System.Drawing.Point(3, 55)
        Me.txt_1_Descripcion.MaxLength = 100
        Me.txt_1_Descripcion.Multiline = true
        Me.txt_1_Descripcion.Name = "txt_1_Descripcion"
        Me.txt_1_Descripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_1_Descripcion.Size = New System.Drawing.Size(338, 37)
        Me.txt_1_Descripcion.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(2, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 581
        Me.Label2.Text = "Descripción:"
        '
        'txt_1_ID
        '
        Me.txt_1_ID.AcceptsReturn = true
        Me.txt_1_ID.BackColor = System.Drawing.Color.White
        Me.txt_1_ID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_1_ID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_1_ID.Enabled = false
        Me.txt_1_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_1_ID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_1_ID.Location = New System.Drawing.Point(3, 18)
        Me.txt_1_ID.MaxLength = 100
        Me.txt_1_ID.Name = "txt_1_ID"
        Me.txt_1_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_1_ID.Size = New System.Drawing.Size(82, 21)
        Me.txt_1_ID.TabIndex = 578
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 579
        Me.Label5.Text = "ID:"
        '
        'txt_1_Permiso
        '
        Me.txt_1_Permiso.AcceptsReturn = true
        Me.txt_1_Permiso.BackColor = System.Drawing.Color.White
        Me.txt_1_Permiso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_1_Permiso.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_1_Permiso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_1_Permiso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_1_Permiso.Location = New System.Drawing.Point(102, 18)
        Me.txt_1_Permiso.MaxLength = 100
        Me.txt_1_Permiso.Name = "txt_1_Permiso"
        Me.txt_1_Permiso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_1_Permiso.Size = New System.Drawing.Size(239, 21)
        Me.txt_1_Permiso.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(101, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 579
        Me.Label6.Text = "Tipo de permiso:"
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(13, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 577
        Me.Label38.Text = "Permiso:"
        '
        'txt_1_F_Permiso
        '
        Me.txt_1_F_Permiso.AcceptsReturn = true
        Me.txt_1_F_Permiso.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_1_F_Permiso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_1_F_Permiso.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_1_F_Permiso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_1_F_Permiso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_1_F_Permiso.Location = New System.Drawing.Point(14, 36)
        Me.txt_1_F_Permiso.MaxLength = 100
        Me.txt_1_F_Permiso.Name = "txt_1_F_Permiso"
        Me.txt_1_F_Permiso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_1_F_Permiso.Size = New System.Drawing.Size(194, 21)
        Me.txt_1_F_Permiso.TabIndex = 0
        '
        'btn_1_Exportar
        '
        Me.btn_1_Exportar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_1_Exportar.BackColor = System.Drawing.Color.White
        Me.btn_1_Exportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_1_Exportar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_1_Exportar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.btn_1_Exportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_1_Exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_1_Exportar.Image = CType(resources.GetObject("btn_1_Exportar.Image"),System.Drawing.Image)
        Me.btn_1_Exportar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_1_Exportar.Location = New System.Drawing.Point(514, 64)
        Me.btn_1_Exportar.Name = "btn_1_Exportar"
        Me.btn_1_Exportar.Size = New System.Drawing.Size(85, 45)
        Me.btn_1_Exportar.TabIndex = 3
        Me.btn_1_Exportar.Text = "&Exportar Excel"
        Me.btn_1_Exportar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_1_Exportar.UseVisualStyleBackColor = false
        '
        'btn_1_Refrescar
        '
        Me.btn_1_Refrescar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_1_Refrescar.BackColor = System.Drawing.Color.White
        Me.btn_1_Refrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_1_Refrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.btn_1_Refrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_1_Refrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_1_Refrescar.Image = CType(resources.GetObject("btn_1_Refrescar.Image"),System.Drawing.Image)
        Me.btn_1_Refrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_1_Refrescar.Location = New System.Drawing.Point(417, 64)
        Me.btn_1_Refrescar.Name = "btn_1_Refrescar"
        Me.btn_1_Refrescar.Size = New System.Drawing.Size(85, 45)
        Me.btn_1_Refrescar.TabIndex = 2
        Me.btn_1_Refrescar.Text = "&Refrescar"
        Me.btn_1_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_1_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_1_Refrescar.UseVisualStyleBackColor = false
        '
        'Cbo_1_F_Estatus
        '
        Me.Cbo_1_F_Estatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_1_F_Estatus.FormattingEnabled = true
        Me.Cbo_1_F_Estatus.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.Cbo_1_F_Estatus.Location = New System.Drawing.Point(14, 78)
        Me.Cbo_1_F_Estatus.MaxLength = 20
        Me.Cbo_1_F_Estatus.Name = "Cbo_1_F_Estatus"
        Me.Cbo_1_F_Estatus.Size = New System.Drawing.Size(111, 23)
        Me.Cbo_1_F_Estatus.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Location = New System.Drawing.Point(14, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 15)
        Me.Label27.TabIndex = 512
        Me.Label27.Text = "Estatus :"
        '
        'Grid_1
        '
        Me.Grid_1.AllowUserToAddRows = false
        Me.Grid_1.AllowUserToDeleteRows = false
        Me.Grid_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Grid_1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Grid_1.BackgroundColor = System.Drawing.Color.White
        Me.Grid_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid_1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Id, Me.ColClave, Me.Grid_Usuario_Alta, Me.Grid_UsuarioFum, Me.Grid_Fum})
        Me.Grid_1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid_1.Location = New System.Drawing.Point(3, 3)
        Me.Grid_1.Name = "Grid_1"
        Me.Grid_1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid_1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid_1.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid_1.Size = New System.Drawing.Size(1081, 378)
        Me.Grid_1.TabIndex = 1
        '
        'Col_Id
        '
        Me.Col_Id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Id.Frozen = true
        Me.Col_Id.HeaderText = "ID"
        Me.Col_Id.Name = "Col_Id"
        Me.Col_Id.Width = 44
        '
        'ColClave
        '
        Me.ColClave.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClave.HeaderText = "Tipo de Permiso"
        Me.ColClave.Name = "ColClave"
        Me.ColClave.Width = 110
        '
        'Grid_Usuario_Alta
        '
        Me.Grid_Usuario_Alta.HeaderText = "Descripción"
        Me.Grid_Usuario_Alta.Name = "Grid_Usuario_Alta"
        Me.Grid_Usuario_Alta.Width = 98
        '
        'Grid_UsuarioFum
        '
        Me.Grid_UsuarioFum.HeaderText = "Usuario Alta"
        Me.Grid_UsuarioFum.Name = "Grid_UsuarioFum"
        Me.Grid_UsuarioFum.Width = 93
        '
        'Grid_Fum
        '
        Me.Grid_Fum.HeaderText = "Fum"
        Me.Grid_Fum.Name = "Grid_Fum"
        Me.Grid_Fum.Width = 55
        '
        'TabAsignaciones
        '
        Me.TabAsignaciones.Controls.Add(Me.GroupBox1)
        Me.TabAsignaciones.Controls.Add(Me.GroupBox2)
        Me.TabAsignaciones.Controls.Add(Me.Grid_2)
        Me.TabAsignaciones.Location = New System.Drawing.Point(4, 24)
        Me.TabAsignaciones.Name = "TabAsignaciones"
        Me.TabAsignaciones.Size = New System.Drawing.Size(1087, 581)
        Me.TabAsignaciones.TabIndex = 1
        Me.TabAsignaciones.Text = "Asignaciones"
        Me.TabAsignaciones.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.pnl_Botones2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Cmd_2_Salir)
        Me.GroupBox1.Controls.Add(Me.Cmd_2_Cancela)
        Me.GroupBox1.Controls.Add(Me.Cmd_2_Aceptar)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 508)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1081, 70)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = false
        '
        'pnl_Botones2
        '
        Me.pnl_Botones2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.pnl_Botones2.Controls.Add(Me.pnl_bt_Eli2)
        Me.pnl_Botones2.Controls.Add(Me.pnl_bt_Con2)
        Me.pnl_Botones2.Controls.Add(Me.pnl_bt_Mod2)
        Me.pnl_Botones2.Controls.Add(Me.pnl_bt_Nu2)
        Me.pnl_Botones2.Location = New System.Drawing.Point(5, 15)
        Me.pnl_Botones2.Name = "pnl_Botones2"
        Me.pnl_Botones2.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones2.TabIndex = 37
        '
        'pnl_bt_Eli2
        '
        Me.pnl_bt_Eli2.Controls.Add(Me.cmd_2_Eliminar)
        Me.pnl_bt_Eli2.Location = New System.Drawing.Point(308, 5)
        Me.pnl_bt_Eli2.Name = "pnl_bt_Eli2"
        Me.pnl_bt_Eli2.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Eli2.TabIndex = 33
        '
        'cmd_2_Eliminar
        '
        Me.cmd_2_Eliminar.BackColor = System.Drawing.Color.White
        Me.cmd_2_Eliminar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_2_Eliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_2_Eliminar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_2_Eliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_2_Eliminar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_2_Eliminar.Image = CType(resources.GetObject("cmd_2_Eliminar.Image"),System.Drawing.Image)
        Me.cmd_2_Eliminar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_2_Eliminar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_2_Eliminar.Name = "cmd_2_Eliminar"
        Me.cmd_2_Eliminar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_2_Eliminar.TabIndex = 26
        Me.cmd_2_Eliminar.Text = "&Eliminar"
        Me.cmd_2_Eliminar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_2_Eliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_2_Eliminar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Con2
        '
        Me.pnl_bt_Con2.Controls.Add(Me.cmd_2_Consultar)
        Me.pnl_bt_Con2.Location = New System.Drawing.Point(210, 5)
        Me.pnl_bt_Con2.Name = "pnl_bt_Con2"
        Me.pnl_bt_Con2.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Con2.TabIndex = 1
        '
        'cmd_2_Consultar
        '
        Me.cmd_2_Consultar.BackColor = System.Drawing.Color.White
        Me.cmd_2_Consultar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_2_Consultar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_2_Consultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_2_Consultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_2_Consultar.Image = CType(resources.GetObject("cmd_2_Consultar.Image"),System.Drawing.Image)
        Me.cmd_2_Consultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_2_Consultar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_2_Consultar.Name = "cmd_2_Consultar"
        Me.cmd_2_Consultar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_2_Consultar.TabIndex = 25
        Me.cmd_2_Consultar.Text = "&Consultar"
        Me.cmd_2_Consultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_2_Consultar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_2_Consultar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Mod2
        '
        Me.pnl_bt_Mod2.Controls.Add(Me.cmd_2_Modificar)
        Me.pnl_bt_Mod2.Location = New System.Drawing.Point(112, 5)
        Me.pnl_bt_Mod2.Name = "pnl_bt_Mod2"
        Me.pnl_bt_Mod2.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Mod2.TabIndex = 33
        '
        'cmd_2_Modificar
        '
        Me.cmd_2_Modificar.BackColor = System.Drawing.Color.White
        Me.cmd_2_Modificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_2_Modificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_2_Modificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_2_Modificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_2_Modificar.Image = CType(resources.GetObject("cmd_2_Modificar.Image"),System.Drawing.Image)
        Me.cmd_2_Modificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_2_Modificar.Location = New System.Drawing.Point(0, 0)
        Me.cmd_2_Modificar.Name = "cmd_2_Modificar"
        Me.cmd_2_Modificar.Size = New System.Drawing.Size(90, 45)
        Me.cmd_2_Modificar.TabIndex = 24
        Me.cmd_2_Modificar.Text = "&Modificar"
        Me.cmd_2_Modificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_2_Modificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_2_Modificar.UseVisualStyleBackColor = false
        '
        'pnl_bt_Nu2
        '
        Me.pnl_bt_Nu2.Controls.Add(Me.cmd_2_Nuevo)
        Me.pnl_bt_Nu2.Location = New System.Drawing.Point(14, 5)
        Me.pnl_bt_Nu2.Name = "pnl_bt_Nu2"
        Me.pnl_bt_Nu2.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Nu2.TabIndex = 0
        '
        'cmd_2_Nuevo
        '
        Me.cmd_2_Nuevo.BackColor = System.Drawing.Color.White
        Me.cmd_2_Nuevo.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_2_Nuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmd_2_Nuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_2_Nuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmd_2_Nuevo.Image = CType(resources.GetObject("cmd_2_Nuevo.Image"),System.Drawing.Image)
        Me.cmd_2_Nuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_2_Nuevo.Location = New System.Drawing.Point(0, 0)
        Me.cmd_2_Nuevo.Name = "cmd_2_Nuevo"
        Me.cmd_2_Nuevo.Size = New System.Drawing.Size(90, 45)
        Me.cmd_2_Nuevo.TabIndex = 23
        Me.cmd_2_Nuevo.Text = "&Nuevo"
        Me.cmd_2_Nuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_2_Nuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmd_2_Nuevo.UseVisualStyleBackColor = false
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label3.AutoSize = true
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(548, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 20)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "PERMISOS"
        '
        'Cmd_2_Salir
        '
        Me.Cmd_2_Salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_2_Salir.BackColor = System.Drawing.Color.White
        Me.Cmd_2_Salir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cmd_2_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_2_Salir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_2_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_2_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_2_Salir.Image = CType(resources.GetObject("Cmd_2_Salir.Image"),System.Drawing.Image)
        Me.Cmd_2_Salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_2_Salir.Location = New System.Drawing.Point(964, 19)
        Me.Cmd_2_Salir.Name = "Cmd_2_Salir"
        Me.Cmd_2_Salir.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_2_Salir.TabIndex = 29
        Me.Cmd_2_Salir.Text = "&Salir"
        Me.Cmd_2_Salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_2_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_2_Salir.UseVisualStyleBackColor = false
        '
        'Cmd_2_Cancela
        '
        Me.Cmd_2_Cancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_2_Cancela.BackColor = System.Drawing.Color.White
        Me.Cmd_2_Cancela.Enabled = false
        Me.Cmd_2_Cancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_2_Cancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_2_Cancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_2_Cancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_2_Cancela.Image = CType(resources.GetObject("Cmd_2_Cancela.Image"),System.Drawing.Image)
        Me.Cmd_2_Cancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_2_Cancela.Location = New System.Drawing.Point(873, 19)
        Me.Cmd_2_Cancela.Name = "Cmd_2_Cancela"
        Me.Cmd_2_Cancela.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_2_Cancela.TabIndex = 28
        Me.Cmd_2_Cancela.Text = "Ca&ncelar"
        Me.Cmd_2_Cancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_2_Cancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_2_Cancela.UseVisualStyleBackColor = false
        '
        'Cmd_2_Aceptar
        '
        Me.Cmd_2_Aceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Cmd_2_Aceptar.BackColor = System.Drawing.Color.White
        Me.Cmd_2_Aceptar.Enabled = false
        Me.Cmd_2_Aceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cmd_2_Aceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Cmd_2_Aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_2_Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmd_2_Aceptar.Image = CType(resources.GetObject("Cmd_2_Aceptar.Image"),System.Drawing.Image)
        Me.Cmd_2_Aceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cmd_2_Aceptar.Location = New System.Drawing.Point(782, 19)
        Me.Cmd_2_Aceptar.Name = "Cmd_2_Aceptar"
        Me.Cmd_2_Aceptar.Size = New System.Drawing.Size(85, 45)
        Me.Cmd_2_Aceptar.TabIndex = 27
        Me.Cmd_2_Aceptar.Text = "&Aceptar"
        Me.Cmd_2_Aceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmd_2_Aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Cmd_2_Aceptar.UseVisualStyleBackColor = false
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmb_2_F_PermAct)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt_2_F_Permiso)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txt_2_F_Nombre)
        Me.GroupBox2.Controls.Add(Me.pnl_2_datos)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txt_2_F_Usuario)
        Me.GroupBox2.Controls.Add(Me.btn_2_Exportar)
        Me.GroupBox2.Controls.Add(Me.btn_2_Refrescar)
        Me.GroupBox2.Controls.Add(Me.cmb_2_F_Estatus)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 387)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1081, 115)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = false
        '
        'cmb_2_F_PermAct
        '
        Me.cmb_2_F_PermAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_2_F_PermAct.FormattingEnabled = true
        Me.cmb_2_F_PermAct.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.cmb_2_F_PermAct.Location = New System.Drawing.Point(279, 79)
        Me.cmb_2_F_PermAct.MaxLength = 17
        Me.cmb_2_F_PermAct.Name = "cmb_2_F_PermAct"
        Me.cmb_2_F_PermAct.Size = New System.Drawing.Size(91, 23)
        Me.cmb_2_F_PermAct.TabIndex = 586
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(279, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 15)
        Me.Label13.TabIndex = 587
        Me.Label13.Text = "Permiso Activo:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(183, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 585
        Me.Label1.Text = "Permiso:"
        '
        'txt_2_F_Permiso
        '
        Me.txt_2_F_Permiso.AcceptsReturn = true
        Me.txt_2_F_Permiso.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_2_F_Permiso.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_2_F_Permiso.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_2_F_Permiso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_2_F_Permiso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_2_F_Permiso.Location = New System.Drawing.Point(184, 36)
        Me.txt_2_F_Permiso.MaxLength = 100
        Me.txt_2_F_Permiso.Name = "txt_2_F_Permiso"
        Me.txt_2_F_Permiso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_2_F_Permiso.Size = New System.Drawing.Size(186, 21)
        Me.txt_2_F_Permiso.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 583
        Me.Label4.Text = "Nombre:"
        '
        'txt_2_F_Nombre
        '
        Me.txt_2_F_Nombre.AcceptsReturn = true
        Me.txt_2_F_Nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_2_F_Nombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_2_F_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_2_F_Nombre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_2_F_Nombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_2_F_Nombre.Location = New System.Drawing.Point(14, 80)
        Me.txt_2_F_Nombre.MaxLength = 100
        Me.txt_2_F_Nombre.Name = "txt_2_F_Nombre"
        Me.txt_2_F_Nombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_2_F_Nombre.Size = New System.Drawing.Size(164, 21)
        Me.txt_2_F_Nombre.TabIndex = 14
        '
        'pnl_2_datos
        '
        Me.pnl_2_datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnl_2_datos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_2_datos.Controls.Add(Me.cmb_2_PermisoAct)
        Me.pnl_2_datos.Controls.Add(Me.Label9)
        Me.pnl_2_datos.Controls.Add(Me.cmb_2_TipoPerm)
        Me.pnl_2_datos.Controls.Add(Me.Label8)
        Me.pnl_2_datos.Controls.Add(Me.btn_2_BuscarUs)
        Me.pnl_2_datos.Controls.Add(Me.txt_2_Usuario)
        Me.pnl_2_datos.Controls.Add(Me.Label10)
        Me.pnl_2_datos.Location = New System.Drawing.Point(727, 10)
        Me.pnl_2_datos.Name = "pnl_2_datos"
        Me.pnl_2_datos.Size = New System.Drawing.Size(348, 101)
        Me.pnl_2_datos.TabIndex = 581
        Me.pnl_2_datos.Visible = false
        '
        'cmb_2_PermisoAct
        '
        Me.cmb_2_PermisoAct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_2_PermisoAct.FormattingEnabled = true
        Me.cmb_2_PermisoAct.Items.AddRange(New Object() {"SI", "NO"})
        Me.cmb_2_PermisoAct.Location = New System.Drawing.Point(91, 71)
        Me.cmb_2_PermisoAct.Name = "cmb_2_PermisoAct"
        Me.cmb_2_PermisoAct.Size = New System.Drawing.Size(243, 23)
        Me.cmb_2_PermisoAct.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 592
        Me.Label9.Text = "Permiso Activo  :"
        '
        'cmb_2_TipoPerm
        '
        Me.cmb_2_TipoPerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_2_TipoPerm.FormattingEnabled = true
        Me.cmb_2_TipoPerm.Location = New System.Drawing.Point(91, 45)
        Me.cmb_2_TipoPerm.Name = "cmb_2_TipoPerm"
        Me.cmb_2_TipoPerm.Size = New System.Drawing.Size(243, 23)
        Me.cmb_2_TipoPerm.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 590
        Me.Label8.Text = "Tipo de Permiso:"
        '
        'btn_2_BuscarUs
        '
        Me.btn_2_BuscarUs.BackColor = System.Drawing.Color.White
        Me.btn_2_BuscarUs.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_2_BuscarUs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.btn_2_BuscarUs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_2_BuscarUs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_2_BuscarUs.Image = CType(resources.GetObject("btn_2_BuscarUs.Image"),System.Drawing.Image)
        Me.btn_2_BuscarUs.Location = New System.Drawing.Point(298, 18)
        Me.btn_2_BuscarUs.Name = "btn_2_BuscarUs"
        Me.btn_2_BuscarUs.Size = New System.Drawing.Size(36, 23)
        Me.btn_2_BuscarUs.TabIndex = 588
        Me.btn_2_BuscarUs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_2_BuscarUs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_2_BuscarUs.UseVisualStyleBackColor = false
        '
        'txt_2_Usuario
        '
        Me.txt_2_Usuario.AcceptsReturn = true
        Me.txt_2_Usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_2_Usuario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_2_Usuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_2_Usuario.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_2_Usuario.Location = New System.Drawing.Point(7, 19)
        Me.txt_2_Usuario.MaxLength = 100
        Me.txt_2_Usuario.Name = "txt_2_Usuario"
        Me.txt_2_Usuario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_2_Usuario.Size = New System.Drawing.Size(285, 21)
        Me.txt_2_Usuario.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 579
        Me.Label10.Text = "Usuario:"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 577
        Me.Label11.Text = "Usuario:"
        '
        'txt_2_F_Usuario
        '
        Me.txt_2_F_Usuario.AcceptsReturn = true
        Me.txt_2_F_Usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_2_F_Usuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_2_F_Usuario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_2_F_Usuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_2_F_Usuario.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_2_F_Usuario.Location = New System.Drawing.Point(14, 36)
        Me.txt_2_F_Usuario.MaxLength = 100
        Me.txt_2_F_Usuario.Name = "txt_2_F_Usuario"
        Me.txt_2_F_Usuario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_2_F_Usuario.Size = New System.Drawing.Size(164, 21)
        Me.txt_2_F_Usuario.TabIndex = 13
        '
        'btn_2_Exportar
        '
        Me.btn_2_Exportar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_2_Exportar.BackColor = System.Drawing.Color.White
        Me.btn_2_Exportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_2_Exportar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_2_Exportar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.btn_2_Exportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_2_Exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_2_Exportar.Image = CType(resources.GetObject("btn_2_Exportar.Image"),System.Drawing.Image)
        Me.btn_2_Exportar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_2_Exportar.Location = New System.Drawing.Point(514, 64)
        Me.btn_2_Exportar.Name = "btn_2_Exportar"
        Me.btn_2_Exportar.Size = New System.Drawing.Size(85, 45)
        Me.btn_2_Exportar.TabIndex = 19
        Me.btn_2_Exportar.Text = "&Exportar Excel"
        Me.btn_2_Exportar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_2_Exportar.UseVisualStyleBackColor = false
        '
        'btn_2_Refrescar
        '
        Me.btn_2_Refrescar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_2_Refrescar.BackColor = System.Drawing.Color.White
        Me.btn_2_Refrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_2_Refrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.btn_2_Refrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_2_Refrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_2_Refrescar.Image = CType(resources.GetObject("btn_2_Refrescar.Image"),System.Drawing.Image)
        Me.btn_2_Refrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_2_Refrescar.Location = New System.Drawing.Point(417, 64)
        Me.btn_2_Refrescar.Name = "btn_2_Refrescar"
        Me.btn_2_Refrescar.Size = New System.Drawing.Size(85, 45)
        Me.btn_2_Refrescar.TabIndex = 18
        Me.btn_2_Refrescar.Text = "&Refrescar"
        Me.btn_2_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_2_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_2_Refrescar.UseVisualStyleBackColor = false
        '
        'cmb_2_F_Estatus
        '
        Me.cmb_2_F_Estatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_2_F_Estatus.FormattingEnabled = true
        Me.cmb_2_F_Estatus.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.cmb_2_F_Estatus.Location = New System.Drawing.Point(184, 79)
        Me.cmb_2_F_Estatus.MaxLength = 16
        Me.cmb_2_F_Estatus.Name = "cmb_2_F_Estatus"
        Me.cmb_2_F_Estatus.Size = New System.Drawing.Size(89, 23)
        Me.cmb_2_F_Estatus.TabIndex = 511
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(184, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 15)
        Me.Label12.TabIndex = 512
        Me.Label12.Text = "Estatus :"
        '
        'Grid_2
        '
        Me.Grid_2.AllowUserToAddRows = false
        Me.Grid_2.AllowUserToDeleteRows = false
        Me.Grid_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Grid_2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Grid_2.BackgroundColor = System.Drawing.Color.White
        Me.Grid_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid_2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_id_user, Me.DataGridViewTextBoxColumn2, Me.col_tipper, Me.DataGridViewTextBoxColumn4, Me.Col_UsuarioFum, Me.Col_Fum})
        Me.Grid_2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid_2.Location = New System.Drawing.Point(3, 3)
        Me.Grid_2.Name = "Grid_2"
        Me.Grid_2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid_2.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid_2.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid_2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid_2.Size = New System.Drawing.Size(1081, 378)
        Me.Grid_2.TabIndex = 6
        '
        'col_id_user
        '
        Me.col_id_user.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_id_user.Frozen = true
        Me.col_id_user.HeaderText = "Usuario"
        Me.col_id_user.Name = "col_id_user"
        Me.col_id_user.Width = 76
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 75
        '
        'col_tipper
        '
        Me.col_tipper.HeaderText = "Tipo de Permiso"
        Me.col_tipper.Name = "col_tipper"
        Me.col_tipper.Width = 110
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Permiso"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 77
        '
        'Col_UsuarioFum
        '
        Me.Col_UsuarioFum.HeaderText = "Usuario Fum"
        Me.Col_UsuarioFum.Name = "Col_UsuarioFum"
        Me.Col_UsuarioFum.Width = 94
        '
        'Col_Fum
        '
        Me.Col_Fum.HeaderText = "Fum"
        Me.Col_Fum.Name = "Col_Fum"
        Me.Col_Fum.Width = 55
        '
        'frmUsuariosPermisos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 15!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 609)
        Me.ControlBox = false
        Me.Controls.Add(Me.SSTab)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmUsuariosPermisos"
        Me.Text = "Permisos usuarios"
        Me.SSTab.ResumeLayout(false)
        Me.TabPermisos.ResumeLayout(false)
        Me.FrameAcciones.ResumeLayout(false)
        Me.FrameAcciones.PerformLayout
        Me.pnl_Botones.ResumeLayout(false)
        Me.pnl_bt_Eli.ResumeLayout(false)
        Me.pnl_bt_Con.ResumeLayout(false)
        Me.pnl_bt_Mod.ResumeLayout(false)
        Me.pnl_bt_Nu.ResumeLayout(false)
        Me.FrameConsultas.ResumeLayout(false)
        Me.FrameConsultas.PerformLayout
        Me.pnl_1_datos.ResumeLayout(false)
        Me.pnl_1_datos.PerformLayout
        CType(Me.Grid_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabAsignaciones.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.pnl_Botones2.ResumeLayout(false)
        Me.pnl_bt_Eli2.ResumeLayout(false)
        Me.pnl_bt_Con2.ResumeLayout(false)
        Me.pnl_bt_Mod2.ResumeLayout(false)
        Me.pnl_bt_Nu2.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.pnl_2_datos.ResumeLayout(false)
        Me.pnl_2_datos.PerformLayout
        CType(Me.Grid_2,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents SSTab As TabControl
    Friend WithEvents TabPermisos As TabPage
    Friend WithEvents FrameAcciones As GroupBox
    Friend WithEvents Label7 As Label
    Private WithEvents Cmd_1_Salir As Button
    Private WithEvents Cmd_1_Cancela As Button
    Private WithEvents Cmd_1_Aceptar As Button
    Private WithEvents cmd_1_Eliminar As Button
    Private WithEvents cmd_1_Consultar As Button
    Private WithEvents cmd_1_Modificar As Button
    Private WithEvents cmd_1_Nuevo As Button
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents pnl_1_datos As Panel
    Public WithEvents txt_1_Descripcion As TextBox
    Public WithEvents Label2 As Label
    Public WithEvents txt_1_ID As TextBox
    Public WithEvents Label5 As Label
    Public WithEvents txt_1_Permiso As TextBox
    Public WithEvents Label6 As Label
    Public WithEvents Label38 As Label
    Public WithEvents txt_1_F_Permiso As TextBox
    Private WithEvents btn_1_Exportar As Button
    Private WithEvents btn_1_Refrescar As Button
    Friend WithEvents Cbo_1_F_Estatus As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Grid_1 As DataGridView
    Friend WithEvents TabAsignaciones As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Public WithEvents Label4 As Label
    Public WithEvents txt_2_F_Nombre As TextBox
    Friend WithEvents pnl_2_datos As Panel
    Public WithEvents txt_2_Usuario As TextBox
    Public WithEvents Label10 As Label
    Public WithEvents Label11 As Label
    Public WithEvents txt_2_F_Usuario As TextBox
    Private WithEvents btn_2_Exportar As Button
    Private WithEvents btn_2_Refrescar As Button
    Friend WithEvents Grid_2 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Private WithEvents Cmd_2_Salir As Button
    Private WithEvents Cmd_2_Cancela As Button
    Private WithEvents Cmd_2_Aceptar As Button
    Private WithEvents cmd_2_Eliminar As Button
    Private WithEvents cmd_2_Consultar As Button
    Private WithEvents cmd_2_Modificar As Button
    Private WithEvents cmd_2_Nuevo As Button
    Friend WithEvents cmb_2_F_PermAct As ComboBox
    Friend WithEvents Label13 As Label
    Public WithEvents Label1 As Label
    Public WithEvents txt_2_F_Permiso As TextBox
    Friend WithEvents cmb_2_F_Estatus As ComboBox
    Friend WithEvents Label12 As Label
    Private WithEvents btn_2_BuscarUs As Button
    Friend WithEvents cmb_2_PermisoAct As ComboBox
    Public WithEvents Label9 As Label
    Public WithEvents Label8 As Label
    Friend WithEvents Col_Id As DataGridViewTextBoxColumn
    Friend WithEvents ColClave As DataGridViewTextBoxColumn
    Friend WithEvents Grid_Usuario_Alta As DataGridViewTextBoxColumn
    Friend WithEvents Grid_UsuarioFum As DataGridViewTextBoxColumn
    Friend WithEvents Grid_Fum As DataGridViewTextBoxColumn
    Friend WithEvents col_id_user As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents col_tipper As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Col_UsuarioFum As DataGridViewTextBoxColumn
    Friend WithEvents Col_Fum As DataGridViewTextBoxColumn
    Friend WithEvents pnl_Botones As Panel
    Friend WithEvents pnl_bt_Eli As Panel
    Friend WithEvents pnl_bt_Con As Panel
    Friend WithEvents pnl_bt_Mod As Panel
    Friend WithEvents pnl_bt_Nu As Panel
    Friend WithEvents pnl_Botones2 As Panel
    Friend WithEvents pnl_bt_Eli2 As Panel
    Friend WithEvents pnl_bt_Con2 As Panel
    Friend WithEvents pnl_bt_Mod2 As Panel
    Friend WithEvents pnl_bt_Nu2 As Panel
    Private WithEvents cmb_2_TipoPerm As ComboBox
End Class
