<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormulario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormulario))
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabFormas = New System.Windows.Forms.TabPage()
        Me.pnl_Datos = New System.Windows.Forms.Panel()
        Me.cmb_i_grupo = New System.Windows.Forms.ComboBox()
        Me.cmb_i_modulo = New System.Windows.Forms.ComboBox()
        Me.txt_i_Tipo = New System.Windows.Forms.TextBox()
        Me.txt_i_Descripcion = New System.Windows.Forms.TextBox()
        Me.txt_i_Forma = New System.Windows.Forms.TextBox()
        Me.txt_i_id = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.cmb_modulo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_grupo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_descripcion = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_Forma = New System.Windows.Forms.TextBox()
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
        Me.Grupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fum = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.SSTab.SuspendLayout()
        Me.TabFormas.SuspendLayout()
        Me.pnl_Datos.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SSTab.Controls.Add(Me.TabFormas)
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1095, 540)
        Me.SSTab.TabIndex = 5
        '
        'TabFormas
        '
        Me.TabFormas.Controls.Add(Me.pnl_Datos)
        Me.TabFormas.Controls.Add(Me.FrameConsultas)
        Me.TabFormas.Controls.Add(Me.Grid)
        Me.TabFormas.Location = New System.Drawing.Point(4, 24)
        Me.TabFormas.Name = "TabFormas"
        Me.TabFormas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFormas.Size = New System.Drawing.Size(1087, 512)
        Me.TabFormas.TabIndex = 0
        Me.TabFormas.Text = "Formas"
        Me.TabFormas.UseVisualStyleBackColor = True
        '
        'pnl_Datos
        '
        Me.pnl_Datos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnl_Datos.BackColor = System.Drawing.SystemColors.Control
        Me.pnl_Datos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_Datos.Controls.Add(Me.cmb_i_grupo)
        Me.pnl_Datos.Controls.Add(Me.cmb_i_modulo)
        Me.pnl_Datos.Controls.Add(Me.txt_i_Tipo)
        Me.pnl_Datos.Controls.Add(Me.txt_i_Descripcion)
        Me.pnl_Datos.Controls.Add(Me.txt_i_Forma)
        Me.pnl_Datos.Controls.Add(Me.txt_i_id)
        Me.pnl_Datos.Controls.Add(Me.Label10)
        Me.pnl_Datos.Controls.Add(Me.Label11)
        Me.pnl_Datos.Controls.Add(Me.Label12)
        Me.pnl_Datos.Controls.Add(Me.Label13)
        Me.pnl_Datos.Controls.Add(Me.Label14)
        Me.pnl_Datos.Controls.Add(Me.Label15)
        Me.pnl_Datos.Location = New System.Drawing.Point(358, 124)
        Me.pnl_Datos.Name = "pnl_Datos"
        Me.pnl_Datos.Size = New System.Drawing.Size(400, 246)
        Me.pnl_Datos.TabIndex = 3
        Me.pnl_Datos.Visible = False
        '
        'cmb_i_grupo
        '
        Me.cmb_i_grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_i_grupo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_i_grupo.FormattingEnabled = True
        Me.cmb_i_grupo.Location = New System.Drawing.Point(108, 190)
        Me.cmb_i_grupo.Name = "cmb_i_grupo"
        Me.cmb_i_grupo.Size = New System.Drawing.Size(259, 27)
        Me.cmb_i_grupo.TabIndex = 19
        '
        'cmb_i_modulo
        '
        Me.cmb_i_modulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_i_modulo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_i_modulo.FormattingEnabled = True
        Me.cmb_i_modulo.Location = New System.Drawing.Point(108, 124)
        Me.cmb_i_modulo.Name = "cmb_i_modulo"
        Me.cmb_i_modulo.Size = New System.Drawing.Size(259, 27)
        Me.cmb_i_modulo.TabIndex = 17
        '
        'txt_i_Tipo
        '
        Me.txt_i_Tipo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Tipo.Location = New System.Drawing.Point(108, 157)
        Me.txt_i_Tipo.MaxLength = 3
        Me.txt_i_Tipo.Name = "txt_i_Tipo"
        Me.txt_i_Tipo.Size = New System.Drawing.Size(259, 27)
        Me.txt_i_Tipo.TabIndex = 18
        '
        'txt_i_Descripcion
        '
        Me.txt_i_Descripcion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Descripcion.Location = New System.Drawing.Point(108, 91)
        Me.txt_i_Descripcion.Name = "txt_i_Descripcion"
        Me.txt_i_Descripcion.Size = New System.Drawing.Size(259, 27)
        Me.txt_i_Descripcion.TabIndex = 16
        '
        'txt_i_Forma
        '
        Me.txt_i_Forma.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_Forma.Location = New System.Drawing.Point(108, 58)
        Me.txt_i_Forma.Name = "txt_i_Forma"
        Me.txt_i_Forma.Size = New System.Drawing.Size(259, 27)
        Me.txt_i_Forma.TabIndex = 15
        '
        'txt_i_id
        '
        Me.txt_i_id.Enabled = False
        Me.txt_i_id.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_i_id.Location = New System.Drawing.Point(108, 25)
        Me.txt_i_id.Name = "txt_i_id"
        Me.txt_i_id.Size = New System.Drawing.Size(259, 27)
        Me.txt_i_id.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(26, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Grupo:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 15)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Tipo:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 15)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Modulo:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 15)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Descripción:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(26, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 15)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Forma:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(26, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 15)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "ID:"
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FrameConsultas.Controls.Add(Me.cmb_modulo)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.cmb_grupo)
        Me.FrameConsultas.Controls.Add(Me.Label3)
        Me.FrameConsultas.Controls.Add(Me.Label1)
        Me.FrameConsultas.Controls.Add(Me.txt_descripcion)
        Me.FrameConsultas.Controls.Add(Me.Label38)
        Me.FrameConsultas.Controls.Add(Me.txt_Forma)
        Me.FrameConsultas.Controls.Add(Me.btn_R_exportar)
        Me.FrameConsultas.Controls.Add(Me.btn_R_Refrescar)
        Me.FrameConsultas.Controls.Add(Me.CboEstatusMod)
        Me.FrameConsultas.Controls.Add(Me.Label27)
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 401)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.Size = New System.Drawing.Size(1081, 108)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'cmb_modulo
        '
        Me.cmb_modulo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb_modulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_modulo.FormattingEnabled = True
        Me.cmb_modulo.Location = New System.Drawing.Point(221, 33)
        Me.cmb_modulo.MaxLength = 20
        Me.cmb_modulo.Name = "cmb_modulo"
        Me.cmb_modulo.Size = New System.Drawing.Size(166, 23)
        Me.cmb_modulo.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(219, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 15)
        Me.Label4.TabIndex = 587
        Me.Label4.Text = "Grupo:"
        '
        'cmb_grupo
        '
        Me.cmb_grupo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmb_grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_grupo.FormattingEnabled = True
        Me.cmb_grupo.Location = New System.Drawing.Point(221, 77)
        Me.cmb_grupo.MaxLength = 20
        Me.cmb_grupo.Name = "cmb_grupo"
        Me.cmb_grupo.Size = New System.Drawing.Size(166, 23)
        Me.cmb_grupo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 585
        Me.Label3.Text = "Módulo :"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 583
        Me.Label1.Text = "Descripción:"
        '
        'txt_descripcion
        '
        Me.txt_descripcion.AcceptsReturn = True
        Me.txt_descripcion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txt_descripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_descripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_descripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_descripcion.Location = New System.Drawing.Point(14, 77)
        Me.txt_descripcion.MaxLength = 100
        Me.txt_descripcion.Name = "txt_descripcion"
        Me.txt_descripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_descripcion.Size = New System.Drawing.Size(194, 21)
        Me.txt_descripcion.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(13, 17)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(41, 13)
        Me.Label38.TabIndex = 577
        Me.Label38.Text = "Forma:"
        '
        'txt_Forma
        '
        Me.txt_Forma.AcceptsReturn = True
        Me.txt_Forma.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txt_Forma.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_Forma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_Forma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Forma.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_Forma.Location = New System.Drawing.Point(14, 33)
        Me.txt_Forma.MaxLength = 100
        Me.txt_Forma.Name = "txt_Forma"
        Me.txt_Forma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_Forma.Size = New System.Drawing.Size(194, 21)
        Me.txt_Forma.TabIndex = 0
        '
        'btn_R_exportar
        '
        Me.btn_R_exportar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_R_exportar.BackColor = System.Drawing.Color.White
        Me.btn_R_exportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_R_exportar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_R_exportar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_R_exportar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_R_exportar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_R_exportar.Image = CType(resources.GetObject("btn_R_exportar.Image"), System.Drawing.Image)
        Me.btn_R_exportar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_R_exportar.Location = New System.Drawing.Point(990, 56)
        Me.btn_R_exportar.Name = "btn_R_exportar"
        Me.btn_R_exportar.Size = New System.Drawing.Size(85, 45)
        Me.btn_R_exportar.TabIndex = 6
        Me.btn_R_exportar.Text = "&Exportar Excel"
        Me.btn_R_exportar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_R_exportar.UseVisualStyleBackColor = False
        '
        'btn_R_Refrescar
        '
        Me.btn_R_Refrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_R_Refrescar.BackColor = System.Drawing.Color.White
        Me.btn_R_Refrescar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_R_Refrescar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_R_Refrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_R_Refrescar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_R_Refrescar.Image = CType(resources.GetObject("btn_R_Refrescar.Image"), System.Drawing.Image)
        Me.btn_R_Refrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_R_Refrescar.Location = New System.Drawing.Point(893, 56)
        Me.btn_R_Refrescar.Name = "btn_R_Refrescar"
        Me.btn_R_Refrescar.Size = New System.Drawing.Size(85, 45)
        Me.btn_R_Refrescar.TabIndex = 5
        Me.btn_R_Refrescar.Text = "&Refrescar"
        Me.btn_R_Refrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_R_Refrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_R_Refrescar.UseVisualStyleBackColor = False
        '
        'CboEstatusMod
        '
        Me.CboEstatusMod.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CboEstatusMod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstatusMod.FormattingEnabled = True
        Me.CboEstatusMod.Items.AddRange(New Object() {"TODAS", "ACTIVO", "INACTIVO"})
        Me.CboEstatusMod.Location = New System.Drawing.Point(393, 33)
        Me.CboEstatusMod.MaxLength = 20
        Me.CboEstatusMod.Name = "CboEstatusMod"
        Me.CboEstatusMod.Size = New System.Drawing.Size(111, 23)
        Me.CboEstatusMod.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(390, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 15)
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
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Colid_Empresa, Me.ColClave, Me.Grid_Usuario_Alta, Me.Grid_UsuarioFum, Me.Grid_Fum, Me.Grupo, Me.Usuario, Me.Fum})
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.Location = New System.Drawing.Point(3, 3)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid.RowsDefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.Grid.RowsDefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1081, 392)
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
        'ColClave
        '
        Me.ColClave.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColClave.HeaderText = "Forma"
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
        Me.Grid_UsuarioFum.HeaderText = "Modulo"
        Me.Grid_UsuarioFum.Name = "Grid_UsuarioFum"
        '
        'Grid_Fum
        '
        Me.Grid_Fum.HeaderText = "Tipo"
        Me.Grid_Fum.Name = "Grid_Fum"
        '
        'Grupo
        '
        Me.Grupo.HeaderText = "Grupo"
        Me.Grupo.Name = "Grupo"
        '
        'Usuario
        '
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.Name = "Usuario"
        '
        'Fum
        '
        Me.Fum.HeaderText = "Fum"
        Me.Fum.Name = "Fum"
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
        Me.FrameAcciones.Location = New System.Drawing.Point(1, 538)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1093, 70)
        Me.FrameAcciones.TabIndex = 6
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
        Me.pnl_Botones.TabIndex = 33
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
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(532, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 20)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "FORMULARIOS"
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
        Me.CmdSalir.Location = New System.Drawing.Point(976, 19)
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
        Me.CmdCancela.Location = New System.Drawing.Point(885, 19)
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
        Me.CmdAceptar.Location = New System.Drawing.Point(794, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 11
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'frmFormulario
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
        Me.Name = "frmFormulario"
        Me.Text = "Formularios"
        Me.SSTab.ResumeLayout(False)
        Me.TabFormas.ResumeLayout(False)
        Me.pnl_Datos.ResumeLayout(False)
        Me.pnl_Datos.PerformLayout()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.pnl_Botones.ResumeLayout(False)
        Me.pnl_bt_Eli.ResumeLayout(False)
        Me.pnl_bt_Con.ResumeLayout(False)
        Me.pnl_bt_Mod.ResumeLayout(False)
        Me.pnl_bt_Nu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab As System.Windows.Forms.TabControl
    Friend WithEvents TabFormas As System.Windows.Forms.TabPage
    Friend WithEvents FrameConsultas As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_grupo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txt_descripcion As System.Windows.Forms.TextBox
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents txt_Forma As System.Windows.Forms.TextBox
    Private WithEvents btn_R_exportar As System.Windows.Forms.Button
    Private WithEvents btn_R_Refrescar As System.Windows.Forms.Button
    Friend WithEvents CboEstatusMod As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents cmb_modulo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Colid_Empresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColClave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_Usuario_Alta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_UsuarioFum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grid_Fum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FrameAcciones As System.Windows.Forms.GroupBox
    Private WithEvents CmdSalir As System.Windows.Forms.Button
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Private WithEvents cmdEliminar As System.Windows.Forms.Button
    Private WithEvents cmdConsultar As System.Windows.Forms.Button
    Private WithEvents cmdModificar As System.Windows.Forms.Button
    Private WithEvents cmdNuevo As System.Windows.Forms.Button
    Friend WithEvents pnl_Datos As System.Windows.Forms.Panel
    Friend WithEvents txt_i_Tipo As System.Windows.Forms.TextBox
    Friend WithEvents txt_i_Descripcion As System.Windows.Forms.TextBox
    Friend WithEvents txt_i_Forma As System.Windows.Forms.TextBox
    Friend WithEvents txt_i_id As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb_i_grupo As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_i_modulo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnl_Botones As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Eli As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Con As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Mod As System.Windows.Forms.Panel
    Friend WithEvents pnl_bt_Nu As System.Windows.Forms.Panel
End Class
