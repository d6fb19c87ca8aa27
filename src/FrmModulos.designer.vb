<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModulos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModulos))
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabRegiones = New System.Windows.Forms.TabPage()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmdSalir = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_descripcion = New System.Windows.Forms.TextBox()
        Me.pnl_R_datos = New System.Windows.Forms.Panel()
        Me.txt_FilDescripcion = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_clave_R = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_FilModulo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_Region = New System.Windows.Forms.TextBox()
        Me.btn_R_exportar = New System.Windows.Forms.Button()
        Me.btn_R_Refrescar = New System.Windows.Forms.Button()
        Me.CboEstatusMod = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Colid_Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Usuario_Alta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_UsuarioFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabRegiones)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 609)
        Me.SSTab.TabIndex = 4
        '
        'TabRegiones
        '
        Me.TabRegiones.Controls.Add(Me.FrameAcciones)
        Me.TabRegiones.Controls.Add(Me.FrameConsultas)
        Me.TabRegiones.Controls.Add(Me.Grid)
        Me.TabRegiones.Location = New System.Drawing.Point(4, 22)
        Me.TabRegiones.Name = "TabRegiones"
        Me.TabRegiones.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRegiones.Size = New System.Drawing.Size(1087, 583)
        Me.TabRegiones.TabIndex = 0
        Me.TabRegiones.Text = "Modulos"
        Me.TabRegiones.UseVisualStyleBackColor = True
        '
        'FrameAcciones
        '
        Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
        Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
        Me.FrameAcciones.Controls.Add(Me.Label7)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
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
        Me.pnl_Botones.Location = New System.Drawing.Point(6, 12)
        Me.pnl_Botones.Name = "pnl_Botones"
        Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones.TabIndex = 35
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
        Me.cmdEliminar.TabIndex = 8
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
        Me.cmdConsultar.TabIndex = 7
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
        Me.cmdModificar.TabIndex = 6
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
        Me.cmdNuevo.TabIndex = 5
        Me.cmdNuevo.Text = "&Nuevo"
        Me.cmdNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNuevo.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(548, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "MÓDULOS"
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
        Me.CmdSalir.Location = New System.Drawing.Point(964, 19)
        Me.CmdSalir.Name = "CmdSalir"
        Me.CmdSalir.Size = New System.Drawing.Size(85, 45)
        Me.CmdSalir.TabIndex = 10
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
        Me.CmdCancela.Location = New System.Drawing.Point(873, 19)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 45)
        Me.CmdCancela.TabIndex = 10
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
        Me.CmdAceptar.Location = New System.Drawing.Point(782, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 9
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.txt_descripcion)
        Me.FrameConsultas.Controls.Add(Me.pnl_R_datos)
        Me.FrameConsultas.Controls.Add(Me.Label38)
        Me.FrameConsultas.Controls.Add(Me.txt_Region)
        Me.FrameConsultas.Controls.Add(Me.btn_R_exportar)
        Me.FrameConsultas.Controls.Add(Me.btn_R_Refrescar)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusMod)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 389)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1081, 115)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 583
        Me.Label1.Text = "Descripción:"
        '
        'txt_descripcion
        '
        Me.txt_descripcion.AcceptsReturn = True
        Me.txt_descripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_descripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_descripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_descripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_descripcion.Location = New System.Drawing.Point(14, 80)
        Me.txt_descripcion.MaxLength = 100
        Me.txt_descripcion.Name = "txt_descripcion"
        Me.txt_descripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_descripcion.Size = New System.Drawing.Size(194, 21)
        Me.txt_descripcion.TabIndex = 1
        '
        'pnl_R_datos
        '
        Me.pnl_R_datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_R_datos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_R_datos.Controls.Add(Me.txt_FilDescripcion)
        Me.pnl_R_datos.Controls.Add(Me.Label2)
        Me.pnl_R_datos.Controls.Add(Me.txt_clave_R)
        Me.pnl_R_datos.Controls.Add(Me.Label5)
        Me.pnl_R_datos.Controls.Add(Me.txt_FilModulo)
        Me.pnl_R_datos.Controls.Add(Me.Label6)
        Me.pnl_R_datos.Location = New System.Drawing.Point(727, 9)
        Me.pnl_R_datos.Name = "pnl_R_datos"
        Me.pnl_R_datos.Size = New System.Drawing.Size(348, 101)
        Me.pnl_R_datos.TabIndex = 581
        Me.pnl_R_datos.Visible = False
        '
        'txt_FilDescripcion
        '
        Me.txt_FilDescripcion.AcceptsReturn = True
        Me.txt_FilDescripcion.BackColor = System.Drawing.Color.White
        Me.txt_FilDescripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_FilDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FilDescripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_FilDescripcion.Location = New System.Drawing.Point(3, 53)
        Me.txt_FilDescripcion.MaxLength = 50
        Me.txt_FilDescripcion.Multiline = True
        Me.txt_FilDescripcion.Name = "txt_FilDescripcion"
        Me.txt_FilDescripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_FilDescripcion.Size = New System.Drawing.Size(338, 37)
        Me.txt_FilDescripcion.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(2, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 581
        Me.Label2.Text = "Descripción:"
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
        Me.txt_clave_R.TabIndex = 578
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
        'txt_FilModulo
        '
        Me.txt_FilModulo.AcceptsReturn = True
        Me.txt_FilModulo.BackColor = System.Drawing.Color.White
        Me.txt_FilModulo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_FilModulo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FilModulo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_FilModulo.Location = New System.Drawing.Point(102, 16)
        Me.txt_FilModulo.MaxLength = 50
        Me.txt_FilModulo.Name = "txt_FilModulo"
        Me.txt_FilModulo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_FilModulo.Size = New System.Drawing.Size(239, 21)
        Me.txt_FilModulo.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(101, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 579
        Me.Label6.Text = "Módulo:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(13, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 577
        Me.Label38.Text = "Módulo:"
        '
        'txt_Region
        '
        Me.txt_Region.AcceptsReturn = True
        Me.txt_Region.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_Region.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Region.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_Region.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Region.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_Region.Location = New System.Drawing.Point(14, 36)
        Me.txt_Region.MaxLength = 100
        Me.txt_Region.Name = "txt_Region"
        Me.txt_Region.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_Region.Size = New System.Drawing.Size(194, 21)
        Me.txt_Region.TabIndex = 0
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
        Me.btn_R_exportar.Location = New System.Drawing.Point(514, 64)
        Me.btn_R_exportar.Name = "btn_R_exportar"
        Me.btn_R_exportar.Size = New System.Drawing.Size(85, 45)
        Me.btn_R_exportar.TabIndex = 575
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
        Me.btn_R_Refrescar.Location = New System.Drawing.Point(417, 64)
        Me.btn_R_Refrescar.Name = "btn_R_Refrescar"
        Me.btn_R_Refrescar.Size = New System.Drawing.Size(85, 45)
        Me.btn_R_Refrescar.TabIndex = 566
        Me.btn_R_Refrescar.Text = "&Refrescar"
        Me.btn_R_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_R_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_R_Refrescar.UseVisualStyleBackColor = False
        '
        'CboEstatusMod
        '
        Me.CboEstatusMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusMod.FormattingEnabled = True
        Me.CboEstatusMod.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.CboEstatusMod.Location = New System.Drawing.Point(221, 36)
        Me.CboEstatusMod.MaxLength = 20
        Me.CboEstatusMod.Name = "CboEstatusMod"
        Me.CboEstatusMod.Size = New System.Drawing.Size(111, 21)
        Me.CboEstatusMod.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(221, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 512
        Me.Label27.Text = "Estatus :"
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colid_Empresa, Me.ColClave, Me.Grid_Usuario_Alta, Me.Grid_UsuarioFum, Me.Grid_Fum})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1081, 380)
        Me.Grid.TabIndex = 1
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
        Me.ColClave.HeaderText = "Modulo"
        Me.ColClave.Name = "ColClave"
        Me.ColClave.Width = 67
        '
        'Grid_Usuario_Alta
        '
        Me.Grid_Usuario_Alta.HeaderText = "Descripción"
        Me.Grid_Usuario_Alta.Name = "Grid_Usuario_Alta"
        '
        'Grid_UsuarioFum
        '
        Me.Grid_UsuarioFum.HeaderText = "Usuario Alta"
        Me.Grid_UsuarioFum.Name = "Grid_UsuarioFum"
        '
        'Grid_Fum
        '
        Me.Grid_Fum.HeaderText = "Fum"
        Me.Grid_Fum.Name = "Grid_Fum"
        '
        'FrmModulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 609)
        Me.Controls.Add(Me.SSTab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmModulos"
        Me.Text = "FrmModulos"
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
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SSTab As TabControl
    Friend WithEvents TabRegiones As TabPage
    Friend WithEvents FrameAcciones As GroupBox
    Private WithEvents CmdSalir As Button
    Private WithEvents CmdCancela As Button
    Private WithEvents CmdAceptar As Button
    Private WithEvents cmdEliminar As Button
    Private WithEvents cmdConsultar As Button
    Private WithEvents cmdModificar As Button
    Private WithEvents cmdNuevo As Button
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents pnl_R_datos As Panel
    Public WithEvents txt_clave_R As TextBox
    Public WithEvents Label5 As Label
    Public WithEvents txt_FilModulo As TextBox
    Public WithEvents Label6 As Label
    Public WithEvents Label38 As Label
    Public WithEvents txt_Region As TextBox
    Private WithEvents btn_R_exportar As Button
    Private WithEvents btn_R_Refrescar As Button
    Friend WithEvents CboEstatusMod As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Grid As DataGridView
    Friend WithEvents Colid_Empresa As DataGridViewTextBoxColumn
    Friend WithEvents ColClave As DataGridViewTextBoxColumn
    Friend WithEvents Grid_Usuario_Alta As DataGridViewTextBoxColumn
    Friend WithEvents Grid_UsuarioFum As DataGridViewTextBoxColumn
    Friend WithEvents Grid_Fum As DataGridViewTextBoxColumn
    Public WithEvents Label1 As Label
    Public WithEvents txt_descripcion As TextBox
    Public WithEvents txt_FilDescripcion As TextBox
    Public WithEvents Label2 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents pnl_Botones As Panel
    Friend WithEvents pnl_bt_Eli As Panel
    Friend WithEvents pnl_bt_Con As Panel
    Friend WithEvents pnl_bt_Mod As Panel
    Friend WithEvents pnl_bt_Nu As Panel
End Class
