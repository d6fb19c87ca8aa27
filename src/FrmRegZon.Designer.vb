<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegZon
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegZon))
      Me.SSTab = New System.Windows.Forms.TabControl()
      Me.TabRegiones = New System.Windows.Forms.TabPage()
      Me.FrameAcciones = New System.Windows.Forms.GroupBox()
      Me.pnl_Botones = New System.Windows.Forms.Panel()
      Me.pnl_bt_Eli = New System.Windows.Forms.Panel()
      Me.cmdEliminar_R = New System.Windows.Forms.Button()
      Me.pnl_bt_Con = New System.Windows.Forms.Panel()
      Me.cmdConsultar_R = New System.Windows.Forms.Button()
      Me.pnl_bt_Mod = New System.Windows.Forms.Panel()
      Me.cmdModificar_R = New System.Windows.Forms.Button()
      Me.pnl_bt_Nu = New System.Windows.Forms.Panel()
      Me.cmdNuevo_R = New System.Windows.Forms.Button()
      Me.Label9 = New System.Windows.Forms.Label()
      Me.CmdSalir_R = New System.Windows.Forms.Button()
      Me.CmdCancela_R = New System.Windows.Forms.Button()
      Me.CmdAceptar_R = New System.Windows.Forms.Button()
      Me.FrameConsultas = New System.Windows.Forms.GroupBox()
      Me.pnl_R_datos = New System.Windows.Forms.Panel()
      Me.txt_clave_R = New System.Windows.Forms.TextBox()
      Me.Label5 = New System.Windows.Forms.Label()
      Me.txt_FilRegion = New System.Windows.Forms.TextBox()
      Me.Label6 = New System.Windows.Forms.Label()
      Me.Label38 = New System.Windows.Forms.Label()
      Me.txt_Region = New System.Windows.Forms.TextBox()
      Me.btn_R_exportar = New System.Windows.Forms.Button()
      Me.btn_R_Refrescar = New System.Windows.Forms.Button()
      Me.CboEstatusReg = New System.Windows.Forms.ComboBox()
      Me.Label27 = New System.Windows.Forms.Label()
      Me.GridReg = New System.Windows.Forms.DataGridView()
      Me.Colid_Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.ColClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_Usuario_Alta = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_UsuarioFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_Ip = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_Equipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_MAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.TabZonas = New System.Windows.Forms.TabPage()
      Me.GroupBox1 = New System.Windows.Forms.GroupBox()
      Me.pnl_botones_2 = New System.Windows.Forms.Panel()
      Me.pnl_bt_Eli2 = New System.Windows.Forms.Panel()
      Me.cmdEliminar_Z = New System.Windows.Forms.Button()
      Me.pnl_bt_Con2 = New System.Windows.Forms.Panel()
      Me.cmdConsultar_Z = New System.Windows.Forms.Button()
      Me.pnl_bt_Mod2 = New System.Windows.Forms.Panel()
      Me.cmdModificar_Z = New System.Windows.Forms.Button()
      Me.pnl_bt_Nu2 = New System.Windows.Forms.Panel()
      Me.cmdNuevo_Z = New System.Windows.Forms.Button()
      Me.Label10 = New System.Windows.Forms.Label()
      Me.CmdSalir_Z = New System.Windows.Forms.Button()
      Me.CmdCancela_Z = New System.Windows.Forms.Button()
      Me.CmdAceptar_Z = New System.Windows.Forms.Button()
      Me.GroupBox2 = New System.Windows.Forms.GroupBox()
      Me.Label8 = New System.Windows.Forms.Label()
      Me.txt_f_reg = New System.Windows.Forms.TextBox()
      Me.pnl_Z_datos = New System.Windows.Forms.Panel()
      Me.cmb_Region = New System.Windows.Forms.ComboBox()
      Me.Label7 = New System.Windows.Forms.Label()
      Me.txt_FilZona = New System.Windows.Forms.TextBox()
      Me.txt_clave_Z = New System.Windows.Forms.TextBox()
      Me.Label1 = New System.Windows.Forms.Label()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.txt_Zona = New System.Windows.Forms.TextBox()
      Me.btn_Z_exportar = New System.Windows.Forms.Button()
      Me.btn_Z_Refrescar = New System.Windows.Forms.Button()
      Me.CboEstatusZon = New System.Windows.Forms.ComboBox()
      Me.Label4 = New System.Windows.Forms.Label()
      Me.GridZon = New System.Windows.Forms.DataGridView()
      Me.ColidCl2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.Grid_Zona = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
      Me.SSTab.SuspendLayout()
      Me.TabRegiones.SuspendLayout()
      Me.FrameAcciones.SuspendLayout()
      Me.pnl_Botones.SuspendLayout()
      Me.pnl_bt_Eli.SuspendLayout()
      Me.pnl_bt_Con.SuspendLayout()
      Me.pnl_bt_Mod.SuspendLayout()
      Me.pnl_bt_Nu.SuspendLayout()
      Me.FrameConsultas.SuspendLayout()
      Me.pnl_R_datos.SuspendLayout()
      CType(Me.GridReg, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TabZonas.SuspendLayout()
      Me.GroupBox1.SuspendLayout()
      Me.pnl_botones_2.SuspendLayout()
      Me.pnl_bt_Eli2.SuspendLayout()
      Me.pnl_bt_Con2.SuspendLayout()
      Me.pnl_bt_Mod2.SuspendLayout()
      Me.pnl_bt_Nu2.SuspendLayout()
      Me.GroupBox2.SuspendLayout()
      Me.pnl_Z_datos.SuspendLayout()
      CType(Me.GridZon, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'SSTab
      '
      Me.SSTab.Controls.Add(Me.TabRegiones)
      Me.SSTab.Controls.Add(Me.TabZonas)
      Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
      Me.SSTab.Location = New System.Drawing.Point(0, 0)
      Me.SSTab.Name = "SSTab"
      Me.SSTab.SelectedIndex = 0
      Me.SSTab.Size = New System.Drawing.Size(1095, 609)
      Me.SSTab.TabIndex = 3
      '
      'TabRegiones
      '
      Me.TabRegiones.Controls.Add(Me.FrameAcciones)
      Me.TabRegiones.Controls.Add(Me.FrameConsultas)
      Me.TabRegiones.Controls.Add(Me.GridReg)
      Me.TabRegiones.Location = New System.Drawing.Point(4, 22)
      Me.TabRegiones.Name = "TabRegiones"
      Me.TabRegiones.Padding = New System.Windows.Forms.Padding(3)
      Me.TabRegiones.Size = New System.Drawing.Size(1087, 583)
      Me.TabRegiones.TabIndex = 0
      Me.TabRegiones.Text = "Regiones"
      Me.TabRegiones.UseVisualStyleBackColor = True
      '
      'FrameAcciones
      '
      Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
      Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
      Me.FrameAcciones.Controls.Add(Me.Label9)
      Me.FrameAcciones.Controls.Add(Me.CmdSalir_R)
      Me.FrameAcciones.Controls.Add(Me.CmdCancela_R)
      Me.FrameAcciones.Controls.Add(Me.CmdAceptar_R)
      Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.FrameAcciones.Location = New System.Drawing.Point(3, 510)
      Me.FrameAcciones.Name = "FrameAcciones"
      Me.FrameAcciones.Size = New System.Drawing.Size(1081, 70)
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
      Me.pnl_Botones.Location = New System.Drawing.Point(3, 12)
      Me.pnl_Botones.Name = "pnl_Botones"
      Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
      Me.pnl_Botones.TabIndex = 35
      '
      'pnl_bt_Eli
      '
      Me.pnl_bt_Eli.Controls.Add(Me.cmdEliminar_R)
      Me.pnl_bt_Eli.Location = New System.Drawing.Point(308, 5)
      Me.pnl_bt_Eli.Name = "pnl_bt_Eli"
      Me.pnl_bt_Eli.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Eli.TabIndex = 33
      '
      'cmdEliminar_R
      '
      Me.cmdEliminar_R.BackColor = System.Drawing.Color.White
      Me.cmdEliminar_R.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
      Me.cmdEliminar_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdEliminar_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdEliminar_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdEliminar_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdEliminar_R.Image = CType(resources.GetObject("cmdEliminar_R.Image"), System.Drawing.Image)
      Me.cmdEliminar_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdEliminar_R.Location = New System.Drawing.Point(0, 0)
      Me.cmdEliminar_R.Name = "cmdEliminar_R"
      Me.cmdEliminar_R.Size = New System.Drawing.Size(90, 45)
      Me.cmdEliminar_R.TabIndex = 9
      Me.cmdEliminar_R.Text = "&Eliminar"
      Me.cmdEliminar_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdEliminar_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdEliminar_R.UseVisualStyleBackColor = False
      '
      'pnl_bt_Con
      '
      Me.pnl_bt_Con.Controls.Add(Me.cmdConsultar_R)
      Me.pnl_bt_Con.Location = New System.Drawing.Point(210, 5)
      Me.pnl_bt_Con.Name = "pnl_bt_Con"
      Me.pnl_bt_Con.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Con.TabIndex = 1
      '
      'cmdConsultar_R
      '
      Me.cmdConsultar_R.BackColor = System.Drawing.Color.White
      Me.cmdConsultar_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdConsultar_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdConsultar_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdConsultar_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdConsultar_R.Image = CType(resources.GetObject("cmdConsultar_R.Image"), System.Drawing.Image)
      Me.cmdConsultar_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdConsultar_R.Location = New System.Drawing.Point(0, 0)
      Me.cmdConsultar_R.Name = "cmdConsultar_R"
      Me.cmdConsultar_R.Size = New System.Drawing.Size(90, 45)
      Me.cmdConsultar_R.TabIndex = 8
      Me.cmdConsultar_R.Text = "&Consultar"
      Me.cmdConsultar_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdConsultar_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdConsultar_R.UseVisualStyleBackColor = False
      '
      'pnl_bt_Mod
      '
      Me.pnl_bt_Mod.Controls.Add(Me.cmdModificar_R)
      Me.pnl_bt_Mod.Location = New System.Drawing.Point(112, 5)
      Me.pnl_bt_Mod.Name = "pnl_bt_Mod"
      Me.pnl_bt_Mod.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Mod.TabIndex = 33
      '
      'cmdModificar_R
      '
      Me.cmdModificar_R.BackColor = System.Drawing.Color.White
      Me.cmdModificar_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdModificar_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdModificar_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdModificar_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdModificar_R.Image = CType(resources.GetObject("cmdModificar_R.Image"), System.Drawing.Image)
      Me.cmdModificar_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdModificar_R.Location = New System.Drawing.Point(0, 0)
      Me.cmdModificar_R.Name = "cmdModificar_R"
      Me.cmdModificar_R.Size = New System.Drawing.Size(90, 45)
      Me.cmdModificar_R.TabIndex = 7
      Me.cmdModificar_R.Text = "&Modificar"
      Me.cmdModificar_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdModificar_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdModificar_R.UseVisualStyleBackColor = False
      '
      'pnl_bt_Nu
      '
      Me.pnl_bt_Nu.Controls.Add(Me.cmdNuevo_R)
      Me.pnl_bt_Nu.Location = New System.Drawing.Point(14, 5)
      Me.pnl_bt_Nu.Name = "pnl_bt_Nu"
      Me.pnl_bt_Nu.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Nu.TabIndex = 0
      '
      'cmdNuevo_R
      '
      Me.cmdNuevo_R.BackColor = System.Drawing.Color.White
      Me.cmdNuevo_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdNuevo_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdNuevo_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdNuevo_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdNuevo_R.Image = CType(resources.GetObject("cmdNuevo_R.Image"), System.Drawing.Image)
      Me.cmdNuevo_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdNuevo_R.Location = New System.Drawing.Point(0, 0)
      Me.cmdNuevo_R.Name = "cmdNuevo_R"
      Me.cmdNuevo_R.Size = New System.Drawing.Size(90, 45)
      Me.cmdNuevo_R.TabIndex = 6
      Me.cmdNuevo_R.Text = "&Nuevo"
      Me.cmdNuevo_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdNuevo_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdNuevo_R.UseVisualStyleBackColor = False
      '
      'Label9
      '
      Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
      Me.Label9.AutoSize = True
      Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
      Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label9.ForeColor = System.Drawing.Color.Black
      Me.Label9.Location = New System.Drawing.Point(548, 41)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(91, 20)
      Me.Label9.TabIndex = 32
      Me.Label9.Text = "REGIONES"
      '
      'CmdSalir_R
      '
      Me.CmdSalir_R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdSalir_R.BackColor = System.Drawing.Color.White
      Me.CmdSalir_R.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
      Me.CmdSalir_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdSalir_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdSalir_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdSalir_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdSalir_R.Image = CType(resources.GetObject("CmdSalir_R.Image"), System.Drawing.Image)
      Me.CmdSalir_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdSalir_R.Location = New System.Drawing.Point(964, 19)
      Me.CmdSalir_R.Name = "CmdSalir_R"
      Me.CmdSalir_R.Size = New System.Drawing.Size(85, 45)
      Me.CmdSalir_R.TabIndex = 12
      Me.CmdSalir_R.Text = "&Salir"
      Me.CmdSalir_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdSalir_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdSalir_R.UseVisualStyleBackColor = False
      '
      'CmdCancela_R
      '
      Me.CmdCancela_R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdCancela_R.BackColor = System.Drawing.Color.White
      Me.CmdCancela_R.Enabled = False
      Me.CmdCancela_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdCancela_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdCancela_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdCancela_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdCancela_R.Image = CType(resources.GetObject("CmdCancela_R.Image"), System.Drawing.Image)
      Me.CmdCancela_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdCancela_R.Location = New System.Drawing.Point(873, 19)
      Me.CmdCancela_R.Name = "CmdCancela_R"
      Me.CmdCancela_R.Size = New System.Drawing.Size(85, 45)
      Me.CmdCancela_R.TabIndex = 11
      Me.CmdCancela_R.Text = "Ca&ncelar"
      Me.CmdCancela_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdCancela_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdCancela_R.UseVisualStyleBackColor = False
      '
      'CmdAceptar_R
      '
      Me.CmdAceptar_R.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdAceptar_R.BackColor = System.Drawing.Color.White
      Me.CmdAceptar_R.Enabled = False
      Me.CmdAceptar_R.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdAceptar_R.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdAceptar_R.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdAceptar_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdAceptar_R.Image = CType(resources.GetObject("CmdAceptar_R.Image"), System.Drawing.Image)
      Me.CmdAceptar_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdAceptar_R.Location = New System.Drawing.Point(782, 19)
      Me.CmdAceptar_R.Name = "CmdAceptar_R"
      Me.CmdAceptar_R.Size = New System.Drawing.Size(85, 45)
      Me.CmdAceptar_R.TabIndex = 10
      Me.CmdAceptar_R.Text = "&Aceptar"
      Me.CmdAceptar_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdAceptar_R.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdAceptar_R.UseVisualStyleBackColor = False
      '
      'FrameConsultas
      '
      Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.FrameConsultas.Controls.Add(Me.pnl_R_datos)
      Me.FrameConsultas.Controls.Add(Me.Label38)
      Me.FrameConsultas.Controls.Add(Me.txt_Region)
      Me.FrameConsultas.Controls.Add(Me.btn_R_exportar)
      Me.FrameConsultas.Controls.Add(Me.btn_R_Refrescar)
      Me.FrameConsultas.Controls.Add(Me.CboEstatusReg)
      Me.FrameConsultas.Controls.Add(Me.Label27)
      Me.FrameConsultas.Location = New System.Drawing.Point(3, 389)
      Me.FrameConsultas.Name = "FrameConsultas"
      Me.FrameConsultas.Size = New System.Drawing.Size(1081, 115)
      Me.FrameConsultas.TabIndex = 2
      Me.FrameConsultas.TabStop = False
      '
      'pnl_R_datos
      '
      Me.pnl_R_datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.pnl_R_datos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.pnl_R_datos.Controls.Add(Me.txt_clave_R)
      Me.pnl_R_datos.Controls.Add(Me.Label5)
      Me.pnl_R_datos.Controls.Add(Me.txt_FilRegion)
      Me.pnl_R_datos.Controls.Add(Me.Label6)
      Me.pnl_R_datos.Location = New System.Drawing.Point(727, 9)
      Me.pnl_R_datos.Name = "pnl_R_datos"
      Me.pnl_R_datos.Size = New System.Drawing.Size(348, 101)
      Me.pnl_R_datos.TabIndex = 581
      Me.pnl_R_datos.Visible = False
      '
      'txt_clave_R
      '
      Me.txt_clave_R.AcceptsReturn = True
      Me.txt_clave_R.BackColor = System.Drawing.Color.White
      Me.txt_clave_R.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_clave_R.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_clave_R.Enabled = False
      Me.txt_clave_R.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_clave_R.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_clave_R.Location = New System.Drawing.Point(3, 16)
      Me.txt_clave_R.MaxLength = 100
      Me.txt_clave_R.Name = "txt_clave_R"
      Me.txt_clave_R.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_clave_R.Size = New System.Drawing.Size(82, 21)
      Me.txt_clave_R.TabIndex = 4
      '
      'Label5
      '
      Me.Label5.AutoSize = True
      Me.Label5.BackColor = System.Drawing.Color.Transparent
      Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label5.Location = New System.Drawing.Point(2, 2)
      Me.Label5.Name = "Label5"
      Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label5.Size = New System.Drawing.Size(22, 13)
      Me.Label5.TabIndex = 579
      Me.Label5.Text = "ID:"
      '
      'txt_FilRegion
      '
      Me.txt_FilRegion.AcceptsReturn = True
      Me.txt_FilRegion.BackColor = System.Drawing.Color.White
      Me.txt_FilRegion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_FilRegion.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_FilRegion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_FilRegion.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_FilRegion.Location = New System.Drawing.Point(3, 57)
      Me.txt_FilRegion.MaxLength = 50
      Me.txt_FilRegion.Multiline = True
      Me.txt_FilRegion.Name = "txt_FilRegion"
      Me.txt_FilRegion.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_FilRegion.Size = New System.Drawing.Size(338, 37)
      Me.txt_FilRegion.TabIndex = 5
      '
      'Label6
      '
      Me.Label6.AutoSize = True
      Me.Label6.BackColor = System.Drawing.Color.Transparent
      Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label6.Location = New System.Drawing.Point(2, 43)
      Me.Label6.Name = "Label6"
      Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label6.Size = New System.Drawing.Size(44, 13)
      Me.Label6.TabIndex = 579
      Me.Label6.Text = "Región:"
      '
      'Label38
      '
      Me.Label38.AutoSize = True
      Me.Label38.BackColor = System.Drawing.Color.Transparent
      Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label38.Location = New System.Drawing.Point(10, 68)
      Me.Label38.Name = "Label38"
      Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label38.Size = New System.Drawing.Size(44, 13)
      Me.Label38.TabIndex = 577
      Me.Label38.Text = "Región:"
      '
      'txt_Region
      '
      Me.txt_Region.AcceptsReturn = True
      Me.txt_Region.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.txt_Region.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_Region.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_Region.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_Region.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_Region.Location = New System.Drawing.Point(11, 84)
      Me.txt_Region.MaxLength = 100
      Me.txt_Region.Name = "txt_Region"
      Me.txt_Region.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_Region.Size = New System.Drawing.Size(194, 21)
      Me.txt_Region.TabIndex = 1
      '
      'btn_R_exportar
      '
      Me.btn_R_exportar.Anchor = System.Windows.Forms.AnchorStyles.Top
      Me.btn_R_exportar.BackColor = System.Drawing.Color.White
      Me.btn_R_exportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
      Me.btn_R_exportar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.btn_R_exportar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.btn_R_exportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.btn_R_exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btn_R_exportar.Image = CType(resources.GetObject("btn_R_exportar.Image"), System.Drawing.Image)
      Me.btn_R_exportar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.btn_R_exportar.Location = New System.Drawing.Point(512, 64)
      Me.btn_R_exportar.Name = "btn_R_exportar"
      Me.btn_R_exportar.Size = New System.Drawing.Size(85, 45)
      Me.btn_R_exportar.TabIndex = 3
      Me.btn_R_exportar.Text = "&Exportar Excel"
      Me.btn_R_exportar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.btn_R_exportar.UseVisualStyleBackColor = False
      '
      'btn_R_Refrescar
      '
      Me.btn_R_Refrescar.Anchor = System.Windows.Forms.AnchorStyles.Top
      Me.btn_R_Refrescar.BackColor = System.Drawing.Color.White
      Me.btn_R_Refrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.btn_R_Refrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.btn_R_Refrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.btn_R_Refrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btn_R_Refrescar.Image = CType(resources.GetObject("btn_R_Refrescar.Image"), System.Drawing.Image)
      Me.btn_R_Refrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.btn_R_Refrescar.Location = New System.Drawing.Point(415, 64)
      Me.btn_R_Refrescar.Name = "btn_R_Refrescar"
      Me.btn_R_Refrescar.Size = New System.Drawing.Size(85, 45)
      Me.btn_R_Refrescar.TabIndex = 2
      Me.btn_R_Refrescar.Text = "&Refrescar"
      Me.btn_R_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.btn_R_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.btn_R_Refrescar.UseVisualStyleBackColor = False
      '
      'CboEstatusReg
      '
      Me.CboEstatusReg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.CboEstatusReg.FormattingEnabled = True
      Me.CboEstatusReg.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
      Me.CboEstatusReg.Location = New System.Drawing.Point(11, 41)
      Me.CboEstatusReg.MaxLength = 20
      Me.CboEstatusReg.Name = "CboEstatusReg"
      Me.CboEstatusReg.Size = New System.Drawing.Size(111, 21)
      Me.CboEstatusReg.TabIndex = 0
      '
      'Label27
      '
      Me.Label27.AutoSize = True
      Me.Label27.Location = New System.Drawing.Point(11, 25)
      Me.Label27.Name = "Label27"
      Me.Label27.Size = New System.Drawing.Size(48, 13)
      Me.Label27.TabIndex = 512
      Me.Label27.Text = "Estatus :"
      '
      'GridReg
      '
      Me.GridReg.AllowUserToAddRows = False
      Me.GridReg.AllowUserToDeleteRows = False
      Me.GridReg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.GridReg.BackgroundColor = System.Drawing.Color.White
      Me.GridReg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.GridReg.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
      Me.GridReg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
      Me.GridReg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colid_Empresa, Me.ColClave, Me.Grid_Usuario_Alta, Me.Grid_UsuarioFum, Me.Grid_Fum, Me.Grid_Ip, Me.Grid_Equipo, Me.Grid_MAC})
      Me.GridReg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
      Me.GridReg.Location = New System.Drawing.Point(3, 3)
      Me.GridReg.Name = "GridReg"
      Me.GridReg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
      Me.GridReg.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
      Me.GridReg.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
      Me.GridReg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
      Me.GridReg.Size = New System.Drawing.Size(1081, 380)
      Me.GridReg.TabIndex = 1
      '
      'Colid_Empresa
      '
      Me.Colid_Empresa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
      Me.Colid_Empresa.Frozen = True
      Me.Colid_Empresa.HeaderText = "ID"
      Me.Colid_Empresa.Name = "Colid_Empresa"
      Me.Colid_Empresa.Width = 43
      '
      'ColClave
      '
      Me.ColClave.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
      Me.ColClave.HeaderText = "Región"
      Me.ColClave.Name = "ColClave"
      Me.ColClave.Width = 66
      '
      'Grid_Usuario_Alta
      '
      Me.Grid_Usuario_Alta.HeaderText = "Usuario Alta"
      Me.Grid_Usuario_Alta.Name = "Grid_Usuario_Alta"
      '
      'Grid_UsuarioFum
      '
      Me.Grid_UsuarioFum.HeaderText = "Usuario Fum"
      Me.Grid_UsuarioFum.Name = "Grid_UsuarioFum"
      '
      'Grid_Fum
      '
      Me.Grid_Fum.HeaderText = "Fum"
      Me.Grid_Fum.Name = "Grid_Fum"
      '
      'Grid_Ip
      '
      Me.Grid_Ip.HeaderText = "Ip"
      Me.Grid_Ip.Name = "Grid_Ip"
      '
      'Grid_Equipo
      '
      Me.Grid_Equipo.HeaderText = "Equipo"
      Me.Grid_Equipo.Name = "Grid_Equipo"
      '
      'Grid_MAC
      '
      Me.Grid_MAC.HeaderText = "MAC"
      Me.Grid_MAC.Name = "Grid_MAC"
      '
      'TabZonas
      '
      Me.TabZonas.Controls.Add(Me.GroupBox1)
      Me.TabZonas.Controls.Add(Me.GroupBox2)
      Me.TabZonas.Controls.Add(Me.GridZon)
      Me.TabZonas.Location = New System.Drawing.Point(4, 22)
      Me.TabZonas.Name = "TabZonas"
      Me.TabZonas.Padding = New System.Windows.Forms.Padding(3)
      Me.TabZonas.Size = New System.Drawing.Size(1087, 583)
      Me.TabZonas.TabIndex = 1
      Me.TabZonas.Text = "Zonas"
      Me.TabZonas.UseVisualStyleBackColor = True
      '
      'GroupBox1
      '
      Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
      Me.GroupBox1.Controls.Add(Me.pnl_botones_2)
      Me.GroupBox1.Controls.Add(Me.Label10)
      Me.GroupBox1.Controls.Add(Me.CmdSalir_Z)
      Me.GroupBox1.Controls.Add(Me.CmdCancela_Z)
      Me.GroupBox1.Controls.Add(Me.CmdAceptar_Z)
      Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.GroupBox1.Location = New System.Drawing.Point(3, 510)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(1081, 70)
      Me.GroupBox1.TabIndex = 8
      Me.GroupBox1.TabStop = False
      '
      'pnl_botones_2
      '
      Me.pnl_botones_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
      Me.pnl_botones_2.Controls.Add(Me.pnl_bt_Eli2)
      Me.pnl_botones_2.Controls.Add(Me.pnl_bt_Con2)
      Me.pnl_botones_2.Controls.Add(Me.pnl_bt_Mod2)
      Me.pnl_botones_2.Controls.Add(Me.pnl_bt_Nu2)
      Me.pnl_botones_2.Location = New System.Drawing.Point(3, 12)
      Me.pnl_botones_2.Name = "pnl_botones_2"
      Me.pnl_botones_2.Size = New System.Drawing.Size(410, 55)
      Me.pnl_botones_2.TabIndex = 36
      '
      'pnl_bt_Eli2
      '
      Me.pnl_bt_Eli2.Controls.Add(Me.cmdEliminar_Z)
      Me.pnl_bt_Eli2.Location = New System.Drawing.Point(308, 5)
      Me.pnl_bt_Eli2.Name = "pnl_bt_Eli2"
      Me.pnl_bt_Eli2.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Eli2.TabIndex = 33
      '
      'cmdEliminar_Z
      '
      Me.cmdEliminar_Z.BackColor = System.Drawing.Color.White
      Me.cmdEliminar_Z.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
      Me.cmdEliminar_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdEliminar_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdEliminar_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdEliminar_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdEliminar_Z.Image = CType(resources.GetObject("cmdEliminar_Z.Image"), System.Drawing.Image)
      Me.cmdEliminar_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdEliminar_Z.Location = New System.Drawing.Point(0, 0)
      Me.cmdEliminar_Z.Name = "cmdEliminar_Z"
      Me.cmdEliminar_Z.Size = New System.Drawing.Size(90, 45)
      Me.cmdEliminar_Z.TabIndex = 23
      Me.cmdEliminar_Z.Text = "&Eliminar"
      Me.cmdEliminar_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdEliminar_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdEliminar_Z.UseVisualStyleBackColor = False
      '
      'pnl_bt_Con2
      '
      Me.pnl_bt_Con2.Controls.Add(Me.cmdConsultar_Z)
      Me.pnl_bt_Con2.Location = New System.Drawing.Point(210, 5)
      Me.pnl_bt_Con2.Name = "pnl_bt_Con2"
      Me.pnl_bt_Con2.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Con2.TabIndex = 1
      '
      'cmdConsultar_Z
      '
      Me.cmdConsultar_Z.BackColor = System.Drawing.Color.White
      Me.cmdConsultar_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdConsultar_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdConsultar_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdConsultar_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdConsultar_Z.Image = CType(resources.GetObject("cmdConsultar_Z.Image"), System.Drawing.Image)
      Me.cmdConsultar_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdConsultar_Z.Location = New System.Drawing.Point(0, 0)
      Me.cmdConsultar_Z.Name = "cmdConsultar_Z"
      Me.cmdConsultar_Z.Size = New System.Drawing.Size(90, 45)
      Me.cmdConsultar_Z.TabIndex = 22
      Me.cmdConsultar_Z.Text = "&Consultar"
      Me.cmdConsultar_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdConsultar_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdConsultar_Z.UseVisualStyleBackColor = False
      '
      'pnl_bt_Mod2
      '
      Me.pnl_bt_Mod2.Controls.Add(Me.cmdModificar_Z)
      Me.pnl_bt_Mod2.Location = New System.Drawing.Point(112, 5)
      Me.pnl_bt_Mod2.Name = "pnl_bt_Mod2"
      Me.pnl_bt_Mod2.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Mod2.TabIndex = 33
      '
      'cmdModificar_Z
      '
      Me.cmdModificar_Z.BackColor = System.Drawing.Color.White
      Me.cmdModificar_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdModificar_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdModificar_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdModificar_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdModificar_Z.Image = CType(resources.GetObject("cmdModificar_Z.Image"), System.Drawing.Image)
      Me.cmdModificar_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdModificar_Z.Location = New System.Drawing.Point(0, 0)
      Me.cmdModificar_Z.Name = "cmdModificar_Z"
      Me.cmdModificar_Z.Size = New System.Drawing.Size(90, 45)
      Me.cmdModificar_Z.TabIndex = 1
      Me.cmdModificar_Z.Text = "&Modificar"
      Me.cmdModificar_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdModificar_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdModificar_Z.UseVisualStyleBackColor = False
      '
      'pnl_bt_Nu2
      '
      Me.pnl_bt_Nu2.Controls.Add(Me.cmdNuevo_Z)
      Me.pnl_bt_Nu2.Location = New System.Drawing.Point(14, 5)
      Me.pnl_bt_Nu2.Name = "pnl_bt_Nu2"
      Me.pnl_bt_Nu2.Size = New System.Drawing.Size(92, 47)
      Me.pnl_bt_Nu2.TabIndex = 0
      '
      'cmdNuevo_Z
      '
      Me.cmdNuevo_Z.BackColor = System.Drawing.Color.White
      Me.cmdNuevo_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.cmdNuevo_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.cmdNuevo_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.cmdNuevo_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdNuevo_Z.Image = CType(resources.GetObject("cmdNuevo_Z.Image"), System.Drawing.Image)
      Me.cmdNuevo_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdNuevo_Z.Location = New System.Drawing.Point(0, 0)
      Me.cmdNuevo_Z.Name = "cmdNuevo_Z"
      Me.cmdNuevo_Z.Size = New System.Drawing.Size(90, 45)
      Me.cmdNuevo_Z.TabIndex = 20
      Me.cmdNuevo_Z.Text = "&Nuevo"
      Me.cmdNuevo_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.cmdNuevo_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.cmdNuevo_Z.UseVisualStyleBackColor = False
      '
      'Label10
      '
      Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Bottom
      Me.Label10.AutoSize = True
      Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
      Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label10.ForeColor = System.Drawing.Color.Black
      Me.Label10.Location = New System.Drawing.Point(548, 41)
      Me.Label10.Name = "Label10"
      Me.Label10.Size = New System.Drawing.Size(91, 20)
      Me.Label10.TabIndex = 33
      Me.Label10.Text = "ZONAS"
      '
      'CmdSalir_Z
      '
      Me.CmdSalir_Z.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdSalir_Z.BackColor = System.Drawing.Color.White
      Me.CmdSalir_Z.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
      Me.CmdSalir_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdSalir_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdSalir_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdSalir_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdSalir_Z.Image = CType(resources.GetObject("CmdSalir_Z.Image"), System.Drawing.Image)
      Me.CmdSalir_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdSalir_Z.Location = New System.Drawing.Point(964, 19)
      Me.CmdSalir_Z.Name = "CmdSalir_Z"
      Me.CmdSalir_Z.Size = New System.Drawing.Size(85, 45)
      Me.CmdSalir_Z.TabIndex = 26
      Me.CmdSalir_Z.Text = "&Salir"
      Me.CmdSalir_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdSalir_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdSalir_Z.UseVisualStyleBackColor = False
      '
      'CmdCancela_Z
      '
      Me.CmdCancela_Z.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdCancela_Z.BackColor = System.Drawing.Color.White
      Me.CmdCancela_Z.Enabled = False
      Me.CmdCancela_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdCancela_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdCancela_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdCancela_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdCancela_Z.Image = CType(resources.GetObject("CmdCancela_Z.Image"), System.Drawing.Image)
      Me.CmdCancela_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdCancela_Z.Location = New System.Drawing.Point(873, 19)
      Me.CmdCancela_Z.Name = "CmdCancela_Z"
      Me.CmdCancela_Z.Size = New System.Drawing.Size(85, 45)
      Me.CmdCancela_Z.TabIndex = 25
      Me.CmdCancela_Z.Text = "Ca&ncelar"
      Me.CmdCancela_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdCancela_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdCancela_Z.UseVisualStyleBackColor = False
      '
      'CmdAceptar_Z
      '
      Me.CmdAceptar_Z.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdAceptar_Z.BackColor = System.Drawing.Color.White
      Me.CmdAceptar_Z.Enabled = False
      Me.CmdAceptar_Z.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.CmdAceptar_Z.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.CmdAceptar_Z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.CmdAceptar_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmdAceptar_Z.Image = CType(resources.GetObject("CmdAceptar_Z.Image"), System.Drawing.Image)
      Me.CmdAceptar_Z.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.CmdAceptar_Z.Location = New System.Drawing.Point(782, 19)
      Me.CmdAceptar_Z.Name = "CmdAceptar_Z"
      Me.CmdAceptar_Z.Size = New System.Drawing.Size(85, 45)
      Me.CmdAceptar_Z.TabIndex = 24
      Me.CmdAceptar_Z.Text = "&Aceptar"
      Me.CmdAceptar_Z.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.CmdAceptar_Z.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.CmdAceptar_Z.UseVisualStyleBackColor = False
      '
      'GroupBox2
      '
      Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.GroupBox2.Controls.Add(Me.Label8)
      Me.GroupBox2.Controls.Add(Me.txt_f_reg)
      Me.GroupBox2.Controls.Add(Me.pnl_Z_datos)
      Me.GroupBox2.Controls.Add(Me.Label3)
      Me.GroupBox2.Controls.Add(Me.txt_Zona)
      Me.GroupBox2.Controls.Add(Me.btn_Z_exportar)
      Me.GroupBox2.Controls.Add(Me.btn_Z_Refrescar)
      Me.GroupBox2.Controls.Add(Me.CboEstatusZon)
      Me.GroupBox2.Controls.Add(Me.Label4)
      Me.GroupBox2.Location = New System.Drawing.Point(3, 389)
      Me.GroupBox2.Name = "GroupBox2"
      Me.GroupBox2.Size = New System.Drawing.Size(1081, 115)
      Me.GroupBox2.TabIndex = 7
      Me.GroupBox2.TabStop = False
      '
      'Label8
      '
      Me.Label8.AutoSize = True
      Me.Label8.BackColor = System.Drawing.Color.Transparent
      Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label8.Location = New System.Drawing.Point(13, 62)
      Me.Label8.Name = "Label8"
      Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label8.Size = New System.Drawing.Size(44, 13)
      Me.Label8.TabIndex = 583
      Me.Label8.Text = "Región:"
      '
      'txt_f_reg
      '
      Me.txt_f_reg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.txt_f_reg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_f_reg.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_f_reg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_f_reg.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_f_reg.Location = New System.Drawing.Point(14, 78)
      Me.txt_f_reg.MaxLength = 100
      Me.txt_f_reg.Name = "txt_f_reg"
      Me.txt_f_reg.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_f_reg.Size = New System.Drawing.Size(194, 21)
      Me.txt_f_reg.TabIndex = 14
      '
      'pnl_Z_datos
      '
      Me.pnl_Z_datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.pnl_Z_datos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.pnl_Z_datos.Controls.Add(Me.cmb_Region)
      Me.pnl_Z_datos.Controls.Add(Me.Label7)
      Me.pnl_Z_datos.Controls.Add(Me.txt_FilZona)
      Me.pnl_Z_datos.Controls.Add(Me.txt_clave_Z)
      Me.pnl_Z_datos.Controls.Add(Me.Label1)
      Me.pnl_Z_datos.Controls.Add(Me.Label2)
      Me.pnl_Z_datos.Location = New System.Drawing.Point(727, 9)
      Me.pnl_Z_datos.Name = "pnl_Z_datos"
      Me.pnl_Z_datos.Size = New System.Drawing.Size(348, 101)
      Me.pnl_Z_datos.TabIndex = 581
      Me.pnl_Z_datos.Visible = False
      '
      'cmb_Region
      '
      Me.cmb_Region.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cmb_Region.FormattingEnabled = True
      Me.cmb_Region.Location = New System.Drawing.Point(93, 16)
      Me.cmb_Region.Name = "cmb_Region"
      Me.cmb_Region.Size = New System.Drawing.Size(248, 21)
      Me.cmb_Region.TabIndex = 18
      '
      'Label7
      '
      Me.Label7.AutoSize = True
      Me.Label7.BackColor = System.Drawing.Color.Transparent
      Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label7.Location = New System.Drawing.Point(90, 1)
      Me.Label7.Name = "Label7"
      Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label7.Size = New System.Drawing.Size(44, 13)
      Me.Label7.TabIndex = 581
      Me.Label7.Text = "Region:"
      '
      'txt_FilZona
      '
      Me.txt_FilZona.AcceptsReturn = True
      Me.txt_FilZona.BackColor = System.Drawing.Color.White
      Me.txt_FilZona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_FilZona.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_FilZona.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_FilZona.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_FilZona.Location = New System.Drawing.Point(3, 57)
      Me.txt_FilZona.MaxLength = 50
      Me.txt_FilZona.Multiline = True
      Me.txt_FilZona.Name = "txt_FilZona"
      Me.txt_FilZona.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_FilZona.Size = New System.Drawing.Size(338, 37)
      Me.txt_FilZona.TabIndex = 19
      '
      'txt_clave_Z
      '
      Me.txt_clave_Z.AcceptsReturn = True
      Me.txt_clave_Z.BackColor = System.Drawing.Color.White
      Me.txt_clave_Z.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_clave_Z.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_clave_Z.Enabled = False
      Me.txt_clave_Z.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_clave_Z.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_clave_Z.Location = New System.Drawing.Point(3, 16)
      Me.txt_clave_Z.MaxLength = 100
      Me.txt_clave_Z.Name = "txt_clave_Z"
      Me.txt_clave_Z.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_clave_Z.Size = New System.Drawing.Size(82, 21)
      Me.txt_clave_Z.TabIndex = 578
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Transparent
      Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label1.Location = New System.Drawing.Point(2, 2)
      Me.Label1.Name = "Label1"
      Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label1.Size = New System.Drawing.Size(22, 13)
      Me.Label1.TabIndex = 579
      Me.Label1.Text = "ID:"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.Color.Transparent
      Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label2.Location = New System.Drawing.Point(2, 43)
      Me.Label2.Name = "Label2"
      Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label2.Size = New System.Drawing.Size(35, 13)
      Me.Label2.TabIndex = 579
      Me.Label2.Text = "Zona:"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.BackColor = System.Drawing.Color.Transparent
      Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label3.Location = New System.Drawing.Point(13, 17)
      Me.Label3.Name = "Label3"
      Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label3.Size = New System.Drawing.Size(35, 13)
      Me.Label3.TabIndex = 577
      Me.Label3.Text = "Zona:"
      '
      'txt_Zona
      '
      Me.txt_Zona.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.txt_Zona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.txt_Zona.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txt_Zona.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txt_Zona.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txt_Zona.Location = New System.Drawing.Point(14, 33)
      Me.txt_Zona.MaxLength = 100
      Me.txt_Zona.Name = "txt_Zona"
      Me.txt_Zona.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txt_Zona.Size = New System.Drawing.Size(194, 21)
      Me.txt_Zona.TabIndex = 13
      '
      'btn_Z_exportar
      '
      Me.btn_Z_exportar.Anchor = System.Windows.Forms.AnchorStyles.Top
      Me.btn_Z_exportar.BackColor = System.Drawing.Color.White
      Me.btn_Z_exportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
      Me.btn_Z_exportar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.btn_Z_exportar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.btn_Z_exportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.btn_Z_exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btn_Z_exportar.Image = CType(resources.GetObject("btn_Z_exportar.Image"), System.Drawing.Image)
      Me.btn_Z_exportar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.btn_Z_exportar.Location = New System.Drawing.Point(512, 64)
      Me.btn_Z_exportar.Name = "btn_Z_exportar"
      Me.btn_Z_exportar.Size = New System.Drawing.Size(85, 45)
      Me.btn_Z_exportar.TabIndex = 17
      Me.btn_Z_exportar.Text = "&Exportar Excel"
      Me.btn_Z_exportar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.btn_Z_exportar.UseVisualStyleBackColor = False
      '
      'btn_Z_Refrescar
      '
      Me.btn_Z_Refrescar.Anchor = System.Windows.Forms.AnchorStyles.Top
      Me.btn_Z_Refrescar.BackColor = System.Drawing.Color.White
      Me.btn_Z_Refrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
      Me.btn_Z_Refrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.btn_Z_Refrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.btn_Z_Refrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btn_Z_Refrescar.Image = CType(resources.GetObject("btn_Z_Refrescar.Image"), System.Drawing.Image)
      Me.btn_Z_Refrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
      Me.btn_Z_Refrescar.Location = New System.Drawing.Point(415, 64)
      Me.btn_Z_Refrescar.Name = "btn_Z_Refrescar"
      Me.btn_Z_Refrescar.Size = New System.Drawing.Size(85, 45)
      Me.btn_Z_Refrescar.TabIndex = 16
      Me.btn_Z_Refrescar.Text = "&Refrescar"
      Me.btn_Z_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      Me.btn_Z_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
      Me.btn_Z_Refrescar.UseVisualStyleBackColor = False
      '
      'CboEstatusZon
      '
      Me.CboEstatusZon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.CboEstatusZon.FormattingEnabled = True
      Me.CboEstatusZon.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
      Me.CboEstatusZon.Location = New System.Drawing.Point(225, 33)
      Me.CboEstatusZon.MaxLength = 20
      Me.CboEstatusZon.Name = "CboEstatusZon"
      Me.CboEstatusZon.Size = New System.Drawing.Size(111, 21)
      Me.CboEstatusZon.TabIndex = 15
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Location = New System.Drawing.Point(225, 17)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(48, 13)
      Me.Label4.TabIndex = 512
      Me.Label4.Text = "Estatus :"
      '
      'GridZon
      '
      Me.GridZon.AllowUserToAddRows = False
      Me.GridZon.AllowUserToDeleteRows = False
      Me.GridZon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.GridZon.BackgroundColor = System.Drawing.Color.White
      Me.GridZon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.GridZon.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
      Me.GridZon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
      Me.GridZon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColidCl2, Me.Grid_Zona, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
      Me.GridZon.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
      Me.GridZon.Location = New System.Drawing.Point(3, 3)
      Me.GridZon.Name = "GridZon"
      Me.GridZon.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
      Me.GridZon.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
      Me.GridZon.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
      Me.GridZon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
      Me.GridZon.Size = New System.Drawing.Size(1081, 380)
      Me.GridZon.TabIndex = 6
      '
      'ColidCl2
      '
      Me.ColidCl2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
      Me.ColidCl2.Frozen = True
      Me.ColidCl2.HeaderText = "ID"
      Me.ColidCl2.Name = "ColidCl2"
      Me.ColidCl2.Width = 43
      '
      'Grid_Zona
      '
      Me.Grid_Zona.HeaderText = "Zona"
      Me.Grid_Zona.Name = "Grid_Zona"
      '
      'DataGridViewTextBoxColumn2
      '
      Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
      Me.DataGridViewTextBoxColumn2.HeaderText = "Region"
      Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
      Me.DataGridViewTextBoxColumn2.Width = 66
      '
      'DataGridViewTextBoxColumn3
      '
      Me.DataGridViewTextBoxColumn3.HeaderText = "Usuario Alta"
      Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
      '
      'DataGridViewTextBoxColumn4
      '
      Me.DataGridViewTextBoxColumn4.HeaderText = "Usuario Fum"
      Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
      '
      'DataGridViewTextBoxColumn5
      '
      Me.DataGridViewTextBoxColumn5.HeaderText = "Fum"
      Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
      '
      'DataGridViewTextBoxColumn6
      '
      Me.DataGridViewTextBoxColumn6.HeaderText = "Ip"
      Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
      '
      'DataGridViewTextBoxColumn7
      '
      Me.DataGridViewTextBoxColumn7.HeaderText = "Equipo"
      Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
      '
      'DataGridViewTextBoxColumn8
      '
      Me.DataGridViewTextBoxColumn8.HeaderText = "MAC"
      Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
      '
      'FrmRegZon
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(1095, 609)
      Me.Controls.Add(Me.SSTab)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
      Me.Name = "FrmRegZon"
      Me.Text = "FrmRegZon"
      Me.SSTab.ResumeLayout(False)
      Me.TabRegiones.ResumeLayout(False)
      Me.FrameAcciones.ResumeLayout(False)
      Me.FrameAcciones.PerformLayout()
      Me.pnl_Botones.ResumeLayout(False)
      Me.pnl_bt_Eli.ResumeLayout(False)
      Me.pnl_bt_Con.ResumeLayout(False)
      Me.pnl_bt_Mod.ResumeLayout(False)
      Me.pnl_bt_Nu.ResumeLayout(False)
      Me.FrameConsultas.ResumeLayout(False)
      Me.FrameConsultas.PerformLayout()
      Me.pnl_R_datos.ResumeLayout(False)
      Me.pnl_R_datos.PerformLayout()
      CType(Me.GridReg, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TabZonas.ResumeLayout(False)
      Me.GroupBox1.ResumeLayout(False)
      Me.GroupBox1.PerformLayout()
      Me.pnl_botones_2.ResumeLayout(False)
      Me.pnl_bt_Eli2.ResumeLayout(False)
      Me.pnl_bt_Con2.ResumeLayout(False)
      Me.pnl_bt_Mod2.ResumeLayout(False)
      Me.pnl_bt_Nu2.ResumeLayout(False)
      Me.GroupBox2.ResumeLayout(False)
      Me.GroupBox2.PerformLayout()
      Me.pnl_Z_datos.ResumeLayout(False)
      Me.pnl_Z_datos.PerformLayout()
      CType(Me.GridZon, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents SSTab As System.Windows.Forms.TabControl
   Friend WithEvents TabRegiones As System.Windows.Forms.TabPage
   Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
   Public WithEvents Label38 As System.Windows.Forms.Label
   Public WithEvents txt_Region As System.Windows.Forms.TextBox
   Private WithEvents btn_R_exportar As System.Windows.Forms.Button
   Private WithEvents btn_R_Refrescar As System.Windows.Forms.Button
   Friend WithEvents CboEstatusReg As System.Windows.Forms.ComboBox
   Friend WithEvents Label27 As System.Windows.Forms.Label
   Friend WithEvents GridReg As System.Windows.Forms.DataGridView
   Friend WithEvents TabZonas As System.Windows.Forms.TabPage
   Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
   Private WithEvents CmdSalir_R As System.Windows.Forms.Button
   Private WithEvents CmdCancela_R As System.Windows.Forms.Button
   Private WithEvents CmdAceptar_R As System.Windows.Forms.Button
   Private WithEvents cmdEliminar_R As System.Windows.Forms.Button
   Private WithEvents cmdConsultar_R As System.Windows.Forms.Button
   Private WithEvents cmdModificar_R As System.Windows.Forms.Button
   Private WithEvents cmdNuevo_R As System.Windows.Forms.Button
   Friend WithEvents pnl_R_datos As System.Windows.Forms.Panel
   Public WithEvents txt_clave_R As System.Windows.Forms.TextBox
   Public WithEvents Label5 As System.Windows.Forms.Label
   Public WithEvents txt_FilRegion As System.Windows.Forms.TextBox
   Public WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Private WithEvents CmdSalir_Z As System.Windows.Forms.Button
   Private WithEvents CmdCancela_Z As System.Windows.Forms.Button
   Private WithEvents CmdAceptar_Z As System.Windows.Forms.Button
   Private WithEvents cmdEliminar_Z As System.Windows.Forms.Button
   Private WithEvents cmdConsultar_Z As System.Windows.Forms.Button
   Private WithEvents cmdModificar_Z As System.Windows.Forms.Button
   Private WithEvents cmdNuevo_Z As System.Windows.Forms.Button
   Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
   Friend WithEvents pnl_Z_datos As System.Windows.Forms.Panel
   Public WithEvents txt_clave_Z As System.Windows.Forms.TextBox
   Public WithEvents Label1 As System.Windows.Forms.Label
   Public WithEvents Label2 As System.Windows.Forms.Label
   Public WithEvents Label3 As System.Windows.Forms.Label
   Public WithEvents txt_Zona As System.Windows.Forms.TextBox
   Private WithEvents btn_Z_exportar As System.Windows.Forms.Button
   Private WithEvents btn_Z_Refrescar As System.Windows.Forms.Button
   Friend WithEvents CboEstatusZon As System.Windows.Forms.ComboBox
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents GridZon As System.Windows.Forms.DataGridView
   Friend WithEvents cmb_Region As System.Windows.Forms.ComboBox
   Public WithEvents Label7 As System.Windows.Forms.Label
   Public WithEvents txt_FilZona As System.Windows.Forms.TextBox
   Friend WithEvents Colid_Empresa As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents ColClave As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_Usuario_Alta As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_UsuarioFum As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_Fum As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_Ip As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_Equipo As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_MAC As System.Windows.Forms.DataGridViewTextBoxColumn
   Public WithEvents Label8 As System.Windows.Forms.Label
   Public WithEvents txt_f_reg As System.Windows.Forms.TextBox
   Friend WithEvents ColidCl2 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Grid_Zona As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents Label10 As System.Windows.Forms.Label
   Friend WithEvents pnl_Botones As Panel
   Friend WithEvents pnl_bt_Eli As Panel
   Friend WithEvents pnl_bt_Con As Panel
   Friend WithEvents pnl_bt_Mod As Panel
   Friend WithEvents pnl_bt_Nu As Panel
   Friend WithEvents pnl_botones_2 As Panel
   Friend WithEvents pnl_bt_Eli2 As Panel
   Friend WithEvents pnl_bt_Con2 As Panel
   Friend WithEvents pnl_bt_Mod2 As Panel
   Friend WithEvents pnl_bt_Nu2 As Panel
End Class
