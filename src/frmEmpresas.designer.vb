Partial Class frmEmpresas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmpresas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabConsulta = New System.Windows.Forms.TabPage()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_F_Tipo = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_F_Direccion = New System.Windows.Forms.TextBox()
        Me.BtnExporta_a_Excel = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CboEstatusConsulta = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtFiltro = New System.Windows.Forms.TextBox()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Colid_Empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColClave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRFC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCPostal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColComentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEstatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabCaptura = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_a_rfc = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_Telefonos = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Estado = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_Pais = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_Ciudad = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Colonia = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_NumExt = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_NumInt = New System.Windows.Forms.TextBox()
        Me.txt_Direccion = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_RFC = New System.Windows.Forms.GroupBox()
        Me.btn_Key = New System.Windows.Forms.Button()
        Me.btn_Cer = New System.Windows.Forms.Button()
        Me.txt_ContPac = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_UserPac = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_Contraseña = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_ArchKey = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txt_ArchCer = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_RegimenFiscal = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_CP = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmb_Colonia = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmb_Localidad = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmb_Municipio = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmb_Estado = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb_Pais = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btn_img = New System.Windows.Forms.Button()
        Me.pic_Logo = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_PrefRep = New System.Windows.Forms.TextBox()
        Me.cmb_TipEmpr = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_IdEmpresa = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Empresa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Id = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Clave = New System.Windows.Forms.TextBox()
        Me.TabRegZonSuc = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Grid_Suc = New System.Windows.Forms.DataGridView()
        Me.Grid_Sucursales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_sel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Grid_Zon = New System.Windows.Forms.DataGridView()
        Me.Grid_Zonas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Selec = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColorSuc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Regiones = New System.Windows.Forms.DataGridView()
        Me.Grid_Region = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid_Select = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btn_NuRegion = New System.Windows.Forms.Button()
        Me.lbl_Zucursal = New System.Windows.Forms.Label()
        Me.lbl_Zona = New System.Windows.Forms.Label()
        Me.lbl_Region = New System.Windows.Forms.Label()
        Me.btn_AgRegion = New System.Windows.Forms.Button()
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
        Me.Dialogo = New System.Windows.Forms.OpenFileDialog()
        Me.SSTab.SuspendLayout()
        Me.TabConsulta.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCaptura.SuspendLayout()
        Me.txt_RFC.SuspendLayout()
        CType(Me.pic_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRegZonSuc.SuspendLayout()
        CType(Me.Grid_Suc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Zon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Regiones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameAcciones.SuspendLayout()
        Me.pnl_Botones.SuspendLayout()
        Me.pnl_bt_Eli.SuspendLayout()
        Me.pnl_bt_Con.SuspendLayout()
        Me.pnl_bt_Mod.SuspendLayout()
        Me.pnl_bt_Nu.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SSTab.Controls.Add(Me.TabConsulta)
        Me.SSTab.Controls.Add(Me.TabCaptura)
        Me.SSTab.Controls.Add(Me.TabRegZonSuc)
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 540)
        Me.SSTab.TabIndex = 0
        '
        'TabConsulta
        '
        Me.TabConsulta.Controls.Add(Me.FrameConsultas)
        Me.TabConsulta.Controls.Add(Me.Grid)
        Me.TabConsulta.Location = New System.Drawing.Point(4, 24)
        Me.TabConsulta.Name = "TabConsulta"
        Me.TabConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConsulta.Size = New System.Drawing.Size(1087, 512)
        Me.TabConsulta.TabIndex = 0
        Me.TabConsulta.Text = "Consulta de Informacion"
        Me.TabConsulta.UseVisualStyleBackColor = True
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Controls.Add(Me.Label37)
        Me.FrameConsultas.Controls.Add(Me.txt_F_Tipo)
        Me.FrameConsultas.Controls.Add(Me.Label38)
        Me.FrameConsultas.Controls.Add(Me.txt_F_Direccion)
        Me.FrameConsultas.Controls.Add(Me.BtnExporta_a_Excel)
        Me.FrameConsultas.Controls.Add(Me.Button1)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusConsulta)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Controls.Add(Me.Label9)
        Me.FrameConsultas.Controls.Add(Me.TxtFiltro)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 393)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1081, 115)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(213, 65)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(62, 13)
        Me.Label37.TabIndex = 579
        Me.Label37.Text = "Filtrar Tipo:"
        '
        'txt_F_Tipo
        '
        Me.txt_F_Tipo.AcceptsReturn = True
        Me.txt_F_Tipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_F_Tipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_F_Tipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_F_Tipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_F_Tipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_F_Tipo.Location = New System.Drawing.Point(214, 84)
        Me.txt_F_Tipo.MaxLength = 100
        Me.txt_F_Tipo.Name = "txt_F_Tipo"
        Me.txt_F_Tipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_F_Tipo.Size = New System.Drawing.Size(194, 21)
        Me.txt_F_Tipo.TabIndex = 3
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(4, 65)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(85, 13)
        Me.Label38.TabIndex = 577
        Me.Label38.Text = "Filtrar Dirección:"
        '
        'txt_F_Direccion
        '
        Me.txt_F_Direccion.AcceptsReturn = True
        Me.txt_F_Direccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_F_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_F_Direccion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_F_Direccion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_F_Direccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_F_Direccion.Location = New System.Drawing.Point(5, 84)
        Me.txt_F_Direccion.MaxLength = 100
        Me.txt_F_Direccion.Name = "txt_F_Direccion"
        Me.txt_F_Direccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_F_Direccion.Size = New System.Drawing.Size(194, 21)
        Me.txt_F_Direccion.TabIndex = 2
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
        Me.BtnExporta_a_Excel.Location = New System.Drawing.Point(970, 60)
        Me.BtnExporta_a_Excel.Name = "BtnExporta_a_Excel"
        Me.BtnExporta_a_Excel.Size = New System.Drawing.Size(85, 45)
        Me.BtnExporta_a_Excel.TabIndex = 5
        Me.BtnExporta_a_Excel.Text = "&Exportar Excel"
        Me.BtnExporta_a_Excel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnExporta_a_Excel.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(873, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 45)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "&Refrescar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CboEstatusConsulta
        '
        Me.CboEstatusConsulta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusConsulta.FormattingEnabled = True
        Me.CboEstatusConsulta.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.CboEstatusConsulta.Location = New System.Drawing.Point(215, 38)
        Me.CboEstatusConsulta.MaxLength = 20
        Me.CboEstatusConsulta.Name = "CboEstatusConsulta"
        Me.CboEstatusConsulta.Size = New System.Drawing.Size(111, 23)
        Me.CboEstatusConsulta.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(211, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(112, 15)
        Me.Label27.TabIndex = 512
        Me.Label27.Text = "Estatus Empresa    :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "Filtrar Empresa:"
        '
        'TxtFiltro
        '
        Me.TxtFiltro.AcceptsReturn = True
        Me.TxtFiltro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFiltro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiltro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltro.Location = New System.Drawing.Point(5, 38)
        Me.TxtFiltro.MaxLength = 100
        Me.TxtFiltro.Name = "TxtFiltro"
        Me.TxtFiltro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltro.Size = New System.Drawing.Size(194, 21)
        Me.TxtFiltro.TabIndex = 0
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colid_Empresa, Me.ColEmpresa, Me.ColClave, Me.ColRFC, Me.ColPais, Me.ColCPostal, Me.ColTelefono, Me.ColComentarios, Me.ColEstatus, Me.ColFum})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1081, 385)
        Me.Grid.TabIndex = 1
        '
        'Colid_Empresa
        '
        Me.Colid_Empresa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Colid_Empresa.Frozen = True
        Me.Colid_Empresa.HeaderText = "ID"
        Me.Colid_Empresa.Name = "Colid_Empresa"
        Me.Colid_Empresa.Width = 44
        '
        'ColEmpresa
        '
        Me.ColEmpresa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEmpresa.HeaderText = "Clave"
        Me.ColEmpresa.Name = "ColEmpresa"
        Me.ColEmpresa.Width = 62
        '
        'ColClave
        '
        Me.ColClave.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClave.HeaderText = "Empresa"
        Me.ColClave.Name = "ColClave"
        Me.ColClave.Width = 79
        '
        'ColRFC
        '
        Me.ColRFC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColRFC.HeaderText = "Tipo"
        Me.ColRFC.Name = "ColRFC"
        Me.ColRFC.Width = 56
        '
        'ColPais
        '
        Me.ColPais.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPais.HeaderText = "Dirección"
        Me.ColPais.Name = "ColPais"
        Me.ColPais.Width = 85
        '
        'ColCPostal
        '
        Me.ColCPostal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColCPostal.HeaderText = "RFC"
        Me.ColCPostal.Name = "ColCPostal"
        Me.ColCPostal.Width = 52
        '
        'ColTelefono
        '
        Me.ColTelefono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColTelefono.HeaderText = "Reg. Fiscal"
        Me.ColTelefono.Name = "ColTelefono"
        Me.ColTelefono.Width = 90
        '
        'ColComentarios
        '
        Me.ColComentarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColComentarios.HeaderText = "Pref. Reportes"
        Me.ColComentarios.Name = "ColComentarios"
        Me.ColComentarios.Width = 107
        '
        'ColEstatus
        '
        Me.ColEstatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColEstatus.HeaderText = "Usuario Fum"
        Me.ColEstatus.Name = "ColEstatus"
        Me.ColEstatus.Width = 102
        '
        'ColFum
        '
        Me.ColFum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColFum.HeaderText = "Fum"
        Me.ColFum.Name = "ColFum"
        Me.ColFum.Width = 55
        '
        'TabCaptura
        '
        Me.TabCaptura.Controls.Add(Me.Label6)
        Me.TabCaptura.Controls.Add(Me.txt_a_rfc)
        Me.TabCaptura.Controls.Add(Me.Label20)
        Me.TabCaptura.Controls.Add(Me.txt_Telefonos)
        Me.TabCaptura.Controls.Add(Me.Label17)
        Me.TabCaptura.Controls.Add(Me.txt_Estado)
        Me.TabCaptura.Controls.Add(Me.Label18)
        Me.TabCaptura.Controls.Add(Me.txt_Pais)
        Me.TabCaptura.Controls.Add(Me.Label15)
        Me.TabCaptura.Controls.Add(Me.txt_Ciudad)
        Me.TabCaptura.Controls.Add(Me.Label16)
        Me.TabCaptura.Controls.Add(Me.txt_Colonia)
        Me.TabCaptura.Controls.Add(Me.Label14)
        Me.TabCaptura.Controls.Add(Me.txt_NumExt)
        Me.TabCaptura.Controls.Add(Me.Label13)
        Me.TabCaptura.Controls.Add(Me.txt_NumInt)
        Me.TabCaptura.Controls.Add(Me.txt_Direccion)
        Me.TabCaptura.Controls.Add(Me.Label12)
        Me.TabCaptura.Controls.Add(Me.txt_RFC)
        Me.TabCaptura.Controls.Add(Me.btn_img)
        Me.TabCaptura.Controls.Add(Me.pic_Logo)
        Me.TabCaptura.Controls.Add(Me.Label10)
        Me.TabCaptura.Controls.Add(Me.txt_PrefRep)
        Me.TabCaptura.Controls.Add(Me.cmb_TipEmpr)
        Me.TabCaptura.Controls.Add(Me.Label5)
        Me.TabCaptura.Controls.Add(Me.Label4)
        Me.TabCaptura.Controls.Add(Me.txt_IdEmpresa)
        Me.TabCaptura.Controls.Add(Me.Label3)
        Me.TabCaptura.Controls.Add(Me.txt_Empresa)
        Me.TabCaptura.Controls.Add(Me.Label2)
        Me.TabCaptura.Controls.Add(Me.txt_Id)
        Me.TabCaptura.Controls.Add(Me.Label1)
        Me.TabCaptura.Controls.Add(Me.txt_Clave)
        Me.TabCaptura.Location = New System.Drawing.Point(4, 24)
        Me.TabCaptura.Name = "TabCaptura"
        Me.TabCaptura.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCaptura.Size = New System.Drawing.Size(1087, 512)
        Me.TabCaptura.TabIndex = 1
        Me.TabCaptura.Text = "Captura de Informacion"
        Me.TabCaptura.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 15)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "RFC                     :"
        '
        'txt_a_rfc
        '
        Me.txt_a_rfc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_a_rfc.Location = New System.Drawing.Point(122, 134)
        Me.txt_a_rfc.MaxLength = 15
        Me.txt_a_rfc.Name = "txt_a_rfc"
        Me.txt_a_rfc.Size = New System.Drawing.Size(239, 23)
        Me.txt_a_rfc.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(440, 161)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 15)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "Telefonos :"
        '
        'txt_Telefonos
        '
        Me.txt_Telefonos.Location = New System.Drawing.Point(443, 179)
        Me.txt_Telefonos.MaxLength = 50
        Me.txt_Telefonos.Multiline = True
        Me.txt_Telefonos.Name = "txt_Telefonos"
        Me.txt_Telefonos.Size = New System.Drawing.Size(142, 35)
        Me.txt_Telefonos.TabIndex = 27
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(26, 195)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 15)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Estado               :"
        '
        'txt_Estado
        '
        Me.txt_Estado.Location = New System.Drawing.Point(122, 192)
        Me.txt_Estado.MaxLength = 50
        Me.txt_Estado.Name = "txt_Estado"
        Me.txt_Estado.Size = New System.Drawing.Size(132, 23)
        Me.txt_Estado.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(26, 166)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 15)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Pais                    :"
        '
        'txt_Pais
        '
        Me.txt_Pais.Location = New System.Drawing.Point(122, 163)
        Me.txt_Pais.MaxLength = 50
        Me.txt_Pais.Name = "txt_Pais"
        Me.txt_Pais.Size = New System.Drawing.Size(132, 23)
        Me.txt_Pais.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(266, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 15)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Ciudad  :"
        '
        'txt_Ciudad
        '
        Me.txt_Ciudad.Location = New System.Drawing.Point(324, 163)
        Me.txt_Ciudad.MaxLength = 50
        Me.txt_Ciudad.Name = "txt_Ciudad"
        Me.txt_Ciudad.Size = New System.Drawing.Size(110, 23)
        Me.txt_Ciudad.TabIndex = 25
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(266, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 15)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Colonia :"
        '
        'txt_Colonia
        '
        Me.txt_Colonia.Location = New System.Drawing.Point(324, 192)
        Me.txt_Colonia.MaxLength = 50
        Me.txt_Colonia.Name = "txt_Colonia"
        Me.txt_Colonia.Size = New System.Drawing.Size(110, 23)
        Me.txt_Colonia.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(369, 137)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Numero Exterior :"
        '
        'txt_NumExt
        '
        Me.txt_NumExt.Location = New System.Drawing.Point(475, 134)
        Me.txt_NumExt.MaxLength = 5
        Me.txt_NumExt.Name = "txt_NumExt"
        Me.txt_NumExt.Size = New System.Drawing.Size(110, 23)
        Me.txt_NumExt.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(369, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 15)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Numero Interior :"
        '
        'txt_NumInt
        '
        Me.txt_NumInt.Location = New System.Drawing.Point(475, 101)
        Me.txt_NumInt.MaxLength = 5
        Me.txt_NumInt.Name = "txt_NumInt"
        Me.txt_NumInt.Size = New System.Drawing.Size(110, 23)
        Me.txt_NumInt.TabIndex = 20
        '
        'txt_Direccion
        '
        Me.txt_Direccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Direccion.Location = New System.Drawing.Point(122, 96)
        Me.txt_Direccion.MaxLength = 50
        Me.txt_Direccion.Multiline = True
        Me.txt_Direccion.Name = "txt_Direccion"
        Me.txt_Direccion.Size = New System.Drawing.Size(239, 32)
        Me.txt_Direccion.TabIndex = 19
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 15)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Dirección          :"
        '
        'txt_RFC
        '
        Me.txt_RFC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RFC.Controls.Add(Me.btn_Key)
        Me.txt_RFC.Controls.Add(Me.btn_Cer)
        Me.txt_RFC.Controls.Add(Me.txt_ContPac)
        Me.txt_RFC.Controls.Add(Me.Label46)
        Me.txt_RFC.Controls.Add(Me.txt_UserPac)
        Me.txt_RFC.Controls.Add(Me.Label45)
        Me.txt_RFC.Controls.Add(Me.txt_Contraseña)
        Me.txt_RFC.Controls.Add(Me.Label44)
        Me.txt_RFC.Controls.Add(Me.txt_ArchKey)
        Me.txt_RFC.Controls.Add(Me.Label43)
        Me.txt_RFC.Controls.Add(Me.txt_ArchCer)
        Me.txt_RFC.Controls.Add(Me.Label21)
        Me.txt_RFC.Controls.Add(Me.cmb_RegimenFiscal)
        Me.txt_RFC.Controls.Add(Me.Label19)
        Me.txt_RFC.Controls.Add(Me.cmb_CP)
        Me.txt_RFC.Controls.Add(Me.Label42)
        Me.txt_RFC.Controls.Add(Me.cmb_Colonia)
        Me.txt_RFC.Controls.Add(Me.Label41)
        Me.txt_RFC.Controls.Add(Me.cmb_Localidad)
        Me.txt_RFC.Controls.Add(Me.Label40)
        Me.txt_RFC.Controls.Add(Me.cmb_Municipio)
        Me.txt_RFC.Controls.Add(Me.Label39)
        Me.txt_RFC.Controls.Add(Me.cmb_Estado)
        Me.txt_RFC.Controls.Add(Me.Label31)
        Me.txt_RFC.Controls.Add(Me.cmb_Pais)
        Me.txt_RFC.Controls.Add(Me.Label22)
        Me.txt_RFC.Location = New System.Drawing.Point(29, 221)
        Me.txt_RFC.Name = "txt_RFC"
        Me.txt_RFC.Size = New System.Drawing.Size(1030, 200)
        Me.txt_RFC.TabIndex = 15
        Me.txt_RFC.TabStop = False
        Me.txt_RFC.Text = "Datos Fiscales"
        '
        'btn_Key
        '
        Me.btn_Key.Location = New System.Drawing.Point(704, 81)
        Me.btn_Key.Name = "btn_Key"
        Me.btn_Key.Size = New System.Drawing.Size(81, 23)
        Me.btn_Key.TabIndex = 39
        Me.btn_Key.Text = "Seleccionar"
        Me.btn_Key.UseVisualStyleBackColor = True
        '
        'btn_Cer
        '
        Me.btn_Cer.Location = New System.Drawing.Point(704, 52)
        Me.btn_Cer.Name = "btn_Cer"
        Me.btn_Cer.Size = New System.Drawing.Size(81, 23)
        Me.btn_Cer.TabIndex = 38
        Me.btn_Cer.Text = "Seleccionar"
        Me.btn_Cer.UseVisualStyleBackColor = True
        '
        'txt_ContPac
        '
        Me.txt_ContPac.Location = New System.Drawing.Point(459, 139)
        Me.txt_ContPac.MaxLength = 50
        Me.txt_ContPac.Name = "txt_ContPac"
        Me.txt_ContPac.Size = New System.Drawing.Size(239, 23)
        Me.txt_ContPac.TabIndex = 41
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(363, 145)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(96, 15)
        Me.Label46.TabIndex = 33
        Me.Label46.Text = "Contraseña PAC:"
        '
        'txt_UserPac
        '
        Me.txt_UserPac.Location = New System.Drawing.Point(459, 110)
        Me.txt_UserPac.MaxLength = 50
        Me.txt_UserPac.Name = "txt_UserPac"
        Me.txt_UserPac.Size = New System.Drawing.Size(239, 23)
        Me.txt_UserPac.TabIndex = 40
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(363, 116)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 15)
        Me.Label45.TabIndex = 31
        Me.Label45.Text = "Usuario PAC      :"
        '
        'txt_Contraseña
        '
        Me.txt_Contraseña.Location = New System.Drawing.Point(459, 168)
        Me.txt_Contraseña.MaxLength = 50
        Me.txt_Contraseña.Name = "txt_Contraseña"
        Me.txt_Contraseña.Size = New System.Drawing.Size(239, 23)
        Me.txt_Contraseña.TabIndex = 42
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(363, 174)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(94, 15)
        Me.Label44.TabIndex = 29
        Me.Label44.Text = "Contraseña       :"
        '
        'txt_ArchKey
        '
        Me.txt_ArchKey.Location = New System.Drawing.Point(459, 81)
        Me.txt_ArchKey.MaxLength = 50
        Me.txt_ArchKey.Name = "txt_ArchKey"
        Me.txt_ArchKey.Size = New System.Drawing.Size(239, 23)
        Me.txt_ArchKey.TabIndex = 37
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(363, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 15)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "Archivo Key       :"
        '
        'txt_ArchCer
        '
        Me.txt_ArchCer.Location = New System.Drawing.Point(459, 52)
        Me.txt_ArchCer.MaxLength = 50
        Me.txt_ArchCer.Name = "txt_ArchCer"
        Me.txt_ArchCer.Size = New System.Drawing.Size(239, 23)
        Me.txt_ArchCer.TabIndex = 36
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(363, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 15)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Archivo Cer       :"
        '
        'cmb_RegimenFiscal
        '
        Me.cmb_RegimenFiscal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_RegimenFiscal.FormattingEnabled = True
        Me.cmb_RegimenFiscal.Location = New System.Drawing.Point(459, 23)
        Me.cmb_RegimenFiscal.Name = "cmb_RegimenFiscal"
        Me.cmb_RegimenFiscal.Size = New System.Drawing.Size(239, 23)
        Me.cmb_RegimenFiscal.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(363, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 15)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Regimen Fiscal :"
        '
        'cmb_CP
        '
        Me.cmb_CP.FormattingEnabled = True
        Me.cmb_CP.Location = New System.Drawing.Point(111, 23)
        Me.cmb_CP.Name = "cmb_CP"
        Me.cmb_CP.Size = New System.Drawing.Size(239, 23)
        Me.cmb_CP.TabIndex = 33
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(15, 26)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(95, 15)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "Codigo Postal   :"
        '
        'cmb_Colonia
        '
        Me.cmb_Colonia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Colonia.FormattingEnabled = True
        Me.cmb_Colonia.Location = New System.Drawing.Point(111, 168)
        Me.cmb_Colonia.Name = "cmb_Colonia"
        Me.cmb_Colonia.Size = New System.Drawing.Size(239, 23)
        Me.cmb_Colonia.TabIndex = 34
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(15, 171)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 15)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "Colonia              :"
        '
        'cmb_Localidad
        '
        Me.cmb_Localidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Localidad.FormattingEnabled = True
        Me.cmb_Localidad.Location = New System.Drawing.Point(111, 139)
        Me.cmb_Localidad.Name = "cmb_Localidad"
        Me.cmb_Localidad.Size = New System.Drawing.Size(239, 23)
        Me.cmb_Localidad.TabIndex = 32
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(15, 142)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(94, 15)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "Localidad          :"
        '
        'cmb_Municipio
        '
        Me.cmb_Municipio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Municipio.FormattingEnabled = True
        Me.cmb_Municipio.Location = New System.Drawing.Point(111, 110)
        Me.cmb_Municipio.Name = "cmb_Municipio"
        Me.cmb_Municipio.Size = New System.Drawing.Size(239, 23)
        Me.cmb_Municipio.TabIndex = 31
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(15, 113)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(94, 15)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "Municipio         :"
        '
        'cmb_Estado
        '
        Me.cmb_Estado.Enabled = False
        Me.cmb_Estado.FormattingEnabled = True
        Me.cmb_Estado.Location = New System.Drawing.Point(111, 81)
        Me.cmb_Estado.Name = "cmb_Estado"
        Me.cmb_Estado.Size = New System.Drawing.Size(239, 23)
        Me.cmb_Estado.TabIndex = 30
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 84)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 15)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Estado               :"
        '
        'cmb_Pais
        '
        Me.cmb_Pais.Enabled = False
        Me.cmb_Pais.FormattingEnabled = True
        Me.cmb_Pais.Location = New System.Drawing.Point(111, 52)
        Me.cmb_Pais.Name = "cmb_Pais"
        Me.cmb_Pais.Size = New System.Drawing.Size(239, 23)
        Me.cmb_Pais.TabIndex = 29
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 15)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Pais                   :"
        '
        'btn_img
        '
        Me.btn_img.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_img.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_img.Location = New System.Drawing.Point(909, 169)
        Me.btn_img.Name = "btn_img"
        Me.btn_img.Size = New System.Drawing.Size(150, 36)
        Me.btn_img.TabIndex = 28
        Me.btn_img.Text = "Buscar"
        Me.btn_img.UseVisualStyleBackColor = True
        '
        'pic_Logo
        '
        Me.pic_Logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic_Logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Logo.Location = New System.Drawing.Point(909, 12)
        Me.pic_Logo.Name = "pic_Logo"
        Me.pic_Logo.Size = New System.Drawing.Size(150, 150)
        Me.pic_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Logo.TabIndex = 13
        Me.pic_Logo.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(369, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 15)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Prefijo Reportes :"
        '
        'txt_PrefRep
        '
        Me.txt_PrefRep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_PrefRep.Location = New System.Drawing.Point(475, 67)
        Me.txt_PrefRep.MaxLength = 5
        Me.txt_PrefRep.Name = "txt_PrefRep"
        Me.txt_PrefRep.Size = New System.Drawing.Size(110, 23)
        Me.txt_PrefRep.TabIndex = 18
        '
        'cmb_TipEmpr
        '
        Me.cmb_TipEmpr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_TipEmpr.FormattingEnabled = True
        Me.cmb_TipEmpr.Location = New System.Drawing.Point(122, 67)
        Me.cmb_TipEmpr.Name = "cmb_TipEmpr"
        Me.cmb_TipEmpr.Size = New System.Drawing.Size(239, 23)
        Me.cmb_TipEmpr.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Tipo Empresa   :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(369, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "ID Empresa :"
        '
        'txt_IdEmpresa
        '
        Me.txt_IdEmpresa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_IdEmpresa.Location = New System.Drawing.Point(450, 9)
        Me.txt_IdEmpresa.MaxLength = 15
        Me.txt_IdEmpresa.Name = "txt_IdEmpresa"
        Me.txt_IdEmpresa.Size = New System.Drawing.Size(135, 23)
        Me.txt_IdEmpresa.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Empresa            :"
        '
        'txt_Empresa
        '
        Me.txt_Empresa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Empresa.Location = New System.Drawing.Point(122, 38)
        Me.txt_Empresa.MaxLength = 100
        Me.txt_Empresa.Name = "txt_Empresa"
        Me.txt_Empresa.Size = New System.Drawing.Size(463, 23)
        Me.txt_Empresa.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ID :"
        '
        'txt_Id
        '
        Me.txt_Id.Enabled = False
        Me.txt_Id.Location = New System.Drawing.Point(260, 9)
        Me.txt_Id.Name = "txt_Id"
        Me.txt_Id.Size = New System.Drawing.Size(101, 23)
        Me.txt_Id.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Clave                  :"
        '
        'txt_Clave
        '
        Me.txt_Clave.Enabled = False
        Me.txt_Clave.Location = New System.Drawing.Point(122, 9)
        Me.txt_Clave.Name = "txt_Clave"
        Me.txt_Clave.Size = New System.Drawing.Size(101, 23)
        Me.txt_Clave.TabIndex = 13
        '
        'TabRegZonSuc
        '
        Me.TabRegZonSuc.Controls.Add(Me.Button5)
        Me.TabRegZonSuc.Controls.Add(Me.Button2)
        Me.TabRegZonSuc.Controls.Add(Me.Button3)
        Me.TabRegZonSuc.Controls.Add(Me.Grid_Suc)
        Me.TabRegZonSuc.Controls.Add(Me.Grid_Zon)
        Me.TabRegZonSuc.Controls.Add(Me.Grid_Regiones)
        Me.TabRegZonSuc.Controls.Add(Me.btn_NuRegion)
        Me.TabRegZonSuc.Controls.Add(Me.lbl_Zucursal)
        Me.TabRegZonSuc.Controls.Add(Me.lbl_Zona)
        Me.TabRegZonSuc.Controls.Add(Me.lbl_Region)
        Me.TabRegZonSuc.Controls.Add(Me.btn_AgRegion)
        Me.TabRegZonSuc.Location = New System.Drawing.Point(4, 24)
        Me.TabRegZonSuc.Name = "TabRegZonSuc"
        Me.TabRegZonSuc.Size = New System.Drawing.Size(1087, 512)
        Me.TabRegZonSuc.TabIndex = 2
        Me.TabRegZonSuc.Text = "Region-Zona-Sucursal"
        Me.TabRegZonSuc.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(889, 465)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(79, 23)
        Me.Button5.TabIndex = 47
        Me.Button5.Text = "GUARDAR"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2.Location = New System.Drawing.Point(547, 465)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 23)
        Me.Button2.TabIndex = 46
        Me.Button2.Text = "NUEVO"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button3.Location = New System.Drawing.Point(462, 465)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 23)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "GUARDAR"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Grid_Suc
        '
        Me.Grid_Suc.AllowUserToAddRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Transparent
        Me.Grid_Suc.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid_Suc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid_Suc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid_Suc.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Grid_Suc.BackgroundColor = System.Drawing.Color.White
        Me.Grid_Suc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid_Suc.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid_Suc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Suc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid_Sucursales, Me.Grid_sel})
        Me.Grid_Suc.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid_Suc.Location = New System.Drawing.Point(797, 59)
        Me.Grid_Suc.Name = "Grid_Suc"
        Me.Grid_Suc.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid_Suc.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.Grid_Suc.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Grid_Suc.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid_Suc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid_Suc.Size = New System.Drawing.Size(259, 400)
        Me.Grid_Suc.TabIndex = 21
        '
        'Grid_Sucursales
        '
        Me.Grid_Sucursales.HeaderText = "Sucursales"
        Me.Grid_Sucursales.Name = "Grid_Sucursales"
        Me.Grid_Sucursales.ReadOnly = True
        '
        'Grid_sel
        '
        Me.Grid_sel.HeaderText = "Selección"
        Me.Grid_sel.Name = "Grid_sel"
        Me.Grid_sel.Visible = False
        '
        'Grid_Zon
        '
        Me.Grid_Zon.AllowUserToAddRows = False
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Transparent
        Me.Grid_Zon.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid_Zon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Grid_Zon.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid_Zon.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Grid_Zon.BackgroundColor = System.Drawing.Color.White
        Me.Grid_Zon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid_Zon.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid_Zon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Zon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid_Zonas, Me.Grid_Selec, Me.ColorSuc})
        Me.Grid_Zon.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid_Zon.Location = New System.Drawing.Point(414, 59)
        Me.Grid_Zon.Name = "Grid_Zon"
        Me.Grid_Zon.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid_Zon.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.Grid_Zon.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Grid_Zon.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid_Zon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid_Zon.Size = New System.Drawing.Size(259, 400)
        Me.Grid_Zon.TabIndex = 20
        '
        'Grid_Zonas
        '
        Me.Grid_Zonas.HeaderText = "Zonas"
        Me.Grid_Zonas.Name = "Grid_Zonas"
        Me.Grid_Zonas.ReadOnly = True
        '
        'Grid_Selec
        '
        Me.Grid_Selec.HeaderText = "Selección"
        Me.Grid_Selec.Name = "Grid_Selec"
        '
        'ColorSuc
        '
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Transparent
        Me.ColorSuc.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColorSuc.HeaderText = "ColorSuc"
        Me.ColorSuc.Name = "ColorSuc"
        Me.ColorSuc.ReadOnly = True
        Me.ColorSuc.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColorSuc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Grid_Regiones
        '
        Me.Grid_Regiones.AllowUserToAddRows = False
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        Me.Grid_Regiones.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid_Regiones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Grid_Regiones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid_Regiones.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.Grid_Regiones.BackgroundColor = System.Drawing.Color.White
        Me.Grid_Regiones.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid_Regiones.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.Grid_Regiones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Regiones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grid_Region, Me.Grid_Select})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid_Regiones.DefaultCellStyle = DataGridViewCellStyle5
        Me.Grid_Regiones.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid_Regiones.Location = New System.Drawing.Point(33, 52)
        Me.Grid_Regiones.Name = "Grid_Regiones"
        Me.Grid_Regiones.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Transparent
        Me.Grid_Regiones.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.Grid_Regiones.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.White
        Me.Grid_Regiones.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Grid_Regiones.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid_Regiones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid_Regiones.Size = New System.Drawing.Size(259, 400)
        Me.Grid_Regiones.TabIndex = 19
        '
        'Grid_Region
        '
        Me.Grid_Region.HeaderText = "Regiones"
        Me.Grid_Region.Name = "Grid_Region"
        Me.Grid_Region.ReadOnly = True
        '
        'Grid_Select
        '
        Me.Grid_Select.HeaderText = "Selección"
        Me.Grid_Select.Name = "Grid_Select"
        '
        'btn_NuRegion
        '
        Me.btn_NuRegion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_NuRegion.Location = New System.Drawing.Point(158, 465)
        Me.btn_NuRegion.Name = "btn_NuRegion"
        Me.btn_NuRegion.Size = New System.Drawing.Size(79, 23)
        Me.btn_NuRegion.TabIndex = 44
        Me.btn_NuRegion.Text = "NUEVO"
        Me.btn_NuRegion.UseVisualStyleBackColor = True
        '
        'lbl_Zucursal
        '
        Me.lbl_Zucursal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Zucursal.AutoSize = True
        Me.lbl_Zucursal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zucursal.Location = New System.Drawing.Point(811, 30)
        Me.lbl_Zucursal.Name = "lbl_Zucursal"
        Me.lbl_Zucursal.Size = New System.Drawing.Size(233, 19)
        Me.lbl_Zucursal.TabIndex = 11
        Me.lbl_Zucursal.Text = "SUCURSALES DISPONIBLES"
        '
        'lbl_Zona
        '
        Me.lbl_Zona.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_Zona.AutoSize = True
        Me.lbl_Zona.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zona.Location = New System.Drawing.Point(510, 30)
        Me.lbl_Zona.Name = "lbl_Zona"
        Me.lbl_Zona.Size = New System.Drawing.Size(65, 19)
        Me.lbl_Zona.TabIndex = 10
        Me.lbl_Zona.Text = "ZONAS"
        '
        'lbl_Region
        '
        Me.lbl_Region.AutoSize = True
        Me.lbl_Region.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Region.Location = New System.Drawing.Point(105, 30)
        Me.lbl_Region.Name = "lbl_Region"
        Me.lbl_Region.Size = New System.Drawing.Size(94, 19)
        Me.lbl_Region.TabIndex = 9
        Me.lbl_Region.Text = "REGIONES"
        '
        'btn_AgRegion
        '
        Me.btn_AgRegion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_AgRegion.Location = New System.Drawing.Point(73, 465)
        Me.btn_AgRegion.Name = "btn_AgRegion"
        Me.btn_AgRegion.Size = New System.Drawing.Size(79, 23)
        Me.btn_AgRegion.TabIndex = 43
        Me.btn_AgRegion.Text = "GUARDAR"
        Me.btn_AgRegion.UseVisualStyleBackColor = True
        '
        'FrameAcciones
        '
        Me.FrameAcciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
        Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
        Me.FrameAcciones.Controls.Add(Me.Label7)
        Me.FrameAcciones.Controls.Add(Me.CmdSalir)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Location = New System.Drawing.Point(0, 539)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1095, 70)
        Me.FrameAcciones.TabIndex = 2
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
        Me.pnl_Botones.TabIndex = 32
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
        Me.cmdEliminar.TabIndex = 9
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
        Me.cmdConsultar.TabIndex = 8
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
        Me.cmdModificar.TabIndex = 7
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
        Me.cmdNuevo.TabIndex = 6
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
        Me.Label7.Size = New System.Drawing.Size(92, 20)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "EMPRESAS"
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
        Me.CmdSalir.TabIndex = 12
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
        Me.CmdCancela.TabIndex = 11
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
        Me.CmdAceptar.TabIndex = 10
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'Dialogo
        '
        Me.Dialogo.FileName = "OpenFileDialog1"
        '
        'frmEmpresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1095, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.SSTab)
        Me.Controls.Add(Me.FrameAcciones)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEmpresas"
        Me.Text = "Catalogo de Empresas (Personas Fisicas y Personas Morales)"
        Me.SSTab.ResumeLayout(False)
        Me.TabConsulta.ResumeLayout(False)
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCaptura.ResumeLayout(False)
        Me.TabCaptura.PerformLayout()
        Me.txt_RFC.ResumeLayout(False)
        Me.txt_RFC.PerformLayout()
        CType(Me.pic_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRegZonSuc.ResumeLayout(False)
        Me.TabRegZonSuc.PerformLayout()
        CType(Me.Grid_Suc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Zon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Regiones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.pnl_Botones.ResumeLayout(False)
        Me.pnl_bt_Eli.ResumeLayout(False)
        Me.pnl_bt_Con.ResumeLayout(False)
        Me.pnl_bt_Mod.ResumeLayout(False)
        Me.pnl_bt_Nu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
