<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccesos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccesos))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_F_Perfil = New System.Windows.Forms.TextBox()
        Me.btn_salir = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnRefrescar_G1 = New System.Windows.Forms.Button()
        Me.GridAccesosPerfiles = New System.Windows.Forms.DataGridView()
        Me.Id_Perfil = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Perfil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modulos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Formas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabDetalle = New System.Windows.Forms.TabPage()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.COLID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLPERFIL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLMODULO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLFORMA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLLEER = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.COLINSERTAR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.COLACTUALIZAR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.COLELIMINAR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.COLUSUARIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLFUM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FrameDetalle = New System.Windows.Forms.GroupBox()
        Me.txtPerfil = New System.Windows.Forms.TextBox()
        Me.ChkTodos = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.TxtFum = New System.Windows.Forms.TextBox()
        Me.ChkEliminar = New System.Windows.Forms.CheckBox()
        Me.ChkModificar = New System.Windows.Forms.CheckBox()
        Me.ChkInsertar = New System.Windows.Forms.CheckBox()
        Me.ChkConsultar = New System.Windows.Forms.CheckBox()
        Me.CmbForma = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbModulo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FrameConsultas = New System.Windows.Forms.GroupBox()
        Me.txt_f_perf = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.FrameAcciones = New System.Windows.Forms.GroupBox()
        Me.pnl_Botones = New System.Windows.Forms.Panel()
        Me.pnl_bt_Eli = New System.Windows.Forms.Panel()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.pnl_bt_Mod = New System.Windows.Forms.Panel()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.pnl_bt_Con = New System.Windows.Forms.Panel()
        Me.pnl_bt_Nu = New System.Windows.Forms.Panel()
        Me.cmdNuevo = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_f_form = New System.Windows.Forms.TextBox()
        Me.SSTab.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridAccesosPerfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDetalle.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrameDetalle.SuspendLayout()
        Me.FrameConsultas.SuspendLayout()
        Me.FrameAcciones.SuspendLayout()
        Me.pnl_Botones.SuspendLayout()
        Me.pnl_bt_Eli.SuspendLayout()
        Me.pnl_bt_Mod.SuspendLayout()
        Me.pnl_bt_Nu.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me.TabGeneral)
        Me.SSTab.Controls.Add(Me.TabDetalle)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab.Location = New System.Drawing.Point(0, 0)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(1079, 570)
        Me.SSTab.TabIndex = 91
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.GroupBox1)
        Me.TabGeneral.Controls.Add(Me.GridAccesosPerfiles)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Size = New System.Drawing.Size(1071, 544)
        Me.TabGeneral.TabIndex = 1
        Me.TabGeneral.Text = "General"
        Me.TabGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_F_Perfil)
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.BtnRefrescar_G1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 448)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1063, 93)
        Me.GroupBox1.TabIndex = 94
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(496, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 20)
        Me.Label1.TabIndex = 590
        Me.Label1.Text = "ACCESOS"
        '
        'txt_F_Perfil
        '
        Me.txt_F_Perfil.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_F_Perfil.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_F_Perfil.Location = New System.Drawing.Point(15, 44)
        Me.txt_F_Perfil.Name = "txt_F_Perfil"
        Me.txt_F_Perfil.Size = New System.Drawing.Size(167, 21)
        Me.txt_F_Perfil.TabIndex = 0
        '
        'btn_salir
        '
        Me.btn_salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_salir.BackColor = System.Drawing.Color.White
        Me.btn_salir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btn_salir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(966, 29)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(85, 45)
        Me.btn_salir.TabIndex = 2
        Me.btn_salir.Text = "&Salir"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btn_salir.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 579
        Me.Label9.Text = "Perfil:"
        '
        'BtnRefrescar_G1
        '
        Me.BtnRefrescar_G1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRefrescar_G1.BackColor = System.Drawing.Color.White
        Me.BtnRefrescar_G1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BtnRefrescar_G1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRefrescar_G1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefrescar_G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRefrescar_G1.Image = CType(resources.GetObject("BtnRefrescar_G1.Image"), System.Drawing.Image)
        Me.BtnRefrescar_G1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRefrescar_G1.Location = New System.Drawing.Point(875, 29)
        Me.BtnRefrescar_G1.Name = "BtnRefrescar_G1"
        Me.BtnRefrescar_G1.Size = New System.Drawing.Size(85, 45)
        Me.BtnRefrescar_G1.TabIndex = 1
        Me.BtnRefrescar_G1.Text = "&Refrescar"
        Me.BtnRefrescar_G1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRefrescar_G1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnRefrescar_G1.UseVisualStyleBackColor = False
        '
        'GridAccesosPerfiles
        '
        Me.GridAccesosPerfiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridAccesosPerfiles.BackgroundColor = System.Drawing.Color.White
        Me.GridAccesosPerfiles.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridAccesosPerfiles.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAccesosPerfiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridAccesosPerfiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAccesosPerfiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id_Perfil, Me.Perfil, Me.Modulos, Me.Formas})
        Me.GridAccesosPerfiles.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAccesosPerfiles.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridAccesosPerfiles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.GridAccesosPerfiles.EnableHeadersVisualStyles = False
        Me.GridAccesosPerfiles.GridColor = System.Drawing.Color.Silver
        Me.GridAccesosPerfiles.Location = New System.Drawing.Point(5, 3)
        Me.GridAccesosPerfiles.Name = "GridAccesosPerfiles"
        Me.GridAccesosPerfiles.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAccesosPerfiles.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridAccesosPerfiles.RowHeadersVisible = False
        Me.GridAccesosPerfiles.Size = New System.Drawing.Size(1053, 439)
        Me.GridAccesosPerfiles.TabIndex = 1
        '
        'Id_Perfil
        '
        Me.Id_Perfil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Id_Perfil.HeaderText = "Id_Perfil"
        Me.Id_Perfil.Name = "Id_Perfil"
        Me.Id_Perfil.ReadOnly = True
        Me.Id_Perfil.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Id_Perfil.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Id_Perfil.Width = 71
        '
        'Perfil
        '
        Me.Perfil.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Perfil.HeaderText = "Perfil"
        Me.Perfil.Name = "Perfil"
        Me.Perfil.ReadOnly = True
        Me.Perfil.Width = 57
        '
        'Modulos
        '
        Me.Modulos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Modulos.HeaderText = "Modulos"
        Me.Modulos.Name = "Modulos"
        Me.Modulos.ReadOnly = True
        Me.Modulos.Width = 73
        '
        'Formas
        '
        Me.Formas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Formas.DefaultCellStyle = DataGridViewCellStyle8
        Me.Formas.HeaderText = "Formas"
        Me.Formas.Name = "Formas"
        Me.Formas.ReadOnly = True
        Me.Formas.Width = 67
        '
        'TabDetalle
        '
        Me.TabDetalle.Controls.Add(Me.Grid)
        Me.TabDetalle.Controls.Add(Me.FrameDetalle)
        Me.TabDetalle.Controls.Add(Me.FrameConsultas)
        Me.TabDetalle.Location = New System.Drawing.Point(4, 22)
        Me.TabDetalle.Name = "TabDetalle"
        Me.TabDetalle.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDetalle.Size = New System.Drawing.Size(1071, 544)
        Me.TabDetalle.TabIndex = 0
        Me.TabDetalle.Text = "Consulta de Informacion"
        Me.TabDetalle.UseVisualStyleBackColor = True
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.COLID, Me.COLPERFIL, Me.COLMODULO, Me.COLFORMA, Me.COLLEER, Me.COLINSERTAR, Me.COLACTUALIZAR, Me.COLELIMINAR, Me.COLUSUARIO, Me.COLFUM})
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.Grid.Location = New System.Drawing.Point(3, 153)
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Grid.Size = New System.Drawing.Size(1065, 237)
        Me.Grid.TabIndex = 4
        '
        'COLID
        '
        Me.COLID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLID.DataPropertyName = "Id_Acceso"
        Me.COLID.Frozen = True
        Me.COLID.HeaderText = "ID"
        Me.COLID.Name = "COLID"
        Me.COLID.ReadOnly = True
        Me.COLID.Width = 42
        '
        'COLPERFIL
        '
        Me.COLPERFIL.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLPERFIL.DataPropertyName = "Perfil"
        Me.COLPERFIL.Frozen = True
        Me.COLPERFIL.HeaderText = "Perfil"
        Me.COLPERFIL.Name = "COLPERFIL"
        Me.COLPERFIL.ReadOnly = True
        Me.COLPERFIL.Width = 57
        '
        'COLMODULO
        '
        Me.COLMODULO.DataPropertyName = "Modulo"
        Me.COLMODULO.Frozen = True
        Me.COLMODULO.HeaderText = "Modulo"
        Me.COLMODULO.Name = "COLMODULO"
        '
        'COLFORMA
        '
        Me.COLFORMA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLFORMA.DataPropertyName = "Forma"
        Me.COLFORMA.Frozen = True
        Me.COLFORMA.HeaderText = "Forma"
        Me.COLFORMA.Name = "COLFORMA"
        Me.COLFORMA.ReadOnly = True
        Me.COLFORMA.Width = 62
        '
        'COLLEER
        '
        Me.COLLEER.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLLEER.DataPropertyName = "LeerDatos"
        Me.COLLEER.Frozen = True
        Me.COLLEER.HeaderText = "Leer"
        Me.COLLEER.Name = "COLLEER"
        Me.COLLEER.ReadOnly = True
        Me.COLLEER.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COLLEER.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.COLLEER.Width = 53
        '
        'COLINSERTAR
        '
        Me.COLINSERTAR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLINSERTAR.DataPropertyName = "InsertarDatos"
        Me.COLINSERTAR.Frozen = True
        Me.COLINSERTAR.HeaderText = "Insertar"
        Me.COLINSERTAR.Name = "COLINSERTAR"
        Me.COLINSERTAR.ReadOnly = True
        Me.COLINSERTAR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COLINSERTAR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.COLINSERTAR.Width = 70
        '
        'COLACTUALIZAR
        '
        Me.COLACTUALIZAR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLACTUALIZAR.DataPropertyName = "ActualizarDatos"
        Me.COLACTUALIZAR.Frozen = True
        Me.COLACTUALIZAR.HeaderText = "Actualizar"
        Me.COLACTUALIZAR.Name = "COLACTUALIZAR"
        Me.COLACTUALIZAR.ReadOnly = True
        Me.COLACTUALIZAR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COLACTUALIZAR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.COLACTUALIZAR.Width = 79
        '
        'COLELIMINAR
        '
        Me.COLELIMINAR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLELIMINAR.DataPropertyName = "EliminarDatos"
        Me.COLELIMINAR.HeaderText = "Eliminar"
        Me.COLELIMINAR.Name = "COLELIMINAR"
        Me.COLELIMINAR.ReadOnly = True
        Me.COLELIMINAR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.COLELIMINAR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.COLELIMINAR.Width = 71
        '
        'COLUSUARIO
        '
        Me.COLUSUARIO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.COLUSUARIO.DataPropertyName = "Usuario"
        Me.COLUSUARIO.HeaderText = "Usuario"
        Me.COLUSUARIO.Name = "COLUSUARIO"
        Me.COLUSUARIO.ReadOnly = True
        Me.COLUSUARIO.Width = 69
        '
        'COLFUM
        '
        Me.COLFUM.DataPropertyName = "FUM"
        Me.COLFUM.HeaderText = "FUM"
        Me.COLFUM.Name = "COLFUM"
        Me.COLFUM.ReadOnly = True
        '
        'FrameDetalle
        '
        Me.FrameDetalle.Controls.Add(Me.txtPerfil)
        Me.FrameDetalle.Controls.Add(Me.ChkTodos)
        Me.FrameDetalle.Controls.Add(Me.Label13)
        Me.FrameDetalle.Controls.Add(Me.Label12)
        Me.FrameDetalle.Controls.Add(Me.TxtUsuario)
        Me.FrameDetalle.Controls.Add(Me.TxtFum)
        Me.FrameDetalle.Controls.Add(Me.ChkEliminar)
        Me.FrameDetalle.Controls.Add(Me.ChkModificar)
        Me.FrameDetalle.Controls.Add(Me.ChkInsertar)
        Me.FrameDetalle.Controls.Add(Me.ChkConsultar)
        Me.FrameDetalle.Controls.Add(Me.CmbForma)
        Me.FrameDetalle.Controls.Add(Me.Label10)
        Me.FrameDetalle.Controls.Add(Me.Label8)
        Me.FrameDetalle.Controls.Add(Me.CmbModulo)
        Me.FrameDetalle.Controls.Add(Me.Label7)
        Me.FrameDetalle.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrameDetalle.Location = New System.Drawing.Point(3, 3)
        Me.FrameDetalle.Name = "FrameDetalle"
        Me.FrameDetalle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameDetalle.Size = New System.Drawing.Size(1065, 150)
        Me.FrameDetalle.TabIndex = 3
        Me.FrameDetalle.TabStop = False
        '
        'txtPerfil
        '
        Me.txtPerfil.BackColor = System.Drawing.Color.White
        Me.txtPerfil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPerfil.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPerfil.Enabled = False
        Me.txtPerfil.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerfil.Location = New System.Drawing.Point(8, 20)
        Me.txtPerfil.Multiline = True
        Me.txtPerfil.Name = "txtPerfil"
        Me.txtPerfil.Size = New System.Drawing.Size(132, 21)
        Me.txtPerfil.TabIndex = 588
        Me.txtPerfil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkTodos
        '
        Me.ChkTodos.AutoSize = True
        Me.ChkTodos.Location = New System.Drawing.Point(103, 47)
        Me.ChkTodos.Name = "ChkTodos"
        Me.ChkTodos.Size = New System.Drawing.Size(53, 17)
        Me.ChkTodos.TabIndex = 20
        Me.ChkTodos.Text = "Todos"
        Me.ChkTodos.UseVisualStyleBackColor = True
        Me.ChkTodos.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(826, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 582
        Me.Label13.Text = "Usuario Fum :"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(862, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 581
        Me.Label12.Text = "Fum : "
        '
        'TxtUsuario
        '
        Me.TxtUsuario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUsuario.BackColor = System.Drawing.Color.White
        Me.TxtUsuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUsuario.Enabled = False
        Me.TxtUsuario.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.Location = New System.Drawing.Point(905, 93)
        Me.TxtUsuario.Multiline = True
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.Size = New System.Drawing.Size(154, 21)
        Me.TxtUsuario.TabIndex = 579
        Me.TxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFum
        '
        Me.TxtFum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFum.BackColor = System.Drawing.Color.White
        Me.TxtFum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFum.Enabled = False
        Me.TxtFum.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFum.Location = New System.Drawing.Point(905, 118)
        Me.TxtFum.Multiline = True
        Me.TxtFum.Name = "TxtFum"
        Me.TxtFum.Size = New System.Drawing.Size(154, 21)
        Me.TxtFum.TabIndex = 580
        Me.TxtFum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkEliminar
        '
        Me.ChkEliminar.AutoSize = True
        Me.ChkEliminar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEliminar.Location = New System.Drawing.Point(19, 118)
        Me.ChkEliminar.Name = "ChkEliminar"
        Me.ChkEliminar.Size = New System.Drawing.Size(70, 19)
        Me.ChkEliminar.TabIndex = 19
        Me.ChkEliminar.Text = "Eliminar"
        Me.ChkEliminar.UseVisualStyleBackColor = True
        '
        'ChkModificar
        '
        Me.ChkModificar.AutoSize = True
        Me.ChkModificar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkModificar.Location = New System.Drawing.Point(19, 95)
        Me.ChkModificar.Name = "ChkModificar"
        Me.ChkModificar.Size = New System.Drawing.Size(77, 19)
        Me.ChkModificar.TabIndex = 18
        Me.ChkModificar.Text = "Modificar"
        Me.ChkModificar.UseVisualStyleBackColor = True
        '
        'ChkInsertar
        '
        Me.ChkInsertar.AutoSize = True
        Me.ChkInsertar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInsertar.Location = New System.Drawing.Point(19, 70)
        Me.ChkInsertar.Name = "ChkInsertar"
        Me.ChkInsertar.Size = New System.Drawing.Size(69, 19)
        Me.ChkInsertar.TabIndex = 17
        Me.ChkInsertar.Text = "Insertar"
        Me.ChkInsertar.UseVisualStyleBackColor = True
        '
        'ChkConsultar
        '
        Me.ChkConsultar.AutoSize = True
        Me.ChkConsultar.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkConsultar.Location = New System.Drawing.Point(19, 47)
        Me.ChkConsultar.Name = "ChkConsultar"
        Me.ChkConsultar.Size = New System.Drawing.Size(78, 19)
        Me.ChkConsultar.TabIndex = 16
        Me.ChkConsultar.Text = "Consultar"
        Me.ChkConsultar.UseVisualStyleBackColor = True
        '
        'CmbForma
        '
        Me.CmbForma.AllowDrop = True
        Me.CmbForma.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbForma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbForma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbForma.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbForma.FormattingEnabled = True
        Me.CmbForma.Location = New System.Drawing.Point(273, 19)
        Me.CmbForma.MaxLength = 20
        Me.CmbForma.Name = "CmbForma"
        Me.CmbForma.Size = New System.Drawing.Size(121, 22)
        Me.CmbForma.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(270, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(42, 14)
        Me.Label10.TabIndex = 574
        Me.Label10.Text = "Forma:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(36, 14)
        Me.Label8.TabIndex = 572
        Me.Label8.Text = "Perfil:"
        '
        'CmbModulo
        '
        Me.CmbModulo.AllowDrop = True
        Me.CmbModulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbModulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbModulo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbModulo.FormattingEnabled = True
        Me.CmbModulo.Location = New System.Drawing.Point(146, 19)
        Me.CmbModulo.MaxLength = 20
        Me.CmbModulo.Name = "CmbModulo"
        Me.CmbModulo.Size = New System.Drawing.Size(121, 22)
        Me.CmbModulo.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(143, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(47, 14)
        Me.Label7.TabIndex = 570
        Me.Label7.Text = "Modulo:"
        '
        'FrameConsultas
        '
        Me.FrameConsultas.Controls.Add(Me.txt_f_perf)
        Me.FrameConsultas.Controls.Add(Me.Button2)
        Me.FrameConsultas.Controls.Add(Me.FrameAcciones)
        Me.FrameConsultas.Controls.Add(Me.Button8)
        Me.FrameConsultas.Controls.Add(Me.Button7)
        Me.FrameConsultas.Controls.Add(Me.Label14)
        Me.FrameConsultas.Controls.Add(Me.Label4)
        Me.FrameConsultas.Controls.Add(Me.txt_f_form)
        Me.FrameConsultas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameConsultas.Location = New System.Drawing.Point(3, 390)
        Me.FrameConsultas.Name = "FrameConsultas"
        Me.FrameConsultas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrameConsultas.Size = New System.Drawing.Size(1065, 151)
        Me.FrameConsultas.TabIndex = 2
        Me.FrameConsultas.TabStop = False
        '
        'txt_f_perf
        '
        Me.txt_f_perf.AcceptsReturn = True
        Me.txt_f_perf.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_f_perf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_f_perf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f_perf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f_perf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f_perf.Location = New System.Drawing.Point(168, 46)
        Me.txt_f_perf.MaxLength = 100
        Me.txt_f_perf.Name = "txt_f_perf"
        Me.txt_f_perf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f_perf.Size = New System.Drawing.Size(145, 21)
        Me.txt_f_perf.TabIndex = 4
        Me.txt_f_perf.Visible = False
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
        Me.Button2.Location = New System.Drawing.Point(883, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 45)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Regresar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FrameAcciones
        '
        Me.FrameAcciones.BackColor = System.Drawing.SystemColors.Control
        Me.FrameAcciones.Controls.Add(Me.pnl_Botones)
        Me.FrameAcciones.Controls.Add(Me.Label19)
        Me.FrameAcciones.Controls.Add(Me.Button1)
        Me.FrameAcciones.Controls.Add(Me.CmdCancela)
        Me.FrameAcciones.Controls.Add(Me.CmdAceptar)
        Me.FrameAcciones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FrameAcciones.Location = New System.Drawing.Point(3, 78)
        Me.FrameAcciones.Name = "FrameAcciones"
        Me.FrameAcciones.Size = New System.Drawing.Size(1059, 70)
        Me.FrameAcciones.TabIndex = 93
        Me.FrameAcciones.TabStop = False
        '
        'pnl_Botones
        '
        Me.pnl_Botones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Eli)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Mod)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Con)
        Me.pnl_Botones.Controls.Add(Me.pnl_bt_Nu)
        Me.pnl_Botones.Location = New System.Drawing.Point(6, 15)
        Me.pnl_Botones.Name = "pnl_Botones"
        Me.pnl_Botones.Size = New System.Drawing.Size(410, 55)
        Me.pnl_Botones.TabIndex = 35
        '
        'pnl_bt_Eli
        '
        Me.pnl_bt_Eli.Controls.Add(Me.cmdEliminar)
        Me.pnl_bt_Eli.Location = New System.Drawing.Point(210, 5)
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
        Me.cmdModificar.TabIndex = 9
        Me.cmdModificar.Text = "&Modificar"
        Me.cmdModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdModificar.UseVisualStyleBackColor = False
        '
        'pnl_bt_Con
        '
        Me.pnl_bt_Con.Location = New System.Drawing.Point(308, 6)
        Me.pnl_bt_Con.Name = "pnl_bt_Con"
        Me.pnl_bt_Con.Size = New System.Drawing.Size(92, 47)
        Me.pnl_bt_Con.TabIndex = 1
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
        Me.cmdNuevo.TabIndex = 8
        Me.cmdNuevo.Text = "&Agregar"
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
        Me.Label19.Location = New System.Drawing.Point(554, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 20)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "ACCESOS"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(942, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 45)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "&Salir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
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
        Me.CmdCancela.Location = New System.Drawing.Point(851, 19)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 45)
        Me.CmdCancela.TabIndex = 12
        Me.CmdCancela.Text = "Cancelar"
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
        Me.CmdAceptar.Location = New System.Drawing.Point(760, 19)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 11
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.Location = New System.Drawing.Point(792, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(85, 45)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "&Refrescar"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.Location = New System.Drawing.Point(974, 22)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 45)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "&Exportar Excel"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(165, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 579
        Me.Label14.Text = "Perfil:"
        Me.Label14.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 585
        Me.Label4.Text = "Forma:"
        '
        'txt_f_form
        '
        Me.txt_f_form.AcceptsReturn = True
        Me.txt_f_form.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_f_form.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_f_form.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_f_form.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_f_form.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_f_form.Location = New System.Drawing.Point(17, 46)
        Me.txt_f_form.MaxLength = 100
        Me.txt_f_form.Name = "txt_f_form"
        Me.txt_f_form.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_f_form.Size = New System.Drawing.Size(145, 21)
        Me.txt_f_form.TabIndex = 3
        '
        'frmAccesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1079, 570)
        Me.Controls.Add(Me.SSTab)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAccesos"
        Me.Text = "Formularios"
        Me.SSTab.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridAccesosPerfiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDetalle.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrameDetalle.ResumeLayout(False)
        Me.FrameDetalle.PerformLayout()
        Me.FrameConsultas.ResumeLayout(False)
        Me.FrameConsultas.PerformLayout()
        Me.FrameAcciones.ResumeLayout(False)
        Me.FrameAcciones.PerformLayout()
        Me.pnl_Botones.ResumeLayout(False)
        Me.pnl_bt_Eli.ResumeLayout(False)
        Me.pnl_bt_Mod.ResumeLayout(False)
        Me.pnl_bt_Nu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SSTab As TabControl
    Friend WithEvents TabDetalle As TabPage
    Friend WithEvents FrameConsultas As GroupBox
    Friend WithEvents FrameDetalle As GroupBox
    Friend WithEvents Grid As DataGridView
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtUsuario As TextBox
    Friend WithEvents TxtFum As TextBox
    Friend WithEvents ChkEliminar As CheckBox
    Friend WithEvents ChkModificar As CheckBox
    Friend WithEvents ChkInsertar As CheckBox
    Friend WithEvents ChkConsultar As CheckBox
    Friend WithEvents CmbForma As ComboBox
    Public WithEvents Label10 As Label
    Public WithEvents Label8 As Label
    Friend WithEvents CmbModulo As ComboBox
    Public WithEvents Label7 As Label
    Friend WithEvents COLID As DataGridViewTextBoxColumn
    Friend WithEvents COLPERFIL As DataGridViewTextBoxColumn
    Friend WithEvents COLMODULO As DataGridViewTextBoxColumn
    Friend WithEvents COLFORMA As DataGridViewTextBoxColumn
    Friend WithEvents COLLEER As DataGridViewCheckBoxColumn
    Friend WithEvents COLINSERTAR As DataGridViewCheckBoxColumn
    Friend WithEvents COLACTUALIZAR As DataGridViewCheckBoxColumn
    Friend WithEvents COLELIMINAR As DataGridViewCheckBoxColumn
    Friend WithEvents COLUSUARIO As DataGridViewTextBoxColumn
    Friend WithEvents COLFUM As DataGridViewTextBoxColumn
    Friend WithEvents ChkTodos As CheckBox
    Friend WithEvents TabGeneral As TabPage
    Friend WithEvents GridAccesosPerfiles As DataGridView
    Friend WithEvents txtPerfil As TextBox
    Friend WithEvents Id_Perfil As DataGridViewButtonColumn
    Friend WithEvents Perfil As DataGridViewTextBoxColumn
    Friend WithEvents Modulos As DataGridViewTextBoxColumn
    Friend WithEvents Formas As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As GroupBox
    Public WithEvents Label9 As Label
    Private WithEvents BtnRefrescar_G1 As Button
    Public WithEvents Label4 As Label
    Public WithEvents txt_f_form As TextBox
    Public WithEvents Label14 As Label
    Private WithEvents Button7 As Button
    Private WithEvents Button8 As Button
    Private WithEvents btn_salir As Button
    Friend WithEvents FrameAcciones As GroupBox
    Friend WithEvents Label19 As Label
    Private WithEvents Button1 As Button
    Private WithEvents CmdCancela As Button
    Private WithEvents CmdAceptar As Button
    Private WithEvents cmdEliminar As Button
    Private WithEvents cmdModificar As Button
    Private WithEvents cmdNuevo As Button
    Friend WithEvents txt_F_Perfil As TextBox
    Private WithEvents Button2 As Button
    Public WithEvents txt_f_perf As TextBox
    Friend WithEvents pnl_Botones As Panel
    Friend WithEvents pnl_bt_Eli As Panel
    Friend WithEvents pnl_bt_Con As Panel
    Friend WithEvents pnl_bt_Mod As Panel
    Friend WithEvents pnl_bt_Nu As Panel
    Friend WithEvents Label1 As Label

End Class
