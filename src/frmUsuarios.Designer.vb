<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsuarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsuarios))
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_nombre = New System.Windows.Forms.TextBox()
        Me.cmb_estatus = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Col_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Clave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SucResp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRFC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.pnl_Captura = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb_SucDef = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_EmpDef = New System.Windows.Forms.ComboBox()
        Me.txt_NomEmpleado = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_i_Comentarios = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_i_Clave = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmb_i_TipPerfil = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmb_i_Perfil = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_i_Grupo = New System.Windows.Forms.ComboBox()
        Me.txt_i_Ubicacion = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_i_PassCorreo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_i_Correo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_i_Nombre = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_i_PreAlias = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_i_Pass = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_i_Usuario = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_i_Id = New System.Windows.Forms.TextBox()
        Me.lbl_Id = New System.Windows.Forms.Label()
        Me.Txt_IdEmpleado = New System.Windows.Forms.TextBox()
        Me.BtnBuscaEmpleado = New System.Windows.Forms.Button()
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
        Me.TabConsulta.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab.SuspendLayout()
        Me.TabCaptura.SuspendLayout()
        Me.pnl_Captura.SuspendLayout()
        Me.FrameAcciones.SuspendLayout()
        Me.pnl_Botones.SuspendLayout()
        Me.pnl_bt_Eli.SuspendLayout()
        Me.pnl_bt_Con.SuspendLayout()
        Me.pnl_bt_Mod.SuspendLayout()
        Me.pnl_bt_Nu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.GroupBox1)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 33)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1087, 503)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_nombre)
        Me.GroupBox1.Controls.Add(Me.cmb_estatus)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_usuario)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(3, 401)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1081, 99)
        Me.GroupBox1.TabIndex = 489
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(123, 21)
        Me.Label3.TabIndex = 583
        Me.Label3.Text = "Filtrar Nombre:"
        '
        'txt_nombre
        '
        Me.txt_nombre.AcceptsReturn = True
        Me.txt_nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_nombre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_nombre.Location = New System.Drawing.Point(7, 70)
        Me.txt_nombre.MaxLength = 100
        Me.txt_nombre.Name = "txt_nombre"
        Me.txt_nombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_nombre.Size = New System.Drawing.Size(194, 27)
        Me.txt_nombre.TabIndex = 1
        '
        'cmb_estatus
        '
        Me.cmb_estatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_estatus.FormattingEnabled = True
        Me.cmb_estatus.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.cmb_estatus.Location = New System.Drawing.Point(207, 32)
        Me.cmb_estatus.MaxLength = 20
        Me.cmb_estatus.Name = "cmb_estatus"
        Me.cmb_estatus.Size = New System.Drawing.Size(111, 32)
        Me.cmb_estatus.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(203, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 24)
        Me.Label1.TabIndex = 581
        Me.Label1.Text = "Estatus:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(121, 21)
        Me.Label2.TabIndex = 579
        Me.Label2.Text = "Filtrar Usuario:"
        '
        'txt_usuario
        '
        Me.txt_usuario.AcceptsReturn = True
        Me.txt_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_usuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_usuario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_usuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_usuario.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_usuario.Location = New System.Drawing.Point(7, 32)
        Me.txt_usuario.MaxLength = 100
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_usuario.Size = New System.Drawing.Size(194, 27)
        Me.txt_usuario.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(990, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 45)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "&Exportar Excel"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(893, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 45)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "&Refrescar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Id, Me.Col_Usuario, Me.Col_Tipo, Me.Col_Clave, Me.Col_SucResp, Me.ColClave, Me.ColRFC})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1081, 401)
        Me.Grid.TabIndex = 488
        '
        'Col_Id
        '
        Me.Col_Id.HeaderText = "Id"
        Me.Col_Id.Name = "Col_Id"
        '
        'Col_Usuario
        '
        Me.Col_Usuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Col_Usuario.HeaderText = "Usuario"
        Me.Col_Usuario.Name = "Col_Usuario"
        Me.Col_Usuario.Width = 111
        '
        'Col_Tipo
        '
        Me.Col_Tipo.HeaderText = "Nombre"
        Me.Col_Tipo.Name = "Col_Tipo"
        '
        'Col_Clave
        '
        Me.Col_Clave.HeaderText = "Grupo"
        Me.Col_Clave.Name = "Col_Clave"
        '
        'Col_SucResp
        '
        Me.Col_SucResp.HeaderText = "Perfil"
        Me.Col_SucResp.Name = "Col_SucResp"
        '
        'ColClave
        '
        Me.ColClave.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClave.HeaderText = "TipoPerfil"
        Me.ColClave.Name = "ColClave"
        Me.ColClave.Width = 126
        '
        'ColRFC
        '
        Me.ColRFC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRFC.HeaderText = "Correo"
        Me.ColRFC.Name = "ColRFC"
        Me.ColRFC.Width = 103
        '
        'SSTab
        '
        Me.SSTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 540)
        Me.SSTab.TabIndex = 0
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.pnl_Captura)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 33)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1087, 503)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'pnl_Captura
        '
        Me.pnl_Captura.Controls.Add(Me.Label17)
        Me.pnl_Captura.Controls.Add(Me.cmb_SucDef)
        Me.pnl_Captura.Controls.Add(Me.Label16)
        Me.pnl_Captura.Controls.Add(Me.cmb_EmpDef)
        Me.pnl_Captura.Controls.Add(Me.txt_NomEmpleado)
        Me.pnl_Captura.Controls.Add(Me.Label15)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Comentarios)
        Me.pnl_Captura.Controls.Add(Me.Label21)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Clave)
        Me.pnl_Captura.Controls.Add(Me.Label4)
        Me.pnl_Captura.Controls.Add(Me.Label14)
        Me.pnl_Captura.Controls.Add(Me.cmb_i_TipPerfil)
        Me.pnl_Captura.Controls.Add(Me.Label13)
        Me.pnl_Captura.Controls.Add(Me.cmb_i_Perfil)
        Me.pnl_Captura.Controls.Add(Me.Label12)
        Me.pnl_Captura.Controls.Add(Me.cmb_i_Grupo)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Ubicacion)
        Me.pnl_Captura.Controls.Add(Me.Label11)
        Me.pnl_Captura.Controls.Add(Me.txt_i_PassCorreo)
        Me.pnl_Captura.Controls.Add(Me.Label10)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Correo)
        Me.pnl_Captura.Controls.Add(Me.Label9)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Nombre)
        Me.pnl_Captura.Controls.Add(Me.Label8)
        Me.pnl_Captura.Controls.Add(Me.txt_i_PreAlias)
        Me.pnl_Captura.Controls.Add(Me.Label7)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Pass)
        Me.pnl_Captura.Controls.Add(Me.Label6)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Usuario)
        Me.pnl_Captura.Controls.Add(Me.Label5)
        Me.pnl_Captura.Controls.Add(Me.txt_i_Id)
        Me.pnl_Captura.Controls.Add(Me.lbl_Id)
        Me.pnl_Captura.Controls.Add(Me.Txt_IdEmpleado)
        Me.pnl_Captura.Controls.Add(Me.BtnBuscaEmpleado)
        Me.pnl_Captura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Captura.Enabled = False
        Me.pnl_Captura.Location = New System.Drawing.Point(3, 3)
        Me.pnl_Captura.Name = "pnl_Captura"
        Me.pnl_Captura.Size = New System.Drawing.Size(1081, 497)
        Me.pnl_Captura.TabIndex = 567
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(563, 166)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(192, 28)
        Me.Label17.TabIndex = 607
        Me.Label17.Text = "Sucursal  Default:"
        '
        'cmb_SucDef
        '
        Me.cmb_SucDef.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmb_SucDef.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_SucDef.FormattingEnabled = True
        Me.cmb_SucDef.Location = New System.Drawing.Point(691, 163)
        Me.cmb_SucDef.Name = "cmb_SucDef"
        Me.cmb_SucDef.Size = New System.Drawing.Size(183, 36)
        Me.cmb_SucDef.TabIndex = 606
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(563, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(187, 28)
        Me.Label16.TabIndex = 605
        Me.Label16.Text = "Empresa Default:"
        '
        'cmb_EmpDef
        '
        Me.cmb_EmpDef.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmb_EmpDef.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_EmpDef.FormattingEnabled = True
        Me.cmb_EmpDef.Location = New System.Drawing.Point(691, 128)
        Me.cmb_EmpDef.Name = "cmb_EmpDef"
        Me.cmb_EmpDef.Size = New System.Drawing.Size(183, 36)
        Me.cmb_EmpDef.TabIndex = 604
        '
        'txt_NomEmpleado
        '
        Me.txt_NomEmpleado.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_NomEmpleado.Enabled = False
        Me.txt_NomEmpleado.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NomEmpleado.Location = New System.Drawing.Point(566, 96)
        Me.txt_NomEmpleado.Name = "txt_NomEmpleado"
        Me.txt_NomEmpleado.Size = New System.Drawing.Size(308, 35)
        Me.txt_NomEmpleado.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(563, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 28)
        Me.Label15.TabIndex = 603
        Me.Label15.Text = "Empleado:"
        '
        'txt_i_Comentarios
        '
        Me.txt_i_Comentarios.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Comentarios.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Comentarios.Location = New System.Drawing.Point(275, 192)
        Me.txt_i_Comentarios.Name = "txt_i_Comentarios"
        Me.txt_i_Comentarios.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Comentarios.TabIndex = 16
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(182, 195)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 28)
        Me.Label21.TabIndex = 601
        Me.Label21.Text = "Comentarios:"
        '
        'txt_i_Clave
        '
        Me.txt_i_Clave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Clave.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Clave.Location = New System.Drawing.Point(789, 431)
        Me.txt_i_Clave.MaxLength = 50
        Me.txt_i_Clave.Name = "txt_i_Clave"
        Me.txt_i_Clave.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Clave.TabIndex = 18
        Me.txt_i_Clave.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(696, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 28)
        Me.Label4.TabIndex = 599
        Me.Label4.Text = "Clave:"
        Me.Label4.Visible = False
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(563, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 28)
        Me.Label14.TabIndex = 588
        Me.Label14.Text = "Tipo Perfil:"
        '
        'cmb_i_TipPerfil
        '
        Me.cmb_i_TipPerfil.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmb_i_TipPerfil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_i_TipPerfil.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_i_TipPerfil.FormattingEnabled = True
        Me.cmb_i_TipPerfil.Items.AddRange(New Object() {"Incluyente", "Excluyente"})
        Me.cmb_i_TipPerfil.Location = New System.Drawing.Point(640, 32)
        Me.cmb_i_TipPerfil.Name = "cmb_i_TipPerfil"
        Me.cmb_i_TipPerfil.Size = New System.Drawing.Size(234, 36)
        Me.cmb_i_TipPerfil.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(183, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 28)
        Me.Label13.TabIndex = 586
        Me.Label13.Text = "Perfil:"
        '
        'cmb_i_Perfil
        '
        Me.cmb_i_Perfil.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmb_i_Perfil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_i_Perfil.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_i_Perfil.FormattingEnabled = True
        Me.cmb_i_Perfil.Location = New System.Drawing.Point(276, 256)
        Me.cmb_i_Perfil.Name = "cmb_i_Perfil"
        Me.cmb_i_Perfil.Size = New System.Drawing.Size(278, 36)
        Me.cmb_i_Perfil.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(183, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 28)
        Me.Label12.TabIndex = 584
        Me.Label12.Text = "Grupo:"
        '
        'cmb_i_Grupo
        '
        Me.cmb_i_Grupo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmb_i_Grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_i_Grupo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_i_Grupo.FormattingEnabled = True
        Me.cmb_i_Grupo.Location = New System.Drawing.Point(276, 224)
        Me.cmb_i_Grupo.Name = "cmb_i_Grupo"
        Me.cmb_i_Grupo.Size = New System.Drawing.Size(278, 36)
        Me.cmb_i_Grupo.TabIndex = 21
        '
        'txt_i_Ubicacion
        '
        Me.txt_i_Ubicacion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Ubicacion.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Ubicacion.Location = New System.Drawing.Point(789, 463)
        Me.txt_i_Ubicacion.MaxLength = 50
        Me.txt_i_Ubicacion.Name = "txt_i_Ubicacion"
        Me.txt_i_Ubicacion.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Ubicacion.TabIndex = 17
        Me.txt_i_Ubicacion.Visible = False
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(696, 466)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 28)
        Me.Label11.TabIndex = 581
        Me.Label11.Text = "Ubicación:"
        Me.Label11.Visible = False
        '
        'txt_i_PassCorreo
        '
        Me.txt_i_PassCorreo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_PassCorreo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_PassCorreo.Location = New System.Drawing.Point(186, 338)
        Me.txt_i_PassCorreo.MaxLength = 30
        Me.txt_i_PassCorreo.Name = "txt_i_PassCorreo"
        Me.txt_i_PassCorreo.Size = New System.Drawing.Size(368, 35)
        Me.txt_i_PassCorreo.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(183, 317)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(207, 28)
        Me.Label10.TabIndex = 579
        Me.Label10.Text = "Contraseña Correo:"
        '
        'txt_i_Correo
        '
        Me.txt_i_Correo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Correo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Correo.Location = New System.Drawing.Point(276, 288)
        Me.txt_i_Correo.MaxLength = 50
        Me.txt_i_Correo.Name = "txt_i_Correo"
        Me.txt_i_Correo.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Correo.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(183, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 28)
        Me.Label9.TabIndex = 577
        Me.Label9.Text = "Correo:"
        '
        'txt_i_Nombre
        '
        Me.txt_i_Nombre.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Nombre.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Nombre.Location = New System.Drawing.Point(276, 160)
        Me.txt_i_Nombre.MaxLength = 50
        Me.txt_i_Nombre.Name = "txt_i_Nombre"
        Me.txt_i_Nombre.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Nombre.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(183, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 28)
        Me.Label8.TabIndex = 575
        Me.Label8.Text = "Nombre:"
        '
        'txt_i_PreAlias
        '
        Me.txt_i_PreAlias.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_PreAlias.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_PreAlias.Location = New System.Drawing.Point(276, 128)
        Me.txt_i_PreAlias.Name = "txt_i_PreAlias"
        Me.txt_i_PreAlias.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_PreAlias.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(183, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 28)
        Me.Label7.TabIndex = 573
        Me.Label7.Text = "PreAlias:"
        '
        'txt_i_Pass
        '
        Me.txt_i_Pass.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Pass.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Pass.Location = New System.Drawing.Point(276, 96)
        Me.txt_i_Pass.Name = "txt_i_Pass"
        Me.txt_i_Pass.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Pass.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(183, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 28)
        Me.Label6.TabIndex = 571
        Me.Label6.Text = "Contraseña: "
        '
        'txt_i_Usuario
        '
        Me.txt_i_Usuario.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Usuario.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Usuario.Location = New System.Drawing.Point(276, 64)
        Me.txt_i_Usuario.Name = "txt_i_Usuario"
        Me.txt_i_Usuario.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Usuario.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(183, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 28)
        Me.Label5.TabIndex = 569
        Me.Label5.Text = "Usuario:"
        '
        'txt_i_Id
        '
        Me.txt_i_Id.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_i_Id.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Id.Location = New System.Drawing.Point(276, 32)
        Me.txt_i_Id.Name = "txt_i_Id"
        Me.txt_i_Id.ReadOnly = True
        Me.txt_i_Id.Size = New System.Drawing.Size(278, 35)
        Me.txt_i_Id.TabIndex = 568
        '
        'lbl_Id
        '
        Me.lbl_Id.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_Id.AutoSize = True
        Me.lbl_Id.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id.Location = New System.Drawing.Point(183, 35)
        Me.lbl_Id.Name = "lbl_Id"
        Me.lbl_Id.Size = New System.Drawing.Size(42, 28)
        Me.lbl_Id.TabIndex = 567
        Me.lbl_Id.Text = "Id:"
        '
        'Txt_IdEmpleado
        '
        Me.Txt_IdEmpleado.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Txt_IdEmpleado.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_IdEmpleado.Enabled = False
        Me.Txt_IdEmpleado.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IdEmpleado.Location = New System.Drawing.Point(640, 64)
        Me.Txt_IdEmpleado.Name = "Txt_IdEmpleado"
        Me.Txt_IdEmpleado.Size = New System.Drawing.Size(202, 35)
        Me.Txt_IdEmpleado.TabIndex = 565
        Me.Txt_IdEmpleado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnBuscaEmpleado
        '
        Me.BtnBuscaEmpleado.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnBuscaEmpleado.Image = CType(resources.GetObject("BtnBuscaEmpleado.Image"), System.Drawing.Image)
        Me.BtnBuscaEmpleado.Location = New System.Drawing.Point(845, 64)
        Me.BtnBuscaEmpleado.Name = "BtnBuscaEmpleado"
        Me.BtnBuscaEmpleado.Size = New System.Drawing.Size(26, 26)
        Me.BtnBuscaEmpleado.TabIndex = 24
        Me.BtnBuscaEmpleado.UseVisualStyleBackColor = True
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
        Me.FrameAcciones.TabIndex = 4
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
        Me.pnl_Botones.Location = New System.Drawing.Point(7, 11)
        Me.pnl_Botones.Name = "pnl_Botones"
        Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones.TabIndex = 490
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
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label19.AutoSize = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(548, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 30)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "USUARIOS"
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
        Me.CmdSalir.TabIndex = 11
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
        Me.CmdAceptar.Location = New System.Drawing.Point(796, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 9
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'frmUsuarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1095, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.FrameAcciones)
        Me.Controls.Add(Me.SSTab)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUsuarios"
        Me.Text = "Usuarios del Sistema"
        Me.TabConsulta.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab.ResumeLayout(False)
        Me.TabCaptura.ResumeLayout(False)
        Me.pnl_Captura.ResumeLayout(False)
        Me.pnl_Captura.PerformLayout()
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.pnl_Botones.ResumeLayout(False)
        Me.pnl_bt_Eli.ResumeLayout(False)
        Me.pnl_bt_Con.ResumeLayout(False)
        Me.pnl_bt_Mod.ResumeLayout(False)
        Me.pnl_bt_Nu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabConsulta As System.Windows.Forms.TabPage
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabCaptura As System.Windows.Forms.TabPage
    Friend WithEvents BtnBuscaEmpleado As System.Windows.Forms.Button
    Friend WithEvents Txt_IdEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents pnl_Captura As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_estatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txt_usuario As System.Windows.Forms.TextBox
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Comentarios As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Clave As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmb_i_TipPerfil As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmb_i_Perfil As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb_i_Grupo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_i_Ubicacion As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_i_PassCorreo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Correo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_i_PreAlias As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Pass As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Usuario As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_i_Id As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Id As System.Windows.Forms.Label
    Friend WithEvents txt_NomEmpleado As System.Windows.Forms.TextBox
    Friend WithEvents Col_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Tipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Clave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SucResp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColClave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRFC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnl_Botones As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Eli As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Con As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Mod As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Nu As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmb_SucDef As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmb_EmpDef As System.Windows.Forms.ComboBox
End Class
